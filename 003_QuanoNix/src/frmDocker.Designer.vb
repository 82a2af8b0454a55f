Partial Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.LabelControl25.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl25.TabIndex = 110
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Location = New System.Drawing.Point(42, 531)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl18.TabIndex = 110
        '
        'imgOMColorList
        '
        Me.imgOMColorList.ImageStream = CType(resources.GetObject("imgOMColorList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgOMColorList.TransparentColor = System.Drawing.Color.Transparent
        Me.imgOMColorList.Images.SetKeyName(0, "ColorDkGreen.png")
        Me.imgOMColorList.Images.SetKeyName(1, "ColorDkBlue.png")
        Me.imgOMColorList.Images.SetKeyName(2, "ColorDkRed.png")
        Me.imgOMColorList.Images.SetKeyName(3, "ColorMagenta.png")
        Me.imgOMColorList.Images.SetKeyName(4, "ColorOrange.png")
        Me.imgOMColorList.Images.SetKeyName(5, "ColorBlack.png")
        Me.imgOMColorList.Images.SetKeyName(6, "ColorDkYellow.png")
        Me.imgOMColorList.Images.SetKeyName(7, "ColorPurple.png")
        Me.imgOMColorList.Images.SetKeyName(8, "bulb_on.png")
        Me.imgOMColorList.Images.SetKeyName(9, "bulb_off.png")
        '
        'imglstObjects
        '
        Me.imglstObjects.ImageStream = CType(resources.GetObject("imglstObjects.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstObjects.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstObjects.Images.SetKeyName(0, "ArcWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(1, "CircleWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(2, "LineWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(3, "RectangleWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(4, "CurveWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(5, "PointWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(6, "SymbolsWhite.bmp")
        Me.imglstObjects.Images.SetKeyName(7, "Text.gif")
        '
        'fraFT
        '
        Me.fraFT.Appearance.BackColor = System.Drawing.Color.White
        Me.fraFT.Appearance.Options.UseBackColor = True
        Me.fraFT.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraFT.AppearanceCaption.Options.UseFont = True
        Me.fraFT.Controls.Add(Me.XtraScrollableControl1)
        Me.fraFT.Location = New System.Drawing.Point(1610, 14)
        Me.fraFT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraFT.Name = "fraFT"
        Me.fraFT.Size = New System.Drawing.Size(212, 847)
        Me.fraFT.TabIndex = 187
        Me.fraFT.Text = "Cut File"
        Me.fraFT.Visible = False
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.cmdFTApply)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot13)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot12)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot11)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot0)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot1)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot2)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot3)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot4)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot5)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot14)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot6)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot7)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot8)
        Me.XtraScrollableControl1.Controls.Add(Me.Label51)
        Me.XtraScrollableControl1.Controls.Add(Me.Label50)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl2)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl1)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot9)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTPlot10)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTCut0)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTCut1)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTCut2)
        Me.XtraScrollableControl1.Controls.Add(Me.chkFTCut3)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl1.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(208, 814)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'cmdFTApply
        '
        Me.cmdFTApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdFTApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFTApply.Appearance.Options.UseBackColor = True
        Me.cmdFTApply.Appearance.Options.UseFont = True
        Me.cmdFTApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdFTApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdFTApply.AppearanceHovered.Options.UseFont = True
        Me.cmdFTApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdFTApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdFTApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdFTApply.AppearancePressed.Options.UseFont = True
        Me.cmdFTApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdFTApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdFTApply.ImageOptions.Image = CType(resources.GetObject("cmdFTApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdFTApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdFTApply.Location = New System.Drawing.Point(41, 731)
        Me.cmdFTApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdFTApply.Name = "cmdFTApply"
        Me.cmdFTApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdFTApply.TabIndex = 397
        Me.cmdFTApply.Text = "Apply"
        '
        'chkFTPlot13
        '
        Me.chkFTPlot13.EditValue = True
        Me.chkFTPlot13.Location = New System.Drawing.Point(38, 507)
        Me.chkFTPlot13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot13.Name = "chkFTPlot13"
        Me.chkFTPlot13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot13.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot13.Properties.Caption = "Plaid Lines"
        Me.chkFTPlot13.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot13.TabIndex = 297
        Me.chkFTPlot13.TabStop = False
        Me.chkFTPlot13.Tag = "13"
        '
        'chkFTPlot12
        '
        Me.chkFTPlot12.EditValue = True
        Me.chkFTPlot12.Location = New System.Drawing.Point(38, 475)
        Me.chkFTPlot12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot12.Name = "chkFTPlot12"
        Me.chkFTPlot12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot12.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot12.Properties.Caption = "Stripe Lines"
        Me.chkFTPlot12.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot12.TabIndex = 296
        Me.chkFTPlot12.TabStop = False
        Me.chkFTPlot12.Tag = "12"
        '
        'chkFTPlot11
        '
        Me.chkFTPlot11.EditValue = True
        Me.chkFTPlot11.Location = New System.Drawing.Point(38, 443)
        Me.chkFTPlot11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot11.Name = "chkFTPlot11"
        Me.chkFTPlot11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot11.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot11.Properties.Caption = "Grade Lines"
        Me.chkFTPlot11.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot11.TabIndex = 298
        Me.chkFTPlot11.TabStop = False
        Me.chkFTPlot11.Tag = "11"
        '
        'chkFTPlot0
        '
        Me.chkFTPlot0.Location = New System.Drawing.Point(37, 227)
        Me.chkFTPlot0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot0.Name = "chkFTPlot0"
        Me.chkFTPlot0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot0.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot0.Properties.Caption = "Cut Lines"
        Me.chkFTPlot0.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot0.TabIndex = 287
        Me.chkFTPlot0.TabStop = False
        Me.chkFTPlot0.Tag = "0"
        '
        'chkFTPlot1
        '
        Me.chkFTPlot1.EditValue = True
        Me.chkFTPlot1.Location = New System.Drawing.Point(37, 259)
        Me.chkFTPlot1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot1.Name = "chkFTPlot1"
        Me.chkFTPlot1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot1.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot1.Properties.Caption = "Sew Lines"
        Me.chkFTPlot1.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot1.TabIndex = 288
        Me.chkFTPlot1.TabStop = False
        Me.chkFTPlot1.Tag = "1"
        '
        'chkFTPlot2
        '
        Me.chkFTPlot2.EditValue = True
        Me.chkFTPlot2.Location = New System.Drawing.Point(37, 290)
        Me.chkFTPlot2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot2.Name = "chkFTPlot2"
        Me.chkFTPlot2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot2.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot2.Properties.Caption = "Internal Lines"
        Me.chkFTPlot2.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot2.TabIndex = 289
        Me.chkFTPlot2.TabStop = False
        Me.chkFTPlot2.Tag = "2"
        '
        'chkFTPlot3
        '
        Me.chkFTPlot3.Location = New System.Drawing.Point(37, 321)
        Me.chkFTPlot3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot3.Name = "chkFTPlot3"
        Me.chkFTPlot3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot3.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot3.Properties.Caption = "Cut Outs"
        Me.chkFTPlot3.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot3.TabIndex = 290
        Me.chkFTPlot3.TabStop = False
        Me.chkFTPlot3.Tag = "3"
        '
        'chkFTPlot4
        '
        Me.chkFTPlot4.EditValue = True
        Me.chkFTPlot4.Location = New System.Drawing.Point(37, 351)
        Me.chkFTPlot4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot4.Name = "chkFTPlot4"
        Me.chkFTPlot4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot4.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot4.Properties.Caption = "Dart Legs"
        Me.chkFTPlot4.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot4.TabIndex = 291
        Me.chkFTPlot4.TabStop = False
        Me.chkFTPlot4.Tag = "4"
        '
        'chkFTPlot5
        '
        Me.chkFTPlot5.EditValue = True
        Me.chkFTPlot5.Location = New System.Drawing.Point(37, 381)
        Me.chkFTPlot5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot5.Name = "chkFTPlot5"
        Me.chkFTPlot5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot5.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot5.Properties.Caption = "Grainlines"
        Me.chkFTPlot5.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot5.TabIndex = 292
        Me.chkFTPlot5.TabStop = False
        Me.chkFTPlot5.Tag = "5"
        '
        'chkFTPlot14
        '
        Me.chkFTPlot14.EditValue = True
        Me.chkFTPlot14.Location = New System.Drawing.Point(37, 413)
        Me.chkFTPlot14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot14.Name = "chkFTPlot14"
        Me.chkFTPlot14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot14.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot14.Properties.Caption = "Mirror Lines"
        Me.chkFTPlot14.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot14.TabIndex = 294
        Me.chkFTPlot14.TabStop = False
        Me.chkFTPlot14.Tag = "14"
        '
        'chkFTPlot6
        '
        Me.chkFTPlot6.EditValue = True
        Me.chkFTPlot6.Location = New System.Drawing.Point(37, 539)
        Me.chkFTPlot6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot6.Name = "chkFTPlot6"
        Me.chkFTPlot6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot6.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot6.Properties.Caption = "Foldlines"
        Me.chkFTPlot6.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot6.TabIndex = 294
        Me.chkFTPlot6.TabStop = False
        Me.chkFTPlot6.Tag = "6"
        '
        'chkFTPlot7
        '
        Me.chkFTPlot7.Location = New System.Drawing.Point(37, 568)
        Me.chkFTPlot7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot7.Name = "chkFTPlot7"
        Me.chkFTPlot7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot7.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot7.Properties.Caption = "Notches"
        Me.chkFTPlot7.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot7.TabIndex = 293
        Me.chkFTPlot7.TabStop = False
        Me.chkFTPlot7.Tag = "7"
        '
        'chkFTPlot8
        '
        Me.chkFTPlot8.EditValue = True
        Me.chkFTPlot8.Location = New System.Drawing.Point(37, 663)
        Me.chkFTPlot8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot8.Name = "chkFTPlot8"
        Me.chkFTPlot8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot8.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot8.Properties.Caption = "Text"
        Me.chkFTPlot8.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot8.TabIndex = 295
        Me.chkFTPlot8.TabStop = False
        Me.chkFTPlot8.Tag = "8"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(21, 188)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(167, 25)
        Me.Label51.TabIndex = 286
        Me.Label51.Text = "Objects to Plot"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(20, 7)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(163, 25)
        Me.Label50.TabIndex = 285
        Me.Label50.Text = "Objects to Cut"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(20, 175)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl2.TabIndex = 110
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(33, 711)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl1.TabIndex = 110
        '
        'chkFTPlot9
        '
        Me.chkFTPlot9.Location = New System.Drawing.Point(37, 599)
        Me.chkFTPlot9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot9.Name = "chkFTPlot9"
        Me.chkFTPlot9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot9.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot9.Properties.Caption = "Drill Holes"
        Me.chkFTPlot9.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot9.TabIndex = 115
        Me.chkFTPlot9.Tag = "9"
        '
        'chkFTPlot10
        '
        Me.chkFTPlot10.EditValue = True
        Me.chkFTPlot10.Location = New System.Drawing.Point(37, 630)
        Me.chkFTPlot10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTPlot10.Name = "chkFTPlot10"
        Me.chkFTPlot10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTPlot10.Properties.Appearance.Options.UseFont = True
        Me.chkFTPlot10.Properties.Caption = "Symbols"
        Me.chkFTPlot10.Size = New System.Drawing.Size(134, 26)
        Me.chkFTPlot10.TabIndex = 115
        Me.chkFTPlot10.Tag = "10"
        '
        'chkFTCut0
        '
        Me.chkFTCut0.EditValue = True
        Me.chkFTCut0.Location = New System.Drawing.Point(37, 43)
        Me.chkFTCut0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTCut0.Name = "chkFTCut0"
        Me.chkFTCut0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTCut0.Properties.Appearance.Options.UseFont = True
        Me.chkFTCut0.Properties.Caption = "Cut Lines"
        Me.chkFTCut0.Size = New System.Drawing.Size(134, 26)
        Me.chkFTCut0.TabIndex = 111
        Me.chkFTCut0.TabStop = False
        Me.chkFTCut0.Tag = "0"
        '
        'chkFTCut1
        '
        Me.chkFTCut1.EditValue = True
        Me.chkFTCut1.Location = New System.Drawing.Point(37, 75)
        Me.chkFTCut1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTCut1.Name = "chkFTCut1"
        Me.chkFTCut1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTCut1.Properties.Appearance.Options.UseFont = True
        Me.chkFTCut1.Properties.Caption = "Cut Outs"
        Me.chkFTCut1.Size = New System.Drawing.Size(134, 26)
        Me.chkFTCut1.TabIndex = 114
        Me.chkFTCut1.TabStop = False
        Me.chkFTCut1.Tag = "1"
        '
        'chkFTCut2
        '
        Me.chkFTCut2.EditValue = True
        Me.chkFTCut2.Location = New System.Drawing.Point(37, 106)
        Me.chkFTCut2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTCut2.Name = "chkFTCut2"
        Me.chkFTCut2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTCut2.Properties.Appearance.Options.UseFont = True
        Me.chkFTCut2.Properties.Caption = "Notches"
        Me.chkFTCut2.Size = New System.Drawing.Size(134, 26)
        Me.chkFTCut2.TabIndex = 277
        Me.chkFTCut2.TabStop = False
        Me.chkFTCut2.Tag = "2"
        '
        'chkFTCut3
        '
        Me.chkFTCut3.EditValue = True
        Me.chkFTCut3.Location = New System.Drawing.Point(37, 135)
        Me.chkFTCut3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFTCut3.Name = "chkFTCut3"
        Me.chkFTCut3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFTCut3.Properties.Appearance.Options.UseFont = True
        Me.chkFTCut3.Properties.Caption = "Drill Holes"
        Me.chkFTCut3.Size = New System.Drawing.Size(134, 26)
        Me.chkFTCut3.TabIndex = 115
        Me.chkFTCut3.TabStop = False
        Me.chkFTCut3.Tag = "3"
        '
        'fraFP
        '
        Me.fraFP.Appearance.BackColor = System.Drawing.Color.White
        Me.fraFP.Appearance.Options.UseBackColor = True
        Me.fraFP.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraFP.AppearanceCaption.Options.UseFont = True
        Me.fraFP.Controls.Add(Me.XtraScrollableControl16)
        Me.fraFP.Location = New System.Drawing.Point(1838, 15)
        Me.fraFP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraFP.Name = "fraFP"
        Me.fraFP.Size = New System.Drawing.Size(201, 597)
        Me.fraFP.TabIndex = 186
        Me.fraFP.Text = "Print/Plot"
        Me.fraFP.Visible = False
        '
        'XtraScrollableControl16
        '
        Me.XtraScrollableControl16.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl16.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl16.Controls.Add(Me.cmdFPApply)
        Me.XtraScrollableControl16.Controls.Add(Me.LabelControl19)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP0)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP1)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP2)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP3)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP4)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP13)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP12)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP11)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP5)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP14)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP6)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP7)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP8)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP9)
        Me.XtraScrollableControl16.Controls.Add(Me.chkFP10)
        Me.XtraScrollableControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl16.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl16.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl16.Name = "XtraScrollableControl16"
        Me.XtraScrollableControl16.Size = New System.Drawing.Size(197, 564)
        Me.XtraScrollableControl16.TabIndex = 0
        '
        'cmdFPApply
        '
        Me.cmdFPApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdFPApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFPApply.Appearance.Options.UseBackColor = True
        Me.cmdFPApply.Appearance.Options.UseFont = True
        Me.cmdFPApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdFPApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdFPApply.AppearanceHovered.Options.UseFont = True
        Me.cmdFPApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdFPApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdFPApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdFPApply.AppearancePressed.Options.UseFont = True
        Me.cmdFPApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdFPApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdFPApply.ImageOptions.Image = CType(resources.GetObject("cmdFPApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdFPApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdFPApply.Location = New System.Drawing.Point(35, 485)
        Me.cmdFPApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdFPApply.Name = "cmdFPApply"
        Me.cmdFPApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdFPApply.TabIndex = 397
        Me.cmdFPApply.Text = "Apply"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl19.Appearance.Options.UseBackColor = True
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.Location = New System.Drawing.Point(29, 459)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl19.TabIndex = 110
        '
        'chkFP0
        '
        Me.chkFP0.EditValue = True
        Me.chkFP0.Location = New System.Drawing.Point(22, 15)
        Me.chkFP0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP0.Name = "chkFP0"
        Me.chkFP0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP0.Properties.Appearance.Options.UseFont = True
        Me.chkFP0.Properties.Caption = "Cut Lines"
        Me.chkFP0.Size = New System.Drawing.Size(140, 26)
        Me.chkFP0.TabIndex = 111
        Me.chkFP0.TabStop = False
        Me.chkFP0.Tag = "0"
        '
        'chkFP1
        '
        Me.chkFP1.EditValue = True
        Me.chkFP1.Location = New System.Drawing.Point(22, 44)
        Me.chkFP1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP1.Name = "chkFP1"
        Me.chkFP1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP1.Properties.Appearance.Options.UseFont = True
        Me.chkFP1.Properties.Caption = "Sew Lines"
        Me.chkFP1.Size = New System.Drawing.Size(140, 26)
        Me.chkFP1.TabIndex = 112
        Me.chkFP1.TabStop = False
        Me.chkFP1.Tag = "1"
        '
        'chkFP2
        '
        Me.chkFP2.EditValue = True
        Me.chkFP2.Location = New System.Drawing.Point(22, 72)
        Me.chkFP2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP2.Name = "chkFP2"
        Me.chkFP2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP2.Properties.Appearance.Options.UseFont = True
        Me.chkFP2.Properties.Caption = "Internal Lines"
        Me.chkFP2.Size = New System.Drawing.Size(140, 26)
        Me.chkFP2.TabIndex = 113
        Me.chkFP2.TabStop = False
        Me.chkFP2.Tag = "2"
        '
        'chkFP3
        '
        Me.chkFP3.EditValue = True
        Me.chkFP3.Location = New System.Drawing.Point(22, 101)
        Me.chkFP3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP3.Name = "chkFP3"
        Me.chkFP3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP3.Properties.Appearance.Options.UseFont = True
        Me.chkFP3.Properties.Caption = "Cut Outs"
        Me.chkFP3.Size = New System.Drawing.Size(140, 26)
        Me.chkFP3.TabIndex = 114
        Me.chkFP3.TabStop = False
        Me.chkFP3.Tag = "3"
        '
        'chkFP4
        '
        Me.chkFP4.EditValue = True
        Me.chkFP4.Location = New System.Drawing.Point(22, 128)
        Me.chkFP4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP4.Name = "chkFP4"
        Me.chkFP4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP4.Properties.Appearance.Options.UseFont = True
        Me.chkFP4.Properties.Caption = "Dart Legs"
        Me.chkFP4.Size = New System.Drawing.Size(140, 26)
        Me.chkFP4.TabIndex = 116
        Me.chkFP4.TabStop = False
        Me.chkFP4.Tag = "4"
        '
        'chkFP13
        '
        Me.chkFP13.EditValue = True
        Me.chkFP13.Location = New System.Drawing.Point(22, 271)
        Me.chkFP13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP13.Name = "chkFP13"
        Me.chkFP13.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP13.Properties.Appearance.Options.UseFont = True
        Me.chkFP13.Properties.Caption = "Plaid Lines"
        Me.chkFP13.Size = New System.Drawing.Size(140, 26)
        Me.chkFP13.TabIndex = 273
        Me.chkFP13.TabStop = False
        Me.chkFP13.Tag = "13"
        '
        'chkFP12
        '
        Me.chkFP12.EditValue = True
        Me.chkFP12.Location = New System.Drawing.Point(22, 241)
        Me.chkFP12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP12.Name = "chkFP12"
        Me.chkFP12.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP12.Properties.Appearance.Options.UseFont = True
        Me.chkFP12.Properties.Caption = "Stripe Lines"
        Me.chkFP12.Size = New System.Drawing.Size(140, 26)
        Me.chkFP12.TabIndex = 273
        Me.chkFP12.TabStop = False
        Me.chkFP12.Tag = "12"
        '
        'chkFP11
        '
        Me.chkFP11.EditValue = True
        Me.chkFP11.Location = New System.Drawing.Point(22, 211)
        Me.chkFP11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP11.Name = "chkFP11"
        Me.chkFP11.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP11.Properties.Appearance.Options.UseFont = True
        Me.chkFP11.Properties.Caption = "Grade Lines"
        Me.chkFP11.Size = New System.Drawing.Size(140, 26)
        Me.chkFP11.TabIndex = 273
        Me.chkFP11.TabStop = False
        Me.chkFP11.Tag = "11"
        '
        'chkFP5
        '
        Me.chkFP5.EditValue = True
        Me.chkFP5.Location = New System.Drawing.Point(22, 155)
        Me.chkFP5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP5.Name = "chkFP5"
        Me.chkFP5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP5.Properties.Appearance.Options.UseFont = True
        Me.chkFP5.Properties.Caption = "Grainlines"
        Me.chkFP5.Size = New System.Drawing.Size(140, 26)
        Me.chkFP5.TabIndex = 273
        Me.chkFP5.TabStop = False
        Me.chkFP5.Tag = "5"
        '
        'chkFP14
        '
        Me.chkFP14.EditValue = True
        Me.chkFP14.Location = New System.Drawing.Point(22, 183)
        Me.chkFP14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP14.Name = "chkFP14"
        Me.chkFP14.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP14.Properties.Appearance.Options.UseFont = True
        Me.chkFP14.Properties.Caption = "Mirror Lines"
        Me.chkFP14.Size = New System.Drawing.Size(140, 26)
        Me.chkFP14.TabIndex = 277
        Me.chkFP14.TabStop = False
        Me.chkFP14.Tag = "14"
        '
        'chkFP6
        '
        Me.chkFP6.EditValue = True
        Me.chkFP6.Location = New System.Drawing.Point(20, 301)
        Me.chkFP6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP6.Name = "chkFP6"
        Me.chkFP6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP6.Properties.Appearance.Options.UseFont = True
        Me.chkFP6.Properties.Caption = "Foldlines"
        Me.chkFP6.Size = New System.Drawing.Size(140, 26)
        Me.chkFP6.TabIndex = 277
        Me.chkFP6.TabStop = False
        Me.chkFP6.Tag = "6"
        '
        'chkFP7
        '
        Me.chkFP7.EditValue = True
        Me.chkFP7.Location = New System.Drawing.Point(20, 328)
        Me.chkFP7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP7.Name = "chkFP7"
        Me.chkFP7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP7.Properties.Appearance.Options.UseFont = True
        Me.chkFP7.Properties.Caption = "Notches"
        Me.chkFP7.Size = New System.Drawing.Size(140, 26)
        Me.chkFP7.TabIndex = 277
        Me.chkFP7.TabStop = False
        Me.chkFP7.Tag = "7"
        '
        'chkFP8
        '
        Me.chkFP8.EditValue = True
        Me.chkFP8.Location = New System.Drawing.Point(22, 417)
        Me.chkFP8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP8.Name = "chkFP8"
        Me.chkFP8.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP8.Properties.Appearance.Options.UseFont = True
        Me.chkFP8.Properties.Caption = "Text"
        Me.chkFP8.Size = New System.Drawing.Size(140, 26)
        Me.chkFP8.TabIndex = 278
        Me.chkFP8.TabStop = False
        Me.chkFP8.Tag = "8"
        '
        'chkFP9
        '
        Me.chkFP9.EditValue = True
        Me.chkFP9.Location = New System.Drawing.Point(20, 357)
        Me.chkFP9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP9.Name = "chkFP9"
        Me.chkFP9.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP9.Properties.Appearance.Options.UseFont = True
        Me.chkFP9.Properties.Caption = "Drill Holes"
        Me.chkFP9.Size = New System.Drawing.Size(140, 26)
        Me.chkFP9.TabIndex = 115
        Me.chkFP9.Tag = "9"
        '
        'chkFP10
        '
        Me.chkFP10.EditValue = True
        Me.chkFP10.Location = New System.Drawing.Point(20, 386)
        Me.chkFP10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkFP10.Name = "chkFP10"
        Me.chkFP10.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFP10.Properties.Appearance.Options.UseFont = True
        Me.chkFP10.Properties.Caption = "Symbols"
        Me.chkFP10.Size = New System.Drawing.Size(140, 26)
        Me.chkFP10.TabIndex = 115
        Me.chkFP10.Tag = "10"
        '
        'imglstStyle
        '
        Me.imglstStyle.ImageStream = CType(resources.GetObject("imglstStyle.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstStyle.TransparentColor = System.Drawing.Color.Transparent
        Me.imglstStyle.Images.SetKeyName(0, "LineStyle0.png")
        Me.imglstStyle.Images.SetKeyName(1, "LineStyle1.png")
        Me.imglstStyle.Images.SetKeyName(2, "LineStyle2.png")
        Me.imglstStyle.Images.SetKeyName(3, "LineStyle3.png")
        Me.imglstStyle.Images.SetKeyName(4, "LineStyle4.png")
        Me.imglstStyle.Images.SetKeyName(5, "LineType47.gif")
        '
        'fraSK
        '
        Me.fraSK.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSK.Appearance.Options.UseBackColor = True
        Me.fraSK.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraSK.AppearanceCaption.Options.UseFont = True
        Me.fraSK.Controls.Add(Me.XtraScrollableControl6)
        Me.fraSK.Location = New System.Drawing.Point(219, 966)
        Me.fraSK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraSK.Name = "fraSK"
        Me.fraSK.Size = New System.Drawing.Size(233, 222)
        Me.fraSK.TabIndex = 200
        Me.fraSK.Text = "Specification"
        Me.fraSK.Visible = False
        '
        'XtraScrollableControl6
        '
        Me.XtraScrollableControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl6.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl6.Controls.Add(Me.cmdSKApply)
        Me.XtraScrollableControl6.Controls.Add(Me.Label22)
        Me.XtraScrollableControl6.Controls.Add(Me.Label23)
        Me.XtraScrollableControl6.Controls.Add(Me.txtSKTextHeight)
        Me.XtraScrollableControl6.Controls.Add(Me.txtSK)
        Me.XtraScrollableControl6.Controls.Add(Me.LabelControl8)
        Me.XtraScrollableControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl6.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl6.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl6.Name = "XtraScrollableControl6"
        Me.XtraScrollableControl6.Size = New System.Drawing.Size(229, 189)
        Me.XtraScrollableControl6.TabIndex = 0
        '
        'cmdSKApply
        '
        Me.cmdSKApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSKApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSKApply.Appearance.Options.UseBackColor = True
        Me.cmdSKApply.Appearance.Options.UseFont = True
        Me.cmdSKApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSKApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSKApply.AppearanceHovered.Options.UseFont = True
        Me.cmdSKApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdSKApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSKApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSKApply.AppearancePressed.Options.UseFont = True
        Me.cmdSKApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdSKApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.cmdSKApply.ImageOptions.Image = CType(resources.GetObject("cmdSKApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSKApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdSKApply.Location = New System.Drawing.Point(52, 118)
    End Sub

End Class
