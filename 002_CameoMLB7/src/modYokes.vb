''' <summary>
''' Builds front and back yoke pieces for several yoke placements: neckline, armscye, chest,
''' shoulder and a tuxedo front. Each outline is drawn as straight lines and three-point arcs, then
''' labelled, optionally seamed and moved into place. Front builders draw piece 131 with the yoke
''' seam starting at x = 0. Back builders draw piece 132 with the seam starting at x = -gdBodyWidth.
''' Each sub draws the neckline, then the shoulder and armhole, then the lower yoke seam chosen by
''' udtStyle.YokeStyle, and only then calls DrawText, AddSeams and SeparatePieces. The scratch
''' points are module-wide, so every sub overwrites them, and lengths such as gdFShLth, gdFArmTop
''' and gdBArmTop are left in globals for other code.
''' </summary>
Module modYokes
    ''' <summary>
    ''' Shared scratch points. Every sub reassigns them before use, so nothing carries over between
    ''' calls except what a sub writes back through ByRef parameters.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As modStructures.Point2d
    Private lReturnVal As Long

    Private FExtension, BExtension As Double
    Private BSideWaist As modStructures.Point2d
    Private BWaistDart, BSideseamLength As Double

    Private MidBlade, MidBlade2 As modStructures.Point2d
    Private YokeCfLength, FChest, BChest, FSw, Chest, Depth As Double
    Private MidChest As modStructures.Point2d
    Private LegLength As Double
    ''' <summary>
    ''' P0 and P1 are scratch outputs for FindArcInt and LocateMid. Inside any sub that has a
    ''' parameter of the same name, the parameters named UarmMid and ArmscyeTop hide these fields.
    ''' </summary>
    Private P0, P1, UarmMid, ArmscyeTop As modStructures.Point2d

    ''' <summary>
    ''' Front yoke whose seam runs straight from the yoke depth at x = 0 up to ArmscyeTop. The
    ''' YokeStyle choice is not consulted here, and LArmMid and FArmDepth are accepted but not
    ''' drawn.
    ''' </summary>
    Friend Sub NecklineYokeFront(ShoulderPt As modStructures.Point2d, ArmscyeTop As modStructures.Point2d, UarmMid As modStructures.Point2d, _
                                 LArmMid As modStructures.Point2d, FArmDepth As modStructures.Point2d, YokeDepth As Double)

        'This sub added to do curved and angled necklines 4/15/06
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        ' The neckline must be drawn before the shoulder line, because the shoulder starts from
        ' gdpFNeckPt.
        DrawYokeFrontNeckline(YokeDepth)
        DrawFrontShoulderLine(gdpFNeckPt, ShoulderPt, ShoulderPt, ShoulderPt)  'Draw the shoulder line

        ' Stores the shoulder length globally for later matching against the back shoulder.
        gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)

        ' The upper armhole arc runs shoulder → UarmMid → ArmscyeTop, and its length is kept in
        ' gdFArmTop.
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        dpP0.X = 0
        dpP0.Y = YokeDepth
        AddLineBP(dpP0, ArmscyeTop)

        dpP0.X = -4
        dpP0.Y = YokeDepth
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)
        ' Seam allowance is added only when the SeamAll setting is positive. It runs after the
        ' whole outline is on layer 131, so it covers every segment.
        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
        ' Garment type 5 drops the piece to y = 10, while every other type uses y = 5 when it is
        ' moved.
        Select Case giGarmentType
            Case 5
                dpP0.X = 0
                dpP0.Y = 10
            Case Else
                dpP0.X = 0
                dpP0.Y = 5
        End Select
        SeparatePieces(131, dpP0)

    End Sub

    ''' <summary>
    ''' Back counterpart of NecklineYokeFront. It reuses whatever layer and colour are active, and
    ''' the yoke seam starts at the x = -gdBodyWidth edge.
    ''' </summary>
    Friend Sub NecklineYokeBack(BNeckPt As modStructures.Point2d, ShoulderPt As modStructures.Point2d, UarmMid As modStructures.Point2d, _
                                     ArmscyeTop As modStructures.Point2d, BArmDepth As modStructures.Point2d, YokeDepth As Double)

        'This sub added to do curved and angled necklines 4/15/06
        DrawYokeBackNeckline(YokeDepth)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        ' Records the back armhole top length in gdBArmTop, parallel to gdFArmTop on the front.
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        ' Style 2 makes the seam a curve: the arc's middle point sits 0.25 in from the edge at the
        ' same height, so the seam leaves that edge almost level before rising to ArmscyeTop.
        Select Case udtStyle.YokeStyle
            Case 2
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = YokeDepth
                AddArcBP(dpP0, dpP1, ArmscyeTop)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, ArmscyeTop)
        End Select

        ' The label is placed 3 units in from the back edge at the yoke depth.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = YokeDepth
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)
        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)
        Select Case giGarmentType
            Case 5
                dpP0.X = gdBackXOffset
                dpP0.Y = 10
            Case Else
                dpP0.X = gdBackXOffset
                dpP0.Y = 5
        End Select
        SeparatePieces(132, dpP0)

    End Sub

    ''' <summary>
    ''' Front yoke that ends at the top of the armhole rather than below it, with three seam shapes
    ''' chosen by YokeStyle.
    ''' </summary>
    Friend Sub ArmscyeYokeFront(ShoulderPt As modStructures.Point2d, ArmscyeTop As modStructures.Point2d, UarmMid As modStructures.Point2d, _
                                LArmMid As modStructures.Point2d, FArmDepth As modStructures.Point2d, YokeDepth As Double)

        'This sub added to do curved and angled necklines 4/15/06
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        DrawYokeFrontNeckline(YokeDepth)

        AddLineBP(gdpFNeckPt, ShoulderPt)
        gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)

        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        Select Case udtStyle.YokeStyle
            ' Style 4 gives a pointed seam whose peak is halfway across and 2 below YokeDepth. For
            ' example, ArmscyeTop.X = -8 and YokeDepth = 12 give the peak (-4, 10).
            Case 4
                dpP0.X = 0
                dpP0.Y = YokeDepth
                dpP1.X = ArmscyeTop.X / 2
                dpP1.Y = YokeDepth - 2
                AddLineBP(dpP0, dpP1)
                AddLineBP(dpP1, ArmscyeTop)
            ' The arc is passed end-first from ArmscyeTop, mirroring the back, and its middle
            ' point is 0.25 from x = 0.
            Case 2
                dpP0.X = 0
                dpP0.Y = YokeDepth
                dpP1.X = -0.25
                dpP1.Y = YokeDepth
                AddArcBP(ArmscyeTop, dpP1, dpP0)
            Case Else
                dpP0.X = 0
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, ArmscyeTop)
        End Select

        YokeCfLength = udtSetting.FYokeDepth - udtSetting.FNeckDepth

        dpP0.X = -4
        ' The label sits 2 above the armhole top, not at the yoke depth.
        dpP0.Y = ArmscyeTop.Y + 2
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)
        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
        Select Case giGarmentType
            Case 5
                dpP0.X = 0
                dpP0.Y = 10
            Case Else
                dpP0.X = 0
                dpP0.Y = 5
        End Select
        SeparatePieces(131, dpP0)

    End Sub

    ''' <summary>
    ''' Back armscye yoke. It computes the back shoulder and armhole points and writes them back
    ''' through ByRef, so the caller's BNeckPt, ShoulderPt, UarmMid and ArmscyeTop change.
    ''' </summary>
    Friend Sub ArmscyeYokeBack(ByRef BNeckPt As modStructures.Point2d, ByRef ShoulderPt As modStructures.Point2d, _
                               ByRef UarmMid As modStructures.Point2d, ByRef ArmscyeTop As modStructures.Point2d, ByRef BArmDepth As modStructures.Point2d, YokeDepth As Double)

        'This sub added to do curved and angled necklines 4/15/06
        Dim YokeNot As modStructures.Point2d

        DrawYokeBackNeckline(YokeDepth)
        ' BDarts 0 uses armscye darts with a plain shoulder line. Values 1 and 5 use shoulder
        ' darts, and any other value draws no shoulder line here.
        Select Case udtStyle.BDarts
            Case 0
                CalcBackArmscyeDarts()
                AddLineBP(gdpBNeckPt, gdpBShldPt)

            Case 1, 5
                CalcBackShoulderDarts()
                ' The shoulder is split around the dart only when a shoulder dart exists and
                ' FNeckline is not 7. It is then drawn as neck→left leg and right leg→shoulder,
                ' followed by TrueBackShoulderDart.
                If gbBackShoulderDart = False Or udtStyle.FNeckline = 7 Then
                    AddLineBP(gdpBNeckPt, gdpBShldPt)
                Else
                    AddLineBP(gdpBNeckPt, gdpLeftBackDt)
                    DrawDartLeg(gdpBShoulderDtPt, gdpLeftBackDt) '(left side)
                    DrawDartLeg(gdpBShoulderDtPt, gdpRightBackDt) '(right side)
                    AddLineBP(gdpBShldPt, gdpRightBackDt)
                    TrueBackShoulderDart()
                End If

        End Select

        ' Copies back the neck and shoulder points the dart routines produced, so the armhole
        ' below is built from the final shoulder position.
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' UarmMid is set 0.125 across and 0.75 below the shoulder point.
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ' ArmscyeTop is placed halfway between shoulder and armhole depth heights, then shifted by
        ' BChestLevel. For example, shoulder Y 20, BArmDepth.Y 10 and level 0.5 give 20 - 5 + 0.5
        ' = 15.5. Its X is UarmMid.X - 0.25 plus BChestWidth.
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        ' This picks where the yoke line meets the armhole. If it is above UarmMid, only a short
        ' arc from the shoulder to the crossing YokeNot is drawn.
        If YokeDepth > UarmMid.Y Then
            'Draws arc from YokeDepth to top of armscye
            dpP0.X = -gdBodyWidth
            dpP0.Y = YokeDepth
            dpP1.X = 0
            dpP1.Y = YokeDepth
            ' FindArcInt crosses the horizontal yoke line with the upper armhole arc, giving
            ' YokeNot. P0 is also overwritten here.
            FindArcInt(dpP0, dpP1, ShoulderPt, UarmMid, ArmscyeTop, YokeNot, P0, lReturnVal)
            LegLength = LINELENGTH(ShoulderPt, YokeNot)
            ' A new middle point is taken at half the straight shoulder-to-YokeNot distance along
            ' the original arc, so the shortened arc keeps the same curve.
            LocatePtArc(ShoulderPt, UarmMid, ArmscyeTop, LegLength / 2, dpP1)
            AddArcBP(ShoulderPt, dpP1, YokeNot)
            gdBArmTop = LENGTHOFARC(ShoulderPt, dpP1, YokeNot)
        Else
            ' If the crossing falls between UarmMid and ArmscyeTop, the arc keeps UarmMid as its
            ' middle and simply ends at YokeNot.
            If YokeDepth > ArmscyeTop.Y Then
                'Draws arc from YokeDepth to top of armscye
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                dpP1.X = 0
                dpP1.Y = YokeDepth
                FindArcInt(dpP0, dpP1, ShoulderPt, UarmMid, ArmscyeTop, YokeNot, P0, lReturnVal)
                AddArcBP(ShoulderPt, UarmMid, YokeNot)
                gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, YokeNot)
            Else
                ' Below ArmscyeTop, the full upper arc is drawn. YokeNot is found on the lower arc
                ' ArmscyeTop → P1 → BArmDepth, with P1 0.25 in from BArmDepth, and is only used
                ' later to place the label.
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                dpP1.X = 0
                dpP1.Y = YokeDepth
                P1.X = BArmDepth.X - 0.25
                P1.Y = BArmDepth.Y
                FindArcInt(dpP0, dpP1, ArmscyeTop, P1, BArmDepth, YokeNot, P0, lReturnVal)
                AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            End If
        End If

        'Draws yoke line at lowest part of back yoke
        Dim dpPt2 As modStructures.Point2d
        dpPt2.X = -gdBodyWidth
        dpPt2.Y = YokeDepth
        ' There is no Case Else, so a YokeStyle outside 1 to 4 leaves this piece without a lower
        ' yoke line.
        Select Case udtStyle.YokeStyle
            Case 4
                ' Style 4 moves ArmscyeTop down to the yoke depth, which also changes the caller's
                ' ArmscyeTop through ByRef. The peak is then put 2 below at the midpoint found by
                ' LocateMid.
                ArmscyeTop.Y = YokeDepth
                LocateMid(dpPt2, ArmscyeTop, P0) '(Center Point)
                dpP0.X = dpPt2.X
                dpP0.Y = YokeDepth
                dpP1.X = P0.X
                dpP1.Y = YokeDepth - 2
                AddLineBP(dpP0, dpP1)
                AddLineBP(dpP1, ArmscyeTop) '(Center Point)
            Case 3
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, ArmscyeTop)
            Case 2
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = YokeDepth
                AddArcBP(dpP0, dpP1, ArmscyeTop)
            ' Style 1 draws its line at the armhole-top height, ignoring YokeDepth.
            Case 1
                dpP0.X = -gdBodyWidth
                dpP0.Y = ArmscyeTop.Y
                AddLineBP(dpP0, ArmscyeTop)
        End Select

        dpP0.X = -(gdBodyWidth - 1)
        ' The label goes 2 above the yoke crossing, so it depends on YokeNot from the branch
        ' above.
        dpP0.Y = YokeNot.Y + 2
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)
        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)
        Select Case giGarmentType
            Case 5
                dpP0.X = gdBackXOffset
                dpP0.Y = 10
            Case Else
                ' Back dart style 5 moves the piece by gdSideBackXOffset instead of gdBackXOffset.
                Select Case udtStyle.BDarts
                    Case 5
                        dpP0.X = gdSideBackXOffset
                    Case Else
                        dpP0.X = gdBackXOffset
                End Select
                dpP0.Y = 5
        End Select
        SeparatePieces(132, dpP0)

    End Sub

    ''' <summary>
    ''' Chest-level front yoke. It draws the full armhole down to FArmDepth and a side seam, with
    ''' the yoke seam meeting the side at YokeSsPt.
    ''' </summary>
    Friend Sub ChestYokeFront(ShoulderPt As modStructures.Point2d, YokeSsPt As modStructures.Point2d, ArmscyeTop As modStructures.Point2d, _
                              UarmMid As modStructures.Point2d, LArmMid As modStructures.Point2d, FArmDepth As modStructures.Point2d)

        Dim YokeDepth As Double = 0

        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        ' Styles 2 and 3 lower the centre end of the seam by FYokeDepth, while the side end stays
        ' at YokeSsPt. For example, YokeSsPt.Y 10 and FYokeDepth 1.5 put the centre at 8.5, giving
        ' a sloped seam.
        Select Case udtStyle.YokeStyle
            Case 2, 3
                YokeDepth = YokeSsPt.Y - udtSetting.FYokeDepth
            Case Else
                YokeDepth = YokeSsPt.Y
        End Select
        DrawYokeFrontNeckline(YokeDepth)

        DrawFrontShoulderLine(gdpFNeckPt, ShoulderPt, ShoulderPt, ShoulderPt)  'Draw the shoulder line

        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        ' LArmMid is passed ByVal, so this local point sits 0.25 below ArmscyeTop and shapes the
        ' lower armhole arc without changing the caller's value.
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        ' The total front armhole is the upper arc plus the lower arc, and ArmscyeTop gets a notch
        ' marking.
        gdFArmLength = gdFArmTop + gdFArmBot
        FilledRectangleMarking(ArmscyeTop)

        Select Case udtStyle.YokeStyle
            Case 3
                dpP0.X = 0
                dpP0.Y = (YokeSsPt.Y - udtSetting.FYokeDepth)
                AddLineBP(dpP0, YokeSsPt)

            Case 2
                dpP0.X = 0
                dpP0.Y = (YokeSsPt.Y - udtSetting.FYokeDepth)
                dpP1.X = -0.25
                dpP1.Y = (YokeSsPt.Y - udtSetting.FYokeDepth)
                AddArcBP(YokeSsPt, dpP1, dpP0)

            Case Else
                dpP0.X = 0
                dpP0.Y = YokeSsPt.Y
                AddLineBP(dpP0, YokeSsPt)
        End Select

        ' A side seam from the armhole depth to YokeSsPt closes the piece.
        AddLineBP(FArmDepth, YokeSsPt)
        YokeCfLength = udtSetting.FYokeDepth - udtSetting.FNeckDepth
        dpP0.X = -4
        dpP0.Y = ArmscyeTop.Y
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)
        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
        Select Case giGarmentType
            Case 5
                dpP0.X = 0
                dpP0.Y = 10
            Case Else
                dpP0.X = 0
                dpP0.Y = 5
        End Select
        SeparatePieces(131, dpP0)

    End Sub

    ''' <summary>
    ''' Chest-level back yoke. Its neck, shoulder and full armhole come from DrawBackArmhole, and
    ''' its lower seam ends at YokeSsPt like the front.
    ''' </summary>
    Friend Sub ChestYokeBack(ByRef BNeckPt As modStructures.Point2d, ByRef ShoulderPt As modStructures.Point2d, ByRef YokeSsPt As modStructures.Point2d, _
                                        ByRef UarmMid As modStructures.Point2d, ByRef ArmscyeTop As modStructures.Point2d, ByRef BArmDepth As modStructures.Point2d)

        Dim YokeDepth As Double = 0

        Select Case udtStyle.YokeStyle
            Case 2, 3
                ' Back counterpart of the front drop: styles 2 and 3 lower the centre-back end by
                ' BYokeDepth.
                YokeDepth = YokeSsPt.Y - udtSetting.BYokeDepth
            Case Else
                YokeDepth = YokeSsPt.Y
        End Select

        ' GetHip supplies RelativeHipWidth, which here is used only to set the piece's final x
        ' offset.
        Dim RelativeHipWidth, dXWaist As Double
        GetHip(RelativeHipWidth, dXWaist)

        DrawYokeBackNeckline(YokeDepth)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        DrawBackArmhole(BNeckPt, ShoulderPt, BArmDepth)

        ' This side seam joins the armhole depth to the yoke side point.
        AddLineBP(BArmDepth, YokeSsPt)

        Select Case udtStyle.YokeStyle
            Case 3
                dpP0.X = -gdBodyWidth
                dpP0.Y = (YokeSsPt.Y - udtSetting.BYokeDepth)
                AddLineBP(dpP0, YokeSsPt)

            Case 2
                dpP0.X = -gdBodyWidth
                dpP0.Y = (YokeSsPt.Y - udtSetting.BYokeDepth)
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = (YokeSsPt.Y - udtSetting.BYokeDepth)
                AddArcBP(dpP0, dpP1, YokeSsPt)

            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeSsPt.Y
                AddLineBP(dpP0, YokeSsPt)

        End Select

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = YokeSsPt.Y + 2
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)
        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)
        Select Case giGarmentType
            Case 5
                dpP0.X = -3
                dpP0.Y = 10
            Case Else
                ' Non-type-5 garments move the piece left by the hip width, while type 5 uses a
                ' fixed -3.
                dpP0.X = -RelativeHipWidth
                dpP0.Y = 5
        End Select
        SeparatePieces(132, dpP0)

    End Sub

    ''' <summary>
    ''' Shoulder yoke front. The seam rises from the yoke depth to the shoulder point itself, so no
    ''' armhole is drawn.
    ''' </summary>
    Friend Sub ShoulderYokeFront(NeckPt As modStructures.Point2d, ShoulderPt As modStructures.Point2d, ArmscyeTop As modStructures.Point2d, _
                                 UarmMid As modStructures.Point2d, LArmMid As modStructures.Point2d, FArmDepth As modStructures.Point2d, YokeDepth As Double)

        'This sub added to do curved and angled necklines 4/15/06
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        DrawYokeFrontNeckline(YokeDepth)

        AddLineBP(NeckPt, ShoulderPt)
        gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

        Select Case udtStyle.YokeStyle
            ' Style 4 peaks halfway to the shoulder's X, 2 below YokeDepth, mirroring
            ' ArmscyeYokeFront but aimed at ShoulderPt.
            Case 4
                dpP0.X = 0
                dpP0.Y = YokeDepth
                dpP1.X = ShoulderPt.X / 2
                dpP1.Y = YokeDepth - 2
                AddLineBP(dpP0, dpP1)
                AddLineBP(dpP1, ShoulderPt)
            Case 2
                dpP0.X = 0
                dpP0.Y = YokeDepth
                dpP1.X = -0.25
                dpP1.Y = YokeDepth
                AddArcBP(ShoulderPt, dpP1, dpP0)
            Case Else
                dpP0.X = 0
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, ShoulderPt)
        End Select

        YokeCfLength = udtSetting.FYokeDepth - udtSetting.FNeckDepth

        dpP0.X = -4
        dpP0.Y = ShoulderPt.Y - 1
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)
        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
        Select Case giGarmentType
            Case 5
                dpP0.X = 0
                dpP0.Y = 10
            Case Else
                dpP0.X = 0
                ' Shoulder yokes are moved to y = 4 rather than 5 for non-type-5 garments.
                dpP0.Y = 4
        End Select
        SeparatePieces(131, dpP0)

    End Sub

    ''' <summary>
    ''' Back shoulder yoke. The seam runs from the back edge at YokeDepth straight, or curved for
    ''' style 2, to the shoulder point.
    ''' </summary>
    Friend Sub ShoulderYokeBack(BNeckPt As modStructures.Point2d, ShoulderPt As modStructures.Point2d, UarmMid As modStructures.Point2d, _
                                ArmscyeTop As modStructures.Point2d, BArmDepth As modStructures.Point2d, YokeDepth As Double)

        'This sub added to do curved and angled necklines 4/15/06
        DrawYokeBackNeckline(YokeDepth)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        Select Case udtStyle.YokeStyle
            Case 2
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = YokeDepth
                AddArcBP(dpP0, dpP1, ShoulderPt)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, ShoulderPt)

        End Select
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = ShoulderPt.Y
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)
        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)
        Select Case giGarmentType
            Case 5
                dpP0.X = -3
                dpP0.Y = 10
            Case Else
                dpP0.X = gdBackXOffset
                dpP0.Y = 4
        End Select
        SeparatePieces(132, dpP0)

    End Sub

    ''' <summary>
    ''' Tuxedo front yoke. It has only a partial shoulder to MidShlth, and the seam turns down
    ''' beside it before crossing to x = 0.
    ''' </summary>
    Friend Sub TuxedoYokeFront(NeckPt As modStructures.Point2d, MidShlth As modStructures.Point2d, YokeDepth As Double)

        'This sub added to do curved and angled necklines 4/15/06
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        DrawYokeFrontNeckline(YokeDepth)

        AddLineBP(NeckPt, MidShlth)

        Select Case udtStyle.YokeStyle
            Case 2
                ' dpP0 sits 1 unit to the right of MidShlth at yoke depth, and LegLength is its
                ' distance to x = 0. For example, MidShlth.X = -5 gives dpP0.X = -4 and LegLength
                ' = 4.
                dpP0.X = MidShlth.X + 1
                dpP0.Y = YokeDepth
                dpP1.X = 0
                dpP1.Y = YokeDepth
                LegLength = LINELENGTH(dpP0, dpP1)
                ' Locate derives P0 from dpP0, MidShlth and LegLength. The seam then runs MidShlth
                ' → P0, and an arc joins P0 to x = 0 through a point 0.25 in.
                Locate(dpP0, MidShlth, LegLength, P0)
                AddLineBP(P0, MidShlth)
                dpP2.X = -0.25
                dpP2.Y = YokeDepth
                AddArcBP(dpP1, dpP2, P0)
            Case 3
                ' Style 3 drops the corner and runs one straight seam from x = 0 at the yoke depth
                ' to MidShlth.
                dpP0.X = 0
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, MidShlth)
            Case Else
                ' By default the seam is an L: down from MidShlth to a corner 1 unit right of it,
                ' then level across to x = 0.
                dpP0.X = MidShlth.X + 1
                dpP0.Y = YokeDepth
                AddLineBP(dpP0, MidShlth)
                dpP1.X = 0
                dpP1.Y = YokeDepth
                AddLineBP(dpP0, dpP1)

        End Select

        dpP0.X = -4
        dpP0.Y = MidShlth.Y - 1
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)
        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
        ' The tuxedo front is moved 4 to the right, unlike the other fronts, which stay at x = 0.
        Select Case giGarmentType
            Case 5
                dpP0.X = 4
                dpP0.Y = 10
            Case Else
                dpP0.X = 4
                dpP0.Y = 4
        End Select
        SeparatePieces(131, dpP0)

    End Sub

End Module
