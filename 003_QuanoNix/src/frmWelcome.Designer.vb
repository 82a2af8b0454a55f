<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWelcome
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
        Me.lblWelcome = New System.Windows.Forms.Label()
        Me.btnRecent = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNew = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblWelcome
        '
        Me.lblWelcome.Font = New System.Drawing.Font("Verdana", 14.0!)
        Me.lblWelcome.Location = New System.Drawing.Point(12, 12)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(376, 40)
        Me.lblWelcome.Text = "Welcome"
        Me.lblWelcome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRecent
        '
        Me.btnRecent.Location = New System.Drawing.Point(40, 70)
        Me.btnRecent.Name = "btnRecent"
        Me.btnRecent.Size = New System.Drawing.Size(320, 34)
        Me.btnRecent.Text = "Open a Recent File"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(40, 114)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(320, 34)
        Me.btnNew.Text = "New Drawing"
        '
        'frmWelcome
        '
        Me.ClientSize = New System.Drawing.Size(400, 170)
        Me.Controls.Add(Me.lblWelcome)
        Me.Controls.Add(Me.btnRecent)
        Me.Controls.Add(Me.btnNew)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmWelcome"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welcome"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblWelcome As System.Windows.Forms.Label
    Friend WithEvents btnRecent As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraEditors.SimpleButton
End Class
