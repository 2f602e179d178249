''' <summary>
''' Sends raw printer text (ZPL) as it is to a printer's queue of the machine's print spooler, with no
''' driver in between. The spooler here is CUPS, reached through its lp command with the raw option.
''' </summary>
Public Class zebraPrinterClass
    ''' <summary>
    ''' Returns True when the spooler accepted the job.
    ''' </summary>
    Public Shared Function SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String) As Boolean
        Try
            Dim lp As New ProcessStartInfo("lp", "-d """ & szPrinterName & """ -o raw") With {
                .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
            Using spooler As Process = Process.Start(lp)
                spooler.StandardInput.Write(szString)
                spooler.StandardInput.Close()
                spooler.StandardOutput.ReadToEnd()
                spooler.WaitForExit()
                Return spooler.ExitCode = 0
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
