''' <summary>
''' The style screen's Draft command (002): neckline facings and yokes drafted into the
''' drawing from the shipped measurement set, then the geometry the drafting rests on.
''' </summary>
Public Class DraftTests

    ''' <summary>A new runtime folder, no measurements entered, a plain style and its settings (inches).</summary>
    Private Shared Sub NewDraft()
        NewRuntimeFolder()
        udtMeas = New Measures
        udtSetting = New NewSettings With {.FacingWidth = 2.5, .FinLength = 4, .FYokeDepth = 3, .BYokeDepth = 4}
        udtStyle = New NewStyle With {.FNeckline = 1, .BNeckline = 1}
        udtStyleText = New NewStyleText With {.UStyle = "Classic"}
        giGarmentType = 2
    End Sub

    Private Shared Function Pt(ByVal x As Double, ByVal y As Double) As Point2d
        Return New Point2d With {.X = x, .Y = y}
    End Function

    ''' <summary>The lines and arcs on a layer.</summary>
    Private Shared Function Edges(ByVal iLayer As Integer) As List(Of Long)
        Return Entities().Where(Function(h) gActiveCAD.GetLayer(h) = iLayer AndAlso
                                    (gActiveCAD.GetKind(h) = CADEngineCameo.NET.ObjectKind.eLine OrElse gActiveCAD.GetKind(h) = CADEngineCameo.NET.ObjectKind.eArc)).ToList()
    End Function

    ''' <summary>The texts on a layer, read from the drawing as the stand-in saves it.</summary>
    Private Shared Function Labels(ByVal iLayer As Integer) As List(Of String)
        Dim sFile As String = IO.Path.GetTempFileName()
        Assert.True(gActiveCAD.SaveLAS(sFile))
        Return IO.File.ReadAllLines(sFile).Select(Function(s) s.Split(ControlChars.Tab)).
            Where(Function(f) f(0) = "E" AndAlso f(2) = "5" AndAlso f(3) = iLayer.ToString()).Select(Function(f) f(8)).ToList()
    End Function

    <Fact>
    Public Sub DraftGivesTheSheathFacingsOnTheirLayersWithLabelsAndSeams()
        NewDraft()
        udtStyle.FDarts = 1
        DraftStyle()

        Assert.Equal(36.0, udtMeas.ChestCir)                  'the shipped set was read
        Dim iFront As Integer = Edges(129).Count
        Assert.True(iFront >= 4 AndAlso Edges(139).Count >= 4)
        Assert.Equal({"Neck Facing Front"}, Labels(129))
        Assert.Equal({"Neck Facing Back"}, Labels(139))
        'the neckline runs from the neck point to centre front at the base of the neck (Cf 14)
        Dim dp0, dp1 As Point2d
        Assert.Contains(Edges(129), Function(h)
                                        GetPointBP(h, 0, dp0) : GetPointBP(h, gActiveCAD.GetPointCount(h) - 1, dp1)
                                        Return dp0.X = gdpFNeckPt.X AndAlso dp0.Y = gdpFNeckPt.Y AndAlso dp1.X = 0 AndAlso dp1.Y = 14
                                    End Function)

        'seam allowance: drafting again replaces the pieces and adds a seam line to each edge
        udtSetting.SeamAll = 0.5
        DraftStyle()
        Assert.Equal(2 * iFront, Edges(129).Count)
        Assert.Equal({"Neck Facing Front"}, Labels(129))
    End Sub

    <Fact>
    Public Sub TheStyleScreensDraftButtonDraftsTheStyle()
        NewDraft()
        udtGlobal.iUnits = 0 : udtGlobal.dUnits = 1 : udtGlobal.RoundUnits = 3
        Dim f As frmStyle = Global.CameoMLB7.My.Forms.frmStyle
        WithAnswers(AddressOf f.Show)
        udtStyle = New NewStyle With {.FNeckline = 1, .BNeckline = 1, .FDarts = 1}
        WithAnswers(AddressOf f.btnDraft.PerformClick)
        Assert.Equal({"Neck Facing Front"}, Labels(129))
        Assert.Equal({"Neck Facing Back"}, Labels(139))
        f.Close()
    End Sub

    <Fact>
    Public Sub EachYokeSeamDraftsItsFrontAndBackYoke()
        NewDraft()
        Assert.True(LoadMeasurements(MeasurementsPath()))
        For iSeam As Integer = 1 To 5
            gActiveCAD.ClearDrawing()
            udtStyle = New NewStyle With {.FNeckline = 1, .BNeckline = 1, .FYoke = True, .BYoke = True, .YokeSeam = iSeam, .YokeStyle = 1}
            DraftYokes()
            Assert.True(Edges(131).Count >= 3, "front yoke " & iSeam)
            Assert.True(Edges(132).Count >= 3, "back yoke " & iSeam)
            Assert.Equal({"Yoke Front"}, Labels(131))
            Assert.Equal({"Yoke Back"}, Labels(132))
            Assert.All(Entities(), Sub(h) Assert.Contains(gActiveCAD.GetLayer(h), {131L, 132L}))
        Next
    End Sub

    <Fact>
    Public Sub TheStartingYokeDepthsDraftABackYokeWhoseArmholeMeetsTheArmscye()
        NewDraft()
        udtSetting = New NewSettings
        udtGlobal.iUnits = 0 : udtGlobal.dUnits = 1 : udtGlobal.RoundUnits = 3
        Dim f As frmStyle = Global.CameoMLB7.My.Forms.frmStyle
        WithAnswers(AddressOf f.Show)
        WithAnswers(Sub() Assert.True(f.ChooseStyle("Classic", 2)))
        For Each chk As Control In {f.chkFYoke, f.chkBYoke}
            WithAnswers(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(chk, {EventArgs.Empty}))
        Next
        Assert.Equal(3, udtStyle.YokeSeam)

        WithAnswers(AddressOf f.btnDraft.PerformClick)

        'the armhole arc runs from the shoulder point down to the yoke line, 3 below centre back
        '(the back piece is moved 5 up)
        Assert.Equal(3.0, udtSetting.BYokeDepth)
        Assert.Contains(Edges(132), Function(h)
                                        Dim dp0, dp1 As Point2d
                                        GetPointBP(h, 0, dp0) : GetPointBP(h, gActiveCAD.GetPointCount(h) - 1, dp1)
                                        Return gActiveCAD.GetKind(h) = CADEngineCameo.NET.ObjectKind.eArc AndAlso dp0.X = gdpBShldPt.X AndAlso
                                            dp0.Y = gdpBShldPt.Y + 5 AndAlso Math.Abs(dp1.Y - (udtMeas.Cb - 3 + 5)) < 0.000001
                                    End Function)
        f.Close()
    End Sub

    <Fact>
    Public Sub TheGeometryOfLinesAndArcs()
        Dim dp1, dp2 As Point2d
        Dim lCount As Long
        Assert.Equal(5.0, LINELENGTH(Pt(0, 0), Pt(3, 4)))
        'half circles of radius 1, over the top and under the bottom
        Assert.Equal(Math.PI, LENGTHOFARC(Pt(1, 0), Pt(0, 1), Pt(-1, 0)), 9)
        Assert.Equal(Math.PI, LENGTHOFARC(Pt(1, 0), Pt(0, -1), Pt(-1, 0)), 9)

        'a line through the circle crosses the upper half twice, the lower half not at all
        FindArcInt(Pt(-2, 0.5), Pt(2, 0.5), Pt(1, 0), Pt(0, 1), Pt(-1, 0), dp1, dp2, lCount)
        Assert.Equal(2L, lCount)
        Assert.Equal(-Math.Sqrt(0.75), dp1.X, 9) : Assert.Equal(0.5, dp1.Y, 9)
        Assert.Equal(Math.Sqrt(0.75), dp2.X, 9)
        FindArcInt(Pt(-2, -0.5), Pt(2, -0.5), Pt(1, 0), Pt(0, 1), Pt(-1, 0), dp1, dp2, lCount)
        Assert.Equal(0L, lCount)

        'a quarter of the way round from the start, and back the other way
        LocatePtArc(Pt(1, 0), Pt(0, 1), Pt(-1, 0), Math.PI / 2, dp1)
        Assert.Equal(0.0, dp1.X, 9) : Assert.Equal(1.0, dp1.Y, 9)
        LocatePtArc(Pt(1, 0), Pt(0, 1), Pt(-1, 0), -Math.PI / 2, dp1)
        Assert.Equal(0.0, dp1.X, 9) : Assert.Equal(-1.0, dp1.Y, 9)
    End Sub

End Class
