<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class loginForm
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents lbUserid As System.Windows.Forms.Label
    Friend WithEvents lbUserpw As System.Windows.Forms.Label
    Friend WithEvents txbUserid As System.Windows.Forms.TextBox
    Friend WithEvents txbUserpw As System.Windows.Forms.TextBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(loginForm))
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.lbUserid = New System.Windows.Forms.Label()
        Me.lbUserpw = New System.Windows.Forms.Label()
        Me.txbUserid = New System.Windows.Forms.TextBox()
        Me.txbUserpw = New System.Windows.Forms.TextBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(165, 193)
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'lbUserid
        '
        Me.lbUserid.Location = New System.Drawing.Point(172, 24)
        Me.lbUserid.Name = "lbUserid"
        Me.lbUserid.Size = New System.Drawing.Size(220, 23)
        Me.lbUserid.TabIndex = 0
        Me.lbUserid.Text = "MES ID :"
        Me.lbUserid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbUserpw
        '
        Me.lbUserpw.Location = New System.Drawing.Point(172, 81)
        Me.lbUserpw.Name = "lbUserpw"
        Me.lbUserpw.Size = New System.Drawing.Size(220, 23)
        Me.lbUserpw.TabIndex = 2
        Me.lbUserpw.Text = "MES Password :"
        Me.lbUserpw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txbUserid
        '
        Me.txbUserid.Location = New System.Drawing.Point(174, 44)
        Me.txbUserid.Name = "txbUserid"
        Me.txbUserid.Size = New System.Drawing.Size(220, 21)
        Me.txbUserid.TabIndex = 1
        '
        'txbUserpw
        '
        Me.txbUserpw.Location = New System.Drawing.Point(174, 101)
        Me.txbUserpw.Name = "txbUserpw"
        Me.txbUserpw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txbUserpw.Size = New System.Drawing.Size(220, 21)
        Me.txbUserpw.TabIndex = 3
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(197, 161)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(94, 23)
        Me.OK.TabIndex = 4
        Me.OK.Text = "확인(&O)"
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(300, 161)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(94, 23)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "취소(&C)"
        '
        'loginForm
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(401, 192)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.txbUserpw)
        Me.Controls.Add(Me.txbUserid)
        Me.Controls.Add(Me.lbUserpw)
        Me.Controls.Add(Me.lbUserid)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "loginForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "mainLogin"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
