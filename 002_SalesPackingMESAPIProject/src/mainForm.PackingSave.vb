Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports SalesPacking_MES_API_Project.mainForm


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set_Cnt is the sum of product slots 1 and 2. Slot 0 is not written, and gift slots 0 to 101
    ''' map to their columns in order. All numbers are sent as quoted strings.
    ''' </summary>
    Private Function packingDBSaveOld(ByVal packingCode As String) As Boolean
        Dim returnValue As Boolean

        '제품데이터카운트
        DBCmd = "UPDATE " & mySQLAddress.applySalesDB & " SET Set_Cnt = '" & (mySQLAddress.prodInCount(1) + mySQLAddress.prodInCount(2)) & "', Pro_CT_FaceCnt = '" & mySQLAddress.prodInCount(3) & "', Lux_CT_FaceCnt = '" & mySQLAddress.prodInCount(4) & "', Pro_CT_EYE_Cnt = '" & mySQLAddress.prodInCount(5) & "', Lux_CT_EYE_Cnt = '" & mySQLAddress.prodInCount(6) & "', Pro_CT_BodyCnt = '" & mySQLAddress.prodInCount(7) & "', Lux_CT_BodyCnt = '" & mySQLAddress.prodInCount(8) & "', MAXIMUM_Cnt = '" & mySQLAddress.prodInCount(9) & "', Alpha_Set_Cnt = '" & mySQLAddress.prodInCount(10) & "', Alpha_Face_Cnt = '" & mySQLAddress.prodInCount(11) & "', Alpha_Eye_Cnt = '" & mySQLAddress.prodInCount(12) & "', Alpha_Body_Cnt = '" & mySQLAddress.prodInCount(13) & "', Alto_Cnt = '" & mySQLAddress.prodInCount(14) & "', Effect_Cnt = '" & mySQLAddress.prodInCount(15) & "', EffectV3_Cnt = '" & mySQLAddress.prodInCount(16) & "', MAXIMUM_ALPHA_Cnt = '" & mySQLAddress.prodInCount(17) & "', Mask5Cnt = '" & mySQLAddress.comInCount(0) & "', Mask10Cnt = '" & mySQLAddress.comInCount(1) & "', HairBandCnt = '" & mySQLAddress.comInCount(2) & "', GelCnt = '" & mySQLAddress.comInCount(3) & "', MiniGelCnt = '" & mySQLAddress.comInCount(4) & "', AmpleCnt = '" & mySQLAddress.comInCount(5) & "', CreamCnt = '" & mySQLAddress.comInCount(6) & "', UmbrellaCnt = '" & mySQLAddress.comInCount(7) & "', FenCnt = '" & mySQLAddress.comInCount(8) & "', ChargerCnt = '" & mySQLAddress.comInCount(9) & "', CableCnt = '" & mySQLAddress.comInCount(10) & "', TonerCnt = '" & mySQLAddress.comInCount(11) & "', Case_PRO_Black = '" & mySQLAddress.comInCount(12) & "', Case_PRO_Beige = '" & mySQLAddress.comInCount(13) & "', Case_PRO_Red = '" & mySQLAddress.comInCount(14) & "', Case_PRO_Pink = '" & mySQLAddress.comInCount(15) & "', Case_MAX_Black = '" & mySQLAddress.comInCount(16) & "', Case_MAX_Apr = '" & mySQLAddress.comInCount(17) & "', Case_MAX_Mint = '" & mySQLAddress.comInCount(18) & "', Case_MAX_Beige = '" & mySQLAddress.comInCount(19) & "', SoothingGelCnt = '" & mySQLAddress.comInCount(20) & "', Carton0_Cnt = '" & mySQLAddress.comInCount(21) & "', Carton1_Cnt = '" & mySQLAddress.comInCount(22) & "', Carton2_Cnt = '" & mySQLAddress.comInCount(23) & "', Carton3_Cnt = '" & mySQLAddress.comInCount(24) & "', Carton4_Cnt = '" & mySQLAddress.comInCount(25) & "', Carton5_Cnt = '" & mySQLAddress.comInCount(26) & "', Carton6_Cnt = '" & mySQLAddress.comInCount(27) & "', Shopbag_Cnt = '" & mySQLAddress.comInCount(28) & "', CosShopbag_Cnt = '" & mySQLAddress.comInCount(29) & "', DustBagCnt = '" & mySQLAddress.comInCount(30) & "', Case_MAX_Purple = '" & mySQLAddress.comInCount(31) & "', Case_PRO_SnakeBlakc = '" & mySQLAddress.comInCount(32) & "', KollagenCnt = '" & mySQLAddress.comInCount(33) & "', KollagenSetCnt = '" & mySQLAddress.comInCount(34) & "', Kollagen_PCnt = '" & mySQLAddress.comInCount(35) & "', KollagenSet_PCnt = '" & mySQLAddress.comInCount(36) & "', CleansingWaterCnt = '" & mySQLAddress.comInCount(37) & "', TonerPadCnt = '" & mySQLAddress.comInCount(38) & "', Case_MAX_SafBK_Cnt = '" & mySQLAddress.comInCount(39) & "', Hologram_1Cnt = '" & mySQLAddress.comInCount(40) & "', Hologram_3Cnt = '" & mySQLAddress.comInCount(41) & "', Hologram_5Cnt = '" & mySQLAddress.comInCount(42) & "', Case_MAX_SafPp_Cnt = '" & mySQLAddress.comInCount(43) & "', Case_MAX_Yellow = '" & mySQLAddress.comInCount(44) & "', Kollagen_Pe1Cnt = '" & mySQLAddress.comInCount(45) & "', Kollagen_Pe3Cnt = '" & mySQLAddress.comInCount(46) & "', Kollagen_Pe5Cnt = '" & mySQLAddress.comInCount(47) & "', ATCircleCaseCnt = '" & mySQLAddress.comInCount(48) & "', APSquareCaseCnt = '" & mySQLAddress.comInCount(49) & "', Case_MAX_Peach = '" & mySQLAddress.comInCount(50) & "', MasSoothingCnt = '" & mySQLAddress.comInCount(51) & "', Case_MAX_SMintCnt = '" & mySQLAddress.comInCount(52) & "', MeshPouchCnt = '" & mySQLAddress.comInCount(53) & "', FirmingAmpCnt = '" & mySQLAddress.comInCount(54) & "', HyaluronicAmpCnt = '" & mySQLAddress.comInCount(55) & "', nightshotcnt = '" & mySQLAddress.comInCount(56) & "', morningshotcnt = '" & mySQLAddress.comInCount(57) & "', casemaxwoodicnt = '" & mySQLAddress.comInCount(58) & "', Elicolltonercnt = '" & mySQLAddress.comInCount(59) & "', Elicollampcnt = '" & mySQLAddress.comInCount(60) & "', Elicollcreamcnt = '" & mySQLAddress.comInCount(61) & "', Elihyaltonercnt = '" & mySQLAddress.comInCount(62) & "', Elihyalampcnt = '" & mySQLAddress.comInCount(63) & "', Elihyalcreamcnt = '" & mySQLAddress.comInCount(64) & "', Dayshotcnt = '" & mySQLAddress.comInCount(65) & "', Beautyshopbagcnt = '" & mySQLAddress.comInCount(66) & "', Gummycnt = '" & mySQLAddress.comInCount(67) & "', stickjellycnt = '" & mySQLAddress.comInCount(68) & "', Newyearbagcnt = '" & mySQLAddress.comInCount(69) & "', Emsbeltcnt = '" & mySQLAddress.comInCount(70) & "', Beltbagcnt = '" & mySQLAddress.comInCount(71) & "', Dayshot2cnt = '" & mySQLAddress.comInCount(72) & "', Elixircnt = '" & mySQLAddress.comInCount(73) & "', Elixirpremiumcnt = '" & mySQLAddress.comInCount(74) & "', Emsbeltcontrollsetcnt = '" & mySQLAddress.comInCount(75) & "', FabricBagcnt = '" & mySQLAddress.comInCount(76) & "', Goldshopbagcnt = '" & mySQLAddress.comInCount(77) & "', MorNigshotsetcnt = '" & mySQLAddress.comInCount(78) & "', CTBoxcnt = '" & mySQLAddress.comInCount(79) & "', ElesqLiftingTonercnt = '" & mySQLAddress.comInCount(80) & "', ElesqLiftingCeamcnt = '" & mySQLAddress.comInCount(81) & "', ElesqLiftingECreamcnt = '" & mySQLAddress.comInCount(82) & "', ElesqLiftingAmpcnt = '" & mySQLAddress.comInCount(83) & "', ElesqAquaTonercnt = '" & mySQLAddress.comInCount(84) & "', ElesqAquaCeamcnt = '" & mySQLAddress.comInCount(85) & "', ElesqAquaECreamcnt = '" & mySQLAddress.comInCount(86) & "', ElesqAquaAmpcnt = '" & mySQLAddress.comInCount(87) & "', Carton8_Cnt = '" & mySQLAddress.comInCount(88) & "', KeyringCnt = '" & mySQLAddress.comInCount(89) & "', DoenaLiftingTonercnt = '" & mySQLAddress.comInCount(90) & "', DoenaLiftingAmpcnt = '" & mySQLAddress.comInCount(91) & "', DoenaLiftingCreamcnt = '" & mySQLAddress.comInCount(92) & "', FirmingCollagenGelcnt = '" & mySQLAddress.comInCount(93) & "', KeyringSallyCnt = '" & mySQLAddress.comInCount(94) & "', BeautykitHairbandCnt = '" & mySQLAddress.comInCount(95) & "', BeautykitMirrorSCnt = '" & mySQLAddress.comInCount(96) & "', BeautykitMirrorLCnt = '" & mySQLAddress.comInCount(97) & "', BloomingMoistureGel150Cnt = '" & mySQLAddress.comInCount(98) & "', FirmingCollagenGel150Cnt = '" & mySQLAddress.comInCount(99) & "', TweedCaseCnt = '" & mySQLAddress.comInCount(100) & "', BloomingMoistureGel250Cnt = '" & mySQLAddress.comInCount(101) & "' WHERE PackingCode = '" & sqlText(packingCode) & "'"

        ' DBCommand returning True means the statement ran. This function inverts that: it returns
        ' True on error and False on success.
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
    ''' Joins serials 1 and 2 as "A/B". For each part it looks up the face and eye cartridge serials
    ''' and joins those the same way, then stores all three with the per-model serials. Returns True
    ''' on failure and False on success.
    ''' </summary>
    Private Function packingDBSerialOld(ByVal packingCode As String) As Boolean
        Dim returnValue As Boolean

        Try
            Dim tempLongPackCode, tempFaceCode, tempEyeCode As String
            Dim readCount As Integer

            tempFaceCode = Nothing
            tempEyeCode = Nothing
            tempLongPackCode = Nothing

            If prodInSerial(1) IsNot Nothing Then
                If prodInSerial(1).ToString.Replace(" ", "") <> "" Then
                    tempLongPackCode = prodInSerial(1)
                End If
            End If

            If prodInSerial(2) IsNot Nothing Then
                If prodInSerial(2).ToString.Replace(" ", "") <> "" Then
                    If tempLongPackCode Is Nothing Then
                        tempLongPackCode = prodInSerial(2)
                    Else
                        tempLongPackCode += "/" & prodInSerial(2)
                    End If
                End If
            End If

            If tempLongPackCode IsNot Nothing Then
                Dim longPackCode, stringCheck As String
                Dim removeStart As Short
                ' This is the number of "/" separators, which is also the index of the last part.
                ' For "A/B/C" it is 2, so the loop runs three times.
                removeStart = UBound(Split(tempLongPackCode, "/", , CompareMethod.Binary))

                stringCheck = tempLongPackCode

                For readCount = 0 To removeStart

                    If readCount = removeStart Then
                        longPackCode = Mid(stringCheck, 1, stringCheck.Length)
                    Else
                        ' Takes the text before the first "/". The next line keeps the text after
                        ' it for the following pass.
                        longPackCode = Mid(stringCheck, 1, InStr(stringCheck, "/", CompareMethod.Binary) - 1)
                        stringCheck = Mid(stringCheck, InStr(stringCheck, "/", CompareMethod.Binary) + 1, stringCheck.Length)
                    End If


                    DBCmd = "SELECT FaceCart_SN,EyeCart_SN FROM " & mySQLAddress.applyProdDB &
                        " WHERE Product_SN = '" & sqlText(longPackCode) & "'"
                    ' A part with no matching product row adds nothing to the face or eye codes.
                    If mySQLModule.DBQueryReader(DBCmd) Then
                        ' Both the face and eye codes must be non-empty before a new pair is
                        ' appended with "/". Otherwise this row's pair replaces whatever was
                        ' collected so far.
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

            ' Face and eye columns pair Pro with odd slots (3, 5, 7) and Lux with even slots (4,
            ' 6, 8). This is the same slot order the count columns use.
            DBCmd = "UPDATE " & mySQLAddress.applySalesDB &
                " SET `Data` = NOW(), Main_Product_SN = '" & sqlText(tempLongPackCode) &
                "', Main_FACE_SN = '" & sqlText(tempFaceCode) & "', Main_EYE_SN = '" & sqlText(tempEyeCode) &
                "', Pro_Face_Serial = '" & sqlText(prodInSerial(3)) &
                "', Pro_Eye_Serial = '" & sqlText(prodInSerial(5)) &
                "', Pro_Body_Serial = '" & sqlText(prodInSerial(7)) &
                "', Lux_Face_Serial = '" & sqlText(prodInSerial(4)) &
                "', Lux_Eye_Serial = '" & sqlText(prodInSerial(6)) &
                "', Lux_Body_Serial = '" & sqlText(prodInSerial(8)) &
                "', MAXIMUM_SN = '" & sqlText(prodInSerial(9)) &
                "', Alpha_Set_Serial = '" & sqlText(prodInSerial(10)) &
                "', Alpha_Face_Serial = '" & sqlText(prodInSerial(11)) &
                "', Alpha_Eye_Serial = '" & sqlText(prodInSerial(12)) &
                "', Alpha_Body_Serial = '" & sqlText(prodInSerial(13)) &
                "', Alto_Serial = '" & sqlText(prodInSerial(14)) &
                "', Effect_Serial = '" & sqlText(prodInSerial(15)) &
                "', EffectV3_Serial = '" & sqlText(prodInSerial(16)) &
                "', MAXIMUM_ALPHA_SN = '" & sqlText(prodInSerial(17)) &
                "' WHERE PackingCode = '" & sqlText(packingCode) & "'"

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
            errorOut("등록오류")
            errorGen("오류가 발생하였습니다. :: " & ex.Message)
            returnValue = True
            Return returnValue
        End Try

    End Function

    Private Function packingDBSave(ByVal packingCode As String) As Boolean
        Dim returnValue As Boolean
        countCommandFunc(countSaveList.normal)

        ' False selects the current packing's counts rather than the day totals.
        DBCmd = dbCountReg(mySQLAddress.applySalesDB, False)
        If DBCmd = "FAIL" Then
            errorOut("등록오류")
            errorGen("데이터베이스 명령어를 설정하는 과정에서 오류가 발생하였습니다.")
            returnValue = True
            Return returnValue
        End If
        ' The WHERE clause is added here because dbCountReg returns only the SET part.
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
    ''' Writes the serials first and the entry time second. If the time update fails, the serials
    ''' are already stored and the method still returns True for failure.
    ''' </summary>
    Private Function packingDBSerial(ByVal packingCode As String) As Boolean
        Dim returnValue As Boolean
            DBCmd = updateDBSerial()
            If DBCmd = "FAIL" Then
                errorOut("등록오류")
                errorGen("시리얼 번호를 정리하는 과정에서 오류가 발생하였습니다.")
                returnValue = True
                Return returnValue
            End If
            ' The WHERE clause limits the update to this packing code's row.
            DBCmd = DBCmd & " WHERE PackingCode = '" & sqlText(packingCode) & "'"

            If mySQLModule.DBCommand(DBCmd) Then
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
    ''' prodInSerial is rewritten in place: empty or Nothing entries become the bare word null (SQL
    ''' NULL) and the rest become quoted, escaped literals. After this runs the array holds SQL
    ''' text, not raw serials, so calling it a second time would quote the values again.
    ''' </summary>
    Private Function updateDBSerial() As String
        Try
            Dim dBSerialUpdate As String
            dBSerialUpdate = "UPDATE " & mySQLAddress.applySalesDB &
                " SET "
            For count = 1 To mySQLAddress.prodDB_max_index
                ' Nothing also compares equal to "" here, so an unset slot is stored as NULL as
                ' well.
                If prodInSerial(count) = "" Then
                    prodInSerial(count) = "null"
                Else
                    prodInSerial(count) = "'" & sqlText(prodInSerial(count)) & "'"
                End If

                ' The last column gets no trailing comma, so the WHERE clause can be appended
                ' directly.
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
    ''' The order matters because saveDBCount adds this packing's counts to the in-memory day totals
    ''' before saveDBUpdate writes them. If the update then fails, those totals stay incremented.
    ''' Returns True on failure.
    ''' </summary>
    Private Function saveDBReg() As Boolean

        If saveDBInsert() = True Then
            Return True
        End If
        saveDBCount()
        If saveDBUpdate() = True Then
            Return True
        End If

        Return False

    End Function


    Private Function saveDBUpdate() As Boolean

        ' Produces yyyy-MM-dd text, which must match the DATETIME key of the day's row.
        Dim dateCurrent As String = Format(Now, "yyyy") & "-" & Format(Now, "MM") & "-" & Format(Now, "dd")

        ' True selects the accumulated day totals, which saveDBCount must already have updated.
        DBCmd = dbCountReg(mySQLAddress.applyCountDB, True)
        If DBCmd = "FAIL" Then
            errorOut("등록오류")
            errorGen("데이터베이스 명령어를 설정하는 과정에서 오류가 발생하였습니다.")
            Return True
        End If
        ' Index 0 is appended here because dbCountReg starts at 1, so only the day-total update
        ' writes countCommand(0).
        DBCmd = DBCmd & "," & mySQLAddress.countCommand(0) & " = '" & mySQLAddress.prodDBCount(0) & "'" &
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
    ''' Builds "UPDATE table SET col = 'n', ..." for countCommand indices 1 to Length - 1. Indices
    ''' up to prodDB_max_index take product counts and the rest take gift counts. The caller appends
    ''' the WHERE clause.
    ''' </summary>
    Private Function dbCountReg(ByVal dbTable As String, ByVal saveType As Boolean) As String
        Try
            Dim sendQueryStr As String
            Dim querySet As String
            Dim cntSetting As Integer

            sendQueryStr = "UPDATE " & dbTable &
                " SET "
            querySet = Nothing
            ' Index 0 is skipped here, so callers that need it must add it themselves.
            For cnt = 1 To mySQLAddress.countCommand.Length - 1
                If cnt <= mySQLAddress.prodDB_max_index Then
                    cntSetting = countSet(cnt, saveType, True)
                    If querySet Is Nothing Then
                        querySet = mySQLAddress.countCommand(cnt) & " = '" & cntSetting & "'"
                    Else
                        querySet = querySet &
                        "," & mySQLAddress.countCommand(cnt) & " = '" & cntSetting & "'"
                    End If
                Else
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
            errorOut("등록오류")
            errorGen("데이터베이스에 저장할 카운트 작업이 제대로 진행되지 않았습니다.")
            Return ("FAIL")
        End Try
    End Function

    ''' <summary>
    ''' Gift slots follow product slots in countCommand, so the gift index is cnt minus the product
    ''' array length. For example, with 18 product entries, countCommand(18) reads comInCount(0) and
    ''' countCommand(20) reads comInCount(2).
    ''' </summary>
    Private Function countSet(ByVal cnt As Short, ByVal saveType As Boolean, ByVal prodType As Boolean) As Integer
        ' When saveType is True the values come from the running day totals. When it is False they
        ' come from the current packing's counts.
        If saveType = True Then

            If prodType = True Then
                Return prodDBCount(cnt)
            Else
                Return comDBCount(cnt - prodDBCount.Length)
            End If
        Else
            If prodType = True Then
                Return prodInCount(cnt)
            Else
                Return comInCount(cnt - prodInCount.Length)
            End If
        End If
    End Function

    ''' <summary>
    ''' Adds this packing's product and gift counts, including index 0, to the day totals held in
    ''' memory.
    ''' </summary>
    Private Sub saveDBCount()
        For count = 0 To mySQLAddress.prodDB_max_index
            prodDBCount(count) += prodInCount(count)
        Next

        For count = 0 To mySQLAddress.comDB_max_index
            comDBCount(count) += comInCount(count)
        Next
    End Sub

End Class
