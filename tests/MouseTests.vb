''' <summary>
''' The drawing window takes the mouse: clicks in the engine go through frmPatterns to the tools
''' that pick a point and a line, place symbols and align.
''' </summary>
Public Class MouseTests
    Implements IDisposable

    Private ReadOnly f As frmDockerOB

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this setup and Dispose run around every test.
    ''' dUnits 1 makes typed values equal drawing units.
    ''' </summary>
    Public Sub New()
        NewRuntimeFolder()
        udtGlobal.dUnits = 1
        CloseDocker()
        f = QuanoNix.My.Forms.frmDockerOB
    End Sub

    ''' <summary>
    ''' Dispose returns to the selection tool, zeroes the user tool and closes the docker, so the
    ''' next test starts with no tool running.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        gActiveCAD.SelectionTool()
        glCurrUserTool = 0
        CloseDocker()
    End Sub

    ''' <summary>
    ''' The click at (4,5) hits the second line. That line becomes glEHandle0 and the only
    ''' selection, and gdpP0 is the click point to 1 place.
    ''' </summary>
    <Fact>
    Public Sub AClickOnALineSelectsItAndPicksItsPointAndHandle()
        DrawLine(0, 0, 10, 0)
        DrawLine(0, 5, 10, 5)
        Dim lLine As Long = Entities()(1)
        StartUserTool(eToolNum.ROTATEANGLE)

        ClickAt(4, 5)

        Assert.Equal(lLine, glEHandle0)
        Assert.Equal(1, gActiveCAD.GetSelectionCount())
        Assert.Equal(4.0, gdpP0.X, 1)
        Assert.Equal(5.0, gdpP0.Y, 1)
    End Sub

    ''' <summary>
    ''' A notch placed 2 from the pick at x = 3 lands at x = 5 on the line.
    ''' </summary>
    <Fact>
    Public Sub ANotchLandsItsDistanceFromThePickedPointAlongThePickedLine()
        DrawLine(0, 0, 10, 0)
        StartUserTool(eToolNum.NOTCHES)
        f.optNT0.Checked = True
        f.txtNTDepth.Text = "0.25"
        f.txtNTDist.Text = "2"

        ClickAt(3, 0)
        f.cmdNTApply.PerformClick()

        Dim x, y As Double
        gActiveCAD.GetPoint(Entities().Last(), 0, x, y)
        Assert.Equal(5.0, x, 1)
        Assert.Equal(0.0, y, 6)
    End Sub

    ''' <summary>
    ''' The first run picks the bottom line at (0,0), and a distance of 2 centres a mark at (2,0).
    ''' The second run picks the top line at (10,3) and uses option 1 with 50, which centres the
    ''' mark at (5,3). Skip(2) passes over the two drawn lines.
    ''' </summary>
    <Fact>
    Public Sub EachLocatePointsRunMarksTheLinePickedInThatRun()
        DrawLine(0, 0, 10, 0)
        DrawLine(10, 3, 0, 3)
        StartUserTool(eToolNum.LOCATEPOINTS)
        ClickAt(0, 0)
        QuanoNix.My.Forms.frmDocker.txtLP0.Text = "2"
        QuanoNix.My.Forms.frmDocker.cmdLPApply.PerformClick()
        StartUserTool(eToolNum.LOCATEPOINTS)
        ClickAt(10, 3)
        QuanoNix.My.Forms.frmDocker.optLP1.Checked = True
        QuanoNix.My.Forms.frmDocker.txtLP1.Text = "50"
        QuanoNix.My.Forms.frmDocker.cmdLPApply.PerformClick()

        Dim marks As List(Of Long) = Entities().Skip(2).ToList()
        Dim x0, y0, x1, y1 As Double
        Dim dWanted(,) As Double = {{2, 0}, {5, 3}}
        For Each i As Integer In {0, 1}
            gActiveCAD.GetPoint(marks(i), 0, x0, y0)
            gActiveCAD.GetPoint(marks(i), 1, x1, y1)
            Assert.Equal(dWanted(i, 0), (x0 + x1) / 2, 1)
            Assert.Equal(dWanted(i, 1), (y0 + y1) / 2, 1)
        Next
        Assert.Equal(0.25, gActiveCAD.GetEntityLength(marks(1)), 2)
    End Sub

    ''' <summary>
    ''' The clicks at (2,2) and (6,2) pick the selected line's ends, and (4,4) gives the new
    ''' direction. The 4-long line turns about (2,2), so its end goes to (2 + 4·cos45°, 2 +
    ''' 4·sin45°) ≈ (4.83, 4.83).
    ''' </summary>
    <Fact>
    Public Sub AlignThenUnalignPutsTheSelectionBack()
        DrawLine(2, 2, 6, 2)
        DrawLine(0, 0, 8, 8)
        Dim lLine As Long = Entities()(0)
        gActiveCAD.SetSelected(lLine, True)
        StartUserTool(eToolNum.ALIGN2PT)

        ClickAt(2, 2)
        ClickAt(6, 2)
        ClickAt(4, 4)

        Dim x, y As Double
        gActiveCAD.GetPoint(lLine, 1, x, y)
        Assert.Equal(4.83, x, 1)
        Assert.Equal(4.83, y, 1)
        ' Unalign puts the end back at (6,2) exactly and leaves nothing selected.
        StartUserTool(toolUnAlign)
        QuanoNix.My.Forms.frmDockerMS.cmdUAApply.PerformClick()
        gActiveCAD.GetPoint(lLine, 1, x, y)
        Assert.Equal(6.0, x, 6)
        Assert.Equal(2.0, y, 6)
        Assert.False(gActiveCAD.IsAnythingSelected())
    End Sub

End Class
