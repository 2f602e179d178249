' Drives the scan loop of the packing screen. A code typed or read into the serial box is
' debounced by a timer, then classified by length and marker as an order slip or a product, and
' sent through either MasPlayFunc (new mode) or packingRun. Scanning a slip loads its item list
' from PostgreSQL or MySQL into prodArray and its customer fields into apiData. Later product
' scans are checked against that list, and when the checked total reaches the target, saveStart
' registers the box and updates the work, left-over and timing counters. StartSwitch, WorkSwitch,
' workSuccess and programRunSwitch carry state between scans, and the daily counts are restored
' from a monthly CSV file when the form loads.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Text.RegularExpressions
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    '프로그램 정보
    Friend projectName As String = "WELNODEX SalesPacking MES Program Ver."     '프로그램 제목
    Friend projectVer As String = "1.2.1"     '프로그램 버전

    Private apiItemOutURL As String = "item-outflows/page"

    '====================================================================
    Friend codeState(1) As String    '포장 ERP코드 및 자체 MES 구분

    Private itemCommand(2) As String  '아이템 관리변수    
    Private apiCommand(17) As String  '연결 API호출 명령어
    Private txbNameSelect(2) As String    '품목 텍스트박스 이름 관리 배열

    Private setInfo(11) As String

    '-------------------------------------------------------------
    Private optionCkb(3) As CheckBox
    Private optionTxb(5) As TextBox
    Private optionprint(5) As TextBox
    ''' <summary>
    ''' Nine slots. stateinfoRun_API fills them in its column order, and stateInfoRun fills them by
    ''' name (ordererName, phone).
    ''' </summary>
    Private apiData(8) As String    '입력코드로 스캔된 제품정보
    Private apiSearch As String = "createdAtFrom"

    Private saveCommand(5) As String    '설정저장하기 명령어
    '-------------------------------------------------------------
    Private textChange As Boolean = False   '텍스트 변경관리
    Private ckbChange As Boolean = False    '체크박스 변경관리
    Private printChange As Boolean = False  '프린트 양식 변경관리
    '===============================================
    Private orderSwitch As Boolean = False  '처리할 수 있는 전표 유무
    ''' <summary>
    ''' Set after every saveStart, whether or not the save succeeded. In the non-new path,
    ''' btnOK_Click then runs a full resetPlay before handling the next scan.
    ''' </summary>
    Private workSuccess As Boolean = False  '작업완료 및 종료 확인 유무
    ''' <summary>
    ''' False until the first scan outside the new-mode path, so that first scan also gets a full
    ''' resetPlay.
    ''' </summary>
    Private programRunSwitch As Boolean = False     '프로그램 구동 및 재실행 구분
    '===============================================

    Private prodInfoWidth(2) As Short   '품목 데이터 텍스트박스 너비 분할 설정
    Private prodInfoRow(2) As Short     '품목 데이터 텍스트박스 높이 분할 설정
    Friend weightOkNg As Boolean = False    '무게 OK/NG 저장

    Private modeSwitch As Boolean = True '모드 설정

    ''' <summary>
    ''' Copied into InputCnt by the first character of each scan, and counted down by barTimer_Tick
    ''' before the scan is processed.
    ''' </summary>
    Friend InputCntVal As Integer = 15  'ms단위 timer 세팅

    Private countReset As Boolean = False    '수량제한 초기화 여부
    ''' <summary>
    ''' While this is False, btnOK_Click refuses scans in the before-packing mode.
    ''' </summary>
    Private autoCountReady As Boolean = True    '작업 수량 입력 설정
    Private autoSuccess As Boolean = False  '포장수량 완료

    ''' <summary>
    ''' Taken from txbAutoCount only while it is 0, so a count already in progress survives a new
    ''' packing selection. -1 marks an unreadable quantity, and btnOK_Click blocks scans in
    ''' before-packing mode while it is not above 0.
    ''' </summary>
    Private autoCount As Integer = 0    '포장횟수 카운트

    Private defaultData(12) As String    'MES 계획 API기본 입력정보

    '-------------------------------------------------------------------------------------
    Private setCodeUse As Boolean = False   '고정바코드 사용

    Friend weightStart As Boolean = False
    ''' <summary>
    ''' MasWorkCheck compares this with the DB count of boxes linked to the slip, and saveStart
    ''' compares it with WorkCount to decide whether the slip is finished.
    ''' </summary>
    Private RequestCount As Integer = 0
    Private WorkCount As Integer = 0
    Private LeftOverCount As Integer = 0
    ''' <summary>
    ''' Sum of the target quantities of all items on the slip, added up by stateCodeRun or
    ''' stateCodeRun_API. A box can be saved only when this equals tgtFullCount, and saveStart
    ''' restores it from nowFullCountBack before the next box.
    ''' </summary>
    Private nowFullCount As Integer = 0
    Private nowFullCountBack As Integer = 0
    Private tgtFullCount As Integer = 0
    Private SaveOrderName As String = String.Empty

    ''' <summary>
    ''' While True, product scans are refused in MasPlayFunc. It is cleared when a slip is read and
    ''' set again by saveStart once every requested box is done.
    ''' </summary>
    Private StartSwitch As Boolean = False
    ''' <summary>
    ''' Set by saveStart after a box is registered, so the next product scan clears per-box check
    ''' counts, serials and colours before checking.
    ''' </summary>
    Private WorkSwitch As Boolean = False
    Private SetPKCode As String = String.Empty
    '----------------------------------------------------------------------------------

    Public Sub New()
        InitializeComponent()
    End Sub

    '======================================================================================================
    Private Sub SetInputCnt()
        ' The scan is handled InputCntVal ticks after its first character, which gives the
        ' remaining characters of the barcode time to arrive.
        InputCnt = InputCntVal   'n초 딜레이 동작 설정, 시간은 n x 15ms
        barTimer.Enabled = True  'timer실행

    End Sub

    Private Sub barTimer_Tick(sender As Object, e As EventArgs) Handles barTimer.Tick
        ' Counts down one per tick and acts only on the tick that finds the counter at 0. With the
        ' default of 15, that is the sixteenth tick after the first character.
        If InputCnt <> 0 Then InputCnt -= 1 : Exit Sub

        barTimer.Enabled = False
        ' With the barcode option on, the finished scan is submitted as if OK were pressed;
        ' otherwise focus returns to the box for the operator to finish by hand.
        If chbUseBarcode.Checked Then
            btnOK_Click(sender, e)
        Else
            txbProdSN.Focus()
            txbProdSN.Refresh()
        End If
    End Sub

    Private Sub txbProdSN_TextChanged(sender As Object, e As EventArgs) Handles txbProdSN.TextChanged
        ' Only a character that arrives while no countdown is running starts a scan. Characters
        ' that follow during the countdown simply accumulate in the box.
        If Not (InputCnt = 0 And chbUseBarcode.Checked) Then Exit Sub
        ' If text from the previous scan is still in the box, only the newly typed last character
        ' is kept, so a new scan never gets appended to an old code.
        Dim textget As String = txbProdSN.Text

        '중복 text 붙는 것을 방지
        If Len(textget) > 1 Then textget = Mid(textget, Len(textget), 1) : txbProdSN.Clear() : txbProdSN.AppendText(textget)

        SetInputCnt()
    End Sub

    Private Sub mainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StartFormSet()      '최초 프로그램 동작 설정

        varDataSetting()    '변수 및 내부 데이터 기초 설정

        dgvRefresh()    'DataGridView초기화
        fullLoad(sender, e)     'API주기 및 인증 토큰 불러오기

        If rdbMode2.Checked Then loadConfig(saveList.lastCount) '설정값 불러오기 Manual포장으로 설정(헌곳에서 실행)

        countView()     '카운트 출력

        eventRelease()  '전표정보 불러오기

        txbProdSN.Focus()
    End Sub

    Private Sub StartFormSet()
        Me.Text = projectName & projectVer      '프로그램 제목 및 버전 출력
        pnOption.Visible = False    '옵션 감춤
        Me.Size = New System.Drawing.Size(1920, 1080)

    End Sub
    Private Sub countView()
        ' Counts are shown only when the file load did not throw. A missing file or a file with no
        ' line for today still counts as a successful load.
        If loadLocalFile() = True Then countOut()
    End Sub
    Private Function loadLocalFile() As Boolean     '카운트 파일 로드
        Try
            ' Builds today's key as year-MM-dd and the month file name as year_MM.csv, inside a
            ' PackingCount folder under the program directory.
            Dim yearSet As String = Year(Now)
            Dim monthSet As String = Format(Now, "MM")
            Dim daySet As String = Format(Now, "dd")

            Dim todaydata As String = yearSet & "-" & monthSet & "-" & daySet

            Dim filePath As String = AppDomain.CurrentDomain.BaseDirectory & "\PackingCount"

            Dim fileName As String
            Dim fileData As String

            dirUse(filePath)    '폴더가 없으면 생성

            fileName = filePath & "\" & yearSet & "_" & monthSet & ".csv"
            If System.IO.File.Exists(fileName) Then fileData = System.IO.File.ReadAllText(fileName)
            ' If the file is missing, fileData stays Nothing and the split yields no second piece,
            ' the same as when today's key never occurs. Both cases jump to success without
            ' changing any count.
            If Not UBound(Split(fileData, todaydata)) > 0 Then GoTo skip
            ' Today's line runs to the next line break or to the end of the file.
            fileData = Split(Mid(fileData, InStr(fileData, todaydata)), vbCrLf)(0)

            ' viewCountSet runs inside this Try, so a non-numeric field makes CInt throw, which
            ' ends in the Catch with a False result.
            viewCountSet(fileData)
skip:
            loadLocalFile = True
        Catch ex As Exception
            errorOut("로드오류")
            errorGen("Local 수량을 불러오는데 오류가 발생하였습니다." & ex.Message)
            loadLocalFile = False
        End Try

    End Function

    Private Sub viewCountSet(textCount As String)

        ' Drops the leading date field, keeping everything after the first comma.
        textCount = Mid(textCount, InStr(textCount, ",") + 1, textCount.Length)
        ' The remaining fields must number exactly countCommand.Length. With 6 entries,
        ' "1,2,3,4,5,6" splits to UBound 5 and passes, while 5 or 7 fields jump to the format
        ' error.
        If UBound(Split(textCount, ",")) <> mySQLAddress.countCommand.Length - 1 Then GoTo errorSkip

        ' Fields are consumed left to right: first into prodComCount for indexes 0 through
        ' prodDB_max_index, then into comComCount. Each pass cuts the used field off the front,
        ' and the last field, having no comma after it, is read whole.
        For i = 0 To mySQLAddress.prodDB_max_index
            If UBound(Split(textCount, ",")) > 0 Then
                mySQLAddress.prodComCount(i) = CInt(Mid(textCount, 1, InStr(textCount, ",") - 1))

                textCount = Mid(textCount, InStr(textCount, ",") + 1, textCount.Length)
            Else
                mySQLAddress.prodComCount(i) = CInt(Mid(textCount, 1, textCount.Length))
            End If
        Next

        For i = 0 To mySQLAddress.comDB_max_index
            If UBound(Split(textCount, ",")) > 0 Then
                mySQLAddress.comComCount(i) = CInt(Mid(textCount, 1, InStr(textCount, ",") - 1))

                textCount = Mid(textCount, InStr(textCount, ",") + 1, textCount.Length)
            Else
                mySQLAddress.comComCount(i) = CInt(Mid(textCount, 1, textCount.Length))
            End If
        Next

        Return

errorSkip:
        errorOut("로드오류")
        errorGen("카운트 양식이 맞지 않습니다.")
    End Sub

    Private Sub eventRelease()  '전표 출력
        ' Fills cboPacking with each distinct value from column 1 of dgvEvent, once each, in
        ' first-seen order.
        Dim eventstr() As String = {String.Empty}
        Dim cntArray As Short = 0
        Dim eventName As String
        Dim eventCheck As Boolean = False

        cboPacking.Items.Clear()

        If dgvEvent.Rows.Count > 1 Then
            ' The last grid row is left out, and a row count of exactly 1 is treated as an empty
            ' list.
            For i As Integer = 0 To dgvEvent.Rows.Count - 2
                eventCheck = False
                eventName = dgvEvent.Rows(i).Cells(1).Value.ToString
                ' For row 0, eventCheck stays False, so the name is also appended below and added
                ' to the combo. Later rows are added only when no stored name matches.
                If i = 0 Then
                    ReDim eventstr(cntArray)
                    eventstr(cntArray) = eventName
                    cntArray += 1
                Else
                    For j As Integer = 0 To eventstr.Length - 1
                        If eventstr(j) = eventName Then eventCheck = True : Exit For
                    Next
                End If

                If Not eventCheck Then
                    ReDim Preserve eventstr(cntArray)

                    eventstr(cntArray) = eventName
                    cboPacking.Items.Add(eventName)

                    cntArray += 1
                End If
            Next
        ElseIf dgvEvent.Rows.Count = 1 Then
            cboPacking.Text = "없음"
            Return
        Else
            ' A grid with no rows at all is reported as a load error, and the option panel is
            ' opened if the main panel is showing.
            errorOut("데이터오류")
            errorGen("저장된 패킹 리스트를 불러오는데 오류가 발생하였습니다.")
            If pnMain.Visible Then btnOption.PerformClick()

        End If

        ' Leaving nothing selected means btnOK_Click's SelectedIndex = -1 check blocks
        ' before-packing scans until a packing is chosen.
        cboPacking.SelectedIndex = -1
        cboPacking.Text = "선택!"
    End Sub

    Private Sub cboPacking_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPacking.SelectedIndexChanged
#Region "데이터 초기화"
        '자동 패킹 수량 리셋
        autoSuccess = False
        ' Any change of packing stops the completion timer and resets counters and serials before
        ' the new quantity is read.
        successTimer.Enabled = False

        countReset = True
        resetFunc()      'Function구역 초기화
        '==================================================

        '데이터 초기화
        packingReset()   '전체 리셋과 달리 SN과 카운터만 리셋
#End Region
        If rdbMode2.Checked Then
            ' A blank quantity sets autoCount to -1, which btnOK_Click rejects because it is not
            ' above 0.
            If txbAutoCount.Text.Replace(" ", "") = "" Then
                autoCount = -1
                errorGen("포장하려는 수량을 알 수 없습니다. 확인하여 주십시오.")
                GoTo autoPass

            End If
            ' Val reads leading digits, so "12 box" gives 12 and text without digits gives 0. The
            ' value is taken only while autoCount is 0, leaving a count in progress untouched.
            If autoCount = 0 Then autoCount = CInt(Val(txbAutoCount.Text))
autoPass:
#Region "무게 저장"
            ' In weight mode the target weight is captured as soon as a packing is chosen. A
            ' failure is reported, but the selection still completes.
            If rdbMode2.Checked And rdbAuto2.Checked Then
                '포장종류 초기 선택 후 무게 저장
                If weightSelect() Then errorOut("무게확인불가") : errorGen("전체 무게를 확인할 수가 없습니다.")
                If weightSettingForm.ShowDialog() = DialogResult.No Then errorOut("무게세팅오류") : errorGen("무게를 세팅하는데 오류가 발생하였습니다.")
            End If
#End Region
            txbPacking.Text = CStr(autoCount)
        End If

        txbProdSN.Focus()
    End Sub
#Region "패킹 구성 파트-------------------------------------------------------------------------------------------------------------------------------------------"
#Region "구분 함수"
    Private Function MasCodeParsing() As String       '제품구분해주는 함수
        ' Codes of at least stateLength are slips and must contain the ERP or MES marker. Shorter
        ' codes are products when exactly prodCodeLength long, components when longer than
        ' comCodeLength, and unknown otherwise. The exact-length test comes first, so a product
        ' code wins even if it also exceeds comCodeLength.
        If playCode.Length >= stateLength Then
            If InStr(1, playCode, codeState(codeStateList.ERP)) > 0 Then
                Return "ERPORDER"
            ElseIf InStr(1, playCode, codeState(codeStateList.MES)) > 0 Then
                Return "MESORDER"
            Else
                Return "NONORDER" '존재하지 않는 패킹번호
            End If
        Else 'Product Barcode
            If playCode.Length = prodCodeLength Then
                Return "PRODSCAN"
            ElseIf playCode.Length > comCodeLength Then
                Return "COMSCAN"
            Else
                Return "NONPACK" '   존재하지 않는 디바이스번호
            End If
        End If

    End Function
#End Region

#Region "포장 구분 함수"
    Private Function MasWorkCheck() As Boolean
        Dim nowCount As Integer = WorkNowState()
        ' True when the boxes already recorded for the slip equal RequestCount; otherwise the DB
        ' count is kept in WorkCount.
        If RequestCount = nowCount Then Return True Else WorkCount = nowCount : Return False
    End Function
    Private Function WorkNowState() As Integer
        Dim DBResult As String
        ' Weight mode counts only rows that already carry a weight, so a box that is linked but
        ' not yet weighed is not counted.
        If rdbAuto2.Checked Then
            DBCmd = "SELECT COUNT(Number) FROM " & mySQLAddress.applySalesDB &
                " WHERE ConnectPack = '" & escapeMySqlText(playCode) & "' AND Weight > 0"
        Else
            DBCmd = "SELECT COUNT(Number) FROM " & mySQLAddress.applySalesDB &
                " WHERE ConnectPack = '" & escapeMySqlText(playCode) & "'"
        End If

        DBResult = mySQLModule.DBQueryScalar(DBCmd)

        ' "False" is the scalar helper's failure marker and counts as no work. Val turns an empty
        ' or non-numeric result into 0.
        If DBResult = "False" Then Return 0
        Return CInt(Val(DBResult))

    End Function
#End Region

#Region "데이터 재설정 함수"
    Private Function beforeDataDel() As Boolean     '전 데이터 초기화 함수
        ' Returns True only when there are no item columns to clear; otherwise it zeroes every
        ' check count and serial and returns False.
        If Not prodArray.GetLength(1) > 0 Then Return True
        For k = 0 To prodArray.GetLength(1) - 1
            prodArray(itemCode.chkCount, k) = "0"
            prodArray(itemCode.serialNum, k) = String.Empty
        Next

        Return False
    End Function
#End Region

    Private Function MasPlayFunc() As Boolean
        ' Refresh paints the yellow checking state immediately, before the DB calls below hold the
        ' UI thread.
        txbResult.Text = "확인중..." : txbResult.BackColor = Color.Yellow : txbResult.Refresh()

        ' True means the scan was accepted. Several helpers called below use the opposite sense
        ' and return True on failure, which is why each is followed by Return False.
        Select Case MasCodeParsing()
            Case "ERPORDER"
                errorOut("ERP 불량")
                errorGen("ERP코드는 현재 사용할 수 없습니다.")
                Return False

            Case "MESORDER"
                Debug.Print("전표 스캔 됨")    '카운트 됨 확인 메세지
                MassValueReset() '중복 사용되어 왔던 작업 변수들을 모두 초기화한다. '(위치 변경사항)

                ' With the API option, the slip is first checked for duplicates and then read
                ' either through the API or directly from PostgreSQL. Without it, the MySQL order
                ' table is used.
                If ckbAPIuse.Checked Then
                    If mesCodeCompare() Then Return False '전표코드 중복 체크

                    If rdbMesDbAPI.Checked Then
                        If useAPIRun() Then Return False
                    Else
                        If useAPIDirect() Then Return False
                        'API를 사용하여 DB에 데이터를 조회함으로써 DB전표번호, 품목코드, 품목명, 수량등을 취득
                    End If
                Else
                    If stateCodeCompare() Then Return False
                    If nonAPIRun() Then Return False

                End If

                If ListSetting() Then errorOut("등록오류") : errorGen("품목 리스트를 생성하는 과정에서 오류가 발생하였습니다.") : Return False

                MassProdProcess() '컨트롤 속성 변경 (사이즈 및 색 등)  '(방법 변경사항)

                If rdbMode2.Checked And rdbAuto2.Checked Then
                    '무게확인
                    If weightSelect() Then errorOut("무게확인불가") : errorGen("전체 무게를 확인할 수가 없습니다.")
                    If weightSettingForm.ShowDialog() = DialogResult.No Then errorOut("무게세팅오류") : errorGen("무게를 세팅하는데 오류가 발생하였습니다.")

                End If

                ' Remembering the slip and clearing StartSwitch unlocks product scans for it. The
                ' start time is what saveStart later measures elapsed time against.
                SaveOrderName = playCode
                StartSwitch = False
                StartUpdate(DateTime.Now.TimeOfDay)
                successGen("읽기완료")
                Return True

            Case "PRODSCAN"
                ''------------------
                If rdbMode2.Checked And rdbAuto2.Checked Then
                    If StartSwitch Then
                        Debug.Print("작업에 대한 시작명령 진행") '입력시 작업명령서에 대한 출력
                        errorOut("데이터없음") : errorGen("전표 데이터를 먼저 출력하여 주십시오.")

                        Return False
                    End If

                    weightSum = 0 : weightResult = 0

                    For i As Integer = 0 To prodArray.GetLength(1) - 1
                        prodArray(itemCode.chkCount, i) = "0"
                        txbColorReset(i, txbArrayList(i, 0)) : txbColorReset(i, txbArrayList(i, 1))

                        txbArrayList(i, 2).Text = prodArray(itemCode.chkCount, i)
                        txbColorReset(i, txbArrayList(i, 2))

                    Next

                    If usePacking() Then Return False
                    If weightCompare() Then Return False    'Shot수 무게 비교

                    If packingSerial() Then Return False
                    If comCountSet() Then Return False
                    If countCompare() Then Return False
                    weightSum = weightData()
                    ' -1 is weightData's failure value and 0 means no target weight; only a
                    ' positive sum goes on to weighing.
                    If weightSum = -1 Then Return False    'API호출 14pcs
                    If weightSum = 0 Then errorOut("무게없음") : errorGen("목표 무게를 알 수 없습니다.") : Return False
                    If Not weightRun() Then Return False
                    ' Setting nowFullCount to tgtFullCount is what lets btnOK_Click save the box
                    ' automatically.
                    If weightReg() Then successGen("확인 완료") : nowFullCount = tgtFullCount : Return True
                    Return False

                End If
                ''------------------------------

                If StartSwitch = False Then
                    '최초 전표바코드 입력후 제품바코드 읽었는지 체크
                    If WorkSwitch = True Then
                        '전표 한 사이클 변수 소거
                        If ckbPrinter.Checked Then ReDim printSerial(0)

                        ' After a registered box (WorkSwitch), check counts, serials and colours
                        ' are cleared so the next box of the same slip starts from zero. When
                        ' printing is on, printSerial is also shrunk to one slot.
                        For i As Integer = 0 To prodArray.GetLength(1) - 1
                            prodArray(itemCode.chkCount, i) = "0" : prodArray(itemCode.serialNum, i) = String.Empty
                            txbColorReset(i, txbArrayList(i, 0)) : txbColorReset(i, txbArrayList(i, 1))


                            txbArrayList(i, 2).Text = prodArray(itemCode.chkCount, i)
                            txbColorReset(i, txbArrayList(i, 2))

                        Next
                    End If

                    If serialPackCompare() Then
                        If serialDupCheck() Then Return False
                        If prodCodeSearch() Then Return False   '   스캔 횟수 경고 및 카운트 증가
                        If searchData() Then
                            'API호출 14
                            '계획API가 아닌 DB API 양식

                            If shotComparison() Then Return False
                        Else
                            Return False    'API호출 7
                        End If

                        ' Items of type 1 are marked as fully checked without scanning, so their
                        ' check count equals the ordered count before the comparison.
                        For i As Integer = 0 To prodArray.GetLength(1) - 1
                            If prodArray(itemCode.type, i) = 1 Then prodArray(itemCode.chkCount, i) = prodArray(itemCode.count, i)
                        Next

                        If MasProdCompareFunc() Then
                            '계획 API -> 스캔한 제품바코드와 일련번호 쌍 비교
                            '모든 품목이 일치할때에만 왼쪽 작업영역으로 진행 -> 완료시에도 클리어 쪽 고려
                            successGen("확인 완료")
                            Return True
                        Else
                            'API호출 14
                            Return False
                        End If


                    Else
                        Return False

                    End If
                Else
                    ' StartSwitch is True before any slip is read and after a slip's last box, so
                    ' product scans are refused until a slip is scanned.
                    Debug.Print("작업에 대한 시작명령 진행") '입력시 작업명령서에 대한 출력

                    errorOut("데이터없음") : errorGen("전표 데이터를 먼저 출력하여 주십시오.")
                    Return False

                End If

            Case "COMSCAN"
                errorOut("번호불량") : errorGen("구성품은 처리 대상이 아닙니다. 제품을 스캔하여 주십시오.")
                Return False

            Case "NONPACK"
                errorOut("번호불량") : errorGen("알 수 없는 바코드 번호입니다. 번호를 확인하여 주십시오.")
                Return False

            Case "NONORDER"
                errorOut("전표불량") : errorGen("존재하지 않는 전표번호입니다. 번호를 확인하여 주십시오.")
                Return False

            Case Else
                errorOut("동작불량") : errorGen("잘못된 동작입니다. 관리자에게 문의하십시오.")
                Return False

        End Select
    End Function


#End Region
#Region "버튼 클릭으로 인한 전표, 제품 바코드 인식"
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Blank or whitespace-only input is rejected before any state changes.
        If txbProdSN.Text.Replace(" ", "") = "" Then
            errorOut("등록오류") : errorGen("바코드를 입력하여 주십시오.")
            txbProdSN.Focus()
            Exit Sub
        End If

        ' New mode goes through MasPlayFunc; every other mode resets and goes through packingRun.
        If rdbMode2.Checked And rdbNew.Checked Then
            playCode = txbProdSN.Text
            If MasPlayFunc() Then '바코드 입력 처리
                ' Only product scans, which are shorter than a slip code, can complete a box. With
                ' barcode mode on, reaching the full count saves at once; otherwise the Start
                ' button does it.
                If playCode.Length < stateLength Then
                    If nowFullCount = tgtFullCount Then
                        If chbUseBarcode.Checked Then saveStart()
                    End If
                End If
            End If

        Else

            ' A full reset runs on the very first scan and after any save attempt, so each scan on
            ' this path begins a new cycle.
            If workSuccess Or programRunSwitch = False Then
                'Advanced Part---------------------------------------------------
                resetPlay()    '전체 리셋 활성화시 전표번호를 포함하여 전부 초기화
                programRunSwitch = True
                workSuccess = False
            End If

            mainClear()     'Text Clear, ProdReset, 기존 카트제품정보 모두 Clear
            cartClear()
            txbCheckWeight.Text = String.Empty

            playCode = txbProdSN.Text    'Textbox에 입력된 전표번호 가져오기

            If rdbMode2.Checked And rdbBef.Checked Then
                If Not autoCountReady Then
                    errorOut("수량오류") : errorGen("제한 수량 설정이 완료되지 않았습니다. 설정을 완료하여 주십시오.")
                    Exit Sub
                End If

                If cboPacking.SelectedIndex = -1 Then
                    errorOut("선택없음") : errorGen("패킹을 선택하지 않았습니다.")
                    Exit Sub
                End If

                ' An autoCount of 0 or -1 means the set quantity is used up or was never read.
                If Not autoCount > 0 Then

                    errorOut("수량초과") : errorGen("포장을 완료하였습니다. 다음 포장을 선택하여 주십시오.")
                    Exit Sub
                End If

                autoSuccess = False
                successTimer.Enabled = False

            Else
                ' With the API option on and modeSwitch False, an empty userAccess stops the scan
                ' with a login prompt.
                If userAccess = "" And ckbAPIuse.Checked = True And modeSwitch = False Then
                    errorOut("등록오류") : errorGen("로그인을 진행하여 주십시오.")
                    Exit Sub
                End If
            End If

            If packingRun() Then
                If playCode.Length < stateLength Then
                    If nowFullCount = tgtFullCount Then
                        If chbUseBarcode.Checked Then saveStart()
                    End If
                End If
            End If
        End If

        txbProdSN.Focus()

    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        ' Manual save path, held to the same full-count rule as the automatic save in btnOK_Click.
        If nowFullCount = tgtFullCount Then
            saveStart()
        Else
            errorGen("포장을 전부 진행하지 않았습니다.")
        End If
        txbProdSN.Focus()
    End Sub

    Private Sub saveStart()
        ' scanInfoReg returns True on success, unlike most of the checks in MasPlayFunc.
        If scanInfoReg() Then '모든 명령 실행(전표DB등록, 제품DB출력, 전표&제품 DB출력, API호출'
            If rdbMode2.Checked And rdbNew.Checked Then
                WorkUpdate(WorkCount + 1)
                txbWork.ForeColor = Color.Blue
                LeftOverUpdate(LeftOverCount - 1)
                txbLeftOver.ForeColor = Color.Red

                UseUpdate(DateTime.Now.TimeOfDay - StartTime)

                ' Average seconds per box is UseTime in seconds divided by WorkCount. CInt rounds
                ' halves to even, so 250 s over 4 boxes gives 62.5 and then 62.
                Dim diffsec As Integer = CInt(UseTime.TotalSeconds)
                diffsec = CInt(diffsec / WorkCount)

                AverageUpdate(TimeSpan.FromSeconds(diffsec))

                ' In weight mode, the checked quantities are copied into the second column and all
                ' item boxes turn green to mark the box as registered.
                If rdbAuto2.Checked Then
                    For i As Integer = 0 To txbArrayList.GetLength(0) - 1
                        txbArrayList(i, 1).Text = txbArrayList(i, 2).Text

                        txbArrayList(i, 0).BackColor = Color.Green
                        txbArrayList(i, 1).BackColor = Color.Green
                        txbArrayList(i, 2).BackColor = Color.Green

                    Next

                End If

                'Next 포장Change
                If RequestCount = WorkCount Then
                    ' When the last requested box is done, StartSwitch locks product scans and the
                    ' end time is stamped. Otherwise nowFullCount is rolled back to
                    ' nowFullCountBack for the next box.
                    StartSwitch = True
                    EndUpdate(DateTime.Now.TimeOfDay)
                Else
                    nowFullCount = nowFullCountBack
                End If

                WorkSwitch = True
            End If

            successTimer.Enabled = True

            txbResult.Text = "등록완료"
            txbResult.BackColor = Color.Green
        Else
            txbResult.Text = "저장실패"
            txbResult.BackColor = Color.Red
        End If

        ' Set even when the save fails, so the next scan on the non-new path performs a full
        ' reset.
        workSuccess = True
        btnStart.Focus()
    End Sub
#End Region
#Region "전표 정보 및 제품 바코드 인식 클릭"

    ''' <summary>
    ''' Backslashes are doubled because MySQL string literals treat them as escapes by default, and
    ''' single quotes are doubled. For example, "A'B\C" becomes "A''B\\C".
    ''' </summary>
    Private Function escapeMySqlText(value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' PostgreSQL standard strings need only the single quote doubled, so "A'B" becomes "A''B".
    ''' </summary>
    Private Function escapePgText(value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Returns False only when both the item list and the customer data load; any failure,
    ''' including a slip with no registered outflow rows, gives True. mesShotSearch is skipped when
    ''' the item list fails.
    ''' </summary>
    Private Function useAPIDirect() As Boolean   '   Postgre DB 직접 검색 전표코드부터 DB키까지 모두 추출
        If stateCodeRun_API() Then '전표코드 = playCode
            mesShotSearch() '   생산수량과 규격 숏수 확인
            If stateinfoRun_API() Then Return False  '   고객사 정보 등 추출
        End If

        Return True
    End Function

    Private Function stateinfoRun_API() As Boolean   '   계획 전표의 고객, 출고날짜, 도착일 등 확인

        Try
            '집계 출력 데이터 : Date(CreatedTime), 코드(It 코드), 거래처명(Com 명칭), 고객, 요청자명, 전화번호, 우편번호, 비고, 도착지주소

            DBCmd = "select distinct on(os.receiver_phone_number) io.created_at,co.code,co.name,os.customer_id,os.receiver_name,os.receiver_phone_number,os.receiver_zip_code,io.description,os.receiver_address " &
                    "from order_details od " &
                    "join order_sheets os " &
                    "on os.id = od.order_sheet_id " &
                    "join item_outflows io " &
                    "on io.order_detail_id = od.id " &
                    "left outer join companies co " &
                    "on co.id = os.partner_id " &
                    "where os.code = '" & escapePgText(playCode) & "' and od.deleted_at is null;"
            ' DISTINCT ON the receiver phone keeps one row per phone number. The flattened values
            ' are copied into apiData in the order of the nine selected columns, which matches the
            ' nine apiData slots.
            If pgDBQueryReader(DBCmd) Then
                For i = 0 To pgDataQuery.Length - 1
                    apiData(i) = CStr(pgDataQuery(i))
                Next

                If apiData(apiDataList.refer) = "0" Then apiData(apiDataList.refer) = String.Empty

                Return True
            End If

            errorOut("데이터오류") : errorGen("고객 데이터가 존재하지 않습니다. 데이터를 확인하여 주십시오.")
            Return False

        Catch ex As Exception
            errorOut("데이터오류")
            errorGen("Postgre 고객 데이터 불러오는 중 오류 발생 !! : " & ex.Message)
            Return False
        End Try

    End Function
    Private Function stateCodeRun_API() As Boolean
        Try
            'Postgre
            '포장작업에서는 item_outflows에서 'state = registered'인 Data만 취득
            '품목판매에서는 해당 Code에 대한 registered 구분 없이 Data출력

            DBCmd = "select it.code,it.name,io.expected_out_count,io.id " &
                    "from order_details od " &
                    "join items it " &
                    "on it.id = od.item_id " &
                    "join order_sheets os " &
                    "on os.id = od.order_sheet_id " &
                    "join item_outflows io " &
                    "on io.order_detail_id = od.id " &
                    "where os.code = '" & escapePgText(playCode) & "' and od.deleted_at is null and io.state = 'registered';"
            If pgDBQueryReader(DBCmd) Then  '   Device코드, Reel수량, 제품코드, 제품명, DB번호
                ' Four values per row, so 12 values give rowsLimit 2, for three items. The array
                ' keeps eleven attribute rows, the same as stateCodeRun.
                Dim rowsLimit As Short = CShort(pgDataQuery.Length / 4 - 1)
                Dim cntData As Integer = 0
                ReDim prodArray(10, rowsLimit)

                For j = 0 To rowsLimit
                    '2차원 배열 활용
                    '1, 2차원 변경 API로 변경
                    '	제품코드	    제품명	    수량	    숏 수	   인식	    누적	창고	블랭크	 정상	반품 	 출고   DB번호
                    For k = 0 To 3
                        Select Case k
                            Case 0
                                prodArray(itemCode.code, j) = CStr(pgDataQuery(cntData))
                            Case 1
                                prodArray(itemCode.name, j) = CStr(pgDataQuery(cntData))
                            Case 2
                                prodArray(itemCode.count, j) = CStr(pgDataQuery(cntData))
                            Case 3
                                prodArray(itemCode.id, j) = CStr(pgDataQuery(cntData))
                            Case Else
                                MsgBox("잘못된 경로 개입입니다. useAPIDirect !", vbCritical)
                                Return False
                        End Select
                        cntData += 1
                    Next
                    prodArray(itemCode.chkCount, j) = "0"   '인식수량 초기화
                    prodArray(itemCode.serialNum, j) = Nothing

                    ' nowFullCount is only added to here and is not reset in this function, so
                    ' each item's expected count accumulates onto whatever value it already holds.
                    nowFullCount += prodArray(itemCode.count, j)   '제품별 목표수량 총합
                Next

                Return True
            End If

            errorOut("데이터오류") : errorGen("데이터가 존재하지 않습니다. 데이터를 확인하여 주십시오.")
            Return False

        Catch ex As Exception
            errorOut("데이터오류")
            errorGen("Postgre 데이터 불러오는 중 오류 발생 !! : " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True on failure. It returns False only when the MySQL item list, the shot counts and
    ''' the orderer data all load.
    ''' </summary>
    Private Function nonAPIRun() As Boolean
        If stateCodeRun() Then
            If stateCodeShot() Then
                If stateInfoRun() Then
                    Return False
                End If
            End If
        End If
        Return True
    End Function
    Private Function stateInfoRun() As Boolean
        DBCmd = "SELECT Orderer_Name,Phone_Number FROM " & mySQLAddress.applyOrderDB & " WHERE Order_Code = '" & escapeMySqlText(playCode) & "' GROUP BY Orderer_Name,Phone_Number"

        If DBQueryReader(DBCmd) Then

            ' Grouping by name and phone gives one row per distinct pair. Exactly two values means
            ' a single orderer; more pairs are refused as conflicting data.
            If sqlDataQuery.Length = 2 Then
                apiData(apiDataList.ordererName) = CStr(sqlDataQuery(0))
                apiData(apiDataList.phone) = CStr(sqlDataQuery(1))
            Else
                errorOut("데이터오류")
                errorGen("서로 다른 데이터가 존재합니다.")
                Return False
            End If
        Else
            errorOut("데이터오류")
            errorGen("데이터가 존재하지 않습니다..")
            Return False

        End If

        Return True

    End Function

    Private Function stateCodeShot() As Boolean

        For i = 0 To prodArray.GetLength(1) - 1

            ' A shot count of "0" on the order is replaced by the product list's FaceShot, and
            ' EyeShot is handled the same way below. An item missing from the list stops the check
            ' with an error.
            If prodArray(itemCode.face, i) = "0" Then
                'Face_shot이 0일 경우 DB에 있는 데이터로 대체
                DBCmd = "SELECT FaceShot FROM " & mySQLAddress.applyPlistDB & " WHERE ItemCode = '" & escapeMySqlText(prodArray(itemCode.code, i)) & "'"
                Dim result As String = mySQLModule.DBQueryScalar(DBCmd)

                If result = "False" Then
                    errorOut("등록오류")
                    errorGen("등록되지 않은 제품 번호입니다.")
                    Return False

                End If
                prodArray(itemCode.face, i) = result
            End If
            If prodArray(itemCode.eye, i) = "0" Then
                DBCmd = "SELECT EyeShot FROM " & mySQLAddress.applyPlistDB & " WHERE ItemCode = '" & escapeMySqlText(prodArray(itemCode.code, i)) & "'"
                Dim result As String = mySQLModule.DBQueryScalar(DBCmd)

                If result = "False" Then
                    errorOut("등록오류")
                    errorGen("등록되지 않은 제품 번호입니다.")
                    Return False

                End If
                prodArray(itemCode.eye, i) = result
            End If
        Next

        Return True

    End Function

    Private Function stateCodeRun() As Boolean

        Try
            '전표코드로 주문한 전체 품목리스트 추출

            DBCmd = "SELECT Item_Code,Item_Name,Item_Count,Apply_Face,Apply_Eye FROM " & mySQLAddress.applyOrderDB & " WHERE Order_Code = '" & escapeMySqlText(playCode) & "'"



            If DBQueryReader(DBCmd) Then

                ' Five values per row, so 10 values give rowsLimit 1, for two items.
                Dim rowsLimit As Short = CShort(sqlDataQuery.Length / 5 - 1)
                Dim cntData As Integer = 0
                ' Eleven rows, as in stateCodeRun_API: PKCodeCheck reads row 10 (the outflow id).
                ReDim prodArray(10, rowsLimit)


                For j = 0 To rowsLimit
                    '2차원 배열 활용

                    '	제품코드	제품명	수량	얼굴숏	눈숏
                    '	0		1		2	 3	   4       <- i


                    '	0	인식	1	창고	2	블랭크	3	정상	4	반품 	5	출고 <- I

                    For k = 0 To 4
                        ' Columns land by position in attribute rows 0 to 4. When the third column
                        ' (k = 2) is stored, the running target total adds that item's count.
                        prodArray(k, j) = CStr(sqlDataQuery(cntData))
                        If k = 2 Then nowFullCount += prodArray(itemCode.count, j)

                        cntData += 1
                    Next
                Next

                Return True
            End If

            errorOut("등록오류") : errorGen("전표코드에 대한 데이터가 존재하지 않습니다.")
            Return False

        Catch ex As Exception
            errorOut("등록오류") : errorGen("품목 리스트를 정리하는 도중 오류가 발생하였습니다.")
            Return False
        End Try

    End Function

#End Region

End Class
