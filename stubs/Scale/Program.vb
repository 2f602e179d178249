' Stand-in for the packing station's scale (a device, not to be had here). It sits on one end of a
' virtual serial cable (a socat pty pair; the program opens the other end) and speaks the three ways the
' program reads a scale. What lies on the scale and which scale it is are set while it runs, in files of
' its control folder: "weight" (grams; 0 is an empty scale), "mode" (cas, auto or qw) and "status" (the
' CAS status letter; S when the file is missing).
'   cas   CAS scale: ENQ is answered with ACK, DC1 with the frame
'         SOH STX status(S = stable, U = unstable) sign weight(6, grams) unit(3) ETX EOT
'   auto  weight checker: every 500 ms the weight in kg, ended by CR
'   qw    QW scale: every 500 ms a line such as "1234 g"
' Usage: mono Scale.exe <cable end> <control folder>
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Threading

Module Program
    Private control As String
    Private cable As FileStream

    Sub Main(args As String())
        control = args(1)
        Dim requests As New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        cable = New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Dim answerRequests As New Thread(Sub() AnswerCas(requests)) With {.IsBackground = True}
        answerRequests.Start()
        Console.WriteLine("scale stand-in on " & args(0) & ", set by " & control)
        Do
            Select Case Setting("mode", "cas")
                Case "auto" : Send((Weight() / 1000).ToString("0.000", CultureInfo.InvariantCulture) & vbCr)
                Case "qw" : Send(Weight() & " g" & vbCrLf)
            End Select
            Thread.Sleep(500)
        Loop
    End Sub

    Private Sub AnswerCas(requests As FileStream)
        Do
            Dim request As Integer = requests.ReadByte()
            If request < 0 Then Return
            If Setting("mode", "cas") <> "cas" Then Continue Do
            If request = 5 Then Send(Chr(6))
            If request = 17 Then Send(Chr(1) & Chr(2) & Setting("status", "S") & " " & CStr(Weight()).PadLeft(6) & "  g" & Chr(3) & Chr(4))
        Loop
    End Sub

    Private Function Weight() As Integer
        Return CInt(Val(Setting("weight", "0")))
    End Function

    Private Function Setting(name As String, defaultValue As String) As String
        Dim file As String = Path.Combine(control, name)
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file).Trim(), defaultValue)
    End Function

    Private Sub Send(text As String)
        SyncLock cable
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
            cable.Write(bytes, 0, bytes.Length)
            cable.Flush()
        End SyncLock
    End Sub
End Module
