<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDockerOB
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDockerOB))
        Me.fraNG = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPatternName = New FocusedTextBox.FocusedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboNGSize = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmdNGApply = New DevExpress.XtraEditors.SimpleButton()
        Me.fraSY = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl2 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSY = New FocusedTextBox.FocusedTextBox()
        Me.chkSY = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdSYApply = New DevExpress.XtraEditors.SimpleButton()
        Me.fraYP = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboYP = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtYPCopies = New FocusedTextBox.FocusedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtYPOffset = New FocusedTextBox.FocusedTextBox()
        Me.lblYPUnits = New System.Windows.Forms.Label()
        Me.cmdYPApply = New DevExpress.XtraEditors.SimpleButton()
        Me.fraNT = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl4 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optNT0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNT1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNT2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNT3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optNT4 = New DevExpress.XtraEditors.CheckEdit()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtNTDepth = New FocusedTextBox.FocusedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNTWidth = New FocusedTextBox.FocusedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNTDist = New FocusedTextBox.FocusedTextBox()
        Me.lblNTUnits = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboNTCopies = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboNTColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.cmdNTApply = New DevExpress.XtraEditors.SimpleButton()
        Me.fraRL = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl5 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.optRL0 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRL1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRL2 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdRLApply = New DevExpress.XtraEditors.SimpleButton()
        Me.fraCH = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkCHType = New DevExpress.XtraEditors.CheckEdit()
        Me.cboCHType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkCHColor = New DevExpress.XtraEditors.CheckEdit()
        Me.cboCHColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.chkCHWidth = New DevExpress.XtraEditors.CheckEdit()
        Me.cboCHWidth = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkCHStyle = New DevExpress.XtraEditors.CheckEdit()
        Me.cboCHStyle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmdCHApply = New DevExpress.XtraEditors.SimpleButton()
        Me.fraOM = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkOM0 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect0 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOM1 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect1 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOM2 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect2 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOM3 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect3 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOM4 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect4 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOM5 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect5 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOM6 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect6 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOM7 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect7 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOM8 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect8 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOM9 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect9 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOM10 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect10 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOM14 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect14 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOM15 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdOMSelect15 = New DevExpress.XtraEditors.SimpleButton()
        Me.fraSM = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.lstSizes = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.imgOMColorList = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.fraNG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraNG.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.cboNGSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSY.SuspendLayout()
        Me.XtraScrollableControl2.SuspendLayout()
        CType(Me.chkSY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraYP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraYP.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        CType(Me.cboYP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraNT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraNT.SuspendLayout()
        Me.XtraScrollableControl4.SuspendLayout()
        CType(Me.optNT0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNT4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNTCopies.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNTColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraRL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRL.SuspendLayout()
        Me.XtraScrollableControl5.SuspendLayout()
        CType(Me.optRL0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRL2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraCH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCH.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.chkCHType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCHType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCHColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCHColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCHWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCHWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCHStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCHStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraOM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraOM.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        CType(Me.chkOM0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOM1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOM2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOM3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOM4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOM5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOM6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOM7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOM8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOM9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOM10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOM14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOM15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSM.SuspendLayout()
        Me.XtraScrollableControl8.SuspendLayout()
        CType(Me.lstSizes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraNG
        '
        Me.fraNG.Appearance.BackColor = System.Drawing.Color.White
        Me.fraNG.Appearance.Options.UseBackColor = True
        Me.fraNG.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraNG.AppearanceCaption.Options.UseFont = True
        Me.fraNG.Controls.Add(Me.XtraScrollableControl1)
        Me.fraNG.Location = New System.Drawing.Point(12, 12)
        Me.fraNG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraNG.Name = "fraNG"
        Me.fraNG.Size = New System.Drawing.Size(230, 230)
        Me.fraNG.TabIndex = 0
        Me.fraNG.Text = "Name Group"
        Me.fraNG.Visible = False
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.Label1)
        Me.XtraScrollableControl1.Controls.Add(Me.txtPatternName)
        Me.XtraScrollableControl1.Controls.Add(Me.Label2)
        Me.XtraScrollableControl1.Controls.Add(Me.cboNGSize)
        Me.XtraScrollableControl1.Controls.Add(Me.cmdNGApply)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl1.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(226, 197)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "Pattern Name:"
        '
        'txtPatternName
        '
        Me.txtPatternName.CharacterOnly = False
        Me.txtPatternName.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtPatternName.EnterKey = False
        Me.txtPatternName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatternName.Location = New System.Drawing.Point(16, 40)
        Me.txtPatternName.Mandatory = False
        Me.txtPatternName.MandatoryColor = System.Drawing.Color.Empty
        Me.txtPatternName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPatternName.Name = "txtPatternName"
        Me.txtPatternName.NumericOnly = False
        Me.txtPatternName.ReplaceApostrophe = False
        Me.txtPatternName.ReplaceChar = False
        Me.txtPatternName.Size = New System.Drawing.Size(190, 29)
        Me.txtPatternName.TabIndex = 102
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 103
        Me.Label2.Text = "Size:"
        '
        'cboNGSize
        '
        Me.cboNGSize.Location = New System.Drawing.Point(16, 106)
        Me.cboNGSize.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboNGSize.Name = "cboNGSize"
        Me.cboNGSize.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNGSize.Properties.Appearance.Options.UseFont = True
        Me.cboNGSize.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboNGSize.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboNGSize.Size = New System.Drawing.Size(190, 28)
        Me.cboNGSize.TabIndex = 104
        '
        'cmdNGApply
        '
        Me.cmdNGApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdNGApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNGApply.Appearance.Options.UseBackColor = True
        Me.cmdNGApply.Appearance.Options.UseFont = True
        Me.cmdNGApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdNGApply.Location = New System.Drawing.Point(56, 152)
        Me.cmdNGApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdNGApply.Name = "cmdNGApply"
        Me.cmdNGApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdNGApply.TabIndex = 105
        Me.cmdNGApply.Text = "Apply"
        '
        'fraSY
        '
        Me.fraSY.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSY.Appearance.Options.UseBackColor = True
        Me.fraSY.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraSY.AppearanceCaption.Options.UseFont = True
        Me.fraSY.Controls.Add(Me.XtraScrollableControl2)
        Me.fraSY.Location = New System.Drawing.Point(272, 12)
        Me.fraSY.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraSY.Name = "fraSY"
        Me.fraSY.Size = New System.Drawing.Size(230, 230)
        Me.fraSY.TabIndex = 1
        Me.fraSY.Text = "Save Symbol"
        Me.fraSY.Visible = False
        '
        'XtraScrollableControl2
        '
        Me.XtraScrollableControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl2.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl2.Controls.Add(Me.Label3)
        Me.XtraScrollableControl2.Controls.Add(Me.txtSY)
        Me.XtraScrollableControl2.Controls.Add(Me.chkSY)
        Me.XtraScrollableControl2.Controls.Add(Me.cmdSYApply)
        Me.XtraScrollableControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl2.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl2.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl2.Name = "XtraScrollableControl2"
        Me.XtraScrollableControl2.Size = New System.Drawing.Size(226, 197)
        Me.XtraScrollableControl2.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 106
        Me.Label3.Text = "Symbol Name:"
        '
        'txtSY
        '
        Me.txtSY.CharacterOnly = False
        Me.txtSY.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSY.EnterKey = False
        Me.txtSY.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSY.Location = New System.Drawing.Point(16, 40)
        Me.txtSY.Mandatory = False
        Me.txtSY.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSY.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSY.Name = "txtSY"
        Me.txtSY.NumericOnly = False
        Me.txtSY.ReplaceApostrophe = False
        Me.txtSY.ReplaceChar = False
        Me.txtSY.Size = New System.Drawing.Size(190, 29)
        Me.txtSY.TabIndex = 107
        '
        'chkSY
        '
        Me.chkSY.Location = New System.Drawing.Point(16, 82)
        Me.chkSY.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSY.Name = "chkSY"
        Me.chkSY.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSY.Properties.Appearance.Options.UseFont = True
        Me.chkSY.Properties.Caption = "Do not explode"
        Me.chkSY.Size = New System.Drawing.Size(190, 26)
        Me.chkSY.TabIndex = 108
        '
        'cmdSYApply
        '
        Me.cmdSYApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSYApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSYApply.Appearance.Options.UseBackColor = True
        Me.cmdSYApply.Appearance.Options.UseFont = True
        Me.cmdSYApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSYApply.Location = New System.Drawing.Point(56, 152)
        Me.cmdSYApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSYApply.Name = "cmdSYApply"
        Me.cmdSYApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdSYApply.TabIndex = 109
        Me.cmdSYApply.Text = "Apply"
        '
        'fraYP
        '
        Me.fraYP.Appearance.BackColor = System.Drawing.Color.White
        Me.fraYP.Appearance.Options.UseBackColor = True
        Me.fraYP.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraYP.AppearanceCaption.Options.UseFont = True
        Me.fraYP.Controls.Add(Me.XtraScrollableControl3)
        Me.fraYP.Location = New System.Drawing.Point(532, 12)
        Me.fraYP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraYP.Name = "fraYP"
        Me.fraYP.Size = New System.Drawing.Size(230, 270)
        Me.fraYP.TabIndex = 2
        Me.fraYP.Text = "Place Symbol"
        Me.fraYP.Visible = False
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.Label4)
        Me.XtraScrollableControl3.Controls.Add(Me.cboYP)
        Me.XtraScrollableControl3.Controls.Add(Me.Label5)
        Me.XtraScrollableControl3.Controls.Add(Me.txtYPCopies)
        Me.XtraScrollableControl3.Controls.Add(Me.Label6)
        Me.XtraScrollableControl3.Controls.Add(Me.txtYPOffset)
        Me.XtraScrollableControl3.Controls.Add(Me.lblYPUnits)
        Me.XtraScrollableControl3.Controls.Add(Me.cmdYPApply)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl3.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(226, 237)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 110
        Me.Label4.Text = "Symbol:"
        '
        'cboYP
        '
        Me.cboYP.Location = New System.Drawing.Point(16, 40)
        Me.cboYP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboYP.Name = "cboYP"
        Me.cboYP.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboYP.Properties.Appearance.Options.UseFont = True
        Me.cboYP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboYP.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboYP.Size = New System.Drawing.Size(190, 28)
        Me.cboYP.TabIndex = 111
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 112
        Me.Label5.Text = "Copies:"
        '
        'txtYPCopies
        '
        Me.txtYPCopies.CharacterOnly = False
        Me.txtYPCopies.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtYPCopies.EnterKey = False
        Me.txtYPCopies.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYPCopies.Location = New System.Drawing.Point(110, 82)
        Me.txtYPCopies.Mandatory = False
        Me.txtYPCopies.MandatoryColor = System.Drawing.Color.Empty
        Me.txtYPCopies.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtYPCopies.Name = "txtYPCopies"
        Me.txtYPCopies.NumericOnly = True
        Me.txtYPCopies.ReplaceApostrophe = False
        Me.txtYPCopies.ReplaceChar = False
        Me.txtYPCopies.Size = New System.Drawing.Size(67, 29)
        Me.txtYPCopies.TabIndex = 113
        Me.txtYPCopies.Text = "1"
        Me.txtYPCopies.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 126)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "Offset:"
        '
        'txtYPOffset
        '
        Me.txtYPOffset.CharacterOnly = False
        Me.txtYPOffset.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtYPOffset.EnterKey = False
        Me.txtYPOffset.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYPOffset.Location = New System.Drawing.Point(110, 122)
        Me.txtYPOffset.Mandatory = False
        Me.txtYPOffset.MandatoryColor = System.Drawing.Color.Empty
        Me.txtYPOffset.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtYPOffset.Name = "txtYPOffset"
        Me.txtYPOffset.NumericOnly = True
        Me.txtYPOffset.ReplaceApostrophe = False
        Me.txtYPOffset.ReplaceChar = False
        Me.txtYPOffset.Size = New System.Drawing.Size(67, 29)
        Me.txtYPOffset.TabIndex = 115
        Me.txtYPOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblYPUnits
        '
        Me.lblYPUnits.AutoSize = True
        Me.lblYPUnits.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYPUnits.Location = New System.Drawing.Point(180, 126)
        Me.lblYPUnits.Name = "lblYPUnits"
        Me.lblYPUnits.TabIndex = 116
        Me.lblYPUnits.Text = "ins"
        '
        'cmdYPApply
        '
        Me.cmdYPApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdYPApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYPApply.Appearance.Options.UseBackColor = True
        Me.cmdYPApply.Appearance.Options.UseFont = True
        Me.cmdYPApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdYPApply.Location = New System.Drawing.Point(56, 180)
        Me.cmdYPApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdYPApply.Name = "cmdYPApply"
        Me.cmdYPApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdYPApply.TabIndex = 117
        Me.cmdYPApply.Text = "Apply"
        '
        'fraNT
        '
        Me.fraNT.Appearance.BackColor = System.Drawing.Color.White
        Me.fraNT.Appearance.Options.UseBackColor = True
        Me.fraNT.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraNT.AppearanceCaption.Options.UseFont = True
        Me.fraNT.Controls.Add(Me.XtraScrollableControl4)
        Me.fraNT.Location = New System.Drawing.Point(792, 12)
        Me.fraNT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraNT.Name = "fraNT"
        Me.fraNT.Size = New System.Drawing.Size(230, 470)
        Me.fraNT.TabIndex = 3
        Me.fraNT.Text = "Notches"
        Me.fraNT.Visible = False
        '
        'XtraScrollableControl4
        '
        Me.XtraScrollableControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl4.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl4.Controls.Add(Me.optNT0)
        Me.XtraScrollableControl4.Controls.Add(Me.optNT1)
        Me.XtraScrollableControl4.Controls.Add(Me.optNT2)
        Me.XtraScrollableControl4.Controls.Add(Me.optNT3)
        Me.XtraScrollableControl4.Controls.Add(Me.optNT4)
        Me.XtraScrollableControl4.Controls.Add(Me.Label7)
        Me.XtraScrollableControl4.Controls.Add(Me.txtNTDepth)
        Me.XtraScrollableControl4.Controls.Add(Me.Label8)
        Me.XtraScrollableControl4.Controls.Add(Me.txtNTWidth)
        Me.XtraScrollableControl4.Controls.Add(Me.Label9)
        Me.XtraScrollableControl4.Controls.Add(Me.txtNTDist)
        Me.XtraScrollableControl4.Controls.Add(Me.lblNTUnits)
        Me.XtraScrollableControl4.Controls.Add(Me.Label10)
        Me.XtraScrollableControl4.Controls.Add(Me.cboNTCopies)
        Me.XtraScrollableControl4.Controls.Add(Me.Label11)
        Me.XtraScrollableControl4.Controls.Add(Me.cboNTColorEdit)
        Me.XtraScrollableControl4.Controls.Add(Me.cmdNTApply)
        Me.XtraScrollableControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl4.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl4.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl4.Name = "XtraScrollableControl4"
        Me.XtraScrollableControl4.Size = New System.Drawing.Size(226, 437)
        Me.XtraScrollableControl4.TabIndex = 0
        '
        'optNT0
        '
        Me.optNT0.Location = New System.Drawing.Point(16, 10)
        Me.optNT0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optNT0.Name = "optNT0"
        Me.optNT0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT0.Properties.Appearance.Options.UseFont = True
        Me.optNT0.Properties.Caption = "Slit"
        Me.optNT0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UltraFlatRadio
        Me.optNT0.Properties.RadioGroupIndex = 1
        Me.optNT0.Size = New System.Drawing.Size(190, 26)
        Me.optNT0.TabIndex = 118
        Me.optNT0.TabStop = False
        Me.optNT0.Tag = "0"
        '
        'optNT1
        '
        Me.optNT1.Location = New System.Drawing.Point(16, 40)
        Me.optNT1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optNT1.Name = "optNT1"
        Me.optNT1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT1.Properties.Appearance.Options.UseFont = True
        Me.optNT1.Properties.Caption = "T Notch"
        Me.optNT1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UltraFlatRadio
        Me.optNT1.Properties.RadioGroupIndex = 1
        Me.optNT1.Size = New System.Drawing.Size(190, 26)
        Me.optNT1.TabIndex = 119
        Me.optNT1.TabStop = False
        Me.optNT1.Tag = "1"
        '
        'optNT2
        '
        Me.optNT2.Location = New System.Drawing.Point(16, 70)
        Me.optNT2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optNT2.Name = "optNT2"
        Me.optNT2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT2.Properties.Appearance.Options.UseFont = True
        Me.optNT2.Properties.Caption = "U Notch"
        Me.optNT2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UltraFlatRadio
        Me.optNT2.Properties.RadioGroupIndex = 1
        Me.optNT2.Size = New System.Drawing.Size(190, 26)
        Me.optNT2.TabIndex = 120
        Me.optNT2.TabStop = False
        Me.optNT2.Tag = "2"
        '
        'optNT3
        '
        Me.optNT3.Location = New System.Drawing.Point(16, 100)
        Me.optNT3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optNT3.Name = "optNT3"
        Me.optNT3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT3.Properties.Appearance.Options.UseFont = True
        Me.optNT3.Properties.Caption = "V Notch"
        Me.optNT3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UltraFlatRadio
        Me.optNT3.Properties.RadioGroupIndex = 1
        Me.optNT3.Size = New System.Drawing.Size(190, 26)
        Me.optNT3.TabIndex = 121
        Me.optNT3.TabStop = False
        Me.optNT3.Tag = "3"
        '
        'optNT4
        '
        Me.optNT4.Location = New System.Drawing.Point(16, 130)
        Me.optNT4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optNT4.Name = "optNT4"
        Me.optNT4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNT4.Properties.Appearance.Options.UseFont = True
        Me.optNT4.Properties.Caption = "Castle"
        Me.optNT4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UltraFlatRadio
        Me.optNT4.Properties.RadioGroupIndex = 1
        Me.optNT4.Size = New System.Drawing.Size(190, 26)
        Me.optNT4.TabIndex = 122
        Me.optNT4.TabStop = False
        Me.optNT4.Tag = "4"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 123
        Me.Label7.Text = "Depth:"
        '
        'txtNTDepth
        '
        Me.txtNTDepth.CharacterOnly = False
        Me.txtNTDepth.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNTDepth.EnterKey = False
        Me.txtNTDepth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTDepth.Location = New System.Drawing.Point(110, 166)
        Me.txtNTDepth.Mandatory = False
        Me.txtNTDepth.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNTDepth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNTDepth.Name = "txtNTDepth"
        Me.txtNTDepth.NumericOnly = True
        Me.txtNTDepth.ReplaceApostrophe = False
        Me.txtNTDepth.ReplaceChar = False
        Me.txtNTDepth.Size = New System.Drawing.Size(67, 29)
        Me.txtNTDepth.TabIndex = 124
        Me.txtNTDepth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 210)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 125
        Me.Label8.Text = "Width:"
        '
        'txtNTWidth
        '
        Me.txtNTWidth.CharacterOnly = False
        Me.txtNTWidth.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNTWidth.EnterKey = False
        Me.txtNTWidth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTWidth.Location = New System.Drawing.Point(110, 206)
        Me.txtNTWidth.Mandatory = False
        Me.txtNTWidth.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNTWidth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNTWidth.Name = "txtNTWidth"
        Me.txtNTWidth.NumericOnly = True
        Me.txtNTWidth.ReplaceApostrophe = False
        Me.txtNTWidth.ReplaceChar = False
        Me.txtNTWidth.Size = New System.Drawing.Size(67, 29)
        Me.txtNTWidth.TabIndex = 126
        Me.txtNTWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 250)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 127
        Me.Label9.Text = "Distance:"
        '
        'txtNTDist
        '
        Me.txtNTDist.CharacterOnly = False
        Me.txtNTDist.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtNTDist.EnterKey = False
        Me.txtNTDist.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTDist.Location = New System.Drawing.Point(110, 246)
        Me.txtNTDist.Mandatory = False
        Me.txtNTDist.MandatoryColor = System.Drawing.Color.Empty
        Me.txtNTDist.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNTDist.Name = "txtNTDist"
        Me.txtNTDist.NumericOnly = True
        Me.txtNTDist.ReplaceApostrophe = False
        Me.txtNTDist.ReplaceChar = False
        Me.txtNTDist.Size = New System.Drawing.Size(67, 29)
        Me.txtNTDist.TabIndex = 128
        Me.txtNTDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNTUnits
        '
        Me.lblNTUnits.AutoSize = True
        Me.lblNTUnits.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNTUnits.Location = New System.Drawing.Point(180, 250)
        Me.lblNTUnits.Name = "lblNTUnits"
        Me.lblNTUnits.TabIndex = 129
        Me.lblNTUnits.Text = "ins"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 290)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 130
        Me.Label10.Text = "Copies:"
        '
        'cboNTCopies
        '
        Me.cboNTCopies.Location = New System.Drawing.Point(110, 286)
        Me.cboNTCopies.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboNTCopies.Name = "cboNTCopies"
        Me.cboNTCopies.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNTCopies.Properties.Appearance.Options.UseFont = True
        Me.cboNTCopies.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboNTCopies.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cboNTCopies.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboNTCopies.Size = New System.Drawing.Size(67, 28)
        Me.cboNTCopies.TabIndex = 131
        Me.cboNTCopies.EditValue = "1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 330)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 132
        Me.Label11.Text = "Color:"
        '
        'cboNTColorEdit
        '
        Me.cboNTColorEdit.EditValue = System.Drawing.Color.Black
        Me.cboNTColorEdit.Location = New System.Drawing.Point(110, 326)
        Me.cboNTColorEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboNTColorEdit.Name = "cboNTColorEdit"
        Me.cboNTColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNTColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboNTColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboNTColorEdit.Size = New System.Drawing.Size(100, 28)
        Me.cboNTColorEdit.TabIndex = 133
        '
        'cmdNTApply
        '
        Me.cmdNTApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdNTApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNTApply.Appearance.Options.UseBackColor = True
        Me.cmdNTApply.Appearance.Options.UseFont = True
        Me.cmdNTApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdNTApply.Location = New System.Drawing.Point(56, 380)
        Me.cmdNTApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdNTApply.Name = "cmdNTApply"
        Me.cmdNTApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdNTApply.TabIndex = 134
        Me.cmdNTApply.Text = "Apply"
        '
        'fraRL
        '
        Me.fraRL.Appearance.BackColor = System.Drawing.Color.White
        Me.fraRL.Appearance.Options.UseBackColor = True
        Me.fraRL.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraRL.AppearanceCaption.Options.UseFont = True
        Me.fraRL.Controls.Add(Me.XtraScrollableControl5)
        Me.fraRL.Location = New System.Drawing.Point(1052, 12)
        Me.fraRL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraRL.Name = "fraRL"
        Me.fraRL.Size = New System.Drawing.Size(230, 230)
        Me.fraRL.TabIndex = 4
        Me.fraRL.Text = "Reference Lines"
        Me.fraRL.Visible = False
        '
        'XtraScrollableControl5
        '
        Me.XtraScrollableControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl5.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl5.Controls.Add(Me.optRL0)
        Me.XtraScrollableControl5.Controls.Add(Me.optRL1)
        Me.XtraScrollableControl5.Controls.Add(Me.optRL2)
        Me.XtraScrollableControl5.Controls.Add(Me.cmdRLApply)
        Me.XtraScrollableControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl5.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl5.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl5.Name = "XtraScrollableControl5"
        Me.XtraScrollableControl5.Size = New System.Drawing.Size(226, 197)
        Me.XtraScrollableControl5.TabIndex = 0
        '
        'optRL0
        '
        Me.optRL0.Location = New System.Drawing.Point(16, 14)
        Me.optRL0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRL0.Name = "optRL0"
        Me.optRL0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRL0.Properties.Appearance.Options.UseFont = True
        Me.optRL0.Properties.Caption = "Mirror Line"
        Me.optRL0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UltraFlatRadio
        Me.optRL0.Properties.RadioGroupIndex = 1
        Me.optRL0.Size = New System.Drawing.Size(190, 26)
        Me.optRL0.TabIndex = 135
        Me.optRL0.TabStop = False
        Me.optRL0.Tag = "0"
        '
        'optRL1
        '
        Me.optRL1.Location = New System.Drawing.Point(16, 44)
        Me.optRL1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRL1.Name = "optRL1"
        Me.optRL1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRL1.Properties.Appearance.Options.UseFont = True
        Me.optRL1.Properties.Caption = "Temporary Line"
        Me.optRL1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UltraFlatRadio
        Me.optRL1.Properties.RadioGroupIndex = 1
        Me.optRL1.Size = New System.Drawing.Size(190, 26)
        Me.optRL1.TabIndex = 136
        Me.optRL1.TabStop = False
        Me.optRL1.Tag = "1"
        '
        'optRL2
        '
        Me.optRL2.Location = New System.Drawing.Point(16, 74)
        Me.optRL2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRL2.Name = "optRL2"
        Me.optRL2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRL2.Properties.Appearance.Options.UseFont = True
        Me.optRL2.Properties.Caption = "Bias Line"
        Me.optRL2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UltraFlatRadio
        Me.optRL2.Properties.RadioGroupIndex = 1
        Me.optRL2.Size = New System.Drawing.Size(190, 26)
        Me.optRL2.TabIndex = 137
        Me.optRL2.TabStop = False
        Me.optRL2.Tag = "2"
        '
        'cmdRLApply
        '
        Me.cmdRLApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdRLApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRLApply.Appearance.Options.UseBackColor = True
        Me.cmdRLApply.Appearance.Options.UseFont = True
        Me.cmdRLApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdRLApply.Location = New System.Drawing.Point(56, 130)
        Me.cmdRLApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdRLApply.Name = "cmdRLApply"
        Me.cmdRLApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdRLApply.TabIndex = 138
        Me.cmdRLApply.Text = "Apply"
        '
        'fraCH
        '
        Me.fraCH.Appearance.BackColor = System.Drawing.Color.White
        Me.fraCH.Appearance.Options.UseBackColor = True
        Me.fraCH.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraCH.AppearanceCaption.Options.UseFont = True
        Me.fraCH.Controls.Add(Me.XtraScrollableControl6)
        Me.fraCH.Location = New System.Drawing.Point(1312, 12)
        Me.fraCH.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraCH.Name = "fraCH"
        Me.fraCH.Size = New System.Drawing.Size(230, 300)
        Me.fraCH.TabIndex = 5
        Me.fraCH.Text = "Change Properties"
        Me.fraCH.Visible = False
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.chkCHType)
        Me.XtraScrollableControl6.Controls.Add(Me.cboCHType)
        Me.XtraScrollableControl6.Controls.Add(Me.chkCHColor)
        Me.XtraScrollableControl6.Controls.Add(Me.cboCHColorEdit)
        Me.XtraScrollableControl6.Controls.Add(Me.chkCHWidth)
        Me.XtraScrollableControl6.Controls.Add(Me.cboCHWidth)
        Me.XtraScrollableControl6.Controls.Add(Me.chkCHStyle)
        Me.XtraScrollableControl6.Controls.Add(Me.cboCHStyle)
        Me.XtraScrollableControl6.Controls.Add(Me.cmdCHApply)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl6.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(226, 267)
        Me.XtraScrollableControl6.TabIndex = 0
        '
        'chkCHType
        '
        Me.chkCHType.Location = New System.Drawing.Point(16, 14)
        Me.chkCHType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkCHType.Name = "chkCHType"
        Me.chkCHType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCHType.Properties.Appearance.Options.UseFont = True
        Me.chkCHType.Properties.Caption = "Type"
        Me.chkCHType.Size = New System.Drawing.Size(80, 26)
        Me.chkCHType.TabIndex = 139
        '
        'cboCHType
        '
        Me.cboCHType.Location = New System.Drawing.Point(100, 12)
        Me.cboCHType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboCHType.Name = "cboCHType"
        Me.cboCHType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCHType.Properties.Appearance.Options.UseFont = True
        Me.cboCHType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCHType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboCHType.Size = New System.Drawing.Size(110, 28)
        Me.cboCHType.TabIndex = 140
        '
        'chkCHColor
        '
        Me.chkCHColor.Location = New System.Drawing.Point(16, 54)
        Me.chkCHColor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkCHColor.Name = "chkCHColor"
        Me.chkCHColor.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCHColor.Properties.Appearance.Options.UseFont = True
        Me.chkCHColor.Properties.Caption = "Color"
        Me.chkCHColor.Size = New System.Drawing.Size(80, 26)
        Me.chkCHColor.TabIndex = 141
        '
        'cboCHColorEdit
        '
        Me.cboCHColorEdit.Location = New System.Drawing.Point(100, 52)
        Me.cboCHColorEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboCHColorEdit.Name = "cboCHColorEdit"
        Me.cboCHColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCHColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboCHColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCHColorEdit.Size = New System.Drawing.Size(110, 28)
        Me.cboCHColorEdit.TabIndex = 142
        '
        'chkCHWidth
        '
        Me.chkCHWidth.Location = New System.Drawing.Point(16, 94)
        Me.chkCHWidth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkCHWidth.Name = "chkCHWidth"
        Me.chkCHWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCHWidth.Properties.Appearance.Options.UseFont = True
        Me.chkCHWidth.Properties.Caption = "Width"
        Me.chkCHWidth.Size = New System.Drawing.Size(80, 26)
        Me.chkCHWidth.TabIndex = 143
        '
        'cboCHWidth
        '
        Me.cboCHWidth.Location = New System.Drawing.Point(100, 92)
        Me.cboCHWidth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboCHWidth.Name = "cboCHWidth"
        Me.cboCHWidth.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCHWidth.Properties.Appearance.Options.UseFont = True
        Me.cboCHWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCHWidth.Properties.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.cboCHWidth.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboCHWidth.Size = New System.Drawing.Size(110, 28)
        Me.cboCHWidth.TabIndex = 144
        '
        'chkCHStyle
        '
        Me.chkCHStyle.Location = New System.Drawing.Point(16, 134)
        Me.chkCHStyle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkCHStyle.Name = "chkCHStyle"
        Me.chkCHStyle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCHStyle.Properties.Appearance.Options.UseFont = True
        Me.chkCHStyle.Properties.Caption = "Style"
        Me.chkCHStyle.Size = New System.Drawing.Size(80, 26)
        Me.chkCHStyle.TabIndex = 145
        '
        'cboCHStyle
        '
        Me.cboCHStyle.Location = New System.Drawing.Point(100, 132)
        Me.cboCHStyle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboCHStyle.Name = "cboCHStyle"
        Me.cboCHStyle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCHStyle.Properties.Appearance.Options.UseFont = True
        Me.cboCHStyle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCHStyle.Properties.Items.AddRange(New Object() {"Solid", "Dash", "Dot", "Dash Dot", "Dash Dot Dot", "Long Dash", "Center", "Phantom"})
        Me.cboCHStyle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboCHStyle.Size = New System.Drawing.Size(110, 28)
        Me.cboCHStyle.TabIndex = 146
        '
        'cmdCHApply
        '
        Me.cmdCHApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdCHApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCHApply.Appearance.Options.UseBackColor = True
        Me.cmdCHApply.Appearance.Options.UseFont = True
        Me.cmdCHApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdCHApply.Location = New System.Drawing.Point(56, 190)
        Me.cmdCHApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdCHApply.Name = "cmdCHApply"
        Me.cmdCHApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdCHApply.TabIndex = 147
        Me.cmdCHApply.Text = "Apply"
        '
        'fraOM
        '
        Me.fraOM.Appearance.BackColor = System.Drawing.Color.White
        Me.fraOM.Appearance.Options.UseBackColor = True
        Me.fraOM.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraOM.AppearanceCaption.Options.UseFont = True
        Me.fraOM.Controls.Add(Me.XtraScrollableControl7)
        Me.fraOM.Location = New System.Drawing.Point(1572, 12)
        Me.fraOM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraOM.Name = "fraOM"
        Me.fraOM.Size = New System.Drawing.Size(250, 470)
        Me.fraOM.TabIndex = 6
        Me.fraOM.Text = "Object Manager"
        Me.fraOM.Visible = False
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM0)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect0)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM1)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect1)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM2)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect2)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM3)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect3)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM4)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect4)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM5)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect5)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM6)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect6)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM7)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect7)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM8)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect8)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM9)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect9)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM10)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect10)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM14)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect14)
        Me.XtraScrollableControl7.Controls.Add(Me.chkOM15)
        Me.XtraScrollableControl7.Controls.Add(Me.cmdOMSelect15)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl7.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(246, 437)
        Me.XtraScrollableControl7.TabIndex = 0
        '
        'chkOM0
        '
        Me.chkOM0.Location = New System.Drawing.Point(16, 10)
        Me.chkOM0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM0.Name = "chkOM0"
        Me.chkOM0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM0.Properties.Appearance.Options.UseFont = True
        Me.chkOM0.Properties.Caption = "Cut Lines"
        Me.chkOM0.Size = New System.Drawing.Size(150, 26)
        Me.chkOM0.TabIndex = 148
        Me.chkOM0.Tag = "1"
        '
        'cmdOMSelect0
        '
        Me.cmdOMSelect0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect0.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect0.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect0.Appearance.Options.UseFont = True
        Me.cmdOMSelect0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect0.Location = New System.Drawing.Point(170, 8)
        Me.cmdOMSelect0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect0.Name = "cmdOMSelect0"
        Me.cmdOMSelect0.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect0.TabIndex = 149
        Me.cmdOMSelect0.Tag = "1"
        Me.cmdOMSelect0.Text = "Select"
        '
        'chkOM1
        '
        Me.chkOM1.Location = New System.Drawing.Point(16, 42)
        Me.chkOM1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM1.Name = "chkOM1"
        Me.chkOM1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM1.Properties.Appearance.Options.UseFont = True
        Me.chkOM1.Properties.Caption = "Sew Lines"
        Me.chkOM1.Size = New System.Drawing.Size(150, 26)
        Me.chkOM1.TabIndex = 150
        Me.chkOM1.Tag = "14"
        '
        'cmdOMSelect1
        '
        Me.cmdOMSelect1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect1.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect1.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect1.Appearance.Options.UseFont = True
        Me.cmdOMSelect1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect1.Location = New System.Drawing.Point(170, 40)
        Me.cmdOMSelect1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect1.Name = "cmdOMSelect1"
        Me.cmdOMSelect1.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect1.TabIndex = 151
        Me.cmdOMSelect1.Tag = "14"
        Me.cmdOMSelect1.Text = "Select"
        '
        'chkOM2
        '
        Me.chkOM2.Location = New System.Drawing.Point(16, 74)
        Me.chkOM2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM2.Name = "chkOM2"
        Me.chkOM2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM2.Properties.Appearance.Options.UseFont = True
        Me.chkOM2.Properties.Caption = "Internal Lines"
        Me.chkOM2.Size = New System.Drawing.Size(150, 26)
        Me.chkOM2.TabIndex = 152
        Me.chkOM2.Tag = "8"
        '
        'cmdOMSelect2
        '
        Me.cmdOMSelect2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect2.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect2.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect2.Appearance.Options.UseFont = True
        Me.cmdOMSelect2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect2.Location = New System.Drawing.Point(170, 72)
        Me.cmdOMSelect2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect2.Name = "cmdOMSelect2"
        Me.cmdOMSelect2.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect2.TabIndex = 153
        Me.cmdOMSelect2.Tag = "8"
        Me.cmdOMSelect2.Text = "Select"
        '
        'chkOM3
        '
        Me.chkOM3.Location = New System.Drawing.Point(16, 106)
        Me.chkOM3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM3.Name = "chkOM3"
        Me.chkOM3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM3.Properties.Appearance.Options.UseFont = True
        Me.chkOM3.Properties.Caption = "Cut Outs"
        Me.chkOM3.Size = New System.Drawing.Size(150, 26)
        Me.chkOM3.TabIndex = 154
        Me.chkOM3.Tag = "11"
        '
        'cmdOMSelect3
        '
        Me.cmdOMSelect3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect3.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect3.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect3.Appearance.Options.UseFont = True
        Me.cmdOMSelect3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect3.Location = New System.Drawing.Point(170, 104)
        Me.cmdOMSelect3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect3.Name = "cmdOMSelect3"
        Me.cmdOMSelect3.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect3.TabIndex = 155
        Me.cmdOMSelect3.Tag = "11"
        Me.cmdOMSelect3.Text = "Select"
        '
        'chkOM4
        '
        Me.chkOM4.Location = New System.Drawing.Point(16, 138)
        Me.chkOM4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM4.Name = "chkOM4"
        Me.chkOM4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM4.Properties.Appearance.Options.UseFont = True
        Me.chkOM4.Properties.Caption = "Dart Legs"
        Me.chkOM4.Size = New System.Drawing.Size(150, 26)
        Me.chkOM4.TabIndex = 156
        Me.chkOM4.Tag = "40"
        '
        'cmdOMSelect4
        '
        Me.cmdOMSelect4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect4.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect4.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect4.Appearance.Options.UseFont = True
        Me.cmdOMSelect4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect4.Location = New System.Drawing.Point(170, 136)
        Me.cmdOMSelect4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect4.Name = "cmdOMSelect4"
        Me.cmdOMSelect4.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect4.TabIndex = 157
        Me.cmdOMSelect4.Tag = "40"
        Me.cmdOMSelect4.Text = "Select"
        '
        'chkOM5
        '
        Me.chkOM5.Location = New System.Drawing.Point(16, 170)
        Me.chkOM5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM5.Name = "chkOM5"
        Me.chkOM5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM5.Properties.Appearance.Options.UseFont = True
        Me.chkOM5.Properties.Caption = "Grainlines"
        Me.chkOM5.Size = New System.Drawing.Size(150, 26)
        Me.chkOM5.TabIndex = 158
        Me.chkOM5.Tag = "7"
        '
        'cmdOMSelect5
        '
        Me.cmdOMSelect5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect5.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect5.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect5.Appearance.Options.UseFont = True
        Me.cmdOMSelect5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect5.Location = New System.Drawing.Point(170, 168)
        Me.cmdOMSelect5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect5.Name = "cmdOMSelect5"
        Me.cmdOMSelect5.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect5.TabIndex = 159
        Me.cmdOMSelect5.Tag = "7"
        Me.cmdOMSelect5.Text = "Select"
        '
        'chkOM6
        '
        Me.chkOM6.Location = New System.Drawing.Point(16, 202)
        Me.chkOM6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM6.Name = "chkOM6"
        Me.chkOM6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM6.Properties.Appearance.Options.UseFont = True
        Me.chkOM6.Properties.Caption = "Foldlines"
        Me.chkOM6.Size = New System.Drawing.Size(150, 26)
        Me.chkOM6.TabIndex = 160
        Me.chkOM6.Tag = "49"
        '
        'cmdOMSelect6
        '
        Me.cmdOMSelect6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect6.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect6.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect6.Appearance.Options.UseFont = True
        Me.cmdOMSelect6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect6.Location = New System.Drawing.Point(170, 200)
        Me.cmdOMSelect6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect6.Name = "cmdOMSelect6"
        Me.cmdOMSelect6.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect6.TabIndex = 161
        Me.cmdOMSelect6.Tag = "49"
        Me.cmdOMSelect6.Text = "Select"
        '
        'chkOM7
        '
        Me.chkOM7.Location = New System.Drawing.Point(16, 234)
        Me.chkOM7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM7.Name = "chkOM7"
        Me.chkOM7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM7.Properties.Appearance.Options.UseFont = True
        Me.chkOM7.Properties.Caption = "Notches"
        Me.chkOM7.Size = New System.Drawing.Size(150, 26)
        Me.chkOM7.TabIndex = 162
        Me.chkOM7.Tag = "4"
        '
        'cmdOMSelect7
        '
        Me.cmdOMSelect7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect7.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect7.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect7.Appearance.Options.UseFont = True
        Me.cmdOMSelect7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect7.Location = New System.Drawing.Point(170, 232)
        Me.cmdOMSelect7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect7.Name = "cmdOMSelect7"
        Me.cmdOMSelect7.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect7.TabIndex = 163
        Me.cmdOMSelect7.Tag = "4"
        Me.cmdOMSelect7.Text = "Select"
        '
        'chkOM8
        '
        Me.chkOM8.Location = New System.Drawing.Point(16, 266)
        Me.chkOM8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM8.Name = "chkOM8"
        Me.chkOM8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM8.Properties.Appearance.Options.UseFont = True
        Me.chkOM8.Properties.Caption = "Text"
        Me.chkOM8.Size = New System.Drawing.Size(150, 26)
        Me.chkOM8.TabIndex = 164
        Me.chkOM8.Tag = "15"
        '
        'cmdOMSelect8
        '
        Me.cmdOMSelect8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect8.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect8.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect8.Appearance.Options.UseFont = True
        Me.cmdOMSelect8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect8.Location = New System.Drawing.Point(170, 264)
        Me.cmdOMSelect8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect8.Name = "cmdOMSelect8"
        Me.cmdOMSelect8.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect8.TabIndex = 165
        Me.cmdOMSelect8.Tag = "15"
        Me.cmdOMSelect8.Text = "Select"
        '
        'chkOM9
        '
        Me.chkOM9.Location = New System.Drawing.Point(16, 298)
        Me.chkOM9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM9.Name = "chkOM9"
        Me.chkOM9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM9.Properties.Appearance.Options.UseFont = True
        Me.chkOM9.Properties.Caption = "Drill Holes"
        Me.chkOM9.Size = New System.Drawing.Size(150, 26)
        Me.chkOM9.TabIndex = 166
        Me.chkOM9.Tag = "13"
        '
        'cmdOMSelect9
        '
        Me.cmdOMSelect9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect9.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect9.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect9.Appearance.Options.UseFont = True
        Me.cmdOMSelect9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect9.Location = New System.Drawing.Point(170, 296)
        Me.cmdOMSelect9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect9.Name = "cmdOMSelect9"
        Me.cmdOMSelect9.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect9.TabIndex = 167
        Me.cmdOMSelect9.Tag = "13"
        Me.cmdOMSelect9.Text = "Select"
        '
        'chkOM10
        '
        Me.chkOM10.Location = New System.Drawing.Point(16, 330)
        Me.chkOM10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM10.Name = "chkOM10"
        Me.chkOM10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM10.Properties.Appearance.Options.UseFont = True
        Me.chkOM10.Properties.Caption = "Symbols"
        Me.chkOM10.Size = New System.Drawing.Size(150, 26)
        Me.chkOM10.TabIndex = 168
        Me.chkOM10.Tag = "16"
        '
        'cmdOMSelect10
        '
        Me.cmdOMSelect10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect10.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect10.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect10.Appearance.Options.UseFont = True
        Me.cmdOMSelect10.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect10.Location = New System.Drawing.Point(170, 328)
        Me.cmdOMSelect10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect10.Name = "cmdOMSelect10"
        Me.cmdOMSelect10.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect10.TabIndex = 169
        Me.cmdOMSelect10.Tag = "16"
        Me.cmdOMSelect10.Text = "Select"
        '
        'chkOM14
        '
        Me.chkOM14.Location = New System.Drawing.Point(16, 362)
        Me.chkOM14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM14.Name = "chkOM14"
        Me.chkOM14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM14.Properties.Appearance.Options.UseFont = True
        Me.chkOM14.Properties.Caption = "Mirror Lines"
        Me.chkOM14.Size = New System.Drawing.Size(150, 26)
        Me.chkOM14.TabIndex = 170
        Me.chkOM14.Tag = "6"
        '
        'cmdOMSelect14
        '
        Me.cmdOMSelect14.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect14.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect14.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect14.Appearance.Options.UseFont = True
        Me.cmdOMSelect14.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect14.Location = New System.Drawing.Point(170, 360)
        Me.cmdOMSelect14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect14.Name = "cmdOMSelect14"
        Me.cmdOMSelect14.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect14.TabIndex = 171
        Me.cmdOMSelect14.Tag = "6"
        Me.cmdOMSelect14.Text = "Select"
        '
        'chkOM15
        '
        Me.chkOM15.Location = New System.Drawing.Point(16, 394)
        Me.chkOM15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOM15.Name = "chkOM15"
        Me.chkOM15.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOM15.Properties.Appearance.Options.UseFont = True
        Me.chkOM15.Properties.Caption = "Bias Grainlines"
        Me.chkOM15.Size = New System.Drawing.Size(150, 26)
        Me.chkOM15.TabIndex = 172
        Me.chkOM15.Tag = "17"
        '
        'cmdOMSelect15
        '
        Me.cmdOMSelect15.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOMSelect15.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOMSelect15.Appearance.Options.UseBackColor = True
        Me.cmdOMSelect15.Appearance.Options.UseFont = True
        Me.cmdOMSelect15.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOMSelect15.Location = New System.Drawing.Point(170, 392)
        Me.cmdOMSelect15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOMSelect15.Name = "cmdOMSelect15"
        Me.cmdOMSelect15.Size = New System.Drawing.Size(60, 28)
        Me.cmdOMSelect15.TabIndex = 173
        Me.cmdOMSelect15.Tag = "17"
        Me.cmdOMSelect15.Text = "Select"
        '
        'fraSM
        '
        Me.fraSM.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSM.Appearance.Options.UseBackColor = True
        Me.fraSM.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraSM.AppearanceCaption.Options.UseFont = True
        Me.fraSM.Controls.Add(Me.XtraScrollableControl8)
        Me.fraSM.Location = New System.Drawing.Point(1832, 12)
        Me.fraSM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraSM.Name = "fraSM"
        Me.fraSM.Size = New System.Drawing.Size(230, 300)
        Me.fraSM.TabIndex = 7
        Me.fraSM.Text = "Size Manager"
        Me.fraSM.Visible = False
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.lstSizes)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl8.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(226, 267)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'lstSizes
        '
        Me.lstSizes.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSizes.Appearance.Options.UseFont = True
        Me.lstSizes.Location = New System.Drawing.Point(12, 10)
        Me.lstSizes.Name = "lstSizes"
        Me.lstSizes.Size = New System.Drawing.Size(200, 240)
        Me.lstSizes.TabIndex = 174
        '
        'imgOMColorList
        '
        Me.imgOMColorList.ImageStream = CType(resources.GetObject("imgOMColorList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgOMColorList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgOMColorList.Images.SetKeyName(0, "black.png")
        Me.imgOMColorList.Images.SetKeyName(1, "blue.png")
        Me.imgOMColorList.Images.SetKeyName(2, "green.png")
        Me.imgOMColorList.Images.SetKeyName(3, "cyan.png")
        Me.imgOMColorList.Images.SetKeyName(4, "red.png")
        Me.imgOMColorList.Images.SetKeyName(5, "magenta.png")
        Me.imgOMColorList.Images.SetKeyName(6, "yellow.png")
        Me.imgOMColorList.Images.SetKeyName(7, "white.png")
        Me.imgOMColorList.Images.SetKeyName(8, "bulb_on.png")
        Me.imgOMColorList.Images.SetKeyName(9, "bulb_off.png")
        '
        'frmDockerOB
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2092, 500)
        Me.Controls.Add(Me.fraNG)
        Me.Controls.Add(Me.fraSY)
        Me.Controls.Add(Me.fraYP)
        Me.Controls.Add(Me.fraNT)
        Me.Controls.Add(Me.fraRL)
        Me.Controls.Add(Me.fraCH)
        Me.Controls.Add(Me.fraOM)
        Me.Controls.Add(Me.fraSM)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.ShowIcon = False
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.Name = "frmDockerOB"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Objects"
        Me.TopMost = True
        CType(Me.fraNG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraNG.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.PerformLayout()
        CType(Me.cboNGSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraSY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSY.ResumeLayout(False)
        Me.XtraScrollableControl2.ResumeLayout(False)
        Me.XtraScrollableControl2.PerformLayout()
        CType(Me.chkSY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraYP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraYP.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.XtraScrollableControl3.PerformLayout()
        CType(Me.cboYP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraNT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraNT.ResumeLayout(False)
        Me.XtraScrollableControl4.ResumeLayout(False)
        Me.XtraScrollableControl4.PerformLayout()
        CType(Me.optNT0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNT3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNT4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNTCopies.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNTColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraRL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRL.ResumeLayout(False)
        Me.XtraScrollableControl5.ResumeLayout(False)
        Me.XtraScrollableControl5.PerformLayout()
        CType(Me.optRL0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRL1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optRL2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraCH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraCH.ResumeLayout(False)
        Me.XtraScrollableControl6.ResumeLayout(False)
        Me.XtraScrollableControl6.PerformLayout()
        CType(Me.chkCHType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCHType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCHColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCHColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCHWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCHWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCHStyle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCHStyle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraOM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraOM.ResumeLayout(False)
        Me.XtraScrollableControl7.ResumeLayout(False)
        Me.XtraScrollableControl7.PerformLayout()
        CType(Me.chkOM0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOM1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOM2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOM3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOM4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOM5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOM6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOM7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOM8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOM9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOM10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOM14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOM15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fraSM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSM.ResumeLayout(False)
        Me.XtraScrollableControl8.ResumeLayout(False)
        Me.XtraScrollableControl8.PerformLayout()
        CType(Me.lstSizes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraNG As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPatternName As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboNGSize As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmdNGApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents fraSY As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSY As FocusedTextBox.FocusedTextBox
    Friend WithEvents chkSY As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdSYApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents fraYP As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboYP As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtYPCopies As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtYPOffset As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblYPUnits As System.Windows.Forms.Label
    Friend WithEvents cmdYPApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents fraNT As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optNT0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optNT1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optNT2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optNT3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optNT4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNTDepth As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNTWidth As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNTDist As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblNTUnits As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboNTCopies As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboNTColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cmdNTApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents fraRL As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optRL0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optRL1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optRL2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdRLApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents fraCH As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl6 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents chkCHType As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboCHType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkCHColor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboCHColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents chkCHWidth As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboCHWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkCHStyle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboCHStyle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmdCHApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents fraOM As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl7 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents chkOM0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOM1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOM2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOM3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOM4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOM5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOM6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOM7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOM8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOM9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOM10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOM14 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOM15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdOMSelect15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents fraSM As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl8 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lstSizes As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents imgOMColorList As System.Windows.Forms.ImageList
End Class
