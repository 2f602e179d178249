' Holds the scan-lookup steps of a packing and shipment form, all driven by the scanned string
' playCode. codeParsing sorts a scan into a category token. Depending on that token, searchData
' resolves serials, shot counts and model data for one product and shows them. mesRunning fetches
' MES API records for the date inside an order code and loads them into prodArray. PKCodeCheck and
' PKCodeSearch validate a set code and load its item list. Every step shares form state (DBCmd,
' sqlDataQuery, prodArray, setInfo, apiData), and failure flags differ by method: some return True
' on error, others True on success.
Option Strict Off
Imports System.Windows
Imports MySql.Data

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    '패킹 번호 선택
    Private Function packingCode_Choice() As String
        ' Scans every column of prodArray's serialNum row, where each entry may hold several codes
        ' joined by "/". It keeps the numerically smallest numeric code and uses it only if it is
        ' 12 characters long; otherwise it falls back to orderCode. A failure yields the string
        ' "False", not a code.
        Try
            Dim accountCode As String = Nothing
            Dim codeCache As String = Nothing

            For i As Integer = 0 To prodArray.GetLength(1) - 1
                Dim splitAim As String = prodArray(itemCode.serialNum, i)
                If splitAim <> Nothing Then
                    ' separateArray is used only for its upper bound, which sets the pass count;
                    ' the tokens themselves are peeled off below with InStr/Mid.
                    Dim separateArray() As String = Split(splitAim, "/")
                    Dim splitLength As Short = UBound(separateArray)

                    For j As Integer = 0 To splitLength
                        If splitLength = 0 Then
                            codeCache = splitAim
                        Else
                            ' Each pass cuts the text before the first slash into codeCache and
                            ' keeps the rest, e.g. "A/B/C" gives "A", then "B", then the last pass
                            ' falls to the Else and takes "C".
                            If InStr(splitAim, "/") > 0 Then
                                codeCache = Mid(splitAim, 1, InStr(splitAim, "/") - 1)
                                splitAim = Mid(splitAim, InStr(splitAim, "/") + 1, splitAim.Length)
                            Else
                                codeCache = splitAim
                            End If
                        End If

                        ' Non-numeric tokens are skipped, and on equal Val the earlier token is
                        ' kept, e.g. "200000000002" wins over "300000000001".
                        If accountCode <> Nothing Then
                            If IsNumeric(codeCache) Then
                                If Val(accountCode) > Val(codeCache) Then
                                    accountCode = codeCache
                                End If
                            End If
                        Else
                            If IsNumeric(codeCache) Then
                                accountCode = codeCache
                            End If

                        End If
                    Next
                End If
            Next

            If accountCode = Nothing Then
                packingCode_Choice = orderCode
            Else
                ' The length test runs after the minimum is chosen, so tokens "12345" and
                ' "200000000002" pick "12345" (5 characters) and the result becomes orderCode.
                If accountCode.Length = 12 Then
                    packingCode_Choice = accountCode
                Else
                    packingCode_Choice = orderCode
                End If
            End If

        Catch ex As Exception
            errorOut("등록오류")
            errorGen("패킹 번호를 선정하는 과정에서 문제가 발생하였습니다." & vbCrLf & ex.Message)
            Return "False"
        End Try
    End Function
    '기본 설치품목 리스트 검색
    Private Function comCodeSearch() As String
        ' Collects every ItemCode whose Barcode equals playCode and joins them with "/", e.g. rows
        ' A1 and B2 give "A1/B2". No matching row or an exception returns the string "False",
        ' which callers must test for.
        Try
            Dim comItemArray As String = Nothing

            ' If(playCode, "") turns a Nothing scan into an empty barcode before escaping.
            DBCmd = "SELECT ItemCode FROM " & mySQLAddress.applyClistDB & " WHERE Barcode = '" & MySqlClient.MySqlHelper.EscapeString(If(playCode, "")) & "'"
            If DBQueryReader(DBCmd) <> 0 Then
                For i As Integer = 0 To sqlDataQuery.Length - 1
                    ' The first item goes in without a leading slash; each later item is appended
                    ' after one.
                    If comItemArray = Nothing Then
                        comItemArray = sqlDataQuery(i)
                    Else
                        comItemArray = comItemArray & "/" & sqlDataQuery(i)
                    End If
                Next

            Else
                errorOut("등록오류")
                errorGen("해당 품목에 대한 데이터가 존재하지 않습니다. 바코드를 확인하여 주십시오.")
                Return "False"
            End If

            comCodeSearch = comItemArray
        Catch ex As Exception
            errorOut("등록오류")
            errorGen("제품 리스트를 설정하는 과정에서 오류가 발생하였습니다." & vbCrLf & ex.Message)
            Return "False"
        End Try
    End Function
    '제품 판을 입력할 경우 입력 가능 여부 판단
    Private Function prodScanCompare(prodNum As Short) As Boolean
        ' Returns False only while both the face and eye values in column prodNum still equal
        ' setFace and setEye; any difference in either counts as finished. prodNum must be a valid
        ' column of prodArray.
        If prodArray(itemCode.face, prodNum) = setFace And prodArray(itemCode.eye, prodNum) = setEye Then
            Return False '아직 덜 찍음
        Else
            Return True '다 찍음
        End If


    End Function

    '제품의 혼용체크
    Private Function codeParsing() As String
        ' Sorts playCode by length and markers into tokens: "MODEERROR", "ERPORDER", "MESORDER",
        ' "NONORDER", "PRODSCAN", "COMSCAN", "LENGTHERROR", "PACKING" or "STATEERROR". A Nothing
        ' playCode throws on .Length and yields "-1".
        Try
            If playCode.Length >= stateLength Then
                setCodeUse = False
                ' This check runs before nowFullCount is reset, so a MODEERROR leaves the running
                ' count as it was.
                If modeSwitch = True And rdbMode2.Checked = True And rdbBef.Checked = True Then '출고요청모드
                    Return "MODEERROR"
                End If
                nowFullCount = 0 '전체 제품 등록 개수 초기화

                ' The ERP marker is tested first, so a code containing both markers is classed as
                ' ERPORDER.
                If InStr(1, playCode, codeState(codeStateList.ERP)) > 0 Then
                    Return "ERPORDER"
                ElseIf InStr(1, playCode, codeState(codeStateList.MES)) > 0 Then
                    Return "MESORDER"
                Else
                    Return "NONORDER"
                End If
            Else '패킹 주문 번호 혹은 제품 번호
                ' Short codes are read as product or component scans only while orderSwitch is
                ' set. Otherwise they must equal packKey exactly.
                If orderSwitch = True Then
                    ' An exact prodCodeLength match is tested before the comCodeLength test, so it
                    ' stays PRODSCAN even when it is also longer than comCodeLength.
                    If playCode.Length = prodCodeLength Then
                        Return "PRODSCAN"
                    ElseIf playCode.Length > comCodeLength Then
                        Return "COMSCAN"
                    Else
                        Return "LENGTHERROR"
                    End If
                Else
                    If playCode = packKey Then
                        nowFullCount = 0 '전체 제품 등록 개수 초기화
                        Return "PACKING"
                    Else
                        Return "STATEERROR"
                    End If
                End If
            End If
        Catch ex As Exception
            Return "-1"
        End Try
    End Function

    '---------------------------------------------------------------------------------------

    '출고 작업 주문
    '제품의 세부정보 판단 및 찾기
    Private Function searchData() As Boolean
        ' Clears setInfo slots 0 to 11 to Nothing. typeSearch depends on this: it treats Nothing
        ' model, abroad and agency slots as "not yet filled".
        For i As Integer = 0 To 11
            setInfo(i) = Nothing
        Next

        ' serialSearch fills the three serial slots. Each slot that is not "NULL" then gets a shot
        ' lookup followed by a model check.
        If serialSearch() = True Then '세부 시리얼 번호 및 분류(제품/부품) 번호 확인
            For i As Integer = 0 To 2
                If setInfo(i) <> "NULL" Then
                    ' The two calls use opposite flags: shotSearch returns True on success, while
                    ' typeSearch returns True on a mismatch or lookup error. Both failure cases
                    ' end searchData with False.
                    If shotSearch(i) = True Then 'Shot 확인
                        If typeSearch(i) = True Then '모델, 국가번호, 대리점 확인
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    ' A missing part marks slot i+3 as "NULL" so the display shows it instead of
                    ' an empty value.
                    setInfo(i + 3) = "NULL"
                End If
            Next

            setInfoOut() '정보 출력 부분
            Return True
        Else
            Return False
        End If
    End Function
    '정보 출력
    Private Sub setInfoOut()
        ' When all three serials are present, the values go to the txbM text boxes; otherwise they
        ' go to the txbC text boxes. There the top, mid and bottom slots map to face, eye and
        ' body.
        Dim opmSN As String = setInfo(setInfoList.topSerial)
        Dim facSN As String = setInfo(setInfoList.midSerial)
        Dim eyeSN As String = setInfo(setInfoList.botSerial)

        If opmSN <> "NULL" And facSN <> "NULL" And eyeSN <> "NULL" Then
            txbMdevSN.Text = setInfo(setInfoList.topSerial)
            txbMfaceSN.Text = setInfo(setInfoList.midSerial)
            txbMeyeSN.Text = setInfo(setInfoList.botSerial)

            txbMdevShot.Text = setInfo(setInfoList.topshot)
            txbMfaceShot.Text = setInfo(setInfoList.midshot)
            txbMeyeShot.Text = setInfo(setInfoList.botshot)

            txbMmodel.Text = setInfo(setInfoList.model)
            txbMnt.Text = setInfo(setInfoList.abroad)
            txbMagent.Text = setInfo(setInfoList.agency)
        Else
            txbCfaceSN.Text = setInfo(setInfoList.topSerial)
            txbCeyeSN.Text = setInfo(setInfoList.midSerial)
            txbCbodySN.Text = setInfo(setInfoList.botSerial)

            txbCfaceShot.Text = setInfo(setInfoList.topshot)
            txbCeyeShot.Text = setInfo(setInfoList.midshot)
            txbCbodyShot.Text = setInfo(setInfoList.botshot)

            txbCmodel.Text = setInfo(setInfoList.model)
            txbCnt.Text = setInfo(setInfoList.abroad)
            txbCagent.Text = setInfo(setInfoList.agency)
        End If
    End Sub

    '타입(모델, 국가번호, 대리점번호) 확인
    Private Function typeSearch(type As Short) As Boolean
        ' Chooses the table from the serial layout. With a full set, slot 0 reads applyDivDB and
        ' slots 1 and 2 read applyCartDB. With a partial set, it reads applyCartDB or applyNonTDDB
        ' depending on TDUseCompare.
        Dim opmSN As String = setInfo(setInfoList.topSerial)
        Dim facSN As String = setInfo(setInfoList.midSerial)
        Dim eyeSN As String = setInfo(setInfoList.botSerial)

        If opmSN <> "NULL" And facSN <> "NULL" And eyeSN <> "NULL" Then
            If type = 0 Then
                DBCmd = "SELECT Model,Abroad,Agency FROM " & mySQLAddress.applyDivDB & " WHERE Product_SN = '" & MySqlClient.MySqlHelper.EscapeString(If(setInfo(type), "")) & "'"
            Else
                DBCmd = "SELECT Ct_Model,Ct_Abroad,Ct_Agency FROM " & mySQLAddress.applyCartDB & " WHERE Product_SN = '" & MySqlClient.MySqlHelper.EscapeString(If(setInfo(type), "")) & "'"
            End If
        Else
            If TDUseCompare = True Then
                DBCmd = "SELECT Ct_Model,Ct_Abroad,Ct_Agency FROM " & mySQLAddress.applyCartDB & " WHERE Product_SN = '" & MySqlClient.MySqlHelper.EscapeString(If(setInfo(type), "")) & "'"
            Else
                DBCmd = "SELECT Ct_Model,Ct_Abroad,Ct_Agency FROM " & mySQLAddress.applyNonTDDB & " WHERE Product_SN = '" & MySqlClient.MySqlHelper.EscapeString(If(setInfo(type), "")) & "'"
            End If
        End If

        If DBQueryReader(DBCmd) <> 0 Then
            ' One row returns exactly three values. More than three means the serial matched
            ' several rows, which is reported as a duplicate.
            If sqlDataQuery.Length = 3 Then
                ' The first serial checked stores model, abroad and agency. Each later serial must
                ' match all three, e.g. stored X/Y/Z against a row X/Y/W fails. An empty stored
                ' value also equals Nothing, so the next row would overwrite it.
                If setInfo(setInfoList.model) = Nothing And setInfo(setInfoList.abroad) = Nothing And setInfo(setInfoList.agency) = Nothing Then
                    setInfo(setInfoList.model) = sqlDataQuery(0)
                    setInfo(setInfoList.abroad) = sqlDataQuery(1)
                    setInfo(setInfoList.agency) = sqlDataQuery(2)

                    Return False
                Else
                    If setInfo(setInfoList.model) = sqlDataQuery(0) And setInfo(setInfoList.abroad) = sqlDataQuery(1) And setInfo(setInfoList.agency) = sqlDataQuery(2) Then
                        Return False
                    Else
                        errorOut("등록오류")
                        errorGen("모델, 국가번호, 대리점 번호 중 하나가 일치하지 않습니다. (" & setInfo(type) & ")")
                        Return True
                    End If
                End If
            Else
                errorOut("등록오류")
                errorGen("시리얼 번호 중 중복된 데이터가 존재합니다. (" & setInfo(type) & ")")
                Return True
            End If
        Else
            errorOut("등록오류")
            errorGen("시리얼 번호 중 존재하지 않는 번호가 존재합니다. (" & setInfo(type) & ")")
            Return True
        End If

    End Function
    '상세 시리얼 번호 검색
    Private Function serialSearch() As Boolean
        ' Fills the top, mid and bottom serial slots from playCode, using "NULL" for parts that
        ' are absent. Only the prodset_V1 branch queries the database; every other path returns
        ' True.
        If modelNum = modelList.PRO Or modelNum = modelList.LUX Or modelNum = modelList.ALPHA Then '제품
            If typeNum = typeList.prodset_V1 Then 'po 코드
                DBCmd = "SELECT FaceCart_SN,EyeCart_SN FROM " & mySQLAddress.applyProdDB & " WHERE Product_SN = '" & MySqlClient.MySqlHelper.EscapeString(If(playCode, "")) & "'"

                If DBQueryReader(DBCmd) <> 0 Then
                    ' Expects one row with two values (face and eye serial). Any other count is
                    ' reported as a duplicate.
                    If sqlDataQuery.Length = 2 Then
                        setInfo(setInfoList.topSerial) = playCode
                        setInfo(setInfoList.midSerial) = sqlDataQuery(0)
                        setInfo(setInfoList.botSerial) = sqlDataQuery(1)

                    Else
                        errorOut("등록오류")
                        errorGen("제품의 중복 번호가 존재합니다. 번호를 확인하여 주십시오.")
                        Return False
                    End If
                Else
                    errorOut("등록오류")
                    errorGen("제품의 정보 입력 데이터가 존재하지 않습니다. 정보입력을 진행하여 주십시오.")
                    Return False
                End If
            ElseIf typeNum = typeList.prodface_V2 Then 'face
                setInfo(setInfoList.topSerial) = playCode
                setInfo(setInfoList.midSerial) = "NULL"
                setInfo(setInfoList.botSerial) = "NULL"
            ElseIf typeNum = typeList.prodeye Then 'eye
                setInfo(setInfoList.topSerial) = "NULL"
                setInfo(setInfoList.midSerial) = playCode
                setInfo(setInfoList.botSerial) = "NULL"
            Else
                setInfo(setInfoList.topSerial) = "NULL"
                setInfo(setInfoList.midSerial) = "NULL"
                setInfo(setInfoList.botSerial) = playCode
            End If
        Else '부품
            setInfo(setInfoList.topSerial) = playCode
            setInfo(setInfoList.midSerial) = "NULL"
            setInfo(setInfoList.botSerial) = "NULL"
        End If

        Return True
    End Function
    ''' <summary>
    ''' Looks up one value for serial slot type. With a full set, slot 0 reads FW_VER and slots 1
    ''' and 2 read Ct_Max_ShotCnt. A partial set reads Ct_Max_ShotCnt or counts rows, depending on
    ''' TDUseCompare. Returns True on success.
    ''' </summary>
    Private Function shotSearch(type As Short) As Boolean
        Dim opmSN As String = setInfo(setInfoList.topSerial)
        Dim facSN As String = setInfo(setInfoList.midSerial)
        Dim eyeSN As String = setInfo(setInfoList.botSerial)

        If opmSN <> "NULL" And facSN <> "NULL" And eyeSN <> "NULL" Then
            If type = 0 Then '기기
                DBCmd = "SELECT FW_VER FROM " & mySQLAddress.applyDivDB & " WHERE Product_SN = '" & MySqlClient.MySqlHelper.EscapeString(If(setInfo(type), "")) & "'"
            Else
                DBCmd = "SELECT Ct_Max_ShotCnt FROM " & mySQLAddress.applyCartDB & " WHERE Product_SN = '" & MySqlClient.MySqlHelper.EscapeString(If(setInfo(type), "")) & "'"
            End If
        Else
            If TDUseCompare = True Then
                DBCmd = "SELECT Ct_Max_ShotCnt FROM " & mySQLAddress.applyCartDB & " WHERE Product_SN = '" & MySqlClient.MySqlHelper.EscapeString(If(setInfo(type), "")) & "'"
            Else
                DBCmd = "SELECT COUNT(Number) FROM " & mySQLAddress.applyNonTDDB & " WHERE Product_SN = '" & MySqlClient.MySqlHelper.EscapeString(If(setInfo(type), "")) & "'"
            End If
        End If

        Dim setShotCount As String = DBQueryScalar(DBCmd)
        ' DBQueryScalar signals failure with the string "False", so that exact text is treated as
        ' no data.
        If setShotCount = "False" Then
            errorOut("등록오류")
            errorGen("샷 수에 대한 데이터가 존재하지 않습니다.")
            Return False
        Else
            ' Without TDUseCompare the value is a row count. Any count above zero is stored as
            ' shot 0, e.g. "2" becomes 0, and a count of 0 means the serial is unknown.
            If TDUseCompare = False Then
                ' Option Strict Off lets the string result be compared with 0 through implicit
                ' numeric conversion.
                If setShotCount > 0 Then '일체형의 경우 count = 0 으로 설정함
                    setShotCount = 0
                Else
                    errorOut("등록오류")
                    errorGen("시리얼 번호에 대한 데이터가 존재하지 않습니다.")
                    Return False
                End If
            End If

            ' The value goes to the shot slot matching the serial slot. Any type outside 0 to 2 is
            ' an error.
            Select Case type
                Case 0
                    setInfo(setInfoList.topshot) = setShotCount
                Case 1
                    setInfo(setInfoList.midshot) = setShotCount
                Case 2
                    setInfo(setInfoList.botshot) = setShotCount
                Case Else
                    errorOut("등록오류")
                    errorGen("처리 과정에서 오류가 발생하였습니다.")
                    Return False
            End Select

            Return True
        End If
    End Function

    '---------------------------------------------------------------------------------------

    '출고 등록 등록 -> 제품 코드 선별
    '제품 스캔 후 해당 제품 리스트 정보 확보
    Private Function prodCodeSearch() As Boolean
        ' Loads the product list for the scanned code's model, type and colour into ScanArray.
        ' Returns True on any error and False on success.
        Try
            If modelNum = Nothing Or typeNum = Nothing Then
                errorOut("등록오류")
                errorGen("해당 시리얼 번호의 모델과 타입을 알 수 없습니다.")
                Return True
            End If

            Dim prodCount As Integer = 0
            ' The 11th character of playCode is the colour number. A non-digit there fails the
            ' Int16 conversion and lands in the Catch.
            Dim setColorNum As Int16 = Mid(playCode, 11, 1)

            DBCmd = "SELECT ItemCode,ProdCode,FaceShot,EyeShot FROM " & mySQLAddress.applyPlistDB & " WHERE ModelNum = '" & MySqlClient.MySqlHelper.EscapeString(If(modelNum, "")) & "' AND TypeNum = '" & MySqlClient.MySqlHelper.EscapeString(If(typeNum, "")) & "' AND ColorNum = '" & setColorNum & "'"
            If DBQueryReader(DBCmd) <> 0 Then
                Dim arrayCount As Integer = sqlDataQuery.Length

                ' Each result row has four values, so the column count is the value count divided
                ' by four, e.g. 8 values give ScanArray(3, 1). Row k of ScanArray holds ItemCode,
                ' ProdCode, FaceShot or EyeShot.
                ReDim ScanArray(3, arrayCount / 4 - 1)
                ' Values are read in order, row by row, with prodCount as the flat index into
                ' sqlDataQuery.
                For j As Double = 0 To arrayCount / 4 - 1
                    For k As Integer = 0 To 3
                        ScanArray(k, j) = sqlDataQuery(prodCount)
                        prodCount = prodCount + 1
                    Next
                Next

                Return False
            Else
                errorOut("등록오류")
                errorGen("해당 품목에 대한 데이터가 존재하지 않습니다. 바코드를 확인하여 주십시오.")
                Return True
            End If
        Catch ex As Exception
            errorOut("등록오류")
            errorGen("제품 리스트를 설정하는 과정에서 오류가 발생하였습니다.")
            Return True
        End Try


    End Function

    '---------------------------------------------------------------------------------------

    '출고 등록 등록 -> 매장(MES) 출고 시 MES에서 자동으로 정보 취득
    'MES에 등록된 코드 확인
    Private Function mesRunning() As Boolean
        ' mesDateSet returns True when the code has no usable date, so True here is the failure
        ' path.
        If mesDateSet() = True Then
            errorOut("등록오류")
            errorGen("MES 형식과 맞지 않는 코드 번호 입니다.")
            Return False
        End If

        ' The query covers one day, from mesDate to the next day. Each Date is turned into text by
        ' string concatenation, so the current culture's date format applies.
        Dim pIN As String = "createdAtFrom=" & mesDate & "&createdAtTo=" & mesDate.AddDays(1) & ""
        Dim result As String = apiRequest_GET(apiItemOutURL, pIN)

        If result = "-1" Then
            errorOut("등록오류")
            errorGen("등록된 데이터가 존재하지 않습니다.")
            Return False
        Else
            ' mesParsing returns True on a JSON error or when there is no data. On success,
            ' mesShotSearch then fills the face and eye shot values for every loaded column.
            If mesParsing(result) = True Then '보내고 온(전달받은) 명령어에 대한 파싱
                ''json 분해 오류 혹은 등록된 데이터가 존재하지 않을 경우 (기존 프로세스 유지)
                Return False
            End If

            mesShotSearch() '코드에 따른 샷 수 조정
            Return True
        End If
    End Function
    'MES 출고 번호에 대한 날짜 확인 및 convert 작업
    Private Function mesDateSet() As Boolean
        ' Returns False and sets mesDate when playCode holds the MES marker and a "-" with a valid
        ' six-digit date between them. It returns True in every other case.
        Dim mesCodeState() As String = Split(playCode, codeState(codeStateList.MES))
        Dim lotCodeState() As String = Split(playCode, "-")
        Dim countDate As String = Nothing

        If UBound(mesCodeState) > 0 Then
            If UBound(lotCodeState) > 0 Then
                ' The length InStr("-") - markerLength - 1 gives exactly the text between the
                ' marker and the dash when the marker starts the code. For example, a
                ' two-character marker in "..240315-001" gives start 3, dash at 9 and length 6.
                countDate = Mid(playCode, InStr(playCode, codeState(codeStateList.MES)) + codeState(codeStateList.MES).Length, InStr(playCode, "-") - codeState(codeStateList.MES).Length - 1)

                If countDate.Length = 6 Then
                    ' Six digits are read as YYMMDD and become "20YY-MM-DD". Any other length,
                    ' or digits that are no calendar date, fall through and report a format error.
                    countDate = 20 & Mid(countDate, 1, 2) & "-" & Mid(countDate, 3, 2) & "-" & Mid(countDate, 5, 2)
                    ' The parse result is written straight into the mesDate field that mesRunning
                    ' uses for the query.
                    If Date.TryParse(countDate, mesDate) Then Return False
                End If
            End If
        End If

        Return True
    End Function
    'MES 출고 데이터 반영 시에 샷 수에 대한 정보를 반영할 수 있도록 정보파악
    Private Sub mesShotSearch()
        ' For each prodArray column, it reads FaceShot and EyeShot from the product list by item
        ' code, taking the first returned row. Items not found get 0 for both.
        For i As Integer = 0 To prodArray.GetLength(1) - 1
            DBCmd = "SELECT FaceShot,EyeShot FROM " & mySQLAddress.applyPlistDB & " WHERE ItemCode = '" & MySqlClient.MySqlHelper.EscapeString(If(prodArray(itemCode.code, i), "")) & "'"
            If DBQueryReader(DBCmd) <> 0 Then
                prodArray(itemCode.face, i) = sqlDataQuery(0)
                prodArray(itemCode.eye, i) = sqlDataQuery(1)
            Else
                prodArray(itemCode.face, i) = 0
                prodArray(itemCode.eye, i) = 0
            End If
        Next
    End Sub
    'MES 데이터 파싱
    Private Function mesParsing(pData As String) As Boolean
        ' Rebuilds prodArray and apiData from the MES response and keeps only non-canceled rows
        ' whose order-sheet code equals playCode. Returns True on failure and False on success.
        Try
            Dim prodListCount As Int16 = 0
            Dim nonDataIndex As Boolean = False

            ' prodArray starts with a single empty column. ReDim Preserve below can only grow the
            ' last dimension, so items are columns and fields are rows.
            ReDim prodArray(10, 0) '제품 스캔 배열
            ReDim apiData(8) '등록된 정보 스캔 배열

            Dim j_RawData As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(pData)

            ' The response's code token must read "SUCCESS". The data token is then parsed again
            ' to reach the row array.
            pData = j_RawData.SelectToken(apiCommand(parsingCode.code)).ToString

            If pData = "SUCCESS" Then
                pData = j_RawData.SelectToken(apiCommand(parsingCode.data)).ToString
                j_RawData = Newtonsoft.Json.Linq.JObject.Parse(pData)
                pData = j_RawData.SelectToken(apiCommand(parsingCode.row)).ToString

                If pData = "[]" Then 'mes 데이터 존재하지 않음
                    errorOut("MES오류")
                    errorGen("MES에 존재하지 않은 데이터입니다.")
                    Return True
                End If

                Dim j_DataArray As Newtonsoft.Json.Linq.JArray = Newtonsoft.Json.Linq.JArray.Parse(pData)
                For i As Integer = 0 To j_DataArray.Count - 1
                    Dim pData_packOrder As String = j_DataArray(i).Item(apiCommand(parsingCode.orderDetail)).ToString

                    If j_DataArray(i).Item(apiCommand(parsingCode.state)).ToString <> "canceled" Then
                        ' Rows with empty order details are skipped. A key missing from a row
                        ' raises an exception that the Catch reports.
                        If pData_packOrder <> Nothing Then
                            j_RawData = Newtonsoft.Json.Linq.JObject.Parse(pData_packOrder)
                            pData_packOrder = j_RawData.SelectToken(apiCommand(parsingCode.orderSheet)).ToString
                            j_RawData = Newtonsoft.Json.Linq.JObject.Parse(pData_packOrder)
                            pData = j_RawData.SelectToken(apiCommand(parsingCode.code)).ToString

                            If pData = playCode Then '스캔한 제품과 동일한 정보
                                Dim pData_itemCode As String
                                Dim pData_prodCode As String

                                ReDim Preserve prodArray(10, prodListCount)
                                prodArray(itemCode.id, prodListCount) = j_DataArray(i).Item(apiCommand(parsingCode.id)).ToString '시리얼 번호
                                ' apiData keeps one set of header values, so when several rows
                                ' match, the last matching row's values stay.
                                apiData(apiDataList.refer) = j_DataArray(i).Item(apiCommand(parsingCode.refer)).ToString '등록 상태

                                apiData(apiDataList.ordererCode) = j_RawData.SelectToken(apiCommand(parsingCode.ordererCode)).ToString
                                apiData(apiDataList.ordererName) = j_RawData.SelectToken(apiCommand(parsingCode.ordererName)).ToString
                                apiData(apiDataList.phone) = j_RawData.SelectToken(apiCommand(parsingCode.phone)).ToString
                                apiData(apiDataList.zip) = j_RawData.SelectToken(apiCommand(parsingCode.zip)).ToString
                                ' Single quotes in the address are escaped with a backslash.
                                apiData(apiDataList.address) = Replace(j_RawData.SelectToken(apiCommand(parsingCode.address)).ToString, "'", "\'") '모델명

                                prodArray(itemCode.count, prodListCount) = j_DataArray(i).Item(apiCommand(parsingCode.itemcount)).ToString '수량

                                apiData(apiDataList.regData) = j_DataArray(i).Item(apiCommand(parsingCode.regDate)).ToString '입고/ 출고 부분 속성
                                pData_prodCode = j_DataArray(i).Item(apiCommand(parsingCode.account)).ToString

                                If pData_prodCode <> Nothing Then '대리점, 거래처 파싱
                                    j_RawData = Newtonsoft.Json.Linq.JObject.Parse(pData_prodCode)
                                    apiData(apiDataList.accountCode) = j_RawData.SelectToken(apiCommand(parsingCode.code)).ToString
                                    apiData(apiDataList.accountName) = j_RawData.SelectToken(apiCommand(parsingCode.name)).ToString
                                Else
                                    apiData(apiDataList.accountCode) = String.Empty
                                    apiData(apiDataList.accountName) = String.Empty
                                End If

                                pData_itemCode = j_DataArray(i).Item(apiCommand(parsingCode.item)).ToString
                                If pData_itemCode <> Nothing Then
                                    j_RawData = Newtonsoft.Json.Linq.JObject.Parse(pData_itemCode)
                                    prodArray(itemCode.code, prodListCount) = j_RawData.SelectToken(apiCommand(parsingCode.code)).ToString '품번
                                    prodArray(itemCode.name, prodListCount) = j_RawData.SelectToken(apiCommand(parsingCode.name)).ToString '품목명
                                Else
                                    errorOut("등록오류")
                                    errorGen("등록 데이터 중 제품이 등록되어 있지 않는 항목이 존재합니다.")
                                    Return True
                                End If

                                prodArray(itemCode.chkCount, prodListCount) = 0 'bln (ver1.01 수정 사항)
                                prodArray(itemCode.serialNum, prodListCount) = Nothing '7번째 배열에 대한 null 문자열 투입

                                ' nowFullCount adds each item's count, converted from text, and is
                                ' not reset here; codeParsing resets it before an order scan.
                                nowFullCount += prodArray(itemCode.count, prodListCount) '등록 예정 개수 파악
                                prodListCount = prodListCount + 1
                                nonDataIndex = False
                            Else 'mes에서 다른 코드에 대한 명령어가 반입됨
                                ' A non-matching row raises the no-data flag only while no match
                                ' has been stored, and each later match clears it. If every row is
                                ' canceled, the method still returns False with an empty prodArray
                                ' column.
                                If prodArray(itemCode.code, 0) = "" Then
                                    nonDataIndex = True
                                End If

                            End If

                        End If

                    End If
                Next

                If nonDataIndex = True Then
                    errorOut("등록오류")
                    errorGen("등록된 코드 번호가 존재하지 않습니다. 번호를 확인하여 주십시오.")
                    Return True
                End If

            Else
                errorOut("등록오류")
                errorGen("Data를 불러오는데 실패하였습니다.")
                Return True
            End If

            Return False
        Catch ex As Exception
            errorOut("등록오류")
            errorGen("MES 데이터를 처리하는 도중 오류가 발생하였습니다." & vbCrLf & ex.Message)
            Return True
        End Try

    End Function


    '-------------------------------------------------------------------------------------------
    '새로운 출고 절차 -> 기존 프로그램 변경
    '패킹 코드 확인
    Private Function PKCodeCheck() As Boolean
        ' Every prodArray column must carry the same item code, which becomes SetPKCode. The id of
        ' each column is copied into SetIdCode. Returns True on error.
        ReDim SetIdCode(prodArray.GetLength(1) - 1)

        For i As Integer = 0 To prodArray.GetLength(1) - 1
            If i = 0 Then
                SetPKCode = prodArray(itemCode.code, i)
            Else
                If SetPKCode <> prodArray(itemCode.code, i) Then
                    errorGen("서로 다른 세트 코드가 존재합니다. 확인하여 주십시오." & vbCrLf)
                    Return True
                End If
            End If

            SetIdCode(i) = prodArray(itemCode.id, i)
        Next

        gbProdList.Text = "■ 출고 조건 : " & SetPKCode

        ' Progress boxes are set only while RequestCount is 0. For example, 5 columns with 2
        ' already worked show request 5, work 2 and leftover 3, while 5 or more worked is rejected
        ' as already done.
        If RequestCount = 0 Then
            Dim workTime As Integer = WorkNowState()
            If workTime >= prodArray.GetLength(1) Then
                errorGen("이미 작업 완료된 코드입니다. 확인 바랍니다." & vbCrLf)
                Return True
            End If

            txbRequest.ForeColor = Color.Black
            txbRequest.BackColor = SystemColors.Window
            RequestUpdate(prodArray.GetLength(1))

            txbWork.ForeColor = Color.Black
            txbWork.BackColor = SystemColors.Window
            WorkUpdate(workTime)

            txbLeftOver.ForeColor = Color.Black
            txbLeftOver.BackColor = SystemColors.Window
            LeftOverUpdate(prodArray.GetLength(1) - workTime)
        End If

        Return False
    End Function

    '패킹 코드에 대한 상세 정보 취득 -> 취득 후 제품 스캔 혹은 부품 스캔 부분으로 이동
    Private Function PKCodeSearch() As Boolean
        'pk 코드 및 상세 정보 검색 쿼리문 (내부합집합 pk코드 상세정보(시리얼 번호) 외부합집합 pk코드 이외(부품 스캔 및 기타 조건))
        DBCmd = "SELECT un.ItemCode,un.ItemName,pk.ProdCount,ifnull(pd.FaceShot,-1),ifnull(pd.EyeShot ,-1),un.ProdCode " &
                "FROM " & mySQLAddress.applyPKCodeDB & " AS pk " &
                "INNER JOIN (SELECT ItemCode,ProdCode,ItemName FROM " & mySQLAddress.applyPlistDB & " UNION SELECT ItemCode,ProdCode,ItemName FROM " & mySQLAddress.applyClistDB & ") AS un " &
                "ON pk.ProdCode = un.ItemCode LEFT JOIN " & mySQLAddress.applyPlistDB & " AS pd ON pk.ProdCode = pd.ItemCode WHERE pk.PKCode = '" & MySqlClient.MySqlHelper.EscapeString(If(SetPKCode, "")) & "' ORDER BY ifnull(pd.FaceShot,-1) desc"
        ' Each row gives six values: item code, name, count, face shot, eye shot and prod code.
        ' Face and eye shots are -1 when the item is not in the product list, and the descending
        ' sort puts those items last.
        If DBQueryReader(DBCmd) <> 0 Then
            Dim idxCount As Integer = 0

            ' Assigning Length / 6 to an Integer rounds it, e.g. 12 values give 1, so prodArray
            ' gets two columns.
            Dim prodLength As Integer = sqlDataQuery.Length / 6 - 1
            ReDim prodArray(10, prodLength)

            For i As Integer = 0 To prodLength
                For j As Integer = 0 To 5
                    If j = 5 Then
                        prodArray(itemCode.prodCode, i) = sqlDataQuery(idxCount)
                    Else
                        ' The first five values go into prodArray rows 0 to 4 by position, not by
                        ' itemCode name; only the sixth goes to the prodCode row by name.
                        prodArray(j, i) = sqlDataQuery(idxCount)
                    End If

                    idxCount = idxCount + 1
                Next

                ' The planned total grows by each item's count on top of whatever nowFullCount
                ' already holds.
                nowFullCount += prodArray(itemCode.count, i) '등록 예정 개수 파악

            Next

            Return False
        Else
            errorGen("해당 세트 코드에 대한 데이터가 존재하지 않습니다." & vbCrLf)
            Return True
        End If
    End Function


End Class
