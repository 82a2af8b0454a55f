Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        CType(Me.cmdGRApply.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdGRApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdGRApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdGRApply.Location = New System.Drawing.Point(33, 330)
        Me.cmdGRApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdGRApply.Name = "cmdGRApply"
        Me.cmdGRApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdGRApply.TabIndex = 396
        Me.cmdGRApply.Text = "Apply"
        '
        'cboGRColorEdit
        '
        Me.cboGRColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboGRColorEdit.Location = New System.Drawing.Point(21, 260)
        Me.cboGRColorEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboGRColorEdit.Name = "cboGRColorEdit"
        Me.cboGRColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGRColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboGRColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGRColorEdit.Properties.ShowSystemColors = False
        Me.cboGRColorEdit.Size = New System.Drawing.Size(161, 28)
        Me.cboGRColorEdit.TabIndex = 292
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label66.Location = New System.Drawing.Point(17, 218)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(102, 22)
        Me.Label66.TabIndex = 119
        Me.Label66.Text = "Grid Color"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(17, 139)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(117, 22)
        Me.Label33.TabIndex = 118
        Me.Label33.Text = "Cell Height:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(17, 100)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(110, 22)
        Me.Label32.TabIndex = 117
        Me.Label32.Text = "Cell Width:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(17, 60)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(66, 22)
        Me.Label31.TabIndex = 116
        Me.Label31.Text = "Rows:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(17, 27)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(96, 22)
        Me.Label28.TabIndex = 115
        Me.Label28.Text = "Columns:"
        '
        'txtGRHeight
        '
        Me.txtGRHeight.CharacterOnly = False
        Me.txtGRHeight.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtGRHeight.EnterKey = False
        Me.txtGRHeight.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRHeight.Location = New System.Drawing.Point(126, 135)
        Me.txtGRHeight.Mandatory = False
        Me.txtGRHeight.MandatoryColor = System.Drawing.Color.Empty
        Me.txtGRHeight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGRHeight.Name = "txtGRHeight"
        Me.txtGRHeight.NumericOnly = True
        Me.txtGRHeight.ReplaceApostrophe = False
        Me.txtGRHeight.ReplaceChar = False
        Me.txtGRHeight.Size = New System.Drawing.Size(55, 29)
        Me.txtGRHeight.TabIndex = 114
        Me.txtGRHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGRWidth
        '
        Me.txtGRWidth.CharacterOnly = False
        Me.txtGRWidth.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtGRWidth.EnterKey = False
        Me.txtGRWidth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRWidth.Location = New System.Drawing.Point(126, 96)
        Me.txtGRWidth.Mandatory = False
        Me.txtGRWidth.MandatoryColor = System.Drawing.Color.Empty
        Me.txtGRWidth.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGRWidth.Name = "txtGRWidth"
        Me.txtGRWidth.NumericOnly = True
        Me.txtGRWidth.ReplaceApostrophe = False
        Me.txtGRWidth.ReplaceChar = False
        Me.txtGRWidth.Size = New System.Drawing.Size(55, 29)
        Me.txtGRWidth.TabIndex = 113
        Me.txtGRWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGRRows
        '
        Me.txtGRRows.CharacterOnly = False
        Me.txtGRRows.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtGRRows.EnterKey = False
        Me.txtGRRows.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRRows.Location = New System.Drawing.Point(127, 60)
        Me.txtGRRows.Mandatory = False
        Me.txtGRRows.MandatoryColor = System.Drawing.Color.Empty
        Me.txtGRRows.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGRRows.Name = "txtGRRows"
        Me.txtGRRows.NumericOnly = True
        Me.txtGRRows.ReplaceApostrophe = False
        Me.txtGRRows.ReplaceChar = False
        Me.txtGRRows.Size = New System.Drawing.Size(54, 29)
        Me.txtGRRows.TabIndex = 112
        Me.txtGRRows.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGRSts
        '
        Me.txtGRSts.CharacterOnly = False
        Me.txtGRSts.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtGRSts.EnterKey = False
        Me.txtGRSts.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRSts.Location = New System.Drawing.Point(127, 23)
        Me.txtGRSts.Mandatory = False
        Me.txtGRSts.MandatoryColor = System.Drawing.Color.Empty
        Me.txtGRSts.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGRSts.Name = "txtGRSts"
        Me.txtGRSts.NumericOnly = True
        Me.txtGRSts.ReplaceApostrophe = False
        Me.txtGRSts.ReplaceChar = False
        Me.txtGRSts.Size = New System.Drawing.Size(54, 29)
        Me.txtGRSts.TabIndex = 111
        Me.txtGRSts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl47.Appearance.Options.UseBackColor = True
        Me.LabelControl47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl47.Location = New System.Drawing.Point(28, 309)
        Me.LabelControl47.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl47.TabIndex = 110
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseBackColor = True
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl27.Location = New System.Drawing.Point(29, 191)
        Me.LabelControl27.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl27.TabIndex = 110
        '
        'fraLP
        '
        Me.fraLP.Appearance.BackColor = System.Drawing.Color.White
        Me.fraLP.Appearance.Options.UseBackColor = True
        Me.fraLP.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraLP.AppearanceCaption.Options.UseFont = True
        Me.fraLP.Controls.Add(Me.XtraScrollableControl38)
        Me.fraLP.Location = New System.Drawing.Point(1345, 13)
        Me.fraLP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraLP.Name = "fraLP"
        Me.fraLP.Size = New System.Drawing.Size(239, 357)
        Me.fraLP.TabIndex = 227
        Me.fraLP.Text = "Locate Points"
        Me.fraLP.Visible = False
        '
        'XtraScrollableControl38
        '
        Me.XtraScrollableControl38.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl38.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl38.Controls.Add(Me.cmdLPApply)
        Me.XtraScrollableControl38.Controls.Add(Me.LabelControl40)
        Me.XtraScrollableControl38.Controls.Add(Me._Label1_3)
        Me.XtraScrollableControl38.Controls.Add(Me.lblLPUnits)
        Me.XtraScrollableControl38.Controls.Add(Me._Label1_2)
        Me.XtraScrollableControl38.Controls.Add(Me.txtLP1)
        Me.XtraScrollableControl38.Controls.Add(Me.txtLP0)
        Me.XtraScrollableControl38.Controls.Add(Me.LabelControl41)
        Me.XtraScrollableControl38.Controls.Add(Me.optLP1)
        Me.XtraScrollableControl38.Controls.Add(Me.optLP0)
        Me.XtraScrollableControl38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl38.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl38.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl38.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl38.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl38.Name = "XtraScrollableControl38"
        Me.XtraScrollableControl38.Size = New System.Drawing.Size(235, 324)
        Me.XtraScrollableControl38.TabIndex = 0
        '
        'cmdLPApply
        '
        Me.cmdLPApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdLPApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLPApply.Appearance.Options.UseBackColor = True
        Me.cmdLPApply.Appearance.Options.UseFont = True
        Me.cmdLPApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdLPApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdLPApply.AppearanceHovered.Options.UseFont = True
        Me.cmdLPApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdLPApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdLPApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdLPApply.AppearancePressed.Options.UseFont = True
        Me.cmdLPApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdLPApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        CType(Me.cmdLPApply.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdLPApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdLPApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdLPApply.Location = New System.Drawing.Point(55, 255)
        Me.cmdLPApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdLPApply.Name = "cmdLPApply"
        Me.cmdLPApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdLPApply.TabIndex = 396
        Me.cmdLPApply.Text = "Apply"
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl40.Appearance.Options.UseBackColor = True
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl40.Location = New System.Drawing.Point(43, 238)
        Me.LabelControl40.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl40.TabIndex = 116
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.Color.Transparent
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label1_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label1_3.Location = New System.Drawing.Point(19, 169)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(97, 51)
        Me._Label1_3.TabIndex = 115
        Me._Label1_3.Text = "Number of Points:"
        '
        'lblLPUnits
        '
        Me.lblLPUnits.AutoSize = True
        Me.lblLPUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblLPUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLPUnits.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLPUnits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLPUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLPUnits.Location = New System.Drawing.Point(184, 65)
        Me.lblLPUnits.Name = "lblLPUnits"
        Me.lblLPUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLPUnits.Size = New System.Drawing.Size(35, 22)
        Me.lblLPUnits.TabIndex = 114
        Me.lblLPUnits.Text = "ins"
        '
        '_Label1_2
        '
        Me._Label1_2.AutoSize = True
        Me._Label1_2.BackColor = System.Drawing.Color.Transparent
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label1_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label1_2.Location = New System.Drawing.Point(21, 63)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(95, 22)
        Me._Label1_2.TabIndex = 113
        Me._Label1_2.Text = "Distance:"
        '
        'txtLP1
        '
        Me.txtLP1.CharacterOnly = False
        Me.txtLP1.Enabled = False
        Me.txtLP1.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLP1.EnterKey = False
        Me.txtLP1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLP1.Location = New System.Drawing.Point(128, 183)
        Me.txtLP1.Mandatory = False
        Me.txtLP1.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLP1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLP1.Name = "txtLP1"
        Me.txtLP1.NumericOnly = True
        Me.txtLP1.ReplaceApostrophe = False
        Me.txtLP1.ReplaceChar = False
        Me.txtLP1.Size = New System.Drawing.Size(65, 29)
        Me.txtLP1.TabIndex = 112
        Me.txtLP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLP0
        '
        Me.txtLP0.AcceptsReturn = True
        Me.txtLP0.CharacterOnly = False
        Me.txtLP0.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtLP0.EnterKey = False
        Me.txtLP0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLP0.Location = New System.Drawing.Point(112, 62)
        Me.txtLP0.Mandatory = False
        Me.txtLP0.MandatoryColor = System.Drawing.Color.Empty
        Me.txtLP0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLP0.Name = "txtLP0"
        Me.txtLP0.NumericOnly = True
        Me.txtLP0.ReplaceApostrophe = False
        Me.txtLP0.ReplaceChar = False
        Me.txtLP0.Size = New System.Drawing.Size(65, 29)
        Me.txtLP0.TabIndex = 111
        Me.txtLP0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseBackColor = True
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl41.Location = New System.Drawing.Point(42, 107)
        Me.LabelControl41.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl41.TabIndex = 110
        '
        'optLP1
        '
        Me.optLP1.Location = New System.Drawing.Point(15, 123)
        Me.optLP1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optLP1.Name = "optLP1"
        Me.optLP1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLP1.Properties.Appearance.Options.UseFont = True
        Me.optLP1.Properties.Caption = "Multiple Points"
        Me.optLP1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLP1.Properties.RadioGroupIndex = 1
        Me.optLP1.Size = New System.Drawing.Size(149, 26)
        Me.optLP1.TabIndex = 1
        Me.optLP1.TabStop = False
        Me.optLP1.Tag = "1"
        '
        'optLP0
        '
        Me.optLP0.EditValue = True
        Me.optLP0.Location = New System.Drawing.Point(15, 17)
        Me.optLP0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optLP0.Name = "optLP0"
        Me.optLP0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLP0.Properties.Appearance.Options.UseFont = True
        Me.optLP0.Properties.Caption = "Single Point"
        Me.optLP0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optLP0.Properties.RadioGroupIndex = 1
        Me.optLP0.Size = New System.Drawing.Size(136, 26)
        Me.optLP0.TabIndex = 0
        Me.optLP0.Tag = "0"
        '
        'fraRA
        '
        Me.fraRA.Appearance.BackColor = System.Drawing.Color.White
        Me.fraRA.Appearance.Options.UseBackColor = True
        Me.fraRA.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraRA.AppearanceCaption.Options.UseFont = True
        Me.fraRA.Controls.Add(Me.XtraScrollableControl28)
        Me.fraRA.Location = New System.Drawing.Point(691, 443)
        Me.fraRA.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraRA.Name = "fraRA"
        Me.fraRA.Size = New System.Drawing.Size(202, 546)
        Me.fraRA.TabIndex = 233
        Me.fraRA.Text = "Rotate by Angle"
        Me.fraRA.Visible = False
        '
        'XtraScrollableControl28
        '
        Me.XtraScrollableControl28.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl28.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl28.Controls.Add(Me.btnRAPaste)
        Me.XtraScrollableControl28.Controls.Add(Me.cmdRAApply)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA6)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA5)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA3)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA4)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA2)
        Me.XtraScrollableControl28.Controls.Add(Me.txtRA)
        Me.XtraScrollableControl28.Controls.Add(Me.Label4)
        Me.XtraScrollableControl28.Controls.Add(Me.Label3)
        Me.XtraScrollableControl28.Controls.Add(Me.PictureBox51)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA1)
        Me.XtraScrollableControl28.Controls.Add(Me.optRA0)
        Me.XtraScrollableControl28.Controls.Add(Me.LabelControl31)
        Me.XtraScrollableControl28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl28.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl28.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl28.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl28.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl28.Name = "XtraScrollableControl28"
        Me.XtraScrollableControl28.Size = New System.Drawing.Size(198, 513)
        Me.XtraScrollableControl28.TabIndex = 0
        '
        'btnRAPaste
        '
        Me.btnRAPaste.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnRAPaste.Appearance.Options.UseBackColor = True
        Me.btnRAPaste.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        CType(Me.btnRAPaste.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("btnRAPaste.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRAPaste.Location = New System.Drawing.Point(104, 340)
        Me.btnRAPaste.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRAPaste.Name = "btnRAPaste"
        Me.btnRAPaste.Size = New System.Drawing.Size(42, 42)
        Me.btnRAPaste.TabIndex = 407
        Me.btnRAPaste.Tag = "0"
        Me.btnRAPaste.ToolTip = "Paste Length"
        Me.btnRAPaste.Visible = False
        '
        'cmdRAApply
        '
        Me.cmdRAApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdRAApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRAApply.Appearance.Options.UseBackColor = True
        Me.cmdRAApply.Appearance.Options.UseFont = True
        Me.cmdRAApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdRAApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdRAApply.AppearanceHovered.Options.UseFont = True
        Me.cmdRAApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdRAApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdRAApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdRAApply.AppearancePressed.Options.UseFont = True
        Me.cmdRAApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdRAApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        CType(Me.cmdRAApply.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdRAApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdRAApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdRAApply.Location = New System.Drawing.Point(48, 450)
        Me.cmdRAApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdRAApply.Name = "cmdRAApply"
        Me.cmdRAApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdRAApply.TabIndex = 396
        Me.cmdRAApply.Text = "Apply"
        '
        'optRA6
        '
        Me.optRA6.Location = New System.Drawing.Point(23, 309)
        Me.optRA6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA6.Name = "optRA6"
        Me.optRA6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA6.Properties.Appearance.Options.UseFont = True
        Me.optRA6.Properties.Caption = "-45 degrees"
        Me.optRA6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA6.Properties.RadioGroupIndex = 1
        Me.optRA6.Size = New System.Drawing.Size(150, 26)
        Me.optRA6.TabIndex = 121
        Me.optRA6.TabStop = False
        Me.optRA6.Tag = "6"
        '
        'optRA5
        '
        Me.optRA5.Location = New System.Drawing.Point(23, 277)
        Me.optRA5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA5.Name = "optRA5"
        Me.optRA5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA5.Properties.Appearance.Options.UseFont = True
        Me.optRA5.Properties.Caption = "-90 degrees"
        Me.optRA5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA5.Properties.RadioGroupIndex = 1
        Me.optRA5.Size = New System.Drawing.Size(150, 26)
        Me.optRA5.TabIndex = 120
        Me.optRA5.TabStop = False
        Me.optRA5.Tag = "5"
        '
        'optRA3
        '
        Me.optRA3.Location = New System.Drawing.Point(23, 212)
        Me.optRA3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA3.Name = "optRA3"
        Me.optRA3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA3.Properties.Appearance.Options.UseFont = True
        Me.optRA3.Properties.Caption = "180 degrees"
        Me.optRA3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA3.Properties.RadioGroupIndex = 1
        Me.optRA3.Size = New System.Drawing.Size(150, 26)
        Me.optRA3.TabIndex = 119
        Me.optRA3.TabStop = False
        Me.optRA3.Tag = "3"
        '
        'optRA4
        '
        Me.optRA4.Location = New System.Drawing.Point(23, 244)
        Me.optRA4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA4.Name = "optRA4"
        Me.optRA4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA4.Properties.Appearance.Options.UseFont = True
        Me.optRA4.Properties.Caption = "-135 degrees"
        Me.optRA4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA4.Properties.RadioGroupIndex = 1
        Me.optRA4.Size = New System.Drawing.Size(150, 26)
        Me.optRA4.TabIndex = 118
        Me.optRA4.TabStop = False
        Me.optRA4.Tag = "4"
        '
        'optRA2
        '
        Me.optRA2.Location = New System.Drawing.Point(23, 178)
        Me.optRA2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA2.Name = "optRA2"
        Me.optRA2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA2.Properties.Appearance.Options.UseFont = True
        Me.optRA2.Properties.Caption = "135 degrees"
        Me.optRA2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA2.Properties.RadioGroupIndex = 1
        Me.optRA2.Size = New System.Drawing.Size(150, 26)
        Me.optRA2.TabIndex = 117
        Me.optRA2.TabStop = False
        Me.optRA2.Tag = "2"
        '
        'txtRA
        '
        Me.txtRA.CharacterOnly = False
        Me.txtRA.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRA.EnterKey = False
        Me.txtRA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRA.Location = New System.Drawing.Point(23, 386)
        Me.txtRA.Mandatory = False
        Me.txtRA.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRA.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRA.Name = "txtRA"
        Me.txtRA.NumericOnly = True
        Me.txtRA.ReplaceApostrophe = False
        Me.txtRA.ReplaceChar = False
        Me.txtRA.Size = New System.Drawing.Size(59, 29)
        Me.txtRA.TabIndex = 116
        Me.txtRA.Text = "0"
        Me.txtRA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(66, 350)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 22)
        Me.Label4.TabIndex = 115
        Me.Label4.Text = "OR"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(90, 390)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 22)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "Degrees"
        '
        'PictureBox51
        '
        Me.PictureBox51.Image = CType(resources.GetObject("PictureBox51.Image"), System.Drawing.Image)
        Me.PictureBox51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox51.Location = New System.Drawing.Point(38, 15)
        Me.PictureBox51.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(85, 62)
        Me.PictureBox51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox51.TabIndex = 113
        Me.PictureBox51.TabStop = False
        '
        'optRA1
        '
        Me.optRA1.Location = New System.Drawing.Point(23, 144)
        Me.optRA1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA1.Name = "optRA1"
        Me.optRA1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA1.Properties.Appearance.Options.UseFont = True
        Me.optRA1.Properties.Caption = "90 degrees"
        Me.optRA1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA1.Properties.RadioGroupIndex = 1
        Me.optRA1.Size = New System.Drawing.Size(150, 26)
        Me.optRA1.TabIndex = 112
        Me.optRA1.TabStop = False
        Me.optRA1.Tag = "1"
        '
        'optRA0
        '
        Me.optRA0.Location = New System.Drawing.Point(23, 112)
        Me.optRA0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optRA0.Name = "optRA0"
        Me.optRA0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRA0.Properties.Appearance.Options.UseFont = True
        Me.optRA0.Properties.Caption = "45 degrees"
        Me.optRA0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optRA0.Properties.RadioGroupIndex = 1
        Me.optRA0.Size = New System.Drawing.Size(150, 26)
        Me.optRA0.TabIndex = 111
        Me.optRA0.TabStop = False
        Me.optRA0.Tag = "0"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl31.Appearance.Options.UseBackColor = True
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl31.Location = New System.Drawing.Point(26, 436)
        Me.LabelControl31.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl31.TabIndex = 110
        '
        'fraSE
        '
        Me.fraSE.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSE.Appearance.Options.UseBackColor = True
        Me.fraSE.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSE.AppearanceCaption.Options.UseFont = True
        Me.fraSE.Controls.Add(Me.XtraScrollableControl40)
        Me.fraSE.Location = New System.Drawing.Point(470, 989)
        Me.fraSE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraSE.Name = "fraSE"
        Me.fraSE.Size = New System.Drawing.Size(261, 226)
        Me.fraSE.TabIndex = 234
        Me.fraSE.Text = "Selection"
        Me.fraSE.Visible = False
        '
        'XtraScrollableControl40
        '
        Me.XtraScrollableControl40.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl40.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSEApply)
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSE3)
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSE2)
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSE1)
        Me.XtraScrollableControl40.Controls.Add(Me.cmdSE0)
        Me.XtraScrollableControl40.Controls.Add(Me.LabelControl42)
        Me.XtraScrollableControl40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl40.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl40.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl40.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl40.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl40.Name = "XtraScrollableControl40"
        Me.XtraScrollableControl40.Size = New System.Drawing.Size(257, 193)
        Me.XtraScrollableControl40.TabIndex = 0
        '
        'cmdSEApply
        '
        Me.cmdSEApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSEApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSEApply.Appearance.Options.UseBackColor = True
        Me.cmdSEApply.Appearance.Options.UseFont = True
        Me.cmdSEApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSEApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSEApply.AppearanceHovered.Options.UseFont = True
        Me.cmdSEApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdSEApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSEApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSEApply.AppearancePressed.Options.UseFont = True
        Me.cmdSEApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdSEApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        CType(Me.cmdSEApply.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdSEApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSEApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdSEApply.Location = New System.Drawing.Point(75, 130)
        Me.cmdSEApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSEApply.Name = "cmdSEApply"
        Me.cmdSEApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdSEApply.TabIndex = 396
        Me.cmdSEApply.Text = "Apply"
        '
        'cmdSE3
        '
        Me.cmdSE3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSE3.Appearance.Options.UseBackColor = True
        Me.cmdSE3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.cmdSE3.GroupIndex = 5
        CType(Me.cmdSE3.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdSE3.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSE3.Location = New System.Drawing.Point(185, 28)
        Me.cmdSE3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSE3.Name = "cmdSE3"
        Me.cmdSE3.Size = New System.Drawing.Size(49, 52)
        Me.cmdSE3.TabIndex = 261
        Me.cmdSE3.TabStop = False
        Me.cmdSE3.Tag = "3"
        Me.cmdSE3.ToolTip = "Select Adjoining"
        '
        'cmdSE2
        '
        Me.cmdSE2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSE2.Appearance.Options.UseBackColor = True
        Me.cmdSE2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.cmdSE2.GroupIndex = 5
        CType(Me.cmdSE2.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdSE2.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSE2.Location = New System.Drawing.Point(129, 28)
        Me.cmdSE2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSE2.Name = "cmdSE2"
        Me.cmdSE2.Size = New System.Drawing.Size(49, 52)
        Me.cmdSE2.TabIndex = 260
        Me.cmdSE2.TabStop = False
        Me.cmdSE2.Tag = "2"
        Me.cmdSE2.ToolTip = "Select Window"
        '
        'cmdSE1
        '
        Me.cmdSE1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSE1.Appearance.Options.UseBackColor = True
        Me.cmdSE1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.cmdSE1.GroupIndex = 5
        CType(Me.cmdSE1.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdSE1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSE1.Location = New System.Drawing.Point(73, 28)
        Me.cmdSE1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSE1.Name = "cmdSE1"
        Me.cmdSE1.Size = New System.Drawing.Size(49, 52)
        Me.cmdSE1.TabIndex = 259
        Me.cmdSE1.TabStop = False
        Me.cmdSE1.Tag = "1"
        Me.cmdSE1.ToolTip = "Select Crossing"
        '
        'cmdSE0
        '
        Me.cmdSE0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSE0.Appearance.Options.UseBackColor = True
        Me.cmdSE0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.cmdSE0.GroupIndex = 5
        CType(Me.cmdSE0.ImageOptions, DevExpress.Utils.ImageCollectionImageOptions).Image = CType(resources.GetObject("cmdSE0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSE0.Location = New System.Drawing.Point(17, 28)
        Me.cmdSE0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSE0.Name = "cmdSE0"
        Me.cmdSE0.Size = New System.Drawing.Size(49, 52)
        Me.cmdSE0.TabIndex = 258
        Me.cmdSE0.TabStop = False
        Me.cmdSE0.Tag = "0"
        Me.cmdSE0.ToolTip = "Select All"
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl42.Appearance.Options.UseBackColor = True
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl42.Location = New System.Drawing.Point(43, 111)
        Me.LabelControl42.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(163, 2)
        Me.LabelControl42.TabIndex = 110
        '
        'fraSZ
        '
        Me.fraSZ.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSZ.Appearance.Options.UseBackColor = True
        Me.fraSZ.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSZ.AppearanceCaption.Options.UseFont = True
        Me.fraSZ.Controls.Add(Me.XtraScrollableControl26)
        Me.fraSZ.Location = New System.Drawing.Point(1392, 633)
        Me.fraSZ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraSZ.Name = "fraSZ"
        Me.fraSZ.Size = New System.Drawing.Size(205, 514)
        Me.fraSZ.TabIndex = 238
        Me.fraSZ.Text = "Scale Objects"
        Me.fraSZ.Visible = False
        '
        'XtraScrollableControl26
        '
        Me.XtraScrollableControl26.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl26.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZApply)
        Me.XtraScrollableControl26.Controls.Add(Me.optScale2)
        Me.XtraScrollableControl26.Controls.Add(Me.optScale1)
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZDown1)
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZUp1)
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZDown0)
        Me.XtraScrollableControl26.Controls.Add(Me.cmdSZUp0)
        Me.XtraScrollableControl26.Controls.Add(Me.chkSZ)
        Me.XtraScrollableControl26.Controls.Add(Me.Label6)
        Me.XtraScrollableControl26.Controls.Add(Me.Label1)
        Me.XtraScrollableControl26.Controls.Add(Me.txtSZ0)
        Me.XtraScrollableControl26.Controls.Add(Me.txtSZ1)
        Me.XtraScrollableControl26.Controls.Add(Me.Label5)
        Me.XtraScrollableControl26.Controls.Add(Me.Label2)
        Me.XtraScrollableControl26.Controls.Add(Me.LabelControl46)
        Me.XtraScrollableControl26.Controls.Add(Me.LabelControl45)
        Me.XtraScrollableControl26.Controls.Add(Me.LabelControl29)
        Me.XtraScrollableControl26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl26.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl26.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl26.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl26.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl26.Name = "XtraScrollableControl26"
        Me.XtraScrollableControl26.Size = New System.Drawing.Size(201, 481)
        Me.XtraScrollableControl26.TabIndex = 0
        '
        'cmdSZApply
        '
        Me.cmdSZApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSZApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSZApply.Appearance.Options.UseBackColor = True
        Me.cmdSZApply.Appearance.Options.UseFont = True
        Me.cmdSZApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSZApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSZApply.AppearanceHovered.Options.UseFont = True
        Me.cmdSZApply.AppearanceHovered.Options.UseForeColor = True
    End Sub

End Class
