Imports System.Diagnostics.Eventing

Partial Public Class countForm
    Inherits System.Windows.Forms.Form

    Private Sub countForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The title joins name and version with no separator, then adds "-" and formName. For
        ' example, "Pack", "1.2" and "Count" give "Pack1.2-Count".
        Me.Text = mainForm.projectName & mainForm.projectVer & "-" & formName
        countSetting()
    End Sub
    ''' <summary>
    ''' Copies each tally slot into its field once per call. Nothing here reads the tally again, so
    ''' the fields keep the counts from that call until it runs again.
    ''' </summary>
    Private Sub countSetting()
        ' Product slots are read from index 1 upward; index 0 of prodComCount is never read here.
        txbProSet.Text = mySQLAddress.prodComCount(1)
        txbLuxSet.Text = mySQLAddress.prodComCount(2)


        txbProFace.Text = mySQLAddress.prodComCount(3)
        txbLuxFace.Text = mySQLAddress.prodComCount(4)

        txbProEye.Text = mySQLAddress.prodComCount(5)
        txbLuxEye.Text = mySQLAddress.prodComCount(6)

        txbProBody.Text = mySQLAddress.prodComCount(7)
        txbLuxBody.Text = mySQLAddress.prodComCount(8)

        txbMaximum.Text = mySQLAddress.prodComCount(9)

        txbAlphaSet.Text = mySQLAddress.prodComCount(10)
        txbAlphaFace.Text = mySQLAddress.prodComCount(11)
        txbAlphaEye.Text = mySQLAddress.prodComCount(12)
        txbAlphaBody.Text = mySQLAddress.prodComCount(13)

        txbAlto.Text = mySQLAddress.prodComCount(14)

        txbeffect.Text = mySQLAddress.prodComCount(15)
        txbeffectV3.Text = mySQLAddress.prodComCount(16)

        txbMaximumAlpha.Text = mySQLAddress.prodComCount(17)


        ' Each field is tied to a fixed component slot. The line order does not have to follow the
        ' slot numbers, but changing a number makes a field show another item's count.
        txbMask5.Text = mySQLAddress.comComCount(0)
        txbMask10.Text = mySQLAddress.comComCount(1)
        txbHair.Text = mySQLAddress.comComCount(2)
        txbGel.Text = mySQLAddress.comComCount(3)
        txbMiniGel.Text = mySQLAddress.comComCount(4)
        txbAmp.Text = mySQLAddress.comComCount(5)
        txbCream.Text = mySQLAddress.comComCount(6)
        txbUmb.Text = mySQLAddress.comComCount(7)
        txbFen.Text = mySQLAddress.comComCount(8)
        txbCharge.Text = mySQLAddress.comComCount(9)
        txbCable.Text = mySQLAddress.comComCount(10)
        txbToner.Text = mySQLAddress.comComCount(11)
        ' Slots 20 and 28–30 are read out of numeric order, and slot 21 is not shown on this
        ' screen.
        txbSoothing.Text = mySQLAddress.comComCount(20)
        txbDust.Text = mySQLAddress.comComCount(30)
        txbBag.Text = mySQLAddress.comComCount(28)
        txbCos.Text = mySQLAddress.comComCount(29)
        txbbox1.Text = mySQLAddress.comComCount(22)
        txbbox2.Text = mySQLAddress.comComCount(23)
        txbbox3.Text = mySQLAddress.comComCount(24)
        txbbox4.Text = mySQLAddress.comComCount(25)
        txbbox5.Text = mySQLAddress.comComCount(26)
        txbbox6.Text = mySQLAddress.comComCount(27)

        txbProBlack.Text = mySQLAddress.comComCount(12)
        txbProBeige.Text = mySQLAddress.comComCount(13)
        txbProRed.Text = mySQLAddress.comComCount(14)
        txbProPink.Text = mySQLAddress.comComCount(15)

        txbMaxBlack.Text = mySQLAddress.comComCount(16)
        txbMaxApr.Text = mySQLAddress.comComCount(17)
        txbMaxMint.Text = mySQLAddress.comComCount(18)
        txbMaxBeige.Text = mySQLAddress.comComCount(19)
        ' Slot 31 and the slots after it continue the case colours and later items, after the
        ' group of boxes and bags above.
        txbMaxPurple.Text = mySQLAddress.comComCount(31)
        txbSnakeBlack.Text = mySQLAddress.comComCount(32)
        txbKolla.Text = mySQLAddress.comComCount(33)
        txbKollaSet.Text = mySQLAddress.comComCount(34)
        txbKolla_Pone.Text = mySQLAddress.comComCount(35)
        txbKolla_Pset.Text = mySQLAddress.comComCount(36)
        txbCW.Text = mySQLAddress.comComCount(37)
        txbtonerPad.Text = mySQLAddress.comComCount(38)

        txbMaxSafBK.Text = mySQLAddress.comComCount(39)
        txbHolo1.Text = mySQLAddress.comComCount(40)
        txbHolo3.Text = mySQLAddress.comComCount(41)
        txbHolo5.Text = mySQLAddress.comComCount(42)

        txbMaxSafPp.Text = mySQLAddress.comComCount(43)
        txbMaxYellow.Text = mySQLAddress.comComCount(44)
        txbKolPe1.Text = mySQLAddress.comComCount(45)
        txbKolPe3.Text = mySQLAddress.comComCount(46)
        txbKolPe5.Text = mySQLAddress.comComCount(47)

        txbATCircle.Text = mySQLAddress.comComCount(48)
        txbAPSquare.Text = mySQLAddress.comComCount(49)
        txbMaxPeach.Text = mySQLAddress.comComCount(50)

        txbMaSoo.Text = mySQLAddress.comComCount(51)
        txbMaxSMint.Text = mySQLAddress.comComCount(52)

        txbMeshPouch.Text = mySQLAddress.comComCount(53)
        txbFirming.Text = mySQLAddress.comComCount(54)
        txbHyaluronic.Text = mySQLAddress.comComCount(55)

        txbnightshot.Text = mySQLAddress.comComCount(56)
        txbmorningshot.Text = mySQLAddress.comComCount(57)
        txbcasemaxwoodi.Text = mySQLAddress.comComCount(58)

        txbelicolltoner.Text = mySQLAddress.comComCount(59)
        txbelicollamp.Text = mySQLAddress.comComCount(60)
        txbelicollcream.Text = mySQLAddress.comComCount(61)

        txbelihyaltoner.Text = mySQLAddress.comComCount(62)
        txbelihyalamp.Text = mySQLAddress.comComCount(63)
        txbelihyalcream.Text = mySQLAddress.comComCount(64)

        txbdayshot.Text = mySQLAddress.comComCount(65)

        txbBeautyshopbag.Text = mySQLAddress.comComCount(66)

        txbgummy.Text = mySQLAddress.comComCount(67)

        txbstickjelly.Text = mySQLAddress.comComCount(68)
        txbnewyearbag.Text = mySQLAddress.comComCount(69)

        txbemsbelt.Text = mySQLAddress.comComCount(70)
        txbbeltbag.Text = mySQLAddress.comComCount(71)
        txbDayshot2.Text = mySQLAddress.comComCount(72)

        txbelixir.Text = mySQLAddress.comComCount(73)
        ' box8 reads slot 88, not 74; slots 74–87 are not shown on this screen.
        txbbox8.Text = mySQLAddress.comComCount(88)

        ' Slots 89–94 fill the fields declared WithEvents at the top of this part of the class.
        txbkeyring.Text = mySQLAddress.comComCount(89)
        txbdoenaliftingtoner.Text = mySQLAddress.comComCount(90)
        txbdoenaliftingamp.Text = mySQLAddress.comComCount(91)
        txbdoenaliftingcream.Text = mySQLAddress.comComCount(92)
        txbfirmingcollagengel.Text = mySQLAddress.comComCount(93)
        txbkeyringSally.Text = mySQLAddress.comComCount(94)

    End Sub
    ''' <summary>
    ''' One empty handler serves several labels through its Handles list, so clicks on those labels
    ''' do nothing beyond the default behaviour.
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
    ''' A label removed from the form must also be taken out of this Handles list, or the class will
    ''' not compile.
    ''' </summary>
    Private Sub lbgummy_Click(sender As Object, e As EventArgs) Handles lbgummy.Click, lbBeautyshopbag.Click, lbstickjelly.Click, lbbeltbag.Click, lbemsbelt.Click, lbdayshot2.Click, lbelixir.Click

    End Sub

    Private Sub txbAlto_TextChanged(sender As Object, e As EventArgs) Handles txbAlto.TextChanged

    End Sub

    Private Sub pnProBlack_Paint(sender As Object, e As PaintEventArgs) Handles pnProBlack.Paint

    End Sub

    Private Sub gbMaxCase_Enter(sender As Object, e As EventArgs) Handles gbMaxCase.Enter

    End Sub

    Private Sub txbelixir_TextChanged(sender As Object, e As EventArgs) Handles txbelixir.TextChanged

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
