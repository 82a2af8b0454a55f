''' <summary>
''' The style design screen (002) as the program builds it: opened from the main window's Tools
''' command, a style chosen from its list, options clicked and settings typed as a user would; then
''' the rules the navigation rests on (re-entrancy flags, gbLoadStyle, resets to udtDefault).
''' </summary>
Public Class StyleTests

    ''' <summary>
    ''' Returns Nothing until the start has added the "Style Design" item to the Tools menu.
    ''' </summary>
    Private Shared Function StyleCommand() As ToolStripItem
        Return QuanoNix.My.Forms.frmMain.mnuTools.DropDownItems.Cast(Of ToolStripItem)().FirstOrDefault(Function(x) x.Text = "Style Design")
    End Function

    ''' <summary>
    ''' A new runtime folder and the measures of a client chart (inches), then the style screen
    ''' opened through the main window's "Style Design" command.
    ''' </summary>
    Private Shared Function OpenStyleScreen() As frmStyle
        NewRuntimeFolder()
        udtGlobal.iUnits = 0 : udtGlobal.dUnits = 1 : udtGlobal.RoundUnits = 3
        udtMeas = New Measures With {.Cb = 16, .Cf = 14, .Bicep = 11, .BWidth = 14, .ShWrist = 23}
        ' These two values are the starting values that the reset test expects to get back.
        udtSetting = New NewSettings With {.FNeckHeight = 0.25, .FChestLevel = 0.5}
        udtStyle = New NewStyle
        udtStyleText = New NewStyleText
        gbLoadStyle = False
        'the start gives the main window its Style Design command (once per main window)
        Dim cmd As ToolStripItem = StyleCommand()
        If cmd Is Nothing Then
            Dim app As New Global.My.MyApplication()
            GetType(Global.My.MyApplication).GetMethod("MyApplication_Startup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(
                app, {app, New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))})
            QuanoNix.My.Forms.frmMain.TimerSave.Stop()
            cmd = StyleCommand()
        End If
        ' The menu click must leave the style screen showing, which the assert checks before any
        ' test uses it.
        WithAnswers(AddressOf cmd.PerformClick)
        Dim f As frmStyle = Global.CameoMLB7.My.Forms.frmStyle
        Assert.True(f.Visible)
        Return f
    End Function

    ''' <summary>Clicks a check box or option button as the mouse does.</summary>
    Private Shared Sub UserClick(ByVal ctl As Control)
        ' OnClick is protected, so it is reached through reflection; this runs the control's click
        ' handlers without any mouse input.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub

    Private Shared Sub Choose(ByVal f As frmStyle, ByVal sStyle As String)
        ' The overload without a garment type; it still has to report success.
        WithAnswers(Sub() Assert.True(f.ChooseStyle(sStyle)))
    End Sub

    Private Shared Sub ClickOption(ByVal f As frmStyle, ByVal sGroup As String, ByVal i As Integer)
        Dim btn As DevExpress.XtraEditors.CheckEdit = f.OptionGroups(sGroup)(i)
        Assert.True(btn.Enabled, sGroup & "(" & i & ") is disabled")
        WithAnswers(Sub() UserClick(btn))
    End Sub

    Private Shared Function Items(ByVal cmb As DevExpress.XtraEditors.ComboBoxEdit) As Double()
        ' Each entry is converted with CDbl, so the lists are compared as numbers and not as text.
        Return cmb.Properties.Items.Cast(Of Object)().Select(Function(x) CDbl(x)).ToArray()
    End Function

    ''' <summary>
    ''' Besides the entries of the style list, checks that the form's sketch control and collar
    ''' combo are the very objects the module-level names refer to.
    ''' </summary>
    <Fact>
    Public Sub TheStyleListOffersTheStylesOfTheCodeWithTheirGarmentType()
        Dim f As frmStyle = OpenStyleScreen()
        Dim styles As List(Of StyleInfo) = f.cboStyle.Properties.Items.Cast(Of StyleInfo)().ToList()
        Assert.Contains(styles, Function(s) s.Name = "Dress Shirt" AndAlso s.GarmentType = 2)
        Assert.Contains(styles, Function(s) s.Name = "Trench Coat" AndAlso s.GarmentType = 4)
        Assert.Contains(styles, Function(s) s.Name = "Leotard" AndAlso s.GarmentType = 5)
        Assert.Contains(styles, Function(s) s.Name = "Sweat Pants" AndAlso s.IsLower)
        Assert.Equal("Notched", f.OptionGroups("CollarBtns")(18).Text)
        Assert.Same(f.gsDrawFrontCAD, gsDrawFrontCAD)
        Assert.Same(f.cmbCollar, cmbCollar)
        f.Close()
    End Sub

    <Fact>
    Public Sub DressShirtEnablesWhatItsSetUpSays()
        Dim f As frmStyle = OpenStyleScreen()
        Choose(f, "Dress Shirt")

        ' Choosing sets both the style text and the garment type, which is 2 here.
        Assert.Equal("Dress Shirt", udtStyleText.UStyle)
        Assert.Equal(2, giGarmentType)
        'EnableInitialStyleSettings: back yoke depth only
        Assert.True(f.cmbBYokeDepth.Enabled)
        Assert.False(f.cmbFYokeDepth.Enabled)
        'EnableFrontNecklinesByStyle: necklines 1 to 4 only
        For i As Integer = 1 To 15
            ' A neckline button is enabled exactly when its index is 4 or less.
            Assert.Equal(i <= 4, FNeckBtns(i).Enabled)
        Next
        Assert.Equal(1, udtStyle.FNeckline)
        'EnableFrontClosuresByStyle: no closure 0, so the closure is buttons
        Assert.False(UClosureBtns(0).Enabled)
        Assert.Equal(1, udtStyle.UClosure)
        Assert.True(UClosureBtns(1).Checked)
        'EnableBackClosuresByStyle and EnableBackNecklinesByStyle: none
        For i As Integer = 0 To 4
            Assert.False(BClosureBtns(i).Enabled)
        Next
        Assert.False(BNeckBtns(1).Enabled)
        'EnableCollarStylesByNeckline: the dress shirt has no square, pant or Peter Pan collar
        Assert.True(CollarBtns(1).Enabled)
        Assert.False(CollarBtns(3).Enabled)
        Assert.False(CollarBtns(11).Enabled)
        Assert.False(CollarBtns(24).Enabled)
        f.Close()
    End Sub

    ''' <summary>
    ''' Neckline 10 (Lapel) forces collar 18 (Notched) in the style, its text and the buttons, and
    ''' gbSetFrontNeck is down again once the handler returns.
    ''' </summary>
    <Fact>
    Public Sub ALapelNecklineSetsTheNotchedCollar()
        Dim f As frmStyle = OpenStyleScreen()
        Choose(f, "Classic")

        ClickOption(f, "FNeckBtns", 10)

        Assert.Equal(10, udtStyle.FNeckline)
        Assert.Equal("Lapel", udtStyleText.FNeckline)
        Assert.Equal(18, udtStyle.CollarStyle)
        Assert.Equal("Notched", udtStyleText.CollarStyle)
        Assert.True(CollarBtns(18).Checked)
        Assert.False(CollarBtns(0).Checked)
        Assert.False(gbSetFrontNeck)
        f.Close()
    End Sub

    <Fact>
    Public Sub TheCollarPageOpensTheShawlTypesOfAShawlNeckline()
        Dim f As frmStyle = OpenStyleScreen()
        Choose(f, "Classic")
        ClickOption(f, "FNeckBtns", 11)
        Assert.False(CollarShawlBtns(1).Enabled)

        ' The shawl types stay disabled until the collar page is selected; the second half checks
        ' that switching pages back and forth keeps collar 29.
        WithAnswers(Sub() f.tabStyle.SelectedTab = f.pgCollar)

        Assert.True(CollarShawlBtns(1).Enabled)

        ClickOption(f, "FNeckBtns", 3)
        ClickOption(f, "CollarBtns", 29)
        WithAnswers(Sub() f.tabStyle.SelectedTab = f.pgNeckline)
        WithAnswers(Sub() f.tabStyle.SelectedTab = f.pgCollar)
        Assert.Equal(29, udtStyle.CollarStyle)
        f.Close()
    End Sub

    <Fact>
    Public Sub ASurpliceNecklineBringsItsClosureAndTakesItAway()
        Dim f As frmStyle = OpenStyleScreen()
        Choose(f, "Classic")

        ' Neckline 12 sets both the upper and the lower closure to 10 and disables the button
        ' closure; going back to neckline 1 resets both to 0 and checks the None button.
        ClickOption(f, "FNeckBtns", 12)
        Assert.Equal(10, udtStyle.UClosure)
        Assert.Equal("Surplice", udtStyleText.UClosure)
        Assert.Equal(10, udtStyle.LClosure)
        Assert.False(UClosureBtns(1).Enabled)

        ClickOption(f, "FNeckBtns", 1)
        Assert.Equal(0, udtStyle.UClosure)
        Assert.Equal("None", udtStyleText.UClosure)
        Assert.Equal(0, udtStyle.LClosure)
        Assert.True(UClosureBtns(0).Checked)
        f.Close()
    End Sub

    <Fact>
    Public Sub ASleeveStyleRefillsTheSleeveLengthList()
        Dim f As frmStyle = OpenStyleScreen()
        Choose(f, "Classic")

        ' For set-in sleeve 4 the list runs from 2 to 28 in steps of 0.5: (28 - 2) / 0.5 + 1 = 53
        ' entries.
        ClickOption(f, "SleeveBtns", 4)
        Dim set_in() As Double = Items(f.cmbSleeveLength)
        Assert.Equal(4, udtStyle.SleeveStyle)
        Assert.Equal(2.0, set_in.First())
        Assert.Equal(28.0, set_in.Last())
        Assert.Equal(53, set_in.Length)

        ClickOption(f, "SleeveBtns", 9)
        Dim tank() As Double = Items(f.cmbSleeveLength)
        Assert.Equal(15.0, tank.First())
        Assert.Equal(20.0, tank.Last())
        f.Close()
    End Sub

    <Fact>
    Public Sub CentimetresRefillTheCollarWidthListAndTypedValuesAreStoredInInches()
        Dim f As frmStyle = OpenStyleScreen()
        Choose(f, "Dress Shirt")
        Assert.Equal(0.5, Items(f.cmbCollar).First())

        ' Switching to centimetres sets the factor to 2.54 and rebuilds the collar list as k ×
        ' 1.25 rounded to one place for k = 1 to 12, e.g. k = 4 gives 5.0 and k = 12 gives 15.0.
        WithAnswers(Sub() f.cboUnits.SelectedIndex = 1)

        Assert.Equal(1, udtGlobal.iUnits)
        Assert.Equal(2.54, udtGlobal.dUnits)
        Assert.Equal(Enumerable.Range(1, 12).Select(Function(k) Math.Round(k * 1.25, 1)).ToArray(), Items(f.cmbCollar))
        Assert.Equal(Math.Round(udtSetting.CollarWidth * 2.54, 1).ToString, f.cmbCollar.Text)

        ' Typed text is taken as centimetres and stored in inches: 5.08 / 2.54 = 2.0, compared
        ' after rounding to six places to absorb floating error.
        f.cmbCollar.Text = "5.08"
        Assert.Equal(2.0, Math.Round(udtSetting.CollarWidth, 6))
        f.Close()
    End Sub

    <Fact>
    Public Sub AFlagUpStopsTheNestedRefresh()
        Dim f As frmStyle = OpenStyleScreen()
        Choose(f, "Dress Shirt")
        FNeckBtns(10).Enabled = True

        ' While gbSetFrontNeck is up, SetFrontClosureStyles leaves the forced-on button 10 alone;
        ' once it is down, the refresh disables it for the dress shirt and leaves
        ' gbSetFrontClosure down.
        gbSetFrontNeck = True
        WithAnswers(AddressOf SetFrontClosureStyles)
        Assert.True(FNeckBtns(10).Enabled)

        gbSetFrontNeck = False
        WithAnswers(AddressOf SetFrontClosureStyles)
        Assert.False(FNeckBtns(10).Enabled)
        Assert.False(gbSetFrontClosure)
        f.Close()
    End Sub

    <Fact>
    Public Sub ALoadedStyleKeepsItsChoices()
        Dim f As frmStyle = OpenStyleScreen()
        udtStyle.FNeckline = 3 : udtStyleText.FNeckline = "Squared"
        udtStyle.UClosure = 2 : udtStyleText.UClosure = "Snaps"

        ' With gbLoadStyle True, the preset neckline 3 and closure 2 survive the choice; choosing
        ' another style and coming back with the flag down restores 1 and 1.
        gbLoadStyle = True
        Choose(f, "Dress Shirt")
        gbLoadStyle = False
        Assert.Equal(3, udtStyle.FNeckline)
        Assert.Equal(2, udtStyle.UClosure)

        Choose(f, "Classic")
        Choose(f, "Dress Shirt")
        Assert.Equal(1, udtStyle.FNeckline)
        Assert.Equal(1, udtStyle.UClosure)

        ' A loaded Chevron with knee depth 22 and finished length 30 must show 46 in the length
        ' box.
        udtSetting.KneeDepth = 22 : udtSetting.FinLength = 30
        gbLoadStyle = True
        Choose(f, "Chevron")
        gbLoadStyle = False
        Assert.Equal("46", f.cmbLength.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub AResetPutsTheDefaultBack()
        Dim f As frmStyle = OpenStyleScreen()
        Choose(f, "Classic")
        ' Neckline 2 enables the neck spin edit, and its page is selected before typing.
        ClickOption(f, "FNeckBtns", 2)
        Assert.True(f.seFNeckUpDown.Enabled)

        f.tabStyle.SelectedTab = f.pgNeckline
        f.seFNeckUpDown.Text = "1.5"
        Assert.Equal(1.5, udtSetting.FNeckHeight)
        ' The reset puts back 0.25, the value OpenStyleScreen started with, which matches
        ' udtDefault.
        WithAnswers(AddressOf f.btnFNeckReset.PerformClick)
        Assert.Equal(0.25, udtSetting.FNeckHeight)
        Assert.Equal(0.25, udtDefault.FNeckHeight)

        f.tabStyle.SelectedTab = f.pgBody
        ' Typing a chest level raises gbArmholeFlag; the reset restores 0.5 and lowers the flag.
        f.seFArmUpDown.Text = "2"
        Assert.Equal(2.0, udtSetting.FChestLevel)
        Assert.True(gbArmholeFlag)
        WithAnswers(AddressOf f.btnFArmReset.PerformClick)
        Assert.Equal(0.5, udtSetting.FChestLevel)
        Assert.False(gbArmholeFlag)

        'a neckline whose shape cannot be moved puts the default back too (EnableNeckShape)
        f.seFNeckUpDown.Text = "1"
        ' Neckline 1 disables the spin edit and also restores 0.25, even though 1 was typed just
        ' before.
        ClickOption(f, "FNeckBtns", 1)
        Assert.False(f.seFNeckUpDown.Enabled)
        Assert.Equal(0.25, udtSetting.FNeckHeight)
        f.Close()
    End Sub

    ''' <summary>
    ''' For each style in the list, clicks each enabled button of every option group, alternating
    ''' inches and centimetres by k Mod 2; the test passes if no ErrorLog.txt appears in the runtime
    ''' folder.
    ''' </summary>
    <Fact>
    Public Sub EveryStyleAndEveryOfferedOptionRunWithoutAnError()
        Dim f As frmStyle = OpenStyleScreen()
        WithAnswers(Sub()
                        For k As Integer = 0 To f.cboStyle.Properties.Items.Count - 1
                            f.cboStyle.SelectedIndex = k
                            For Each sGroup As String In OptionGroupNames
                                Dim group As OptionButtonArray = f.OptionGroups(sGroup)
                                For i As Integer = 0 To group.Count - 1
                                    ' Slots with no button and disabled buttons are skipped, so
                                    ' only what the current style offers is clicked.
                                    If group(i) IsNot Nothing AndAlso group(i).Enabled Then UserClick(group(i))
                                Next
                            Next
                            f.cboUnits.SelectedIndex = k Mod 2
                        Next
                    End Sub)
        Assert.False(IO.File.Exists(gsSystemPath & "\ErrorLog.txt"))
        f.Close()
    End Sub

End Class
