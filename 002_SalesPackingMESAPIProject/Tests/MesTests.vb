' MES login, MES slips through the API and from the MES database, and the report of a
' packed MES slip with the API on.
Public Class MesTests
    Inherits StationTest

    ''' <summary>
    ''' The part after ORD is read as a date (240501); the scan of ORD241301-0001 below differs only
    ''' in its month, 13, and the program refuses it.
    ''' </summary>
    Private Const Slip As String = "ORD240501-0001"

    <SetUp>
    Public Sub ClearMes()
        ' Runs before every test here, and RESTART IDENTITY starts the outflow ids again at 1, so
        ' each test gets fresh ids from AddMesSlip.
        Mes.Clear()
    End Sub

    <Test>
    Public Sub LoginShowsTheUserAndLogoutClearsIt()
        Start()
        ' Three dialog answers are queued before the one click below: an empty password, a wrong
        ' password, then 취소. The dialog stays open after each refused entry, which is why exactly
        ' the two messages asserted next are shown.
        For Each userPassword In {"", "wrong"}
            WhenShown(Of loginForm)(Sub(form)
                                        form.txbUserid.Text = User
                                        form.txbUserpw.Text = userPassword
                                        form.OK.PerformClick()
                                    End Sub)
        Next
        WhenShown(Of loginForm)(Sub(form) form.Cancel.PerformClick())
        Click(MainWindow.btnLoginTest)
        Assert.That(Shown, [Is].EqualTo({"비밀번호를 입력하여 주십시오.", "아이디 혹은 비밀번호를 잘못 입력하였습니다."}))
        ' After 취소 the station is still logged out, and the button keeps its two-line login
        ' caption.
        Assert.That(MainWindow.lbMESid.Text, [Is].EqualTo("OFF"))
        Assert.That(MainWindow.btnLoginTest.Text, [Is].EqualTo("MES" & vbNewLine & "로그인"))
        LogIn()
        Assert.That(MainWindow.lbMESid.Text, [Is].EqualTo(User))
        Assert.That(MainWindow.btnLoginTest.Text, [Is].EqualTo("로그아웃"))
        ' Logging in also switches API use on, and logging out switches it off again.
        Assert.That(MainWindow.ckbAPIuse.Checked, [Is].True)
        Click(MainWindow.btnLoginTest)
        Assert.That(MainWindow.lbMESid.Text, [Is].EqualTo("OFF"))
        Assert.That(MainWindow.ckbAPIuse.Checked, [Is].False)
    End Sub

    <Test>
    Public Sub SlipFromTheApiIsPackedAndReportedToTheMes()
        AddFaceCartridges("110000000031", "110000000032")
        Dim ids = AddMesSlip(Slip, {FaceCartridge, "프로 페이스", 2})
        ' The fourth check flag is the API switch;
        ' NewFlowWithoutTheApiPacksASetSlipOfTheOrderTable sets it to False.
        Configure(check:="False^True^False^True")
        Start()
        LogIn()
        Scan("ORD241301-0001")
        Assert.That(LastShown, [Is].EqualTo("MES 형식과 맞지 않는 코드 번호 입니다."), "month 13 is no date")
        ' A report that the MES refuses (its outflow gone) leaves no order rows behind, so the slip can be packed again.
        PackSlip(Sub() Mes.Scalar("UPDATE item_outflows SET id = id + 1000 WHERE id = @p0", ids(0)))
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("저장실패"))
        ' Moves the outflow back to its own id, so the second packing reports against a row the
        ' MES still has.
        Mes.Scalar("UPDATE item_outflows SET id = id - 1000 WHERE id = @p0", ids(0) + 1000)
        PackSlip(Sub() Return)
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("등록완료"))
        ' The failed first pack left no order rows, so the successful second pack leaves exactly
        ' one.
        Assert.That(Db.Scalar("SELECT COUNT(*) FROM telranorOrderDB.telranorOrderTbl"), [Is].EqualTo(1))
        ' Serials are joined by "/" in scan order and reported with the invoice typed into the
        ' dialog.
        Assert.That(Mes.Scalar("SELECT serial_number || ' ' || invoice_number FROM item_outflows WHERE id = @p0", ids(0)), [Is].EqualTo("110000000031/110000000032 6071234567"))
        ' Account name and orderer come from the MES slip (its company row and receiver name), not
        ' from the order table.
        Assert.That(Db.Scalar("SELECT CONCAT(DATE, ' ', Account_Name, ' ', Orderer_Name, ' ', Packing_Code) FROM telranorOrderDB.telranorOrderTbl WHERE Order_Code = @p0", Slip), [Is].EqualTo("2024-05-01 서울 대리점 이순신 110000000031"))
    End Sub

    ''' <summary>Packs the slip's two face cartridges with an invoice; beforeLast runs before the last scan.</summary>
    Private Shared Sub PackSlip(beforeLast As Action)
        Scan(Slip)
        ' The row takes the item name of the MES slip (프로 페이스), with 2 wanted and 0 packed.
        Assert.That(Rows(), [Is].EqualTo({New String() {"프로 페이스", "2", "0"}}))
        Scan("110000000031")
        ' Runs between the two serials because the second serial completes the slip, and the
        ' invoice dialog and the report happen on that scan.
        beforeLast()
        ' AppendText one character at a time raises TextChanged once per character, as typing
        ' would.
        WhenShown(Of invForm)(Sub(form)
                                  For Each c As Char In "6071234567"
                                      form.txbInv.AppendText(c)
                                  Next
                              End Sub)
        Scan("110000000032")
    End Sub

    <Test>
    Public Sub SlipIsReadFromTheMesDatabase()
        ' No serials are needed because nothing is scanned in this test.
        AddFaceCartridges()
        AddMesSlip(Slip, {FaceCartridge, "프로 페이스", 3}, {Gel, "수분 젤", 1})
        ' With these settings the MES database source is selected at start, as the next assertion
        ' checks.
        Configure(check:="False^True^False^True", comport:="^0^0^3^1^1")
        Start()
        LogIn()
        Assert.That(MainWindow.rdbMesDbPg.Checked, [Is].True)
        Scan(Slip)
        Assert.That(MainWindow.txbResult.Text, [Is].EqualTo("읽기완료"))
        Assert.That(Rows(), [Is].EqualTo({New String() {"프로 페이스", "3", "0"}, New String() {"수분 젤", "1", "0"}}))
    End Sub
End Class
