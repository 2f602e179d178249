Partial Class mainForm
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(mainForm))
        gbProdSN = New GroupBox()
        btnOK = New Button()
        txbProdSN = New TextBox()
        lbProdSN = New Label()
        pnMain = New Panel()
        gbMESId = New GroupBox()
        lbMESid = New Label()
        btnLoginTest = New Button()
        gbPacking = New GroupBox()
        cboPacking = New ComboBox()
        gb_info = New GroupBox()
        gbCount = New GroupBox()
        txbCount = New TextBox()
        lbCount = New Label()
        gbLcount = New GroupBox()
        pnLuxSet = New Panel()
        txbLuxSet = New TextBox()
        lbLuxSet = New Label()
        pnLuxBody = New Panel()
        txbLuxBody = New TextBox()
        lbLuxBody = New Label()
        pnLuxFace = New Panel()
        txbLuxFace = New TextBox()
        lbLuxFace = New Label()
        pnLuxEye = New Panel()
        txbLuxEye = New TextBox()
        lbLuxEye = New Label()
        gbPcount = New GroupBox()
        pnProSet = New Panel()
        txbProSet = New TextBox()
        lbProSet = New Label()
        pnProBody = New Panel()
        txbProBody = New TextBox()
        lbProBody = New Label()
        pnProFace = New Panel()
        txbProFace = New TextBox()
        lbProFace = New Label()
        pnProEye = New Panel()
        txbProEye = New TextBox()
        lbProEye = New Label()
        gbFullCount = New GroupBox()
        btnMore = New Button()
        gbEcount = New GroupBox()
        pnMAX = New Panel()
        txbMAX = New TextBox()
        lbMAX = New Label()
        pnGel = New Panel()
        txbGel = New TextBox()
        lbGel = New Label()
        pnAmp = New Panel()
        txbAmp = New TextBox()
        lbAmp = New Label()
        gbCart = New GroupBox()
        txbCmodel = New TextBox()
        lbCmodel = New Label()
        gbSetCart = New GroupBox()
        txbCbodySN = New TextBox()
        lbCbody = New Label()
        txbCeyeSN = New TextBox()
        txbCfaceSN = New TextBox()
        txbCeyeShot = New TextBox()
        lbCeye = New Label()
        lbCserial = New Label()
        lbCshot = New Label()
        txbCfaceShot = New TextBox()
        lbCface = New Label()
        txbCbodyShot = New TextBox()
        txbCagent = New TextBox()
        txbCnt = New TextBox()
        lbCagent = New Label()
        lbCnt = New Label()
        gbMain = New GroupBox()
        txbMmodel = New TextBox()
        lbMmodel = New Label()
        gbSetMain = New GroupBox()
        txbMeyeSN = New TextBox()
        txbMfaceSN = New TextBox()
        txbMdevSN = New TextBox()
        txbMfaceShot = New TextBox()
        lbMdevice = New Label()
        lbMeye = New Label()
        lbMserial = New Label()
        lbMshot = New Label()
        txbMdevShot = New TextBox()
        lbMface = New Label()
        txbMeyeShot = New TextBox()
        txbMagent = New TextBox()
        txbMnt = New TextBox()
        lbMagent = New Label()
        lbMnt = New Label()
        pnTimer = New Panel()
        gbTimeAver = New GroupBox()
        lbTimeAver = New Label()
        gbTimeTotal = New GroupBox()
        lbTimeTotal = New Label()
        gbTimeEnd = New GroupBox()
        lbTimeEnd = New Label()
        gbTimeStart = New GroupBox()
        lbTimeStart = New Label()
        pn_image = New Panel()
        btnWeightTest = New Button()
        TextBox1 = New TextBox()
        picb_main = New PictureBox()
        pnBtn = New Panel()
        btnStart = New Button()
        btnReset = New Button()
        pnbotWeight = New Panel()
        txbCheckWeight = New TextBox()
        lbCheckWeight = New Label()
        gbProdList = New GroupBox()
        pnProdList = New Panel()
        txbProdName0 = New TextBox()
        txbProdCountC0 = New TextBox()
        txbProdCountB0 = New TextBox()
        ckb_component = New CheckBox()
        ckb_cartridge = New CheckBox()
        lbProdCountC = New Label()
        lbProdName = New Label()
        lbProdCountB = New Label()
        pnResult = New Panel()
        txbResult = New TextBox()
        btnExit = New Button()
        btnOption = New Button()
        btnChange = New Button()
        pnMassCount = New Panel()
        txbLeftOver = New TextBox()
        lbLeftOver = New Label()
        txbWork = New TextBox()
        txbRequest = New TextBox()
        lbWork = New Label()
        lbRequest = New Label()
        pnPacking = New Panel()
        txbPacking = New TextBox()
        lbPacking = New Label()
        gbAutoMode = New GroupBox()
        lbAutoMode = New Label()
        gbInv = New GroupBox()
        ckbInv = New CheckBox()
        pnOption = New Panel()
        gbMass = New GroupBox()
        rdbBef = New RadioButton()
        rdbNew = New RadioButton()
        gbMesDb = New GroupBox()
        rdbMesDbPg = New RadioButton()
        rdbMesDbAPI = New RadioButton()
        gbAutoCount = New GroupBox()
        pnAutoCount = New Panel()
        lbAutoCount = New Label()
        pnAutoCount2 = New Panel()
        txbAutoCount = New TextBox()
        gbPrint = New GroupBox()
        btnPrintSave = New Button()
        btnLabelChange = New Button()
        pntxtValue2 = New Panel()
        txbtxtValue = New TextBox()
        pnBarValue2 = New Panel()
        txbBarValue = New TextBox()
        pnlabelAd2 = New Panel()
        txblabelAd = New TextBox()
        pnPrintName2 = New Panel()
        txbPrintName = New TextBox()
        pntxtValue = New Panel()
        lbtxtValue = New Label()
        pnBarValue = New Panel()
        lbBarValue = New Label()
        pnlabelAd = New Panel()
        lblabelAd = New Label()
        pnPrintName = New Panel()
        lbPrintName = New Label()
        btnPrint = New Button()
        pnPrint = New Panel()
        dgvPrint = New DataGridView()
        dfPrintNum = New DataGridViewTextBoxColumn()
        dfPrintName = New DataGridViewTextBoxColumn()
        gbAuto = New GroupBox()
        rdbAuto2 = New RadioButton()
        rdbAuto1 = New RadioButton()
        gbMode = New GroupBox()
        rdbMode2 = New RadioButton()
        rdbMode1 = New RadioButton()
        gbIdentify = New GroupBox()
        gblaZeb = New GroupBox()
        gbPrintPaper = New GroupBox()
        rdbPaper20 = New RadioButton()
        rdbPaper30 = New RadioButton()
        pnlaZeb = New Panel()
        lblaZeb = New Label()
        pnlaZeb2 = New Panel()
        txblaZeb = New TextBox()
        gblaBro = New GroupBox()
        pnlaBro = New Panel()
        lblaBro = New Label()
        pnlaBro2 = New Panel()
        txblaBro = New TextBox()
        gbPCNum = New GroupBox()
        pnPCNum = New Panel()
        lbPCNum = New Label()
        pnPCNum2 = New Panel()
        txbPCNum = New TextBox()
        gbIdenMES = New GroupBox()
        pnIdenMES = New Panel()
        lbIdenMES = New Label()
        pnIdenMES2 = New Panel()
        txbIdenMES = New TextBox()
        gbIdenERP = New GroupBox()
        pnIdenERP = New Panel()
        lbIdenERP = New Label()
        pnIdenERP2 = New Panel()
        txbIdenERP = New TextBox()
        gbAPIuse = New GroupBox()
        ckbAPIuse = New CheckBox()
        gbEventSet = New GroupBox()
        gbEventDel = New GroupBox()
        gbEventDel2 = New GroupBox()
        btnEventDel = New Button()
        pnEventDel = New Panel()
        lbEventDel = New Label()
        pnEventDel2 = New Panel()
        txbEventDel = New TextBox()
        gbEventReg = New GroupBox()
        btnReg = New Button()
        pndgv = New Panel()
        dgvSearch = New DataGridView()
        dfCode = New DataGridViewTextBoxColumn()
        dfprodCode = New DataGridViewTextBoxColumn()
        dfName = New DataGridViewTextBoxColumn()
        dfFace = New DataGridViewTextBoxColumn()
        dfEye = New DataGridViewTextBoxColumn()
        dfAuto = New DataGridViewTextBoxColumn()
        pnEventName2 = New Panel()
        txbEventName = New TextBox()
        pnEventName1 = New Panel()
        lbEventName = New Label()
        btnEvSearch = New Button()
        pnEvSearch = New Panel()
        lbEvSearch = New Label()
        pnEvSearch2 = New Panel()
        txbEvSearch = New TextBox()
        gbEvInfo = New GroupBox()
        pnLimit = New Panel()
        lbLimit = New Label()
        pnLimit2 = New Panel()
        txbLimit = New TextBox()
        pnProdCode = New Panel()
        lbProdCode = New Label()
        pnProdCode2 = New Panel()
        txbProdCode = New TextBox()
        pnEvCount = New Panel()
        lbEvCount = New Label()
        pnEvCount2 = New Panel()
        txbEvCount = New TextBox()
        pnEvEye = New Panel()
        lbEvEye = New Label()
        pnEvEye2 = New Panel()
        txbEvEye = New TextBox()
        pnEvFace = New Panel()
        lbEvFace = New Label()
        pnEvFace2 = New Panel()
        txbEvFace = New TextBox()
        pnEvCode = New Panel()
        lbEvCode = New Label()
        pnEvCode2 = New Panel()
        txbEvCode = New TextBox()
        pnEvName = New Panel()
        lbEvName = New Label()
        pnEvName2 = New Panel()
        txbEvName = New TextBox()
        gbEvent = New GroupBox()
        btndgvReset = New Button()
        dgvEvent = New DataGridView()
        dfNum = New DataGridViewTextBoxColumn()
        df_event_name = New DataGridViewTextBoxColumn()
        df_event_code = New DataGridViewTextBoxColumn()
        df_event_prod = New DataGridViewTextBoxColumn()
        df_event_count = New DataGridViewTextBoxColumn()
        df_event_face = New DataGridViewTextBoxColumn()
        df_event_eye = New DataGridViewTextBoxColumn()
        dfPRCode = New DataGridViewTextBoxColumn()
        dfautoUse = New DataGridViewTextBoxColumn()
        dfLimit = New DataGridViewTextBoxColumn()
        btnEvAllDel = New Button()
        btnEvRowDel = New Button()
        btnOpExit = New Button()
        gpbConfig = New GroupBox()
        ckbPrinter = New CheckBox()
        chbUseBarcode = New CheckBox()
        gbSerial = New GroupBox()
        cboComPort = New ComboBox()
        lbSerial = New Label()
        cmdSerial = New Button()
        gbWeightRg = New GroupBox()
        txbWeightPlus = New TextBox()
        lbWeightRg1 = New Label()
        lbWeightPlus = New Label()
        txbWeightMinus = New TextBox()
        lbWeightRg2 = New Label()
        lbWeightMinus = New Label()
        gbWeight = New GroupBox()
        Panel1 = New Panel()
        rdbWeightQW = New RadioButton()
        rdbWeightCAS = New RadioButton()
        rdbWeightAuto = New RadioButton()
        ckbWeight = New CheckBox()
        gbDBNew = New GroupBox()
        ckbNEWDB = New CheckBox()
        ckbNewSave = New CheckBox()
        barTimer = New Timer(components)
        successTimer = New Timer(components)
        gbProdSN.SuspendLayout()
        pnMain.SuspendLayout()
        gbMESId.SuspendLayout()
        gbPacking.SuspendLayout()
        gb_info.SuspendLayout()
        gbCount.SuspendLayout()
        gbLcount.SuspendLayout()
        pnLuxSet.SuspendLayout()
        pnLuxBody.SuspendLayout()
        pnLuxFace.SuspendLayout()
        pnLuxEye.SuspendLayout()
        gbPcount.SuspendLayout()
        pnProSet.SuspendLayout()
        pnProBody.SuspendLayout()
        pnProFace.SuspendLayout()
        pnProEye.SuspendLayout()
        gbFullCount.SuspendLayout()
        gbEcount.SuspendLayout()
        pnMAX.SuspendLayout()
        pnGel.SuspendLayout()
        pnAmp.SuspendLayout()
        gbCart.SuspendLayout()
        gbSetCart.SuspendLayout()
        gbMain.SuspendLayout()
        gbSetMain.SuspendLayout()
        pnTimer.SuspendLayout()
        gbTimeAver.SuspendLayout()
        gbTimeTotal.SuspendLayout()
        gbTimeEnd.SuspendLayout()
        gbTimeStart.SuspendLayout()
        pn_image.SuspendLayout()
        CType(picb_main, ComponentModel.ISupportInitialize).BeginInit()
        pnBtn.SuspendLayout()
        pnbotWeight.SuspendLayout()
        gbProdList.SuspendLayout()
        pnProdList.SuspendLayout()
        pnResult.SuspendLayout()
        pnMassCount.SuspendLayout()
        pnPacking.SuspendLayout()
        gbAutoMode.SuspendLayout()
        gbInv.SuspendLayout()
        pnOption.SuspendLayout()
        gbMass.SuspendLayout()
        gbMesDb.SuspendLayout()
        gbAutoCount.SuspendLayout()
        pnAutoCount.SuspendLayout()
        pnAutoCount2.SuspendLayout()
        gbPrint.SuspendLayout()
        pntxtValue2.SuspendLayout()
        pnBarValue2.SuspendLayout()
        pnlabelAd2.SuspendLayout()
        pnPrintName2.SuspendLayout()
        pntxtValue.SuspendLayout()
        pnBarValue.SuspendLayout()
        pnlabelAd.SuspendLayout()
        pnPrintName.SuspendLayout()
        pnPrint.SuspendLayout()
        CType(dgvPrint, ComponentModel.ISupportInitialize).BeginInit()
        gbAuto.SuspendLayout()
        gbMode.SuspendLayout()
        gbIdentify.SuspendLayout()
        gblaZeb.SuspendLayout()
        gbPrintPaper.SuspendLayout()
        pnlaZeb.SuspendLayout()
        pnlaZeb2.SuspendLayout()
        gblaBro.SuspendLayout()
        pnlaBro.SuspendLayout()
        pnlaBro2.SuspendLayout()
        gbPCNum.SuspendLayout()
        pnPCNum.SuspendLayout()
        pnPCNum2.SuspendLayout()
        gbIdenMES.SuspendLayout()
        pnIdenMES.SuspendLayout()
        pnIdenMES2.SuspendLayout()
        gbIdenERP.SuspendLayout()
        pnIdenERP.SuspendLayout()
        pnIdenERP2.SuspendLayout()
        gbAPIuse.SuspendLayout()
        gbEventSet.SuspendLayout()
        gbEventDel.SuspendLayout()
        gbEventDel2.SuspendLayout()
        pnEventDel.SuspendLayout()
        pnEventDel2.SuspendLayout()
        gbEventReg.SuspendLayout()
        pndgv.SuspendLayout()
        CType(dgvSearch, ComponentModel.ISupportInitialize).BeginInit()
        pnEventName2.SuspendLayout()
        pnEventName1.SuspendLayout()
        pnEvSearch.SuspendLayout()
        pnEvSearch2.SuspendLayout()
        gbEvInfo.SuspendLayout()
        pnLimit.SuspendLayout()
        pnLimit2.SuspendLayout()
        pnProdCode.SuspendLayout()
        pnProdCode2.SuspendLayout()
        pnEvCount.SuspendLayout()
        pnEvCount2.SuspendLayout()
        pnEvEye.SuspendLayout()
        pnEvEye2.SuspendLayout()
        pnEvFace.SuspendLayout()
        pnEvFace2.SuspendLayout()
        pnEvCode.SuspendLayout()
        pnEvCode2.SuspendLayout()
        pnEvName.SuspendLayout()
        pnEvName2.SuspendLayout()
        gbEvent.SuspendLayout()
        CType(dgvEvent, ComponentModel.ISupportInitialize).BeginInit()
        gpbConfig.SuspendLayout()
        gbSerial.SuspendLayout()
        gbWeightRg.SuspendLayout()
        gbWeight.SuspendLayout()
        Panel1.SuspendLayout()
        gbDBNew.SuspendLayout()
        SuspendLayout()
        ' 
        ' gbProdSN
        ' 
        gbProdSN.BackColor = Color.Silver
        gbProdSN.Controls.Add(btnOK)
        gbProdSN.Controls.Add(txbProdSN)
        gbProdSN.Controls.Add(lbProdSN)
        gbProdSN.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbProdSN.ForeColor = Color.Black
        gbProdSN.Location = New Point(525, 5)
        gbProdSN.Margin = New Padding(5)
        gbProdSN.Name = "gbProdSN"
        gbProdSN.Padding = New Padding(5)
        gbProdSN.Size = New Size(1226, 132)
        gbProdSN.TabIndex = 81
        gbProdSN.TabStop = False
        gbProdSN.Text = "시리얼 번호"
        ' 
        ' btnOK
        ' 
        btnOK.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnOK.Location = New Point(1093, 36)
        btnOK.Margin = New Padding(5)
        btnOK.Name = "btnOK"
        btnOK.Size = New Size(126, 80)
        btnOK.TabIndex = 69
        btnOK.Text = "입력"
        btnOK.UseVisualStyleBackColor = True
        ' 
        ' txbProdSN
        ' 
        txbProdSN.BackColor = SystemColors.Window
        txbProdSN.CharacterCasing = CharacterCasing.Upper
        txbProdSN.Font = New Font("함초롬바탕", 38.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbProdSN.ImeMode = ImeMode.Disable
        txbProdSN.Location = New Point(103, 30)
        txbProdSN.Margin = New Padding(5)
        txbProdSN.Name = "txbProdSN"
        txbProdSN.Size = New Size(986, 90)
        txbProdSN.TabIndex = 67
        txbProdSN.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbProdSN
        ' 
        lbProdSN.AutoSize = True
        lbProdSN.Font = New Font("함초롬바탕", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbProdSN.Location = New Point(9, 49)
        lbProdSN.Margin = New Padding(5, 0, 5, 0)
        lbProdSN.Name = "lbProdSN"
        lbProdSN.Size = New Size(97, 52)
        lbProdSN.TabIndex = 68
        lbProdSN.Text = "P/N"
        ' 
        ' pnMain
        ' 
        pnMain.Controls.Add(gbMESId)
        pnMain.Controls.Add(btnLoginTest)
        pnMain.Controls.Add(gbPacking)
        pnMain.Controls.Add(gb_info)
        pnMain.Controls.Add(gbProdList)
        pnMain.Controls.Add(pnResult)
        pnMain.Controls.Add(btnExit)
        pnMain.Controls.Add(btnOption)
        pnMain.Controls.Add(btnChange)
        pnMain.Controls.Add(gbProdSN)
        pnMain.Controls.Add(pnMassCount)
        pnMain.Controls.Add(pnPacking)
        pnMain.Controls.Add(gbAutoMode)
        pnMain.Controls.Add(gbInv)
        pnMain.Location = New Point(0, 0)
        pnMain.Margin = New Padding(3, 4, 3, 4)
        pnMain.Name = "pnMain"
        pnMain.Size = New Size(2194, 1325)
        pnMain.TabIndex = 82
        ' 
        ' gbMESId
        ' 
        gbMESId.BackColor = Color.Silver
        gbMESId.Controls.Add(lbMESid)
        gbMESId.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbMESId.ForeColor = Color.Black
        gbMESId.Location = New Point(190, 5)
        gbMESId.Margin = New Padding(5)
        gbMESId.Name = "gbMESId"
        gbMESId.Padding = New Padding(5)
        gbMESId.Size = New Size(157, 132)
        gbMESId.TabIndex = 106
        gbMESId.TabStop = False
        gbMESId.Text = "MES 로그인 ID"
        ' 
        ' lbMESid
        ' 
        lbMESid.AutoSize = True
        lbMESid.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbMESid.Location = New Point(37, 55)
        lbMESid.Name = "lbMESid"
        lbMESid.Size = New Size(86, 44)
        lbMESid.TabIndex = 0
        lbMESid.Text = "OFF"
        ' 
        ' btnLoginTest
        ' 
        btnLoginTest.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnLoginTest.Location = New Point(3, 5)
        btnLoginTest.Margin = New Padding(3, 4, 3, 4)
        btnLoginTest.Name = "btnLoginTest"
        btnLoginTest.Size = New Size(184, 134)
        btnLoginTest.TabIndex = 19
        btnLoginTest.Text = "MES" & vbCrLf & "로그인"
        btnLoginTest.UseVisualStyleBackColor = True
        ' 
        ' gbPacking
        ' 
        gbPacking.BackColor = Color.Silver
        gbPacking.Controls.Add(cboPacking)
        gbPacking.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbPacking.ForeColor = Color.Black
        gbPacking.Location = New Point(518, 5)
        gbPacking.Margin = New Padding(5)
        gbPacking.Name = "gbPacking"
        gbPacking.Padding = New Padding(5)
        gbPacking.Size = New Size(480, 132)
        gbPacking.TabIndex = 100
        gbPacking.TabStop = False
        gbPacking.Text = "패킹선택"
        gbPacking.Visible = False
        ' 
        ' cboPacking
        ' 
        cboPacking.BackColor = Color.Yellow
        cboPacking.Font = New Font("함초롬바탕", 21.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        cboPacking.FormattingEnabled = True
        cboPacking.Location = New Point(10, 45)
        cboPacking.Margin = New Padding(3, 4, 3, 4)
        cboPacking.Name = "cboPacking"
        cboPacking.Size = New Size(461, 55)
        cboPacking.TabIndex = 0
        ' 
        ' gb_info
        ' 
        gb_info.Controls.Add(gbCount)
        gb_info.Controls.Add(gbCart)
        gb_info.Controls.Add(gbMain)
        gb_info.Controls.Add(pnTimer)
        gb_info.Controls.Add(pn_image)
        gb_info.Controls.Add(pnBtn)
        gb_info.Controls.Add(pnbotWeight)
        gb_info.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gb_info.Location = New Point(1099, 359)
        gb_info.Margin = New Padding(5)
        gb_info.Name = "gb_info"
        gb_info.Padding = New Padding(5)
        gb_info.Size = New Size(1086, 951)
        gb_info.TabIndex = 105
        gb_info.TabStop = False
        gb_info.Text = "제품 사양"
        ' 
        ' gbCount
        ' 
        gbCount.BackColor = Color.Silver
        gbCount.Controls.Add(txbCount)
        gbCount.Controls.Add(lbCount)
        gbCount.Controls.Add(gbLcount)
        gbCount.Controls.Add(gbPcount)
        gbCount.Controls.Add(gbFullCount)
        gbCount.Location = New Point(6, 488)
        gbCount.Margin = New Padding(3, 4, 3, 4)
        gbCount.Name = "gbCount"
        gbCount.Padding = New Padding(3, 4, 3, 4)
        gbCount.Size = New Size(531, 322)
        gbCount.TabIndex = 89
        gbCount.TabStop = False
        gbCount.Text = "수량정보"
        ' 
        ' txbCount
        ' 
        txbCount.BackColor = SystemColors.Window
        txbCount.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbCount.Location = New Point(194, 35)
        txbCount.Margin = New Padding(3, 4, 3, 4)
        txbCount.Name = "txbCount"
        txbCount.ReadOnly = True
        txbCount.Size = New Size(278, 46)
        txbCount.TabIndex = 1
        txbCount.Text = "888"
        txbCount.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbCount
        ' 
        lbCount.AutoSize = True
        lbCount.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbCount.Location = New Point(57, 45)
        lbCount.Name = "lbCount"
        lbCount.Size = New Size(161, 35)
        lbCount.TabIndex = 0
        lbCount.Text = "총 포장 수량"
        ' 
        ' gbLcount
        ' 
        gbLcount.Controls.Add(pnLuxSet)
        gbLcount.Controls.Add(pnLuxBody)
        gbLcount.Controls.Add(pnLuxFace)
        gbLcount.Controls.Add(pnLuxEye)
        gbLcount.Font = New Font("함초롬바탕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbLcount.Location = New Point(178, 91)
        gbLcount.Margin = New Padding(3, 4, 3, 4)
        gbLcount.Name = "gbLcount"
        gbLcount.Padding = New Padding(3, 4, 3, 4)
        gbLcount.Size = New Size(168, 231)
        gbLcount.TabIndex = 8
        gbLcount.TabStop = False
        gbLcount.Text = "LUX"
        ' 
        ' pnLuxSet
        ' 
        pnLuxSet.Controls.Add(txbLuxSet)
        pnLuxSet.Controls.Add(lbLuxSet)
        pnLuxSet.Location = New Point(7, 39)
        pnLuxSet.Margin = New Padding(3, 4, 3, 4)
        pnLuxSet.Name = "pnLuxSet"
        pnLuxSet.Size = New Size(149, 42)
        pnLuxSet.TabIndex = 5
        ' 
        ' txbLuxSet
        ' 
        txbLuxSet.BackColor = SystemColors.Window
        txbLuxSet.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbLuxSet.Location = New Point(63, 4)
        txbLuxSet.Margin = New Padding(3, 4, 3, 4)
        txbLuxSet.Name = "txbLuxSet"
        txbLuxSet.ReadOnly = True
        txbLuxSet.Size = New Size(76, 33)
        txbLuxSet.TabIndex = 1
        txbLuxSet.Text = "888"
        txbLuxSet.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbLuxSet
        ' 
        lbLuxSet.AutoSize = True
        lbLuxSet.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbLuxSet.Location = New Point(3, 8)
        lbLuxSet.Name = "lbLuxSet"
        lbLuxSet.Size = New Size(51, 26)
        lbLuxSet.TabIndex = 0
        lbLuxSet.Text = "SET"
        ' 
        ' pnLuxBody
        ' 
        pnLuxBody.Controls.Add(txbLuxBody)
        pnLuxBody.Controls.Add(lbLuxBody)
        pnLuxBody.Location = New Point(8, 181)
        pnLuxBody.Margin = New Padding(3, 4, 3, 4)
        pnLuxBody.Name = "pnLuxBody"
        pnLuxBody.Size = New Size(149, 42)
        pnLuxBody.TabIndex = 6
        ' 
        ' txbLuxBody
        ' 
        txbLuxBody.BackColor = SystemColors.Window
        txbLuxBody.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbLuxBody.Location = New Point(63, 4)
        txbLuxBody.Margin = New Padding(3, 4, 3, 4)
        txbLuxBody.Name = "txbLuxBody"
        txbLuxBody.ReadOnly = True
        txbLuxBody.Size = New Size(76, 33)
        txbLuxBody.TabIndex = 1
        txbLuxBody.Text = "888"
        txbLuxBody.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbLuxBody
        ' 
        lbLuxBody.AutoSize = True
        lbLuxBody.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbLuxBody.Location = New Point(3, 8)
        lbLuxBody.Name = "lbLuxBody"
        lbLuxBody.Size = New Size(67, 26)
        lbLuxBody.TabIndex = 0
        lbLuxBody.Text = "BODY"
        ' 
        ' pnLuxFace
        ' 
        pnLuxFace.Controls.Add(txbLuxFace)
        pnLuxFace.Controls.Add(lbLuxFace)
        pnLuxFace.Location = New Point(8, 89)
        pnLuxFace.Margin = New Padding(3, 4, 3, 4)
        pnLuxFace.Name = "pnLuxFace"
        pnLuxFace.Size = New Size(149, 42)
        pnLuxFace.TabIndex = 6
        ' 
        ' txbLuxFace
        ' 
        txbLuxFace.BackColor = SystemColors.Window
        txbLuxFace.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbLuxFace.Location = New Point(63, 4)
        txbLuxFace.Margin = New Padding(3, 4, 3, 4)
        txbLuxFace.Name = "txbLuxFace"
        txbLuxFace.ReadOnly = True
        txbLuxFace.Size = New Size(76, 33)
        txbLuxFace.TabIndex = 1
        txbLuxFace.Text = "888"
        txbLuxFace.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbLuxFace
        ' 
        lbLuxFace.AutoSize = True
        lbLuxFace.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbLuxFace.Location = New Point(3, 8)
        lbLuxFace.Name = "lbLuxFace"
        lbLuxFace.Size = New Size(64, 26)
        lbLuxFace.TabIndex = 0
        lbLuxFace.Text = "FACE"
        ' 
        ' pnLuxEye
        ' 
        pnLuxEye.Controls.Add(txbLuxEye)
        pnLuxEye.Controls.Add(lbLuxEye)
        pnLuxEye.Location = New Point(8, 135)
        pnLuxEye.Margin = New Padding(3, 4, 3, 4)
        pnLuxEye.Name = "pnLuxEye"
        pnLuxEye.Size = New Size(149, 42)
        pnLuxEye.TabIndex = 6
        ' 
        ' txbLuxEye
        ' 
        txbLuxEye.BackColor = SystemColors.Window
        txbLuxEye.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbLuxEye.Location = New Point(63, 4)
        txbLuxEye.Margin = New Padding(3, 4, 3, 4)
        txbLuxEye.Name = "txbLuxEye"
        txbLuxEye.ReadOnly = True
        txbLuxEye.Size = New Size(76, 33)
        txbLuxEye.TabIndex = 1
        txbLuxEye.Text = "888"
        txbLuxEye.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbLuxEye
        ' 
        lbLuxEye.AutoSize = True
        lbLuxEye.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbLuxEye.Location = New Point(3, 8)
        lbLuxEye.Name = "lbLuxEye"
        lbLuxEye.Size = New Size(52, 26)
        lbLuxEye.TabIndex = 0
        lbLuxEye.Text = "EYE"
        ' 
        ' gbPcount
        ' 
        gbPcount.Controls.Add(pnProSet)
        gbPcount.Controls.Add(pnProBody)
        gbPcount.Controls.Add(pnProFace)
        gbPcount.Controls.Add(pnProEye)
        gbPcount.Font = New Font("함초롬바탕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbPcount.Location = New Point(11, 91)
        gbPcount.Margin = New Padding(3, 4, 3, 4)
        gbPcount.Name = "gbPcount"
        gbPcount.Padding = New Padding(3, 4, 3, 4)
        gbPcount.Size = New Size(162, 231)
        gbPcount.TabIndex = 7
        gbPcount.TabStop = False
        gbPcount.Text = "PRO"
        ' 
        ' pnProSet
        ' 
        pnProSet.Controls.Add(txbProSet)
        pnProSet.Controls.Add(lbProSet)
        pnProSet.Location = New Point(7, 39)
        pnProSet.Margin = New Padding(3, 4, 3, 4)
        pnProSet.Name = "pnProSet"
        pnProSet.Size = New Size(149, 42)
        pnProSet.TabIndex = 5
        ' 
        ' txbProSet
        ' 
        txbProSet.BackColor = SystemColors.Window
        txbProSet.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbProSet.Location = New Point(63, 4)
        txbProSet.Margin = New Padding(3, 4, 3, 4)
        txbProSet.Name = "txbProSet"
        txbProSet.ReadOnly = True
        txbProSet.Size = New Size(76, 33)
        txbProSet.TabIndex = 1
        txbProSet.Text = "888"
        txbProSet.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbProSet
        ' 
        lbProSet.AutoSize = True
        lbProSet.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbProSet.Location = New Point(3, 8)
        lbProSet.Name = "lbProSet"
        lbProSet.Size = New Size(51, 26)
        lbProSet.TabIndex = 0
        lbProSet.Text = "SET"
        ' 
        ' pnProBody
        ' 
        pnProBody.Controls.Add(txbProBody)
        pnProBody.Controls.Add(lbProBody)
        pnProBody.Location = New Point(8, 181)
        pnProBody.Margin = New Padding(3, 4, 3, 4)
        pnProBody.Name = "pnProBody"
        pnProBody.Size = New Size(149, 42)
        pnProBody.TabIndex = 6
        ' 
        ' txbProBody
        ' 
        txbProBody.BackColor = SystemColors.Window
        txbProBody.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbProBody.Location = New Point(63, 4)
        txbProBody.Margin = New Padding(3, 4, 3, 4)
        txbProBody.Name = "txbProBody"
        txbProBody.ReadOnly = True
        txbProBody.Size = New Size(76, 33)
        txbProBody.TabIndex = 1
        txbProBody.Text = "888"
        txbProBody.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbProBody
        ' 
        lbProBody.AutoSize = True
        lbProBody.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbProBody.Location = New Point(3, 8)
        lbProBody.Name = "lbProBody"
        lbProBody.Size = New Size(67, 26)
        lbProBody.TabIndex = 0
        lbProBody.Text = "BODY"
        ' 
        ' pnProFace
        ' 
        pnProFace.Controls.Add(txbProFace)
        pnProFace.Controls.Add(lbProFace)
        pnProFace.Location = New Point(8, 89)
        pnProFace.Margin = New Padding(3, 4, 3, 4)
        pnProFace.Name = "pnProFace"
        pnProFace.Size = New Size(149, 42)
        pnProFace.TabIndex = 6
        ' 
        ' txbProFace
        ' 
        txbProFace.BackColor = SystemColors.Window
        txbProFace.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbProFace.Location = New Point(63, 4)
        txbProFace.Margin = New Padding(3, 4, 3, 4)
        txbProFace.Name = "txbProFace"
        txbProFace.ReadOnly = True
        txbProFace.Size = New Size(76, 33)
        txbProFace.TabIndex = 1
        txbProFace.Text = "888"
        txbProFace.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbProFace
        ' 
        lbProFace.AutoSize = True
        lbProFace.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbProFace.Location = New Point(3, 8)
        lbProFace.Name = "lbProFace"
        lbProFace.Size = New Size(64, 26)
        lbProFace.TabIndex = 0
        lbProFace.Text = "FACE"
        ' 
        ' pnProEye
        ' 
        pnProEye.Controls.Add(txbProEye)
        pnProEye.Controls.Add(lbProEye)
        pnProEye.Location = New Point(8, 135)
        pnProEye.Margin = New Padding(3, 4, 3, 4)
        pnProEye.Name = "pnProEye"
        pnProEye.Size = New Size(149, 42)
        pnProEye.TabIndex = 6
        ' 
        ' txbProEye
        ' 
        txbProEye.BackColor = SystemColors.Window
        txbProEye.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbProEye.Location = New Point(63, 4)
        txbProEye.Margin = New Padding(3, 4, 3, 4)
        txbProEye.Name = "txbProEye"
        txbProEye.ReadOnly = True
        txbProEye.Size = New Size(76, 33)
        txbProEye.TabIndex = 1
        txbProEye.Text = "888"
        txbProEye.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbProEye
        ' 
        lbProEye.AutoSize = True
        lbProEye.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbProEye.Location = New Point(3, 8)
        lbProEye.Name = "lbProEye"
        lbProEye.Size = New Size(52, 26)
        lbProEye.TabIndex = 0
        lbProEye.Text = "EYE"
        ' 
        ' gbFullCount
        ' 
        gbFullCount.Controls.Add(btnMore)
        gbFullCount.Controls.Add(gbEcount)
        gbFullCount.Font = New Font("함초롬바탕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbFullCount.Location = New Point(2, 91)
        gbFullCount.Margin = New Padding(3, 4, 3, 4)
        gbFullCount.Name = "gbFullCount"
        gbFullCount.Padding = New Padding(3, 4, 3, 4)
        gbFullCount.Size = New Size(526, 231)
        gbFullCount.TabIndex = 2
        gbFullCount.TabStop = False
        ' 
        ' btnMore
        ' 
        btnMore.Location = New Point(347, 181)
        btnMore.Margin = New Padding(3, 4, 3, 4)
        btnMore.Name = "btnMore"
        btnMore.Size = New Size(171, 42)
        btnMore.TabIndex = 10
        btnMore.Text = "자세히"
        btnMore.UseVisualStyleBackColor = True
        ' 
        ' gbEcount
        ' 
        gbEcount.Controls.Add(pnMAX)
        gbEcount.Controls.Add(pnGel)
        gbEcount.Controls.Add(pnAmp)
        gbEcount.Font = New Font("함초롬바탕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbEcount.Location = New Point(351, 0)
        gbEcount.Margin = New Padding(3, 4, 3, 4)
        gbEcount.Name = "gbEcount"
        gbEcount.Padding = New Padding(3, 4, 3, 4)
        gbEcount.Size = New Size(168, 180)
        gbEcount.TabIndex = 9
        gbEcount.TabStop = False
        gbEcount.Text = "ETC"
        ' 
        ' pnMAX
        ' 
        pnMAX.Controls.Add(txbMAX)
        pnMAX.Controls.Add(lbMAX)
        pnMAX.Location = New Point(7, 39)
        pnMAX.Margin = New Padding(3, 4, 3, 4)
        pnMAX.Name = "pnMAX"
        pnMAX.Size = New Size(149, 42)
        pnMAX.TabIndex = 5
        ' 
        ' txbMAX
        ' 
        txbMAX.BackColor = SystemColors.Window
        txbMAX.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbMAX.Location = New Point(63, 4)
        txbMAX.Margin = New Padding(3, 4, 3, 4)
        txbMAX.Name = "txbMAX"
        txbMAX.ReadOnly = True
        txbMAX.Size = New Size(76, 33)
        txbMAX.TabIndex = 1
        txbMAX.Text = "888"
        txbMAX.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbMAX
        ' 
        lbMAX.AutoSize = True
        lbMAX.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbMAX.Location = New Point(3, 8)
        lbMAX.Name = "lbMAX"
        lbMAX.Size = New Size(57, 26)
        lbMAX.TabIndex = 0
        lbMAX.Text = "MAX"
        ' 
        ' pnGel
        ' 
        pnGel.Controls.Add(txbGel)
        pnGel.Controls.Add(lbGel)
        pnGel.Location = New Point(8, 89)
        pnGel.Margin = New Padding(3, 4, 3, 4)
        pnGel.Name = "pnGel"
        pnGel.Size = New Size(149, 42)
        pnGel.TabIndex = 6
        ' 
        ' txbGel
        ' 
        txbGel.BackColor = SystemColors.Window
        txbGel.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbGel.Location = New Point(63, 4)
        txbGel.Margin = New Padding(3, 4, 3, 4)
        txbGel.Name = "txbGel"
        txbGel.ReadOnly = True
        txbGel.Size = New Size(76, 33)
        txbGel.TabIndex = 1
        txbGel.Text = "888"
        txbGel.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbGel
        ' 
        lbGel.AutoSize = True
        lbGel.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbGel.Location = New Point(3, 8)
        lbGel.Name = "lbGel"
        lbGel.Size = New Size(51, 26)
        lbGel.TabIndex = 0
        lbGel.Text = "GEL"
        ' 
        ' pnAmp
        ' 
        pnAmp.Controls.Add(txbAmp)
        pnAmp.Controls.Add(lbAmp)
        pnAmp.Location = New Point(8, 135)
        pnAmp.Margin = New Padding(3, 4, 3, 4)
        pnAmp.Name = "pnAmp"
        pnAmp.Size = New Size(149, 42)
        pnAmp.TabIndex = 6
        ' 
        ' txbAmp
        ' 
        txbAmp.BackColor = SystemColors.Window
        txbAmp.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbAmp.Location = New Point(63, 4)
        txbAmp.Margin = New Padding(3, 4, 3, 4)
        txbAmp.Name = "txbAmp"
        txbAmp.ReadOnly = True
        txbAmp.Size = New Size(76, 33)
        txbAmp.TabIndex = 1
        txbAmp.Text = "888"
        txbAmp.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbAmp
        ' 
        lbAmp.AutoSize = True
        lbAmp.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbAmp.Location = New Point(3, 8)
        lbAmp.Name = "lbAmp"
        lbAmp.Size = New Size(55, 26)
        lbAmp.TabIndex = 0
        lbAmp.Text = "AMP"
        ' 
        ' gbCart
        ' 
        gbCart.BackColor = Color.Silver
        gbCart.Controls.Add(txbCmodel)
        gbCart.Controls.Add(lbCmodel)
        gbCart.Controls.Add(gbSetCart)
        gbCart.Controls.Add(txbCagent)
        gbCart.Controls.Add(txbCnt)
        gbCart.Controls.Add(lbCagent)
        gbCart.Controls.Add(lbCnt)
        gbCart.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbCart.Location = New Point(549, 62)
        gbCart.Margin = New Padding(5)
        gbCart.Name = "gbCart"
        gbCart.Padding = New Padding(5)
        gbCart.Size = New Size(531, 412)
        gbCart.TabIndex = 84
        gbCart.TabStop = False
        gbCart.Text = "단일 제품 정보"
        ' 
        ' txbCmodel
        ' 
        txbCmodel.BackColor = Color.AliceBlue
        txbCmodel.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbCmodel.Location = New Point(107, 66)
        txbCmodel.Margin = New Padding(5)
        txbCmodel.Name = "txbCmodel"
        txbCmodel.ReadOnly = True
        txbCmodel.Size = New Size(401, 46)
        txbCmodel.TabIndex = 11
        txbCmodel.Text = "N/A"
        txbCmodel.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbCmodel
        ' 
        lbCmodel.AutoSize = True
        lbCmodel.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbCmodel.Location = New Point(41, 70)
        lbCmodel.Margin = New Padding(5, 0, 5, 0)
        lbCmodel.Name = "lbCmodel"
        lbCmodel.Size = New Size(75, 39)
        lbCmodel.TabIndex = 10
        lbCmodel.Text = "모델"
        ' 
        ' gbSetCart
        ' 
        gbSetCart.Controls.Add(txbCbodySN)
        gbSetCart.Controls.Add(lbCbody)
        gbSetCart.Controls.Add(txbCeyeSN)
        gbSetCart.Controls.Add(txbCfaceSN)
        gbSetCart.Controls.Add(txbCeyeShot)
        gbSetCart.Controls.Add(lbCeye)
        gbSetCart.Controls.Add(lbCserial)
        gbSetCart.Controls.Add(lbCshot)
        gbSetCart.Controls.Add(txbCfaceShot)
        gbSetCart.Controls.Add(lbCface)
        gbSetCart.Controls.Add(txbCbodyShot)
        gbSetCart.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbSetCart.Location = New Point(8, 101)
        gbSetCart.Margin = New Padding(3, 4, 3, 4)
        gbSetCart.Name = "gbSetCart"
        gbSetCart.Padding = New Padding(3, 4, 3, 4)
        gbSetCart.Size = New Size(515, 240)
        gbSetCart.TabIndex = 21
        gbSetCart.TabStop = False
        ' 
        ' txbCbodySN
        ' 
        txbCbodySN.BackColor = Color.AliceBlue
        txbCbodySN.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbCbodySN.Location = New Point(99, 182)
        txbCbodySN.Margin = New Padding(5)
        txbCbodySN.Name = "txbCbodySN"
        txbCbodySN.ReadOnly = True
        txbCbodySN.Size = New Size(245, 51)
        txbCbodySN.TabIndex = 3
        txbCbodySN.Text = "100000000000"
        txbCbodySN.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbCbody
        ' 
        lbCbody.AutoSize = True
        lbCbody.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbCbody.Location = New Point(15, 190)
        lbCbody.Margin = New Padding(5, 0, 5, 0)
        lbCbody.Name = "lbCbody"
        lbCbody.Size = New Size(100, 39)
        lbCbody.TabIndex = 30
        lbCbody.Text = "BODY"
        ' 
        ' txbCeyeSN
        ' 
        txbCeyeSN.BackColor = Color.AliceBlue
        txbCeyeSN.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbCeyeSN.Location = New Point(99, 124)
        txbCeyeSN.Margin = New Padding(5)
        txbCeyeSN.Name = "txbCeyeSN"
        txbCeyeSN.ReadOnly = True
        txbCeyeSN.Size = New Size(245, 51)
        txbCeyeSN.TabIndex = 1
        txbCeyeSN.Text = "100000000000"
        txbCeyeSN.TextAlign = HorizontalAlignment.Center
        ' 
        ' txbCfaceSN
        ' 
        txbCfaceSN.BackColor = Color.AliceBlue
        txbCfaceSN.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbCfaceSN.Location = New Point(99, 65)
        txbCfaceSN.Margin = New Padding(5)
        txbCfaceSN.Name = "txbCfaceSN"
        txbCfaceSN.ReadOnly = True
        txbCfaceSN.Size = New Size(245, 51)
        txbCfaceSN.TabIndex = 5
        txbCfaceSN.Text = "100000000000"
        txbCfaceSN.TextAlign = HorizontalAlignment.Center
        ' 
        ' txbCeyeShot
        ' 
        txbCeyeShot.BackColor = Color.AliceBlue
        txbCeyeShot.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbCeyeShot.Location = New Point(357, 124)
        txbCeyeShot.Margin = New Padding(5)
        txbCeyeShot.Name = "txbCeyeShot"
        txbCeyeShot.ReadOnly = True
        txbCeyeShot.Size = New Size(142, 51)
        txbCeyeShot.TabIndex = 7
        txbCeyeShot.Text = "0"
        txbCeyeShot.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbCeye
        ' 
        lbCeye.AutoSize = True
        lbCeye.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbCeye.Location = New Point(32, 130)
        lbCeye.Margin = New Padding(5, 0, 5, 0)
        lbCeye.Name = "lbCeye"
        lbCeye.Size = New Size(76, 39)
        lbCeye.TabIndex = 2
        lbCeye.Text = "EYE"
        ' 
        ' lbCserial
        ' 
        lbCserial.AutoSize = True
        lbCserial.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbCserial.Location = New Point(192, 21)
        lbCserial.Margin = New Padding(5, 0, 5, 0)
        lbCserial.Name = "lbCserial"
        lbCserial.Size = New Size(75, 39)
        lbCserial.TabIndex = 26
        lbCserial.Text = "S/N"
        ' 
        ' lbCshot
        ' 
        lbCshot.AutoSize = True
        lbCshot.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbCshot.Location = New Point(387, 21)
        lbCshot.Margin = New Padding(5, 0, 5, 0)
        lbCshot.Name = "lbCshot"
        lbCshot.Size = New Size(84, 39)
        lbCshot.TabIndex = 28
        lbCshot.Text = "샷 수"
        ' 
        ' txbCfaceShot
        ' 
        txbCfaceShot.BackColor = Color.AliceBlue
        txbCfaceShot.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbCfaceShot.Location = New Point(357, 65)
        txbCfaceShot.Margin = New Padding(5)
        txbCfaceShot.Name = "txbCfaceShot"
        txbCfaceShot.ReadOnly = True
        txbCfaceShot.Size = New Size(142, 51)
        txbCfaceShot.TabIndex = 29
        txbCfaceShot.Text = "0"
        txbCfaceShot.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbCface
        ' 
        lbCface.AutoSize = True
        lbCface.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbCface.Location = New Point(15, 70)
        lbCface.Margin = New Padding(5, 0, 5, 0)
        lbCface.Name = "lbCface"
        lbCface.Size = New Size(96, 39)
        lbCface.TabIndex = 22
        lbCface.Text = "FACE"
        ' 
        ' txbCbodyShot
        ' 
        txbCbodyShot.BackColor = Color.AliceBlue
        txbCbodyShot.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbCbodyShot.Location = New Point(357, 182)
        txbCbodyShot.Margin = New Padding(5)
        txbCbodyShot.Name = "txbCbodyShot"
        txbCbodyShot.ReadOnly = True
        txbCbodyShot.Size = New Size(142, 51)
        txbCbodyShot.TabIndex = 9
        txbCbodyShot.Text = "0"
        txbCbodyShot.TextAlign = HorizontalAlignment.Center
        ' 
        ' txbCagent
        ' 
        txbCagent.BackColor = Color.AliceBlue
        txbCagent.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbCagent.Location = New Point(353, 356)
        txbCagent.Margin = New Padding(5)
        txbCagent.Name = "txbCagent"
        txbCagent.ReadOnly = True
        txbCagent.Size = New Size(155, 46)
        txbCagent.TabIndex = 20
        txbCagent.Text = "0"
        txbCagent.TextAlign = HorizontalAlignment.Center
        ' 
        ' txbCnt
        ' 
        txbCnt.BackColor = Color.AliceBlue
        txbCnt.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbCnt.Location = New Point(107, 356)
        txbCnt.Margin = New Padding(5)
        txbCnt.Name = "txbCnt"
        txbCnt.ReadOnly = True
        txbCnt.Size = New Size(155, 46)
        txbCnt.TabIndex = 21
        txbCnt.Text = "0"
        txbCnt.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbCagent
        ' 
        lbCagent.AutoSize = True
        lbCagent.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbCagent.Location = New Point(274, 362)
        lbCagent.Margin = New Padding(5, 0, 5, 0)
        lbCagent.Name = "lbCagent"
        lbCagent.Size = New Size(93, 35)
        lbCagent.TabIndex = 19
        lbCagent.Text = "대리점"
        ' 
        ' lbCnt
        ' 
        lbCnt.AutoSize = True
        lbCnt.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbCnt.Location = New Point(6, 362)
        lbCnt.Margin = New Padding(5, 0, 5, 0)
        lbCnt.Name = "lbCnt"
        lbCnt.Size = New Size(119, 35)
        lbCnt.TabIndex = 17
        lbCnt.Text = "국가코드"
        ' 
        ' gbMain
        ' 
        gbMain.BackColor = Color.Silver
        gbMain.Controls.Add(txbMmodel)
        gbMain.Controls.Add(lbMmodel)
        gbMain.Controls.Add(gbSetMain)
        gbMain.Controls.Add(txbMagent)
        gbMain.Controls.Add(txbMnt)
        gbMain.Controls.Add(lbMagent)
        gbMain.Controls.Add(lbMnt)
        gbMain.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbMain.Location = New Point(6, 62)
        gbMain.Margin = New Padding(5)
        gbMain.Name = "gbMain"
        gbMain.Padding = New Padding(5)
        gbMain.Size = New Size(531, 412)
        gbMain.TabIndex = 83
        gbMain.TabStop = False
        gbMain.Text = "메인 제품 정보"
        ' 
        ' txbMmodel
        ' 
        txbMmodel.BackColor = Color.AliceBlue
        txbMmodel.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbMmodel.Location = New Point(107, 66)
        txbMmodel.Margin = New Padding(5)
        txbMmodel.Name = "txbMmodel"
        txbMmodel.ReadOnly = True
        txbMmodel.Size = New Size(401, 46)
        txbMmodel.TabIndex = 11
        txbMmodel.Text = "N/A"
        txbMmodel.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbMmodel
        ' 
        lbMmodel.AutoSize = True
        lbMmodel.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbMmodel.Location = New Point(41, 70)
        lbMmodel.Margin = New Padding(5, 0, 5, 0)
        lbMmodel.Name = "lbMmodel"
        lbMmodel.Size = New Size(75, 39)
        lbMmodel.TabIndex = 10
        lbMmodel.Text = "모델"
        ' 
        ' gbSetMain
        ' 
        gbSetMain.Controls.Add(txbMeyeSN)
        gbSetMain.Controls.Add(txbMfaceSN)
        gbSetMain.Controls.Add(txbMdevSN)
        gbSetMain.Controls.Add(txbMfaceShot)
        gbSetMain.Controls.Add(lbMdevice)
        gbSetMain.Controls.Add(lbMeye)
        gbSetMain.Controls.Add(lbMserial)
        gbSetMain.Controls.Add(lbMshot)
        gbSetMain.Controls.Add(txbMdevShot)
        gbSetMain.Controls.Add(lbMface)
        gbSetMain.Controls.Add(txbMeyeShot)
        gbSetMain.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbSetMain.Location = New Point(8, 101)
        gbSetMain.Margin = New Padding(3, 4, 3, 4)
        gbSetMain.Name = "gbSetMain"
        gbSetMain.Padding = New Padding(3, 4, 3, 4)
        gbSetMain.Size = New Size(515, 240)
        gbSetMain.TabIndex = 21
        gbSetMain.TabStop = False
        ' 
        ' txbMeyeSN
        ' 
        txbMeyeSN.BackColor = Color.AliceBlue
        txbMeyeSN.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbMeyeSN.Location = New Point(99, 182)
        txbMeyeSN.Margin = New Padding(5)
        txbMeyeSN.Name = "txbMeyeSN"
        txbMeyeSN.ReadOnly = True
        txbMeyeSN.Size = New Size(245, 51)
        txbMeyeSN.TabIndex = 3
        txbMeyeSN.Text = "100000000000"
        txbMeyeSN.TextAlign = HorizontalAlignment.Center
        ' 
        ' txbMfaceSN
        ' 
        txbMfaceSN.BackColor = Color.AliceBlue
        txbMfaceSN.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbMfaceSN.Location = New Point(99, 124)
        txbMfaceSN.Margin = New Padding(5)
        txbMfaceSN.Name = "txbMfaceSN"
        txbMfaceSN.ReadOnly = True
        txbMfaceSN.Size = New Size(245, 51)
        txbMfaceSN.TabIndex = 1
        txbMfaceSN.Text = "100000000000"
        txbMfaceSN.TextAlign = HorizontalAlignment.Center
        ' 
        ' txbMdevSN
        ' 
        txbMdevSN.BackColor = Color.AliceBlue
        txbMdevSN.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbMdevSN.Location = New Point(99, 65)
        txbMdevSN.Margin = New Padding(5)
        txbMdevSN.Name = "txbMdevSN"
        txbMdevSN.ReadOnly = True
        txbMdevSN.Size = New Size(245, 51)
        txbMdevSN.TabIndex = 5
        txbMdevSN.Text = "100000000000"
        txbMdevSN.TextAlign = HorizontalAlignment.Center
        ' 
        ' txbMfaceShot
        ' 
        txbMfaceShot.BackColor = Color.AliceBlue
        txbMfaceShot.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbMfaceShot.Location = New Point(357, 124)
        txbMfaceShot.Margin = New Padding(5)
        txbMfaceShot.Name = "txbMfaceShot"
        txbMfaceShot.ReadOnly = True
        txbMfaceShot.Size = New Size(142, 51)
        txbMfaceShot.TabIndex = 7
        txbMfaceShot.Text = "0"
        txbMfaceShot.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbMdevice
        ' 
        lbMdevice.AutoSize = True
        lbMdevice.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbMdevice.Location = New Point(33, 70)
        lbMdevice.Margin = New Padding(5, 0, 5, 0)
        lbMdevice.Name = "lbMdevice"
        lbMdevice.Size = New Size(75, 39)
        lbMdevice.TabIndex = 4
        lbMdevice.Text = "본체"
        ' 
        ' lbMeye
        ' 
        lbMeye.AutoSize = True
        lbMeye.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbMeye.Location = New Point(32, 190)
        lbMeye.Margin = New Padding(5, 0, 5, 0)
        lbMeye.Name = "lbMeye"
        lbMeye.Size = New Size(76, 39)
        lbMeye.TabIndex = 2
        lbMeye.Text = "EYE"
        ' 
        ' lbMserial
        ' 
        lbMserial.AutoSize = True
        lbMserial.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbMserial.Location = New Point(192, 21)
        lbMserial.Margin = New Padding(5, 0, 5, 0)
        lbMserial.Name = "lbMserial"
        lbMserial.Size = New Size(75, 39)
        lbMserial.TabIndex = 26
        lbMserial.Text = "S/N"
        ' 
        ' lbMshot
        ' 
        lbMshot.AutoSize = True
        lbMshot.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbMshot.Location = New Point(369, 21)
        lbMshot.Margin = New Padding(5, 0, 5, 0)
        lbMshot.Name = "lbMshot"
        lbMshot.Size = New Size(127, 39)
        lbMshot.TabIndex = 28
        lbMshot.Text = "FW / 샷"
        ' 
        ' txbMdevShot
        ' 
        txbMdevShot.BackColor = Color.AliceBlue
        txbMdevShot.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbMdevShot.Location = New Point(357, 65)
        txbMdevShot.Margin = New Padding(5)
        txbMdevShot.Name = "txbMdevShot"
        txbMdevShot.ReadOnly = True
        txbMdevShot.Size = New Size(142, 51)
        txbMdevShot.TabIndex = 29
        txbMdevShot.Text = "N/A"
        txbMdevShot.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbMface
        ' 
        lbMface.AutoSize = True
        lbMface.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbMface.Location = New Point(15, 130)
        lbMface.Margin = New Padding(5, 0, 5, 0)
        lbMface.Name = "lbMface"
        lbMface.Size = New Size(96, 39)
        lbMface.TabIndex = 22
        lbMface.Text = "FACE"
        ' 
        ' txbMeyeShot
        ' 
        txbMeyeShot.BackColor = Color.AliceBlue
        txbMeyeShot.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbMeyeShot.Location = New Point(357, 182)
        txbMeyeShot.Margin = New Padding(5)
        txbMeyeShot.Name = "txbMeyeShot"
        txbMeyeShot.ReadOnly = True
        txbMeyeShot.Size = New Size(142, 51)
        txbMeyeShot.TabIndex = 9
        txbMeyeShot.Text = "0"
        txbMeyeShot.TextAlign = HorizontalAlignment.Center
        ' 
        ' txbMagent
        ' 
        txbMagent.BackColor = Color.AliceBlue
        txbMagent.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbMagent.Location = New Point(353, 356)
        txbMagent.Margin = New Padding(5)
        txbMagent.Name = "txbMagent"
        txbMagent.ReadOnly = True
        txbMagent.Size = New Size(155, 46)
        txbMagent.TabIndex = 20
        txbMagent.Text = "0"
        txbMagent.TextAlign = HorizontalAlignment.Center
        ' 
        ' txbMnt
        ' 
        txbMnt.BackColor = Color.AliceBlue
        txbMnt.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbMnt.Location = New Point(107, 356)
        txbMnt.Margin = New Padding(5)
        txbMnt.Name = "txbMnt"
        txbMnt.ReadOnly = True
        txbMnt.Size = New Size(155, 46)
        txbMnt.TabIndex = 21
        txbMnt.Text = "0"
        txbMnt.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbMagent
        ' 
        lbMagent.AutoSize = True
        lbMagent.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbMagent.Location = New Point(274, 362)
        lbMagent.Margin = New Padding(5, 0, 5, 0)
        lbMagent.Name = "lbMagent"
        lbMagent.Size = New Size(93, 35)
        lbMagent.TabIndex = 19
        lbMagent.Text = "대리점"
        ' 
        ' lbMnt
        ' 
        lbMnt.AutoSize = True
        lbMnt.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbMnt.Location = New Point(6, 362)
        lbMnt.Margin = New Padding(5, 0, 5, 0)
        lbMnt.Name = "lbMnt"
        lbMnt.Size = New Size(119, 35)
        lbMnt.TabIndex = 17
        lbMnt.Text = "국가코드"
        ' 
        ' pnTimer
        ' 
        pnTimer.BackColor = SystemColors.Control
        pnTimer.Controls.Add(gbTimeAver)
        pnTimer.Controls.Add(gbTimeTotal)
        pnTimer.Controls.Add(gbTimeEnd)
        pnTimer.Controls.Add(gbTimeStart)
        pnTimer.Location = New Point(549, 488)
        pnTimer.Margin = New Padding(3, 4, 3, 4)
        pnTimer.Name = "pnTimer"
        pnTimer.Size = New Size(531, 456)
        pnTimer.TabIndex = 90
        ' 
        ' gbTimeAver
        ' 
        gbTimeAver.Controls.Add(lbTimeAver)
        gbTimeAver.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbTimeAver.Location = New Point(266, 231)
        gbTimeAver.Margin = New Padding(3, 4, 3, 4)
        gbTimeAver.Name = "gbTimeAver"
        gbTimeAver.Padding = New Padding(3, 4, 3, 4)
        gbTimeAver.Size = New Size(263, 225)
        gbTimeAver.TabIndex = 7
        gbTimeAver.TabStop = False
        gbTimeAver.Text = "평균 시간"
        ' 
        ' lbTimeAver
        ' 
        lbTimeAver.AutoSize = True
        lbTimeAver.Font = New Font("함초롬바탕", 27.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbTimeAver.Location = New Point(40, 88)
        lbTimeAver.Name = "lbTimeAver"
        lbTimeAver.Size = New Size(213, 61)
        lbTimeAver.TabIndex = 0
        lbTimeAver.Text = "00:00:00"
        ' 
        ' gbTimeTotal
        ' 
        gbTimeTotal.Controls.Add(lbTimeTotal)
        gbTimeTotal.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbTimeTotal.Location = New Point(0, 231)
        gbTimeTotal.Margin = New Padding(3, 4, 3, 4)
        gbTimeTotal.Name = "gbTimeTotal"
        gbTimeTotal.Padding = New Padding(3, 4, 3, 4)
        gbTimeTotal.Size = New Size(263, 225)
        gbTimeTotal.TabIndex = 6
        gbTimeTotal.TabStop = False
        gbTimeTotal.Text = "소요 시간"
        ' 
        ' lbTimeTotal
        ' 
        lbTimeTotal.AutoSize = True
        lbTimeTotal.Font = New Font("함초롬바탕", 27.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbTimeTotal.Location = New Point(40, 88)
        lbTimeTotal.Name = "lbTimeTotal"
        lbTimeTotal.Size = New Size(213, 61)
        lbTimeTotal.TabIndex = 0
        lbTimeTotal.Text = "00:00:00"
        ' 
        ' gbTimeEnd
        ' 
        gbTimeEnd.Controls.Add(lbTimeEnd)
        gbTimeEnd.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbTimeEnd.Location = New Point(266, 0)
        gbTimeEnd.Margin = New Padding(3, 4, 3, 4)
        gbTimeEnd.Name = "gbTimeEnd"
        gbTimeEnd.Padding = New Padding(3, 4, 3, 4)
        gbTimeEnd.Size = New Size(263, 225)
        gbTimeEnd.TabIndex = 5
        gbTimeEnd.TabStop = False
        gbTimeEnd.Text = "종료 시간"
        ' 
        ' lbTimeEnd
        ' 
        lbTimeEnd.AutoSize = True
        lbTimeEnd.Font = New Font("함초롬바탕", 27.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbTimeEnd.Location = New Point(40, 88)
        lbTimeEnd.Name = "lbTimeEnd"
        lbTimeEnd.Size = New Size(213, 61)
        lbTimeEnd.TabIndex = 0
        lbTimeEnd.Text = "00:00:00"
        ' 
        ' gbTimeStart
        ' 
        gbTimeStart.Controls.Add(lbTimeStart)
        gbTimeStart.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbTimeStart.Location = New Point(0, 0)
        gbTimeStart.Margin = New Padding(3, 4, 3, 4)
        gbTimeStart.Name = "gbTimeStart"
        gbTimeStart.Padding = New Padding(3, 4, 3, 4)
        gbTimeStart.Size = New Size(263, 225)
        gbTimeStart.TabIndex = 4
        gbTimeStart.TabStop = False
        gbTimeStart.Text = "시작 시간"
        ' 
        ' lbTimeStart
        ' 
        lbTimeStart.AutoSize = True
        lbTimeStart.Font = New Font("함초롬바탕", 27.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbTimeStart.Location = New Point(40, 88)
        lbTimeStart.Name = "lbTimeStart"
        lbTimeStart.Size = New Size(213, 61)
        lbTimeStart.TabIndex = 0
        lbTimeStart.Text = "00:00:00"
        ' 
        ' pn_image
        ' 
        pn_image.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        pn_image.Controls.Add(btnWeightTest)
        pn_image.Controls.Add(TextBox1)
        pn_image.Controls.Add(picb_main)
        pn_image.Location = New Point(549, 488)
        pn_image.Margin = New Padding(3, 4, 3, 4)
        pn_image.Name = "pn_image"
        pn_image.Size = New Size(531, 456)
        pn_image.TabIndex = 86
        ' 
        ' btnWeightTest
        ' 
        btnWeightTest.Location = New Point(379, 322)
        btnWeightTest.Margin = New Padding(3, 4, 3, 4)
        btnWeightTest.Name = "btnWeightTest"
        btnWeightTest.Size = New Size(91, 61)
        btnWeightTest.TabIndex = 3
        btnWeightTest.Text = "Button1"
        btnWeightTest.UseVisualStyleBackColor = True
        btnWeightTest.Visible = False
        ' 
        ' TextBox1
        ' 
        TextBox1.Location = New Point(42, 45)
        TextBox1.Margin = New Padding(3, 4, 3, 4)
        TextBox1.Multiline = True
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(443, 350)
        TextBox1.TabIndex = 2
        ' 
        ' picb_main
        ' 
        picb_main.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        picb_main.BackgroundImageLayout = ImageLayout.Center
        picb_main.Location = New Point(34, 38)
        picb_main.Margin = New Padding(3, 4, 3, 4)
        picb_main.Name = "picb_main"
        picb_main.Size = New Size(463, 375)
        picb_main.TabIndex = 1
        picb_main.TabStop = False
        ' 
        ' pnBtn
        ' 
        pnBtn.Controls.Add(btnStart)
        pnBtn.Controls.Add(btnReset)
        pnBtn.Location = New Point(6, 819)
        pnBtn.Margin = New Padding(3, 4, 3, 4)
        pnBtn.Name = "pnBtn"
        pnBtn.Size = New Size(531, 125)
        pnBtn.TabIndex = 49
        ' 
        ' btnStart
        ' 
        btnStart.Location = New Point(274, 0)
        btnStart.Margin = New Padding(3, 4, 3, 4)
        btnStart.Name = "btnStart"
        btnStart.Size = New Size(256, 125)
        btnStart.TabIndex = 87
        btnStart.Text = "등록"
        btnStart.UseVisualStyleBackColor = True
        ' 
        ' btnReset
        ' 
        btnReset.Location = New Point(0, 0)
        btnReset.Margin = New Padding(3, 4, 3, 4)
        btnReset.Name = "btnReset"
        btnReset.Size = New Size(266, 125)
        btnReset.TabIndex = 88
        btnReset.Text = "초기화"
        btnReset.UseVisualStyleBackColor = True
        ' 
        ' pnbotWeight
        ' 
        pnbotWeight.Controls.Add(txbCheckWeight)
        pnbotWeight.Controls.Add(lbCheckWeight)
        pnbotWeight.Location = New Point(6, 819)
        pnbotWeight.Margin = New Padding(3, 4, 3, 4)
        pnbotWeight.Name = "pnbotWeight"
        pnbotWeight.Size = New Size(531, 125)
        pnbotWeight.TabIndex = 50
        ' 
        ' txbCheckWeight
        ' 
        txbCheckWeight.BackColor = SystemColors.Window
        txbCheckWeight.Font = New Font("함초롬바탕", 36F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbCheckWeight.Location = New Point(166, 19)
        txbCheckWeight.Margin = New Padding(3, 4, 3, 4)
        txbCheckWeight.Name = "txbCheckWeight"
        txbCheckWeight.ReadOnly = True
        txbCheckWeight.Size = New Size(355, 85)
        txbCheckWeight.TabIndex = 1
        txbCheckWeight.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbCheckWeight
        ' 
        lbCheckWeight.AutoSize = True
        lbCheckWeight.Location = New Point(14, 41)
        lbCheckWeight.Name = "lbCheckWeight"
        lbCheckWeight.Size = New Size(161, 44)
        lbCheckWeight.TabIndex = 0
        lbCheckWeight.Text = "측정 무게"
        ' 
        ' gbProdList
        ' 
        gbProdList.Controls.Add(pnProdList)
        gbProdList.Controls.Add(ckb_component)
        gbProdList.Controls.Add(ckb_cartridge)
        gbProdList.Controls.Add(lbProdCountC)
        gbProdList.Controls.Add(lbProdName)
        gbProdList.Controls.Add(lbProdCountB)
        gbProdList.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbProdList.Location = New Point(5, 359)
        gbProdList.Margin = New Padding(5)
        gbProdList.Name = "gbProdList"
        gbProdList.Padding = New Padding(5)
        gbProdList.Size = New Size(1086, 951)
        gbProdList.TabIndex = 103
        gbProdList.TabStop = False
        gbProdList.Text = "출고 조건"
        ' 
        ' pnProdList
        ' 
        pnProdList.AutoScroll = True
        pnProdList.Controls.Add(txbProdName0)
        pnProdList.Controls.Add(txbProdCountC0)
        pnProdList.Controls.Add(txbProdCountB0)
        pnProdList.Location = New Point(0, 102)
        pnProdList.Margin = New Padding(3, 4, 3, 4)
        pnProdList.Name = "pnProdList"
        pnProdList.Size = New Size(1080, 840)
        pnProdList.TabIndex = 104
        ' 
        ' txbProdName0
        ' 
        txbProdName0.BackColor = Color.Lavender
        txbProdName0.Font = New Font("굴림", 27.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbProdName0.Location = New Point(5, 5)
        txbProdName0.Margin = New Padding(5)
        txbProdName0.Name = "txbProdName0"
        txbProdName0.ReadOnly = True
        txbProdName0.Size = New Size(649, 61)
        txbProdName0.TabIndex = 47
        txbProdName0.Text = "구성품1"
        ' 
        ' txbProdCountC0
        ' 
        txbProdCountC0.BackColor = Color.Lavender
        txbProdCountC0.Font = New Font("굴림", 27.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbProdCountC0.Location = New Point(757, 5)
        txbProdCountC0.Margin = New Padding(3, 4, 3, 4)
        txbProdCountC0.Name = "txbProdCountC0"
        txbProdCountC0.ReadOnly = True
        txbProdCountC0.Size = New Size(100, 61)
        txbProdCountC0.TabIndex = 46
        txbProdCountC0.Text = "0"
        txbProdCountC0.TextAlign = HorizontalAlignment.Center
        ' 
        ' txbProdCountB0
        ' 
        txbProdCountB0.BackColor = Color.Lavender
        txbProdCountB0.Font = New Font("굴림", 27.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbProdCountB0.Location = New Point(655, 5)
        txbProdCountB0.Margin = New Padding(3, 4, 3, 4)
        txbProdCountB0.Name = "txbProdCountB0"
        txbProdCountB0.ReadOnly = True
        txbProdCountB0.Size = New Size(100, 61)
        txbProdCountB0.TabIndex = 48
        txbProdCountB0.Text = "0"
        txbProdCountB0.TextAlign = HorizontalAlignment.Center
        ' 
        ' ckb_component
        ' 
        ckb_component.AutoSize = True
        ckb_component.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        ckb_component.Location = New Point(-69, 1312)
        ckb_component.Margin = New Padding(3, 4, 3, 4)
        ckb_component.Name = "ckb_component"
        ckb_component.Size = New Size(126, 43)
        ckb_component.TabIndex = 76
        ckb_component.Text = "구성품"
        ckb_component.UseVisualStyleBackColor = True
        ' 
        ' ckb_cartridge
        ' 
        ckb_cartridge.AutoSize = True
        ckb_cartridge.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        ckb_cartridge.Location = New Point(-69, 1312)
        ckb_cartridge.Margin = New Padding(3, 4, 3, 4)
        ckb_cartridge.Name = "ckb_cartridge"
        ckb_cartridge.Size = New Size(222, 43)
        ckb_cartridge.TabIndex = 77
        ckb_cartridge.Text = "단품 카트리지"
        ckb_cartridge.UseVisualStyleBackColor = True
        ' 
        ' lbProdCountC
        ' 
        lbProdCountC.AutoSize = True
        lbProdCountC.Location = New Point(942, 58)
        lbProdCountC.Name = "lbProdCountC"
        lbProdCountC.Size = New Size(151, 44)
        lbProdCountC.TabIndex = 63
        lbProdCountC.Text = "확인수량"
        ' 
        ' lbProdName
        ' 
        lbProdName.AutoSize = True
        lbProdName.Location = New Point(325, 56)
        lbProdName.Name = "lbProdName"
        lbProdName.Size = New Size(184, 44)
        lbProdName.TabIndex = 61
        lbProdName.Text = "구성품목명"
        ' 
        ' lbProdCountB
        ' 
        lbProdCountB.AutoSize = True
        lbProdCountB.Location = New Point(814, 58)
        lbProdCountB.Name = "lbProdCountB"
        lbProdCountB.Size = New Size(151, 44)
        lbProdCountB.TabIndex = 62
        lbProdCountB.Text = "구매수량"
        ' 
        ' pnResult
        ' 
        pnResult.BackColor = Color.Silver
        pnResult.Controls.Add(txbResult)
        pnResult.Location = New Point(6, 150)
        pnResult.Margin = New Padding(3, 4, 3, 4)
        pnResult.Name = "pnResult"
        pnResult.Size = New Size(1086, 206)
        pnResult.TabIndex = 102
        ' 
        ' txbResult
        ' 
        txbResult.BackColor = Color.LemonChiffon
        txbResult.Font = New Font("함초롬바탕", 65.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbResult.Location = New Point(6, 25)
        txbResult.Margin = New Padding(3, 4, 3, 4)
        txbResult.Multiline = True
        txbResult.Name = "txbResult"
        txbResult.ReadOnly = True
        txbResult.Size = New Size(1074, 152)
        txbResult.TabIndex = 1
        txbResult.Text = "대기중"
        txbResult.TextAlign = HorizontalAlignment.Center
        ' 
        ' btnExit
        ' 
        btnExit.BackColor = Color.Silver
        btnExit.DialogResult = DialogResult.Cancel
        btnExit.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnExit.Location = New Point(2045, 5)
        btnExit.Margin = New Padding(5)
        btnExit.Name = "btnExit"
        btnExit.Size = New Size(145, 132)
        btnExit.TabIndex = 101
        btnExit.Text = "종료"
        btnExit.UseVisualStyleBackColor = False
        ' 
        ' btnOption
        ' 
        btnOption.BackColor = Color.Silver
        btnOption.DialogResult = DialogResult.Cancel
        btnOption.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnOption.Location = New Point(1898, 5)
        btnOption.Margin = New Padding(5)
        btnOption.Name = "btnOption"
        btnOption.Size = New Size(145, 132)
        btnOption.TabIndex = 100
        btnOption.Text = "설정"
        btnOption.UseVisualStyleBackColor = False
        ' 
        ' btnChange
        ' 
        btnChange.BackColor = Color.Silver
        btnChange.DialogResult = DialogResult.Cancel
        btnChange.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnChange.Location = New Point(1752, 5)
        btnChange.Margin = New Padding(5)
        btnChange.Name = "btnChange"
        btnChange.Size = New Size(145, 132)
        btnChange.TabIndex = 99
        btnChange.Text = "패킹코드"
        btnChange.UseVisualStyleBackColor = False
        ' 
        ' pnMassCount
        ' 
        pnMassCount.BackColor = Color.Silver
        pnMassCount.Controls.Add(txbLeftOver)
        pnMassCount.Controls.Add(lbLeftOver)
        pnMassCount.Controls.Add(txbWork)
        pnMassCount.Controls.Add(txbRequest)
        pnMassCount.Controls.Add(lbWork)
        pnMassCount.Controls.Add(lbRequest)
        pnMassCount.Location = New Point(1103, 150)
        pnMassCount.Margin = New Padding(3, 4, 3, 4)
        pnMassCount.Name = "pnMassCount"
        pnMassCount.Size = New Size(1086, 204)
        pnMassCount.TabIndex = 105
        ' 
        ' txbLeftOver
        ' 
        txbLeftOver.BackColor = SystemColors.Window
        txbLeftOver.Font = New Font("함초롬바탕", 56.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbLeftOver.Location = New Point(726, 62)
        txbLeftOver.Margin = New Padding(3, 4, 3, 4)
        txbLeftOver.Name = "txbLeftOver"
        txbLeftOver.ReadOnly = True
        txbLeftOver.Size = New Size(342, 129)
        txbLeftOver.TabIndex = 13
        txbLeftOver.Text = "100000"
        txbLeftOver.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbLeftOver
        ' 
        lbLeftOver.AutoSize = True
        lbLeftOver.Font = New Font("함초롬바탕", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbLeftOver.Location = New Point(807, 9)
        lbLeftOver.Name = "lbLeftOver"
        lbLeftOver.Size = New Size(178, 52)
        lbLeftOver.TabIndex = 12
        lbLeftOver.Text = "잔여수량"
        ' 
        ' txbWork
        ' 
        txbWork.BackColor = SystemColors.Window
        txbWork.Font = New Font("함초롬바탕", 56.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbWork.Location = New Point(371, 62)
        txbWork.Margin = New Padding(3, 4, 3, 4)
        txbWork.Name = "txbWork"
        txbWork.ReadOnly = True
        txbWork.Size = New Size(342, 129)
        txbWork.TabIndex = 11
        txbWork.Text = "0"
        txbWork.TextAlign = HorizontalAlignment.Center
        ' 
        ' txbRequest
        ' 
        txbRequest.BackColor = SystemColors.Window
        txbRequest.Font = New Font("함초롬바탕", 56.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbRequest.Location = New Point(17, 62)
        txbRequest.Margin = New Padding(3, 4, 3, 4)
        txbRequest.Name = "txbRequest"
        txbRequest.ReadOnly = True
        txbRequest.Size = New Size(342, 129)
        txbRequest.TabIndex = 10
        txbRequest.Text = "100000"
        txbRequest.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbWork
        ' 
        lbWork.AutoSize = True
        lbWork.Font = New Font("함초롬바탕", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbWork.Location = New Point(465, 9)
        lbWork.Name = "lbWork"
        lbWork.Size = New Size(178, 52)
        lbWork.TabIndex = 9
        lbWork.Text = "작업수량"
        ' 
        ' lbRequest
        ' 
        lbRequest.AutoSize = True
        lbRequest.Font = New Font("함초롬바탕", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbRequest.Location = New Point(111, 9)
        lbRequest.Name = "lbRequest"
        lbRequest.Size = New Size(178, 52)
        lbRequest.TabIndex = 8
        lbRequest.Text = "요청수량"
        ' 
        ' pnPacking
        ' 
        pnPacking.BackColor = Color.Silver
        pnPacking.Controls.Add(txbPacking)
        pnPacking.Controls.Add(lbPacking)
        pnPacking.Location = New Point(1103, 150)
        pnPacking.Margin = New Padding(3, 4, 3, 4)
        pnPacking.Name = "pnPacking"
        pnPacking.Size = New Size(1086, 206)
        pnPacking.TabIndex = 104
        ' 
        ' txbPacking
        ' 
        txbPacking.BackColor = Color.Azure
        txbPacking.Font = New Font("함초롬바탕", 62.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbPacking.Location = New Point(246, 30)
        txbPacking.Margin = New Padding(3, 4, 3, 4)
        txbPacking.Multiline = True
        txbPacking.Name = "txbPacking"
        txbPacking.Size = New Size(820, 152)
        txbPacking.TabIndex = 10
        txbPacking.Text = "패킹 코드"
        txbPacking.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbPacking
        ' 
        lbPacking.AutoSize = True
        lbPacking.Font = New Font("함초롬바탕", 36F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbPacking.Location = New Point(3, 60)
        lbPacking.Name = "lbPacking"
        lbPacking.Size = New Size(265, 78)
        lbPacking.TabIndex = 86
        lbPacking.Text = "출고코드"
        ' 
        ' gbAutoMode
        ' 
        gbAutoMode.BackColor = Color.Silver
        gbAutoMode.Controls.Add(lbAutoMode)
        gbAutoMode.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbAutoMode.ForeColor = Color.Black
        gbAutoMode.Location = New Point(5, 5)
        gbAutoMode.Margin = New Padding(5)
        gbAutoMode.Name = "gbAutoMode"
        gbAutoMode.Padding = New Padding(5)
        gbAutoMode.Size = New Size(510, 134)
        gbAutoMode.TabIndex = 102
        gbAutoMode.TabStop = False
        gbAutoMode.Text = "자동화 모드 선택"
        ' 
        ' lbAutoMode
        ' 
        lbAutoMode.AutoSize = True
        lbAutoMode.Font = New Font("함초롬바탕", 36F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbAutoMode.ForeColor = Color.Blue
        lbAutoMode.Location = New Point(57, 36)
        lbAutoMode.Name = "lbAutoMode"
        lbAutoMode.Size = New Size(417, 78)
        lbAutoMode.TabIndex = 0
        lbAutoMode.Text = "무게 측정 공정"
        ' 
        ' gbInv
        ' 
        gbInv.BackColor = Color.Silver
        gbInv.Controls.Add(ckbInv)
        gbInv.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbInv.ForeColor = Color.Black
        gbInv.Location = New Point(349, 5)
        gbInv.Margin = New Padding(5)
        gbInv.Name = "gbInv"
        gbInv.Padding = New Padding(5)
        gbInv.Size = New Size(166, 132)
        gbInv.TabIndex = 101
        gbInv.TabStop = False
        gbInv.Text = "송장등록"
        ' 
        ' ckbInv
        ' 
        ckbInv.AutoSize = True
        ckbInv.Checked = True
        ckbInv.CheckState = CheckState.Checked
        ckbInv.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        ckbInv.Location = New Point(16, 51)
        ckbInv.Margin = New Padding(3, 4, 3, 4)
        ckbInv.Name = "ckbInv"
        ckbInv.Size = New Size(155, 43)
        ckbInv.TabIndex = 0
        ckbInv.Text = "송장등록"
        ckbInv.UseVisualStyleBackColor = True
        ' 
        ' pnOption
        ' 
        pnOption.Controls.Add(gbMass)
        pnOption.Controls.Add(gbMesDb)
        pnOption.Controls.Add(gbAutoCount)
        pnOption.Controls.Add(gbPrint)
        pnOption.Controls.Add(gbAuto)
        pnOption.Controls.Add(gbMode)
        pnOption.Controls.Add(gbIdentify)
        pnOption.Controls.Add(gbAPIuse)
        pnOption.Controls.Add(gbEventSet)
        pnOption.Controls.Add(btnOpExit)
        pnOption.Controls.Add(gpbConfig)
        pnOption.Controls.Add(gbSerial)
        pnOption.Controls.Add(gbWeightRg)
        pnOption.Controls.Add(gbWeight)
        pnOption.Controls.Add(gbDBNew)
        pnOption.Location = New Point(2194, 0)
        pnOption.Margin = New Padding(3, 4, 3, 4)
        pnOption.Name = "pnOption"
        pnOption.Size = New Size(2194, 1325)
        pnOption.TabIndex = 83
        ' 
        ' gbMass
        ' 
        gbMass.BackColor = SystemColors.ControlLight
        gbMass.Controls.Add(rdbBef)
        gbMass.Controls.Add(rdbNew)
        gbMass.Enabled = False
        gbMass.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbMass.Location = New Point(1817, 214)
        gbMass.Margin = New Padding(3, 4, 3, 4)
        gbMass.Name = "gbMass"
        gbMass.Padding = New Padding(3, 4, 3, 4)
        gbMass.Size = New Size(368, 88)
        gbMass.TabIndex = 109
        gbMass.TabStop = False
        gbMass.Text = "대량 포장 설정"
        ' 
        ' rdbBef
        ' 
        rdbBef.AutoSize = True
        rdbBef.Location = New Point(185, 35)
        rdbBef.Margin = New Padding(3, 4, 3, 4)
        rdbBef.Name = "rdbBef"
        rdbBef.Size = New Size(106, 28)
        rdbBef.TabIndex = 1
        rdbBef.Text = "Before"
        rdbBef.UseVisualStyleBackColor = True
        ' 
        ' rdbNew
        ' 
        rdbNew.AutoSize = True
        rdbNew.Location = New Point(69, 35)
        rdbNew.Margin = New Padding(3, 4, 3, 4)
        rdbNew.Name = "rdbNew"
        rdbNew.Size = New Size(79, 28)
        rdbNew.TabIndex = 0
        rdbNew.Text = "New"
        rdbNew.UseVisualStyleBackColor = True
        ' 
        ' gbMesDb
        ' 
        gbMesDb.BackColor = SystemColors.ControlLight
        gbMesDb.Controls.Add(rdbMesDbPg)
        gbMesDb.Controls.Add(rdbMesDbAPI)
        gbMesDb.Enabled = False
        gbMesDb.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbMesDb.Location = New Point(1817, 119)
        gbMesDb.Margin = New Padding(3, 4, 3, 4)
        gbMesDb.Name = "gbMesDb"
        gbMesDb.Padding = New Padding(3, 4, 3, 4)
        gbMesDb.Size = New Size(368, 88)
        gbMesDb.TabIndex = 108
        gbMesDb.TabStop = False
        gbMesDb.Text = "MES DB 설정"
        ' 
        ' rdbMesDbPg
        ' 
        rdbMesDbPg.AutoSize = True
        rdbMesDbPg.Location = New Point(185, 35)
        rdbMesDbPg.Margin = New Padding(3, 4, 3, 4)
        rdbMesDbPg.Name = "rdbMesDbPg"
        rdbMesDbPg.Size = New Size(118, 28)
        rdbMesDbPg.TabIndex = 1
        rdbMesDbPg.Text = "Postgre"
        rdbMesDbPg.UseVisualStyleBackColor = True
        ' 
        ' rdbMesDbAPI
        ' 
        rdbMesDbAPI.AutoSize = True
        rdbMesDbAPI.Location = New Point(69, 35)
        rdbMesDbAPI.Margin = New Padding(3, 4, 3, 4)
        rdbMesDbAPI.Name = "rdbMesDbAPI"
        rdbMesDbAPI.Size = New Size(68, 28)
        rdbMesDbAPI.TabIndex = 0
        rdbMesDbAPI.Text = "API"
        rdbMesDbAPI.UseVisualStyleBackColor = True
        ' 
        ' gbAutoCount
        ' 
        gbAutoCount.Controls.Add(pnAutoCount)
        gbAutoCount.Controls.Add(pnAutoCount2)
        gbAutoCount.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbAutoCount.Location = New Point(1439, 309)
        gbAutoCount.Margin = New Padding(3, 4, 3, 4)
        gbAutoCount.Name = "gbAutoCount"
        gbAutoCount.Padding = New Padding(3, 4, 3, 4)
        gbAutoCount.Size = New Size(374, 110)
        gbAutoCount.TabIndex = 103
        gbAutoCount.TabStop = False
        gbAutoCount.Text = "자동화 - 기본 포장 수량"
        ' 
        ' pnAutoCount
        ' 
        pnAutoCount.Controls.Add(lbAutoCount)
        pnAutoCount.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnAutoCount.Location = New Point(7, 35)
        pnAutoCount.Margin = New Padding(3, 4, 3, 4)
        pnAutoCount.Name = "pnAutoCount"
        pnAutoCount.Size = New Size(106, 52)
        pnAutoCount.TabIndex = 2
        ' 
        ' lbAutoCount
        ' 
        lbAutoCount.AutoSize = True
        lbAutoCount.Location = New Point(3, 16)
        lbAutoCount.Name = "lbAutoCount"
        lbAutoCount.Size = New Size(110, 24)
        lbAutoCount.TabIndex = 0
        lbAutoCount.Text = "포장개수"
        ' 
        ' pnAutoCount2
        ' 
        pnAutoCount2.Controls.Add(txbAutoCount)
        pnAutoCount2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnAutoCount2.Location = New Point(119, 35)
        pnAutoCount2.Margin = New Padding(3, 4, 3, 4)
        pnAutoCount2.Name = "pnAutoCount2"
        pnAutoCount2.Size = New Size(240, 52)
        pnAutoCount2.TabIndex = 3
        ' 
        ' txbAutoCount
        ' 
        txbAutoCount.Location = New Point(2, 9)
        txbAutoCount.Margin = New Padding(3, 4, 3, 4)
        txbAutoCount.Name = "txbAutoCount"
        txbAutoCount.Size = New Size(234, 35)
        txbAutoCount.TabIndex = 1
        txbAutoCount.Text = "500"
        txbAutoCount.TextAlign = HorizontalAlignment.Center
        ' 
        ' gbPrint
        ' 
        gbPrint.Controls.Add(btnPrintSave)
        gbPrint.Controls.Add(btnLabelChange)
        gbPrint.Controls.Add(pntxtValue2)
        gbPrint.Controls.Add(pnBarValue2)
        gbPrint.Controls.Add(pnlabelAd2)
        gbPrint.Controls.Add(pnPrintName2)
        gbPrint.Controls.Add(pntxtValue)
        gbPrint.Controls.Add(pnBarValue)
        gbPrint.Controls.Add(pnlabelAd)
        gbPrint.Controls.Add(pnPrintName)
        gbPrint.Controls.Add(btnPrint)
        gbPrint.Controls.Add(pnPrint)
        gbPrint.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbPrint.Location = New Point(1438, 769)
        gbPrint.Margin = New Padding(3, 4, 3, 4)
        gbPrint.Name = "gbPrint"
        gbPrint.Padding = New Padding(3, 4, 3, 4)
        gbPrint.Size = New Size(747, 459)
        gbPrint.TabIndex = 107
        gbPrint.TabStop = False
        gbPrint.Text = "프린터 설정"
        ' 
        ' btnPrintSave
        ' 
        btnPrintSave.Location = New Point(565, 325)
        btnPrintSave.Margin = New Padding(3, 4, 3, 4)
        btnPrintSave.Name = "btnPrintSave"
        btnPrintSave.Size = New Size(177, 104)
        btnPrintSave.TabIndex = 13
        btnPrintSave.Text = "저 장"
        btnPrintSave.UseVisualStyleBackColor = True
        ' 
        ' btnLabelChange
        ' 
        btnLabelChange.Location = New Point(381, 325)
        btnLabelChange.Margin = New Padding(3, 4, 3, 4)
        btnLabelChange.Name = "btnLabelChange"
        btnLabelChange.Size = New Size(177, 104)
        btnLabelChange.TabIndex = 12
        btnLabelChange.Text = "라벨 변경"
        btnLabelChange.UseVisualStyleBackColor = True
        ' 
        ' pntxtValue2
        ' 
        pntxtValue2.Controls.Add(txbtxtValue)
        pntxtValue2.Location = New Point(517, 216)
        pntxtValue2.Margin = New Padding(3, 4, 3, 4)
        pntxtValue2.Name = "pntxtValue2"
        pntxtValue2.Size = New Size(227, 51)
        pntxtValue2.TabIndex = 11
        ' 
        ' txbtxtValue
        ' 
        txbtxtValue.Font = New Font("함초롬바탕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbtxtValue.Location = New Point(3, 8)
        txbtxtValue.Margin = New Padding(3, 4, 3, 4)
        txbtxtValue.Name = "txbtxtValue"
        txbtxtValue.Size = New Size(212, 38)
        txbtxtValue.TabIndex = 7
        ' 
        ' pnBarValue2
        ' 
        pnBarValue2.Controls.Add(txbBarValue)
        pnBarValue2.Location = New Point(517, 158)
        pnBarValue2.Margin = New Padding(3, 4, 3, 4)
        pnBarValue2.Name = "pnBarValue2"
        pnBarValue2.Size = New Size(227, 51)
        pnBarValue2.TabIndex = 10
        ' 
        ' txbBarValue
        ' 
        txbBarValue.Font = New Font("함초롬바탕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbBarValue.Location = New Point(3, 8)
        txbBarValue.Margin = New Padding(3, 4, 3, 4)
        txbBarValue.Name = "txbBarValue"
        txbBarValue.Size = New Size(212, 38)
        txbBarValue.TabIndex = 7
        ' 
        ' pnlabelAd2
        ' 
        pnlabelAd2.Controls.Add(txblabelAd)
        pnlabelAd2.Location = New Point(493, 102)
        pnlabelAd2.Margin = New Padding(3, 4, 3, 4)
        pnlabelAd2.Name = "pnlabelAd2"
        pnlabelAd2.Size = New Size(250, 51)
        pnlabelAd2.TabIndex = 9
        ' 
        ' txblabelAd
        ' 
        txblabelAd.BackColor = SystemColors.Window
        txblabelAd.Font = New Font("함초롬바탕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txblabelAd.Location = New Point(3, 8)
        txblabelAd.Margin = New Padding(3, 4, 3, 4)
        txblabelAd.Name = "txblabelAd"
        txblabelAd.ReadOnly = True
        txblabelAd.Size = New Size(233, 38)
        txblabelAd.TabIndex = 7
        ' 
        ' pnPrintName2
        ' 
        pnPrintName2.Controls.Add(txbPrintName)
        pnPrintName2.Location = New Point(493, 44)
        pnPrintName2.Margin = New Padding(3, 4, 3, 4)
        pnPrintName2.Name = "pnPrintName2"
        pnPrintName2.Size = New Size(250, 51)
        pnPrintName2.TabIndex = 8
        ' 
        ' txbPrintName
        ' 
        txbPrintName.BackColor = SystemColors.Window
        txbPrintName.Font = New Font("함초롬바탕", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbPrintName.Location = New Point(3, 8)
        txbPrintName.Margin = New Padding(3, 4, 3, 4)
        txbPrintName.Name = "txbPrintName"
        txbPrintName.ReadOnly = True
        txbPrintName.Size = New Size(233, 38)
        txbPrintName.TabIndex = 7
        ' 
        ' pntxtValue
        ' 
        pntxtValue.Controls.Add(lbtxtValue)
        pntxtValue.Location = New Point(381, 216)
        pntxtValue.Margin = New Padding(3, 4, 3, 4)
        pntxtValue.Name = "pntxtValue"
        pntxtValue.Size = New Size(137, 51)
        pntxtValue.TabIndex = 5
        ' 
        ' lbtxtValue
        ' 
        lbtxtValue.AutoSize = True
        lbtxtValue.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbtxtValue.Location = New Point(7, 9)
        lbtxtValue.Name = "lbtxtValue"
        lbtxtValue.Size = New Size(145, 35)
        lbtxtValue.TabIndex = 3
        lbtxtValue.Text = "텍스트변수"
        ' 
        ' pnBarValue
        ' 
        pnBarValue.Controls.Add(lbBarValue)
        pnBarValue.Location = New Point(381, 158)
        pnBarValue.Margin = New Padding(3, 4, 3, 4)
        pnBarValue.Name = "pnBarValue"
        pnBarValue.Size = New Size(137, 51)
        pnBarValue.TabIndex = 6
        ' 
        ' lbBarValue
        ' 
        lbBarValue.AutoSize = True
        lbBarValue.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbBarValue.Location = New Point(7, 9)
        lbBarValue.Name = "lbBarValue"
        lbBarValue.Size = New Size(145, 35)
        lbBarValue.TabIndex = 3
        lbBarValue.Text = "바코드변수"
        ' 
        ' pnlabelAd
        ' 
        pnlabelAd.Controls.Add(lblabelAd)
        pnlabelAd.Location = New Point(381, 102)
        pnlabelAd.Margin = New Padding(3, 4, 3, 4)
        pnlabelAd.Name = "pnlabelAd"
        pnlabelAd.Size = New Size(113, 51)
        pnlabelAd.TabIndex = 5
        ' 
        ' lblabelAd
        ' 
        lblabelAd.AutoSize = True
        lblabelAd.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lblabelAd.Location = New Point(7, 9)
        lblabelAd.Name = "lblabelAd"
        lblabelAd.Size = New Size(119, 35)
        lblabelAd.TabIndex = 3
        lblabelAd.Text = "라벨파일"
        ' 
        ' pnPrintName
        ' 
        pnPrintName.Controls.Add(lbPrintName)
        pnPrintName.Location = New Point(381, 44)
        pnPrintName.Margin = New Padding(3, 4, 3, 4)
        pnPrintName.Name = "pnPrintName"
        pnPrintName.Size = New Size(113, 51)
        pnPrintName.TabIndex = 4
        ' 
        ' lbPrintName
        ' 
        lbPrintName.AutoSize = True
        lbPrintName.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbPrintName.Location = New Point(7, 9)
        lbPrintName.Name = "lbPrintName"
        lbPrintName.Size = New Size(119, 35)
        lbPrintName.TabIndex = 3
        lbPrintName.Text = "프린터명"
        ' 
        ' btnPrint
        ' 
        btnPrint.Location = New Point(10, 325)
        btnPrint.Margin = New Padding(3, 4, 3, 4)
        btnPrint.Name = "btnPrint"
        btnPrint.Size = New Size(363, 104)
        btnPrint.TabIndex = 2
        btnPrint.Text = "리스트 새로고침"
        btnPrint.UseVisualStyleBackColor = True
        ' 
        ' pnPrint
        ' 
        pnPrint.Controls.Add(dgvPrint)
        pnPrint.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnPrint.Location = New Point(7, 44)
        pnPrint.Margin = New Padding(3, 4, 3, 4)
        pnPrint.Name = "pnPrint"
        pnPrint.Size = New Size(368, 272)
        pnPrint.TabIndex = 1
        ' 
        ' dgvPrint
        ' 
        dgvPrint.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dgvPrint.Columns.AddRange(New DataGridViewColumn() {dfPrintNum, dfPrintName})
        dgvPrint.Location = New Point(3, 5)
        dgvPrint.Margin = New Padding(3, 4, 3, 4)
        dgvPrint.Name = "dgvPrint"
        dgvPrint.RowHeadersWidth = 51
        dgvPrint.RowTemplate.Height = 23
        dgvPrint.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgvPrint.Size = New Size(362, 260)
        dgvPrint.TabIndex = 0
        ' 
        ' dfPrintNum
        ' 
        dfPrintNum.HeaderText = "No."
        dfPrintNum.MinimumWidth = 6
        dfPrintNum.Name = "dfPrintNum"
        dfPrintNum.Width = 80
        ' 
        ' dfPrintName
        ' 
        dfPrintName.HeaderText = "프린트명"
        dfPrintName.MinimumWidth = 6
        dfPrintName.Name = "dfPrintName"
        dfPrintName.Width = 190
        ' 
        ' gbAuto
        ' 
        gbAuto.BackColor = SystemColors.ControlLight
        gbAuto.Controls.Add(rdbAuto2)
        gbAuto.Controls.Add(rdbAuto1)
        gbAuto.Enabled = False
        gbAuto.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbAuto.Location = New Point(1439, 214)
        gbAuto.Margin = New Padding(3, 4, 3, 4)
        gbAuto.Name = "gbAuto"
        gbAuto.Padding = New Padding(3, 4, 3, 4)
        gbAuto.Size = New Size(374, 88)
        gbAuto.TabIndex = 105
        gbAuto.TabStop = False
        gbAuto.Text = "자동화 기능"
        ' 
        ' rdbAuto2
        ' 
        rdbAuto2.AutoSize = True
        rdbAuto2.Location = New Point(185, 35)
        rdbAuto2.Margin = New Padding(3, 4, 3, 4)
        rdbAuto2.Name = "rdbAuto2"
        rdbAuto2.Size = New Size(131, 28)
        rdbAuto2.TabIndex = 1
        rdbAuto2.Text = "무게측정"
        rdbAuto2.UseVisualStyleBackColor = True
        ' 
        ' rdbAuto1
        ' 
        rdbAuto1.AutoSize = True
        rdbAuto1.Location = New Point(45, 35)
        rdbAuto1.Margin = New Padding(3, 4, 3, 4)
        rdbAuto1.Name = "rdbAuto1"
        rdbAuto1.Size = New Size(131, 28)
        rdbAuto1.TabIndex = 0
        rdbAuto1.Text = "제품등록"
        rdbAuto1.UseVisualStyleBackColor = True
        ' 
        ' gbMode
        ' 
        gbMode.BackColor = SystemColors.ControlLight
        gbMode.Controls.Add(rdbMode2)
        gbMode.Controls.Add(rdbMode1)
        gbMode.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbMode.Location = New Point(1439, 119)
        gbMode.Margin = New Padding(3, 4, 3, 4)
        gbMode.Name = "gbMode"
        gbMode.Padding = New Padding(3, 4, 3, 4)
        gbMode.Size = New Size(374, 88)
        gbMode.TabIndex = 104
        gbMode.TabStop = False
        gbMode.Text = "동작 모드"
        ' 
        ' rdbMode2
        ' 
        rdbMode2.AutoSize = True
        rdbMode2.Location = New Point(185, 35)
        rdbMode2.Margin = New Padding(3, 4, 3, 4)
        rdbMode2.Name = "rdbMode2"
        rdbMode2.Size = New Size(156, 28)
        rdbMode2.TabIndex = 1
        rdbMode2.Text = "자동화동작"
        rdbMode2.UseVisualStyleBackColor = True
        ' 
        ' rdbMode1
        ' 
        rdbMode1.AutoSize = True
        rdbMode1.Location = New Point(45, 35)
        rdbMode1.Margin = New Padding(3, 4, 3, 4)
        rdbMode1.Name = "rdbMode1"
        rdbMode1.Size = New Size(131, 28)
        rdbMode1.TabIndex = 0
        rdbMode1.Text = "일반동작"
        rdbMode1.UseVisualStyleBackColor = True
        ' 
        ' gbIdentify
        ' 
        gbIdentify.Controls.Add(gblaZeb)
        gbIdentify.Controls.Add(gblaBro)
        gbIdentify.Controls.Add(gbPCNum)
        gbIdentify.Controls.Add(gbIdenMES)
        gbIdentify.Controls.Add(gbIdenERP)
        gbIdentify.Font = New Font("함초롬바탕", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbIdentify.Location = New Point(1438, 426)
        gbIdentify.Margin = New Padding(3, 4, 3, 4)
        gbIdentify.Name = "gbIdentify"
        gbIdentify.Padding = New Padding(3, 4, 3, 4)
        gbIdentify.Size = New Size(750, 338)
        gbIdentify.TabIndex = 102
        gbIdentify.TabStop = False
        gbIdentify.Text = "식별코드관리"
        ' 
        ' gblaZeb
        ' 
        gblaZeb.Controls.Add(gbPrintPaper)
        gblaZeb.Controls.Add(pnlaZeb)
        gblaZeb.Controls.Add(pnlaZeb2)
        gblaZeb.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gblaZeb.Location = New Point(381, 145)
        gblaZeb.Margin = New Padding(3, 4, 3, 4)
        gblaZeb.Name = "gblaZeb"
        gblaZeb.Padding = New Padding(3, 4, 3, 4)
        gblaZeb.Size = New Size(366, 181)
        gblaZeb.TabIndex = 105
        gblaZeb.TabStop = False
        gblaZeb.Text = "Zebra 프린터 코드"
        ' 
        ' gbPrintPaper
        ' 
        gbPrintPaper.Controls.Add(rdbPaper20)
        gbPrintPaper.Controls.Add(rdbPaper30)
        gbPrintPaper.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbPrintPaper.Location = New Point(7, 94)
        gbPrintPaper.Margin = New Padding(3, 4, 3, 4)
        gbPrintPaper.Name = "gbPrintPaper"
        gbPrintPaper.Padding = New Padding(3, 4, 3, 4)
        gbPrintPaper.Size = New Size(366, 82)
        gbPrintPaper.TabIndex = 105
        gbPrintPaper.TabStop = False
        gbPrintPaper.Text = "용지 설정"
        ' 
        ' rdbPaper20
        ' 
        rdbPaper20.AutoSize = True
        rdbPaper20.Location = New Point(205, 36)
        rdbPaper20.Margin = New Padding(3, 4, 3, 4)
        rdbPaper20.Name = "rdbPaper20"
        rdbPaper20.Size = New Size(100, 28)
        rdbPaper20.TabIndex = 1
        rdbPaper20.TabStop = True
        rdbPaper20.Text = "40*20"
        rdbPaper20.UseVisualStyleBackColor = True
        ' 
        ' rdbPaper30
        ' 
        rdbPaper30.AutoSize = True
        rdbPaper30.Location = New Point(61, 36)
        rdbPaper30.Margin = New Padding(3, 4, 3, 4)
        rdbPaper30.Name = "rdbPaper30"
        rdbPaper30.Size = New Size(100, 28)
        rdbPaper30.TabIndex = 0
        rdbPaper30.TabStop = True
        rdbPaper30.Text = "40*30"
        rdbPaper30.UseVisualStyleBackColor = True
        ' 
        ' pnlaZeb
        ' 
        pnlaZeb.Controls.Add(lblaZeb)
        pnlaZeb.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnlaZeb.Location = New Point(7, 26)
        pnlaZeb.Margin = New Padding(3, 4, 3, 4)
        pnlaZeb.Name = "pnlaZeb"
        pnlaZeb.Size = New Size(106, 52)
        pnlaZeb.TabIndex = 2
        ' 
        ' lblaZeb
        ' 
        lblaZeb.AutoSize = True
        lblaZeb.Location = New Point(3, 16)
        lblaZeb.Name = "lblaZeb"
        lblaZeb.Size = New Size(110, 24)
        lblaZeb.TabIndex = 0
        lblaZeb.Text = "식별코드"
        ' 
        ' pnlaZeb2
        ' 
        pnlaZeb2.Controls.Add(txblaZeb)
        pnlaZeb2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnlaZeb2.Location = New Point(117, 26)
        pnlaZeb2.Margin = New Padding(3, 4, 3, 4)
        pnlaZeb2.Name = "pnlaZeb2"
        pnlaZeb2.Size = New Size(240, 52)
        pnlaZeb2.TabIndex = 3
        ' 
        ' txblaZeb
        ' 
        txblaZeb.CharacterCasing = CharacterCasing.Lower
        txblaZeb.Location = New Point(2, 9)
        txblaZeb.Margin = New Padding(3, 4, 3, 4)
        txblaZeb.Name = "txblaZeb"
        txblaZeb.Size = New Size(234, 35)
        txblaZeb.TabIndex = 1
        txblaZeb.Text = "zdesigner"
        txblaZeb.TextAlign = HorizontalAlignment.Center
        ' 
        ' gblaBro
        ' 
        gblaBro.Controls.Add(pnlaBro)
        gblaBro.Controls.Add(pnlaBro2)
        gblaBro.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gblaBro.Location = New Point(381, 52)
        gblaBro.Margin = New Padding(3, 4, 3, 4)
        gblaBro.Name = "gblaBro"
        gblaBro.Padding = New Padding(3, 4, 3, 4)
        gblaBro.Size = New Size(366, 88)
        gblaBro.TabIndex = 104
        gblaBro.TabStop = False
        gblaBro.Text = "Brother 프린터 코드"
        ' 
        ' pnlaBro
        ' 
        pnlaBro.Controls.Add(lblaBro)
        pnlaBro.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnlaBro.Location = New Point(7, 26)
        pnlaBro.Margin = New Padding(3, 4, 3, 4)
        pnlaBro.Name = "pnlaBro"
        pnlaBro.Size = New Size(106, 52)
        pnlaBro.TabIndex = 2
        ' 
        ' lblaBro
        ' 
        lblaBro.AutoSize = True
        lblaBro.Location = New Point(3, 16)
        lblaBro.Name = "lblaBro"
        lblaBro.Size = New Size(110, 24)
        lblaBro.TabIndex = 0
        lblaBro.Text = "식별코드"
        ' 
        ' pnlaBro2
        ' 
        pnlaBro2.Controls.Add(txblaBro)
        pnlaBro2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnlaBro2.Location = New Point(117, 26)
        pnlaBro2.Margin = New Padding(3, 4, 3, 4)
        pnlaBro2.Name = "pnlaBro2"
        pnlaBro2.Size = New Size(240, 52)
        pnlaBro2.TabIndex = 3
        ' 
        ' txblaBro
        ' 
        txblaBro.CharacterCasing = CharacterCasing.Lower
        txblaBro.Location = New Point(2, 9)
        txblaBro.Margin = New Padding(3, 4, 3, 4)
        txblaBro.Name = "txblaBro"
        txblaBro.Size = New Size(234, 35)
        txblaBro.TabIndex = 1
        txblaBro.Text = "brother"
        txblaBro.TextAlign = HorizontalAlignment.Center
        ' 
        ' gbPCNum
        ' 
        gbPCNum.Controls.Add(pnPCNum)
        gbPCNum.Controls.Add(pnPCNum2)
        gbPCNum.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbPCNum.Location = New Point(7, 52)
        gbPCNum.Margin = New Padding(3, 4, 3, 4)
        gbPCNum.Name = "gbPCNum"
        gbPCNum.Padding = New Padding(3, 4, 3, 4)
        gbPCNum.Size = New Size(366, 88)
        gbPCNum.TabIndex = 103
        gbPCNum.TabStop = False
        gbPCNum.Text = "PC 식별 코드"
        ' 
        ' pnPCNum
        ' 
        pnPCNum.Controls.Add(lbPCNum)
        pnPCNum.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnPCNum.Location = New Point(7, 26)
        pnPCNum.Margin = New Padding(3, 4, 3, 4)
        pnPCNum.Name = "pnPCNum"
        pnPCNum.Size = New Size(106, 52)
        pnPCNum.TabIndex = 2
        ' 
        ' lbPCNum
        ' 
        lbPCNum.AutoSize = True
        lbPCNum.Location = New Point(3, 16)
        lbPCNum.Name = "lbPCNum"
        lbPCNum.Size = New Size(110, 24)
        lbPCNum.TabIndex = 0
        lbPCNum.Text = "식별코드"
        ' 
        ' pnPCNum2
        ' 
        pnPCNum2.Controls.Add(txbPCNum)
        pnPCNum2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnPCNum2.Location = New Point(117, 26)
        pnPCNum2.Margin = New Padding(3, 4, 3, 4)
        pnPCNum2.Name = "pnPCNum2"
        pnPCNum2.Size = New Size(240, 52)
        pnPCNum2.TabIndex = 3
        ' 
        ' txbPCNum
        ' 
        txbPCNum.Enabled = False
        txbPCNum.Location = New Point(2, 9)
        txbPCNum.Margin = New Padding(3, 4, 3, 4)
        txbPCNum.Name = "txbPCNum"
        txbPCNum.Size = New Size(234, 35)
        txbPCNum.TabIndex = 1
        txbPCNum.Text = "1"
        txbPCNum.TextAlign = HorizontalAlignment.Center
        ' 
        ' gbIdenMES
        ' 
        gbIdenMES.Controls.Add(pnIdenMES)
        gbIdenMES.Controls.Add(pnIdenMES2)
        gbIdenMES.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbIdenMES.Location = New Point(9, 239)
        gbIdenMES.Margin = New Padding(3, 4, 3, 4)
        gbIdenMES.Name = "gbIdenMES"
        gbIdenMES.Padding = New Padding(3, 4, 3, 4)
        gbIdenMES.Size = New Size(366, 88)
        gbIdenMES.TabIndex = 101
        gbIdenMES.TabStop = False
        gbIdenMES.Text = "MES 식별 코드"
        ' 
        ' pnIdenMES
        ' 
        pnIdenMES.Controls.Add(lbIdenMES)
        pnIdenMES.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnIdenMES.Location = New Point(7, 26)
        pnIdenMES.Margin = New Padding(3, 4, 3, 4)
        pnIdenMES.Name = "pnIdenMES"
        pnIdenMES.Size = New Size(106, 52)
        pnIdenMES.TabIndex = 2
        ' 
        ' lbIdenMES
        ' 
        lbIdenMES.AutoSize = True
        lbIdenMES.Location = New Point(3, 16)
        lbIdenMES.Name = "lbIdenMES"
        lbIdenMES.Size = New Size(110, 24)
        lbIdenMES.TabIndex = 0
        lbIdenMES.Text = "식별코드"
        ' 
        ' pnIdenMES2
        ' 
        pnIdenMES2.Controls.Add(txbIdenMES)
        pnIdenMES2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnIdenMES2.Location = New Point(117, 26)
        pnIdenMES2.Margin = New Padding(3, 4, 3, 4)
        pnIdenMES2.Name = "pnIdenMES2"
        pnIdenMES2.Size = New Size(240, 52)
        pnIdenMES2.TabIndex = 3
        ' 
        ' txbIdenMES
        ' 
        txbIdenMES.CharacterCasing = CharacterCasing.Upper
        txbIdenMES.Location = New Point(2, 9)
        txbIdenMES.Margin = New Padding(3, 4, 3, 4)
        txbIdenMES.Name = "txbIdenMES"
        txbIdenMES.Size = New Size(234, 35)
        txbIdenMES.TabIndex = 1
        txbIdenMES.Text = "ORD"
        txbIdenMES.TextAlign = HorizontalAlignment.Center
        ' 
        ' gbIdenERP
        ' 
        gbIdenERP.Controls.Add(pnIdenERP)
        gbIdenERP.Controls.Add(pnIdenERP2)
        gbIdenERP.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbIdenERP.Location = New Point(7, 145)
        gbIdenERP.Margin = New Padding(3, 4, 3, 4)
        gbIdenERP.Name = "gbIdenERP"
        gbIdenERP.Padding = New Padding(3, 4, 3, 4)
        gbIdenERP.Size = New Size(366, 88)
        gbIdenERP.TabIndex = 52
        gbIdenERP.TabStop = False
        gbIdenERP.Text = "ERP 식별 코드"
        ' 
        ' pnIdenERP
        ' 
        pnIdenERP.Controls.Add(lbIdenERP)
        pnIdenERP.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnIdenERP.Location = New Point(7, 26)
        pnIdenERP.Margin = New Padding(3, 4, 3, 4)
        pnIdenERP.Name = "pnIdenERP"
        pnIdenERP.Size = New Size(106, 52)
        pnIdenERP.TabIndex = 2
        ' 
        ' lbIdenERP
        ' 
        lbIdenERP.AutoSize = True
        lbIdenERP.Location = New Point(3, 16)
        lbIdenERP.Name = "lbIdenERP"
        lbIdenERP.Size = New Size(110, 24)
        lbIdenERP.TabIndex = 0
        lbIdenERP.Text = "식별코드"
        ' 
        ' pnIdenERP2
        ' 
        pnIdenERP2.Controls.Add(txbIdenERP)
        pnIdenERP2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnIdenERP2.Location = New Point(117, 26)
        pnIdenERP2.Margin = New Padding(3, 4, 3, 4)
        pnIdenERP2.Name = "pnIdenERP2"
        pnIdenERP2.Size = New Size(240, 52)
        pnIdenERP2.TabIndex = 3
        ' 
        ' txbIdenERP
        ' 
        txbIdenERP.CharacterCasing = CharacterCasing.Upper
        txbIdenERP.Location = New Point(2, 9)
        txbIdenERP.Margin = New Padding(3, 4, 3, 4)
        txbIdenERP.Name = "txbIdenERP"
        txbIdenERP.Size = New Size(234, 35)
        txbIdenERP.TabIndex = 1
        txbIdenERP.Text = "E040221"
        txbIdenERP.TextAlign = HorizontalAlignment.Center
        ' 
        ' gbAPIuse
        ' 
        gbAPIuse.BackColor = Color.Silver
        gbAPIuse.Controls.Add(ckbAPIuse)
        gbAPIuse.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbAPIuse.ForeColor = Color.Black
        gbAPIuse.Location = New Point(1707, 6)
        gbAPIuse.Margin = New Padding(3, 4, 3, 4)
        gbAPIuse.Name = "gbAPIuse"
        gbAPIuse.Padding = New Padding(3, 4, 3, 4)
        gbAPIuse.Size = New Size(217, 92)
        gbAPIuse.TabIndex = 100
        gbAPIuse.TabStop = False
        gbAPIuse.Text = "MES 처리 형식"
        ' 
        ' ckbAPIuse
        ' 
        ckbAPIuse.AutoSize = True
        ckbAPIuse.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        ckbAPIuse.Location = New Point(29, 30)
        ckbAPIuse.Margin = New Padding(3, 4, 3, 4)
        ckbAPIuse.Name = "ckbAPIuse"
        ckbAPIuse.Size = New Size(172, 48)
        ckbAPIuse.TabIndex = 77
        ckbAPIuse.Text = "API 사용"
        ckbAPIuse.UseVisualStyleBackColor = True
        ' 
        ' gbEventSet
        ' 
        gbEventSet.Controls.Add(gbEventDel)
        gbEventSet.Controls.Add(gbEventReg)
        gbEventSet.Controls.Add(gbEvent)
        gbEventSet.Font = New Font("굴림", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbEventSet.Location = New Point(3, 105)
        gbEventSet.Margin = New Padding(3, 4, 3, 4)
        gbEventSet.Name = "gbEventSet"
        gbEventSet.Padding = New Padding(3, 4, 3, 4)
        gbEventSet.Size = New Size(1427, 1206)
        gbEventSet.TabIndex = 99
        gbEventSet.TabStop = False
        gbEventSet.Text = "출고 및 이벤트 등록"
        ' 
        ' gbEventDel
        ' 
        gbEventDel.Controls.Add(gbEventDel2)
        gbEventDel.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbEventDel.Location = New Point(785, 971)
        gbEventDel.Margin = New Padding(3, 4, 3, 4)
        gbEventDel.Name = "gbEventDel"
        gbEventDel.Padding = New Padding(3, 4, 3, 4)
        gbEventDel.Size = New Size(622, 151)
        gbEventDel.TabIndex = 51
        gbEventDel.TabStop = False
        gbEventDel.Text = "출고 및 이벤트 삭제"
        ' 
        ' gbEventDel2
        ' 
        gbEventDel2.Controls.Add(btnEventDel)
        gbEventDel2.Controls.Add(pnEventDel)
        gbEventDel2.Controls.Add(pnEventDel2)
        gbEventDel2.Font = New Font("굴림", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbEventDel2.Location = New Point(26, 44)
        gbEventDel2.Margin = New Padding(3, 4, 3, 4)
        gbEventDel2.Name = "gbEventDel2"
        gbEventDel2.Padding = New Padding(3, 4, 3, 4)
        gbEventDel2.Size = New Size(569, 96)
        gbEventDel2.TabIndex = 9
        gbEventDel2.TabStop = False
        gbEventDel2.Text = "삭제할 이벤트명 입력"
        ' 
        ' btnEventDel
        ' 
        btnEventDel.Location = New Point(417, 22)
        btnEventDel.Margin = New Padding(3, 4, 3, 4)
        btnEventDel.Name = "btnEventDel"
        btnEventDel.Size = New Size(142, 59)
        btnEventDel.TabIndex = 12
        btnEventDel.Text = "삭제"
        btnEventDel.UseVisualStyleBackColor = True
        ' 
        ' pnEventDel
        ' 
        pnEventDel.Controls.Add(lbEventDel)
        pnEventDel.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEventDel.Location = New Point(18, 26)
        pnEventDel.Margin = New Padding(3, 4, 3, 4)
        pnEventDel.Name = "pnEventDel"
        pnEventDel.Size = New Size(106, 52)
        pnEventDel.TabIndex = 2
        ' 
        ' lbEventDel
        ' 
        lbEventDel.AutoSize = True
        lbEventDel.Location = New Point(3, 16)
        lbEventDel.Name = "lbEventDel"
        lbEventDel.Size = New Size(110, 24)
        lbEventDel.TabIndex = 0
        lbEventDel.Text = "이벤트명"
        ' 
        ' pnEventDel2
        ' 
        pnEventDel2.Controls.Add(txbEventDel)
        pnEventDel2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEventDel2.Location = New Point(128, 26)
        pnEventDel2.Margin = New Padding(3, 4, 3, 4)
        pnEventDel2.Name = "pnEventDel2"
        pnEventDel2.Size = New Size(282, 52)
        pnEventDel2.TabIndex = 3
        ' 
        ' txbEventDel
        ' 
        txbEventDel.Location = New Point(2, 9)
        txbEventDel.Margin = New Padding(3, 4, 3, 4)
        txbEventDel.Name = "txbEventDel"
        txbEventDel.Size = New Size(276, 35)
        txbEventDel.TabIndex = 1
        ' 
        ' gbEventReg
        ' 
        gbEventReg.Controls.Add(btnReg)
        gbEventReg.Controls.Add(pndgv)
        gbEventReg.Controls.Add(pnEventName2)
        gbEventReg.Controls.Add(pnEventName1)
        gbEventReg.Controls.Add(btnEvSearch)
        gbEventReg.Controls.Add(pnEvSearch)
        gbEventReg.Controls.Add(pnEvSearch2)
        gbEventReg.Controls.Add(gbEvInfo)
        gbEventReg.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbEventReg.Location = New Point(785, 34)
        gbEventReg.Margin = New Padding(3, 4, 3, 4)
        gbEventReg.Name = "gbEventReg"
        gbEventReg.Padding = New Padding(3, 4, 3, 4)
        gbEventReg.Size = New Size(622, 891)
        gbEventReg.TabIndex = 0
        gbEventReg.TabStop = False
        gbEventReg.Text = "출고 및 이벤트 등록"
        ' 
        ' btnReg
        ' 
        btnReg.Location = New Point(501, 485)
        btnReg.Margin = New Padding(3, 4, 3, 4)
        btnReg.Name = "btnReg"
        btnReg.Size = New Size(98, 62)
        btnReg.TabIndex = 12
        btnReg.Text = "등록"
        btnReg.UseVisualStyleBackColor = True
        ' 
        ' pndgv
        ' 
        pndgv.Controls.Add(dgvSearch)
        pndgv.Font = New Font("굴림", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pndgv.Location = New Point(26, 42)
        pndgv.Margin = New Padding(3, 4, 3, 4)
        pndgv.Name = "pndgv"
        pndgv.Size = New Size(569, 435)
        pndgv.TabIndex = 18
        ' 
        ' dgvSearch
        ' 
        dgvSearch.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dgvSearch.Columns.AddRange(New DataGridViewColumn() {dfCode, dfprodCode, dfName, dfFace, dfEye, dfAuto})
        dgvSearch.Location = New Point(0, 4)
        dgvSearch.Margin = New Padding(3, 4, 3, 4)
        dgvSearch.Name = "dgvSearch"
        dgvSearch.RowHeadersWidth = 51
        dgvSearch.RowTemplate.Height = 23
        dgvSearch.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgvSearch.Size = New Size(569, 428)
        dgvSearch.TabIndex = 12
        ' 
        ' dfCode
        ' 
        dfCode.HeaderText = "품목코드"
        dfCode.MinimumWidth = 6
        dfCode.Name = "dfCode"
        dfCode.Width = 120
        ' 
        ' dfprodCode
        ' 
        dfprodCode.HeaderText = "분류"
        dfprodCode.MinimumWidth = 6
        dfprodCode.Name = "dfprodCode"
        dfprodCode.Width = 80
        ' 
        ' dfName
        ' 
        dfName.HeaderText = "품목명"
        dfName.MinimumWidth = 6
        dfName.Name = "dfName"
        dfName.Width = 250
        ' 
        ' dfFace
        ' 
        dfFace.HeaderText = "페이스샷"
        dfFace.MinimumWidth = 6
        dfFace.Name = "dfFace"
        dfFace.Width = 125
        ' 
        ' dfEye
        ' 
        dfEye.HeaderText = "눈가샷"
        dfEye.MinimumWidth = 6
        dfEye.Name = "dfEye"
        dfEye.Width = 125
        ' 
        ' dfAuto
        ' 
        dfAuto.HeaderText = "자동화"
        dfAuto.MinimumWidth = 6
        dfAuto.Name = "dfAuto"
        dfAuto.Width = 125
        ' 
        ' pnEventName2
        ' 
        pnEventName2.Controls.Add(txbEventName)
        pnEventName2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEventName2.Location = New Point(175, 485)
        pnEventName2.Margin = New Padding(3, 4, 3, 4)
        pnEventName2.Name = "pnEventName2"
        pnEventName2.Size = New Size(319, 62)
        pnEventName2.TabIndex = 1
        ' 
        ' txbEventName
        ' 
        txbEventName.Font = New Font("굴림", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbEventName.Location = New Point(2, 4)
        txbEventName.Margin = New Padding(3, 4, 3, 4)
        txbEventName.Name = "txbEventName"
        txbEventName.Size = New Size(315, 53)
        txbEventName.TabIndex = 0
        ' 
        ' pnEventName1
        ' 
        pnEventName1.Controls.Add(lbEventName)
        pnEventName1.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEventName1.Location = New Point(21, 491)
        pnEventName1.Margin = New Padding(3, 4, 3, 4)
        pnEventName1.Name = "pnEventName1"
        pnEventName1.Size = New Size(150, 52)
        pnEventName1.TabIndex = 2
        ' 
        ' lbEventName
        ' 
        lbEventName.AutoSize = True
        lbEventName.Font = New Font("굴림", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbEventName.Location = New Point(-7, 4)
        lbEventName.Name = "lbEventName"
        lbEventName.Size = New Size(181, 40)
        lbEventName.TabIndex = 0
        lbEventName.Text = "이벤트명"
        ' 
        ' btnEvSearch
        ' 
        btnEvSearch.Font = New Font("굴림", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnEvSearch.Location = New Point(501, 559)
        btnEvSearch.Margin = New Padding(3, 4, 3, 4)
        btnEvSearch.Name = "btnEvSearch"
        btnEvSearch.Size = New Size(98, 66)
        btnEvSearch.TabIndex = 17
        btnEvSearch.Text = "검색"
        btnEvSearch.UseVisualStyleBackColor = True
        ' 
        ' pnEvSearch
        ' 
        pnEvSearch.Controls.Add(lbEvSearch)
        pnEvSearch.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEvSearch.Location = New Point(21, 566)
        pnEvSearch.Margin = New Padding(3, 4, 3, 4)
        pnEvSearch.Name = "pnEvSearch"
        pnEvSearch.Size = New Size(150, 50)
        pnEvSearch.TabIndex = 15
        ' 
        ' lbEvSearch
        ' 
        lbEvSearch.AutoSize = True
        lbEvSearch.Font = New Font("굴림", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbEvSearch.Location = New Point(-7, 6)
        lbEvSearch.Name = "lbEvSearch"
        lbEvSearch.Size = New Size(181, 40)
        lbEvSearch.TabIndex = 0
        lbEvSearch.Text = "품명검색"
        ' 
        ' pnEvSearch2
        ' 
        pnEvSearch2.Controls.Add(txbEvSearch)
        pnEvSearch2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEvSearch2.Location = New Point(175, 560)
        pnEvSearch2.Margin = New Padding(3, 4, 3, 4)
        pnEvSearch2.Name = "pnEvSearch2"
        pnEvSearch2.Size = New Size(319, 62)
        pnEvSearch2.TabIndex = 2
        ' 
        ' txbEvSearch
        ' 
        txbEvSearch.Font = New Font("굴림", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbEvSearch.Location = New Point(3, 4)
        txbEvSearch.Margin = New Padding(3, 4, 3, 4)
        txbEvSearch.Name = "txbEvSearch"
        txbEvSearch.Size = New Size(315, 53)
        txbEvSearch.TabIndex = 0
        ' 
        ' gbEvInfo
        ' 
        gbEvInfo.Controls.Add(pnLimit)
        gbEvInfo.Controls.Add(pnLimit2)
        gbEvInfo.Controls.Add(pnProdCode)
        gbEvInfo.Controls.Add(pnProdCode2)
        gbEvInfo.Controls.Add(pnEvCount)
        gbEvInfo.Controls.Add(pnEvCount2)
        gbEvInfo.Controls.Add(pnEvEye)
        gbEvInfo.Controls.Add(pnEvEye2)
        gbEvInfo.Controls.Add(pnEvFace)
        gbEvInfo.Controls.Add(pnEvFace2)
        gbEvInfo.Controls.Add(pnEvCode)
        gbEvInfo.Controls.Add(pnEvCode2)
        gbEvInfo.Controls.Add(pnEvName)
        gbEvInfo.Controls.Add(pnEvName2)
        gbEvInfo.Font = New Font("굴림", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbEvInfo.Location = New Point(26, 630)
        gbEvInfo.Margin = New Padding(3, 4, 3, 4)
        gbEvInfo.Name = "gbEvInfo"
        gbEvInfo.Padding = New Padding(3, 4, 3, 4)
        gbEvInfo.Size = New Size(569, 241)
        gbEvInfo.TabIndex = 3
        gbEvInfo.TabStop = False
        gbEvInfo.Text = "상세정보"
        ' 
        ' pnLimit
        ' 
        pnLimit.Controls.Add(lbLimit)
        pnLimit.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnLimit.Location = New Point(289, 124)
        pnLimit.Margin = New Padding(3, 4, 3, 4)
        pnLimit.Name = "pnLimit"
        pnLimit.Size = New Size(106, 44)
        pnLimit.TabIndex = 25
        ' 
        ' lbLimit
        ' 
        lbLimit.AutoSize = True
        lbLimit.Location = New Point(5, 10)
        lbLimit.Name = "lbLimit"
        lbLimit.Size = New Size(110, 24)
        lbLimit.TabIndex = 0
        lbLimit.Text = "제한수량"
        ' 
        ' pnLimit2
        ' 
        pnLimit2.Controls.Add(txbLimit)
        pnLimit2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnLimit2.Location = New Point(399, 124)
        pnLimit2.Margin = New Padding(3, 4, 3, 4)
        pnLimit2.Name = "pnLimit2"
        pnLimit2.Size = New Size(157, 44)
        pnLimit2.TabIndex = 4
        ' 
        ' txbLimit
        ' 
        txbLimit.Location = New Point(6, 2)
        txbLimit.Margin = New Padding(3, 4, 3, 4)
        txbLimit.Name = "txbLimit"
        txbLimit.Size = New Size(148, 35)
        txbLimit.TabIndex = 0
        ' 
        ' pnProdCode
        ' 
        pnProdCode.Controls.Add(lbProdCode)
        pnProdCode.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnProdCode.Location = New Point(289, 75)
        pnProdCode.Margin = New Padding(3, 4, 3, 4)
        pnProdCode.Name = "pnProdCode"
        pnProdCode.Size = New Size(106, 44)
        pnProdCode.TabIndex = 23
        ' 
        ' lbProdCode
        ' 
        lbProdCode.AutoSize = True
        lbProdCode.Location = New Point(5, 10)
        lbProdCode.Name = "lbProdCode"
        lbProdCode.Size = New Size(110, 24)
        lbProdCode.TabIndex = 0
        lbProdCode.Text = "분류번호"
        ' 
        ' pnProdCode2
        ' 
        pnProdCode2.Controls.Add(txbProdCode)
        pnProdCode2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnProdCode2.Location = New Point(399, 75)
        pnProdCode2.Margin = New Padding(3, 4, 3, 4)
        pnProdCode2.Name = "pnProdCode2"
        pnProdCode2.Size = New Size(157, 44)
        pnProdCode2.TabIndex = 24
        ' 
        ' txbProdCode
        ' 
        txbProdCode.BackColor = SystemColors.ControlLight
        txbProdCode.Enabled = False
        txbProdCode.Location = New Point(6, 2)
        txbProdCode.Margin = New Padding(3, 4, 3, 4)
        txbProdCode.Name = "txbProdCode"
        txbProdCode.ReadOnly = True
        txbProdCode.Size = New Size(148, 35)
        txbProdCode.TabIndex = 0
        ' 
        ' pnEvCount
        ' 
        pnEvCount.Controls.Add(lbEvCount)
        pnEvCount.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEvCount.Location = New Point(18, 124)
        pnEvCount.Margin = New Padding(3, 4, 3, 4)
        pnEvCount.Name = "pnEvCount"
        pnEvCount.Size = New Size(106, 44)
        pnEvCount.TabIndex = 17
        ' 
        ' lbEvCount
        ' 
        lbEvCount.AutoSize = True
        lbEvCount.Location = New Point(47, 10)
        lbEvCount.Name = "lbEvCount"
        lbEvCount.Size = New Size(60, 24)
        lbEvCount.TabIndex = 0
        lbEvCount.Text = "수량"
        ' 
        ' pnEvCount2
        ' 
        pnEvCount2.Controls.Add(txbEvCount)
        pnEvCount2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEvCount2.Location = New Point(128, 124)
        pnEvCount2.Margin = New Padding(3, 4, 3, 4)
        pnEvCount2.Name = "pnEvCount2"
        pnEvCount2.Size = New Size(157, 44)
        pnEvCount2.TabIndex = 3
        ' 
        ' txbEvCount
        ' 
        txbEvCount.Location = New Point(6, 2)
        txbEvCount.Margin = New Padding(3, 4, 3, 4)
        txbEvCount.Name = "txbEvCount"
        txbEvCount.Size = New Size(148, 35)
        txbEvCount.TabIndex = 0
        ' 
        ' pnEvEye
        ' 
        pnEvEye.Controls.Add(lbEvEye)
        pnEvEye.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEvEye.Location = New Point(289, 172)
        pnEvEye.Margin = New Padding(3, 4, 3, 4)
        pnEvEye.Name = "pnEvEye"
        pnEvEye.Size = New Size(106, 44)
        pnEvEye.TabIndex = 21
        ' 
        ' lbEvEye
        ' 
        lbEvEye.AutoSize = True
        lbEvEye.Location = New Point(24, 10)
        lbEvEye.Name = "lbEvEye"
        lbEvEye.Size = New Size(85, 24)
        lbEvEye.TabIndex = 0
        lbEvEye.Text = "눈가샷"
        ' 
        ' pnEvEye2
        ' 
        pnEvEye2.Controls.Add(txbEvEye)
        pnEvEye2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEvEye2.Location = New Point(399, 172)
        pnEvEye2.Margin = New Padding(3, 4, 3, 4)
        pnEvEye2.Name = "pnEvEye2"
        pnEvEye2.Size = New Size(157, 44)
        pnEvEye2.TabIndex = 22
        ' 
        ' txbEvEye
        ' 
        txbEvEye.Location = New Point(6, 2)
        txbEvEye.Margin = New Padding(3, 4, 3, 4)
        txbEvEye.Name = "txbEvEye"
        txbEvEye.Size = New Size(148, 35)
        txbEvEye.TabIndex = 2
        ' 
        ' pnEvFace
        ' 
        pnEvFace.Controls.Add(lbEvFace)
        pnEvFace.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEvFace.Location = New Point(18, 172)
        pnEvFace.Margin = New Padding(3, 4, 3, 4)
        pnEvFace.Name = "pnEvFace"
        pnEvFace.Size = New Size(106, 44)
        pnEvFace.TabIndex = 19
        ' 
        ' lbEvFace
        ' 
        lbEvFace.AutoSize = True
        lbEvFace.Location = New Point(5, 10)
        lbEvFace.Name = "lbEvFace"
        lbEvFace.Size = New Size(110, 24)
        lbEvFace.TabIndex = 0
        lbEvFace.Text = "페이스샷"
        ' 
        ' pnEvFace2
        ' 
        pnEvFace2.Controls.Add(txbEvFace)
        pnEvFace2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEvFace2.Location = New Point(128, 172)
        pnEvFace2.Margin = New Padding(3, 4, 3, 4)
        pnEvFace2.Name = "pnEvFace2"
        pnEvFace2.Size = New Size(157, 44)
        pnEvFace2.TabIndex = 5
        ' 
        ' txbEvFace
        ' 
        txbEvFace.Location = New Point(6, 2)
        txbEvFace.Margin = New Padding(3, 4, 3, 4)
        txbEvFace.Name = "txbEvFace"
        txbEvFace.Size = New Size(148, 35)
        txbEvFace.TabIndex = 0
        ' 
        ' pnEvCode
        ' 
        pnEvCode.Controls.Add(lbEvCode)
        pnEvCode.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEvCode.Location = New Point(17, 75)
        pnEvCode.Margin = New Padding(3, 4, 3, 4)
        pnEvCode.Name = "pnEvCode"
        pnEvCode.Size = New Size(106, 44)
        pnEvCode.TabIndex = 15
        ' 
        ' lbEvCode
        ' 
        lbEvCode.AutoSize = True
        lbEvCode.Location = New Point(5, 10)
        lbEvCode.Name = "lbEvCode"
        lbEvCode.Size = New Size(110, 24)
        lbEvCode.TabIndex = 0
        lbEvCode.Text = "제품코드"
        ' 
        ' pnEvCode2
        ' 
        pnEvCode2.Controls.Add(txbEvCode)
        pnEvCode2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEvCode2.Location = New Point(127, 75)
        pnEvCode2.Margin = New Padding(3, 4, 3, 4)
        pnEvCode2.Name = "pnEvCode2"
        pnEvCode2.Size = New Size(157, 44)
        pnEvCode2.TabIndex = 16
        ' 
        ' txbEvCode
        ' 
        txbEvCode.BackColor = SystemColors.ControlLight
        txbEvCode.Enabled = False
        txbEvCode.Location = New Point(6, 2)
        txbEvCode.Margin = New Padding(3, 4, 3, 4)
        txbEvCode.Name = "txbEvCode"
        txbEvCode.ReadOnly = True
        txbEvCode.Size = New Size(148, 35)
        txbEvCode.TabIndex = 0
        ' 
        ' pnEvName
        ' 
        pnEvName.Controls.Add(lbEvName)
        pnEvName.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEvName.Location = New Point(17, 28)
        pnEvName.Margin = New Padding(3, 4, 3, 4)
        pnEvName.Name = "pnEvName"
        pnEvName.Size = New Size(106, 44)
        pnEvName.TabIndex = 13
        ' 
        ' lbEvName
        ' 
        lbEvName.AutoSize = True
        lbEvName.Location = New Point(24, 10)
        lbEvName.Name = "lbEvName"
        lbEvName.Size = New Size(85, 24)
        lbEvName.TabIndex = 0
        lbEvName.Text = "제품명"
        ' 
        ' pnEvName2
        ' 
        pnEvName2.Controls.Add(txbEvName)
        pnEvName2.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        pnEvName2.Location = New Point(127, 28)
        pnEvName2.Margin = New Padding(3, 4, 3, 4)
        pnEvName2.Name = "pnEvName2"
        pnEvName2.Size = New Size(427, 44)
        pnEvName2.TabIndex = 14
        ' 
        ' txbEvName
        ' 
        txbEvName.BackColor = SystemColors.ControlLight
        txbEvName.Enabled = False
        txbEvName.Location = New Point(6, 2)
        txbEvName.Margin = New Padding(3, 4, 3, 4)
        txbEvName.Name = "txbEvName"
        txbEvName.ReadOnly = True
        txbEvName.Size = New Size(419, 35)
        txbEvName.TabIndex = 0
        ' 
        ' gbEvent
        ' 
        gbEvent.Controls.Add(btndgvReset)
        gbEvent.Controls.Add(dgvEvent)
        gbEvent.Controls.Add(btnEvAllDel)
        gbEvent.Controls.Add(btnEvRowDel)
        gbEvent.Font = New Font("굴림", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbEvent.Location = New Point(14, 39)
        gbEvent.Margin = New Padding(3, 4, 3, 4)
        gbEvent.Name = "gbEvent"
        gbEvent.Padding = New Padding(3, 4, 3, 4)
        gbEvent.Size = New Size(765, 1144)
        gbEvent.TabIndex = 43
        gbEvent.TabStop = False
        gbEvent.Text = "출고 및 이벤트 목록"
        ' 
        ' btndgvReset
        ' 
        btndgvReset.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btndgvReset.Location = New Point(509, 979)
        btndgvReset.Margin = New Padding(3, 4, 3, 4)
        btndgvReset.Name = "btndgvReset"
        btndgvReset.Size = New Size(246, 105)
        btndgvReset.TabIndex = 53
        btndgvReset.Text = "새로고침"
        btndgvReset.UseVisualStyleBackColor = True
        ' 
        ' dgvEvent
        ' 
        dgvEvent.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dgvEvent.Columns.AddRange(New DataGridViewColumn() {dfNum, df_event_name, df_event_code, df_event_prod, df_event_count, df_event_face, df_event_eye, dfPRCode, dfautoUse, dfLimit})
        dgvEvent.Location = New Point(11, 38)
        dgvEvent.Margin = New Padding(3, 4, 3, 4)
        dgvEvent.Name = "dgvEvent"
        dgvEvent.RowHeadersWidth = 51
        dgvEvent.RowTemplate.Height = 23
        dgvEvent.Size = New Size(743, 936)
        dgvEvent.TabIndex = 0
        ' 
        ' dfNum
        ' 
        dfNum.HeaderText = "번호"
        dfNum.MinimumWidth = 6
        dfNum.Name = "dfNum"
        dfNum.Width = 125
        ' 
        ' df_event_name
        ' 
        df_event_name.HeaderText = "이벤트명"
        df_event_name.MinimumWidth = 6
        df_event_name.Name = "df_event_name"
        df_event_name.Width = 125
        ' 
        ' df_event_code
        ' 
        df_event_code.HeaderText = "물품코드"
        df_event_code.MinimumWidth = 6
        df_event_code.Name = "df_event_code"
        df_event_code.Width = 125
        ' 
        ' df_event_prod
        ' 
        df_event_prod.HeaderText = "물품명"
        df_event_prod.MinimumWidth = 6
        df_event_prod.Name = "df_event_prod"
        df_event_prod.Width = 125
        ' 
        ' df_event_count
        ' 
        df_event_count.HeaderText = "개수"
        df_event_count.MinimumWidth = 6
        df_event_count.Name = "df_event_count"
        df_event_count.Width = 125
        ' 
        ' df_event_face
        ' 
        df_event_face.HeaderText = "페이스샷"
        df_event_face.MinimumWidth = 6
        df_event_face.Name = "df_event_face"
        df_event_face.Width = 125
        ' 
        ' df_event_eye
        ' 
        df_event_eye.HeaderText = "아이샷"
        df_event_eye.MinimumWidth = 6
        df_event_eye.Name = "df_event_eye"
        df_event_eye.Width = 125
        ' 
        ' dfPRCode
        ' 
        dfPRCode.HeaderText = "분류"
        dfPRCode.MinimumWidth = 6
        dfPRCode.Name = "dfPRCode"
        dfPRCode.Width = 80
        ' 
        ' dfautoUse
        ' 
        dfautoUse.HeaderText = "자동화"
        dfautoUse.MinimumWidth = 6
        dfautoUse.Name = "dfautoUse"
        dfautoUse.Width = 125
        ' 
        ' dfLimit
        ' 
        dfLimit.HeaderText = "제한수량"
        dfLimit.MinimumWidth = 6
        dfLimit.Name = "dfLimit"
        dfLimit.Width = 125
        ' 
        ' btnEvAllDel
        ' 
        btnEvAllDel.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnEvAllDel.Location = New Point(261, 979)
        btnEvAllDel.Margin = New Padding(3, 4, 3, 4)
        btnEvAllDel.Name = "btnEvAllDel"
        btnEvAllDel.Size = New Size(246, 105)
        btnEvAllDel.TabIndex = 48
        btnEvAllDel.Text = "전체삭제"
        btnEvAllDel.UseVisualStyleBackColor = True
        ' 
        ' btnEvRowDel
        ' 
        btnEvRowDel.Font = New Font("굴림", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnEvRowDel.Location = New Point(11, 979)
        btnEvRowDel.Margin = New Padding(3, 4, 3, 4)
        btnEvRowDel.Name = "btnEvRowDel"
        btnEvRowDel.Size = New Size(246, 105)
        btnEvRowDel.TabIndex = 45
        btnEvRowDel.Text = "행삭제"
        btnEvRowDel.UseVisualStyleBackColor = True
        ' 
        ' btnOpExit
        ' 
        btnOpExit.Font = New Font("함초롬바탕", 27.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        btnOpExit.Location = New Point(1939, 5)
        btnOpExit.Margin = New Padding(3, 4, 3, 4)
        btnOpExit.Name = "btnOpExit"
        btnOpExit.Size = New Size(248, 94)
        btnOpExit.TabIndex = 98
        btnOpExit.Text = "나가기"
        btnOpExit.UseVisualStyleBackColor = True
        ' 
        ' gpbConfig
        ' 
        gpbConfig.BackColor = Color.Silver
        gpbConfig.Controls.Add(ckbPrinter)
        gpbConfig.Controls.Add(chbUseBarcode)
        gpbConfig.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gpbConfig.ForeColor = Color.Black
        gpbConfig.Location = New Point(1266, 6)
        gpbConfig.Margin = New Padding(3, 4, 3, 4)
        gpbConfig.Name = "gpbConfig"
        gpbConfig.Padding = New Padding(3, 4, 3, 4)
        gpbConfig.Size = New Size(439, 92)
        gpbConfig.TabIndex = 97
        gpbConfig.TabStop = False
        gpbConfig.Text = "설정"
        ' 
        ' ckbPrinter
        ' 
        ckbPrinter.AutoSize = True
        ckbPrinter.Checked = True
        ckbPrinter.CheckState = CheckState.Checked
        ckbPrinter.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        ckbPrinter.Location = New Point(211, 29)
        ckbPrinter.Margin = New Padding(3, 4, 3, 4)
        ckbPrinter.Name = "ckbPrinter"
        ckbPrinter.Size = New Size(216, 48)
        ckbPrinter.TabIndex = 79
        ckbPrinter.Text = "프린트 사용"
        ckbPrinter.UseVisualStyleBackColor = True
        ' 
        ' chbUseBarcode
        ' 
        chbUseBarcode.AutoSize = True
        chbUseBarcode.Checked = True
        chbUseBarcode.CheckState = CheckState.Checked
        chbUseBarcode.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        chbUseBarcode.Location = New Point(17, 29)
        chbUseBarcode.Margin = New Padding(3, 4, 3, 4)
        chbUseBarcode.Name = "chbUseBarcode"
        chbUseBarcode.Size = New Size(206, 48)
        chbUseBarcode.TabIndex = 77
        chbUseBarcode.Text = "바코드사용"
        chbUseBarcode.UseVisualStyleBackColor = True
        ' 
        ' gbSerial
        ' 
        gbSerial.BackColor = Color.Silver
        gbSerial.Controls.Add(cboComPort)
        gbSerial.Controls.Add(lbSerial)
        gbSerial.Controls.Add(cmdSerial)
        gbSerial.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbSerial.ForeColor = Color.Black
        gbSerial.Location = New Point(3, 5)
        gbSerial.Margin = New Padding(3, 4, 3, 4)
        gbSerial.Name = "gbSerial"
        gbSerial.Padding = New Padding(3, 4, 3, 4)
        gbSerial.Size = New Size(377, 94)
        gbSerial.TabIndex = 95
        gbSerial.TabStop = False
        gbSerial.Text = "시리얼 통신설정"
        ' 
        ' cboComPort
        ' 
        cboComPort.BackColor = Color.Yellow
        cboComPort.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CByte(129))
        cboComPort.ForeColor = Color.Black
        cboComPort.FormattingEnabled = True
        cboComPort.Location = New Point(109, 38)
        cboComPort.Margin = New Padding(3, 2, 3, 2)
        cboComPort.Name = "cboComPort"
        cboComPort.Size = New Size(182, 42)
        cboComPort.TabIndex = 19
        ' 
        ' lbSerial
        ' 
        lbSerial.AutoSize = True
        lbSerial.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbSerial.Location = New Point(6, 41)
        lbSerial.Name = "lbSerial"
        lbSerial.Size = New Size(119, 35)
        lbSerial.TabIndex = 17
        lbSerial.Text = "통신포트"
        ' 
        ' cmdSerial
        ' 
        cmdSerial.Font = New Font("함초롬바탕", 15.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        cmdSerial.Location = New Point(297, 34)
        cmdSerial.Margin = New Padding(3, 4, 3, 4)
        cmdSerial.Name = "cmdSerial"
        cmdSerial.Size = New Size(69, 50)
        cmdSerial.TabIndex = 16
        cmdSerial.Text = "스캔"
        cmdSerial.UseVisualStyleBackColor = True
        ' 
        ' gbWeightRg
        ' 
        gbWeightRg.BackColor = Color.Silver
        gbWeightRg.Controls.Add(txbWeightPlus)
        gbWeightRg.Controls.Add(lbWeightRg1)
        gbWeightRg.Controls.Add(lbWeightPlus)
        gbWeightRg.Controls.Add(txbWeightMinus)
        gbWeightRg.Controls.Add(lbWeightRg2)
        gbWeightRg.Controls.Add(lbWeightMinus)
        gbWeightRg.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbWeightRg.ForeColor = Color.Black
        gbWeightRg.Location = New Point(899, 6)
        gbWeightRg.Margin = New Padding(3, 4, 3, 4)
        gbWeightRg.Name = "gbWeightRg"
        gbWeightRg.Padding = New Padding(3, 4, 3, 4)
        gbWeightRg.Size = New Size(361, 94)
        gbWeightRg.TabIndex = 94
        gbWeightRg.TabStop = False
        gbWeightRg.Text = "무게측정오차범위"
        ' 
        ' txbWeightPlus
        ' 
        txbWeightPlus.Font = New Font("함초롬바탕", 21.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbWeightPlus.Location = New Point(35, 31)
        txbWeightPlus.Margin = New Padding(3, 4, 3, 4)
        txbWeightPlus.Name = "txbWeightPlus"
        txbWeightPlus.Size = New Size(111, 55)
        txbWeightPlus.TabIndex = 96
        txbWeightPlus.Text = "600"
        txbWeightPlus.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbWeightRg1
        ' 
        lbWeightRg1.AutoSize = True
        lbWeightRg1.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbWeightRg1.Location = New Point(149, 37)
        lbWeightRg1.Name = "lbWeightRg1"
        lbWeightRg1.Size = New Size(38, 44)
        lbWeightRg1.TabIndex = 97
        lbWeightRg1.Text = "g"
        ' 
        ' lbWeightPlus
        ' 
        lbWeightPlus.AutoSize = True
        lbWeightPlus.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbWeightPlus.Location = New Point(6, 36)
        lbWeightPlus.Name = "lbWeightPlus"
        lbWeightPlus.Size = New Size(38, 44)
        lbWeightPlus.TabIndex = 95
        lbWeightPlus.Text = "+"
        ' 
        ' txbWeightMinus
        ' 
        txbWeightMinus.Font = New Font("함초롬바탕", 21.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        txbWeightMinus.Location = New Point(213, 31)
        txbWeightMinus.Margin = New Padding(3, 4, 3, 4)
        txbWeightMinus.Name = "txbWeightMinus"
        txbWeightMinus.Size = New Size(111, 55)
        txbWeightMinus.TabIndex = 93
        txbWeightMinus.Text = "600"
        txbWeightMinus.TextAlign = HorizontalAlignment.Center
        ' 
        ' lbWeightRg2
        ' 
        lbWeightRg2.AutoSize = True
        lbWeightRg2.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbWeightRg2.Location = New Point(328, 37)
        lbWeightRg2.Name = "lbWeightRg2"
        lbWeightRg2.Size = New Size(38, 44)
        lbWeightRg2.TabIndex = 94
        lbWeightRg2.Text = "g"
        ' 
        ' lbWeightMinus
        ' 
        lbWeightMinus.AutoSize = True
        lbWeightMinus.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        lbWeightMinus.Location = New Point(185, 36)
        lbWeightMinus.Name = "lbWeightMinus"
        lbWeightMinus.Size = New Size(38, 44)
        lbWeightMinus.TabIndex = 92
        lbWeightMinus.Text = "-"
        ' 
        ' gbWeight
        ' 
        gbWeight.BackColor = Color.Silver
        gbWeight.Controls.Add(Panel1)
        gbWeight.Controls.Add(ckbWeight)
        gbWeight.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbWeight.ForeColor = Color.Black
        gbWeight.Location = New Point(387, 6)
        gbWeight.Margin = New Padding(3, 4, 3, 4)
        gbWeight.Name = "gbWeight"
        gbWeight.Padding = New Padding(3, 4, 3, 4)
        gbWeight.Size = New Size(506, 92)
        gbWeight.TabIndex = 93
        gbWeight.TabStop = False
        gbWeight.Text = "저울 설정"
        ' 
        ' Panel1
        ' 
        Panel1.Controls.Add(rdbWeightQW)
        Panel1.Controls.Add(rdbWeightCAS)
        Panel1.Controls.Add(rdbWeightAuto)
        Panel1.Location = New Point(131, 15)
        Panel1.Margin = New Padding(3, 4, 3, 4)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(369, 75)
        Panel1.TabIndex = 79
        ' 
        ' rdbWeightQW
        ' 
        rdbWeightQW.AutoSize = True
        rdbWeightQW.Font = New Font("함초롬바탕", 11F, FontStyle.Bold)
        rdbWeightQW.Location = New Point(259, 22)
        rdbWeightQW.Margin = New Padding(3, 4, 3, 4)
        rdbWeightQW.Name = "rdbWeightQW"
        rdbWeightQW.Size = New Size(97, 28)
        rdbWeightQW.TabIndex = 80
        rdbWeightQW.TabStop = True
        rdbWeightQW.Text = "QW저울"
        rdbWeightQW.UseVisualStyleBackColor = True
        ' 
        ' rdbWeightCAS
        ' 
        rdbWeightCAS.AutoSize = True
        rdbWeightCAS.Font = New Font("함초롬바탕", 11F, FontStyle.Bold)
        rdbWeightCAS.Location = New Point(139, 22)
        rdbWeightCAS.Margin = New Padding(3, 4, 3, 4)
        rdbWeightCAS.Name = "rdbWeightCAS"
        rdbWeightCAS.Size = New Size(105, 28)
        rdbWeightCAS.TabIndex = 79
        rdbWeightCAS.TabStop = True
        rdbWeightCAS.Text = "CAS저울"
        rdbWeightCAS.UseVisualStyleBackColor = True
        ' 
        ' rdbWeightAuto
        ' 
        rdbWeightAuto.AutoSize = True
        rdbWeightAuto.Font = New Font("함초롬바탕", 11F, FontStyle.Bold)
        rdbWeightAuto.Location = New Point(11, 22)
        rdbWeightAuto.Margin = New Padding(3, 4, 3, 4)
        rdbWeightAuto.Name = "rdbWeightAuto"
        rdbWeightAuto.Size = New Size(121, 28)
        rdbWeightAuto.TabIndex = 78
        rdbWeightAuto.TabStop = True
        rdbWeightAuto.Text = "중량선별기"
        rdbWeightAuto.UseVisualStyleBackColor = True
        ' 
        ' ckbWeight
        ' 
        ckbWeight.AutoSize = True
        ckbWeight.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        ckbWeight.Location = New Point(22, 30)
        ckbWeight.Margin = New Padding(3, 4, 3, 4)
        ckbWeight.Name = "ckbWeight"
        ckbWeight.Size = New Size(107, 48)
        ckbWeight.TabIndex = 77
        ckbWeight.Text = "사용"
        ckbWeight.UseVisualStyleBackColor = True
        ' 
        ' gbDBNew
        ' 
        gbDBNew.BackColor = Color.Silver
        gbDBNew.Controls.Add(ckbNEWDB)
        gbDBNew.Controls.Add(ckbNewSave)
        gbDBNew.Font = New Font("함초롬바탕", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        gbDBNew.ForeColor = Color.Black
        gbDBNew.Location = New Point(2057, 6)
        gbDBNew.Margin = New Padding(3, 4, 3, 4)
        gbDBNew.Name = "gbDBNew"
        gbDBNew.Padding = New Padding(3, 4, 3, 4)
        gbDBNew.Size = New Size(495, 92)
        gbDBNew.TabIndex = 103
        gbDBNew.TabStop = False
        gbDBNew.Text = "설정"
        gbDBNew.Visible = False
        ' 
        ' ckbNEWDB
        ' 
        ckbNEWDB.AutoSize = True
        ckbNEWDB.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        ckbNEWDB.Location = New Point(240, 28)
        ckbNEWDB.Margin = New Padding(3, 4, 3, 4)
        ckbNEWDB.Name = "ckbNEWDB"
        ckbNEWDB.Size = New Size(218, 48)
        ckbNEWDB.TabIndex = 78
        ckbNEWDB.Text = "다른DB형식"
        ckbNEWDB.UseVisualStyleBackColor = True
        ' 
        ' ckbNewSave
        ' 
        ckbNewSave.AutoSize = True
        ckbNewSave.Font = New Font("함초롬바탕", 20.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(129))
        ckbNewSave.Location = New Point(17, 29)
        ckbNewSave.Margin = New Padding(3, 4, 3, 4)
        ckbNewSave.Name = "ckbNewSave"
        ckbNewSave.Size = New Size(239, 48)
        ckbNewSave.TabIndex = 77
        ckbNewSave.Text = "신규저장방식"
        ckbNewSave.UseVisualStyleBackColor = True
        ' 
        ' barTimer
        ' 
        barTimer.Interval = 10
        ' 
        ' successTimer
        ' 
        successTimer.Interval = 2000
        ' 
        ' mainForm
        ' 
        AutoScaleDimensions = New SizeF(8F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(4393, 1325)
        Controls.Add(pnOption)
        Controls.Add(pnMain)
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Margin = New Padding(3, 4, 3, 4)
        Name = "mainForm"
        Text = "Form1"
        WindowState = FormWindowState.Maximized
        gbProdSN.ResumeLayout(False)
        gbProdSN.PerformLayout()
        pnMain.ResumeLayout(False)
        gbMESId.ResumeLayout(False)
        gbMESId.PerformLayout()
        gbPacking.ResumeLayout(False)
        gb_info.ResumeLayout(False)
        gbCount.ResumeLayout(False)
        gbCount.PerformLayout()
        gbLcount.ResumeLayout(False)
        pnLuxSet.ResumeLayout(False)
        pnLuxSet.PerformLayout()
        pnLuxBody.ResumeLayout(False)
        pnLuxBody.PerformLayout()
        pnLuxFace.ResumeLayout(False)
        pnLuxFace.PerformLayout()
        pnLuxEye.ResumeLayout(False)
        pnLuxEye.PerformLayout()
        gbPcount.ResumeLayout(False)
        pnProSet.ResumeLayout(False)
        pnProSet.PerformLayout()
        pnProBody.ResumeLayout(False)
        pnProBody.PerformLayout()
        pnProFace.ResumeLayout(False)
        pnProFace.PerformLayout()
        pnProEye.ResumeLayout(False)
        pnProEye.PerformLayout()
        gbFullCount.ResumeLayout(False)
        gbEcount.ResumeLayout(False)
        pnMAX.ResumeLayout(False)
        pnMAX.PerformLayout()
        pnGel.ResumeLayout(False)
        pnGel.PerformLayout()
        pnAmp.ResumeLayout(False)
        pnAmp.PerformLayout()
        gbCart.ResumeLayout(False)
        gbCart.PerformLayout()
        gbSetCart.ResumeLayout(False)
        gbSetCart.PerformLayout()
        gbMain.ResumeLayout(False)
        gbMain.PerformLayout()
        gbSetMain.ResumeLayout(False)
        gbSetMain.PerformLayout()
        pnTimer.ResumeLayout(False)
        gbTimeAver.ResumeLayout(False)
        gbTimeAver.PerformLayout()
        gbTimeTotal.ResumeLayout(False)
        gbTimeTotal.PerformLayout()
        gbTimeEnd.ResumeLayout(False)
        gbTimeEnd.PerformLayout()
        gbTimeStart.ResumeLayout(False)
        gbTimeStart.PerformLayout()
        pn_image.ResumeLayout(False)
        pn_image.PerformLayout()
        CType(picb_main, ComponentModel.ISupportInitialize).EndInit()
        pnBtn.ResumeLayout(False)
        pnbotWeight.ResumeLayout(False)
        pnbotWeight.PerformLayout()
        gbProdList.ResumeLayout(False)
        gbProdList.PerformLayout()
        pnProdList.ResumeLayout(False)
        pnProdList.PerformLayout()
        pnResult.ResumeLayout(False)
        pnResult.PerformLayout()
        pnMassCount.ResumeLayout(False)
        pnMassCount.PerformLayout()
        pnPacking.ResumeLayout(False)
        pnPacking.PerformLayout()
        gbAutoMode.ResumeLayout(False)
        gbAutoMode.PerformLayout()
        gbInv.ResumeLayout(False)
        gbInv.PerformLayout()
        pnOption.ResumeLayout(False)
        gbMass.ResumeLayout(False)
        gbMass.PerformLayout()
        gbMesDb.ResumeLayout(False)
        gbMesDb.PerformLayout()
        gbAutoCount.ResumeLayout(False)
        pnAutoCount.ResumeLayout(False)
        pnAutoCount.PerformLayout()
        pnAutoCount2.ResumeLayout(False)
        pnAutoCount2.PerformLayout()
        gbPrint.ResumeLayout(False)
        pntxtValue2.ResumeLayout(False)
        pntxtValue2.PerformLayout()
        pnBarValue2.ResumeLayout(False)
        pnBarValue2.PerformLayout()
        pnlabelAd2.ResumeLayout(False)
        pnlabelAd2.PerformLayout()
        pnPrintName2.ResumeLayout(False)
        pnPrintName2.PerformLayout()
        pntxtValue.ResumeLayout(False)
        pntxtValue.PerformLayout()
        pnBarValue.ResumeLayout(False)
        pnBarValue.PerformLayout()
        pnlabelAd.ResumeLayout(False)
        pnlabelAd.PerformLayout()
        pnPrintName.ResumeLayout(False)
        pnPrintName.PerformLayout()
        pnPrint.ResumeLayout(False)
        CType(dgvPrint, ComponentModel.ISupportInitialize).EndInit()
        gbAuto.ResumeLayout(False)
        gbAuto.PerformLayout()
        gbMode.ResumeLayout(False)
        gbMode.PerformLayout()
        gbIdentify.ResumeLayout(False)
        gblaZeb.ResumeLayout(False)
        gbPrintPaper.ResumeLayout(False)
        gbPrintPaper.PerformLayout()
        pnlaZeb.ResumeLayout(False)
        pnlaZeb.PerformLayout()
        pnlaZeb2.ResumeLayout(False)
        pnlaZeb2.PerformLayout()
        gblaBro.ResumeLayout(False)
        pnlaBro.ResumeLayout(False)
        pnlaBro.PerformLayout()
        pnlaBro2.ResumeLayout(False)
        pnlaBro2.PerformLayout()
        gbPCNum.ResumeLayout(False)
        pnPCNum.ResumeLayout(False)
        pnPCNum.PerformLayout()
        pnPCNum2.ResumeLayout(False)
        pnPCNum2.PerformLayout()
        gbIdenMES.ResumeLayout(False)
        pnIdenMES.ResumeLayout(False)
        pnIdenMES.PerformLayout()
        pnIdenMES2.ResumeLayout(False)
        pnIdenMES2.PerformLayout()
        gbIdenERP.ResumeLayout(False)
        pnIdenERP.ResumeLayout(False)
        pnIdenERP.PerformLayout()
        pnIdenERP2.ResumeLayout(False)
        pnIdenERP2.PerformLayout()
        gbAPIuse.ResumeLayout(False)
        gbAPIuse.PerformLayout()
        gbEventSet.ResumeLayout(False)
        gbEventDel.ResumeLayout(False)
        gbEventDel2.ResumeLayout(False)
        pnEventDel.ResumeLayout(False)
        pnEventDel.PerformLayout()
        pnEventDel2.ResumeLayout(False)
        pnEventDel2.PerformLayout()
        gbEventReg.ResumeLayout(False)
        pndgv.ResumeLayout(False)
        CType(dgvSearch, ComponentModel.ISupportInitialize).EndInit()
        pnEventName2.ResumeLayout(False)
        pnEventName2.PerformLayout()
        pnEventName1.ResumeLayout(False)
        pnEventName1.PerformLayout()
        pnEvSearch.ResumeLayout(False)
        pnEvSearch.PerformLayout()
        pnEvSearch2.ResumeLayout(False)
        pnEvSearch2.PerformLayout()
        gbEvInfo.ResumeLayout(False)
        pnLimit.ResumeLayout(False)
        pnLimit.PerformLayout()
        pnLimit2.ResumeLayout(False)
        pnLimit2.PerformLayout()
        pnProdCode.ResumeLayout(False)
        pnProdCode.PerformLayout()
        pnProdCode2.ResumeLayout(False)
        pnProdCode2.PerformLayout()
        pnEvCount.ResumeLayout(False)
        pnEvCount.PerformLayout()
        pnEvCount2.ResumeLayout(False)
        pnEvCount2.PerformLayout()
        pnEvEye.ResumeLayout(False)
        pnEvEye.PerformLayout()
        pnEvEye2.ResumeLayout(False)
        pnEvEye2.PerformLayout()
        pnEvFace.ResumeLayout(False)
        pnEvFace.PerformLayout()
        pnEvFace2.ResumeLayout(False)
        pnEvFace2.PerformLayout()
        pnEvCode.ResumeLayout(False)
        pnEvCode.PerformLayout()
        pnEvCode2.ResumeLayout(False)
        pnEvCode2.PerformLayout()
        pnEvName.ResumeLayout(False)
        pnEvName.PerformLayout()
        pnEvName2.ResumeLayout(False)
        pnEvName2.PerformLayout()
        gbEvent.ResumeLayout(False)
        CType(dgvEvent, ComponentModel.ISupportInitialize).EndInit()
        gpbConfig.ResumeLayout(False)
        gpbConfig.PerformLayout()
        gbSerial.ResumeLayout(False)
        gbSerial.PerformLayout()
        gbWeightRg.ResumeLayout(False)
        gbWeightRg.PerformLayout()
        gbWeight.ResumeLayout(False)
        gbWeight.PerformLayout()
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        gbDBNew.ResumeLayout(False)
        gbDBNew.PerformLayout()
        ResumeLayout(False)
    End Sub

End Class
