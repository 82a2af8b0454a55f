''' <summary>
''' The drawing window: an MDI child of frmMain holding the active drawing gActiveCAD.
''' </summary>
Public Class frmPatterns

    Private Sub frmPatterns_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        OpenFromWelcome()
    End Sub

    Private Sub gActiveCAD_DrawingChanged(sender As Object, e As EventArgs) Handles gActiveCAD.DrawingChanged
        gbDrawingHasChanged = True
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
