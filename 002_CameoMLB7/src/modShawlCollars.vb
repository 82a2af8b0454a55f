''' <summary>
''' The shawl-collar pieces the facing routines hand over to (modNecklineFacings, front
''' neckline 15).
''' </summary>
Module modShawlCollars

    ''' <summary>
    ''' The whole neckline facing of a shawl-collar front, which the facing routines call instead
    ''' of drafting their own pieces: the front facing on layer 129 runs from the shoulder down the
    ''' front edge to the garment's length (the shawl's edge a straight line from the neck point to
    ''' centre front at the finished length, the facing FacingWidth wide along the shoulder and at
    ''' the hem), labelled "Neck Facing Front"; then the back neck facing (BackNecklineFacings, on
    ''' layer 139), and the seam allowances. Ends with layer 129 and colFacingFront active.
    ''' </summary>
    Friend Sub RenviriaNecklineFacing()
        Dim dpShoulder, dpHem, dpInner, dpLabel As Point2d
        Try
            CalcNeckline()
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)

            dpHem.X = 0
            dpHem.Y = -udtSetting.FinLength
            dpInner.X = -udtSetting.FacingWidth
            dpInner.Y = dpHem.Y
            Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, dpShoulder)

            AddLineBP(gdpFNeckPt, dpHem)        'the shawl's front edge
            AddLineBP(gdpFNeckPt, dpShoulder)   'shoulder
            AddLineBP(dpShoulder, dpInner)      'inside edge
            AddLineBP(dpInner, dpHem)           'hem

            dpLabel.X = dpShoulder.X + 0.25
            dpLabel.Y = dpShoulder.Y - 2
            gsPieceName = "Neck Facing Front"
            DrawText(dpLabel, 129)

            BackNecklineFacings()
            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)

            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Module
