' Draws slit, T, V, U and castle notches along a reference entity and wraps each one into a named
' CAD symbol. Every Draw routine follows the same path for each copy. It locates points at the
' current distance from glEHandle0 and gdpP0 and adds lines or an arc. It fetches each new handle
' with Last and marks it selected, then tags the first line with XData. Finally it picks an unused
' symbol name, creates the symbol at dp1 and advances the distance. The routines share the
' module-level scratch points, entity handle and symbol counter below, so their values carry from
' one call into the next.
Imports QuanoNix.frmChildEdt
Imports QuanoNix.frmDockerOB
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Module modNotchTools
    '/***********************************************************************
    '/* Module name:
    '/*    modNotchTools
    '/* Product:
    '/*    PDS - Piping Design System.
    '/***********************************************************************/
    Dim LastEntity As Long = -1
    Dim SymName As String = ""
    Dim bReturnVal As Boolean = False
    Dim NtData As Integer = 0

    ''' <summary>
    ''' These fields drive the symbol-name scan. SymCount is only ever incremented in this module,
    ''' so numeric suffixes keep growing across copies, calls and notch kinds.
    ''' </summary>
    Dim SymListCount As Long = 0
    Dim SymPos As Integer = 0
    Dim SymCount As Integer = 0
    Dim sNotchName As String = ""
    Dim sTempSymName As String = ""

    ''' <summary>
    ''' Scratch points shared by the T, V, U and castle routines. They are overwritten on every
    ''' copy, and dpP0 serves within one copy as both an input and an output.
    ''' </summary>
    Dim dpP0 As Point2d = New Point2d()
    Dim dpP1 As Point2d = New Point2d()
    Dim dpP2 As Point2d = New Point2d()
    Dim dpP3 As Point2d = New Point2d()
    Dim ArcMid As Point2d = New Point2d()

    Dim k As Integer = 0

    ''' <summary>
    ''' Spacing added to NtDist between copies: on its own for slits, and plus NDepth for the other
    ''' shapes.
    ''' </summary>
    Dim dNtOffset As Double = 0.125
    ''' <summary>
    ''' Draws NtCopies single-line slits. NtDist is ByRef and grows by dNtOffset per copy, so the
    ''' caller gets back the distance past the last copy. For example, NtDist 2.0 with three copies
    ''' places slits at 2.0, 2.125 and 2.25 and returns 2.375. Zero or negative NtCopies draws
    ''' nothing.
    ''' </summary>
    Friend Sub DrawSlitNotch(ByRef NDepth As Double, ByRef NtDist As Double, ByVal NtCopies As Integer)
        Dim dp1 As Point2d = New Point2d()
        Dim dp2 As Point2d = New Point2d()
        'Slit Notch
        Try
            For i As Integer = 0 To NtCopies - 1

                ' dp1 is taken at NtDist and dp2 at NtDist + NDepth, both relative to the
                ' reference entity glEHandle0 and the point gdpP0.
                LocatePt(glEHandle0, gdpP0, NtDist, dp1)

                LocatePt(glEHandle0, gdpP0, NtDist + NDepth, dp2)

                ' dp2 is replaced by the LinePt result built from dp1 with NDepth and gdRAngle, so
                ' the slit ends at that point rather than at the one just located.
                LinePt(dp1, dp2, NDepth, gdRAngle, dp2)
                AddLineBP(dp1, dp2)
                ' Last yields the handle of the newest entity, the line just added. It is made
                ' current and selected, and it alone receives XData slot 5 set to 1.
                gActiveCAD.Last(LastEntity)
                gActiveCAD.SetCurrentEntity(LastEntity)
                bReturnVal = gActiveCAD.SetSelected(LastEntity, True)
                NtData = 1
                bReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)

                ' Scans every symbol definition to choose a suffix. Each name containing Slit
                ' (case-insensitive) bumps SymCount, and so does an existing placement of Slit
                ' plus the current count. For example, with SymCount 0 and definitions Slit0 and
                ' Frame, the first pass finds Slit and moves to 1. If Slit1 has no placements, the
                ' result is Slit1.
                SymListCount = gActiveCAD.GetSymbolDefinitionCount
                sNotchName = gActiveCAD.GetFirstSymbolDefName
                For k = 0 To SymListCount - 1
                    SymPos = InStr(1, sNotchName, "Slit", vbTextCompare)
                    If SymPos > 0 Then
                        SymCount = SymCount + 1
                    End If
                    sTempSymName = "Slit" & SymCount
                    If gActiveCAD.GetSymbolPlacementCount(sTempSymName) > 0 Then
                        SymCount = SymCount + 1
                    End If
                    sNotchName = gActiveCAD.GetNextSymbolDefName
                Next
                SymName = "Slit" & SymCount
                ' The symbol is inserted at dp1, the start of the slit, and its definition is
                ' flagged not to explode.
                bReturnVal = gActiveCAD.SymbolCreate(SymName, dp1.X, dp1.Y)

                gActiveCAD.SetDoNotExplodeDef(SymName, True)
                gActiveCAD.RedrawTool()
                NtDist = NtDist + dNtOffset
            Next i
        Catch ex As Exception
            ' An exception skips the remaining copies and is reported through GeneralError with
            ' this routine's name. NtDist keeps the value reached so far.
            Dim strProcName As String
            strProcName = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws NtCopies T notches: a stem of depth NDepth and a crossbar of width NWidth. Each copy
    ''' advances the ByRef NtDist by dNtOffset + NDepth. For example, NtDist 1 with NDepth 0.5
    ''' starts the second copy at 1.625.
    ''' </summary>
    Friend Sub DrawTNotch(ByRef NDepth As Double, ByRef NWidth As Double, ByRef NtDist As Double, ByVal NtCopies As Integer)
        Dim dp1 As Point2d = New Point2d()
        Dim dp2 As Point2d = New Point2d()
        Try
            For i As Integer = 0 To NtCopies - 1
                LocatePt(glEHandle0, gdpP0, NtDist, dp1)
                LocatePt(glEHandle0, gdpP0, NtDist + NDepth, dp2)
                LinePt(dp1, dp2, NDepth, gdRAngle, dp2)
                AddLineBP(dp1, dp2)
                gActiveCAD.Last(LastEntity)
                gActiveCAD.SetCurrentEntity(LastEntity)
                bReturnVal = gActiveCAD.SetSelected(LastEntity, True)
                NtData = 1
                bReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)
                ' dpP0 first holds a helper point from LinePt off dp2. dpP1 is then placed using
                ' NWidth/2 from dp2 toward it, and dpP0 is overwritten using NWidth from dpP1
                ' toward dp2. These two points are the crossbar ends.
                LinePt(dp2, dp1, NDepth, gdRAngle, dpP0)
                Locate(dp2, dpP0, NWidth / 2, dpP1)
                Locate(dpP1, dp2, NWidth, dpP0)
                ' The crossbar is selected like the stem but gets no XData tag.
                AddLineBP(dpP0, dpP1)
                gActiveCAD.Last(LastEntity)
                gActiveCAD.SetCurrentEntity(LastEntity)
                bReturnVal = gActiveCAD.SetSelected(LastEntity, True)

                SymListCount = gActiveCAD.GetSymbolDefinitionCount
                sNotchName = gActiveCAD.GetFirstSymbolDefName
                For k = 0 To SymListCount - 1
                    SymPos = InStr(1, sNotchName, "TNotch", vbTextCompare)
                    If SymPos > 0 Then
                        SymCount = SymCount + 1
                    End If
                    sTempSymName = "TNotch" & SymCount
                    If gActiveCAD.GetSymbolPlacementCount(sTempSymName) > 0 Then
                        SymCount = SymCount + 1
                    End If
                    sNotchName = gActiveCAD.GetNextSymbolDefName
                Next
                SymName = "TNotch" & SymCount
                bReturnVal = gActiveCAD.SymbolCreate(SymName, dp1.X, dp1.Y)

                gActiveCAD.SetDoNotExplodeDef(SymName, True)
                gActiveCAD.RedrawTool()
                NtDist = NtDist + dNtOffset + NDepth
            Next i
            Exit Sub
        Catch ex As Exception
            Dim strProcName As String
            strProcName = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws NtCopies V notches as two lines, one from dpP0 and one from dpP1, that meet at dp2.
    ''' The distance advances as in the T notch.
    ''' </summary>
    Friend Sub DrawVNotch(ByRef NDepth As Double, ByRef NWidth As Double, ByRef NtDist As Double, ByVal NtCopies As Integer)
        Dim dp1, dp2 As Point2d
        dp1 = New Point2d()
        dp2 = New Point2d()
        Try
            For i As Integer = 0 To NtCopies - 1
                LocatePt(glEHandle0, gdpP0, NtDist, dp1)
                LocatePt(glEHandle0, gdpP0, NtDist + NDepth, dp2)
                ' dpP0 and dpP1 are derived from the located dp2 before LinePt overwrites it at
                ' the next step. Swapping the order would base them on the recomputed dp2 instead.
                Locate(dp1, dp2, NWidth / 2, dpP0)
                Locate(dpP0, dp1, NWidth, dpP1)
                LinePt(dp1, dp2, NDepth, gdRAngle, dp2)
                AddLineBP(dpP0, dp2)
                gActiveCAD.Last(LastEntity)
                gActiveCAD.SetCurrentEntity(LastEntity)
                bReturnVal = gActiveCAD.SetSelected(LastEntity, True)
                NtData = 1
                ' Only the first leg carries the XData tag; the second leg is just selected.
                bReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)
                AddLineBP(dpP1, dp2)
                gActiveCAD.Last(LastEntity)
                gActiveCAD.SetCurrentEntity(LastEntity)
                bReturnVal = gActiveCAD.SetSelected(LastEntity, True)

                SymListCount = gActiveCAD.GetSymbolDefinitionCount
                sNotchName = gActiveCAD.GetFirstSymbolDefName
                For k = 0 To SymListCount - 1
                    SymPos = InStr(1, sNotchName, "VNotch", vbTextCompare)
                    If SymPos > 0 Then
                        SymCount = SymCount + 1
                    End If
                    sTempSymName = "VNotch" & SymCount
                    If gActiveCAD.GetSymbolPlacementCount(sTempSymName) > 0 Then
                        SymCount = SymCount + 1
                    End If
                    sNotchName = gActiveCAD.GetNextSymbolDefName
                Next
                SymName = "VNotch" & SymCount
                bReturnVal = gActiveCAD.SymbolCreate(SymName, dp1.X, dp1.Y)

                gActiveCAD.SetDoNotExplodeDef(SymName, True)
                gActiveCAD.RedrawTool()
                NtDist = NtDist + dNtOffset + NDepth
            Next i
        Catch ex As Exception
            Dim strProcName As String
            strProcName = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws NtCopies U notches: two side lines joined by a three-point arc. The arc's middle point
    ''' ArcMid lies NDepth + 0.1 from dp1 toward the recomputed dp2.
    ''' </summary>
    Friend Sub DrawUNotch(ByRef NDepth As Double, ByRef NWidth As Double, ByRef NtDist As Double, ByVal NtCopies As Integer)
        Dim dp1 As Point2d = New Point2d()
        Dim dp2 As Point2d = New Point2d()
        Try
            For i As Integer = 0 To NtCopies - 1
                LocatePt(glEHandle0, gdpP0, NtDist, dp1)
                LocatePt(glEHandle0, gdpP0, NtDist + NDepth, dp2)
                ' dpP2 and dpP3 come from the located dp2 before LinePt replaces it. They become
                ' the outer ends of the side lines.
                Locate(dp1, dp2, NWidth / 2, dpP2)
                Locate(dpP2, dp1, NWidth, dpP3)
                LinePt(dp1, dp2, NDepth, gdRAngle, dp2)
                Locate(dp1, dp2, NDepth + 0.1, ArcMid)
                ' dpP0 and dpP1 repeat the T notch crossbar construction around the new dp2 and
                ' become the arc ends. The side lines run from dpP0 to dpP3 and from dpP1 to dpP2.
                LinePt(dp2, dp1, NDepth, gdRAngle, dpP0)
                Locate(dp2, dpP0, NWidth / 2, dpP1)
                Locate(dpP1, dp2, NWidth, dpP0)
                AddLineBP(dpP0, dpP3)
                gActiveCAD.Last(LastEntity)
                gActiveCAD.SetCurrentEntity(LastEntity)
                bReturnVal = gActiveCAD.SetSelected(LastEntity, True)
                NtData = 1
                bReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)
                AddLineBP(dpP1, dpP2)
                gActiveCAD.Last(LastEntity)
                gActiveCAD.SetCurrentEntity(LastEntity)
                bReturnVal = gActiveCAD.SetSelected(LastEntity, True)
                ' The points go to AddArcBP as dpP0, ArcMid, dpP1, so the arc passes through
                ' ArcMid between the two side-line ends.
                AddArcBP(dpP0, ArcMid, dpP1)
                gActiveCAD.Last(LastEntity)
                gActiveCAD.SetCurrentEntity(LastEntity)
                bReturnVal = gActiveCAD.SetSelected(LastEntity, True)

                SymListCount = gActiveCAD.GetSymbolDefinitionCount
                sNotchName = gActiveCAD.GetFirstSymbolDefName
                For k = 0 To SymListCount - 1
                    SymPos = InStr(1, sNotchName, "UNotch", vbTextCompare)
                    If SymPos > 0 Then
                        SymCount = SymCount + 1
                    End If
                    sTempSymName = "UNotch" & SymCount
                    If gActiveCAD.GetSymbolPlacementCount(sTempSymName) > 0 Then
                        SymCount = SymCount + 1
                    End If
                    sNotchName = gActiveCAD.GetNextSymbolDefName
                Next
                SymName = "UNotch" & SymCount
                bReturnVal = gActiveCAD.SymbolCreate(SymName, dp1.X, dp1.Y)

                gActiveCAD.SetDoNotExplodeDef(SymName, True)
                gActiveCAD.RedrawTool()
                NtDist = NtDist + dNtOffset + NDepth
            Next i
        Catch ex As Exception
            Dim strProcName As String
            strProcName = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same points as the U notch but closes with a straight line from dpP0 to dpP1
    ''' instead of an arc. All parameters are ByVal here, so unlike the other routines the advanced
    ''' NtDist is not returned to the caller.
    ''' </summary>
    Friend Sub DrawCastleNotch(ByVal NDepth As Double, ByVal NWidth As Double, ByVal NtDist As Double, ByVal NtCopies As Integer)
        Dim dp1 As Point2d = New Point2d()
        Dim dp2 As Point2d = New Point2d()

        Try
            For i As Integer = 0 To NtCopies - 1

                LocatePt(glEHandle0, gdpP0, NtDist, dp1)
                LocatePt(glEHandle0, gdpP0, NtDist + NDepth, dp2)
                Locate(dp1, dp2, NWidth / 2, dpP2)
                Locate(dpP2, dp1, NWidth, dpP3)
                LinePt(dp1, dp2, NDepth, gdRAngle, dp2)
                LinePt(dp2, dp1, NDepth, gdRAngle, dpP0)
                Locate(dp2, dpP0, NWidth / 2, dpP1)
                Locate(dpP1, dp2, NWidth, dpP0)
                AddLineBP(dpP0, dpP3)
                gActiveCAD.Last(LastEntity)
                gActiveCAD.SetCurrentEntity(LastEntity)
                bReturnVal = gActiveCAD.SetSelected(LastEntity, True)
                NtData = 1
                bReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)
                AddLineBP(dpP1, dpP2)
                gActiveCAD.Last(LastEntity)
                gActiveCAD.SetCurrentEntity(LastEntity)
                bReturnVal = gActiveCAD.SetSelected(LastEntity, True)
                AddLineBP(dpP0, dpP1)
                gActiveCAD.Last(LastEntity)
                gActiveCAD.SetCurrentEntity(LastEntity)
                bReturnVal = gActiveCAD.SetSelected(LastEntity, True)

                SymListCount = gActiveCAD.GetSymbolDefinitionCount
                sNotchName = gActiveCAD.GetFirstSymbolDefName
                For k = 0 To SymListCount - 1
                    SymPos = InStr(1, sNotchName, "Castle", vbTextCompare)
                    If SymPos > 0 Then
                        SymCount = SymCount + 1
                    End If
                    sTempSymName = "Castle" & SymCount
                    If gActiveCAD.GetSymbolPlacementCount(sTempSymName) > 0 Then
                        SymCount = SymCount + 1
                    End If
                    sNotchName = gActiveCAD.GetNextSymbolDefName
                Next
                SymName = "Castle" & SymCount
                bReturnVal = gActiveCAD.SymbolCreate(SymName, dp1.X, dp1.Y)

                gActiveCAD.SetDoNotExplodeDef(SymName, True)
                gActiveCAD.RedrawTool()
                NtDist = NtDist + dNtOffset + NDepth
            Next i
        Catch ex As Exception
            Dim strProcName As String
            strProcName = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
End Module
