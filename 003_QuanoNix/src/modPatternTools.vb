Imports CADEngineCameo.NET

''' <summary>
''' The pattern tools that the docker routines of modDockerEvents call. Each one acts on the
''' selection of gActiveCAD and on the picked point gdpP0; distances are in inches.
''' </summary>
Module modPatternTools

    ''' <summary>
    ''' The handles of the selected entities of one kind (-1: any kind).
    ''' </summary>
    Private Function SelectedHandles(ByVal lKind As Long) As List(Of Long)
        Dim lHandle As Long = -1
        Dim found As New List(Of Long)
        Dim bItem As Boolean = gActiveCAD.FirstSelected(lHandle)
        While bItem
            If lKind = -1 OrElse gActiveCAD.GetKind(lHandle) = lKind Then found.Add(lHandle)
            bItem = gActiveCAD.NextSelected(lHandle)
        End While
        Return found
    End Function

    Private Function Dist(ByVal dp0 As Point2d, ByVal dp1 As Point2d) As Double
        Return Math.Sqrt((dp1.X - dp0.X) ^ 2 + (dp1.Y - dp0.Y) ^ 2)
    End Function

    ''' <summary>
    ''' The first two selected lines as dart legs: the end they share (the two ends nearest each
    ''' other) and the far end of each. False, with a message, when fewer than two lines are
    ''' selected.
    ''' </summary>
    Private Function GetDartLegs(ByRef lLeg0 As Long, ByRef lLeg1 As Long, ByRef dpDart As Point2d,
                                 ByRef dpFar0 As Point2d, ByRef dpFar1 As Point2d) As Boolean
        Dim legs As List(Of Long) = SelectedHandles(ObjectKind.eLine)
        Dim a(1), b(1) As Point2d
        Dim dBest As Double = Double.MaxValue

        If legs.Count < 2 Then
            CustomBox("Please select the two dart legs.", 1)
            Return False
        End If
        lLeg0 = legs(0)
        lLeg1 = legs(1)
        For i As Integer = 0 To 1
            GetPointBP(lLeg0, i, a(i))
            GetPointBP(lLeg1, i, b(i))
        Next
        For i As Integer = 0 To 1
            For j As Integer = 0 To 1
                If Dist(a(i), b(j)) < dBest Then
                    dBest = Dist(a(i), b(j))
                    dpDart = a(i)
                    dpFar0 = a(1 - i)
                    dpFar1 = b(1 - j)
                End If
            Next
        Next
        Return True
    End Function

    ''' <summary>
    ''' Divides each selected line into iSegments equal lines. Each new line is a copy of the
    ''' line (a line mirrored across itself is its own copy, so it keeps layer, colour, style and
    ''' XData), shrunk about its start point and moved along it.
    ''' </summary>
    Friend Sub SegmentObjects(ByVal iSegments As Integer)
        Dim dp0, dp1 As Point2d
        Dim dpShrink As Point2d

        Try
            If iSegments < 2 Then Exit Sub
            dpShrink.X = 1 / iSegments
            dpShrink.Y = 1 / iSegments
            For Each lLine As Long In SelectedHandles(ObjectKind.eLine)
                GetPointBP(lLine, 0, dp0)
                GetPointBP(lLine, 1, dp1)
                'The original line itself becomes the first segment, last
                For k As Integer = iSegments - 1 To 0 Step -1
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelected(lLine, True)
                    If k > 0 Then MirrorSelectedBP(dp0, dp1, True) 'the copy is now the selection
                    ScaleSelectedBP(dp0, dpShrink)
                    gActiveCAD.MoveSelected(k * (dp1.X - dp0.X) / iSegments, k * (dp1.Y - dp0.Y) / iSegments)
                Next
            Next
            gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Marks a point on the line picked in this run (glEHandle0) with a short line across it:
    ''' iType 0 at dDist inches along it from gdpP0, iType 1 at dDist percent of its length from
    ''' gdpP0.
    ''' </summary>
    Friend Sub LocatePointTool(ByVal dDist As Double, ByVal iType As Integer)
        Const dMarkHalf As Double = 0.125
        Dim lHandle As Long = glEHandle0
        Dim dpPt, dpAhead, dpEnd0, dpEnd1 As Point2d

        Try
            If lHandle = 0 Then
                CustomBox("Please select the line to locate the point on.", 1)
                Exit Sub
            End If
            If iType = 1 Then dDist = gActiveCAD.GetEntityLength(lHandle) * dDist / 100

            LocatePt(lHandle, gdpP0, dDist, dpPt)
            LocatePt(lHandle, gdpP0, dDist + 1, dpAhead) 'gives the direction of the object there
            LinePt(dpPt, dpAhead, dMarkHalf, DEG2RAD(90), dpEnd0)
            LinePt(dpPt, dpAhead, dMarkHalf, DEG2RAD(-90), dpEnd1)
            AddLineBP(dpEnd0, dpEnd1)
            gdpP1 = dpPt
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the mirror image of the selection across a fold line dDist from gdpP0: iDirection 0
    ''' up, 1 down (a level fold line), 2 right, 3 left (an upright fold line).
    ''' </summary>
    Friend Sub CreateFoldOut(ByVal dDist As Double, ByVal iDirection As Integer)
        Dim dpFold0, dpFold1 As Point2d

        Try
            dpFold0 = gdpP0
            Select Case iDirection
                Case 0 : dpFold0.Y += dDist
                Case 1 : dpFold0.Y -= dDist
                Case 2 : dpFold0.X += dDist
                Case 3 : dpFold0.X -= dDist
                Case Else : Exit Sub
            End Select
            dpFold1 = dpFold0
            If iDirection < 2 Then dpFold1.X += 1 Else dpFold1.Y += 1

            If CheckForSelected() Then
                MirrorSelectedBP(dpFold0, dpFold1, True)
                gActiveCAD.RedrawTool()
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the selection dDist: iDirection 0 up, 1 right, 2 down, 3 left (the arrows of the
    ''' Slash/Spread panel, clockwise from the top).
    ''' </summary>
    Friend Sub SlashMove(ByVal dDist As Double, ByVal iDirection As Integer)
        Try
            If Not CheckForSelected() Then Exit Sub
            Select Case iDirection
                Case 0 : gActiveCAD.MoveSelected(0, dDist)
                Case 1 : gActiveCAD.MoveSelected(dDist, 0)
                Case 2 : gActiveCAD.MoveSelected(0, -dDist)
                Case 3 : gActiveCAD.MoveSelected(-dDist, 0)
            End Select
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the selection about gdpP0 so that its point farthest from gdpP0 moves dDist:
    ''' counter-clockwise for iDirection 0, clockwise for 1.
    ''' </summary>
    Friend Sub SlashPivot(ByVal dDist As Double, ByVal iDirection As Integer)
        Dim dAngle As Double

        Try
            If Not CheckForSelected() Then Exit Sub
            dAngle = CalcRotationAngle(dDist)
            If iDirection = 1 Then dAngle = -dAngle
            RotateSelectedBP(gdpP0, dAngle)
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the dart by dPercent percent: the selection but the first leg turns about the dart
    ''' point (the end the first two selected lines share) so that the second leg closes onto the
    ''' first; the first leg stays where it is.
    ''' </summary>
    Friend Sub DartTransfer(ByVal dPercent As Double, ByVal iDirection As Integer)
        Dim lLeg0, lLeg1 As Long
        Dim dpDart, dpFar0, dpFar1 As Point2d
        Dim dAngle As Double

        Try
            If Not GetDartLegs(lLeg0, lLeg1, dpDart, dpFar0, dpFar1) Then Exit Sub
            dAngle = Math.Atan2(dpFar0.Y - dpDart.Y, dpFar0.X - dpDart.X) - Math.Atan2(dpFar1.Y - dpDart.Y, dpFar1.X - dpDart.X)
            If dAngle > Math.PI Then dAngle -= 2 * Math.PI
            If dAngle < -Math.PI Then dAngle += 2 * Math.PI
            gActiveCAD.SetSelected(lLeg0, False)
            RotateSelectedBP(dpDart, dAngle * dPercent / 100)
            gActiveCAD.SetSelected(lLeg0, True)
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the dart point (the end the two selected dart legs share) dDist along the bisector
    ''' of the dart, towards its opening; each leg keeps its far end. gdpP0 becomes the new dart
    ''' point.
    ''' </summary>
    Friend Sub MoveDartPoint(ByVal dDist As Double)
        Dim lLeg0, lLeg1 As Long
        Dim dpDart, dpFar0, dpFar1, dpNew, dpScale As Point2d
        Dim dLen0, dLen1, dBis As Double

        Try
            If Not GetDartLegs(lLeg0, lLeg1, dpDart, dpFar0, dpFar1) Then Exit Sub
            dLen0 = Dist(dpDart, dpFar0)
            dLen1 = Dist(dpDart, dpFar1)
            If dLen0 = 0 Or dLen1 = 0 Then Exit Sub
            'Bisector: the sum of the unit vectors along the legs
            dpNew.X = (dpFar0.X - dpDart.X) / dLen0 + (dpFar1.X - dpDart.X) / dLen1
            dpNew.Y = (dpFar0.Y - dpDart.Y) / dLen0 + (dpFar1.Y - dpDart.Y) / dLen1
            dBis = Math.Sqrt(dpNew.X ^ 2 + dpNew.Y ^ 2)
            If dBis = 0 Then Exit Sub
            dpNew.X = dpDart.X + dDist * dpNew.X / dBis
            dpNew.Y = dpDart.Y + dDist * dpNew.Y / dBis

            'Each leg turns and stretches about its far end so that its dart end lands on dpNew
            Dim legs() As Long = {lLeg0, lLeg1}
            Dim fars() As Point2d = {dpFar0, dpFar1}
            Dim lens() As Double = {dLen0, dLen1}
            For i As Integer = 0 To 1
                gActiveCAD.DeSelectAll()
                gActiveCAD.SetSelected(legs(i), True)
                RotateSelectedBP(fars(i), Math.Atan2(dpNew.Y - fars(i).Y, dpNew.X - fars(i).X) - Math.Atan2(dpDart.Y - fars(i).Y, dpDart.X - fars(i).X))
                dpScale.X = Dist(fars(i), dpNew) / lens(i)
                dpScale.Y = dpScale.X
                ScaleSelectedBP(fars(i), dpScale)
            Next
            gActiveCAD.DeSelectAll()
            gdpP0 = dpNew
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the drill-hole arc lHandle by an insert of the grommet symbol at dpPt, on the
    ''' grommet layer in the drill-hole colour. The symbol comes from Patterns\Symbols when the
    ''' drawing does not hold it yet; without it the arc stays. The rest of the selection stays
    ''' selected.
    ''' </summary>
    Friend Sub ChangeDrillHoles(ByVal lHandle As Long, ByVal dpPt As Point2d)
        Const sGrommet As String = "SmallStarGrommet"
        Dim lInsert As Long
        Dim others As List(Of Long)

        Try
            lInsert = gActiveCAD.InsertSymbol(sGrommet, dpPt.X, dpPt.Y)
            If lInsert = 0 Then
                gActiveCAD.LoadDXFDefs(gsSystemPath & "\Patterns\Symbols\" & sGrommet & ".sym")
                lInsert = gActiveCAD.InsertSymbol(sGrommet, dpPt.X, dpPt.Y)
            End If
            If lInsert = 0 Then
                CustomBox("The symbol " & sGrommet & " was not found.", 1)
                Exit Sub
            End If
            gActiveCAD.SetLayer(lInsert, ePatLayer.Grommet)
            gActiveCAD.SetColor(lInsert, colDrillHole)

            'Erase the arc alone
            others = SelectedHandles(-1)
            others.Remove(lHandle)
            gActiveCAD.DeSelectAll()
            gActiveCAD.SetSelected(lHandle, True)
            gActiveCAD.EraseTool()
            For Each lOther As Long In others
                gActiveCAD.SetSelected(lOther, True)
            Next

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Module
