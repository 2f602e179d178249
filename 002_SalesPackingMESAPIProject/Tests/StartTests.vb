' Starting the program (J1).
Public Class StartTests
    Inherits StationTest

    <Test>
    Public Sub MainWindowOpensWithItsTitleAndPackingEvents()
        AddFaceCartridges()
        AddEvent("봄 행사", FaceCartridge, 2, 10)
        Start()
        Assert.That(MainWindow.Text, [Is].EqualTo("WELNODEX SalesPacking MES Program Ver.1.2.1"))
        Assert.That(MainWindow.dgvEvent.Rows(0).Cells(1).Value, [Is].EqualTo("봄 행사"))
        Assert.That(MainWindow.dgvEvent.Rows(0).Cells(3).Value, [Is].EqualTo("프로 페이스 카트리지"))
        Assert.That(Shown, [Is].Empty)
    End Sub
End Class
