' Manages the main form's product list, screen resets, option panel, scale serial port and config
' files. ListSetting builds three read-only text boxes per prodArray row. stateTxbClear and
' txbClearFunc later dispose those boxes by the names in txbNameSelect, so varDataSetting must
' fill that table before either runs. The reset routines chain varClear with the list, result,
' main and cart resets to return to the just-loaded state. Opening the option panel loads four
' config files; closing it can save them and then reapplies the settings, and openSerial opens one
' of two scale ports on weightForm. ListSetting, openSerial and packingRun report failure by
' returning True or False.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Management
Imports System.Net.Sockets
Imports System.Text

Partial Public Class mainForm
    Inherits Form

    ''' <summary>
    ''' Returns True to mean stop or failure and False once the list is built, so callers halt on
    ''' True.
    ''' </summary>
    Private Function ListSetting() As Boolean
        Try

            If StartSwitch = True Then
                ' In mode 2 with the new QR style, the packing code is checked first. A True from
                ' PKCodeCheck returns at once, a True from PKCodeSearch shows a registration error
                ' and returns, and only two Falses fall through to building. Other modes return
                ' when setCodeParsing fails.
                If rdbMode2.Checked = True And rdbNew.Checked = True Then
                    nowFullCount = 0
                    If PKCodeCheck() = True Then
                        Return True
                    ElseIf PKCodeSearch() = True Then
                        errorOut("등록오류")
                        Return True
                    End If
                Else
                    If setCodeParsing() = False Then
                        Return True
                    End If
                End If
            End If
            'prodArray의 row개수 만큼 텍스트박스 생성.
            Dim txbTopPoint As Integer = Nothing
            ' prodArray is indexed (field, row), so its second dimension counts rows and
            ' prodRowCount is the last row index. A one-row array gives 0 and builds a single row
            ' of three boxes.
            Dim prodRowCount As Integer = prodArray.GetLength(1) - 1
            ReDim txbArrayList(prodRowCount, 2)
            ' Old boxes are found through the panel by name, not through txbArrayList, so the
            ' ReDim above does not stop them being disposed.
            stateTxbClear()

            For i As Integer = 0 To prodRowCount
                For j As Integer = 0 To 2
                    Dim txbCreate As New TextBox

                    ' The first row starts 5 pixels down. Each later row moves down once, on its
                    ' first column, by prodInfoHeight + locplus, so a row's three boxes share one
                    ' top and row 2 sits at 5 + 2 × (prodInfoHeight + locplus).
                    If i = 0 Then
                        txbTopPoint = 5
                    Else
                        If j = 0 Then
                            txbTopPoint += (prodInfoHeight + locplus)
                        End If
                    End If

                    ' Each name is the column prefix plus the row index, e.g. txbProdCountB3 for
                    ' row 3, column 1. txbClearFunc relies on these exact names.
                    txbCreate.Name = txbNameSelect(j) & i
                    pnProdList.Controls.Add(txbCreate)
                    txbArrayList(i, j) = txbCreate

                    txbCreate.Font = New System.Drawing.Font("한컴 고딕", 28, System.Drawing.FontStyle.Bold)
                    txbCreate.Size = New System.Drawing.Size(prodInfoWidth(j), prodInfoHeight)
                    ' The x positions and widths come from varDataSetting. Column 1 starts at 718
                    ' and is 110 wide, so it ends at 828, where column 2 begins.
                    txbCreate.Location = New System.Drawing.Point(prodInfoRow(j), txbTopPoint)
                    'UI생성.
                    If j = 0 Or j = 1 Then
                        ' Columns 0 and 1 show prodArray fields 1 and 2 of the row, while column 2
                        ' starts at zero as the running count.
                        txbCreate.Text = prodArray(j + 1, i)
                    Else
                        txbCreate.Text = "0"
                    End If
                    txbCreate.ReadOnly = True
                    pnProdList.Refresh()
                    '색깔지정 및 새로고침

                    txbColorReset(i, txbCreate)
                Next
                ' The two count columns are centred once the row's boxes exist; the name column
                ' keeps the default alignment.
                txbArrayList(i, 1).TextAlign = HorizontalAlignment.Center
                txbArrayList(i, 2).TextAlign = HorizontalAlignment.Center
            Next

            ' Copying playCode into orderCode and setting orderSwitch marks the list as loaded;
            ' varClear clears orderSwitch again.
            orderCode = playCode
            orderSwitch = True

            If ckbPrinter.Checked = True Then
                ' With the printer option on, printSerial is cut back to one element each time a
                ' list is built.
                ReDim printSerial(0)
            End If

            Return False

        Catch ex As Exception

            ' Any exception shows a short error in the result box, then the detail in the modal
            ' dialog, and returns True like a failed check.
            errorOut("등록오류")
            errorGen("리스트를 처리하는 도중 오류가 발생하였습니다." & vbNewLine & ex.Message)

            Return True
        End Try
    End Function

    '텍스트박스 생성과정에서 색깔 지정
    Private Sub txbColorReset(row As Integer, setTb As TextBox)
        ' Even rows (0, 2, …) get Moccasin and odd rows Lavender; Refresh repaints the box at
        ' once.
        If row Mod 2 = 0 Then
            setTb.BackColor = Color.Moccasin
        Else
            setTb.BackColor = Color.Lavender
        End If

        setTb.Refresh()
    End Sub

    ''' <summary>
    ''' Only when the API option is checked, copies prodArray into an apiArray of the same shape.
    ''' Field 7 is overridden with 1 in rows whose item code contains setCodeSort anywhere; InStr is
    ''' 1-based, so any match is at least 1. Other rows keep the copied value.
    ''' </summary>
    Private Sub apiBackupData()
        If ckbAPIuse.Checked = True Then
            ReDim apiArray(prodArray.GetLength(0) - 1, prodArray.GetLength(1) - 1)

            For i As Integer = 0 To prodArray.GetLength(1) - 1
                For j As Integer = 0 To prodArray.GetLength(0) - 1
                    apiArray(j, i) = prodArray(j, i)
                    If j = 7 Then
                        If InStr(prodArray(itemCode.code, i), setCodeSort) > 0 Then
                            apiArray(j, i) = 1
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    '리스트 텍스트박스 초기화
    Private Sub stateTxbClear()
        Dim clearState As Boolean = False
        ' Each list row owns three boxes, so dividing the panel's control count by three gives the
        ' rows to dispose. For example, 12 controls give 4 rows, and an empty panel does nothing.
        Dim txbTotalCount As Integer = pnProdList.Controls.Count / 3
        If txbTotalCount <> 0 Then
            clearState = True
        Else
            clearState = False
        End If

        If clearState = True Then
            Call txbClearFunc(txbTotalCount)
        End If
    End Sub

    '생성된 텍스트박스 디스포즈
    Private Sub txbClearFunc(txbCount As Integer)

        ' Walks from the last row down to 0 and disposes each row's three boxes by name, which
        ' takes them off the panel. The names must match those ListSetting built.
        For i As Integer = txbCount - 1 To 0 Step -1
            pnProdList.Controls(txbNameSelect(0) & i).Dispose()
            pnProdList.Controls(txbNameSelect(1) & i).Dispose()
            pnProdList.Controls(txbNameSelect(2) & i).Dispose()
        Next
    End Sub

    ''' <summary>
    ''' End stops the whole application at once rather than just closing this form.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        End
    End Sub

    ''' <summary>
    ''' Toggles the MES login. When logged out, only an OK from the login dialog enables the API
    ''' option, and it reapplies stateFormSetting unless mode 2 is selected. When logged in, it logs
    ''' off and disables the API option.
    ''' </summary>
    Private Sub btnLoginTest_Click(sender As Object, e As EventArgs) Handles btnLoginTest.Click
        '로그인
        If loginForm.loginUse = False Then
            loginForm.loginMode = True
            If loginForm.ShowDialog() = DialogResult.OK Then
                If rdbMode2.Checked = False Then
                    stateFormSetting()
                End If

                ckbAPIuse.Checked = True
            End If
        Else
            logOff()
            ckbAPIuse.Checked = False
        End If

        txbProdSN.Focus()
    End Sub

    Private Sub logOff()
        ' Restores the two-line login caption and clears the login flag, user access and the shown
        ' ID.
        btnLoginTest.Text = "MES" & vbNewLine & "로그인"
        loginForm.loginUse = False
        userAccess = Nothing
        lbMESid.Text = "OFF"
    End Sub

    ''' <summary>
    ''' Fills the lookup tables that the rest of the form indexes by enum. These are the JSON key
    ''' names for API parsing, the list column names, widths and x positions for ListSetting, the
    ''' config file names for saveConfig, and the option controls grouped for loading and saving. It
    ''' must run before any of them are read.
    ''' </summary>
    Private Sub varDataSetting()
        '인덱스 변수 설정

        codeState(codeStateList.ERP) = txbIdenERP.Text
        codeState(codeStateList.MES) = txbIdenMES.Text
        '코드변수 설정
        apiCommand(parsingCode.data) = "data"
        apiCommand(parsingCode.row) = "rows"
        apiCommand(parsingCode.id) = "id"
        apiCommand(parsingCode.itemcount) = "expectedOutCount"
        apiCommand(parsingCode.regDate) = "createdAt"
        apiCommand(parsingCode.account) = "Partner"
        apiCommand(parsingCode.code) = "code"
        apiCommand(parsingCode.name) = "name"
        apiCommand(parsingCode.orderDetail) = "OrderDetail"
        apiCommand(parsingCode.orderSheet) = "OrderSheet"
        apiCommand(parsingCode.ordererCode) = "customerId"
        apiCommand(parsingCode.ordererName) = "receiverName"
        apiCommand(parsingCode.phone) = "receiverPhoneNumber"
        apiCommand(parsingCode.zip) = "receiverZipCode"
        apiCommand(parsingCode.refer) = "description"
        apiCommand(parsingCode.address) = "receiverAddress"
        apiCommand(parsingCode.item) = "Item"
        apiCommand(parsingCode.state) = "state"

        itemCommand(0) = "code"
        itemCommand(1) = "name"
        itemCommand(2) = "expectedOutCount"

        '리스트 가로배열 변수 설정
        txbNameSelect(0) = "txbProdName"
        txbNameSelect(1) = "txbProdCountB"
        txbNameSelect(2) = "txbProdCountC"
        prodInfoWidth(0) = 710
        prodInfoWidth(1) = 110
        prodInfoWidth(2) = 110
        prodInfoRow(0) = prodInfoStartCol
        prodInfoRow(1) = 718
        prodInfoRow(2) = 828

        ' Each entry becomes a file named Config\<entry>.ini in saveConfig.
        saveCommand(saveList.comport) = "ComportConfig"
        saveCommand(saveList.ckbData) = "CheckConfig"
        saveCommand(saveList.divideCode) = "DivideConfig"
        saveCommand(saveList.print) = "PrintConfig"
        saveCommand(saveList.lastCount) = "CountBackUp"

        'Config 제어명령 설정
        optionCkb(optionCkbList.weight) = ckbWeight
        optionCkb(optionCkbList.barcode) = chbUseBarcode
        optionCkb(optionCkbList.printer) = ckbPrinter
        optionCkb(optionCkbList.api) = ckbAPIuse

        optionTxb(optionTxbList.comCode) = txbPCNum
        optionTxb(optionTxbList.erpCode) = txbIdenERP
        optionTxb(optionTxbList.mesCode) = txbIdenMES
        optionTxb(optionTxbList.weightPlus) = txbWeightPlus
        optionTxb(optionTxbList.weightMinus) = txbWeightMinus
        optionTxb(optionTxbList.autoCount) = txbAutoCount

        optionprint(printTxbList.name) = txbPrintName
        optionprint(printTxbList.label) = txblabelAd
        optionprint(printTxbList.barcode) = txbBarValue
        optionprint(printTxbList.text) = txbtxtValue
        optionprint(printTxbList.labro) = txblaBro
        optionprint(printTxbList.lazeb) = txblaZeb

        mySQLAddress.countDBCommand()
    End Sub


    Private Sub varClear()
        ' Empties the order state: one-element arrays, cleared codes, zeroed weight and counts,
        ' and orderSwitch False so no list counts as loaded.
        ReDim prodArray(0, 0)
        ReDim txbArrayList(0, 0)
        playCode = Nothing
        DBCmd = Nothing
        orderSwitch = False
        typeNum = Nothing
        scanCode = Nothing
        modelNum = Nothing
        weightSum = 0
        nowFullCount = 0
        tgtFullCount = 0
        playCode = Nothing
        invoiceCode = Nothing
        ' Clears indexes 0 to 8 of apiData and setInfo, so both arrays need at least nine
        ' elements.
        For i As Integer = 0 To 9 - 1
            apiData(i) = Nothing
        Next

        For i As Integer = 0 To 9 - 1
            setInfo(i) = Nothing
        Next
    End Sub

    Private Sub startTxbResult()
        ' Puts the result box into its waiting state; the packing code box is reset only in mode
        ' 1.
        txbResult.Text = "대기중"
        txbResult.BackColor = Color.LemonChiffon
        If rdbMode1.Checked = True Then
            txbPacking.Text = "패킹 코드"
            txbPacking.BackColor = Color.Azure
        End If
    End Sub

    Private Sub successGen(outText As String)

        ' The green counterpart of errorOut's red result box.
        txbResult.Text = outText
        txbResult.BackColor = Color.Green

    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Call resetPlay()
    End Sub

    '변수 및 텍스트 모두 초기화(첫 로드중인 상태와 동일)
    Private Sub resetPlay()

        ' In the packing mode with the main panel shown, packingReset reruns packing from packKey
        ' after the clear. The result box is then set back to waiting.
        Call resetFunc()
        If modeSwitch = True And pnMain.Visible = True Then
            Call packingReset()
        End If

        txbResult.Text = "대기중"
        txbResult.BackColor = Color.LemonChiffon

        txbProdSN.Focus()
    End Sub
    Private Sub packingReset()
        ' Reuses packKey as the play code for packingRun; a False result shows a red failure.
        playCode = packKey
        If packingRun() = False Then
            txbResult.BackColor = Color.Red
            txbResult.Text = "처리실패"
        End If
    End Sub

    Private Sub resetFunc()

        ' varClear empties the data first, then the list boxes are disposed and the result, main
        ' and cart boxes reset.
        Call varClear()
        Call stateTxbClear()
        Call startTxbResult()
        Call mainClear()
        Call cartClear()
    End Sub
    Private Sub btnMore_Click(sender As Object, e As EventArgs) Handles btnMore.Click
        ' The count window opens only when loadLocalFile returns True.
        If loadLocalFile() = True Then
            countForm.ShowDialog()
        End If

    End Sub

    '카운트 대시보드
    Private Sub countOut()
        ' Fills the dashboard with the counts mySQLAddress returns for each product type, then for
        ' the gel and ample items.
        txbCount.Text = mySQLAddress.prodComCount(prodDB.packingCount)
        txbProSet.Text = mySQLAddress.prodComCount(prodDB.proset)
        txbProFace.Text = mySQLAddress.prodComCount(prodDB.proface)
        txbProEye.Text = mySQLAddress.prodComCount(prodDB.proeye)
        txbProBody.Text = mySQLAddress.prodComCount(prodDB.probody)
        txbLuxSet.Text = mySQLAddress.prodComCount(prodDB.luxset)
        txbLuxFace.Text = mySQLAddress.prodComCount(prodDB.luxface)
        txbLuxEye.Text = mySQLAddress.prodComCount(prodDB.luxeye)
        txbLuxBody.Text = mySQLAddress.prodComCount(prodDB.luxbody)
        txbMAX.Text = mySQLAddress.prodComCount(prodDB.maximum)

        txbGel.Text = mySQLAddress.comComCount(comDB.gel)
        txbAmp.Text = mySQLAddress.comComCount(comDB.ample)
    End Sub

    Private Sub cartClear()
        ' Both the cart and main groups reset in three steps: text to N/A, background to
        ' AliceBlue, then Refresh so the change paints before any further blocking work.
        carttextReset()
        cartColorReset()
        cartRefresh()
    End Sub

    Private Sub cartRefresh()
        txbCmodel.Refresh()
        txbCfaceSN.Refresh()
        txbCfaceShot.Refresh()
        txbCeyeSN.Refresh()
        txbCeyeShot.Refresh()
        txbCbodySN.Refresh()
        txbCbodyShot.Refresh()
        txbCmodel.Refresh()
        txbCagent.Refresh()
    End Sub

    Private Sub cartColorReset()
        txbCmodel.BackColor = Color.AliceBlue
        txbCfaceSN.BackColor = Color.AliceBlue
        txbCfaceShot.BackColor = Color.AliceBlue
        txbCeyeSN.BackColor = Color.AliceBlue
        txbCeyeShot.BackColor = Color.AliceBlue
        txbCbodySN.BackColor = Color.AliceBlue
        txbCbodyShot.BackColor = Color.AliceBlue
        txbCmodel.BackColor = Color.AliceBlue
        txbCagent.BackColor = Color.AliceBlue
    End Sub

    Private Sub carttextReset()
        txbCmodel.Text = "N/A"
        txbCfaceSN.Text = "N/A"
        txbCfaceShot.Text = "N/A"
        txbCeyeSN.Text = "N/A"
        txbCeyeShot.Text = "N/A"
        txbCbodySN.Text = "N/A"
        txbCbodyShot.Text = "N/A"
        txbCmodel.Text = "N/A"
        txbCagent.Text = "N/A"
    End Sub

    Private Sub mainClear()
        mainTextReset()
        mainColorReset()
        mainRefresh()
    End Sub

    Private Sub mainRefresh()
        txbMmodel.Refresh()
        txbMdevSN.Refresh()
        txbMdevShot.Refresh()
        txbMfaceSN.Refresh()
        txbMfaceShot.Refresh()
        txbMeyeSN.Refresh()
        txbMeyeShot.Refresh()
        txbMnt.Refresh()
        txbMagent.Refresh()
    End Sub

    Private Sub mainColorReset()
        txbMmodel.BackColor = Color.AliceBlue
        txbMdevSN.BackColor = Color.AliceBlue
        txbMdevShot.BackColor = Color.AliceBlue
        txbMfaceSN.BackColor = Color.AliceBlue
        txbMfaceShot.BackColor = Color.AliceBlue
        txbMeyeSN.BackColor = Color.AliceBlue
        txbMeyeShot.BackColor = Color.AliceBlue
        txbMnt.BackColor = Color.AliceBlue
        txbMagent.BackColor = Color.AliceBlue
    End Sub

    Private Sub mainTextReset()
        txbMmodel.Text = "N/A"
        txbMdevSN.Text = "N/A"
        txbMdevShot.Text = "N/A"
        txbMfaceSN.Text = "N/A"
        txbMfaceShot.Text = "N/A"
        txbMeyeSN.Text = "N/A"
        txbMeyeShot.Text = "N/A"
        txbMnt.Text = "N/A"
        txbMagent.Text = "N/A"
    End Sub
    Private Sub errorOut(ByVal errorStr As String)
        ' Shows the short error in red in the result box; errorGen shows the detail.
        txbResult.Text = errorStr
        txbResult.BackColor = Color.Red
    End Sub

    Public Sub errorGen(ByVal errorDetail As String)
        ' Public so other forms can call it. It writes the detail into errorOkNg and shows it
        ' modally, so the caller waits until the dialog closes.
        errorOkNg.txbOkNg.Text = errorDetail
        errorOkNg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles both the option and option-exit buttons, and the main panel's visibility decides the
    ''' direction. Opening stops the auto-success timer, clears and refills the option fields, loads
    ''' config indexes 0 to 3 and refreshes the grids.
    ''' </summary>
    Private Sub btnOption_Click(sender As Object, e As EventArgs) Handles btnOption.Click, btnOpExit.Click
        '열기/닫기
        If pnMain.Visible = True Then 'Open.
            autoSuccess = False
            successTimer.Enabled = False
            Call optionTxtClear()
            Call optionSetting()
            Call fullLoad(sender, e)
            Call dgvRefresh()
        Else 'Close.
            '변경점판단 textbox
            If textChange = True Or ckbChange = True Or printChange = True Then
                ' Asks only when a text, check box or print setting changed. OK writes indexes 0
                ' to 3, which leaves out the autoCount file (index 4). Either way, fullLoad then
                ' runs loadConfig for the same four indexes.
                If MsgBox("변경된 정보가 존재합니다. 저장하시겠습니까?", vbCritical + vbQuestion + vbOKCancel) = MsgBoxResult.Ok Then
                    For i As Integer = 0 To 3
                        Call saveConfig(i)
                    Next
                End If
            End If

            Call fullLoad(sender, e)

            Call resetPlay()
            Call eventRelease()

            Call mainSetting()
            Call invEnable()
            programRunSwitch = False

            txbProdSN.Focus()
        End If
    End Sub

    Private Sub modeUpdate(sender As Object, e As EventArgs)
        ' Passes True to modeSetting for mode 1 and False for any other mode.
        If rdbMode1.Checked = True Then
            Call modeSetting(True, sender, e)
        Else
            Call modeSetting(False, sender, e)
        End If
    End Sub

    Private Sub optionTxtClear()
        ' Clears the option inputs and grids and resets the three change flags, so only edits made
        ' after opening trigger the save prompt. The port list is emptied and the serial button
        ' goes back to its scan step.
        txbWeightPlus.Text = Nothing
        txbWeightMinus.Text = Nothing


        txbEventName.Text = Nothing
        txbEvName.Text = Nothing
        txbEvCode.Text = Nothing
        txbEvCount.Text = Nothing
        txbEvFace.Text = Nothing
        txbEvEye.Text = Nothing
        txbEventDel.Text = Nothing

        txbIdenERP.Text = Nothing
        txbIdenMES.Text = Nothing

        textChange = False
        ckbChange = False
        printChange = False

        cmdSerial.Text = "스캔"

        cboComPort.Items.Clear()

        dgvEvent.Rows.Clear()
        dgvSearch.Rows.Clear()

        txbEvFace.Visible = True
        txbEvEye.Visible = True

    End Sub
    Private Sub cmdSerial_Click(sender As Object, e As EventArgs) Handles cmdSerial.Click
        ' A two-step button keyed on its caption. The first press lists the ports and switches to
        ' connect. The second closes the CAS port, opens the selected port through openSerial,
        ' switches back to scan and saves the port config file.
        If cmdSerial.Text = "스캔" Then
            LoadComport()
            cmdSerial.Text = "연결"
        Else
            'QW모드일때와 일반적인 CAS일때 각각 다르게 버튼이 동작하도록 설정
            weightForm.cmdSerialPort.Close()

            Dim portString As String = cboComPort.SelectedItem
            openSerial(portString)

            cmdSerial.Text = "스캔"

            Call saveConfig(saveList.comport)

        End If
    End Sub

    '자동로딩 작업후 해당 조건의 경우서버자동동작.
    Private Sub ReconnectSerialPort()
        ' Reopens the scale port only when weighing is on and a port is selected; errors reach the
        ' debug output only.
        Try
            '설정된 모드확인
            If ckbWeight.Checked AndAlso cboComPort.SelectedItem IsNot Nothing Then
                Dim portString As String = cboComPort.SelectedItem.ToString()
                If portString <> "" Then
                    openSerial(portString)
                End If
            End If
        Catch ex As Exception
            Debug.Print("시리얼 포트 재연결 오류: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True on failure and False on success or when weighing is off. QW mode opens
    ''' QWSerialPort at 4800 baud, 8 data bits, no parity, one stop bit, with ASCII text. Other
    ''' modes open cmdSerialPort at 9600 baud with the same framing. Both ports are closed first, so
    ''' at most one is left open.
    ''' </summary>
    Private Function openSerial(serialName As String)
        Try
            'serialPort 
            If ckbWeight.Checked Then
                '설정된 콤보박스 시리얼이 빈칸인 경우 체크문 실행
                If serialName <> "" Or serialName <> Nothing Then

                    'QW 방식
                    If rdbWeightQW.Checked = True Then
                        Debug.Print("QW 시리얼 포트 설정 시작")

                        ' 포트 초기화
                        If weightForm.QWSerialPort.IsOpen Then
                            weightForm.QWSerialPort.Close()
                        End If
                        If weightForm.cmdSerialPort.IsOpen Then
                            weightForm.cmdSerialPort.Close()
                        End If


                        ' QW 포트 설정
                        With weightForm.QWSerialPort
                            .PortName = serialName
                            .BaudRate = 4800
                            .DataBits = 8
                            .Parity = IO.Ports.Parity.None
                            .StopBits = IO.Ports.StopBits.One
                            .Handshake = IO.Ports.Handshake.None
                            .Encoding = System.Text.Encoding.ASCII
                        End With
                        weightForm.QWSerialPort.Open()
                        Debug.Print("QW 시리얼 통신 성공: " & serialName)
                        Return False
                    Else
                        Debug.Print("일반 시리얼 포트 설정 시작")

                        ' CAS 포트 초기화
                        If weightForm.cmdSerialPort.IsOpen Then
                            weightForm.cmdSerialPort.Close()
                        End If
                        If weightForm.QWSerialPort.IsOpen Then
                            weightForm.QWSerialPort.Close()
                        End If

                        ' CAS 포트 설정
                        With weightForm.cmdSerialPort
                            .PortName = serialName
                            .BaudRate = 9600
                            .DataBits = 8
                            .Parity = IO.Ports.Parity.None
                            .StopBits = IO.Ports.StopBits.One
                            .Handshake = IO.Ports.Handshake.None
                        End With
                        weightForm.cmdSerialPort.Open()
                        Debug.Print("일반 시리얼 통신 성공: " & serialName)
                        Return False
                    End If
                Else
                    errorOut("통신설정오류")
                    errorGen("시리얼 포트를 설정하여 주십시오.")
                    ' With the main panel shown, the click opens the option panel so the operator
                    ' can choose a port.
                    If pnMain.Visible = True Then
                        btnOption.PerformClick()
                    End If
                    Return True
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            errorOut("통신설정오류")
            errorGen("COM포트 에러 발생 : " & ex.Message & " (포트: " & serialName & ")")
            ' Same as above: after any port exception, the option panel opens from the main
            ' screen.
            If pnMain.Visible = True Then
                btnOption.PerformClick()
            End If
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Fills the combo box from SerialPort.GetPortNames and writes a prompt into its text, leaving
    ''' the user to choose a port before connecting.
    ''' </summary>
    Private Sub LoadComport()
        Try
            cboComPort.Items.Clear()
            Dim currentPort As String() = IO.Ports.SerialPort.GetPortNames()

            For i As Integer = 0 To currentPort.Length - 1
                cboComPort.Items.Add(currentPort(i))
            Next

            cboComPort.Text = "PRESS!"

        Catch ex As Exception
            errorOut("통신설정오류")
            errorGen("시리얼 포트를 불러오는 도중 오류가 발생하였습니다." & ex.Message)
        End Try
    End Sub
    '설정파일 생성(1.통신설정,2.체크여부,3.가공처리설정)(구간 수정 이상무)
    Private Sub saveConfig(ByVal saveType As Int16)
        ' Writes one settings file, Config\<saveCommand(saveType)>.ini under the application
        ' folder, as a single line of values joined by "^". Index 1 holds the port and radio
        ' choices, 0 the four check boxes as True/False, 2 the text options, 3 the printer
        ' settings and 4 autoCount. Any other index shows an error and writes nothing.
        Try
            Dim configFolder As String = AppDomain.CurrentDomain.BaseDirectory & "\" & "Config"
            Call dirUse(configFolder)

            Dim saveFile As String = configFolder & "\" & saveCommand(saveType) & ".ini"
            Dim tempStr As String

            Select Case saveType
                Case 1
                    Dim modeVal As Int16
                    If rdbMode1.Checked = True Then
                        modeVal = 0
                    ElseIf rdbMode2.Checked = True Then
                        modeVal = 1
                    Else
                        modeVal = 2
                    End If

                    Dim autoVal As Int16
                    If rdbAuto1.Checked = True Then
                        autoVal = 0
                    ElseIf rdbAuto2.Checked = True Then
                        autoVal = 1
                    Else
                        autoVal = 2
                    End If

                    Dim weightVal As Int16
                    If rdbWeightAuto.Checked = True Then
                        weightVal = 0      ' 자동
                    ElseIf rdbWeightCAS.Checked = True Then
                        weightVal = 1      ' CAS
                    ElseIf rdbWeightQW.Checked = True Then
                        weightVal = 2      ' QW 통신
                    Else
                        weightVal = 3      ' 사용안함
                    End If

                    Dim mesApiVal As Int16
                    If rdbMesDbAPI.Checked = True Then
                        mesApiVal = 0
                    Else
                        mesApiVal = 1
                    End If

                    Dim qrCodeVal As Int16
                    If rdbNew.Checked = True Then
                        qrCodeVal = 0      ' 새식(패킹코드 없음)
                    Else
                        qrCodeVal = 1      ' 기존식(패킹코드 존재)
                    End If

                    ' For example, COM3 with mode 1, the second auto option, the CAS scale, the
                    ' MES DB API and the new QR style gives "COM3^0^1^1^0^0". With no port
                    ' selected, the first field is empty.
                    tempStr = cboComPort.SelectedItem & "^" & modeVal & "^" & autoVal & "^" & weightVal & "^" & mesApiVal & "^" & qrCodeVal

                Case 0 'checkbox
                    tempStr = optionCkb(optionCkbList.weight).Checked & "^" & optionCkb(optionCkbList.barcode).Checked & "^" & optionCkb(optionCkbList.printer).Checked & "^" & optionCkb(optionCkbList.api).Checked
                Case 2 'textbox convert
                    tempStr = txbPCNum.Text & "^" & txbIdenERP.Text & "^" & txbIdenMES.Text & "^" & txbWeightPlus.Text & "^" & txbWeightMinus.Text & "^" & txbAutoCount.Text
                Case 3 'printerConfig
                    Dim comboSel As Int16
                    ' comboSel stays 0 when neither paper radio is checked, so that case saves the
                    ' same as the first paper size.
                    If rdbPaper20.Checked = True Then
                        comboSel = 0
                    ElseIf rdbPaper30.Checked = True Then
                        comboSel = 1
                    End If
                    tempStr = txbPrintName.Text & "^" & txblabelAd.Text & "^" & txbBarValue.Text & "^" & txbtxtValue.Text & "^" & txblaBro.Text & "^" & txblaZeb.Text & "^" & comboSel
                Case 4 'autoCount
                    tempStr = autoCount
                Case Else
                    errorOut("설정오류")
                    errorGen("Config 파일을 저장하는 과정에서 오류가 발생하였습니다.")
                    Exit Sub
            End Select

            ' The old file is deleted before the new text is written.
            If File.Exists(saveFile) Then
                File.Delete(saveFile)
            End If

            File.WriteAllText(saveFile, tempStr, Encoding.UTF8)

        Catch ex As Exception
            errorOut("설정오류")
            errorGen("Config 파일을 저장하는 과정에서 오류가 발생하였습니다." & ex.Message)
        End Try
    End Sub

    '콘픽파일 호출해서 체크,텍스트,라디오버튼 'i'번째 설정만큼 세팅해주는 로딩함수.
    Private Sub fullLoad(sender As Object, e As EventArgs)
        ' Loads config indexes 0 to 3, then updates the title and reapplies the mode, so
        ' modeSetting sees the radio buttons just loaded.
        For i As Integer = 0 To 3
            loadConfig(i)
        Next
        autotitleUpdate()
        modeUpdate(sender, e)


    End Sub

End Class
