''' <summary>
''' Collects an invoice number, either typed and confirmed with OK or scanned when
''' mainForm.chbUseBarcode is checked. In barcode mode each change restarts a countdown held in
''' mainForm.InputCnt, and invTimer decrements it. When the countdown reaches zero, invTimer submits
''' through btnInvOK_Click. Validation rejects blank, short, slip-code and serial-number text. On
''' success the number goes to mainForm.invoiceCode and successSwitch is set before the form closes.
''' </summary>
Public Class invForm

    Dim projectForm As String = " -Invoice"
    Dim startBol As Boolean = False
    Public successSwitch As Boolean = False

    ''' <summary>
    ''' Minimum accepted length: "123456" is rejected, while "1234567" passes this check.
    ''' </summary>
    Private Const limitLength As Int16 = 7
    Private Sub invForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = mainForm.projectName & mainForm.projectVer & projectForm
        startBol = False
        successSwitch = False
        formLoad()
    End Sub


    Private Sub formLoad()
        txbInv.BackColor = Color.LemonChiffon
        txbInv.Text = Nothing

        If mainForm.chbUseBarcode.Checked = True Then
            ' Barcode mode uses a shorter window and hides OK, since invTimer submits instead.
            Me.Size = New Size(825, 315)
            btnInvOK.Visible = False
        Else
            Me.Size = New Size(825, 390)
            btnInvOK.Visible = True
        End If
    End Sub

    Private Sub SetInputCnt()
        ' Restarting from InputCntVal makes submission wait until that many ticks pass with no new
        ' characters.
        mainForm.InputCnt = mainForm.InputCntVal
        invTimer.Enabled = True
    End Sub

    Private Sub invTimer_Tick(sender As Object, e As EventArgs) Handles invTimer.Tick

        If mainForm.InputCnt <> 0 Then
            mainForm.InputCnt -= 1
        Else
            invTimer.Enabled = False

            If mainForm.chbUseBarcode.Checked = True Then
                btnInvOK_Click(sender, e)
            Else
                txbInv.Focus()
                txbInv.Refresh()
            End If
        End If
    End Sub

    Private Sub txbInv_TextChanged(sender As Object, e As EventArgs) Handles txbInv.TextChanged
        If startBol Then
            ' A zero countdown means a new scan is starting, so only the newest character is kept;
            ' for example, leftover "INV1234" followed by "7" becomes "7".
            If mainForm.InputCnt = 0 And mainForm.chbUseBarcode.Checked = True Then

                Dim tempStr As String = txbInv.Text
                If Len(tempStr) > 1 Then
                    tempStr = Mid(tempStr, Len(tempStr), 1)

                    txbInv.Clear()
                    txbInv.AppendText(tempStr)
                End If
                SetInputCnt()
            End If
        Else
            ' The first change event after load only arms this handler.
            startBol = True
        End If
    End Sub


    Private Sub btnInvOK_Click(sender As Object, e As EventArgs) Handles btnInvOK.Click
        If txbInv.Text.Replace(" ", "") = "" Then
            mainForm.errorGen("송장 번호를 입력해 주십시오.")
            Exit Sub
        Else
            If txbInv.Text.Length < limitLength Then
                mainForm.errorGen("올바른 송장 번호가 아닙니다. 번호를 확인하여 주십시오.")
                Exit Sub
            Else
                ' Rejects text that contains the current ERP or MES slip code, and the next check
                ' rejects text contained in one.
                If (InStr(txbInv.Text, mainForm.codeState(mainForm.codeStateList.ERP)) > 0) Or InStr(txbInv.Text, mainForm.codeState(mainForm.codeStateList.MES)) Then
                    mainForm.errorGen("전표번호를 입력할 수 없습니다. 번호를 확인하여 주십시오.")

                    Exit Sub
                Else
                    If (InStr(mainForm.codeState(mainForm.codeStateList.ERP), txbInv.Text) > 0) Or InStr(mainForm.codeState(mainForm.codeStateList.MES), txbInv.Text) Then
                        mainForm.errorGen("전표 번호는 입력할 수 없습니다. 번호를 확인하여 주십시오.")
                        Exit Sub
                    Else
                        ' The text is also rejected if any serial number in prodArray contains it.
                        For i As Integer = 0 To mainForm.prodArray.GetLength(1) - 1
                            If (InStr(mainForm.prodArray(mainForm.itemCode.serialNum, i), txbInv.Text) > 0) Then
                                mainForm.errorGen("시리얼 번호는 입력할 수 없습니다. 번호를 확인하여 주십시오.")
                                Exit Sub
                            End If
                        Next

                        txbInv.BackColor = Color.Green

                        weightForm.delay(1000)

                        ' This is reached only after every check passes, and successSwitch records
                        ' that it happened.
                        mainForm.invoiceCode = txbInv.Text

                        successSwitch = True

                        Me.Close()

                    End If
                End If
            End If

        End If
    End Sub

    Private Sub failFunc(txtError As String)
        txbInv.BackColor = Color.Red
        txbInv.Text = txtError
    End Sub

End Class
