Imports System.IO
Imports System.Reflection

' Label printer settings and label printing after a save, through the CUPS queues.
Public Class PrintingTests
    Inherits StationTest

    ''' <summary>The file the queue's stand-in printer writes to, emptied.</summary>
    Private Shared Function LabelFile(queue As String) As String
        ' lpstat -v prints the queue's device URI; the text after "labelfile:" is the path that
        ' the test printer writes to.
        Dim lpstat As New ProcessStartInfo("lpstat", "-v " & queue) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim device As String = Process.Start(lpstat).StandardOutput.ReadToEnd()
        Dim file As String = device.Substring(device.IndexOf("labelfile:") + "labelfile:".Length).Trim()
        ' The file is emptied first, so it ends up holding only what this test prints.
        IO.File.WriteAllText(file, "")
        Return file
    End Function

    Private Shared Sub PackTwoSerials(print As String)
        AddFaceCartridges("110000000031", "110000000032")
        AddEvent("봄 행사", FaceCartridge, 2, 10)
        ' The third check flag turns printing on.
        Configure(check:="False^True^True^False", print:=print)
        Start()
        Click(MainWindow.btnChange)
        PackingListTests.ChoosePacking("봄 행사")
        Scan("110000000031")
        Scan("110000000032")
    End Sub

    <Test>
    Public Sub OnlyLabelPrintersAreChosenAndSaved()
        Start()
        Click(MainWindow.btnOption)
        Click(MainWindow.btnPrint)
        ' Column 1 of the printer grid holds the queue names.
        Dim names = MainWindow.dgvPrint.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CStr(row.Cells(1).Value)).ToList()
        Assert.That(names, Does.Contain("ZDesigner_ZD421").And.Contain("Brother_QL-800").And.Contain("Office_Laser"))
        For Each name In {"Office_Laser", "Brother_QL-800"}
            MainWindow.dgvPrint.ClearSelection()
            MainWindow.dgvPrint.Rows(names.IndexOf(name)).Selected = True
            ' OnCellDoubleClick is protected, so it is invoked through reflection with the row
            ' selected and the event args pointing at that same row.
            GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(MainWindow.dgvPrint, {New DataGridViewCellEventArgs(1, names.IndexOf(name))})
            Pump(100)
        Next
        ' Only Office_Laser is refused; Brother_QL-800 is accepted without a message.
        Assert.That(Shown, [Is].EqualTo({"라벨 프린터가 아닙니다."}))
        MainWindow.txbBarValue.Text = "BARCODE"
        Click(MainWindow.btnPrintSave)
        ' Fields are printer, template, barcode object, text object, Brother keyword, Zebra
        ' keyword and a final 0; the template and text fields stay empty here.
        Assert.That(File.ReadAllText(Path.Combine(BaseDir, "Config", "PrintConfig.ini")), [Is].EqualTo("Brother_QL-800^^BARCODE^^brother^zdesigner^0"))
        Start()
        Assert.That(MainWindow.txbPrintName.Text, [Is].EqualTo("Brother_QL-800"))
    End Sub

    <Test>
    Public Sub ZebraPrinterGetsOneZplLabelPerSerial()
        Dim labels As String = LabelFile("ZDesigner_ZD421")
        PackTwoSerials("ZDesigner_ZD421^^^^brother^zdesigner^0")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        ' Printing finishes after the save, so the test waits until the second serial shows up in
        ' the file.
        WaitUntil(Function() File.ReadAllText(labels).Contains("110000000032"))
        Dim printed As String = File.ReadAllText(labels)
        ' Split on "^XA" gives one more piece than there are labels: two labels give 3 pieces, and
        ' 3 - 1 = 2.
        Assert.That(printed.Split({"^XA"}, StringSplitOptions.None).Length - 1, [Is].EqualTo(2))
        Assert.That(printed, Does.Contain("^FD110000000031").And.Contain("^FD110000000032"))
    End Sub

    <Test>
    Public Sub BrotherPrinterFillsTheTemplateObjects()
        Dim labels As String = LabelFile("Brother_QL-800")
        Dim template As String = Path.Combine(BaseDir, "serial.lbx")
        ' The template's object names match the barcode and text fields of the print setting.
        File.WriteAllText(template, "<label><object objectName=""BARCODE""/><object objectName=""TEXT""/></label>")
        PackTwoSerials("Brother_QL-800^" & template & "^BARCODE^TEXT^brother^zdesigner^0")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        WaitUntil(Function() File.ReadAllText(labels).Contains("TEXT=110000000032"))
        ' Each serial fills both objects, and the serials are printed in scan order.
        Assert.That(File.ReadAllText(labels), [Is].EqualTo("BARCODE=110000000031" & vbLf & "TEXT=110000000031" & vbLf & "BARCODE=110000000032" & vbLf & "TEXT=110000000032" & vbLf))
    End Sub

    <Test>
    Public Sub PrintingNeedsAnInstalledPrinterAndBothKeywords()
        ' A queue that is not installed stops printing, and the save fails.
        PackTwoSerials("ZDesigner_Gone^^^^brother^zdesigner^0")
        Assert.That(LastShown, [Is].EqualTo("프린터가 존재하지 않습니다. 프린터 연결을 확인하여 주십시오."))
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("저장실패"))
        Fresh()
        ' An empty Brother keyword (fifth field) is refused.
        PackTwoSerials("ZDesigner_ZD421^^^^^zdesigner^0")
        Assert.That(LastShown, [Is].EqualTo("Brother 사 프린터의 구분 기준을 알 수 없습니다."))
        Fresh()
        ' An empty Zebra keyword (sixth field) is refused.
        PackTwoSerials("ZDesigner_ZD421^^^^brother^^0")
        Assert.That(LastShown, [Is].EqualTo("Zebra 사 프린터의 구분 기준을 알 수 없습니다."))
    End Sub
End Class
