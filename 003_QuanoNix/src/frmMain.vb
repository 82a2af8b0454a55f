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

    Private Sub mnuExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        ExitCameo()
    End Sub

    Private Sub mnuFactorySettings_Click(sender As Object, e As EventArgs) Handles mnuFactorySettings.Click
        FactorySettings()
    End Sub

End Class
