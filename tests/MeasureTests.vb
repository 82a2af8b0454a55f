''' <summary>
''' Measuring (frmDockerMS), the tape measure, and flipping on a drawing made in the test.
''' </summary>
Public Class MeasureTests

    ''' <summary>
    ''' Both coordinates are rounded to 6 places, so small floating-point error after a flip does
    ''' not break Point2d equality.
    ''' </summary>
    Private Shared Function PointOf(ByVal lHandle As Long, ByVal i As Integer) As Point2d
        Dim dp As Point2d
        GetPointBP(lHandle, i, dp)
        Return New Point2d With {.X = Math.Round(dp.X, 6), .Y = Math.Round(dp.Y, 6)}
    End Function

    ''' <summary>
    ''' With dUnits 2.54, the 3-4-5 line shows 5 × 2.54 = 12.7 as its length, 3 × 2.54 = 7.62 and 4
    ''' × 2.54 = 10.16 as its parts, and atan(4/3) = 53.13 degrees. Copy puts 12.7 into
    ''' txtCopyLength.
    ''' </summary>
    <Fact>
    Public Sub MeasureDistanceOfA3By4LineGives5AndCopiesIt()
        NewRuntimeFolder()
        udtGlobal.dUnits = 2.54 : udtGlobal.RoundUnits = 3
        DrawLine(0, 0, 3, 4)
        gActiveCAD.SelectAll()

        StartUserTool(eToolNum.MEASURE)
        QuanoNix.My.Forms.frmDockerMS.btnMSCopy.PerformClick()

        Dim fMeasure As frmDockerMS = QuanoNix.My.Forms.frmDockerMS
        Assert.Equal({"12.7", "12.7", "7.62", "10.16", "53.13"}, {fMeasure.lblMSDist0.Text, fMeasure.lblMSDist1.Text, fMeasure.lblMSDist2.Text, fMeasure.lblMSDist3.Text, fMeasure.lblMSDist4.Text})
        Assert.True(fMeasure.fraMS.Visible)
        Assert.False(fMeasure.fraMA.Visible)
        Assert.Equal("12.7", QuanoNix.My.Forms.frmMain.txtCopyLength.EditValue)
    End Sub

    ''' <summary>
    ''' The selection is cleared between picks, so btnTM1 reads only the second line. The lengths
    ''' are 3 and 4, giving 7.62 and 10.16, and the total is 7 × 2.54 = 17.78.
    ''' </summary>
    <Fact>
    Public Sub TapeMeasureAddsTheLengthsOfTwoSelectedLinesInTheCurrentUnits()
        NewRuntimeFolder()
        udtGlobal.dUnits = 2.54 : udtGlobal.RoundUnits = 3
        DrawLine(0, 0, 3, 0)
        DrawLine(0, 1, 0, 5)
        Dim lines As List(Of Long) = Entities()
        Dim fTape As frmTapeMeas = QuanoNix.My.Forms.frmTapeMeas
        fTape.Show()

        gActiveCAD.SetSelected(lines(0), True)
        fTape.btnTM0.PerformClick()
        gActiveCAD.DeSelectAll()
        gActiveCAD.SetSelected(lines(1), True)
        fTape.btnTM1.PerformClick()
        fTape.TMSign0.PerformClick()

        Assert.Equal("7.62", fTape.txtTM0.Text)
        Assert.Equal("10.16", fTape.txtTM1.Text)
        Assert.Equal("17.78", fTape.lblTM0.Text)
        fTape.Close()
    End Sub

    ''' <summary>
    ''' With nothing selected, both buttons raise a message answered with OK, and the boxes stay
    ''' empty.
    ''' </summary>
    <Fact>
    Public Sub TapeMeasureAsksForASelectionAndForBothLengths()
        NewRuntimeFolder()
        Dim fTape As frmTapeMeas = QuanoNix.My.Forms.frmTapeMeas
        fTape.Show()

        WithAnswers(AddressOf fTape.btnTM0.PerformClick, Press("OK"))
        WithAnswers(AddressOf fTape.TMSign0.PerformClick, Press("OK"))

        Assert.Equal("", fTape.txtTM0.Text)
        Assert.Equal("", fTape.lblTM0.Text)
        fTape.Close()
    End Sub

    ''' <summary>
    ''' Tool 2083 mirrors (0,0)–(10,2) about its middle height, y = 1. The y of each end swaps (0 →
    ''' 2, 2 → 0) and x is unchanged.
    ''' </summary>
    <Fact>
    Public Sub FlipTopToBottomMirrorsTheSelectionAboutItsMiddle()
        NewRuntimeFolder()
        DrawLine(0, 0, 10, 2)
        Dim lLine As Long = Entities()(0)
        gActiveCAD.SelectAll()

        StartUserTool(2083)

        Assert.Equal(New Point2d With {.X = 0, .Y = 2}, PointOf(lLine, 0))
        Assert.Equal(New Point2d With {.X = 10, .Y = 0}, PointOf(lLine, 1))
    End Sub

End Class
