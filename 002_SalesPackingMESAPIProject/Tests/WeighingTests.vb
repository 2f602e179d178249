Imports System.IO

' Weighing a box on the scale stand-in in its three modes, the range dialog, the weighing process
' and the COM port settings.
Public Class WeighingTests
    Inherits StationTest

    ''' <summary>
    ''' The serial port the program is set to open; it becomes the first field of ComportConfig.ini.
    ''' </summary>
    Private Shared ReadOnly Port As String = Environment.GetEnvironmentVariable("SCALE_PORT")

    ''' <summary>
    ''' A folder whose mode, status, weight and cable files the tests write to set what the scale
    ''' sends.
    ''' </summary>
    Private Shared ReadOnly Control As String = Environment.GetEnvironmentVariable("SCALE_CONTROL")

    ''' <summary>What lies on the scale stand-in, in grams, which scale it is and the CAS scale's status letter.</summary>
    Private Shared Sub PutOnScale(grams As Integer, Optional mode As String = Nothing, Optional status As String = Nothing)
        ' Mode and status are written only when given, so a call with grams alone keeps the last
        ' mode and status.
        If mode IsNot Nothing Then File.WriteAllText(Path.Combine(Control, "mode"), mode)
        If status IsNot Nothing Then File.WriteAllText(Path.Combine(Control, "status"), status)
        File.WriteAllText(Path.Combine(Control, "weight"), CStr(grams))
    End Sub

    ''' <summary>Bytes of no scale protocol on the cable to the program, for a while.</summary>
    Private Shared Sub SendLineNoise(milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        ' The writer runs on its own thread so the UI thread can keep pumping and the program can
        ' read the port meanwhile; Join waits for it once Pump returns.
        Dim noise As New Threading.Thread(Sub()
                                              Dim bytes As Byte() = Text.Encoding.ASCII.GetBytes("~~ 0.0 kg ~~ 12345 ~~")
                                              ' With a 1-byte buffer and FileShare.ReadWrite, each
                                              ' Write reaches the cable at once while others hold
                                              ' it open.
                                              Using cable As New FileStream(Path.Combine(Control, "cable"), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
                                                  ' Writes the same ASCII text every 50 ms until the
                                                  ' deadline, about 60 writes for 3000 ms.
                                                  Do While Now < until
                                                      cable.Write(bytes, 0, bytes.Length)
                                                      Threading.Thread.Sleep(50)
                                                  Loop
                                              End Using
                                          End Sub) With {.IsBackground = True}
        noise.Start()
        Pump(milliseconds)
        noise.Join()
    End Sub

    ''' <summary>Packs two face cartridges (2 x 100 g, tolerance ±50 g) with weighing on in the given mode.</summary>
    Private Shared Sub PackTwoCartridges()
        ' The event holds two face cartridges per box, so the second scan fills the box and opens
        ' the weighing dialog.
        Scan("110000000031")
        Scan("110000000032")
    End Sub

    Private Shared Sub StartWeighing(mode As String, weightMode As Integer)
        ' The scale is emptied in the given mode before the program starts. The check string
        ' differs from the default in its first flag, and weightMode goes into the fourth field of
        ' ComportConfig.ini.
        PutOnScale(0, mode)
        AddFaceCartridges("110000000031", "110000000032")
        AddEvent("봄 행사", FaceCartridge, 2, 10)
        Configure(check:="True^True^False^False", comport:=Port & "^0^0^" & weightMode & "^0^1")
        Start()
        Click(MainWindow.btnChange)
        PackingListTests.ChoosePacking("봄 행사")
    End Sub

    ''' <summary>What the weighing dialog showed before anything was put on the scale.</summary>
    Private Shared waiting As New List(Of String)

    ''' <summary>The dialog is watched with the scale as it is, then empty, then with the box of the given weight.</summary>
    Private Shared Sub WeighOnce(grams As Integer, closeOnMismatch As Boolean)
        ' The answer records lbWeight twice, 1.5 s apart: first with the scale as the caller left
        ' it, then emptied. Only then does it put the box on.
        WhenShown(Of weightForm)(Sub(form)
                                     Pump(1500)
                                     waiting.Add(form.lbWeight.Text.Trim())
                                     PutOnScale(0)
                                     Pump(1500)
                                     waiting.Add(form.lbWeight.Text.Trim())
                                     PutOnScale(grams)
                                     If closeOnMismatch Then
                                         WaitUntil(Function() form.lbWeight.Text = "무게 불일치")
                                         form.Close()
                                     End If
                                 End Sub)
    End Sub

    ''' <summary>
    ''' With a 200 g target and ±50 g, 230 g lies inside 150–250 and is stored, while 260 g lies
    ''' above it and nothing is saved.
    ''' </summary>
    Private Shared Sub WeighsInRangeAndRefusesOutOfRange(mode As String, weightMode As Integer)
        StartWeighing(mode, weightMode)
        waiting.Clear()
        WeighOnce(230, False)
        PackTwoCartridges()
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        Assert.That(Db.Scalar("SELECT Weight FROM telranorTesterDB.telranorSalesPackingTbl WHERE PackingCode = '110000000031'"), [Is].EqualTo(230))
        Assert.That(waiting, [Is].EqualTo({"저울에 올려주세요", "저울에 올려주세요"}), "an empty scale waits")
        ' The stored row is removed so that the refused weighing can be checked by a row count of
        ' zero.
        Db.Exec("DELETE FROM telranorTesterDB.telranorSalesPackingTbl")
        PutOnScale(0)
        ' Only in auto mode is the dialog left alone on a mismatch; in cas and qw modes the answer
        ' waits for 무게 불일치 and closes it.
        WeighOnce(260, mode <> "auto")
        PackTwoCartridges()
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("저장실패"))
        Assert.That(Db.Scalar("SELECT COUNT(*) FROM telranorTesterDB.telranorSalesPackingTbl"), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub CasScaleWeighsTheBox()
        WeighsInRangeAndRefusesOutOfRange("cas", 1)
        Assert.That(LastShown, [Is].EqualTo("무게 데이터가 일치하지 않습니다. 제품을 확인하여 주십시오."))
        ' 500 g is left on before packing, so the dialog's first reading is a loaded scale, which
        ' must show 저울을 비워주세요 before 200 g is weighed.
        PutOnScale(500)
        waiting.Clear()
        WeighOnce(200, False)
        PackTwoCartridges()
        Assert.That(waiting(0), [Is].EqualTo("저울을 비워주세요"), "a loaded scale must be emptied first")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        ' Line noise, then readings that stay unstable, hold the weighing until the scale answers steadily.
        Db.Exec("DELETE FROM telranorTesterDB.telranorSalesPackingTbl")
        PutOnScale(0)
        Dim unstableShown As Boolean = False
        ' The scale is switched to qw output, so the CAS-mode program first gets frames it cannot
        ' parse. Then 3 s of raw noise follow, then CAS frames at 220 g marked U.
        WhenShown(Of weightForm)(Sub(form)
                                     Pump(1500)
                                     PutOnScale(0, "qw")
                                     SendLineNoise(3000)
                                     PutOnScale(220, "cas", "U")
                                     ' This one-shot timer marks the reading stable after 10 s,
                                     ' later than the 8 s wait below, so the unstable label must
                                     ' appear while the status is still U.
                                     Using settle As New Threading.Timer(Sub(state) PutOnScale(220, status:="S"), Nothing, 10000, Threading.Timeout.Infinite)
                                         Dim until As Date = Now.AddSeconds(8)
                                         ' Polls every 50 ms for up to 8 s.
                                         Do Until form.lbWeight.Text = "무게 측정 불안정" Or Now > until
                                             Pump(50)
                                         Loop
                                         unstableShown = form.lbWeight.Text = "무게 측정 불안정"
                                     End Using
                                     ' Setting S here lets the weighing finish at once; leaving
                                     ' the Using block disposes the timer before its 10 s are up.
                                     PutOnScale(220, status:="S")
                                 End Sub)
        PackTwoCartridges()
        Assert.That(unstableShown, [Is].True, "an unstable reading is reported, not waited on")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        Assert.That(Db.Scalar("SELECT Weight FROM telranorTesterDB.telranorSalesPackingTbl WHERE PackingCode = '110000000031'"), [Is].EqualTo(220))
        ' No text starting with DataReceived may reach Shown, so neither the noise nor the qw
        ' frames may raise an error dialog.
        Assert.That(Shown.Where(Function(text) text.StartsWith("DataReceived")), [Is].Empty, "line noise is no error")
    End Sub

    <Test>
    Public Sub WeightCheckerWeighsTheBox()
        ' The auto-mode refusal leaves txbResult at 저장실패 after the helper returns.
        WeighsInRangeAndRefusesOutOfRange("auto", 0)
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("저장실패"))
    End Sub

    <Test>
    Public Sub QwScaleWeighsTheBox()
        WeighsInRangeAndRefusesOutOfRange("qw", 2)
        Assert.That(LastShown, [Is].EqualTo("무게 데이터가 일치하지 않습니다. 제품을 확인하여 주십시오."))
    End Sub

    <Test>
    Public Sub WeighingProcessStoresTheWeightOfAPackedBox()
        PutOnScale(0, "cas")
        AddFaceCartridges("110000000031", "110000000032")
        AddEvent("봄 행사", FaceCartridge, 2, 10)
        ' A lifting toner (comDB 80) goes into the box too.
        Db.Exec("INSERT INTO telranorTesterDB.telranorComponentTbl (ItemCode,ProdCode,ItemName,Barcode,Weight) VALUES ('GIFT-LT',80,'리프팅 토너','8801234580',0)")
        AddEvent("봄 행사", "GIFT-LT", 1, 10)
        ' The pre-packed box row has a TargetWeight of 200, from which the range dialog must show
        ' 150 to 250.
        Db.Exec("INSERT INTO telranorTesterDB.telranorSalesPackingTbl (PackingCode, TargetWeight, Pro_Face_Serial) VALUES ('110000000031', 200, '110000000031/110000000032')")
        Configure(check:="True^True^False^False", comport:=Port & "^1^1^1^0^1")
        Start()
        Dim range As String() = Nothing
        ' The range dialog opens when the event is chosen; its bounds are read and then accepted
        ' with OK.
        WhenShown(Of weightSettingForm)(Sub(form)
                                            range = {form.txbLowValue.Text, form.txbHighValue.Text}
                                            form.btnOK.PerformClick()
                                        End Sub)
        PackingListTests.ChoosePacking("봄 행사")
        WaitUntil(Function() range IsNot Nothing)
        Assert.That(range, [Is].EqualTo({"150", "250"}))
        ' 190 g lies within 150–250, so one scan of the pre-packed code weighs and stores the box.
        WeighOnce(190, False)
        Scan("110000000031")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        Assert.That(Db.Scalar("SELECT Weight FROM telranorTesterDB.telranorSalesPackingTbl WHERE PackingCode = '110000000031'"), [Is].EqualTo(190))
        ' One weighed box holding two face cartridges and one lifting toner gives 1/2/1 in the
        ' order AutoWeightCnt/AWProFaceCnt/AWElesqLiftingTonercnt.
        Assert.That(Db.Scalar("SELECT CONCAT(AutoWeightCnt, '/', AWProFaceCnt, '/', AWElesqLiftingTonercnt) FROM telranorTesterDB.telranorPackingCount"), [Is].EqualTo("1/2/1"))
    End Sub

    <Test>
    Public Sub WeighingProcessOfTheQrFlowWeighsEachBoxOfTheSlip()
        PutOnScale(0, "cas")
        AddFaceCartridges("110000000031")
        AddGel()
        ' PK-SPRING holds one face cartridge and one gel per set.
        Db.Exec("INSERT INTO telranorTesterDB.telranorPKCodeTbl (PKCode, ProdCode, ProdCount) VALUES ('PK-SPRING', @p0, 1), ('PK-SPRING', @p1, 1)", FaceCartridge, Gel)
        ' ConnectPack links the pre-packed box to the slip; its 150 g target puts 160 g inside the
        ' ±50 g range.
        Db.Exec("INSERT INTO telranorTesterDB.telranorSalesPackingTbl (PackingCode, ConnectPack, TargetWeight, Pro_Face_Serial) VALUES ('110000000031', 'ORD240501-0003', 150, '110000000031')")
        Mes.Clear()
        AddMesSlip("ORD240501-0003", {"PK-SPRING", "봄 세트", 1})
        Configure(check:="True^True^False^True", comport:=Port & "^1^1^1^1^0")
        Start()
        ' The range dialog is accepted without its values being read.
        WhenShown(Of weightSettingForm)(Sub(form) form.btnOK.PerformClick())
        Scan("ORD240501-0003")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("읽기완료"))
        WeighOnce(160, False)
        Scan("110000000031")
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        Assert.That(Db.Scalar("SELECT Weight FROM telranorTesterDB.telranorSalesPackingTbl WHERE PackingCode = '110000000031'"), [Is].EqualTo(160))
        ' After the single weighing, one box is requested, one is worked and none is left over.
        Assert.That({MainWindow.txbRequest.Text, MainWindow.txbWork.Text, MainWindow.txbLeftOver.Text}, [Is].EqualTo({"1", "1", "0"}))
    End Sub

    <Test>
    Public Sub ComPortIsScannedConnectedAndSaved()
        Configure(check:="True^True^False^False")
        Start()
        ' The first cmdSerial click lists the ports; the second, with Port selected, connects and
        ' saves.
        Click(MainWindow.btnOption)
        Click(MainWindow.cmdSerial)
        Assert.That(MainWindow.cboComPort.Items.Cast(Of Object)().Select(Function(item) item.ToString()), Does.Contain(Port))
        MainWindow.cboComPort.SelectedItem = Port
        Click(MainWindow.cmdSerial)
        Assert.That(Shown, [Is].Empty)
        ' The port is opened on weightForm. The saved file keeps the other comport fields at their
        ' defaults, giving Port^0^0^3^0^1.
        Assert.That(SalesPacking_MES_API_Project.My.MyProject.Forms.weightForm.cmdSerialPort.IsOpen, [Is].True)
        Assert.That(File.ReadAllText(Path.Combine(BaseDir, "Config", "ComportConfig.ini")), [Is].EqualTo(Port & "^0^0^3^0^1"))
    End Sub
End Class
