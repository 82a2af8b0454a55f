''' <summary>
''' The drawing window: an MDI child of frmMain holding the active drawing gActiveCAD.
''' </summary>
Public Class frmPatterns

    Private Sub frmPatterns_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        OpenFromWelcome()
    End Sub

    ''' <summary>
    ''' The drawing window stays while the program runs: its X does not close it.
    ''' </summary>
    Private Sub frmPatterns_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing And Not gbProgramClosing Then e.Cancel = True
    End Sub

    Private Sub gActiveCAD_DrawingChanged(sender As Object, e As EventArgs) Handles gActiveCAD.DrawingChanged
        gbDrawingHasChanged = True
    End Sub

    ''' <summary>
    ''' A click while the engine runs the user tool: Place Symbol puts its copies there, the align
    ''' tools take their points, and the other tools take it as their picked point and line
    ''' (gdpP0, glEHandle0), the line joining the selection; measuring takes a second point
    ''' (gdpP1) and measures again.
    ''' </summary>
    Private Sub gActiveCAD_UserToolClick(ByVal dX As Double, ByVal dY As Double, ByVal lHandle As Long) Handles gActiveCAD.UserToolClick
        Dim dpClick As New Point2d With {.X = dX, .Y = dY}

        Try
            glClickCount += 1
            Select Case glCurrUserTool
                Case eToolNum.SYMBOLPLACE
                    gdpP0 = dpClick
                    frmDockerOB.PlaceSymbolCopies()
                Case eToolNum.ALIGN2PT, eToolNum.ALIGN1PT
                    AlignClick(dpClick)
                Case Else
                    If glClickCount Mod 2 = 0 And (glCurrUserTool = eToolNum.MEASURE Or glCurrUserTool = eToolNum.MEASUREXY Or glCurrUserTool = eToolNum.MEASUREANGLE) Then
                        gdpP1 = dpClick
                    Else
                        gdpP0 = dpClick
                    End If
                    If lHandle <> 0 Then
                        glEHandle0 = lHandle
                        gActiveCAD.SetSelected(lHandle, True)
                    End If
                    If glCurrUserTool = eToolNum.MEASURE Or glCurrUserTool = eToolNum.MEASUREXY Or glCurrUserTool = eToolNum.MEASUREANGLE Then MeasureSelection()
            End Select
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The align tools turn the selection about the first click (gdpAlignPt0) so that the
    ''' direction to the second click (gdpAlignPt1) turns into the direction to the third
    ''' (ALIGN2PT) or lies level (ALIGN1PT); the points and the tool are kept for UnAlignEvent.
    ''' </summary>
    Private Sub AlignClick(ByVal dpClick As Point2d)
        Select Case glClickCount
            Case 1
                gdpAlignPt0 = dpClick
                gdpAlignPt2 = dpClick
                lblCmd.Text = "Click a point on the selection."
                Exit Sub
            Case 2
                gdpAlignPt1 = dpClick
                If glCurrUserTool = eToolNum.ALIGN2PT Then
                    lblCmd.Text = "Click where that point's direction goes."
                    Exit Sub
                End If
                gdpAlignPt3.X = gdpAlignPt0.X + Math.Sqrt((dpClick.X - gdpAlignPt0.X) ^ 2 + (dpClick.Y - gdpAlignPt0.Y) ^ 2)
                gdpAlignPt3.Y = gdpAlignPt0.Y
            Case Else
                gdpAlignPt3 = dpClick
        End Select
        AlignSelectedBP(gdpAlignPt0, gdpAlignPt1, gdpAlignPt0, gdpAlignPt3)
        glPrevAlignTool = glCurrUserTool
        glCurrUserTool = toolNone
        gActiveCAD.SelectionTool()
        lblCmd.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the file that frmRecent chose (udtGlobal.OpenStyleName) when it set
    ''' OpenPDSFromWelcome.
    ''' </summary>
    Friend Sub OpenFromWelcome()
        If udtGlobal.OpenPDSFromWelcome Then
            udtGlobal.OpenPDSFromWelcome = False
            OpenDrawingFile(udtGlobal.OpenStyleName)
        End If
    End Sub

    ''' <summary>
    ''' Loads a .pat or .dxf file into the drawing, names the drawing after it and puts it in the
    ''' recent list.
    ''' </summary>
    Friend Sub OpenDrawingFile(ByVal sFullName As String)
        Dim bLoaded As Boolean = False

        Try
            udtGlobal.FileExt = GetFileExtension(sFullName).ToLower
            If udtGlobal.FileExt = ".dxf" Then
                bLoaded = gActiveCAD.LoadDXF(sFullName)
            Else
                bLoaded = gActiveCAD.LoadLAS(sFullName)
            End If
            If bLoaded = False Then Exit Sub

            udtGlobal.LastOpenPath = GetDirectoryName(sFullName)
            udtGlobal.CurrPath = udtGlobal.LastOpenPath & "\"
            gsDrawingName = GetFileNameWithoutExtension(sFullName) & udtGlobal.FileExt
            sbDrawingName.Caption = "Drawing Name:  " & gsDrawingName
            Me.Text = gsDrawingName
            gActiveCAD.ZoomAllTool()
            WriteRecentFiles(sFullName)
            gbDrawingHasChanged = False

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Class
