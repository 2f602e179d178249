' Packing from the packing-event list (J10) and the mode-2 count limit (J12).
Public Class PackingListTests
    Inherits StationTest

    Friend Shared Sub ChoosePacking(name As String)
        MainWindow.cboPacking.SelectedItem = name
        Pump(100)
    End Sub

    <Test>
    Public Sub ChosenPackingIsScannedAndSaved()
        AddFaceCartridges("110000000031", "110000000032")
        AddEvent("봄 행사", FaceCartridge, 2, 10)
        Start()
        Click(MainWindow.btnChange)
        ChoosePacking("봄 행사")
        Assert.That(Rows(), [Is].EqualTo({New String() {"프로 페이스 카트리지", "2", "0"}}))
        Scan("110000000032")
        Scan("110000000031")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        Assert.That(Db.Scalar("SELECT Pro_Face_Serial FROM telranorTesterDB.telranorSalesPackingTbl WHERE PackingCode = '110000000031'"), [Is].EqualTo("110000000032/110000000031"))
    End Sub

    <Test>
    Public Sub ModeTwoStopsAtTheSetCount()
        AddFaceCartridges("110000000031", "110000000032")
        AddEvent("봄 행사", FaceCartridge, 1, 1)
        Configure(comport:="^1^0^3^0^1")
        Start()
        ChoosePacking("봄 행사")
        Scan("110000000031")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        Assert.That(Db.Scalar("SELECT CONCAT(AutoPackCnt, '/', APProFaceCnt) FROM telranorTesterDB.telranorPackingCount"), [Is].EqualTo("1/1"))
        Assert.That(MainWindow.txbPacking.Text, [Is].EqualTo("0"))
        Scan("110000000032")
        Assert.That(LastShown, [Is].EqualTo("포장을 완료하였습니다. 다음 포장을 선택하여 주십시오."))
        Assert.That(IO.File.ReadAllText(IO.Path.Combine(BaseDir, "Config", "CountBackUp.ini")), [Is].EqualTo("0"))
    End Sub
End Class
