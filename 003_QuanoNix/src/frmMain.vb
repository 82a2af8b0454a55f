''' <summary>
''' The main window: the MDI parent of the drawing window, its menu, the command line and the
''' autosave timer.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Location = udtGlobal.formMainPt
            Me.Size = udtGlobal.formMainSize
            Me.WindowState = udtGlobal.WindowState

            frmPatterns.MdiParent = Me
            frmPatterns.WindowState = FormWindowState.Maximized
            frmPatterns.Show()
            frmWelcome.Show(Me)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ExitCameo()
        e.Cancel = Not gbProgramClosing
    End Sub

    Private Sub TimerSave_Tick(sender As Object, e As EventArgs) Handles TimerSave.Tick
        AutoBackupFiles()
        AutoSavePDS()
    End Sub

    Private Sub mnuNew_Click(sender As Object, e As EventArgs) Handles mnuNew.Click
        ClearCurrentDrawing()
    End Sub

    Private Sub mnuOpen_Click(sender As Object, e As EventArgs) Handles mnuOpen.Click
        OpenDrawing()
    End Sub

    Private Sub mnuRecent_Click(sender As Object, e As EventArgs) Handles mnuRecent.Click
        AddHandler frmRecent.Disposed, Sub() frmPatterns.OpenFromWelcome()
        frmRecent.Show()
    End Sub

    Private Sub mnuSaveAs_Click(sender As Object, e As EventArgs) Handles mnuSaveAs.Click
        SaveFileAs()
    End Sub

    Private Sub mnuPrint_Click(sender As Object, e As EventArgs) Handles mnuPrint.Click
        PrintDrawing()
    End Sub

    ''' <summary>
    ''' Reprints a print file that the print kept in the reprint folder.
    ''' </summary>
    Private Sub mnuReprint_Click(sender As Object, e As EventArgs) Handles mnuReprint.Click
        Using dlg As New OpenFileDialog With {.InitialDirectory = gsReprintPath, .Title = "Reprint"}
            If dlg.ShowDialog() = DialogResult.OK Then RePrintStyle(dlg.FileName)
        End Using
    End Sub

    Private Sub mnuCutFile_Click(sender As Object, e As EventArgs) Handles mnuCutFile.Click
        CutDrawing()
    End Sub

    Private Sub mnuLayoutBlock_Click(sender As Object, e As EventArgs) Handles mnuLayoutBlock.Click
        CreateLayoutBlocks()
    End Sub

    Private Sub mnuExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        ExitCameo()
    End Sub

    Private Sub mnuFactorySettings_Click(sender As Object, e As EventArgs) Handles mnuFactorySettings.Click
        FactorySettings()
    End Sub

End Class
