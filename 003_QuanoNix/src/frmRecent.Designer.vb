<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecent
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRecent))
        Me.treeImage = New System.Windows.Forms.ImageList(Me.components)
        Me.lstRecentFiles = New DevExpress.XtraEditors.ListBoxControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.CAD1 = New CADEngine.NET.CADControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnOpen = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblShowFiles = New System.Windows.Forms.Label()
        CType(Me.lstRecentFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'treeImage
        '
        Me.treeImage.ImageStream = CType(resources.GetObject("treeImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.treeImage.TransparentColor = System.Drawing.Color.Transparent
        Me.treeImage.Images.SetKeyName(0, "DesktopIcon.png")
        Me.treeImage.Images.SetKeyName(1, "ComputerIcon.png")
        Me.treeImage.Images.SetKeyName(2, "DocumentsIcon.png")
        Me.treeImage.Images.SetKeyName(3, "DiskDriveIcon.png")
        Me.treeImage.Images.SetKeyName(4, "")
        Me.treeImage.Images.SetKeyName(5, "Folder16.png")
        Me.treeImage.Images.SetKeyName(6, "Open_16x16.png")
        '
        'lstRecentFiles
        '
        Me.lstRecentFiles.Appearance.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstRecentFiles.Appearance.Options.UseFont = True
        Me.lstRecentFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstRecentFiles.HorizontalScrollbar = True
        Me.lstRecentFiles.Location = New System.Drawing.Point(3, 3)
        Me.lstRecentFiles.Name = "lstRecentFiles"
        Me.lstRecentFiles.Size = New System.Drawing.Size(729, 481)
        Me.lstRecentFiles.TabIndex = 0
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.CAD1)
        Me.PanelControl3.Location = New System.Drawing.Point(3, 44)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(317, 344)
        Me.PanelControl3.TabIndex = 194
        '
        'CAD1
        '
        Me.CAD1.BackColor = System.Drawing.Color.White
        Me.CAD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CAD1.Location = New System.Drawing.Point(2, 2)
        Me.CAD1.Name = "CAD1"
        Me.CAD1.Size = New System.Drawing.Size(313, 340)
        Me.CAD1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 335.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lstRecentFiles, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.XtraScrollableControl1, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1070, 487)
        Me.TableLayoutPanel1.TabIndex = 195
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.btnOpen)
        Me.XtraScrollableControl1.Controls.Add(Me.btnCancel)
        Me.XtraScrollableControl1.Controls.Add(Me.lblShowFiles)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl3)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(738, 3)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(329, 481)
        Me.XtraScrollableControl1.TabIndex = 32
        '
        'btnOpen
        '
        Me.btnOpen.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.Appearance.Options.UseBackColor = True
        Me.btnOpen.Appearance.Options.UseFont = True
        Me.btnOpen.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOpen.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOpen.AppearanceHovered.Options.UseFont = True
        Me.btnOpen.AppearanceHovered.Options.UseForeColor = True
        Me.btnOpen.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOpen.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOpen.AppearancePressed.Options.UseFont = True
        Me.btnOpen.AppearancePressed.Options.UseForeColor = True
        Me.btnOpen.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnOpen.ImageOptions.Image = CType(resources.GetObject("btnOpen.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOpen.Location = New System.Drawing.Point(63, 405)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(99, 57)
        Me.btnOpen.TabIndex = 197
        Me.btnOpen.Text = "Open"
        '
        'btnCancel
        '
        Me.btnCancel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCancel.Appearance.Options.UseBackColor = True
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCancel.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCancel.AppearanceHovered.Options.UseFont = True
        Me.btnCancel.AppearanceHovered.Options.UseForeColor = True
        Me.btnCancel.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnCancel.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnCancel.AppearancePressed.Options.UseFont = True
        Me.btnCancel.AppearancePressed.Options.UseForeColor = True
        Me.btnCancel.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(179, 405)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 57)
        Me.btnCancel.TabIndex = 196
        Me.btnCancel.Text = "Cancel"
        '
        'lblShowFiles
        '
        Me.lblShowFiles.BackColor = System.Drawing.Color.Transparent
        Me.lblShowFiles.Location = New System.Drawing.Point(251, 0)
        Me.lblShowFiles.Name = "lblShowFiles"
        Me.lblShowFiles.Size = New System.Drawing.Size(75, 41)
        Me.lblShowFiles.TabIndex = 195
        '
        'frmRecent
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1070, 487)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRecent"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Open Files"
        CType(Me.lstRecentFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lstRecentFiles As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents TableLayoutPanel1 As Windows.Forms.TableLayoutPanel
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents lblShowFiles As System.Windows.Forms.Label
    Friend WithEvents btnOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents treeImage As System.Windows.Forms.ImageList
End Class
