''' <summary>
''' The drafting helpers the neckline facings (modNecklineFacings) and the yokes (modYokes) call:
''' the neck and shoulder points, necklines, centre-front and centre-back closure edges, shoulder,
''' armhole and dart pieces, markings, labels, seam allowances and the arc geometry.
''' The drafting frame, in inches: Y runs up with the waist line at Y = 0; centre front is X = 0
''' with the front to its left (negative X); centre back is X = -gdBodyWidth with the back to its
''' right; both meet at the side seam, X = -gdBodyWidth / 2. Extensions lie beyond centre front
''' (positive X) and beyond centre back (X below -gdBodyWidth).
''' </summary>
Module modDraftingTools

    ''' <summary>Line type of the marking lines (DrawMarkings, FilledRectangleMarking): the first
    ''' dashed style of LineStyleArray as Settings sets it up. AddSeams leaves these lines out.</summary>
    Friend Const MarkingLineType As Integer = 18

    ''' <summary>Cos 45 degrees: the middle point of a quarter-ellipse neckline.</summary>
    Private Const Diag As Double = 0.70710678118654757

#Region "Neck and shoulder points"

    ''' <summary>Half the body width with ease, from centre front to centre back.</summary>
    Private Function BodyWidth() As Double
        Return (udtMeas.ChestCir + udtSetting.ChestEase) / 2
    End Function

    ''' <summary>A sixth of the neck circumference: the natural neck width (front and back) and
    ''' the natural front neck depth; the back neck rises a third of it.</summary>
    Private Function NeckDivision() As Double
        Return udtMeas.NeckCir / 6
    End Function

    ''' <summary>
    ''' The neck and shoulder points of the front and back: gdBodyWidth, gdpFNeckPt, gdpFShldPt,
    ''' gdpBNeckPt, gdpBShldPt and gdpCbNeck. The natural neck point lies a neck division out from
    ''' centre front, a neck division above the centre-front length (Cf); at the back, a neck
    ''' division out from centre back and a third of it above Cb. The shoulder point is ShLth from
    ''' the natural neck point and FSlope (BSlope) from the waist at centre front (centre back),
    ''' raised by ShoulderHeight. The neck point then moves NeckWidth along the shoulder and
    ''' FNeckWidth/BNeckWidth (the neck shape tool) to the right.
    ''' </summary>
    Friend Sub CalcNeckline()
        Try
            gdBodyWidth = BodyWidth()
            CalcFrontNeckAndShoulder()
            CalcBackNeckAndShoulder()
            GetCbNeckPoint(gdpCbNeck)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub CalcFrontNeckAndShoulder()
        Dim dpNeck, dpWaist As Point2d
        dpNeck.X = -NeckDivision()
        dpNeck.Y = udtMeas.Cf + NeckDivision()
        gdpFShldPt = ShoulderTip(dpNeck, dpWaist, udtMeas.FSlope, -1)
        Locate(dpNeck, gdpFShldPt, udtSetting.NeckWidth, gdpFNeckPt)
        gdpFNeckPt.X += udtSetting.FNeckWidth
    End Sub

    Private Sub CalcBackNeckAndShoulder()
        Dim dpNeck, dpWaist As Point2d
        dpWaist.X = -BodyWidth()
        dpNeck.X = dpWaist.X + NeckDivision()
        dpNeck.Y = udtMeas.Cb + NeckDivision() / 3
        gdpBShldPt = ShoulderTip(dpNeck, dpWaist, udtMeas.BSlope, 1)
        Locate(dpNeck, gdpBShldPt, udtSetting.NeckWidth, gdpBNeckPt)
        gdpBNeckPt.X += udtSetting.BNeckWidth
    End Sub

    ''' <summary>
    ''' The point ShLth from dpNeck and dSlope from dpWaist, on the side iSide (-1 the one with the
    ''' smaller X, 1 the larger), raised by ShoulderHeight. Where the two circles do not meet, the
    ''' shoulder runs level from the neck point.
    ''' </summary>
    Private Function ShoulderTip(ByVal dpNeck As Point2d, ByVal dpWaist As Point2d, ByVal dSlope As Double, ByVal iSide As Integer) As Point2d
        Dim dpTip As Point2d
        Dim r1 As Double = udtMeas.ShLth
        Dim d As Double = LINELENGTH(dpWaist, dpNeck)
        If d > 0 AndAlso dSlope > 0 AndAlso d <= r1 + dSlope AndAlso d >= Math.Abs(dSlope - r1) Then
            Dim a As Double = (d * d + dSlope * dSlope - r1 * r1) / (2 * d)
            Dim h As Double = Math.Sqrt(Math.Max(0, dSlope * dSlope - a * a))
            Dim ux As Double = (dpNeck.X - dpWaist.X) / d, uy As Double = (dpNeck.Y - dpWaist.Y) / d
            Dim p1 As New Point2d With {.X = dpWaist.X + a * ux - h * uy, .Y = dpWaist.Y + a * uy + h * ux}
            Dim p2 As New Point2d With {.X = dpWaist.X + a * ux + h * uy, .Y = dpWaist.Y + a * uy - h * ux}
            dpTip = If((p1.X - p2.X) * iSide > 0, p1, p2)
        Else
            dpTip.X = dpNeck.X + iSide * r1
            dpTip.Y = dpNeck.Y
        End If
        dpTip.Y += udtSetting.ShoulderHeight
        Return dpTip
    End Function

    ''' <summary>The centre-front neck point: FNeckDepth below the centre-front length, moved up
    ''' by FNeckHeight (the neck shape tool).</summary>
    Friend Sub GetCfNeckPoint(ByRef CfNeckPt As Point2d)
        CfNeckPt.X = 0
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + udtSetting.FNeckHeight
    End Sub

    ''' <summary>The centre-back neck point: BNeckDepth below the centre-back length, moved up by
    ''' BNeckHeight, at X = -gdBodyWidth.</summary>
    Friend Sub GetCbNeckPoint(ByRef CbNeckPt As Point2d)
        CbNeckPt.X = -BodyWidth()
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth + udtSetting.BNeckHeight
    End Sub

#End Region

#Region "Necklines"

    ''' <summary>
    ''' The front neckline from gdpFNeckPt to the centre-front neck point, on layer iLayer in
    ''' colour; the centre-front end stops at dLength (the garment's length at centre front) when
    ''' the neckline would go below it.
    ''' </summary>
    Friend Sub DrawFrontNeckline(ByVal dLength As Double, ByVal iLayer As Integer, ByVal colour As Color)
        Dim dpCf As Point2d
        Try
            gActiveCAD.SetLayer(-1, iLayer)
            gActiveCAD.SetColor(-1, colour)
            GetCfNeckPoint(dpCf)
            If dpCf.Y < dLength Then dpCf.Y = dLength
            NecklineCurve(gdpFNeckPt, dpCf)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>The back neckline from gdpBNeckPt to the centre-back neck point, as DrawFrontNeckline.</summary>
    Friend Sub DrawBackNeckline(ByVal dLength As Double, ByVal iLayer As Integer, ByVal colour As Color)
        Dim dpCb As Point2d
        Try
            gActiveCAD.SetLayer(-1, iLayer)
            gActiveCAD.SetColor(-1, colour)
            GetCbNeckPoint(dpCb)
            If dpCb.Y < dLength Then dpCb.Y = dLength
            NecklineCurve(gdpBNeckPt, dpCb)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The neckline of the front yoke on the current layer: the front neckline and the centre
    ''' front from the neck down to YokeDepth.
    ''' </summary>
    Friend Sub DrawYokeFrontNeckline(ByVal YokeDepth As Double)
        Dim dpCf, dpYoke As Point2d
        Try
            GetCfNeckPoint(dpCf)
            NecklineCurve(gdpFNeckPt, dpCf)
            dpYoke.X = dpCf.X
            dpYoke.Y = YokeDepth
            If YokeDepth < dpCf.Y Then AddLineBP(dpCf, dpYoke)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The neckline of the back yoke: selects the back yoke layer 132 and colYBack (the back yoke
    ''' routines draw on from there), then the back neckline and the centre back from the neck
    ''' down to YokeDepth.
    ''' </summary>
    Friend Sub DrawYokeBackNeckline(ByVal YokeDepth As Double)
        Dim dpCb, dpYoke As Point2d
        Try
            gActiveCAD.SetLayer(-1, 132)
            gActiveCAD.SetColor(-1, colYBack)
            GetCbNeckPoint(dpCb)
            NecklineCurve(gdpBNeckPt, dpCb)
            dpYoke.X = dpCb.X
            dpYoke.Y = YokeDepth
            If YokeDepth < dpCb.Y Then AddLineBP(dpCb, dpYoke)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A quarter-ellipse neckline from the neck point down to the centre neck point (level at the
    ''' centre, upright at the neck point), as a three-point arc through the curve's 45-degree point.
    ''' </summary>
    Private Sub NecklineCurve(ByVal dpNeck As Point2d, ByVal dpCentre As Point2d)
        Dim dpMid As Point2d
        dpMid.X = dpCentre.X + (dpNeck.X - dpCentre.X) * Diag
        dpMid.Y = dpNeck.Y - (dpNeck.Y - dpCentre.Y) * Diag
        If dpNeck.X = dpCentre.X OrElse dpNeck.Y = dpCentre.Y Then
            AddLineBP(dpNeck, dpCentre)
        Else
            AddArcBP(dpNeck, dpMid, dpCentre)
        End If
    End Sub

#End Region

#Region "Centre-front and centre-back closure edges"

    ' Each closure draws the centre edge of the facing from the centre neck point down to the hem
    ' point (CfHem/CbHem), out at the extension when there is one; where the edge runs below the
    ' facing depth (to the garment's hem), the hem allowance is marked below its end, as
    ' DrawLowerOutsideEdge marks it at centre front.

    ''' <summary>Closures 0, 7, 16: the centre-front edge (a fold) from the neck to CfHem.</summary>
    Friend Sub DrawFrontNoClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal F1 As Point2d, ByVal CfHem As Point2d,
                                  ByVal HemAllowance As Double, ByVal iLayer As Integer, ByVal colour As Color)
        Try
            SelectLayer(iLayer, colour)
            DrawCentreEdge(CfNeckPt.X + FExtension, CfNeckPt, CfHem, CfNeckPt.Y - udtSetting.FacingWidth, HemAllowance)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Closures 1, 2 (buttons): the edge out at the extension, and the centre-front
    ''' (button) line marked from the neck to CfHem.</summary>
    Friend Sub DrawSingleBreastedClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal F1 As Point2d, ByVal CfHem As Point2d,
                                         ByVal HemAllowance As Double, ByVal iLayer As Integer, ByVal colour As Color)
        Try
            SelectLayer(iLayer, colour)
            DrawCentreEdge(CfNeckPt.X + FExtension, CfNeckPt, CfHem, CfNeckPt.Y - udtSetting.FacingWidth, HemAllowance)
            If FExtension <> 0 Then DrawMarkings(CfNeckPt, CfHem)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Closures 3, 14 (zipper): the centre-front edge (the zipper seam) from the neck to CfHem.</summary>
    Friend Sub DrawFrontZipperClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal F1 As Point2d, ByVal CfHem As Point2d,
                                      ByVal HemAllowance As Double, ByVal iLayer As Integer, ByVal colour As Color)
        Try
            SelectLayer(iLayer, colour)
            DrawCentreEdge(CfNeckPt.X + FExtension, CfNeckPt, CfHem, CfNeckPt.Y - udtSetting.FacingWidth, HemAllowance)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Closure 4 (button placket): the centre-front edge and the placket's stitching line,
    ''' one button width in from it, marked from the neck to the hem.</summary>
    Friend Sub DrawButtonPlacketClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal F1 As Point2d, ByVal CfHem As Point2d,
                                        ByVal HemAllowance As Double, ByVal iLayer As Integer, ByVal colour As Color)
        Dim dp0, dp1 As Point2d
        Try
            SelectLayer(iLayer, colour)
            DrawCentreEdge(CfNeckPt.X + FExtension, CfNeckPt, CfHem, CfNeckPt.Y - udtSetting.FacingWidth, HemAllowance)
            If udtSetting.ButtonWidth > 0 Then
                dp0.X = CfNeckPt.X - udtSetting.ButtonWidth : dp0.Y = CfNeckPt.Y
                dp1.X = dp0.X : dp1.Y = CfHem.Y
                DrawMarkings(dp0, dp1)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Closure 5 (hidden placket): the edge out at the extension, its fold marked halfway
    ''' across the extension, and the centre-front line marked.</summary>
    Friend Sub DrawHiddenPlacketClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal F1 As Point2d, ByVal CfHem As Point2d,
                                        ByVal HemAllowance As Double, ByVal iLayer As Integer, ByVal colour As Color)
        Dim dp0, dp1 As Point2d
        Try
            SelectLayer(iLayer, colour)
            DrawCentreEdge(CfNeckPt.X + FExtension, CfNeckPt, CfHem, CfNeckPt.Y - udtSetting.FacingWidth, HemAllowance)
            If FExtension <> 0 Then
                dp0.X = CfNeckPt.X + FExtension / 2 : dp0.Y = CfNeckPt.Y
                dp1.X = dp0.X : dp1.Y = CfHem.Y
                DrawMarkings(dp0, dp1)
                DrawMarkings(CfNeckPt, CfHem)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Closure 10 (surplice): the wrap edge straight from the neck point F1 across to the
    ''' extension at the hem.</summary>
    Friend Sub DrawSurpliceClosure(ByVal FExtension As Double, ByVal F1 As Point2d, ByVal CfHem As Point2d,
                                   ByVal HemAllowance As Double, ByVal iLayer As Integer, ByVal colour As Color)
        Dim dpEnd As Point2d
        Try
            SelectLayer(iLayer, colour)
            dpEnd.X = CfHem.X + FExtension
            dpEnd.Y = CfHem.Y
            AddLineBP(F1, dpEnd)
            MarkHemAllowance(dpEnd, F1.Y - udtSetting.FacingWidth, HemAllowance)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Closure 12 (diagonal): the edge straight from the centre-front neck point across to
    ''' the extension at the hem, drawn as the surplice edge is.</summary>
    Friend Sub DrawDiagonalClosure(ByVal FExtension As Double, ByVal CfNeckPt As Point2d, ByVal CfHem As Point2d,
                                   ByVal HemAllowance As Double, ByVal iLayer As Integer, ByVal colour As Color)
        DrawSurpliceClosure(FExtension, CfNeckPt, CfHem, HemAllowance, iLayer, colour)
    End Sub

    ''' <summary>Back closure 0: the centre-back edge (a fold) from the neck to CbHem, on the current layer.</summary>
    Friend Sub DrawBackNoClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, ByVal B1 As Point2d, ByVal CbHem As Point2d, ByVal HemAllowance As Double)
        Try
            DrawCentreEdge(CbNeckPt.X - BExtension, CbNeckPt, CbHem, CbNeckPt.Y - udtSetting.FacingWidth, HemAllowance)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Back closures 1, 2 (zipper): the centre-back edge (the zipper seam) from the neck to CbHem.</summary>
    Friend Sub DrawBackZipperClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, ByVal B1 As Point2d, ByVal CbHem As Point2d, ByVal HemAllowance As Double)
        DrawBackNoClosure(BExtension, CbNeckPt, B1, CbHem, HemAllowance)
    End Sub

    ''' <summary>Back closure 4 (overlap): the edge out at the extension and the centre-back line marked.</summary>
    Friend Sub DrawBackOverlapClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, ByVal B1 As Point2d, ByVal CbHem As Point2d, ByVal HemAllowance As Double)
        Try
            DrawCentreEdge(CbNeckPt.X - BExtension, CbNeckPt, CbHem, CbNeckPt.Y - udtSetting.FacingWidth, HemAllowance)
            If BExtension <> 0 Then DrawMarkings(CbNeckPt, CbHem)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Back closure 3 (buttons): the edge out at the extension and the centre-back
    ''' (button) line marked.</summary>
    Friend Sub DrawBackPlacketClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, ByVal B1 As Point2d, ByVal CbHem As Point2d, ByVal HemAllowance As Double)
        Try
            DrawCentreEdge(CbNeckPt.X - BExtension, CbNeckPt, CbHem, CbNeckPt.Y - udtSetting.FacingWidth, HemAllowance)
            If BExtension <> 0 Then DrawMarkings(CbNeckPt, CbHem)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub SelectLayer(ByVal iLayer As Integer, ByVal colour As Color)
        gActiveCAD.SetLayer(-1, iLayer)
        gActiveCAD.SetColor(-1, colour)
    End Sub

    ''' <summary>
    ''' The centre edge at X = dEdgeX: from the centre neck point out to dEdgeX (when it lies off
    ''' centre), then down to the hem level; the hem allowance marked below it when the hem lies
    ''' below dFacingDepth.
    ''' </summary>
    Private Sub DrawCentreEdge(ByVal dEdgeX As Double, ByVal dpNeck As Point2d, ByVal dpHem As Point2d, ByVal dFacingDepth As Double, ByVal HemAllowance As Double)
        Dim dpTop, dpEnd As Point2d
        dpTop.X = dEdgeX : dpTop.Y = dpNeck.Y
        dpEnd.X = dEdgeX : dpEnd.Y = dpHem.Y
        If dEdgeX <> dpNeck.X Then AddLineBP(dpNeck, dpTop)
        AddLineBP(dpTop, dpEnd)
        MarkHemAllowance(dpEnd, dFacingDepth, HemAllowance)
    End Sub

    Private Sub MarkHemAllowance(ByVal dpEnd As Point2d, ByVal dFacingDepth As Double, ByVal HemAllowance As Double)
        Dim dpMark As Point2d
        If HemAllowance > 0 AndAlso dpEnd.Y < dFacingDepth - 0.0001 Then
            dpMark.X = dpEnd.X
            dpMark.Y = dpEnd.Y - HemAllowance
            DrawMarkings(dpEnd, dpMark)
        End If
    End Sub

#End Region

#Region "Shoulders, armholes and darts"

    ''' <summary>
    ''' The front shoulder line: from the neck point to P3 and from P4 to the shoulder point (P3
    ''' and P4 the legs of a shoulder dart; P3 = P4 = ShoulderPt for a shoulder without one).
    ''' </summary>
    Friend Sub DrawFrontShoulderLine(ByVal NeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal P3 As Point2d, ByVal P4 As Point2d)
        Try
            AddLineBP(NeckPt, P3)
            If P4.X <> ShoulderPt.X OrElse P4.Y <> ShoulderPt.Y Then AddLineBP(P4, ShoulderPt)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>The back shoulder line from the neck point to the shoulder point.</summary>
    Friend Sub DrawBackShoulderLine(ByVal BNeckPt As Point2d, ByVal ShoulderPt As Point2d)
        Try
            AddLineBP(BNeckPt, ShoulderPt)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The points of an armhole from the shoulder point down to the underarm point ArmDepth, as
    ''' ArmscyeYokeBack builds them: UarmMid 0.125 in and 0.75 down from the shoulder; ArmscyeTop
    ''' 0.25 further in, halfway down to the underarm, moved by the armhole shape tool
    ''' (F/BChestWidth, F/BChestLevel); LArmMid 0.25 below ArmscyeTop (the lower curve, as
    ''' ChestYokeFront sets it). "In" is towards centre front for the front (bBack False) and
    ''' towards centre back for the back.
    ''' </summary>
    Friend Sub CalcArmholePoints(ByVal ShoulderPt As Point2d, ByVal ArmDepth As Point2d, ByVal bBack As Boolean,
                                 ByRef UarmMid As Point2d, ByRef ArmscyeTop As Point2d, ByRef LArmMid As Point2d)
        Dim dIn As Double = If(bBack, -1, 1)
        UarmMid.X = ShoulderPt.X + dIn * 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X + dIn * 0.25 + If(bBack, udtSetting.BChestWidth, udtSetting.FChestWidth)
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - ArmDepth.Y) / 2 + If(bBack, udtSetting.BChestLevel, udtSetting.FChestLevel)
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
    End Sub

    ''' <summary>The back armhole from the shoulder point to BArmDepth: the arc to ArmscyeTop and
    ''' the arc on to the underarm.</summary>
    Friend Sub DrawBackArmhole(ByVal BNeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal BArmDepth As Point2d)
        Dim UarmMid, ArmscyeTop, LArmMid As Point2d
        Try
            CalcArmholePoints(ShoulderPt, BArmDepth, True, UarmMid, ArmscyeTop, LArmMid)
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The back without a shoulder dart (its shaping goes to the armhole): the back neck and
    ''' shoulder points as CalcNeckline sets them; gbBackShoulderDart False.
    ''' </summary>
    Friend Sub CalcBackArmscyeDarts()
        Try
            gdBodyWidth = BodyWidth()
            CalcBackNeckAndShoulder()
            gbBackShoulderDart = False
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The back shoulder dart: DartWidth wide, UBDartLength long, centred ShoulderDartPos from the
    ''' neck point (mid-shoulder when 0), square to the shoulder. gdpLeftBackDt and gdpRightBackDt
    ''' are its legs on the shoulder (neck side first), gdpBShoulderDtPt its point; the shoulder
    ''' point moves out by the dart width so the sewn shoulder keeps its length. Without a width or
    ''' length there is no dart (gbBackShoulderDart False) and the legs lie on the shoulder point.
    ''' </summary>
    Friend Sub CalcBackShoulderDarts()
        Dim dLength, dPos As Double
        Dim dpMid As Point2d
        Try
            gdBodyWidth = BodyWidth()
            CalcBackNeckAndShoulder()
            gbBackShoulderDart = udtSetting.DartWidth > 0 AndAlso udtSetting.UBDartLength > 0
            If Not gbBackShoulderDart Then
                gdpLeftBackDt = gdpBShldPt
                gdpRightBackDt = gdpBShldPt
                gdpBShoulderDtPt = gdpBShldPt
                Exit Sub
            End If
            dLength = LINELENGTH(gdpBNeckPt, gdpBShldPt)
            dPos = If(udtSetting.ShoulderDartPos > 0, udtSetting.ShoulderDartPos, dLength / 2)
            Locate(gdpBNeckPt, gdpBShldPt, dPos, dpMid)
            Locate(gdpBNeckPt, gdpBShldPt, dPos - udtSetting.DartWidth / 2, gdpLeftBackDt)
            Locate(gdpBNeckPt, gdpBShldPt, dPos + udtSetting.DartWidth / 2, gdpRightBackDt)
            LinePt(dpMid, gdpBShldPt, udtSetting.UBDartLength, -gdRAngle, gdpBShoulderDtPt)
            Locate(gdpBNeckPt, gdpBShldPt, dLength + udtSetting.DartWidth, gdpBShldPt)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>One dart leg, from its end on the seam to the dart point.</summary>
    Friend Sub DrawDartLeg(ByVal Apex As Point2d, ByVal LegEnd As Point2d)
        Try
            AddLineBP(LegEnd, Apex)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Trues the back shoulder dart: its two legs are made equally long, the shorter one
    ''' lengthened along its own line (gdpLeftBackDt / gdpRightBackDt).
    ''' </summary>
    Friend Sub TrueBackShoulderDart()
        Dim dLeft, dRight As Double
        Try
            If Not gbBackShoulderDart Then Exit Sub
            dLeft = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            dRight = LINELENGTH(gdpBShoulderDtPt, gdpRightBackDt)
            If dLeft < dRight Then
                Locate(gdpBShoulderDtPt, gdpLeftBackDt, dRight, gdpLeftBackDt)
            ElseIf dRight < dLeft Then
                Locate(gdpBShoulderDtPt, gdpRightBackDt, dLeft, gdpRightBackDt)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

#End Region

#Region "Lengths and widths"

    ''' <summary>The closure extensions, as the facing routines get them (GetFacingExtensions).</summary>
    Friend Sub GetExtensions(ByRef FExtension As Double, ByRef BExtension As Double)
        GetFacingExtensions(FExtension, BExtension)
    End Sub

    ''' <summary>The finished length of a peplum shirt's body (negated, below the waist, as the
    ''' facing routines take lengths) and its hem allowance, the hem width.</summary>
    Friend Sub GetShirtFinLength(ByRef ShirtFinLen As Double, ByRef HemAllowance As Double)
        ShirtFinLen = -udtSetting.FinLength
        HemAllowance = udtSetting.HemWidth
    End Sub

    ''' <summary>The front and back hip widths: a quarter of the hip with its ease each, from
    ''' centre front and from centre back.</summary>
    Friend Sub GetHip(ByRef FHip As Double, ByRef BHip As Double)
        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
    End Sub

#End Region

#Region "Markings, labels, seams, pieces"

    ''' <summary>A marking line (centre line, fold, placket, hem allowance) from P1 to P2 on the
    ''' current layer, in the marking line type.</summary>
    Friend Sub DrawMarkings(ByVal P1 As Point2d, ByVal P2 As Point2d)
        Try
            Dim lHandle As Long = gActiveCAD.AddLine(P1.X, P1.Y, P2.X, P2.Y)
            gActiveCAD.SetLineType(lHandle, MarkingLineType)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>The notch at P: a rectangle 1/8 wide and 1/4 long centred on P, filled by its
    ''' diagonals, in the marking line type on the current layer.</summary>
    Friend Sub FilledRectangleMarking(ByVal P As Point2d)
        Dim pts(3) As Point2d
        Try
            pts(0).X = P.X - 0.0625 : pts(0).Y = P.Y - 0.125
            pts(1).X = P.X + 0.0625 : pts(1).Y = P.Y - 0.125
            pts(2).X = P.X + 0.0625 : pts(2).Y = P.Y + 0.125
            pts(3).X = P.X - 0.0625 : pts(3).Y = P.Y + 0.125
            For i As Integer = 0 To 3
                DrawMarkings(pts(i), pts((i + 1) Mod 4))
            Next
            DrawMarkings(pts(0), pts(2))
            DrawMarkings(pts(1), pts(3))
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>The piece label gsPieceName at P on layer iLayer.</summary>
    Friend Sub DrawText(ByVal P As Point2d, ByVal iLayer As Integer)
        Try
            gActiveCAD.SetLayer(-1, iLayer)
            gActiveCAD.AddText(P.X, P.Y, gsPieceName)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The seam allowance, udtSetting.SeamAll wide, around the piece on layer iLayer: every line
    ''' and arc of that layer except the markings, offset outwards onto the same layer in colour;
    ''' bMitre mitres the corners.
    ''' </summary>
    Friend Sub AddSeams(ByVal iLayer As Integer, ByVal colour As Color, ByVal bMitre As Boolean)
        Dim lHandle As Long
        Try
            gActiveCAD.DeSelectAll()
            SelectLayerEntities(iLayer, CADEngineCameo.NET.ObjectKind.eLine)
            SelectLayerEntities(iLayer, CADEngineCameo.NET.ObjectKind.eArc)
            Dim bItem As Boolean = gActiveCAD.FirstSelected(lHandle)
            While bItem
                If gActiveCAD.GetLineType(lHandle) = MarkingLineType Then gActiveCAD.SetSelected(lHandle, False)
                bItem = gActiveCAD.NextSelected(lHandle)
            End While
            If gActiveCAD.IsAnythingSelected() AndAlso udtSetting.SeamAll > 0 Then
                gActiveCAD.SetSeamAllowanceLayer(iLayer)
                gActiveCAD.SetSeamAllowanceColor(colour)
                gActiveCAD.CreateSeamAllowanceFromSelected(udtSetting.SeamAll, bMitre)
            End If
            gActiveCAD.DeSelectAll()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Moves everything on layer iLayer by dpOffset, so the pieces do not overlap.</summary>
    Friend Sub SeparatePieces(ByVal iLayer As Integer, ByVal dpOffset As Point2d)
        Try
            gActiveCAD.DeSelectAll()
            SelectLayerEntities(iLayer, -1)
            If gActiveCAD.IsAnythingSelected() Then gActiveCAD.MoveSelected(dpOffset.X, dpOffset.Y)
            gActiveCAD.DeSelectAll()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Adds the entities of kind lKind (-1 any) on layer iLayer to the selection.</summary>
    Private Sub SelectLayerEntities(ByVal iLayer As Integer, ByVal lKind As Long)
        gActiveCAD.SetSelectionFilter(lKind, iLayer, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        gActiveCAD.SelectAll()
        gActiveCAD.SetSelectionFilterActive(False)
    End Sub

#End Region

#Region "Geometry"

    ''' <summary>The distance from P1 to P2.</summary>
    Friend Function LINELENGTH(ByVal P1 As Point2d, ByVal P2 As Point2d) As Double
        Return Math.Sqrt((P2.X - P1.X) ^ 2 + (P2.Y - P1.Y) ^ 2)
    End Function

    ''' <summary>The length of the arc from P1 through P2 to P3 (of the two lines when the three
    ''' points lie on one line).</summary>
    Friend Function LENGTHOFARC(ByVal P1 As Point2d, ByVal P2 As Point2d, ByVal P3 As Point2d) As Double
        Dim dpC As Point2d
        Dim r, dStart, dSweep As Double
        If ArcOf(P1, P2, P3, dpC, r, dStart, dSweep) Then Return r * Math.Abs(dSweep)
        Return LINELENGTH(P1, P2) + LINELENGTH(P2, P3)
    End Function

    ''' <summary>
    ''' The point dDist along the arc A1-A2-A3 from A1 towards A3 (a negative dDist goes the other
    ''' way round the circle); along the line A1-A3 when the points lie on one line.
    ''' </summary>
    Friend Sub LocatePtArc(ByVal A1 As Point2d, ByVal A2 As Point2d, ByVal A3 As Point2d, ByVal dDist As Double, ByRef Result As Point2d)
        Dim dpC As Point2d
        Dim r, dStart, dSweep As Double
        Try
            If ArcOf(A1, A2, A3, dpC, r, dStart, dSweep) Then
                Dim dAngle As Double = dStart + Math.Sign(dSweep) * dDist / r
                Result.X = dpC.X + r * Math.Cos(dAngle)
                Result.Y = dpC.Y + r * Math.Sin(dAngle)
            Else
                Locate(A1, A3, dDist, Result)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Where the line through L1 and L2 crosses the arc A1-A2-A3: Int1 the first crossing from L1
    ''' on, Int2 the second; lReturn the number of crossings on the arc (0, 1 or 2). Points not
    ''' found are left as they were.
    ''' </summary>
    Friend Sub FindArcInt(ByVal L1 As Point2d, ByVal L2 As Point2d, ByVal A1 As Point2d, ByVal A2 As Point2d, ByVal A3 As Point2d,
                          ByRef Int1 As Point2d, ByRef Int2 As Point2d, ByRef lReturn As Long)
        Dim dpC As Point2d
        Dim r, dStart, dSweep As Double
        Dim found As New List(Of Point2d)
        Try
            lReturn = 0
            Dim dx As Double = L2.X - L1.X, dy As Double = L2.Y - L1.Y
            If dx = 0 AndAlso dy = 0 Then Exit Sub
            If ArcOf(A1, A2, A3, dpC, r, dStart, dSweep) Then
                ' |L1 + t (L2 - L1) - C| = r
                Dim fx As Double = L1.X - dpC.X, fy As Double = L1.Y - dpC.Y
                Dim a As Double = dx * dx + dy * dy
                Dim b As Double = 2 * (fx * dx + fy * dy)
                Dim c As Double = fx * fx + fy * fy - r * r
                Dim disc As Double = b * b - 4 * a * c
                If disc < 0 Then Exit Sub
                Dim s As Double = Math.Sqrt(disc)
                For Each t As Double In If(s = 0, {-b / (2 * a)}, {(-b - s) / (2 * a), (-b + s) / (2 * a)})
                    Dim p As New Point2d With {.X = L1.X + t * dx, .Y = L1.Y + t * dy}
                    If OnArc(p, dpC, dStart, dSweep) Then found.Add(p)
                Next
            Else
                ' the three points lie on one line: the crossing of the two lines, within A1-A3
                Dim ex2 As Double = A3.X - A1.X, ey2 As Double = A3.Y - A1.Y
                Dim den As Double = dx * ey2 - dy * ex2
                If den = 0 Then Exit Sub
                Dim u As Double = ((A1.X - L1.X) * dy - (A1.Y - L1.Y) * dx) / den
                If u >= -0.000000001 AndAlso u <= 1.000000001 Then found.Add(New Point2d With {.X = A1.X + u * ex2, .Y = A1.Y + u * ey2})
            End If
            If found.Count > 0 Then Int1 = found(0)
            If found.Count > 1 Then Int2 = found(1)
            lReturn = found.Count
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The circle through the three points (centre dpC, radius r), the angle of P1 on it (dStart)
    ''' and the signed angle swept from P1 through P2 to P3 (positive anticlockwise). False when
    ''' the points lie on one line.
    ''' </summary>
    Private Function ArcOf(ByVal P1 As Point2d, ByVal P2 As Point2d, ByVal P3 As Point2d,
                           ByRef dpC As Point2d, ByRef r As Double, ByRef dStart As Double, ByRef dSweep As Double) As Boolean
        Dim d As Double = 2 * (P1.X * (P2.Y - P3.Y) + P2.X * (P3.Y - P1.Y) + P3.X * (P1.Y - P2.Y))
        If Math.Abs(d) < 0.000000001 Then Return False
        Dim s1 As Double = P1.X ^ 2 + P1.Y ^ 2, s2 As Double = P2.X ^ 2 + P2.Y ^ 2, s3 As Double = P3.X ^ 2 + P3.Y ^ 2
        dpC.X = (s1 * (P2.Y - P3.Y) + s2 * (P3.Y - P1.Y) + s3 * (P1.Y - P2.Y)) / d
        dpC.Y = (s1 * (P3.X - P2.X) + s2 * (P1.X - P3.X) + s3 * (P2.X - P1.X)) / d
        r = LINELENGTH(dpC, P1)
        dStart = Math.Atan2(P1.Y - dpC.Y, P1.X - dpC.X)
        Dim d2 As Double = Turn(Math.Atan2(P2.Y - dpC.Y, P2.X - dpC.X) - dStart)
        Dim d3 As Double = Turn(Math.Atan2(P3.Y - dpC.Y, P3.X - dpC.X) - dStart)
        dSweep = If(d2 < d3, d3, d3 - 2 * Math.PI)
        Return True
    End Function

    ''' <summary>True when P (on the circle) lies on the arc from dStart sweeping dSweep.</summary>
    Private Function OnArc(ByVal P As Point2d, ByVal dpC As Point2d, ByVal dStart As Double, ByVal dSweep As Double) As Boolean
        Dim dTurn As Double = Turn(Math.Atan2(P.Y - dpC.Y, P.X - dpC.X) - dStart)
        Const Eps As Double = 0.000000001
        If dSweep >= 0 Then Return dTurn <= dSweep + Eps OrElse dTurn >= 2 * Math.PI - Eps
        Return dTurn = 0 OrElse dTurn >= 2 * Math.PI + dSweep - Eps OrElse dTurn <= Eps
    End Function

    ''' <summary>The angle brought into 0 to 2 pi.</summary>
    Private Function Turn(ByVal dAngle As Double) As Double
        Dim a As Double = dAngle Mod (2 * Math.PI)
        If a < 0 Then a += 2 * Math.PI
        Return a
    End Function

#End Region

End Module
