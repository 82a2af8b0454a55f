<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmStyle
    Inherits DevExpress.XtraEditors.XtraForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    'Style chooser, units, style name
    Friend WithEvents cboStyle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboUnits As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblStyleName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStyle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUnits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlTop As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents tabStyle As System.Windows.Forms.TabControl
    Friend WithEvents pgSketch As System.Windows.Forms.TabPage
    Friend WithEvents gsDrawFrontCAD As CADEngine.NET.CADControl
    Friend WithEvents gsDrawBackCAD As CADEngine.NET.CADControl
    Friend WithEvents pgNeckline As System.Windows.Forms.TabPage
    Friend WithEvents pgCollar As System.Windows.Forms.TabPage
    Friend WithEvents pgClosures As System.Windows.Forms.TabPage
    Friend WithEvents pgBody As System.Windows.Forms.TabPage
    Friend WithEvents pgYokes As System.Windows.Forms.TabPage
    Friend WithEvents pgSleeves As System.Windows.Forms.TabPage
    Friend WithEvents pgPants As System.Windows.Forms.TabPage

    'Controls the 002 modules use
    Friend WithEvents btnBArmReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBNeckReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBPantReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFArmReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFNeckReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFPantReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkBKickPleat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBYoke As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBeltBack As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBeltFront As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCasing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCbBoxPleat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCollarBand As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDetachableSleeve As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFYoke As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPantGusset As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShoulderPlacket As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSleeveGusset As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbArmhole As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBNeckDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBUDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBYokeDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBeltWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbButton As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCasingWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCbExtension As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCfExtension As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbChestEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCollar As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCollarBandHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCollarBandWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCollarPoints As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCollarSpread As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCrotchEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCrotchWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbDartWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFCrotchExt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFHemDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFNeckDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFUDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFYokeDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFacings As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFlare As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHemCir As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHemWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHipDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHipEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbHipShape As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbKickPleat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbKneeDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbKneeWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbLapelAngle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbLapelWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbNeckPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbNeckSplit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbNeckWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbNotchAngle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbNotchDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbNotchPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbNotchWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantHemMove As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPeakDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPleatWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbRaiseWaistline As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbRuffleWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShoulderDartPos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShoulderHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShoulderLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbShoulderPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSideArmPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveCapHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveCuffLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveCuffWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveElbowCirc As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveElbowDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveFlare As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveHemCir As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveHemWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleevePleatWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbTummyAdj As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbWaistEase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmdCapDown As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCapReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCapUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents seBArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seBArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seBNeckLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seBNeckUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seBPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seBPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFNeckLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFNeckUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFPantUpDown As DevExpress.XtraEditors.SpinEdit

    'The option-button groups (their buttons are named Group_Number, e.g. CollarBtns_18)
    Friend ReadOnly OptionGroups As New Dictionary(Of String, OptionButtonArray)

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SuspendLayout()
        Me.Text = "Style Design"
        Me.Name = "frmStyle"
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.StartPosition = FormStartPosition.CenterScreen

        'Top row: style chooser, units, style name
        Me.pnlTop = New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34, .Padding = New Padding(4)}
        Me.lblStyle = New DevExpress.XtraEditors.LabelControl With {.Text = "Style", .AutoSize = True, .Margin = New Padding(3, 6, 3, 3)}
        Me.cboStyle = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cboStyle", .Width = 260}
        Me.cboStyle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboStyle.Properties.DropDownRows = 20
        Me.lblUnits = New DevExpress.XtraEditors.LabelControl With {.Text = "Units", .AutoSize = True, .Margin = New Padding(12, 6, 3, 3)}
        Me.cboUnits = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cboUnits", .Width = 110}
        Me.cboUnits.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboUnits.Properties.Items.AddRange(New Object() {"Inches", "Centimetres"})
        Me.lblStyleName = New DevExpress.XtraEditors.LabelControl With {.Name = "lblStyleName", .AutoSize = True, .Margin = New Padding(12, 6, 3, 3)}
        Me.pnlTop.Controls.AddRange(New Control() {Me.lblStyle, Me.cboStyle, Me.lblUnits, Me.cboUnits, Me.lblStyleName})

        Me.tabStyle = New TabControl With {.Name = "tabStyle", .Dock = DockStyle.Fill}

        'Sketch page: the front and back sketches side by side
        Me.pgSketch = New TabPage("Sketch") With {.Name = "pgSketch"}
        Dim tblSketch As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = 1}
        tblSketch.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        tblSketch.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        Me.gsDrawFrontCAD = New CADEngine.NET.CADControl With {.Name = "gsDrawFrontCAD", .Dock = DockStyle.Fill, .BackColor = Color.White}
        Me.gsDrawBackCAD = New CADEngine.NET.CADControl With {.Name = "gsDrawBackCAD", .Dock = DockStyle.Fill, .BackColor = Color.White}
        tblSketch.Controls.Add(Me.gsDrawFrontCAD, 0, 0)
        tblSketch.Controls.Add(Me.gsDrawBackCAD, 1, 0)
        Me.pgSketch.Controls.Add(tblSketch)
        Me.tabStyle.TabPages.Add(Me.pgSketch)

        Dim flow As FlowLayoutPanel
        Dim grp As DevExpress.XtraEditors.GroupControl

        'Neckline page
        Me.pgNeckline = New TabPage("Neckline") With {.Name = "pgNeckline"}
        flow = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Me.pgNeckline.Controls.Add(flow)
        Me.tabStyle.TabPages.Add(Me.pgNeckline)
        flow.Controls.Add(AddOptionGroup("FNeckBtns"))
        flow.Controls.Add(AddOptionGroup("BNeckBtns"))
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Settings"}
        Me.cmbFNeckDepth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbFNeckDepth", .Width = 90}
        AddSettingRow(grp, "Front neck depth", Me.cmbFNeckDepth)
        Me.cmbBNeckDepth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbBNeckDepth", .Width = 90}
        AddSettingRow(grp, "Back neck depth", Me.cmbBNeckDepth)
        Me.cmbNeckWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbNeckWidth", .Width = 90}
        AddSettingRow(grp, "Neck width", Me.cmbNeckWidth)
        Me.cmbNeckPoint = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbNeckPoint", .Width = 90}
        AddSettingRow(grp, "Neck point", Me.cmbNeckPoint)
        Me.cmbNeckSplit = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbNeckSplit", .Width = 90}
        AddSettingRow(grp, "Neck split", Me.cmbNeckSplit)
        Me.seFNeckUpDown = New DevExpress.XtraEditors.SpinEdit With {.Name = "seFNeckUpDown", .Width = 90}
        AddSettingRow(grp, "Front neck up/down", Me.seFNeckUpDown)
        Me.seFNeckLeftRight = New DevExpress.XtraEditors.SpinEdit With {.Name = "seFNeckLeftRight", .Width = 90}
        AddSettingRow(grp, "Front neck left/right", Me.seFNeckLeftRight)
        Me.seBNeckUpDown = New DevExpress.XtraEditors.SpinEdit With {.Name = "seBNeckUpDown", .Width = 90}
        AddSettingRow(grp, "Back neck up/down", Me.seBNeckUpDown)
        Me.seBNeckLeftRight = New DevExpress.XtraEditors.SpinEdit With {.Name = "seBNeckLeftRight", .Width = 90}
        AddSettingRow(grp, "Back neck left/right", Me.seBNeckLeftRight)
        flow.Controls.Add(grp)
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Options"}
        Me.chkShoulderPlacket = New DevExpress.XtraEditors.CheckEdit With {.Name = "chkShoulderPlacket" }
        Me.chkShoulderPlacket.Properties.Caption = "Shoulder placket"
        AddGroupRow(grp, Me.chkShoulderPlacket)
        Me.btnFNeckReset = New DevExpress.XtraEditors.SimpleButton With {.Name = "btnFNeckReset", .Text = "Reset front neck"}
        AddGroupRow(grp, Me.btnFNeckReset)
        Me.btnBNeckReset = New DevExpress.XtraEditors.SimpleButton With {.Name = "btnBNeckReset", .Text = "Reset back neck"}
        AddGroupRow(grp, Me.btnBNeckReset)
        flow.Controls.Add(grp)

        'Collar page
        Me.pgCollar = New TabPage("Collar") With {.Name = "pgCollar"}
        flow = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Me.pgCollar.Controls.Add(flow)
        Me.tabStyle.TabPages.Add(Me.pgCollar)
        flow.Controls.Add(AddOptionGroup("CollarBtns"))
        flow.Controls.Add(AddOptionGroup("CollarStyleBtns"))
        flow.Controls.Add(AddOptionGroup("CollarRollBtns"))
        flow.Controls.Add(AddOptionGroup("CollarShawlBtns"))
        flow.Controls.Add(AddOptionGroup("CollarShawlNotchBtns"))
        flow.Controls.Add(AddOptionGroup("LapelBtns"))
        flow.Controls.Add(AddOptionGroup("LapelShapeBtns"))
        flow.Controls.Add(AddOptionGroup("CollarNotchBtns"))
        flow.Controls.Add(AddOptionGroup("LiningBtns"))
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Settings"}
        Me.cmbCollar = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbCollar", .Width = 90}
        AddSettingRow(grp, "Collar width", Me.cmbCollar)
        Me.cmbCollarBandWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbCollarBandWidth", .Width = 90}
        AddSettingRow(grp, "Collar band width", Me.cmbCollarBandWidth)
        Me.cmbCollarBandHeight = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbCollarBandHeight", .Width = 90}
        AddSettingRow(grp, "Collar band height", Me.cmbCollarBandHeight)
        Me.cmbCollarPoints = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbCollarPoints", .Width = 90}
        AddSettingRow(grp, "Collar points", Me.cmbCollarPoints)
        Me.cmbCollarSpread = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbCollarSpread", .Width = 90}
        AddSettingRow(grp, "Collar spread", Me.cmbCollarSpread)
        Me.cmbNotchWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbNotchWidth", .Width = 90}
        AddSettingRow(grp, "Notch width", Me.cmbNotchWidth)
        Me.cmbNotchDepth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbNotchDepth", .Width = 90}
        AddSettingRow(grp, "Notch depth", Me.cmbNotchDepth)
        Me.cmbNotchAngle = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbNotchAngle", .Width = 90}
        AddSettingRow(grp, "Notch angle", Me.cmbNotchAngle)
        Me.cmbNotchPoint = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbNotchPoint", .Width = 90}
        AddSettingRow(grp, "Notch point", Me.cmbNotchPoint)
        Me.cmbLapelWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbLapelWidth", .Width = 90}
        AddSettingRow(grp, "Lapel width", Me.cmbLapelWidth)
        Me.cmbLapelAngle = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbLapelAngle", .Width = 90}
        AddSettingRow(grp, "Lapel angle", Me.cmbLapelAngle)
        Me.cmbPeakDepth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbPeakDepth", .Width = 90}
        AddSettingRow(grp, "Peak depth", Me.cmbPeakDepth)
        flow.Controls.Add(grp)
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Options"}
        Me.chkCollarBand = New DevExpress.XtraEditors.CheckEdit With {.Name = "chkCollarBand" }
        Me.chkCollarBand.Properties.Caption = "Collar band"
        AddGroupRow(grp, Me.chkCollarBand)
        flow.Controls.Add(grp)

        'Closures and Darts page
        Me.pgClosures = New TabPage("Closures and Darts") With {.Name = "pgClosures"}
        flow = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Me.pgClosures.Controls.Add(flow)
        Me.tabStyle.TabPages.Add(Me.pgClosures)
        flow.Controls.Add(AddOptionGroup("UClosureBtns"))
        flow.Controls.Add(AddOptionGroup("BClosureBtns"))
        flow.Controls.Add(AddOptionGroup("FTorsoDartBtns"))
        flow.Controls.Add(AddOptionGroup("BTorsoDartBtns"))
        flow.Controls.Add(AddOptionGroup("FDartBtns"))
        flow.Controls.Add(AddOptionGroup("UBDartBtns"))
        flow.Controls.Add(AddOptionGroup("CbStyleBtns"))
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Settings"}
        Me.cmbButton = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbButton", .Width = 90}
        AddSettingRow(grp, "Button size", Me.cmbButton)
        Me.cmbDartWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbDartWidth", .Width = 90}
        AddSettingRow(grp, "Dart width", Me.cmbDartWidth)
        Me.cmbFUDartLength = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbFUDartLength", .Width = 90}
        AddSettingRow(grp, "Front upper dart length", Me.cmbFUDartLength)
        Me.cmbFLDartLength = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbFLDartLength", .Width = 90}
        AddSettingRow(grp, "Front lower dart length", Me.cmbFLDartLength)
        Me.cmbBUDartLength = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbBUDartLength", .Width = 90}
        AddSettingRow(grp, "Back upper dart length", Me.cmbBUDartLength)
        Me.cmbBLDartLength = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbBLDartLength", .Width = 90}
        AddSettingRow(grp, "Back lower dart length", Me.cmbBLDartLength)
        Me.cmbShoulderDartPos = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbShoulderDartPos", .Width = 90}
        AddSettingRow(grp, "Shoulder dart position", Me.cmbShoulderDartPos)
        Me.cmbCfExtension = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbCfExtension", .Width = 90}
        AddSettingRow(grp, "Centre front extension", Me.cmbCfExtension)
        Me.cmbCbExtension = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbCbExtension", .Width = 90}
        AddSettingRow(grp, "Centre back extension", Me.cmbCbExtension)
        flow.Controls.Add(grp)

        'Body and Hem page
        Me.pgBody = New TabPage("Body and Hem") With {.Name = "pgBody"}
        flow = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Me.pgBody.Controls.Add(flow)
        Me.tabStyle.TabPages.Add(Me.pgBody)
        flow.Controls.Add(AddOptionGroup("WaistFitBtns"))
        flow.Controls.Add(AddOptionGroup("HemShapeBtns"))
        flow.Controls.Add(AddOptionGroup("HemSweepBtns"))
        flow.Controls.Add(AddOptionGroup("HemBtns"))
        flow.Controls.Add(AddOptionGroup("PeplumBtns"))
        flow.Controls.Add(AddOptionGroup("KimonoStyleBtns"))
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Settings"}
        Me.cmbLength = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbLength", .Width = 90}
        AddSettingRow(grp, "Finished length", Me.cmbLength)
        Me.cmbFlare = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbFlare", .Width = 90}
        AddSettingRow(grp, "Hem flare", Me.cmbFlare)
        Me.cmbHemWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbHemWidth", .Width = 90}
        AddSettingRow(grp, "Hem width", Me.cmbHemWidth)
        Me.cmbFHemDepth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbFHemDepth", .Width = 90}
        AddSettingRow(grp, "Front hem depth", Me.cmbFHemDepth)
        Me.cmbRuffleWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbRuffleWidth", .Width = 90}
        AddSettingRow(grp, "Ruffle width", Me.cmbRuffleWidth)
        Me.cmbChestEase = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbChestEase", .Width = 90}
        AddSettingRow(grp, "Chest ease", Me.cmbChestEase)
        Me.cmbWaistEase = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbWaistEase", .Width = 90}
        AddSettingRow(grp, "Waist ease", Me.cmbWaistEase)
        Me.cmbHipEase = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbHipEase", .Width = 90}
        AddSettingRow(grp, "Hip ease", Me.cmbHipEase)
        Me.cmbTummyAdj = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbTummyAdj", .Width = 90}
        AddSettingRow(grp, "Tummy adjustment", Me.cmbTummyAdj)
        Me.cmbRaiseWaistline = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbRaiseWaistline", .Width = 90}
        AddSettingRow(grp, "Raise waistline", Me.cmbRaiseWaistline)
        Me.cmbBeltWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbBeltWidth", .Width = 90}
        AddSettingRow(grp, "Belt width", Me.cmbBeltWidth)
        Me.cmbCasingWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbCasingWidth", .Width = 90}
        AddSettingRow(grp, "Casing width", Me.cmbCasingWidth)
        Me.cmbFacings = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbFacings", .Width = 90}
        AddSettingRow(grp, "Facing width", Me.cmbFacings)
        Me.cmbShoulderLength = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbShoulderLength", .Width = 90}
        AddSettingRow(grp, "Shoulder length", Me.cmbShoulderLength)
        Me.cmbShoulderPoint = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbShoulderPoint", .Width = 90}
        AddSettingRow(grp, "Shoulder point", Me.cmbShoulderPoint)
        Me.cmbShoulderHeight = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbShoulderHeight", .Width = 90}
        AddSettingRow(grp, "Shoulder height", Me.cmbShoulderHeight)
        Me.cmbArmhole = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbArmhole", .Width = 90}
        AddSettingRow(grp, "Armhole drop", Me.cmbArmhole)
        Me.cmbSideArmPoint = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbSideArmPoint", .Width = 90}
        AddSettingRow(grp, "Side arm point", Me.cmbSideArmPoint)
        Me.cmbKickPleat = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbKickPleat", .Width = 90}
        AddSettingRow(grp, "Kick pleat", Me.cmbKickPleat)
        Me.cmbPleatWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbPleatWidth", .Width = 90}
        AddSettingRow(grp, "Pleat width", Me.cmbPleatWidth)
        Me.seFArmUpDown = New DevExpress.XtraEditors.SpinEdit With {.Name = "seFArmUpDown", .Width = 90}
        AddSettingRow(grp, "Front armhole up/down", Me.seFArmUpDown)
        Me.seFArmLeftRight = New DevExpress.XtraEditors.SpinEdit With {.Name = "seFArmLeftRight", .Width = 90}
        AddSettingRow(grp, "Front armhole left/right", Me.seFArmLeftRight)
        Me.seBArmUpDown = New DevExpress.XtraEditors.SpinEdit With {.Name = "seBArmUpDown", .Width = 90}
        AddSettingRow(grp, "Back armhole up/down", Me.seBArmUpDown)
        Me.seBArmLeftRight = New DevExpress.XtraEditors.SpinEdit With {.Name = "seBArmLeftRight", .Width = 90}
        AddSettingRow(grp, "Back armhole left/right", Me.seBArmLeftRight)
        flow.Controls.Add(grp)
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Options"}
        Me.chkBeltFront = New DevExpress.XtraEditors.CheckEdit With {.Name = "chkBeltFront" }
        Me.chkBeltFront.Properties.Caption = "Belted front"
        AddGroupRow(grp, Me.chkBeltFront)
        Me.chkBeltBack = New DevExpress.XtraEditors.CheckEdit With {.Name = "chkBeltBack" }
        Me.chkBeltBack.Properties.Caption = "Belted back"
        AddGroupRow(grp, Me.chkBeltBack)
        Me.chkCasing = New DevExpress.XtraEditors.CheckEdit With {.Name = "chkCasing" }
        Me.chkCasing.Properties.Caption = "Casing"
        AddGroupRow(grp, Me.chkCasing)
        Me.chkCbBoxPleat = New DevExpress.XtraEditors.CheckEdit With {.Name = "chkCbBoxPleat" }
        Me.chkCbBoxPleat.Properties.Caption = "Centre back box pleat"
        AddGroupRow(grp, Me.chkCbBoxPleat)
        Me.chkBKickPleat = New DevExpress.XtraEditors.CheckEdit With {.Name = "chkBKickPleat" }
        Me.chkBKickPleat.Properties.Caption = "Back kick pleat"
        AddGroupRow(grp, Me.chkBKickPleat)
        Me.btnFArmReset = New DevExpress.XtraEditors.SimpleButton With {.Name = "btnFArmReset", .Text = "Reset front armhole"}
        AddGroupRow(grp, Me.btnFArmReset)
        Me.btnBArmReset = New DevExpress.XtraEditors.SimpleButton With {.Name = "btnBArmReset", .Text = "Reset back armhole"}
        AddGroupRow(grp, Me.btnBArmReset)
        flow.Controls.Add(grp)

        'Yokes page
        Me.pgYokes = New TabPage("Yokes") With {.Name = "pgYokes"}
        flow = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Me.pgYokes.Controls.Add(flow)
        Me.tabStyle.TabPages.Add(Me.pgYokes)
        flow.Controls.Add(AddOptionGroup("YokeSeamBtns"))
        flow.Controls.Add(AddOptionGroup("YokeStyleBtns"))
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Settings"}
        Me.cmbFYokeDepth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbFYokeDepth", .Width = 90}
        AddSettingRow(grp, "Front yoke depth", Me.cmbFYokeDepth)
        Me.cmbBYokeDepth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbBYokeDepth", .Width = 90}
        AddSettingRow(grp, "Back yoke depth", Me.cmbBYokeDepth)
        flow.Controls.Add(grp)
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Options"}
        Me.chkFYoke = New DevExpress.XtraEditors.CheckEdit With {.Name = "chkFYoke" }
        Me.chkFYoke.Properties.Caption = "Front yoke"
        AddGroupRow(grp, Me.chkFYoke)
        Me.chkBYoke = New DevExpress.XtraEditors.CheckEdit With {.Name = "chkBYoke" }
        Me.chkBYoke.Properties.Caption = "Back yoke"
        AddGroupRow(grp, Me.chkBYoke)
        flow.Controls.Add(grp)

        'Sleeves page
        Me.pgSleeves = New TabPage("Sleeves") With {.Name = "pgSleeves"}
        flow = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Me.pgSleeves.Controls.Add(flow)
        Me.tabStyle.TabPages.Add(Me.pgSleeves)
        flow.Controls.Add(AddOptionGroup("SleeveBtns"))
        flow.Controls.Add(AddOptionGroup("SleeveLengthBtns"))
        flow.Controls.Add(AddOptionGroup("SleeveSeamBtns"))
        flow.Controls.Add(AddOptionGroup("SleeveHemShapeBtns"))
        flow.Controls.Add(AddOptionGroup("SleeveCuffBtns"))
        flow.Controls.Add(AddOptionGroup("SleevePlacketBtns"))
        flow.Controls.Add(AddOptionGroup("SleeveRaglanBtns"))
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Settings"}
        Me.cmbSleeveLength = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbSleeveLength", .Width = 90}
        AddSettingRow(grp, "Sleeve length", Me.cmbSleeveLength)
        Me.cmbSleeveHemCir = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbSleeveHemCir", .Width = 90}
        AddSettingRow(grp, "Sleeve hem circumference", Me.cmbSleeveHemCir)
        Me.cmbSleeveHemWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbSleeveHemWidth", .Width = 90}
        AddSettingRow(grp, "Sleeve hem width", Me.cmbSleeveHemWidth)
        Me.cmbSleeveCapHeight = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbSleeveCapHeight", .Width = 90}
        AddSettingRow(grp, "Cap height", Me.cmbSleeveCapHeight)
        Me.cmbSleeveFlare = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbSleeveFlare", .Width = 90}
        AddSettingRow(grp, "Sleeve flare", Me.cmbSleeveFlare)
        Me.cmbSleevePleatWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbSleevePleatWidth", .Width = 90}
        AddSettingRow(grp, "Sleeve pleat width", Me.cmbSleevePleatWidth)
        Me.cmbSleeveElbowDepth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbSleeveElbowDepth", .Width = 90}
        AddSettingRow(grp, "Elbow depth", Me.cmbSleeveElbowDepth)
        Me.cmbSleeveElbowCirc = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbSleeveElbowCirc", .Width = 90}
        AddSettingRow(grp, "Elbow circumference", Me.cmbSleeveElbowCirc)
        Me.cmbSleeveCuffWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbSleeveCuffWidth", .Width = 90}
        AddSettingRow(grp, "Cuff width", Me.cmbSleeveCuffWidth)
        Me.cmbSleeveCuffLength = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbSleeveCuffLength", .Width = 90}
        AddSettingRow(grp, "Cuff length", Me.cmbSleeveCuffLength)
        flow.Controls.Add(grp)
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Options"}
        Me.chkDetachableSleeve = New DevExpress.XtraEditors.CheckEdit With {.Name = "chkDetachableSleeve" }
        Me.chkDetachableSleeve.Properties.Caption = "Detachable sleeve"
        AddGroupRow(grp, Me.chkDetachableSleeve)
        Me.chkSleeveGusset = New DevExpress.XtraEditors.CheckEdit With {.Name = "chkSleeveGusset" }
        Me.chkSleeveGusset.Properties.Caption = "Sleeve gusset"
        AddGroupRow(grp, Me.chkSleeveGusset)
        Me.cmdCapUp = New DevExpress.XtraEditors.SimpleButton With {.Name = "cmdCapUp", .Text = "Cap up"}
        AddGroupRow(grp, Me.cmdCapUp)
        Me.cmdCapDown = New DevExpress.XtraEditors.SimpleButton With {.Name = "cmdCapDown", .Text = "Cap down"}
        AddGroupRow(grp, Me.cmdCapDown)
        Me.cmdCapReset = New DevExpress.XtraEditors.SimpleButton With {.Name = "cmdCapReset", .Text = "Reset cap"}
        AddGroupRow(grp, Me.cmdCapReset)
        flow.Controls.Add(grp)

        'Pants page
        Me.pgPants = New TabPage("Pants") With {.Name = "pgPants"}
        flow = New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Me.pgPants.Controls.Add(flow)
        Me.tabStyle.TabPages.Add(Me.pgPants)
        flow.Controls.Add(AddOptionGroup("PantLegStyleBtns"))
        flow.Controls.Add(AddOptionGroup("BikiniStyleBtns"))
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Settings"}
        Me.cmbCrotchEase = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbCrotchEase", .Width = 90}
        AddSettingRow(grp, "Crotch ease", Me.cmbCrotchEase)
        Me.cmbCrotchWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbCrotchWidth", .Width = 90}
        AddSettingRow(grp, "Crotch width", Me.cmbCrotchWidth)
        Me.cmbFCrotchExt = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbFCrotchExt", .Width = 90}
        AddSettingRow(grp, "Front crotch extension", Me.cmbFCrotchExt)
        Me.cmbBCrotchExt = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbBCrotchExt", .Width = 90}
        AddSettingRow(grp, "Back crotch extension", Me.cmbBCrotchExt)
        Me.cmbHipDepth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbHipDepth", .Width = 90}
        AddSettingRow(grp, "Hip depth", Me.cmbHipDepth)
        Me.cmbHipShape = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbHipShape", .Width = 90}
        AddSettingRow(grp, "Hip shape", Me.cmbHipShape)
        Me.cmbKneeDepth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbKneeDepth", .Width = 90}
        AddSettingRow(grp, "Knee depth", Me.cmbKneeDepth)
        Me.cmbKneeWidth = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbKneeWidth", .Width = 90}
        AddSettingRow(grp, "Knee width", Me.cmbKneeWidth)
        Me.cmbHemCir = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbHemCir", .Width = 90}
        AddSettingRow(grp, "Hem circumference", Me.cmbHemCir)
        Me.cmbPantHemMove = New DevExpress.XtraEditors.ComboBoxEdit With {.Name = "cmbPantHemMove", .Width = 90}
        AddSettingRow(grp, "Pant hem move", Me.cmbPantHemMove)
        Me.seFPantUpDown = New DevExpress.XtraEditors.SpinEdit With {.Name = "seFPantUpDown", .Width = 90}
        AddSettingRow(grp, "Front crotch up/down", Me.seFPantUpDown)
        Me.seFPantLeftRight = New DevExpress.XtraEditors.SpinEdit With {.Name = "seFPantLeftRight", .Width = 90}
        AddSettingRow(grp, "Front crotch left/right", Me.seFPantLeftRight)
        Me.seBPantUpDown = New DevExpress.XtraEditors.SpinEdit With {.Name = "seBPantUpDown", .Width = 90}
        AddSettingRow(grp, "Back crotch up/down", Me.seBPantUpDown)
        Me.seBPantLeftRight = New DevExpress.XtraEditors.SpinEdit With {.Name = "seBPantLeftRight", .Width = 90}
        AddSettingRow(grp, "Back crotch left/right", Me.seBPantLeftRight)
        flow.Controls.Add(grp)
        grp = New DevExpress.XtraEditors.GroupControl With {.Text = "Options"}
        Me.chkPantGusset = New DevExpress.XtraEditors.CheckEdit With {.Name = "chkPantGusset" }
        Me.chkPantGusset.Properties.Caption = "Pant gusset"
        AddGroupRow(grp, Me.chkPantGusset)
        Me.btnFPantReset = New DevExpress.XtraEditors.SimpleButton With {.Name = "btnFPantReset", .Text = "Reset front crotch"}
        AddGroupRow(grp, Me.btnFPantReset)
        Me.btnBPantReset = New DevExpress.XtraEditors.SimpleButton With {.Name = "btnBPantReset", .Text = "Reset back crotch"}
        AddGroupRow(grp, Me.btnBPantReset)
        flow.Controls.Add(grp)

        Me.Controls.Add(Me.tabStyle)
        Me.Controls.Add(Me.pnlTop)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>A captioned group of radio-style CheckEdits, one per option the group has, in columns of 12.</summary>
    Private Function AddOptionGroup(ByVal sGroup As String) As Control
        Dim iGroup As Integer = Array.IndexOf(OptionGroupNames, sGroup)
        Dim grp As New DevExpress.XtraEditors.GroupControl With {.Name = "grp" & sGroup, .Text = OptionGroupTitle(sGroup)}
        Dim buttons As New OptionButtonArray()
        Dim captions() As String = OptionCaptions(sGroup)
        Dim n As Integer = 0
        For i As Integer = 0 To captions.Length - 1
            If captions(i) Is Nothing Then Continue For
            Dim btn As New DevExpress.XtraEditors.CheckEdit With {.Name = sGroup & "_" & i, .Tag = i,
                .Location = New Point(8 + (n \ 12) * 170, 20 + (n Mod 12) * 23), .Size = New Size(165, 22)}
            btn.Properties.Caption = captions(i)
            btn.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
            btn.Properties.RadioGroupIndex = iGroup
            buttons.SetButton(i, btn)
            grp.Controls.Add(btn)
            n += 1
        Next
        grp.Size = New Size(16 + ((n + 11) \ 12) * 170, 28 + Math.Min(n, 12) * 23)
        OptionGroups(sGroup) = buttons
        Return grp
    End Function

    ''' <summary>One row of a settings group: a caption and its box.</summary>
    Private Sub AddSettingRow(ByVal grp As Control, ByVal sCaption As String, ByVal ctl As Control)
        Dim y As Integer = 22 + (grp.Controls.Count \ 2) * 26
        grp.Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = sCaption, .Location = New Point(8, y + 3), .Size = New Size(170, 20)})
        ctl.Location = New Point(180, y)
        ctl.Width = 90
        grp.Controls.Add(ctl)
        grp.Size = New Size(280, y + 34)
    End Sub

    ''' <summary>One row of an options group: a check box or a button.</summary>
    Private Sub AddGroupRow(ByVal grp As Control, ByVal ctl As Control)
        Dim y As Integer = 20 + grp.Controls.Count * 28
        ctl.Location = New Point(8, y)
        ctl.Size = New Size(190, 24)
        grp.Controls.Add(ctl)
        grp.Size = New Size(206, y + 34)
    End Sub

End Class
