' Stand-in for WMI (System.Management), which does not run under Mono: ManagementObjectSearcher.Get()
' throws there. Only what the packing program's printerState calls. "SELECT * FROM Win32_Printer" is
' answered from the printers this machine has installed (CUPS under Mono), with Name and WorkOffline
' (a queue that CUPS reports as disabled is offline).
Imports System.Drawing.Printing

Namespace System.Management
    Public Class ManagementScope
        Public Sub New(path As String)
        End Sub

        Public Sub Connect()
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly properties As New Dictionary(Of String, Object)

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return properties(propertyName)
            End Get
        End Property

        Friend Sub New(printerName As String)
            properties("Name") = printerName
            Dim lpstat As New ProcessStartInfo("lpstat", "-p """ & printerName & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
            Using state As Process = Process.Start(lpstat)
                properties("WorkOffline") = state.StandardOutput.ReadToEnd().Contains("disabled")
                state.WaitForExit()
            End Using
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly query As String

        Public Sub New(queryString As String)
            query = queryString
        End Sub

        Public Function [Get]() As List(Of ManagementObject)
            If Not query.Contains("Win32_Printer") Then Return New List(Of ManagementObject)
            Return PrinterSettings.InstalledPrinters.Cast(Of String)().Select(Function(name) New ManagementObject(name)).ToList()
        End Function
    End Class
End Namespace
