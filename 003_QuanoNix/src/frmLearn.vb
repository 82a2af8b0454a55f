Public Class frmLearn

    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private bIsLoading As Boolean = False
    Private sTutorialsPath As String = gsSystemPath & "\Help\Learning\"

    Private sModule As String = ""
    Private sHelpItem As String = ""
    Private sNodeText As String = ""

    Private Sub frmLearn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' Shrink the form to fit smaller screens, leaving a 100 pixel margin; a 1024 wide
            ' display gives a 924 wide form.
            If udtDisplay.Width < 1200 Then
                Me.Width = udtDisplay.Width - 100
            End If

            If udtDisplay.Height < 825 Then
                Me.Height = udtDisplay.Height - 100
            End If

            udtContents.All = True
            LoadLearnControlArrays()
            SetLearnPDSHelpTree()
            tvContents.ExpandAll()

            '   Load the html used for help
            GenerateIndexHelpHTML(sModule, sHelpItem)
            ' Navigate only if generation produced the file; otherwise the page stays blank.
            If (IO.File.Exists(gsHelpHTML)) Then
                webContents.Navigate(gsHelpHTML)
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' Cleared in Finally so the flag is reset even when a load step throws.
            bIsLoading = False
        End Try
    End Sub

    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.ItemClick

    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.ItemClick

    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        Me.Dispose()
    End Sub

End Class
