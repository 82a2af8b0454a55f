Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        cmdSZApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        cmdSZApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdSZApply.AppearancePressed.Options.UseFont = True
        cmdSZApply.AppearancePressed.Options.UseForeColor = True
        cmdSZApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdSZApply.ImageOptions.Image = CType(resources.GetObject("cmdSZApply.ImageOptions.Image"), System.Drawing.Image)
        cmdSZApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        cmdSZApply.Location = New System.Drawing.Point(50, 400)
        cmdSZApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        cmdSZApply.Name = "cmdSZApply"
        cmdSZApply.Size = New System.Drawing.Size(117, 49)
        cmdSZApply.TabIndex = 396
        cmdSZApply.Text = "Apply"
        optScale2.Location = New System.Drawing.Point(111, 18)
        optScale2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        optScale2.Name = "optScale2"
        optScale2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optScale2.Properties.Appearance.Options.UseFont = True
        optScale2.Properties.Caption = "Grow"
        optScale2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optScale2.Properties.RadioGroupIndex = 1
        optScale2.Size = New System.Drawing.Size(77, 26)
        optScale2.TabIndex = 122
        optScale2.TabStop = False
        optScale2.Tag = "2"
        optScale1.EditValue = True
        optScale1.Location = New System.Drawing.Point(13, 18)
        optScale1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        optScale1.Name = "optScale1"
        optScale1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        optScale1.Properties.Appearance.Options.UseFont = True
        optScale1.Properties.Caption = "Shrink"
        optScale1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        optScale1.Properties.RadioGroupIndex = 1
        optScale1.Size = New System.Drawing.Size(96, 26)
        optScale1.TabIndex = 122
        optScale1.Tag = "1"
        cmdSZDown1.Appearance.BackColor = System.Drawing.Color.Transparent
        cmdSZDown1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdSZDown1.Appearance.Options.UseBackColor = True
        cmdSZDown1.Appearance.Options.UseFont = True
        cmdSZDown1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdSZDown1.ImageOptions.Image = CType(resources.GetObject("cmdSZDown1.ImageOptions.Image"), System.Drawing.Image)
        cmdSZDown1.Location = New System.Drawing.Point(125, 315)
        cmdSZDown1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        cmdSZDown1.Name = "cmdSZDown1"
        cmdSZDown1.Size = New System.Drawing.Size(49, 52)
        cmdSZDown1.TabIndex = 121
        cmdSZUp1.Appearance.BackColor = System.Drawing.Color.Transparent
        cmdSZUp1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdSZUp1.Appearance.Options.UseBackColor = True
        cmdSZUp1.Appearance.Options.UseFont = True
        cmdSZUp1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdSZUp1.ImageOptions.Image = CType(resources.GetObject("cmdSZUp1.ImageOptions.Image"), System.Drawing.Image)
        cmdSZUp1.Location = New System.Drawing.Point(126, 256)
        cmdSZUp1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        cmdSZUp1.Name = "cmdSZUp1"
        cmdSZUp1.Size = New System.Drawing.Size(49, 52)
        cmdSZUp1.TabIndex = 120
        cmdSZDown0.Appearance.BackColor = System.Drawing.Color.Transparent
        cmdSZDown0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdSZDown0.Appearance.Options.UseBackColor = True
        cmdSZDown0.Appearance.Options.UseFont = True
        cmdSZDown0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdSZDown0.ImageOptions.Image = CType(resources.GetObject("cmdSZDown0.ImageOptions.Image"), System.Drawing.Image)
        cmdSZDown0.Location = New System.Drawing.Point(125, 190)
        cmdSZDown0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        cmdSZDown0.Name = "cmdSZDown0"
        cmdSZDown0.Size = New System.Drawing.Size(49, 52)
        cmdSZDown0.TabIndex = 119
        cmdSZUp0.Appearance.BackColor = System.Drawing.Color.Transparent
        cmdSZUp0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdSZUp0.Appearance.Options.UseBackColor = True
        cmdSZUp0.Appearance.Options.UseFont = True
        cmdSZUp0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdSZUp0.ImageOptions.Image = CType(resources.GetObject("cmdSZUp0.ImageOptions.Image"), System.Drawing.Image)
        cmdSZUp0.Location = New System.Drawing.Point(126, 130)
        cmdSZUp0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        cmdSZUp0.Name = "cmdSZUp0"
        cmdSZUp0.Size = New System.Drawing.Size(49, 52)
        cmdSZUp0.TabIndex = 118
        chkSZ.Location = New System.Drawing.Point(23, 71)
        chkSZ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        chkSZ.Name = "chkSZ"
        chkSZ.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkSZ.Properties.Appearance.Options.UseFont = True
        chkSZ.Properties.Caption = "Proportional"
        chkSZ.Size = New System.Drawing.Size(144, 26)
        chkSZ.TabIndex = 117
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label6.Location = New System.Drawing.Point(85, 305)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(29, 22)
        Label6.TabIndex = 116
        Label6.Text = "%"
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label1.Location = New System.Drawing.Point(85, 171)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(29, 22)
        Label1.TabIndex = 115
        Label1.Text = "%"
        txtSZ0.CharacterOnly = False
        txtSZ0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtSZ0.EnterKey = False
        txtSZ0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtSZ0.Location = New System.Drawing.Point(26, 167)
        txtSZ0.Mandatory = False
        txtSZ0.MandatoryColor = System.Drawing.Color.Empty
        txtSZ0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtSZ0.Name = "txtSZ0"
        txtSZ0.NumericOnly = True
        txtSZ0.ReplaceApostrophe = False
        txtSZ0.ReplaceChar = False
        txtSZ0.Size = New System.Drawing.Size(52, 29)
        txtSZ0.TabIndex = 114
        txtSZ0.Text = "0"
        txtSZ0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        txtSZ1.CharacterOnly = False
        txtSZ1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtSZ1.EnterKey = False
        txtSZ1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtSZ1.Location = New System.Drawing.Point(26, 299)
        txtSZ1.Mandatory = False
        txtSZ1.MandatoryColor = System.Drawing.Color.Empty
        txtSZ1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtSZ1.Name = "txtSZ1"
        txtSZ1.NumericOnly = True
        txtSZ1.ReplaceApostrophe = False
        txtSZ1.ReplaceChar = False
        txtSZ1.Size = New System.Drawing.Size(52, 29)
        txtSZ1.TabIndex = 113
        txtSZ1.Text = "0"
        txtSZ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label5.Location = New System.Drawing.Point(15, 135)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(102, 22)
        Label5.TabIndex = 111
        Label5.Text = "Horizontal"
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label2.Location = New System.Drawing.Point(16, 267)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(77, 22)
        Label2.TabIndex = 112
        Label2.Text = "Vertical"
        LabelControl46.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl46.Appearance.Options.UseBackColor = True
        LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl46.Location = New System.Drawing.Point(34, 388)
        LabelControl46.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl46.Name = "LabelControl46"
        LabelControl46.Size = New System.Drawing.Size(134, 2)
        LabelControl46.TabIndex = 110
        LabelControl45.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl45.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl45.Appearance.Options.UseBackColor = True
        LabelControl45.Appearance.Options.UseFont = True
        LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl45.Location = New System.Drawing.Point(24, 57)
        LabelControl45.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl45.Name = "LabelControl45"
        LabelControl45.Size = New System.Drawing.Size(134, 2)
        LabelControl45.TabIndex = 110
        LabelControl29.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl29.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl29.Appearance.Options.UseBackColor = True
        LabelControl29.Appearance.Options.UseFont = True
        LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl29.Location = New System.Drawing.Point(24, 110)
        LabelControl29.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl29.Name = "LabelControl29"
        LabelControl29.Size = New System.Drawing.Size(134, 2)
        LabelControl29.TabIndex = 110
        fraTEChange.Appearance.BackColor = System.Drawing.Color.White
        fraTEChange.Appearance.Options.UseBackColor = True
        fraTEChange.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        fraTEChange.AppearanceCaption.Options.UseFont = True
        fraTEChange.Controls.Add(XtraScrollableControl29)
        fraTEChange.Location = New System.Drawing.Point(1104, 738)
        fraTEChange.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        fraTEChange.Name = "fraTEChange"
        fraTEChange.Size = New System.Drawing.Size(259, 384)
        fraTEChange.TabIndex = 239
        fraTEChange.Text = "Text Change"
        fraTEChange.Visible = False
        XtraScrollableControl29.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl29.Appearance.Options.UseBackColor = True
        XtraScrollableControl29.Controls.Add(cmdTEChangeApply)
        XtraScrollableControl29.Controls.Add(cboTEColorEdit)
        XtraScrollableControl29.Controls.Add(cboTEChangeHeight)
        XtraScrollableControl29.Controls.Add(cboTEChangeFont)
        XtraScrollableControl29.Controls.Add(_Label1_23)
        XtraScrollableControl29.Controls.Add(lblNull3)
        XtraScrollableControl29.Controls.Add(lblNull2)
        XtraScrollableControl29.Controls.Add(lblNull1)
        XtraScrollableControl29.Controls.Add(txtTEChangeRotation)
        XtraScrollableControl29.Controls.Add(LabelControl32)
        XtraScrollableControl29.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl29.Location = New System.Drawing.Point(2, 31)
        XtraScrollableControl29.LookAndFeel.SkinName = "MySkin_Silver"
        XtraScrollableControl29.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl29.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        XtraScrollableControl29.Name = "XtraScrollableControl29"
        XtraScrollableControl29.Size = New System.Drawing.Size(255, 351)
        XtraScrollableControl29.TabIndex = 0
        cmdTEChangeApply.Appearance.BackColor = System.Drawing.Color.Transparent
        cmdTEChangeApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdTEChangeApply.Appearance.Options.UseBackColor = True
        cmdTEChangeApply.Appearance.Options.UseFont = True
        cmdTEChangeApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        cmdTEChangeApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdTEChangeApply.AppearanceHovered.Options.UseFont = True
        cmdTEChangeApply.AppearanceHovered.Options.UseForeColor = True
        cmdTEChangeApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        cmdTEChangeApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdTEChangeApply.AppearancePressed.Options.UseFont = True
        cmdTEChangeApply.AppearancePressed.Options.UseForeColor = True
        cmdTEChangeApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdTEChangeApply.ImageOptions.Image = CType(resources.GetObject("cmdTEChangeApply.ImageOptions.Image"), System.Drawing.Image)
        cmdTEChangeApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        cmdTEChangeApply.Location = New System.Drawing.Point(63, 286)
        cmdTEChangeApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        cmdTEChangeApply.Name = "cmdTEChangeApply"
        cmdTEChangeApply.Size = New System.Drawing.Size(117, 49)
        cmdTEChangeApply.TabIndex = 396
        cmdTEChangeApply.Text = "Apply"
        cboTEColorEdit.EditValue = System.Drawing.Color.Empty
        cboTEColorEdit.Location = New System.Drawing.Point(22, 128)
        cboTEColorEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        cboTEColorEdit.Name = "cboTEColorEdit"
        cboTEColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboTEColorEdit.Properties.Appearance.Options.UseFont = True
        cboTEColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboTEColorEdit.Properties.ShowCustomColors = False
        cboTEColorEdit.Properties.ShowSystemColors = False
        cboTEColorEdit.Size = New System.Drawing.Size(216, 28)
        cboTEColorEdit.TabIndex = 119
        cboTEChangeHeight.Location = New System.Drawing.Point(28, 220)
        cboTEChangeHeight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        cboTEChangeHeight.Name = "cboTEChangeHeight"
        cboTEChangeHeight.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboTEChangeHeight.Properties.Appearance.Options.UseFont = True
        cboTEChangeHeight.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboTEChangeHeight.Properties.AppearanceDropDown.Options.UseFont = True
        cboTEChangeHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboTEChangeHeight.Size = New System.Drawing.Size(82, 28)
        cboTEChangeHeight.TabIndex = 117
        cboTEChangeFont.Location = New System.Drawing.Point(22, 47)
        cboTEChangeFont.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        cboTEChangeFont.Name = "cboTEChangeFont"
        cboTEChangeFont.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboTEChangeFont.Properties.Appearance.Options.UseFont = True
        cboTEChangeFont.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboTEChangeFont.Properties.AppearanceDropDown.Options.UseFont = True
        cboTEChangeFont.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboTEChangeFont.Properties.DropDownRows = 15
        cboTEChangeFont.Size = New System.Drawing.Size(216, 28)
        cboTEChangeFont.TabIndex = 116
        _Label1_23.AutoSize = True
        _Label1_23.BackColor = System.Drawing.Color.Transparent
        _Label1_23.Cursor = System.Windows.Forms.Cursors.Default
        _Label1_23.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label1_23.ForeColor = System.Drawing.SystemColors.ControlText
        _Label1_23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        _Label1_23.Location = New System.Drawing.Point(19, 94)
        _Label1_23.Name = "_Label1_23"
        _Label1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        _Label1_23.Size = New System.Drawing.Size(66, 22)
        _Label1_23.TabIndex = 115
        _Label1_23.Text = "Color:"
        lblNull3.AutoSize = True
        lblNull3.BackColor = System.Drawing.Color.Transparent
        lblNull3.Cursor = System.Windows.Forms.Cursors.Default
        lblNull3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNull3.ForeColor = System.Drawing.SystemColors.WindowText
        lblNull3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblNull3.Location = New System.Drawing.Point(143, 181)
        lblNull3.Name = "lblNull3"
        lblNull3.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblNull3.Size = New System.Drawing.Size(94, 22)
        lblNull3.TabIndex = 114
        lblNull3.Text = "Rotation:"
        lblNull2.AutoSize = True
        lblNull2.BackColor = System.Drawing.Color.Transparent
        lblNull2.Cursor = System.Windows.Forms.Cursors.Default
        lblNull2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNull2.ForeColor = System.Drawing.SystemColors.WindowText
        lblNull2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblNull2.Location = New System.Drawing.Point(19, 180)
        lblNull2.Name = "lblNull2"
        lblNull2.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblNull2.Size = New System.Drawing.Size(77, 22)
        lblNull2.TabIndex = 113
        lblNull2.Text = "Height:"
        lblNull1.AutoSize = True
        lblNull1.BackColor = System.Drawing.Color.Transparent
        lblNull1.Cursor = System.Windows.Forms.Cursors.Default
        lblNull1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNull1.ForeColor = System.Drawing.SystemColors.WindowText
        lblNull1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblNull1.Location = New System.Drawing.Point(19, 15)
        lblNull1.Name = "lblNull1"
        lblNull1.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblNull1.Size = New System.Drawing.Size(57, 22)
        lblNull1.TabIndex = 112
        lblNull1.Text = "Font:"
        txtTEChangeRotation.CharacterOnly = False
        txtTEChangeRotation.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtTEChangeRotation.EnterKey = False
        txtTEChangeRotation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTEChangeRotation.Location = New System.Drawing.Point(147, 220)
        txtTEChangeRotation.Mandatory = False
        txtTEChangeRotation.MandatoryColor = System.Drawing.Color.Empty
        txtTEChangeRotation.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtTEChangeRotation.Name = "txtTEChangeRotation"
        txtTEChangeRotation.NumericOnly = True
        txtTEChangeRotation.ReplaceApostrophe = False
        txtTEChangeRotation.ReplaceChar = False
        txtTEChangeRotation.Size = New System.Drawing.Size(76, 29)
        txtTEChangeRotation.TabIndex = 111
        txtTEChangeRotation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        LabelControl32.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl32.Appearance.Options.UseBackColor = True
        LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl32.Location = New System.Drawing.Point(44, 271)
        LabelControl32.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl32.Name = "LabelControl32"
        LabelControl32.Size = New System.Drawing.Size(163, 2)
        LabelControl32.TabIndex = 110
        fraCO.Appearance.BackColor = System.Drawing.Color.White
        fraCO.Appearance.Options.UseBackColor = True
        fraCO.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        fraCO.AppearanceCaption.Options.UseFont = True
        fraCO.Controls.Add(XtraScrollableControl36)
        fraCO.Location = New System.Drawing.Point(1142, 524)
        fraCO.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        fraCO.Name = "fraCO"
        fraCO.Size = New System.Drawing.Size(188, 206)
        fraCO.TabIndex = 240
        fraCO.Text = "Copy Objects"
        XtraScrollableControl36.Appearance.BackColor = System.Drawing.Color.White
        XtraScrollableControl36.Appearance.Options.UseBackColor = True
        XtraScrollableControl36.Controls.Add(cmdCOApply)
        XtraScrollableControl36.Controls.Add(Label19)
        XtraScrollableControl36.Controls.Add(txtCO)
        XtraScrollableControl36.Controls.Add(LabelControl38)
        XtraScrollableControl36.Dock = System.Windows.Forms.DockStyle.Fill
        XtraScrollableControl36.Location = New System.Drawing.Point(2, 31)
        XtraScrollableControl36.LookAndFeel.SkinName = "MySkin_Silver"
        XtraScrollableControl36.LookAndFeel.UseDefaultLookAndFeel = False
        XtraScrollableControl36.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        XtraScrollableControl36.Name = "XtraScrollableControl36"
        XtraScrollableControl36.Size = New System.Drawing.Size(184, 173)
        XtraScrollableControl36.TabIndex = 0
        cmdCOApply.Appearance.BackColor = System.Drawing.Color.Transparent
        cmdCOApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCOApply.Appearance.Options.UseBackColor = True
        cmdCOApply.Appearance.Options.UseFont = True
        cmdCOApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        cmdCOApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdCOApply.AppearanceHovered.Options.UseFont = True
        cmdCOApply.AppearanceHovered.Options.UseForeColor = True
        cmdCOApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        cmdCOApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cmdCOApply.AppearancePressed.Options.UseFont = True
        cmdCOApply.AppearancePressed.Options.UseForeColor = True
        cmdCOApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        cmdCOApply.ImageOptions.Image = CType(resources.GetObject("cmdCOApply.ImageOptions.Image"), System.Drawing.Image)
        cmdCOApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        cmdCOApply.Location = New System.Drawing.Point(33, 96)
        cmdCOApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        cmdCOApply.Name = "cmdCOApply"
        cmdCOApply.Size = New System.Drawing.Size(117, 49)
        cmdCOApply.TabIndex = 396
        cmdCOApply.Text = "Apply"
        Label19.AutoSize = True
        Label19.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label19.Location = New System.Drawing.Point(12, 21)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(70, 22)
        Label19.TabIndex = 112
        Label19.Text = "Copies"
        txtCO.CharacterOnly = False
        txtCO.EnterFocusColor = System.Drawing.Color.LemonChiffon
        txtCO.EnterKey = False
        txtCO.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCO.Location = New System.Drawing.Point(82, 17)
        txtCO.Mandatory = False
        txtCO.MandatoryColor = System.Drawing.Color.Empty
        txtCO.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtCO.Name = "txtCO"
        txtCO.NumericOnly = True
        txtCO.ReplaceApostrophe = False
        txtCO.ReplaceChar = False
        txtCO.Size = New System.Drawing.Size(72, 29)
        txtCO.TabIndex = 111
        txtCO.Text = "1"
        txtCO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        LabelControl38.Appearance.BackColor = System.Drawing.Color.Gainsboro
        LabelControl38.Appearance.Options.UseBackColor = True
        LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl38.Location = New System.Drawing.Point(22, 73)
        LabelControl38.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        LabelControl38.Name = "LabelControl38"
        LabelControl38.Size = New System.Drawing.Size(134, 2)
        LabelControl38.TabIndex = 110
        Appearance.BackColor = System.Drawing.Color.White
        Appearance.Options.UseBackColor = True
        AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(2056, 1231)
        Controls.Add(fraCO)
        Controls.Add(fraSE)
        Controls.Add(fraTEChange)
        Controls.Add(fraSZ)
        Controls.Add(fraRA)
        Controls.Add(fraOF)
        Controls.Add(fraGR)
        Controls.Add(fraLP)
        Controls.Add(fraSV)
        Controls.Add(fraSS)
        Controls.Add(fraRC)
        Controls.Add(fraDT)
        Controls.Add(fraSQ)
        Controls.Add(fraMT)
        Controls.Add(fraRN)
        Controls.Add(fraFD)
        Controls.Add(fraRU)
        Controls.Add(fraSymSelect)
        Controls.Add(fraSG)
        Controls.Add(fraMD)
        Controls.Add(fraFI)
        Controls.Add(fraSK)
        Controls.Add(fraFT)
        Controls.Add(fraFP)
        Controls.Add(fraSL)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        IconOptions.ShowIcon = False
        KeyPreview = True
        Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Name = "frmDocker"
        ShowInTaskbar = False
        StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Text = "Pattern Design"
        TopMost = True
        CType(fraSL, System.ComponentModel.ISupportInitialize).EndInit()
        fraSL.ResumeLayout(False)
        XtraScrollableControl15.ResumeLayout(False)
        XtraScrollableControl15.PerformLayout()
        CType(chkSLSetColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboSLColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSL4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSL7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSL6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSL5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSL3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSL2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSL1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSL0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSLMitre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraFT, System.ComponentModel.ISupportInitialize).EndInit()
        fraFT.ResumeLayout(False)
        XtraScrollableControl1.ResumeLayout(False)
        XtraScrollableControl1.PerformLayout()
        CType(chkFTPlot13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTPlot10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTCut0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTCut1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTCut2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFTCut3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraFP, System.ComponentModel.ISupportInitialize).EndInit()
        fraFP.ResumeLayout(False)
        XtraScrollableControl16.ResumeLayout(False)
        CType(chkFP0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkFP10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraSK, System.ComponentModel.ISupportInitialize).EndInit()
        fraSK.ResumeLayout(False)
        XtraScrollableControl6.ResumeLayout(False)
        XtraScrollableControl6.PerformLayout()
        CType(fraFI, System.ComponentModel.ISupportInitialize).EndInit()
        fraFI.ResumeLayout(False)
        XtraScrollableControl22.ResumeLayout(False)
        CType(cboFIColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraMD, System.ComponentModel.ISupportInitialize).EndInit()
        fraMD.ResumeLayout(False)
        XtraScrollableControl27.ResumeLayout(False)
        XtraScrollableControl27.PerformLayout()
        CType(fraSymSelect, System.ComponentModel.ISupportInitialize).EndInit()
        fraSymSelect.ResumeLayout(False)
        XtraScrollableControl42.ResumeLayout(False)
        XtraScrollableControl42.PerformLayout()
        CType(fraSG, System.ComponentModel.ISupportInitialize).EndInit()
        fraSG.ResumeLayout(False)
        XtraScrollableControl37.ResumeLayout(False)
        XtraScrollableControl37.PerformLayout()
        CType(fraRU, System.ComponentModel.ISupportInitialize).EndInit()
        fraRU.ResumeLayout(False)
        XtraScrollableControl23.ResumeLayout(False)
        XtraScrollableControl23.PerformLayout()
        CType(PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optRUDirection1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optRUDirection0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraMT, System.ComponentModel.ISupportInitialize).EndInit()
        fraMT.ResumeLayout(False)
        XtraScrollableControl7.ResumeLayout(False)
        XtraScrollableControl7.PerformLayout()
        CType(fraRN, System.ComponentModel.ISupportInitialize).EndInit()
        fraRN.ResumeLayout(False)
        XtraScrollableControl8.ResumeLayout(False)
        XtraScrollableControl8.PerformLayout()
        CType(fraFD, System.ComponentModel.ISupportInitialize).EndInit()
        fraFD.ResumeLayout(False)
        XtraScrollableControl13.ResumeLayout(False)
        XtraScrollableControl13.PerformLayout()
        CType(fraDT, System.ComponentModel.ISupportInitialize).EndInit()
        fraDT.ResumeLayout(False)
        XtraScrollableControl25.ResumeLayout(False)
        XtraScrollableControl25.PerformLayout()
        CType(PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optDT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optDT0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraOF, System.ComponentModel.ISupportInitialize).EndInit()
        fraOF.ResumeLayout(False)
        XtraScrollableControl34.ResumeLayout(False)
        XtraScrollableControl34.PerformLayout()
        CType(cboOFStyle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboOFColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboOFType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkOF4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkOF7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkOF6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkOF5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkOF3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkOF2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkOF1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkOF0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraSQ, System.ComponentModel.ISupportInitialize).EndInit()
        fraSQ.ResumeLayout(False)
        XtraScrollableControl30.ResumeLayout(False)
        XtraScrollableControl30.PerformLayout()
        CType(fraSV, System.ComponentModel.ISupportInitialize).EndInit()
        fraSV.ResumeLayout(False)
        XtraScrollableControl11.ResumeLayout(False)
        XtraScrollableControl11.PerformLayout()
        CType(PictureEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optSV1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optSV0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraSS, System.ComponentModel.ISupportInitialize).EndInit()
        fraSS.ResumeLayout(False)
        XtraScrollableControl9.ResumeLayout(False)
        XtraScrollableControl9.PerformLayout()
        CType(fraRC, System.ComponentModel.ISupportInitialize).EndInit()
        fraRC.ResumeLayout(False)
        XtraScrollableControl14.ResumeLayout(False)
        XtraScrollableControl14.PerformLayout()
        CType(fraGR, System.ComponentModel.ISupportInitialize).EndInit()
        fraGR.ResumeLayout(False)
        XtraScrollableControl24.ResumeLayout(False)
        XtraScrollableControl24.PerformLayout()
        CType(cboGRColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraLP, System.ComponentModel.ISupportInitialize).EndInit()
        fraLP.ResumeLayout(False)
        XtraScrollableControl38.ResumeLayout(False)
        XtraScrollableControl38.PerformLayout()
        CType(optLP1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optLP0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraRA, System.ComponentModel.ISupportInitialize).EndInit()
        fraRA.ResumeLayout(False)
        XtraScrollableControl28.ResumeLayout(False)
        XtraScrollableControl28.PerformLayout()
        CType(optRA6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optRA5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optRA3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optRA4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optRA2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optRA1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optRA0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraSE, System.ComponentModel.ISupportInitialize).EndInit()
        fraSE.ResumeLayout(False)
        XtraScrollableControl40.ResumeLayout(False)
        CType(fraSZ, System.ComponentModel.ISupportInitialize).EndInit()
        fraSZ.ResumeLayout(False)
        XtraScrollableControl26.ResumeLayout(False)
        XtraScrollableControl26.PerformLayout()
        CType(optScale2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(optScale1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkSZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraTEChange, System.ComponentModel.ISupportInitialize).EndInit()
        fraTEChange.ResumeLayout(False)
        XtraScrollableControl29.ResumeLayout(False)
        XtraScrollableControl29.PerformLayout()
        CType(cboTEColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboTEChangeHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(cboTEChangeFont.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(fraCO, System.ComponentModel.ISupportInitialize).EndInit()
        fraCO.ResumeLayout(False)
        XtraScrollableControl36.ResumeLayout(False)
        XtraScrollableControl36.PerformLayout()
        ResumeLayout(False)

    End Sub
#End Region
End Class
