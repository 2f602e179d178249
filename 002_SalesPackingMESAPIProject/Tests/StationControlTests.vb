Imports System.Reflection

' Counts, reset, Enter, barcode auto-submit and exit.
Public Class StationControlTests
    Inherits StationTest

    ''' <summary>
    ''' Two scans fill one box of the two-cartridge event, so the first run ends with one box and
    ''' two pro face cartridges counted.
    ''' </summary>
    <Test>
    Public Sub CountsOfTodayAreShownAfterTheNextStart()
        AddFaceCartridges("110000000031", "110000000032")
        AddEvent("봄 행사", FaceCartridge, 2, 10)
        Start()
        Click(MainWindow.btnChange)
        PackingListTests.ChoosePacking("봄 행사")
        Scan("110000000031")
        Scan("110000000032")
        ' Start calls StopProgram first, which clears prodComCount and the other tally arrays, so
        ' the counts asserted next cannot come from memory and must be read back from what the
        ' first run saved.
        Start()
        Assert.That({MainWindow.txbCount.Text, MainWindow.txbProFace.Text, MainWindow.txbLuxFace.Text}, [Is].EqualTo({"1", "2", "0"}))
        Dim shownCount As String = Nothing
        Dim inFront As IEnumerable(Of String) = Nothing
        ' The countForm answer is queued before btnMore is clicked. AnswerDialogs runs it once the
        ' form is visible, and it records txbProFace and, for each case count box, the name of the
        ' visible child of gbMaxCase found one pixel inside the corner of that box's panel.
        WhenShown(Of countForm)(Sub(form)
                                    shownCount = form.txbProFace.Text
                                    ' The panel of each case count box is the one shown at its place.
                                    inFront = {form.txbMaxSMint, form.txbMaxPeach, form.txbMaxSafPp, form.txbcasemaxwoodi}.Select(
                                        Function(box) form.gbMaxCase.GetChildAtPoint(box.Parent.Location + New Drawing.Size(1, 1), GetChildAtPointSkip.Invisible).Name).ToList()
                                    form.Close()
                                End Sub)
        Click(MainWindow.btnMore)
        ' countSetting copies prodComCount(prodDB.proface) into txbProFace on load, so "2" shows
        ' that the restored tally reached the form.
        Assert.That(shownCount, [Is].EqualTo("2"))
        Assert.That(inFront, [Is].EqualTo({"pnMaxSMint", "pnMaxPeach", "pnMaxSafPp", "pncasemaxwoodi"}))
        ' Today's line is read whole, also under a short first line and with no line break after it.
        Dim countFile As String = IO.Path.Combine(BaseDir, "PackingCount", Format(Now, "yyyy_MM") & ".csv")
        ' Keeps only a short header and the file's last line; WriteAllText adds no line break
        ' after it, so the next start must read today's line from this reduced file.
        IO.File.WriteAllText(countFile, "DATE" & vbCrLf & IO.File.ReadAllLines(countFile).Last())
        Start()
        Assert.That({MainWindow.txbCount.Text, MainWindow.txbProFace.Text, MainWindow.txbLuxFace.Text}, [Is].EqualTo({"1", "2", "0"}))
        ' Shown collects every errorOkNg and message box text, so an empty list means the reduced
        ' file raised no dialog.
        Assert.That(Shown, [Is].Empty)
    End Sub

    <Test>
    Public Sub EnterSubmitsAndResetClears()
        AddFaceCartridges()
        AddSlip("E040221-240501-0001", {FaceCartridge, "프로 페이스", 1})
        Configure(check:="False^False^False^False")
        Start()
        MainWindow.txbProdSN.Text = "E040221-240501-0001"
        ' OnKeyDown is protected, so reflection raises KeyDown with Enter the way a keypress
        ' would, instead of clicking btnOK as Enter does.
        MainWindow.txbProdSN.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(MainWindow.txbProdSN, {New KeyEventArgs(Keys.Enter)})
        Pump(100)
        Assert.That(Rows().Count, [Is].EqualTo(1))
        ' Reset must empty the rows panel and set txbResult back to 대기중.
        Click(MainWindow.btnReset)
        Assert.That(Rows(), [Is].Empty)
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("대기중"))
    End Sub

    <Test>
    Public Sub BarcodeBurstSubmitsItselfWhenTheInputTimerRunsOut()
        AddFaceCartridges()
        AddSlip("E040221-240501-0001", {FaceCartridge, "프로 페이스", 1})
        Start()
        ' Scan waits for barTimer to stop; no slip was added for -0009, so only -0001 can add a
        ' row.
        Scan("E040221-240501-0009")
        For Each c As Char In "E040221-240501-0001"
            MainWindow.txbProdSN.AppendText(c)
        Next
        ' Characters alone submit nothing, so the panel stays empty until barTimer runs out.
        Assert.That(Rows(), [Is].Empty)
        ' After 600 ms the timer has run out and submitted the burst: txbResult reads 읽기완료 and one
        ' row is listed.
        Pump(600)
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("읽기완료"))
        Assert.That(Rows().Count, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub ExitEndsTheProgram()
        ' The built program runs in its own mono process, started from BaseDir, so its exit can be
        ' seen through WaitForExit.
        Dim program As New ProcessStartInfo("mono", "SalesPackingMESAPIProject.exe") With {.UseShellExecute = False, .WorkingDirectory = BaseDir}
        Using running As Process = Process.Start(program)
            Dim exitButton As String = ""
            ' Polls up to 60 times, 500 ms apart (about 30 s), first for the main window title and
            ' then for the 종료 button window.
            For attempt As Integer = 1 To 60
                Threading.Thread.Sleep(500)
                If WindowsNamed("WELNODEX SalesPacking MES Program Ver.1.2.1") <> "" Then exitButton = WindowsNamed("종료")
                If exitButton <> "" Then Exit For
            Next
            Assert.That(exitButton, [Is].Not.Empty, "main window shown")
            ' WindowsNamed returns one X window id per line; the first is taken, and the pointer
            ' moves 5,5 pixels into it before a left click.
            Dim click As New ProcessStartInfo("xdotool", "mousemove --window " & exitButton.Split(CChar(vbLf))(0) & " 5 5 click 1") With {.UseShellExecute = False}
            Process.Start(click).WaitForExit()
            ' A process still running after 15 s is killed so it does not outlive the test, and
            ' the assertion then fails.
            Dim ended As Boolean = running.WaitForExit(15000)
            If Not ended Then running.Kill()
            Assert.That(ended, [Is].True)
        End Using
    End Sub

    ''' <summary>The X windows (Mono gives each control one, named by its text) with this name.</summary>
    Private Shared Function WindowsNamed(name As String) As String
        ' Lists every named X window and prints the ids whose name equals $0; the name is passed
        ' as an argument after the script, so it is compared as a string, not run as part of the
        ' command.
        Dim search As New ProcessStartInfo("bash", "-c 'for w in $(xdotool search --name .); do [ ""$(xdotool getwindowname $w 2>/dev/null)"" = ""$0"" ] && echo $w; done' '" & name & "'") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using tool As Process = Process.Start(search)
            Dim output As String = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            ' Trim drops the trailing newline, so an empty result means no window matched.
            Return output.Trim()
        End Using
    End Function
End Class
