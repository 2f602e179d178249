Imports System.IO

' Packing an ERP slip from the order table.
Public Class SlipPackingTests
    Inherits StationTest

    ''' <summary>
    ''' The slip starts with E040221, the prefix saved in DivideConfig.ini.
    ''' </summary>
    Private Const Slip As String = "E040221-240501-0001"

    Private Sub StartWithSlip(cartridges As Integer, gels As Integer)
        ' Three serials are registered, and the gel row is added only when gels > 0; scanning the
        ' slip loads it.
        AddFaceCartridges("110000000031", "110000000032", "110000000033")
        AddGel()
        AddSlip(Slip, {FaceCartridge, "프로 페이스", cartridges})
        If gels > 0 Then AddSlip(Slip, {Gel, "수분 젤", gels})
        Start()
        Scan(Slip)
    End Sub

    Private Shared Sub AnswerInvoice(number As String)
        WhenShown(Of invForm)(Sub(form)
                                  For Each c As Char In number
                                      form.txbInv.AppendText(c)
                                  Next
                              End Sub)
    End Sub

    <Test>
    Public Sub ScannedSlipShowsItsItems()
        StartWithSlip(2, 1)
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("읽기완료"))
        Assert.That(Rows(), [Is].EqualTo({New String() {"프로 페이스", "2", "0"}, New String() {"수분 젤", "1", "0"}}))
    End Sub

    <Test>
    Public Sub UnknownOrPackedSlipIsRefused()
        AddSlip("E040221-240501-0002", {FaceCartridge, "프로 페이스", 1})
        ' Setting a Packing_Code marks the slip as already packed.
        Db.Exec("UPDATE telranorOrderDB.telranorOrderTbl SET Packing_Code = '110000000031'")
        Start()
        Scan("E040221-240501-0009")
        Assert.That(LastShown, [Is].EqualTo("해당 전표 코드에 대한 데이터가 존재하지 않습니다."))
        Scan("E040221-240501-0002")
        Assert.That(LastShown, [Is].EqualTo("이미 포장 완료 처리된 제품입니다."))
        ' Neither refused scan loads any rows.
        Assert.That(Rows(), [Is].Empty)
    End Sub

    <Test>
    Public Sub ProductSerialIsCountedOnItsRow()
        StartWithSlip(2, 1)
        Scan("110000000031")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("처리완료"))
        ' 2 wanted and 1 packed on the cartridge row.
        Assert.That(Rows()(0), [Is].EqualTo({"프로 페이스", "2", "1"}))
        Assert.That(MainWindow.prodArray(6, 0), [Is].EqualTo("110000000031"))
    End Sub

    <Test>
    Public Sub SerialsThatDoNotFitAreRefused()
        StartWithSlip(1, 1)
        AddFaceCartridges()
        ' Serial 33 is recorded in an earlier box.
        Db.Exec("INSERT INTO telranorTesterDB.telranorSalesPackingTbl (PackingCode, Pro_Face_Serial) VALUES ('110000000099', '110000000033')")
        Scan("110000000033")
        Assert.That(LastShown, [Is].EqualTo("이미 포장된 제품입니다. 번호를 확인하여 주십시오."), "packed before")
        Scan("110000000031")
        ' The second scan of the same serial is refused.
        Scan("110000000031")
        Assert.That(LastShown, [Is].EqualTo("이미 포장한 데이터입니다."), "scanned twice")
        ' The row needs only 1, and 31 already filled it.
        Scan("110000000032")
        Assert.That(LastShown, [Is].EqualTo("이미 수량을 모두 채운 품목입니다."), "row already full")
        ' With every listed product moved to color 4 and a new color-3 product added, serial 32
        ' now matches CT-PF-RED, which is not on the slip.
        Db.Exec("UPDATE telranorTesterDB.telranorProdList SET ColorNum = '4'")
        Db.Exec("INSERT INTO telranorTesterDB.telranorProdList (ItemCode,ProdCode,ItemName,FaceShot,EyeShot,ModelNum,TypeNum,ColorNum) VALUES ('CT-PF-RED',3,'레드',6000,0,'1','1','3')")
        Scan("110000000032")
        Assert.That(LastShown, [Is].EqualTo("포장 목록에 없는 제품입니다. 제품을 확인하여 주십시오."), "another product")
        ' Refused scans add nothing: the count stays at 1.
        Assert.That(Rows()(0)(2), [Is].EqualTo("1"))
    End Sub

    <Test>
    Public Sub ComponentBarcodeIsCountedOnItsRow()
        StartWithSlip(1, 2)
        Scan(GelBarcode)
        Assert.That(Rows()(1), [Is].EqualTo({"수분 젤", "2", "1"}))
        ' A nine-digit code that matches no component is refused.
        Scan("880000000")
        Assert.That(LastShown, [Is].EqualTo("해당 품목에 대한 데이터가 존재하지 않습니다. 바코드를 확인하여 주십시오."))
    End Sub

    <Test>
    Public Sub FinishedSlipIsSavedWithItsInvoice()
        StartWithSlip(2, 1)
        Scan("110000000032")
        Scan(GelBarcode)
        ' The invoice answer is queued before the scan that completes the slip.
        AnswerInvoice("6071234567")
        Scan("110000000031")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        Assert.That(Db.Scalar("SELECT COUNT(*) FROM telranorTesterDB.telranorSalesPackingTbl WHERE PackingCode = '110000000031' AND Pro_CT_FaceCnt = 2 AND GelCnt = 1 AND Pro_Face_Serial = '110000000032/110000000031'"), [Is].EqualTo(1))
        ' Both order rows, cartridge and gel, get the packing code, the invoice and the release
        ' state.
        Assert.That(Db.Scalar("SELECT COUNT(*) FROM telranorOrderDB.telranorOrderTbl WHERE Packing_Code = '110000000031' AND Invoice_Number = '6071234567' AND release_state = 'release'"), [Is].EqualTo(2))
        Assert.That(Db.Scalar("SELECT CONCAT(PackingCount, '/', ProFaceCnt, '/', GelCnt) FROM telranorTesterDB.telranorPackingCount"), [Is].EqualTo("1/2/1"))
        ' The monthly file is named yyyy_MM.csv, and a line starting with today's date is written
        ' to it.
        Assert.That(File.ReadAllText(Path.Combine(BaseDir, "PackingCount", Format(Now, "yyyy_MM") & ".csv")), Does.Contain(Today & ",1,0,0,2,"))
        ' The log name uses unpadded parts: 1 May 2024 gives 2024-5-1.csv.
        Assert.That(Directory.GetFiles(Path.Combine(BaseDir, "LogDataOrder")).Single(), Does.EndWith(Now.Year & "-" & Now.Month & "-" & Now.Day & ".csv"))
        Assert.That(MainWindow.txbCount.Text, [Is].EqualTo("1"))
    End Sub

    <Test>
    Public Sub SetCodeIsPackedAsTheItemsOfTheSet()
        AddFaceCartridges("110000000031", "110000000032")
        AddGel()
        Db.Exec("INSERT INTO telranorTesterDB.telranorPKCodeTbl (PKCode, ProdCode, ProdCount) VALUES ('PK-SPRING', @p0, 1), ('PK-SPRING', @p1, 1)", FaceCartridge, Gel)
        AddSlip(Slip, {"PK-SPRING", "봄 세트", 2})
        ' The settings start in mode 2, and the options page below switches to mode 1.
        Configure(comport:="^1^0^3^0^0")
        Start()
        Click(MainWindow.btnOption)
        Click(MainWindow.rdbMode1)
        Click(MainWindow.btnOpExit)
        Scan(Slip)
        ' The set is expanded into its items: ProdCount 1 × slip count 2 = 2 of each.
        Assert.That(Rows(), [Is].EqualTo({New String() {"프로 페이스 카트리지", "2", "0"}, New String() {"수분 젤", "2", "0"}}))
        Scan(GelBarcode)
        Scan(GelBarcode)
        Scan("110000000031")
        AnswerInvoice("6071234567")
        Scan("110000000032")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        ' After saving, the order table holds one row per item of the set instead of the set row,
        ' ordered CT-PF then GIFT-GEL.
        Assert.That(Db.Scalar("SELECT GROUP_CONCAT(CONCAT(Item_Code, ' ', Item_Count, ' ', Packing_Code) ORDER BY Item_Code) FROM telranorOrderDB.telranorOrderTbl"),
                    [Is].EqualTo(FaceCartridge & " 2 110000000031," & Gel & " 2 110000000031"))
    End Sub

    <Test>
    Public Sub InvoiceNumberMustBeLongAndNoSlipOrSerial()
        StartWithSlip(1, 0)
        ' Four answers are queued: too short, a slip prefix and a serial are each refused with
        ' their message, and the fourth is accepted.
        AnswerInvoice("12345")
        AnswerInvoice("E040221")
        AnswerInvoice("110000000031")
        AnswerInvoice("6071234567")
        Scan("110000000031")
        Assert.That(Shown, [Is].EqualTo({"올바른 송장 번호가 아닙니다. 번호를 확인하여 주십시오.", "전표번호를 입력할 수 없습니다. 번호를 확인하여 주십시오.",
                                         "시리얼 번호는 입력할 수 없습니다. 번호를 확인하여 주십시오."}))
        ' Only the accepted number is stored.
        Assert.That(Db.Scalar("SELECT Invoice_Number FROM telranorOrderDB.telranorOrderTbl"), [Is].EqualTo("6071234567"))
    End Sub
End Class
