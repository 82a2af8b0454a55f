<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDockerMS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDockerMS))
        Me.fraMS = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl33 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnMSCopy = New DevExpress.XtraEditors.SimpleButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblMSDist1 = New System.Windows.Forms.Label()
        Me.lblMSDist0 = New System.Windows.Forms.Label()
        Me.fraMX = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl20 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblMSDist3 = New System.Windows.Forms.Label()
        Me.lblMSDist2 = New System.Windows.Forms.Label()
        Me.fraMA = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl39 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnMACopy = New DevExpress.XtraEditors.SimpleButton()
        Me.lblMSDist4 = New System.Windows.Forms.Label()
        Me.lblMSDist5 = New System.Windows.Forms.Label()
        Me.fraDC = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl35 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me._Label10_2 = New System.Windows.Forms.Label()
        Me._Label9_1 = New System.Windows.Forms.Label()
        Me._Label8_2 = New System.Windows.Forms.Label()
        Me._Label7_2 = New System.Windows.Forms.Label()
        Me._Label6_1 = New System.Windows.Forms.Label()
        Me._Label5_1 = New System.Windows.Forms.Label()
        Me._Label4_0 = New System.Windows.Forms.Label()
        Me._Label3_2 = New System.Windows.Forms.Label()
        Me._Label2_1 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me.fraUA = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl3 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdUAApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdUA2 = New DevExpress.XtraEditors.CheckButton()
        Me.cmdUA1 = New DevExpress.XtraEditors.CheckButton()
        Me.cmdUA0 = New DevExpress.XtraEditors.CheckButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.fraMS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMS.SuspendLayout()
        Me.XtraScrollableControl33.SuspendLayout()
        CType(Me.fraMX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMX.SuspendLayout()
        Me.XtraScrollableControl20.SuspendLayout()
        CType(Me.fraMA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMA.SuspendLayout()
        Me.XtraScrollableControl39.SuspendLayout()
        CType(Me.fraDC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDC.SuspendLayout()
        Me.XtraScrollableControl35.SuspendLayout()
        CType(Me.fraUA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraUA.SuspendLayout()
        Me.XtraScrollableControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraMS
        '
        Me.fraMS.Appearance.BackColor = System.Drawing.Color.White
        Me.fraMS.Appearance.Options.UseBackColor = True
        Me.fraMS.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraMS.AppearanceCaption.Options.UseFont = True
        Me.fraMS.Controls.Add(Me.XtraScrollableControl33)
        Me.fraMS.Location = New System.Drawing.Point(12, 27)
        Me.fraMS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraMS.Name = "fraMS"
        Me.fraMS.Size = New System.Drawing.Size(236, 208)
        Me.fraMS.TabIndex = 213
        Me.fraMS.Text = "Measure Distance"
        Me.fraMS.Visible = False
        '
        'XtraScrollableControl33
        '
        Me.XtraScrollableControl33.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl33.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl33.Controls.Add(Me.btnMSCopy)
        Me.XtraScrollableControl33.Controls.Add(Me.Label10)
        Me.XtraScrollableControl33.Controls.Add(Me.Label9)
        Me.XtraScrollableControl33.Controls.Add(Me.lblMSDist1)
        Me.XtraScrollableControl33.Controls.Add(Me.lblMSDist0)
        Me.XtraScrollableControl33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl33.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl33.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl33.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl33.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl33.Name = "XtraScrollableControl33"
        Me.XtraScrollableControl33.Size = New System.Drawing.Size(232, 175)
        Me.XtraScrollableControl33.TabIndex = 0
        '
        'btnMSCopy
        '
        Me.btnMSCopy.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMSCopy.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMSCopy.Appearance.Options.UseBackColor = True
        Me.btnMSCopy.Appearance.Options.UseFont = True
        Me.btnMSCopy.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnMSCopy.ImageOptions.Image = CType(resources.GetObject("btnMSCopy.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMSCopy.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMSCopy.Location = New System.Drawing.Point(155, 104)
        Me.btnMSCopy.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnMSCopy.Name = "btnMSCopy"
        Me.btnMSCopy.Size = New System.Drawing.Size(49, 48)
        Me.btnMSCopy.TabIndex = 419
        Me.btnMSCopy.Tag = "0"
        Me.btnMSCopy.ToolTip = "Copy to Clipboard"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(24, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 22)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Total"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(20, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 22)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Segment"
        '
        'lblMSDist1
        '
        Me.lblMSDist1.AutoSize = True
        Me.lblMSDist1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSDist1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMSDist1.Location = New System.Drawing.Point(69, 121)
        Me.lblMSDist1.Name = "lblMSDist1"
        Me.lblMSDist1.Size = New System.Drawing.Size(61, 22)
        Me.lblMSDist1.TabIndex = 21
        Me.lblMSDist1.Text = "00.00"
        '
        'lblMSDist0
        '
        Me.lblMSDist0.AutoSize = True
        Me.lblMSDist0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSDist0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMSDist0.Location = New System.Drawing.Point(60, 52)
        Me.lblMSDist0.Name = "lblMSDist0"
        Me.lblMSDist0.Size = New System.Drawing.Size(61, 22)
        Me.lblMSDist0.TabIndex = 20
        Me.lblMSDist0.Text = "00.00"
        '
        'fraMX
        '
        Me.fraMX.Appearance.BackColor = System.Drawing.Color.White
        Me.fraMX.Appearance.Options.UseBackColor = True
        Me.fraMX.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraMX.AppearanceCaption.Options.UseFont = True
        Me.fraMX.Controls.Add(Me.XtraScrollableControl20)
        Me.fraMX.Location = New System.Drawing.Point(12, 261)
        Me.fraMX.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraMX.Name = "fraMX"
        Me.fraMX.Size = New System.Drawing.Size(215, 206)
        Me.fraMX.TabIndex = 212
        Me.fraMX.Text = "Measure X/Y"
        Me.fraMX.Visible = False
        '
        'XtraScrollableControl20
        '
        Me.XtraScrollableControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl20.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl20.Controls.Add(Me.Label46)
        Me.XtraScrollableControl20.Controls.Add(Me.Label47)
        Me.XtraScrollableControl20.Controls.Add(Me.lblMSDist3)
        Me.XtraScrollableControl20.Controls.Add(Me.lblMSDist2)
        Me.XtraScrollableControl20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl20.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl20.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl20.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl20.Name = "XtraScrollableControl20"
        Me.XtraScrollableControl20.Size = New System.Drawing.Size(211, 173)
        Me.XtraScrollableControl20.TabIndex = 0
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(34, 86)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(112, 22)
        Me.Label46.TabIndex = 23
        Me.Label46.Text = "Y Distance:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(29, 17)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(113, 22)
        Me.Label47.TabIndex = 22
        Me.Label47.Text = "X Distance:"
        '
        'lblMSDist3
        '
        Me.lblMSDist3.AutoSize = True
        Me.lblMSDist3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSDist3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMSDist3.Location = New System.Drawing.Point(79, 121)
        Me.lblMSDist3.Name = "lblMSDist3"
        Me.lblMSDist3.Size = New System.Drawing.Size(61, 22)
        Me.lblMSDist3.TabIndex = 21
        Me.lblMSDist3.Text = "00.00"
        '
        'lblMSDist2
        '
        Me.lblMSDist2.AutoSize = True
        Me.lblMSDist2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSDist2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMSDist2.Location = New System.Drawing.Point(79, 55)
        Me.lblMSDist2.Name = "lblMSDist2"
        Me.lblMSDist2.Size = New System.Drawing.Size(61, 22)
        Me.lblMSDist2.TabIndex = 20
        Me.lblMSDist2.Text = "00.00"
        '
        'fraMA
        '
        Me.fraMA.Appearance.BackColor = System.Drawing.Color.White
        Me.fraMA.Appearance.Options.UseBackColor = True
        Me.fraMA.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraMA.AppearanceCaption.Options.UseFont = True
        Me.fraMA.Controls.Add(Me.XtraScrollableControl39)
        Me.fraMA.Location = New System.Drawing.Point(266, 27)
        Me.fraMA.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraMA.Name = "fraMA"
        Me.fraMA.Size = New System.Drawing.Size(212, 143)
        Me.fraMA.TabIndex = 211
        Me.fraMA.Text = "Measure Angle"
        Me.fraMA.Visible = False
        '
        'XtraScrollableControl39
        '
        Me.XtraScrollableControl39.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl39.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl39.Controls.Add(Me.btnMACopy)
        Me.XtraScrollableControl39.Controls.Add(Me.lblMSDist4)
        Me.XtraScrollableControl39.Controls.Add(Me.lblMSDist5)
        Me.XtraScrollableControl39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl39.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl39.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl39.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl39.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl39.Name = "XtraScrollableControl39"
        Me.XtraScrollableControl39.Size = New System.Drawing.Size(208, 110)
        Me.XtraScrollableControl39.TabIndex = 0
        '
        'btnMACopy
        '
        Me.btnMACopy.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnMACopy.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMACopy.Appearance.Options.UseBackColor = True
        Me.btnMACopy.Appearance.Options.UseFont = True
        Me.btnMACopy.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnMACopy.ImageOptions.Image = CType(resources.GetObject("btnMACopy.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMACopy.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMACopy.Location = New System.Drawing.Point(139, 45)
        Me.btnMACopy.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnMACopy.Name = "btnMACopy"
        Me.btnMACopy.Size = New System.Drawing.Size(49, 48)
        Me.btnMACopy.TabIndex = 419
        Me.btnMACopy.Tag = "0"
        Me.btnMACopy.ToolTip = "Copy to Clipboard"
        '
        'lblMSDist4
        '
        Me.lblMSDist4.AutoSize = True
        Me.lblMSDist4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSDist4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMSDist4.Location = New System.Drawing.Point(32, 57)
        Me.lblMSDist4.Name = "lblMSDist4"
        Me.lblMSDist4.Size = New System.Drawing.Size(61, 22)
        Me.lblMSDist4.TabIndex = 25
        Me.lblMSDist4.Text = "00.00"
        '
        'lblMSDist5
        '
        Me.lblMSDist5.AutoSize = True
        Me.lblMSDist5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSDist5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMSDist5.Location = New System.Drawing.Point(24, 18)
        Me.lblMSDist5.Name = "lblMSDist5"
        Me.lblMSDist5.Size = New System.Drawing.Size(68, 22)
        Me.lblMSDist5.TabIndex = 24
        Me.lblMSDist5.Text = "Angle:"
        '
        'fraDC
        '
        Me.fraDC.Appearance.BackColor = System.Drawing.Color.White
        Me.fraDC.Appearance.Options.UseBackColor = True
        Me.fraDC.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraDC.AppearanceCaption.Options.UseFont = True
        Me.fraDC.Controls.Add(Me.XtraScrollableControl35)
        Me.fraDC.Location = New System.Drawing.Point(266, 179)
        Me.fraDC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraDC.Name = "fraDC"
        Me.fraDC.Size = New System.Drawing.Size(190, 478)
        Me.fraDC.TabIndex = 210
        Me.fraDC.Text = "Decimal Chart"
        Me.fraDC.Visible = False
        '
        'XtraScrollableControl35
        '
        Me.XtraScrollableControl35.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl35.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl35.Controls.Add(Me.LabelControl37)
        Me.XtraScrollableControl35.Controls.Add(Me.Label15)
        Me.XtraScrollableControl35.Controls.Add(Me.Label14)
        Me.XtraScrollableControl35.Controls.Add(Me.Label13)
        Me.XtraScrollableControl35.Controls.Add(Me.Label16)
        Me.XtraScrollableControl35.Controls.Add(Me.Label17)
        Me.XtraScrollableControl35.Controls.Add(Me._Label10_2)
        Me.XtraScrollableControl35.Controls.Add(Me._Label9_1)
        Me.XtraScrollableControl35.Controls.Add(Me._Label8_2)
        Me.XtraScrollableControl35.Controls.Add(Me._Label7_2)
        Me.XtraScrollableControl35.Controls.Add(Me._Label6_1)
        Me.XtraScrollableControl35.Controls.Add(Me._Label5_1)
        Me.XtraScrollableControl35.Controls.Add(Me._Label4_0)
        Me.XtraScrollableControl35.Controls.Add(Me._Label3_2)
        Me.XtraScrollableControl35.Controls.Add(Me._Label2_1)
        Me.XtraScrollableControl35.Controls.Add(Me._Label1_5)
        Me.XtraScrollableControl35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl35.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl35.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl35.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl35.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl35.Name = "XtraScrollableControl35"
        Me.XtraScrollableControl35.Size = New System.Drawing.Size(186, 445)
        Me.XtraScrollableControl35.TabIndex = 0
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl37.Appearance.Options.UseBackColor = True
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl37.Location = New System.Drawing.Point(22, 202)
        Me.LabelControl37.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(134, 2)
        Me.LabelControl37.TabIndex = 111
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(41, 400)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(118, 22)
        Me.Label15.TabIndex = 100
        Me.Label15.Text = "15/16 = .94"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(41, 374)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(118, 22)
        Me.Label14.TabIndex = 99
        Me.Label14.Text = "13/16 = .81"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(41, 348)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(118, 22)
        Me.Label13.TabIndex = 98
        Me.Label13.Text = "11/16 = .69"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(41, 322)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(113, 22)
        Me.Label16.TabIndex = 97
        Me.Label16.Text = " 9/16 = .56"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(41, 297)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(113, 22)
        Me.Label17.TabIndex = 96
        Me.Label17.Text = " 7/16 = .44"
        '
        '_Label10_2
        '
        Me._Label10_2.AutoSize = True
        Me._Label10_2.BackColor = System.Drawing.Color.Transparent
        Me._Label10_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label10_2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label10_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label10_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label10_2.Location = New System.Drawing.Point(41, 271)
        Me._Label10_2.Name = "_Label10_2"
        Me._Label10_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label10_2.Size = New System.Drawing.Size(113, 22)
        Me._Label10_2.TabIndex = 95
        Me._Label10_2.Text = " 5/16 = .31"
        '
        '_Label9_1
        '
        Me._Label9_1.AutoSize = True
        Me._Label9_1.BackColor = System.Drawing.Color.Transparent
        Me._Label9_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label9_1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label9_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label9_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label9_1.Location = New System.Drawing.Point(41, 245)
        Me._Label9_1.Name = "_Label9_1"
        Me._Label9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label9_1.Size = New System.Drawing.Size(113, 22)
        Me._Label9_1.TabIndex = 94
        Me._Label9_1.Text = " 3/16 = .19"
        '
        '_Label8_2
        '
        Me._Label8_2.AutoSize = True
        Me._Label8_2.BackColor = System.Drawing.Color.Transparent
        Me._Label8_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label8_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label8_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label8_2.Location = New System.Drawing.Point(41, 219)
        Me._Label8_2.Name = "_Label8_2"
        Me._Label8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_2.Size = New System.Drawing.Size(113, 22)
        Me._Label8_2.TabIndex = 93
        Me._Label8_2.Text = " 1/16 = .06"
        '
        '_Label7_2
        '
        Me._Label7_2.AutoSize = True
        Me._Label7_2.BackColor = System.Drawing.Color.Transparent
        Me._Label7_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label7_2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label7_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label7_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label7_2.Location = New System.Drawing.Point(43, 169)
        Me._Label7_2.Name = "_Label7_2"
        Me._Label7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label7_2.Size = New System.Drawing.Size(107, 22)
        Me._Label7_2.TabIndex = 92
        Me._Label7_2.Text = "7/8 = .875"
        '
        '_Label6_1
        '
        Me._Label6_1.AutoSize = True
        Me._Label6_1.BackColor = System.Drawing.Color.Transparent
        Me._Label6_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label6_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label6_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label6_1.Location = New System.Drawing.Point(43, 143)
        Me._Label6_1.Name = "_Label6_1"
        Me._Label6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label6_1.Size = New System.Drawing.Size(96, 22)
        Me._Label6_1.TabIndex = 91
        Me._Label6_1.Text = "6/8 = .75"
        '
        '_Label5_1
        '
        Me._Label5_1.AutoSize = True
        Me._Label5_1.BackColor = System.Drawing.Color.Transparent
        Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label5_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label5_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label5_1.Location = New System.Drawing.Point(43, 117)
        Me._Label5_1.Name = "_Label5_1"
        Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_1.Size = New System.Drawing.Size(107, 22)
        Me._Label5_1.TabIndex = 90
        Me._Label5_1.Text = "5/8 = .625"
        '
        '_Label4_0
        '
        Me._Label4_0.AutoSize = True
        Me._Label4_0.BackColor = System.Drawing.Color.Transparent
        Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label4_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label4_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label4_0.Location = New System.Drawing.Point(43, 91)
        Me._Label4_0.Name = "_Label4_0"
        Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_0.Size = New System.Drawing.Size(85, 22)
        Me._Label4_0.TabIndex = 89
        Me._Label4_0.Text = "4/8 = .5"
        '
        '_Label3_2
        '
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label3_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label3_2.Location = New System.Drawing.Point(43, 65)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(107, 22)
        Me._Label3_2.TabIndex = 88
        Me._Label3_2.Text = "3/8 = .375"
        '
        '_Label2_1
        '
        Me._Label2_1.AutoSize = True
        Me._Label2_1.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label2_1.Location = New System.Drawing.Point(43, 39)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(96, 22)
        Me._Label2_1.TabIndex = 87
        Me._Label2_1.Text = "2/8 = .25"
        '
        '_Label1_5
        '
        Me._Label1_5.AutoSize = True
        Me._Label1_5.BackColor = System.Drawing.Color.Transparent
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label1_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me._Label1_5.Location = New System.Drawing.Point(43, 12)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(107, 22)
        Me._Label1_5.TabIndex = 86
        Me._Label1_5.Text = "1/8 = .125"
        '
        'fraUA
        '
        Me.fraUA.Appearance.BackColor = System.Drawing.Color.White
        Me.fraUA.Appearance.Options.UseBackColor = True
        Me.fraUA.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraUA.AppearanceCaption.Options.UseFont = True
        Me.fraUA.Controls.Add(Me.XtraScrollableControl3)
        Me.fraUA.Location = New System.Drawing.Point(495, 27)
        Me.fraUA.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraUA.Name = "fraUA"
        Me.fraUA.Size = New System.Drawing.Size(227, 238)
        Me.fraUA.TabIndex = 214
        Me.fraUA.Text = "Unalign"
        Me.fraUA.Visible = False
        '
        'XtraScrollableControl3
        '
        Me.XtraScrollableControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl3.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl3.Controls.Add(Me.cmdUAApply)
        Me.XtraScrollableControl3.Controls.Add(Me.cmdUA2)
        Me.XtraScrollableControl3.Controls.Add(Me.cmdUA1)
        Me.XtraScrollableControl3.Controls.Add(Me.cmdUA0)
        Me.XtraScrollableControl3.Controls.Add(Me.LabelControl5)
        Me.XtraScrollableControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl3.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl3.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl3.Name = "XtraScrollableControl3"
        Me.XtraScrollableControl3.Size = New System.Drawing.Size(223, 205)
        Me.XtraScrollableControl3.TabIndex = 0
        '
        'cmdUAApply
        '
        Me.cmdUAApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdUAApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUAApply.Appearance.Options.UseBackColor = True
        Me.cmdUAApply.Appearance.Options.UseFont = True
        Me.cmdUAApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdUAApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdUAApply.AppearanceHovered.Options.UseFont = True
        Me.cmdUAApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdUAApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdUAApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdUAApply.AppearancePressed.Options.UseFont = True
        Me.cmdUAApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdUAApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdUAApply.ImageOptions.Image = CType(resources.GetObject("cmdUAApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdUAApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdUAApply.Location = New System.Drawing.Point(50, 121)
        Me.cmdUAApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdUAApply.Name = "cmdUAApply"
        Me.cmdUAApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdUAApply.TabIndex = 397
        Me.cmdUAApply.Text = "Apply"
        '
        'cmdUA2
        '
        Me.cmdUA2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdUA2.Appearance.Options.UseBackColor = True
        Me.cmdUA2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdUA2.GroupIndex = 5
        Me.cmdUA2.ImageOptions.Image = CType(resources.GetObject("cmdUA2.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdUA2.Location = New System.Drawing.Point(154, 12)
        Me.cmdUA2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdUA2.Name = "cmdUA2"
        Me.cmdUA2.Size = New System.Drawing.Size(49, 52)
        Me.cmdUA2.TabIndex = 263
        Me.cmdUA2.TabStop = False
        Me.cmdUA2.Tag = "2"
        '
        'cmdUA1
        '
        Me.cmdUA1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdUA1.Appearance.Options.UseBackColor = True
        Me.cmdUA1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdUA1.GroupIndex = 5
        Me.cmdUA1.ImageOptions.Image = CType(resources.GetObject("cmdUA1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdUA1.Location = New System.Drawing.Point(84, 14)
        Me.cmdUA1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdUA1.Name = "cmdUA1"
        Me.cmdUA1.Size = New System.Drawing.Size(49, 52)
        Me.cmdUA1.TabIndex = 262
        Me.cmdUA1.TabStop = False
        Me.cmdUA1.Tag = "1"
        '
        'cmdUA0
        '
        Me.cmdUA0.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdUA0.Appearance.Options.UseBackColor = True
        Me.cmdUA0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdUA0.GroupIndex = 5
        Me.cmdUA0.ImageOptions.Image = CType(resources.GetObject("cmdUA0.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdUA0.Location = New System.Drawing.Point(16, 14)
        Me.cmdUA0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdUA0.Name = "cmdUA0"
        Me.cmdUA0.Size = New System.Drawing.Size(49, 52)
        Me.cmdUA0.TabIndex = 261
        Me.cmdUA0.TabStop = False
        Me.cmdUA0.Tag = "0"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(22, 86)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(169, 2)
        Me.LabelControl5.TabIndex = 110
        '
        'frmDockerMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(736, 658)
        Me.Controls.Add(Me.fraUA)
        Me.Controls.Add(Me.fraMS)
        Me.Controls.Add(Me.fraMX)
        Me.Controls.Add(Me.fraMA)
        Me.Controls.Add(Me.fraDC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MinimizeBox = False
        Me.Name = "frmDockerMS"
        Me.ShowInTaskbar = False
        Me.Text = "Pattern Design"
        Me.TopMost = True
        CType(Me.fraMS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMS.ResumeLayout(False)
        Me.XtraScrollableControl33.ResumeLayout(False)
        Me.XtraScrollableControl33.PerformLayout()
        CType(Me.fraMX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMX.ResumeLayout(False)
        Me.XtraScrollableControl20.ResumeLayout(False)
        Me.XtraScrollableControl20.PerformLayout()
        CType(Me.fraMA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMA.ResumeLayout(False)
        Me.XtraScrollableControl39.ResumeLayout(False)
        Me.XtraScrollableControl39.PerformLayout()
        CType(Me.fraDC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraDC.ResumeLayout(False)
        Me.XtraScrollableControl35.ResumeLayout(False)
        Me.XtraScrollableControl35.PerformLayout()
        CType(Me.fraUA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraUA.ResumeLayout(False)
        Me.XtraScrollableControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraMS As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl33 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnMSCopy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lblMSDist1 As Label
    Friend WithEvents lblMSDist0 As Label
    Friend WithEvents fraMX As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl20 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label46 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents lblMSDist3 As Label
    Friend WithEvents lblMSDist2 As Label
    Friend WithEvents fraMA As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl39 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnMACopy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblMSDist4 As Label
    Friend WithEvents lblMSDist5 As Label
    Friend WithEvents fraDC As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl35 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Public WithEvents Label15 As Label
    Public WithEvents Label14 As Label
    Public WithEvents Label13 As Label
    Public WithEvents Label16 As Label
    Public WithEvents Label17 As Label
    Public WithEvents _Label10_2 As Label
    Public WithEvents _Label9_1 As Label
    Public WithEvents _Label8_2 As Label
    Public WithEvents _Label7_2 As Label
    Public WithEvents _Label6_1 As Label
    Public WithEvents _Label5_1 As Label
    Public WithEvents _Label4_0 As Label
    Public WithEvents _Label3_2 As Label
    Public WithEvents _Label2_1 As Label
    Public WithEvents _Label1_5 As Label
    Friend WithEvents fraUA As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmdUAApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdUA2 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents cmdUA1 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents cmdUA0 As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
End Class
