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

End Module
