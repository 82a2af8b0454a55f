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
        Me.lblFolder = New System.Windows.Forms.Label()
        Me.btnFolder = New DevExpress.XtraEditors.SimpleButton()
        Me.lstFiles = New DevExpress.XtraEditors.ListBoxControl()
        Me.btnOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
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
        'lblFolder
        '
        Me.lblFolder.AutoEllipsis = True
        Me.lblFolder.Location = New System.Drawing.Point(12, 50)
        Me.lblFolder.Name = "lblFolder"
        Me.lblFolder.Size = New System.Drawing.Size(660, 22)
        '
        'btnFolder
        '
        Me.btnFolder.Location = New System.Drawing.Point(680, 46)
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.Size = New System.Drawing.Size(108, 26)
        Me.btnFolder.Text = "Folder..."
        '
        'lstFiles
        '
        Me.lstFiles.Location = New System.Drawing.Point(12, 80)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(776, 360)
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(580, 455)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(100, 30)
        Me.btnOpen.Text = "Open"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(688, 455)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCancel.Text = "Cancel"
        '
        'frmOpen
        '
        Me.AcceptButton = Me.btnOpen
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.lblShowSeason)
        Me.Controls.Add(Me.cboShowSeason)
        Me.Controls.Add(Me.lblShowGarment)
        Me.Controls.Add(Me.cboShowGarment)
        Me.Controls.Add(Me.lblFolder)
        Me.Controls.Add(Me.btnFolder)
        Me.Controls.Add(Me.lstFiles)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "frmOpen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Open File"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblShowSeason As System.Windows.Forms.Label
    Friend WithEvents cboShowSeason As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblShowGarment As System.Windows.Forms.Label
    Friend WithEvents cboShowGarment As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblFolder As System.Windows.Forms.Label
    Friend WithEvents btnFolder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lstFiles As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
End Class
