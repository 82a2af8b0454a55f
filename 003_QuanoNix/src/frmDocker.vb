Imports CADEngineCameo.NET
Imports CADEngineCameo.Cameo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports CADApplicationCameoDocker.NET
Imports DevExpress.Export.Xl
Imports DevExpress.Spreadsheet.Functions
Imports DevExpress.XtraPrinting.Native.Measurement
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.Mvvm.Native
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraRichEdit.Import.OpenXml
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository

Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocker))
        Me.fraSL = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl15 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.chkSLSetColor = New DevExpress.XtraEditors.CheckEdit()
        Me.cboSLColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.cmdSLApply = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSL6 = New System.Windows.Forms.Label()
        Me.lblSL5 = New System.Windows.Forms.Label()
        Me.lblSL4 = New System.Windows.Forms.Label()
        Me.lblSL3 = New System.Windows.Forms.Label()
        Me.lblSL2 = New System.Windows.Forms.Label()
        Me.lblSL1 = New System.Windows.Forms.Label()
        Me.lblSL0 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkSL4 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSL7 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSL6 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSL5 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSL3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSL2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSL1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSL0 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSLMitre = New DevExpress.XtraEditors.CheckEdit()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblSLUnits = New System.Windows.Forms.Label()
        Me.txtSL = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.imgOMColorList = New System.Windows.Forms.ImageList(Me.components)
        Me.imglstObjects = New System.Windows.Forms.ImageList(Me.components)
        Me.fraFT = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdFTApply = New DevExpress.XtraEditors.SimpleButton()
        Me.chkFTPlot13 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot12 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot11 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot0 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot4 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot5 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot14 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot6 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot7 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot8 = New DevExpress.XtraEditors.CheckEdit()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.chkFTPlot9 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTPlot10 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTCut0 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTCut1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTCut2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFTCut3 = New DevExpress.XtraEditors.CheckEdit()
        Me.fraFP = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl16 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdFPApply = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.chkFP0 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP4 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP13 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP12 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP11 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP5 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP14 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP6 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP7 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP8 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP9 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFP10 = New DevExpress.XtraEditors.CheckEdit()
        Me.imglstStyle = New System.Windows.Forms.ImageList(Me.components)
        Me.fraSK = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl6 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSKApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtSKTextHeight = New FocusedTextBox.FocusedTextBox()
        Me.txtSK = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.fraFI = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl22 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdFIApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboFIColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.fraMD = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl27 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdMDApply = New DevExpress.XtraEditors.SimpleButton()
        Me.lblMDUnits = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtMD = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSymSelect = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl42 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSymSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSymSelect = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSG = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl37 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSGApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtSG = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.fraRU = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl23 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.cmdRUApply = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRUUnits = New System.Windows.Forms.Label()
        Me.txtRU = New FocusedTextBox.FocusedTextBox()
        Me.optRUDirection1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRUDirection0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.fraMT = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl7 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdMTApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtMT0 = New FocusedTextBox.FocusedTextBox()
        Me.txtMT1 = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.fraRN = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl8 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdRNApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtRN = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.fraFD = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl13 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdFDApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.optFD2 = New DevExpress.XtraEditors.CheckButton()
        Me.optFD1 = New DevExpress.XtraEditors.CheckButton()
        Me.optFD3 = New DevExpress.XtraEditors.CheckButton()
        Me.optFD0 = New DevExpress.XtraEditors.CheckButton()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.lblFDUnits = New System.Windows.Forms.Label()
        Me.txtFD = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.fraDT = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl25 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PictureEdit3 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit4 = New DevExpress.XtraEditors.PictureEdit()
        Me.cmdDTApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDT = New FocusedTextBox.FocusedTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.optDT1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optDT0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.fraOF = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl34 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cboOFStyle = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboOFColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboOFType = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdOFApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.lblOF6 = New System.Windows.Forms.Label()
        Me.lblOF5 = New System.Windows.Forms.Label()
        Me.lblOF4 = New System.Windows.Forms.Label()
        Me.lblOF3 = New System.Windows.Forms.Label()
        Me.lblOF2 = New System.Windows.Forms.Label()
        Me.lblOF1 = New System.Windows.Forms.Label()
        Me.lblOF0 = New System.Windows.Forms.Label()
        Me.chkOF4 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF7 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF6 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF5 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOF0 = New DevExpress.XtraEditors.CheckEdit()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblOFUnits = New System.Windows.Forms.Label()
        Me.txtOF = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSQ = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl30 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnSQFlip = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSQApply = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSQUnits = New System.Windows.Forms.Label()
        Me.txtSQ = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSV = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl11 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.PictureEdit5 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit6 = New DevExpress.XtraEditors.PictureEdit()
        Me.cmdSVApply = New DevExpress.XtraEditors.SimpleButton()
        Me.optSV1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optSV0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblSVUnits = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtSV = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSS = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl9 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSSApply = New DevExpress.XtraEditors.SimpleButton()
        Me.optSSDirection1 = New DevExpress.XtraEditors.CheckButton()
        Me.optSSDirection2 = New DevExpress.XtraEditors.CheckButton()
        Me.optSSDirection3 = New DevExpress.XtraEditors.CheckButton()
        Me.optSSDirection0 = New DevExpress.XtraEditors.CheckButton()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblSSUnits = New System.Windows.Forms.Label()
        Me.txtSS = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.fraRC = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl14 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdRCApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtRCDeg = New FocusedTextBox.FocusedTextBox()
        Me.txtRCCopies = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.fraGR = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl24 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdGRApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboGRColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtGRHeight = New FocusedTextBox.FocusedTextBox()
        Me.txtGRWidth = New FocusedTextBox.FocusedTextBox()
        Me.txtGRRows = New FocusedTextBox.FocusedTextBox()
        Me.txtGRSts = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.fraLP = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl38 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdLPApply = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me.lblLPUnits = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me.txtLP1 = New FocusedTextBox.FocusedTextBox()
        Me.txtLP0 = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.optLP1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optLP0 = New DevExpress.XtraEditors.CheckEdit()
        Me.fraRA = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl28 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.btnRAPaste = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRAApply = New DevExpress.XtraEditors.SimpleButton()
        Me.optRA6 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA5 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA3 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA4 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA2 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtRA = New FocusedTextBox.FocusedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox51 = New System.Windows.Forms.PictureBox()
        Me.optRA1 = New DevExpress.XtraEditors.CheckEdit()
        Me.optRA0 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSE = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl40 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSEApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSE3 = New DevExpress.XtraEditors.CheckButton()
        Me.cmdSE2 = New DevExpress.XtraEditors.CheckButton()
        Me.cmdSE1 = New DevExpress.XtraEditors.CheckButton()
        Me.cmdSE0 = New DevExpress.XtraEditors.CheckButton()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.fraSZ = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl26 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdSZApply = New DevExpress.XtraEditors.SimpleButton()
        Me.optScale2 = New DevExpress.XtraEditors.CheckEdit()
        Me.optScale1 = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdSZDown1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSZUp1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSZDown0 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSZUp0 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSZ = New DevExpress.XtraEditors.CheckEdit()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSZ0 = New FocusedTextBox.FocusedTextBox()
        Me.txtSZ1 = New FocusedTextBox.FocusedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.fraTEChange = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl29 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdTEChangeApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cboTEColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.cboTEChangeHeight = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboTEChangeFont = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._Label1_23 = New System.Windows.Forms.Label()
        Me.lblNull3 = New System.Windows.Forms.Label()
        Me.lblNull2 = New System.Windows.Forms.Label()
        Me.lblNull1 = New System.Windows.Forms.Label()
        Me.txtTEChangeRotation = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.fraCO = New DevExpress.XtraEditors.GroupControl()
        Me.XtraScrollableControl36 = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.cmdCOApply = New DevExpress.XtraEditors.SimpleButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtCO = New FocusedTextBox.FocusedTextBox()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.fraSL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSL.SuspendLayout()
        Me.XtraScrollableControl15.SuspendLayout()
        CType(Me.chkSLSetColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSLColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSL4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSL7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSL6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSL5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSL3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSL2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSL0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSLMitre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraFT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraFT.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.chkFTPlot13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTPlot10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTCut0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTCut1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTCut2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFTCut3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraFP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraFP.SuspendLayout()
        Me.XtraScrollableControl16.SuspendLayout()
        CType(Me.chkFP0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFP10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSK.SuspendLayout()
        Me.XtraScrollableControl6.SuspendLayout()
        CType(Me.fraFI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraFI.SuspendLayout()
        Me.XtraScrollableControl22.SuspendLayout()
        CType(Me.cboFIColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMD.SuspendLayout()
        Me.XtraScrollableControl27.SuspendLayout()
        CType(Me.fraSymSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSymSelect.SuspendLayout()
        Me.XtraScrollableControl42.SuspendLayout()
        CType(Me.fraSG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSG.SuspendLayout()
        Me.XtraScrollableControl37.SuspendLayout()
        CType(Me.fraRU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRU.SuspendLayout()
        Me.XtraScrollableControl23.SuspendLayout()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRUDirection1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRUDirection0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraMT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMT.SuspendLayout()
        Me.XtraScrollableControl7.SuspendLayout()
        CType(Me.fraRN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRN.SuspendLayout()
        Me.XtraScrollableControl8.SuspendLayout()
        CType(Me.fraFD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraFD.SuspendLayout()
        Me.XtraScrollableControl13.SuspendLayout()
        CType(Me.fraDT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraDT.SuspendLayout()
        Me.XtraScrollableControl25.SuspendLayout()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optDT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optDT0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraOF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraOF.SuspendLayout()
        Me.XtraScrollableControl34.SuspendLayout()
        CType(Me.cboOFStyle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOFColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOFType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOF0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSQ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSQ.SuspendLayout()
        Me.XtraScrollableControl30.SuspendLayout()
        CType(Me.fraSV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSV.SuspendLayout()
        Me.XtraScrollableControl11.SuspendLayout()
        CType(Me.PictureEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSV1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSV0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSS.SuspendLayout()
        Me.XtraScrollableControl9.SuspendLayout()
        CType(Me.fraRC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRC.SuspendLayout()
        Me.XtraScrollableControl14.SuspendLayout()
        CType(Me.fraGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraGR.SuspendLayout()
        Me.XtraScrollableControl24.SuspendLayout()
        CType(Me.cboGRColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraLP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraLP.SuspendLayout()
        Me.XtraScrollableControl38.SuspendLayout()
        CType(Me.optLP1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optLP0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraRA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRA.SuspendLayout()
        Me.XtraScrollableControl28.SuspendLayout()
        CType(Me.optRA6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optRA0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraSE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSE.SuspendLayout()
        Me.XtraScrollableControl40.SuspendLayout()
        CType(Me.fraSZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSZ.SuspendLayout()
        Me.XtraScrollableControl26.SuspendLayout()
        CType(Me.optScale2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optScale1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraTEChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraTEChange.SuspendLayout()
        Me.XtraScrollableControl29.SuspendLayout()
        CType(Me.cboTEColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTEChangeHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTEChangeFont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fraCO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraCO.SuspendLayout()
        Me.XtraScrollableControl36.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraSL
        '
        Me.fraSL.Appearance.BackColor = System.Drawing.Color.White
        Me.fraSL.Appearance.Options.UseBackColor = True
        Me.fraSL.AppearanceCaption.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fraSL.AppearanceCaption.Options.UseFont = True
        Me.fraSL.Controls.Add(Me.XtraScrollableControl15)
        Me.fraSL.Location = New System.Drawing.Point(899, 11)
        Me.fraSL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fraSL.Name = "fraSL"
        Me.fraSL.Size = New System.Drawing.Size(220, 657)
        Me.fraSL.TabIndex = 177
        Me.fraSL.Text = "Seam Allowances"
        Me.fraSL.Visible = False
        '
        'XtraScrollableControl15
        '
        Me.XtraScrollableControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl15.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl15.Controls.Add(Me.chkSLSetColor)
        Me.XtraScrollableControl15.Controls.Add(Me.cboSLColorEdit)
        Me.XtraScrollableControl15.Controls.Add(Me.cmdSLApply)
        Me.XtraScrollableControl15.Controls.Add(Me.lblSL6)
        Me.XtraScrollableControl15.Controls.Add(Me.lblSL5)
        Me.XtraScrollableControl15.Controls.Add(Me.lblSL4)
        Me.XtraScrollableControl15.Controls.Add(Me.lblSL3)
        Me.XtraScrollableControl15.Controls.Add(Me.lblSL2)
        Me.XtraScrollableControl15.Controls.Add(Me.lblSL1)
        Me.XtraScrollableControl15.Controls.Add(Me.lblSL0)
        Me.XtraScrollableControl15.Controls.Add(Me.Label7)
        Me.XtraScrollableControl15.Controls.Add(Me.chkSL4)
        Me.XtraScrollableControl15.Controls.Add(Me.chkSL7)
        Me.XtraScrollableControl15.Controls.Add(Me.chkSL6)
        Me.XtraScrollableControl15.Controls.Add(Me.chkSL5)
        Me.XtraScrollableControl15.Controls.Add(Me.chkSL3)
        Me.XtraScrollableControl15.Controls.Add(Me.chkSL2)
        Me.XtraScrollableControl15.Controls.Add(Me.chkSL1)
        Me.XtraScrollableControl15.Controls.Add(Me.chkSL0)
        Me.XtraScrollableControl15.Controls.Add(Me.chkSLMitre)
        Me.XtraScrollableControl15.Controls.Add(Me.Label48)
        Me.XtraScrollableControl15.Controls.Add(Me.lblSLUnits)
        Me.XtraScrollableControl15.Controls.Add(Me.txtSL)
        Me.XtraScrollableControl15.Controls.Add(Me.LabelControl25)
        Me.XtraScrollableControl15.Controls.Add(Me.LabelControl18)
        Me.XtraScrollableControl15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl15.Location = New System.Drawing.Point(2, 31)
        Me.XtraScrollableControl15.LookAndFeel.SkinName = "MySkin_Silver"
        Me.XtraScrollableControl15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraScrollableControl15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraScrollableControl15.Name = "XtraScrollableControl15"
        Me.XtraScrollableControl15.Size = New System.Drawing.Size(216, 624)
        Me.XtraScrollableControl15.TabIndex = 0
        '
        'chkSLSetColor
        '
        Me.chkSLSetColor.Location = New System.Drawing.Point(30, 399)
        Me.chkSLSetColor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSLSetColor.Name = "chkSLSetColor"
        Me.chkSLSetColor.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSLSetColor.Properties.Appearance.Options.UseFont = True
        Me.chkSLSetColor.Properties.Caption = "Set Color"
        Me.chkSLSetColor.Size = New System.Drawing.Size(152, 26)
        Me.chkSLSetColor.TabIndex = 400
        '
        'cboSLColorEdit
        '
        Me.cboSLColorEdit.EditValue = System.Drawing.Color.Empty
        Me.cboSLColorEdit.Enabled = False
        Me.cboSLColorEdit.Location = New System.Drawing.Point(24, 442)
        Me.cboSLColorEdit.Name = "cboSLColorEdit"
        Me.cboSLColorEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSLColorEdit.Properties.Appearance.Options.UseFont = True
        Me.cboSLColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSLColorEdit.Properties.ShowCustomColors = False
        Me.cboSLColorEdit.Properties.ShowSystemColors = False
        Me.cboSLColorEdit.Size = New System.Drawing.Size(163, 28)
        Me.cboSLColorEdit.TabIndex = 399
        '
        'cmdSLApply
        '
        Me.cmdSLApply.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdSLApply.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSLApply.Appearance.Options.UseBackColor = True
        Me.cmdSLApply.Appearance.Options.UseFont = True
        Me.cmdSLApply.AppearanceHovered.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSLApply.AppearanceHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSLApply.AppearanceHovered.Options.UseFont = True
        Me.cmdSLApply.AppearanceHovered.Options.UseForeColor = True
        Me.cmdSLApply.AppearancePressed.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.cmdSLApply.AppearancePressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdSLApply.AppearancePressed.Options.UseFont = True
        Me.cmdSLApply.AppearancePressed.Options.UseForeColor = True
        Me.cmdSLApply.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.cmdSLApply.ImageOptions.Image = CType(resources.GetObject("cmdSLApply.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSLApply.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdSLApply.Location = New System.Drawing.Point(49, 549)
        Me.cmdSLApply.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSLApply.Name = "cmdSLApply"
        Me.cmdSLApply.Size = New System.Drawing.Size(117, 49)
        Me.cmdSLApply.TabIndex = 397
        Me.cmdSLApply.Text = "Apply"
        '
        'lblSL6
        '
        Me.lblSL6.AutoSize = True
        Me.lblSL6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSL6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSL6.Location = New System.Drawing.Point(132, 228)
        Me.lblSL6.Name = "lblSL6"
        Me.lblSL6.Size = New System.Drawing.Size(40, 22)
        Me.lblSL6.TabIndex = 281
        Me.lblSL6.Text = "7/8"
        '
        'lblSL5
        '
        Me.lblSL5.AutoSize = True
        Me.lblSL5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSL5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSL5.Location = New System.Drawing.Point(132, 199)
        Me.lblSL5.Name = "lblSL5"
        Me.lblSL5.Size = New System.Drawing.Size(40, 22)
        Me.lblSL5.TabIndex = 281
        Me.lblSL5.Text = "3/4"
        '
        'lblSL4
        '
        Me.lblSL4.AutoSize = True
        Me.lblSL4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSL4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSL4.Location = New System.Drawing.Point(132, 170)
        Me.lblSL4.Name = "lblSL4"
        Me.lblSL4.Size = New System.Drawing.Size(40, 22)
        Me.lblSL4.TabIndex = 281
        Me.lblSL4.Text = "5/8"
        '
        'lblSL3
        '
        Me.lblSL3.AutoSize = True
        Me.lblSL3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSL3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSL3.Location = New System.Drawing.Point(132, 142)
        Me.lblSL3.Name = "lblSL3"
        Me.lblSL3.Size = New System.Drawing.Size(40, 22)
        Me.lblSL3.TabIndex = 281
        Me.lblSL3.Text = "1/2"
        '
        'lblSL2
        '
        Me.lblSL2.AutoSize = True
        Me.lblSL2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSL2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSL2.Location = New System.Drawing.Point(132, 112)
        Me.lblSL2.Name = "lblSL2"
        Me.lblSL2.Size = New System.Drawing.Size(40, 22)
        Me.lblSL2.TabIndex = 281
        Me.lblSL2.Text = "3/8"
        '
        'lblSL1
        '
        Me.lblSL1.AutoSize = True
        Me.lblSL1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSL1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSL1.Location = New System.Drawing.Point(132, 82)
        Me.lblSL1.Name = "lblSL1"
        Me.lblSL1.Size = New System.Drawing.Size(40, 22)
        Me.lblSL1.TabIndex = 281
        Me.lblSL1.Text = "1/4"
        '
        'lblSL0
        '
        Me.lblSL0.AutoSize = True
        Me.lblSL0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSL0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSL0.Location = New System.Drawing.Point(132, 53)
        Me.lblSL0.Name = "lblSL0"
        Me.lblSL0.Size = New System.Drawing.Size(40, 22)
        Me.lblSL0.TabIndex = 281
        Me.lblSL0.Text = "1/8"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(92, 286)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 22)
        Me.Label7.TabIndex = 279
        Me.Label7.Text = "OR"
        '
        'chkSL4
        '
        Me.chkSL4.Location = New System.Drawing.Point(42, 166)
        Me.chkSL4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSL4.Name = "chkSL4"
        Me.chkSL4.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSL4.Properties.Appearance.Options.UseFont = True
        Me.chkSL4.Properties.Caption = "0.625"
        Me.chkSL4.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkSL4.Properties.RadioGroupIndex = 1
        Me.chkSL4.Size = New System.Drawing.Size(69, 26)
        Me.chkSL4.TabIndex = 278
        Me.chkSL4.TabStop = False
        Me.chkSL4.Tag = "4"
        '
        'chkSL7
        '
        Me.chkSL7.Location = New System.Drawing.Point(42, 254)
        Me.chkSL7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSL7.Name = "chkSL7"
        Me.chkSL7.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSL7.Properties.Appearance.Options.UseFont = True
        Me.chkSL7.Properties.Caption = "1"
        Me.chkSL7.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkSL7.Properties.RadioGroupIndex = 1
        Me.chkSL7.Size = New System.Drawing.Size(69, 26)
        Me.chkSL7.TabIndex = 277
        Me.chkSL7.TabStop = False
        Me.chkSL7.Tag = "7"
        '
        'chkSL6
        '
        Me.chkSL6.Location = New System.Drawing.Point(42, 224)
        Me.chkSL6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSL6.Name = "chkSL6"
        Me.chkSL6.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSL6.Properties.Appearance.Options.UseFont = True
        Me.chkSL6.Properties.Caption = "0.875"
        Me.chkSL6.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkSL6.Properties.RadioGroupIndex = 1
        Me.chkSL6.Size = New System.Drawing.Size(69, 26)
        Me.chkSL6.TabIndex = 277
        Me.chkSL6.TabStop = False
        Me.chkSL6.Tag = "6"
        '
        'chkSL5
        '
        Me.chkSL5.Location = New System.Drawing.Point(42, 196)
        Me.chkSL5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSL5.Name = "chkSL5"
        Me.chkSL5.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSL5.Properties.Appearance.Options.UseFont = True
        Me.chkSL5.Properties.Caption = "0.75"
        Me.chkSL5.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkSL5.Properties.RadioGroupIndex = 1
        Me.chkSL5.Size = New System.Drawing.Size(69, 26)
        Me.chkSL5.TabIndex = 277
        Me.chkSL5.TabStop = False
        Me.chkSL5.Tag = "5"
        '
        'chkSL3
        '
        Me.chkSL3.Location = New System.Drawing.Point(42, 138)
        Me.chkSL3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSL3.Name = "chkSL3"
        Me.chkSL3.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSL3.Properties.Appearance.Options.UseFont = True
        Me.chkSL3.Properties.Caption = "0.5"
        Me.chkSL3.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkSL3.Properties.RadioGroupIndex = 1
        Me.chkSL3.Size = New System.Drawing.Size(69, 26)
        Me.chkSL3.TabIndex = 276
        Me.chkSL3.TabStop = False
        Me.chkSL3.Tag = "3"
        '
        'chkSL2
        '
        Me.chkSL2.Location = New System.Drawing.Point(42, 108)
        Me.chkSL2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSL2.Name = "chkSL2"
        Me.chkSL2.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSL2.Properties.Appearance.Options.UseFont = True
        Me.chkSL2.Properties.Caption = "0.375"
        Me.chkSL2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkSL2.Properties.RadioGroupIndex = 1
        Me.chkSL2.Size = New System.Drawing.Size(69, 26)
        Me.chkSL2.TabIndex = 275
        Me.chkSL2.TabStop = False
        Me.chkSL2.Tag = "2"
        '
        'chkSL1
        '
        Me.chkSL1.Location = New System.Drawing.Point(42, 79)
        Me.chkSL1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSL1.Name = "chkSL1"
        Me.chkSL1.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSL1.Properties.Appearance.Options.UseFont = True
        Me.chkSL1.Properties.Caption = "0.25"
        Me.chkSL1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkSL1.Properties.RadioGroupIndex = 1
        Me.chkSL1.Size = New System.Drawing.Size(69, 26)
        Me.chkSL1.TabIndex = 274
        Me.chkSL1.TabStop = False
        Me.chkSL1.Tag = "1"
        '
        'chkSL0
        '
        Me.chkSL0.Location = New System.Drawing.Point(42, 49)
        Me.chkSL0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSL0.Name = "chkSL0"
        Me.chkSL0.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSL0.Properties.Appearance.Options.UseFont = True
        Me.chkSL0.Properties.Caption = "0.125"
        Me.chkSL0.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Default
        Me.chkSL0.Properties.RadioGroupIndex = 1
        Me.chkSL0.Size = New System.Drawing.Size(69, 26)
        Me.chkSL0.TabIndex = 273
        Me.chkSL0.TabStop = False
        Me.chkSL0.Tag = "0"
        '
        'chkSLMitre
        '
        Me.chkSLMitre.Location = New System.Drawing.Point(27, 494)
        Me.chkSLMitre.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSLMitre.Name = "chkSLMitre"
        Me.chkSLMitre.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSLMitre.Properties.Appearance.Options.UseFont = True
        Me.chkSLMitre.Properties.Caption = "Mitre Corners"
        Me.chkSLMitre.Size = New System.Drawing.Size(152, 26)
        Me.chkSLMitre.TabIndex = 114
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(30, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(87, 22)
        Me.Label48.TabIndex = 113
        Me.Label48.Text = "Distance"
        '
        'lblSLUnits
        '
        Me.lblSLUnits.AutoSize = True
        Me.lblSLUnits.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSLUnits.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSLUnits.Location = New System.Drawing.Point(132, 324)
        Me.lblSLUnits.Name = "lblSLUnits"
        Me.lblSLUnits.Size = New System.Drawing.Size(35, 22)
        Me.lblSLUnits.TabIndex = 112
        Me.lblSLUnits.Text = "ins"
        '
        'txtSL
        '
        Me.txtSL.CharacterOnly = False
        Me.txtSL.EnterFocusColor = System.Drawing.Color.LemonChiffon
        Me.txtSL.EnterKey = False
        Me.txtSL.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSL.Location = New System.Drawing.Point(49, 320)
        Me.txtSL.Mandatory = False
        Me.txtSL.MandatoryColor = System.Drawing.Color.Empty
        Me.txtSL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSL.Name = "txtSL"
        Me.txtSL.NumericOnly = True
        Me.txtSL.ReplaceApostrophe = False
        Me.txtSL.ReplaceChar = False
        Me.txtSL.Size = New System.Drawing.Size(67, 29)
        Me.txtSL.TabIndex = 111
        Me.txtSL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Location = New System.Drawing.Point(37, 375)
        Me.LabelControl25.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl25.Name = "LabelControl25"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
