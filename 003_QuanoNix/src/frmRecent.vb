' Lists recent files that still exist, previews the selected one in the CAD control, and opens it
' by filling global settings and showing the patterns form inside the main window. Load fills the
' list while bIsLoading is True, so selection events raised then skip the preview. Selecting an
' item clears the drawing and loads the file by its extension, then zooms to fit. Opening reads
' the list text into the globals, disposes this form and the welcome form, then shows the patterns
' form.
Imports System.IO
Imports CADEngine.NET

Public Class frmRecent

    Dim bRecentFile As Boolean = False
    Dim bFindFile As Boolean = False
    Dim sFileName As String = ""
    Dim sPathName As String = ""
    ''' <summary>
    ''' Starts True so any SelectedIndexChanged raised before Load finishes returns without
    ''' previewing.
    ''' </summary>
    Dim bIsLoading As Boolean = True

    Private Sub frmRecent_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim iFile As Integer

            bIsLoading = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.Text = udtGlobal.ProgramTitle & ": Open File"

            CAD1.SetConstructionPoint(False)

            CAD1.RedrawTool()

            CAD1.ShowScrollBars(False)
            CAD1.SetAutoFocus(False)

            lstRecentFiles.Items.Clear()

            GetRecentFiles()

            ' Slots 0 to 19 are read; empty slots and paths no longer on disk are skipped, so the
            ' list can hold fewer than twenty entries.
            For iFile = 0 To 19
                If gsRecentFiles(iFile) <> "" Then
                    If File.Exists(gsRecentFiles(iFile)) = True Then
                        Me.lstRecentFiles.Items.Add(gsRecentFiles(iFile))
                    End If
                End If
            Next iFile

            ' The change event this may raise is ignored because bIsLoading is still True.
            lstRecentFiles.SelectedIndex = -1

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            ' Cleared in Finally so previews still work if Load failed part way.
            bIsLoading = False
        End Try
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        OpenFileFromWelcome()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    Private Sub lstRecentFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstRecentFiles.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        Dim sShowFile As String = ""
        Dim bDisplay As Boolean = False
        Dim sImageName As String = ""

        ' reset cad window
        CAD1.ClearDrawing()

        If lstRecentFiles.SelectedItems.Count = 1 Then

            sShowFile = lstRecentFiles.SelectedItem.ToString
            udtGlobal.FileExt = GetFileExtension(sShowFile).ToLower

            Select Case udtGlobal.FileExt
                Case ".bmp", ".jpg", ".jpeg", ".png"
                    ' sImageName is empty here, so only the selected path is passed.
                    bDisplay = CAD1.AddBitmapEntity(sImageName & sShowFile)

                Case ".dxf"
                    bDisplay = CAD1.LoadDXF(sShowFile)

                ' Any other extension, or none, is loaded as LAS.
                Case Else
                    bDisplay = CAD1.LoadLAS(sShowFile)
            End Select

            ' set window to fully view the image using current scaling
            CAD1.ZoomAllTool()

        End If

        bRecentFile = True
        bFindFile = False

    End Sub

    Private Sub lblShowFiles_Click(sender As Object, e As EventArgs) Handles lblShowFiles.Click
        gbShowAllFiles = True
    End Sub

    Private Sub OpenFileFromWelcome()

        Dim sFullName As String = ""

        Try
            ' With no selection, Open does nothing and both forms stay.
            If lstRecentFiles.SelectedIndex = -1 Then Exit Sub
            frmWelcome.Dispose()

            Me.Hide()

            sFullName = Trim(lstRecentFiles.Text)
            udtGlobal.LastOpenPath = GetDirectoryName(sFullName)
            ' For D:\Jobs\Part.DXF this gives D:\Jobs\ as CurrPath.
            udtGlobal.CurrPath = udtGlobal.LastOpenPath & "\"
            udtGlobal.FileExt = GetFileExtension(sFullName).ToLower
            ' The name is rebuilt with the lowercased extension, so Part.DXF becomes Part.dxf.
            gsDrawingName = GetFileNameWithoutExtension(sFullName) & udtGlobal.FileExt
            udtGlobal.OpenPDSFromWelcome = True
            udtGlobal.OpenStyleName = sFullName
            Me.Dispose()
            frmPatterns.MdiParent = frmMain
            frmPatterns.WindowState = FormWindowState.Maximized
            frmPatterns.Show()
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Class
