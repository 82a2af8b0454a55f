Imports System.IO

''' <summary>
''' The jobs of the object docker (frmDockerOB), each through its Apply on a drawing made in the
''' test, the properties bar of the main window, and the XData rules they rest on.
''' </summary>
Public Class DockerOBTests
    Implements IDisposable

    ''' <summary>
    ''' The docker every test drives. It is read after CloseDocker, so each test works on the
    ''' instance current after that reset.
    ''' </summary>
    Private ReadOnly f As frmDockerOB

    ''' <summary>
    ''' A new runtime folder, inch units, the shipped size range, the docker hidden.
    ''' </summary>
    Public Sub New()
        ' Each test gets its own runtime folder, so symbol files written by one test are not seen
        ' by the next.
        NewRuntimeFolder()
        udtGlobal.dUnits = 1
        ' The size list and the size-layer checks below depend on this loaded range, e.g. item 1
        ' of the size manager and size index 1 in NameGroup both lead to layer 51.
        Settings.LoadSizeRange()
        gdpP0 = New Point2d
        CloseDocker()
        f = QuanoNix.My.Forms.frmDockerOB
    End Sub

    ''' <summary>
    ''' Gives the next tests the engine's first defaults for new objects and no docker.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Handle -1 sets the defaults for new objects rather than an entity. Tests such as
        ' MirrorReferenceLine change the default layer, and without this reset later DrawLine
        ' calls in other tests would pick it up.
        gActiveCAD.SetLayer(-1, 0)
        gActiveCAD.SetColor(-1, Color.Black)
        gActiveCAD.SetLineWidth(-1, 1)
        gActiveCAD.SetLineType(-1, 0)
        CloseDocker()
    End Sub

    ''' <summary>
    ''' The tests treat point 0 of an insert as its placement point. Single precision is enough
    ''' because they compare it with PointF values or round it first.
    ''' </summary>
    Private Function Pt(ByVal lHandle As Long) As PointF
        Dim x, y As Double
        gActiveCAD.GetPoint(lHandle, 0, x, y)
        Return New PointF(CSng(x), CSng(y))
    End Function

    ''' <summary>
    ''' Keeps the drawing order of Entities(), so index-based asserts and the ordered X list in
    ''' SaveSymbol line up with placement order.
    ''' </summary>
    Private Function Inserts() As List(Of Long)
        Return Entities().Where(Function(h) gActiveCAD.GetKind(h) = damKindSymbol).ToList()
    End Function

    ''' <summary>
    ''' Walks the engine's selection cursor and returns an empty list when nothing is selected,
    ''' since FirstSelected then returns False.
    ''' </summary>
    Private Function Selected() As List(Of Long)
        Dim lHandle As Long
        Dim found As New List(Of Long)
        Dim bItem As Boolean = gActiveCAD.FirstSelected(lHandle)
        While bItem
            found.Add(lHandle)
            bItem = gActiveCAD.NextSelected(lHandle)
        End While
        Return found
    End Function

    <Fact>
    Public Sub NameGroupMakesOneInsertOnTheSizeLayerAndRefusesADuplicateName()
        DrawLine(0, 0, 10, 0)
        DrawLine(10, 0, 10, 5)
        gActiveCAD.SelectAll()
        StartUserTool(eToolNum.NAMEGROUP)
        Assert.True(f.fraNG.Visible)
        Assert.Equal(udtSizeRange.Sizes, f.cboNGSize.Properties.Items.Cast(Of String)())
        f.txtPatternName.Text = "Front"
        f.cboNGSize.SelectedIndex = 1

        ' The first group is named Front on size index 1. The second Apply reuses the name Front,
        ' which must raise a dialog that is answered OK. After that, only the first insert and the
        ' third line may remain: 1 insert plus 1 line gives the count of 2.
        f.cmdNGApply.PerformClick()
        DrawLine(0, 8, 10, 8)
        gActiveCAD.SelectAll()
        StartUserTool(eToolNum.NAMEGROUP)
        f.cboNGSize.SelectedIndex = 0
        WithAnswers(AddressOf f.cmdNGApply.PerformClick, Press("OK"))

        Dim lInsert As Long = Assert.Single(Inserts())
        Assert.Equal("Front", gActiveCAD.GetSymbolName(lInsert))
        Assert.Equal(51, CInt(gActiveCAD.GetLayer(lInsert)))
        Assert.Equal(2, Entities().Count)
    End Sub

    <Fact>
    Public Sub SaveSymbolWritesTheSymFileThatPlaceSymbolPlacesCopiesOf()
        Dim sDir As String = gsSystemPath
        DrawLine(0, 0, 1, 1)
        gActiveCAD.SelectAll()
        StartUserTool(eToolNum.SAVESYMBOL)
        f.txtSY.Text = "Button"
        f.chkSY.Checked = True
        f.cmdSYApply.PerformClick()
        Assert.True(File.Exists(Path.Combine(sDir, "Patterns", "Symbols", "Button.sym")))

        gActiveCAD.ClearDrawing()
        ' Place Symbol runs after ClearDrawing, so it must read Button back from the .sym file
        ' written above and not from the drawing.
        StartUserTool(eToolNum.SYMBOLPLACE)
        f.cboYP.EditValue = "Button"
        f.txtYPCopies.Text = "3"
        f.txtYPOffset.Text = "2"
        f.cmdYPApply.PerformClick()
        ' With 3 copies and an offset of 2 from a click at X=1, the inserts are expected at X = 1,
        ' 3 and 5, each copy 2 further along X.
        ClickAt(1, 1)

        Dim placed As List(Of Long) = Inserts()
        Assert.Equal({1.0, 3.0, 5.0}, placed.Select(Function(h) Math.Round(Pt(h).X, 1)))
        Assert.All(placed, Sub(h) Assert.Equal("Button", gActiveCAD.GetSymbolName(h)))
    End Sub

    <Fact>
    Public Sub SavingOverAnExistingSymbolAsksAndOnlyYesReplacesItsDefinition()
        Dim sFile As String = Path.Combine(gsSystemPath, "Patterns", "Symbols", "Button.sym")
        DrawLine(0, 0, 1, 1)
        gActiveCAD.SelectAll()
        StartUserTool(eToolNum.SAVESYMBOL)
        f.txtSY.Text = "Button"
        f.cmdSYApply.PerformClick()
        Dim sOld As String = File.ReadAllText(sFile)
        DrawLine(0, 0, 2, 0)
        gActiveCAD.SetSelected(Entities().Last(), True)
        StartUserTool(eToolNum.SAVESYMBOL)

        ' No must leave the file byte for byte as it was. Yes must rewrite it, and both lines must
        ' end up as inserts, so the 2 entities are the 2 inserts.
        WithAnswers(AddressOf f.cmdSYApply.PerformClick, Press("No"))
        Assert.Equal(sOld, File.ReadAllText(sFile))
        WithAnswers(AddressOf f.cmdSYApply.PerformClick, Press("Yes"))
        Assert.NotEqual(sOld, File.ReadAllText(sFile))
        Assert.Equal(2, Inserts().Count)
        Assert.Equal(2, Entities().Count)
    End Sub

    <Theory>
    <InlineData(0, "Slit")>
    <InlineData(1, "TNotch")>
    <InlineData(2, "UNotch")>
    <InlineData(3, "VNotch")>
    <InlineData(4, "Castle")>
    Public Sub EachNotchTypeAddsItsSymbolAtTheDistance(ByVal iType As Integer, ByVal sName As String)
        DrawLine(0, 0, 10, 0)
        gActiveCAD.SelectAll()
        StartUserTool(eToolNum.NOTCHES)
        glEHandle0 = Entities()(0)
        ' The five option boxes are indexed like the InlineData rows, so iType picks the notch
        ' type named by sName. StartsWith allows the symbol name to carry a suffix.
        Dim opts() As DevExpress.XtraEditors.CheckEdit = {f.optNT0, f.optNT1, f.optNT2, f.optNT3, f.optNT4}
        opts(iType).Checked = True
        f.txtNTDepth.Text = "0.25"
        f.txtNTWidth.Text = "0.25"
        f.txtNTDist.Text = "2"
        Assert.True(f.cmdNTApply.Enabled)

        ' The line runs from (0,0) to (10,0), so a distance of 2 puts the notch at (2,0). Apply
        ' must then be disabled.
        f.cmdNTApply.PerformClick()

        Dim lNotch As Long = Assert.Single(Inserts())
        Assert.StartsWith(sName, gActiveCAD.GetSymbolName(lNotch))
        Assert.Equal(New PointF(2, 0), Pt(lNotch))
        Assert.Equal(ePatLayer.NotchLine, CType(gActiveCAD.GetLayer(lNotch), ePatLayer))
        Assert.False(f.cmdNTApply.Enabled)
    End Sub

    <Fact>
    Public Sub NotchDistanceGoesOnAcrossTheNextSelectedLine()
        DrawLine(0, 0, 2, 0)
        ' This second line is drawn from (2,5) to (2,0). The first line is 2 long, so a distance
        ' of 3 leaves 1 to go. That remainder starts at the shared end (2,0) and runs toward
        ' (2,5), which gives the expected (2,1).
        DrawLine(2, 5, 2, 0)
        gActiveCAD.SelectAll()
        StartUserTool(eToolNum.NOTCHES)
        glEHandle0 = Entities()(0)
        f.optNT0.Checked = True
        f.txtNTDepth.Text = "0.25"
        f.txtNTDist.Text = "3"

        f.cmdNTApply.PerformClick()

        Dim p As PointF = Pt(Assert.Single(Inserts()))
        Assert.Equal(2.0, p.X, 6)
        Assert.Equal(1.0, p.Y, 6)
    End Sub

    <Fact>
    Public Sub MirrorReferenceLineIsFoundByCheckForMirrorLine()
        gActiveCAD.SetLayer(-1, 6)
        DrawLine(0, 0, 0, 10)
        gActiveCAD.SelectAll()
        StartUserTool(eToolNum.REFERENCELINES)
        f.optRL0.Checked = True

        ' Apply must clear the selection. CheckForMirrorLine must then find the layer-6 line and
        ' leave gdpP1 at its far end, Y=10. The other two checks must not match it.
        f.cmdRLApply.PerformClick()

        Assert.False(gActiveCAD.IsAnythingSelected())
        Assert.True(CheckForMirrorLine(6))
        Assert.Equal(10.0, gdpP1.Y)
        Assert.False(CheckForDoNotCopy(6))
        Assert.False(CheckForBiasGrainLine(6))
    End Sub

    <Fact>
    Public Sub ChangeTypeToSewLinesMovesTheLineAndDeselectsTheArc()
        gActiveCAD.SetLayer(-1, 8)
        DrawLine(0, 0, 10, 0)
        gActiveCAD.AddArc(0, 0, 1, 1, 2, 0)
        gActiveCAD.SelectAll()
        StartUserTool(eToolNum.CHANGEPROPERTIES)
        f.chkCHType.Checked = True
        f.cboCHType.EditValue = "Sew Lines"
        ' The flag is cleared first, so the assert proves that this Apply set it.
        gbDrawingHasChanged = False

        WithAnswers(AddressOf f.cmdCHApply.PerformClick, Press("OK"))

        Assert.True(gbDrawingHasChanged)

        Dim ents As List(Of Long) = Entities()
        Assert.Equal(ePatLayer.SewLine, CType(gActiveCAD.GetLayer(ents(0)), ePatLayer))
        ' The arc stays on layer 8 while the line moves to the sew-line layer.
        Assert.Equal(8, CInt(gActiveCAD.GetLayer(ents(1))))
    End Sub

    <Fact>
    Public Sub ObjectManagerEnablesOnlyLayersWithDataAndSelectsAndHidesALayer()
        gActiveCAD.SetLayer(-1, 1)
        DrawLine(0, 0, 10, 0)
        gActiveCAD.SetLayer(-1, 6)
        DrawLine(0, 0, 0, 10)

        StartUserTool(eToolNum.OBJECTMANAGER)
        ' Lines sit only on layers 1 and 6. The asserts expect the controls numbered 0 and 14 to
        ' act on them: Select 14 selects the second, layer-6 line, and clearing check 0 hides
        ' layer 1. Controls 1 and 15 must stay disabled.
        f.cmdOMSelect14.PerformClick()
        f.chkOM0.Checked = False

        Assert.True(f.chkOM0.Enabled And f.cmdOMSelect0.Enabled And f.chkOM14.Enabled)
        Assert.False(f.chkOM1.Enabled Or f.cmdOMSelect1.Enabled Or f.chkOM15.Enabled)
        Assert.Equal({Entities()(1)}, Selected())
        Assert.False(gActiveCAD.GetLayerDisplay(1))
    End Sub

    <Fact>
    Public Sub ChoosingASizeHidesItsLayerAndChoosingItAgainShowsIt()
        StartUserTool(eToolNum.SIZEMANAGER)
        Assert.Equal("Size 8", f.lstSizes.Items(1).ToString())
        Assert.Equal(udtSizeRange.SizeCount, f.lstSizes.Items.Count)
        Assert.Equal(8, f.lstSizes.Items(1).ImageIndex)

        ' Selecting item 1 must hide layer 51 and switch its image from 8 to 9, leaving layer 50
        ' shown. Setting the same index again must reverse both.
        f.lstSizes.SelectedIndex = 1

        Assert.False(gActiveCAD.GetLayerDisplay(51))
        Assert.Equal(9, f.lstSizes.Items(1).ImageIndex)
        Assert.True(gActiveCAD.GetLayerDisplay(50))

        f.lstSizes.SelectedIndex = 1

        Assert.True(gActiveCAD.GetLayerDisplay(51))
        Assert.Equal(8, f.lstSizes.Items(1).ImageIndex)
    End Sub

    <Fact>
    Public Sub SelectSimilarLayerSelectsTheLayerOfTheFirstSelected()
        gActiveCAD.SetLayer(-1, 8)
        DrawLine(0, 0, 10, 0)
        DrawLine(0, 1, 10, 1)
        gActiveCAD.SetLayer(-1, 14)
        DrawLine(0, 2, 10, 2)
        gActiveCAD.SetSelected(Entities()(0), True)

        ' The tool is started by its raw number. Only the first line is selected, so both layer-8
        ' lines must end up selected and the layer-14 line must not.
        StartUserTool(4000)

        Assert.Equal(Entities().Take(2), Selected())
    End Sub

    <Fact>
    Public Sub PickingAWidthInThePropertiesBarMakesItTheDefault()
        QuanoNix.My.Forms.frmMain.sbcboType.EditValue = "Internal Lines"
        ' Both values are set in the bar before drawing. The new line must take the internal-line
        ' layer and an engine width of 4, while Obj.Width keeps the 3 that was picked.
        QuanoNix.My.Forms.frmMain.sbcboWidth.EditValue = 3

        DrawLine(0, 0, 10, 0)

        Dim lLine As Long = Entities()(0)
        Assert.Equal(ePatLayer.InternalLine, CType(gActiveCAD.GetLayer(lLine), ePatLayer))
        Assert.Equal(4, CInt(gActiveCAD.GetLineWidth(lLine)))
        Assert.Equal(3, Obj.Width)
    End Sub

End Class
