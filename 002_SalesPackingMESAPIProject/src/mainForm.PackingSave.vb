' Writes one finished packing's counts and serial numbers into its sales-table row, found by
' PackingCode, and adds the counts to the current day's row in the count table. Every Boolean
' function here returns True after reporting through errorOut and errorGen when something fails,
' and False on success, so callers stop when they get True. The SQL text is built by
' concatenation: dbCountReg and countSet turn the per-index count arrays into a SET list,
' updateDBSerial does the same for serials, and each caller appends its own WHERE clause.
' saveDBReg first runs saveDBInsert, then folds the current counts into the running totals with
' saveDBCount, and only then writes those totals with saveDBUpdate. The functions ending in Old
' write the same sales row, but with fixed column lists instead of the index-driven builders.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports SalesPacking_MES_API_Project.mainForm


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every count column of the sales row in a single UPDATE whose columns are spelled out
    ''' by hand. Product counts come from mySQLAddress.prodInCount and accessory counts from
    ''' mySQLAddress.comInCount. Returns True only when DBCommand fails.
    ''' </summary>
    Private Function packingDBSaveOld(ByVal packingCode As String) As Boolean
        ' Set_Cnt is the sum of the proset and luxset counts, so counts of 2 and 1 are written as
        ' '3'. Every value, numeric or not, is put into the statement as a quoted string.
        Dim returnValue As Boolean

        '제품데이터카운트
        DBCmd = "UPDATE " & mySQLAddress.applySalesDB & " SET Set_Cnt = '" & (mySQLAddress.prodInCount(prodDB.proset) + mySQLAddress.prodInCount(prodDB.luxset)) & "', Pro_CT_FaceCnt = '" & mySQLAddress.prodInCount(prodDB.proface) & "', Lux_CT_FaceCnt = '" & mySQLAddress.prodInCount(prodDB.luxface) & "', Pro_CT_EYE_Cnt = '" & mySQLAddress.prodInCount(prodDB.proeye) & "', Lux_CT_EYE_Cnt = '" & mySQLAddress.prodInCount(prodDB.luxeye) & "', Pro_CT_BodyCnt = '" & mySQLAddress.prodInCount(prodDB.probody) & "', Lux_CT_BodyCnt = '" & mySQLAddress.prodInCount(prodDB.luxbody) & "', MAXIMUM_Cnt = '" & mySQLAddress.prodInCount(prodDB.maximum) & "', Alpha_Set_Cnt = '" & mySQLAddress.prodInCount(prodDB.alphaSet) & "', Alpha_Face_Cnt = '" & mySQLAddress.prodInCount(prodDB.alphaFace) & "', Alpha_Eye_Cnt = '" & mySQLAddress.prodInCount(prodDB.alphaEye) & "', Alpha_Body_Cnt = '" & mySQLAddress.prodInCount(prodDB.alphaBody) & "', Alto_Cnt = '" & mySQLAddress.prodInCount(prodDB.alto) & "', Effect_Cnt = '" & mySQLAddress.prodInCount(prodDB.effect) & "', EffectV3_Cnt = '" & mySQLAddress.prodInCount(prodDB.effectV3) & "', MAXIMUM_ALPHA_Cnt = '" & mySQLAddress.prodInCount(prodDB.maximumAlpha) & "', Mask5Cnt = '" & mySQLAddress.comInCount(comDB.mask5) & "', Mask10Cnt = '" & mySQLAddress.comInCount(comDB.mask10) & "', HairBandCnt = '" & mySQLAddress.comInCount(comDB.hairband) & "', GelCnt = '" & mySQLAddress.comInCount(comDB.gel) & "', MiniGelCnt = '" & mySQLAddress.comInCount(comDB.minigel) & "', AmpleCnt = '" & mySQLAddress.comInCount(comDB.ample) & "', CreamCnt = '" & mySQLAddress.comInCount(comDB.cream) & "', UmbrellaCnt = '" & mySQLAddress.comInCount(comDB.umb) & "', FenCnt = '" & mySQLAddress.comInCount(comDB.fen) & "', ChargerCnt = '" & mySQLAddress.comInCount(comDB.charger) & "', CableCnt = '" & mySQLAddress.comInCount(comDB.cable) & "', TonerCnt = '" & mySQLAddress.comInCount(comDB.toner) & "', Case_PRO_Black = '" & mySQLAddress.comInCount(comDB.problack) & "', Case_PRO_Beige = '" & mySQLAddress.comInCount(comDB.probeige) & "', Case_PRO_Red = '" & mySQLAddress.comInCount(comDB.prored) & "', Case_PRO_Pink = '" & mySQLAddress.comInCount(comDB.propink) & "', Case_MAX_Black = '" & mySQLAddress.comInCount(comDB.maxblack) & "', Case_MAX_Apr = '" & mySQLAddress.comInCount(comDB.maxapr) & "', Case_MAX_Mint = '" & mySQLAddress.comInCount(comDB.maxmint) & "', Case_MAX_Beige = '" & mySQLAddress.comInCount(comDB.maxbeige) & "', SoothingGelCnt = '" & mySQLAddress.comInCount(comDB.soothing) & "', Carton0_Cnt = '" & mySQLAddress.comInCount(comDB.car0) & "', Carton1_Cnt = '" & mySQLAddress.comInCount(comDB.car1) & "', Carton2_Cnt = '" & mySQLAddress.comInCount(comDB.car2) & "', Carton3_Cnt = '" & mySQLAddress.comInCount(comDB.car3) & "', Carton4_Cnt = '" & mySQLAddress.comInCount(comDB.car4) & "', Carton5_Cnt = '" & mySQLAddress.comInCount(comDB.car5) & "', Carton6_Cnt = '" & mySQLAddress.comInCount(comDB.car6) & "', Shopbag_Cnt = '" & mySQLAddress.comInCount(comDB.bag) & "', CosShopbag_Cnt = '" & mySQLAddress.comInCount(comDB.cosbag) & "', DustBagCnt = '" & mySQLAddress.comInCount(comDB.dustbag) & "', Case_MAX_Purple = '" & mySQLAddress.comInCount(comDB.maxPurple) & "', Case_PRO_SnakeBlakc = '" & mySQLAddress.comInCount(comDB.proSnakeBlack) & "', KollagenCnt = '" & mySQLAddress.comInCount(comDB.kollagen) & "', KollagenSetCnt = '" & mySQLAddress.comInCount(comDB.kollagenset) & "', Kollagen_PCnt = '" & mySQLAddress.comInCount(comDB.kollagen_P) & "', KollagenSet_PCnt = '" & mySQLAddress.comInCount(comDB.kollagenset_P) & "', CleansingWaterCnt = '" & mySQLAddress.comInCount(comDB.cleansingWater) & "', TonerPadCnt = '" & mySQLAddress.comInCount(comDB.tonerPad) & "', Case_MAX_SafBK_Cnt = '" & mySQLAddress.comInCount(comDB.maxSaffianoBK) & "', Hologram_1Cnt = '" & mySQLAddress.comInCount(comDB.hologram1) & "', Hologram_3Cnt = '" & mySQLAddress.comInCount(comDB.hologram3) & "', Hologram_5Cnt = '" & mySQLAddress.comInCount(comDB.hologram5) & "', Case_MAX_SafPp_Cnt = '" & mySQLAddress.comInCount(comDB.caseSaffianoPp) & "', Case_MAX_Yellow = '" & mySQLAddress.comInCount(comDB.maxYellow) & "', Kollagen_Pe1Cnt = '" & mySQLAddress.comInCount(comDB.Kollagen_Pe1) & "', Kollagen_Pe3Cnt = '" & mySQLAddress.comInCount(comDB.Kollagen_Pe3) & "', Kollagen_Pe5Cnt = '" & mySQLAddress.comInCount(comDB.Kollagen_Pe5) & "', ATCircleCaseCnt = '" & mySQLAddress.comInCount(comDB.ATCircleCase) & "', APSquareCaseCnt = '" & mySQLAddress.comInCount(comDB.APSquareCase) & "', Case_MAX_Peach = '" & mySQLAddress.comInCount(comDB.maxPeach) & "', MasSoothingCnt = '" & mySQLAddress.comInCount(comDB.massageSoothing) & "', Case_MAX_SMintCnt = '" & mySQLAddress.comInCount(comDB.maxSMint) & "', MeshPouchCnt = '" & mySQLAddress.comInCount(comDB.meshpouch) & "', FirmingAmpCnt = '" & mySQLAddress.comInCount(comDB.firmingAmp) & "', HyaluronicAmpCnt = '" & mySQLAddress.comInCount(comDB.hyaluronicAmp) & "', nightshotcnt = '" & mySQLAddress.comInCount(comDB.nightshot) & "', morningshotcnt = '" & mySQLAddress.comInCount(comDB.morningshot) & "', casemaxwoodicnt = '" & mySQLAddress.comInCount(comDB.casemaxwoodi) & "', Elicolltonercnt = '" & mySQLAddress.comInCount(comDB.Elicolltoner) & "', Elicollampcnt = '" & mySQLAddress.comInCount(comDB.Elicollamp) & "', Elicollcreamcnt = '" & mySQLAddress.comInCount(comDB.Elicollcream) & "', Elihyaltonercnt = '" & mySQLAddress.comInCount(comDB.Elihyaltoner) & "', Elihyalampcnt = '" & mySQLAddress.comInCount(comDB.Elihyalamp) & "', Elihyalcreamcnt = '" & mySQLAddress.comInCount(comDB.Elihyalcream) & "', Dayshotcnt = '" & mySQLAddress.comInCount(comDB.Dayshot) & "', Beautyshopbagcnt = '" & mySQLAddress.comInCount(comDB.Beautyshopbag) & "', Gummycnt = '" & mySQLAddress.comInCount(comDB.Gummy) & "', stickjellycnt = '" & mySQLAddress.comInCount(comDB.Stickjelly) & "', Newyearbagcnt = '" & mySQLAddress.comInCount(comDB.Newyearbag) & "', Emsbeltcnt = '" & mySQLAddress.comInCount(comDB.Emsbelt) & "', Beltbagcnt = '" & mySQLAddress.comInCount(comDB.Beltbag) & "', Dayshot2cnt = '" & mySQLAddress.comInCount(comDB.Dayshot2) & "', Elixircnt = '" & mySQLAddress.comInCount(comDB.Elixir) & "', Elixirpremiumcnt = '" & mySQLAddress.comInCount(comDB.Elixirpremium) & "', Emsbeltcontrollsetcnt = '" & mySQLAddress.comInCount(comDB.Emsbeltcontrollset) & "', FabricBagcnt = '" & mySQLAddress.comInCount(comDB.FabricBag) & "', Goldshopbagcnt = '" & mySQLAddress.comInCount(comDB.Goldshopbag) & "', MorNigshotsetcnt = '" & mySQLAddress.comInCount(comDB.MorNigshotset) & "', CTBoxcnt = '" & mySQLAddress.comInCount(comDB.CTBox) & "', ElesqLiftingTonercnt = '" & mySQLAddress.comInCount(comDB.ElesqLiftingToner) & "', ElesqLiftingCeamcnt = '" & mySQLAddress.comInCount(comDB.ElesqLiftingCeam) & "', ElesqLiftingECreamcnt = '" & mySQLAddress.comInCount(comDB.ElesqLiftingECream) & "', ElesqLiftingAmpcnt = '" & mySQLAddress.comInCount(comDB.ElesqLiftingAmp) & "', ElesqAquaTonercnt = '" & mySQLAddress.comInCount(comDB.ElesqAquaToner) & "', ElesqAquaCeamcnt = '" & mySQLAddress.comInCount(comDB.ElesqAquaCeam) & "', ElesqAquaECreamcnt = '" & mySQLAddress.comInCount(comDB.ElesqAquaECream) & "', ElesqAquaAmpcnt = '" & mySQLAddress.comInCount(comDB.ElesqAquaAmp) & "', Carton8_Cnt = '" & mySQLAddress.comInCount(comDB.car8) & "', KeyringCnt = '" & mySQLAddress.comInCount(comDB.keyring) & "', DoenaLiftingTonercnt = '" & mySQLAddress.comInCount(comDB.DoenaLiftingToner) & "', DoenaLiftingAmpcnt = '" & mySQLAddress.comInCount(comDB.DoenaLiftingAmp) & "', DoenaLiftingCreamcnt = '" & mySQLAddress.comInCount(comDB.DoenaLiftingCream) & "', FirmingCollagenGelcnt = '" & mySQLAddress.comInCount(comDB.FirmingCollagenGel) & "', KeyringSallyCnt = '" & mySQLAddress.comInCount(comDB.keyringSally) & "', BeautykitHairbandCnt = '" & mySQLAddress.comInCount(comDB.beautykitHairband) & "', BeautykitMirrorSCnt = '" & mySQLAddress.comInCount(comDB.beautykitMirrorS) & "', BeautykitMirrorLCnt = '" & mySQLAddress.comInCount(comDB.beautykitMirrorL) & "', BloomingMoistureGel150Cnt = '" & mySQLAddress.comInCount(comDB.bloomingMoistureGel150) & "', FirmingCollagenGel150Cnt = '" & mySQLAddress.comInCount(comDB.firmingCollagenGel150) & "', TweedCaseCnt = '" & mySQLAddress.comInCount(comDB.tweedCase) & "', BloomingMoistureGel250Cnt = '" & mySQLAddress.comInCount(comDB.bloomingMoistureGel250) & "' WHERE PackingCode = '" & sqlText(packingCode) & "'"

        ' The Then branch is empty, so success falls through to the False return at the end.
        If mySQLModule.DBCommand(DBCmd) Then

        Else
            errorOut("등록오류")
            errorGen("데이터베이스에 수량 등록을 하는 과정에서 오류가 발생하였습니다.")
            returnValue = True
            Return returnValue
        End If

        returnValue = False
        Return returnValue
    End Function

    ''' <summary>
    ''' Collects the main set serials, looks up the face and eye cartridge serials recorded for each
    ''' one in the product table, and writes them with the per-product serials in one UPDATE. Any
    ''' exception is turned into an error report and a True return.
    ''' </summary>
    Private Function packingDBSerialOld(ByVal packingCode As String) As Boolean
        Dim returnValue As Boolean

        Try
            Dim tempLongPackCode, tempFaceCode, tempEyeCode As String
            Dim readCount As Integer

            tempFaceCode = Nothing
            tempEyeCode = Nothing
            tempLongPackCode = Nothing

            ' The proset serial counts only when it is not blank once all spaces are removed. A
            ' value made only of spaces is ignored.
            If prodInSerial(prodDB.proset) IsNot Nothing Then
                If prodInSerial(prodDB.proset).ToString.Replace(" ", "") <> "" Then
                    tempLongPackCode = prodInSerial(prodDB.proset)
                End If
            End If

            If prodInSerial(prodDB.luxset) IsNot Nothing Then
                If prodInSerial(prodDB.luxset).ToString.Replace(" ", "") <> "" Then
                    ' A luxset serial is appended after any proset serial with a "/" separator.
                    ' For example, "P1" and "L1" become "P1/L1".
                    If tempLongPackCode Is Nothing Then
                        tempLongPackCode = prodInSerial(prodDB.luxset)
                    Else
                        tempLongPackCode += "/" & prodInSerial(prodDB.luxset)
                    End If
                End If
            End If

            If tempLongPackCode IsNot Nothing Then
                Dim longPackCode, stringCheck As String
                Dim removeStart As Short
                ' UBound of the split gives the number of "/" separators. "P1/L1" splits into two
                ' parts, so removeStart is 1 and the loop below runs for indexes 0 and 1.
                removeStart = UBound(Split(tempLongPackCode, "/", , CompareMethod.Binary))

                stringCheck = tempLongPackCode

                ' Each pass except the last cuts off the text before the first "/" and keeps the
                ' rest. The last pass takes whatever remains. For "P1/L1", pass 0 yields "P1" and
                ' leaves "L1", and pass 1 yields "L1".
                For readCount = 0 To removeStart

                    If readCount = removeStart Then
                        longPackCode = Mid(stringCheck, 1, stringCheck.Length)
                    Else
                        longPackCode = Mid(stringCheck, 1, InStr(stringCheck, "/", CompareMethod.Binary) - 1)
                        stringCheck = Mid(stringCheck, InStr(stringCheck, "/", CompareMethod.Binary) + 1, stringCheck.Length)
                    End If


                    ' Looks up the cartridge serials stored for this main product serial. The
                    ' columns are read back by position: FaceCart_SN is 0 and EyeCart_SN is 1.
                    DBCmd = "SELECT FaceCart_SN,EyeCart_SN FROM " & mySQLAddress.applyProdDB &
                        " WHERE Product_SN = '" & sqlText(longPackCode) & "'"
                    ' Values are taken only when DBQueryReader reports success. Otherwise this
                    ' serial adds nothing to the face and eye lists.
                    If mySQLModule.DBQueryReader(DBCmd) Then
                        ' In VB, comparing a string with Nothing treats Nothing as "". The values
                        ' are therefore appended with "/" only when both lists already hold text;
                        ' otherwise both are replaced by this row's values.
                        If tempFaceCode <> Nothing And tempEyeCode <> Nothing Then
                            tempFaceCode = tempFaceCode & "/" & mySQLModule.sqlDataQuery(0)
                            tempEyeCode = tempEyeCode & "/" & mySQLModule.sqlDataQuery(1)
                        Else
                            tempFaceCode = mySQLModule.sqlDataQuery(0)
                            tempEyeCode = mySQLModule.sqlDataQuery(1)
                        End If
                    End If
                Next
            End If

            ' Stamps the `Data` column with the server's NOW() and writes the joined main serials
            ' next to each per-product serial. When no set serial was present, the Main_ columns
            ' receive sqlText of Nothing.
            DBCmd = "UPDATE " & mySQLAddress.applySalesDB &
                " SET `Data` = NOW(), Main_Product_SN = '" & sqlText(tempLongPackCode) &
                "', Main_FACE_SN = '" & sqlText(tempFaceCode) & "', Main_EYE_SN = '" & sqlText(tempEyeCode) &
                "', Pro_Face_Serial = '" & sqlText(prodInSerial(prodDB.proface)) &
                "', Pro_Eye_Serial = '" & sqlText(prodInSerial(prodDB.proeye)) &
                "', Pro_Body_Serial = '" & sqlText(prodInSerial(prodDB.probody)) &
                "', Lux_Face_Serial = '" & sqlText(prodInSerial(prodDB.luxface)) &
                "', Lux_Eye_Serial = '" & sqlText(prodInSerial(prodDB.luxeye)) &
                "', Lux_Body_Serial = '" & sqlText(prodInSerial(prodDB.luxbody)) &
                "', MAXIMUM_SN = '" & sqlText(prodInSerial(prodDB.maximum)) &
                "', Alpha_Set_Serial = '" & sqlText(prodInSerial(prodDB.alphaSet)) &
                "', Alpha_Face_Serial = '" & sqlText(prodInSerial(prodDB.alphaFace)) &
                "', Alpha_Eye_Serial = '" & sqlText(prodInSerial(prodDB.alphaEye)) &
                "', Alpha_Body_Serial = '" & sqlText(prodInSerial(prodDB.alphaBody)) &
                "', Alto_Serial = '" & sqlText(prodInSerial(prodDB.alto)) &
                "', Effect_Serial = '" & sqlText(prodInSerial(prodDB.effect)) &
                "', EffectV3_Serial = '" & sqlText(prodInSerial(prodDB.effectV3)) &
                "', MAXIMUM_ALPHA_SN = '" & sqlText(prodInSerial(prodDB.maximumAlpha)) &
                "' WHERE PackingCode = '" & sqlText(packingCode) & "'"

            ' An empty Then branch again means success falls through to the False return.
            If mySQLModule.DBCommand(DBCmd) Then

            Else
                errorOut("등록오류")
                errorGen("시리얼 번호 관련 데이터베이스 저장에 실패하였습니다.")
                returnValue = True
                Return returnValue
            End If

            returnValue = False
            Return returnValue

        Catch ex As Exception
            ' Lookup errors and update errors thrown inside the Try both end here, and the
            ' function reports failure by returning True.
            errorOut("등록오류")
            errorGen("오류가 발생하였습니다. :: " & ex.Message)
            returnValue = True
            Return returnValue
        End Try

    End Function

    ''' <summary>
    ''' Writes this packing's counts to its sales row, using the SET list that dbCountReg builds in
    ''' place of a fixed column list.
    ''' </summary>
    Private Function packingDBSave(ByVal packingCode As String) As Boolean
        Dim returnValue As Boolean
        ' countCommandFunc runs with countSaveList.normal before dbCountReg reads
        ' mySQLAddress.countCommand for the column names.
        countCommandFunc(countSaveList.normal)

        ' False makes countSet read the current packing's counts (prodInCount and comInCount)
        ' rather than the accumulated totals.
        DBCmd = dbCountReg(mySQLAddress.applySalesDB, False)
        ' dbCountReg signals a build failure with the literal "FAIL". It has already reported its
        ' own error, so this adds a second message.
        If DBCmd = "FAIL" Then
            errorOut("등록오류")
            errorGen("데이터베이스 명령어를 설정하는 과정에서 오류가 발생하였습니다.")
            returnValue = True
            Return returnValue
        End If
        ' The WHERE clause is appended only after the SET list is complete, which limits the
        ' update to this packing's row.
        DBCmd = DBCmd & " WHERE PackingCode = '" & sqlText(packingCode) & "'"

        If mySQLModule.DBCommand(DBCmd) Then

        Else
            errorOut("등록오류")
            errorGen("데이터베이스에 수량 등록을 하는 과정에서 오류가 발생하였습니다.")
            returnValue = True
            Return returnValue
        End If
            returnValue = False
            Return returnValue
    End Function


    ''' <summary>
    ''' Writes the serial columns in one statement and then stamps `Data` with NOW() in a second
    ''' statement. The date is stamped only when the serial write succeeded.
    ''' </summary>
    Private Function packingDBSerial(ByVal packingCode As String) As Boolean
        Dim returnValue As Boolean
            ' updateDBSerial rewrites the prodInSerial entries into SQL literals, so it should run
            ' once per save.
            DBCmd = updateDBSerial()
            If DBCmd = "FAIL" Then
                errorOut("등록오류")
                errorGen("시리얼 번호를 정리하는 과정에서 오류가 발생하였습니다.")
                returnValue = True
                Return returnValue
            End If
            DBCmd = DBCmd & " WHERE PackingCode = '" & sqlText(packingCode) & "'"

            If mySQLModule.DBCommand(DBCmd) Then
                ' The timestamp is a separate UPDATE on the same PackingCode. It runs only after
                ' DBCommand reports that the serial update succeeded.
                DBCmd = "UPDATE " & mySQLAddress.applySalesDB &
                " SET `Data` = NOW() WHERE packingCode = '" & sqlText(packingCode) & "'"
                If mySQLModule.DBCommand(DBCmd) Then

                Else
                    errorOut("등록오류")
                    errorGen("데이터베이스에 입력 날짜를 입력하는 과정에서 오류가 발생하였습니다.")
                    returnValue = True
                    Return returnValue
                End If
            Else
                errorOut("등록오류")
                errorGen("데이터베이스에 시리얼 번호를 입력하는 과정에서 오류가 발생하였습니다.")
                returnValue = True
                Return returnValue
            End If

            returnValue = False
            Return returnValue

    End Function

    ''' <summary>
    ''' Builds "UPDATE &lt;sales table&gt; SET col=value, ..." from prodPackCommand and prodInSerial
    ''' for indexes 1 to prodDB_max_index. Returns "FAIL" on any exception.
    ''' </summary>
    Private Function updateDBSerial() As String
        Try
            Dim dBSerialUpdate As String
            dBSerialUpdate = "UPDATE " & mySQLAddress.applySalesDB &
                " SET "
            ' Index 0 is not part of the serial SET list.
            For count = 1 To mySQLAddress.prodDB_max_index
                ' An entry that is Nothing also compares equal to "", so it is written as an
                ' unquoted SQL null.
                If prodInSerial(count) = "" Then
                    prodInSerial(count) = "null"
                Else
                    ' The entry is overwritten in place with its quoted, sqlText-escaped form.
                    ' After this call the array holds SQL literals rather than raw serials, and a
                    ' second call would quote them again.
                    prodInSerial(count) = "'" & sqlText(prodInSerial(count)) & "'"
                End If

                ' Only the last column has no trailing ", ". With two serials "" and "X", the list
                ' reads "colA=null, colB='X'".
                If count = mySQLAddress.prodDB_max_index Then
                    dBSerialUpdate = dBSerialUpdate &
                    prodPackCommand(count) & "=" & prodInSerial(count)
                Else
                    dBSerialUpdate = dBSerialUpdate &
                    prodPackCommand(count) & "=" & prodInSerial(count) & ", "
                End If
            Next

            Return dBSerialUpdate

        Catch ex As Exception
            Return "FAIL"
        End Try
    End Function

    ''' <summary>
    ''' Runs the daily-total steps in a fixed order and returns True as soon as one fails.
    ''' saveDBCount has to run between the insert and the update, because saveDBUpdate writes the
    ''' accumulated arrays that saveDBCount fills.
    ''' </summary>
    Private Function saveDBReg() As Boolean

        If saveDBInsert() = True Then
            Return True
        End If
        ' The counts are added into the running totals before the update, so a failure in
        ' saveDBUpdate still leaves those totals increased in memory.
        saveDBCount()
        If saveDBUpdate() = True Then
            Return True
        End If

        Return False

    End Function


    ''' <summary>
    ''' Writes the accumulated totals into the count table's row for today's date. Returns True on
    ''' failure.
    ''' </summary>
    Private Function saveDBUpdate() As Boolean

        ' Builds a zero-padded year-month-day string from the local clock, used to match the
        ' DATETIME column.
        Dim dateCurrent As String = Format(Now, "yyyy") & "-" & Format(Now, "MM") & "-" & Format(Now, "dd")

        ' True makes countSet read the accumulated totals in prodDBCount and comDBCount.
        DBCmd = dbCountReg(mySQLAddress.applyCountDB, True)
        If DBCmd = "FAIL" Then
            errorOut("등록오류")
            errorGen("데이터베이스 명령어를 설정하는 과정에서 오류가 발생하였습니다.")
            Return True
        End If
        ' dbCountReg starts at column index 1, so column 0 is appended here separately, using the
        ' value at prodDB.packingCount in the totals.
        DBCmd = DBCmd & "," & mySQLAddress.countCommand(0) & " = '" & mySQLAddress.prodDBCount(prodDB.packingCount) & "'" &
            " WHERE DATETIME = '" & dateCurrent & "'"

            If mySQLModule.DBCommand(DBCmd) Then

            Else
                errorOut("등록오류")
                errorGen("데이터베이스에 수량 등록을 하는 과정에서 오류가 발생하였습니다.")
                Return True
            End If

        Return False

    End Function

    ''' <summary>
    ''' Returns "UPDATE &lt;dbTable&gt; SET c1 = 'v1',c2 = 'v2',..." for every countCommand column
    ''' from index 1 up. saveType chooses between the running totals (True) and the current
    ''' packing's counts (False). Returns "FAIL" if any step throws.
    ''' </summary>
    Private Function dbCountReg(ByVal dbTable As String, ByVal saveType As Boolean) As String
        Try
            Dim sendQueryStr As String
            Dim querySet As String
            Dim cntSetting As Integer

            sendQueryStr = "UPDATE " & dbTable &
                " SET "
            querySet = Nothing
            ' Column 0 is skipped. Its value is either added by the caller, as saveDBUpdate does,
            ' or left out of the statement.
            For cnt = 1 To mySQLAddress.countCommand.Length - 1
                ' Indexes up to prodDB_max_index are product columns, and higher indexes are
                ' accessory columns. The two branches differ only in the flag passed to countSet.
                If cnt <= mySQLAddress.prodDB_max_index Then
                    cntSetting = countSet(cnt, saveType, True)
                    ' querySet starts as Nothing, so the first column is written without a leading
                    ' comma and every later column gets one.
                    If querySet Is Nothing Then
                        querySet = mySQLAddress.countCommand(cnt) & " = '" & cntSetting & "'"
                    Else
                        querySet = querySet &
                        "," & mySQLAddress.countCommand(cnt) & " = '" & cntSetting & "'"
                    End If
                Else
                    ' For accessory columns, countSet moves the overall column index into the
                    ' accessory array's own range.
                    cntSetting = countSet(cnt, saveType, False)
                    If querySet Is Nothing Then
                        querySet = mySQLAddress.countCommand(cnt) & " = '" & cntSetting & "'"
                    Else
                        querySet = querySet &
                        "," & mySQLAddress.countCommand(cnt) & " = '" & cntSetting & "'"
                    End If
                End If
            Next
            sendQueryStr = sendQueryStr & querySet
            Return sendQueryStr

        Catch ex As Exception
            ' The error is reported here, and the caller then sees the "FAIL" text.
            errorOut("등록오류")
            errorGen("데이터베이스에 저장할 카운트 작업이 제대로 진행되지 않았습니다.")
            Return ("FAIL")
        End Try
    End Function

    ''' <summary>
    ''' Maps a count-table column index to its value. saveType picks totals or current counts, and
    ''' prodType picks the product array or the accessory array.
    ''' </summary>
    Private Function countSet(ByVal cnt As Short, ByVal saveType As Boolean, ByVal prodType As Boolean) As Integer
        If saveType = True Then

            If prodType = True Then
                Return prodDBCount(cnt)
            Else
                ' The accessory index is the column index minus the product array length. For
                ' example, if prodDBCount has 17 elements, column 20 reads comDBCount(3).
                Return comDBCount(cnt - prodDBCount.Length)
            End If
        Else
            If prodType = True Then
                Return prodInCount(cnt)
            Else
                ' The current-count case uses the same offset, based on prodInCount.Length.
                Return comInCount(cnt - prodInCount.Length)
            End If
        End If
    End Function

    ''' <summary>
    ''' Adds the current packing's counts into the running totals, element by element, for products
    ''' and then accessories.
    ''' </summary>
    Private Sub saveDBCount()
        ' These loops start at 0, so unlike the SET-list builders they also include index 0, which
        ' saveDBUpdate writes for prodDBCount.
        For count = 0 To mySQLAddress.prodDB_max_index
            prodDBCount(count) += prodInCount(count)
        Next

        For count = 0 To mySQLAddress.comDB_max_index
            comDBCount(count) += comInCount(count)
        Next
    End Sub

End Class
