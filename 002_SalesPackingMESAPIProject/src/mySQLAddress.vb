''' <summary>
''' Holds the shared lookup data for packing counts and table addresses: two enums number the
''' products and accessories, and arrays sized from those enums keep per-item counts, slash-joined
''' serial strings and name strings. packingCountset checks an incoming item code against the enum
''' ranges and adds its quantity into prodInCount or comInCount, and for products also appends the
''' serial to prodInSerial. countCommandFunc fills countCommand with one of three 120-entry name
''' sets chosen by packing mode, products first and accessories after them, and countDBCommand fills
''' prodPackCommand with one serial name per product. Both arrays hold only Nothing until their
''' filling routine has run. The apply fields at the end each take either a main or a test qualified
''' table name from the private constants.
''' </summary>
Module mySQLAddress
    ''' <summary>
    ''' Packing modes taken by countCommandFunc as a Short: each value picks a whole set of count
    ''' names, so adding a mode means adding a full Case that writes all 120 slots.
    ''' </summary>
    Enum countSaveList
        normal = 0
        autopack = 1
        autoWeight = 2
    End Enum
    ''' <summary>
    ''' Kinds of item code: 0 for products and 1 for accessories. packingCountset compares dbType
    ''' with the literal 0 rather than this enum, so any value other than 0 goes down the accessory
    ''' path.
    ''' </summary>
    Enum dbCode
        prodDBcode = 0
        comDBcode = 1
    End Enum
    ''' <summary>
    ''' GetNames counts the members of prodDB, so the value follows the enum: with the 18 names
    ''' below it is 17. Field initializers in a module run in textual order, so this line must stay
    ''' above the arrays that use it as their upper bound.
    ''' </summary>
    Public prodDB_max_index As Integer = [Enum].GetNames(GetType(prodDB)).Length - 1
    ''' <summary>
    ''' VB array declarations give an upper bound, not a length, so each of these arrays has
    ''' prodDB_max_index + 1 = 18 slots, one per prodDB member, and is indexed directly by the enum
    ''' value.
    ''' </summary>
    Public prodDBCount(prodDB_max_index) As Integer
    Public prodInCount(prodDB_max_index) As Integer
    Public prodComCount(prodDB_max_index) As Integer
    ''' <summary>
    ''' One slash-separated string of serials per product, built up by packingCountset; the
    ''' packingCount slot at index 0 is never written here, because that routine rejects product
    ''' code 0.
    ''' </summary>
    Public prodInSerial(prodDB_max_index) As String
    ''' <summary>
    ''' Per-product serial name strings set by countDBCommand, indexed by prodDB value just like
    ''' prodInSerial, so the serial string and its name share an index.
    ''' </summary>
    Public prodPackCommand(prodDB_max_index) As String
    ''' <summary>
    ''' Member order fixes the indices used everywhere in this module: packingCount is 0, proset is
    ''' 1 and maximumAlpha is 17. Inserting a member anywhere but the end shifts every later index
    ''' and forces matching changes in countCommandFunc slots 0 to 17 and in countDBCommand.
    ''' </summary>
    Enum prodDB
        ''' <summary>
        ''' Index 0 is not a product: packingCountset accepts product codes from 1 only, and slot 0
        ''' of countCommand receives the mode's overall count name instead of an item name.
        ''' </summary>
        packingCount
        proset
        luxset
        proface
        luxface
        proeye
        luxeye
        probody
        luxbody
        maximum
        alphaSet
        alphaFace
        alphaEye
        alphaBody
        alto
        effect
        effectV3
        maximumAlpha
    End Enum
    ''' <summary>
    ''' Computed the same way as prodDB_max_index: comDB has 102 names, so this is 101, and the
    ''' three accessory arrays below get 102 slots each.
    ''' </summary>
    Public comDB_max_index As Integer = [Enum].GetNames(GetType(comDB)).Length - 1
    Public comDBCount(comDB_max_index) As Integer
    Public comInCount(comDB_max_index) As Integer
    Public comComCount(comDB_max_index) As Integer
    ''' <summary>
    ''' Accessory numbering, starting at 0 with mask5, which packingCountset accepts, unlike product
    ''' code 0. Accessory value j maps to countCommand slot 18 + j, the offset being the product
    ''' array length, so adding a member at the end grows countCommand automatically but still needs
    ''' a new line in each of the three Cases of countCommandFunc.
    ''' </summary>
    Enum comDB
        mask5
        mask10
        hairband
        gel
        minigel
        ample
        cream
        umb
        fen
        charger
        cable
        toner
        problack
        probeige
        prored
        propink
        maxblack
        maxapr
        maxmint
        maxbeige
        soothing
        car0
        car1
        car2
        car3
        car4
        car5
        car6
        bag
        cosbag
        dustbag
        maxPurple
        proSnakeBlack
        kollagen
        kollagenset
        kollagen_P
        kollagenset_P
        cleansingWater
        tonerPad
        maxSaffianoBK
        hologram1
        hologram3
        hologram5
        caseSaffianoPp
        maxYellow
        Kollagen_Pe1
        Kollagen_Pe3
        Kollagen_Pe5
        ATCircleCase
        APSquareCase
        maxPeach
        massageSoothing
        maxSMint
        meshpouch
        firmingAmp
        hyaluronicAmp
        nightshot
        morningshot
        casemaxwoodi
        Elicolltoner
        Elicollamp
        Elicollcream
        Elihyaltoner
        Elihyalamp
        Elihyalcream
        Dayshot
        Beautyshopbag
        Gummy
        Stickjelly
        Newyearbag
        Emsbelt
        Beltbag
        Dayshot2
        Elixir
        Elixirpremium
        Emsbeltcontrollset
        FabricBag
        Goldshopbag
        MorNigshotset
        CTBox
        ElesqLiftingToner
        ElesqLiftingCeam
        ElesqLiftingECream
        ElesqLiftingAmp
        ElesqAquaToner
        ElesqAquaCeam
        ElesqAquaECream
        ElesqAquaAmp
        car8
        keyring
        DoenaLiftingToner
        DoenaLiftingAmp
        DoenaLiftingCream
        FirmingCollagenGel
        keyringSally
        beautykitHairband
        beautykitMirrorS
        beautykitMirrorL
        bloomingMoistureGel150
        firmingCollagenGel150
        tweedCase
        ''' <summary>
        ''' Last member, value 101, which lands in countCommand slot 18 + 101 = 119, the final slot
        ''' of that array.
        ''' </summary>
        bloomingMoistureGel250
    End Enum
    ''' <summary>
    ''' Upper bound 18 + 102 - 1 = 119, giving 120 slots: products at 0 to 17, accessories at 18 to
    ''' 119. It reads Length from prodInCount and comInCount, so it must stay below both
    ''' declarations, or those arrays would still be Nothing when this initializer runs.
    ''' </summary>
    Public countCommand(prodInCount.Length + comInCount.Length - 1) As String
    ''' <summary>
    ''' Adds ckCount to one item's running count. It has no As clause, so it returns an Object
    ''' holding True when the code is rejected and False once the count has been added. A dbType of
    ''' 0 selects the product arrays; any other value selects the accessory arrays, and then the
    ''' serial argument is ignored.
    ''' </summary>
    Public Function packingCountset(dbType As Short, prodCode As Short, ckCount As Short, serial As String)
        If dbType = 0 Then '제품일때
            ' Valid product codes are 1 to 17, matching prodDB from proset to maximumAlpha. A code
            ' of 0, or 18 or above, shows the error box and returns True without touching any
            ' array.
            If prodCode >= 1 And prodCode <= prodDB_max_index Then
                ' The Short quantity widens to Integer and is added as given, so repeated calls
                ' keep adding up, for example 1 then 2 gives 3 for that product.
                prodInCount(prodCode) += ckCount
                ' In VB a string compared with Nothing by = also matches the empty string, so both
                ' an untouched slot and one holding "" start a fresh list instead of getting a
                ' leading slash.
                If prodInSerial(prodCode) = Nothing Then
                    prodInSerial(prodCode) = serial
                Else
                    ' Later serials are appended with a slash separator: after serials A1 then B2
                    ' for the same product code the slot holds "A1/B2", in call order.
                    prodInSerial(prodCode) = prodInSerial(prodCode) & "/" & serial

                End If
            Else
                ' MsgBox blocks until the operator closes the box, and only then is True returned;
                ' the caller cannot tell a product range error from an accessory one.
                MsgBox("잘못된 데이터가 개입되었습니다", vbCritical)
                Return True
            End If
        Else '부속품 일때
            ' Accessory codes run from 0 to comDB_max_index, so every comDB member including mask5
            ' is accepted, for example a code of 101 updates the last slot and 102 is rejected.
            If prodCode >= 0 And prodCode <= comDB_max_index Then
                ' Only the quantity is kept for accessories; there is no serial array on this
                ' side, so serial plays no part in this branch.
                comInCount(prodCode) += ckCount
            Else
                MsgBox("잘못된 데이터가 개입되었습니다", vbCritical)
                Return True
            End If
        End If
        ' Reached only after one count was added in either branch, so False here means success.
        Return False
    End Function

    ''' <summary>
    ''' Overwrites every slot of countCommand with the name set of one mode, so whatever mode ran
    ''' last decides what the array holds. A saveType that matches no Case leaves the previous
    ''' contents, or Nothing before the first call, in place.
    ''' </summary>
    Public Sub countCommandFunc(ByVal saveType As Short)
        Select Case saveType '0 = 일런번호로 포장, 1 = 오토팩 포장, 2 = 유저가 무게측정후 포장
            Case countSaveList.normal
                ' Slot 0 lines up with prodDB.packingCount and receives the mode's overall count
                ' name rather than an item name.
                countCommand(0) = "PackingCount"
                ' Slots 1 to 17 follow prodDB order exactly, so slot n names the product whose
                ' prodDB value is n.
                countCommand(1) = "ProSetCnt"
                countCommand(2) = "LuxSetCnt"
                countCommand(3) = "ProFaceCnt"
                countCommand(4) = "LuxFaceCnt"
                countCommand(5) = "ProEyeCnt"
                countCommand(6) = "LuxEyeCnt"
                countCommand(7) = "ProBodyCnt"
                countCommand(8) = "LuxBodyCnt"
                countCommand(9) = "MAXIMUMCnt"
                countCommand(10) = "AlphaSetCnt"
                countCommand(11) = "AlphaFaceCnt"
                countCommand(12) = "AlphaEyeCnt"
                countCommand(13) = "AlphaBodyCnt"
                countCommand(14) = "AltoCnt"
                countCommand(15) = "EffectCnt"
                countCommand(16) = "EffectV3Cnt"
                countCommand(17) = "MAXIMUMALPHACnt"
                ' Accessory slots are written as the product array length plus the comDB value:
                ' mask5 is 0, so it goes to slot 18 + 0 = 18.
                countCommand(prodInCount.Length + 0) = "Mask5Cnt"
                countCommand(prodInCount.Length + 1) = "Mask10Cnt"
                countCommand(prodInCount.Length + 2) = "HairBandCnt"
                countCommand(prodInCount.Length + 3) = "GelCnt"
                ' Irregular strings such as this one without the Cnt suffix are repeated the same
                ' way, with a prefix added, in the autopack and autoWeight Cases, so the three
                ' lists stay parallel slot for slot.
                countCommand(prodInCount.Length + 4) = "MiniGel"
                countCommand(prodInCount.Length + 5) = "AmpleCnt"
                countCommand(prodInCount.Length + 6) = "CreamCnt"
                countCommand(prodInCount.Length + 7) = "UmbrellaCnt"
                countCommand(prodInCount.Length + 8) = "FenCnt"
                countCommand(prodInCount.Length + 9) = "ChargerCnt"
                countCommand(prodInCount.Length + 10) = "CableCnt"
                countCommand(prodInCount.Length + 11) = "TonerCnt"
                countCommand(prodInCount.Length + 12) = "CasePROBlack"
                countCommand(prodInCount.Length + 13) = "CasePROBeige"
                countCommand(prodInCount.Length + 14) = "CasePRORed"
                countCommand(prodInCount.Length + 15) = "CasePROPink"
                countCommand(prodInCount.Length + 16) = "CaseMAXBlack"
                countCommand(prodInCount.Length + 17) = "CaseMAXApr"
                countCommand(prodInCount.Length + 18) = "CaseMAXMint"
                countCommand(prodInCount.Length + 19) = "CaseMAXBeige"
                countCommand(prodInCount.Length + 20) = "SoothingGelCnt"
                ' The carton entries car0 to car6 are comDB values 21 to 27 and fill slots 39 to
                ' 45; car8 sits much later, at value 88.
                countCommand(prodInCount.Length + 21) = "Carton0Cnt"
                countCommand(prodInCount.Length + 22) = "Carton1Cnt"
                countCommand(prodInCount.Length + 23) = "Carton2Cnt"
                countCommand(prodInCount.Length + 24) = "Carton3Cnt"
                countCommand(prodInCount.Length + 25) = "Carton4Cnt"
                countCommand(prodInCount.Length + 26) = "Carton5Cnt"
                countCommand(prodInCount.Length + 27) = "Carton6Cnt"
                countCommand(prodInCount.Length + 28) = "BagCnt"
                countCommand(prodInCount.Length + 29) = "CosBagCnt"
                countCommand(prodInCount.Length + 30) = "DustBagCnt"
                countCommand(prodInCount.Length + 31) = "CaseMAXPurple"
                countCommand(prodInCount.Length + 32) = "CasePROSnakeBlack"
                countCommand(prodInCount.Length + 33) = "KollagenCnt"
                countCommand(prodInCount.Length + 34) = "KollagenSetCnt"
                countCommand(prodInCount.Length + 35) = "Kollagen_PCnt"
                countCommand(prodInCount.Length + 36) = "KollagenSet_PCnt"
                countCommand(prodInCount.Length + 37) = "CleansingWaterCnt"
                countCommand(prodInCount.Length + 38) = "TonerPadCnt"
                countCommand(prodInCount.Length + 39) = "CaseMaxSafBK"
                countCommand(prodInCount.Length + 40) = "Hologram_1Cnt"
                countCommand(prodInCount.Length + 41) = "Hologram_3Cnt"
                countCommand(prodInCount.Length + 42) = "Hologram_5Cnt"
                countCommand(prodInCount.Length + 43) = "CaseMaxSafPp"
                countCommand(prodInCount.Length + 44) = "CaseMaxYellow"
                countCommand(prodInCount.Length + 45) = "Kollagen_Pe1Cnt"
                countCommand(prodInCount.Length + 46) = "Kollagen_Pe3Cnt"
                countCommand(prodInCount.Length + 47) = "Kollagen_Pe5Cnt"
                countCommand(prodInCount.Length + 48) = "ATCircleCaseCnt"
                countCommand(prodInCount.Length + 49) = "APSquareCaseCnt"
                countCommand(prodInCount.Length + 50) = "CaseMAXPeach"
                countCommand(prodInCount.Length + 51) = "MasSoothingCnt"
                countCommand(prodInCount.Length + 52) = "CaseMAXSMint"
                countCommand(prodInCount.Length + 53) = "MeshPouchCnt"
                countCommand(prodInCount.Length + 54) = "FirmingAmpCnt"
                countCommand(prodInCount.Length + 55) = "HyaluronicAmpCnt"
                countCommand(prodInCount.Length + 56) = "nightshotcnt"
                countCommand(prodInCount.Length + 57) = "morningshotcnt"
                countCommand(prodInCount.Length + 58) = "casemaxwoodicnt"
                countCommand(prodInCount.Length + 59) = "Elicolltonercnt"
                countCommand(prodInCount.Length + 60) = "Elicollampcnt"
                countCommand(prodInCount.Length + 61) = "Elicollcreamcnt"
                countCommand(prodInCount.Length + 62) = "Elihyaltonercnt"
                countCommand(prodInCount.Length + 63) = "Elihyalampcnt"
                countCommand(prodInCount.Length + 64) = "Elihyalcreamcnt"
                countCommand(prodInCount.Length + 65) = "Dayshotcnt"
                countCommand(prodInCount.Length + 66) = "Beautyshopbagcnt"
                countCommand(prodInCount.Length + 67) = "Gummycnt"
                countCommand(prodInCount.Length + 68) = "Stickjellycnt"
                countCommand(prodInCount.Length + 69) = "Newyearbagcnt"
                countCommand(prodInCount.Length + 70) = "Emsbeltcnt"
                countCommand(prodInCount.Length + 71) = "Beltbagcnt"
                countCommand(prodInCount.Length + 72) = "Dayshot2cnt"
                countCommand(prodInCount.Length + 73) = "Elixircnt"
                countCommand(prodInCount.Length + 74) = "Elixirpremiumcnt"
                countCommand(prodInCount.Length + 75) = "Emsbeltcontrollsetcnt"
                countCommand(prodInCount.Length + 76) = "FabricBagcnt"
                countCommand(prodInCount.Length + 77) = "Goldshopbagcnt"
                countCommand(prodInCount.Length + 78) = "MorNigshotsetcnt"
                countCommand(prodInCount.Length + 79) = "CTBoxcnt"
                countCommand(prodInCount.Length + 80) = "ElesqLiftingTonercnt"
                countCommand(prodInCount.Length + 81) = "ElesqLiftingCeamcnt"
                countCommand(prodInCount.Length + 82) = "ElesqLiftingECreamcnt"
                countCommand(prodInCount.Length + 83) = "ElesqLiftingAmpcnt"
                countCommand(prodInCount.Length + 84) = "ElesqAquaTonercnt"
                countCommand(prodInCount.Length + 85) = "ElesqAquaCeamcnt"
                countCommand(prodInCount.Length + 86) = "ElesqAquaECreamcnt"
                countCommand(prodInCount.Length + 87) = "ElesqAquaAmpcnt"
                ' car8 is comDB value 88, so its name lands in slot 18 + 88 = 106, far from the
                ' other carton entries, because the enum numbering rather than the name decides
                ' the slot.
                countCommand(prodInCount.Length + 88) = "Carton8Cnt"
                countCommand(prodInCount.Length + 89) = "KeyringCnt"
                countCommand(prodInCount.Length + 90) = "DoenaLiftingTonercnt"
                countCommand(prodInCount.Length + 91) = "DoenaLiftingAmpcnt"
                countCommand(prodInCount.Length + 92) = "DoenaLiftingCreamcnt"
                countCommand(prodInCount.Length + 93) = "FirmingCollagenGelcnt"
                countCommand(prodInCount.Length + 94) = "KeyringSallyCnt"
                countCommand(prodInCount.Length + 95) = "BeautykitHairbandCnt"
                countCommand(prodInCount.Length + 96) = "BeautykitMirrorSCnt"
                countCommand(prodInCount.Length + 97) = "BeautykitMirrorLCnt"
                countCommand(prodInCount.Length + 98) = "BloomingMoistureGel150Cnt"
                countCommand(prodInCount.Length + 99) = "FirmingCollagenGel150Cnt"
                countCommand(prodInCount.Length + 100) = "TweedCaseCnt"
                ' Last accessory, comDB value 101, filling slot 119; this is the highest valid
                ' index, so no entry can go past it unless comDB grows.
                countCommand(prodInCount.Length + 101) = "BloomingMoistureGel250Cnt"

            ' Same slot layout as the normal Case, with each item name prefixed AP and slot 0
            ' holding the autopack total name.
            Case countSaveList.autopack
                countCommand(0) = "AutoPackCnt"
                countCommand(1) = "APProSetCnt"
                countCommand(2) = "APLuxSetCnt"
                countCommand(3) = "APProFaceCnt"
                countCommand(4) = "APLuxFaceCnt"
                countCommand(5) = "APProEyeCnt"
                countCommand(6) = "APLuxEyeCnt"
                countCommand(7) = "APProBodyCnt"
                countCommand(8) = "APLuxBodyCnt"
                countCommand(9) = "APMAXIMUMCnt"
                countCommand(10) = "APAlphaSetCnt"
                countCommand(11) = "APAlphaFaceCnt"
                countCommand(12) = "APAlphaEyeCnt"
                countCommand(13) = "APAlphaBodyCnt"
                countCommand(14) = "APAltoCnt"
                countCommand(15) = "APEffectCnt"
                countCommand(16) = "APEffectV3Cnt"
                countCommand(17) = "APMAXIMUMALPHACnt"
                ' As in the normal Case, slot 18 is mask5, comDB value 0 plus the 18-slot product
                ' offset.
                countCommand(prodInCount.Length + 0) = "APMask5Cnt"
                countCommand(prodInCount.Length + 1) = "APMask10Cnt"
                countCommand(prodInCount.Length + 2) = "APHairBandCnt"
                countCommand(prodInCount.Length + 3) = "APGelCnt"
                countCommand(prodInCount.Length + 4) = "APMiniGel"
                countCommand(prodInCount.Length + 5) = "APAmpleCnt"
                countCommand(prodInCount.Length + 6) = "APCreamCnt"
                countCommand(prodInCount.Length + 7) = "APUmbrellaCnt"
                countCommand(prodInCount.Length + 8) = "APFenCnt"
                countCommand(prodInCount.Length + 9) = "APChargerCnt"
                countCommand(prodInCount.Length + 10) = "APCableCnt"
                countCommand(prodInCount.Length + 11) = "APTonerCnt"
                countCommand(prodInCount.Length + 12) = "APCasePROBlack"
                countCommand(prodInCount.Length + 13) = "APCasePROBeige"
                countCommand(prodInCount.Length + 14) = "APCasePRORed"
                countCommand(prodInCount.Length + 15) = "APCasePROPink"
                countCommand(prodInCount.Length + 16) = "APCaseMAXBlack"
                countCommand(prodInCount.Length + 17) = "APCaseMAXApr"
                countCommand(prodInCount.Length + 18) = "APCaseMAXMint"
                countCommand(prodInCount.Length + 19) = "APCaseMAXBeige"
                countCommand(prodInCount.Length + 20) = "APSoothingGelCnt"
                countCommand(prodInCount.Length + 21) = "APCarton0Cnt"
                countCommand(prodInCount.Length + 22) = "APCarton1Cnt"
                countCommand(prodInCount.Length + 23) = "APCarton2Cnt"
                countCommand(prodInCount.Length + 24) = "APCarton3Cnt"
                countCommand(prodInCount.Length + 25) = "APCarton4Cnt"
                countCommand(prodInCount.Length + 26) = "APCarton5Cnt"
                countCommand(prodInCount.Length + 27) = "APCarton6Cnt"
                countCommand(prodInCount.Length + 28) = "APBagCnt"
                countCommand(prodInCount.Length + 29) = "APCosBagCnt"
                countCommand(prodInCount.Length + 30) = "APDustBagCnt"
                countCommand(prodInCount.Length + 31) = "APCaseMAXPurple"
                countCommand(prodInCount.Length + 32) = "APCasePROSnakeBlack"
                countCommand(prodInCount.Length + 33) = "APKollagenCnt"
                countCommand(prodInCount.Length + 34) = "APKollagenSetCnt"
                countCommand(prodInCount.Length + 35) = "APKollagen_PCnt"
                countCommand(prodInCount.Length + 36) = "APKollagenSet_PCnt"
                countCommand(prodInCount.Length + 37) = "APCleansingWaterCnt"
                countCommand(prodInCount.Length + 38) = "APTonerPadCnt"
                countCommand(prodInCount.Length + 39) = "APCaseMaxSafBK"
                countCommand(prodInCount.Length + 40) = "APHologram_1Cnt"
                countCommand(prodInCount.Length + 41) = "APHologram_3Cnt"
                countCommand(prodInCount.Length + 42) = "APHologram_5Cnt"
                countCommand(prodInCount.Length + 43) = "APCaseMaxSafPp"
                countCommand(prodInCount.Length + 44) = "APCaseMaxYellow"
                countCommand(prodInCount.Length + 45) = "APKollagen_Pe1Cnt"
                countCommand(prodInCount.Length + 46) = "APKollagen_Pe3Cnt"
                countCommand(prodInCount.Length + 47) = "APKollagen_Pe5Cnt"
                countCommand(prodInCount.Length + 48) = "APATCircleCaseCnt"
                ' The item name here already begins with AP, so adding the mode prefix gives AP
                ' twice; the string stays as written for slot 18 + 49 = 67.
                countCommand(prodInCount.Length + 49) = "APAPSquareCaseCnt"
                countCommand(prodInCount.Length + 50) = "APCaseMAXPeach"
                countCommand(prodInCount.Length + 51) = "APMasSoothingCnt"
                countCommand(prodInCount.Length + 52) = "APCaseMAXSMint"
                countCommand(prodInCount.Length + 53) = "APMeshPouchCnt"
                countCommand(prodInCount.Length + 54) = "APFirmingAmpCnt"
                countCommand(prodInCount.Length + 55) = "APHyaluronicAmpCnt"
                countCommand(prodInCount.Length + 56) = "APnightshotcnt"
                countCommand(prodInCount.Length + 57) = "APmorningshotcnt"
                countCommand(prodInCount.Length + 58) = "APcasemaxwoodicnt"
                countCommand(prodInCount.Length + 59) = "APElicolltonercnt"
                countCommand(prodInCount.Length + 60) = "APElicollampcnt"
                countCommand(prodInCount.Length + 61) = "APElicollcreamcnt"
                countCommand(prodInCount.Length + 62) = "APElihyaltonercnt"
                countCommand(prodInCount.Length + 63) = "APElihyalampcnt"
                countCommand(prodInCount.Length + 64) = "APElihyalcreamcnt"
                countCommand(prodInCount.Length + 65) = "APDayshotcnt"
                countCommand(prodInCount.Length + 66) = "APBeautyshopbagcnt"
                countCommand(prodInCount.Length + 67) = "APGummycnt"
                countCommand(prodInCount.Length + 68) = "APStickjellycnt"
                countCommand(prodInCount.Length + 69) = "APNewyearbagcnt"
                countCommand(prodInCount.Length + 70) = "APEmsbeltcnt"
                countCommand(prodInCount.Length + 71) = "APBeltbagcnt"
                countCommand(prodInCount.Length + 72) = "APDayshot2cnt"
                countCommand(prodInCount.Length + 73) = "APElixircnt"
                countCommand(prodInCount.Length + 74) = "APElixirpremiumcnt"
                countCommand(prodInCount.Length + 75) = "APEmsbeltcontrollsetcnt"
                countCommand(prodInCount.Length + 76) = "APFabricBagcnt"
                countCommand(prodInCount.Length + 77) = "APGoldshopbagcnt"
                countCommand(prodInCount.Length + 78) = "APMorNigshotsetcnt"
                countCommand(prodInCount.Length + 79) = "APCTBoxcnt"
                countCommand(prodInCount.Length + 80) = "APElesqLiftingTonercnt"
                countCommand(prodInCount.Length + 81) = "APElesqLiftingCeamcnt"
                countCommand(prodInCount.Length + 82) = "APElesqLiftingECreamcnt"
                countCommand(prodInCount.Length + 83) = "APElesqLiftingAmpcnt"
                countCommand(prodInCount.Length + 84) = "APElesqAquaTonercnt"
                countCommand(prodInCount.Length + 85) = "APElesqAquaCeamcnt"
                countCommand(prodInCount.Length + 86) = "APElesqAquaECreamcnt"
                countCommand(prodInCount.Length + 87) = "APElesqAquaAmpcnt"
                countCommand(prodInCount.Length + 88) = "APCarton8Cnt"
                countCommand(prodInCount.Length + 89) = "APKeyringCnt"
                countCommand(prodInCount.Length + 90) = "APDoenaLiftingTonercnt"
                countCommand(prodInCount.Length + 91) = "APDoenaLiftingAmpcnt"
                countCommand(prodInCount.Length + 92) = "APDoenaLiftingCreamcnt"
                countCommand(prodInCount.Length + 93) = "APFirmingCollagenGelcnt"
                countCommand(prodInCount.Length + 94) = "APKeyringSallyCnt"
                countCommand(prodInCount.Length + 95) = "APBeautykitHairbandCnt"
                countCommand(prodInCount.Length + 96) = "APBeautykitMirrorSCnt"
                countCommand(prodInCount.Length + 97) = "APBeautykitMirrorLCnt"
                countCommand(prodInCount.Length + 98) = "APBloomingMoistureGel150Cnt"
                countCommand(prodInCount.Length + 99) = "APFirmingCollagenGel150Cnt"
                countCommand(prodInCount.Length + 100) = "APTweedCaseCnt"
                ' Final autopack slot, 18 + 101 = 119, matching the last line of the other two
                ' Cases.
                countCommand(prodInCount.Length + 101) = "APBloomingMoistureGel250Cnt"
            ' Same layout again, with each item name prefixed AW and slot 0 holding the autoWeight
            ' total name.
            Case countSaveList.autoWeight
                countCommand(0) = "AutoWeightCnt"
                countCommand(1) = "AWProSetCnt"
                countCommand(2) = "AWLuxSetCnt"
                countCommand(3) = "AWProFaceCnt"
                countCommand(4) = "AWLuxFaceCnt"
                countCommand(5) = "AWProEyeCnt"
                countCommand(6) = "AWLuxEyeCnt"
                countCommand(7) = "AWProBodyCnt"
                countCommand(8) = "AWLuxBodyCnt"
                countCommand(9) = "AWMAXIMUMCnt"
                countCommand(10) = "AWAlphaSetCnt"
                countCommand(11) = "AWAlphaFaceCnt"
                countCommand(12) = "AWAlphaEyeCnt"
                countCommand(13) = "AWAlphaBodyCnt"
                countCommand(14) = "AWAltoCnt"
                countCommand(15) = "AWEffectCnt"
                countCommand(16) = "AWEffectV3Cnt"
                countCommand(17) = "AWMAXIMUMALPHACnt"
                ' Slot 18 is mask5 again; every Case must write the same comDB member into the
                ' same slot for the arrays to line up.
                countCommand(prodInCount.Length + 0) = "AWMask5Cnt"
                countCommand(prodInCount.Length + 1) = "AWMask10Cnt"
                countCommand(prodInCount.Length + 2) = "AWHairBandCnt"
                countCommand(prodInCount.Length + 3) = "AWGelCnt"
                countCommand(prodInCount.Length + 4) = "AWMiniGel"
                countCommand(prodInCount.Length + 5) = "AWAmpleCnt"
                countCommand(prodInCount.Length + 6) = "AWCreamCnt"
                countCommand(prodInCount.Length + 7) = "AWUmbrellaCnt"
                countCommand(prodInCount.Length + 8) = "AWFenCnt"
                countCommand(prodInCount.Length + 9) = "AWChargerCnt"
                countCommand(prodInCount.Length + 10) = "AWCableCnt"
                countCommand(prodInCount.Length + 11) = "AWTonerCnt"
                countCommand(prodInCount.Length + 12) = "AWCasePROBlack"
                countCommand(prodInCount.Length + 13) = "AWCasePROBeige"
                countCommand(prodInCount.Length + 14) = "AWCasePRORed"
                countCommand(prodInCount.Length + 15) = "AWCasePROPink"
                countCommand(prodInCount.Length + 16) = "AWCaseMAXBlack"
                countCommand(prodInCount.Length + 17) = "AWCaseMAXApr"
                countCommand(prodInCount.Length + 18) = "AWCaseMAXMint"
                countCommand(prodInCount.Length + 19) = "AWCaseMAXBeige"
                countCommand(prodInCount.Length + 20) = "AWSoothingGelCnt"
                countCommand(prodInCount.Length + 21) = "AWCarton0Cnt"
                countCommand(prodInCount.Length + 22) = "AWCarton1Cnt"
                countCommand(prodInCount.Length + 23) = "AWCarton2Cnt"
                countCommand(prodInCount.Length + 24) = "AWCarton3Cnt"
                countCommand(prodInCount.Length + 25) = "AWCarton4Cnt"
                countCommand(prodInCount.Length + 26) = "AWCarton5Cnt"
                countCommand(prodInCount.Length + 27) = "AWCarton6Cnt"
                countCommand(prodInCount.Length + 28) = "AWBagCnt"
                countCommand(prodInCount.Length + 29) = "AWCosBagCnt"
                countCommand(prodInCount.Length + 30) = "AWDustBagCnt"
                countCommand(prodInCount.Length + 31) = "AWCaseMAXPurple"
                countCommand(prodInCount.Length + 32) = "AWCasePROSnakeBlack"
                countCommand(prodInCount.Length + 33) = "AWKollagenCnt"
                countCommand(prodInCount.Length + 34) = "AWKollagenSetCnt"
                countCommand(prodInCount.Length + 35) = "AWKollagen_PCnt"
                countCommand(prodInCount.Length + 36) = "AWKollagenSet_PCnt"
                countCommand(prodInCount.Length + 37) = "AWCleansingWaterCnt"
                countCommand(prodInCount.Length + 38) = "AWTonerPadCnt"
                countCommand(prodInCount.Length + 39) = "AWCaseMaxSafBK"
                countCommand(prodInCount.Length + 40) = "AWHologram_1Cnt"
                countCommand(prodInCount.Length + 41) = "AWHologram_3Cnt"
                countCommand(prodInCount.Length + 42) = "AWHologram_5Cnt"
                countCommand(prodInCount.Length + 43) = "AWCaseMaxSafPp"
                countCommand(prodInCount.Length + 44) = "AWCaseMaxYellow"
                countCommand(prodInCount.Length + 45) = "AWKollagen_Pe1Cnt"
                countCommand(prodInCount.Length + 46) = "AWKollagen_Pe3Cnt"
                countCommand(prodInCount.Length + 47) = "AWKollagen_Pe5Cnt"
                countCommand(prodInCount.Length + 48) = "AWATCircleCaseCnt"
                ' Slot 18 + 49 = 67, the same item as the matching lines in the other two Cases.
                countCommand(prodInCount.Length + 49) = "AWAPSquareCaseCnt"
                countCommand(prodInCount.Length + 50) = "AWCaseMAXPeach"
                countCommand(prodInCount.Length + 51) = "AWMasSoothingCnt"
                countCommand(prodInCount.Length + 52) = "AWCaseMAXSMint"
                countCommand(prodInCount.Length + 53) = "AWMeshPouchCnt"
                countCommand(prodInCount.Length + 54) = "AWFirmingAmpCnt"
                countCommand(prodInCount.Length + 55) = "AWHyaluronicAmpCnt"
                countCommand(prodInCount.Length + 56) = "AWnightshotcnt"
                countCommand(prodInCount.Length + 57) = "AWmorningshotcnt"
                countCommand(prodInCount.Length + 58) = "AWcasemaxwoodicnt"
                countCommand(prodInCount.Length + 59) = "AWElicolltonercnt"
                countCommand(prodInCount.Length + 60) = "AWElicollampcnt"
                countCommand(prodInCount.Length + 61) = "AWElicollcreamcnt"
                countCommand(prodInCount.Length + 62) = "AWElihyaltonercnt"
                countCommand(prodInCount.Length + 63) = "AWElihyalampcnt"
                countCommand(prodInCount.Length + 64) = "AWElihyalcreamcnt"
                countCommand(prodInCount.Length + 65) = "AWDayshotcnt"
                countCommand(prodInCount.Length + 66) = "AWBeautyshopbagcnt"
                countCommand(prodInCount.Length + 67) = "AWGummycnt"
                countCommand(prodInCount.Length + 68) = "AWStickjellycnt"
                countCommand(prodInCount.Length + 69) = "AWNewyearbagcnt"
                countCommand(prodInCount.Length + 70) = "AWEmsbeltcnt"
                countCommand(prodInCount.Length + 71) = "AWBeltbagcnt"
                countCommand(prodInCount.Length + 72) = "AWDayshot2cnt"
                countCommand(prodInCount.Length + 73) = "AWElixircnt"
                countCommand(prodInCount.Length + 74) = "AWElixirpremiumcnt"
                countCommand(prodInCount.Length + 75) = "AWEmsbeltcontrollsetcnt"
                countCommand(prodInCount.Length + 76) = "AWFabricBagcnt"
                countCommand(prodInCount.Length + 77) = "AWGoldshopbagcnt"
                countCommand(prodInCount.Length + 78) = "AWMorNigshotsetcnt"
                countCommand(prodInCount.Length + 79) = "AWCTBoxcnt"
                countCommand(prodInCount.Length + 80) = "AWElesqLiftingTonercnt"
                countCommand(prodInCount.Length + 81) = "AWElesqLiftingCeamcnt"
                countCommand(prodInCount.Length + 82) = "AWElesqLiftingECreamcnt"
                countCommand(prodInCount.Length + 83) = "AWElesqLiftingAmpcnt"
                countCommand(prodInCount.Length + 84) = "AWElesqAquaTonercnt"
                countCommand(prodInCount.Length + 85) = "AWElesqAquaCeamcnt"
                countCommand(prodInCount.Length + 86) = "AWElesqAquaECreamcnt"
                countCommand(prodInCount.Length + 87) = "AWElesqAquaAmpcnt"
                countCommand(prodInCount.Length + 88) = "AWCarton8Cnt"
                countCommand(prodInCount.Length + 89) = "AWKeyringCnt"
                countCommand(prodInCount.Length + 90) = "AWDoenaLiftingTonercnt"
                countCommand(prodInCount.Length + 91) = "AWDoenaLiftingAmpcnt"
                countCommand(prodInCount.Length + 92) = "AWDoenaLiftingCreamcnt"
                countCommand(prodInCount.Length + 93) = "AWFirmingCollagenGelcnt"
                countCommand(prodInCount.Length + 94) = "AWKeyringSallyCnt"
                countCommand(prodInCount.Length + 95) = "AWBeautykitHairbandCnt"
                countCommand(prodInCount.Length + 96) = "AWBeautykitMirrorSCnt"
                countCommand(prodInCount.Length + 97) = "AWBeautykitMirrorLCnt"
                countCommand(prodInCount.Length + 98) = "AWBloomingMoistureGel150Cnt"
                countCommand(prodInCount.Length + 99) = "AWFirmingCollagenGel150Cnt"
                countCommand(prodInCount.Length + 100) = "AWTweedCaseCnt"
                ' Final autoWeight slot, 119, so after any valid mode all 120 slots hold a string.
                countCommand(prodInCount.Length + 101) = "AWBloomingMoistureGel250Cnt"
        End Select
    End Sub

    ''' <summary>
    ''' Sets one serial name for each product index from 1 to 17; index 0, packingCount, is left as
    ''' Nothing. A product added to prodDB needs its own line here, as the existing note says, or
    ''' its slot stays Nothing.
    ''' </summary>
    Public Sub countDBCommand() '< 카운트 커맨드  추가될때마다 계속 추가해야함 >
        ' proset and luxset share the same string, so both product indices map to a single name
        ' while keeping separate counts and serial lists.
        prodPackCommand(prodDB.proset) = "Main_Product_SN"
        prodPackCommand(prodDB.luxset) = "Main_Product_SN"
        prodPackCommand(prodDB.proface) = "Pro_Face_Serial"
        prodPackCommand(prodDB.luxface) = "Lux_Face_Serial"
        prodPackCommand(prodDB.proeye) = "Pro_Eye_Serial"
        prodPackCommand(prodDB.luxeye) = "Lux_Eye_Serial"
        prodPackCommand(prodDB.probody) = "Pro_Body_Serial"
        prodPackCommand(prodDB.luxbody) = "Lux_Body_Serial"
        ' Enum value 9; the lines follow prodDB order, though each assignment names its index, so
        ' reordering these lines changes nothing.
        prodPackCommand(prodDB.maximum) = "MAXIMUM_SN"
        prodPackCommand(prodDB.alphaSet) = "Alpha_Set_Serial"
        prodPackCommand(prodDB.alphaFace) = "Alpha_Face_Serial"
        prodPackCommand(prodDB.alphaEye) = "Alpha_Eye_Serial"
        prodPackCommand(prodDB.alphaBody) = "Alpha_Body_Serial"
        prodPackCommand(prodDB.alto) = "Alto_Serial"
        prodPackCommand(prodDB.effect) = "Effect_Serial"
        prodPackCommand(prodDB.effectV3) = "EffectV3_Serial"
        ' Last product, value 17, so after this routine every product index except 0 has a name.
        prodPackCommand(prodDB.maximumAlpha) = "MAXIMUM_ALPHA_SN"
    End Sub

    '///////////////////////////////////////////////////////////////
    '1. apply db address (리얼 사용하는 DB의 주소는 여기에 나열되어있습니다)
    Public applyOrderDB As String = mainOrderDB
    ''' <summary>
    ''' Each apply field is a database-qualified table name copied from a private constant further
    ''' down. Constants are fixed at compile time, so the constants may sit below these fields
    ''' without the ordering problem the arrays above have.
    ''' </summary>
    Public applySalesDB As String = mainSalesDB
    Public applyCountDB As String = mainCountDB
    Public applyCartDB As String = mainCartDB
    Public applyProdDB As String = mainProdDB
    Public applyDivDB As String = mainDivDB
    Public applyPlistDB As String = mainPlistDB
    Public applyClistDB As String = mainClistDB
    Public applyPackEvent As String = mainPackEvent
    Public applyPKCodeDB As String = mainPKCodeDB
    ''' <summary>
    ''' Initialized from the main non-TD constant; the test counterpart is TestNonTDDB, two lines
    ''' further down.
    ''' </summary>
    Public applyNonTDDB As String = MainNonTDDB
    ''' <summary>
    ''' applyPackDB and applyHistoryDB take the telranorTesterServerDB tables, while the fields above
    ''' take the main ones.
    ''' </summary>
    Public applyPackDB As String = testPackDB
    Public applyHistoryDB As String = testHistoryDB
    '///////////////////////////////////////////////////////////////
    Private Const testHistoryDB As String = "telranorTesterServerDB.telranorPackHistoryTbl"
    ''' <summary>
    ''' The pack table name here ends in _New, so it differs from both sales table constants even
    ''' though applyPackDB and applySalesDB both hold sales packing tables.
    ''' </summary>
    Private Const testPackDB As String = "telranorTesterServerDB.telranorSalesPackingTbl_New"
    '///////////////////////////////////////////////////////////////
    Private Const MainNonTDDB As String = "telranorTesterDB.telranorNonTDTbl"
    ''' <summary>
    ''' Same table name as MainNonTDDB but in the test server database.
    ''' </summary>
    Private Const TestNonTDDB As String = "telranorTesterServerDB.telranorNonTDTbl"
    '///////////////////////////////////////////////////////////////
    Private Const mainOrderDB As String = "telranorOrderDB.telranorOrderTbl"
    ''' <summary>
    ''' The order table pair uses its own main and test databases instead of the tester and tester
    ''' server databases used by the other pairs.
    ''' </summary>
    Private Const testOrderDB As String = "telranorOrderTestDB.telranorOrderTbl"
    ''' <summary>
    ''' From here each main constant is paired with a test constant naming the same table in the
    ''' test server database; an apply field moves to the test table by changing its initializer to
    ''' the paired constant.
    ''' </summary>
    Private Const mainSalesDB As String = "telranorTesterDB.telranorSalesPackingTbl"
    Private Const testSalesDB As String = "telranorTesterServerDB.telranorSalesPackingTbl"
    Private Const mainCountDB As String = "telranorTesterDB.telranorPackingCount"
    Private Const testCountDB As String = "telranorTesterServerDB.telranorPackingCount"
    Private Const mainCartDB As String = "telranorTesterDB.telranorCartridgeTbl"
    Private Const testCartDB As String = "telranorTesterServerDB.telranorCartridgeTbl"
    Private Const mainProdDB As String = "telranorTesterDB.telranorProductTbl"
    Private Const testProdDB As String = "telranorTesterServerDB.telranorProductTbl"
    Private Const mainDivDB As String = "telranorTesterDB.telranorDeviceTbl"
    Private Const testDivDB As String = "telranorTesterServerDB.telranorDeviceTbl"
    Private Const mainPlistDB As String = "telranorTesterDB.telranorProdList"
    Private Const testPlistDB As String = "telranorTesterServerDB.telranorProdList"
    Private Const mainClistDB As String = "telranorTesterDB.telranorComponentTbl"
    Private Const testClistDB As String = "telranorTesterServerDB.telranorComponentTbl"
    Private Const mainPackEvent As String = "telranorTesterDB.telranorPackEvent"
    Private Const testPackEvent As String = "telranorTesterServerDB.telranorPackEvent"
    ''' <summary>
    ''' Feeds applyPKCodeDB, which, like the other main-set fields, reads its table from the main
    ''' tester database.
    ''' </summary>
    Private Const mainPKCodeDB As String = "telranorTesterDB.telranorPKCodeTbl"

End Module
