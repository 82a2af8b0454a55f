Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(14, 21)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(168, 22)
        Me.Label56.TabIndex = 112
        Me.Label56.Text = "Rounding Radius:"
        Me.txtRN.CharacterOnly = False
        Me.txtRN.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtRN.EnterKey = False
        Me.txtRN.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtRN.Location = New System.Drawing.Point(80, 64)
        Me.txtRN.Mandatory = False
        Me.txtRN.MandatoryColor = System.Drawing.Color.Empty
        Me.txtRN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRN.Name = "txtRN"
        Me.txtRN.NumericOnly = True
        Me.txtRN.ReplaceApostrophe = False
        Me.txtRN.ReplaceChar = False
        Me.txtRN.Size = New System.Drawing.Size(65, 29)
        Me.txtRN.TabIndex = 111
        Me.txtRN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(21, 118)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl9.TabIndex = 110
        Me.fraFD.Appearance.BackColor = System.Drawing.Color.White
        Me.fraFD.Appearance.Options.UseBackColor = True
        Me.fraFD.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraFD.AppearanceCaption.Options.UseFont = True
        Me.fraFD.Controls.Add(Me.XtraScrollableControl13)
        Me.fraFD.Location = New System.Drawing.Point(901, 677)
        Me.fraFD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraFD.Name = "fraFD"
        Me.fraFD.Size = New System.Drawing.Size(197, 507)
        Me.fraFD.TabIndex = 217
        Me.fraFD.Text = "Fold Out"
        Me.fraFD.Visible = False
        Me.XtraScrollableControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl13.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl13.Controls.Add(Me.cmdFDApply)
        Me.XtraScrollableControl13.Controls.Add(Me.Label82)
        Me.XtraScrollableControl13.Controls.Add(Me.Label42)
        Me.XtraScrollableControl13.Controls.Add(Me.Label41)
        Me.XtraScrollableControl13.Controls.Add(Me.Label30)
        Me.XtraScrollableControl13.Controls.Add(Me.optFD2)
        Me.XtraScrollableControl13.Controls.Add(Me.optFD1)
        Me.XtraScrollableControl13.Controls.Add(Me.optFD3)
        Me.XtraScrollableControl13.Controls.Add(Me.optFD0)
        Me.XtraScrollableControl13.Controls.Add(Me.Label99)
        Me.XtraScrollableControl13.Controls.Add(Me.lblFDUnits)
        Me.XtraScrollableControl13.Controls.Add(Me.txtFD)
        Me.XtraScrollableControl13.Controls.Add(Me.LabelControl16)
        Me.XtraScrollableControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl13.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl13.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl13.Name = "XtraScrollableControl13"
        Me.XtraScrollableControl13.Size = New System.Drawing.Size(193, 474)
        Me.XtraScrollableControl13.TabIndex = 0
        Me.cmdFDApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdFDApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFDApply.Appearance.Options.UseBackColor = True
        Me.cmdFDApply.Appearance.Options.UseFont = True
        Me.cmdFDApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdFDApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdFDApply.AppearanceHovered.Options.UseFont = True
        Me.cmdFDApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdFDApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdFDApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdFDApply.AppearancePressed.Options.UseFont = True
        Me.cmdFDApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdFDApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdFDApply.ImageOptions.Image = CType(resources.GetObject("cmdFDApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdFDApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdFDApply.Location = New System.Drawing.Point(33, 395)
        Me.cmdFDApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdFDApply.Name = "cmdFDApply"
        Me.cmdFDApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdFDApply.TabIndex = 396
        Me.cmdFDApply.Text = "Apply"
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(80, 321)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(87, 22)
        Me.Label82.TabIndex = 285
        Me.Label82.Text = "Fold Left"
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(80, 254)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(100, 22)
        Me.Label42.TabIndex = 284
        Me.Label42.Text = "Fold Right"
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(83, 196)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(104, 22)
        Me.Label41.TabIndex = 283
        Me.Label41.Text = "Fold Down"
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(83, 134)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(77, 22)
        Me.Label30.TabIndex = 282
        Me.Label30.Text = "Fold Up"
        Me.optFD2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.optFD2.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.optFD2.Appearance.Options.UseBackColor = True
        Me.optFD2.Appearance.Options.UseFont = True
        Me.optFD2.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.optFD2.AppearanceHovered.Options.UseForeColor = True
        Me.optFD2.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.optFD2.AppearancePressed.Options.UseForeColor = True
        Me.optFD2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.optFD2.GroupIndex = 8
        Me.optFD2.ImageOptions.Image = CType(resources.GetObject("optFD2.ImageOptions.Image"), System.Drawing.Image)
        Me.optFD2.Location = New System.Drawing.Point(27, 239)
        Me.optFD2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optFD2.Name = "optFD2"
        Me.optFD2.Size = New System.Drawing.Size(49, 52)
        Me.optFD2.TabIndex = 281
        Me.optFD2.TabStop = False
        Me.optFD2.Tag = "2"
        Me.optFD1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.optFD1.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.optFD1.Appearance.Options.UseBackColor = True
        Me.optFD1.Appearance.Options.UseFont = True
        Me.optFD1.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.optFD1.AppearanceHovered.Options.UseForeColor = True
        Me.optFD1.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.optFD1.AppearancePressed.Options.UseForeColor = True
        Me.optFD1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.optFD1.GroupIndex = 8
        Me.optFD1.ImageOptions.Image = CType(resources.GetObject("optFD1.ImageOptions.Image"), System.Drawing.Image)
        Me.optFD1.Location = New System.Drawing.Point(27, 180)
        Me.optFD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optFD1.Name = "optFD1"
        Me.optFD1.Size = New System.Drawing.Size(49, 52)
        Me.optFD1.TabIndex = 280
        Me.optFD1.TabStop = False
        Me.optFD1.Tag = "1"
        Me.optFD3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.optFD3.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.optFD3.Appearance.Options.UseBackColor = True
        Me.optFD3.Appearance.Options.UseFont = True
        Me.optFD3.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.optFD3.AppearanceHovered.Options.UseForeColor = True
        Me.optFD3.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.optFD3.AppearancePressed.Options.UseForeColor = True
        Me.optFD3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.optFD3.GroupIndex = 8
        Me.optFD3.ImageOptions.Image = CType(resources.GetObject("optFD3.ImageOptions.Image"), System.Drawing.Image)
        Me.optFD3.Location = New System.Drawing.Point(27, 302)
        Me.optFD3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optFD3.Name = "optFD3"
        Me.optFD3.Size = New System.Drawing.Size(49, 52)
        Me.optFD3.TabIndex = 279
        Me.optFD3.TabStop = False
        Me.optFD3.Tag = "3"
        Me.optFD0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.optFD0.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.optFD0.Appearance.Options.UseBackColor = True
        Me.optFD0.Appearance.Options.UseFont = True
        Me.optFD0.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.optFD0.AppearanceHovered.Options.UseForeColor = True
        Me.optFD0.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.optFD0.AppearancePressed.Options.UseForeColor = True
        Me.optFD0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.optFD0.GroupIndex = 8
        Me.optFD0.ImageOptions.Image = CType(resources.GetObject("optFD0.ImageOptions.Image"), System.Drawing.Image)
        Me.optFD0.Location = New System.Drawing.Point(27, 116)
        Me.optFD0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optFD0.Name = "optFD0"
        Me.optFD0.Size = New System.Drawing.Size(49, 52)
        Me.optFD0.TabIndex = 278
        Me.optFD0.TabStop = False
        Me.optFD0.Tag = "0"
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label99.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label99.Location = New System.Drawing.Point(22, 16)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(87, 22)
        Me.Label99.TabIndex = 277
        Me.Label99.Text = "Distance"
        Me.lblFDUnits.AutoSize = True
        Me.lblFDUnits.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblFDUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFDUnits.Location = New System.Drawing.Point(126, 59)
        Me.lblFDUnits.Name = "lblFDUnits"
        Me.lblFDUnits.Size = New System.Drawing.Size(35, 22)
        Me.lblFDUnits.TabIndex = 276
        Me.lblFDUnits.Text = "ins"
        Me.txtFD.CharacterOnly = False
        Me.txtFD.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtFD.EnterKey = False
        Me.txtFD.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.txtFD.Location = New System.Drawing.Point(56, 55)
        Me.txtFD.Mandatory = False
        Me.txtFD.MandatoryColor = System.Drawing.Color.Empty
        Me.txtFD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFD.Name = "txtFD"
        Me.txtFD.NumericOnly = True
        Me.txtFD.ReplaceApostrophe = False
        Me.txtFD.ReplaceChar = False
        Me.txtFD.Size = New System.Drawing.Size(62, 29)
        Me.txtFD.TabIndex = 275
        Me.txtFD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LabelControl16.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl16.Appearance.Options.UseBackColor = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(26, 368)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl16.TabIndex = 110
        Me.fraDT.Appearance.BackColor = System.Drawing.Color.White
        Me.fraDT.Appearance.Options.UseBackColor = True
        Me.fraDT.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraDT.AppearanceCaption.Options.UseFont = True
        Me.fraDT.Controls.Add(Me.XtraScrollableControl25)
        Me.fraDT.Location = New System.Drawing.Point(461, 5)
        Me.fraDT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraDT.Name = "fraDT"
        Me.fraDT.Size = New System.Drawing.Size(226, 313)
        Me.fraDT.TabIndex = 219
        Me.fraDT.Text = "Dart Transfer"
        Me.fraDT.Visible = False
        Me.XtraScrollableControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl25.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl25.Controls.Add(Me.PictureEdit3)
        Me.XtraScrollableControl25.Controls.Add(Me.PictureEdit4)
        Me.XtraScrollableControl25.Controls.Add(Me.cmdDTApply)
        Me.XtraScrollableControl25.Controls.Add(Me.Label12)
        Me.XtraScrollableControl25.Controls.Add(Me.txtDT)
        Me.XtraScrollableControl25.Controls.Add(Me.Label11)
        Me.XtraScrollableControl25.Controls.Add(Me.optDT1)
        Me.XtraScrollableControl25.Controls.Add(Me.optDT0)
        Me.XtraScrollableControl25.Controls.Add(Me.LabelControl28)
        Me.XtraScrollableControl25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl25.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl25.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl25.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl25.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl25.Name = "XtraScrollableControl25"
        Me.XtraScrollableControl25.Size = New System.Drawing.Size(222, 280)
        Me.XtraScrollableControl25.TabIndex = 0
        Me.PictureEdit3.EditValue = resources.GetObject("PictureEdit3.EditValue")
        Me.PictureEdit3.Location = New System.Drawing.Point(168, 123)
        Me.PictureEdit3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureEdit3.Name = "PictureEdit3"
        Me.PictureEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit3.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit3.Size = New System.Drawing.Size(37, 39)
        Me.PictureEdit3.TabIndex = 400
        Me.PictureEdit4.EditValue = resources.GetObject("PictureEdit4.EditValue")
        Me.PictureEdit4.Location = New System.Drawing.Point(168, 71)
        Me.PictureEdit4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureEdit4.Name = "PictureEdit4"
        Me.PictureEdit4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit4.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit4.Size = New System.Drawing.Size(37, 39)
        Me.PictureEdit4.TabIndex = 399
        Me.cmdDTApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdDTApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDTApply.Appearance.Options.UseBackColor = True
        Me.cmdDTApply.Appearance.Options.UseFont = True
        Me.cmdDTApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdDTApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdDTApply.AppearanceHovered.Options.UseFont = True
        Me.cmdDTApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdDTApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdDTApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdDTApply.AppearancePressed.Options.UseFont = True
        Me.cmdDTApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdDTApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdDTApply.ImageOptions.Image = CType(resources.GetObject("cmdDTApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdDTApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdDTApply.Location = New System.Drawing.Point(55, 204)
        Me.cmdDTApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdDTApply.Name = "cmdDTApply"
        Me.cmdDTApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdDTApply.TabIndex = 396
        Me.cmdDTApply.Text = "Apply"
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(176, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 22)
        Me.Label12.TabIndex = 119
        Me.Label12.Text = "%"
        Me.txtDT.CharacterOnly = False
        Me.txtDT.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtDT.EnterKey = False
        Me.txtDT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDT.Location = New System.Drawing.Point(129, 16)
        Me.txtDT.Mandatory = False
        Me.txtDT.MandatoryColor = System.Drawing.Color.Empty
        Me.txtDT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDT.Name = "txtDT"
        Me.txtDT.NumericOnly = True
        Me.txtDT.ReplaceApostrophe = False
        Me.txtDT.ReplaceChar = False
        Me.txtDT.Size = New System.Drawing.Size(41, 29)
        Me.txtDT.TabIndex = 118
        Me.txtDT.Text = "100"
        Me.txtDT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(14, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 44)
        Me.Label11.TabIndex = 117
        Me.Label11.Text = "Percent to Transfer:"
        Me.optDT1.Location = New System.Drawing.Point(22, 130)
        Me.optDT1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optDT1.Name = "optDT1"
        Me.optDT1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDT1.Properties.Appearance.Options.UseFont = True
        Me.optDT1.Properties.Caption = "Clockwise"
        Me.optDT1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optDT1.Properties.RadioGroupIndex = 1
        Me.optDT1.Size = New System.Drawing.Size(128, 26)
        Me.optDT1.TabIndex = 114
        Me.optDT1.TabStop = False
        Me.optDT1.Tag = "1"
        Me.optDT0.Location = New System.Drawing.Point(22, 79)
        Me.optDT0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optDT0.Name = "optDT0"
        Me.optDT0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optDT0.Properties.Appearance.Options.UseFont = True
        Me.optDT0.Properties.Caption = "CtnClockwise"
        Me.optDT0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.optDT0.Properties.RadioGroupIndex = 1
        Me.optDT0.Size = New System.Drawing.Size(150, 26)
        Me.optDT0.TabIndex = 113
        Me.optDT0.TabStop = False
        Me.optDT0.Tag = "0"
        Me.LabelControl28.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl28.Appearance.Options.UseBackColor = True
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl28.Location = New System.Drawing.Point(36, 177)
        Me.LabelControl28.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(152, 2)
        Me.LabelControl28.TabIndex = 110
        Me.fraOF.Appearance.BackColor = System.Drawing.Color.White
        Me.fraOF.Appearance.Options.UseBackColor = True
        Me.fraOF.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraOF.AppearanceCaption.Options.UseFont = True
        Me.fraOF.Controls.Add(Me.XtraScrollableControl34)
        Me.fraOF.Location = New System.Drawing.Point(257, 5)
        Me.fraOF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraOF.Name = "fraOF"
        Me.fraOF.Size = New System.Drawing.Size(194, 735)
        Me.fraOF.TabIndex = 221
        Me.fraOF.Text = "Offset"
        Me.fraOF.Visible = False
        Me.XtraScrollableControl34.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl34.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl34.Controls.Add(Me.cboOFStyle)
        Me.XtraScrollableControl34.Controls.Add(Me.cboOFColorEdit)
        Me.XtraScrollableControl34.Controls.Add(Me.Label18)
        Me.XtraScrollableControl34.Controls.Add(Me.cboOFType)
        Me.XtraScrollableControl34.Controls.Add(Me.Label49)
        Me.XtraScrollableControl34.Controls.Add(Me.Label62)
        Me.XtraScrollableControl34.Controls.Add(Me.LabelControl12)
        Me.XtraScrollableControl34.Controls.Add(Me.cmdOFApply)
        Me.XtraScrollableControl34.Controls.Add(Me.Label78)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF6)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF5)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF4)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF3)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF2)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF1)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOF0)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF4)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF7)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF6)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF5)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF3)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF2)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF1)
        Me.XtraScrollableControl34.Controls.Add(Me.chkOF0)
        Me.XtraScrollableControl34.Controls.Add(Me.Label21)
        Me.XtraScrollableControl34.Controls.Add(Me.lblOFUnits)
        Me.XtraScrollableControl34.Controls.Add(Me.txtOF)
        Me.XtraScrollableControl34.Controls.Add(Me.LabelControl36)
        Me.XtraScrollableControl34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl34.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl34.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl34.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl34.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl34.Name = "XtraScrollableControl34"
        Me.XtraScrollableControl34.Size = New System.Drawing.Size(190, 702)
        Me.XtraScrollableControl34.TabIndex = 0
        Me.cboOFStyle.Location = New System.Drawing.Point(16, 555)
        Me.cboOFStyle.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboOFStyle.Name = "cboOFStyle"
        Me.cboOFStyle.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOFStyle.Properties.Appearance.Options.UseFont = True
        Me.cboOFStyle.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOFStyle.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboOFStyle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOFStyle.Properties.DropDownRows = 15
        Me.cboOFStyle.Size = New System.Drawing.Size(148, 28)
        Me.cboOFStyle.TabIndex = 403
        Me.cboOFColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboOFColorEdit.Location = New System.Drawing.Point(16, 480)
        Me.cboOFColorEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboOFColorEdit.Name = "cboOFColorEdit"
        Me.cboOFColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOFColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboOFColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOFColorEdit.Properties.ShowSystemColors = False
        Me.cboOFColorEdit.Size = New System.Drawing.Size(148, 28)
        Me.cboOFColorEdit.TabIndex = 402
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(10, 450)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 22)
        Me.Label18.TabIndex = 401
        Me.Label18.Text = "Object Color:"
        Me.cboOFType.Location = New System.Drawing.Point(16, 407)
        Me.cboOFType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboOFType.Name = "cboOFType"
        Me.cboOFType.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOFType.Properties.Appearance.Options.UseFont = True
        Me.cboOFType.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOFType.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboOFType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOFType.Properties.DropDownRows = 15
        Me.cboOFType.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Sew Lines", 0, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Cut Lines", 1, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Internal Lines", 2, 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Cut Outs", 3, 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Dart Legs", 4, 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Grainlines", 5, 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Mirror Lines", 6, 6), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Foldlines", "10", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Bias Grainline", "11", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Grade Ref Lines", 7, 7), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Stripe Lines", 8, 8), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Plaid Lines", 9, 9)})
        Me.cboOFType.Size = New System.Drawing.Size(148, 28)
        Me.cboOFType.TabIndex = 398
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(10, 379)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(124, 22)
        Me.Label49.TabIndex = 400
        Me.Label49.Text = "Object Type:"
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(10, 523)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(128, 22)
        Me.Label62.TabIndex = 399
        Me.Label62.Text = "Object Style:"
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Location = New System.Drawing.Point(27, 614)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl12.TabIndex = 397
        Me.cmdOFApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdOFApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOFApply.Appearance.Options.UseBackColor = True
        Me.cmdOFApply.Appearance.Options.UseFont = True
        Me.cmdOFApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdOFApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdOFApply.AppearanceHovered.Options.UseFont = True
        Me.cmdOFApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdOFApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdOFApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdOFApply.AppearancePressed.Options.UseFont = True
        Me.cmdOFApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdOFApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdOFApply.ImageOptions.Image = CType(resources.GetObject("cmdOFApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOFApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdOFApply.Location = New System.Drawing.Point(40, 630)
        Me.cmdOFApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOFApply.Name = "cmdOFApply"
        Me.cmdOFApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdOFApply.TabIndex = 396
        Me.cmdOFApply.Text = "Apply"
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(79, 288)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(37, 22)
        Me.Label78.TabIndex = 349
        Me.Label78.Text = "OR"
        Me.lblOF6.AutoSize = True
        Me.lblOF6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF6.Location = New System.Drawing.Point(128, 231)
        Me.lblOF6.Name = "lblOF6"
        Me.lblOF6.Size = New System.Drawing.Size(40, 22)
        Me.lblOF6.TabIndex = 344
        Me.lblOF6.Text = "7/8"
        Me.lblOF5.AutoSize = True
        Me.lblOF5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF5.Location = New System.Drawing.Point(128, 203)
        Me.lblOF5.Name = "lblOF5"
        Me.lblOF5.Size = New System.Drawing.Size(40, 22)
        Me.lblOF5.TabIndex = 343
        Me.lblOF5.Text = "3/4"
        Me.lblOF4.AutoSize = True
        Me.lblOF4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF4.Location = New System.Drawing.Point(128, 174)
        Me.lblOF4.Name = "lblOF4"
        Me.lblOF4.Size = New System.Drawing.Size(40, 22)
        Me.lblOF4.TabIndex = 342
        Me.lblOF4.Text = "5/8"
        Me.lblOF3.AutoSize = True
        Me.lblOF3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF3.Location = New System.Drawing.Point(128, 145)
        Me.lblOF3.Name = "lblOF3"
        Me.lblOF3.Size = New System.Drawing.Size(40, 22)
        Me.lblOF3.TabIndex = 345
        Me.lblOF3.Text = "1/2"
        Me.lblOF2.AutoSize = True
        Me.lblOF2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF2.Location = New System.Drawing.Point(128, 116)
        Me.lblOF2.Name = "lblOF2"
        Me.lblOF2.Size = New System.Drawing.Size(40, 22)
        Me.lblOF2.TabIndex = 348
        Me.lblOF2.Text = "3/8"
        Me.lblOF1.AutoSize = True
        Me.lblOF1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF1.Location = New System.Drawing.Point(128, 86)
        Me.lblOF1.Name = "lblOF1"
        Me.lblOF1.Size = New System.Drawing.Size(40, 22)
        Me.lblOF1.TabIndex = 347
        Me.lblOF1.Text = "1/4"
        Me.lblOF0.AutoSize = True
        Me.lblOF0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOF0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOF0.Location = New System.Drawing.Point(128, 57)
        Me.lblOF0.Name = "lblOF0"
        Me.lblOF0.Size = New System.Drawing.Size(40, 22)
        Me.lblOF0.TabIndex = 346
        Me.lblOF0.Text = "1/8"
        Me.chkOF4.Location = New System.Drawing.Point(37, 170)
        Me.chkOF4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF4.Name = "chkOF4"
        Me.chkOF4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF4.Properties.Appearance.Options.UseFont = True
        Me.chkOF4.Properties.Caption = "0.625"
        Me.chkOF4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkOF4.Properties.RadioGroupIndex = 1
        Me.chkOF4.Size = New System.Drawing.Size(69, 26)
        Me.chkOF4.TabIndex = 341
        Me.chkOF4.TabStop = False
        Me.chkOF4.Tag = "4"
        Me.chkOF7.Location = New System.Drawing.Point(37, 257)
        Me.chkOF7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF7.Name = "chkOF7"
        Me.chkOF7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF7.Properties.Appearance.Options.UseFont = True
        Me.chkOF7.Properties.Caption = "1"
        Me.chkOF7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkOF7.Properties.RadioGroupIndex = 1
        Me.chkOF7.Size = New System.Drawing.Size(69, 26)
        Me.chkOF7.TabIndex = 338
        Me.chkOF7.TabStop = False
        Me.chkOF7.Tag = "7"
        Me.chkOF6.Location = New System.Drawing.Point(37, 228)
        Me.chkOF6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF6.Name = "chkOF6"
        Me.chkOF6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF6.Properties.Appearance.Options.UseFont = True
        Me.chkOF6.Properties.Caption = "0.875"
        Me.chkOF6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkOF6.Properties.RadioGroupIndex = 1
        Me.chkOF6.Size = New System.Drawing.Size(69, 26)
        Me.chkOF6.TabIndex = 339
        Me.chkOF6.TabStop = False
        Me.chkOF6.Tag = "6"
        Me.chkOF5.Location = New System.Drawing.Point(37, 199)
        Me.chkOF5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF5.Name = "chkOF5"
        Me.chkOF5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF5.Properties.Appearance.Options.UseFont = True
        Me.chkOF5.Properties.Caption = "0.75"
        Me.chkOF5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkOF5.Properties.RadioGroupIndex = 1
        Me.chkOF5.Size = New System.Drawing.Size(69, 26)
        Me.chkOF5.TabIndex = 340
        Me.chkOF5.TabStop = False
        Me.chkOF5.Tag = "5"
        Me.chkOF3.Location = New System.Drawing.Point(37, 142)
        Me.chkOF3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF3.Name = "chkOF3"
        Me.chkOF3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF3.Properties.Appearance.Options.UseFont = True
        Me.chkOF3.Properties.Caption = "0.5"
        Me.chkOF3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkOF3.Properties.RadioGroupIndex = 1
        Me.chkOF3.Size = New System.Drawing.Size(69, 26)
        Me.chkOF3.TabIndex = 337
        Me.chkOF3.TabStop = False
        Me.chkOF3.Tag = "3"
        Me.chkOF2.Location = New System.Drawing.Point(37, 112)
        Me.chkOF2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF2.Name = "chkOF2"
        Me.chkOF2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF2.Properties.Appearance.Options.UseFont = True
        Me.chkOF2.Properties.Caption = "0.375"
        Me.chkOF2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkOF2.Properties.RadioGroupIndex = 1
        Me.chkOF2.Size = New System.Drawing.Size(69, 26)
        Me.chkOF2.TabIndex = 336
        Me.chkOF2.TabStop = False
        Me.chkOF2.Tag = "2"
        Me.chkOF1.Location = New System.Drawing.Point(37, 82)
        Me.chkOF1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF1.Name = "chkOF1"
        Me.chkOF1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOF1.Properties.Appearance.Options.UseFont = True
        Me.chkOF1.Properties.Caption = "0.25"
        Me.chkOF1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkOF1.Properties.RadioGroupIndex = 1
        Me.chkOF1.Size = New System.Drawing.Size(69, 26)
        Me.chkOF1.TabIndex = 335
        Me.chkOF1.TabStop = False
        Me.chkOF1.Tag = "1"
        Me.chkOF0.Location = New System.Drawing.Point(37, 53)
        Me.chkOF0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOF0.Name = "chkOF0"
        Me.chkOF0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
