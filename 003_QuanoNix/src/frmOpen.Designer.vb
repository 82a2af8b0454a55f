<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpen
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblShowSeason = New System.Windows.Forms.Label()
        Me.cboShowSeason = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblShowGarment = New System.Windows.Forms.Label()
        Me.cboShowGarment = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SuspendLayout()
        '
        'lblShowSeason
        '
        Me.lblShowSeason.Location = New System.Drawing.Point(12, 15)
        Me.lblShowSeason.Name = "lblShowSeason"
        Me.lblShowSeason.Size = New System.Drawing.Size(90, 20)
        Me.lblShowSeason.Text = "Season:"
        '
        'cboShowSeason
        '
        Me.cboShowSeason.Location = New System.Drawing.Point(110, 12)
        Me.cboShowSeason.Name = "cboShowSeason"
        Me.cboShowSeason.Size = New System.Drawing.Size(200, 22)
        '
        'lblShowGarment
        '
        Me.lblShowGarment.Location = New System.Drawing.Point(330, 15)
        Me.lblShowGarment.Name = "lblShowGarment"
        Me.lblShowGarment.Size = New System.Drawing.Size(90, 20)
        Me.lblShowGarment.Text = "Garment:"
        '
        'cboShowGarment
        '
        Me.cboShowGarment.Location = New System.Drawing.Point(428, 12)
        Me.cboShowGarment.Name = "cboShowGarment"
        Me.cboShowGarment.Size = New System.Drawing.Size(200, 22)
        '
        'frmOpen
        '
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.lblShowSeason)
        Me.Controls.Add(Me.cboShowSeason)
        Me.Controls.Add(Me.lblShowGarment)
        Me.Controls.Add(Me.cboShowGarment)
        Me.Name = "frmOpen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Open File"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblShowSeason As System.Windows.Forms.Label
    Friend WithEvents cboShowSeason As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblShowGarment As System.Windows.Forms.Label
    Friend WithEvents cboShowGarment As DevExpress.XtraEditors.ComboBoxEdit
End Class
