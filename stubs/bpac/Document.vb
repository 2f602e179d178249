' Stand-in for the Brother b-PAC label SDK (a printer vendor's COM library that is not to be had here).
' Only the members the packing program calls. Open reads the .lbx template and finds its named objects,
' GetObject keeps each object's Text, and PrintOut sends the label's object texts, one "name=text" line
' each, to the printer's queue of the machine's spooler (CUPS, through lp).
Imports System.Drawing.Printing
Imports System.IO
Imports System.IO.Compression
Imports System.Text.RegularExpressions

Public Enum PrintOptionConstants
    bpoDefault = 0
End Enum

Public Class IObject
    Public Property Name As String
    Public Property Text As String = ""
End Class

Public Class Document
    Private ReadOnly labelObjects As New List(Of IObject)
    Private printerName As String

    ' An .lbx file is a zip holding the label's XML; a plain XML template is read as it is.
    Public Function Open(filePath As String) As Boolean
        labelObjects.Clear()
        If Not File.Exists(filePath) Then Return False
        Dim template As String = File.ReadAllText(filePath)
        If template.StartsWith("PK") Then
            Using zip As ZipArchive = ZipFile.OpenRead(filePath)
                template = String.Join("", zip.Entries.Select(Function(entry) New StreamReader(entry.Open()).ReadToEnd()))
            End Using
        End If
        For Each found As Match In Regex.Matches(template, "objectName=""([^""]*)""")
            labelObjects.Add(New IObject With {.Name = found.Groups(1).Value})
        Next
        Return True
    End Function

    Public Function SetPrinter(name As String, fitPage As Boolean) As Boolean
        If Not PrinterSettings.InstalledPrinters.Cast(Of String)().Contains(name) Then Return False
        printerName = name
        Return True
    End Function

    Public Function GetObject(name As String) As IObject
        Return labelObjects.FirstOrDefault(Function(labelObject) labelObject.Name = name)
    End Function

    Public Function StartPrint(docName As String, options As PrintOptionConstants) As Boolean
        Return printerName IsNot Nothing
    End Function

    Public Function PrintOut(copies As Integer, options As PrintOptionConstants) As Boolean
        Dim label As String = String.Join(vbLf, labelObjects.Select(Function(labelObject) labelObject.Name & "=" & labelObject.Text)) & vbLf
        For copy As Integer = 1 To copies
            Dim lp As New ProcessStartInfo("lp", "-d """ & printerName & """ -o raw") With {
                .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
            Using job As Process = Process.Start(lp)
                job.StandardInput.Write(label)
                job.StandardInput.Close()
                job.StandardOutput.ReadToEnd()
                job.WaitForExit()
                If job.ExitCode <> 0 Then Return False
            End Using
        Next
        Return True
    End Function

    Public Function EndPrint() As Boolean
        Return True
    End Function

    Public Function Close() As Boolean
        labelObjects.Clear()
        printerName = Nothing
        Return True
    End Function
End Class
