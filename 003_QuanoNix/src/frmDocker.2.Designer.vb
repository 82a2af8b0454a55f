Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.cmdSKApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSKApply.Name = "cmdSKApply"
        Me.cmdSKApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdSKApply.TabIndex = 396
        Me.cmdSKApply.Text = "Apply"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(17, 58)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(121, 22)
        Me.Label22.TabIndex = 114
        Me.Label22.Text = "Text Height:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(17, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(141, 22)
        Me.Label23.TabIndex = 113
        Me.Label23.Text = "Measurement:"
        '
        'txtSKTextHeight
        '
        Me.txtSKTextHeight.CharacterOnly = False
        Me.txtSKTextHeight.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSKTextHeight.EnterKey = False
        Me.txtSKTextHeight.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSKTextHeight.Location = New System.Drawing.Point(140, 54)
        Me.txtSKTextHeight.Mandatory = False
        Me.txtSKTextHeight.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSKTextHeight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSKTextHeight.Name = "txtSKTextHeight"
        Me.txtSKTextHeight.NumericOnly = True
        Me.txtSKTextHeight.ReplaceApostrophe = False
        Me.txtSKTextHeight.ReplaceChar = False
        Me.txtSKTextHeight.Size = New System.Drawing.Size(65, 29)
        Me.txtSKTextHeight.TabIndex = 111
        Me.txtSKTextHeight.Text = "0.5"
        Me.txtSKTextHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSK
        '
        Me.txtSK.CharacterOnly = False
        Me.txtSK.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSK.EnterKey = False
        Me.txtSK.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtSK.Location = New System.Drawing.Point(140, 17)
        Me.txtSK.Mandatory = False
        Me.txtSK.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSK.Name = "txtSK"
        Me.txtSK.NumericOnly = True
        Me.txtSK.ReplaceApostrophe = False
        Me.txtSK.ReplaceChar = False
        Me.txtSK.Size = New System.Drawing.Size(65, 29)
        Me.txtSK.TabIndex = 112
        Me.txtSK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(44, 103)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl8.TabIndex = 110
        '
        'fraFI
        '
        Me.fraFI.Appearance.BackColor = System.Drawing.Color.White
        Me.fraFI.Appearance.Options.UseBackColor = True
        Me.fraFI.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraFI.AppearanceCaption.Options.UseFont = True
        Me.fraFI.Controls.Add(Me.XtraScrollableControl22)
        Me.fraFI.Location = New System.Drawing.Point(219, 754)
        Me.fraFI.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraFI.Name = "fraFI"
        Me.fraFI.Size = New System.Drawing.Size(216, 194)
        Me.fraFI.TabIndex = 201
        Me.fraFI.Text = "Fill Symbol"
        Me.fraFI.Visible = False
        '
        'XtraScrollableControl22
        '
        Me.XtraScrollableControl22.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl22.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl22.Controls.Add(Me.cmdFIApply)
        Me.XtraScrollableControl22.Controls.Add(Me.cboFIColorEdit)
        Me.XtraScrollableControl22.Controls.Add(Me.LabelControl15)
        Me.XtraScrollableControl22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl22.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl22.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl22.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl22.Name = "XtraScrollableControl22"
        Me.XtraScrollableControl22.Size = New System.Drawing.Size(212, 161)
        Me.XtraScrollableControl22.TabIndex = 0
        '
        'cmdFIApply
        '
        Me.cmdFIApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdFIApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFIApply.Appearance.Options.UseBackColor = True
        Me.cmdFIApply.Appearance.Options.UseFont = True
        Me.cmdFIApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdFIApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdFIApply.AppearanceHovered.Options.UseFont = True
        Me.cmdFIApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdFIApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdFIApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdFIApply.AppearancePressed.Options.UseFont = True
        Me.cmdFIApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdFIApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdFIApply.ImageOptions.Image = CType(resources.GetObject("cmdFIApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdFIApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdFIApply.Location = New System.Drawing.Point(47, 90)
        Me.cmdFIApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdFIApply.Name = "cmdFIApply"
        Me.cmdFIApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdFIApply.TabIndex = 396
        Me.cmdFIApply.Text = "Apply"
        '
        'cboFIColorEdit
        '
        Me.cboFIColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboFIColorEdit.Location = New System.Drawing.Point(17, 21)
        Me.cboFIColorEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboFIColorEdit.Name = "cboFIColorEdit"
        Me.cboFIColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFIColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboFIColorEdit.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFIColorEdit.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboFIColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFIColorEdit.Properties.ShowSystemColors = False
        Me.cboFIColorEdit.Size = New System.Drawing.Size(173, 28)
        Me.cboFIColorEdit.TabIndex = 291
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl15.Appearance.Options.UseBackColor = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl15.Location = New System.Drawing.Point(36, 69)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl15.TabIndex = 110
        '
        'fraMD
        '
        Me.fraMD.Appearance.BackColor = System.Drawing.Color.White
        Me.fraMD.Appearance.Options.UseBackColor = True
        Me.fraMD.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraMD.AppearanceCaption.Options.UseFont = True
        Me.fraMD.Controls.Add(Me.XtraScrollableControl27)
        Me.fraMD.Location = New System.Drawing.Point(1347, 385)
        Me.fraMD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraMD.Name = "fraMD"
        Me.fraMD.Size = New System.Drawing.Size(209, 233)
        Me.fraMD.TabIndex = 204
        Me.fraMD.Text = "Move Dart Point"
        Me.fraMD.Visible = False
        '
        'XtraScrollableControl27
        '
        Me.XtraScrollableControl27.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl27.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl27.Controls.Add(Me.cmdMDApply)
        Me.XtraScrollableControl27.Controls.Add(Me.lblMDUnits)
        Me.XtraScrollableControl27.Controls.Add(Me.Label29)
        Me.XtraScrollableControl27.Controls.Add(Me.txtMD)
        Me.XtraScrollableControl27.Controls.Add(Me.LabelControl30)
        Me.XtraScrollableControl27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl27.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl27.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl27.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl27.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl27.Name = "XtraScrollableControl27"
        Me.XtraScrollableControl27.Size = New System.Drawing.Size(205, 200)
        Me.XtraScrollableControl27.TabIndex = 0
        '
        'cmdMDApply
        '
        Me.cmdMDApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdMDApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMDApply.Appearance.Options.UseBackColor = True
        Me.cmdMDApply.Appearance.Options.UseFont = True
        Me.cmdMDApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdMDApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdMDApply.AppearanceHovered.Options.UseFont = True
        Me.cmdMDApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdMDApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdMDApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdMDApply.AppearancePressed.Options.UseFont = True
        Me.cmdMDApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdMDApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdMDApply.ImageOptions.Image = CType(resources.GetObject("cmdMDApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdMDApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdMDApply.Location = New System.Drawing.Point(43, 124)
        Me.cmdMDApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdMDApply.Name = "cmdMDApply"
        Me.cmdMDApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdMDApply.TabIndex = 396
        Me.cmdMDApply.Text = "Apply"
        '
        'lblMDUnits
        '
        Me.lblMDUnits.AutoSize = True
        Me.lblMDUnits.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblMDUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMDUnits.Location = New System.Drawing.Point(129, 58)
        Me.lblMDUnits.Name = "lblMDUnits"
        Me.lblMDUnits.Size = New System.Drawing.Size(35, 22)
        Me.lblMDUnits.TabIndex = 113
        Me.lblMDUnits.Text = "ins"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(20, 14)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(87, 22)
        Me.Label29.TabIndex = 112
        Me.Label29.Text = "Distance"
        '
        'txtMD
        '
        Me.txtMD.AcceptsReturn = True
        Me.txtMD.CharacterOnly = False
        Me.txtMD.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMD.EnterKey = False
        Me.txtMD.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtMD.Location = New System.Drawing.Point(55, 54)
        Me.txtMD.Mandatory = False
        Me.txtMD.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMD.Name = "txtMD"
        Me.txtMD.NumericOnly = True
        Me.txtMD.ReplaceApostrophe = False
        Me.txtMD.ReplaceChar = False
        Me.txtMD.Size = New System.Drawing.Size(67, 29)
        Me.txtMD.TabIndex = 111
        Me.txtMD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.Location = New System.Drawing.Point(33, 105)
        Me.LabelControl30.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl30.TabIndex = 110
        '
        'fraSymSelect
        '
        Me.fraSymSelect.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSymSelect.Appearance.Options.UseBackColor = True
        Me.fraSymSelect.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSymSelect.AppearanceCaption.Options.UseFont = True
        Me.fraSymSelect.Controls.Add(Me.XtraScrollableControl42)
        Me.fraSymSelect.Location = New System.Drawing.Point(15, 320)
        Me.fraSymSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraSymSelect.Name = "fraSymSelect"
        Me.fraSymSelect.Size = New System.Drawing.Size(234, 230)
        Me.fraSymSelect.TabIndex = 212
        Me.fraSymSelect.Text = "Select Symbol"
        Me.fraSymSelect.Visible = False
        '
        'XtraScrollableControl42
        '
        Me.XtraScrollableControl42.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl42.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl42.Controls.Add(Me.cmdSymSelect)
        Me.XtraScrollableControl42.Controls.Add(Me.Label8)
        Me.XtraScrollableControl42.Controls.Add(Me.txtSymSelect)
        Me.XtraScrollableControl42.Controls.Add(Me.LabelControl44)
        Me.XtraScrollableControl42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl42.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl42.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl42.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl42.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl42.Name = "XtraScrollableControl42"
        Me.XtraScrollableControl42.Size = New System.Drawing.Size(230, 197)
        Me.XtraScrollableControl42.TabIndex = 0
        '
        'cmdSymSelect
        '
        Me.cmdSymSelect.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSymSelect.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSymSelect.Appearance.Options.UseBackColor = True
        Me.cmdSymSelect.Appearance.Options.UseFont = True
        Me.cmdSymSelect.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSymSelect.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSymSelect.AppearanceHovered.Options.UseFont = True
        Me.cmdSymSelect.AppearanceHovered.Options.UseForeColor = True
        Me.cmdSymSelect.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSymSelect.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSymSelect.AppearancePressed.Options.UseFont = True
        Me.cmdSymSelect.AppearancePressed.Options.UseForeColor = True
        Me.cmdSymSelect.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSymSelect.ImageOptions.Image = CType(resources.GetObject("cmdSymSelect.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSymSelect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSymSelect.Location = New System.Drawing.Point(49, 130)
        Me.cmdSymSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSymSelect.Name = "cmdSymSelect"
        Me.cmdSymSelect.Size = New System.Drawing.Size(117, 49)
        Me.cmdSymSelect.TabIndex = 395
        Me.cmdSymSelect.Text = "Apply"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(14, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(137, 22)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "Symbol Name"
        '
        'txtSymSelect
        '
        Me.txtSymSelect.AcceptsReturn = True
        Me.txtSymSelect.CharacterOnly = False
        Me.txtSymSelect.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSymSelect.EnterKey = False
        Me.txtSymSelect.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSymSelect.Location = New System.Drawing.Point(19, 58)
        Me.txtSymSelect.Mandatory = False
        Me.txtSymSelect.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSymSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSymSelect.Name = "txtSymSelect"
        Me.txtSymSelect.NumericOnly = False
        Me.txtSymSelect.ReplaceApostrophe = False
        Me.txtSymSelect.ReplaceChar = True
        Me.txtSymSelect.Size = New System.Drawing.Size(189, 29)
        Me.txtSymSelect.TabIndex = 111
        Me.txtSymSelect.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl44.Appearance.Options.UseBackColor = True
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl44.Location = New System.Drawing.Point(43, 111)
        Me.LabelControl44.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl44.TabIndex = 110
        '
        'fraSG
        '
        Me.fraSG.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSG.Appearance.Options.UseBackColor = True
        Me.fraSG.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSG.AppearanceCaption.Options.UseFont = True
        Me.fraSG.Controls.Add(Me.XtraScrollableControl37)
        Me.fraSG.Location = New System.Drawing.Point(14, 882)
        Me.fraSG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraSG.Name = "fraSG"
        Me.fraSG.Size = New System.Drawing.Size(196, 198)
        Me.fraSG.TabIndex = 211
        Me.fraSG.Text = "Segment"
        Me.fraSG.Visible = False
        '
        'XtraScrollableControl37
        '
        Me.XtraScrollableControl37.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl37.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl37.Controls.Add(Me.cmdSGApply)
        Me.XtraScrollableControl37.Controls.Add(Me.Label20)
        Me.XtraScrollableControl37.Controls.Add(Me.txtSG)
        Me.XtraScrollableControl37.Controls.Add(Me.LabelControl39)
        Me.XtraScrollableControl37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl37.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl37.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl37.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl37.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl37.Name = "XtraScrollableControl37"
        Me.XtraScrollableControl37.Size = New System.Drawing.Size(192, 165)
        Me.XtraScrollableControl37.TabIndex = 0
        '
        'cmdSGApply
        '
        Me.cmdSGApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSGApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSGApply.Appearance.Options.UseBackColor = True
        Me.cmdSGApply.Appearance.Options.UseFont = True
        Me.cmdSGApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSGApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSGApply.AppearanceHovered.Options.UseFont = True
        Me.cmdSGApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdSGApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSGApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSGApply.AppearancePressed.Options.UseFont = True
        Me.cmdSGApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdSGApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSGApply.ImageOptions.Image = CType(resources.GetObject("cmdSGApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSGApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdSGApply.Location = New System.Drawing.Point(33, 97)
        Me.cmdSGApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSGApply.Name = "cmdSGApply"
        Me.cmdSGApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdSGApply.TabIndex = 396
        Me.cmdSGApply.Text = "Apply"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(15, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(93, 46)
        Me.Label20.TabIndex = 112
        Me.Label20.Text = "Number of Segments:"
        '
        'txtSG
        '
        Me.txtSG.CharacterOnly = False
        Me.txtSG.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSG.EnterKey = False
        Me.txtSG.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSG.Location = New System.Drawing.Point(118, 26)
        Me.txtSG.Mandatory = False
        Me.txtSG.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSG.Name = "txtSG"
        Me.txtSG.NumericOnly = True
        Me.txtSG.ReplaceApostrophe = False
        Me.txtSG.ReplaceChar = False
        Me.txtSG.Size = New System.Drawing.Size(49, 29)
        Me.txtSG.TabIndex = 111
        Me.txtSG.Text = "1"
        Me.txtSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl39.Appearance.Options.UseBackColor = True
        Me.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl39.Location = New System.Drawing.Point(26, 80)
        Me.LabelControl39.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl39.TabIndex = 110
        '
        'fraRU
        '
        Me.fraRU.Appearance.BackColor = System.Drawing.Color.White
        Me.fraRU.Appearance.Options.UseBackColor = True
        Me.fraRU.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraRU.AppearanceCaption.Options.UseFont = True
        Me.fraRU.Controls.Add(Me.XtraScrollableControl23)
        Me.fraRU.Location = New System.Drawing.Point(9, 5)
        Me.fraRU.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraRU.Name = "fraRU"
        Me.fraRU.Size = New System.Drawing.Size(219, 310)
        Me.fraRU.TabIndex = 214
        Me.fraRU.Text = "Rotate by Units"
        Me.fraRU.Visible = False
        '
        'XtraScrollableControl23
        '
        Me.XtraScrollableControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl23.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl23.Controls.Add(Me.PictureEdit2)
        Me.XtraScrollableControl23.Controls.Add(Me.PictureEdit1)
        Me.XtraScrollableControl23.Controls.Add(Me.cmdRUApply)
        Me.XtraScrollableControl23.Controls.Add(Me.lblRUUnits)
        Me.XtraScrollableControl23.Controls.Add(Me.txtRU)
        Me.XtraScrollableControl23.Controls.Add(Me.optRUDirection1)
        Me.XtraScrollableControl23.Controls.Add(Me.optRUDirection0)
        Me.XtraScrollableControl23.Controls.Add(Me.LabelControl24)
        Me.XtraScrollableControl23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl23.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl23.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl23.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl23.Name = "XtraScrollableControl23"
        Me.XtraScrollableControl23.Size = New System.Drawing.Size(215, 277)
        Me.XtraScrollableControl23.TabIndex = 0
        '
        'PictureEdit2
        '
        Me.PictureEdit2.EditValue = CType(resources.GetObject("PictureEdit2.EditValue"), Object)
        Me.PictureEdit2.Location = New System.Drawing.Point(166, 121)
        Me.PictureEdit2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.PictureEdit2.Size = New System.Drawing.Size(37, 39)
        Me.PictureEdit2.TabIndex = 398
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(166, 69)
        Me.PictureEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.PictureEdit1.Size = New System.Drawing.Size(37, 39)
        Me.PictureEdit1.TabIndex = 397
        '
        'cmdRUApply
        '
        Me.cmdRUApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdRUApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRUApply.Appearance.Options.UseBackColor = True
        Me.cmdRUApply.Appearance.Options.UseFont = True
        Me.cmdRUApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdRUApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdRUApply.AppearanceHovered.Options.UseFont = True
        Me.cmdRUApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdRUApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdRUApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdRUApply.AppearancePressed.Options.UseFont = True
        Me.cmdRUApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdRUApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdRUApply.ImageOptions.Image = CType(resources.GetObject("cmdRUApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdRUApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRUApply.Location = New System.Drawing.Point(45, 210)
        Me.cmdRUApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdRUApply.Name = "cmdRUApply"
        Me.cmdRUApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdRUApply.TabIndex = 396
        Me.cmdRUApply.Text = "Apply"
        '
        'lblRUUnits
        '
        Me.lblRUUnits.AutoSize = True
        Me.lblRUUnits.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRUUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRUUnits.Location = New System.Drawing.Point(128, 26)
        Me.lblRUUnits.Name = "lblRUUnits"
        Me.lblRUUnits.Size = New System.Drawing.Size(35, 22)
        Me.lblRUUnits.TabIndex = 118
        Me.lblRUUnits.Text = "ins"
        '
        'txtRU
        '
        Me.txtRU.AcceptsReturn = True
        Me.txtRU.CharacterOnly = False
        Me.txtRU.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRU.EnterKey = False
        Me.txtRU.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRU.Location = New System.Drawing.Point(38, 21)
        Me.txtRU.Mandatory = False
        Me.txtRU.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRU.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRU.Name = "txtRU"
        Me.txtRU.NumericOnly = True
        Me.txtRU.ReplaceApostrophe = False
        Me.txtRU.ReplaceChar = False
        Me.txtRU.Size = New System.Drawing.Size(74, 29)
        Me.txtRU.TabIndex = 117
        Me.txtRU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'optRUDirection1
        '
        Me.optRUDirection1.Location = New System.Drawing.Point(15, 129)
        Me.optRUDirection1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRUDirection1.Name = "optRUDirection1"
        Me.optRUDirection1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRUDirection1.Properties.Appearance.Options.UseFont = True
        Me.optRUDirection1.Properties.Caption = "Clockwise"
        Me.optRUDirection1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UltraFlatRadio
        Me.optRUDirection1.Properties.RadioGroupIndex = 1
        Me.optRUDirection1.Size = New System.Drawing.Size(131, 26)
        Me.optRUDirection1.TabIndex = 114
        Me.optRUDirection1.TabStop = False
        Me.optRUDirection1.Tag = "1"
        '
        'optRUDirection0
        '
        Me.optRUDirection0.Location = New System.Drawing.Point(16, 79)
        Me.optRUDirection0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRUDirection0.Name = "optRUDirection0"
        Me.optRUDirection0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRUDirection0.Properties.Appearance.Options.UseFont = True
        Me.optRUDirection0.Properties.Caption = "CtnClockwise"
        Me.optRUDirection0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UltraFlatRadio
        Me.optRUDirection0.Properties.RadioGroupIndex = 1
        Me.optRUDirection0.Size = New System.Drawing.Size(147, 26)
        Me.optRUDirection0.TabIndex = 113
        Me.optRUDirection0.TabStop = False
        Me.optRUDirection0.Tag = "0"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl24.Location = New System.Drawing.Point(36, 191)
        Me.LabelControl24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl24.TabIndex = 110
        '
        'fraMT
        '
        Me.fraMT.Appearance.BackColor = System.Drawing.Color.White
        Me.fraMT.Appearance.Options.UseBackColor = True
        Me.fraMT.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraMT.AppearanceCaption.Options.UseFont = True
        Me.fraMT.Controls.Add(Me.XtraScrollableControl7)
        Me.fraMT.Location = New System.Drawing.Point(1134, 13)
        Me.fraMT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraMT.Name = "fraMT"
        Me.fraMT.Size = New System.Drawing.Size(199, 228)
        Me.fraMT.TabIndex = 218
        Me.fraMT.Text = "Mitre"
        '
        'XtraScrollableControl7
        '
        Me.XtraScrollableControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl7.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl7.Controls.Add(Me.cmdMTApply)
        Me.XtraScrollableControl7.Controls.Add(Me.Label58)
        Me.XtraScrollableControl7.Controls.Add(Me.Label57)
        Me.XtraScrollableControl7.Controls.Add(Me.txtMT0)
        Me.XtraScrollableControl7.Controls.Add(Me.txtMT1)
        Me.XtraScrollableControl7.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl7.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl7.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl7.Name = "XtraScrollableControl7"
        Me.XtraScrollableControl7.Size = New System.Drawing.Size(195, 195)
        Me.XtraScrollableControl7.TabIndex = 0
        '
        'cmdMTApply
        '
        Me.cmdMTApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdMTApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMTApply.Appearance.Options.UseBackColor = True
        Me.cmdMTApply.Appearance.Options.UseFont = True
        Me.cmdMTApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdMTApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdMTApply.AppearanceHovered.Options.UseFont = True
        Me.cmdMTApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdMTApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdMTApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdMTApply.AppearancePressed.Options.UseFont = True
        Me.cmdMTApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdMTApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdMTApply.ImageOptions.Image = CType(resources.GetObject("cmdMTApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdMTApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdMTApply.Location = New System.Drawing.Point(31, 126)
        Me.cmdMTApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdMTApply.Name = "cmdMTApply"
        Me.cmdMTApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdMTApply.TabIndex = 396
        Me.cmdMTApply.Text = "Apply"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(15, 60)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(104, 22)
        Me.Label58.TabIndex = 114
        Me.Label58.Text = "Distance 2"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(15, 21)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(104, 22)
        Me.Label57.TabIndex = 113
        Me.Label57.Text = "Distance 1"
        '
        'txtMT0
        '
        Me.txtMT0.CharacterOnly = False
        Me.txtMT0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMT0.EnterKey = False
        Me.txtMT0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMT0.Location = New System.Drawing.Point(118, 16)
        Me.txtMT0.Mandatory = False
        Me.txtMT0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMT0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMT0.Name = "txtMT0"
        Me.txtMT0.NumericOnly = True
        Me.txtMT0.ReplaceApostrophe = False
        Me.txtMT0.ReplaceChar = False
        Me.txtMT0.Size = New System.Drawing.Size(54, 29)
        Me.txtMT0.TabIndex = 111
        Me.txtMT0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMT1
        '
        Me.txtMT1.CharacterOnly = False
        Me.txtMT1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtMT1.EnterKey = False
        Me.txtMT1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMT1.Location = New System.Drawing.Point(118, 57)
        Me.txtMT1.Mandatory = False
        Me.txtMT1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtMT1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMT1.Name = "txtMT1"
        Me.txtMT1.NumericOnly = True
        Me.txtMT1.ReplaceApostrophe = False
        Me.txtMT1.ReplaceChar = False
        Me.txtMT1.Size = New System.Drawing.Size(54, 29)
        Me.txtMT1.TabIndex = 112
        Me.txtMT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(23, 106)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl7.TabIndex = 110
        '
        'fraRN
        '
        Me.fraRN.Appearance.BackColor = System.Drawing.Color.White
        Me.fraRN.Appearance.Options.UseBackColor = True
        Me.fraRN.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraRN.AppearanceCaption.Options.UseFont = True
        Me.fraRN.Controls.Add(Me.XtraScrollableControl8)
        Me.fraRN.Location = New System.Drawing.Point(1134, 261)
        Me.fraRN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraRN.Name = "fraRN"
        Me.fraRN.Size = New System.Drawing.Size(198, 247)
        Me.fraRN.TabIndex = 216
        Me.fraRN.Text = "Rounding"
        Me.fraRN.Visible = False
        '
        'XtraScrollableControl8
        '
        Me.XtraScrollableControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl8.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl8.Controls.Add(Me.cmdRNApply)
        Me.XtraScrollableControl8.Controls.Add(Me.Label56)
        Me.XtraScrollableControl8.Controls.Add(Me.txtRN)
        Me.XtraScrollableControl8.Controls.Add(Me.LabelControl9)
        Me.XtraScrollableControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl8.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl8.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl8.Name = "XtraScrollableControl8"
        Me.XtraScrollableControl8.Size = New System.Drawing.Size(194, 214)
        Me.XtraScrollableControl8.TabIndex = 0
        '
        'cmdRNApply
        '
        Me.cmdRNApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdRNApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRNApply.Appearance.Options.UseBackColor = True
        Me.cmdRNApply.Appearance.Options.UseFont = True
        Me.cmdRNApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdRNApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdRNApply.AppearanceHovered.Options.UseFont = True
        Me.cmdRNApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdRNApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdRNApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdRNApply.AppearancePressed.Options.UseFont = True
        Me.cmdRNApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdRNApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdRNApply.ImageOptions.Image = CType(resources.GetObject("cmdRNApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdRNApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRNApply.Location = New System.Drawing.Point(29, 134)
        Me.cmdRNApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdRNApply.Name = "cmdRNApply"
        Me.cmdRNApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdRNApply.TabIndex = 396
        Me.cmdRNApply.Text = "Apply"
    End Sub

End Class
