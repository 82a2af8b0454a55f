<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPatterns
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
        Me.gActiveCAD = New CADEngine.NET.CADControl()
        Me.SD1 = New System.Windows.Forms.SaveFileDialog()
        Me.barStatus = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.sbDrawingName = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gActiveCAD
        '
        Me.gActiveCAD.BackColor = System.Drawing.Color.White
        Me.gActiveCAD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gActiveCAD.Name = "gActiveCAD"
        '
        'barStatus
        '
        Me.barStatus.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barStatus.Form = Me
        Me.barStatus.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.sbDrawingName})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Status"
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.sbDrawingName, DevExpress.XtraBars.BarItemPaintStyle.Caption)})
        Me.Bar1.Text = "Status"
        '
        'sbDrawingName
        '
        Me.sbDrawingName.Caption = "Drawing Name:  Drawing 1"
        Me.sbDrawingName.Name = "sbDrawingName"
        '
        'frmPatterns
        '
        Me.ClientSize = New System.Drawing.Size(1200, 800)
        Me.Controls.Add(Me.gActiveCAD)
        Me.Name = "frmPatterns"
        Me.Text = "Drawing 1"
        CType(Me.barStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gActiveCAD As CADEngine.NET.CADControl
    Friend WithEvents SD1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents barStatus As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents sbDrawingName As DevExpress.XtraBars.BarStaticItem
End Class
