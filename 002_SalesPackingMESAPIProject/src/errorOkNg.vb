''' <summary>
''' Shows a short notice titled with the project name and version, which closes on the second
''' closeTimer tick or when OK is pressed.
''' </summary>
Public Class errorOkNg
    Dim timeCount As Int16 = 2
    Private Sub errorOkNg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = mainForm.projectName & mainForm.projectVer
        timeCount = 2
        closeTimer.Enabled = True
        btnOk.Focus()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        closeTimer.Enabled = False
        Me.Close()
    End Sub

    Private Sub closeTimer_Tick(sender As Object, e As EventArgs) Handles closeTimer.Tick
        ' timeCount is reset to 2 on each load, so the first tick only moves focus back to OK.
        timeCount -= 1
        If timeCount = 0 Then
            closeTimer.Enabled = False
            Me.Close()
        End If
        btnOk.Focus()
    End Sub

End Class
