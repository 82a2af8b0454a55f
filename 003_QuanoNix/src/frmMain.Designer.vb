<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.TimerSave = New System.Windows.Forms.Timer(Me.components)
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReprint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCutFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLayoutBlock = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFactorySettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblCmd = New System.Windows.Forms.Label()
        Me.mnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuTools})
        Me.mnuMain.Name = "mnuMain"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuRecent, Me.mnuSaveAs, Me.mnuPrint, Me.mnuReprint, Me.mnuCutFile, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.Text = "&New"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Text = "&Open..."
        '
        'mnuRecent
        '
        Me.mnuRecent.Name = "mnuRecent"
        Me.mnuRecent.Text = "&Recent Files..."
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.Text = "Save &As..."
        '
        'mnuPrint
        '
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Text = "&Print..."
        '
        'mnuReprint
        '
        Me.mnuReprint.Name = "mnuReprint"
        Me.mnuReprint.Text = "Re&print..."
        '
        'mnuCutFile
        '
        Me.mnuCutFile.Name = "mnuCutFile"
        Me.mnuCutFile.Text = "&Cut File"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "E&xit"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLayoutBlock, Me.mnuFactorySettings})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Text = "&Tools"
        '
        'mnuLayoutBlock
        '
        Me.mnuLayoutBlock.Name = "mnuLayoutBlock"
        Me.mnuLayoutBlock.Text = "&Layout Block"
        '
        'mnuFactorySettings
        '
        Me.mnuFactorySettings.Name = "mnuFactorySettings"
        Me.mnuFactorySettings.Text = "&Factory Settings"
        '
        'lblCmd
        '
        Me.lblCmd.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblCmd.Name = "lblCmd"
        Me.lblCmd.Size = New System.Drawing.Size(1300, 22)
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(1300, 900)
        Me.Controls.Add(Me.lblCmd)
        Me.Controls.Add(Me.mnuMain)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pattern Design"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TimerSave As System.Windows.Forms.Timer
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRecent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReprint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCutFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLayoutBlock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFactorySettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblCmd As System.Windows.Forms.Label
End Class
