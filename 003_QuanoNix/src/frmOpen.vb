Imports System.IO

''' <summary>
''' The open form ("folder view"): the .pat and .dxf files of a folder, Patterns at first, and the
''' season and garment-type filters of the styles.
''' </summary>
Public Class frmOpen

    Private Sub frmOpen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The filter lists are filled once, at load. The folder list is filled again on every
        ' show.
        LoadShowSeasonCombo()
        LoadShowGarmentTypeCombo()
    End Sub

    Private Sub frmOpen_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Nothing is done when the form is hidden. When shown, it reopens the last folder used if
        ' that folder still exists, and otherwise the Patterns folder under the system path.
        If Not Me.Visible Then Exit Sub
        If udtGlobal.LastOpenPath <> "" AndAlso Directory.Exists(udtGlobal.LastOpenPath) Then
            ShowFolder(udtGlobal.LastOpenPath)
        Else
            ShowFolder(gsSystemPath & "\Patterns")
        End If
    End Sub

    ''' <summary>
    ''' Lists the drawings of the folder.
    ''' </summary>
    Friend Sub ShowFolder(ByVal sFolder As String)
        Try
            lblFolder.Text = sFolder
            lstFiles.Items.Clear()
            For Each sFile As String In Directory.GetFiles(sFolder)
                ' ToLower makes the match case-insensitive, so "COAT.PAT" is listed. Only file
                ' names are shown; lblFolder holds the folder that btnOpen_Click joins back to
                ' them.
                If GetFileExtension(sFile).ToLower = ".pat" Or GetFileExtension(sFile).ToLower = ".dxf" Then
                    lstFiles.Items.Add(Path.GetFileName(sFile))
                End If
            Next
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnFolder_Click(sender As Object, e As EventArgs) Handles btnFolder.Click
        ' The dialog starts at the folder shown. Cancel leaves the list as it is.
        FolderDialog.SelectedPath = lblFolder.Text
        If FolderDialog.ShowDialog() = DialogResult.OK Then ShowFolder(FolderDialog.SelectedPath)
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click, lstFiles.DoubleClick
        ' With nothing selected, for example after a double-click on an empty part of the list,
        ' nothing happens.
        If lstFiles.SelectedIndex < 0 Then Exit Sub
        Me.DialogResult = DialogResult.OK
        frmPatterns.OpenDrawingFile(lblFolder.Text & "\" & lstFiles.SelectedItem.ToString)
    End Sub

End Class
