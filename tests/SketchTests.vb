Imports System.IO

''' <summary>
''' The style screen's front and back sketches (002): after a style or option change the
''' screen runs the sketch routine the style list names for the style, and each named drawing
''' symbol becomes one insert (a labelled placeholder where the symbol folder has no art).
''' </summary>
Public Class SketchTests

    ''' <summary>
    ''' Returns Nothing until the start has added the "Style Design" item to the Tools menu of the
    ''' main window.
    ''' </summary>
    Private Shared Function StyleCommand() As ToolStripItem
        Return QuanoNix.My.Forms.frmMain.mnuTools.DropDownItems.Cast(Of ToolStripItem)().FirstOrDefault(Function(x) x.Text = "Style Design")
    End Function

    ''' <summary>
    ''' A new runtime folder, a client's measures and finished length dFinLength (inches), then the
    ''' style screen opened through "Style Design", which reads the shipped set (knee depth 22, side
    ''' seam 40).
    ''' </summary>
    Private Shared Function OpenStyleScreen(Optional ByVal dFinLength As Double = 30) As frmStyle
        NewRuntimeFolder()
        ' Inch units: iUnits 0, a factor of 1 and three rounding places.
        udtGlobal.iUnits = 0 : udtGlobal.dUnits = 1 : udtGlobal.RoundUnits = 3
        udtMeas = New Measures With {.Cb = 16, .Cf = 14, .Bicep = 11, .BWidth = 14, .ShWrist = 23}
        udtSetting = New NewSettings With {.FNeckHeight = 0.25, .FChestLevel = 0.5, .FinLength = dFinLength}
        udtStyle = New NewStyle
        udtStyleText = New NewStyleText
        ' With gbLoadStyle False, choosing a style applies that style's own choices instead of
        ' keeping the ones already in udtStyle.
        gbLoadStyle = False
        Dim cmd As ToolStripItem = StyleCommand()
        ' The start runs only when the menu item is missing, that is, once per main window; its
        ' save timer is stopped straight after so it cannot tick during the tests.
        If cmd Is Nothing Then
            Dim app As New Global.My.MyApplication()
            GetType(Global.My.MyApplication).GetMethod("MyApplication_Startup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(
                app, {app, New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))})
            QuanoNix.My.Forms.frmMain.TimerSave.Stop()
            cmd = StyleCommand()
        End If
        WithAnswers(AddressOf cmd.PerformClick)
        ' The screen is the default frmStyle instance of the CameoMLB7 project, opened by the menu
        ' click above.
        Return Global.CameoMLB7.My.Forms.frmStyle
    End Function

    ''' <summary>
    ''' ChooseStyle has to report success for both the style name and the garment type given.
    ''' </summary>
    Private Shared Sub Choose(ByVal f As frmStyle, ByVal sStyle As String, ByVal iGarmentType As Integer)
        WithAnswers(Sub() Assert.True(f.ChooseStyle(sStyle, iGarmentType)))
    End Sub

    ''' <summary>
    ''' Looks the button up by group name and index, fails with that name and index if the style
    ''' left it disabled, and raises the protected OnClick through reflection so the same handlers
    ''' run as for a mouse click.
    ''' </summary>
    Private Shared Sub ClickOption(ByVal f As frmStyle, ByVal sGroup As String, ByVal i As Integer)
        Dim btn As DevExpress.XtraEditors.CheckEdit = f.OptionGroups(sGroup)(i)
        Assert.True(btn.Enabled, sGroup & "(" & i & ") is disabled")
        WithAnswers(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(btn, {EventArgs.Empty}))
    End Sub

    ''' <summary>The symbol names of the inserts in the sketch (or in a definition of it), in order.</summary>
    Private Shared Function Inserts(ByVal cad As CADEngine.NET.CADControl) As String()
        Dim found As New List(Of String)
        Dim h As Long
        Dim bItem As Boolean = cad.First(h)
        While bItem
            ' Entity kind 4 is counted as an insert, and its symbol name is recorded in drawing
            ' order.
            If cad.GetKind(h) = 4 Then found.Add(cad.GetSymbolName(h))
            bItem = cad.Next(h)
        End While
        Return found.ToArray()
    End Function

    ''' <summary>The entity kinds of the symbol definition sName of the sketch.</summary>
    Private Shared Function DefinitionKinds(ByVal cad As CADEngine.NET.CADControl, ByVal sName As String) As Long()
        Dim kinds As New List(Of Long)
        Dim h As Long
        ' SetDefSection makes First and Next walk the entities of that definition;
        ' SetEntitySection below switches back, and without it later Inserts calls would still
        ' read the definition.
        Assert.True(cad.SetDefSection(sName))
        Dim bItem As Boolean = cad.First(h)
        While bItem
            kinds.Add(cad.GetKind(h))
            bItem = cad.Next(h)
        End While
        cad.SetEntitySection()
        Return kinds.ToArray()
    End Function

    ''' <summary>
    ''' The expected lists fix the order of the symbols: the armhole first, then the yoke, sides,
    ''' length parts, neckline and extension.
    ''' </summary>
    <Fact>
    Public Sub ADressShirtDrawsItsShirtPartsFrontAndBack()
        Dim f As frmStyle = OpenStyleScreen()
        Choose(f, "Dress Shirt", 2)

        Assert.Equal({"Classic", "DressShirtYoke", "UnfittedUpperSide", "UnfittedLowerSide", "StraightKnee", "StraightHemKnee",
                      "SngJewel", "JewelForJewel", "SngExtension", "SngExtensionKnee"}, Inserts(gsDrawFrontCAD))
        Assert.Equal({"Classic", "DressShirtBackYoke", "UnfittedUpperSide", "UnfittedLowerSide", "StraightKnee", "StraightHemKnee",
                      "BJewel"}, Inserts(gsDrawBackCAD))
        'no art ships: a placeholder box of four lines labelled with the name
        Assert.Equal({1L, 1L, 1L, 1L, 5L}, DefinitionKinds(gsDrawFrontCAD, "DressShirtYoke"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Each row pairs a finished length in inches with the ribbing part expected second in both
    ''' sketches, with the shipped knee depth and side seam left unchanged.
    ''' </summary>
    <Theory>
    <InlineData(35, "StraightRibbingLong")>
    <InlineData(30, "StraightRibbingKnee")>
    <InlineData(18, "StraightRibbingShort")>
    Public Sub TheFinishedLengthPicksTheLongKneeOrShortPart(ByVal dFinLength As Double, ByVal sRibbing As String)
        Dim f As frmStyle = OpenStyleScreen(dFinLength)
        Choose(f, "Sweatshirt", 2)

        ' Only the first two inserts are compared: the Classic armhole and the ribbing part that
        ' depends on the length.
        Assert.Equal({"Classic", sRibbing}, Inserts(gsDrawFrontCAD).Take(2))
        Assert.Equal({"Classic", sRibbing}, Inserts(gsDrawBackCAD).Take(2))
        f.Close()
    End Sub

    <Fact>
    Public Sub ALengthAboveTheKneeDrawsTheShortParts()
        ' At a finished length of 3.5 the front takes the short hem and no knee part.
        Dim f As frmStyle = OpenStyleScreen(3.5)
        Choose(f, "Dress Shirt", 2)

        Assert.Contains("StraightHemShort", Inserts(gsDrawFrontCAD))
        Assert.DoesNotContain("StraightKnee", Inserts(gsDrawFrontCAD))
        f.Close()
    End Sub

    <Fact>
    Public Sub ATypedLengthRedrawsTheSketches()
        Dim f As frmStyle = OpenStyleScreen()
        Choose(f, "Dress Shirt", 2)
        Assert.Contains("StraightHemKnee", Inserts(gsDrawBackCAD))

        ' Typing into the length box alone redraws the sketch: the value 20 is stored as a
        ' FinLength of 3.5, and the back sketch swaps the knee hem for the short hem.
        f.cmbLength.Text = "20"

        Assert.Equal(3.5, udtSetting.FinLength)
        Assert.Contains("StraightHemShort", Inserts(gsDrawBackCAD))
        f.Close()
    End Sub

    ''' <summary>
    ''' Front dart option 1 sets FDarts to 1 and adds ShoulderPrincess to the front sketch; drafting
    ''' must then put at least one entity on layer 129 of the active drawing.
    ''' </summary>
    <Fact>
    Public Sub AFrontDartKindIsSketchedAndDraftsTheSheathFacing()
        Dim f As frmStyle = OpenStyleScreen()
        Choose(f, "Classic", 2)

        ClickOption(f, "FDartBtns", 1)

        Assert.Equal(1, udtStyle.FDarts)
        Assert.Contains("ShoulderPrincess", Inserts(gsDrawFrontCAD))
        WithAnswers(AddressOf f.btnDraft.PerformClick)
        Assert.Contains(Entities(), Function(h) gActiveCAD.GetLayer(h) = 129)
        f.Close()
    End Sub

    ''' <summary>
    ''' Sleeve styles 6 and 7 replace the Casual armhole with Classic in both sketches, so no Casual
    ''' insert is left anywhere in the front.
    ''' </summary>
    <Theory>
    <InlineData(6)>
    <InlineData(7)>
    Public Sub SleeveStyles6And7OverrideTheArmhole(ByVal iSleeve As Integer)
        Dim f As frmStyle = OpenStyleScreen()
        Choose(f, "Casual Shirt", 2)
        Assert.Equal("Casual", Inserts(gsDrawFrontCAD)(0))

        ClickOption(f, "SleeveBtns", iSleeve)

        Assert.Equal("Classic", Inserts(gsDrawFrontCAD)(0))
        Assert.Equal("Classic", Inserts(gsDrawBackCAD)(0))
        Assert.DoesNotContain("Casual", Inserts(gsDrawFrontCAD))
        f.Close()
    End Sub

    <Fact>
    Public Sub ACapeDrawsItsJacketParts()
        ' Length 35 with garment type 4 gives the long cape and flared hem parts; the back has no
        ' arm part.
        Dim f As frmStyle = OpenStyleScreen(35)
        Choose(f, "Cape", 4)

        Assert.Equal({"Classic", "CapeArms", "CapeLong", "FlaredHemLong", "BackJewel", "JewelForJewel"}, Inserts(gsDrawFrontCAD))
        Assert.Equal({"Classic", "CapeLong", "FlaredHemLong", "BJewel"}, Inserts(gsDrawBackCAD))
        f.Close()
    End Sub

    <Fact>
    Public Sub OverallsDrawTheirJumpsuitParts()
        Dim f As frmStyle = OpenStyleScreen()
        ' Set before the style is chosen, so the sketch drawn by Choose already uses pant length
        ' option 3.
        udtStyle.PantLenOption = 3
        Choose(f, "Overalls", 5)

        Assert.Equal({"Classic", "Overalls", "SngOveralls", "SngJumpsuitExtension", "FrontCrotch", "Knee", "KneeHem"}, Inserts(gsDrawFrontCAD))
        Assert.Equal({"Classic", "OverallsBack", "PantCrotch", "BackCrotch", "Knee", "KneeHem"}, Inserts(gsDrawBackCAD))
        f.Close()
    End Sub

    ''' <summary>
    ''' Pant length option 5, then leg style 3; front and back differ only in their crotch part, and
    ''' the gusset check adds PantGusset to the back.
    ''' </summary>
    <Fact>
    Public Sub ChevronPantsDrawTheirLegStyleAndLength()
        Dim f As frmStyle = OpenStyleScreen()
        udtStyle.PantLenOption = 5
        Choose(f, "Chevron", 3)

        ClickOption(f, "PantLegStyleBtns", 3)

        Assert.Equal({"FittedLowerSide", "PantCrotch", "FrontCrotch", "SlackFlaredLong", "ChevronFlared", "SlackFlaredHemLong"}, Inserts(gsDrawFrontCAD))
        Assert.Equal({"FittedLowerSide", "PantCrotch", "BackCrotch", "SlackFlaredLong", "ChevronFlared", "SlackFlaredHemLong"}, Inserts(gsDrawBackCAD))
        WithAnswers(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.chkPantGusset, {EventArgs.Empty}))
        Assert.Contains("PantGusset", Inserts(gsDrawBackCAD))
        f.Close()
    End Sub

    <Fact>
    Public Sub FittingPantsDrawTheSloperAndItsWaistDarts()
        Dim f As frmStyle = OpenStyleScreen()
        ' The dart counts show up as the symbol names WaistDart2 on the front and WaistDart1 on
        ' the back.
        udtStyle.NumFWaistDarts = 2 : udtStyle.NumBWaistDarts = 1
        Choose(f, "Fitting Pants", 1)

        Assert.Equal({"PantsFront", "WaistDart2"}, Inserts(gsDrawFrontCAD))
        Assert.Equal({"PantsBack", "WaistDart1"}, Inserts(gsDrawBackCAD))
        f.Close()
    End Sub

    ''' <summary>
    ''' Writes a bow tie symbol file into the runtime folder's symbol folder, then checks that the
    ''' accessory draws only that symbol on the front and leaves the back drawing empty.
    ''' </summary>
    <Fact>
    Public Sub AnAccessoryDrawsOneFrontSymbolFromTheSymbolFolderAndNoBack()
        Dim f As frmStyle = OpenStyleScreen()
        'the art of the bow tie: a symbol file of one line in Patterns\Symbols
        Dim art As New CADEngine.NET.CADControl
        art.AddLine(0, 0, 2, 1)
        art.SelectAll()
        art.SymbolCreate("BowTie", 0, 0)
        ' gsSystemPath is the new runtime folder, so the file only exists for this test's copy.
        art.SaveLAS(Path.Combine(gsSystemPath, "Patterns", "Symbols", "BowTie.sym"))
        ' A dress shirt is chosen first so the back sketch has content, which shows that choosing
        ' the accessory clears it.
        Choose(f, "Dress Shirt", 2)
        Assert.NotEmpty(Inserts(gsDrawBackCAD))

        Choose(f, "Bow Tie", 6)

        Assert.Equal({"BowTie"}, Inserts(gsDrawFrontCAD))
        ' One line entity (kind 1) comes from the saved art, instead of the four lines and a label
        ' of a placeholder.
        Assert.Equal({1L}, DefinitionKinds(gsDrawFrontCAD, "BowTie"))
        Assert.Empty(Inserts(gsDrawBackCAD))
        Assert.True(gsDrawBackCAD.IsDrawingEmpty())
        f.Close()
    End Sub

End Class
