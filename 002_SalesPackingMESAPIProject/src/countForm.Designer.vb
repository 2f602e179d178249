Partial Class countForm
    Inherits System.Windows.Forms.Form

    'NOTE: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(countForm))
        Me.lbTitle = New System.Windows.Forms.Label()
        Me.gbCount = New System.Windows.Forms.GroupBox()
        Me.gbCase = New System.Windows.Forms.GroupBox()
        Me.gbAlto = New System.Windows.Forms.GroupBox()
        Me.pnATCircle = New System.Windows.Forms.Panel()
        Me.txbATCircle = New System.Windows.Forms.TextBox()
        Me.lbATCircle = New System.Windows.Forms.Label()
        Me.gbAlpha = New System.Windows.Forms.GroupBox()
        Me.pnAPSquare = New System.Windows.Forms.Panel()
        Me.txbAPSquare = New System.Windows.Forms.TextBox()
        Me.lbAPSquare = New System.Windows.Forms.Label()
        Me.gbMaxCase = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnMaxSMint = New System.Windows.Forms.Panel()
        Me.txbMaxSMint = New System.Windows.Forms.TextBox()
        Me.lbMaxSMint = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnMaxPeach = New System.Windows.Forms.Panel()
        Me.txbMaxPeach = New System.Windows.Forms.TextBox()
        Me.lbMaxPeach = New System.Windows.Forms.Label()
        Me.pnMaxYellow = New System.Windows.Forms.Panel()
        Me.txbMaxYellow = New System.Windows.Forms.TextBox()
        Me.lbMaxYellow = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnMaxSafPp = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txbMaxSafPp = New System.Windows.Forms.TextBox()
        Me.lbMaxSafPp = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnMaxSafBK = New System.Windows.Forms.Panel()
        Me.txbMaxSafBK = New System.Windows.Forms.TextBox()
        Me.lbMaxSafBK = New System.Windows.Forms.Label()
        Me.pnMaxPurple = New System.Windows.Forms.Panel()
        Me.txbMaxPurple = New System.Windows.Forms.TextBox()
        Me.lbMaxPurple = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnMaxBeige = New System.Windows.Forms.Panel()
        Me.txbMaxBeige = New System.Windows.Forms.TextBox()
        Me.lbMaxBeige = New System.Windows.Forms.Label()
        Me.pncasemaxwoodi = New System.Windows.Forms.Panel()
        Me.txbcasemaxwoodi = New System.Windows.Forms.TextBox()
        Me.lbcasemaxwoodi = New System.Windows.Forms.Label()
        Me.pnMaxMint = New System.Windows.Forms.Panel()
        Me.txbMaxMint = New System.Windows.Forms.TextBox()
        Me.lbMaxMint = New System.Windows.Forms.Label()
        Me.pnMaxBlack = New System.Windows.Forms.Panel()
        Me.txbMaxBlack = New System.Windows.Forms.TextBox()
        Me.lbMaxBlack = New System.Windows.Forms.Label()
        Me.pnMaxApr = New System.Windows.Forms.Panel()
        Me.txbMaxApr = New System.Windows.Forms.TextBox()
        Me.lbMaxApr = New System.Windows.Forms.Label()
        Me.gbProCase = New System.Windows.Forms.GroupBox()
        Me.pnSnakeBlack = New System.Windows.Forms.Panel()
        Me.txbSnakeBlack = New System.Windows.Forms.TextBox()
        Me.lbSnakeBlack = New System.Windows.Forms.Label()
        Me.pnProPink = New System.Windows.Forms.Panel()
        Me.txbProPink = New System.Windows.Forms.TextBox()
        Me.lbProPink = New System.Windows.Forms.Label()
        Me.pnProRed = New System.Windows.Forms.Panel()
        Me.txbProRed = New System.Windows.Forms.TextBox()
        Me.lbProRed = New System.Windows.Forms.Label()
        Me.pnProBlack = New System.Windows.Forms.Panel()
        Me.txbProBlack = New System.Windows.Forms.TextBox()
        Me.lbProBlack = New System.Windows.Forms.Label()
        Me.pnProBeige = New System.Windows.Forms.Panel()
        Me.txbProBeige = New System.Windows.Forms.TextBox()
        Me.lbProBeige = New System.Windows.Forms.Label()
        Me.picbLogo = New System.Windows.Forms.PictureBox()
        Me.gbBox = New System.Windows.Forms.GroupBox()
        Me.pnbox8 = New System.Windows.Forms.Panel()
        Me.txbbox8 = New System.Windows.Forms.TextBox()
        Me.lbbox8 = New System.Windows.Forms.Label()
        Me.pnbox6 = New System.Windows.Forms.Panel()
        Me.txbbox6 = New System.Windows.Forms.TextBox()
        Me.lbbox6 = New System.Windows.Forms.Label()
        Me.pnbox5 = New System.Windows.Forms.Panel()
        Me.txbbox5 = New System.Windows.Forms.TextBox()
        Me.lbbox5 = New System.Windows.Forms.Label()
        Me.pnbox4 = New System.Windows.Forms.Panel()
        Me.txbbox4 = New System.Windows.Forms.TextBox()
        Me.lbbox4 = New System.Windows.Forms.Label()
        Me.pnbox3 = New System.Windows.Forms.Panel()
        Me.txbbox3 = New System.Windows.Forms.TextBox()
        Me.lbbox3 = New System.Windows.Forms.Label()
        Me.pnbox2 = New System.Windows.Forms.Panel()
        Me.txbbox2 = New System.Windows.Forms.TextBox()
        Me.lbbox2 = New System.Windows.Forms.Label()
        Me.pnbox1 = New System.Windows.Forms.Panel()
        Me.txbbox1 = New System.Windows.Forms.TextBox()
        Me.lbbox1 = New System.Windows.Forms.Label()
        Me.gbDualPro = New System.Windows.Forms.GroupBox()
        Me.pnProBody = New System.Windows.Forms.Panel()
        Me.txbProBody = New System.Windows.Forms.TextBox()
        Me.lbProBody = New System.Windows.Forms.Label()
        Me.pnProEye = New System.Windows.Forms.Panel()
        Me.txbProEye = New System.Windows.Forms.TextBox()
        Me.lbProEye = New System.Windows.Forms.Label()
        Me.pnProSet = New System.Windows.Forms.Panel()
        Me.txbProSet = New System.Windows.Forms.TextBox()
        Me.lbProSet = New System.Windows.Forms.Label()
        Me.pnProFace = New System.Windows.Forms.Panel()
        Me.txbProFace = New System.Windows.Forms.TextBox()
        Me.lbProFace = New System.Windows.Forms.Label()
        Me.gbCDual = New System.Windows.Forms.GroupBox()
        Me.pnMaximumAlpha = New System.Windows.Forms.Panel()
        Me.txbMaximumAlpha = New System.Windows.Forms.TextBox()
        Me.lbMaximumAlpha = New System.Windows.Forms.Label()
        Me.pneffectV3 = New System.Windows.Forms.Panel()
        Me.txbeffectV3 = New System.Windows.Forms.TextBox()
        Me.lbeffectV3 = New System.Windows.Forms.Label()
        Me.pneffect = New System.Windows.Forms.Panel()
        Me.txbeffect = New System.Windows.Forms.TextBox()
        Me.lbeffect = New System.Windows.Forms.Label()
        Me.pnAlto = New System.Windows.Forms.Panel()
        Me.txbAlto = New System.Windows.Forms.TextBox()
        Me.lbAlto = New System.Windows.Forms.Label()
        Me.gbDualAlpha = New System.Windows.Forms.GroupBox()
        Me.pnAlphaBody = New System.Windows.Forms.Panel()
        Me.txbAlphaBody = New System.Windows.Forms.TextBox()
        Me.lbAlphaBody = New System.Windows.Forms.Label()
        Me.pnAlphaEye = New System.Windows.Forms.Panel()
        Me.txbAlphaEye = New System.Windows.Forms.TextBox()
        Me.lbAlphaEye = New System.Windows.Forms.Label()
        Me.pnAlphaSet = New System.Windows.Forms.Panel()
        Me.txbAlphaSet = New System.Windows.Forms.TextBox()
        Me.lbAlphaSet = New System.Windows.Forms.Label()
        Me.pnAlphaFace = New System.Windows.Forms.Panel()
        Me.txbAlphaFace = New System.Windows.Forms.TextBox()
        Me.lbAlphaFace = New System.Windows.Forms.Label()
        Me.pnMaximum = New System.Windows.Forms.Panel()
        Me.txbMaximum = New System.Windows.Forms.TextBox()
        Me.lbMaximum = New System.Windows.Forms.Label()
        Me.gbDualLux = New System.Windows.Forms.GroupBox()
        Me.pnLuxBody = New System.Windows.Forms.Panel()
        Me.txbLuxBody = New System.Windows.Forms.TextBox()
        Me.lbLuxBody = New System.Windows.Forms.Label()
        Me.pnLuxEye = New System.Windows.Forms.Panel()
        Me.txbLuxEye = New System.Windows.Forms.TextBox()
        Me.lbLuxEye = New System.Windows.Forms.Label()
        Me.pnLuxSet = New System.Windows.Forms.Panel()
        Me.txbLuxSet = New System.Windows.Forms.TextBox()
        Me.lbLuxSet = New System.Windows.Forms.Label()
        Me.pnLuxFace = New System.Windows.Forms.Panel()
        Me.txbLuxFace = New System.Windows.Forms.TextBox()
        Me.lbLuxFace = New System.Windows.Forms.Label()
        Me.gbEtc = New System.Windows.Forms.GroupBox()
        Me.gbProd = New System.Windows.Forms.GroupBox()
        Me.pnkeyringSally = New System.Windows.Forms.Panel()
        Me.txbkeyringSally = New System.Windows.Forms.TextBox()
        Me.lbkeyringSally = New System.Windows.Forms.Label()
        Me.pnfirmingcollagengel = New System.Windows.Forms.Panel()
        Me.txbfirmingcollagengel = New System.Windows.Forms.TextBox()
        Me.lbfirmingcollagengel = New System.Windows.Forms.Label()
        Me.pndoenaliftingcream = New System.Windows.Forms.Panel()
        Me.txbdoenaliftingcream = New System.Windows.Forms.TextBox()
        Me.lbdoenaliftingcream = New System.Windows.Forms.Label()
        Me.pndoenaliftingamp = New System.Windows.Forms.Panel()
        Me.txbdoenaliftingamp = New System.Windows.Forms.TextBox()
        Me.lbdoenaliftingamp = New System.Windows.Forms.Label()
        Me.pndoenaliftingtoner = New System.Windows.Forms.Panel()
        Me.txbdoenaliftingtoner = New System.Windows.Forms.TextBox()
        Me.lbdoenaliftingtoner = New System.Windows.Forms.Label()
        Me.pnkeyring = New System.Windows.Forms.Panel()
        Me.txbkeyring = New System.Windows.Forms.TextBox()
        Me.lbkeyring = New System.Windows.Forms.Label()
        Me.pnelixir = New System.Windows.Forms.Panel()
        Me.txbelixir = New System.Windows.Forms.TextBox()
        Me.lbelixir = New System.Windows.Forms.Label()
        Me.pndayshot2 = New System.Windows.Forms.Panel()
        Me.txbDayshot2 = New System.Windows.Forms.TextBox()
        Me.lbdayshot2 = New System.Windows.Forms.Label()
        Me.pnbeltbag = New System.Windows.Forms.Panel()
        Me.txbbeltbag = New System.Windows.Forms.TextBox()
        Me.lbbeltbag = New System.Windows.Forms.Label()
        Me.pnemsbelt = New System.Windows.Forms.Panel()
        Me.txbemsbelt = New System.Windows.Forms.TextBox()
        Me.lbemsbelt = New System.Windows.Forms.Label()
        Me.pnstickjelly = New System.Windows.Forms.Panel()
        Me.txbstickjelly = New System.Windows.Forms.TextBox()
        Me.lbstickjelly = New System.Windows.Forms.Label()
        Me.pngummy = New System.Windows.Forms.Panel()
        Me.txbgummy = New System.Windows.Forms.TextBox()
        Me.lbgummy = New System.Windows.Forms.Label()
        Me.pnBeautyshopbag = New System.Windows.Forms.Panel()
        Me.txbBeautyshopbag = New System.Windows.Forms.TextBox()
        Me.lbBeautyshopbag = New System.Windows.Forms.Label()
        Me.pnelihyalcream = New System.Windows.Forms.Panel()
        Me.txbelihyalcream = New System.Windows.Forms.TextBox()
        Me.lbelihyalcream = New System.Windows.Forms.Label()
        Me.pnelihyalamp = New System.Windows.Forms.Panel()
        Me.txbelihyalamp = New System.Windows.Forms.TextBox()
        Me.lbelihyalamp = New System.Windows.Forms.Label()
        Me.pnelihyaltoner = New System.Windows.Forms.Panel()
        Me.txbelihyaltoner = New System.Windows.Forms.TextBox()
        Me.lbelihyaltoner = New System.Windows.Forms.Label()
        Me.pnelicollcream = New System.Windows.Forms.Panel()
        Me.txbelicollcream = New System.Windows.Forms.TextBox()
        Me.lbelicollcream = New System.Windows.Forms.Label()
        Me.pnelicollamp = New System.Windows.Forms.Panel()
        Me.txbelicollamp = New System.Windows.Forms.TextBox()
        Me.lbelicollamp = New System.Windows.Forms.Label()
        Me.Pnelicolltoner = New System.Windows.Forms.Panel()
        Me.txbelicolltoner = New System.Windows.Forms.TextBox()
        Me.lbelicolltoner = New System.Windows.Forms.Label()
        Me.Pndayshot = New System.Windows.Forms.Panel()
        Me.txbdayshot = New System.Windows.Forms.TextBox()
        Me.lbdayshot = New System.Windows.Forms.Label()
        Me.pnmorningshot = New System.Windows.Forms.Panel()
        Me.txbmorningshot = New System.Windows.Forms.TextBox()
        Me.lbmorningshot = New System.Windows.Forms.Label()
        Me.pnnewyearbag = New System.Windows.Forms.Panel()
        Me.txbnewyearbag = New System.Windows.Forms.TextBox()
        Me.lbnewyearbag = New System.Windows.Forms.Label()
        Me.pnnightshot = New System.Windows.Forms.Panel()
        Me.txbnightshot = New System.Windows.Forms.TextBox()
        Me.lbnightshot = New System.Windows.Forms.Label()
        Me.pnHyaluronic = New System.Windows.Forms.Panel()
        Me.txbHyaluronic = New System.Windows.Forms.TextBox()
        Me.lbHyaluronic = New System.Windows.Forms.Label()
        Me.pnFirming = New System.Windows.Forms.Panel()
        Me.txbFirming = New System.Windows.Forms.TextBox()
        Me.lbFirming = New System.Windows.Forms.Label()
        Me.pnMeshPouch = New System.Windows.Forms.Panel()
        Me.txbMeshPouch = New System.Windows.Forms.TextBox()
        Me.lbMeshPouch = New System.Windows.Forms.Label()
        Me.pnMaSoo = New System.Windows.Forms.Panel()
        Me.txbMaSoo = New System.Windows.Forms.TextBox()
        Me.lbMaSoo = New System.Windows.Forms.Label()
        Me.pnKolPe5 = New System.Windows.Forms.Panel()
        Me.txbKolPe5 = New System.Windows.Forms.TextBox()
        Me.lbKolPe5 = New System.Windows.Forms.Label()
        Me.pnKolPe3 = New System.Windows.Forms.Panel()
        Me.txbKolPe3 = New System.Windows.Forms.TextBox()
        Me.lbKolPe3 = New System.Windows.Forms.Label()
        Me.pnKolPe1 = New System.Windows.Forms.Panel()
        Me.txbKolPe1 = New System.Windows.Forms.TextBox()
        Me.lbKolPe1 = New System.Windows.Forms.Label()
        Me.pnHolo5 = New System.Windows.Forms.Panel()
        Me.txbHolo5 = New System.Windows.Forms.TextBox()
        Me.lbHolo5 = New System.Windows.Forms.Label()
        Me.pnHolo3 = New System.Windows.Forms.Panel()
        Me.txbHolo3 = New System.Windows.Forms.TextBox()
        Me.lbHolo3 = New System.Windows.Forms.Label()
        Me.pnHolo1 = New System.Windows.Forms.Panel()
        Me.txbHolo1 = New System.Windows.Forms.TextBox()
        Me.lbHolo1 = New System.Windows.Forms.Label()
        Me.pntonerPad = New System.Windows.Forms.Panel()
        Me.txbtonerPad = New System.Windows.Forms.TextBox()
        Me.lbtonerPad = New System.Windows.Forms.Label()
        Me.pnCW = New System.Windows.Forms.Panel()
        Me.txbCW = New System.Windows.Forms.TextBox()
        Me.lbCW = New System.Windows.Forms.Label()
        Me.pnKolla_Pset = New System.Windows.Forms.Panel()
        Me.txbKolla_Pset = New System.Windows.Forms.TextBox()
        Me.lbKolla_Pset = New System.Windows.Forms.Label()
        Me.pnKolla_Pone = New System.Windows.Forms.Panel()
        Me.txbKolla_Pone = New System.Windows.Forms.TextBox()
        Me.lbKolla_Pone = New System.Windows.Forms.Label()
        Me.pnKollaSet = New System.Windows.Forms.Panel()
        Me.txbKollaSet = New System.Windows.Forms.TextBox()
        Me.lbKollaSet = New System.Windows.Forms.Label()
        Me.pnKolla = New System.Windows.Forms.Panel()
        Me.txbKolla = New System.Windows.Forms.TextBox()
        Me.lbKolla = New System.Windows.Forms.Label()
        Me.pnCos = New System.Windows.Forms.Panel()
        Me.txbCos = New System.Windows.Forms.TextBox()
        Me.lbCos = New System.Windows.Forms.Label()
        Me.pnBag = New System.Windows.Forms.Panel()
        Me.txbBag = New System.Windows.Forms.TextBox()
        Me.lbBag = New System.Windows.Forms.Label()
        Me.pnDust = New System.Windows.Forms.Panel()
        Me.txbDust = New System.Windows.Forms.TextBox()
        Me.lbDust = New System.Windows.Forms.Label()
        Me.pnSoothing = New System.Windows.Forms.Panel()
        Me.txbSoothing = New System.Windows.Forms.TextBox()
        Me.lbSoothing = New System.Windows.Forms.Label()
        Me.pnToner = New System.Windows.Forms.Panel()
        Me.txbToner = New System.Windows.Forms.TextBox()
        Me.lbToner = New System.Windows.Forms.Label()
        Me.pnCable = New System.Windows.Forms.Panel()
        Me.txbCable = New System.Windows.Forms.TextBox()
        Me.lbCable = New System.Windows.Forms.Label()
        Me.pnCharge = New System.Windows.Forms.Panel()
        Me.txbCharge = New System.Windows.Forms.TextBox()
        Me.lbCharge = New System.Windows.Forms.Label()
        Me.pnFen = New System.Windows.Forms.Panel()
        Me.txbFen = New System.Windows.Forms.TextBox()
        Me.lbFen = New System.Windows.Forms.Label()
        Me.pnUmb = New System.Windows.Forms.Panel()
        Me.txbUmb = New System.Windows.Forms.TextBox()
        Me.lbUmb = New System.Windows.Forms.Label()
        Me.pnCream = New System.Windows.Forms.Panel()
        Me.txbCream = New System.Windows.Forms.TextBox()
        Me.lbCream = New System.Windows.Forms.Label()
        Me.pnAmp = New System.Windows.Forms.Panel()
        Me.txbAmp = New System.Windows.Forms.TextBox()
        Me.lbAmp = New System.Windows.Forms.Label()
        Me.pnMiniGel = New System.Windows.Forms.Panel()
        Me.txbMiniGel = New System.Windows.Forms.TextBox()
        Me.lbMiniGel = New System.Windows.Forms.Label()
        Me.pnGel = New System.Windows.Forms.Panel()
        Me.txbGel = New System.Windows.Forms.TextBox()
        Me.lbGel = New System.Windows.Forms.Label()
        Me.pnHair = New System.Windows.Forms.Panel()
        Me.txbHair = New System.Windows.Forms.TextBox()
        Me.lbHair = New System.Windows.Forms.Label()
        Me.pnMask10 = New System.Windows.Forms.Panel()
        Me.txbMask10 = New System.Windows.Forms.TextBox()
        Me.lbMask10 = New System.Windows.Forms.Label()
        Me.pnMask5 = New System.Windows.Forms.Panel()
        Me.txbMask5 = New System.Windows.Forms.TextBox()
        Me.lbMask5 = New System.Windows.Forms.Label()
        Me.gbCount.SuspendLayout()
        Me.gbCase.SuspendLayout()
        Me.gbAlto.SuspendLayout()
        Me.pnATCircle.SuspendLayout()
        Me.gbAlpha.SuspendLayout()
        Me.pnAPSquare.SuspendLayout()
        Me.gbMaxCase.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnMaxSMint.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnMaxPeach.SuspendLayout()
        Me.pnMaxYellow.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnMaxSafPp.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnMaxSafBK.SuspendLayout()
        Me.pnMaxPurple.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnMaxBeige.SuspendLayout()
        Me.pncasemaxwoodi.SuspendLayout()
        Me.pnMaxMint.SuspendLayout()
        Me.pnMaxBlack.SuspendLayout()
        Me.pnMaxApr.SuspendLayout()
        Me.gbProCase.SuspendLayout()
        Me.pnSnakeBlack.SuspendLayout()
        Me.pnProPink.SuspendLayout()
        Me.pnProRed.SuspendLayout()
        Me.pnProBlack.SuspendLayout()
        Me.pnProBeige.SuspendLayout()
        CType(Me.picbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBox.SuspendLayout()
        Me.pnbox8.SuspendLayout()
        Me.pnbox6.SuspendLayout()
        Me.pnbox5.SuspendLayout()
        Me.pnbox4.SuspendLayout()
        Me.pnbox3.SuspendLayout()
        Me.pnbox2.SuspendLayout()
        Me.pnbox1.SuspendLayout()
        Me.gbDualPro.SuspendLayout()
        Me.pnProBody.SuspendLayout()
        Me.pnProEye.SuspendLayout()
        Me.pnProSet.SuspendLayout()
        Me.pnProFace.SuspendLayout()
        Me.gbCDual.SuspendLayout()
        Me.pnMaximumAlpha.SuspendLayout()
        Me.pneffectV3.SuspendLayout()
        Me.pneffect.SuspendLayout()
        Me.pnAlto.SuspendLayout()
        Me.gbDualAlpha.SuspendLayout()
        Me.pnAlphaBody.SuspendLayout()
        Me.pnAlphaEye.SuspendLayout()
        Me.pnAlphaSet.SuspendLayout()
        Me.pnAlphaFace.SuspendLayout()
        Me.pnMaximum.SuspendLayout()
        Me.gbDualLux.SuspendLayout()
        Me.pnLuxBody.SuspendLayout()
        Me.pnLuxEye.SuspendLayout()
        Me.pnLuxSet.SuspendLayout()
        Me.pnLuxFace.SuspendLayout()
        Me.gbEtc.SuspendLayout()
        Me.gbProd.SuspendLayout()
        Me.pnkeyringSally.SuspendLayout()
        Me.pnfirmingcollagengel.SuspendLayout()
        Me.pndoenaliftingcream.SuspendLayout()
        Me.pndoenaliftingamp.SuspendLayout()
        Me.pndoenaliftingtoner.SuspendLayout()
        Me.pnkeyring.SuspendLayout()
        Me.pnelixir.SuspendLayout()
        Me.pndayshot2.SuspendLayout()
        Me.pnbeltbag.SuspendLayout()
        Me.pnemsbelt.SuspendLayout()
        Me.pnstickjelly.SuspendLayout()
        Me.pngummy.SuspendLayout()
        Me.pnBeautyshopbag.SuspendLayout()
        Me.pnelihyalcream.SuspendLayout()
        Me.pnelihyalamp.SuspendLayout()
        Me.pnelihyaltoner.SuspendLayout()
        Me.pnelicollcream.SuspendLayout()
        Me.pnelicollamp.SuspendLayout()
        Me.Pnelicolltoner.SuspendLayout()
        Me.Pndayshot.SuspendLayout()
        Me.pnmorningshot.SuspendLayout()
        Me.pnnewyearbag.SuspendLayout()
        Me.pnnightshot.SuspendLayout()
        Me.pnHyaluronic.SuspendLayout()
        Me.pnFirming.SuspendLayout()
        Me.pnMeshPouch.SuspendLayout()
        Me.pnMaSoo.SuspendLayout()
        Me.pnKolPe5.SuspendLayout()
        Me.pnKolPe3.SuspendLayout()
        Me.pnKolPe1.SuspendLayout()
        Me.pnHolo5.SuspendLayout()
        Me.pnHolo3.SuspendLayout()
        Me.pnHolo1.SuspendLayout()
        Me.pntonerPad.SuspendLayout()
        Me.pnCW.SuspendLayout()
        Me.pnKolla_Pset.SuspendLayout()
        Me.pnKolla_Pone.SuspendLayout()
        Me.pnKollaSet.SuspendLayout()
        Me.pnKolla.SuspendLayout()
        Me.pnCos.SuspendLayout()
        Me.pnBag.SuspendLayout()
        Me.pnDust.SuspendLayout()
        Me.pnSoothing.SuspendLayout()
        Me.pnToner.SuspendLayout()
        Me.pnCable.SuspendLayout()
        Me.pnCharge.SuspendLayout()
        Me.pnFen.SuspendLayout()
        Me.pnUmb.SuspendLayout()
        Me.pnCream.SuspendLayout()
        Me.pnAmp.SuspendLayout()
        Me.pnMiniGel.SuspendLayout()
        Me.pnGel.SuspendLayout()
        Me.pnHair.SuspendLayout()
        Me.pnMask10.SuspendLayout()
        Me.pnMask5.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbTitle
        '
        Me.lbTitle.AutoSize = True
        Me.lbTitle.Font = New System.Drawing.Font("함초롬바탕", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbTitle.Location = New System.Drawing.Point(512, 9)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(183, 41)
        Me.lbTitle.TabIndex = 1
        Me.lbTitle.Text = "수량 카운트"
        '
        'gbCount
        '
        Me.gbCount.Controls.Add(Me.gbCase)
        Me.gbCount.Controls.Add(Me.picbLogo)
        Me.gbCount.Location = New System.Drawing.Point(1, 44)
        Me.gbCount.Name = "gbCount"
        Me.gbCount.Size = New System.Drawing.Size(1690, 624)
        Me.gbCount.TabIndex = 2
        Me.gbCount.TabStop = False
        '
        'gbCase
        '
        Me.gbCase.Controls.Add(Me.gbAlto)
        Me.gbCase.Controls.Add(Me.gbAlpha)
        Me.gbCase.Controls.Add(Me.gbMaxCase)
        Me.gbCase.Controls.Add(Me.gbProCase)
        Me.gbCase.Font = New System.Drawing.Font("함초롬바탕", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbCase.Location = New System.Drawing.Point(1304, 155)
        Me.gbCase.Name = "gbCase"
        Me.gbCase.Size = New System.Drawing.Size(386, 384)
        Me.gbCase.TabIndex = 3
        Me.gbCase.TabStop = False
        Me.gbCase.Text = "가죽케이스"
        '
        'gbAlto
        '
        Me.gbAlto.Controls.Add(Me.pnATCircle)
        Me.gbAlto.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbAlto.Location = New System.Drawing.Point(143, 298)
        Me.gbAlto.Name = "gbAlto"
        Me.gbAlto.Size = New System.Drawing.Size(119, 73)
        Me.gbAlto.TabIndex = 3
        Me.gbAlto.TabStop = False
        Me.gbAlto.Text = "ALTO"
        '
        'pnATCircle
        '
        Me.pnATCircle.Controls.Add(Me.txbATCircle)
        Me.pnATCircle.Controls.Add(Me.lbATCircle)
        Me.pnATCircle.Location = New System.Drawing.Point(6, 28)
        Me.pnATCircle.Name = "pnATCircle"
        Me.pnATCircle.Size = New System.Drawing.Size(105, 34)
        Me.pnATCircle.TabIndex = 1
        '
        'txbATCircle
        '
        Me.txbATCircle.BackColor = System.Drawing.SystemColors.Window
        Me.txbATCircle.Location = New System.Drawing.Point(56, 0)
        Me.txbATCircle.MaxLength = 10
        Me.txbATCircle.Name = "txbATCircle"
        Me.txbATCircle.ReadOnly = True
        Me.txbATCircle.Size = New System.Drawing.Size(45, 32)
        Me.txbATCircle.TabIndex = 1
        Me.txbATCircle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbATCircle
        '
        Me.lbATCircle.AutoSize = True
        Me.lbATCircle.Location = New System.Drawing.Point(4, 3)
        Me.lbATCircle.Name = "lbATCircle"
        Me.lbATCircle.Size = New System.Drawing.Size(46, 24)
        Me.lbATCircle.TabIndex = 0
        Me.lbATCircle.Text = "원형"
        '
        'gbAlpha
        '
        Me.gbAlpha.Controls.Add(Me.pnAPSquare)
        Me.gbAlpha.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbAlpha.Location = New System.Drawing.Point(269, 298)
        Me.gbAlpha.Name = "gbAlpha"
        Me.gbAlpha.Size = New System.Drawing.Size(112, 73)
        Me.gbAlpha.TabIndex = 2
        Me.gbAlpha.TabStop = False
        Me.gbAlpha.Text = "ALPHA"
        '
        'pnAPSquare
        '
        Me.pnAPSquare.Controls.Add(Me.txbAPSquare)
        Me.pnAPSquare.Controls.Add(Me.lbAPSquare)
        Me.pnAPSquare.Location = New System.Drawing.Point(3, 28)
        Me.pnAPSquare.Name = "pnAPSquare"
        Me.pnAPSquare.Size = New System.Drawing.Size(105, 34)
        Me.pnAPSquare.TabIndex = 1
        '
        'txbAPSquare
        '
        Me.txbAPSquare.BackColor = System.Drawing.SystemColors.Window
        Me.txbAPSquare.Location = New System.Drawing.Point(56, 0)
        Me.txbAPSquare.MaxLength = 10
        Me.txbAPSquare.Name = "txbAPSquare"
        Me.txbAPSquare.ReadOnly = True
        Me.txbAPSquare.Size = New System.Drawing.Size(45, 32)
        Me.txbAPSquare.TabIndex = 1
        Me.txbAPSquare.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbAPSquare
        '
        Me.lbAPSquare.AutoSize = True
        Me.lbAPSquare.Location = New System.Drawing.Point(6, 5)
        Me.lbAPSquare.Name = "lbAPSquare"
        Me.lbAPSquare.Size = New System.Drawing.Size(46, 24)
        Me.lbAPSquare.TabIndex = 0
        Me.lbAPSquare.Text = "사각"
        '
        'gbMaxCase
        '
        Me.gbMaxCase.Controls.Add(Me.Panel4)
        Me.gbMaxCase.Controls.Add(Me.pnMaxSMint)
        Me.gbMaxCase.Controls.Add(Me.Panel3)
        Me.gbMaxCase.Controls.Add(Me.pnMaxPeach)
        Me.gbMaxCase.Controls.Add(Me.pnMaxYellow)
        Me.gbMaxCase.Controls.Add(Me.Panel2)
        Me.gbMaxCase.Controls.Add(Me.pnMaxSafPp)
        Me.gbMaxCase.Controls.Add(Me.pnMaxSafBK)
        Me.gbMaxCase.Controls.Add(Me.pnMaxPurple)
        Me.gbMaxCase.Controls.Add(Me.Panel1)
        Me.gbMaxCase.Controls.Add(Me.pnMaxBeige)
        Me.gbMaxCase.Controls.Add(Me.pncasemaxwoodi)
        Me.gbMaxCase.Controls.Add(Me.pnMaxMint)
        Me.gbMaxCase.Controls.Add(Me.pnMaxBlack)
        Me.gbMaxCase.Controls.Add(Me.pnMaxApr)
        Me.gbMaxCase.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbMaxCase.Location = New System.Drawing.Point(143, 30)
        Me.gbMaxCase.Name = "gbMaxCase"
        Me.gbMaxCase.Size = New System.Drawing.Size(238, 262)
        Me.gbMaxCase.TabIndex = 1
        Me.gbMaxCase.TabStop = False
        Me.gbMaxCase.Text = "MAXIMUM"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TextBox4)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Location = New System.Drawing.Point(123, 68)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(105, 34)
        Me.Panel4.TabIndex = 9
        Me.Panel4.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Location = New System.Drawing.Point(57, 0)
        Me.TextBox4.MaxLength = 10
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(45, 32)
        Me.TextBox4.TabIndex = 1
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 24)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "S민트"
        '
        'pnMaxSMint
        '
        Me.pnMaxSMint.Controls.Add(Me.txbMaxSMint)
        Me.pnMaxSMint.Controls.Add(Me.lbMaxSMint)
        Me.pnMaxSMint.Location = New System.Drawing.Point(123, 68)
        Me.pnMaxSMint.Name = "pnMaxSMint"
        Me.pnMaxSMint.Size = New System.Drawing.Size(99, 34)
        Me.pnMaxSMint.TabIndex = 9
        '
        'txbMaxSMint
        '
        Me.txbMaxSMint.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaxSMint.Location = New System.Drawing.Point(57, 0)
        Me.txbMaxSMint.MaxLength = 10
        Me.txbMaxSMint.Name = "txbMaxSMint"
        Me.txbMaxSMint.ReadOnly = True
        Me.txbMaxSMint.Size = New System.Drawing.Size(45, 32)
        Me.txbMaxSMint.TabIndex = 1
        Me.txbMaxSMint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaxSMint
        '
        Me.lbMaxSMint.AutoSize = True
        Me.lbMaxSMint.Location = New System.Drawing.Point(2, 5)
        Me.lbMaxSMint.Name = "lbMaxSMint"
        Me.lbMaxSMint.Size = New System.Drawing.Size(58, 24)
        Me.lbMaxSMint.TabIndex = 0
        Me.lbMaxSMint.Text = "S민트"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.TextBox3)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Location = New System.Drawing.Point(123, 28)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(105, 34)
        Me.Panel3.TabIndex = 8
        Me.Panel3.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Location = New System.Drawing.Point(57, 0)
        Me.TextBox3.MaxLength = 10
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(45, 32)
        Me.TextBox3.TabIndex = 1
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 24)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "피치"
        '
        'pnMaxPeach
        '
        Me.pnMaxPeach.Controls.Add(Me.txbMaxPeach)
        Me.pnMaxPeach.Controls.Add(Me.lbMaxPeach)
        Me.pnMaxPeach.Location = New System.Drawing.Point(123, 28)
        Me.pnMaxPeach.Name = "pnMaxPeach"
        Me.pnMaxPeach.Size = New System.Drawing.Size(99, 34)
        Me.pnMaxPeach.TabIndex = 8
        '
        'txbMaxPeach
        '
        Me.txbMaxPeach.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaxPeach.Location = New System.Drawing.Point(57, 0)
        Me.txbMaxPeach.MaxLength = 10
        Me.txbMaxPeach.Name = "txbMaxPeach"
        Me.txbMaxPeach.ReadOnly = True
        Me.txbMaxPeach.Size = New System.Drawing.Size(45, 32)
        Me.txbMaxPeach.TabIndex = 1
        Me.txbMaxPeach.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaxPeach
        '
        Me.lbMaxPeach.AutoSize = True
        Me.lbMaxPeach.Location = New System.Drawing.Point(7, 3)
        Me.lbMaxPeach.Name = "lbMaxPeach"
        Me.lbMaxPeach.Size = New System.Drawing.Size(46, 24)
        Me.lbMaxPeach.TabIndex = 0
        Me.lbMaxPeach.Text = "피치"
        '
        'pnMaxYellow
        '
        Me.pnMaxYellow.Controls.Add(Me.txbMaxYellow)
        Me.pnMaxYellow.Controls.Add(Me.lbMaxYellow)
        Me.pnMaxYellow.Location = New System.Drawing.Point(8, 187)
        Me.pnMaxYellow.Name = "pnMaxYellow"
        Me.pnMaxYellow.Size = New System.Drawing.Size(105, 34)
        Me.pnMaxYellow.TabIndex = 7
        '
        'txbMaxYellow
        '
        Me.txbMaxYellow.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaxYellow.Location = New System.Drawing.Point(57, 0)
        Me.txbMaxYellow.MaxLength = 10
        Me.txbMaxYellow.Name = "txbMaxYellow"
        Me.txbMaxYellow.ReadOnly = True
        Me.txbMaxYellow.Size = New System.Drawing.Size(45, 32)
        Me.txbMaxYellow.TabIndex = 1
        Me.txbMaxYellow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaxYellow
        '
        Me.lbMaxYellow.AutoSize = True
        Me.lbMaxYellow.Location = New System.Drawing.Point(6, 3)
        Me.lbMaxYellow.Name = "lbMaxYellow"
        Me.lbMaxYellow.Size = New System.Drawing.Size(46, 24)
        Me.lbMaxYellow.TabIndex = 0
        Me.lbMaxYellow.Text = "노랑"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(117, 185)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(113, 34)
        Me.Panel2.TabIndex = 6
        Me.Panel2.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Location = New System.Drawing.Point(63, 0)
        Me.TextBox2.MaxLength = 10
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(45, 32)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 24)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "SafPp"
        '
        'pnMaxSafPp
        '
        Me.pnMaxSafPp.Controls.Add(Me.Panel8)
        Me.pnMaxSafPp.Controls.Add(Me.txbMaxSafPp)
        Me.pnMaxSafPp.Controls.Add(Me.lbMaxSafPp)
        Me.pnMaxSafPp.Controls.Add(Me.Panel7)
        Me.pnMaxSafPp.Controls.Add(Me.Panel6)
        Me.pnMaxSafPp.Controls.Add(Me.Panel5)
        Me.pnMaxSafPp.Location = New System.Drawing.Point(117, 185)
        Me.pnMaxSafPp.Name = "pnMaxSafPp"
        Me.pnMaxSafPp.Size = New System.Drawing.Size(113, 34)
        Me.pnMaxSafPp.TabIndex = 6
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.TextBox8)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Location = New System.Drawing.Point(0, -117)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(105, 34)
        Me.Panel8.TabIndex = 9
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox8.Location = New System.Drawing.Point(57, 0)
        Me.TextBox8.MaxLength = 10
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(45, 32)
        Me.TextBox8.TabIndex = 1
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(2, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 24)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "S민트"
        '
        'txbMaxSafPp
        '
        Me.txbMaxSafPp.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaxSafPp.Location = New System.Drawing.Point(63, 0)
        Me.txbMaxSafPp.MaxLength = 10
        Me.txbMaxSafPp.Name = "txbMaxSafPp"
        Me.txbMaxSafPp.ReadOnly = True
        Me.txbMaxSafPp.Size = New System.Drawing.Size(45, 32)
        Me.txbMaxSafPp.TabIndex = 1
        Me.txbMaxSafPp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaxSafPp
        '
        Me.lbMaxSafPp.AutoSize = True
        Me.lbMaxSafPp.Location = New System.Drawing.Point(5, 5)
        Me.lbMaxSafPp.Name = "lbMaxSafPp"
        Me.lbMaxSafPp.Size = New System.Drawing.Size(62, 24)
        Me.lbMaxSafPp.TabIndex = 0
        Me.lbMaxSafPp.Text = "SafPp"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.TextBox7)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Location = New System.Drawing.Point(0, -157)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(105, 34)
        Me.Panel7.TabIndex = 8
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox7.Location = New System.Drawing.Point(57, 0)
        Me.TextBox7.MaxLength = 10
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(45, 32)
        Me.TextBox7.TabIndex = 1
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 24)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "피치"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.TextBox6)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(113, 34)
        Me.Panel6.TabIndex = 6
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox6.Location = New System.Drawing.Point(63, 0)
        Me.TextBox6.MaxLength = 10
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(45, 32)
        Me.TextBox6.TabIndex = 1
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(5, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 24)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "SafPp"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TextBox5)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Location = New System.Drawing.Point(0, -76)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(105, 34)
        Me.Panel5.TabIndex = 2
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox5.Location = New System.Drawing.Point(57, 0)
        Me.TextBox5.MaxLength = 10
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(45, 32)
        Me.TextBox5.TabIndex = 1
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 24)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "우디"
        '
        'pnMaxSafBK
        '
        Me.pnMaxSafBK.Controls.Add(Me.txbMaxSafBK)
        Me.pnMaxSafBK.Controls.Add(Me.lbMaxSafBK)
        Me.pnMaxSafBK.Location = New System.Drawing.Point(117, 147)
        Me.pnMaxSafBK.Name = "pnMaxSafBK"
        Me.pnMaxSafBK.Size = New System.Drawing.Size(112, 34)
        Me.pnMaxSafBK.TabIndex = 5
        '
        'txbMaxSafBK
        '
        Me.txbMaxSafBK.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaxSafBK.Location = New System.Drawing.Point(64, 0)
        Me.txbMaxSafBK.MaxLength = 10
        Me.txbMaxSafBK.Name = "txbMaxSafBK"
        Me.txbMaxSafBK.ReadOnly = True
        Me.txbMaxSafBK.Size = New System.Drawing.Size(45, 32)
        Me.txbMaxSafBK.TabIndex = 1
        Me.txbMaxSafBK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaxSafBK
        '
        Me.lbMaxSafBK.AutoSize = True
        Me.lbMaxSafBK.Location = New System.Drawing.Point(2, 4)
        Me.lbMaxSafBK.Name = "lbMaxSafBK"
        Me.lbMaxSafBK.Size = New System.Drawing.Size(65, 24)
        Me.lbMaxSafBK.TabIndex = 0
        Me.lbMaxSafBK.Text = "SafBK"
        '
        'pnMaxPurple
        '
        Me.pnMaxPurple.Controls.Add(Me.txbMaxPurple)
        Me.pnMaxPurple.Controls.Add(Me.lbMaxPurple)
        Me.pnMaxPurple.Location = New System.Drawing.Point(8, 148)
        Me.pnMaxPurple.Name = "pnMaxPurple"
        Me.pnMaxPurple.Size = New System.Drawing.Size(105, 34)
        Me.pnMaxPurple.TabIndex = 4
        '
        'txbMaxPurple
        '
        Me.txbMaxPurple.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaxPurple.Location = New System.Drawing.Point(57, 1)
        Me.txbMaxPurple.MaxLength = 10
        Me.txbMaxPurple.Name = "txbMaxPurple"
        Me.txbMaxPurple.ReadOnly = True
        Me.txbMaxPurple.Size = New System.Drawing.Size(45, 32)
        Me.txbMaxPurple.TabIndex = 1
        Me.txbMaxPurple.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaxPurple
        '
        Me.lbMaxPurple.AutoSize = True
        Me.lbMaxPurple.Location = New System.Drawing.Point(6, 4)
        Me.lbMaxPurple.Name = "lbMaxPurple"
        Me.lbMaxPurple.Size = New System.Drawing.Size(46, 24)
        Me.lbMaxPurple.TabIndex = 0
        Me.lbMaxPurple.Text = "퍼플"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(123, 109)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(105, 34)
        Me.Panel1.TabIndex = 2
        Me.Panel1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Location = New System.Drawing.Point(57, 0)
        Me.TextBox1.MaxLength = 10
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(45, 32)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "우디"
        '
        'pnMaxBeige
        '
        Me.pnMaxBeige.Controls.Add(Me.txbMaxBeige)
        Me.pnMaxBeige.Controls.Add(Me.lbMaxBeige)
        Me.pnMaxBeige.Location = New System.Drawing.Point(117, 223)
        Me.pnMaxBeige.Name = "pnMaxBeige"
        Me.pnMaxBeige.Size = New System.Drawing.Size(113, 34)
        Me.pnMaxBeige.TabIndex = 3
        '
        'txbMaxBeige
        '
        Me.txbMaxBeige.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaxBeige.Location = New System.Drawing.Point(68, 0)
        Me.txbMaxBeige.MaxLength = 10
        Me.txbMaxBeige.Name = "txbMaxBeige"
        Me.txbMaxBeige.ReadOnly = True
        Me.txbMaxBeige.Size = New System.Drawing.Size(45, 32)
        Me.txbMaxBeige.TabIndex = 1
        Me.txbMaxBeige.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaxBeige
        '
        Me.lbMaxBeige.AutoSize = True
        Me.lbMaxBeige.Location = New System.Drawing.Point(3, 3)
        Me.lbMaxBeige.Name = "lbMaxBeige"
        Me.lbMaxBeige.Size = New System.Drawing.Size(64, 24)
        Me.lbMaxBeige.TabIndex = 0
        Me.lbMaxBeige.Text = "베이지"
        '
        'pncasemaxwoodi
        '
        Me.pncasemaxwoodi.Controls.Add(Me.txbcasemaxwoodi)
        Me.pncasemaxwoodi.Controls.Add(Me.lbcasemaxwoodi)
        Me.pncasemaxwoodi.Location = New System.Drawing.Point(123, 109)
        Me.pncasemaxwoodi.Name = "pncasemaxwoodi"
        Me.pncasemaxwoodi.Size = New System.Drawing.Size(99, 34)
        Me.pncasemaxwoodi.TabIndex = 2
        '
        'txbcasemaxwoodi
        '
        Me.txbcasemaxwoodi.BackColor = System.Drawing.SystemColors.Window
        Me.txbcasemaxwoodi.Location = New System.Drawing.Point(57, 0)
        Me.txbcasemaxwoodi.MaxLength = 10
        Me.txbcasemaxwoodi.Name = "txbcasemaxwoodi"
        Me.txbcasemaxwoodi.ReadOnly = True
        Me.txbcasemaxwoodi.Size = New System.Drawing.Size(45, 32)
        Me.txbcasemaxwoodi.TabIndex = 1
        Me.txbcasemaxwoodi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbcasemaxwoodi
        '
        Me.lbcasemaxwoodi.AutoSize = True
        Me.lbcasemaxwoodi.Location = New System.Drawing.Point(7, 3)
        Me.lbcasemaxwoodi.Name = "lbcasemaxwoodi"
        Me.lbcasemaxwoodi.Size = New System.Drawing.Size(46, 24)
        Me.lbcasemaxwoodi.TabIndex = 0
        Me.lbcasemaxwoodi.Text = "우디"
        '
        'pnMaxMint
        '
        Me.pnMaxMint.Controls.Add(Me.txbMaxMint)
        Me.pnMaxMint.Controls.Add(Me.lbMaxMint)
        Me.pnMaxMint.Location = New System.Drawing.Point(9, 108)
        Me.pnMaxMint.Name = "pnMaxMint"
        Me.pnMaxMint.Size = New System.Drawing.Size(105, 34)
        Me.pnMaxMint.TabIndex = 2
        '
        'txbMaxMint
        '
        Me.txbMaxMint.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaxMint.Location = New System.Drawing.Point(57, 0)
        Me.txbMaxMint.MaxLength = 10
        Me.txbMaxMint.Name = "txbMaxMint"
        Me.txbMaxMint.ReadOnly = True
        Me.txbMaxMint.Size = New System.Drawing.Size(45, 32)
        Me.txbMaxMint.TabIndex = 1
        Me.txbMaxMint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaxMint
        '
        Me.lbMaxMint.AutoSize = True
        Me.lbMaxMint.Location = New System.Drawing.Point(7, 3)
        Me.lbMaxMint.Name = "lbMaxMint"
        Me.lbMaxMint.Size = New System.Drawing.Size(46, 24)
        Me.lbMaxMint.TabIndex = 0
        Me.lbMaxMint.Text = "민트"
        '
        'pnMaxBlack
        '
        Me.pnMaxBlack.Controls.Add(Me.txbMaxBlack)
        Me.pnMaxBlack.Controls.Add(Me.lbMaxBlack)
        Me.pnMaxBlack.Location = New System.Drawing.Point(9, 28)
        Me.pnMaxBlack.Name = "pnMaxBlack"
        Me.pnMaxBlack.Size = New System.Drawing.Size(105, 34)
        Me.pnMaxBlack.TabIndex = 1
        '
        'txbMaxBlack
        '
        Me.txbMaxBlack.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaxBlack.Location = New System.Drawing.Point(57, 0)
        Me.txbMaxBlack.MaxLength = 10
        Me.txbMaxBlack.Name = "txbMaxBlack"
        Me.txbMaxBlack.ReadOnly = True
        Me.txbMaxBlack.Size = New System.Drawing.Size(45, 32)
        Me.txbMaxBlack.TabIndex = 1
        Me.txbMaxBlack.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaxBlack
        '
        Me.lbMaxBlack.AutoSize = True
        Me.lbMaxBlack.Location = New System.Drawing.Point(7, 3)
        Me.lbMaxBlack.Name = "lbMaxBlack"
        Me.lbMaxBlack.Size = New System.Drawing.Size(46, 24)
        Me.lbMaxBlack.TabIndex = 0
        Me.lbMaxBlack.Text = "블랙"
        '
        'pnMaxApr
        '
        Me.pnMaxApr.Controls.Add(Me.txbMaxApr)
        Me.pnMaxApr.Controls.Add(Me.lbMaxApr)
        Me.pnMaxApr.Location = New System.Drawing.Point(9, 68)
        Me.pnMaxApr.Name = "pnMaxApr"
        Me.pnMaxApr.Size = New System.Drawing.Size(105, 34)
        Me.pnMaxApr.TabIndex = 0
        '
        'txbMaxApr
        '
        Me.txbMaxApr.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaxApr.Location = New System.Drawing.Point(57, 0)
        Me.txbMaxApr.MaxLength = 10
        Me.txbMaxApr.Name = "txbMaxApr"
        Me.txbMaxApr.ReadOnly = True
        Me.txbMaxApr.Size = New System.Drawing.Size(45, 32)
        Me.txbMaxApr.TabIndex = 1
        Me.txbMaxApr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaxApr
        '
        Me.lbMaxApr.AutoSize = True
        Me.lbMaxApr.Location = New System.Drawing.Point(7, 3)
        Me.lbMaxApr.Name = "lbMaxApr"
        Me.lbMaxApr.Size = New System.Drawing.Size(46, 24)
        Me.lbMaxApr.TabIndex = 0
        Me.lbMaxApr.Text = "살구"
        '
        'gbProCase
        '
        Me.gbProCase.Controls.Add(Me.pnSnakeBlack)
        Me.gbProCase.Controls.Add(Me.pnProPink)
        Me.gbProCase.Controls.Add(Me.pnProRed)
        Me.gbProCase.Controls.Add(Me.pnProBlack)
        Me.gbProCase.Controls.Add(Me.pnProBeige)
        Me.gbProCase.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbProCase.Location = New System.Drawing.Point(0, 30)
        Me.gbProCase.Name = "gbProCase"
        Me.gbProCase.Size = New System.Drawing.Size(137, 228)
        Me.gbProCase.TabIndex = 0
        Me.gbProCase.TabStop = False
        Me.gbProCase.Text = "PRO"
        '
        'pnSnakeBlack
        '
        Me.pnSnakeBlack.Controls.Add(Me.txbSnakeBlack)
        Me.pnSnakeBlack.Controls.Add(Me.lbSnakeBlack)
        Me.pnSnakeBlack.Location = New System.Drawing.Point(20, 186)
        Me.pnSnakeBlack.Name = "pnSnakeBlack"
        Me.pnSnakeBlack.Size = New System.Drawing.Size(105, 34)
        Me.pnSnakeBlack.TabIndex = 4
        '
        'txbSnakeBlack
        '
        Me.txbSnakeBlack.BackColor = System.Drawing.SystemColors.Window
        Me.txbSnakeBlack.Location = New System.Drawing.Point(55, 0)
        Me.txbSnakeBlack.MaxLength = 10
        Me.txbSnakeBlack.Name = "txbSnakeBlack"
        Me.txbSnakeBlack.ReadOnly = True
        Me.txbSnakeBlack.Size = New System.Drawing.Size(45, 32)
        Me.txbSnakeBlack.TabIndex = 1
        Me.txbSnakeBlack.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbSnakeBlack
        '
        Me.lbSnakeBlack.AutoSize = True
        Me.lbSnakeBlack.Location = New System.Drawing.Point(10, 3)
        Me.lbSnakeBlack.Name = "lbSnakeBlack"
        Me.lbSnakeBlack.Size = New System.Drawing.Size(46, 24)
        Me.lbSnakeBlack.TabIndex = 0
        Me.lbSnakeBlack.Text = "뱀피"
        '
        'pnProPink
        '
        Me.pnProPink.Controls.Add(Me.txbProPink)
        Me.pnProPink.Controls.Add(Me.lbProPink)
        Me.pnProPink.Location = New System.Drawing.Point(20, 148)
        Me.pnProPink.Name = "pnProPink"
        Me.pnProPink.Size = New System.Drawing.Size(105, 34)
        Me.pnProPink.TabIndex = 3
        '
        'txbProPink
        '
        Me.txbProPink.BackColor = System.Drawing.SystemColors.Window
        Me.txbProPink.Location = New System.Drawing.Point(55, 0)
        Me.txbProPink.MaxLength = 10
        Me.txbProPink.Name = "txbProPink"
        Me.txbProPink.ReadOnly = True
        Me.txbProPink.Size = New System.Drawing.Size(45, 32)
        Me.txbProPink.TabIndex = 1
        Me.txbProPink.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbProPink
        '
        Me.lbProPink.AutoSize = True
        Me.lbProPink.Location = New System.Drawing.Point(10, 3)
        Me.lbProPink.Name = "lbProPink"
        Me.lbProPink.Size = New System.Drawing.Size(46, 24)
        Me.lbProPink.TabIndex = 0
        Me.lbProPink.Text = "핑크"
        '
        'pnProRed
        '
        Me.pnProRed.Controls.Add(Me.txbProRed)
        Me.pnProRed.Controls.Add(Me.lbProRed)
        Me.pnProRed.Location = New System.Drawing.Point(20, 107)
        Me.pnProRed.Name = "pnProRed"
        Me.pnProRed.Size = New System.Drawing.Size(105, 34)
        Me.pnProRed.TabIndex = 2
        '
        'txbProRed
        '
        Me.txbProRed.BackColor = System.Drawing.SystemColors.Window
        Me.txbProRed.Location = New System.Drawing.Point(55, 0)
        Me.txbProRed.MaxLength = 10
        Me.txbProRed.Name = "txbProRed"
        Me.txbProRed.ReadOnly = True
        Me.txbProRed.Size = New System.Drawing.Size(45, 32)
        Me.txbProRed.TabIndex = 1
        Me.txbProRed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbProRed
        '
        Me.lbProRed.AutoSize = True
        Me.lbProRed.Location = New System.Drawing.Point(3, 4)
        Me.lbProRed.Name = "lbProRed"
        Me.lbProRed.Size = New System.Drawing.Size(46, 24)
        Me.lbProRed.TabIndex = 0
        Me.lbProRed.Text = "레드"
        '
        'pnProBlack
        '
        Me.pnProBlack.Controls.Add(Me.txbProBlack)
        Me.pnProBlack.Controls.Add(Me.lbProBlack)
        Me.pnProBlack.Location = New System.Drawing.Point(20, 28)
        Me.pnProBlack.Name = "pnProBlack"
        Me.pnProBlack.Size = New System.Drawing.Size(105, 34)
        Me.pnProBlack.TabIndex = 1
        '
        'txbProBlack
        '
        Me.txbProBlack.BackColor = System.Drawing.SystemColors.Window
        Me.txbProBlack.Location = New System.Drawing.Point(55, 0)
        Me.txbProBlack.MaxLength = 10
        Me.txbProBlack.Name = "txbProBlack"
        Me.txbProBlack.ReadOnly = True
        Me.txbProBlack.Size = New System.Drawing.Size(45, 32)
        Me.txbProBlack.TabIndex = 1
        Me.txbProBlack.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbProBlack
        '
        Me.lbProBlack.AutoSize = True
        Me.lbProBlack.Location = New System.Drawing.Point(3, 3)
        Me.lbProBlack.Name = "lbProBlack"
        Me.lbProBlack.Size = New System.Drawing.Size(46, 24)
        Me.lbProBlack.TabIndex = 0
        Me.lbProBlack.Text = "블랙"
        '
        'pnProBeige
        '
        Me.pnProBeige.Controls.Add(Me.txbProBeige)
        Me.pnProBeige.Controls.Add(Me.lbProBeige)
        Me.pnProBeige.Location = New System.Drawing.Point(6, 68)
        Me.pnProBeige.Name = "pnProBeige"
        Me.pnProBeige.Size = New System.Drawing.Size(120, 34)
        Me.pnProBeige.TabIndex = 0
        '
        'txbProBeige
        '
        Me.txbProBeige.BackColor = System.Drawing.SystemColors.Window
        Me.txbProBeige.Location = New System.Drawing.Point(68, 0)
        Me.txbProBeige.MaxLength = 10
        Me.txbProBeige.Name = "txbProBeige"
        Me.txbProBeige.ReadOnly = True
        Me.txbProBeige.Size = New System.Drawing.Size(45, 32)
        Me.txbProBeige.TabIndex = 1
        Me.txbProBeige.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbProBeige
        '
        Me.lbProBeige.AutoSize = True
        Me.lbProBeige.Location = New System.Drawing.Point(3, 3)
        Me.lbProBeige.Name = "lbProBeige"
        Me.lbProBeige.Size = New System.Drawing.Size(64, 24)
        Me.lbProBeige.TabIndex = 0
        Me.lbProBeige.Text = "베이지"
        '
        'picbLogo
        '
        Me.picbLogo.Image = Global.SalesPacking_MES_API_Project.My.Resources.Resources.logo
        Me.picbLogo.Location = New System.Drawing.Point(1335, 545)
        Me.picbLogo.Name = "picbLogo"
        Me.picbLogo.Size = New System.Drawing.Size(320, 73)
        Me.picbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picbLogo.TabIndex = 5
        Me.picbLogo.TabStop = False
        '
        'gbBox
        '
        Me.gbBox.Controls.Add(Me.pnbox8)
        Me.gbBox.Controls.Add(Me.pnbox6)
        Me.gbBox.Controls.Add(Me.pnbox5)
        Me.gbBox.Controls.Add(Me.pnbox4)
        Me.gbBox.Controls.Add(Me.pnbox3)
        Me.gbBox.Controls.Add(Me.pnbox2)
        Me.gbBox.Controls.Add(Me.pnbox1)
        Me.gbBox.Font = New System.Drawing.Font("함초롬바탕", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbBox.Location = New System.Drawing.Point(1311, 41)
        Me.gbBox.Name = "gbBox"
        Me.gbBox.Size = New System.Drawing.Size(370, 164)
        Me.gbBox.TabIndex = 3
        Me.gbBox.TabStop = False
        Me.gbBox.Text = "박스"
        '
        'pnbox8
        '
        Me.pnbox8.Controls.Add(Me.txbbox8)
        Me.pnbox8.Controls.Add(Me.lbbox8)
        Me.pnbox8.Location = New System.Drawing.Point(245, 38)
        Me.pnbox8.Name = "pnbox8"
        Me.pnbox8.Size = New System.Drawing.Size(92, 34)
        Me.pnbox8.TabIndex = 4
        '
        'txbbox8
        '
        Me.txbbox8.BackColor = System.Drawing.SystemColors.Window
        Me.txbbox8.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbbox8.Location = New System.Drawing.Point(40, 0)
        Me.txbbox8.MaxLength = 10
        Me.txbbox8.Name = "txbbox8"
        Me.txbbox8.ReadOnly = True
        Me.txbbox8.Size = New System.Drawing.Size(45, 32)
        Me.txbbox8.TabIndex = 1
        Me.txbbox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbbox8
        '
        Me.lbbox8.AutoSize = True
        Me.lbbox8.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbbox8.Location = New System.Drawing.Point(2, 3)
        Me.lbbox8.Name = "lbbox8"
        Me.lbbox8.Size = New System.Drawing.Size(38, 24)
        Me.lbbox8.TabIndex = 0
        Me.lbbox8.Text = "8호"
        '
        'pnbox6
        '
        Me.pnbox6.Controls.Add(Me.txbbox6)
        Me.pnbox6.Controls.Add(Me.lbbox6)
        Me.pnbox6.Location = New System.Drawing.Point(129, 114)
        Me.pnbox6.Name = "pnbox6"
        Me.pnbox6.Size = New System.Drawing.Size(92, 34)
        Me.pnbox6.TabIndex = 3
        '
        'txbbox6
        '
        Me.txbbox6.BackColor = System.Drawing.SystemColors.Window
        Me.txbbox6.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbbox6.Location = New System.Drawing.Point(40, 0)
        Me.txbbox6.MaxLength = 10
        Me.txbbox6.Name = "txbbox6"
        Me.txbbox6.ReadOnly = True
        Me.txbbox6.Size = New System.Drawing.Size(45, 32)
        Me.txbbox6.TabIndex = 1
        Me.txbbox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbbox6
        '
        Me.lbbox6.AutoSize = True
        Me.lbbox6.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbbox6.Location = New System.Drawing.Point(2, 3)
        Me.lbbox6.Name = "lbbox6"
        Me.lbbox6.Size = New System.Drawing.Size(38, 24)
        Me.lbbox6.TabIndex = 0
        Me.lbbox6.Text = "6호"
        '
        'pnbox5
        '
        Me.pnbox5.Controls.Add(Me.txbbox5)
        Me.pnbox5.Controls.Add(Me.lbbox5)
        Me.pnbox5.Location = New System.Drawing.Point(129, 76)
        Me.pnbox5.Name = "pnbox5"
        Me.pnbox5.Size = New System.Drawing.Size(92, 34)
        Me.pnbox5.TabIndex = 3
        '
        'txbbox5
        '
        Me.txbbox5.BackColor = System.Drawing.SystemColors.Window
        Me.txbbox5.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbbox5.Location = New System.Drawing.Point(40, 0)
        Me.txbbox5.MaxLength = 10
        Me.txbbox5.Name = "txbbox5"
        Me.txbbox5.ReadOnly = True
        Me.txbbox5.Size = New System.Drawing.Size(45, 32)
        Me.txbbox5.TabIndex = 1
        Me.txbbox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbbox5
        '
        Me.lbbox5.AutoSize = True
        Me.lbbox5.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbbox5.Location = New System.Drawing.Point(2, 3)
        Me.lbbox5.Name = "lbbox5"
        Me.lbbox5.Size = New System.Drawing.Size(38, 24)
        Me.lbbox5.TabIndex = 0
        Me.lbbox5.Text = "5호"
        '
        'pnbox4
        '
        Me.pnbox4.Controls.Add(Me.txbbox4)
        Me.pnbox4.Controls.Add(Me.lbbox4)
        Me.pnbox4.Location = New System.Drawing.Point(129, 38)
        Me.pnbox4.Name = "pnbox4"
        Me.pnbox4.Size = New System.Drawing.Size(92, 34)
        Me.pnbox4.TabIndex = 5
        '
        'txbbox4
        '
        Me.txbbox4.BackColor = System.Drawing.SystemColors.Window
        Me.txbbox4.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbbox4.Location = New System.Drawing.Point(40, 0)
        Me.txbbox4.MaxLength = 10
        Me.txbbox4.Name = "txbbox4"
        Me.txbbox4.ReadOnly = True
        Me.txbbox4.Size = New System.Drawing.Size(45, 32)
        Me.txbbox4.TabIndex = 1
        Me.txbbox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbbox4
        '
        Me.lbbox4.AutoSize = True
        Me.lbbox4.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbbox4.Location = New System.Drawing.Point(2, 3)
        Me.lbbox4.Name = "lbbox4"
        Me.lbbox4.Size = New System.Drawing.Size(38, 24)
        Me.lbbox4.TabIndex = 0
        Me.lbbox4.Text = "4호"
        '
        'pnbox3
        '
        Me.pnbox3.Controls.Add(Me.txbbox3)
        Me.pnbox3.Controls.Add(Me.lbbox3)
        Me.pnbox3.Location = New System.Drawing.Point(10, 116)
        Me.pnbox3.Name = "pnbox3"
        Me.pnbox3.Size = New System.Drawing.Size(93, 34)
        Me.pnbox3.TabIndex = 4
        '
        'txbbox3
        '
        Me.txbbox3.BackColor = System.Drawing.SystemColors.Window
        Me.txbbox3.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbbox3.Location = New System.Drawing.Point(42, 0)
        Me.txbbox3.MaxLength = 10
        Me.txbbox3.Name = "txbbox3"
        Me.txbbox3.ReadOnly = True
        Me.txbbox3.Size = New System.Drawing.Size(45, 32)
        Me.txbbox3.TabIndex = 1
        Me.txbbox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbbox3
        '
        Me.lbbox3.AutoSize = True
        Me.lbbox3.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbbox3.Location = New System.Drawing.Point(4, 3)
        Me.lbbox3.Name = "lbbox3"
        Me.lbbox3.Size = New System.Drawing.Size(38, 24)
        Me.lbbox3.TabIndex = 0
        Me.lbbox3.Text = "3호"
        '
        'pnbox2
        '
        Me.pnbox2.Controls.Add(Me.txbbox2)
        Me.pnbox2.Controls.Add(Me.lbbox2)
        Me.pnbox2.Location = New System.Drawing.Point(10, 78)
        Me.pnbox2.Name = "pnbox2"
        Me.pnbox2.Size = New System.Drawing.Size(93, 34)
        Me.pnbox2.TabIndex = 3
        '
        'txbbox2
        '
        Me.txbbox2.BackColor = System.Drawing.SystemColors.Window
        Me.txbbox2.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbbox2.Location = New System.Drawing.Point(42, 0)
        Me.txbbox2.MaxLength = 10
        Me.txbbox2.Name = "txbbox2"
        Me.txbbox2.ReadOnly = True
        Me.txbbox2.Size = New System.Drawing.Size(45, 32)
        Me.txbbox2.TabIndex = 1
        Me.txbbox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbbox2
        '
        Me.lbbox2.AutoSize = True
        Me.lbbox2.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbbox2.Location = New System.Drawing.Point(4, 3)
        Me.lbbox2.Name = "lbbox2"
        Me.lbbox2.Size = New System.Drawing.Size(38, 24)
        Me.lbbox2.TabIndex = 0
        Me.lbbox2.Text = "2호"
        '
        'pnbox1
        '
        Me.pnbox1.Controls.Add(Me.txbbox1)
        Me.pnbox1.Controls.Add(Me.lbbox1)
        Me.pnbox1.Location = New System.Drawing.Point(10, 38)
        Me.pnbox1.Name = "pnbox1"
        Me.pnbox1.Size = New System.Drawing.Size(93, 34)
        Me.pnbox1.TabIndex = 2
        '
        'txbbox1
        '
        Me.txbbox1.BackColor = System.Drawing.SystemColors.Window
        Me.txbbox1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbbox1.Location = New System.Drawing.Point(42, 0)
        Me.txbbox1.MaxLength = 10
        Me.txbbox1.Name = "txbbox1"
        Me.txbbox1.ReadOnly = True
        Me.txbbox1.Size = New System.Drawing.Size(45, 32)
        Me.txbbox1.TabIndex = 1
        Me.txbbox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbbox1
        '
        Me.lbbox1.AutoSize = True
        Me.lbbox1.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbbox1.Location = New System.Drawing.Point(3, 3)
        Me.lbbox1.Name = "lbbox1"
        Me.lbbox1.Size = New System.Drawing.Size(38, 24)
        Me.lbbox1.TabIndex = 0
        Me.lbbox1.Text = "1호"
        '
        'gbDualPro
        '
        Me.gbDualPro.Controls.Add(Me.pnProBody)
        Me.gbDualPro.Controls.Add(Me.pnProEye)
        Me.gbDualPro.Controls.Add(Me.pnProSet)
        Me.gbDualPro.Controls.Add(Me.pnProFace)
        Me.gbDualPro.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbDualPro.Location = New System.Drawing.Point(0, 29)
        Me.gbDualPro.Name = "gbDualPro"
        Me.gbDualPro.Size = New System.Drawing.Size(165, 188)
        Me.gbDualPro.TabIndex = 0
        Me.gbDualPro.TabStop = False
        Me.gbDualPro.Text = "PRO"
        '
        'pnProBody
        '
        Me.pnProBody.Controls.Add(Me.txbProBody)
        Me.pnProBody.Controls.Add(Me.lbProBody)
        Me.pnProBody.Location = New System.Drawing.Point(6, 145)
        Me.pnProBody.Name = "pnProBody"
        Me.pnProBody.Size = New System.Drawing.Size(149, 34)
        Me.pnProBody.TabIndex = 3
        '
        'txbProBody
        '
        Me.txbProBody.BackColor = System.Drawing.SystemColors.Window
        Me.txbProBody.Location = New System.Drawing.Point(68, 0)
        Me.txbProBody.MaxLength = 10
        Me.txbProBody.Name = "txbProBody"
        Me.txbProBody.ReadOnly = True
        Me.txbProBody.Size = New System.Drawing.Size(77, 32)
        Me.txbProBody.TabIndex = 1
        Me.txbProBody.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbProBody
        '
        Me.lbProBody.AutoSize = True
        Me.lbProBody.Location = New System.Drawing.Point(3, 3)
        Me.lbProBody.Name = "lbProBody"
        Me.lbProBody.Size = New System.Drawing.Size(63, 24)
        Me.lbProBody.TabIndex = 0
        Me.lbProBody.Text = "BODY"
        '
        'pnProEye
        '
        Me.pnProEye.Controls.Add(Me.txbProEye)
        Me.pnProEye.Controls.Add(Me.lbProEye)
        Me.pnProEye.Location = New System.Drawing.Point(6, 107)
        Me.pnProEye.Name = "pnProEye"
        Me.pnProEye.Size = New System.Drawing.Size(149, 34)
        Me.pnProEye.TabIndex = 2
        '
        'txbProEye
        '
        Me.txbProEye.BackColor = System.Drawing.SystemColors.Window
        Me.txbProEye.Location = New System.Drawing.Point(68, 0)
        Me.txbProEye.MaxLength = 10
        Me.txbProEye.Name = "txbProEye"
        Me.txbProEye.ReadOnly = True
        Me.txbProEye.Size = New System.Drawing.Size(77, 32)
        Me.txbProEye.TabIndex = 1
        Me.txbProEye.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbProEye
        '
        Me.lbProEye.AutoSize = True
        Me.lbProEye.Location = New System.Drawing.Point(15, 3)
        Me.lbProEye.Name = "lbProEye"
        Me.lbProEye.Size = New System.Drawing.Size(47, 24)
        Me.lbProEye.TabIndex = 0
        Me.lbProEye.Text = "EYE"
        '
        'pnProSet
        '
        Me.pnProSet.Controls.Add(Me.txbProSet)
        Me.pnProSet.Controls.Add(Me.lbProSet)
        Me.pnProSet.Location = New System.Drawing.Point(6, 31)
        Me.pnProSet.Name = "pnProSet"
        Me.pnProSet.Size = New System.Drawing.Size(149, 34)
        Me.pnProSet.TabIndex = 1
        '
        'txbProSet
        '
        Me.txbProSet.BackColor = System.Drawing.SystemColors.Window
        Me.txbProSet.Location = New System.Drawing.Point(68, 0)
        Me.txbProSet.MaxLength = 10
        Me.txbProSet.Name = "txbProSet"
        Me.txbProSet.ReadOnly = True
        Me.txbProSet.Size = New System.Drawing.Size(77, 32)
        Me.txbProSet.TabIndex = 1
        Me.txbProSet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbProSet
        '
        Me.lbProSet.AutoSize = True
        Me.lbProSet.Location = New System.Drawing.Point(15, 3)
        Me.lbProSet.Name = "lbProSet"
        Me.lbProSet.Size = New System.Drawing.Size(47, 24)
        Me.lbProSet.TabIndex = 0
        Me.lbProSet.Text = "SET"
        '
        'pnProFace
        '
        Me.pnProFace.Controls.Add(Me.txbProFace)
        Me.pnProFace.Controls.Add(Me.lbProFace)
        Me.pnProFace.Location = New System.Drawing.Point(6, 69)
        Me.pnProFace.Name = "pnProFace"
        Me.pnProFace.Size = New System.Drawing.Size(149, 34)
        Me.pnProFace.TabIndex = 0
        '
        'txbProFace
        '
        Me.txbProFace.BackColor = System.Drawing.SystemColors.Window
        Me.txbProFace.Location = New System.Drawing.Point(68, 0)
        Me.txbProFace.MaxLength = 10
        Me.txbProFace.Name = "txbProFace"
        Me.txbProFace.ReadOnly = True
        Me.txbProFace.Size = New System.Drawing.Size(77, 32)
        Me.txbProFace.TabIndex = 1
        Me.txbProFace.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbProFace
        '
        Me.lbProFace.AutoSize = True
        Me.lbProFace.Location = New System.Drawing.Point(3, 3)
        Me.lbProFace.Name = "lbProFace"
        Me.lbProFace.Size = New System.Drawing.Size(59, 24)
        Me.lbProFace.TabIndex = 0
        Me.lbProFace.Text = "FACE"
        '
        'gbCDual
        '
        Me.gbCDual.Controls.Add(Me.pnMaximumAlpha)
        Me.gbCDual.Controls.Add(Me.pneffectV3)
        Me.gbCDual.Controls.Add(Me.pneffect)
        Me.gbCDual.Controls.Add(Me.pnAlto)
        Me.gbCDual.Controls.Add(Me.gbDualAlpha)
        Me.gbCDual.Controls.Add(Me.pnMaximum)
        Me.gbCDual.Controls.Add(Me.gbDualLux)
        Me.gbCDual.Controls.Add(Me.gbDualPro)
        Me.gbCDual.Font = New System.Drawing.Font("함초롬바탕", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbCDual.Location = New System.Drawing.Point(1, 35)
        Me.gbCDual.Name = "gbCDual"
        Me.gbCDual.Size = New System.Drawing.Size(345, 627)
        Me.gbCDual.TabIndex = 2
        Me.gbCDual.TabStop = False
        Me.gbCDual.Text = "DUALSONIC"
        '
        'pnMaximumAlpha
        '
        Me.pnMaximumAlpha.Controls.Add(Me.txbMaximumAlpha)
        Me.pnMaximumAlpha.Controls.Add(Me.lbMaximumAlpha)
        Me.pnMaximumAlpha.Location = New System.Drawing.Point(171, 416)
        Me.pnMaximumAlpha.Name = "pnMaximumAlpha"
        Me.pnMaximumAlpha.Size = New System.Drawing.Size(165, 40)
        Me.pnMaximumAlpha.TabIndex = 10
        '
        'txbMaximumAlpha
        '
        Me.txbMaximumAlpha.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaximumAlpha.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbMaximumAlpha.Location = New System.Drawing.Point(74, 5)
        Me.txbMaximumAlpha.MaxLength = 10
        Me.txbMaximumAlpha.Name = "txbMaximumAlpha"
        Me.txbMaximumAlpha.ReadOnly = True
        Me.txbMaximumAlpha.Size = New System.Drawing.Size(77, 32)
        Me.txbMaximumAlpha.TabIndex = 1
        Me.txbMaximumAlpha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaximumAlpha
        '
        Me.lbMaximumAlpha.AutoSize = True
        Me.lbMaximumAlpha.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbMaximumAlpha.Location = New System.Drawing.Point(4, 7)
        Me.lbMaximumAlpha.Name = "lbMaximumAlpha"
        Me.lbMaximumAlpha.Size = New System.Drawing.Size(65, 24)
        Me.lbMaximumAlpha.TabIndex = 0
        Me.lbMaximumAlpha.Text = "MAXA"
        '
        'pneffectV3
        '
        Me.pneffectV3.Controls.Add(Me.txbeffectV3)
        Me.pneffectV3.Controls.Add(Me.lbeffectV3)
        Me.pneffectV3.Location = New System.Drawing.Point(171, 372)
        Me.pneffectV3.Name = "pneffectV3"
        Me.pneffectV3.Size = New System.Drawing.Size(165, 40)
        Me.pneffectV3.TabIndex = 9
        '
        'txbeffectV3
        '
        Me.txbeffectV3.BackColor = System.Drawing.SystemColors.Window
        Me.txbeffectV3.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbeffectV3.Location = New System.Drawing.Point(74, 5)
        Me.txbeffectV3.MaxLength = 10
        Me.txbeffectV3.Name = "txbeffectV3"
        Me.txbeffectV3.ReadOnly = True
        Me.txbeffectV3.Size = New System.Drawing.Size(77, 32)
        Me.txbeffectV3.TabIndex = 1
        Me.txbeffectV3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbeffectV3
        '
        Me.lbeffectV3.AutoSize = True
        Me.lbeffectV3.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbeffectV3.Location = New System.Drawing.Point(16, 7)
        Me.lbeffectV3.Name = "lbeffectV3"
        Me.lbeffectV3.Size = New System.Drawing.Size(56, 24)
        Me.lbeffectV3.TabIndex = 0
        Me.lbeffectV3.Text = "EFF3"
        '
        'pneffect
        '
        Me.pneffect.Controls.Add(Me.txbeffect)
        Me.pneffect.Controls.Add(Me.lbeffect)
        Me.pneffect.Location = New System.Drawing.Point(171, 330)
        Me.pneffect.Name = "pneffect"
        Me.pneffect.Size = New System.Drawing.Size(165, 40)
        Me.pneffect.TabIndex = 8
        '
        'txbeffect
        '
        Me.txbeffect.BackColor = System.Drawing.SystemColors.Window
        Me.txbeffect.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbeffect.Location = New System.Drawing.Point(74, 5)
        Me.txbeffect.MaxLength = 10
        Me.txbeffect.Name = "txbeffect"
        Me.txbeffect.ReadOnly = True
        Me.txbeffect.Size = New System.Drawing.Size(77, 32)
        Me.txbeffect.TabIndex = 1
        Me.txbeffect.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbeffect
        '
        Me.lbeffect.AutoSize = True
        Me.lbeffect.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbeffect.Location = New System.Drawing.Point(16, 7)
        Me.lbeffect.Name = "lbeffect"
        Me.lbeffect.Size = New System.Drawing.Size(46, 24)
        Me.lbeffect.TabIndex = 0
        Me.lbeffect.Text = "EFF"
        '
        'pnAlto
        '
        Me.pnAlto.Controls.Add(Me.txbAlto)
        Me.pnAlto.Controls.Add(Me.lbAlto)
        Me.pnAlto.Location = New System.Drawing.Point(171, 289)
        Me.pnAlto.Name = "pnAlto"
        Me.pnAlto.Size = New System.Drawing.Size(165, 40)
        Me.pnAlto.TabIndex = 7
        '
        'txbAlto
        '
        Me.txbAlto.BackColor = System.Drawing.SystemColors.Window
        Me.txbAlto.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbAlto.Location = New System.Drawing.Point(74, 5)
        Me.txbAlto.MaxLength = 10
        Me.txbAlto.Name = "txbAlto"
        Me.txbAlto.ReadOnly = True
        Me.txbAlto.Size = New System.Drawing.Size(77, 32)
        Me.txbAlto.TabIndex = 1
        Me.txbAlto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbAlto
        '
        Me.lbAlto.AutoSize = True
        Me.lbAlto.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbAlto.Location = New System.Drawing.Point(16, 7)
        Me.lbAlto.Name = "lbAlto"
        Me.lbAlto.Size = New System.Drawing.Size(46, 24)
        Me.lbAlto.TabIndex = 0
        Me.lbAlto.Text = "Alto"
        '
        'gbDualAlpha
        '
        Me.gbDualAlpha.Controls.Add(Me.pnAlphaBody)
        Me.gbDualAlpha.Controls.Add(Me.pnAlphaEye)
        Me.gbDualAlpha.Controls.Add(Me.pnAlphaSet)
        Me.gbDualAlpha.Controls.Add(Me.pnAlphaFace)
        Me.gbDualAlpha.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbDualAlpha.Location = New System.Drawing.Point(0, 220)
        Me.gbDualAlpha.Name = "gbDualAlpha"
        Me.gbDualAlpha.Size = New System.Drawing.Size(165, 188)
        Me.gbDualAlpha.TabIndex = 6
        Me.gbDualAlpha.TabStop = False
        Me.gbDualAlpha.Text = "ALPHA"
        '
        'pnAlphaBody
        '
        Me.pnAlphaBody.Controls.Add(Me.txbAlphaBody)
        Me.pnAlphaBody.Controls.Add(Me.lbAlphaBody)
        Me.pnAlphaBody.Location = New System.Drawing.Point(6, 145)
        Me.pnAlphaBody.Name = "pnAlphaBody"
        Me.pnAlphaBody.Size = New System.Drawing.Size(149, 34)
        Me.pnAlphaBody.TabIndex = 3
        '
        'txbAlphaBody
        '
        Me.txbAlphaBody.BackColor = System.Drawing.SystemColors.Window
        Me.txbAlphaBody.Location = New System.Drawing.Point(68, 0)
        Me.txbAlphaBody.MaxLength = 10
        Me.txbAlphaBody.Name = "txbAlphaBody"
        Me.txbAlphaBody.ReadOnly = True
        Me.txbAlphaBody.Size = New System.Drawing.Size(77, 32)
        Me.txbAlphaBody.TabIndex = 1
        Me.txbAlphaBody.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbAlphaBody
        '
        Me.lbAlphaBody.AutoSize = True
        Me.lbAlphaBody.Location = New System.Drawing.Point(3, 3)
        Me.lbAlphaBody.Name = "lbAlphaBody"
        Me.lbAlphaBody.Size = New System.Drawing.Size(63, 24)
        Me.lbAlphaBody.TabIndex = 0
        Me.lbAlphaBody.Text = "BODY"
        '
        'pnAlphaEye
        '
        Me.pnAlphaEye.Controls.Add(Me.txbAlphaEye)
        Me.pnAlphaEye.Controls.Add(Me.lbAlphaEye)
        Me.pnAlphaEye.Location = New System.Drawing.Point(6, 107)
        Me.pnAlphaEye.Name = "pnAlphaEye"
        Me.pnAlphaEye.Size = New System.Drawing.Size(149, 34)
        Me.pnAlphaEye.TabIndex = 2
        '
        'txbAlphaEye
        '
        Me.txbAlphaEye.BackColor = System.Drawing.SystemColors.Window
        Me.txbAlphaEye.Location = New System.Drawing.Point(68, 0)
        Me.txbAlphaEye.MaxLength = 10
        Me.txbAlphaEye.Name = "txbAlphaEye"
        Me.txbAlphaEye.ReadOnly = True
        Me.txbAlphaEye.Size = New System.Drawing.Size(77, 32)
        Me.txbAlphaEye.TabIndex = 1
        Me.txbAlphaEye.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbAlphaEye
        '
        Me.lbAlphaEye.AutoSize = True
        Me.lbAlphaEye.Location = New System.Drawing.Point(15, 3)
        Me.lbAlphaEye.Name = "lbAlphaEye"
        Me.lbAlphaEye.Size = New System.Drawing.Size(47, 24)
        Me.lbAlphaEye.TabIndex = 0
        Me.lbAlphaEye.Text = "EYE"
        '
        'pnAlphaSet
        '
        Me.pnAlphaSet.Controls.Add(Me.txbAlphaSet)
        Me.pnAlphaSet.Controls.Add(Me.lbAlphaSet)
        Me.pnAlphaSet.Location = New System.Drawing.Point(6, 31)
        Me.pnAlphaSet.Name = "pnAlphaSet"
        Me.pnAlphaSet.Size = New System.Drawing.Size(149, 34)
        Me.pnAlphaSet.TabIndex = 1
        '
        'txbAlphaSet
        '
        Me.txbAlphaSet.BackColor = System.Drawing.SystemColors.Window
        Me.txbAlphaSet.Location = New System.Drawing.Point(68, 0)
        Me.txbAlphaSet.MaxLength = 10
        Me.txbAlphaSet.Name = "txbAlphaSet"
        Me.txbAlphaSet.ReadOnly = True
        Me.txbAlphaSet.Size = New System.Drawing.Size(77, 32)
        Me.txbAlphaSet.TabIndex = 1
        Me.txbAlphaSet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbAlphaSet
        '
        Me.lbAlphaSet.AutoSize = True
        Me.lbAlphaSet.Location = New System.Drawing.Point(15, 3)
        Me.lbAlphaSet.Name = "lbAlphaSet"
        Me.lbAlphaSet.Size = New System.Drawing.Size(47, 24)
        Me.lbAlphaSet.TabIndex = 0
        Me.lbAlphaSet.Text = "SET"
        '
        'pnAlphaFace
        '
        Me.pnAlphaFace.Controls.Add(Me.txbAlphaFace)
        Me.pnAlphaFace.Controls.Add(Me.lbAlphaFace)
        Me.pnAlphaFace.Location = New System.Drawing.Point(6, 69)
        Me.pnAlphaFace.Name = "pnAlphaFace"
        Me.pnAlphaFace.Size = New System.Drawing.Size(149, 34)
        Me.pnAlphaFace.TabIndex = 0
        '
        'txbAlphaFace
        '
        Me.txbAlphaFace.BackColor = System.Drawing.SystemColors.Window
        Me.txbAlphaFace.Location = New System.Drawing.Point(68, 0)
        Me.txbAlphaFace.MaxLength = 10
        Me.txbAlphaFace.Name = "txbAlphaFace"
        Me.txbAlphaFace.ReadOnly = True
        Me.txbAlphaFace.Size = New System.Drawing.Size(77, 32)
        Me.txbAlphaFace.TabIndex = 1
        Me.txbAlphaFace.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbAlphaFace
        '
        Me.lbAlphaFace.AutoSize = True
        Me.lbAlphaFace.Location = New System.Drawing.Point(3, 3)
        Me.lbAlphaFace.Name = "lbAlphaFace"
        Me.lbAlphaFace.Size = New System.Drawing.Size(59, 24)
        Me.lbAlphaFace.TabIndex = 0
        Me.lbAlphaFace.Text = "FACE"
        '
        'pnMaximum
        '
        Me.pnMaximum.Controls.Add(Me.txbMaximum)
        Me.pnMaximum.Controls.Add(Me.lbMaximum)
        Me.pnMaximum.Location = New System.Drawing.Point(171, 251)
        Me.pnMaximum.Name = "pnMaximum"
        Me.pnMaximum.Size = New System.Drawing.Size(165, 40)
        Me.pnMaximum.TabIndex = 4
        '
        'txbMaximum
        '
        Me.txbMaximum.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaximum.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txbMaximum.Location = New System.Drawing.Point(74, 5)
        Me.txbMaximum.MaxLength = 10
        Me.txbMaximum.Name = "txbMaximum"
        Me.txbMaximum.ReadOnly = True
        Me.txbMaximum.Size = New System.Drawing.Size(77, 32)
        Me.txbMaximum.TabIndex = 1
        Me.txbMaximum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaximum
        '
        Me.lbMaximum.AutoSize = True
        Me.lbMaximum.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbMaximum.Location = New System.Drawing.Point(16, 7)
        Me.lbMaximum.Name = "lbMaximum"
        Me.lbMaximum.Size = New System.Drawing.Size(52, 24)
        Me.lbMaximum.TabIndex = 0
        Me.lbMaximum.Text = "MAX"
        '
        'gbDualLux
        '
        Me.gbDualLux.Controls.Add(Me.pnLuxBody)
        Me.gbDualLux.Controls.Add(Me.pnLuxEye)
        Me.gbDualLux.Controls.Add(Me.pnLuxSet)
        Me.gbDualLux.Controls.Add(Me.pnLuxFace)
        Me.gbDualLux.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbDualLux.Location = New System.Drawing.Point(171, 29)
        Me.gbDualLux.Name = "gbDualLux"
        Me.gbDualLux.Size = New System.Drawing.Size(165, 188)
        Me.gbDualLux.TabIndex = 1
        Me.gbDualLux.TabStop = False
        Me.gbDualLux.Text = "LUX"
        '
        'pnLuxBody
        '
        Me.pnLuxBody.Controls.Add(Me.txbLuxBody)
        Me.pnLuxBody.Controls.Add(Me.lbLuxBody)
        Me.pnLuxBody.Location = New System.Drawing.Point(6, 145)
        Me.pnLuxBody.Name = "pnLuxBody"
        Me.pnLuxBody.Size = New System.Drawing.Size(149, 34)
        Me.pnLuxBody.TabIndex = 3
        '
        'txbLuxBody
        '
        Me.txbLuxBody.BackColor = System.Drawing.SystemColors.Window
        Me.txbLuxBody.Location = New System.Drawing.Point(68, 0)
        Me.txbLuxBody.MaxLength = 10
        Me.txbLuxBody.Name = "txbLuxBody"
        Me.txbLuxBody.ReadOnly = True
        Me.txbLuxBody.Size = New System.Drawing.Size(77, 32)
        Me.txbLuxBody.TabIndex = 1
        Me.txbLuxBody.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbLuxBody
        '
        Me.lbLuxBody.AutoSize = True
        Me.lbLuxBody.Location = New System.Drawing.Point(3, 3)
        Me.lbLuxBody.Name = "lbLuxBody"
        Me.lbLuxBody.Size = New System.Drawing.Size(63, 24)
        Me.lbLuxBody.TabIndex = 0
        Me.lbLuxBody.Text = "BODY"
        '
        'pnLuxEye
        '
        Me.pnLuxEye.Controls.Add(Me.txbLuxEye)
        Me.pnLuxEye.Controls.Add(Me.lbLuxEye)
        Me.pnLuxEye.Location = New System.Drawing.Point(6, 107)
        Me.pnLuxEye.Name = "pnLuxEye"
        Me.pnLuxEye.Size = New System.Drawing.Size(149, 34)
        Me.pnLuxEye.TabIndex = 2
        '
        'txbLuxEye
        '
        Me.txbLuxEye.BackColor = System.Drawing.SystemColors.Window
        Me.txbLuxEye.Location = New System.Drawing.Point(68, 0)
        Me.txbLuxEye.MaxLength = 10
        Me.txbLuxEye.Name = "txbLuxEye"
        Me.txbLuxEye.ReadOnly = True
        Me.txbLuxEye.Size = New System.Drawing.Size(77, 32)
        Me.txbLuxEye.TabIndex = 1
        Me.txbLuxEye.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbLuxEye
        '
        Me.lbLuxEye.AutoSize = True
        Me.lbLuxEye.Location = New System.Drawing.Point(15, 3)
        Me.lbLuxEye.Name = "lbLuxEye"
        Me.lbLuxEye.Size = New System.Drawing.Size(47, 24)
        Me.lbLuxEye.TabIndex = 0
        Me.lbLuxEye.Text = "EYE"
        '
        'pnLuxSet
        '
        Me.pnLuxSet.Controls.Add(Me.txbLuxSet)
        Me.pnLuxSet.Controls.Add(Me.lbLuxSet)
        Me.pnLuxSet.Location = New System.Drawing.Point(6, 31)
        Me.pnLuxSet.Name = "pnLuxSet"
        Me.pnLuxSet.Size = New System.Drawing.Size(149, 34)
        Me.pnLuxSet.TabIndex = 1
        '
        'txbLuxSet
        '
        Me.txbLuxSet.BackColor = System.Drawing.SystemColors.Window
        Me.txbLuxSet.Location = New System.Drawing.Point(68, 0)
        Me.txbLuxSet.MaxLength = 10
        Me.txbLuxSet.Name = "txbLuxSet"
        Me.txbLuxSet.ReadOnly = True
        Me.txbLuxSet.Size = New System.Drawing.Size(77, 32)
        Me.txbLuxSet.TabIndex = 1
        Me.txbLuxSet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbLuxSet
        '
        Me.lbLuxSet.AutoSize = True
        Me.lbLuxSet.Location = New System.Drawing.Point(15, 3)
        Me.lbLuxSet.Name = "lbLuxSet"
        Me.lbLuxSet.Size = New System.Drawing.Size(47, 24)
        Me.lbLuxSet.TabIndex = 0
        Me.lbLuxSet.Text = "SET"
        '
        'pnLuxFace
        '
        Me.pnLuxFace.Controls.Add(Me.txbLuxFace)
        Me.pnLuxFace.Controls.Add(Me.lbLuxFace)
        Me.pnLuxFace.Location = New System.Drawing.Point(6, 69)
        Me.pnLuxFace.Name = "pnLuxFace"
        Me.pnLuxFace.Size = New System.Drawing.Size(149, 34)
        Me.pnLuxFace.TabIndex = 0
        '
        'txbLuxFace
        '
        Me.txbLuxFace.BackColor = System.Drawing.SystemColors.Window
        Me.txbLuxFace.Location = New System.Drawing.Point(68, 0)
        Me.txbLuxFace.MaxLength = 10
        Me.txbLuxFace.Name = "txbLuxFace"
        Me.txbLuxFace.ReadOnly = True
        Me.txbLuxFace.Size = New System.Drawing.Size(77, 32)
        Me.txbLuxFace.TabIndex = 1
        Me.txbLuxFace.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbLuxFace
        '
        Me.lbLuxFace.AutoSize = True
        Me.lbLuxFace.Location = New System.Drawing.Point(3, 3)
        Me.lbLuxFace.Name = "lbLuxFace"
        Me.lbLuxFace.Size = New System.Drawing.Size(59, 24)
        Me.lbLuxFace.TabIndex = 0
        Me.lbLuxFace.Text = "FACE"
        '
        'gbEtc
        '
        Me.gbEtc.Controls.Add(Me.gbProd)
        Me.gbEtc.Font = New System.Drawing.Font("함초롬바탕", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbEtc.Location = New System.Drawing.Point(349, 35)
        Me.gbEtc.Name = "gbEtc"
        Me.gbEtc.Size = New System.Drawing.Size(956, 627)
        Me.gbEtc.TabIndex = 3
        Me.gbEtc.TabStop = False
        Me.gbEtc.Text = "ETC"
        '
        'gbProd
        '
        Me.gbProd.Controls.Add(Me.pnkeyringSally)
        Me.gbProd.Controls.Add(Me.pnfirmingcollagengel)
        Me.gbProd.Controls.Add(Me.pndoenaliftingcream)
        Me.gbProd.Controls.Add(Me.pndoenaliftingamp)
        Me.gbProd.Controls.Add(Me.pndoenaliftingtoner)
        Me.gbProd.Controls.Add(Me.pnkeyring)
        Me.gbProd.Controls.Add(Me.pnelixir)
        Me.gbProd.Controls.Add(Me.pndayshot2)
        Me.gbProd.Controls.Add(Me.pnbeltbag)
        Me.gbProd.Controls.Add(Me.pnemsbelt)
        Me.gbProd.Controls.Add(Me.pnstickjelly)
        Me.gbProd.Controls.Add(Me.pngummy)
        Me.gbProd.Controls.Add(Me.pnBeautyshopbag)
        Me.gbProd.Controls.Add(Me.pnelihyalcream)
        Me.gbProd.Controls.Add(Me.pnelihyalamp)
        Me.gbProd.Controls.Add(Me.pnelihyaltoner)
        Me.gbProd.Controls.Add(Me.pnelicollcream)
        Me.gbProd.Controls.Add(Me.pnelicollamp)
        Me.gbProd.Controls.Add(Me.Pnelicolltoner)
        Me.gbProd.Controls.Add(Me.Pndayshot)
        Me.gbProd.Controls.Add(Me.pnmorningshot)
        Me.gbProd.Controls.Add(Me.pnnewyearbag)
        Me.gbProd.Controls.Add(Me.pnnightshot)
        Me.gbProd.Controls.Add(Me.pnHyaluronic)
        Me.gbProd.Controls.Add(Me.pnFirming)
        Me.gbProd.Controls.Add(Me.pnMeshPouch)
        Me.gbProd.Controls.Add(Me.pnMaSoo)
        Me.gbProd.Controls.Add(Me.pnKolPe5)
        Me.gbProd.Controls.Add(Me.pnKolPe3)
        Me.gbProd.Controls.Add(Me.pnKolPe1)
        Me.gbProd.Controls.Add(Me.pnHolo5)
        Me.gbProd.Controls.Add(Me.pnHolo3)
        Me.gbProd.Controls.Add(Me.pnHolo1)
        Me.gbProd.Controls.Add(Me.pntonerPad)
        Me.gbProd.Controls.Add(Me.pnCW)
        Me.gbProd.Controls.Add(Me.pnKolla_Pset)
        Me.gbProd.Controls.Add(Me.pnKolla_Pone)
        Me.gbProd.Controls.Add(Me.pnKollaSet)
        Me.gbProd.Controls.Add(Me.pnKolla)
        Me.gbProd.Controls.Add(Me.pnCos)
        Me.gbProd.Controls.Add(Me.pnBag)
        Me.gbProd.Controls.Add(Me.pnDust)
        Me.gbProd.Controls.Add(Me.pnSoothing)
        Me.gbProd.Controls.Add(Me.pnToner)
        Me.gbProd.Controls.Add(Me.pnCable)
        Me.gbProd.Controls.Add(Me.pnCharge)
        Me.gbProd.Controls.Add(Me.pnFen)
        Me.gbProd.Controls.Add(Me.pnUmb)
        Me.gbProd.Controls.Add(Me.pnCream)
        Me.gbProd.Controls.Add(Me.pnAmp)
        Me.gbProd.Controls.Add(Me.pnMiniGel)
        Me.gbProd.Controls.Add(Me.pnGel)
        Me.gbProd.Controls.Add(Me.pnHair)
        Me.gbProd.Controls.Add(Me.pnMask10)
        Me.gbProd.Controls.Add(Me.pnMask5)
        Me.gbProd.Font = New System.Drawing.Font("함초롬바탕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.gbProd.Location = New System.Drawing.Point(6, 30)
        Me.gbProd.Name = "gbProd"
        Me.gbProd.Size = New System.Drawing.Size(944, 597)
        Me.gbProd.TabIndex = 2
        Me.gbProd.TabStop = False
        Me.gbProd.Text = "구성품"
        '
        'pnkeyringSally
        '
        Me.pnkeyringSally.Controls.Add(Me.txbkeyringSally)
        Me.pnkeyringSally.Controls.Add(Me.lbkeyringSally)
        Me.pnkeyringSally.Location = New System.Drawing.Point(418, 538)
        Me.pnkeyringSally.Name = "pnkeyringSally"
        Me.pnkeyringSally.Size = New System.Drawing.Size(204, 34)
        Me.pnkeyringSally.TabIndex = 37
        '
        'txbkeyringSally
        '
        Me.txbkeyringSally.BackColor = System.Drawing.SystemColors.Window
        Me.txbkeyringSally.Location = New System.Drawing.Point(121, 0)
        Me.txbkeyringSally.MaxLength = 10
        Me.txbkeyringSally.Name = "txbkeyringSally"
        Me.txbkeyringSally.ReadOnly = True
        Me.txbkeyringSally.Size = New System.Drawing.Size(77, 32)
        Me.txbkeyringSally.TabIndex = 1
        Me.txbkeyringSally.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbkeyringSally
        '
        Me.lbkeyringSally.AutoSize = True
        Me.lbkeyringSally.Location = New System.Drawing.Point(3, 2)
        Me.lbkeyringSally.Name = "lbkeyringSally"
        Me.lbkeyringSally.Size = New System.Drawing.Size(95, 31)
        Me.lbkeyringSally.TabIndex = 0
        Me.lbkeyringSally.Text = "키링(샐리)"
        Me.lbkeyringSally.UseCompatibleTextRendering = True
        '
        'pnfirmingcollagengel
        '
        Me.pnfirmingcollagengel.Controls.Add(Me.txbfirmingcollagengel)
        Me.pnfirmingcollagengel.Controls.Add(Me.lbfirmingcollagengel)
        Me.pnfirmingcollagengel.Location = New System.Drawing.Point(210, 538)
        Me.pnfirmingcollagengel.Name = "pnfirmingcollagengel"
        Me.pnfirmingcollagengel.Size = New System.Drawing.Size(204, 34)
        Me.pnfirmingcollagengel.TabIndex = 36
        '
        'txbfirmingcollagengel
        '
        Me.txbfirmingcollagengel.BackColor = System.Drawing.SystemColors.Window
        Me.txbfirmingcollagengel.Location = New System.Drawing.Point(121, 0)
        Me.txbfirmingcollagengel.MaxLength = 10
        Me.txbfirmingcollagengel.Name = "txbfirmingcollagengel"
        Me.txbfirmingcollagengel.ReadOnly = True
        Me.txbfirmingcollagengel.Size = New System.Drawing.Size(77, 32)
        Me.txbfirmingcollagengel.TabIndex = 1
        Me.txbfirmingcollagengel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbfirmingcollagengel
        '
        Me.lbfirmingcollagengel.AutoSize = True
        Me.lbfirmingcollagengel.Location = New System.Drawing.Point(3, 2)
        Me.lbfirmingcollagengel.Name = "lbfirmingcollagengel"
        Me.lbfirmingcollagengel.Size = New System.Drawing.Size(111, 31)
        Me.lbfirmingcollagengel.TabIndex = 0
        Me.lbfirmingcollagengel.Text = "FM콜라겐젤"
        Me.lbfirmingcollagengel.UseCompatibleTextRendering = True
        '
        'pndoenaliftingcream
        '
        Me.pndoenaliftingcream.Controls.Add(Me.txbdoenaliftingcream)
        Me.pndoenaliftingcream.Controls.Add(Me.lbdoenaliftingcream)
        Me.pndoenaliftingcream.Location = New System.Drawing.Point(6, 538)
        Me.pndoenaliftingcream.Name = "pndoenaliftingcream"
        Me.pndoenaliftingcream.Size = New System.Drawing.Size(204, 34)
        Me.pndoenaliftingcream.TabIndex = 35
        '
        'txbdoenaliftingcream
        '
        Me.txbdoenaliftingcream.BackColor = System.Drawing.SystemColors.Window
        Me.txbdoenaliftingcream.Location = New System.Drawing.Point(121, 0)
        Me.txbdoenaliftingcream.MaxLength = 10
        Me.txbdoenaliftingcream.Name = "txbdoenaliftingcream"
        Me.txbdoenaliftingcream.ReadOnly = True
        Me.txbdoenaliftingcream.Size = New System.Drawing.Size(77, 32)
        Me.txbdoenaliftingcream.TabIndex = 1
        Me.txbdoenaliftingcream.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbdoenaliftingcream
        '
        Me.lbdoenaliftingcream.AutoSize = True
        Me.lbdoenaliftingcream.Location = New System.Drawing.Point(3, 2)
        Me.lbdoenaliftingcream.Name = "lbdoenaliftingcream"
        Me.lbdoenaliftingcream.Size = New System.Drawing.Size(128, 31)
        Me.lbdoenaliftingcream.TabIndex = 0
        Me.lbdoenaliftingcream.Text = "DL콜라겐크림"
        Me.lbdoenaliftingcream.UseCompatibleTextRendering = True
        '
        'pndoenaliftingamp
        '
        Me.pndoenaliftingamp.Controls.Add(Me.txbdoenaliftingamp)
        Me.pndoenaliftingamp.Controls.Add(Me.lbdoenaliftingamp)
        Me.pndoenaliftingamp.Location = New System.Drawing.Point(623, 501)
        Me.pndoenaliftingamp.Name = "pndoenaliftingamp"
        Me.pndoenaliftingamp.Size = New System.Drawing.Size(204, 34)
        Me.pndoenaliftingamp.TabIndex = 34
        '
        'txbdoenaliftingamp
        '
        Me.txbdoenaliftingamp.BackColor = System.Drawing.SystemColors.Window
        Me.txbdoenaliftingamp.Location = New System.Drawing.Point(121, 0)
        Me.txbdoenaliftingamp.MaxLength = 10
        Me.txbdoenaliftingamp.Name = "txbdoenaliftingamp"
        Me.txbdoenaliftingamp.ReadOnly = True
        Me.txbdoenaliftingamp.Size = New System.Drawing.Size(77, 32)
        Me.txbdoenaliftingamp.TabIndex = 1
        Me.txbdoenaliftingamp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbdoenaliftingamp
        '
        Me.lbdoenaliftingamp.AutoSize = True
        Me.lbdoenaliftingamp.Location = New System.Drawing.Point(3, 2)
        Me.lbdoenaliftingamp.Name = "lbdoenaliftingamp"
        Me.lbdoenaliftingamp.Size = New System.Drawing.Size(128, 31)
        Me.lbdoenaliftingamp.TabIndex = 0
        Me.lbdoenaliftingamp.Text = "DL콜라겐앰플"
        Me.lbdoenaliftingamp.UseCompatibleTextRendering = True
        '
        'pndoenaliftingtoner
        '
        Me.pndoenaliftingtoner.Controls.Add(Me.txbdoenaliftingtoner)
        Me.pndoenaliftingtoner.Controls.Add(Me.lbdoenaliftingtoner)
        Me.pndoenaliftingtoner.Location = New System.Drawing.Point(415, 501)
        Me.pndoenaliftingtoner.Name = "pndoenaliftingtoner"
        Me.pndoenaliftingtoner.Size = New System.Drawing.Size(204, 34)
        Me.pndoenaliftingtoner.TabIndex = 33
        '
        'txbdoenaliftingtoner
        '
        Me.txbdoenaliftingtoner.BackColor = System.Drawing.SystemColors.Window
        Me.txbdoenaliftingtoner.Location = New System.Drawing.Point(121, 0)
        Me.txbdoenaliftingtoner.MaxLength = 10
        Me.txbdoenaliftingtoner.Name = "txbdoenaliftingtoner"
        Me.txbdoenaliftingtoner.ReadOnly = True
        Me.txbdoenaliftingtoner.Size = New System.Drawing.Size(77, 32)
        Me.txbdoenaliftingtoner.TabIndex = 1
        Me.txbdoenaliftingtoner.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbdoenaliftingtoner
        '
        Me.lbdoenaliftingtoner.AutoSize = True
        Me.lbdoenaliftingtoner.Location = New System.Drawing.Point(3, 2)
        Me.lbdoenaliftingtoner.Name = "lbdoenaliftingtoner"
        Me.lbdoenaliftingtoner.Size = New System.Drawing.Size(128, 31)
        Me.lbdoenaliftingtoner.TabIndex = 0
        Me.lbdoenaliftingtoner.Text = "DL콜라겐토너"
        Me.lbdoenaliftingtoner.UseCompatibleTextRendering = True
        '
        'pnkeyring
        '
        Me.pnkeyring.Controls.Add(Me.txbkeyring)
        Me.pnkeyring.Controls.Add(Me.lbkeyring)
        Me.pnkeyring.Location = New System.Drawing.Point(210, 501)
        Me.pnkeyring.Name = "pnkeyring"
        Me.pnkeyring.Size = New System.Drawing.Size(204, 34)
        Me.pnkeyring.TabIndex = 32
        '
        'txbkeyring
        '
        Me.txbkeyring.BackColor = System.Drawing.SystemColors.Window
        Me.txbkeyring.Location = New System.Drawing.Point(121, 0)
        Me.txbkeyring.MaxLength = 10
        Me.txbkeyring.Name = "txbkeyring"
        Me.txbkeyring.ReadOnly = True
        Me.txbkeyring.Size = New System.Drawing.Size(77, 32)
        Me.txbkeyring.TabIndex = 1
        Me.txbkeyring.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbkeyring
        '
        Me.lbkeyring.AutoSize = True
        Me.lbkeyring.Location = New System.Drawing.Point(3, 2)
        Me.lbkeyring.Name = "lbkeyring"
        Me.lbkeyring.Size = New System.Drawing.Size(114, 31)
        Me.lbkeyring.TabIndex = 0
        Me.lbkeyring.Text = "키링(브라운)"
        Me.lbkeyring.UseCompatibleTextRendering = True
        '
        'pnelixir
        '
        Me.pnelixir.Controls.Add(Me.txbelixir)
        Me.pnelixir.Controls.Add(Me.lbelixir)
        Me.pnelixir.Location = New System.Drawing.Point(6, 501)
        Me.pnelixir.Name = "pnelixir"
        Me.pnelixir.Size = New System.Drawing.Size(204, 34)
        Me.pnelixir.TabIndex = 31
        '
        'txbelixir
        '
        Me.txbelixir.BackColor = System.Drawing.SystemColors.Window
        Me.txbelixir.Location = New System.Drawing.Point(121, 0)
        Me.txbelixir.MaxLength = 10
        Me.txbelixir.Name = "txbelixir"
        Me.txbelixir.ReadOnly = True
        Me.txbelixir.Size = New System.Drawing.Size(77, 32)
        Me.txbelixir.TabIndex = 1
        Me.txbelixir.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbelixir
        '
        Me.lbelixir.AutoSize = True
        Me.lbelixir.Location = New System.Drawing.Point(3, 2)
        Me.lbelixir.Name = "lbelixir"
        Me.lbelixir.Size = New System.Drawing.Size(104, 31)
        Me.lbelixir.TabIndex = 0
        Me.lbelixir.Text = "마스크10매"
        Me.lbelixir.UseCompatibleTextRendering = True
        '
        'pndayshot2
        '
        Me.pndayshot2.Controls.Add(Me.txbDayshot2)
        Me.pndayshot2.Controls.Add(Me.lbdayshot2)
        Me.pndayshot2.Location = New System.Drawing.Point(623, 459)
        Me.pndayshot2.Name = "pndayshot2"
        Me.pndayshot2.Size = New System.Drawing.Size(204, 34)
        Me.pndayshot2.TabIndex = 31
        '
        'txbDayshot2
        '
        Me.txbDayshot2.BackColor = System.Drawing.SystemColors.Window
        Me.txbDayshot2.Location = New System.Drawing.Point(121, 0)
        Me.txbDayshot2.MaxLength = 10
        Me.txbDayshot2.Name = "txbDayshot2"
        Me.txbDayshot2.ReadOnly = True
        Me.txbDayshot2.Size = New System.Drawing.Size(77, 32)
        Me.txbDayshot2.TabIndex = 1
        Me.txbDayshot2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbdayshot2
        '
        Me.lbdayshot2.AutoSize = True
        Me.lbdayshot2.Location = New System.Drawing.Point(3, 2)
        Me.lbdayshot2.Name = "lbdayshot2"
        Me.lbdayshot2.Size = New System.Drawing.Size(75, 31)
        Me.lbdayshot2.TabIndex = 0
        Me.lbdayshot2.Text = "데이샷2"
        Me.lbdayshot2.UseCompatibleTextRendering = True
        '
        'pnbeltbag
        '
        Me.pnbeltbag.Controls.Add(Me.txbbeltbag)
        Me.pnbeltbag.Controls.Add(Me.lbbeltbag)
        Me.pnbeltbag.Location = New System.Drawing.Point(624, 426)
        Me.pnbeltbag.Name = "pnbeltbag"
        Me.pnbeltbag.Size = New System.Drawing.Size(204, 34)
        Me.pnbeltbag.TabIndex = 31
        '
        'txbbeltbag
        '
        Me.txbbeltbag.BackColor = System.Drawing.SystemColors.Window
        Me.txbbeltbag.Location = New System.Drawing.Point(121, 0)
        Me.txbbeltbag.MaxLength = 10
        Me.txbbeltbag.Name = "txbbeltbag"
        Me.txbbeltbag.ReadOnly = True
        Me.txbbeltbag.Size = New System.Drawing.Size(77, 32)
        Me.txbbeltbag.TabIndex = 1
        Me.txbbeltbag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbbeltbag
        '
        Me.lbbeltbag.AutoSize = True
        Me.lbbeltbag.Location = New System.Drawing.Point(3, 2)
        Me.lbbeltbag.Name = "lbbeltbag"
        Me.lbbeltbag.Size = New System.Drawing.Size(102, 31)
        Me.lbbeltbag.TabIndex = 0
        Me.lbbeltbag.Text = "벨트쇼핑백"
        Me.lbbeltbag.UseCompatibleTextRendering = True
        '
        'pnemsbelt
        '
        Me.pnemsbelt.Controls.Add(Me.txbemsbelt)
        Me.pnemsbelt.Controls.Add(Me.lbemsbelt)
        Me.pnemsbelt.Location = New System.Drawing.Point(624, 386)
        Me.pnemsbelt.Name = "pnemsbelt"
        Me.pnemsbelt.Size = New System.Drawing.Size(204, 34)
        Me.pnemsbelt.TabIndex = 31
        '
        'txbemsbelt
        '
        Me.txbemsbelt.BackColor = System.Drawing.SystemColors.Window
        Me.txbemsbelt.Location = New System.Drawing.Point(121, 0)
        Me.txbemsbelt.MaxLength = 10
        Me.txbemsbelt.Name = "txbemsbelt"
        Me.txbemsbelt.ReadOnly = True
        Me.txbemsbelt.Size = New System.Drawing.Size(77, 32)
        Me.txbemsbelt.TabIndex = 1
        Me.txbemsbelt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbemsbelt
        '
        Me.lbemsbelt.AutoSize = True
        Me.lbemsbelt.Location = New System.Drawing.Point(3, 2)
        Me.lbemsbelt.Name = "lbemsbelt"
        Me.lbemsbelt.Size = New System.Drawing.Size(86, 31)
        Me.lbemsbelt.TabIndex = 0
        Me.lbemsbelt.Text = "EMS벨트"
        Me.lbemsbelt.UseCompatibleTextRendering = True
        '
        'pnstickjelly
        '
        Me.pnstickjelly.Controls.Add(Me.txbstickjelly)
        Me.pnstickjelly.Controls.Add(Me.lbstickjelly)
        Me.pnstickjelly.Location = New System.Drawing.Point(624, 348)
        Me.pnstickjelly.Name = "pnstickjelly"
        Me.pnstickjelly.Size = New System.Drawing.Size(204, 34)
        Me.pnstickjelly.TabIndex = 31
        '
        'txbstickjelly
        '
        Me.txbstickjelly.BackColor = System.Drawing.SystemColors.Window
        Me.txbstickjelly.Location = New System.Drawing.Point(121, 0)
        Me.txbstickjelly.MaxLength = 10
        Me.txbstickjelly.Name = "txbstickjelly"
        Me.txbstickjelly.ReadOnly = True
        Me.txbstickjelly.Size = New System.Drawing.Size(77, 32)
        Me.txbstickjelly.TabIndex = 1
        Me.txbstickjelly.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbstickjelly
        '
        Me.lbstickjelly.AutoSize = True
        Me.lbstickjelly.Location = New System.Drawing.Point(3, 2)
        Me.lbstickjelly.Name = "lbstickjelly"
        Me.lbstickjelly.Size = New System.Drawing.Size(83, 31)
        Me.lbstickjelly.TabIndex = 0
        Me.lbstickjelly.Text = "스틱젤리"
        Me.lbstickjelly.UseCompatibleTextRendering = True
        '
        'pngummy
        '
        Me.pngummy.Controls.Add(Me.txbgummy)
        Me.pngummy.Controls.Add(Me.lbgummy)
        Me.pngummy.Location = New System.Drawing.Point(624, 310)
        Me.pngummy.Name = "pngummy"
        Me.pngummy.Size = New System.Drawing.Size(204, 34)
        Me.pngummy.TabIndex = 31
        '
        'txbgummy
        '
        Me.txbgummy.BackColor = System.Drawing.SystemColors.Window
        Me.txbgummy.Location = New System.Drawing.Point(121, 0)
        Me.txbgummy.MaxLength = 10
        Me.txbgummy.Name = "txbgummy"
        Me.txbgummy.ReadOnly = True
        Me.txbgummy.Size = New System.Drawing.Size(77, 32)
        Me.txbgummy.TabIndex = 1
        Me.txbgummy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbgummy
        '
        Me.lbgummy.AutoSize = True
        Me.lbgummy.Location = New System.Drawing.Point(3, 2)
        Me.lbgummy.Name = "lbgummy"
        Me.lbgummy.Size = New System.Drawing.Size(83, 31)
        Me.lbgummy.TabIndex = 0
        Me.lbgummy.Text = "구미젤리"
        Me.lbgummy.UseCompatibleTextRendering = True
        '
        'pnBeautyshopbag
        '
        Me.pnBeautyshopbag.Controls.Add(Me.txbBeautyshopbag)
        Me.pnBeautyshopbag.Controls.Add(Me.lbBeautyshopbag)
        Me.pnBeautyshopbag.Location = New System.Drawing.Point(623, 270)
        Me.pnBeautyshopbag.Name = "pnBeautyshopbag"
        Me.pnBeautyshopbag.Size = New System.Drawing.Size(204, 34)
        Me.pnBeautyshopbag.TabIndex = 31
        '
        'txbBeautyshopbag
        '
        Me.txbBeautyshopbag.BackColor = System.Drawing.SystemColors.Window
        Me.txbBeautyshopbag.Location = New System.Drawing.Point(121, 0)
        Me.txbBeautyshopbag.MaxLength = 10
        Me.txbBeautyshopbag.Name = "txbBeautyshopbag"
        Me.txbBeautyshopbag.ReadOnly = True
        Me.txbBeautyshopbag.Size = New System.Drawing.Size(77, 32)
        Me.txbBeautyshopbag.TabIndex = 1
        Me.txbBeautyshopbag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbBeautyshopbag
        '
        Me.lbBeautyshopbag.AutoSize = True
        Me.lbBeautyshopbag.Location = New System.Drawing.Point(3, 2)
        Me.lbBeautyshopbag.Name = "lbBeautyshopbag"
        Me.lbBeautyshopbag.Size = New System.Drawing.Size(102, 31)
        Me.lbBeautyshopbag.TabIndex = 0
        Me.lbBeautyshopbag.Text = "뷰티쇼핑백"
        Me.lbBeautyshopbag.UseCompatibleTextRendering = True
        '
        'pnelihyalcream
        '
        Me.pnelihyalcream.Controls.Add(Me.txbelihyalcream)
        Me.pnelihyalcream.Controls.Add(Me.lbelihyalcream)
        Me.pnelihyalcream.Location = New System.Drawing.Point(624, 230)
        Me.pnelihyalcream.Name = "pnelihyalcream"
        Me.pnelihyalcream.Size = New System.Drawing.Size(204, 34)
        Me.pnelihyalcream.TabIndex = 30
        '
        'txbelihyalcream
        '
        Me.txbelihyalcream.BackColor = System.Drawing.SystemColors.Window
        Me.txbelihyalcream.Location = New System.Drawing.Point(121, 0)
        Me.txbelihyalcream.MaxLength = 10
        Me.txbelihyalcream.Name = "txbelihyalcream"
        Me.txbelihyalcream.ReadOnly = True
        Me.txbelihyalcream.Size = New System.Drawing.Size(77, 32)
        Me.txbelihyalcream.TabIndex = 1
        Me.txbelihyalcream.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbelihyalcream
        '
        Me.lbelihyalcream.AutoSize = True
        Me.lbelihyalcream.Location = New System.Drawing.Point(3, 3)
        Me.lbelihyalcream.Name = "lbelihyalcream"
        Me.lbelihyalcream.Size = New System.Drawing.Size(122, 24)
        Me.lbelihyalcream.TabIndex = 0
        Me.lbelihyalcream.Text = "Eli하이알크림"
        '
        'pnelihyalamp
        '
        Me.pnelihyalamp.Controls.Add(Me.txbelihyalamp)
        Me.pnelihyalamp.Controls.Add(Me.lbelihyalamp)
        Me.pnelihyalamp.Location = New System.Drawing.Point(623, 190)
        Me.pnelihyalamp.Name = "pnelihyalamp"
        Me.pnelihyalamp.Size = New System.Drawing.Size(204, 34)
        Me.pnelihyalamp.TabIndex = 30
        '
        'txbelihyalamp
        '
        Me.txbelihyalamp.BackColor = System.Drawing.SystemColors.Window
        Me.txbelihyalamp.Location = New System.Drawing.Point(121, 0)
        Me.txbelihyalamp.MaxLength = 10
        Me.txbelihyalamp.Name = "txbelihyalamp"
        Me.txbelihyalamp.ReadOnly = True
        Me.txbelihyalamp.Size = New System.Drawing.Size(77, 32)
        Me.txbelihyalamp.TabIndex = 1
        Me.txbelihyalamp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbelihyalamp
        '
        Me.lbelihyalamp.AutoSize = True
        Me.lbelihyalamp.Location = New System.Drawing.Point(3, 3)
        Me.lbelihyalamp.Name = "lbelihyalamp"
        Me.lbelihyalamp.Size = New System.Drawing.Size(122, 24)
        Me.lbelihyalamp.TabIndex = 0
        Me.lbelihyalamp.Text = "Eli하이알앰플"
        '
        'pnelihyaltoner
        '
        Me.pnelihyaltoner.Controls.Add(Me.txbelihyaltoner)
        Me.pnelihyaltoner.Controls.Add(Me.lbelihyaltoner)
        Me.pnelihyaltoner.Location = New System.Drawing.Point(624, 150)
        Me.pnelihyaltoner.Name = "pnelihyaltoner"
        Me.pnelihyaltoner.Size = New System.Drawing.Size(204, 34)
        Me.pnelihyaltoner.TabIndex = 30
        '
        'txbelihyaltoner
        '
        Me.txbelihyaltoner.BackColor = System.Drawing.SystemColors.Window
        Me.txbelihyaltoner.Location = New System.Drawing.Point(121, 0)
        Me.txbelihyaltoner.MaxLength = 10
        Me.txbelihyaltoner.Name = "txbelihyaltoner"
        Me.txbelihyaltoner.ReadOnly = True
        Me.txbelihyaltoner.Size = New System.Drawing.Size(77, 32)
        Me.txbelihyaltoner.TabIndex = 1
        Me.txbelihyaltoner.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbelihyaltoner
        '
        Me.lbelihyaltoner.AutoSize = True
        Me.lbelihyaltoner.Location = New System.Drawing.Point(3, 3)
        Me.lbelihyaltoner.Name = "lbelihyaltoner"
        Me.lbelihyaltoner.Size = New System.Drawing.Size(122, 24)
        Me.lbelihyaltoner.TabIndex = 0
        Me.lbelihyaltoner.Text = "Eli하이알토너"
        '
        'pnelicollcream
        '
        Me.pnelicollcream.Controls.Add(Me.txbelicollcream)
        Me.pnelicollcream.Controls.Add(Me.lbelicollcream)
        Me.pnelicollcream.Location = New System.Drawing.Point(624, 110)
        Me.pnelicollcream.Name = "pnelicollcream"
        Me.pnelicollcream.Size = New System.Drawing.Size(204, 34)
        Me.pnelicollcream.TabIndex = 30
        '
        'txbelicollcream
        '
        Me.txbelicollcream.BackColor = System.Drawing.SystemColors.Window
        Me.txbelicollcream.Location = New System.Drawing.Point(121, 0)
        Me.txbelicollcream.MaxLength = 10
        Me.txbelicollcream.Name = "txbelicollcream"
        Me.txbelicollcream.ReadOnly = True
        Me.txbelicollcream.Size = New System.Drawing.Size(77, 32)
        Me.txbelicollcream.TabIndex = 1
        Me.txbelicollcream.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbelicollcream
        '
        Me.lbelicollcream.AutoSize = True
        Me.lbelicollcream.Location = New System.Drawing.Point(3, 3)
        Me.lbelicollcream.Name = "lbelicollcream"
        Me.lbelicollcream.Size = New System.Drawing.Size(122, 24)
        Me.lbelicollcream.TabIndex = 0
        Me.lbelicollcream.Text = "Eli콜라겐크림"
        '
        'pnelicollamp
        '
        Me.pnelicollamp.Controls.Add(Me.txbelicollamp)
        Me.pnelicollamp.Controls.Add(Me.lbelicollamp)
        Me.pnelicollamp.Location = New System.Drawing.Point(623, 70)
        Me.pnelicollamp.Name = "pnelicollamp"
        Me.pnelicollamp.Size = New System.Drawing.Size(204, 34)
        Me.pnelicollamp.TabIndex = 30
        '
        'txbelicollamp
        '
        Me.txbelicollamp.BackColor = System.Drawing.SystemColors.Window
        Me.txbelicollamp.Location = New System.Drawing.Point(121, 0)
        Me.txbelicollamp.MaxLength = 10
        Me.txbelicollamp.Name = "txbelicollamp"
        Me.txbelicollamp.ReadOnly = True
        Me.txbelicollamp.Size = New System.Drawing.Size(77, 32)
        Me.txbelicollamp.TabIndex = 1
        Me.txbelicollamp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbelicollamp
        '
        Me.lbelicollamp.AutoSize = True
        Me.lbelicollamp.Location = New System.Drawing.Point(3, 3)
        Me.lbelicollamp.Name = "lbelicollamp"
        Me.lbelicollamp.Size = New System.Drawing.Size(122, 24)
        Me.lbelicollamp.TabIndex = 0
        Me.lbelicollamp.Text = "Eli콜라겐앰플"
        '
        'Pnelicolltoner
        '
        Me.Pnelicolltoner.Controls.Add(Me.txbelicolltoner)
        Me.Pnelicolltoner.Controls.Add(Me.lbelicolltoner)
        Me.Pnelicolltoner.Location = New System.Drawing.Point(623, 31)
        Me.Pnelicolltoner.Name = "Pnelicolltoner"
        Me.Pnelicolltoner.Size = New System.Drawing.Size(204, 34)
        Me.Pnelicolltoner.TabIndex = 30
        '
        'txbelicolltoner
        '
        Me.txbelicolltoner.BackColor = System.Drawing.SystemColors.Window
        Me.txbelicolltoner.Location = New System.Drawing.Point(121, 0)
        Me.txbelicolltoner.MaxLength = 10
        Me.txbelicolltoner.Name = "txbelicolltoner"
        Me.txbelicolltoner.ReadOnly = True
        Me.txbelicolltoner.Size = New System.Drawing.Size(77, 32)
        Me.txbelicolltoner.TabIndex = 1
        Me.txbelicolltoner.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbelicolltoner
        '
        Me.lbelicolltoner.AutoSize = True
        Me.lbelicolltoner.Location = New System.Drawing.Point(3, 3)
        Me.lbelicolltoner.Name = "lbelicolltoner"
        Me.lbelicolltoner.Size = New System.Drawing.Size(122, 24)
        Me.lbelicolltoner.TabIndex = 0
        Me.lbelicolltoner.Text = "Eli콜라겐토너"
        '
        'Pndayshot
        '
        Me.Pndayshot.Controls.Add(Me.txbdayshot)
        Me.Pndayshot.Controls.Add(Me.lbdayshot)
        Me.Pndayshot.Location = New System.Drawing.Point(210, 459)
        Me.Pndayshot.Name = "Pndayshot"
        Me.Pndayshot.Size = New System.Drawing.Size(204, 34)
        Me.Pndayshot.TabIndex = 29
        '
        'txbdayshot
        '
        Me.txbdayshot.BackColor = System.Drawing.SystemColors.Window
        Me.txbdayshot.Location = New System.Drawing.Point(121, 0)
        Me.txbdayshot.MaxLength = 10
        Me.txbdayshot.Name = "txbdayshot"
        Me.txbdayshot.ReadOnly = True
        Me.txbdayshot.Size = New System.Drawing.Size(77, 32)
        Me.txbdayshot.TabIndex = 1
        Me.txbdayshot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbdayshot
        '
        Me.lbdayshot.AutoSize = True
        Me.lbdayshot.Location = New System.Drawing.Point(3, 3)
        Me.lbdayshot.Name = "lbdayshot"
        Me.lbdayshot.Size = New System.Drawing.Size(64, 24)
        Me.lbdayshot.TabIndex = 0
        Me.lbdayshot.Text = "데이샷"
        '
        'pnmorningshot
        '
        Me.pnmorningshot.Controls.Add(Me.txbmorningshot)
        Me.pnmorningshot.Controls.Add(Me.lbmorningshot)
        Me.pnmorningshot.Location = New System.Drawing.Point(6, 461)
        Me.pnmorningshot.Name = "pnmorningshot"
        Me.pnmorningshot.Size = New System.Drawing.Size(204, 34)
        Me.pnmorningshot.TabIndex = 29
        '
        'txbmorningshot
        '
        Me.txbmorningshot.BackColor = System.Drawing.SystemColors.Window
        Me.txbmorningshot.Location = New System.Drawing.Point(121, 0)
        Me.txbmorningshot.MaxLength = 10
        Me.txbmorningshot.Name = "txbmorningshot"
        Me.txbmorningshot.ReadOnly = True
        Me.txbmorningshot.Size = New System.Drawing.Size(77, 32)
        Me.txbmorningshot.TabIndex = 1
        Me.txbmorningshot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbmorningshot
        '
        Me.lbmorningshot.AutoSize = True
        Me.lbmorningshot.Location = New System.Drawing.Point(3, 3)
        Me.lbmorningshot.Name = "lbmorningshot"
        Me.lbmorningshot.Size = New System.Drawing.Size(64, 24)
        Me.lbmorningshot.TabIndex = 0
        Me.lbmorningshot.Text = "모닝샷"
        '
        'pnnewyearbag
        '
        Me.pnnewyearbag.Controls.Add(Me.txbnewyearbag)
        Me.pnnewyearbag.Controls.Add(Me.lbnewyearbag)
        Me.pnnewyearbag.Location = New System.Drawing.Point(415, 459)
        Me.pnnewyearbag.Name = "pnnewyearbag"
        Me.pnnewyearbag.Size = New System.Drawing.Size(204, 34)
        Me.pnnewyearbag.TabIndex = 29
        '
        'txbnewyearbag
        '
        Me.txbnewyearbag.BackColor = System.Drawing.SystemColors.Window
        Me.txbnewyearbag.Location = New System.Drawing.Point(121, 0)
        Me.txbnewyearbag.MaxLength = 10
        Me.txbnewyearbag.Name = "txbnewyearbag"
        Me.txbnewyearbag.ReadOnly = True
        Me.txbnewyearbag.Size = New System.Drawing.Size(77, 32)
        Me.txbnewyearbag.TabIndex = 1
        Me.txbnewyearbag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbnewyearbag
        '
        Me.lbnewyearbag.AutoSize = True
        Me.lbnewyearbag.Location = New System.Drawing.Point(3, 3)
        Me.lbnewyearbag.Name = "lbnewyearbag"
        Me.lbnewyearbag.Size = New System.Drawing.Size(100, 24)
        Me.lbnewyearbag.TabIndex = 0
        Me.lbnewyearbag.Text = "신년쇼핑백"
        '
        'pnnightshot
        '
        Me.pnnightshot.Controls.Add(Me.txbnightshot)
        Me.pnnightshot.Controls.Add(Me.lbnightshot)
        Me.pnnightshot.Location = New System.Drawing.Point(415, 425)
        Me.pnnightshot.Name = "pnnightshot"
        Me.pnnightshot.Size = New System.Drawing.Size(204, 34)
        Me.pnnightshot.TabIndex = 29
        '
        'txbnightshot
        '
        Me.txbnightshot.BackColor = System.Drawing.SystemColors.Window
        Me.txbnightshot.Location = New System.Drawing.Point(121, 0)
        Me.txbnightshot.MaxLength = 10
        Me.txbnightshot.Name = "txbnightshot"
        Me.txbnightshot.ReadOnly = True
        Me.txbnightshot.Size = New System.Drawing.Size(77, 32)
        Me.txbnightshot.TabIndex = 1
        Me.txbnightshot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbnightshot
        '
        Me.lbnightshot.AutoSize = True
        Me.lbnightshot.Location = New System.Drawing.Point(3, 3)
        Me.lbnightshot.Name = "lbnightshot"
        Me.lbnightshot.Size = New System.Drawing.Size(82, 24)
        Me.lbnightshot.TabIndex = 0
        Me.lbnightshot.Text = "나이트샷"
        '
        'pnHyaluronic
        '
        Me.pnHyaluronic.Controls.Add(Me.txbHyaluronic)
        Me.pnHyaluronic.Controls.Add(Me.lbHyaluronic)
        Me.pnHyaluronic.Location = New System.Drawing.Point(414, 386)
        Me.pnHyaluronic.Name = "pnHyaluronic"
        Me.pnHyaluronic.Size = New System.Drawing.Size(204, 34)
        Me.pnHyaluronic.TabIndex = 29
        '
        'txbHyaluronic
        '
        Me.txbHyaluronic.BackColor = System.Drawing.SystemColors.Window
        Me.txbHyaluronic.Location = New System.Drawing.Point(121, 0)
        Me.txbHyaluronic.MaxLength = 10
        Me.txbHyaluronic.Name = "txbHyaluronic"
        Me.txbHyaluronic.ReadOnly = True
        Me.txbHyaluronic.Size = New System.Drawing.Size(77, 32)
        Me.txbHyaluronic.TabIndex = 1
        Me.txbHyaluronic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbHyaluronic
        '
        Me.lbHyaluronic.AutoSize = True
        Me.lbHyaluronic.Location = New System.Drawing.Point(3, 3)
        Me.lbHyaluronic.Name = "lbHyaluronic"
        Me.lbHyaluronic.Size = New System.Drawing.Size(100, 24)
        Me.lbHyaluronic.TabIndex = 0
        Me.lbHyaluronic.Text = "하이알앰플"
        '
        'pnFirming
        '
        Me.pnFirming.Controls.Add(Me.txbFirming)
        Me.pnFirming.Controls.Add(Me.lbFirming)
        Me.pnFirming.Location = New System.Drawing.Point(414, 348)
        Me.pnFirming.Name = "pnFirming"
        Me.pnFirming.Size = New System.Drawing.Size(204, 34)
        Me.pnFirming.TabIndex = 28
        '
        'txbFirming
        '
        Me.txbFirming.BackColor = System.Drawing.SystemColors.Window
        Me.txbFirming.Location = New System.Drawing.Point(121, 0)
        Me.txbFirming.MaxLength = 10
        Me.txbFirming.Name = "txbFirming"
        Me.txbFirming.ReadOnly = True
        Me.txbFirming.Size = New System.Drawing.Size(77, 32)
        Me.txbFirming.TabIndex = 1
        Me.txbFirming.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbFirming
        '
        Me.lbFirming.AutoSize = True
        Me.lbFirming.Location = New System.Drawing.Point(3, 3)
        Me.lbFirming.Name = "lbFirming"
        Me.lbFirming.Size = New System.Drawing.Size(82, 24)
        Me.lbFirming.TabIndex = 0
        Me.lbFirming.Text = "탄력앰플"
        '
        'pnMeshPouch
        '
        Me.pnMeshPouch.Controls.Add(Me.txbMeshPouch)
        Me.pnMeshPouch.Controls.Add(Me.lbMeshPouch)
        Me.pnMeshPouch.Location = New System.Drawing.Point(414, 310)
        Me.pnMeshPouch.Name = "pnMeshPouch"
        Me.pnMeshPouch.Size = New System.Drawing.Size(204, 34)
        Me.pnMeshPouch.TabIndex = 27
        '
        'txbMeshPouch
        '
        Me.txbMeshPouch.BackColor = System.Drawing.SystemColors.Window
        Me.txbMeshPouch.Location = New System.Drawing.Point(121, 0)
        Me.txbMeshPouch.MaxLength = 10
        Me.txbMeshPouch.Name = "txbMeshPouch"
        Me.txbMeshPouch.ReadOnly = True
        Me.txbMeshPouch.Size = New System.Drawing.Size(77, 32)
        Me.txbMeshPouch.TabIndex = 1
        Me.txbMeshPouch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMeshPouch
        '
        Me.lbMeshPouch.AutoSize = True
        Me.lbMeshPouch.Location = New System.Drawing.Point(3, 3)
        Me.lbMeshPouch.Name = "lbMeshPouch"
        Me.lbMeshPouch.Size = New System.Drawing.Size(100, 24)
        Me.lbMeshPouch.TabIndex = 0
        Me.lbMeshPouch.Text = "매쉬파우치"
        '
        'pnMaSoo
        '
        Me.pnMaSoo.Controls.Add(Me.txbMaSoo)
        Me.pnMaSoo.Controls.Add(Me.lbMaSoo)
        Me.pnMaSoo.Location = New System.Drawing.Point(414, 270)
        Me.pnMaSoo.Name = "pnMaSoo"
        Me.pnMaSoo.Size = New System.Drawing.Size(204, 34)
        Me.pnMaSoo.TabIndex = 26
        '
        'txbMaSoo
        '
        Me.txbMaSoo.BackColor = System.Drawing.SystemColors.Window
        Me.txbMaSoo.Location = New System.Drawing.Point(121, 0)
        Me.txbMaSoo.MaxLength = 10
        Me.txbMaSoo.Name = "txbMaSoo"
        Me.txbMaSoo.ReadOnly = True
        Me.txbMaSoo.Size = New System.Drawing.Size(77, 32)
        Me.txbMaSoo.TabIndex = 1
        Me.txbMaSoo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMaSoo
        '
        Me.lbMaSoo.AutoSize = True
        Me.lbMaSoo.Location = New System.Drawing.Point(3, 3)
        Me.lbMaSoo.Name = "lbMaSoo"
        Me.lbMaSoo.Size = New System.Drawing.Size(118, 24)
        Me.lbMaSoo.TabIndex = 0
        Me.lbMaSoo.Text = "마사지수딩젤"
        '
        'pnKolPe5
        '
        Me.pnKolPe5.Controls.Add(Me.txbKolPe5)
        Me.pnKolPe5.Controls.Add(Me.lbKolPe5)
        Me.pnKolPe5.Location = New System.Drawing.Point(414, 230)
        Me.pnKolPe5.Name = "pnKolPe5"
        Me.pnKolPe5.Size = New System.Drawing.Size(204, 34)
        Me.pnKolPe5.TabIndex = 25
        '
        'txbKolPe5
        '
        Me.txbKolPe5.BackColor = System.Drawing.SystemColors.Window
        Me.txbKolPe5.Location = New System.Drawing.Point(121, 0)
        Me.txbKolPe5.MaxLength = 10
        Me.txbKolPe5.Name = "txbKolPe5"
        Me.txbKolPe5.ReadOnly = True
        Me.txbKolPe5.Size = New System.Drawing.Size(77, 32)
        Me.txbKolPe5.TabIndex = 1
        Me.txbKolPe5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbKolPe5
        '
        Me.lbKolPe5.AutoSize = True
        Me.lbKolPe5.Location = New System.Drawing.Point(3, 3)
        Me.lbKolPe5.Name = "lbKolPe5"
        Me.lbKolPe5.Size = New System.Drawing.Size(117, 24)
        Me.lbKolPe5.TabIndex = 0
        Me.lbKolPe5.Text = "콜라겐_Pe(5)"
        '
        'pnKolPe3
        '
        Me.pnKolPe3.Controls.Add(Me.txbKolPe3)
        Me.pnKolPe3.Controls.Add(Me.lbKolPe3)
        Me.pnKolPe3.Location = New System.Drawing.Point(414, 190)
        Me.pnKolPe3.Name = "pnKolPe3"
        Me.pnKolPe3.Size = New System.Drawing.Size(204, 34)
        Me.pnKolPe3.TabIndex = 24
        '
        'txbKolPe3
        '
        Me.txbKolPe3.BackColor = System.Drawing.SystemColors.Window
        Me.txbKolPe3.Location = New System.Drawing.Point(121, 0)
        Me.txbKolPe3.MaxLength = 10
        Me.txbKolPe3.Name = "txbKolPe3"
        Me.txbKolPe3.ReadOnly = True
        Me.txbKolPe3.Size = New System.Drawing.Size(77, 32)
        Me.txbKolPe3.TabIndex = 1
        Me.txbKolPe3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbKolPe3
        '
        Me.lbKolPe3.AutoSize = True
        Me.lbKolPe3.Location = New System.Drawing.Point(3, 3)
        Me.lbKolPe3.Name = "lbKolPe3"
        Me.lbKolPe3.Size = New System.Drawing.Size(117, 24)
        Me.lbKolPe3.TabIndex = 0
        Me.lbKolPe3.Text = "콜라겐_Pe(3)"
        '
        'pnKolPe1
        '
        Me.pnKolPe1.Controls.Add(Me.txbKolPe1)
        Me.pnKolPe1.Controls.Add(Me.lbKolPe1)
        Me.pnKolPe1.Location = New System.Drawing.Point(415, 150)
        Me.pnKolPe1.Name = "pnKolPe1"
        Me.pnKolPe1.Size = New System.Drawing.Size(204, 34)
        Me.pnKolPe1.TabIndex = 23
        '
        'txbKolPe1
        '
        Me.txbKolPe1.BackColor = System.Drawing.SystemColors.Window
        Me.txbKolPe1.Location = New System.Drawing.Point(121, 0)
        Me.txbKolPe1.MaxLength = 10
        Me.txbKolPe1.Name = "txbKolPe1"
        Me.txbKolPe1.ReadOnly = True
        Me.txbKolPe1.Size = New System.Drawing.Size(77, 32)
        Me.txbKolPe1.TabIndex = 1
        Me.txbKolPe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbKolPe1
        '
        Me.lbKolPe1.AutoSize = True
        Me.lbKolPe1.Location = New System.Drawing.Point(3, 3)
        Me.lbKolPe1.Name = "lbKolPe1"
        Me.lbKolPe1.Size = New System.Drawing.Size(117, 24)
        Me.lbKolPe1.TabIndex = 0
        Me.lbKolPe1.Text = "콜라겐_Pe(1)"
        '
        'pnHolo5
        '
        Me.pnHolo5.Controls.Add(Me.txbHolo5)
        Me.pnHolo5.Controls.Add(Me.lbHolo5)
        Me.pnHolo5.Location = New System.Drawing.Point(414, 112)
        Me.pnHolo5.Name = "pnHolo5"
        Me.pnHolo5.Size = New System.Drawing.Size(204, 34)
        Me.pnHolo5.TabIndex = 22
        '
        'txbHolo5
        '
        Me.txbHolo5.BackColor = System.Drawing.SystemColors.Window
        Me.txbHolo5.Location = New System.Drawing.Point(121, 0)
        Me.txbHolo5.MaxLength = 10
        Me.txbHolo5.Name = "txbHolo5"
        Me.txbHolo5.ReadOnly = True
        Me.txbHolo5.Size = New System.Drawing.Size(77, 32)
        Me.txbHolo5.TabIndex = 1
        Me.txbHolo5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbHolo5
        '
        Me.lbHolo5.AutoSize = True
        Me.lbHolo5.Location = New System.Drawing.Point(3, 3)
        Me.lbHolo5.Name = "lbHolo5"
        Me.lbHolo5.Size = New System.Drawing.Size(116, 24)
        Me.lbHolo5.TabIndex = 0
        Me.lbHolo5.Text = "홀로그램 5매"
        '
        'pnHolo3
        '
        Me.pnHolo3.Controls.Add(Me.txbHolo3)
        Me.pnHolo3.Controls.Add(Me.lbHolo3)
        Me.pnHolo3.Location = New System.Drawing.Point(414, 72)
        Me.pnHolo3.Name = "pnHolo3"
        Me.pnHolo3.Size = New System.Drawing.Size(204, 34)
        Me.pnHolo3.TabIndex = 21
        '
        'txbHolo3
        '
        Me.txbHolo3.BackColor = System.Drawing.SystemColors.Window
        Me.txbHolo3.Location = New System.Drawing.Point(121, 0)
        Me.txbHolo3.MaxLength = 10
        Me.txbHolo3.Name = "txbHolo3"
        Me.txbHolo3.ReadOnly = True
        Me.txbHolo3.Size = New System.Drawing.Size(77, 32)
        Me.txbHolo3.TabIndex = 1
        Me.txbHolo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbHolo3
        '
        Me.lbHolo3.AutoSize = True
        Me.lbHolo3.Location = New System.Drawing.Point(3, 3)
        Me.lbHolo3.Name = "lbHolo3"
        Me.lbHolo3.Size = New System.Drawing.Size(116, 24)
        Me.lbHolo3.TabIndex = 0
        Me.lbHolo3.Text = "홀로그램 3매"
        '
        'pnHolo1
        '
        Me.pnHolo1.Controls.Add(Me.txbHolo1)
        Me.pnHolo1.Controls.Add(Me.lbHolo1)
        Me.pnHolo1.Location = New System.Drawing.Point(414, 31)
        Me.pnHolo1.Name = "pnHolo1"
        Me.pnHolo1.Size = New System.Drawing.Size(204, 34)
        Me.pnHolo1.TabIndex = 9
        '
        'txbHolo1
        '
        Me.txbHolo1.BackColor = System.Drawing.SystemColors.Window
        Me.txbHolo1.Location = New System.Drawing.Point(121, 0)
        Me.txbHolo1.MaxLength = 10
        Me.txbHolo1.Name = "txbHolo1"
        Me.txbHolo1.ReadOnly = True
        Me.txbHolo1.Size = New System.Drawing.Size(77, 32)
        Me.txbHolo1.TabIndex = 1
        Me.txbHolo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbHolo1
        '
        Me.lbHolo1.AutoSize = True
        Me.lbHolo1.Location = New System.Drawing.Point(3, 3)
        Me.lbHolo1.Name = "lbHolo1"
        Me.lbHolo1.Size = New System.Drawing.Size(116, 24)
        Me.lbHolo1.TabIndex = 0
        Me.lbHolo1.Text = "홀로그램 1매"
        '
        'pntonerPad
        '
        Me.pntonerPad.Controls.Add(Me.txbtonerPad)
        Me.pntonerPad.Controls.Add(Me.lbtonerPad)
        Me.pntonerPad.Location = New System.Drawing.Point(210, 425)
        Me.pntonerPad.Name = "pntonerPad"
        Me.pntonerPad.Size = New System.Drawing.Size(204, 34)
        Me.pntonerPad.TabIndex = 20
        '
        'txbtonerPad
        '
        Me.txbtonerPad.BackColor = System.Drawing.SystemColors.Window
        Me.txbtonerPad.Location = New System.Drawing.Point(121, 0)
        Me.txbtonerPad.MaxLength = 10
        Me.txbtonerPad.Name = "txbtonerPad"
        Me.txbtonerPad.ReadOnly = True
        Me.txbtonerPad.Size = New System.Drawing.Size(77, 32)
        Me.txbtonerPad.TabIndex = 1
        Me.txbtonerPad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbtonerPad
        '
        Me.lbtonerPad.AutoSize = True
        Me.lbtonerPad.Location = New System.Drawing.Point(3, 3)
        Me.lbtonerPad.Name = "lbtonerPad"
        Me.lbtonerPad.Size = New System.Drawing.Size(82, 24)
        Me.lbtonerPad.TabIndex = 0
        Me.lbtonerPad.Text = "토너패드"
        '
        'pnCW
        '
        Me.pnCW.Controls.Add(Me.txbCW)
        Me.pnCW.Controls.Add(Me.lbCW)
        Me.pnCW.Location = New System.Drawing.Point(6, 425)
        Me.pnCW.Name = "pnCW"
        Me.pnCW.Size = New System.Drawing.Size(204, 34)
        Me.pnCW.TabIndex = 19
        '
        'txbCW
        '
        Me.txbCW.BackColor = System.Drawing.SystemColors.Window
        Me.txbCW.Location = New System.Drawing.Point(121, 0)
        Me.txbCW.MaxLength = 10
        Me.txbCW.Name = "txbCW"
        Me.txbCW.ReadOnly = True
        Me.txbCW.Size = New System.Drawing.Size(77, 32)
        Me.txbCW.TabIndex = 1
        Me.txbCW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbCW
        '
        Me.lbCW.AutoSize = True
        Me.lbCW.Location = New System.Drawing.Point(3, 3)
        Me.lbCW.Name = "lbCW"
        Me.lbCW.Size = New System.Drawing.Size(100, 24)
        Me.lbCW.TabIndex = 0
        Me.lbCW.Text = "클렌징워터"
        '
        'pnKolla_Pset
        '
        Me.pnKolla_Pset.Controls.Add(Me.txbKolla_Pset)
        Me.pnKolla_Pset.Controls.Add(Me.lbKolla_Pset)
        Me.pnKolla_Pset.Location = New System.Drawing.Point(210, 386)
        Me.pnKolla_Pset.Name = "pnKolla_Pset"
        Me.pnKolla_Pset.Size = New System.Drawing.Size(204, 34)
        Me.pnKolla_Pset.TabIndex = 17
        '
        'txbKolla_Pset
        '
        Me.txbKolla_Pset.BackColor = System.Drawing.SystemColors.Window
        Me.txbKolla_Pset.Location = New System.Drawing.Point(121, 0)
        Me.txbKolla_Pset.MaxLength = 10
        Me.txbKolla_Pset.Name = "txbKolla_Pset"
        Me.txbKolla_Pset.ReadOnly = True
        Me.txbKolla_Pset.Size = New System.Drawing.Size(77, 32)
        Me.txbKolla_Pset.TabIndex = 1
        Me.txbKolla_Pset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbKolla_Pset
        '
        Me.lbKolla_Pset.AutoSize = True
        Me.lbKolla_Pset.Location = New System.Drawing.Point(3, 3)
        Me.lbKolla_Pset.Name = "lbKolla_Pset"
        Me.lbKolla_Pset.Size = New System.Drawing.Size(115, 24)
        Me.lbKolla_Pset.TabIndex = 0
        Me.lbKolla_Pset.Text = "콜라겐_P(셋)"
        '
        'pnKolla_Pone
        '
        Me.pnKolla_Pone.Controls.Add(Me.txbKolla_Pone)
        Me.pnKolla_Pone.Controls.Add(Me.lbKolla_Pone)
        Me.pnKolla_Pone.Location = New System.Drawing.Point(6, 386)
        Me.pnKolla_Pone.Name = "pnKolla_Pone"
        Me.pnKolla_Pone.Size = New System.Drawing.Size(204, 34)
        Me.pnKolla_Pone.TabIndex = 18
        '
        'txbKolla_Pone
        '
        Me.txbKolla_Pone.BackColor = System.Drawing.SystemColors.Window
        Me.txbKolla_Pone.Location = New System.Drawing.Point(121, 0)
        Me.txbKolla_Pone.MaxLength = 10
        Me.txbKolla_Pone.Name = "txbKolla_Pone"
        Me.txbKolla_Pone.ReadOnly = True
        Me.txbKolla_Pone.Size = New System.Drawing.Size(77, 32)
        Me.txbKolla_Pone.TabIndex = 1
        Me.txbKolla_Pone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbKolla_Pone
        '
        Me.lbKolla_Pone.AutoSize = True
        Me.lbKolla_Pone.Location = New System.Drawing.Point(3, 3)
        Me.lbKolla_Pone.Name = "lbKolla_Pone"
        Me.lbKolla_Pone.Size = New System.Drawing.Size(115, 24)
        Me.lbKolla_Pone.TabIndex = 0
        Me.lbKolla_Pone.Text = "콜라겐_P(단)"
        '
        'pnKollaSet
        '
        Me.pnKollaSet.Controls.Add(Me.txbKollaSet)
        Me.pnKollaSet.Controls.Add(Me.lbKollaSet)
        Me.pnKollaSet.Location = New System.Drawing.Point(210, 348)
        Me.pnKollaSet.Name = "pnKollaSet"
        Me.pnKollaSet.Size = New System.Drawing.Size(204, 34)
        Me.pnKollaSet.TabIndex = 17
        '
        'txbKollaSet
        '
        Me.txbKollaSet.BackColor = System.Drawing.SystemColors.Window
        Me.txbKollaSet.Location = New System.Drawing.Point(121, 0)
        Me.txbKollaSet.MaxLength = 10
        Me.txbKollaSet.Name = "txbKollaSet"
        Me.txbKollaSet.ReadOnly = True
        Me.txbKollaSet.Size = New System.Drawing.Size(77, 32)
        Me.txbKollaSet.TabIndex = 1
        Me.txbKollaSet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbKollaSet
        '
        Me.lbKollaSet.AutoSize = True
        Me.lbKollaSet.Location = New System.Drawing.Point(3, 3)
        Me.lbKollaSet.Name = "lbKollaSet"
        Me.lbKollaSet.Size = New System.Drawing.Size(106, 24)
        Me.lbKollaSet.TabIndex = 0
        Me.lbKollaSet.Text = "콜라겐 세트"
        '
        'pnKolla
        '
        Me.pnKolla.Controls.Add(Me.txbKolla)
        Me.pnKolla.Controls.Add(Me.lbKolla)
        Me.pnKolla.Location = New System.Drawing.Point(6, 348)
        Me.pnKolla.Name = "pnKolla"
        Me.pnKolla.Size = New System.Drawing.Size(204, 34)
        Me.pnKolla.TabIndex = 16
        '
        'txbKolla
        '
        Me.txbKolla.BackColor = System.Drawing.SystemColors.Window
        Me.txbKolla.Location = New System.Drawing.Point(121, 0)
        Me.txbKolla.MaxLength = 10
        Me.txbKolla.Name = "txbKolla"
        Me.txbKolla.ReadOnly = True
        Me.txbKolla.Size = New System.Drawing.Size(77, 32)
        Me.txbKolla.TabIndex = 1
        Me.txbKolla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbKolla
        '
        Me.lbKolla.AutoSize = True
        Me.lbKolla.Location = New System.Drawing.Point(3, 3)
        Me.lbKolla.Name = "lbKolla"
        Me.lbKolla.Size = New System.Drawing.Size(106, 24)
        Me.lbKolla.TabIndex = 0
        Me.lbKolla.Text = "콜라겐 단품"
        '
        'pnCos
        '
        Me.pnCos.Controls.Add(Me.txbCos)
        Me.pnCos.Controls.Add(Me.lbCos)
        Me.pnCos.Location = New System.Drawing.Point(210, 310)
        Me.pnCos.Name = "pnCos"
        Me.pnCos.Size = New System.Drawing.Size(204, 34)
        Me.pnCos.TabIndex = 8
        '
        'txbCos
        '
        Me.txbCos.BackColor = System.Drawing.SystemColors.Window
        Me.txbCos.Location = New System.Drawing.Point(121, 0)
        Me.txbCos.MaxLength = 10
        Me.txbCos.Name = "txbCos"
        Me.txbCos.ReadOnly = True
        Me.txbCos.Size = New System.Drawing.Size(77, 32)
        Me.txbCos.TabIndex = 1
        Me.txbCos.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbCos
        '
        Me.lbCos.AutoSize = True
        Me.lbCos.Location = New System.Drawing.Point(3, 3)
        Me.lbCos.Name = "lbCos"
        Me.lbCos.Size = New System.Drawing.Size(82, 24)
        Me.lbCos.TabIndex = 0
        Me.lbCos.Text = "코스메틱"
        '
        'pnBag
        '
        Me.pnBag.Controls.Add(Me.txbBag)
        Me.pnBag.Controls.Add(Me.lbBag)
        Me.pnBag.Location = New System.Drawing.Point(6, 310)
        Me.pnBag.Name = "pnBag"
        Me.pnBag.Size = New System.Drawing.Size(204, 34)
        Me.pnBag.TabIndex = 15
        '
        'txbBag
        '
        Me.txbBag.BackColor = System.Drawing.SystemColors.Window
        Me.txbBag.Location = New System.Drawing.Point(121, 0)
        Me.txbBag.MaxLength = 10
        Me.txbBag.Name = "txbBag"
        Me.txbBag.ReadOnly = True
        Me.txbBag.Size = New System.Drawing.Size(77, 32)
        Me.txbBag.TabIndex = 1
        Me.txbBag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbBag
        '
        Me.lbBag.AutoSize = True
        Me.lbBag.Location = New System.Drawing.Point(3, 3)
        Me.lbBag.Name = "lbBag"
        Me.lbBag.Size = New System.Drawing.Size(64, 24)
        Me.lbBag.TabIndex = 0
        Me.lbBag.Text = "쇼핑백"
        '
        'pnDust
        '
        Me.pnDust.Controls.Add(Me.txbDust)
        Me.pnDust.Controls.Add(Me.lbDust)
        Me.pnDust.Location = New System.Drawing.Point(210, 270)
        Me.pnDust.Name = "pnDust"
        Me.pnDust.Size = New System.Drawing.Size(204, 34)
        Me.pnDust.TabIndex = 14
        '
        'txbDust
        '
        Me.txbDust.BackColor = System.Drawing.SystemColors.Window
        Me.txbDust.Location = New System.Drawing.Point(121, 0)
        Me.txbDust.MaxLength = 10
        Me.txbDust.Name = "txbDust"
        Me.txbDust.ReadOnly = True
        Me.txbDust.Size = New System.Drawing.Size(77, 32)
        Me.txbDust.TabIndex = 1
        Me.txbDust.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbDust
        '
        Me.lbDust.AutoSize = True
        Me.lbDust.Location = New System.Drawing.Point(3, 3)
        Me.lbDust.Name = "lbDust"
        Me.lbDust.Size = New System.Drawing.Size(82, 24)
        Me.lbDust.TabIndex = 0
        Me.lbDust.Text = "더스트백"
        '
        'pnSoothing
        '
        Me.pnSoothing.Controls.Add(Me.txbSoothing)
        Me.pnSoothing.Controls.Add(Me.lbSoothing)
        Me.pnSoothing.Location = New System.Drawing.Point(210, 230)
        Me.pnSoothing.Name = "pnSoothing"
        Me.pnSoothing.Size = New System.Drawing.Size(204, 34)
        Me.pnSoothing.TabIndex = 13
        '
        'txbSoothing
        '
        Me.txbSoothing.BackColor = System.Drawing.SystemColors.Window
        Me.txbSoothing.Location = New System.Drawing.Point(121, 0)
        Me.txbSoothing.MaxLength = 10
        Me.txbSoothing.Name = "txbSoothing"
        Me.txbSoothing.ReadOnly = True
        Me.txbSoothing.Size = New System.Drawing.Size(77, 32)
        Me.txbSoothing.TabIndex = 1
        Me.txbSoothing.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbSoothing
        '
        Me.lbSoothing.AutoSize = True
        Me.lbSoothing.Location = New System.Drawing.Point(3, 3)
        Me.lbSoothing.Name = "lbSoothing"
        Me.lbSoothing.Size = New System.Drawing.Size(70, 24)
        Me.lbSoothing.TabIndex = 0
        Me.lbSoothing.Text = "수딩 젤"
        '
        'pnToner
        '
        Me.pnToner.Controls.Add(Me.txbToner)
        Me.pnToner.Controls.Add(Me.lbToner)
        Me.pnToner.Location = New System.Drawing.Point(210, 190)
        Me.pnToner.Name = "pnToner"
        Me.pnToner.Size = New System.Drawing.Size(204, 34)
        Me.pnToner.TabIndex = 12
        '
        'txbToner
        '
        Me.txbToner.BackColor = System.Drawing.SystemColors.Window
        Me.txbToner.Location = New System.Drawing.Point(121, 0)
        Me.txbToner.MaxLength = 10
        Me.txbToner.Name = "txbToner"
        Me.txbToner.ReadOnly = True
        Me.txbToner.Size = New System.Drawing.Size(77, 32)
        Me.txbToner.TabIndex = 1
        Me.txbToner.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbToner
        '
        Me.lbToner.AutoSize = True
        Me.lbToner.Location = New System.Drawing.Point(3, 3)
        Me.lbToner.Name = "lbToner"
        Me.lbToner.Size = New System.Drawing.Size(46, 24)
        Me.lbToner.TabIndex = 0
        Me.lbToner.Text = "토너"
        '
        'pnCable
        '
        Me.pnCable.Controls.Add(Me.txbCable)
        Me.pnCable.Controls.Add(Me.lbCable)
        Me.pnCable.Location = New System.Drawing.Point(210, 150)
        Me.pnCable.Name = "pnCable"
        Me.pnCable.Size = New System.Drawing.Size(204, 34)
        Me.pnCable.TabIndex = 11
        '
        'txbCable
        '
        Me.txbCable.BackColor = System.Drawing.SystemColors.Window
        Me.txbCable.Location = New System.Drawing.Point(121, 0)
        Me.txbCable.MaxLength = 10
        Me.txbCable.Name = "txbCable"
        Me.txbCable.ReadOnly = True
        Me.txbCable.Size = New System.Drawing.Size(77, 32)
        Me.txbCable.TabIndex = 1
        Me.txbCable.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbCable
        '
        Me.lbCable.AutoSize = True
        Me.lbCable.Location = New System.Drawing.Point(3, 3)
        Me.lbCable.Name = "lbCable"
        Me.lbCable.Size = New System.Drawing.Size(106, 24)
        Me.lbCable.TabIndex = 0
        Me.lbCable.Text = "충전 케이블"
        '
        'pnCharge
        '
        Me.pnCharge.Controls.Add(Me.txbCharge)
        Me.pnCharge.Controls.Add(Me.lbCharge)
        Me.pnCharge.Location = New System.Drawing.Point(210, 112)
        Me.pnCharge.Name = "pnCharge"
        Me.pnCharge.Size = New System.Drawing.Size(204, 34)
        Me.pnCharge.TabIndex = 10
        '
        'txbCharge
        '
        Me.txbCharge.BackColor = System.Drawing.SystemColors.Window
        Me.txbCharge.Location = New System.Drawing.Point(121, 0)
        Me.txbCharge.MaxLength = 10
        Me.txbCharge.Name = "txbCharge"
        Me.txbCharge.ReadOnly = True
        Me.txbCharge.Size = New System.Drawing.Size(77, 32)
        Me.txbCharge.TabIndex = 1
        Me.txbCharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbCharge
        '
        Me.lbCharge.AutoSize = True
        Me.lbCharge.Location = New System.Drawing.Point(3, 3)
        Me.lbCharge.Name = "lbCharge"
        Me.lbCharge.Size = New System.Drawing.Size(64, 24)
        Me.lbCharge.TabIndex = 0
        Me.lbCharge.Text = "충전기"
        '
        'pnFen
        '
        Me.pnFen.Controls.Add(Me.txbFen)
        Me.pnFen.Controls.Add(Me.lbFen)
        Me.pnFen.Location = New System.Drawing.Point(210, 72)
        Me.pnFen.Name = "pnFen"
        Me.pnFen.Size = New System.Drawing.Size(204, 34)
        Me.pnFen.TabIndex = 9
        '
        'txbFen
        '
        Me.txbFen.BackColor = System.Drawing.SystemColors.Window
        Me.txbFen.Location = New System.Drawing.Point(121, 0)
        Me.txbFen.MaxLength = 10
        Me.txbFen.Name = "txbFen"
        Me.txbFen.ReadOnly = True
        Me.txbFen.Size = New System.Drawing.Size(77, 32)
        Me.txbFen.TabIndex = 1
        Me.txbFen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbFen
        '
        Me.lbFen.AutoSize = True
        Me.lbFen.Location = New System.Drawing.Point(3, 3)
        Me.lbFen.Name = "lbFen"
        Me.lbFen.Size = New System.Drawing.Size(64, 24)
        Me.lbFen.TabIndex = 0
        Me.lbFen.Text = "손풍기"
        '
        'pnUmb
        '
        Me.pnUmb.Controls.Add(Me.txbUmb)
        Me.pnUmb.Controls.Add(Me.lbUmb)
        Me.pnUmb.Location = New System.Drawing.Point(210, 31)
        Me.pnUmb.Name = "pnUmb"
        Me.pnUmb.Size = New System.Drawing.Size(204, 34)
        Me.pnUmb.TabIndex = 8
        '
        'txbUmb
        '
        Me.txbUmb.BackColor = System.Drawing.SystemColors.Window
        Me.txbUmb.Location = New System.Drawing.Point(121, 0)
        Me.txbUmb.MaxLength = 10
        Me.txbUmb.Name = "txbUmb"
        Me.txbUmb.ReadOnly = True
        Me.txbUmb.Size = New System.Drawing.Size(77, 32)
        Me.txbUmb.TabIndex = 1
        Me.txbUmb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbUmb
        '
        Me.lbUmb.AutoSize = True
        Me.lbUmb.Location = New System.Drawing.Point(3, 3)
        Me.lbUmb.Name = "lbUmb"
        Me.lbUmb.Size = New System.Drawing.Size(46, 24)
        Me.lbUmb.TabIndex = 0
        Me.lbUmb.Text = "우산"
        '
        'pnCream
        '
        Me.pnCream.Controls.Add(Me.txbCream)
        Me.pnCream.Controls.Add(Me.lbCream)
        Me.pnCream.Location = New System.Drawing.Point(6, 270)
        Me.pnCream.Name = "pnCream"
        Me.pnCream.Size = New System.Drawing.Size(204, 34)
        Me.pnCream.TabIndex = 7
        '
        'txbCream
        '
        Me.txbCream.BackColor = System.Drawing.SystemColors.Window
        Me.txbCream.Location = New System.Drawing.Point(121, 0)
        Me.txbCream.MaxLength = 10
        Me.txbCream.Name = "txbCream"
        Me.txbCream.ReadOnly = True
        Me.txbCream.Size = New System.Drawing.Size(77, 32)
        Me.txbCream.TabIndex = 1
        Me.txbCream.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbCream
        '
        Me.lbCream.AutoSize = True
        Me.lbCream.Location = New System.Drawing.Point(3, 3)
        Me.lbCream.Name = "lbCream"
        Me.lbCream.Size = New System.Drawing.Size(46, 24)
        Me.lbCream.TabIndex = 0
        Me.lbCream.Text = "크림"
        '
        'pnAmp
        '
        Me.pnAmp.Controls.Add(Me.txbAmp)
        Me.pnAmp.Controls.Add(Me.lbAmp)
        Me.pnAmp.Location = New System.Drawing.Point(6, 230)
        Me.pnAmp.Name = "pnAmp"
        Me.pnAmp.Size = New System.Drawing.Size(204, 34)
        Me.pnAmp.TabIndex = 6
        '
        'txbAmp
        '
        Me.txbAmp.BackColor = System.Drawing.SystemColors.Window
        Me.txbAmp.Location = New System.Drawing.Point(121, 0)
        Me.txbAmp.MaxLength = 10
        Me.txbAmp.Name = "txbAmp"
        Me.txbAmp.ReadOnly = True
        Me.txbAmp.Size = New System.Drawing.Size(77, 32)
        Me.txbAmp.TabIndex = 1
        Me.txbAmp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbAmp
        '
        Me.lbAmp.AutoSize = True
        Me.lbAmp.Location = New System.Drawing.Point(3, 3)
        Me.lbAmp.Name = "lbAmp"
        Me.lbAmp.Size = New System.Drawing.Size(46, 24)
        Me.lbAmp.TabIndex = 0
        Me.lbAmp.Text = "앰플"
        '
        'pnMiniGel
        '
        Me.pnMiniGel.Controls.Add(Me.txbMiniGel)
        Me.pnMiniGel.Controls.Add(Me.lbMiniGel)
        Me.pnMiniGel.Location = New System.Drawing.Point(6, 190)
        Me.pnMiniGel.Name = "pnMiniGel"
        Me.pnMiniGel.Size = New System.Drawing.Size(204, 34)
        Me.pnMiniGel.TabIndex = 5
        '
        'txbMiniGel
        '
        Me.txbMiniGel.BackColor = System.Drawing.SystemColors.Window
        Me.txbMiniGel.Location = New System.Drawing.Point(121, 0)
        Me.txbMiniGel.MaxLength = 10
        Me.txbMiniGel.Name = "txbMiniGel"
        Me.txbMiniGel.ReadOnly = True
        Me.txbMiniGel.Size = New System.Drawing.Size(77, 32)
        Me.txbMiniGel.TabIndex = 1
        Me.txbMiniGel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMiniGel
        '
        Me.lbMiniGel.AutoSize = True
        Me.lbMiniGel.Location = New System.Drawing.Point(3, 3)
        Me.lbMiniGel.Name = "lbMiniGel"
        Me.lbMiniGel.Size = New System.Drawing.Size(106, 24)
        Me.lbMiniGel.TabIndex = 0
        Me.lbMiniGel.Text = "미니젤 키트"
        '
        'pnGel
        '
        Me.pnGel.Controls.Add(Me.txbGel)
        Me.pnGel.Controls.Add(Me.lbGel)
        Me.pnGel.Location = New System.Drawing.Point(6, 150)
        Me.pnGel.Name = "pnGel"
        Me.pnGel.Size = New System.Drawing.Size(204, 34)
        Me.pnGel.TabIndex = 4
        '
        'txbGel
        '
        Me.txbGel.BackColor = System.Drawing.SystemColors.Window
        Me.txbGel.Location = New System.Drawing.Point(121, 0)
        Me.txbGel.MaxLength = 10
        Me.txbGel.Name = "txbGel"
        Me.txbGel.ReadOnly = True
        Me.txbGel.Size = New System.Drawing.Size(77, 32)
        Me.txbGel.TabIndex = 1
        Me.txbGel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbGel
        '
        Me.lbGel.AutoSize = True
        Me.lbGel.Location = New System.Drawing.Point(3, 3)
        Me.lbGel.Name = "lbGel"
        Me.lbGel.Size = New System.Drawing.Size(88, 24)
        Me.lbGel.TabIndex = 0
        Me.lbGel.Text = "블루밍 젤"
        '
        'pnHair
        '
        Me.pnHair.Controls.Add(Me.txbHair)
        Me.pnHair.Controls.Add(Me.lbHair)
        Me.pnHair.Location = New System.Drawing.Point(6, 112)
        Me.pnHair.Name = "pnHair"
        Me.pnHair.Size = New System.Drawing.Size(204, 34)
        Me.pnHair.TabIndex = 3
        '
        'txbHair
        '
        Me.txbHair.BackColor = System.Drawing.SystemColors.Window
        Me.txbHair.Location = New System.Drawing.Point(121, 0)
        Me.txbHair.MaxLength = 10
        Me.txbHair.Name = "txbHair"
        Me.txbHair.ReadOnly = True
        Me.txbHair.Size = New System.Drawing.Size(77, 32)
        Me.txbHair.TabIndex = 1
        Me.txbHair.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbHair
        '
        Me.lbHair.AutoSize = True
        Me.lbHair.Location = New System.Drawing.Point(3, 3)
        Me.lbHair.Name = "lbHair"
        Me.lbHair.Size = New System.Drawing.Size(82, 24)
        Me.lbHair.TabIndex = 0
        Me.lbHair.Text = "헤어밴드"
        '
        'pnMask10
        '
        Me.pnMask10.Controls.Add(Me.txbMask10)
        Me.pnMask10.Controls.Add(Me.lbMask10)
        Me.pnMask10.Location = New System.Drawing.Point(6, 72)
        Me.pnMask10.Name = "pnMask10"
        Me.pnMask10.Size = New System.Drawing.Size(204, 34)
        Me.pnMask10.TabIndex = 2
        '
        'txbMask10
        '
        Me.txbMask10.BackColor = System.Drawing.SystemColors.Window
        Me.txbMask10.Location = New System.Drawing.Point(121, 0)
        Me.txbMask10.MaxLength = 10
        Me.txbMask10.Name = "txbMask10"
        Me.txbMask10.ReadOnly = True
        Me.txbMask10.Size = New System.Drawing.Size(77, 32)
        Me.txbMask10.TabIndex = 1
        Me.txbMask10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMask10
        '
        Me.lbMask10.AutoSize = True
        Me.lbMask10.Location = New System.Drawing.Point(3, 3)
        Me.lbMask10.Name = "lbMask10"
        Me.lbMask10.Size = New System.Drawing.Size(124, 24)
        Me.lbMask10.TabIndex = 0
        Me.lbMask10.Text = "리프팅 마스크"
        '
        'pnMask5
        '
        Me.pnMask5.Controls.Add(Me.txbMask5)
        Me.pnMask5.Controls.Add(Me.lbMask5)
        Me.pnMask5.Location = New System.Drawing.Point(6, 31)
        Me.pnMask5.Name = "pnMask5"
        Me.pnMask5.Size = New System.Drawing.Size(204, 34)
        Me.pnMask5.TabIndex = 1
        '
        'txbMask5
        '
        Me.txbMask5.BackColor = System.Drawing.SystemColors.Window
        Me.txbMask5.Location = New System.Drawing.Point(121, 0)
        Me.txbMask5.MaxLength = 10
        Me.txbMask5.Name = "txbMask5"
        Me.txbMask5.ReadOnly = True
        Me.txbMask5.Size = New System.Drawing.Size(77, 32)
        Me.txbMask5.TabIndex = 1
        Me.txbMask5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbMask5
        '
        Me.lbMask5.AutoSize = True
        Me.lbMask5.Location = New System.Drawing.Point(3, 3)
        Me.lbMask5.Name = "lbMask5"
        Me.lbMask5.Size = New System.Drawing.Size(124, 24)
        Me.lbMask5.TabIndex = 0
        Me.lbMask5.Text = "아쿠아 마스크"
        '
        'countForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1698, 675)
        Me.Controls.Add(Me.lbTitle)
        Me.Controls.Add(Me.gbBox)
        Me.Controls.Add(Me.gbEtc)
        Me.Controls.Add(Me.gbCDual)
        Me.Controls.Add(Me.gbCount)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "countForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "countForm"
        Me.gbCount.ResumeLayout(False)
        Me.gbCase.ResumeLayout(False)
        Me.gbAlto.ResumeLayout(False)
        Me.pnATCircle.ResumeLayout(False)
        Me.pnATCircle.PerformLayout()
        Me.gbAlpha.ResumeLayout(False)
        Me.pnAPSquare.ResumeLayout(False)
        Me.pnAPSquare.PerformLayout()
        Me.gbMaxCase.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnMaxSMint.ResumeLayout(False)
        Me.pnMaxSMint.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnMaxPeach.ResumeLayout(False)
        Me.pnMaxPeach.PerformLayout()
        Me.pnMaxYellow.ResumeLayout(False)
        Me.pnMaxYellow.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnMaxSafPp.ResumeLayout(False)
        Me.pnMaxSafPp.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pnMaxSafBK.ResumeLayout(False)
        Me.pnMaxSafBK.PerformLayout()
        Me.pnMaxPurple.ResumeLayout(False)
        Me.pnMaxPurple.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnMaxBeige.ResumeLayout(False)
        Me.pnMaxBeige.PerformLayout()
        Me.pncasemaxwoodi.ResumeLayout(False)
        Me.pncasemaxwoodi.PerformLayout()
        Me.pnMaxMint.ResumeLayout(False)
        Me.pnMaxMint.PerformLayout()
        Me.pnMaxBlack.ResumeLayout(False)
        Me.pnMaxBlack.PerformLayout()
        Me.pnMaxApr.ResumeLayout(False)
        Me.pnMaxApr.PerformLayout()
        Me.gbProCase.ResumeLayout(False)
        Me.pnSnakeBlack.ResumeLayout(False)
        Me.pnSnakeBlack.PerformLayout()
        Me.pnProPink.ResumeLayout(False)
        Me.pnProPink.PerformLayout()
        Me.pnProRed.ResumeLayout(False)
        Me.pnProRed.PerformLayout()
        Me.pnProBlack.ResumeLayout(False)
        Me.pnProBlack.PerformLayout()
        Me.pnProBeige.ResumeLayout(False)
        Me.pnProBeige.PerformLayout()
        CType(Me.picbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBox.ResumeLayout(False)
        Me.pnbox8.ResumeLayout(False)
        Me.pnbox8.PerformLayout()
        Me.pnbox6.ResumeLayout(False)
        Me.pnbox6.PerformLayout()
        Me.pnbox5.ResumeLayout(False)
        Me.pnbox5.PerformLayout()
        Me.pnbox4.ResumeLayout(False)
        Me.pnbox4.PerformLayout()
        Me.pnbox3.ResumeLayout(False)
        Me.pnbox3.PerformLayout()
        Me.pnbox2.ResumeLayout(False)
        Me.pnbox2.PerformLayout()
        Me.pnbox1.ResumeLayout(False)
        Me.pnbox1.PerformLayout()
        Me.gbDualPro.ResumeLayout(False)
        Me.pnProBody.ResumeLayout(False)
        Me.pnProBody.PerformLayout()
        Me.pnProEye.ResumeLayout(False)
        Me.pnProEye.PerformLayout()
        Me.pnProSet.ResumeLayout(False)
        Me.pnProSet.PerformLayout()
        Me.pnProFace.ResumeLayout(False)
        Me.pnProFace.PerformLayout()
        Me.gbCDual.ResumeLayout(False)
        Me.pnMaximumAlpha.ResumeLayout(False)
        Me.pnMaximumAlpha.PerformLayout()
        Me.pneffectV3.ResumeLayout(False)
        Me.pneffectV3.PerformLayout()
        Me.pneffect.ResumeLayout(False)
        Me.pneffect.PerformLayout()
        Me.pnAlto.ResumeLayout(False)
        Me.pnAlto.PerformLayout()
        Me.gbDualAlpha.ResumeLayout(False)
        Me.pnAlphaBody.ResumeLayout(False)
        Me.pnAlphaBody.PerformLayout()
        Me.pnAlphaEye.ResumeLayout(False)
        Me.pnAlphaEye.PerformLayout()
        Me.pnAlphaSet.ResumeLayout(False)
        Me.pnAlphaSet.PerformLayout()
        Me.pnAlphaFace.ResumeLayout(False)
        Me.pnAlphaFace.PerformLayout()
        Me.pnMaximum.ResumeLayout(False)
        Me.pnMaximum.PerformLayout()
        Me.gbDualLux.ResumeLayout(False)
        Me.pnLuxBody.ResumeLayout(False)
        Me.pnLuxBody.PerformLayout()
        Me.pnLuxEye.ResumeLayout(False)
        Me.pnLuxEye.PerformLayout()
        Me.pnLuxSet.ResumeLayout(False)
        Me.pnLuxSet.PerformLayout()
        Me.pnLuxFace.ResumeLayout(False)
        Me.pnLuxFace.PerformLayout()
        Me.gbEtc.ResumeLayout(False)
        Me.gbProd.ResumeLayout(False)
        Me.pnkeyringSally.ResumeLayout(False)
        Me.pnkeyringSally.PerformLayout()
        Me.pnfirmingcollagengel.ResumeLayout(False)
        Me.pnfirmingcollagengel.PerformLayout()
        Me.pndoenaliftingcream.ResumeLayout(False)
        Me.pndoenaliftingcream.PerformLayout()
        Me.pndoenaliftingamp.ResumeLayout(False)
        Me.pndoenaliftingamp.PerformLayout()
        Me.pndoenaliftingtoner.ResumeLayout(False)
        Me.pndoenaliftingtoner.PerformLayout()
        Me.pnkeyring.ResumeLayout(False)
        Me.pnkeyring.PerformLayout()
        Me.pnelixir.ResumeLayout(False)
        Me.pnelixir.PerformLayout()
        Me.pndayshot2.ResumeLayout(False)
        Me.pndayshot2.PerformLayout()
        Me.pnbeltbag.ResumeLayout(False)
        Me.pnbeltbag.PerformLayout()
        Me.pnemsbelt.ResumeLayout(False)
        Me.pnemsbelt.PerformLayout()
        Me.pnstickjelly.ResumeLayout(False)
        Me.pnstickjelly.PerformLayout()
        Me.pngummy.ResumeLayout(False)
        Me.pngummy.PerformLayout()
        Me.pnBeautyshopbag.ResumeLayout(False)
        Me.pnBeautyshopbag.PerformLayout()
        Me.pnelihyalcream.ResumeLayout(False)
        Me.pnelihyalcream.PerformLayout()
        Me.pnelihyalamp.ResumeLayout(False)
        Me.pnelihyalamp.PerformLayout()
        Me.pnelihyaltoner.ResumeLayout(False)
        Me.pnelihyaltoner.PerformLayout()
        Me.pnelicollcream.ResumeLayout(False)
        Me.pnelicollcream.PerformLayout()
        Me.pnelicollamp.ResumeLayout(False)
        Me.pnelicollamp.PerformLayout()
        Me.Pnelicolltoner.ResumeLayout(False)
        Me.Pnelicolltoner.PerformLayout()
        Me.Pndayshot.ResumeLayout(False)
        Me.Pndayshot.PerformLayout()
        Me.pnmorningshot.ResumeLayout(False)
        Me.pnmorningshot.PerformLayout()
        Me.pnnewyearbag.ResumeLayout(False)
        Me.pnnewyearbag.PerformLayout()
        Me.pnnightshot.ResumeLayout(False)
        Me.pnnightshot.PerformLayout()
        Me.pnHyaluronic.ResumeLayout(False)
        Me.pnHyaluronic.PerformLayout()
        Me.pnFirming.ResumeLayout(False)
        Me.pnFirming.PerformLayout()
        Me.pnMeshPouch.ResumeLayout(False)
        Me.pnMeshPouch.PerformLayout()
        Me.pnMaSoo.ResumeLayout(False)
        Me.pnMaSoo.PerformLayout()
        Me.pnKolPe5.ResumeLayout(False)
        Me.pnKolPe5.PerformLayout()
        Me.pnKolPe3.ResumeLayout(False)
        Me.pnKolPe3.PerformLayout()
        Me.pnKolPe1.ResumeLayout(False)
        Me.pnKolPe1.PerformLayout()
        Me.pnHolo5.ResumeLayout(False)
        Me.pnHolo5.PerformLayout()
        Me.pnHolo3.ResumeLayout(False)
        Me.pnHolo3.PerformLayout()
        Me.pnHolo1.ResumeLayout(False)
        Me.pnHolo1.PerformLayout()
        Me.pntonerPad.ResumeLayout(False)
        Me.pntonerPad.PerformLayout()
        Me.pnCW.ResumeLayout(False)
        Me.pnCW.PerformLayout()
        Me.pnKolla_Pset.ResumeLayout(False)
        Me.pnKolla_Pset.PerformLayout()
        Me.pnKolla_Pone.ResumeLayout(False)
        Me.pnKolla_Pone.PerformLayout()
        Me.pnKollaSet.ResumeLayout(False)
        Me.pnKollaSet.PerformLayout()
        Me.pnKolla.ResumeLayout(False)
        Me.pnKolla.PerformLayout()
        Me.pnCos.ResumeLayout(False)
        Me.pnCos.PerformLayout()
        Me.pnBag.ResumeLayout(False)
        Me.pnBag.PerformLayout()
        Me.pnDust.ResumeLayout(False)
        Me.pnDust.PerformLayout()
        Me.pnSoothing.ResumeLayout(False)
        Me.pnSoothing.PerformLayout()
        Me.pnToner.ResumeLayout(False)
        Me.pnToner.PerformLayout()
        Me.pnCable.ResumeLayout(False)
        Me.pnCable.PerformLayout()
        Me.pnCharge.ResumeLayout(False)
        Me.pnCharge.PerformLayout()
        Me.pnFen.ResumeLayout(False)
        Me.pnFen.PerformLayout()
        Me.pnUmb.ResumeLayout(False)
        Me.pnUmb.PerformLayout()
        Me.pnCream.ResumeLayout(False)
        Me.pnCream.PerformLayout()
        Me.pnAmp.ResumeLayout(False)
        Me.pnAmp.PerformLayout()
        Me.pnMiniGel.ResumeLayout(False)
        Me.pnMiniGel.PerformLayout()
        Me.pnGel.ResumeLayout(False)
        Me.pnGel.PerformLayout()
        Me.pnHair.ResumeLayout(False)
        Me.pnHair.PerformLayout()
        Me.pnMask10.ResumeLayout(False)
        Me.pnMask10.PerformLayout()
        Me.pnMask5.ResumeLayout(False)
        Me.pnMask5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
