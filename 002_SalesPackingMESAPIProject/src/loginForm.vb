''' <summary>
''' Collects an ID and password and checks them in one of two ways, chosen by loginMode. In MES mode
''' the credentials are posted as compact JSON to the token endpoint. On a SUCCESS code the access
''' token is stored in userAccess and mainForm's controls switch to the logged-in state. In manager
''' mode the credentials are compared with the ManagerId and ManagerPassword app settings, and
''' runSwitch is set. Either success closes the dialog with DialogResult.OK.
''' </summary>
Public Class loginForm
    Private projectForm As String = " - Login"


    ''MES URL
    Private apiLoginURL As String = "auths/token"
    Private idAPI As String = "userid"
    Private pwAPI As String = "password"

    '관리자 (App.config)
    Private managerID As String = System.Configuration.ConfigurationManager.AppSettings("ManagerId")
    ''' <summary>
    ''' Both settings are read when the form instance is created, so a change to App.config affects
    ''' only forms created after it.
    ''' </summary>
    Private managerPW As String = System.Configuration.ConfigurationManager.AppSettings("ManagerPassword")

    ''' <summary>
    ''' Must be set before the form loads, because Load uses it to pick the labels and OK_Click uses
    ''' it to pick the check.
    ''' </summary>
    Public loginMode As Boolean

    ''' <summary>
    ''' Load resets this to False, and only a successful manager login sets it to True, so the
    ''' caller reads it after the dialog closes.
    ''' </summary>
    Public runSwitch As Boolean
    ''' <summary>
    ''' Becomes True only after a successful MES login and is never reset here.
    ''' </summary>
    Public loginUse As Boolean = False

    Private Sub loginForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = mainForm.projectName + mainForm.projectVer + projectForm

        If loginMode = True Then
            mesLoginForm()
        Else
            adminLoginForm()
        End If
        runSwitch = False

        txbUserid.Focus()
    End Sub
    Private Sub mesLoginForm()
        lbUserid.Text = "MES ID :"
        lbUserpw.Text = "MES PW :"

    End Sub

    Private Sub adminLoginForm()
        lbUserid.Text = "Manager ID :"
        lbUserpw.Text = "Manager PW :"
    End Sub


    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Dim loginResponse As String

        ' Spaces are removed only for this test, so an ID made only of spaces counts as empty,
        ' while the ID that is stored keeps any spaces.
        If txbUserid.Text.Replace(" ", "") = "" Then
            MsgBox("아이디를 입력하여 주십시오.", MsgBoxStyle.Exclamation)
            txbUserid.Focus()
            Exit Sub

        ElseIf txbUserpw.Text.Replace(" ", "") = "" Then
            MsgBox("비밀번호를 입력하여 주십시오.", MsgBoxStyle.Exclamation)
            txbUserpw.Focus()
            Exit Sub
        Else
            useUserID = txbUserid.Text
            Dim uPW As String = txbUserpw.Text

            If loginMode = True Then
                ' Builds, for example, {"userid":"abc","password":"xyz"} with no whitespace.
                Dim jsonData As String = New Newtonsoft.Json.Linq.JObject(New Newtonsoft.Json.Linq.JProperty(idAPI, useUserID), New Newtonsoft.Json.Linq.JProperty(pwAPI, uPW)).ToString(Newtonsoft.Json.Formatting.None)
                loginResponse = apiRequest_Post(jsonData, apiLoginURL)
                ' A reply of "-1" is treated as wrong credentials without being parsed.
                If loginResponse = "-1" Then
                    MsgBox("아이디 혹은 비밀번호를 잘못 입력하였습니다.", MsgBoxStyle.Exclamation)
                    txbUserid.Focus()
                    Exit Sub
                Else
                    Dim myJObject As Newtonsoft.Json.Linq.JObject
                    myJObject = Newtonsoft.Json.Linq.JObject.Parse(loginResponse)
                    ' The reply must contain a code field, and on SUCCESS its data field is parsed
                    ' again as an object that holds accessToken.
                    If myJObject.SelectToken("code").ToString = "SUCCESS" Then
                        loginResponse = myJObject.SelectToken("data").ToString
                        myJObject = Newtonsoft.Json.Linq.JObject.Parse(loginResponse)
                        userAccess = myJObject.SelectToken("accessToken").ToString
                        mainForm.ckbAPIuse.Checked = True
                        mainForm.lbMESid.Text = useUserID
                        mainForm.btnLoginTest.Text = "로그아웃"
                        loginUse = True
                        Me.DialogResult = DialogResult.OK
                        Me.Close()
                    Else
                        MsgBox("로그인에 실패하였습니다. 입력된 정보를 확인하여 주십시오.", MsgBoxStyle.Critical)
                        txbUserid.Focus()
                        Exit Sub
                    End If
                End If
            Else
                ' Exact, case-sensitive string comparison, and this mode sends no request.
                If useUserID = managerID And uPW = managerPW Then
                    runSwitch = True
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                Else
                    MsgBox("아이디 혹은 비밀번호를 잘못 입력하였습니다.", MsgBoxStyle.Exclamation)
                    txbUserid.Focus()
                    Exit Sub
                End If
            End If

        End If

    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both text boxes share this handler, so Enter in either one runs the same checks as the OK
    ''' button.
    ''' </summary>
    Private Sub txbUserid_KeyDown(sender As Object, e As KeyEventArgs) Handles txbUserpw.KeyDown, txbUserid.KeyDown
        If e.KeyCode = Keys.Enter Then
            OK_Click(sender, New System.EventArgs)
        End If
    End Sub
End Class
