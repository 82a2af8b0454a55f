''' <summary>
''' The welcome form shown over the main window at the start: open a recent file or go on with
''' the empty drawing.
''' </summary>
Public Class frmWelcome

    Private Sub btnRecent_Click(sender As Object, e As EventArgs) Handles btnRecent.Click
        AddHandler frmRecent.Disposed, Sub() frmPatterns.OpenFromWelcome()
        frmRecent.Show()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Me.Dispose()
    End Sub

End Class
