' Keeps the pattern form's editors in step with the chosen garment type, style, yokes, hem, pleats
' and shaping tools, and resets any selection that a newly disabled control can no longer hold.
' State is shared through module-level structures. udtStyle holds numeric option codes,
' udtStyleText holds the matching captions and udtSetting holds measurements. Each reset writes
' the code, the caption and the Checked state of the button-array entry indexed by that code
' together. While gbLoadStyle is set, many routines only change Enabled states and keep the loaded
' selections. Routines chain into each other, for example EnableYokeSeams calls EnableWaistFit and
' EnableNecklinesForYokes, so a later call can override Enabled states that an earlier one set.
Imports DevExpress.XtraEditors

Module modEnableFormSettings

    ''' <summary>
    ''' Sets the baseline Enabled state of most measurement editors, then applies garment-type
    ''' adjustments. Because it enables many combos unconditionally, any style-specific disabling
    ''' (such as in EnableInitialStyleSettings) must run after it or it would be undone. On an
    ''' exception, the remaining steps are skipped and the error goes to GeneralError.
    ''' </summary>
    Friend Sub EnableUpperStyleSettings()

        Try

            'initially turn some controls off
            If Not gbLoadStyle Then

                'reset all components in the style
                ResetStyleName(True)
                ResetFrontNecklineOption()
                ResetBackNecklineOption()
                ResetFrontDartOption()
                ResetBackDartOption()
                ResetFrontClosureOption()
                ResetBackClosureOption()
                ResetCollarOption()
                ResetSleeveOption()
                ' Garment type 5 is left out of the hemline-sweep reset; every other type goes
                ' back to sweep code 1.
                If giGarmentType <> 5 Then
                    'reset hemline sweep
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                End If
            End If

            ' Kimono sleeve buttons start disabled; in this module only the Dolman and Kimono
            ' cases of EnableInitialStyleSettings turn them back on.
            KimonoStyleBtns(1).Enabled = False
            KimonoStyleBtns(2).Enabled = False

            ' Chest ease starts enabled, while waist ease, hip ease and pleat width start
            ' disabled. EnableWaistFit and EnablePleatSettings decide later whether those three
            ' come back.
            cmbFNeckDepth.Enabled = True
            cmbBNeckDepth.Enabled = True
            cmbNeckWidth.Enabled = True
            cmbNeckPoint.Enabled = True
            cmbNeckSplit.Enabled = True
            cmbArmhole.Enabled = True
            cmbSideArmPoint.Enabled = True
            cmbDartWidth.Enabled = True
            cmbShoulderLength.Enabled = True
            cmbShoulderPoint.Enabled = True
            cmbShoulderHeight.Enabled = True
            cmbLength.Enabled = True
            cmbFlare.Enabled = True
            cmbFLDartLength.Enabled = True
            cmbBLDartLength.Enabled = True
            cmbFUDartLength.Enabled = True
            cmbBUDartLength.Enabled = True
            cmbChestEase.Enabled = True
            cmbWaistEase.Enabled = False
            cmbHipEase.Enabled = False
            cmbPleatWidth.Enabled = False

            KimonoStyleBtns(1).Enabled = False
            KimonoStyleBtns(2).Enabled = False

            ' For garment type 1 there is no Else branch, so facings and hem width keep whatever
            ' Enabled state they already had.
            If giGarmentType <> 1 Then cmbFacings.Enabled = True

            If giGarmentType <> 1 Then cmbHemWidth.Enabled = True
            ' Casing width is turned off for type 2; the casing checkbox for the same type is
            ' cleared further down.
            If giGarmentType = 2 Then cmbCasingWidth.Enabled = False
            ' The button-count combo is enabled only for front closure codes 1, 2 and 4; every
            ' other code, including 0, disables it.
            Select Case udtStyle.UClosure
                Case 1, 2, 4
                    cmbButton.Enabled = True
                Case Else
                    cmbButton.Enabled = False
            End Select
            Select Case giGarmentType
                ' Type 5 enables the pant and crotch editors. Leg lengths and crotch cut are
                ' enabled for every style except Leotard. Crotch width is disabled here, and the
                ' Leotard case of EnableInitialStyleSettings reverses that split between crotch
                ' width and crotch ease.
                Case 5
                    If udtStyleText.UStyle = "Leotard" Then
                        Call EnablePantLengths(False)
                        Call EnablePantsCrotchCut(False)
                    Else
                        Call EnablePantLengths(True)
                        Call EnablePantsCrotchCut(True)
                    End If

                    cmbCrotchEase.Enabled = True
                    cmbCrotchWidth.Enabled = False
                    cmbFCrotchExt.Enabled = True
                    cmbBCrotchExt.Enabled = True
                    chkPantGusset.Enabled = True

                    cmbLength.Enabled = True
                    cmbHipDepth.Enabled = True
                    cmbHipShape.Enabled = True
                    cmbKneeDepth.Enabled = True
                    cmbKneeWidth.Enabled = True
                    cmbHemCir.Enabled = True
                    cmbPantHemMove.Enabled = True

                    ' Bikini cut buttons start off; only the Leotard case of
                    ' EnableInitialStyleSettings enables them.
                    BikiniStyleBtns(1).Enabled = False
                    BikiniStyleBtns(2).Enabled = False
                    BikiniStyleBtns(3).Enabled = False
                    BikiniStyleBtns(4).Enabled = False

                    ' The stored value goes back to its default, and the combo shows it converted
                    ' by dUnits and rounded to RoundUnits decimals. With dUnits 2 and RoundUnits
                    ' 1, a stored 1.25 displays as "2.5".
                    udtSetting.PantHemMove = udtDefault.PantHemMove
                    cmbPantHemMove.Text = System.Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

                ' Type 4 clears the raised waistline and both belts, writing both the checkbox and
                ' the udtStyle flag so the two cannot disagree.
                Case 4
                    udtSetting.RaiseWaist = 0
                    cmbRaiseWaistline.Text = "0"
                    cmbRaiseWaistline.Enabled = False
                    cmbKickPleat.Enabled = False
                    cmbBeltWidth.Enabled = False
                    chkBeltFront.Checked = False
                    udtStyle.BeltedFront = False
                    chkBeltBack.Checked = False
                    udtStyle.BeltedBack = False

                    ' For Box, the tummy adjustment is read back from the combo by dividing by
                    ' dUnits, the inverse of the display conversion. With dUnits 2, "3" becomes
                    ' 1.5. Non-numeric text makes CDbl throw, which lands in the Catch below.
                    ' Every other style zeroes and locks the adjustment.
                    Select Case udtStyleText.UStyle
                        Case "Box"
                            udtSetting.TummyAdj = CDbl(cmbTummyAdj.Text) / udtGlobal.dUnits
                        Case Else
                            'leotard no center split
                            cmbTummyAdj.Enabled = False
                            cmbTummyAdj.Text = "0"
                            udtSetting.TummyAdj = 0
                    End Select

                ' Type 2 clears the casing in both the checkbox and udtStyle, enables tummy and
                ' center-extension editors, and disables both hem-sweep buttons. The sweep value
                ' itself was already reset to Straight above when not loading.
                Case 2

                    chkCasing.Enabled = False 'only used with t-shirts
                    udtStyle.Casing = False
                    chkCasing.Checked = False

                    cmbTummyAdj.Enabled = True
                    cmbCfExtension.Enabled = True
                    cmbCbExtension.Enabled = True

                    HemSweepBtns(1).Enabled = False
                    HemSweepBtns(2).Enabled = False
                    'prevent adding skirt style to knit garments
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies per-style overrides on top of the baseline from EnableUpperStyleSettings, chosen by
    ''' the style caption. Styles not listed are left unchanged. There is no gbLoadStyle check and
    ''' no Try block, so these values are written even while loading, and errors propagate to the
    ''' caller.
    ''' </summary>
    Friend Sub EnableInitialStyleSettings()

        'enables appropriate components based on the selected style
        Select Case udtStyleText.UStyle
            Case "Classic Vest", "Formal Vest"
                'revert to default settings
                udtStyle.NumFTorsoDarts = 1
                FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                udtStyle.NumBTorsoDarts = 1
                BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
                Call ChangeFinishedLength(2)

            Case "Dress Shirt"
                ' Dress shirts get a back yoke depth only; front yoke depth is disabled.
                cmbBYokeDepth.Enabled = True
                cmbFYokeDepth.Enabled = False

            Case "Bolero Vest"
                'disables the length box
                cmbLength.Enabled = False

                ' Neck width is fixed at 1 stored unit and displayed through the same dUnits and
                ' RoundUnits conversion as the other combos.
                udtSetting.NeckWidth = 1
                cmbNeckWidth.Text = System.Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            ' In this module, this is the only place that enables the two kimono-style buttons
            ' disabled by EnableUpperStyleSettings.
            Case "Dolman", "Kimono"
                KimonoStyleBtns(1).Enabled = True
                KimonoStyleBtns(2).Enabled = True

            Case "Wrap Shirt"
                cmbLength.Enabled = False

            ' Bolero locks length and buttons, and sets CollarStyle to 0 without touching a
            ' caption or button. Neck width then follows the same fixed value of 1 as Bolero Vest.
            Case "Bolero"
                cmbLength.Enabled = False
                cmbButton.Enabled = False
                udtStyle.CollarStyle = 0
                udtSetting.NeckWidth = 1
                cmbNeckWidth.Text = System.Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            ' EnablePeplumStyles(False) also disables both belt checkboxes, so they are re-enabled
            ' after it; swapping the order would leave the belts disabled.
            Case "Tail Coat"
                Call EnablePeplumStyles(False)
                Call ChangeFinishedLength(3)
                cmbRaiseWaistline.Enabled = True
                chkBeltFront.Enabled = True
                chkBeltBack.Enabled = True

            ' EnablePeplumStyles(True) already enables the belt controls and belt width; only the
            ' raised waistline is added here beyond that.
            Case "Peplum"
                Call EnablePeplumStyles(True)
                cmbRaiseWaistline.Enabled = True
                chkBeltFront.Enabled = True
                chkBeltBack.Enabled = True
            Case "Jeans"
                Call ChangeFinishedHemLength(2)

            ' Trench Coat sets the sweep to code 2 with its caption taken from OptionCaption, then
            ' sets flare to 3 with the flare combo enabled. Shoulder height and arm drop are both
            ' set to 1, and every value is displayed through the dUnits conversion.
            Case "Trench Coat"
                'add a hemline sweep and flare
                udtStyle.HemlineSweep = 2
                udtStyleText.HemlineSweep = OptionCaption("HemSweepBtns", 2) : HemSweepBtns(2).Checked = True
                udtSetting.HemFlare = 3
                cmbFlare.Text = System.Math.Round(udtSetting.HemFlare * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                cmbFlare.Enabled = True

                udtSetting.ShoulderHeight = 1
                cmbShoulderHeight.Text = System.Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                udtSetting.ArmDropSetting = 1
                cmbArmhole.Text = System.Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            ' Leotard disables the pant leg, hem and crotch-cut groups and enables the bikini
            ' cuts. Crotch width replaces crotch ease, the reverse of the type 5 baseline. The
            ' gusset is cleared in the checkbox and in udtStyle, and the leg measurement combos
            ' are locked.
            Case "Leotard"
                Call EnablePantsLegStyle(False)
                Call EnablePantsHemlines(False)
                Call EnablePantsCrotchCut(False)
                BikiniStyleBtns(1).Enabled = True
                BikiniStyleBtns(2).Enabled = True
                BikiniStyleBtns(3).Enabled = True
                BikiniStyleBtns(4).Enabled = True
                cmbCrotchWidth.Enabled = True
                cmbCrotchEase.Enabled = False
                chkPantGusset.Enabled = False
                chkPantGusset.Checked = False
                udtStyle.PantGusset = False
                cmbShoulderLength.Enabled = False
                cmbLength.Enabled = False
                cmbKneeDepth.Enabled = False
                cmbKneeWidth.Enabled = False
                cmbHemCir.Enabled = False
                cmbHipShape.Enabled = False
                cmbHipDepth.Enabled = False
                cmbPantHemMove.Enabled = False
                cmbFCrotchExt.Enabled = False
                cmbBCrotchExt.Enabled = False

            ' EnablePantsLegStyle(False) runs first so that only leg-style buttons 1 and 3 end up
            ' enabled; reversing the order would disable them again.
            Case "Bodysuit" 'tank top
                Call EnablePantsLegStyle(False)
                Call EnablePantsCrotchCut(False)
                PantLegStyleBtns(1).Enabled = True
                PantLegStyleBtns(3).Enabled = True
                chkPantGusset.Enabled = False
                chkPantGusset.Checked = False
                udtStyle.PantGusset = False
                cmbPantHemMove.Enabled = False
                cmbHipShape.Enabled = False
                cmbFCrotchExt.Enabled = False
                cmbBCrotchExt.Enabled = False

        End Select

    End Sub

    ''' <summary>
    ''' Turns the two center-back shape buttons on or off. When disabling outside a load, only a
    ''' current "Shaped" selection, detected by its caption, is moved back to code 1 "Straight".
    ''' </summary>
    Friend Sub EnableCbShape(ByVal bEnabled As Boolean)

        CbStyleBtns(1).Enabled = bEnabled
        CbStyleBtns(2).Enabled = bEnabled

        If Not bEnabled And Not gbLoadStyle Then
            If udtStyleText.CbBackStyle = "Shaped" Then
                udtStyle.CbBackStyle = 1
                udtStyleText.CbBackStyle = "Straight"
                CbStyleBtns(udtStyle.CbBackStyle).Checked = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Allows the shoulder placket only for the listed styles. The back-dart and front-neckline
    ''' checks can only turn it off, never on. For example, "Tank" with back darts 8 ends up
    ''' disabled.
    ''' </summary>
    Friend Sub EnableShoulderPlacketByStyle()

        Dim bEnabled As Boolean

        Try

            bEnabled = False
            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Tee Shirt", "Tank", "Dolman", "Peplum", "Side Placket"
                    bEnabled = True
            End Select

            'disable if the garment has back darts
            Select Case udtStyle.BDarts
                Case 8, 9
                    bEnabled = False
            End Select

            'disable if the neckline has a center front placket
            Select Case udtStyle.FNeckline
                Case 11, 13, 15 'training neck
                    bEnabled = False
            End Select

            chkShoulderPlacket.Enabled = bEnabled
            ' The placket is unticked only outside a load, so a loaded style keeps its stored
            ' placket value even when the checkbox is disabled.
            If Not bEnabled And Not gbLoadStyle Then
                chkShoulderPlacket.Checked = False
                udtStyle.ShoulderPlacket = False
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enables hem-shape buttons from index 1 up, skipping any Nothing entries. Disabling outside a
    ''' load falls back to shape 1 "Straight". The neckline check that follows runs regardless of
    ''' bEnabled or gbLoadStyle.
    ''' </summary>
    Friend Sub EnableHemShape(ByVal bEnabled As Boolean)

        Dim iCtr As Integer = 1

        Try
            For iCtr = 1 To HemShapeBtns.Count - 1
                If HemShapeBtns(iCtr) IsNot Nothing Then
                    HemShapeBtns(iCtr).Enabled = bEnabled
                End If
            Next

            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.HemShape = 1
                udtStyleText.HemShape = "Straight"
                HemShapeBtns(udtStyle.HemShape).Checked = True
            End If

            ' Front necklines 12 and 13 always lose hem shape 4, and a current shape 4 is moved to
            ' Straight even while loading.
            Select Case udtStyle.FNeckline
                Case 12, 13 'pucker and drawstring
                    HemShapeBtns(4).Enabled = False
                    If udtStyle.HemShape = 4 Then
                        udtStyle.HemShape = 1
                        udtStyleText.HemShape = "Straight"
                        HemShapeBtns(udtStyle.HemShape).Checked = True
                    End If
            End Select
            'treat pucker and drawstring necklines the same as a casing

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enables or disables the three fit buttons. Outside a load, iSelect 1 to 3 picks Fitted,
    ''' Semi-Fitted or Unfitted; any other value keeps the current fit. Checking
    ''' WaistFitBtns(udtStyle.WaistFit) runs even during a load, so the stored fit must be a valid
    ''' index.
    ''' </summary>
    Friend Sub EnableWaistFit(ByVal bEnabled As Boolean, ByVal iSelect As Integer)

        WaistFitBtns(1).Enabled = bEnabled
        WaistFitBtns(3).Enabled = bEnabled
        WaistFitBtns(2).Enabled = bEnabled

        If Not gbLoadStyle Then
            Select Case iSelect
                Case 1
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                Case 2
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Semi-Fitted"
                Case 3
                    udtStyle.WaistFit = 3
                    udtStyleText.WaistFit = "Unfitted"
            End Select
        End If

        WaistFitBtns(udtStyle.WaistFit).Checked = True
        ' Waist and hip ease apply only to fitted garments. EnableWaistFit(False, 3) outside a
        ' load selects Unfitted and disables both ease combos.
        Select Case udtStyle.WaistFit
            Case 3
                cmbWaistEase.Enabled = False
                cmbHipEase.Enabled = False
            Case Else
                cmbWaistEase.Enabled = True
                cmbHipEase.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Sets every peplum button from index 1 up, skipping Nothing entries, and moves both belt
    ''' checkboxes and belt width with it. EnableInitialStyleSettings re-enables the belts
    ''' afterwards for Tail Coat.
    ''' </summary>
    Friend Sub EnablePeplumStyles(ByVal bEnabled As Boolean)

        Dim iCtr As Integer = 0

        Try
            'enable everting in the peplum style menus
            For iCtr = 1 To PeplumBtns.Count - 1
                If PeplumBtns(iCtr) IsNot Nothing Then
                    PeplumBtns(iCtr).Enabled = bEnabled
                End If
            Next iCtr
            chkBeltBack.Enabled = bEnabled
            chkBeltFront.Enabled = bEnabled
            cmbBeltWidth.Enabled = bEnabled

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enables or disables both sweep buttons. Disabling outside a load returns to Straight and
    ''' turns flare off.
    ''' </summary>
    Friend Sub EnableHemlineSweep(ByVal bEnabled As Boolean)

        Try

            HemSweepBtns(1).Enabled = bEnabled
            HemSweepBtns(2).Enabled = bEnabled

            If Not bEnabled And Not gbLoadStyle Then
                'if disabled set to default straight hemline
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                cmbFlare.Enabled = False 'turn off hemline flare if no sweep
            End If

            ' Flare follows the final sweep, so a loaded style with sweep 2 keeps flare editable
            ' even though the sweep buttons themselves were disabled.
            If udtStyle.HemlineSweep = 2 Then
                cmbFlare.Enabled = True
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' The loop starts at index 0 because HemBtns(0) is the "None" button that a disabled treatment
    ''' falls back to.
    ''' </summary>
    Friend Sub EnableHemTreatment(ByVal bEnabled As Boolean)

        Dim iCtr As Integer = 0

        Try
            For iCtr = 0 To HemBtns.Count - 1
                If HemBtns(iCtr) IsNot Nothing Then
                    HemBtns(iCtr).Enabled = bEnabled
                End If
            Next
            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.HemlineTreatment = 0
                udtStyleText.HemlineTreatment = "None"
                HemBtns(udtStyle.HemlineTreatment).Checked = True
            End If

            ' Ruffle width is turned off first and turned on again only for treatment codes 2 and
            ' 4, so every other code leaves it disabled.
            cmbRuffleWidth.Enabled = False
            Select Case udtStyle.HemlineTreatment
                Case 2, 4 'flounce or ruffle
                    cmbRuffleWidth.Enabled = True
            End Select


        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Decides placket availability from style and neckline: the listed styles disable it, every
    ''' other style enables it, and front necklines 11, 13 and 15 then disable it. Like
    ''' EnableShoulderPlacketByStyle, it clears the placket selection only outside a load.
    ''' </summary>
    Friend Sub EnableShoulderPlacket(ByVal bEnabled As Boolean)

        'check the garment style for and disable shoulder placket if it's there!
        Select Case udtStyleText.UStyle
            Case "Raglan", "Warm Up Jacket", "Bolero Vest", "Classic Vest",
                    "Bolero", "Kimono", "Dress Shirt", "Bib Top", "Shrug", "Cape", "Poncho",
                    "Hooded Wrap", "Formal Vest", "Hoodie", "Wrap Shirt", "Banded Tank"
                bEnabled = False
            Case Else
                bEnabled = True
        End Select

        Select Case udtStyle.FNeckline
            Case 11, 13, 15 'training neck
                bEnabled = False
        End Select

        chkShoulderPlacket.Enabled = bEnabled
        If Not bEnabled And Not gbLoadStyle Then
            chkShoulderPlacket.Checked = False
            udtStyle.ShoulderPlacket = False
        End If

    End Sub

    ''' <summary>
    ''' Turns both yokes, their depth combos and their style and seam buttons on or off together.
    ''' The yoke selections are also set to the same value, not just enabled. Yoke style 1
    ''' "Straight" and seam 3 "Armscye" are selected on every call, including during a load.
    ''' </summary>
    Friend Sub EnableYokes(ByVal bEnabled As Boolean)

        Try

            cmbFYokeDepth.Enabled = bEnabled
            cmbBYokeDepth.Enabled = bEnabled
            chkFYoke.Enabled = bEnabled
            chkBYoke.Enabled = bEnabled
            udtStyle.FYoke = bEnabled
            udtStyle.BYoke = bEnabled
            chkFYoke.Checked = bEnabled
            chkBYoke.Checked = bEnabled

            YokeStyleBtns(1).Enabled = bEnabled
            YokeStyleBtns(2).Enabled = bEnabled
            YokeStyleBtns(3).Enabled = bEnabled
            YokeStyleBtns(4).Enabled = bEnabled
            YokeSeamBtns(3).Enabled = bEnabled
            YokeSeamBtns(2).Enabled = bEnabled
            YokeSeamBtns(1).Enabled = bEnabled
            YokeSeamBtns(4).Enabled = bEnabled
            YokeSeamBtns(5).Enabled = bEnabled
            udtStyle.YokeStyle = 1
            udtStyleText.YokeStyle = "Straight"
            YokeStyleBtns(udtStyle.YokeStyle).Checked = True

            udtStyle.YokeSeam = 3
            udtStyleText.YokeSeam = "Armscye"
            YokeSeamBtns(udtStyle.YokeSeam).Checked = True

            'enable back yoke depth if dress shirt style
            If udtStyleText.UStyle = "Dress Shirt" Then
                cmbBYokeDepth.Enabled = True
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the yoke controls after the front yoke changes. Yoke style buttons and front depth
    ''' are enabled when either yoke is on, while seam button 5 follows the front yoke alone.
    ''' Without a front yoke, the seam falls back to 3 "Armscye".
    ''' </summary>
    Friend Sub EnableFrontYokes()

        Dim bEnable As Boolean
        bEnable = False

        If udtStyle.FYoke Or udtStyle.BYoke Then
            bEnable = True 'at least one yoke is selected
        End If

        'enables the the options associated with front or back yoke selection
        YokeStyleBtns(1).Enabled = bEnable
        YokeStyleBtns(2).Enabled = bEnable
        YokeStyleBtns(3).Enabled = bEnable
        YokeStyleBtns(4).Enabled = bEnable
        cmbFYokeDepth.Enabled = bEnable
        YokeSeamBtns(5).Enabled = udtStyle.FYoke  'front yoke button enabled

        If Not udtStyle.FYoke Then
            udtStyle.YokeSeam = 3
            udtStyleText.YokeSeam = "Armscye"
            YokeSeamBtns(udtStyle.YokeSeam).Checked = True
        End If

        'if the dolman style prevent divided yokes
        Select Case udtStyleText.UStyle
            Case "Dolman"
                YokeStyleBtns(4).Enabled = False
                YokeSeamBtns(3).Enabled = False
                YokeSeamBtns(2).Enabled = False
                YokeSeamBtns(1).Enabled = False
                YokeSeamBtns(4).Enabled = False
                YokeSeamBtns(5).Enabled = False

                'completely reset the front yoke after dolman
                udtStyle.YokeSeam = 3
                udtStyleText.YokeSeam = "Armscye"
                YokeSeamBtns(udtStyle.YokeSeam).Checked = True

                If udtStyle.FYoke Then
                    Call EnableFrontNecklines(False)
                    Call ResetFrontNecklineOption()
                Else
                    'if the yoke is off it means the split yoke was on
                    If Not gbSetFrontNeck Then Call EnableFrontNecklinesByStyle()
                End If

            Case Else

                If udtStyle.FYoke Or udtStyle.BYoke Then
                    bEnable = True 'at least one yoke is selected
                End If

                'enables the the options associated with front or back yoke selection
                YokeSeamBtns(3).Enabled = bEnable
                YokeSeamBtns(2).Enabled = bEnable
                YokeSeamBtns(1).Enabled = bEnable
                YokeSeamBtns(4).Enabled = bEnable
                YokeSeamBtns(5).Enabled = udtStyle.FYoke
                ' A front yoke replaces the front darts. Button 4 is allowed only with the Armscye
                ' seam, and the necklines are then limited to those EnableNecklinesForYokes
                ' permits.
                If udtStyle.FYoke Then
                    Call EnableFrontDarts(False)
                    'you can only have a v-yoke on the front
                    Select Case udtStyle.YokeSeam
                        Case 1, 2, 4, 5 'princess, tuck yoke, raglan, jog in seam
                            YokeStyleBtns(4).Enabled = False
                        Case 3
                            YokeStyleBtns(4).Enabled = True
                    End Select
                    Call EnableNecklinesForYokes()
                Else ' back yoke selected
                    'if the yoke is off it means the split yoke was on
                    If Not gbSetFrontNeck Then Call EnableFrontNecklinesByStyle()
                    If Not gbSetFrontDarts Then Call EnableFrontDartsByStyle()
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds the yoke controls after the back yoke changes. Button 4 ends up enabled only when a
    ''' yoke is on, the front yoke is on and the seam is 3. With yokes 1/0, seam 3, button 4 is off.
    ''' </summary>
    Friend Sub EnableBackYokes()

        Dim bEnable As Boolean
        bEnable = False

        If udtStyle.FYoke Or udtStyle.BYoke Then
            bEnable = True 'at least one yoke is selected
        End If

        'enables the the options associated with front or back yoke selection
        YokeStyleBtns(1).Enabled = bEnable
        YokeStyleBtns(2).Enabled = bEnable
        YokeStyleBtns(3).Enabled = bEnable
        YokeStyleBtns(4).Enabled = bEnable
        If Not udtStyle.FYoke Then YokeStyleBtns(4).Enabled = False

        If udtStyle.YokeSeam <> 3 Then
            YokeStyleBtns(4).Enabled = False
        End If
        'if the dolman style prevent divided yokes
        Select Case udtStyleText.UStyle
            Case "Dolman"
                YokeStyleBtns(4).Enabled = False
                YokeSeamBtns(3).Enabled = False
                YokeSeamBtns(2).Enabled = False
                YokeSeamBtns(1).Enabled = False
                YokeSeamBtns(4).Enabled = False
                YokeSeamBtns(5).Enabled = False
            Case Else
                'enables the the options associated with front or back yoke selection
                YokeSeamBtns(3).Enabled = bEnable
                YokeSeamBtns(2).Enabled = bEnable
                YokeSeamBtns(1).Enabled = bEnable
                YokeSeamBtns(4).Enabled = bEnable
                YokeSeamBtns(5).Enabled = udtStyle.FYoke

        End Select

        ' Back closures are all re-enabled first, then button 4 is excluded when a back yoke is
        ' on. A current closure 4 is reset whenever it is selected, yoke or not.
        Call EnableBackClosures(True)
        BClosureBtns(4).Enabled = Not udtStyle.BYoke 'disable if back yoke is chosen
        If udtStyle.BClosure = 4 Then Call ResetBackClosureOption()

        ' With a back yoke, depth is editable except on the Armscye seam. Back necklines and darts
        ' are disabled, and for seams 1, 3 and 5 the first two back dart buttons come back, which
        ' works only because they are set after EnableBackDarts(False).
        If udtStyle.BYoke Then
            'uses the same logic
            If udtStyle.YokeSeam = 3 Then

                'if armscye and new back yoke depth is chosen
                cmbBYokeDepth.Enabled = False

            Else
                'enables back yoke depth
                cmbBYokeDepth.Enabled = bEnable
            End If

            Call EnableBackNecklines(False)
            Call EnableBackDarts(False)

            Select Case udtStyle.YokeSeam
                Case 1, 3, 5 'jog in, straight seam and side
                    UBDartBtns(0).Enabled = True
                    UBDartBtns(1).Enabled = True
            End Select

        Else
            'if the yoke is off it means the split yoke was on
            'if no specific back necklines are chosen
            If Not gbSetBackNeck Then Call EnableBackNecklinesByStyle()
            If Not gbSetBackDarts Then Call EnableBackDartsByStyle()

        End If

    End Sub

    ''' <summary>
    ''' Applies everything that follows from the chosen yoke seam. Darts are restored by style on
    ''' any side without a yoke, then the waist fit, depth combos, yoke style buttons and necklines
    ''' are set. A failure part way is reported to GeneralError and leaves later steps unapplied.
    ''' </summary>
    Friend Sub EnableYokeSeams()

        Try

            'enable the front darts
            If Not gbSetFrontDarts And Not udtStyle.FYoke Then Call EnableFrontDartsByStyle()
            If Not gbSetBackDarts And Not udtStyle.BYoke Then Call EnableBackDartsByStyle()

            Call ChangeFrontYokeDepth()
            If udtStyle.BYoke Then Call EnableBackDarts(False)

            ' Seam 1 locks the fit buttons; every other seam re-enables them. Both calls pass 3,
            ' so outside a load the fit always becomes Unfitted here.
            Select Case udtStyle.YokeSeam

                Case 1 'jog in yoke seam turn off fitted waist
                    Call EnableWaistFit(False, 3)

                Case Else
                    Call EnableWaistFit(True, 3)
            End Select

            'change waist fit if an armscye y-seam is selected
            Select Case udtStyle.YokeSeam

                ' Seam 5 allows styles 1 to 3 only and moves a current style 4 back to Straight.
                ' Front depth is set to half of udtMeas.Cf, so Cf 10 gives depth 5 before the
                ' dUnits display conversion. Gathers are zeroed, and the shoulder dart position
                ' and first two back dart buttons are enabled.
                Case 5 'armscye yoke variations

                    'set the yoke depth at maximum abilitiy
                    cmbFYokeDepth.Enabled = udtStyle.FYoke
                    cmbBYokeDepth.Enabled = udtStyle.BYoke
                    YokeStyleBtns(1).Enabled = True
                    YokeStyleBtns(2).Enabled = True
                    YokeStyleBtns(3).Enabled = True
                    YokeStyleBtns(4).Enabled = False
                    If udtStyle.YokeStyle = 4 Then
                        udtStyle.YokeStyle = 1
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If

                    'revert to default front yoke dats
                    If udtStyle.FYoke Then Call ResetFrontDartOption()
                    'disable the shoulder dart up yoke depth
                    udtSetting.FYokeDepth = udtMeas.Cf / 2
                    cmbFYokeDepth.Text = System.Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
                    udtSetting.YokeGathers = 0
                    cmbShoulderDartPos.Enabled = True

                    'enable yoke gathers for back yoke
                    UBDartBtns(0).Enabled = True
                    UBDartBtns(1).Enabled = True

                ' Seam 4 offers no depth or style choice at all and forces yoke style 1.
                Case 4 'jog in yoke

                    cmbFYokeDepth.Enabled = False
                    cmbBYokeDepth.Enabled = False
                    YokeStyleBtns(1).Enabled = False
                    YokeStyleBtns(2).Enabled = False
                    YokeStyleBtns(3).Enabled = False
                    YokeStyleBtns(4).Enabled = False
                    udtStyle.YokeStyle = 1
                    udtStyleText.YokeStyle = "Straight"
                    YokeStyleBtns(udtStyle.YokeStyle).Checked = True

                ' Seam 3 has no depth setting but allows all four yoke styles, and it enables the
                ' first two back dart buttons.
                Case 3

                    'disable the yoke type face buttons
                    cmbFYokeDepth.Enabled = False
                    cmbBYokeDepth.Enabled = False
                    YokeStyleBtns(1).Enabled = True
                    YokeStyleBtns(2).Enabled = True
                    YokeStyleBtns(3).Enabled = True
                    YokeStyleBtns(4).Enabled = True

                    UBDartBtns(0).Enabled = True
                    UBDartBtns(1).Enabled = True


                ' Seam 1 allows styles 1 to 3, moving style 4 back to Straight, and enables each
                ' depth combo only for its own yoke.
                Case 1

                    YokeStyleBtns(1).Enabled = True
                    YokeStyleBtns(3).Enabled = True
                    YokeStyleBtns(2).Enabled = True
                    YokeStyleBtns(4).Enabled = False
                    If udtStyle.YokeStyle = 4 Then
                        udtStyle.YokeStyle = 1
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If
                    cmbFYokeDepth.Enabled = udtStyle.FYoke
                    cmbBYokeDepth.Enabled = udtStyle.BYoke
                    'reset the min and max depths
                    If udtSetting.FYokeDepth < 3 Or udtSetting.FYokeDepth > 5 Then
                        udtSetting.FYokeDepth = 3
                    End If
                    cmbFYokeDepth.Text = System.Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

                    If udtSetting.BYokeDepth < 3 Or udtSetting.BYokeDepth > 5 Then
                        udtSetting.BYokeDepth = 3
                    End If
                    cmbBYokeDepth.Text = System.Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

                    ' Yoked sides lose their torso darts. On the back, the dart code is set to 0
                    ' "No Darts" and UBDartBtns(0) is checked.
                    If udtStyle.FYoke Then
                        'turn off front darts except side darts
                        Call EnableFrontTorsoDarts(False)
                        Call ResetFrontDartOption()
                    End If

                    If udtStyle.BYoke Then
                        'turn off back darts except side darts
                        Call EnableBackTorsoDarts(False)
                        'remove any previous back darts
                        udtStyle.BDarts = 0
                        udtStyleText.BDarts = "No Darts"
                        UBDartBtns(udtStyle.BDarts).Checked = True

                    End If

                ' Seam 2 allows styles 2 and 3 only. Style 1 or 4 is moved to 3 "Vee", and a
                ' current style of 2 or 3 is kept.
                Case 2
                    cmbFYokeDepth.Enabled = udtStyle.FYoke
                    cmbBYokeDepth.Enabled = udtStyle.BYoke
                    YokeStyleBtns(2).Enabled = True
                    YokeStyleBtns(3).Enabled = True
                    YokeStyleBtns(4).Enabled = False
                    YokeStyleBtns(1).Enabled = False
                    If udtStyle.YokeStyle = 1 Or udtStyle.YokeStyle = 4 Then
                        udtStyle.YokeStyle = 3
                        udtStyleText.YokeStyle = "Vee"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If
            End Select
            ' Runs for every seam code, after the seam-specific changes, so the neckline choices
            ' always match the final seam.
            Call EnableNecklinesForYokes()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' For yoke styles 2 and 3, the darts on each yoked side are reset. Front yoke depth is
    ''' editable unless the seam is 3 and the style is 1, the only pairing that locks it.
    ''' </summary>
    Friend Sub EnableYokeSeamStyles()

        'if dividing the yokes turn off darts except side darts
        Select Case udtStyle.YokeStyle
            Case 2, 3 'straight and v-yokes
                If udtStyle.FYoke Then Call ResetFrontDartOption()
                If udtStyle.BYoke Then Call ResetBackDartOption()
        End Select

        If udtStyle.YokeSeam = 3 And udtStyle.YokeStyle = 1 Then
            'prevent breaking configurable armscye style
            'because a straight yoke has no depth setting
            cmbFYokeDepth.Enabled = False
        Else
            cmbFYokeDepth.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Disables every front neckline first, then re-enables only the seam's allowed set, and only
    ''' while a front yoke is on. A current neckline outside the set is reset. Seam 4 always resets,
    ''' and seam codes outside 1 to 5 leave all necklines disabled without a reset.
    ''' </summary>
    Friend Sub EnableNecklinesForYokes()

        'enables necklines based on the yoke style
        Call EnableFrontNecklines(False)
        Select Case udtStyle.YokeSeam
            Case 3

                FNeckBtns(1).Enabled = udtStyle.FYoke
                FNeckBtns(7).Enabled = udtStyle.FYoke
                FNeckBtns(3).Enabled = udtStyle.FYoke
                ' Seam 3 keeps only necklines 1, 3 and 7; the empty Case keeps those and resets
                ' anything else.
                Select Case udtStyle.FNeckline
                    Case 1, 3, 7 'enable the appropriate necklines
                    Case Else
                        Call ResetFrontNecklineOption()
                End Select

            Case 1 'princess

                FNeckBtns(1).Enabled = udtStyle.FYoke
                FNeckBtns(2).Enabled = udtStyle.FYoke
                FNeckBtns(3).Enabled = udtStyle.FYoke
                FNeckBtns(5).Enabled = udtStyle.FYoke
                FNeckBtns(6).Enabled = udtStyle.FYoke
                FNeckBtns(9).Enabled = udtStyle.FYoke
                FNeckBtns(7).Enabled = udtStyle.FYoke
                FNeckBtns(8).Enabled = udtStyle.FYoke
                ' Seam 1 resets only collar-type codes 4 and 10 to 15; a neckline from 1 to 9 is
                ' kept.
                Select Case udtStyle.FNeckline
                    Case 4, 10, 11, 12, 13, 14, 15 'collar or partial collar necklines
                        Call ResetFrontNecklineOption()
                End Select
            Case 2 'tuck yoke

                FNeckBtns(1).Enabled = udtStyle.FYoke
                FNeckBtns(3).Enabled = udtStyle.FYoke
                FNeckBtns(7).Enabled = udtStyle.FYoke
                FNeckBtns(8).Enabled = udtStyle.FYoke
                Select Case udtStyle.FNeckline
                    Case 1, 2, 3, 5, 6, 7, 8
                    Case Else
                        Call ResetFrontNecklineOption()
                End Select

            Case 5 ' armhole yoke
                FNeckBtns(1).Enabled = udtStyle.FYoke
                FNeckBtns(2).Enabled = udtStyle.FYoke
                FNeckBtns(3).Enabled = udtStyle.FYoke
                FNeckBtns(5).Enabled = udtStyle.FYoke
                FNeckBtns(6).Enabled = udtStyle.FYoke
                FNeckBtns(4).Enabled = udtStyle.FYoke ' necklace neck
                FNeckBtns(7).Enabled = udtStyle.FYoke
                FNeckBtns(8).Enabled = udtStyle.FYoke
                FNeckBtns(9).Enabled = udtStyle.FYoke
                'disable Collar necklines
                Select Case udtStyle.FNeckline
                    Case 1, 2, 3, 4, 5, 6, 7, 8, 9
                    Case Else
                        Call ResetFrontNecklineOption()
                End Select

            Case 4 'jog in yoke

                Call ResetFrontNecklineOption()

        End Select

    End Sub

    ''' <summary>
    ''' A straight sweep (1) enables the fit buttons and turns flare off. A flared sweep (2) locks
    ''' the fit buttons and enables flare. Both pass iSelect 3, so outside a load the fit becomes
    ''' Unfitted.
    ''' </summary>
    Friend Sub EnableHemSweepSettings()

        ' the hemline sweep adds flare to
        'the defined hemline of the garmet!
        Select Case udtStyle.HemlineSweep
            Case 1
                Call EnableWaistFit(True, 3)
                cmbFlare.Enabled = False
            Case 2
                Call EnableWaistFit(False, 3)
                cmbFlare.Enabled = True
                ' A zero flare is replaced by 3. CInt rounds to a whole number, half to even, so
                ' with dUnits 2.5 the combo shows "8" (from 7.5), unlike the decimal rounding used
                ' by other combos.
                If udtSetting.HemFlare = 0 Then
                    udtSetting.HemFlare = 3
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Re-derives front closures from the style unless gbSetFrontClosure is set, applies the rules
    ''' for the current hem shape and finishes with EnablePleatsByStyle. Shapes 2 to 5 each disable
    ''' sweep and treatment, and outside a load those calls fall back to Straight and None.
    ''' </summary>
    Friend Sub EnableHemShapeSettings()
        'enables settings based on the style lines provided


        Try

            '3.3 update nov 12,03---------------------------------------
            If Not gbSetFrontClosure Then Call EnableFrontClosuresByStyle()
            '--------------------------------------------------------------------

            Select Case udtStyle.HemShape
                ' A straight hem restores sweep, treatment (unless gbSetHemTreatment is set) and
                ' center extensions from the style, and locks the front hem depth.
                Case 1 'straight
                    Call EnableHemSweepByStyle()

                    'reset hemline treatment options if box of balance for jeans and jumpsuits
                    If Not gbSetHemTreatment Then Call EnableHemlineTreatmentByStyle()

                    Call EnableCenterExtensionByStyle() '3.4
                    cmbFHemDepth.Enabled = False

                Case 2 'Semi Circular

                    Call EnableHemlineSweep(False)
                    Call EnableHemTreatment(False)


                    'if hem is a semi circular cut disable the center extension options because of complexities
                    Call EnableCfExtension(False)
                    Call EnableCbExtension(False)
                    cmbFHemDepth.Enabled = True

                Case 3 'extension

                    Call EnableHemlineSweep(False)
                    Call EnableHemTreatment(False)

                    'if selecting an extension, disable invalid selections
                    Call EnableCfExtension(False)
                    Call EnableCbExtension(True)


                    ' Negating both sides makes this test FinLength <= LFDartLength. With
                    ' FinLength 10 and LFDartLength 12, -10 >= -12 holds, so both front torso dart
                    ' buttons are disabled and the count drops to 0 with button 0 checked. This
                    ' runs even while loading.
                    If -udtSetting.FinLength >= -udtSetting.LFDartLength Then
                        'for this style turn off extension front darts until necklines work better
                        'there was an error this dart was not turned off! 3.3 corrected 11-4-03
                        'for this style turn off extension front darts until necklines work better
                        FTorsoDartBtns(1).Enabled = False
                        FTorsoDartBtns(2).Enabled = False
                        If udtStyle.NumFTorsoDarts <> 0 Then
                            'reset to no darts
                            udtStyle.NumFTorsoDarts = 0
                            FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                        End If
                    Else
                        'allow front darts
                        FTorsoDartBtns(1).Enabled = True
                        FTorsoDartBtns(2).Enabled = True
                    End If

                    cmbFHemDepth.Enabled = True

                ' An open front disables all front closures, then re-enables closure buttons 1 to
                ' 3. Any other current closure is reset, while 1 to 3 are kept.
                Case 4 'open

                    Call EnableHemlineSweep(False)
                    Call EnableHemTreatment(False)

                    'if hem is an open center garment disable closure options.
                    Call EnableCfExtension(False)
                    Call EnableCbExtension(True)
                    Call EnableFrontClosures(False)
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(2).Enabled = True
                    UClosureBtns(3).Enabled = True
                    'reset front closures if the garment is open
                    Select Case udtStyle.UClosure
                        Case 1, 2, 3
                        Case Else
                            Call ResetFrontClosureOption()
                    End Select

                    cmbFHemDepth.Enabled = False

                ' A lifted front zeroes and locks the tummy adjustment, overriding the Box and
                ' knit cases of EnableUpperStyleSettings that leave it editable.
                Case 5 ''lifted front (tummy tuck provided)
                    Call EnableHemlineSweep(False)
                    Call EnableHemTreatment(False)

                    'if hem is an open center garment disable closure options.
                    Call EnableCfExtension(False)
                    Call EnableCbExtension(True)

                    'reset menu
                    udtSetting.TummyAdj = 0 'initialize setting as zero!
                    cmbTummyAdj.Text = "0"
                    cmbTummyAdj.Enabled = False
            End Select

            ' Runs for every hem shape, including codes outside 1 to 5, unless an earlier step
            ' threw.
            Call EnablePleatsByStyle()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enables the pleat controls from the current pleat flags. For type 4, the kick pleat combo
    ''' follows the front and back kick flags. The box pleat test runs afterwards for all types and
    ''' sets the pleat width combo last, so its result is the one that stands.
    ''' </summary>
    Friend Sub EnablePleatSettings()

        'enables the pleat width and any other pleat information
        'for any garment with a box pleat in the back
        'for any jeans with a kick pleat

        If giGarmentType = 4 Then
            'any jean style with a kick or box pleat should enable the pleat width settingld
            If udtStyle.FKickPleat Or udtStyle.BKickPleat Then
                cmbKickPleat.Enabled = True
                cmbPleatWidth.Enabled = True
            Else
                cmbKickPleat.Enabled = False
                cmbPleatWidth.Enabled = False
            End If
        End If
        If udtStyle.CbBoxPleat Or udtStyle.CFBoxPleat Then
            cmbPleatWidth.Enabled = True
        Else
            cmbPleatWidth.Enabled = False
        End If


        'disable other pleats if one is chosen
        If udtStyle.CbBoxPleat Then
            chkBKickPleat.Enabled = False

        ElseIf udtStyle.BKickPleat Then
            chkCbBoxPleat.Enabled = False
        Else
            Call EnablePleatsByStyle()

        End If


    End Sub

    ''' <summary>
    ''' Turns the front and back armhole shaping tools on or off. Disabling outside a load puts the
    ''' shape back to its defaults through ResetArmShape.
    ''' </summary>
    Friend Sub EnableArmShape(ByVal bEnabled As Boolean)

        btnFArmReset.Enabled = bEnabled
        btnBArmReset.Enabled = bEnabled
        seFArmLeftRight.Enabled = bEnabled
        seBArmLeftRight.Enabled = bEnabled
        seFArmUpDown.Enabled = bEnabled
        seBArmUpDown.Enabled = bEnabled

        If Not bEnabled And Not gbLoadStyle Then
            ResetArmShape()  'resets and enables
        End If

    End Sub

    ''' <summary>
    ''' Turns the front and back crotch shaping tools on or off. Disabling outside a load puts the
    ''' shape back to its defaults through ResetCrotchShape.
    ''' </summary>
    Friend Sub EnableCrotchShape(ByVal bEnabled As Boolean)

        btnFPantReset.Enabled = bEnabled
        btnBPantReset.Enabled = bEnabled
        seFPantLeftRight.Enabled = bEnabled
        seBPantLeftRight.Enabled = bEnabled
        seFPantUpDown.Enabled = bEnabled
        seBPantUpDown.Enabled = bEnabled

        If Not bEnabled And Not gbLoadStyle Then
            ResetCrotchShape() 'resets and enables
        End If

    End Sub

    ''' <summary>
    ''' Only front necklines 2, 4, 6, 8 and 9 allow neck shaping, and that one test controls both
    ''' the front and back tools. Any other code disables them and, outside a load, resets both
    ''' shapes.
    ''' </summary>
    Friend Sub EnableNeckShape()

        Dim bEnable As Boolean = False

        Select Case udtStyle.FNeckline

            Case 2, 4, 6, 8, 9 'just necklines that aren't adjustable
                'enable as necessary
                bEnable = True
        End Select

        btnFNeckReset.Enabled = bEnable
        btnBNeckReset.Enabled = bEnable
        seFNeckLeftRight.Enabled = bEnable
        seBNeckLeftRight.Enabled = bEnable
        seFNeckUpDown.Enabled = bEnable
        seBNeckUpDown.Enabled = bEnable

        If Not bEnable And Not gbLoadStyle Then
            'if the necklines are disabled, revert back to default settings
            ResetNeckShape()
        End If

    End Sub

    ''' <summary>
    ''' Copies the default front and back neck height and width into udtSetting and the spin
    ''' editors. The spin text shows the raw default with no dUnits conversion, and nothing changes
    ''' while loading.
    ''' </summary>
    Friend Sub ResetNeckShape()

        If Not gbLoadStyle Then
            udtSetting.FNeckHeight = udtDefault.FNeckHeight
            udtSetting.FNeckWidth = udtDefault.FNeckWidth
            seFNeckUpDown.Text = udtDefault.FNeckHeight.ToString()
            seFNeckLeftRight.Text = udtDefault.FNeckWidth.ToString()
            udtSetting.BNeckHeight = udtDefault.BNeckHeight
            udtSetting.BNeckWidth = udtDefault.BNeckWidth
            seBNeckUpDown.Text = udtDefault.BNeckHeight.ToString()
            seBNeckLeftRight.Text = udtDefault.BNeckWidth.ToString()

        End If

    End Sub

    ''' <summary>
    ''' Restores default front and back chest level and width and clears gbArmholeFlag, except while
    ''' a style is loading.
    ''' </summary>
    Friend Sub ResetArmShape()

        If Not gbLoadStyle Then
            udtSetting.FChestLevel = udtDefault.FChestLevel
            udtSetting.FChestWidth = udtDefault.FChestWidth
            seFArmUpDown.Text = udtDefault.FChestLevel.ToString()
            seFArmLeftRight.Text = udtDefault.FChestWidth.ToString()
            udtSetting.BChestLevel = udtDefault.BChestLevel
            udtSetting.BChestWidth = udtDefault.BChestWidth
            seBArmUpDown.Text = udtDefault.BChestLevel.ToString()
            seBArmLeftRight.Text = udtDefault.BChestWidth.ToString()
            gbArmholeFlag = False

        End If
    End Sub

    ''' <summary>
    ''' Restores default front and back crotch height and width and clears gbCrotchToolFlag, except
    ''' while a style is loading.
    ''' </summary>
    Friend Sub ResetCrotchShape()

        If Not gbLoadStyle Then
            udtSetting.FCrotchHeight = udtDefault.FCrotchHeight
            udtSetting.FCrotchWidth = udtDefault.FCrotchWidth
            seFPantUpDown.Text = udtDefault.FCrotchHeight.ToString()
            seFPantLeftRight.Text = udtDefault.FCrotchWidth.ToString()
            udtSetting.BCrotchHeight = udtDefault.BCrotchHeight
            udtSetting.BCrotchWidth = udtDefault.BCrotchWidth
            seBPantUpDown.Text = udtDefault.BCrotchHeight.ToString()
            seBPantLeftRight.Text = udtDefault.BCrotchWidth.ToString()
            gbCrotchToolFlag = False
        End If

    End Sub

End Module
