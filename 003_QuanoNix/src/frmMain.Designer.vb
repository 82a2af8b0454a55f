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
        Me.mnuTapeMeasure = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLearn = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPatternDesign = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuObjects = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMeasure = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblCmd = New System.Windows.Forms.Label()
        Me.barMain = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barProperties = New DevExpress.XtraBars.Bar()
        Me.sbcboType = New DevExpress.XtraBars.BarEditItem()
        Me.sbColorEdit = New DevExpress.XtraBars.BarEditItem()
        Me.sbcboWidth = New DevExpress.XtraBars.BarEditItem()
        Me.sbcboStyle = New DevExpress.XtraBars.BarEditItem()
        Me.txtCopyLength = New DevExpress.XtraBars.BarEditItem()
        Me.ricboStyle = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ricboType = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.riColorEdit = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.ricboWidth = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.barMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuTools, Me.mnuHelpMenu})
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
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPatternDesign, Me.mnuObjects, Me.mnuMeasure, Me.mnuTapeMeasure, Me.mnuLayoutBlock, Me.mnuFactorySettings})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Text = "&Tools"
        '
        'mnuPatternDesign
        '
        Me.mnuPatternDesign.Name = "mnuPatternDesign"
        Me.mnuPatternDesign.Text = "&Pattern Design"
        '
        'mnuObjects
        '
        Me.mnuObjects.Name = "mnuObjects"
        Me.mnuObjects.Text = "&Objects"
        '
        'mnuMeasure
        '
        Me.mnuMeasure.Name = "mnuMeasure"
        Me.mnuMeasure.Text = "&Measure"
        '
        'mnuTapeMeasure
        '
        Me.mnuTapeMeasure.Name = "mnuTapeMeasure"
        Me.mnuTapeMeasure.Text = "Tape &Measure"
        '
        'mnuHelpMenu
        '
        Me.mnuHelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLearn, Me.mnuHelp})
        Me.mnuHelpMenu.Name = "mnuHelpMenu"
        Me.mnuHelpMenu.Text = "&Help"
        '
        'mnuLearn
        '
        Me.mnuLearn.Name = "mnuLearn"
        Me.mnuLearn.Text = "&Learning Pattern Design"
        '
        'mnuHelp
        '
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "&Help"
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
        'barMain
        '
        Me.barMain.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barProperties})
        Me.barMain.Form = Me
        Me.barMain.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.sbcboType, Me.sbColorEdit, Me.sbcboWidth, Me.sbcboStyle, Me.txtCopyLength})
        Me.barMain.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ricboStyle})
        '
        'barProperties
        '
        Me.barProperties.BarName = "Properties"
        Me.barProperties.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.barProperties.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.sbcboType, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.sbColorEdit, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.sbcboWidth, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.sbcboStyle, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.txtCopyLength, DevExpress.XtraBars.BarItemPaintStyle.Caption)})
        Me.barProperties.Text = "Properties"
        '
        'sbcboType
        '
        Me.sbcboType.Caption = "Type:"
        Me.sbcboType.Edit = Me.ricboType
        Me.sbcboType.Name = "sbcboType"
        '
        'sbColorEdit
        '
        Me.sbColorEdit.Caption = "Color:"
        Me.sbColorEdit.Edit = Me.riColorEdit
        Me.sbColorEdit.Name = "sbColorEdit"
        '
        'sbcboWidth
        '
        Me.sbcboWidth.Caption = "Width:"
        Me.sbcboWidth.Edit = Me.ricboWidth
        Me.sbcboWidth.Name = "sbcboWidth"
        '
        'sbcboStyle
        '
        Me.sbcboStyle.Caption = "Style:"
        Me.sbcboStyle.Edit = Me.ricboStyle
        Me.sbcboStyle.Name = "sbcboStyle"
        '
        'txtCopyLength
        '
        Me.txtCopyLength.Caption = "Length:"
        Me.txtCopyLength.Name = "txtCopyLength"
        '
        'ricboStyle
        '
        Me.ricboStyle.Items.AddRange(New Object() {"Solid", "Dash", "Dot", "Dash Dot", "Dash Dot Dot", "Long Dash", "Center", "Phantom"})
        Me.ricboStyle.Name = "ricboStyle"
        '
        'ricboType
        '
        Me.ricboType.Items.AddRange(frmDockerOB.PatTypeNames)
        Me.ricboType.Name = "ricboType"
        '
        'riColorEdit
        '
        Me.riColorEdit.Name = "riColorEdit"
        '
        'ricboWidth
        '
        Me.ricboWidth.Items.AddRange(New Object() {0, 1, 2, 3, 4, 5, 6, 7})
        Me.ricboWidth.Name = "ricboWidth"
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
        CType(Me.barMain, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents mnuPatternDesign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuObjects As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMeasure As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTapeMeasure As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLearn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblCmd As System.Windows.Forms.Label
    Friend WithEvents barMain As DevExpress.XtraBars.BarManager
    Friend WithEvents barProperties As DevExpress.XtraBars.Bar
    Friend WithEvents sbcboType As DevExpress.XtraBars.BarEditItem
    Friend WithEvents sbColorEdit As DevExpress.XtraBars.BarEditItem
    Friend WithEvents sbcboWidth As DevExpress.XtraBars.BarEditItem
    Friend WithEvents sbcboStyle As DevExpress.XtraBars.BarEditItem
    Friend WithEvents txtCopyLength As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ricboStyle As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ricboType As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents riColorEdit As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents ricboWidth As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
