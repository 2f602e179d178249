''' <summary>
''' Shows the high and low weight limits computed from mainForm's weight sum and its plus and minus
''' margins, closing with OK, or with No when there is no weight to measure.
''' </summary>
Public Class weightSettingForm
    Private Sub weightSettingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If mainForm.weightSum = 0 Then
            MsgBox("측정할 무게가 존재하지 않습니다.", vbCritical)
            Me.DialogResult = Windows.Forms.DialogResult.No
        Else
            ' Val reads non-numeric margin text as 0, so a sum of 10 with a margin of 0.5 gives
            ' 10.5, and an empty margin gives 10.
            txbHighValue.Text = mainForm.weightSum + Val(mainForm.txbWeightPlus.Text)
            txbLowValue.Text = mainForm.weightSum - Val(mainForm.txbWeightMinus.Text)
        End If
        btnOK.Focus()
    End Sub

    ''' <summary>
    ''' Both limit boxes send focus on to OK, so the user cannot edit them.
    ''' </summary>
    Private Sub txbHighValue_GotFocus(sender As Object, e As EventArgs) Handles txbHighValue.GotFocus, txbLowValue.GotFocus
        btnOK.Focus()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub


End Class
