' Drives the options screen and the event-registration screen of the main form. loadConfig reads
' one '^'-separated .ini file from the application's Config folder, chosen by saveType, and pushes
' the values by position into checkboxes, radio buttons, text boxes, the serial port choice and
' the auto count. Event handlers check the input boxes, run INSERT or DELETE statements on the
' applyPackEvent table through DBCommand, then reload the event grid with dgvRefresh. Product
' search fills dgvSearch six values at a time from a flat query result, and prodInfoOut copies a
' chosen row into the edit boxes. The mode routines swap layouts through modeSwitch and reset
' prodArray, and the mass-count helpers zero the counters and time labels.
Imports MySql.Data.MySqlClient
Imports Npgsql
Imports System.IO
Imports System.IO.Ports
Imports System.Text

Partial Public Class mainForm
    Inherits Form

    ''' <summary>
    ''' saveCommand(saveType) supplies the file name, and each Case parses that file's tokens. Any
    ''' exception in reading or converting is caught below and shown together with saveType, so a
    ''' bad file never reaches the caller. Controls set before the failure keep their new values.
    ''' </summary>
    Private Sub loadConfig(saveType As Int16)

        Try
            Dim tempString As String
            Dim tempData As String
            Dim tempRead As String = Nothing
            Dim confText As String = Nothing

            tempRead = AppDomain.CurrentDomain.BaseDirectory & "\Config"
            ' dirUse receives the Config folder path before the file path is built from it.
            dirUse(tempRead)

            tempString = tempRead & "\" & saveCommand(saveType) & ".ini"

            ' When the file is missing, no control is touched and every control keeps its current
            ' value.
            If System.IO.File.Exists(tempString) = True Then
                tempData = System.IO.File.ReadAllText(tempString, System.Text.Encoding.UTF8)

                If tempData <> vbNullString Or tempData <> "" Then
                    Select Case saveType

                        Case 0
                            ' Case 0 holds checkbox states. UBound(Split) counts separators, so
                            ' "True^False^True" gives 2. The loop peels tokens 0 and 1 with
                            ' Mid/InStr and assigns the remaining text whole to index 2. Token
                            ' order must match the optionCkb array. A file with no '^' gives 0 and
                            ' assigns nothing.
                            Dim saveCount As Int16 = 0
                            saveCount = UBound(Split(tempData, "^"))
                            If saveCount > 0 Then
                                For i = 0 To saveCount
                                    If i = saveCount Then
                                        ' The string converts to Boolean implicitly. Text other
                                        ' than a Boolean literal throws and lands in the Catch.
                                        optionCkb(i).Checked = tempData
                                    Else
                                        optionCkb(i).Checked = Mid(tempData, 1, InStr(tempData, "^") - 1)
                                        tempData = Mid(tempData, InStr(tempData, "^") + 1, tempData.Length)
                                    End If
                                Next

                            End If
                            ' After the flags load, the api option decides whether the MES
                            ' database group can be edited.
                            If optionCkb(optionCkbList.api).Checked Then
                                gbMesDb.Enabled = True
                            Else
                                gbMesDb.Enabled = False
                            End If

                            'weightsetting
                            If Not optionCkb(optionCkbList.weight).Checked Then
                                ' With weighing off, all three scale radio buttons are cleared and
                                ' disabled so no scale type stays selected.
                                rdbWeightAuto.Checked = False
                                rdbWeightCAS.Checked = False
                                rdbWeightQW.Checked = False

                                rdbWeightAuto.Enabled = False
                                rdbWeightCAS.Enabled = False
                                rdbWeightQW.Enabled = False

                            Else
                                rdbWeightAuto.Enabled = True
                                rdbWeightCAS.Enabled = True
                                rdbWeightQW.Enabled = True

                            End If


                        Case 1
                            ' Case 1 tokens are positional: 0 COM port name, 1 mode, 2 auto
                            ' choice, 3 scale type, 4 MES data source, 5 new/before. Each token
                            ' past index 5 triggers a separate errorOut/errorGen report, and the
                            ' loop goes on.
                            Dim readCount As Int16 = 0
                            Dim tempCom As String
                            Dim tempUse As String = ""
                            readCount = UBound(Split(tempData, "^"))
                            For i = 0 To readCount
                                If i = readCount Then
                                    tempCom = Mid(tempData, 1, tempData.Length)
                                Else
                                    tempCom = Mid(tempData, 1, InStr(tempData, "^") - 1)
                                    tempData = Mid(tempData, InStr(tempData, "^") + 1, tempData.Length)
                                End If
                                If i = 0 Then
                                    tempUse = tempCom

                                    ' The port list is refilled by LoadComport only when ckbWeight
                                    ' is checked. The saved port is selected only on an exact text
                                    ' match; otherwise nothing is selected.
                                    cboComPort.Items.Clear()
                                    If ckbWeight.Checked Then
                                        LoadComport()
                                        For n As Int16 = 0 To cboComPort.Items.Count - 1
                                            If tempCom = cboComPort.Items.Item(n).ToString Then
                                                cboComPort.SelectedIndex = n
                                                Exit For
                                            End If
                                        Next
                                    End If

                                ElseIf i = 1 Then
                                    ' The token is compared to numbers by implicit conversion, so
                                    ' non-numeric text throws into the Catch. Any value besides 0
                                    ' or 1 falls back to Mode1.
                                    If tempCom = 0 Then
                                        rdbMode1.Checked = True
                                        rdbMode2.Checked = False

                                    ElseIf tempCom = 1 Then
                                        rdbMode1.Checked = False
                                        rdbMode2.Checked = True
                                    Else
                                        rdbMode1.Checked = True
                                        rdbMode2.Checked = False
                                    End If
                                ElseIf i = 2 Then
                                    If tempCom = 0 Then
                                        rdbAuto1.Checked = True
                                        rdbAuto2.Checked = False

                                    ElseIf tempCom = 1 Then
                                        rdbAuto1.Checked = False
                                        rdbAuto2.Checked = True
                                    Else
                                        rdbAuto1.Checked = True
                                        rdbAuto2.Checked = False
                                    End If
                                ElseIf i = 3 Then
                                    ' 0 selects Auto, 1 CAS and 2 QW. Any other number clears all
                                    ' three.
                                    If tempCom = 0 Then
                                        rdbWeightAuto.Checked = True
                                        rdbWeightCAS.Checked = False
                                        rdbWeightQW.Checked = False
                                    ElseIf tempCom = 1 Then

                                        rdbWeightAuto.Checked = False
                                        rdbWeightCAS.Checked = True
                                        rdbWeightQW.Checked = False
                                    ElseIf tempCom = 2 Then

                                        rdbWeightAuto.Checked = False
                                        rdbWeightCAS.Checked = False
                                        rdbWeightQW.Checked = True
                                    Else
                                        rdbWeightAuto.Checked = False
                                        rdbWeightCAS.Checked = False
                                        rdbWeightQW.Checked = False

                                    End If

                                ElseIf i = 4 Then
                                    ' Only 0 picks the API source; every other value picks Pg.
                                    If tempCom = 0 Then
                                        rdbMesDbAPI.Checked = True
                                        rdbMesDbPg.Checked = False
                                    Else
                                        rdbMesDbAPI.Checked = False
                                        rdbMesDbPg.Checked = True
                                    End If

                                ElseIf i = 5 Then
                                    If tempCom = 0 Then
                                        rdbNew.Checked = True
                                        rdbBef.Checked = False
                                    Else
                                        rdbNew.Checked = False
                                        rdbBef.Checked = True
                                    End If
                                Else
                                    errorOut("설정오류")
                                    errorGen("Config 파일을 불러오는 과정에서 오류가 발생하였습니다.")
                                End If
                            Next

                            ' The port opens after the loop, so all radio settings are applied
                            ' first. DoEvents lets pending UI messages run before openSerial.
                            ' Nothing opens when the port token is empty or weighing is off.
                            If tempUse <> "" Then
                                If ckbWeight.Checked Then
                                    Application.DoEvents()
                                    openSerial(tempUse)
                                End If
                            End If

                        Case 2
                            ' Case 2 uses the same peeling as Case 0, filling optionTxb by index.
                            ' A single-token file sets nothing.
                            Dim saveCount As Int16 = 0
                            saveCount = UBound(Split(tempData, "^"))
                            If saveCount > 0 Then
                                For i = 0 To saveCount
                                    If i = saveCount Then
                                        optionTxb(i).Text = tempData
                                    Else
                                        optionTxb(i).Text = Mid(tempData, 1, InStr(tempData, "^") - 1)
                                        tempData = Mid(tempData, InStr(tempData, "^") + 1, tempData.Length)
                                    End If
                                Next
                            End If

                        Case 3
                            ' Case 3: tokens before the last fill optionprint boxes, and the last
                            ' token picks the paper size. For example, "a^b^1" sets
                            ' optionprint(0)="a" and optionprint(1)="b", then checks rdbPaper30. A
                            ' last token that is non-numeric, or a number other than 0 or 1,
                            ' leaves the paper radios unchanged.
                            Dim saveCount As Int16 = 0
                            saveCount = UBound(Split(tempData, "^"))
                            If saveCount > 0 Then
                                For i = 0 To saveCount
                                    If i = saveCount Then
                                        If IsNumeric(tempData) Then
                                            If tempData = 0 Then
                                                rdbPaper20.Checked = True
                                            ElseIf tempData = 1 Then
                                                rdbPaper30.Checked = True
                                            End If
                                        End If

                                    Else
                                        optionprint(i).Text = Mid(tempData, 1, InStr(tempData, "^") - 1)
                                        tempData = Mid(tempData, InStr(tempData, "^") + 1, tempData.Length)
                                    End If
                                Next
                            End If

                        Case 4
                            If tempData = "" Then
                                If txbAutoCount.Text.Replace(" ", "") = "" Then
                                    txbAutoCount.Text = "0"
                                    autoCount = 0
                                Else
                                    autoCount = Val(txbAutoCount.Text)
                                End If
                            Else
                                ' The saved count converts implicitly into autoCount and is also
                                ' shown in txbPacking. Non-numeric text throws into the Catch.
                                autoCount = tempData
                                txbPacking.Text = tempData
                            End If
                        Case Else
                            ' An unknown saveType reports a config error and leaves without
                            ' touching any control.
                            errorOut("설정오류")
                            errorGen("Config 파일을 불러오는 과정에서 오류가 발생하였습니다.")
                            Exit Sub
                    End Select
                End If
            End If


        Catch ex As Exception
            MsgBox("저장된 데이터를 불러올 수 없습니다." & saveType & "::" & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

    End Sub
    Private Sub ckbWeight_Click(sender As Object, e As EventArgs) Handles rdbWeightCAS.Click, rdbWeightAuto.Click, rdbWeightQW.Click, ckbWeight.Click, rdbMesDbPg.Click, rdbMesDbAPI.Click, rdbNew.Click, rdbBef.Click, ckbAPIuse.Click, ckbPrinter.Click, chbUseBarcode.Click, rdbAuto1.Click, rdbAuto2.Click, rdbMode1.Click, rdbMode2.Click

        ' Every option control listed marks ckbChange on click, whatever it changes. Only a scale
        ' radio button (name prefix rdbWeight) that ends up checked also reconnects the serial
        ' port, after pending UI messages run.
        ckbChange = True
        If TypeOf sender Is RadioButton Then
            Dim rdbTemp As RadioButton = DirectCast(sender, RadioButton)
            If rdbTemp.Name.StartsWith("rdbWeight") Then
                If rdbTemp.Checked = True Then
                    Application.DoEvents()
                    ReconnectSerialPort()

                End If

            End If

        End If

    End Sub
    Private Sub btnReg_Click(sender As Object, e As EventArgs) Handles btnReg.Click
        ' Fields are checked in order, with spaces removed. The first blank one shows its message
        ' and stops. Face and eye shots are only checked and are not stored.
        If txbEventName.Text.Replace(" ", "") = "" Then
            MsgBox("이벤트명을 작성하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txbEvName.Text.Replace(" ", "") = "" Then
            MsgBox("물품명을 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txbEvCode.Text.Replace(" ", "") = "" Then
            MsgBox("물품코드를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txbEvCount.Text.Replace(" ", "") = "" Then
            MsgBox("수량을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txbEvFace.Text.Replace(" ", "") = "" Then
            MsgBox("페이스샷을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txbEvEye.Text.Replace(" ", "") = "" Then
            MsgBox("눈가샷을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txbLimit.Text.Replace(" ", "") = "" Then
            MsgBox("제한 수량을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The count and limit text converts to Int32 at this call, and text that is not a number
        ' raises a conversion error here. After a successful insert and reload, the item fields
        ' are cleared and autoUse is reset to 0. The event name and limit boxes keep their text
        ' for the next entry.
        If eventDBReg(txbEventName.Text, txbEvCode.Text, txbEvCount.Text, txbLimit.Text) Then
            If dgvRefresh() Then
                txbEvCode.Text = vbNullString
                txbEvName.Text = vbNullString
                txbEvCount.Text = vbNullString
                txbEvFace.Text = vbNullString
                txbEvEye.Text = vbNullString
                txbProdCode.Text = vbNullString
                autoUse = 0
            Else
                MsgBox("불러오는 데이터의 규격이 맞지 않습니다", MsgBoxStyle.Critical)
            End If
        Else
            MsgBox("데이터 저장에 실패했습니다.", MsgBoxStyle.Critical)
        End If

    End Sub
    Private Function eventDBReg(name As String, code As String, count As Int32, limit As Int32)
        ' Name and code pass through MySqlHelper.EscapeString, and the numbers are inlined as
        ' quoted literals. With no declared return type, the function returns an Object holding
        ' DBCommand's Boolean result.
        DBCmd = "INSERT into " & mySQLAddress.applyPackEvent & "(EventName,ItemCode,ItemCount,LimitCount) VALUE('" & MySqlHelper.EscapeString(name) & "','" & MySqlHelper.EscapeString(code) & "','" & count & "','" & limit & "')"
        If DBCommand(DBCmd) Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub txbEvName_gotFocus(sender As Object, e As EventArgs) Handles txbEvName.GotFocus, txbEvCode.GotFocus
        ' Focus on the name or code box jumps to the search box, so those boxes are filled only by
        ' picking a search result.
        txbEvSearch.Focus()
    End Sub

    Private Sub btnEvSearch_Click(sender As Object, e As EventArgs) Handles btnEvSearch.Click
        ' The grid is cleared before the blank-input check, so an empty search also removes
        ' earlier results.
        dgvSearch.Rows.Clear()

        If txbEvSearch.Text.Replace(" ", "") = "" Then
            MsgBox("검색하고자 하는 물품을 입력하여 주십시오.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim SearchCmd As String = txbEvSearch.Text

        eventProdSearch(SearchCmd)

    End Sub
    Private Sub eventProdSearch(data As String)
        Dim tempsearch As Int32 = 0
        Dim tempRows As String()
        Dim tempCount As Int32 = 0

        ' Each result row has six values: ItemCode, ProdCode, ItemName, FaceShot, EyeShot, and a
        ' flag. The flag is '1' when FaceShot is NULL, including items found only in the Clist
        ' table, because the LEFT JOIN takes shots from Plist alone. UNION merges both tables and
        ' drops duplicate rows.
        DBCmd = "SELECT un.ItemCode, un.ProdCode, un.ItemName,pd.FaceShot,pd.EyeShot,if(pd.FaceShot is NULL,'1','0') FROM (SELECT ItemCode,ProdCode,ItemName FROM " & mySQLAddress.applyPlistDB & " UNION SELECT ItemCode,ProdCode,ItemName FROM " & mySQLAddress.applyClistDB & ") AS un LEFT join " & mySQLAddress.applyPlistDB & " AS pd ON pd.ItemCode = un.ItemCode WHERE un.ItemName LIKE '%" & MySqlHelper.EscapeString(data) & "%'"
        If DBQueryReader(DBCmd) <> 0 Then
            ' sqlDataQuery is a flat array of values. For example, 18 values give 3 rows, and
            ' tempCount walks 0 to 17. Each row is added once its sixth value is collected.
            tempsearch = sqlDataQuery.Length / 6
            ReDim eventArray(tempsearch - 1, 5)
            For countto = 0 To tempsearch - 1
                ReDim tempRows(5)
                For i = 0 To 5
                    tempRows(i) = sqlDataQuery(tempCount)
                    If i = 5 Then
                        dgvSearch.Rows.Add(tempRows)
                    End If
                    tempCount += 1
                Next

            Next
            ' The first hit is selected so the edit boxes below start from it.
            dgvSearch.Rows(0).Selected = True
        Else
            '데이터베이스 0행
            MsgBox("데이터베이스에 존재하지 않는 데이터입니다.", MsgBoxStyle.Exclamation)
        End If
        ' The edit boxes are filled from row 0 of the grid on both branches.
        prodInfoOut(0)
    End Sub
    Private Sub txbEvSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txbEvSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnEvSearch_Click(sender, New EventArgs())
        End If
    End Sub
    Private Sub txbEventName_KeyDown(sender As Object, e As KeyEventArgs) Handles txbEventName.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnReg_Click(sender, New EventArgs())
        End If
    End Sub
    Private Sub txbEventDel_KeyDown(sender As Object, e As KeyEventArgs) Handles txbEventDel.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnEventDel_Click(sender, New EventArgs())
        End If
    End Sub
    Private Sub dgvSearch_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvSearch.CellClick
        ' The row comes from the first selected row, not from e.RowIndex, so it depends on the
        ' grid's selection mode.
        Dim rowNum As Int32 = dgvSearch.SelectedRows(0).Index
        prodInfoOut(rowNum)
    End Sub
    Private Sub prodInfoOut(selNum As Int32)
        ' Cells 0 to 2 fill the code, product and name boxes. Both shot panels hide only when both
        ' shot cells are "0".
        txbEvCode.Text = dgvSearch.Rows(selNum).Cells(0).Value
        txbProdCode.Text = dgvSearch.Rows(selNum).Cells(1).Value
        txbEvName.Text = dgvSearch.Rows(selNum).Cells(2).Value

        If dgvSearch.Rows(selNum).Cells(3).Value = "0" And dgvSearch.Rows(selNum).Cells(4).Value = "0" Then
            pnEvFace.Visible = False
            pnEvFace2.Visible = False
            pnEvEye.Visible = False
            pnEvEye2.Visible = False
        Else
            pnEvFace.Visible = True
            pnEvFace2.Visible = True
            pnEvEye.Visible = True
            pnEvEye2.Visible = True
        End If

        txbEvFace.Text = dgvSearch.Rows(selNum).Cells(3).Value
        txbEvEye.Text = dgvSearch.Rows(selNum).Cells(4).Value
        ' Cell 5 is the flag from the search query: '1' means the item has no FaceShot in Plist.
        autoUse = dgvSearch.Rows(selNum).Cells(5).Value
    End Sub
    Private Sub txbEvCount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txbEvCount.KeyPress, txbEvFace.KeyPress, txbEvEye.KeyPress
        ' Digits and control keys such as Backspace pass through. Any other key is swallowed by
        ' setting Handled, so these boxes accept only numbers from the keyboard.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            '입력이 숫자와 컨트롤키(백스페이스) 일때 처리
        Else
            '숫자만 입력받도록 설정
            '이부분이 없으면 숫자외에 문자 입력반복
            e.Handled = True
        End If
    End Sub

    Private Sub btnEventDel_Click(sender As Object, e As EventArgs) Handles btnEventDel.Click
        ' Deleting by name removes every row with that EventName. The input box is cleared
        ' whatever the outcome.
        If txbEventDel.Text.Replace(" ", "") = "" Then
            MsgBox("삭제할 이벤트명을 입력하여 주십시오.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If eventNameDel(txbEventDel.Text) Then
            If dgvRefresh() Then
                MsgBox("삭제를 완료하였습니다.", MsgBoxStyle.Information)
            Else
                MsgBox("불러오는 데이터 규격과 맞지 않습니다.", MsgBoxStyle.Critical)
            End If
        Else
            MsgBox("삭제를 진행하는 도중 오류가 발생하였습니다.", MsgBoxStyle.Critical)
        End If
        txbEventDel.Text = vbNullString
    End Sub

    Private Function eventNameDel(eventName As String) As Boolean
        DBCmd = "DELETE FROM " & mySQLAddress.applyPackEvent & " WHERE EventName = '" & MySqlHelper.EscapeString(eventName) & "'"

        If DBCommand(DBCmd) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Cell 0 of the selected row holds the NUMBER key.
    ''' </summary>
    Private Sub btnEvRowDel_Click(sender As Object, e As EventArgs) Handles btnEvRowDel.Click
        ' The row is taken from the first selected cell and then fully highlighted so the user
        ' sees which event the confirmation refers to.
        Dim sltRowIndex As Int32 = dgvEvent.SelectedCells(0).RowIndex
        dgvEvent.Rows(sltRowIndex).Selected = True

        ' Only OK continues; Cancel returns without changes.
        Select Case MsgBox("선택한 이벤트를 삭제하시겠습니까?", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question)
            Case MsgBoxResult.Ok
                ' Cell 0 converts to the Int32 parameter of deleteRowDB.
                If deleteRowDB(dgvEvent.Rows(sltRowIndex).Cells(0).Value) Then
                    If dgvRefresh() Then
                        MsgBox("이벤트 삭제를 완료하였습니다.", MsgBoxStyle.Information)
                        dgvEvent.Refresh()
                    Else
                        MsgBox("불러오는 데이터의 규격이 맞지 않습니다", MsgBoxStyle.Critical)
                    End If
                Else
                    MsgBox("삭제 중 오류가 발생하였습니다.", MsgBoxStyle.Exclamation)
                End If
            Case Else
        End Select


    End Sub

    Private Function deleteRowDB(deleteNum As Int32) As Boolean
        ' The numeric key is compared against a quoted literal built from the Int32.
        DBCmd = "DELETE FROM " & mySQLAddress.applyPackEvent & " WHERE NUMBER = '" & deleteNum & "'"

        If DBCommand(DBCmd) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub btnEvAllDel_Click(sender As Object, e As EventArgs) Handles btnEvAllDel.Click

        ' With loginMode set to False, the login dialog acts as a gate: deleting everything needs
        ' runSwitch True and then a second confirmation.
        loginForm.loginMode = False
        loginForm.ShowDialog()
        If loginForm.runSwitch Then
            If MsgBox("등록된 데이터를 모두 삭제하시겠습니까?", MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation) = MsgBoxResult.Ok Then
                If deleteAllEvent() Then
                    If dgvRefresh() Then
                        MsgBox("등록된 데이터가 모두 삭제되었습니다.", MsgBoxStyle.Information)
                    Else
                        MsgBox("불러오는 데이터의 규격이 맞지 않습니다", MsgBoxStyle.Critical)
                    End If
                Else
                    MsgBox("전체 삭제 중 오류가 발생하였습니다", MsgBoxStyle.OkOnly)
                End If
            End If
        End If

    End Sub
    Private Function deleteAllEvent() As Boolean
        ' No WHERE clause, so every row in the event table is removed.
        DBCmd = "DELETE FROM " & mySQLAddress.applyPackEvent & ""

        If DBCommand(DBCmd) Then
            Return True
        Else
            Return False
        End If
    End Function


    Private Sub btnChange_Click(sender As Object, e As EventArgs) Handles btnChange.Click
        ' In Mode2 this button reloads the saved count (saveList.lastCount) into autoCount and
        ' txbPacking. Otherwise it toggles between the packing and voucher layouts by modeSwitch.
        ' Focus always returns to the serial input.
        If rdbMode2.Checked Then
            loadConfig(saveList.lastCount)
        Else
            If modeSwitch = False Then
                packFormSetting()
            Else
                stateFormSetting()
            End If

        End If
        txbProdSN.Focus()

    End Sub
    Private Sub stateFormSetting()
        ' The voucher layout hides the packing group and sets modeSwitch False, so the next toggle
        ' calls packFormSetting.
        btnChange.Text = "패킹코드"

        gbPacking.Enabled = False
        gbPacking.Visible = False

        stateLocation()
        resetFunc()
        ' ReDim without Preserve drops earlier product data, leaving indices 0 to 9 by 0.
        ReDim prodArray(9, 0)
        txbProdSN.Focus()
        modeSwitch = False

        invEnable()


    End Sub
    Private Sub packFormSetting()
        ' Mirror of stateFormSetting: shows the packing group and sets modeSwitch True, so the
        ' next toggle returns to the voucher layout.
        btnChange.Text = "전표코드"
        gbPacking.Enabled = True
        gbPacking.Visible = True

        packLocation()
        resetFunc()
        ReDim prodArray(9, 0)
        cboPacking.Focus()
        modeSwitch = True

        invEnable()


    End Sub
    Private Sub packLocation()
        ' The narrow layout keeps the right edge fixed: 873+659 = 1532, the same as 459+1073 in
        ' stateLocation. The input width shrinks from 863 to 448 to make room for the packing
        ' group.
        gbProdSN.Location = New Point(873, 4)
        gbProdSN.Size = New Size(659, 106)

        txbProdSN.Location = New Point(90, 24)
        txbProdSN.Size = New Size(448, 74)

        btnOK.Location = New Point(541, 28)
        btnOK.Size = New Size(110, 64)

    End Sub
    Private Sub stateLocation()
        gbProdSN.Location = New Point(459, 4)
        gbProdSN.Size = New Size(1073, 106)

        txbProdSN.Location = New Point(90, 24)
        txbProdSN.Size = New Size(863, 74)

        btnOK.Location = New Point(956, 29)
        btnOK.Size = New Size(110, 64)

    End Sub

    Private Sub lbPCNum_DoubleClick(sender As Object, e As EventArgs) Handles lbPCNum.DoubleClick
        ' Disabling the PC number box needs no login, but enabling it needs a successful login
        ' dialog.
        If txbPCNum.Enabled = True Then
            txbPCNum.Enabled = False
        Else
            loginForm.loginMode = False
            loginForm.ShowDialog()
            If loginForm.runSwitch = True Then
                txbPCNum.Enabled = True
            End If
        End If
    End Sub

    Private Sub optionSetting()
        pnMain.Visible = False

        ' The options panel covers the 1920x1040 area while the main panel is hidden.
        pnOption.Location = New Point(0, 0)
        pnOption.Size = New Size(1920, 1040)
        pnOption.Visible = True

    End Sub
    Private Sub btnWeightTest_Click(sender As Object, e As EventArgs) Handles btnWeightTest.Click
        ' weightSum is set to 50 before the weight dialog opens modally.
        weightSum = 50
        weightForm.ShowDialog()

    End Sub

    Private Sub rdbMode1_CheckedChanged(sender As Object, e As EventArgs) Handles rdbMode1.CheckedChanged
        ' Only the button that becomes checked acts. Unchecking is handled by the partner button's
        ' own handler.
        If rdbMode1.Checked Then
            gbAuto.Enabled = False
            gbMass.Enabled = False
        End If
    End Sub

    Private Sub rdbMode2_CheckedChanged(sender As Object, e As EventArgs) Handles rdbMode2.CheckedChanged
        If rdbMode2.Checked Then
            gbAuto.Enabled = True
            gbMass.Enabled = True
        End If
    End Sub

    Private Sub modeSetting(modeSet As Boolean, sender As Object, e As EventArgs)
        ' True sets up the MES layout and shows the login test, MES id and invoice groups. The
        ' called form routine then sets btnChange.Text again and flips modeSwitch.
        If modeSet Then
            btnLoginTest.Enabled = True
            gbMESId.Enabled = True
            gbInv.Enabled = True

            gbAutoMode.Visible = False
            gbAutoMode.Enabled = False
            btnLoginTest.Visible = True
            gbMESId.Visible = True
            gbInv.Visible = True

            lbPacking.Text = "출고코드"
            txbPacking.Text = "패킹 코드"
            txbPacking.Enabled = True
            btnChange.Enabled = True
            lbProdCountB.Text = "구매수량"
            If modeSwitch = False Then
                btnChange.Text = "패킹코드"
                packFormSetting()
            Else
                btnChange.Text = "전표코드"
                stateFormSetting()
            End If

        Else
            ' The non-MES path logs off, hides the MES groups and disables the toggle button.
            logOff()
            btnChange.Enabled = False
            lbProdCountB.Text = "요청수량"

            gbAutoMode.Visible = True
            gbAutoMode.Enabled = True
            btnLoginTest.Visible = False
            btnLoginTest.Enabled = False
            gbMESId.Visible = False
            gbMESId.Enabled = False
            gbInv.Visible = False
            gbInv.Enabled = False

            If rdbNew.Checked Then
                stateFormSetting()
                ' stateFormSetting sets modeSwitch False, and this line forces it back to True for
                ' the new mass-count layout.
                modeSwitch = True
                pnMassCount.Enabled = True
                pnMassCount.Visible = True
                pnPacking.Enabled = False
                pnPacking.Visible = False
                pnTimer.Enabled = True
                pnTimer.Visible = True
                pn_image.Enabled = False
                pn_image.Visible = False
                ' In the new layout, the counters and times reset after the mass-count and timer
                ' panels are shown.
                MassValueReset()
            Else
                packFormSetting()
                pnPacking.Enabled = True
                pnPacking.Visible = True
                pnMassCount.Enabled = False
                pnMassCount.Visible = False
                pnTimer.Enabled = False
                pnTimer.Visible = False
                pn_image.Enabled = True
                pn_image.Visible = True

                ' In the old layout the button becomes a quantity-load button, and txbPacking
                ' shows the limit read-only.
                btnChange.Text = "수량" & vbNewLine & "불러오기"
                lbPacking.Text = "제한수량"
                ' Val reads leading digits: "12ab" gives 12, and blank or text gives 0.
                txbPacking.Text = Val(txbAutoCount.Text)
                txbPacking.Enabled = False

                autoCountReady = True

            End If

        End If
    End Sub
    Private Sub MassValueReset()
        ' Every counter and time label goes to zero, both switches go to True, and the stored
        ' order name is cleared so the next work order starts fresh.
        RequestUpdate(0)
        WorkUpdate(0)
        LeftOverUpdate(0)
        StartUpdate(TimeSpan.Zero)
        EndUpdate(TimeSpan.Zero)
        UseUpdate(TimeSpan.Zero)
        AverageUpdate(TimeSpan.Zero)

        StartSwitch = True
        WorkSwitch = True
        tgtFullCount = 0
        nowFullCount = 0
        nowFullCountBack = 0

        SaveOrderName = String.Empty

    End Sub
    Private Sub StartUpdate(settime As TimeSpan)
        ' Each time helper stores the field and shows it as hh:mm:ss. hh is only the hours part,
        ' so 1 day 2 hours shows "02:00:00". Refresh repaints the label immediately.
        StartTime = settime
        lbTimeStart.Text = StartTime.ToString("hh\:mm\:ss")
        lbTimeStart.Refresh()
    End Sub
    Private Sub EndUpdate(settime As TimeSpan)
        EndTime = settime
        lbTimeEnd.Text = EndTime.ToString("hh\:mm\:ss")
        lbTimeEnd.Refresh()
    End Sub
    Private Sub UseUpdate(settime As TimeSpan)
        UseTime = settime
        lbTimeTotal.Text = UseTime.ToString("hh\:mm\:ss")
        lbTimeTotal.Refresh()
    End Sub
    Private Sub AverageUpdate(settime As TimeSpan)
        AverTime = settime
        lbTimeAver.Text = AverTime.ToString("hh\:mm\:ss")
        lbTimeAver.Refresh()
    End Sub
End Class
