' Keeps the request, work and leftover counters shown on screen, handles entry of the packing
' count, lets the operator pick and save a label printer and label file, and prints a label for
' each serial. printPlay is the entry point for printing: it skips printing in some modes, checks
' the keyword boxes, asks WMI whether the printer is online, then routes by printer-name keyword
' to brotherPrintPlay (bpac template) or zebraPrintPlay (raw ZPL from zebraPrintCode). Both print
' paths walk the shared printSerial array. Edits to print settings set printChange, which
' btnPrintSave_Click clears after saving. autoCount and autoCountReady are shared by the
' packing-count double-click, Enter and focus handlers.
Imports System.Windows
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Management

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    '****************************************
    '변수선언//////////////////////////////////

    'Windows Form 디자이너에 필요합니다.

    '인쇄바코드 코드 추가
    Private Sub RequestUpdate(value As Integer)
        ' Control.Refresh repaints the box at once, so the new count shows even while a long
        ' handler is still running on the UI thread.
        RequestCount = value
        txbRequest.Text = RequestCount
        txbRequest.Refresh()
    End Sub

    ''' <summary>
    ''' Same store-and-repaint pattern as RequestUpdate, for the work counter.
    ''' </summary>
    Private Sub WorkUpdate(value As Integer)
        WorkCount = value
        txbWork.Text = WorkCount
        txbWork.Refresh()
    End Sub

    ''' <summary>
    ''' Same store-and-repaint pattern, for the leftover counter.
    ''' </summary>
    Private Sub LeftOverUpdate(value As Integer)
        LeftOverCount = value
        txbLeftOver.Text = LeftOverCount
        txbLeftOver.Refresh()
    End Sub
    '//////////////////////////////////////////
#Region "포장 반복 입력 관리"
    '포장입력,자동운동 UI///////////////////////
    Private Sub lbPacking_DoubleClick(sender As Object, e As EventArgs) Handles lbPacking.DoubleClick
        ' The toggle works only in mode 2. Unlocking the box clears autoCountReady, and locking it
        ' takes Val of the text as autoCount. Val stops at the first non-digit, so "12a" gives 12
        ' and an empty box gives 0.
        If rdbMode2.Checked = True Then
            If txbPacking.Enabled = False Then
                txbPacking.Enabled = True
                autoCountReady = False
            Else
                txbPacking.Enabled = False
                autoCount = Val(txbPacking.Text)
                autoCountReady = True
            End If
        End If
        ' Focus goes back to the serial box in every case, so scanning can continue.
        txbProdSN.Focus()
    End Sub
#End Region

#Region "프린터 설정"
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Row buffer with two cells: a 1-based index, which becomes the text "1", "2", …, and the
        ' printer name.
        Dim strPrintName(1) As String
        Dim al As ArrayList = New ArrayList(PrinterSettings.InstalledPrinters)

        ' Sorting the names with the default comparer numbers the rows alphabetically rather than
        ' in installation order.
        al.Sort()
        ' Clearing first makes repeated clicks replace the list instead of appending to it.
        dgvPrint.Rows.Clear()
        For i As Integer = 0 To al.Count - 1
            strPrintName(0) = i + 1
            strPrintName(1) = al(i).ToString
            dgvPrint.Rows.Add(strPrintName)
        Next
    End Sub

    Private Sub btnLabelChange_Click(sender As Object, e As EventArgs) Handles btnLabelChange.Click
        Dim readRoute As String = openFile()
        ' openFile returns the literal "FAIL" on cancel. Any other result is taken as the chosen
        ' path and marks print settings as changed.
        If readRoute <> "FAIL" Then
            txblabelAd.Text = readRoute
            printChange = True
        Else
            Return
        End If
    End Sub

    Private Function openFile() As String
        Dim ofd As New OpenFileDialog()

        ofd.Title = "WELNODEX Sales Packing Print Option 라벨 파일 불러오기"
        ofd.FileName = ""
        ofd.Filter = "라벨 파일(*.lbx)|*.lbx"

        ' Only OK returns the path; Cancel or closing the dialog gives the "FAIL" sentinel.
        Dim btnReturn As DialogResult = ofd.ShowDialog
        If btnReturn = Windows.Forms.DialogResult.OK Then
            Return ofd.FileName
        Else
            Return "FAIL"
        End If
    End Function
    Private Sub dgvPrint_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvPrint.CellDoubleClick
        Dim row As Integer = dgvPrint.SelectedRows.Item(0).Index
        ' Both keywords are fixed here and the name is lowercased, so a name such as "ZDesigner
        ' Label" passes. This test is separate from the editable keywords that printPlay uses for
        ' routing.
        If InStr(dgvPrint.Rows(row).Cells(1).Value.ToString.ToLower, "zdesigner") > 0 Or InStr(dgvPrint.Rows(row).Cells(1).Value.ToString.ToLower, "brother") > 0 Then
            txbPrintName.Text = dgvPrint.Rows(row).Cells(1).Value()
            printChange = True
        Else
            MsgBox("라벨 프린터가 아닙니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    '프린터 설정 변화 이벤트
    Private Sub btnPrintSave_Click(sender As Object, e As EventArgs) Handles btnPrintSave.Click
        ' printChange is cleared only after saveConfig returns, so the pending-change flag matches
        ' what was saved.
        saveConfig(saveList.print)
        MsgBox("저장을 완료하였습니다.", MsgBoxStyle.Information)
        printChange = False
    End Sub

    Private Sub txbBarValue_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txbBarValue.KeyPress, txbtxtValue.KeyPress
        ' Any character key in the barcode or text object-name boxes marks print settings as
        ' changed.
        printChange = True
    End Sub

    'PrintPlay는 인쇄 기계를 관리하는 함수이다.
    Private Function printPlay(packingcode As String) As Boolean
        Try
            ' When mode 2 and rdbAuto2 (the weight step in autotitleUpdate) are both on, this
            ' returns success without printing. It runs before the printer checkbox test, so it
            ' applies even with printing enabled.
            If rdbMode2.Checked = True And rdbAuto2.Checked = True Then
                Return True
            End If
            ' A packing code equal to orderCode also counts as success without printing.
            If packingcode = orderCode Then
                Return True
            End If

            ' With the printer checkbox off, the final Else returns True, so callers treat
            ' disabled printing as success.
            If ckbPrinter.Checked = True Then
                ' Removing spaces makes a box that holds only spaces count as empty.
                If txblaBro.Text.Replace(" ", "") <> "" Then
                    If txblaZeb.Text.Replace(" ", "") <> "" Then
                        ' printerState returns False both for a missing printer and for an offline
                        ' one, so both give the same message.
                        If printerState() = True Then
                            ' The printer name and the keyword are both lowercased, so the keyword
                            ' matches in any case. Brother is tested first, so a name containing
                            ' both keywords prints as Brother.
                            If InStr(txbPrintName.Text.ToLower, txblaBro.Text.ToLower) > 0 Then 'brother 프린터 사용 명령어
                                If brotherPrintPlay() = True Then
                                    Return True
                                Else
                                    Return False
                                End If
                            ElseIf InStr(txbPrintName.Text.ToLower, txblaZeb.Text.ToLower) > 0 Then ' zebra 프린터 사용 명령어
                                If zebraPrintPlay() = True Then
                                    Return True
                                Else
                                    Return False
                                End If
                            Else
                                errorOut("인쇄오류")
                                errorGen("잘못된 프린터가 설정되어 있습니다. 라벨 프린터로 설정하여 주십시오.")
                                Return False
                            End If
                        Else
                            errorOut("인쇄오류")
                            errorGen("프린터가 존재하지 않습니다. 프린터 연결을 확인하여 주십시오.")
                            Return False
                        End If
                    Else
                        errorOut("인쇄오류")
                        errorGen("Zebra 사 프린터의 구분 기준을 알 수 없습니다.")
                        Return False
                    End If
                Else
                    errorOut("인쇄오류")
                    errorGen("Brother 사 프린터의 구분 기준을 알 수 없습니다.")
                    Return False
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            ' Any exception thrown by the checks, WMI or either print path ends up here and
            ' becomes False.
            errorOut("인쇄오류")
            errorGen("바코드 인쇄 오류 :: " + ex.Message)
            Return False
        End Try
    End Function

    'brother 출력기 사용 함수
    Private Function brotherPrintPlay() As Boolean
        ' Three guards in turn: label file path, barcode object name, text object name. Each must
        ' be non-blank.
        If txblabelAd.Text.Replace(" ", "") <> "" Then
            If txbBarValue.Text.Replace(" ", "") <> "" Then
                If txbtxtValue.Text.Replace(" ", "") <> "" Then
                    Dim m_document As New bpac.Document
                    m_document.Open(txblabelAd.Text)
                    ' On failure the opened template is closed before returning.
                    If m_document.SetPrinter(txbPrintName.Text, True) = False Then
                        m_document.Close()
                        errorOut("인쇄오류")
                        errorGen("프린터가 인쇄할 준비를 하지 못했습니다.")
                        Return False
                    End If

                    ' One print job per serial: both named template objects get the same serial,
                    ' then one copy is printed. Three serials give three separate jobs. An empty
                    ' printSerial prints nothing and still returns True.
                    For i As Integer = 0 To printSerial.Length - 1
                        m_document.GetObject(txbBarValue.Text).Text = printSerial(i)
                        m_document.GetObject(txbtxtValue.Text).Text = printSerial(i)

                        m_document.StartPrint("", bpac.PrintOptionConstants.bpoDefault)
                        m_document.PrintOut(1, bpac.PrintOptionConstants.bpoDefault)
                        m_document.EndPrint()
                    Next i

                    ' Close runs only on the normal path; exceptions from bpac propagate to
                    ' printPlay's Catch.
                    m_document.Close()
                    Return True
                Else
                    errorOut("인쇄오류")
                    errorGen("라벨 텍스트를 담당하는 변수를 알 수 없습니다.")
                    Return False
                End If
            Else
                errorOut("인쇄오류")
                errorGen("라벨 바코드를 담당하는 변수를 알 수 없습니다.")
                Return False
            End If
        Else
            errorOut("인쇄오류")
            errorGen("인쇄할 라벨 파일을 알 수 없습니다. 라벨 파일을 확인하여 주십시오.")
            Return False
        End If
    End Function

    'zebra 출력기 사용 함수
    Private Function zebraPrintCode(serialCode As String) As String
        ' Builds ZPL: ^XA and ^XZ bound the label, ^FO sets the field origin in dots, ^BY2 sets
        ' the bar module width, ^BC is Code 128 with the given height and Y for the text line, and
        ' ^FD/^FS hold the data.
        Dim printCode As String = String.Empty
        ' rdbPaper30 gets a rotated (R) barcode 120 dots high. Anything else gets label home
        ' ^LH70,30, normal orientation, height 90 and a ^PRC print rate.
        If rdbPaper30.Checked = True Then
            printCode = "^XA" + vbNewLine +
            "^FO100,70^BY2" + vbNewLine +
            "^BCR,120,Y,N,N,A" + vbNewLine +
            "^FD" + serialCode + "^FS" + vbNewLine +
            "^XZ"
        Else
            printCode = "^XA" + vbNewLine +
            "^LH70,30" + vbNewLine +
            "^FO0,5^BY2" + vbNewLine +
            "^PRC" + vbNewLine +
            "^BCN,90,Y,N,N,A" + vbNewLine +
            "^FD" + serialCode + vbNewLine +
            "^FS" + vbNewLine +
           "^XZ"
        End If
        Return printCode
    End Function

    Private Function zebraPrintPlay() As Boolean
        Dim pd As New System.Windows.Forms.PrintDialog()
        pd.PrinterSettings = New System.Drawing.Printing.PrinterSettings()
        ' Each serial is sent as its own raw string to the named printer. The first failure stops
        ' the loop with False, and labels already sent are not recalled.
        For i As Integer = 0 To printSerial.Length - 1
            Dim printCode As String = zebraPrintCode(printSerial(i))
            If zebraPrinterClass.SendStringToPrinter(txbPrintName.Text, printCode) = False Then
                errorOut("인쇄오류")
                errorGen("제브라 프린터 사용중 오류가 발생하였습니다.")
                Return False
            End If
        Next i
        Return True
    End Function


    '프린터 상태 확인
    Private Function printerState() As Boolean
        ' Connects to the local root\cimv2 namespace; Win32_Printer lists the installed printers.
        Dim ms As New ManagementScope("\root\cimv2")
        ms.Connect()
        Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_Printer")

        Dim temp As String = ""
        For Each pt As ManagementObject In searcher.Get()
            temp = pt("Name").ToString

            ' Exact, case-sensitive name match, unlike printPlay's lowercase keyword test; the
            ' first match decides.
            If temp.Equals(txbPrintName.Text) Then
                ' The WorkOffline boolean becomes "True" or "False", and lowercasing makes the
                ' comparison fixed.
                If pt("WorkOffline").ToString.ToLower.Equals("true") Then
                    Return False
                Else
                    Return True
                End If
            End If
        Next pt
        ' No printer with that name gives False, the same result as offline.
        Return False
    End Function
#End Region

#Region "전체 화면 관리"

    Private Sub autotitleUpdate()
        ' rdbAuto1 shows the product-registration step with its button panel and hides the weight
        ' panel. Otherwise the weight-measurement step shows the weight panel instead.
        If rdbAuto1.Checked = True Then
            lbAutoMode.Text = "제품 등록 공정"
            pnbotWeight.Visible = False
            pnbotWeight.Enabled = False
            pnBtn.Visible = True
            pnBtn.Enabled = True
        Else
            lbAutoMode.Text = "무게 측정 공정"
            pnbotWeight.Visible = True
            pnbotWeight.Enabled = True
            pnBtn.Visible = False
            pnBtn.Enabled = False
        End If
    End Sub
    Private Sub txbProdSN_focus(sender As Object, e As EventArgs) Handles txbProdSN.GotFocus
        ' Puts the caret at the end with nothing selected, so scanned text appends rather than
        ' replacing a selection.
        txbProdSN.Select(txbProdSN.Text.Length, 0)
    End Sub

    Private Sub txbPacking_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txbPacking.KeyPress, txbEvCount.KeyPress, txbAutoCount.KeyPress
        ' Only digits and control characters such as Backspace and Enter pass; setting Handled
        ' drops every other key.
        If Char.IsDigit(e.KeyChar) = True Or Char.IsControl(e.KeyChar) = True Then
            'Do nothing
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txbPacking_KeyDown(sender As Object, e As KeyEventArgs) Handles txbPacking.KeyDown
        ' Enter locks the count the same way as the double-click, but without checking rdbMode2.
        If e.KeyCode = Keys.Enter Then
            txbPacking.Enabled = False
            autoCount = Val(txbPacking.Text)
            autoCountReady = True
            txbProdSN.Focus()
        End If
    End Sub

    '타이머 성공 및 실패
    Private Sub successTimer_Tick(sender As Object, e As EventArgs) Handles successTimer.Tick
        ' Two-tick reset. If autoSuccess is False when the timer starts, the first tick only sets
        ' it, so the result stays visible for at least one full interval. The next tick shows the
        ' waiting state and stops the timer.
        If Not autoSuccess Then
            autoSuccess = True
        Else
            txbResult.Text = "대기중"
            txbResult.BackColor = Color.LemonChiffon
            successTimer.Enabled = False
        End If
    End Sub

    Private Sub txbResult_gotFocus(sender As Object, e As EventArgs) Handles txbResult.GotFocus, txbCagent.GotFocus, txbCmodel.GotFocus, txbCbodySN.GotFocus, txbCeyeSN.GotFocus, txbCfaceSN.GotFocus, txbCeyeShot.GotFocus, txbCfaceShot.GotFocus, txbCbodyShot.GotFocus, txbCnt.GotFocus, txbMmodel.GotFocus, txbMeyeSN.GotFocus, txbMfaceSN.GotFocus, txbMdevSN.GotFocus, txbMfaceShot.GotFocus, txbMdevShot.GotFocus, txbMeyeShot.GotFocus, txbMagent.GotFocus, txbCount.GotFocus,
        txbLuxSet.GotFocus, txbLuxFace.GotFocus, txbLuxEye.GotFocus, txbProSet.GotFocus, txbProFace.GotFocus, txbProEye.GotFocus, txbLuxBody.GotFocus, txbProBody.GotFocus, txbMAX.GotFocus, txbGel.GotFocus, txbAmp.GotFocus
        ' Display boxes send focus back to txbProdSN, so scanner input always lands in the serial
        ' box.
        txbProdSN.Focus()
    End Sub

    Private Sub ckbInv_CheckedChanged(sender As Object, e As EventArgs) Handles ckbInv.CheckedChanged
        txbProdSN.Focus()
    End Sub

    Private Sub txbPacking_gotFocus(sender As Object, e As EventArgs) Handles txbPacking.GotFocus
        ' Once a count is locked in, the packing box gives focus straight back to the serial box.
        If autoCountReady = True Then
            txbProdSN.Focus()
        End If
    End Sub

    Private Sub btndgvReset_Click(sender As Object, e As EventArgs) Handles btndgvReset.Click
        ' dgvRefresh returns False only when the returned value count is not a multiple of ten.
        If dgvRefresh() = True Then
            dgvEvent.Refresh()
        Else
            MsgBox("불러오는 데이터의 규격이 맞지 않습니다", MsgBoxStyle.Critical)
        End If
    End Sub

    ''' <summary>
    ''' Reads sqlDataQuery as a flat array with ten values per row, using qv as the running index.
    ''' For example, 30 values give 3 rows, while 25 give False with the grid already cleared. A
    ''' zero result from DBQueryReader leaves the grid empty and returns True.
    ''' </summary>
    Private Function dgvRefresh() As Boolean
        Dim qv As Integer = 0
        dgvEvent.Rows.Clear()
        ' The UNION merges item lists from two tables, and the LEFT JOIN brings in FaceShot and
        ' EyeShot. The ninth column is '1' when FaceShot is NULL, else '0', and the tenth is
        ' LimitCount.
        DBCmd = "SELECT a.Number, a.EventName,a.ItemCode,b.ItemName,a.ItemCount,b.FaceShot,b.EyeShot,b.ProdCode,if(b.FaceShot is NULL,'1','0'),a.LimitCount FROM " + mySQLAddress.applyPackEvent + " AS a INNER JOIN (SELECT un.ItemCode, un.ProdCode, un.ItemName,pd.FaceShot,pd.EyeShot,if(pd.FaceShot is NULL,'1','0') FROM (SELECT ItemCode,ProdCode,ItemName FROM " + mySQLAddress.applyPlistDB +
            " UNION SELECT ItemCode,ProdCode,ItemName FROM " + mySQLAddress.applyClistDB + ") AS un LEFT join " + mySQLAddress.applyPlistDB + " AS pd ON pd.ItemCode = un.ItemCode) AS b ON a.ItemCode = b.ItemCode"
        If DBQueryReader(DBCmd) <> 0 Then
            If sqlDataQuery.Length Mod 10 = 0 Then
                ' The counter is Double because Length / 10 is floating division; the earlier Mod
                ' check makes it a whole number.
                For i As Double = 0 To sqlDataQuery.Length / 10 - 1
                    Dim dgvData(9) As String
                    For j As Integer = 0 To 9
                        dgvData(j) = sqlDataQuery(qv)
                        qv += 1
                    Next j
                    dgvEvent.Rows.Add(dgvData)
                Next i
            Else
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub txbWeightRg_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txbIdenMES.KeyPress, txbIdenERP.KeyPress, txblaBro.KeyPress, txblaZeb.KeyPress, txbWeightMinus.KeyPress, txbWeightPlus.KeyPress, txbAutoCount.KeyPress, txbPCNum.KeyPress
        ' Marks general settings as changed. txbAutoCount has both this handler and the digit
        ' filter.
        textChange = True
    End Sub

    Private Sub rdbPaper30_CheckedChanged(sender As Object, e As EventArgs) Handles rdbPaper30.CheckedChanged, rdbPaper20.CheckedChanged
        printChange = True
    End Sub

    Private Sub ckbWeight_CheckedChanged(sender As Object, e As EventArgs) Handles ckbWeight.CheckedChanged
        ' Turning weighing on enables the three source options and defaults to rdbWeightAuto.
        ' Turning it off disables and unchecks all three.
        If ckbWeight.Checked = True Then
            rdbWeightAuto.Enabled = True
            rdbWeightCAS.Enabled = True
            rdbWeightQW.Enabled = True
            rdbWeightAuto.Checked = True
            rdbWeightCAS.Checked = False
            rdbWeightQW.Checked = False
        Else
            rdbWeightAuto.Enabled = False
            rdbWeightCAS.Enabled = False
            rdbWeightQW.Enabled = False
            rdbWeightAuto.Checked = False
            rdbWeightCAS.Checked = False
            rdbWeightQW.Checked = False
        End If
    End Sub

    Private Sub ckbAPIuse_CheckedChanged(sender As Object, e As EventArgs) Handles ckbAPIuse.CheckedChanged
        ' The MES DB group is enabled exactly when the checkbox is checked.
        If ckbAPIuse.Checked = True Then
            gbMesDb.Enabled = True
        Else
            gbMesDb.Enabled = False
        End If
    End Sub

    Private Sub txbProdSN_KeyDown(sender As Object, e As KeyEventArgs) Handles txbProdSN.KeyDown
        ' With chbUseBarcode unchecked, Enter in the serial box calls btnOK_Click directly. When
        ' it is checked, Enter does nothing here.
        If chbUseBarcode.Checked = False Then

            If e.KeyCode = Keys.Enter Then
                btnOK_Click(sender, New EventArgs)
            End If
        Else 'Do nothing
        End If
    End Sub

#End Region

    Private Sub mainSetting()
        pnOption.Visible = False
        ' Hides the options panel and fills a 1920x1040 area from the origin with the main panel.
        pnMain.Location = New Point(0, 0)
        pnMain.Size = New Size(1920, 1040)
        pnMain.Visible = True
    End Sub

    Private Sub invEnable()
        ' modeSwitch False enables the inventory group and checks ckbInv; True disables the group
        ' and unchecks it.
        If modeSwitch = False Then
            gbInv.Enabled = True
            ckbInv.Checked = True
        Else
            gbInv.Enabled = False
            ckbInv.Checked = False
        End If
    End Sub

    'Form에서 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Base Dispose sits in Finally, so it runs even if disposing components throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
