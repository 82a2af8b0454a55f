''' <summary>
''' Drawing helpers over gActiveCAD that take and give the program's Point2d.
''' </summary>
Module modDrawingTools

    ''' <summary>
    ''' Point iIndex of the entity lHandle.
    ''' </summary>
    Friend Sub GetPointBP(ByVal lHandle As Long, ByVal iIndex As Integer, ByRef dpPt As Point2d)
        gActiveCAD.GetPoint(lHandle, iIndex, dpPt.X, dpPt.Y)
    End Sub

    Friend Function DEG2RAD(ByVal dDegrees As Double) As Double
        Return dDegrees * Math.PI / 180
    End Function

    ''' <summary>
    ''' The point dDist from dp0 on the way to dp1.
    ''' </summary>
    Friend Sub Locate(ByVal dp0 As Point2d, ByVal dp1 As Point2d, ByVal dDist As Double, ByRef dpOut As Point2d)
        Dim dLen As Double = Math.Sqrt((dp1.X - dp0.X) ^ 2 + (dp1.Y - dp0.Y) ^ 2)
        If dLen = 0 Then dpOut = dp0 : Exit Sub
        dpOut.X = dp0.X + (dp1.X - dp0.X) * dDist / dLen
        dpOut.Y = dp0.Y + (dp1.Y - dp0.Y) * dDist / dLen
    End Sub

    ''' <summary>
    ''' The point dDist from dp0 in the direction of dp0 to dp1 turned by dAngle (radians,
    ''' counter-clockwise).
    ''' </summary>
    Friend Sub LinePt(ByVal dp0 As Point2d, ByVal dp1 As Point2d, ByVal dDist As Double, ByVal dAngle As Double, ByRef dpOut As Point2d)
        Dim dDir As Double = Math.Atan2(dp1.Y - dp0.Y, dp1.X - dp0.X) + dAngle
        dpOut.X = dp0.X + dDist * Math.Cos(dDir)
        dpOut.Y = dp0.Y + dDist * Math.Sin(dDir)
    End Sub

    ''' <summary>
    ''' The point dDist along the entity lHandle from the point of it nearest dpFrom, walking
    ''' towards its last point (past the end, along its last segment).
    ''' </summary>
    Friend Sub LocatePt(ByVal lHandle As Long, ByVal dpFrom As Point2d, ByVal dDist As Double, ByRef dpOut As Point2d)
        Dim iCount As Integer = gActiveCAD.GetPointCount(lHandle)
        Dim pts(iCount - 1) As Point2d
        Dim iSeg As Integer = 0
        Dim dBest As Double = Double.MaxValue
        Dim dpStart As Point2d = dpFrom

        For i As Integer = 0 To iCount - 1
            GetPointBP(lHandle, i, pts(i))
        Next
        If iCount < 2 Then dpOut = dpFrom : Exit Sub
        'The segment nearest dpFrom and the foot of dpFrom on it
        For i As Integer = 0 To iCount - 2
            Dim dLen2 As Double = (pts(i + 1).X - pts(i).X) ^ 2 + (pts(i + 1).Y - pts(i).Y) ^ 2
            Dim t As Double = 0
            If dLen2 > 0 Then t = Math.Max(0, Math.Min(1, ((dpFrom.X - pts(i).X) * (pts(i + 1).X - pts(i).X) + (dpFrom.Y - pts(i).Y) * (pts(i + 1).Y - pts(i).Y)) / dLen2))
            Dim dpFoot As New Point2d With {.X = pts(i).X + t * (pts(i + 1).X - pts(i).X), .Y = pts(i).Y + t * (pts(i + 1).Y - pts(i).Y)}
            Dim d As Double = (dpFoot.X - dpFrom.X) ^ 2 + (dpFoot.Y - dpFrom.Y) ^ 2
            If d < dBest Then dBest = d : iSeg = i : dpStart = dpFoot
        Next
        'Walk on from the foot
        For i As Integer = iSeg To iCount - 2
            Dim dLeft As Double = Math.Sqrt((pts(i + 1).X - dpStart.X) ^ 2 + (pts(i + 1).Y - dpStart.Y) ^ 2)
            If dDist <= dLeft Or i = iCount - 2 Then
                Locate(dpStart, pts(i + 1), dDist, dpOut)
                If dLeft = 0 Then Locate(pts(i), pts(i + 1), Math.Sqrt((pts(i + 1).X - pts(i).X) ^ 2 + (pts(i + 1).Y - pts(i).Y) ^ 2) + dDist, dpOut)
                Exit Sub
            End If
            dDist -= dLeft
            dpStart = pts(i + 1)
        Next
    End Sub

    Friend Sub RotateSelectedBP(ByVal dpCenter As Point2d, ByVal dAngle As Double)
        gActiveCAD.RotateSelected(dpCenter.X, dpCenter.Y, dAngle)
    End Sub

    Friend Sub ScaleSelectedBP(ByVal dpCenter As Point2d, ByVal dpFactors As Point2d)
        gActiveCAD.ScaleSelected(dpCenter.X, dpCenter.Y, dpFactors.X, dpFactors.Y)
    End Sub

    Friend Sub MirrorSelectedBP(ByVal dp0 As Point2d, ByVal dp1 As Point2d, ByVal bCopy As Boolean)
        gActiveCAD.MirrorSelected(dp0.X, dp0.Y, dp1.X, dp1.Y, bCopy)
    End Sub

    ''' <summary>
    ''' Moves the selection so that dpFrom0 lands on dpTo0 and the direction dpFrom0 to dpFrom1
    ''' turns into the direction dpTo0 to dpTo1.
    ''' </summary>
    Friend Sub AlignSelectedBP(ByVal dpFrom0 As Point2d, ByVal dpFrom1 As Point2d, ByVal dpTo0 As Point2d, ByVal dpTo1 As Point2d)
        gActiveCAD.MoveSelected(dpTo0.X - dpFrom0.X, dpTo0.Y - dpFrom0.Y)
        gActiveCAD.RotateSelected(dpTo0.X, dpTo0.Y, Math.Atan2(dpTo1.Y - dpTo0.Y, dpTo1.X - dpTo0.X) - Math.Atan2(dpFrom1.Y - dpFrom0.Y, dpFrom1.X - dpFrom0.X))
    End Sub

    ''' <summary>
    ''' The lower left and upper right corners of the view.
    ''' </summary>
    Friend Sub GetCurrentZoomBP(ByRef dpLowerLeft As Point2d, ByRef dpUpperRight As Point2d)
        gActiveCAD.GetCurrentZoom(dpLowerLeft.X, dpLowerLeft.Y, dpUpperRight.X, dpUpperRight.Y)
    End Sub

    ''' <summary>
    ''' The length of the selected lines and arcs together, in the current units.
    ''' </summary>
    Friend Function GetEntityLength() As Double
        Dim lHandle As Long
        Dim dLength As Double = 0
        Dim bItem As Boolean = gActiveCAD.FirstSelected(lHandle)
        While bItem
            dLength += gActiveCAD.GetEntityLength(lHandle)
            bItem = gActiveCAD.NextSelected(lHandle)
        End While
        Return dLength * udtGlobal.dUnits
    End Function

    ''' <summary>
    ''' True when something is selected; otherwise says so.
    ''' </summary>
    Friend Function CheckForSelected() As Boolean
        If gActiveCAD.IsAnythingSelected() Then Return True
        CustomBox("Select the objects first.", 1)
        Return False
    End Function

    ''' <summary>
    ''' The angle (radians) that turns the selection about gdpP0 so that its point farthest from
    ''' gdpP0 moves dUnits inches.
    ''' </summary>
    Friend Function CalcRotationAngle(ByVal dUnits As Double) As Double
        Dim lHandle As Long
        Dim dpPt As Point2d
        Dim dRadius As Double = 0
        Dim bItem As Boolean = gActiveCAD.FirstSelected(lHandle)
        While bItem
            For i As Integer = 0 To gActiveCAD.GetPointCount(lHandle) - 1
                GetPointBP(lHandle, i, dpPt)
                dRadius = Math.Max(dRadius, Math.Sqrt((dpPt.X - gdpP0.X) ^ 2 + (dpPt.Y - gdpP0.Y) ^ 2))
            Next
            bItem = gActiveCAD.NextSelected(lHandle)
        End While
        If dRadius = 0 Or Math.Abs(dUnits) > 2 * dRadius Then Return 0
        Return 2 * Math.Asin(dUnits / (2 * dRadius))
    End Function

    ''' <summary>
    ''' The index in the style list of the default line type Obj.Style.
    ''' </summary>
    Friend Function GetLineStyle() As Integer
        Return Math.Max(Array.IndexOf(LineStyleArray, Obj.Style), 0)
    End Function

    ''' <summary>
    ''' Adds a line from dp0 to dp1 with the current defaults.
    ''' </summary>
    Friend Sub AddLineBP(ByVal dp0 As Point2d, ByVal dp1 As Point2d)
        gActiveCAD.AddLine(dp0.X, dp0.Y, dp1.X, dp1.Y)
    End Sub

    ''' <summary>
    ''' Adds the arc that runs from dp0 through dpMid to dp1 with the current defaults.
    ''' </summary>
    Friend Sub AddArcBP(ByVal dp0 As Point2d, ByVal dpMid As Point2d, ByVal dp1 As Point2d)
        gActiveCAD.AddArc(dp0.X, dp0.Y, dpMid.X, dpMid.Y, dp1.X, dp1.Y)
    End Sub

    ''' <summary>
    ''' Erases the lines of zero length, which nothing can select or see.
    ''' </summary>
    Friend Sub DeleteInvalidObjects()
        Dim lHandle As Long = -1
        Dim dp0, dp1 As Point2d
        Dim bItem As Boolean

        Try
            gActiveCAD.DeSelectAll()
            bItem = gActiveCAD.First(lHandle)
            While bItem
                If gActiveCAD.GetKind(lHandle) = CADEngineCameo.NET.ObjectKind.eLine Then
                    GetPointBP(lHandle, 0, dp0)
                    GetPointBP(lHandle, 1, dp1)
                    If dp0.X = dp1.X And dp0.Y = dp1.Y Then gActiveCAD.SetSelected(lHandle, True)
                End If
                bItem = gActiveCAD.Next(lHandle)
            End While
            If gActiveCAD.IsAnythingSelected() Then
                gActiveCAD.EraseTool()
                gActiveCAD.PurgeErased()
            End If

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Erases the inserts of symbol definitions that hold no entity and unloads those definitions.
    ''' </summary>
    Friend Sub DeleteEmptySymbolDefinitions()
        Dim lHandle As Long = -1
        Dim sName As String
        Dim lCount As Long

        Try
            gActiveCAD.DeSelectAll()
            lCount = gActiveCAD.GetSymbolDefinitionCount
            sName = gActiveCAD.GetFirstSymbolDefName
            For k As Long = 1 To lCount
                If gActiveCAD.SetDefSection(sName) AndAlso Not gActiveCAD.First(lHandle) Then
                    gActiveCAD.SelectSymbolsByName(sName)
                End If
                gActiveCAD.SetEntitySection()
                sName = gActiveCAD.GetNextSymbolDefName
            Next
            If gActiveCAD.IsAnythingSelected() Then
                gActiveCAD.EraseTool()
                gActiveCAD.PurgeErased()
            End If
            gActiveCAD.UnloadUnusedSymbolDefinitions()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The midpoint of dp0 and dp1.
    ''' </summary>
    Friend Sub LocateMid(ByVal dp0 As Point2d, ByVal dp1 As Point2d, ByRef dpOut As Point2d)
        dpOut.X = (dp0.X + dp1.X) / 2
        dpOut.Y = (dp0.Y + dp1.Y) / 2
    End Sub

End Module
