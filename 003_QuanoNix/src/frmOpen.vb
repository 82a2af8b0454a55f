''' <summary>
''' The open form ("folder view"): the season and garment-type filters of the styles.
''' </summary>
Public Class frmOpen

    Private Sub frmOpen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadShowSeasonCombo()
        LoadShowGarmentTypeCombo()
    End Sub

End Class
