''' <summary>
''' Flips the selection in place by zooming to it, mirroring across a line through the centre of
''' that view, then restoring the zoom, clearing the selection and resetting the active tool.
''' Exceptions go to GeneralError with the method's name.
''' </summary>
Module modRotateTools

    Friend Sub FlipSelected()
        Dim ptZoomLL As Point2d
        Dim ptZoomUR As Point2d
        Dim ptMirror2 As Point2d
        Dim ptCenter As Point2d
        Dim bResult As Boolean

        Try

            'Zoom layout
            gActiveCAD.ZoomSelectedTool()

            Call GetCurrentZoomBP(ptZoomLL, ptZoomUR)
            ptCenter.X = ptZoomLL.X + ((ptZoomUR.X - ptZoomLL.X) / 2)
            ptCenter.Y = ptZoomLL.Y + ((ptZoomUR.Y - ptZoomLL.Y) / 2)

            ' Tool 2083 puts the second point one unit right of centre, giving a horizontal axis;
            ' 2089 puts it one unit up, giving a vertical axis. A view of (0,0)-(10,4) gives
            ' centre (5,2) and a second point of (6,2) or (5,3).
            Select Case glCurrUserTool
                Case 2083
                    ptMirror2.X = ptCenter.X + 1
                    ptMirror2.Y = ptCenter.Y

                Case 2089
                    ptMirror2.X = ptCenter.X
                    ptMirror2.Y = ptCenter.Y + 1
            End Select

            MirrorSelectedBP(ptCenter, ptMirror2, False)

            'Set back to original zoom
            gActiveCAD.ZoomPreviousTool()

            bResult = gActiveCAD.DeSelectAll()
            gActiveCAD.AbortOperation()

            'Set current tool to previous tool so user doesn't have to click twice to undo command
            glPrevUserTool = glCurrUserTool
            glCurrUserTool = toolNone
            lblCmd.Text = ""

        Catch ex As Exception
            Dim strErr As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strErr, ex)
        End Try
    End Sub

End Module
