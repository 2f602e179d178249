' Starting the program.
Public Class StartTests
    Inherits StationTest

    <Test>
    Public Sub MainWindowOpensWithItsTitleAndPackingEvents()
        ' Only the product is registered, so that the event grid can show its name.
        AddFaceCartridges()
        AddEvent("봄 행사", FaceCartridge, 2, 10)
        Start()
        Assert.That(MainWindow.Text, [Is].EqualTo("WELNODEX SalesPacking MES Program Ver.1.2.1"))
        Assert.That(MainWindow.dgvEvent.Rows(0).Cells(1).Value, [Is].EqualTo("봄 행사"))
        Assert.That(MainWindow.dgvEvent.Rows(0).Cells(3).Value, [Is].EqualTo("프로 페이스 카트리지"))
        ' Starting shows no message boxes.
        Assert.That(Shown, [Is].Empty)
    End Sub

    ''' <summary>Each control lies where its panel shows within the window, so that a click reaches it.</summary>
    Private Shared Sub AssertVisibleIn(panel As Panel, ParamArray controls() As Control)
        ' The panel's area is taken into window coordinates through the screen and clipped to the
        ' window's client area, which gives the part of the panel that can actually be seen.
        Dim visible As Drawing.Rectangle = Drawing.Rectangle.Intersect(MainWindow.RectangleToClient(panel.RectangleToScreen(panel.ClientRectangle)), MainWindow.ClientRectangle)
        For Each control In controls
            ' Bounds are relative to the parent, so they are converted through the parent to
            ' compare in the same coordinates.
            Dim bounds As Drawing.Rectangle = MainWindow.RectangleToClient(control.Parent.RectangleToScreen(control.Bounds))
            Assert.That(visible.Contains(bounds), control.Name & " lies at " & bounds.ToString() & ", outside " & visible.ToString())
        Next
    End Sub

    <Test>
    Public Sub ButtonsOfTheMainWindowAndTheOptionsPageLieWithinTheWindow()
        Start()
        AssertVisibleIn(MainWindow.pnMain, MainWindow.btnReset, MainWindow.btnStart)
        Click(MainWindow.btnOption)
        ' The option buttons are checked after opening the options page, where pnOption is shown.
        AssertVisibleIn(MainWindow.pnOption, MainWindow.btnPrintSave, MainWindow.btnEvAllDel, MainWindow.btnEventDel)
    End Sub
End Class
