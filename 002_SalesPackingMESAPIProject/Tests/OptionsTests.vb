Imports System.IO
Imports System.Reflection

' The options page: manager login, settings saved and read back and packing events.
Public Class OptionsTests
    Inherits StationTest

    ' The manager account is one of the program's settings (App.config).
    Private Shared ReadOnly ManagerId As String = Configuration.ConfigurationManager.AppSettings("ManagerId")
    ''' <summary>
    ''' Both values are read from App.config, so these tests depend on those two keys being present.
    ''' </summary>
    Private Shared ReadOnly ManagerPassword As String = Configuration.ConfigurationManager.AppSettings("ManagerPassword")

    ''' <summary>Manager login dialog answers: each (id, password) with 확인; 취소 if the last leaves it open.</summary>
    Private Shared Sub AnswerManagerLogin(ParamArray entries()() As String)
        ' One dialog answer is queued per entry, in order.
        For Each entry In entries
            ' Is compares references, so the last entry is found even if another entry has the
            ' same id and password.
            Dim last As Boolean = entry Is entries.Last()
            WhenShown(Of loginForm)(Sub(form)
                                        form.txbUserid.Text = entry(0)
                                        form.txbUserpw.Text = entry(1)
                                        form.OK.PerformClick()
                                        ' If OK left the dialog open (no DialogResult set), 취소
                                        ' closes it; otherwise the dialog would stay up and block
                                        ' the test.
                                        If last And form.DialogResult = DialogResult.None Then form.Cancel.PerformClick()
                                    End Sub)
        Next
    End Sub

    Private Shared Sub Raise(control As Control, method As String, args As EventArgs)
        ' OnDoubleClick is a protected method, so it is found through reflection on the control's
        ' type and called directly; Pump(100) then lets the resulting UI work run.
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {args})
        Pump(100)
    End Sub

    <Test>
    Public Sub ManagerLoginUnlocksThePcNumber()
        Start()
        Click(MainWindow.btnOption)
        ' An empty id gives the first message and a wrong password gives the second; the second
        ' entry is the last, so 취소 closes the dialog.
        AnswerManagerLogin({"", ""}, {ManagerId, "wrong"})
        Raise(MainWindow.lbPCNum, "OnDoubleClick", EventArgs.Empty)
        WaitUntil(Function() Not SalesPacking_MES_API_Project.My.MyProject.Forms.loginForm.Visible)
        Assert.That(Shown, [Is].EqualTo({"아이디를 입력하여 주십시오.", "아이디 혹은 비밀번호를 잘못 입력하였습니다."}))
        ' A refused login leaves the PC number locked.
        Assert.That(MainWindow.txbPCNum.Enabled, [Is].False)
        AnswerManagerLogin({ManagerId, ManagerPassword})
        Raise(MainWindow.lbPCNum, "OnDoubleClick", EventArgs.Empty)
        WaitUntil(Function() Not SalesPacking_MES_API_Project.My.MyProject.Forms.loginForm.Visible)
        ' Only an accepted login closes the dialog with OK.
        Assert.That(SalesPacking_MES_API_Project.My.MyProject.Forms.loginForm.DialogResult, [Is].EqualTo(DialogResult.OK), "a good login closes the dialog")
        Assert.That(MainWindow.txbPCNum.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub ChangedSettingsAreSavedOnLeavingAndReadAtTheNextStart()
        Start()
        Click(MainWindow.btnOption)
        ' Three changes are made: mode 2, the printer check and a weight margin of 30.
        Click(MainWindow.rdbMode2)
        Click(MainWindow.ckbPrinter)
        MainWindow.txbWeightPlus.Text = "30"
        Click(MainWindow.btnOpExit)
        ' Leaving the options page with changes asks whether to save; the files below show that
        ' the changes were saved.
        Assert.That(Shown, [Is].EqualTo({"변경된 정보가 존재합니다. 저장하시겠습니까?"}))
        Dim config As String = Path.Combine(BaseDir, "Config")
        ' The second field is 1 for mode 2 (ModeTwoStopsAtTheSetCount configures it the same way),
        ' the third check flag is the printer check, and the fourth DivideConfig field is the
        ' weight margin.
        Assert.That(File.ReadAllText(Path.Combine(config, "ComportConfig.ini")), [Is].EqualTo("^1^0^3^0^1"))
        Assert.That(File.ReadAllText(Path.Combine(config, "CheckConfig.ini")), [Is].EqualTo("False^True^True^False"))
        Assert.That(File.ReadAllText(Path.Combine(config, "DivideConfig.ini")), [Is].EqualTo("1^E040221^ORD^30^50^500"))
        ' A second Start reads the saved files back in.
        Start()
        Assert.That(MainWindow.rdbMode2.Checked And MainWindow.ckbPrinter.Checked, [Is].True)
        Assert.That(MainWindow.txbWeightPlus.Text, [Is].EqualTo("30"))
        ' In mode 2 the packing label reads 제한수량.
        Assert.That(MainWindow.lbPacking.Text, [Is].EqualTo("제한수량"))
    End Sub

    <Test>
    Public Sub PackingEventsAreRegisteredAndDeleted()
        AddFaceCartridges()
        AddGel()
        Start()
        Click(MainWindow.btnOption)
        MainWindow.txbEvSearch.Text = "카트리지"
        ' Searching by part of the name (카트리지) finds the face cartridge and fills in its item
        ' code.
        Click(MainWindow.btnEvSearch)
        Assert.That(MainWindow.txbEvCode.Text, [Is].EqualTo(FaceCartridge))
        ' Register is pressed after each field is filled in: three refusals, in the order asserted
        ' below, and the fourth press registers the event.
        Click(MainWindow.btnReg)
        MainWindow.txbEventName.Text = "여름 행사"
        Click(MainWindow.btnReg)
        MainWindow.txbEvCount.Text = "3"
        Click(MainWindow.btnReg)
        MainWindow.txbLimit.Text = "5"
        Click(MainWindow.btnReg)
        Assert.That(Shown, [Is].EqualTo({"이벤트명을 작성하여 주세요.", "수량을 입력하여 주세요.", "제한 수량을 입력하여 주세요."}))
        Assert.That(Db.Scalar("SELECT CONCAT(EventName, '/', ItemCode, '/', ItemCount, '/', LimitCount) FROM telranorTesterDB.telranorPackEvent"), [Is].EqualTo("여름 행사/" & FaceCartridge & "/3/5"))
        Assert.That(MainWindow.dgvEvent.Rows(0).Cells(1).Value, [Is].EqualTo("여름 행사"))

        ' The event name 여름 행사 is still in its box, so this registers a second 여름 행사 event, this
        ' time for the gel.
        MainWindow.txbEvSearch.Text = "젤"
        Click(MainWindow.btnEvSearch)
        MainWindow.txbEvCount.Text = "1"
        Click(MainWindow.btnReg)
        MainWindow.txbEventName.Text = "가을 행사"
        MainWindow.txbEvSearch.Text = "카트리지"
        Click(MainWindow.btnEvSearch)
        MainWindow.txbEvCount.Text = "2"
        Click(MainWindow.btnReg)
        ' Three events are registered: 여름 행사 twice (cartridge and gel) and 가을 행사 for the
        ' cartridge.
        Assert.That(Db.Scalar("SELECT COUNT(*) FROM telranorTesterDB.telranorPackEvent"), [Is].EqualTo(3))

        MainWindow.txbEventDel.Text = "가을 행사"
        ' Deleting by name removes only the 가을 행사 row.
        Click(MainWindow.btnEventDel)
        Assert.That(Db.Scalar("SELECT COUNT(*) FROM telranorTesterDB.telranorPackEvent"), [Is].EqualTo(2))
        ' Row 1 is the gel's 여름 행사 row; removing it leaves only the cartridge event.
        MainWindow.dgvEvent.CurrentCell = MainWindow.dgvEvent.Rows(1).Cells(1)
        Click(MainWindow.btnEvRowDel)
        Assert.That(Db.Scalar("SELECT ItemCode FROM telranorTesterDB.telranorPackEvent"), [Is].EqualTo(FaceCartridge))
        ' Deleting all events needs a manager login; with the wrong password nothing is deleted
        ' and the helper cancels the dialog.
        AnswerManagerLogin({ManagerId, "wrong"})
        Click(MainWindow.btnEvAllDel)
        Assert.That(Db.Scalar("SELECT COUNT(*) FROM telranorTesterDB.telranorPackEvent"), [Is].EqualTo(1))
        AnswerManagerLogin({ManagerId, ManagerPassword})
        Click(MainWindow.btnEvAllDel)
        Assert.That(Db.Scalar("SELECT COUNT(*) FROM telranorTesterDB.telranorPackEvent"), [Is].EqualTo(0))
        Assert.That(LastShown, [Is].EqualTo("등록된 데이터가 모두 삭제되었습니다."))
        ' The new event is written straight to the table, so the grid shows it only after the
        ' reset button reloads the list.
        AddEvent("겨울 행사", Gel, 1, 1)
        Click(MainWindow.btndgvReset)
        Assert.That(MainWindow.dgvEvent.Rows(0).Cells(1).Value, [Is].EqualTo("겨울 행사"))
    End Sub
End Class
