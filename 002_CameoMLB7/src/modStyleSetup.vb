Imports System.IO

''' <summary>
''' What the style screen does with a choice: the style list it offers (Styles\StyleList.csv in the
''' program folder), the set-up a chosen style runs, an option button's choice, a setting typed or
''' picked in a combo, the shape tools and a units change.
''' </summary>
Module modStyleSetup

    ''' <summary>One style of the style list.</summary>
    Friend Class StyleInfo
        ''' <summary>
        ''' Starts as "" and takes the first field of a list line, trimmed. ApplyStyle copies it
        ''' into udtStyleText.UStyle or LStyle, and ToString shows it before the garment group.
        ''' </summary>
        Friend Name As String = ""
        ''' <summary>
        ''' True only when the second field, trimmed and upper-cased, is "L". "U", a blank field or
        ''' any other letter makes an upper style. ApplyStyle uses this to decide which of UStyle
        ''' and LStyle gets the name; the other one is cleared.
        ''' </summary>
        Friend IsLower As Boolean
        ''' <summary>
        ''' The third field through CInt. GarmentTypeName and the branches of ApplyStyle compare it
        ''' with the Garment... constants, so a number that matches none of them still loads but
        ''' shows no group name.
        ''' </summary>
        Friend GarmentType As Integer
        ''' <summary>
        ''' The fourth field through CInt, copied unchanged into udtStyle.ArmholeType when the style
        ''' is chosen.
        ''' </summary>
        Friend ArmholeType As Integer

        ''' <summary>
        ''' The text a list of StyleInfo items shows, for example "Jeans (Pants)" when GarmentType
        ''' equals GarmentPants. A type number outside the six that GarmentTypeName knows gives
        ''' "Jeans ()".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name & " (" & GarmentTypeName(GarmentType) & ")"
        End Function
    End Class

    ''' <summary>True while the screen itself changes its controls: their change events are not user edits.</summary>
    Friend gbStyleScreenBusy As Boolean

    ''' <summary>
    ''' Runs after every style, option, check-box or setting choice of the screen (when set): the place for
    ''' the sketch builders (GetShirtDrawing, ...) to redraw gsDrawFrontCAD and gsDrawBackCAD.
    ''' </summary>
    Friend gStyleChanged As Action

    ''' <summary>
    ''' ApplyStyle, ApplyOption, ApplyCheckBox and ApplySetting call this as their last step, after
    ''' the udt fields hold the new choice. ApplyShapeTool and ApplyToolButton do not call it. An
    ''' exception from the handler is reported here and does not reach the caller's Catch, and the
    ''' caller's Finally still puts the busy flag back.
    ''' </summary>
    Private Sub RaiseStyleChanged()
        Try
            ' With no handler assigned, the choice is only stored and nothing is redrawn.
            If gStyleChanged IsNot Nothing Then gStyleChanged()
        Catch ex As Exception
            ' Every routine of this module reports errors this way, passing its own name from
            ' reflection, here "RaiseStyleChanged", instead of letting the exception reach the
            ' screen.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the plural group name that is stored in udtStyle.sGarmentType and shown by
    ''' StyleInfo.ToString. Case tests compare the number with the six constants one after another.
    ''' </summary>
    Friend Function GarmentTypeName(ByVal iType As Integer) As String
        Select Case iType
            Case GarmentSloper : Return "Slopers"
            Case GarmentShirt : Return "Shirts"
            Case GarmentPants : Return "Pants"
            Case GarmentJacket : Return "Jackets"
            Case GarmentJumpsuit : Return "Jumpsuits"
            Case GarmentAccessory : Return "Accessories"
        End Select
        ' Reached only when the number matches none of the six constants, so an unknown type gets
        ' an empty name rather than an error.
        Return ""
    End Function

    ''' <summary>The style list file: Styles\StyleList.csv in the program folder.</summary>
    Friend Function StyleListPath() As String
        ' Joined with a backslash, so gsSystemPath is meant to be given without a trailing
        ' separator.
        Return gsSystemPath & "\Styles\StyleList.csv"
    End Function

    ''' <summary>
    ''' Reads the style list: one style a line, "Name,Kind,GarmentType,ArmholeType" (Kind U upper,
    ''' L lower); lines starting with # and blank lines are skipped.
    ''' </summary>
    Friend Function LoadStyleList() As List(Of StyleInfo)
        ' Created before the Try so the list is returned even when reading fails. A missing file
        ' gives an empty list. A bad line stops the reading at that line and returns the styles
        ' read before it, after GeneralError reports the error.
        Dim styles As New List(Of StyleInfo)
        Try
            ' ReadAllLines reads the whole file before parsing starts, so the file is not held
            ' open while the lines are handled.
            For Each sLine As String In File.ReadAllLines(StyleListPath())
                ' Trimmed before the tests, so a line of only spaces or an indented "#" line is
                ' skipped too.
                sLine = sLine.Trim()
                If sLine = "" OrElse sLine.StartsWith("#") Then Continue For
                ' Split on every comma, with no quoting. "A, B,U,1,2" gives five parts: the name
                ' becomes "A" and the kind " B" (an upper style). CInt("U") for the garment type
                ' then throws, which ends the whole load at this line.
                Dim parts() As String = sLine.Split(","c)
                ' A line with fewer than four fields is skipped silently, and fields after the
                ' fourth are ignored.
                If parts.Length < 4 Then Continue For
                ' A non-numeric type or armhole field makes CInt throw, which ends the load as
                ' described above. A fractional value is rounded by CInt, so "2.5" becomes 2.
                styles.Add(New StyleInfo With {.Name = parts(0).Trim(), .IsLower = parts(1).Trim().ToUpper() = "L",
                                               .GarmentType = CInt(parts(2)), .ArmholeType = CInt(parts(3))})
            Next
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
        ' The styles stay in file order. Duplicate names are kept as separate entries.
        Return styles
    End Function

    ''' <summary>The settings the screen starts from become the defaults the reset routines put back.</summary>
    Friend Sub SetStyleDefaults()
        Try
            ' Copies the starting settings into udtDefault. This has to run before the user edits
            ' anything, because a later call would make the edited values the ones the reset
            ' routines put back. The twelve neck-height, neck-width, chest and crotch fields
            ' copied here are the same fields that the spin edits write in ApplyShapeTool.
            With udtDefault
                .BChestLevel = udtSetting.BChestLevel
                .BChestWidth = udtSetting.BChestWidth
                .BCrotchHeight = udtSetting.BCrotchHeight
                .BCrotchWidth = udtSetting.BCrotchWidth
                .BNeckDepth = udtSetting.BNeckDepth
                .BNeckHeight = udtSetting.BNeckHeight
                .BNeckWidth = udtSetting.BNeckWidth
                .FChestLevel = udtSetting.FChestLevel
                .FChestWidth = udtSetting.FChestWidth
                .FCrotchHeight = udtSetting.FCrotchHeight
                .FCrotchWidth = udtSetting.FCrotchWidth
                .FNeckDepth = udtSetting.FNeckDepth
                .FNeckHeight = udtSetting.FNeckHeight
                .FNeckWidth = udtSetting.FNeckWidth
                .NeckWidth = udtSetting.NeckWidth
                .PantHemMove = udtSetting.PantHemMove
                .NeckPoint = udtSetting.NeckPoint
                ' Taken from the measurement, not from udtSetting. ApplyStyle refreshes it from
                ' udtMeas.ShWrist at every style choice, and SetFirstChoices copies it into
                ' udtSetting.SleeveLength.
                .SleeveWristLen = udtMeas.ShWrist
            End With
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

#Region "Choosing a style"

    ''' <summary>
    ''' Sets the chosen style (udtStyleText.UStyle or LStyle, giGarmentType, udtStyle's garment
    ''' type and armhole) and runs the set-up the code has for it. With gbLoadStyle the routines
    ''' keep the loaded choices.
    ''' </summary>
    Friend Sub ApplyStyle(ByVal style As StyleInfo)
        ' The old value is kept instead of clearing the flag at the end. A call made while another
        ' routine already holds the screen busy then leaves it busy, and Finally restores the flag
        ' even after an error.
        Dim bWasBusy As Boolean = gbStyleScreenBusy
        Try
            ' Must be set before the first control changes below, so that every change event
            ' raised during the set-up sees the flag.
            gbStyleScreenBusy = True

            ' Only one of UStyle and LStyle holds a name. A lower style leaves UStyle empty, so
            ' the "Fitting ..." tests further down can only match an upper-kind list entry.
            udtStyleText.UStyle = If(style.IsLower, "", style.Name)
            udtStyleText.LStyle = If(style.IsLower, style.Name, "")
            ' The same number goes into giGarmentType and udtStyle.iGarmentType. The branches
            ' below test giGarmentType.
            giGarmentType = style.GarmentType
            udtStyle.iGarmentType = style.GarmentType
            udtStyle.sGarmentType = GarmentTypeName(style.GarmentType)
            udtStyle.ArmholeType = style.ArmholeType
            ' Refreshed from the measurement before SetFirstChoices copies
            ' udtDefault.SleeveWristLen into the sleeve length. A changed wrist measurement
            ' reaches a newly chosen style this way.
            gdShWrist = udtMeas.ShWrist
            udtDefault.SleeveWristLen = gdShWrist

            'the screen as it starts: every option offered, the groups only some styles use off
            EnableAllOptions()

            'pant groups before the style set-up, which turns some of them off again
            Dim bPants As Boolean = giGarmentType = GarmentPants Or giGarmentType = GarmentJumpsuit
            ' Jumpsuits count as pants here. The leg, hemline, crotch-cut and length groups, the
            ' gusset box and the five crotch, hip and knee combos are all on for these two types
            ' and off for every other type.
            EnablePantsLegStyle(bPants)
            EnablePantsHemlines(bPants)
            EnablePantsCrotchCut(bPants)
            EnablePantLengths(bPants)
            chkPantGusset.Enabled = bPants
            For Each c As Control In New Control() {cmbCrotchEase, cmbCrotchWidth, cmbHipShape, cmbKneeDepth, cmbKneeWidth}
                c.Enabled = bPants
            Next

            ' A loaded style (gbLoadStyle) keeps its stored choices. A new choice puts the groups
            ' of SetFirstChoices back to their first options. This runs after the pant groups are
            ' set and before the garment branch.
            If Not gbLoadStyle Then SetFirstChoices()

            ' Slopers take this branch even when IsUpperGarment is False. Such a sloper gets the
            ' upper settings, but the yoke boxes and the centre-back shape stay off. It gets the
            ' arm tool only when UStyle is "Fitting Shirt" or "Fitting Leotard".
            If IsUpperGarment() Or giGarmentType = GarmentSloper Then
                EnableUpperStyleSettings()

                ' A new style starts with yokes off. A loaded style keeps its yoke choice, and the
                ' two Enable...Yokes calls below bring the yoke controls in line with it.
                If Not gbLoadStyle Then EnableYokes(False)
                chkFYoke.Enabled = IsUpperGarment()
                chkBYoke.Enabled = IsUpperGarment()
                If gbLoadStyle Then
                    EnableFrontYokes()
                    EnableBackYokes()
                End If
                ' Peplum styles are off for every style in this branch, whatever EnableAllOptions
                ' left.
                EnablePeplumStyles(False)
                EnableCbShape(IsUpperGarment())

                EnableFrontClosuresByStyle()
                EnableBackClosuresByStyle()
                EnableCollarsTab()
                EnableSleeveStyles()
                SetSleeveStyles()

                EnableHemShapeByStyle()
                EnableHemShapeSettings()
                EnableHemSweepSettings()
                SetWaistFitOptions()

                EnableShoulderPlacketByStyle()
                EnableNeckShape()
                ' The style names are compared as exact text with UStyle. A list entry spelled
                ' differently does not get the arm tool through this test.
                EnableArmShape(IsUpperGarment() Or udtStyleText.UStyle = "Fitting Shirt" Or udtStyleText.UStyle = "Fitting Leotard")
                ' Pants and jumpsuits always get the crotch tool. Otherwise it depends on the
                ' exact UStyle text "Fitting Pants" or "Fitting Leotard".
                EnableCrotchShape(bPants Or udtStyleText.UStyle = "Fitting Pants" Or udtStyleText.UStyle = "Fitting Leotard")
            Else
                ' Every type that is neither upper nor a sloper ends here: lower styles,
                ' accessories and any unknown number. ResetStyleName(True) runs only for a new
                ' choice, while ResetStyleName(False) below runs in both cases.
                If Not gbLoadStyle Then
                    ResetStyleName(True)
                End If
                DisableUpperOptions()
                EnableCrotchShape(bPants)
                ' Only pants refill the length combo here. Jumpsuits, although they count as pants
                ' for bPants, do not. The 3 matches the pants case of ChangeUnits.
                If giGarmentType = GarmentPants Then ChangeFinishedLength(3)
            End If

            ' These steps run for every style, after the branch. ShowSettings comes last so the
            ' combos show the values the set-up left in udtSetting.
            EnableInitialStyleSettings()
            ChangeSloperEaseComboBoxes()
            ResetStyleName(False)
            ShowSettings()

            ' Raised only after ShowSettings. An error in any earlier step jumps to Catch and
            ' skips the redraw.
            RaiseStyleChanged()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            ' Restores the value saved at entry rather than False, so an outer caller that set the
            ' flag keeps it.
            gbStyleScreenBusy = bWasBusy
        End Try
    End Sub

    ''' <summary>
    ''' A new style starts each group the Reset routines do not cover at the choice the routines fall
    ''' back to: hem shape 1 "Straight", hem treatment 0 "None", sleeve length 4 "Wrist", cuff 0,
    ''' placket 0, sleeve hem 1 "Straight", underarm seam 1 "Tapered", no torso darts, centre back
    ''' 1 "Straight", notch shape 1 "Straight", lapel 1 "Traditional", lining 1 "Facings Only".
    ''' </summary>
    Friend Sub SetFirstChoices()
        Try
            ' Each line keeps three things in step: the option number, the caption of that same
            ' button from OptionCaption, and the checked button. To change a first choice, change
            ' all three numbers on its line, which are button indexes within the group.
            udtStyle.HemShape = 1 : udtStyleText.HemShape = OptionCaption("HemShapeBtns", 1) : CheckOption(HemShapeBtns, 1)
            udtStyle.HemlineTreatment = 0 : udtStyleText.HemlineTreatment = OptionCaption("HemBtns", 0) : CheckOption(HemBtns, 0)
            udtStyle.SleeveLenOption = 4 : udtStyleText.SleeveLenOption = OptionCaption("SleeveLengthBtns", 4) : CheckOption(SleeveLengthBtns, 4)
            ' Goes with sleeve length option 4. ApplyStyle sets udtDefault.SleeveWristLen from
            ' udtMeas.ShWrist just before calling here, so a new style's sleeve length equals that
            ' measurement.
            udtSetting.SleeveLength = udtDefault.SleeveWristLen
            udtStyle.SleeveCuff = 0 : udtStyleText.SleeveCuff = OptionCaption("SleeveCuffBtns", 0) : CheckOption(SleeveCuffBtns, 0)
            udtStyle.SleevePlacket = 0 : udtStyleText.SleevePlacket = OptionCaption("SleevePlacketBtns", 0) : CheckOption(SleevePlacketBtns, 0)
            udtStyle.SleeveHemShape = 1 : udtStyleText.SleeveHemShape = OptionCaption("SleeveHemShapeBtns", 1) : CheckOption(SleeveHemShapeBtns, 1)
            udtStyle.SleeveSeam = 1 : udtStyleText.SleeveSeam = OptionCaption("SleeveSeamBtns", 1) : CheckOption(SleeveSeamBtns, 1)
            udtStyle.NumFTorsoDarts = 0 : udtStyleText.NumFTorsoDarts = OptionCaption("FTorsoDartBtns", 0) : CheckOption(FTorsoDartBtns, 0)
            udtStyle.NumBTorsoDarts = 0 : udtStyleText.NumBTorsoDarts = OptionCaption("BTorsoDartBtns", 0) : CheckOption(BTorsoDartBtns, 0)
            udtStyle.CbBackStyle = 1 : udtStyleText.CbBackStyle = OptionCaption("CbStyleBtns", 1) : CheckOption(CbStyleBtns, 1)
            udtStyle.NotchShape = 1 : udtStyleText.NotchShape = OptionCaption("CollarNotchBtns", 1) : CheckOption(CollarNotchBtns, 1)
            udtStyle.LapelStyle = 1 : udtStyleText.LapelStyle = OptionCaption("LapelBtns", 1) : CheckOption(LapelBtns, 1)
            udtStyle.Lining = 1 : udtStyleText.Lining = OptionCaption("LiningBtns", 1) : CheckOption(LiningBtns, 1)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>The screen as it starts: every option and box on, except the groups only some styles use.</summary>
    Friend Sub EnableAllOptions()
        Try
            ' Every group turns on entry by entry. A Nothing entry is skipped, so groups with gaps
            ' in their indexes are allowed. An empty group loops zero times.
            For Each sGroup As String In OptionGroupNames
                Dim group As OptionButtonArray = GetOptionGroup(sGroup)
                For i As Integer = 0 To group.Count - 1
                    If group(i) IsNot Nothing Then group(i).Enabled = True
                Next
            Next
            ' AllSettingControls also holds the check boxes, spin edits and tool buttons, so every
            ' shape tool and cap button is turned on here as well.
            For Each c As Control In AllSettingControls()
                c.Enabled = True
            Next
            'EnableUpperStyleSettings turns these on for every garment type but 1
            cmbFacings.Enabled = False
            ' Hem width starts off together with facings. The garment branch of ApplyStyle decides
            ' on them later.
            cmbHemWidth.Enabled = False
            ' These three groups are turned off after the blanket pass. Moving this loop before
            ' the one at the top would let that pass turn them on again.
            For Each sGroup As String In {"KimonoStyleBtns", "BikiniStyleBtns", "PeplumBtns"}
                Dim group As OptionButtonArray = GetOptionGroup(sGroup)
                For i As Integer = 0 To group.Count - 1
                    If group(i) IsNot Nothing Then group(i).Enabled = False
                Next
            Next
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>A lower style, a sloper without a bodice or an accessory has no bodice options.</summary>
    Friend Sub DisableUpperOptions()
        Try
            ' The empty Case leaves the pant-leg and bikini groups exactly as ApplyStyle set them.
            ' Every other group has all its buttons turned off, Nothing entries skipped.
            For Each sGroup As String In OptionGroupNames
                Select Case sGroup
                    Case "PantLegStyleBtns", "BikiniStyleBtns"
                    Case Else
                        Dim group As OptionButtonArray = GetOptionGroup(sGroup)
                        For i As Integer = 0 To group.Count - 1
                            If group(i) IsNot Nothing Then group(i).Enabled = False
                        Next
                End Select
            Next
            ' Only bodice boxes and the sleeve-cap buttons are listed. chkPantGusset and the pant
            ' combos keep the state bPants gave them in ApplyStyle.
            For Each c As Control In New Control() {chkShoulderPlacket, chkCollarBand, chkBeltFront, chkBeltBack, chkCasing,
                                                    chkCbBoxPleat, chkBKickPleat, chkFYoke, chkBYoke, chkDetachableSleeve,
                                                    chkSleeveGusset, cmdCapUp, cmdCapDown, cmdCapReset}
                c.Enabled = False
            Next
            ' The six neck tools below are turned off after EnableNeckShape. Whatever that routine
            ' turns on, the neck reset buttons and spin edits stay off for these styles, as long
            ' as this order is kept.
            EnableArmShape(False)
            EnableNeckShape()
            btnFNeckReset.Enabled = False
            btnBNeckReset.Enabled = False
            seFNeckUpDown.Enabled = False
            seFNeckLeftRight.Enabled = False
            seBNeckUpDown.Enabled = False
            seBNeckLeftRight.Enabled = False
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

#End Region

#Region "Option buttons"

    ''' <summary>
    ''' An option button chosen: its udtStyle field takes the option number, its udtStyleText
    ''' field the caption, then the routine of that group runs.
    ''' </summary>
    Friend Sub ApplyOption(ByVal sGroup As String, ByVal i As Integer)
        Dim bWasBusy As Boolean = gbStyleScreenBusy
        Try
            gbStyleScreenBusy = True
            ' The caption is read once for every group, including FDartBtns, which stores no text.
            ' An unknown group name stores nothing but still raises the redraw.
            Dim sText As String = OptionCaption(sGroup, i)
            Select Case sGroup
                Case "FNeckBtns"
                    udtStyle.FNeckline = i : udtStyleText.FNeckline = sText
                    SetFrontNeckStyles()
                Case "BNeckBtns"
                    udtStyle.BNeckline = i : udtStyleText.BNeckline = sText
                    SetBackNeckStyles()
                Case "UClosureBtns"
                    udtStyle.UClosure = i : udtStyleText.UClosure = sText
                    SetFrontClosureStyles()
                Case "BClosureBtns"
                    udtStyle.BClosure = i : udtStyleText.BClosure = sText
                    SetBackClosureStyles()
                Case "CollarBtns"
                    udtStyle.CollarStyle = i : udtStyleText.CollarStyle = sText
                    SetCollarStyles()
                Case "CollarRollBtns"
                    ' Some groups, this one and several below, only store the choice and have no
                    ' follow-up routine. The redraw at the end is all that happens after them.
                    udtStyle.CollarRoll = i : udtStyleText.CollarRoll = sText
                Case "CollarShawlBtns"
                    udtStyle.ShawlType = i : udtStyleText.ShawlType = sText
                    SetCollarStyles()
                Case "CollarShawlNotchBtns"
                    udtStyle.ShawlNotch = i : udtStyleText.ShawlNotch = sText
                Case "CollarStyleBtns"
                    udtStyle.CollarStyleLine = i : udtStyleText.CollarStyleLine = sText
                Case "CollarNotchBtns"
                    udtStyle.NotchShape = i : udtStyleText.NotchShape = sText
                Case "LapelBtns"
                    udtStyle.LapelStyle = i : udtStyleText.LapelStyle = sText
                    EnableLapelStyles()
                Case "LapelShapeBtns"
                    udtStyle.LapelShape = i : udtStyleText.LapelShape = sText
                Case "LiningBtns"
                    udtStyle.Lining = i : udtStyleText.Lining = sText
                Case "PeplumBtns"
                    udtStyle.PeplumStyle = i : udtStyleText.PeplumStyle = sText
                    SetPeplumStyles()
                Case "WaistFitBtns"
                    udtStyle.WaistFit = i : udtStyleText.WaistFit = sText
                    SetWaistFitOptions()
                Case "HemBtns"
                    udtStyle.HemlineTreatment = i : udtStyleText.HemlineTreatment = sText
                    SetHemTreatmentOptions()
                Case "HemShapeBtns"
                    udtStyle.HemShape = i : udtStyleText.HemShape = sText
                    SetHemShapeStyles()
                Case "HemSweepBtns"
                    udtStyle.HemlineSweep = i : udtStyleText.HemlineSweep = sText
                    EnableHemSweepSettings()
                Case "CbStyleBtns"
                    udtStyle.CbBackStyle = i : udtStyleText.CbBackStyle = sText
                Case "FTorsoDartBtns"
                    udtStyle.NumFTorsoDarts = i : udtStyleText.NumFTorsoDarts = sText
                Case "BTorsoDartBtns"
                    udtStyle.NumBTorsoDarts = i : udtStyleText.NumBTorsoDarts = sText
                Case "FDartBtns"
                    ' For front darts only the number is stored, and udtStyleText is not touched.
                    ' EnableFrontNecklinesByStyle then runs.
                    udtStyle.FDarts = i
                    EnableFrontNecklinesByStyle()
                Case "UBDartBtns"
                    udtStyle.BDarts = i : udtStyleText.BDarts = sText
                    SetBackDartStyles()
                Case "KimonoStyleBtns"
                    udtStyle.KimonoStyle = i : udtStyleText.KimonoStyle = sText
                Case "BikiniStyleBtns"
                    udtStyle.LeotardLegStyle = i : udtStyleText.LeotardLegStyle = sText
                Case "PantLegStyleBtns"
                    udtStyle.PantLegStyle = i : udtStyleText.PantLegStyle = sText
                Case "YokeSeamBtns"
                    udtStyle.YokeSeam = i : udtStyleText.YokeSeam = sText
                    EnableYokeSeams()
                Case "YokeStyleBtns"
                    udtStyle.YokeStyle = i : udtStyleText.YokeStyle = sText
                    EnableYokeSeamStyles()
                Case "SleeveBtns"
                    udtStyle.SleeveStyle = i : udtStyleText.SleeveStyle = sText
                    SetSleeveStyles()
                Case "SleeveLengthBtns"
                    ' Only the option is stored here, and udtSetting.SleeveLength is not changed.
                    ' SetFirstChoices is the routine in this module that sets a sleeve length, to
                    ' the wrist length.
                    udtStyle.SleeveLenOption = i : udtStyleText.SleeveLenOption = sText
                Case "SleeveCuffBtns"
                    udtStyle.SleeveCuff = i : udtStyleText.SleeveCuff = sText
                    SetSleeveCuffStyles()
                Case "SleeveHemShapeBtns"
                    udtStyle.SleeveHemShape = i : udtStyleText.SleeveHemShape = sText
                    SetSleeveHemShape()
                Case "SleevePlacketBtns"
                    udtStyle.SleevePlacket = i : udtStyleText.SleevePlacket = sText
                Case "SleeveSeamBtns"
                    udtStyle.SleeveSeam = i : udtStyleText.SleeveSeam = sText
                    SetSleeveUnderarmStyles()
                Case "SleeveRaglanBtns"
                    udtStyle.RaglanStyle = i : udtStyleText.RaglanStyle = sText
                    EnableRaglanSleeveStyles()
            End Select
            ' Inside the Try, so an error in a group's routine skips the redraw.
            RaiseStyleChanged()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            gbStyleScreenBusy = bWasBusy
        End Try
    End Sub

    ''' <summary>A hem shape chosen: its settings, with the hem-shape refresh of the other routines held off.</summary>
    Friend Sub SetHemShapeStyles()
        Try
            ' ApplyOption reaches this for HemShapeBtns with the flag up. ApplyStyle calls
            ' EnableHemShapeSettings directly, with the flag down.
            gbSetHemShape = True
            EnableHemShapeSettings()
            gbSetHemShape = False
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Back darts chosen: the shoulder placket follows them (EnableShoulderPlacketByStyle).</summary>
    Friend Sub SetBackDartStyles()
        Try
            ' Only a back-dart choice through ApplyOption runs EnableShoulderPlacketByStyle with
            ' gbSetBackDarts up. ApplyStyle calls it with the flag down.
            gbSetBackDarts = True
            EnableShoulderPlacketByStyle()
            gbSetBackDarts = False
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>A check box ticked or cleared: its udtStyle field, then the routine that goes with it.</summary>
    Friend Sub ApplyCheckBox(ByVal chk As DevExpress.XtraEditors.CheckEdit)
        Dim bWasBusy As Boolean = gbStyleScreenBusy
        Try
            gbStyleScreenBusy = True
            ' Checked is read once. The box is matched by its Name, so a box not listed stores
            ' nothing and only raises the redraw.
            Dim b As Boolean = chk.Checked
            Select Case chk.Name
                Case "chkFYoke" : udtStyle.FYoke = b : EnableFrontYokes()
                Case "chkBYoke" : udtStyle.BYoke = b : EnableBackYokes()
                Case "chkBeltFront" : udtStyle.BeltedFront = b
                Case "chkBeltBack" : udtStyle.BeltedBack = b
                Case "chkCasing" : udtStyle.Casing = b
                ' The two pleat boxes share EnablePleatSettings, so either one refreshes the pleat
                ' settings for both.
                Case "chkCbBoxPleat" : udtStyle.CbBoxPleat = b : EnablePleatSettings()
                Case "chkBKickPleat" : udtStyle.BKickPleat = b : EnablePleatSettings()
                Case "chkCollarBand" : udtStyle.CollarBand = b
                Case "chkDetachableSleeve" : udtStyle.SleeveDetachable = b : SetSleeveConvertible()
                Case "chkPantGusset" : udtStyle.PantGusset = b
                Case "chkShoulderPlacket" : udtStyle.ShoulderPlacket = b
                Case "chkSleeveGusset" : udtStyle.SleeveGusset = b
            End Select
            RaiseStyleChanged()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            gbStyleScreenBusy = bWasBusy
        End Try
    End Sub

#End Region

#Region "Settings (combos), shape tools, units"

    ''' <summary>The combos with their udtSetting field; the shown value is the field x udtGlobal.dUnits.</summary>
    Friend Function AllSettingControls() As List(Of Control)
        ' Besides the combos, the list holds the check boxes, spin edits and tool buttons.
        ' EnableAllOptions uses all of them, while ShowSettings keeps only the ComboBoxEdit items.
        ' Nothing entries are left out, so callers can use every item.
        Dim list As New List(Of Control)
        For Each c As Control In New Control() {
            cmbArmhole, cmbBCrotchExt, cmbBLDartLength, cmbBNeckDepth, cmbBUDartLength, cmbBYokeDepth, cmbBeltWidth, cmbButton,
            cmbCasingWidth, cmbCbExtension, cmbCfExtension, cmbChestEase, cmbCollar, cmbCollarBandHeight, cmbCollarBandWidth,
            cmbCollarPoints, cmbCollarSpread, cmbCrotchEase, cmbCrotchWidth, cmbDartWidth, cmbFCrotchExt, cmbFHemDepth,
            cmbFLDartLength, cmbFNeckDepth, cmbFUDartLength, cmbFYokeDepth, cmbFacings, cmbFlare, cmbHemCir, cmbHemWidth,
            cmbHipDepth, cmbHipEase, cmbHipShape, cmbKickPleat, cmbKneeDepth, cmbKneeWidth, cmbLapelAngle, cmbLapelWidth,
            cmbLength, cmbNeckPoint, cmbNeckSplit, cmbNeckWidth, cmbNotchAngle, cmbNotchDepth, cmbNotchPoint, cmbNotchWidth,
            cmbPantHemMove, cmbPeakDepth, cmbPleatWidth, cmbRaiseWaistline, cmbRuffleWidth, cmbShoulderDartPos,
            cmbShoulderHeight, cmbShoulderLength, cmbShoulderPoint, cmbSideArmPoint, cmbSleeveCapHeight, cmbSleeveCuffLength,
            cmbSleeveCuffWidth, cmbSleeveElbowCirc, cmbSleeveElbowDepth, cmbSleeveFlare, cmbSleeveHemCir, cmbSleeveHemWidth,
            cmbSleeveLength, cmbSleevePleatWidth, cmbTummyAdj, cmbWaistEase,
            chkBKickPleat, chkBYoke, chkBeltBack, chkBeltFront, chkCasing, chkCbBoxPleat, chkCollarBand, chkDetachableSleeve,
            chkFYoke, chkPantGusset, chkShoulderPlacket, chkSleeveGusset,
            seBArmLeftRight, seBArmUpDown, seBNeckLeftRight, seBNeckUpDown, seBPantLeftRight, seBPantUpDown,
            seFArmLeftRight, seFArmUpDown, seFNeckLeftRight, seFNeckUpDown, seFPantLeftRight, seFPantUpDown,
            btnBArmReset, btnBNeckReset, btnBPantReset, btnFArmReset, btnFNeckReset, btnFPantReset, cmdCapDown, cmdCapReset, cmdCapUp}
            If c IsNot Nothing Then list.Add(c)
        Next
        Return list
    End Function

    ''' <summary>
    ''' The stored value (inches, or degrees for the angles) a combo shows; cmbLength shows the
    ''' centre-back length plus the finished length, as ChangeFinishedLength does.
    ''' </summary>
    Private Function SettingValue(ByVal sName As String) As Double
        ' A combo name not listed returns 0, which SettingText then shows as "0".
        With udtSetting
            Select Case sName
                Case "cmbArmhole" : Return .ArmDropSetting
                Case "cmbBCrotchExt" : Return .BCrotchExt
                Case "cmbBLDartLength" : Return .LBDartLength
                Case "cmbBNeckDepth" : Return .BNeckDepth
                Case "cmbBUDartLength" : Return .UBDartLength
                Case "cmbBYokeDepth" : Return .BYokeDepth
                Case "cmbBeltWidth" : Return .BeltWidth
                Case "cmbButton" : Return .ButtonWidth
                Case "cmbCasingWidth" : Return .CasingWidth
                Case "cmbCbExtension" : Return .CbExtension
                Case "cmbCfExtension" : Return .CfExtension
                Case "cmbChestEase" : Return .ChestEase
                Case "cmbCollar" : Return .CollarWidth
                Case "cmbCollarBandHeight" : Return .CollarBandHeight
                Case "cmbCollarBandWidth" : Return .CollarBandWidth
                Case "cmbCollarPoints" : Return .CollarPoints
                Case "cmbCollarSpread" : Return .CollarSpread
                Case "cmbCrotchEase" : Return .CrotchEase
                Case "cmbCrotchWidth" : Return .CrotchWidth
                Case "cmbDartWidth" : Return .DartWidth
                Case "cmbFCrotchExt" : Return .FCrotchExt
                Case "cmbFHemDepth" : Return .FrontHemDepth
                Case "cmbFLDartLength" : Return .LFDartLength
                Case "cmbFNeckDepth" : Return .FNeckDepth
                Case "cmbFUDartLength" : Return .UFDartLength
                Case "cmbFYokeDepth" : Return .FYokeDepth
                Case "cmbFacings" : Return .FacingWidth
                Case "cmbFlare" : Return .HemFlare
                Case "cmbHemCir" : Return .HemCir
                Case "cmbHemWidth" : Return .HemWidth
                Case "cmbHipDepth" : Return .HipDepth
                Case "cmbHipEase" : Return .HipEase
                Case "cmbHipShape" : Return .HipShape
                Case "cmbKickPleat" : Return .KickPleat
                Case "cmbKneeDepth" : Return .KneeDepth
                Case "cmbKneeWidth" : Return .KneeWidth
                Case "cmbLapelAngle" : Return .LapelAngle
                Case "cmbLapelWidth" : Return .LapelWidth
                ' The length combo shows the centre-back measure plus FinLength. With Cb 16 and
                ' FinLength 2 it shows 18 in inches, and SetSettingValue subtracts Cb again.
                Case "cmbLength" : Return udtMeas.Cb + .FinLength
                Case "cmbNeckPoint" : Return .NeckPoint
                Case "cmbNeckSplit" : Return .NeckSplit
                Case "cmbNeckWidth" : Return .NeckWidth
                Case "cmbNotchAngle" : Return .NotchAngle
                Case "cmbNotchDepth" : Return .NotchDepth
                Case "cmbNotchPoint" : Return .NotchPoint
                Case "cmbNotchWidth" : Return .NotchWidth
                Case "cmbPantHemMove" : Return .PantHemMove
                Case "cmbPeakDepth" : Return .PeakDepth
                Case "cmbPleatWidth" : Return .PleatWidth
                Case "cmbRaiseWaistline" : Return .RaiseWaist
                Case "cmbRuffleWidth" : Return .RuffleWidth
                Case "cmbShoulderDartPos" : Return .ShoulderDartPos
                Case "cmbShoulderHeight" : Return .ShoulderHeight
                Case "cmbShoulderLength" : Return .ShoulderLength
                Case "cmbShoulderPoint" : Return .ShoulderPoint
                Case "cmbSideArmPoint" : Return .SideArmPoint
                Case "cmbSleeveCapHeight" : Return .SleeveCapHeight
                Case "cmbSleeveCuffLength" : Return .SleeveCuffLength
                Case "cmbSleeveCuffWidth" : Return .SleeveCuffWidth
                Case "cmbSleeveElbowCirc" : Return .SleeveElbowCirc
                Case "cmbSleeveElbowDepth" : Return .SleeveElbowDepth
                Case "cmbSleeveFlare" : Return .SleeveFlare
                Case "cmbSleeveHemCir" : Return .SleeveHemCir
                Case "cmbSleeveHemWidth" : Return .SleeveHemWidth
                Case "cmbSleeveLength" : Return .SleeveLength
                Case "cmbSleevePleatWidth" : Return .SleevePleatWidth
                Case "cmbTummyAdj" : Return .TummyAdj
                Case "cmbWaistEase" : Return .WaistEase
            End Select
        End With
        Return 0
    End Function

    ''' <summary>
    ''' The reverse of SettingValue, and the names must match in both. d is already in stored units,
    ''' because ApplySetting divides by dUnits first. An unknown name stores nothing.
    ''' </summary>
    Private Sub SetSettingValue(ByVal sName As String, ByVal d As Double)
        With udtSetting
            Select Case sName
                Case "cmbArmhole" : .ArmDropSetting = d
                Case "cmbBCrotchExt" : .BCrotchExt = d
                Case "cmbBLDartLength" : .LBDartLength = d
                Case "cmbBNeckDepth" : .BNeckDepth = d
                Case "cmbBUDartLength" : .UBDartLength = d
                Case "cmbBYokeDepth" : .BYokeDepth = d
                Case "cmbBeltWidth" : .BeltWidth = d
                Case "cmbButton" : .ButtonWidth = d
                Case "cmbCasingWidth" : .CasingWidth = d
                Case "cmbCbExtension" : .CbExtension = d
                Case "cmbCfExtension" : .CfExtension = d
                Case "cmbChestEase" : .ChestEase = d
                Case "cmbCollar" : .CollarWidth = d
                Case "cmbCollarBandHeight" : .CollarBandHeight = d
                Case "cmbCollarBandWidth" : .CollarBandWidth = d
                Case "cmbCollarPoints" : .CollarPoints = d
                Case "cmbCollarSpread" : .CollarSpread = d
                Case "cmbCrotchEase" : .CrotchEase = d
                Case "cmbCrotchWidth" : .CrotchWidth = d
                Case "cmbDartWidth" : .DartWidth = d
                Case "cmbFCrotchExt" : .FCrotchExt = d
                Case "cmbFHemDepth" : .FrontHemDepth = d
                Case "cmbFLDartLength" : .LFDartLength = d
                Case "cmbFNeckDepth" : .FNeckDepth = d
                Case "cmbFUDartLength" : .UFDartLength = d
                Case "cmbFYokeDepth" : .FYokeDepth = d
                Case "cmbFacings" : .FacingWidth = d
                Case "cmbFlare" : .HemFlare = d
                Case "cmbHemCir" : .HemCir = d
                Case "cmbHemWidth" : .HemWidth = d
                Case "cmbHipDepth" : .HipDepth = d
                Case "cmbHipEase" : .HipEase = d
                Case "cmbHipShape" : .HipShape = d
                Case "cmbKickPleat" : .KickPleat = d
                Case "cmbKneeDepth" : .KneeDepth = d
                Case "cmbKneeWidth" : .KneeWidth = d
                Case "cmbLapelAngle" : .LapelAngle = d
                Case "cmbLapelWidth" : .LapelWidth = d
                ' The reverse of the sum in SettingValue: typing 20 inches with Cb 16 stores
                ' FinLength 4.
                Case "cmbLength" : .FinLength = d - udtMeas.Cb
                Case "cmbNeckPoint" : .NeckPoint = d
                Case "cmbNeckSplit" : .NeckSplit = d
                Case "cmbNeckWidth" : .NeckWidth = d
                Case "cmbNotchAngle" : .NotchAngle = d
                Case "cmbNotchDepth" : .NotchDepth = d
                Case "cmbNotchPoint" : .NotchPoint = d
                Case "cmbNotchWidth" : .NotchWidth = d
                Case "cmbPantHemMove" : .PantHemMove = d
                Case "cmbPeakDepth" : .PeakDepth = d
                Case "cmbPleatWidth" : .PleatWidth = d
                Case "cmbRaiseWaistline" : .RaiseWaist = d
                Case "cmbRuffleWidth" : .RuffleWidth = d
                Case "cmbShoulderDartPos" : .ShoulderDartPos = d
                Case "cmbShoulderHeight" : .ShoulderHeight = d
                Case "cmbShoulderLength" : .ShoulderLength = d
                Case "cmbShoulderPoint" : .ShoulderPoint = d
                Case "cmbSideArmPoint" : .SideArmPoint = d
                Case "cmbSleeveCapHeight" : .SleeveCapHeight = d
                Case "cmbSleeveCuffLength" : .SleeveCuffLength = d
                Case "cmbSleeveCuffWidth" : .SleeveCuffWidth = d
                Case "cmbSleeveElbowCirc" : .SleeveElbowCirc = d
                Case "cmbSleeveElbowDepth" : .SleeveElbowDepth = d
                Case "cmbSleeveFlare" : .SleeveFlare = d
                Case "cmbSleeveHemCir" : .SleeveHemCir = d
                Case "cmbSleeveHemWidth" : .SleeveHemWidth = d
                Case "cmbSleeveLength" : .SleeveLength = d
                Case "cmbSleevePleatWidth" : .SleevePleatWidth = d
                Case "cmbTummyAdj" : .TummyAdj = d
                Case "cmbWaistEase" : .WaistEase = d
            End Select
        End With
    End Sub

    ''' <summary>Angles are shown as stored; every other setting is a distance shown x dUnits.</summary>
    Private Function IsAngle(ByVal sName As String) As Boolean
        ' The names are compared as exact text. These two combos are the only settings not scaled
        ' by dUnits.
        Return sName = "cmbLapelAngle" Or sName = "cmbNotchAngle"
    End Function

    ''' <summary>The text a combo shows for its stored value.</summary>
    Friend Function SettingText(ByVal sName As String) As String
        Dim d As Double = SettingValue(sName)
        ' Angles are shown as stored, with no rounding and no units.
        If IsAngle(sName) Then Return d.ToString
        ' The length shows a whole number only, because CInt rounds half to even. 18.5 in shows
        ' "18", and in centimetres 46.99 shows "47".
        If sName = "cmbLength" Then Return CInt(d * udtGlobal.dUnits).ToString
        ' Other distances are rounded to RoundUnits places: three for inches, one for centimetres.
        ' A stored 1.375 shows "1.375" in inches and "3.5" in centimetres (3.4925 rounded).
        Return Math.Round(d * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
    End Function

    ''' <summary>
    ''' A value typed or picked in a combo: its udtSetting field takes the shown value / dUnits,
    ''' then the sketches are redrawn.
    ''' Text that is not a number, or that only shows the stored value again, changes nothing.
    ''' </summary>
    Friend Sub ApplySetting(ByVal cmb As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            Dim d As Double
            ' Text that is not a number changes nothing and raises no redraw. Parsing and
            ' SettingText both use the current culture, so the decimal separator matches.
            If Not Double.TryParse(cmb.Text, d) Then Exit Sub
            ' This check, not gbStyleScreenBusy, stops text that only repeats the stored value
            ' from being written back. In centimetres a stored 1.375 shows "3.5", and typing "3.5"
            ' keeps 1.375 instead of storing 3.5 / 2.54 = 1.378.
            If cmb.Text = SettingText(cmb.Name) Then Exit Sub
            ' The length combo is divided as well. Typing 51 in centimetres with Cb 16 gives 20.08
            ' inches and then FinLength 4.08.
            If Not IsAngle(cmb.Name) Then d /= udtGlobal.dUnits
            ' No range check is made, so zero or negative values are stored as typed.
            SetSettingValue(cmb.Name, d)
            RaiseStyleChanged()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Shows every combo's stored value (the lists the navigation routines fill keep their items).</summary>
    Friend Sub ShowSettings()
        Dim bWasBusy As Boolean = gbStyleScreenBusy
        Try
            gbStyleScreenBusy = True
            ' TryCast passes over the check boxes, spin edits and buttons of the list.
            For Each c As Control In AllSettingControls()
                Dim cmb As DevExpress.XtraEditors.ComboBoxEdit = TryCast(c, DevExpress.XtraEditors.ComboBoxEdit)
                If cmb Is Nothing Then Continue For
                Select Case cmb.Name
                    'the text these show comes from their Change... routine
                    Case "cmbCollar", "cmbCollarBandWidth", "cmbCollarBandHeight", "cmbFNeckDepth", "cmbBNeckDepth",
                         "cmbSleeveLength", "cmbSleeveHemCir", "cmbNotchDepth", "cmbFYokeDepth", "cmbWaistEase", "cmbLength"
                        ' A combo whose list has items keeps the text its Change... routine gave
                        ' it. With an empty list it falls through to SettingText.
                        If cmb.Properties.Items.Count > 0 Then Continue For
                End Select
                ' Written while the busy flag is up. ApplySetting would also ignore this text,
                ' because it equals SettingText.
                cmb.Text = SettingText(cmb.Name)
            Next
            ' Spin edits show the stored value unscaled, with no rounding, which is the form
            ' ApplyShapeTool reads back.
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString
            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString
            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString
            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            gbStyleScreenBusy = bWasBusy
        End Try
    End Sub

    ''' <summary>
    ''' A shape-tool spin edit moved: its udtSetting field takes the value as shown (the reset
    ''' routines show the stored values unscaled); the armhole or crotch tool is then off its default.
    ''' </summary>
    Friend Sub ApplyShapeTool(ByVal se As DevExpress.XtraEditors.SpinEdit)
        Try
            Dim d As Double
            ' Text that is not a number is ignored. The value is stored unscaled, the busy flag is
            ' not raised, and no redraw follows.
            If Not Double.TryParse(se.Text, d) Then Exit Sub
            Select Case se.Name
                Case "seFNeckUpDown" : udtSetting.FNeckHeight = d
                Case "seFNeckLeftRight" : udtSetting.FNeckWidth = d
                Case "seBNeckUpDown" : udtSetting.BNeckHeight = d
                Case "seBNeckLeftRight" : udtSetting.BNeckWidth = d
                ' The arm tools set gbArmholeFlag and the crotch tools set gbCrotchToolFlag. The
                ' neck tools set neither flag.
                Case "seFArmUpDown" : udtSetting.FChestLevel = d : gbArmholeFlag = True
                Case "seFArmLeftRight" : udtSetting.FChestWidth = d : gbArmholeFlag = True
                Case "seBArmUpDown" : udtSetting.BChestLevel = d : gbArmholeFlag = True
                Case "seBArmLeftRight" : udtSetting.BChestWidth = d : gbArmholeFlag = True
                Case "seFPantUpDown" : udtSetting.FCrotchHeight = d : gbCrotchToolFlag = True
                Case "seFPantLeftRight" : udtSetting.FCrotchWidth = d : gbCrotchToolFlag = True
                Case "seBPantUpDown" : udtSetting.BCrotchHeight = d : gbCrotchToolFlag = True
                Case "seBPantLeftRight" : udtSetting.BCrotchWidth = d : gbCrotchToolFlag = True
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>A reset button of the shape tools or the sleeve cap buttons.</summary>
    Friend Sub ApplyToolButton(ByVal sName As String)
        Dim bWasBusy As Boolean = gbStyleScreenBusy
        Try
            gbStyleScreenBusy = True
            Select Case sName
                ' The front and back button of each tool run the same routine.
                Case "btnFNeckReset", "btnBNeckReset" : ResetNeckShape()
                Case "btnFArmReset", "btnBArmReset" : ResetArmShape()
                Case "btnFPantReset", "btnBPantReset" : ResetCrotchShape()
                ' The cap moves in steps of 0.125 with no limit. Three Up presses and one Down
                ' give 0.25, and Reset gives 0. No redraw is raised here.
                Case "cmdCapUp" : gdCapIncrement += 0.125
                Case "cmdCapDown" : gdCapIncrement -= 0.125
                Case "cmdCapReset" : gdCapIncrement = 0
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            gbStyleScreenBusy = bWasBusy
        End Try
    End Sub

    ''' <summary>
    ''' Switches the units (0 inches, 1 centimetres, as Settings sets them up) and refills the
    ''' combos through modChangeSettings; the stored values stay as they are (gbLoadStyle held up
    ''' while the lists are rebuilt).
    ''' </summary>
    Friend Sub ChangeUnits(ByVal iUnits As Integer)
        Dim bWasBusy As Boolean = gbStyleScreenBusy
        Dim bWasLoading As Boolean = gbLoadStyle
        Try
            gbStyleScreenBusy = True
            ' Only 1 selects centimetres. Any other number gets the inch factors, while iUnits
            ' still keeps the number passed.
            udtGlobal.iUnits = iUnits
            If iUnits = 1 Then
                udtGlobal.dUnits = 2.54
                ' Centimetres show one decimal and inches three, the RoundUnits that SettingText
                ' uses.
                udtGlobal.RoundUnits = 1
                udtGlobal.sUnits = "cm"
            Else
                udtGlobal.dUnits = 1
                udtGlobal.RoundUnits = 3
                udtGlobal.sUnits = "in"
            End If

            ' Held up while the Change... routines refill the combos. Restored below before
            ' ShowSettings, and again in Finally if an error skips that line.
            gbLoadStyle = True
            ChangeCollarWidth()
            ChangeCollarBand()
            ChangeFrontNeckDepth()
            ChangeBackNeckDepth()
            ChangeSleeveLength()
            ChangeSleeveHemCircumference()
            ChangeNotchDepth()
            ChangeFrontYokeDepth()
            ChangeSloperEaseComboBoxes()
            ' The length combo is refilled by style: vests with 2, a tail coat with 3, Jeans
            ' through ChangeFinishedHemLength(2), other pants with 3. Other styles are not
            ' refilled here.
            Select Case udtStyleText.UStyle
                Case "Classic Vest", "Formal Vest" : ChangeFinishedLength(2)
                Case "Tail Coat" : ChangeFinishedLength(3)
                Case "Jeans" : ChangeFinishedHemLength(2)
                Case Else
                    If giGarmentType = GarmentPants Then ChangeFinishedLength(3)
            End Select
            gbLoadStyle = bWasLoading
            ' Runs after the refill. Combos without items then show the stored values in the new
            ' units, so 1.375 in becomes "3.5" cm.
            ShowSettings()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            gbLoadStyle = bWasLoading
            gbStyleScreenBusy = bWasBusy
        End Try
    End Sub

#End Region

End Module
