' Checks a scanned barcode (playCode) before packing: whether the serial is already packed or
' already in an order, which product code it maps to, and which scanned item matches its expected
' face and eye shot counts. The first two characters of playCode pick the model and the type.
' serialPackCompare sets modelNum, typeNum and TDUseCompare, and shotComparison later reads
' modelNum and typeNum. All five functions share form-level state such as DBCmd, setInfo,
' prodArray, scanCode and autoCount. serialPackCompare and serialOrderCompare return True when the
' scan may continue. packingSetting, comCodeCompare and shotComparison return True on failure and
' False on success.
Imports MySql.Data.MySqlClient
Imports SalesPacking_MES_API_Project.mySQLModule

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the serial is not yet in the sales table, or when the operator deletes the
    ''' duplicate. Returns False after showing an error for an unknown model or type, a failed query
    ''' or a refused duplicate.
    ''' </summary>
    Private Function serialPackCompare() As Boolean
        ' Character 1 of playCode is the model and character 2 is the type. For example, a code
        ' starting "21" selects model 2, type 1.
        modelNum = Mid(playCode, 1, 1)
        typeNum = Mid(playCode, 2, 1)

        Dim originVal As String
        ' The checkbox picks where the serial column name comes from. When checked,
        ' prodPackCommand builds it from a prodDB member. Otherwise a fixed column name is used.
        ' Both branches accept the same model and type pairs.
        If ckbNEWDB.Checked = True Then
            ' Each model also sets TDUseCompare for later steps. Model 5 sets it to False and so
            ' does an unknown model. Models 1 to 4, 6 and 7 set it to True.
            Select Case modelNum
                Case 1
                    TDUseCompare = True
                    Select Case typeNum
                        Case 0
                            originVal = prodPackCommand(prodDB.proset)
                        Case 1
                            originVal = prodPackCommand(prodDB.proface)
                        Case 2
                            originVal = prodPackCommand(prodDB.proeye)
                        Case 3
                            originVal = prodPackCommand(prodDB.probody)
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                Case 2
                    TDUseCompare = True
                    Select Case typeNum
                        Case 0
                            originVal = prodPackCommand(prodDB.luxset)
                        Case 1
                            originVal = prodPackCommand(prodDB.luxface)
                        Case 2
                            originVal = prodPackCommand(prodDB.luxeye)
                        Case 3
                            originVal = prodPackCommand(prodDB.luxbody)
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                ' Types 0 and 1 of model 3 both resolve to the same column, so either type checks
                ' the same serial field.
                Case 3
                    TDUseCompare = True
                    Select Case typeNum
                        Case 0
                            originVal = prodPackCommand(prodDB.maximum)
                        Case 1
                            originVal = prodPackCommand(prodDB.maximum)
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                Case 4
                    TDUseCompare = True
                    Select Case typeNum
                        Case 0
                            originVal = prodPackCommand(prodDB.alphaSet)
                        Case 1
                            originVal = prodPackCommand(prodDB.alphaFace)
                        Case 2
                            originVal = prodPackCommand(prodDB.alphaEye)
                        Case 3
                            originVal = prodPackCommand(prodDB.alphaBody)
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                Case 5
                    TDUseCompare = False
                    Select Case typeNum
                        Case 0
                            originVal = prodPackCommand(prodDB.alto)
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                ' Model 6 accepts only types 0 and 3, so a code like "61" or "62" is rejected as
                ' an unknown type.
                Case 6
                    TDUseCompare = True
                    Select Case typeNum
                        Case 0
                            originVal = prodPackCommand(prodDB.effect)
                        Case 3
                            originVal = prodPackCommand(prodDB.effectV3)
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                Case 7
                    TDUseCompare = True
                    Select Case typeNum
                        Case 0
                            originVal = prodPackCommand(prodDB.maximumAlpha)
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                ' An unknown model clears TDUseCompare before failing, so later code never sees a
                ' value left over from an earlier scan.
                Case Else
                    TDUseCompare = False
                    Call errorOut("등록오류")
                    Call errorGen("존재하지 않는 모델 번호입니다.")
                    Return False
            End Select
        Else
            ' Fixed column names for the old table layout. Type 0 of models 1 and 2 shares
            ' "Main_Product_SN", and model 3 uses "MAXIMUM_SN" for both of its types.
            Select Case modelNum
                Case 1
                    TDUseCompare = True
                    Select Case typeNum
                        Case 0
                            originVal = "Main_Product_SN"
                        Case 1
                            originVal = "Pro_Face_Serial"
                        Case 2
                            originVal = "Pro_Eye_Serial"
                        Case 3
                            originVal = "Pro_Body_Serial"
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                Case 2
                    TDUseCompare = True
                    Select Case typeNum
                        Case 0
                            originVal = "Main_Product_SN"
                        Case 1
                            originVal = "Lux_Face_Serial"
                        Case 2
                            originVal = "Lux_Eye_Serial"
                        Case 3
                            originVal = "Lux_Body_Serial"
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                Case 3
                    TDUseCompare = True
                    Select Case typeNum
                        Case 0
                            originVal = "MAXIMUM_SN"
                        Case 1
                            originVal = "MAXIMUM_SN"
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                Case 4
                    TDUseCompare = True
                    Select Case typeNum
                        Case 0
                            originVal = "Alpha_Set_Serial"
                        Case 1
                            originVal = "Alpha_Face_Serial"
                        Case 2
                            originVal = "Alpha_Eye_Serial"
                        Case 3
                            originVal = "Alpha_Body_Serial"
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                Case 5
                    TDUseCompare = False
                    Select Case typeNum
                        Case 0
                            originVal = "Alto_Serial"
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                Case 6
                    TDUseCompare = True
                    Select Case typeNum
                        Case 0
                            originVal = "Effect_Serial"
                        Case 3
                            originVal = "EffectV3_Serial"
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                Case 7
                    TDUseCompare = True
                    Select Case typeNum
                        Case 0
                            originVal = "MAXIMUM_ALPHA_SN"
                        Case Else
                            Call errorOut("등록오류")
                            Call errorGen("존재하지 않는 타입 번호입니다.")
                            Return False
                    End Select
                Case Else
                    TDUseCompare = False
                    Call errorOut("등록오류")
                    Call errorGen("존재하지 않는 모델 번호입니다.")
                    Return False
            End Select
        End If

        ' Counts packed rows whose chosen serial column contains playCode anywhere, using LIKE
        ' '%code%'. Rows whose PackingCode starts with "null_" are left out, so rows tagged that
        ' way do not count as packed.
        DBCmd = "SELECT COUNT(" & originVal & ") FROM " & applySalesDB & " WHERE " & originVal & " LIKE '%" & MySqlHelper.EscapeString(playCode) & "%' AND PackingCode NOT LIKE 'null_%'"
        ' The count is compared as a string with "0". For example, a count of "2" compares
        ' greater, so the serial is treated as already packed. A result of "False" is treated the
        ' same way, so a failed query also blocks the scan.
        If CStr(DBQueryScalar(DBCmd)) > "0" Or DBQueryScalar(DBCmd) = "False" Then
            ' Deleting a duplicate is offered only with rdbMode2 and rdbAuto1 checked.
            ' Otherwise a duplicate always refuses the scan.
            If rdbMode2.Checked = True And rdbAuto1.Checked = True Then
                ' If the operator confirms, failDataReset removes the earlier record for this
                ' barcode. The scan is then accepted instead of rejected.
                If MsgBox("중복된 데이터가 존재합니다. 해당 바코드 데이터를 삭제하시겠습니까?", MsgBoxStyle.Exclamation + vbOKCancel) = vbOK Then
                    Call failDataReset(playCode)

                    ' After the deletion the progress display is refreshed. In rdbNew mode the
                    ' count is taken again from the database. Otherwise the local autoCount is
                    ' increased.
                    If rdbNew.Checked = True Then
                        ' Counts every sales row linked to the current order (ConnectPack =
                        ' SaveOrderName), which gives the number of items done so far.
                        DBCmd = "SELECT COUNT(NUMBER) FROM " & applySalesDB & " WHERE ConnectPack = '" & MySqlHelper.EscapeString(SaveOrderName) & "'"
                        Dim nowQty = DBQueryScalar(DBCmd)
                        If nowQty = "False" Then
                            Call errorOut("DB오류")
                            Call errorGen("작업 수량을 확인할 수 없습니다.")
                            Return False
                        End If
                        Dim NVAL = CInt(Val(nowQty))
                        Call WorkUpdate(nowQty)
                        ' The remaining quantity is the requested quantity minus the current
                        ' count. For example, RequestCount 100 with nowQty 37 shows 63 left.
                        Call LeftOverUpdate(CInt(RequestCount - nowQty))
                    Else
                        ' Outside rdbNew mode the counter is kept in memory only and shown in
                        ' txbPacking after each accepted duplicate.
                        autoCount += 1
                        txbPacking.Text = autoCount
                    End If

                    ' True here means the duplicate was removed and packing may go on with this
                    ' serial.
                    Return True
                Else
                    Call errorOut("등록오류")
                    Call errorGen("이미 포장된 제품입니다. 번호를 확인하여 주십시오.")
                    Return False
                End If
            Else
                Call errorOut("등록오류")
                Call errorGen("이미 포장된 제품입니다. 번호를 확인하여 주십시오.")
                Return False
            End If
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Returns True only when no order row has a Serial_Number containing playCode. A match, or a
    ''' query result of "False", returns False without showing a message.
    ''' </summary>
    Private Function serialOrderCompare() As Boolean
        ' The serial is matched as a substring with LIKE '%code%', so a shorter code also matches
        ' any longer serial that contains it.
        DBCmd = "SELECT COUNT(Order_Code) FROM " & applyOrderDB & " WHERE Serial_Number like '%" & MySqlHelper.EscapeString(playCode) & "%'"

        Dim sRT = DBQueryScalar(DBCmd)
        If sRT > "0" Or sRT = "False" Then
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Loads every settings-grid row whose column 1 equals the selected packing item into
    ''' prodArray, one array column per row. Returns False when at least one row matched. Otherwise
    ''' it shows an error and returns True.
    ''' </summary>
    Private Function packingSetting() As Boolean
        Dim arrayCnt As Integer = 0
        Dim chkValue As Boolean = False
        Dim setItem As String = cboPacking.SelectedItem
        ' Starts prodArray with 10 slots by one column. If nothing matches, that single column is
        ' left untouched.
        ReDim prodArray(9, arrayCnt)

        ' The loop stops one row before the last grid row, so that final row is never read.
        For i = 0 To dgvEvent.Rows.Count - 2
            If dgvEvent.Rows(i).Cells(1).Value = setItem Then
                ' Only the last dimension can grow with ReDim Preserve. The first match keeps one
                ' column, and each later match adds one. For example, three matches leave
                ' prodArray sized 10 by 3.
                ReDim Preserve prodArray(9, arrayCnt)

                ' autoCount is loaded from grid column 9 only once per reset. The flag is cleared
                ' at the first matching row, so later rows do not overwrite it.
                If countReset = True Then
                    autoCount = dgvEvent.Rows(i).Cells(9).Value
                    countReset = False
                End If

                ' Grid columns 2 to 6 go into slots 0 to 4. Column 7 goes to the itemCode.prodCode
                ' slot and column 8 to the itemCode.type slot.
                For j = 2 To 8
                    If j = 8 Then
                        prodArray(itemCode.type, arrayCnt) = dgvEvent.Rows(i).Cells(j).Value
                    ElseIf j = 7 Then
                        prodArray(itemCode.prodCode, arrayCnt) = dgvEvent.Rows(i).Cells(j).Value
                    Else
                        prodArray(j - 2, arrayCnt) = dgvEvent.Rows(i).Cells(j).Value
                        If j = 4 Then
                            ' Column 4 of every matching row is added to nowFullCount. It is never
                            ' reset here, so the total builds on whatever value it already held.
                            nowFullCount += dgvEvent.Rows(i).Cells(j).Value
                        End If
                    End If
                Next

                arrayCnt += 1
                chkValue = True
            End If
        Next

        If chkValue = True Then
            Return False
        Else
            Call errorOut("등록오류")
            Call errorGen("패킹하기 위한 데이터를 불러오지 못했습니다. 설정창에서 확인하여 주십시오.")
            Return True
        End If
    End Function
    ''' <summary>
    ''' Looks up every ProdCode stored for the scanned barcode. It requires them all to agree and
    ''' stores the one code in setInfo. Returns False on success and True, after an error message,
    ''' when the codes differ or none are found.
    ''' </summary>
    Private Function comCodeCompare() As Boolean
        Dim compareCode As String = Nothing
        ' The old product code is cleared first, so a failed lookup never leaves an earlier scan's
        ' code in setInfo.
        setInfo(setInfoList.prodCode) = Nothing

        DBCmd = "SELECT ProdCode FROM " & applyClistDB & " WHERE Barcode = '" & MySqlHelper.EscapeString(playCode) & "'"
        If DBQueryReader(DBCmd) Then
            For i = 0 To sqlDataQuery.Length - 1
                ' In VB a String equals Nothing when it is empty. An empty ProdCode therefore does
                ' not fix the candidate, and the next value takes its place.
                If compareCode = Nothing Then
                    compareCode = sqlDataQuery(i)
                Else
                    ' Two different non-empty product codes for one barcode stop the check at
                    ' once.
                    If compareCode <> sqlDataQuery(i) Then
                        Call errorOut("등록오류")
                        Call errorGen("제품 데이터가 서로 맞지 않습니다. 관리자에게 문의하여 주십시오.")
                        Return True
                    End If
                End If
            Next
            ' Only a non-empty agreed code is accepted. Rows that were all empty are reported the
            ' same way as no rows at all.
            If compareCode <> Nothing Then
                setInfo(setInfoList.prodCode) = compareCode
                Return False
            Else
                Call errorOut("등록오류")
                Call errorGen("등록되지 않은 제품입니다. 관리자에게 제품 등록을 문의하여 주십시오.")
                Return True
            End If
        Else
            Call errorOut("등록오류")
            Call errorGen("등록되지 않은 제품입니다. 관리자에게 제품 등록을 문의하여 주십시오.")
            Return True
        End If
    End Function
    ''' <summary>
    ''' Finds the scanned items whose face and eye shot counts match the expected values. It makes
    ''' at most two passes and returns False when scanCode ends up filled. It returns True on any
    ''' failure. Some failures show a message, but an unsupported model or type in the second pass
    ''' returns without one.
    ''' </summary>
    Private Function shotComparison() As Boolean
        Dim runShot As Integer = 0
        Dim shotOver As Boolean = False
        Dim circleCnt As Short = 0

        setFace = 0
        setEye = 0

        Dim mainVal As Integer = 0
        Dim subVal As Integer = 0

        ' scanCode is emptied to one slot up front, so the final check on scanCode(0) reflects
        ' only what this call wrote.
        ReDim scanCode(0)

        ' The first pass takes expected shots from setInfo. If no scanned item matches, the second
        ' pass uses a fixed table keyed by model and type. circleCnt limits the loop to these two
        ' passes.
        Do
            If shotOver = False Then
                ' With all three serials present, face uses midshot and eye uses botshot.
                ' Otherwise the first present serial is checked in order top, mid, bottom. For
                ' example, top and mid present with bottom "NULL" gives face = topshot and eye =
                ' 0.
                If setInfo(setInfoList.topSerial) <> "NULL" And setInfo(setInfoList.midSerial) <> "NULL" And setInfo(setInfoList.botSerial) <> "NULL" Then
                    setFace = setInfo(setInfoList.midshot)
                    setEye = setInfo(setInfoList.botshot)
                Else
                    If setInfo(setInfoList.topSerial) <> "NULL" Then
                        setFace = setInfo(setInfoList.topshot)
                        setEye = "0"
                    ElseIf setInfo(setInfoList.midSerial) <> "NULL" Then
                        setFace = "0"
                        setEye = setInfo(setInfoList.midshot)
                    ElseIf setInfo(setInfoList.botSerial) <> "NULL" Then
                        setFace = setInfo(setInfoList.botshot)
                        setEye = "0"
                    Else
                        setFace = "0"
                        setEye = "0"
                    End If
                End If
                ' CInt turns the chosen shot values into the integers compared against ScanArray
                ' below.
                mainVal = CInt(setFace)
                subVal = CInt(setEye)
            Else
                ' Fixed expected shots for the second pass. For example, model 2 type 1 expects
                ' face 3000 and eye 0.
                Select Case modelNum
                    Case 1
                        Select Case typeNum
                            Case 0
                                mainVal = 6000
                                subVal = 60000
                            Case 1
                                mainVal = 6000
                                subVal = 0
                            Case 2
                                mainVal = 0
                                subVal = 60000
                            Case 3
                                mainVal = 30000
                                subVal = 0
                            Case Else
                                ' Types outside the table end the check with True and no message.
                                Return True
                        End Select
                    Case 2
                        Select Case typeNum
                            Case 0
                                mainVal = 3000
                                subVal = 30000
                            Case 1
                                mainVal = 3000
                                subVal = 0
                            Case 2
                                mainVal = 0
                                subVal = 30000
                            Case 3
                                mainVal = 20000
                                subVal = 0
                            Case Else
                                Return True
                        End Select
                    Case 3
                        Select Case typeNum
                            Case 0
                                ' Both model 3 types expect zero face and zero eye shots.
                                mainVal = 0
                                subVal = 0
                            Case 1
                                mainVal = 0
                                subVal = 0
                            Case Else
                                Return True
                        End Select
                    Case 4
                        Select Case typeNum
                            Case 0
                                mainVal = 20000
                                subVal = 200000
                            Case 1
                                mainVal = 20000
                                subVal = 0
                            Case 2
                                mainVal = 0
                                subVal = 200000
                            Case 3
                                mainVal = 30000
                                subVal = 0
                            Case Else
                                Return True
                        End Select
                    ' Models 5, 6 and 7 have no entry in this table, so they fail in the second
                    ' pass without a message.
                    Case Else
                        Return True
                End Select
            End If

            ' Each column of ScanArray is one scanned item. Every column that matches both shot
            ' values is passed to runShotFunc, which carries runShot forward from one match to the
            ' next.
            For i = 0 To ScanArray.GetLength(1) - 1
                If CDbl(ScanArray(scanList.faceshot, i)) = mainVal And CDbl(ScanArray(scanList.eyeshot, i)) = subVal Then
                    runShot = runShotFunc(i, runShot)

                    shotOver = True
                End If
                ' This check runs after every column, matching or not. A runShot of -1 from
                ' runShotFunc aborts the whole comparison.
                If runShot = -1 Then
                    Call errorOut("등록오류")
                    Call errorGen("샷 수 확인 중 오류가 발생하였습니다.")
                    Return True
                End If
            Next
            ' Any match ends the loop. With no match, shotOver is set to True so the next pass
            ' uses the fixed table.
            If shotOver = True Then
                Exit Do
            Else
                shotOver = True
            End If

            ' A second pass without a match raises circleCnt to 2, which ends the loop.
            circleCnt += 1
        Loop While circleCnt < 2

        ' An empty first slot means neither pass produced a scan code, so the product is reported
        ' as not matching any shot data.
        If scanCode(0) = Nothing Then
            Call errorOut("등록오류")
            Call errorGen("해당 샷 수와 맞는 제품 데이터가 존재하지 않습니다.")
            Return True
        Else
            Return False
        End If
    End Function

End Class
