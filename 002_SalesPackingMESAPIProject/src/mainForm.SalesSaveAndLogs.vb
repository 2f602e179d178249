' Reads today's per-product counts from a count table and writes per-day CSV logs of each packing
' event. saveDBInsert makes sure a row exists for today's date and picks one of three column sets
' from the radio-button mode. It then passes the matching list to countCommandFunc and splits the
' returned row into prodDBCount and comDBCount. saveLogOrder writes one order-log row per product
' column of prodArray, and saveLogData appends one pack-log row built by logDataSet under a header
' from createStartForm. Each method signals failure by returning True after reporting through
' errorOut and errorGen, and success by returning False. The methods share form-level state such
' as DBCmd, sqlDataQuery and the count arrays.
Imports System.Text
Imports System.IO

Imports MySql.Data.MySqlClient    'MySql
Imports Npgsql            'PostgreSql

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "전역 변수 영역"
    'API 전송용 데이터

    'mySQLDB 데이터 저장용 수량 칼럼 데이터

    'null 검출용 배열
#End Region


#Region "DB 연산"

    'mySQLDB 저장
    Private Function saveDBInsert() As Boolean
        ' Any exception in this block lands in the Catch, which reports the error and returns
        ' True. That includes CDbl or CInt meeting a value it cannot convert.
        Try
            ' Target position in comDBCount, recomputed on each pass of the copy loop for values
            ' past the product range.
            Dim Cnt_Target_Index As Short = 0

            '날짜 불러오기
            Dim classYMD As String = Format(Now, "yyyy") & "-" & Format(Now, "MM") & "-" & Format(Now, "dd")
            'mySQLDB 현재 데이터 유무 검색
            Dim errorChk As String = DBQueryScalar("SELECT NUMBER FROM " & applyCountDB & " WHERE DATETIME = '" & classYMD & "'")
            '칼럼 탐지 실패
            If errorChk = "False" Then
                ' DBQueryScalar reports its own failure as the literal string "False", not as a
                ' number, so this check must run before the CDbl conversion below.
                errorOut("등록오류")
                errorGen("현재 날짜 수량을 불러올 수 없습니다.")
                ' True is this method's failure result, so the caller stops before any counts are
                ' loaded.
                Return True
            End If

            '수량 데이터가 존재하지않으면 새트를 생성
            If CDbl(errorChk) = 0 Then
                ' A scalar result of 0 is taken to mean there is no row for today. Only DATETIME
                ' is inserted, so the SELECT below finds a row, and every count column starts from
                ' whatever default the table gives it.
                DBCmd = "INSERT INTO " & applyCountDB & "(DATETIME) VALUE ('" & classYMD & "')"
                ' DBCommand returning True means success; the Then branch is empty, so only the
                ' failure path acts.
                If DBCommand(DBCmd) = True Then
                Else
                    ' Without a row for today the count read below would fail, so the method stops
                    ' here with the failure result.
                    errorOut("등록오류")
                    errorGen("데이터 베이스 수량 초기 입력을 진행할 수 없습니다.")
                    Return True
                End If
            End If

            ' The checked radio button picks the column family: unprefixed for rdbMode1,
            ' AP-prefixed for rdbAuto1, AW-prefixed otherwise. All three SELECTs list their
            ' columns in the same order, so each position means the same product in every mode. A
            ' column added to one list must be added at the same position in the other two.
            If rdbMode1.Checked = True Then
                'mySQLDB 현재 수량 불러온다
                DBCmd = "SELECT PackingCount
                              , ProSetCnt
                              , LuxSetCnt
                              , ProFaceCnt
                              , LuxFaceCnt
                              , ProEyeCnt
                              , LuxEyeCnt
                              , ProBodyCnt
                              , LuxBodyCnt
                              , MAXIMUMCnt
                              , AlphaSetCnt
                              , AlphaFaceCnt
                              , AlphaEyeCnt
                              , AlphaBodyCnt
                              , AltoCnt
                              , EffectCnt
                              , EffectV3Cnt
                              , MAXIMUMALPHACnt
                              , Mask5Cnt
                              , Mask10Cnt
                              , HairBandCnt
                              , GelCnt
                              , MiniGel
                              , AmpleCnt
                              , CreamCnt
                              , UmbrellaCnt
                              , FenCnt
                              , ChargerCnt
                              , CableCnt
                              , TonerCnt
                              , CasePROBlack
                              , CasePROBeige
                              , CasePRORed
                              , CasePROPink
                              , CaseMAXBlack
                              , CaseMAXApr
                              , CaseMAXMint
                              , CaseMAXBeige
                              , SoothingGelCnt
                              , Carton0Cnt
                              , Carton1Cnt
                              , Carton2Cnt
                              , Carton3Cnt
                              , Carton4Cnt
                              , Carton5Cnt
                              , Carton6Cnt
                              , BagCnt
                              , CosBagCnt
                              , DustBagCnt
                              , CaseMAXPurple
                              , CasePROSnakeBlack
                              , KollagenCnt
                              , KollagenSetCnt
                              , Kollagen_PCnt
                              , KollagenSet_PCnt
                              , CleansingWaterCnt
                              , TonerPadCnt
                              , CaseMaxSafBK
                              , Hologram_1Cnt
                              , Hologram_3Cnt
                              , Hologram_5Cnt
                              , CaseMaxSafPp
                              , CaseMaxYellow
                              , Kollagen_Pe1Cnt
                              , Kollagen_Pe3Cnt
                              , Kollagen_Pe5Cnt
                              , ATCircleCaseCnt
                              , APSquareCaseCnt
                              , CaseMAXPeach
                              , MasSoothingCnt
                              , CaseMAXSMint
                              , MeshPouchCnt
                              , FirmingAmpCnt
                              , HyaluronicAmpCnt
                              , nightshotcnt
                              , morningshotcnt
                              , casemaxwoodicnt
                              , Elicolltonercnt
                              , Elicollampcnt
                              , Elicollcreamcnt
                              , Elihyaltonercnt
                              , Elihyalampcnt
                              , Elihyalcreamcnt
                              , Dayshotcnt
                              , Beautyshopbagcnt
                              , Gummycnt
                              , Stickjellycnt
                              , Newyearbagcnt
                              , Emsbeltcnt
                              , Beltbagcnt
                              , Dayshot2cnt
                              , Elixircnt
                              , Elixirpremiumcnt
                              , Emsbeltcontrollsetcnt
                              , FabricBagcnt
                              , Goldshopbagcnt
                              , MorNigshotsetcnt
                              , CTBoxcnt
                              , ElesqLiftingTonercnt
                              , ElesqLiftingCeamcnt
                              , ElesqLiftingECreamcnt
                              , ElesqLiftingAmpcnt
                              , ElesqAquaTonercnt
                              , ElesqAquaCeamcnt
                              , ElesqAquaECreamcnt
                              , ElesqAquaAmpcnt
                              , Carton8Cnt
                              , KeyringCnt
                              , DoenaLiftingTonercnt
                              , DoenaLiftingAmpcnt
                              , DoenaLiftingCreamcnt
                              , FirmingCollagenGelcnt
                              , KeyringSallyCnt
                              , BeautykitHairbandCnt
                              , BeautykitMirrorSCnt
                              , BeautykitMirrorLCnt
                              , BloomingMoistureGel150Cnt
                              , FirmingCollagenGel150Cnt
                              , TweedCaseCnt
                              , BloomingMoistureGel250Cnt
                          FROM " & applyCountDB & " WHERE DATETIME = '" & classYMD & "'"

                ' countCommandFunc selects the command list for this mode. Its length later sets
                ' how many positional values are copied out of sqlDataQuery, so it must match the
                ' number of columns selected above.
                countCommandFunc(countSaveList.normal)
            ElseIf rdbAuto1.Checked = True Then
                'mySQLDB 현재 수량 불러온다
                DBCmd = "SELECT AutoPackCnt
                                  , APProSetCnt
                                  , APLuxSetCnt
                                  , APProFaceCnt
                                  , APLuxFaceCnt
                                  , APProEyeCnt
                                  , APLuxEyeCnt
                                  , APProBodyCnt
                                  , APLuxBodyCnt
                                  , APMAXIMUMCnt
                                  , APAlphaSetCnt
                                  , APAlphaFaceCnt
                                  , APAlphaEyeCnt
                                  , APAlphaBodyCnt
                                  , APAltoCnt
                                  , APEffectCnt
                                  , APEffectV3Cnt
                                  , APMAXIMUMALPHACnt
                                  , APMask5Cnt
                                  , APMask10Cnt
                                  , APHairBandCnt
                                  , APGelCnt
                                  , APMiniGel
                                  , APAmpleCnt
                                  , APCreamCnt
                                  , APUmbrellaCnt
                                  , APFenCnt
                                  , APChargerCnt
                                  , APCableCnt
                                  , APTonerCnt
                                  , APCasePROBlack
                                  , APCasePROBeige
                                  , APCasePRORed
                                  , APCasePROPink
                                  , APCaseMAXBlack
                                  , APCaseMAXApr
                                  , APCaseMAXMint
                                  , APCaseMAXBeige
                                  , APSoothingGelCnt
                                  , APCarton0Cnt
                                  , APCarton1Cnt
                                  , APCarton2Cnt
                                  , APCarton3Cnt
                                  , APCarton4Cnt
                                  , APCarton5Cnt
                                  , APCarton6Cnt
                                  , APBagCnt
                                  , APCosBagCnt
                                  , APDustBagCnt
                                  , APCaseMAXPurple
                                  , APCasePROSnakeBlack
                                  , APKollagenCnt
                                  , APKollagenSetCnt
                                  , APKollagen_PCnt
                                  , APKollagenSet_PCnt
                                  , APCleansingWaterCnt
                                  , APTonerPadCnt
                                  , APCaseMaxSafBK
                                  , APHologram_1Cnt
                                  , APHologram_3Cnt
                                  , APHologram_5Cnt
                                  , APCaseMaxSafPp
                                  , APCaseMaxYellow
                                  , APKollagen_Pe1Cnt
                                  , APKollagen_Pe3Cnt
                                  , APKollagen_Pe5Cnt
                                  , APATCircleCaseCnt
                                  , APAPSquareCaseCnt
                                  , APCaseMAXPeach
                                  , APMasSoothingCnt
                                  , APCaseMAXSMint
                                  , APMeshPouchCnt
                                  , APFirmingAmpCnt
                                  , APHyaluronicAmpCnt
                                  , APnightshotcnt
                                  , APmorningshotcnt
                                  , APcasemaxwoodicnt
                                  , APElicolltonercnt
                                  , APElicollampcnt
                                  , APElicollcreamcnt
                                  , APElihyaltonercnt
                                  , APElihyalampcnt
                                  , APElihyalcreamcnt
                                  , APDayshotcnt
                                  , APBeautyshopbagcnt
                                  , APGummycnt
                                  , APStickjellycnt
                                  , APNewyearbagcnt
                                  , APEmsbeltcnt
                                  , APBeltbagcnt
                                  , APDayshot2cnt
                                  , APElixircnt
                                  , APElixirpremiumcnt
                                  , APEmsbeltcontrollsetcnt
                                  , APFabricBagcnt
                                  , APGoldshopbagcnt
                                  , APMorNigshotsetcnt
                                  , APCTBoxcnt
                                  , APElesqLiftingTonercnt
                                  , APElesqLiftingCeamcnt
                                  , APElesqLiftingECreamcnt
                                  , APElesqLiftingAmpcnt
                                  , APElesqAquaTonercnt
                                  , APElesqAquaCeamcnt
                                  , APElesqAquaECreamcnt
                                  , APElesqAquaAmpcnt
                                  , APCarton8Cnt
                                  , APKeyringCnt
                                  , APDoenaLiftingTonercnt
                                  , APDoenaLiftingAmpcnt
                                  , APDoenaLiftingCreamcnt
                                  , APFirmingCollagenGelcnt
                                  , APKeyringSallyCnt
                                  , APBeautykitHairbandCnt
                                  , APBeautykitMirrorSCnt
                                  , APBeautykitMirrorLCnt
                                  , APBloomingMoistureGel150Cnt
                                  , APFirmingCollagenGel150Cnt
                                  , APTweedCaseCnt
                                  , APBloomingMoistureGel250Cnt
                              FROM " & applyCountDB & " WHERE DATETIME = '" & classYMD & "'"

                ' Auto-pack mode reads the AP-prefixed columns in the same order as the normal
                ' list, with the matching command list.
                countCommandFunc(countSaveList.autopack)
            Else
                'mySQLDB 현재 수량 불러온다
                DBCmd = "SELECT AutoWeightCnt
                                  , AWProSetCnt
                                  , AWLuxSetCnt
                                  , AWProFaceCnt
                                  , AWLuxFaceCnt
                                  , AWProEyeCnt
                                  , AWLuxEyeCnt
                                  , AWProBodyCnt
                                  , AWLuxBodyCnt
                                  , AWMAXIMUMCnt
                                  , AWAlphaSetCnt
                                  , AWAlphaFaceCnt
                                  , AWAlphaEyeCnt
                                  , AWAlphaBodyCnt
                                  , AWAltoCnt
                                  , AWEffectCnt
                                  , AWEffectV3Cnt
                                  , AWMAXIMUMALPHACnt
                                  , AWMask5Cnt
                                  , AWMask10Cnt
                                  , AWHairBandCnt
                                  , AWGelCnt
                                  , AWMiniGel
                                  , AWAmpleCnt
                                  , AWCreamCnt
                                  , AWUmbrellaCnt
                                  , AWFenCnt
                                  , AWChargerCnt
                                  , AWCableCnt
                                  , AWTonerCnt
                                  , AWCasePROBlack
                                  , AWCasePROBeige
                                  , AWCasePRORed
                                  , AWCasePROPink
                                  , AWCaseMAXBlack
                                  , AWCaseMAXApr
                                  , AWCaseMAXMint
                                  , AWCaseMAXBeige
                                  , AWSoothingGelCnt
                                  , AWCarton0Cnt
                                  , AWCarton1Cnt
                                  , AWCarton2Cnt
                                  , AWCarton3Cnt
                                  , AWCarton4Cnt
                                  , AWCarton5Cnt
                                  , AWCarton6Cnt
                                  , AWBagCnt
                                  , AWCosBagCnt
                                  , AWDustBagCnt
                                  , AWCaseMAXPurple
                                  , AWCasePROSnakeBlack
                                  , AWKollagenCnt
                                  , AWKollagenSetCnt
                                  , AWKollagen_PCnt
                                  , AWKollagenSet_PCnt
                                  , AWCleansingWaterCnt
                                  , AWTonerPadCnt
                                  , AWCaseMaxSafBK
                                  , AWHologram_1Cnt
                                  , AWHologram_3Cnt
                                  , AWHologram_5Cnt
                                  , AWCaseMaxSafPp
                                  , AWCaseMaxYellow
                                  , AWKollagen_Pe1Cnt
                                  , AWKollagen_Pe3Cnt
                                  , AWKollagen_Pe5Cnt
                                  , AWATCircleCaseCnt
                                  , AWAPSquareCaseCnt
                                  , AWCaseMAXPeach
                                  , AWMasSoothingCnt
                                  , AWCaseMAXSMint
                                  , AWMeshPouchCnt
                                  , AWFirmingAmpCnt
                                  , AWHyaluronicAmpCnt
                                  , AWnightshotcnt
                                  , AWmorningshotcnt
                                  , AWcasemaxwoodicnt
                                  , AWElicolltonercnt
                                  , AWElicollampcnt
                                  , AWElicollcreamcnt
                                  , AWElihyaltonercnt
                                  , AWElihyalampcnt
                                  , AWElihyalcreamcnt
                                  , AWDayshotcnt
                                  , AWBeautyshopbagcnt
                                  , AWGummycnt
                                  , AWStickjellycnt
                                  , AWNewyearbagcnt
                                  , AWEmsbeltcnt
                                  , AWBeltbagcnt
                                  , AWDayshot2cnt
                                  , AWElixircnt
                                  , AWElixirpremiumcnt
                                  , AWEmsbeltcontrollsetcnt
                                  , AWFabricBagcnt
                                  , AWGoldshopbagcnt
                                  , AWMorNigshotsetcnt
                                  , AWCTBoxcnt
                                  , AWElesqLiftingTonercnt
                                  , AWElesqLiftingCeamcnt
                                  , AWElesqLiftingECreamcnt
                                  , AWElesqLiftingAmpcnt
                                  , AWElesqAquaTonercnt
                                  , AWElesqAquaCeamcnt
                                  , AWElesqAquaECreamcnt
                                  , AWElesqAquaAmpcnt
                                  , AWCarton8Cnt
                                  , AWKeyringCnt
                                  , AWDoenaLiftingTonercnt
                                  , AWDoenaLiftingAmpcnt
                                  , AWDoenaLiftingCreamcnt
                                  , AWFirmingCollagenGelcnt
                                  , AWKeyringSallyCnt
                                  , AWBeautykitHairbandCnt
                                  , AWBeautykitMirrorSCnt
                                  , AWBeautykitMirrorLCnt
                                  , AWBloomingMoistureGel150Cnt
                                  , AWFirmingCollagenGel150Cnt
                                  , AWTweedCaseCnt
                                  , AWBloomingMoistureGel250Cnt
                              FROM " & applyCountDB & " WHERE DATETIME = '" & classYMD & "'"

                ' Auto-weight mode, the fallback when neither other button is checked, reads the
                ' AW-prefixed columns with the matching command list.
                countCommandFunc(countSaveList.autoWeight)
            End If

            '현재 수량 배열에 대입
            If DBQueryReader(DBCmd) <> False Then
                ' Values are copied by position. Positions 0 through prodDB_max_index fill
                ' prodDBCount, and the rest fill comDBCount from index 0 upward. For example, if
                ' prodDBCount holds 18 entries and prodDB_max_index is 17, position 18 goes to
                ' comDBCount(0) and position 19 to comDBCount(1).
                For countInd As Integer = 0 To countCommand.Length - 1
                    If countInd <= prodDB_max_index Then
                        ' CInt throws on a value it cannot convert, and that sends control to the
                        ' Catch, so a bad cell fails the whole load.
                        prodDBCount(countInd) = CInt(sqlDataQuery(countInd))
                    Else
                        ' The offset subtracts prodDBCount.Length, while the branch test uses
                        ' prodDB_max_index. The two agree only while the array length equals
                        ' prodDB_max_index + 1.
                        Cnt_Target_Index = CShort(countInd - prodDBCount.Length)
                        comDBCount(Cnt_Target_Index) = CInt(sqlDataQuery(countInd))

                    End If
                Next

                ' Success is returned only after the row was read and every position copied.
                Return False
            End If
            ' Reached when DBQueryReader returned False, meaning today's row could not be read
            ' with the chosen columns.
            errorOut("등록오류")
            errorGen("제품 수량에 대한 데이터를 불러올 수 없습니다.")
            Return True

        Catch ex As Exception
            ' Covers conversion failures and any exception from the DB helpers. The array copy may
            ' already be partly done when this runs.
            errorOut("등록오류")
            errorGen("수량 데이터 처리 과정에서 오류가 발생하였습니다.")
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Writes one CSV row per column of prodArray into a per-day file under LogDataOrder. It writes
    ''' only when modeSwitch is False; otherwise it returns False without touching any file.
    ''' </summary>
    Private Function saveLogOrder(packingCode As String) As Boolean
        Try
            ' When modeSwitch is True, nothing is validated or written and the method still
            ' reports success.
            If modeSwitch = False Then
                Dim saveName As String
                Dim saveDir As String
                Dim saveFile As String
                Dim distLogData As String
                ' Month and day are not zero-padded, so this file name differs in form from the
                ' padded yyyy-MM-dd string that saveDBInsert uses for the DATETIME column.
                Dim eventLogName As String = Year(Now()) & "-" & Month(Now()) & "-" & Microsoft.VisualBasic.DateAndTime.Day(Now())
                ' The time is not zero-padded either: hour 9, minute 5 and second 7 give "9:5:7".
                Dim eventTime As String = Hour(Now()) & ":" & Minute(Now()) & ":" & Second(Now())

                ' The 13 header fields match the 13 values joined into each data row below, in the
                ' same order.
                Dim saveTitle = "Order_Code,PackingDate,PackingTime,Orderer_Name,Phone_Number,Item_Code,Item_Name,Item_Count,Apply_Face,Apply_Eye,Invoice_Number,Packing_Code,Serial_Number"


                ' The log folder sits beside the executable, and dirUse is given the folder before
                ' any file in it is read or written.
                saveName = System.AppDomain.CurrentDomain.BaseDirectory & "\LogDataOrder"
                dirUse(saveName)
                saveDir = saveName & "\" & eventLogName & ".csv"

                ' In VB a string compared "= Nothing" is also true for an empty string, so a blank
                ' order or invoice code fails here. This check runs before the loop, so nothing is
                ' written for a bad order.
                If orderCode = Nothing Or invoiceCode = Nothing Then
                    errorOut("정보값오류")
                    errorGen("전표번호 혹은 송장번호의 데이터가 잘못되었습니다.")
                    Return True
                End If

                ' Walks the second dimension of prodArray, where each column is one item. With
                ' zero columns no row is written and the method returns False.
                For saveIndex = 0 To prodArray.GetLength(1) - 1
                    ' Values are joined as they are, with no quoting, so every field must be free
                    ' of commas to keep the 13 columns aligned. The order code, date, time,
                    ' orderer, phone, invoice and packing code repeat on every item row.
                    distLogData = orderCode & "," & eventLogName & "," & eventTime & "," & apiData(apiDataList.ordererName) & "," & apiData(apiDataList.phone) & "," & prodArray(itemCode.code, saveIndex) & "," & prodArray(itemCode.name, saveIndex) & "," & prodArray(itemCode.count, saveIndex) & "," & prodArray(itemCode.face, saveIndex) & "," & prodArray(itemCode.eye, saveIndex) & "," & invoiceCode & "," & packingCode & "," & prodArray(itemCode.serialNum, saveIndex)

                    ' The whole file is read back so the header can be added when the file is
                    ' missing, empty or holds only a line break.
                    If System.IO.File.Exists(saveDir) Then
                        saveFile = System.IO.File.ReadAllText(saveDir, System.Text.Encoding.UTF8)

                        ' A file holding just a CRLF counts as empty, so the header is written
                        ' before the first data row instead of being skipped.
                        If saveFile = vbCrLf Or saveFile = Nothing Or saveFile = "" Then
                            saveFile = saveTitle & vbCrLf & distLogData & vbCrLf
                        Else
                            saveFile = saveFile & distLogData & vbCrLf
                        End If
                    Else
                        saveFile = saveTitle & vbCrLf & distLogData & vbCrLf

                    End If
                    ' The entire file is rewritten once per item row. If an exception occurs
                    ' partway through the loop, the rows already written stay in the file.
                    System.IO.File.WriteAllText(saveDir, saveFile, System.Text.Encoding.UTF8)
                Next

            End If

            Return False

        Catch ex As Exception
            errorOut("등록오류")
            ' Unlike the other failure paths, this message carries the exception text.
            errorGen("LogData Order save fail!" & ex.Message)
            Return True
        End Try

    End Function

    '하단 데이터 세트 대입
    Private Function createStartForm(target As String) As String
        ' Builds the CSV header for the pack log or the count log, chosen by comparing target with
        ' saveLogNamePack and saveCountName. Any other target gets no fixed columns. Every target
        ' then gets one column per com index, named from the item-list table.
        Dim startData As New StringBuilder

        ' In the pack header each product has a count column and a serial column, except
        ' Packing_Count. This matches logDataSet, which writes no serial value for index 0.
        If target = saveLogNamePack Then
            startData.Append("PackingTime")
            startData.Append(",PackingCode")
            startData.Append(",Packing_Count")
            startData.Append(",PRO_SET")
            startData.Append(",PRO_SET_Serial")
            startData.Append(",LUX_SET")
            startData.Append(",LUX_SET_Serial")
            startData.Append(",PRO_FACE")
            startData.Append(",PRO_FACE_Serial")
            startData.Append(",LUX_FACE")
            startData.Append(",LUX_FACE_Serial")
            startData.Append(",PRO_EYE")
            startData.Append(",PRO_EYE_Serial")
            startData.Append(",LUX_EYE")
            startData.Append(",LUX_EYE_Serial")
            startData.Append(",PRO_BODY")
            startData.Append(",PRO_BODY_Serial")
            startData.Append(",LUX_BODY")
            startData.Append(",LUX_BODY_Serial")
            startData.Append(",MAXIMUM")
            startData.Append(",MAXIMUM_Serial")
            startData.Append(",ALPHA_SET_Cnt")
            startData.Append(",ALPHA_SET_Serial")
            startData.Append(",ALPHA_FACE_Cnt")
            startData.Append(",ALPHA_FACE_Serial")
            startData.Append(",ALPHA_EYE_Cnt")
            startData.Append(",ALPHA_EYE_Serial")
            startData.Append(",ALPHA_Body_Cnt")
            startData.Append(",ALPHA_Body_Serial")
            startData.Append(",ALTO_Cnt")
            startData.Append(",ALTO_Serial")
            startData.Append(",Effect_Cnt")
            startData.Append(",Effect_Serial")
            startData.Append(",EffectV3_Cnt")
            startData.Append(",EffectV3_Serial")
            startData.Append(",MAXIMUM_ALPHA_Cnt")
            startData.Append(",MAXIMUM_ALPHA_SN")
        ElseIf target = saveCountName Then
            ' The count header starts with TestDate and carries only count columns, with no serial
            ' columns.
            startData.Append("TestDate")
            startData.Append(",Packing_Count")
            startData.Append(",PRO_SET")
            startData.Append(",LUX_SET")
            startData.Append(",PRO_FACE")
            startData.Append(",LUX_FACE")
            startData.Append(",PRO_EYE")
            startData.Append(",LUX_EYE")
            startData.Append(",PRO_BODY")
            startData.Append(",LUX_BODY")
            startData.Append(",MAXIMUM")
            startData.Append(",ALPHA_SET_Cnt")
            startData.Append(",ALPHA_FACE_Cnt")
            startData.Append(",ALPHA_EYE_Cnt")
            startData.Append(",ALPHA_Body_Cnt")
            startData.Append(",ALTO_Cnt")
            startData.Append(",Effect_Cnt")
            startData.Append(",EffectV3_Cnt")
            startData.Append(",MAXIMUM_ALPHA_Cnt")
        End If

        ' Runs one query per com index from 0 to comDB_max_index and looks up ProdCode by the
        ' index as text. This overwrites the shared DBCmd and sqlDataQuery, so a caller must not
        ' rely on their earlier values after this call.
        For productIndex = 0 To comDB_max_index
            ' If the lookup fails the column is still emitted as "N/A", so the header keeps one
            ' column per com index.
            Dim productName As String = "N/A"
            DBCmd = "SELECT ItemName FROM " & applyClistDB & " WHERE ProdCode = '" & productIndex & "' LIMIT 1"

            If DBQueryReader(DBCmd) <> False Then
                productName = sqlDataQuery(0)
            End If

            ' Commas inside an item name become underscores so the name stays a single CSV column;
            ' for example, a name "A,B" is appended as ",A_B".
            productName = "," & Replace(productName, ",", "_")
            startData.Append(productName)
        Next

        Return startData.ToString()
    End Function

    '포장 로그파일 갱신 모듈
    Private Function saveLogData(packingCode As String) As Boolean
        ' Appends one row to today's pack log under LogDataPack. It uses the same unpadded date
        ' file name and time format as the order log.
        Try
            Dim saveName As String
            Dim saveDir As String
            Dim saveFile As String
            Dim distLogData As String
            Dim eventLogName As String = Year(Now()) & "-" & Month(Now()) & "-" & Microsoft.VisualBasic.DateAndTime.Day(Now())
            Dim eventTime As String = Hour(Now()) & ":" & Minute(Now()) & ":" & Second(Now())
            ' The header is rebuilt on every call, which costs one item-name query per com index
            ' even when the file already has a header.
            Dim saveTitle = createStartForm(saveLogNamePack)

            '다이렉토리 확인 후 파일명 결정
            saveName = System.AppDomain.CurrentDomain.BaseDirectory & "\LogDataPack"
            ' dirUse receives the folder before the file path inside it is used.
            dirUse(saveName)
            saveDir = saveName & "\" & eventLogName & ".csv"

            '첫 줄 설정과 이후 데이터 출력줄 설정
            distLogData = logDataSet()

            ' "FAIL" is the sentinel logDataSet returns from its Catch. That method has already
            ' reported an error, so a failure here produces a second report.
            If distLogData = "FAIL" Then
                errorOut("저장오류")
                errorGen("LogDataPacking에 저장할 데이터가 잘못되었습니다.")
                Return True
            End If
            ' The time and packing code are placed first to line up with the header's PackingTime
            ' and PackingCode columns, followed by the counts and serials.
            distLogData = eventTime & "," & packingCode & "," & distLogData

            '파일 결손 유무를 확인한뒤 쓰기 진행
            If System.IO.File.Exists(saveDir) Then
                ' Read in full so an empty or line-break-only file can be given the header before
                ' the new row.
                saveFile = System.IO.File.ReadAllText(saveDir, System.Text.Encoding.UTF8)

                ' A lone CRLF or empty content is treated like a missing file, and the header is
                ' written first.
                If saveFile = vbCrLf Or saveFile = Nothing Or saveFile = "" Then
                    saveFile = saveTitle & vbCrLf & distLogData & vbCrLf
                Else
                    saveFile = saveFile & distLogData & vbCrLf
                End If
            Else
                saveFile = saveTitle & vbCrLf & distLogData & vbCrLf
            End If

            ' The full contents are written back as UTF-8, replacing the file with the old text
            ' plus one new row.
            System.IO.File.WriteAllText(saveDir, saveFile, System.Text.Encoding.UTF8)

            Return False

        Catch ex As Exception
            errorOut("등록오류")
            errorGen("LogData Packing save fail!" & ex.Message)
            Return True
        End Try

    End Function

    ''' <summary>
    ''' Builds the data part of a pack-log row by threading an accumulator through saveLocalData.
    ''' Each call receives the string so far plus one value and returns the new string. The order
    ''' is: for each product index, its count and then its serial, with no serial for index 0,
    ''' followed by every com count. For indices 0 and 1 this yields count 0, count 1, serial 1,
    ''' matching Packing_Count, PRO_SET and PRO_SET_Serial in the header.
    ''' </summary>
    Private Function logDataSet() As String
        Try
            ' Starts as Nothing; if both loops run zero times, Nothing is returned rather than
            ' "FAIL".
            Dim errorChkCount As String = Nothing

            For countIndex = 0 To prodDB_max_index
                errorChkCount = saveLocalData(errorChkCount, prodInCount(countIndex))
                ' Index 0 has no serial column in the pack header, so its serial is skipped to
                ' keep columns aligned.
                If countIndex <> 0 Then
                    errorChkCount = saveLocalData(errorChkCount, prodInSerial(countIndex))
                End If
            Next

            ' Com counts follow the product pairs, in the same index order as the item-name
            ' columns that createStartForm appends.
            For comIndex = 0 To comDB_max_index
                errorChkCount = saveLocalData(errorChkCount, comInCount(comIndex))
            Next

            Return errorChkCount

        Catch ex As Exception
            ' Reports the error here and returns "FAIL", which saveLogData checks before writing
            ' anything.
            errorOut("등록오류")
            errorGen("LogData를 정리하는 도중 오류가 발생하였습니다.")
            Return "FAIL"
        End Try
    End Function

#End Region

End Class
