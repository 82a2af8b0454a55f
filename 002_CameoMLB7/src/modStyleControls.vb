''' <summary>
''' The style screen's controls as the 002 modules reach them, unqualified: frmStyle's Load hands
''' its controls to ConnectStyleControls, which fills these references. Until a style screen has
''' loaded they are Nothing.
''' </summary>
Module modStyleControls

    'Option-button groups (CheckEdit in radio mode), indexed by the option number; unused slots hold Nothing
    Friend BClosureBtns As New OptionButtonArray()
    Friend BNeckBtns As New OptionButtonArray()
    ''' <summary>
    ''' EnableBackTorsoDarts switches only slots 1 and 2 and reads them without a Nothing check, so
    ''' the screen has to supply those two buttons. Slot 0 is the choice it falls back to when they
    ''' are switched off outside a load.
    ''' </summary>
    Friend BTorsoDartBtns As New OptionButtonArray()
    Friend BikiniStyleBtns As New OptionButtonArray()
    Friend CbStyleBtns As New OptionButtonArray()
    Friend CollarBtns As New OptionButtonArray()
    Friend CollarNotchBtns As New OptionButtonArray()
    Friend CollarRollBtns As New OptionButtonArray()
    Friend CollarShawlBtns As New OptionButtonArray()
    Friend CollarShawlNotchBtns As New OptionButtonArray()
    Friend CollarStyleBtns As New OptionButtonArray()
    ''' <summary>
    ''' EnableFrontDarts enables or disables each slot that holds a button, together with
    ''' cmbFUDartLength and cmbFLDartLength. When the group is switched off outside a load,
    ''' ResetFrontDartOption sets FDarts to 0 and checks slot 0.
    ''' </summary>
    Friend FDartBtns As New OptionButtonArray()
    Friend FNeckBtns As New OptionButtonArray()
    ''' <summary>
    ''' Same layout as BTorsoDartBtns: EnableFrontTorsoDarts switches slots 1 and 2, and falls back
    ''' to slot 0 and NumFTorsoDarts 0 when they go off outside a load.
    ''' </summary>
    Friend FTorsoDartBtns As New OptionButtonArray()
    Friend HemBtns As New OptionButtonArray()
    ''' <summary>
    ''' EnableHemShapeByStyle disables slot 4 for front closures 0, 4 and 5, and disables slot 5
    ''' unless WaistFit is 3. A shape left checked in a disabled slot moves to slot 1 unless a saved
    ''' style is loading. Example: UClosure 5 with HemShape 4 gives HemShape 1.
    ''' </summary>
    Friend HemShapeBtns As New OptionButtonArray()
    Friend HemSweepBtns As New OptionButtonArray()
    Friend KimonoStyleBtns As New OptionButtonArray()
    Friend LapelBtns As New OptionButtonArray()
    Friend LapelShapeBtns As New OptionButtonArray()
    Friend LiningBtns As New OptionButtonArray()
    ''' <summary>
    ''' EnablePantsLegStyle switches the slots from 1 up to Count - 1. Slot 0 keeps whatever Enabled
    ''' state it has, and switching the rest off does not change the chosen leg style.
    ''' </summary>
    Friend PantLegStyleBtns As New OptionButtonArray()
    Friend PeplumBtns As New OptionButtonArray()
    ''' <summary>
    ''' ResetSleeveOption checks slot 0 here and also clears gdCapDiff, so the no-sleeve choice
    ''' always comes with a zero cap difference.
    ''' </summary>
    Friend SleeveBtns As New OptionButtonArray()
    Friend SleeveCuffBtns As New OptionButtonArray()
    Friend SleeveHemShapeBtns As New OptionButtonArray()
    Friend SleeveLengthBtns As New OptionButtonArray()
    Friend SleevePlacketBtns As New OptionButtonArray()
    Friend SleeveRaglanBtns As New OptionButtonArray()
    Friend SleeveSeamBtns As New OptionButtonArray()
    ''' <summary>
    ''' For back necklines 2 to 6, EnableBackDartsByStyle disables slots 2 and 4. Outside a load it
    ''' also moves a BDarts of 2 or 4 back to 0, with slot 0's caption.
    ''' </summary>
    Friend UBDartBtns As New OptionButtonArray()
    ''' <summary>
    ''' When slot 0 is disabled, ResetFrontClosureOption picks the first enabled slot of 1, 2, 3, 4,
    ''' 5 and 14, in that order. With 0 and 1 disabled and 2 enabled, the default is 2. If none of
    ''' them is enabled it stays 0. An LClosure of 10, 12 or 16 is cleared to 0 with this group's
    ''' slot-0 caption.
    ''' </summary>
    Friend UClosureBtns As New OptionButtonArray()
    Friend WaistFitBtns As New OptionButtonArray()
    Friend YokeSeamBtns As New OptionButtonArray()
    Friend YokeStyleBtns As New OptionButtonArray()

    'Combo boxes: shown value = udtSetting value x udtGlobal.dUnits
    Friend cmbArmhole As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Enabled and disabled together with cmbFCrotchExt and the crotch shape tool by
    ''' EnablePantsCrotchCut.
    ''' </summary>
    Friend cmbBCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Follows the back dart buttons with cmbBUDartLength in EnableBackDarts. Only Enabled changes
    ''' there; the lengths shown are left as they are.
    ''' </summary>
    Friend cmbBLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBNeckDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBUDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBYokeDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbBeltWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbButton As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCasingWidth As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' EnableCbExtension disables this box and, outside a load, sets both udtSetting.CbExtension
    ''' and the shown text to 0. This needs no unit conversion because 0 x dUnits is 0.
    ''' cmbCfExtension follows the same rule through EnableCfExtension.
    ''' </summary>
    Friend cmbCbExtension As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCfExtension As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbChestEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCollar As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCollarBandHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCollarBandWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCollarPoints As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCollarSpread As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCrotchEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbCrotchWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbDartWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFHemDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFNeckDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFUDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFYokeDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFacings As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbFlare As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Switched with cmbPantHemMove by EnablePantsHemlines, which also sets PantsHemline to 0 when
    ''' they go off outside a load.
    ''' </summary>
    Friend cmbHemCir As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbHemWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbHipDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbHipEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbHipShape As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbKickPleat As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbKneeDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbKneeWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbLapelAngle As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbLapelWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbLength As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' ResetNeckPoint writes it as NeckPoint x dUnits, rounded to RoundUnits places, after
    ''' restoring the default where the point is not adjustable. For example, NeckPoint 0.375 with
    ''' dUnits 2 and RoundUnits 2 shows 0.75.
    ''' </summary>
    Friend cmbNeckPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbNeckSplit As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbNeckWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbNotchAngle As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbNotchDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbNotchPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbNotchWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbPantHemMove As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbPeakDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbPleatWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbRaiseWaistline As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbRuffleWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbShoulderDartPos As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbShoulderHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbShoulderLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbShoulderPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSideArmPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSleeveCapHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSleeveCuffLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSleeveCuffWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSleeveElbowCirc As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSleeveElbowDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSleeveFlare As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSleeveHemCir As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSleeveHemWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSleeveLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbSleevePleatWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbTummyAdj As DevExpress.XtraEditors.ComboBoxEdit
    Friend cmbWaistEase As DevExpress.XtraEditors.ComboBoxEdit

    'Check boxes
    Friend chkBKickPleat As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' EnablePleatsByStyle enables this only for jackets while no box pleat is set. Outside a load,
    ''' it unchecks it together with udtStyle.BKickPleat once it becomes unavailable.
    ''' </summary>
    Friend chkBYoke As DevExpress.XtraEditors.CheckEdit
    Friend chkBeltBack As DevExpress.XtraEditors.CheckEdit
    Friend chkBeltFront As DevExpress.XtraEditors.CheckEdit
    Friend chkCasing As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Counterpart of chkBKickPleat: enabled for shirts and jackets only while no kick pleat is
    ''' set, and cleared the same way when unavailable.
    ''' </summary>
    Friend chkCbBoxPleat As DevExpress.XtraEditors.CheckEdit
    Friend chkCollarBand As DevExpress.XtraEditors.CheckEdit
    Friend chkDetachableSleeve As DevExpress.XtraEditors.CheckEdit
    Friend chkFYoke As DevExpress.XtraEditors.CheckEdit
    Friend chkPantGusset As DevExpress.XtraEditors.CheckEdit
    Friend chkShoulderPlacket As DevExpress.XtraEditors.CheckEdit
    Friend chkSleeveGusset As DevExpress.XtraEditors.CheckEdit

    'Shape tools (spin edits) and buttons
    Friend seBArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend seBArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend seBNeckLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend seBNeckUpDown As DevExpress.XtraEditors.SpinEdit
    Friend seBPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend seBPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend seFArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend seFArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend seFNeckLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend seFNeckUpDown As DevExpress.XtraEditors.SpinEdit
    Friend seFPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend seFPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend btnBArmReset As DevExpress.XtraEditors.SimpleButton
    Friend btnBNeckReset As DevExpress.XtraEditors.SimpleButton
    Friend btnBPantReset As DevExpress.XtraEditors.SimpleButton
    Friend btnFArmReset As DevExpress.XtraEditors.SimpleButton
    Friend btnFNeckReset As DevExpress.XtraEditors.SimpleButton
    Friend btnFPantReset As DevExpress.XtraEditors.SimpleButton
    Friend cmdCapDown As DevExpress.XtraEditors.SimpleButton
    Friend cmdCapReset As DevExpress.XtraEditors.SimpleButton
    Friend cmdCapUp As DevExpress.XtraEditors.SimpleButton

    'Name line of the screen
    Friend lblStyleName As DevExpress.XtraEditors.LabelControl

    'Front and back sketches
    Friend gsDrawFrontCAD As CADEngine.NET.CADControl
    Friend gsDrawBackCAD As CADEngine.NET.CADControl

    ''' <summary>Names of the option-button groups, as the screen names its buttons (CollarBtns_18).</summary>
    Friend ReadOnly OptionGroupNames As String() = {"BClosureBtns", "BNeckBtns", "BTorsoDartBtns", "BikiniStyleBtns", "CbStyleBtns", "CollarBtns", "CollarNotchBtns", "CollarRollBtns", "CollarShawlBtns", "CollarShawlNotchBtns", "CollarStyleBtns", "FDartBtns", "FNeckBtns", "FTorsoDartBtns", "HemBtns", "HemShapeBtns", "HemSweepBtns", "KimonoStyleBtns", "LapelBtns", "LapelShapeBtns", "LiningBtns", "PantLegStyleBtns", "PeplumBtns", "SleeveBtns", "SleeveCuffBtns", "SleeveHemShapeBtns", "SleeveLengthBtns", "SleevePlacketBtns", "SleeveRaglanBtns", "SleeveSeamBtns", "UBDartBtns", "UClosureBtns", "WaistFitBtns", "YokeSeamBtns", "YokeStyleBtns"}

    ''' <summary>The option-button group of a name in OptionGroupNames.</summary>
    Friend Function GetOptionGroup(sName As String) As OptionButtonArray
        ' Names are matched as written in OptionGroupNames. A differently spelled name, or
        ' Nothing, reaches no Case and falls through to the Return below.
        Select Case sName
            Case "BClosureBtns" : Return BClosureBtns
            Case "BNeckBtns" : Return BNeckBtns
            Case "BTorsoDartBtns" : Return BTorsoDartBtns
            Case "BikiniStyleBtns" : Return BikiniStyleBtns
            Case "CbStyleBtns" : Return CbStyleBtns
            Case "CollarBtns" : Return CollarBtns
            Case "CollarNotchBtns" : Return CollarNotchBtns
            Case "CollarRollBtns" : Return CollarRollBtns
            Case "CollarShawlBtns" : Return CollarShawlBtns
            Case "CollarShawlNotchBtns" : Return CollarShawlNotchBtns
            Case "CollarStyleBtns" : Return CollarStyleBtns
            Case "FDartBtns" : Return FDartBtns
            Case "FNeckBtns" : Return FNeckBtns
            Case "FTorsoDartBtns" : Return FTorsoDartBtns
            Case "HemBtns" : Return HemBtns
            Case "HemShapeBtns" : Return HemShapeBtns
            Case "HemSweepBtns" : Return HemSweepBtns
            Case "KimonoStyleBtns" : Return KimonoStyleBtns
            Case "LapelBtns" : Return LapelBtns
            Case "LapelShapeBtns" : Return LapelShapeBtns
            Case "LiningBtns" : Return LiningBtns
            Case "PantLegStyleBtns" : Return PantLegStyleBtns
            Case "PeplumBtns" : Return PeplumBtns
            Case "SleeveBtns" : Return SleeveBtns
            Case "SleeveCuffBtns" : Return SleeveCuffBtns
            Case "SleeveHemShapeBtns" : Return SleeveHemShapeBtns
            Case "SleeveLengthBtns" : Return SleeveLengthBtns
            Case "SleevePlacketBtns" : Return SleevePlacketBtns
            Case "SleeveRaglanBtns" : Return SleeveRaglanBtns
            Case "SleeveSeamBtns" : Return SleeveSeamBtns
            Case "UBDartBtns" : Return UBDartBtns
            Case "UClosureBtns" : Return UClosureBtns
            Case "WaistFitBtns" : Return WaistFitBtns
            Case "YokeSeamBtns" : Return YokeSeamBtns
            Case "YokeStyleBtns" : Return YokeStyleBtns
        End Select
        ' Reached only for a name outside the list. Each of the 35 entries of OptionGroupNames has
        ' its own Case above, so ConnectStyleControls never receives Nothing from here.
        Return Nothing
    End Function


    ''' <summary>The style screen's Load hands its controls over here.</summary>
    Friend Sub ConnectStyleControls(ByVal f As frmStyle)
        ' Walks the names rather than the fields. A group added to the module is connected only
        ' once its name is in OptionGroupNames and it has a Case in GetOptionGroup.
        For Each sGroup As String In OptionGroupNames
            Dim target As OptionButtonArray = GetOptionGroup(sGroup)
            ' The form's group is looked up by the same name and its Count is read without a
            ' check, so frmStyle has to hold a group under each name in the list.
            Dim source As OptionButtonArray = f.OptionGroups(sGroup)
            ' The module's group object is emptied and refilled, not replaced. Code holding this
            ' group keeps a valid reference, and a later Load leaves no button of an earlier form
            ' in a slot the new form does not fill.
            target.Clear()
            For i As Integer = 0 To source.Count - 1
                ' Slot numbers carry over unchanged, because they are the option numbers udtStyle
                ' stores. A form group with buttons at 0, 2 and 3 and Nothing at 1 fills slots 0,
                ' 2 and 3 here, and slot 1 stays empty.
                If source(i) IsNot Nothing Then target.SetButton(i, source(i))
            Next
        Next
        ' From here each field takes the form's own control reference. Enabling, checking or
        ' setting text through these fields therefore acts on the controls on screen, and a later
        ' call repoints them to the newer form's controls.
        btnBArmReset = f.btnBArmReset
        btnBNeckReset = f.btnBNeckReset
        btnBPantReset = f.btnBPantReset
        btnFArmReset = f.btnFArmReset
        btnFNeckReset = f.btnFNeckReset
        btnFPantReset = f.btnFPantReset
        chkBKickPleat = f.chkBKickPleat
        chkBYoke = f.chkBYoke
        chkBeltBack = f.chkBeltBack
        chkBeltFront = f.chkBeltFront
        chkCasing = f.chkCasing
        chkCbBoxPleat = f.chkCbBoxPleat
        chkCollarBand = f.chkCollarBand
        chkDetachableSleeve = f.chkDetachableSleeve
        chkFYoke = f.chkFYoke
        chkPantGusset = f.chkPantGusset
        chkShoulderPlacket = f.chkShoulderPlacket
        chkSleeveGusset = f.chkSleeveGusset
        cmbArmhole = f.cmbArmhole
        cmbBCrotchExt = f.cmbBCrotchExt
        cmbBLDartLength = f.cmbBLDartLength
        cmbBNeckDepth = f.cmbBNeckDepth
        cmbBUDartLength = f.cmbBUDartLength
        cmbBYokeDepth = f.cmbBYokeDepth
        cmbBeltWidth = f.cmbBeltWidth
        cmbButton = f.cmbButton
        cmbCasingWidth = f.cmbCasingWidth
        cmbCbExtension = f.cmbCbExtension
        cmbCfExtension = f.cmbCfExtension
        cmbChestEase = f.cmbChestEase
        cmbCollar = f.cmbCollar
        cmbCollarBandHeight = f.cmbCollarBandHeight
        cmbCollarBandWidth = f.cmbCollarBandWidth
        cmbCollarPoints = f.cmbCollarPoints
        cmbCollarSpread = f.cmbCollarSpread
        cmbCrotchEase = f.cmbCrotchEase
        cmbCrotchWidth = f.cmbCrotchWidth
        cmbDartWidth = f.cmbDartWidth
        cmbFCrotchExt = f.cmbFCrotchExt
        cmbFHemDepth = f.cmbFHemDepth
        cmbFLDartLength = f.cmbFLDartLength
        cmbFNeckDepth = f.cmbFNeckDepth
        cmbFUDartLength = f.cmbFUDartLength
        cmbFYokeDepth = f.cmbFYokeDepth
        cmbFacings = f.cmbFacings
        cmbFlare = f.cmbFlare
        cmbHemCir = f.cmbHemCir
        cmbHemWidth = f.cmbHemWidth
        cmbHipDepth = f.cmbHipDepth
        cmbHipEase = f.cmbHipEase
        cmbHipShape = f.cmbHipShape
        cmbKickPleat = f.cmbKickPleat
        cmbKneeDepth = f.cmbKneeDepth
        cmbKneeWidth = f.cmbKneeWidth
        cmbLapelAngle = f.cmbLapelAngle
        cmbLapelWidth = f.cmbLapelWidth
        cmbLength = f.cmbLength
        cmbNeckPoint = f.cmbNeckPoint
        cmbNeckSplit = f.cmbNeckSplit
        cmbNeckWidth = f.cmbNeckWidth
        cmbNotchAngle = f.cmbNotchAngle
        cmbNotchDepth = f.cmbNotchDepth
        cmbNotchPoint = f.cmbNotchPoint
        cmbNotchWidth = f.cmbNotchWidth
        cmbPantHemMove = f.cmbPantHemMove
        cmbPeakDepth = f.cmbPeakDepth
        cmbPleatWidth = f.cmbPleatWidth
        cmbRaiseWaistline = f.cmbRaiseWaistline
        cmbRuffleWidth = f.cmbRuffleWidth
        cmbShoulderDartPos = f.cmbShoulderDartPos
        cmbShoulderHeight = f.cmbShoulderHeight
        cmbShoulderLength = f.cmbShoulderLength
        cmbShoulderPoint = f.cmbShoulderPoint
        cmbSideArmPoint = f.cmbSideArmPoint
        cmbSleeveCapHeight = f.cmbSleeveCapHeight
        cmbSleeveCuffLength = f.cmbSleeveCuffLength
        cmbSleeveCuffWidth = f.cmbSleeveCuffWidth
        cmbSleeveElbowCirc = f.cmbSleeveElbowCirc
        cmbSleeveElbowDepth = f.cmbSleeveElbowDepth
        cmbSleeveFlare = f.cmbSleeveFlare
        cmbSleeveHemCir = f.cmbSleeveHemCir
        cmbSleeveHemWidth = f.cmbSleeveHemWidth
        cmbSleeveLength = f.cmbSleeveLength
        cmbSleevePleatWidth = f.cmbSleevePleatWidth
        cmbTummyAdj = f.cmbTummyAdj
        cmbWaistEase = f.cmbWaistEase
        cmdCapDown = f.cmdCapDown
        cmdCapReset = f.cmdCapReset
        cmdCapUp = f.cmdCapUp
        seBArmLeftRight = f.seBArmLeftRight
        seBArmUpDown = f.seBArmUpDown
        seBNeckLeftRight = f.seBNeckLeftRight
        seBNeckUpDown = f.seBNeckUpDown
        seBPantLeftRight = f.seBPantLeftRight
        seBPantUpDown = f.seBPantUpDown
        seFArmLeftRight = f.seFArmLeftRight
        seFArmUpDown = f.seFArmUpDown
        seFNeckLeftRight = f.seFNeckLeftRight
        seFNeckUpDown = f.seFNeckUpDown
        seFPantLeftRight = f.seFPantLeftRight
        seFPantUpDown = f.seFPantUpDown
        gsDrawFrontCAD = f.gsDrawFrontCAD
        gsDrawBackCAD = f.gsDrawBackCAD
        ' ResetStyleName writes the name line only after this is set, because it checks
        ' lblStyleName for Nothing. The other helpers use their controls without such a check, so
        ' they are meant to run after ConnectStyleControls.
        lblStyleName = f.lblStyleName
    End Sub

End Module
