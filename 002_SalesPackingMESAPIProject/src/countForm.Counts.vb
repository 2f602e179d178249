' Shows a stock count for each product and component in its own text box. When the form loads, it
' sets its caption and then calls countSetting. countSetting fills every box with a value from
' mySQLAddress: prodComCount takes a prodDB member, and comComCount takes a comDB member. The
' values are read only once, when the form loads, and nothing in this file reads them again. The
' remaining handlers are wired to designer controls and have empty bodies, so they have no effect.
Imports System.Diagnostics.Eventing

Partial Public Class countForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the caption before loading the counts. Load runs before the form is first shown, so the
    ''' window appears only after every lookup in countSetting has returned.
    ''' </summary>
    Private Sub countForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Adds no separator between name and version. For example, projectName "P", projectVer "V"
        ' and formName "F" give the caption "PV-F".
        Me.Text = mainForm.projectName & mainForm.projectVer & "-" & formName
        countSetting()
    End Sub
    ''' <summary>
    ''' Each line is an independent synchronous lookup. The only link between them is the pairing of
    ''' one text box with one key. The calls run top to bottom, so an exception from any lookup
    ''' leaves every later box unfilled. To add an item, add one line that pairs its box with the
    ''' matching prodDB or comDB key.
    ''' </summary>
    Private Sub countSetting()
        ' Lines through txbMaximumAlpha use prodComCount and prodDB keys. The box name tracks the
        ' key name, for example txbProSet with proset.
        txbProSet.Text = mySQLAddress.prodComCount(prodDB.proset)
        txbLuxSet.Text = mySQLAddress.prodComCount(prodDB.luxset)


        txbProFace.Text = mySQLAddress.prodComCount(prodDB.proface)
        txbLuxFace.Text = mySQLAddress.prodComCount(prodDB.luxface)

        txbProEye.Text = mySQLAddress.prodComCount(prodDB.proeye)
        txbLuxEye.Text = mySQLAddress.prodComCount(prodDB.luxeye)

        txbProBody.Text = mySQLAddress.prodComCount(prodDB.probody)
        txbLuxBody.Text = mySQLAddress.prodComCount(prodDB.luxbody)

        txbMaximum.Text = mySQLAddress.prodComCount(prodDB.maximum)

        txbAlphaSet.Text = mySQLAddress.prodComCount(prodDB.alphaSet)
        txbAlphaFace.Text = mySQLAddress.prodComCount(prodDB.alphaFace)
        txbAlphaEye.Text = mySQLAddress.prodComCount(prodDB.alphaEye)
        txbAlphaBody.Text = mySQLAddress.prodComCount(prodDB.alphaBody)

        txbAlto.Text = mySQLAddress.prodComCount(prodDB.alto)

        txbeffect.Text = mySQLAddress.prodComCount(prodDB.effect)
        txbeffectV3.Text = mySQLAddress.prodComCount(prodDB.effectV3)

        txbMaximumAlpha.Text = mySQLAddress.prodComCount(prodDB.maximumAlpha)


        ' From here on, every box uses comComCount with a comDB key. A prodDB key passed here
        ' would be the wrong enumeration. The box names do not always follow the key names, so
        ' check a pairing by its key.
        txbMask5.Text = mySQLAddress.comComCount(comDB.mask5)
        txbMask10.Text = mySQLAddress.comComCount(comDB.mask10)
        txbHair.Text = mySQLAddress.comComCount(comDB.hairband)
        txbGel.Text = mySQLAddress.comComCount(comDB.gel)
        txbMiniGel.Text = mySQLAddress.comComCount(comDB.minigel)
        txbAmp.Text = mySQLAddress.comComCount(comDB.ample)
        txbCream.Text = mySQLAddress.comComCount(comDB.cream)
        txbUmb.Text = mySQLAddress.comComCount(comDB.umb)
        txbFen.Text = mySQLAddress.comComCount(comDB.fen)
        txbCharge.Text = mySQLAddress.comComCount(comDB.charger)
        txbCable.Text = mySQLAddress.comComCount(comDB.cable)
        txbToner.Text = mySQLAddress.comComCount(comDB.toner)
        txbSoothing.Text = mySQLAddress.comComCount(comDB.soothing)
        txbDust.Text = mySQLAddress.comComCount(comDB.dustbag)
        txbBag.Text = mySQLAddress.comComCount(comDB.bag)
        txbCos.Text = mySQLAddress.comComCount(comDB.cosbag)
        ' The six box text boxes read keys car1 to car6 in order.
        txbbox1.Text = mySQLAddress.comComCount(comDB.car1)
        txbbox2.Text = mySQLAddress.comComCount(comDB.car2)
        txbbox3.Text = mySQLAddress.comComCount(comDB.car3)
        txbbox4.Text = mySQLAddress.comComCount(comDB.car4)
        txbbox5.Text = mySQLAddress.comComCount(comDB.car5)
        txbbox6.Text = mySQLAddress.comComCount(comDB.car6)

        txbProBlack.Text = mySQLAddress.comComCount(comDB.problack)
        txbProBeige.Text = mySQLAddress.comComCount(comDB.probeige)
        txbProRed.Text = mySQLAddress.comComCount(comDB.prored)
        txbProPink.Text = mySQLAddress.comComCount(comDB.propink)

        txbMaxBlack.Text = mySQLAddress.comComCount(comDB.maxblack)
        txbMaxApr.Text = mySQLAddress.comComCount(comDB.maxapr)
        txbMaxMint.Text = mySQLAddress.comComCount(comDB.maxmint)
        txbMaxBeige.Text = mySQLAddress.comComCount(comDB.maxbeige)
        txbMaxPurple.Text = mySQLAddress.comComCount(comDB.maxPurple)
        ' txbSnakeBlack reads proSnakeBlack, which has a "pro" prefix, even though the box sits
        ' next to the max colour boxes.
        txbSnakeBlack.Text = mySQLAddress.comComCount(comDB.proSnakeBlack)
        txbKolla.Text = mySQLAddress.comComCount(comDB.kollagen)
        txbKollaSet.Text = mySQLAddress.comComCount(comDB.kollagenset)
        txbKolla_Pone.Text = mySQLAddress.comComCount(comDB.kollagen_P)
        txbKolla_Pset.Text = mySQLAddress.comComCount(comDB.kollagenset_P)
        txbCW.Text = mySQLAddress.comComCount(comDB.cleansingWater)
        txbtonerPad.Text = mySQLAddress.comComCount(comDB.tonerPad)

        txbMaxSafBK.Text = mySQLAddress.comComCount(comDB.maxSaffianoBK)
        txbHolo1.Text = mySQLAddress.comComCount(comDB.hologram1)
        txbHolo3.Text = mySQLAddress.comComCount(comDB.hologram3)
        txbHolo5.Text = mySQLAddress.comComCount(comDB.hologram5)

        ' txbMaxSafPp reads caseSaffianoPp, not a key with a max prefix.
        txbMaxSafPp.Text = mySQLAddress.comComCount(comDB.caseSaffianoPp)
        txbMaxYellow.Text = mySQLAddress.comComCount(comDB.maxYellow)
        txbKolPe1.Text = mySQLAddress.comComCount(comDB.Kollagen_Pe1)
        txbKolPe3.Text = mySQLAddress.comComCount(comDB.Kollagen_Pe3)
        txbKolPe5.Text = mySQLAddress.comComCount(comDB.Kollagen_Pe5)

        ' These two boxes read the ATCircleCase and APSquareCase keys.
        txbATCircle.Text = mySQLAddress.comComCount(comDB.ATCircleCase)
        txbAPSquare.Text = mySQLAddress.comComCount(comDB.APSquareCase)
        txbMaxPeach.Text = mySQLAddress.comComCount(comDB.maxPeach)

        txbMaSoo.Text = mySQLAddress.comComCount(comDB.massageSoothing)
        txbMaxSMint.Text = mySQLAddress.comComCount(comDB.maxSMint)

        txbMeshPouch.Text = mySQLAddress.comComCount(comDB.meshpouch)
        txbFirming.Text = mySQLAddress.comComCount(comDB.firmingAmp)
        txbHyaluronic.Text = mySQLAddress.comComCount(comDB.hyaluronicAmp)

        txbnightshot.Text = mySQLAddress.comComCount(comDB.nightshot)
        txbmorningshot.Text = mySQLAddress.comComCount(comDB.morningshot)
        txbcasemaxwoodi.Text = mySQLAddress.comComCount(comDB.casemaxwoodi)

        txbelicolltoner.Text = mySQLAddress.comComCount(comDB.Elicolltoner)
        txbelicollamp.Text = mySQLAddress.comComCount(comDB.Elicollamp)
        txbelicollcream.Text = mySQLAddress.comComCount(comDB.Elicollcream)

        txbelihyaltoner.Text = mySQLAddress.comComCount(comDB.Elihyaltoner)
        txbelihyalamp.Text = mySQLAddress.comComCount(comDB.Elihyalamp)
        txbelihyalcream.Text = mySQLAddress.comComCount(comDB.Elihyalcream)

        txbdayshot.Text = mySQLAddress.comComCount(comDB.Dayshot)

        txbBeautyshopbag.Text = mySQLAddress.comComCount(comDB.Beautyshopbag)

        txbgummy.Text = mySQLAddress.comComCount(comDB.Gummy)

        txbstickjelly.Text = mySQLAddress.comComCount(comDB.Stickjelly)
        txbnewyearbag.Text = mySQLAddress.comComCount(comDB.Newyearbag)

        txbemsbelt.Text = mySQLAddress.comComCount(comDB.Emsbelt)
        txbbeltbag.Text = mySQLAddress.comComCount(comDB.Beltbag)
        txbDayshot2.Text = mySQLAddress.comComCount(comDB.Dayshot2)

        txbelixir.Text = mySQLAddress.comComCount(comDB.Elixir)
        ' txbbox8 reads car8, which continues the naming used for txbbox1 to txbbox6.
        txbbox8.Text = mySQLAddress.comComCount(comDB.car8)

        txbkeyring.Text = mySQLAddress.comComCount(comDB.keyring)
        txbdoenaliftingtoner.Text = mySQLAddress.comComCount(comDB.DoenaLiftingToner)
        txbdoenaliftingamp.Text = mySQLAddress.comComCount(comDB.DoenaLiftingAmp)
        txbdoenaliftingcream.Text = mySQLAddress.comComCount(comDB.DoenaLiftingCream)
        txbfirmingcollagengel.Text = mySQLAddress.comComCount(comDB.FirmingCollagenGel)
        txbkeyringSally.Text = mySQLAddress.comComCount(comDB.keyringSally)

    End Sub
    ''' <summary>
    ''' One empty handler covers both lbnightshot and lbnewyearbag. Clicking either label does
    ''' nothing.
    ''' </summary>
    Private Sub lbnightshot_Click(sender As Object, e As EventArgs) Handles lbnightshot.Click, lbnewyearbag.Click

    End Sub

    Private Sub lbMask10_Click(sender As Object, e As EventArgs) Handles lbMask10.Click

    End Sub

    Private Sub pnMask5_Paint(sender As Object, e As PaintEventArgs) Handles pnMask5.Paint

    End Sub

    Private Sub lbUmb_Click(sender As Object, e As EventArgs) Handles lbUmb.Click

    End Sub

    Private Sub gbProd_Enter(sender As Object, e As EventArgs) Handles gbProd.Enter

    End Sub

    Private Sub lbelicolltoner_Click(sender As Object, e As EventArgs) Handles lbelicolltoner.Click

    End Sub

    Private Sub lbelicollamp_Click(sender As Object, e As EventArgs) Handles lbelicollamp.Click

    End Sub

    Private Sub lbelicollcream_Click(sender As Object, e As EventArgs) Handles lbelicollcream.Click

    End Sub

    ''' <summary>
    ''' This single empty handler is wired to seven labels. Code added here would run for a click on
    ''' any of them, and sender tells which label was clicked.
    ''' </summary>
    Private Sub lbgummy_Click(sender As Object, e As EventArgs) Handles lbgummy.Click, lbBeautyshopbag.Click, lbstickjelly.Click, lbbeltbag.Click, lbemsbelt.Click, lbdayshot2.Click, lbelixir.Click

    End Sub

    ''' <summary>
    ''' Fires when countSetting assigns txbAlto.Text, but does nothing. Any logic added here would
    ''' run during form load.
    ''' </summary>
    Private Sub txbAlto_TextChanged(sender As Object, e As EventArgs) Handles txbAlto.TextChanged

    End Sub

    Private Sub pnProBlack_Paint(sender As Object, e As PaintEventArgs) Handles pnProBlack.Paint

    End Sub

    Private Sub gbMaxCase_Enter(sender As Object, e As EventArgs) Handles gbMaxCase.Enter

    End Sub

    ''' <summary>
    ''' Also fires during countSetting, when txbelixir is filled near the end of the list.
    ''' </summary>
    Private Sub txbelixir_TextChanged(sender As Object, e As EventArgs) Handles txbelixir.TextChanged

    End Sub

    ''' <summary>
    ''' TextBox1 is not filled by countSetting, so this handler fires only on other changes to its
    ''' text.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
