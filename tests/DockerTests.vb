Imports System.IO

''' <summary>
''' The panels of the pattern-design docker (frmDocker), each through its Apply button on a
''' drawing made in the test, and the rules those jobs rest on.
''' </summary>
Public Class DockerTests

    ''' <summary>
    ''' Returns the fresh runtime folder for tests that check written files. gdpP0 is reset to the
    ''' origin because rotation, pivot and dart results depend on it.
    ''' </summary>
    Private Shared Function NewDrawing() As String
        Dim sDir As String = NewRuntimeFolder()
        udtGlobal.dUnits = 1 : udtGlobal.RoundUnits = 3
        gdpP0 = New Point2d
        Return sDir
    End Function

    ''' <summary>
    ''' Starts the tool on a new docker (no choices left from another test) and gives the docker.
    ''' </summary>
    Private Shared Function Panel(ByVal lTool As Long) As frmDocker
        ' Clearing the My.Forms default instance makes the next access build a new frmDocker, so
        ' no text or option chosen in an earlier test carries over.
        QuanoNix.My.Forms.frmDocker = Nothing
        StartUserTool(lTool)
        Return QuanoNix.My.Forms.frmDocker
    End Function

    Private Shared Function Pt(ByVal x As Double, ByVal y As Double) As Point2d
        Return New Point2d With {.X = x, .Y = y}
    End Function

    Private Shared Function Rounded(ByVal dp As Point2d) As Point2d
        ' Adding 0 turns a rounded -0 into +0, so a coordinate that rounds to negative zero still
        ' matches Pt(x, 0).
        Return Pt(Math.Round(dp.X, 6) + 0, Math.Round(dp.Y, 6) + 0)
    End Function

    Private Shared Function PointOf(ByVal lHandle As Long, ByVal i As Integer) As Point2d
        Dim dp As Point2d
        GetPointBP(lHandle, i, dp)
        Return Rounded(dp)
    End Function

    ''' <summary>
    ''' For a line, points 0 and 1 are its start and end, so the order in the expected arrays
    ''' matters.
    ''' </summary>
    Private Shared Function Ends(ByVal lHandle As Long) As Point2d()
        Return {PointOf(lHandle, 0), PointOf(lHandle, 1)}
    End Function

    ''' <summary>
    ''' The entities of colour c (through the engine's selection filter); the selection is left
    ''' on them.
    ''' </summary>
    Private Shared Function OfColor(ByVal c As Color) As List(Of Long)
        Dim found As New List(Of Long)
        Dim lHandle As Long
        gActiveCAD.DeSelectAll()
        ' And &HFFFFFF drops the alpha byte and keeps only RGB. The filter is active only for the
        ' SelectAll and is cleared before the selection is read.
        gActiveCAD.SetSelectionFilter(-1, -1, c.ToArgb() And &HFFFFFF, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        gActiveCAD.SelectAll()
        gActiveCAD.ClearSelectionFilter()
        Dim bItem As Boolean = gActiveCAD.FirstSelected(lHandle)
        While bItem
            found.Add(lHandle)
            bItem = gActiveCAD.NextSelected(lHandle)
        End While
        Return found
    End Function

    '---- Seam allowance, offset ----

    <Fact>
    Public Sub SeamAllowancePresetAddsLinesHalfAnInchOutsideTheSewLinesOnly()
        NewDrawing()
        gActiveCAD.SetLayer(-1, ePatLayer.SewLine)
        DrawLine(0, 0, 10, 0)
        DrawLine(10, 0, 10, 5)
        gActiveCAD.SetLayer(-1, ePatLayer.InternalLine)
        DrawLine(2, 2, 4, 2)
        gActiveCAD.SelectAll()
        Dim d As frmDocker = Panel(eToolNum.SEAMALLOWANCE)

        d.chkSL3.Checked = True
        ' Preset 3 must fill in 0.5. Only the two sew lines get offsets, so the two added entities
        ' follow the three drawn ones. Both go outward: the bottom line moves to y=-0.5 and the
        ' right line to x=10.5. The docker must then hide.
        WithAnswers(AddressOf d.cmdSLApply.PerformClick, Press("OK"))

        Assert.Equal("0.5", d.txtSL.Text)
        Dim added As List(Of Long) = Entities().Skip(3).ToList()
        Assert.Equal(2, added.Count)
        Assert.All(added, Sub(h) Assert.Equal(CLng(eLayers.Layer01_SewLine), gActiveCAD.GetLayer(h)))
        Assert.Equal({Pt(0, -0.5), Pt(10, -0.5)}, Ends(added(0)))
        Assert.Equal({Pt(10.5, 0), Pt(10.5, 5)}, Ends(added(1)))
        Assert.False(d.Visible)
    End Sub

    <Fact>
    Public Sub OffsetPresetAndTypeGiveAnOffsetLineOnTheTypesLayer()
        NewDrawing()
        DrawLine(0, 0, 10, 0)
        gActiveCAD.SelectAll()
        Dim d As frmDocker = Panel(eToolNum.OFFSET)

        d.chkOF3.Checked = True
        d.cboOFType.SelectedIndex = d.cboOFType.FindStringExact("Dart Legs")
        ' The same 0.5 preset here must put the copy on the +y side of the line, on the layer of
        ' the chosen type.
        d.cmdOFApply.PerformClick()

        Dim lOffset As Long = Entities()(1)
        Assert.Equal({Pt(0, 0.5), Pt(10, 0.5)}, Ends(lOffset))
        Assert.Equal(CLng(ePatLayer.DartLeg), gActiveCAD.GetLayer(lOffset))
    End Sub

    '---- Turning, scaling, moving ----

    <Fact>
    Public Sub RotateByAnglePastesTheCopiedAngleAndTurnsTheLineAboutP0()
        NewDrawing()
        DrawLine(2, 0, 5, 0)
        gActiveCAD.SelectAll()
        gdpP0 = Pt(1, 0)
        gdPasteLength = 90
        Dim d As frmDocker = Panel(eToolNum.ROTATEANGLE)
        d.btnRAPaste.Visible = True 'the designer hides it (frmDocker.5.Designer.vb:436)

        d.btnRAPaste.PerformClick()
        ' The paste fills in the angle 90 from gdPasteLength. Turning about P0 (1,0): (2,0) is 1
        ' to its right and goes to (1,1), and (5,0) is 4 to its right and goes to (1,4), so the
        ' turn is counter-clockwise.
        d.cmdRAApply.PerformClick()

        Assert.Equal({Pt(1, 1), Pt(1, 4)}, Ends(Entities()(0)))
    End Sub

    <Fact>
    Public Sub ScaleSpinnersKeepProportionalPercentsAndShrinkByHalf()
        NewDrawing()
        DrawLine(0, 0, 10, 0)
        gActiveCAD.SelectAll()
        Dim d As frmDocker = Panel(eToolNum.SCALE)

        d.chkSZ.Checked = True
        d.txtSZ0.Text = "49"
        ' Up moves 49 to 50, and the proportional check copies it into the second spinner. At 50
        ' the 10-long line becomes 5 long about its midpoint 5: 5 ± 2.5 gives 2.5 and 7.5.
        d.cmdSZUp0.PerformClick()
        Assert.Equal("50", d.txtSZ1.Text)
        d.cmdSZApply.PerformClick()

        Assert.Equal({Pt(2.5, 0), Pt(7.5, 0)}, Ends(Entities()(0)))
    End Sub

    <Fact>
    Public Sub SlashPivotTurnsTheFarPointClockwiseByTheDistance()
        NewDrawing()
        DrawLine(0, 0, 10, 0)
        gActiveCAD.SelectAll()
        Dim d As frmDocker = Panel(eToolNum.SLASHPIVOT)

        d.txtSV.Text = "1"
        d.optSV1.Checked = True
        d.cmdSVApply.PerformClick()

        ' The far end must stay 10 from the origin, lie 1 from its old place (10,0) and drop below
        ' the axis. That is a clockwise turn about (0,0) by 2·asin(1/20).
        Dim dpFar As Point2d = PointOf(Entities()(0), 1)
        Assert.Equal(1, Math.Sqrt((dpFar.X - 10) ^ 2 + dpFar.Y ^ 2), 6)
        Assert.True(dpFar.Y < 0)
        Assert.Equal(10, Math.Sqrt(dpFar.X ^ 2 + dpFar.Y ^ 2), 6)
    End Sub

    <Fact>
    Public Sub SlashSpreadMovesTheSelectionTheChosenWay()
        NewDrawing()
        DrawLine(0, 0, 10, 0)
        gActiveCAD.SelectAll()
        Dim d As frmDocker = Panel(eToolNum.SLASHSPREAD)

        d.txtSS.Text = "2"
        d.optSSDirection1.PerformClick()
        ' Direction 1 must shift the line by +2 in X, from 0..10 to 2..12.
        d.cmdSSApply.PerformClick()

        Assert.Equal({Pt(2, 0), Pt(12, 0)}, Ends(Entities()(0)))
    End Sub

    <Fact>
    Public Sub FoldOutAddsTheMirrorImageAcrossTheFoldLine()
        NewDrawing()
        DrawLine(0, 0, 10, 0)
        gActiveCAD.SelectAll()
        Dim d As frmDocker = Panel(eToolNum.FOLDOUT)

        d.txtFD.Text = "1"
        d.optFD0.PerformClick()
        ' The original stays in place and the copy lands at y=2, the mirror of y=0 across a fold 1
        ' above the line.
        d.cmdFDApply.PerformClick()

        Dim lines As List(Of Long) = Entities()
        Assert.Equal({Pt(0, 0), Pt(10, 0)}, Ends(lines(0)))
        Assert.Equal({Pt(0, 2), Pt(10, 2)}, Ends(lines(1)))
    End Sub

    '---- Darts ----

    <Fact>
    Public Sub DartTransferClosesTheSecondLegHalfwayOntoTheFirstAboutTheDartPoint()
        NewDrawing()
        DrawLine(4, 6, 3, 2)
        DrawLine(4, 6, 5, 2)
        gActiveCAD.SelectAll()
        Dim d As frmDocker = Panel(eToolNum.DARTTRANSFER)

        d.txtDT.Text = "50"
        d.optDT0.Checked = True
        ' Both legs leave the dart point (4,6) with length √17. Closing the second leg 50% onto
        ' the first swings its end to (4, 6-√17), straight below the point and halfway between the
        ' two leg directions. The field must then read 100.
        d.cmdDTApply.PerformClick()

        Assert.Equal(Pt(3, 2), PointOf(Entities()(0), 1))
        Assert.Equal(Rounded(Pt(4, 6 - Math.Sqrt(17))), PointOf(Entities()(1), 1))
        Assert.Equal("100", d.txtDT.Text)
    End Sub

    <Fact>
    Public Sub MoveDartPointMovesTheSharedEndAlongTheBisector()
        NewDrawing()
        DrawLine(0, 0, -1, 10)
        DrawLine(1, 10, 0, 0)
        gActiveCAD.SelectAll()
        Dim d As frmDocker = Panel(eToolNum.MOVEDARTPOINT)

        d.txtMD.Text = "1"
        ' The legs meet at (0,0) and reach (-1,10) and (1,10), so their bisector points along +y.
        ' A move of 1 gives (0,1), and each leg keeps its point order whichever end is shared.
        ' gdpP0 must follow the moved point.
        d.cmdMDApply.PerformClick()

        Dim legs As List(Of Long) = Entities()
        Assert.Equal({Pt(0, 1), Pt(-1, 10)}, Ends(legs(0)))
        Assert.Equal({Pt(1, 10), Pt(0, 1)}, Ends(legs(1)))
        Assert.Equal(Pt(0, 1), Rounded(gdpP0))
    End Sub

    '---- Lines and points ----

    <Fact>
    Public Sub SegmentDividesTheLineIntoEqualLinesOnItsLayer()
        NewDrawing()
        gActiveCAD.SetLayer(-1, ePatLayer.SewLine)
        DrawLine(0, 0, 9, 0)
        gActiveCAD.SelectAll()
        Dim d As frmDocker = Panel(eToolNum.SEGMENT)

        d.txtSG.Text = "3"
        d.cmdSGApply.PerformClick()

        ' The parts are sorted by X because the order of entities after the split is not asserted.
        ' 9 divided into 3 gives parts 3 long.
        Dim parts = Entities().Select(Function(h) Ends(h)).OrderBy(Function(p) p(0).X).ToList()
        Assert.Equal({Pt(0, 0), Pt(3, 0)}, parts(0))
        Assert.Equal({Pt(3, 0), Pt(6, 0)}, parts(1))
        Assert.Equal({Pt(6, 0), Pt(9, 0)}, parts(2))
        Assert.All(Entities(), Sub(h) Assert.Equal(CLng(ePatLayer.SewLine), gActiveCAD.GetLayer(h)))
    End Sub

    <Fact>
    Public Sub SquareLineThenFlipPutsThePerpendicularOnTheOtherSide()
        NewDrawing()
        DrawLine(0, 0, 10, 0)
        Dim d As frmDocker = Panel(eToolNum.SQUARELINE)
        ' Nothing is selected here; the reference line is passed through glEHandle0.
        glEHandle0 = Entities()(0)

        d.txtSQ.Text = "2"
        d.cmdSQApply.PerformClick()
        Dim lSquare As Long = Entities()(1)
        Assert.Equal({Pt(0, 0), Pt(0, 2)}, Ends(lSquare))
        ' Flip must change the same handle in place, swapping (0,2) for (0,-2) and not adding a
        ' line.
        d.btnSQFlip.PerformClick()

        Assert.Equal({Pt(0, 0), Pt(0, -2)}, Ends(lSquare))
    End Sub

    '---- Symbols, grid, selection ----

    <Fact>
    Public Sub FillSymbolColoursTheSelectedSymbolsOnly()
        NewDrawing()
        DrawLine(0, 0, 1, 1)
        gActiveCAD.SelectAll()
        ' SymbolCreate turns the selected line into a Button insert. SelectAll then takes both the
        ' insert and the plain line, so only the insert may turn red.
        gActiveCAD.SymbolCreate("Button", 0, 0)
        DrawLine(5, 5, 6, 6)
        gActiveCAD.SelectAll()
        Dim d As frmDocker = Panel(eToolNum.FILLSYMBOL)

        d.cboFIColorEdit.Color = Color.Red
        d.cmdFIApply.PerformClick()

        Dim red As List(Of Long) = OfColor(Color.Red)
        Assert.Single(red)
        Assert.Equal(CLng(damKindSymbol), gActiveCAD.GetKind(red(0)))
    End Sub

    <Fact>
    Public Sub SelectSymbolSelectsTheInsertsOfThatName()
        NewDrawing()
        DrawLine(0, 0, 1, 1)
        gActiveCAD.SelectAll()
        gActiveCAD.SymbolCreate("Button", 0, 0)
        gActiveCAD.InsertSymbol("Button", 5, 5)
        DrawLine(0, 0, 2, 2)
        gActiveCAD.DeSelectAll()
        gActiveCAD.SetSelected(Entities()(2), True)
        ' Entities()(2) is the third line. Turning it into Snap leaves two Button inserts and one
        ' Snap insert for the name search to choose from.
        gActiveCAD.SymbolCreate("Snap", 0, 0)
        gActiveCAD.DeSelectAll()
        Dim d As frmDocker = Panel(eToolNum.SELECTSYMBOL)

        d.txtSymSelect.Text = "Button"
        d.cmdSymSelect.PerformClick()

        Dim lHandle As Long
        Dim names As New List(Of String)
        Dim bItem As Boolean = gActiveCAD.FirstSelected(lHandle)
        While bItem
            names.Add(gActiveCAD.GetSymbolName(lHandle))
            bItem = gActiveCAD.NextSelected(lHandle)
        End While
        Assert.Equal({"Button", "Button"}, names)
    End Sub

    <Fact>
    Public Sub GridDrawsRowsAndColumnsOfCellsOnTheGridLayer()
        NewDrawing()
        gActiveCAD.SetLayerDisplay(18, False)
        Dim d As frmDocker = Panel(eToolNum.GRID)

        d.txtGRSts.Text = "2"
        d.txtGRRows.Text = "3"
        d.txtGRWidth.Text = "1"
        d.txtGRHeight.Text = "2"
        d.cboGRColorEdit.Color = Color.Blue
        d.cmdGRApply.PerformClick()

        Dim lines As List(Of Long) = Entities()
        Assert.Equal(7, lines.Count)
        Assert.All(lines, Sub(h) Assert.Equal(18L, gActiveCAD.GetLayer(h)))
        Assert.Equal(7, OfColor(Color.Blue).Count)
        Assert.Equal({2.0, 2.0, 2.0, 2.0, 6.0, 6.0, 6.0}, lines.Select(Function(h) Math.Round(gActiveCAD.GetEntityLength(h), 6)))
        Assert.True(gActiveCAD.GetLayerDisplay(18))
    End Sub

    <Fact>
    Public Sub SelectionSelectsAllAndGoesBackToThePreviousTool()
        NewDrawing()
        DrawLine(0, 0, 1, 0)
        DrawLine(0, 1, 1, 1)
        ' Starting Segment first gives the Selection tool a previous tool to return to. The docker
        ' is then read directly, because Panel would replace it.
        Panel(eToolNum.SEGMENT)
        StartUserTool(eToolNum.SELECTION)
        Dim d As frmDocker = QuanoNix.My.Forms.frmDocker

        d.cmdSE0.PerformClick()
        d.cmdSEApply.PerformClick()

        Assert.Equal(2, gActiveCAD.GetSelectionCount())
        Assert.Equal(CLng(eToolNum.SEGMENT), glCurrUserTool)
        Assert.True(d.fraSG.Visible)
        Assert.False(d.fraSE.Visible)
    End Sub

    '---- Cut file, print ----

    <Fact>
    Public Sub CutFileShowsTheLayersPlottedOrCutAndErasesTheOthers()
        Dim sDir As String = NewDrawing()
        gsDrawingName = "vest.pat"
        ' Each line is drawn at a Y equal to its layer number, so the survivors can be told apart
        ' by Y.
        For Each iLayer As Integer In New Integer() {eLayers.Layer01_SewLine, ePatLayer.SewLine, ePatLayer.InternalLine}
            gActiveCAD.SetLayer(-1, iLayer)
            DrawLine(0, iLayer, 10, iLayer)
        Next
        Dim d As frmDocker = Panel(eToolNum.CUTFILE)

        d.chkFTPlot0.Checked = False
        d.chkFTPlot1.Checked = False
        ' With the first two plot checks cleared, the sew-line layer line must be erased. The
        ' lines at Y=1 and at the internal-line number must remain, moved to the small-pieces
        ' layer, and a DXF named after the drawing must be written.
        WithAnswers(AddressOf d.cmdFTApply.PerformClick, Press("OK"))

        Dim kept As List(Of Long) = Entities()
        Assert.Equal({1.0, CDbl(ePatLayer.InternalLine)}, kept.Select(Function(h) PointOf(h, 0).Y))
        Assert.All(kept, Sub(h) Assert.Equal(CLng(SmallPiecesLayer), gActiveCAD.GetLayer(h)))
        Assert.True(File.Exists(Path.Combine(sDir, "Patterns", "CutFiles", "vest.dxf")))
    End Sub

    <Fact>
    Public Sub PrintPlotHidesTheUncheckedLayersAndPrints()
        Dim sDir As String = NewDrawing()
        udtPrint.PrintMarks = True
        udtGlobal.FileExt = ""
        gActiveCAD.SetLayer(-1, ePatLayer.SewLine)
        DrawLine(0, 0, 10, 0)
        gActiveCAD.SetLayer(-1, ePatLayer.InternalLine)
        DrawLine(0, 1, 10, 1)
        Dim d As frmDocker = Panel(eToolNum.PRINTPLOT)

        d.chkFP2.Checked = False
        ' Clearing check 2 must hide the internal-line layer while the sew lines stay shown.
        WithAnswers(AddressOf d.cmdFPApply.PerformClick, Press("Yes"))

        Assert.False(gActiveCAD.GetLayerDisplay(ePatLayer.InternalLine))
        Assert.True(gActiveCAD.GetLayerDisplay(ePatLayer.SewLine))
        Assert.True(File.Exists(Path.Combine(sDir, "Reprint", "Drawing 1.pat")))
    End Sub

    '---- Rules ----

    <Fact>
    Public Sub AnEmptyValueOrNoDirectionShowsAMessageAndChangesNothing()
        NewDrawing()
        DrawLine(0, 0, 10, 0)
        gActiveCAD.SelectAll()
        Dim d As frmDocker = Panel(eToolNum.SLASHSPREAD)

        d.optSSDirection0.PerformClick()
        ' The first Apply has a direction but no value, and the second a value but no direction.
        ' Each must show one message, leave the line where it is and keep the docker open.
        WithAnswers(AddressOf d.cmdSSApply.PerformClick, Press("OK"))
        d.optSSDirection0.Checked = False
        d.txtSS.Text = "2"
        WithAnswers(AddressOf d.cmdSSApply.PerformClick, Press("OK"))

        Assert.Equal({Pt(0, 0), Pt(10, 0)}, Ends(Entities()(0)))
        Assert.True(d.Visible)
    End Sub

    <Fact>
    Public Sub DrillHoleArcBecomesTheGrommetSymbolAtItsFirstPoint()
        Dim sDir As String = NewDrawing()
        DrawLine(-0.1, 0, 0.1, 0)
        gActiveCAD.SelectAll()
        gActiveCAD.SymbolCreate("SmallStarGrommet", 0, 0)
        ' The grommet symbol file is built here and the drawing cleared, so only the arc through
        ' (1,0), (0,1) and (-1,0) remains.
        gActiveCAD.SaveLAS(Path.Combine(sDir, "Patterns", "Symbols", "SmallStarGrommet.sym"))
        gActiveCAD.ClearDrawing()
        AddArcBP(Pt(1, 0), Pt(0, 1), Pt(-1, 0))
        gActiveCAD.SelectAll()

        ' Moving the arc to the grommet layer must replace it with one SmallStarGrommet insert at
        ' the arc's first point, (1,0).
        ChangePropertiesEvent(0, 0, ePatLayer.Grommet, Color.Black, False, False, False, True)

        Dim lInsert As Long = Entities().Single()
        Assert.Equal("SmallStarGrommet", gActiveCAD.GetSymbolName(lInsert))
        Assert.Equal(Pt(1, 0), PointOf(lInsert, 0))
        Assert.Equal(CLng(ePatLayer.Grommet), gActiveCAD.GetLayer(lInsert))
    End Sub

    <Fact>
    Public Sub LocateLinePtAndLocatePtFindPointsAlongAndAcross()
        NewDrawing()
        Dim dp As Point2d = Pt(1, 0)

        ' From (0,0) toward (3,4) the length is 5, so going 2.5, halfway, gives (1.5,2).
        Locate(Pt(0, 0), Pt(3, 4), 2.5, dp)
        Assert.Equal(Pt(1.5, 2), Rounded(dp))
        dp = Pt(1, 0)
        ' dp is both input and output. Going 2 from (0,0) at 90° to the direction of (1,0) gives
        ' (0,2).
        LinePt(Pt(0, 0), dp, 2, DEG2RAD(90), dp)
        Assert.Equal(Pt(0, 2), Rounded(dp))
        DrawLine(0, 0, 10, 0)
        ' The expected (5,0) is 2 beyond (3,0), the foot of (3,1) on the line from (0,0) to
        ' (10,0).
        LocatePt(Entities()(0), Pt(3, 1), 2, dp)
        Assert.Equal(Pt(5, 0), Rounded(dp))
    End Sub

End Class
