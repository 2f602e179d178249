Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient

' Drives the packing program as its user does: writes its settings files, starts the main window the
' way My.MyApplication does, scans codes, presses buttons and answers the dialogs the program opens.
Public Module Station
    ''' <summary>Texts of the error dialogs (errorOkNg) and message boxes shown, in order.</summary>
    Public ReadOnly Shown As New List(Of String)
    ''' <summary>The answer given to the next message box; OK after that.</summary>
    Public MsgBoxAnswer As DialogResult = DialogResult.OK
    Private ReadOnly answers As New Dictionary(Of Type, Queue(Of Action(Of Form)))
    Private lastAnswer As Date
    Private watcher As Timer
    Private answering As Boolean

    Public ReadOnly BaseDir As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly Today As String = Format(Now, "yyyy-MM-dd")

    Public ReadOnly Property MainWindow As mainForm
        Get
            Return SalesPacking_MES_API_Project.My.MyProject.Forms.mainForm
        End Get
    End Property

    ''' <summary>Empties the packing database and the files the program writes, and sets the default settings.</summary>
    Public Sub Fresh()
        For Each table In {"telranorOrderDB.telranorOrderTbl", "telranorTesterDB.telranorSalesPackingTbl", "telranorTesterDB.telranorPackingCount",
                           "telranorTesterDB.telranorCartridgeTbl", "telranorTesterDB.telranorProductTbl", "telranorTesterDB.telranorDeviceTbl",
                           "telranorTesterDB.telranorProdList", "telranorTesterDB.telranorComponentTbl", "telranorTesterDB.telranorPackEvent",
                           "telranorTesterDB.telranorPKCodeTbl", "telranorTesterDB.telranorNonTDTbl",
                           "telranorTesterServerDB.telranorSalesPackingTbl_New", "telranorTesterServerDB.telranorPackHistoryTbl"}
            Db.Exec("DELETE FROM " & table)
        Next
        For Each folder In {"Config", "PackingCount", "LogDataOrder", "LogDataPack"}
            If Directory.Exists(Path.Combine(BaseDir, folder)) Then Directory.Delete(Path.Combine(BaseDir, folder), True)
        Next
        Configure()
        Shown.Clear()
        answers.Clear()
    End Sub

    ''' <summary>Writes Config/*.ini as the options page saves them.</summary>
    Public Sub Configure(Optional check As String = "False^True^False^False", Optional comport As String = "^0^0^3^0^1",
                         Optional divide As String = "1^E040221^ORD^50^50^500", Optional print As String = "^^^^brother^zdesigner^0",
                         Optional countBackUp As String = Nothing)
        Dim folder As String = Path.Combine(BaseDir, "Config")
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "CheckConfig.ini"), check, Text.Encoding.UTF8)
        File.WriteAllText(Path.Combine(folder, "ComportConfig.ini"), comport, Text.Encoding.UTF8)
        File.WriteAllText(Path.Combine(folder, "DivideConfig.ini"), divide, Text.Encoding.UTF8)
        File.WriteAllText(Path.Combine(folder, "PrintConfig.ini"), print, Text.Encoding.UTF8)
        If countBackUp IsNot Nothing Then File.WriteAllText(Path.Combine(folder, "CountBackUp.ini"), countBackUp, Text.Encoding.UTF8)
    End Sub

    ''' <summary>Starts the program afresh: the main window My.MyApplication creates, shown.</summary>
    Public Function Start() As mainForm
        StopProgram()
        If watcher Is Nothing Then
            watcher = New Timer With {.Interval = 30}
            AddHandler watcher.Tick, AddressOf AnswerDialogs
            watcher.Start()
        End If
        Dim app As New SalesPacking_MES_API_Project.My.MyApplication()
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Dim form As Form = app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
        form.Show()
        Pump(300)
        Return DirectCast(form, mainForm)
    End Function

    ''' <summary>Closes every window and clears what a new program start would not have.</summary>
    Public Sub StopProgram()
        With SalesPacking_MES_API_Project.My.MyProject.Forms
            .mainForm = Nothing : .loginForm = Nothing : .invForm = Nothing : .weightForm = Nothing
            .weightSettingForm = Nothing : .countForm = Nothing : .errorOkNg = Nothing
        End With
        For Each counts As Array In {prodDBCount, prodInCount, prodComCount, prodInSerial, comDBCount, comInCount, comComCount}
            Array.Clear(counts, 0, counts.Length)
        Next
        userAccess = Nothing
        useUserID = Nothing
    End Sub

    ''' <summary>Lets the program run for a while: timers tick and dialogs are answered.</summary>
    Public Sub Pump(milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Now < until
    End Sub

    Public Sub WaitUntil(condition As Func(Of Boolean), Optional seconds As Integer = 15)
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > until Then Assert.Fail("timed out waiting")
            Pump(20)
        Loop
    End Sub

    ''' <summary>A barcode scan: the characters arrive in a burst and the input timer submits them (바코드사용 on).</summary>
    Public Sub Scan(code As String)
        For Each c As Char In code
            MainWindow.txbProdSN.AppendText(c)
        Next
        WaitUntil(Function() Not MainWindow.barTimer.Enabled)
        Pump(50)
    End Sub

    ''' <summary>Typing a code and pressing 입력.</summary>
    Public Sub Enter(code As String)
        MainWindow.txbProdSN.Text = code
        Click(MainWindow.btnOK)
    End Sub

    Public Sub Click(control As Control)
        If TypeOf control Is Button Then
            DirectCast(control, Button).PerformClick()
        Else
            control.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
        End If
        Pump(50)
    End Sub

    ''' <summary>What is done to a dialog of type T when it shows, one answer a turn (a refused entry leaves it open for the next).</summary>
    Public Sub WhenShown(Of T As Form)(answer As Action(Of T))
        If Not answers.ContainsKey(GetType(T)) Then answers(GetType(T)) = New Queue(Of Action(Of Form))
        answers(GetType(T)).Enqueue(Sub(form) answer(DirectCast(form, T)))
    End Sub

    Public ReadOnly Property LastShown As String
        Get
            Return If(Shown.Count = 0, Nothing, Shown(Shown.Count - 1))
        End Get
    End Property

    ''' <summary>The packing rows on the main window: name, quantity and count of each.</summary>
    Public Function Rows() As List(Of String())
        Dim list As New List(Of String())
        Dim i As Integer = 0
        Do While MainWindow.pnProdList.Controls.ContainsKey("txbProdName" & i)
            list.Add({MainWindow.pnProdList.Controls("txbProdName" & i).Text, MainWindow.pnProdList.Controls("txbProdCountB" & i).Text,
                      MainWindow.pnProdList.Controls("txbProdCountC" & i).Text})
            i += 1
        Loop
        Return list
    End Function

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not form.Visible Then Continue For
            If TypeOf form Is errorOkNg Then
                Shown.Add(DirectCast(form, errorOkNg).txbOkNg.Text)
                form.Close()
            ElseIf form.GetType().Name = "MessageBoxForm" Then
                Shown.Add(CStr(form.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)))
                form.DialogResult = MsgBoxAnswer
                MsgBoxAnswer = DialogResult.OK
            ElseIf Not answering AndAlso Now > lastAnswer.AddMilliseconds(1500) AndAlso answers.ContainsKey(form.GetType()) AndAlso answers(form.GetType()).Count > 0 Then
                ' Answered from the message queue, not inside this tick, so that a dialog the answer
                ' opens in turn is answered too.
                Dim answer As Action(Of Form) = answers(form.GetType()).Dequeue()
                answering = True
                form.BeginInvoke(Sub()
                                     Try
                                         answer(form)
                                     Finally
                                         answering = False
                                         lastAnswer = Now
                                     End Try
                                 End Sub)
            End If
        Next
    End Sub
End Module

' The packing database, reached directly to set up a test's data and read what the program stored.
Public Module Db
    Private ReadOnly connection As String = "Server=127.0.0.1;user=root;password=YOUR_PASSWORD;CharSet=utf8mb4;"

    Public Sub Exec(sql As String, ParamArray values() As Object)
        Run(New MySqlConnection(connection), sql, values)
    End Sub

    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Return Run(New MySqlConnection(connection), sql, values)
    End Function

    ''' <summary>Runs sql on a new connection with values as @p0, @p1, ... and returns its first value.</summary>
    Friend Function Run(con As Data.Common.DbConnection, sql As String, values() As Object) As Object
        Using connectionUsed As Data.Common.DbConnection = con, cmd As Data.Common.DbCommand = con.CreateCommand()
            cmd.CommandText = sql
            For i As Integer = 0 To values.Length - 1
                Dim parameter As Data.Common.DbParameter = cmd.CreateParameter()
                parameter.ParameterName = "@p" & i
                parameter.Value = values(i)
                cmd.Parameters.Add(parameter)
            Next
            con.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Module

' Every test starts from an empty database, default settings and no program running.
Public MustInherit Class StationTest
    <SetUp>
    Public Sub StartFresh()
        Fresh()
    End Sub

    <TearDown>
    Public Sub StopAfter()
        StopProgram()
    End Sub
End Class
