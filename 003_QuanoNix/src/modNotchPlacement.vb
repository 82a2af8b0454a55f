''' <summary>
''' Where a notch goes when the picked line glEHandle0 is one piece of an outline made of several
''' selected lines: NotchesEvent measures its distance from gdpP0 along the pieces that follow.
''' </summary>
Module modNotchPlacement

    ''' <summary>
    ''' The pieces found by GetSortedEntityCounter, in order from glEHandle0, and for each whether
    ''' it runs the same way as the outline (its first point at the joint).
    ''' </summary>
    Dim lSorted As New List(Of Long)
    Dim bForward As New List(Of Boolean)

    Const dJoinTol As Double = 0.0001

    ''' <summary>
    ''' Sorts the selected lines, polylines and arcs into a chain that starts at glEHandle0 and
    ''' goes on from its last point, each piece meeting the next end to end. Returns the number
    ''' of pieces in the chain: 0 when glEHandle0 is not selected, 1 for the picked line alone.
    ''' </summary>
    Friend Function GetSortedEntityCounter() As Integer
        Dim lHandle As Long = -1
        Dim lKind As Long
        Dim lFree As New List(Of Long)
        Dim dpEnd, dp0, dpN As Point2d
        Dim bItem As Boolean

        lSorted.Clear()
        bForward.Clear()
        Try
            bItem = gActiveCAD.FirstSelected(lHandle)
            While bItem
                lKind = gActiveCAD.GetKind(lHandle)
                If lKind = CADEngineCameo.NET.ObjectKind.eLine Or lKind = CADEngineCameo.NET.ObjectKind.ePolyline Or lKind = CADEngineCameo.NET.ObjectKind.eArc Then lFree.Add(lHandle)
                bItem = gActiveCAD.NextSelected(lHandle)
            End While
            If Not lFree.Remove(glEHandle0) Then Return 0

            lSorted.Add(glEHandle0)
            bForward.Add(True)
            GetPointBP(glEHandle0, gActiveCAD.GetPointCount(glEHandle0) - 1, dpEnd)
            Dim bFound As Boolean = True
            While bFound
                bFound = False
                For Each lNext As Long In lFree
                    GetPointBP(lNext, 0, dp0)
                    GetPointBP(lNext, gActiveCAD.GetPointCount(lNext) - 1, dpN)
                    If PtDist(dp0, dpEnd) < dJoinTol Or PtDist(dpN, dpEnd) < dJoinTol Then
                        bForward.Add(PtDist(dp0, dpEnd) < dJoinTol)
                        dpEnd = If(bForward(bForward.Count - 1), dpN, dp0)
                        lSorted.Add(lNext)
                        lFree.Remove(lNext)
                        bFound = True
                        Exit For
                    End If
                Next
            End While
            Return lSorted.Count

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Finds the point dDist from gdpP0 along the chain of GetSortedEntityCounter (the first
    ''' iNumObjects pieces) and returns it in dpOut. The piece it falls on becomes glEHandle0;
    ''' when that is not the picked line, gdpP0 becomes the piece's first point. gdNTDist is the
    ''' distance from gdpP0 along glEHandle0, so the notch tools reach the point with LocatePt.
    ''' Past the end of the chain the last piece is extended.
    ''' </summary>
    Friend Sub LocatePointOnMultipleObjects(ByVal iNumObjects As Integer, ByVal dDist As Double, ByRef dpOut As Point2d)
        Dim dLeft As Double
        Dim dLen As Double
        Dim k As Integer

        Try
            iNumObjects = Math.Min(iNumObjects, lSorted.Count)
            If iNumObjects < 1 Then Exit Sub
            dLeft = LengthToEnd(glEHandle0, gdpP0)
            gdNTDist = dDist
            If dDist > dLeft And iNumObjects > 1 Then
                dDist -= dLeft
                For k = 1 To iNumObjects - 1
                    dLen = LengthToEnd(lSorted(k), Nothing, True)
                    If dDist <= dLen Or k = iNumObjects - 1 Then Exit For
                    dDist -= dLen
                Next
                glEHandle0 = lSorted(k)
                GetPointBP(glEHandle0, 0, gdpP0)
                ' A piece drawn the other way is measured from its own first point.
                gdNTDist = If(bForward(k), dDist, dLen - dDist)
            End If
            LocatePt(glEHandle0, gdpP0, gdNTDist, dpOut)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The length of the entity's points from the foot of dpFrom on it (or, with bWhole, from its
    ''' first point) to its last point, measured as LocatePt walks them.
    ''' </summary>
    Private Function LengthToEnd(ByVal lHandle As Long, ByVal dpFrom As Point2d, Optional ByVal bWhole As Boolean = False) As Double
        Dim iCount As Integer = gActiveCAD.GetPointCount(lHandle)
        Dim pts(Math.Max(iCount - 1, 0)) As Point2d
        Dim iSeg As Integer = 0
        Dim dBest As Double = Double.MaxValue
        Dim dpStart As Point2d

        For i As Integer = 0 To iCount - 1
            GetPointBP(lHandle, i, pts(i))
        Next
        If iCount < 2 Then Return 0
        dpStart = pts(0)
        If Not bWhole Then
            For i As Integer = 0 To iCount - 2
                Dim dpFoot As Point2d
                Dim dSeg As Double = PtDist(pts(i), pts(i + 1))
                Dim dAlong As Double = 0
                If dSeg > 0 Then dAlong = ((dpFrom.X - pts(i).X) * (pts(i + 1).X - pts(i).X) + (dpFrom.Y - pts(i).Y) * (pts(i + 1).Y - pts(i).Y)) / dSeg
                Locate(pts(i), pts(i + 1), Math.Max(0, Math.Min(dSeg, dAlong)), dpFoot)
                If PtDist(dpFoot, dpFrom) < dBest Then dBest = PtDist(dpFoot, dpFrom) : iSeg = i : dpStart = dpFoot
            Next
        End If
        LengthToEnd = PtDist(dpStart, pts(iSeg + 1))
        For i As Integer = iSeg + 1 To iCount - 2
            LengthToEnd += PtDist(pts(i), pts(i + 1))
        Next
    End Function

    Private Function PtDist(ByVal dp0 As Point2d, ByVal dp1 As Point2d) As Double
        Return Math.Sqrt((dp1.X - dp0.X) ^ 2 + (dp1.Y - dp0.Y) ^ 2)
    End Function

End Module
