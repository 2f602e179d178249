' Packing from the packing-event list, the mode-2 count limit and the mode-2 QR flow.
Public Class PackingListTests
    Inherits StationTest

    Friend Shared Sub ChoosePacking(name As String)
        ' SelectedItem has to match the event name exactly; Pump(100) lets the selection handler
        ' fill the rows. The method is Friend Shared because PrintingTests also uses it.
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
        ' The row shows the product's own name from the product list and the count 2 taken from
        ' the event.
        Assert.That(Rows(), [Is].EqualTo({New String() {"프로 페이스 카트리지", "2", "0"}}))
        Scan("110000000032")
        Scan("110000000031")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        ' Serials are stored in scan order, 32 before 31.
        Assert.That(Db.Scalar("SELECT Pro_Face_Serial FROM telranorTesterDB.telranorSalesPackingTbl WHERE PackingCode = '110000000031'"), [Is].EqualTo("110000000032/110000000031"))
    End Sub

    <Test>
    Public Sub ModeTwoStopsAtTheSetCount()
        AddFaceCartridges("110000000031", "110000000032")
        AddEvent("봄 행사", FaceCartridge, 1, 1)
        ' The second field 1 puts the program in mode 2.
        Configure(comport:="^1^0^3^0^1")
        Start()
        ChoosePacking("봄 행사")
        Scan("110000000031")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        ' In mode 2 the automatic packing counters go up: one box with one face cartridge.
        Assert.That(Db.Scalar("SELECT CONCAT(AutoPackCnt, '/', APProFaceCnt) FROM telranorTesterDB.telranorPackingCount"), [Is].EqualTo("1/1"))
        Assert.That(MainWindow.txbPacking.Text, [Is].EqualTo("0"))
        Scan("110000000032")
        ' The event's limit of 1 is used up, so the next scan is refused with this message.
        Assert.That(LastShown, [Is].EqualTo("포장을 완료하였습니다. 다음 포장을 선택하여 주십시오."))
        Assert.That(IO.File.ReadAllText(IO.Path.Combine(BaseDir, "Config", "CountBackUp.ini")), [Is].EqualTo("0"))
    End Sub

    ''' <summary>Set code PK-SPRING: a face cartridge and a gel, with two face cartridges to pack.</summary>
    Private Shared Sub AddSpringSet()
        AddFaceCartridges("110000000031", "110000000032")
        AddGel()
        ' One face cartridge and one gel make up each PK-SPRING set.
        Db.Exec("INSERT INTO telranorTesterDB.telranorPKCodeTbl (PKCode, ProdCode, ProdCount) VALUES ('PK-SPRING', @p0, 1), ('PK-SPRING', @p1, 1)", FaceCartridge, Gel)
    End Sub

    ''' <summary>Loads the two-box slip in the QR flow and packs one face cartridge a box.</summary>
    Private Shared Sub PackBothBoxesInTheNewFlow(slip As String, check As String)
        Configure(check:=check, comport:="^1^0^3^1^0")
        Start()
        Scan(slip)
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("읽기완료"))
        ' Each box of the set slip shows one face cartridge and one gel.
        Assert.That(Rows(), [Is].EqualTo({New String() {"프로 페이스 카트리지", "1", "0"}, New String() {"수분 젤", "1", "0"}}))
        ' Request, work and leftover: 2 boxes asked for, 0 packed, 2 left.
        Assert.That({MainWindow.txbRequest.Text, MainWindow.txbWork.Text, MainWindow.txbLeftOver.Text}, [Is].EqualTo({"2", "0", "2"}))
        Scan("110000000031")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        Scan("110000000032")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        Assert.That({MainWindow.txbRequest.Text, MainWindow.txbWork.Text, MainWindow.txbLeftOver.Text}, [Is].EqualTo({"2", "2", "0"}))
        ' Each box is saved under its own serial as PackingCode and linked to the slip through
        ' ConnectPack.
        Assert.That(Db.Scalar("SELECT GROUP_CONCAT(PackingCode ORDER BY PackingCode) FROM telranorTesterDB.telranorSalesPackingTbl WHERE ConnectPack = @p0", slip), [Is].EqualTo("110000000031,110000000032"))
        ' Both the start and the end time were set during the flow.
        Assert.That({MainWindow.lbTimeStart.Text, MainWindow.lbTimeEnd.Text}, Has.None.EqualTo("00:00:00"))
    End Sub

    <Test>
    Public Sub NewFlowPacksTheBoxesOfASetSlipOneAfterAnother()
        AddSpringSet()
        Mes.Clear()
        ' The MES slip has two outflows of the set, one set each, so that it makes two boxes.
        AddMesSlip("ORD240501-0002", {"PK-SPRING", "봄 세트", 1}, {"PK-SPRING", "봄 세트", 1})
        PackBothBoxesInTheNewFlow("ORD240501-0002", "False^True^False^True")
    End Sub

    <Test>
    Public Sub NewFlowWithoutTheApiPacksASetSlipOfTheOrderTable()
        AddSpringSet()
        AddSlip("ORD240501-0004", {"PK-SPRING", "봄 세트", 1}, {"PK-SPRING", "봄 세트", 1})
        PackBothBoxesInTheNewFlow("ORD240501-0004", "False^True^False^False")
    End Sub
End Class
