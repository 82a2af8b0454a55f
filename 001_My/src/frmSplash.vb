Namespace CameoLYT7

    ''' <summary>
    ''' The splash window shown while the settings load; StartProgram closes it once the main
    ''' window is up.
    ''' </summary>
    Public Class frmSplash
        Inherits DevExpress.XtraEditors.XtraForm

        Public Sub New()
            Me.FormBorderStyle = FormBorderStyle.None
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.ShowInTaskbar = False
            Me.Size = New Size(420, 160)
            Me.Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                                            .Font = New Font("Verdana", 14.0!), .Text = "Pattern Design" & vbCrLf & "Loading..."})
        End Sub

    End Class

End Namespace
