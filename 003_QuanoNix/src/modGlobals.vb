''' <summary>
''' Program-wide state shared by the modules and forms of every part.
''' </summary>
Module modGlobals

    'Folders, files and databases
    Friend gsSystemPath As String = Application.StartupPath
    Friend gsChartsExt As String = ".sdf"
    Friend gsStylesData As String = ""
    Friend gsGradingData As String = ""
    Friend gsMaterialsData As String = ""
    Friend gsBackUpPath As String = ""
    Friend gsReprintPath As String = ""
    Friend gsPrintHelpHTML As String = ""
    Friend gsHelpHTML As String = ""

    'Program state
    Friend gbReleaseMode As Boolean
    Friend gbRetailMode As Boolean
    ''' <summary>
    ''' DrawingChanged in frmPatterns sets this to True, and OpenDrawingFile resets it to False only
    ''' after a load succeeds, so a failed load keeps the earlier state.
    ''' </summary>
    Friend gbDrawingHasChanged As Boolean
    Friend gbShowHelp As Boolean
    ''' <summary>
    ''' frmPatterns cancels a user close of the drawing window unless this is True, so it must be
    ''' set before the drawing window is closed on exit.
    ''' </summary>
    Friend gbProgramClosing As Boolean
    Friend gbShowAllFiles As Boolean
    ''' <summary>
    ''' OpenDrawingFile replaces this with the file name plus its lowercased extension, e.g.
    ''' "C:\p\Shirt.DXF" gives "Shirt.dxf".
    ''' </summary>
    Friend gsDrawingName As String = "Drawing 1"
    Friend gsRecentFiles(19) As String

    'Tools
    Friend Const toolNone As Long = 0
    'The Open command's tool; 2084, which OpenDrawing checks, opens without asking to save
    Friend Const toolFileOpen As Long = 2085
    ''' <summary>
    ''' StartUserTool copies the old value into glPrevUserTool before setting this, and AlignClick
    ''' puts toolNone back once the selection has been aligned.
    ''' </summary>
    Friend glCurrUserTool As Long
    Friend glPrevUserTool As Long
    Friend giUndoLevel As Integer
    Friend glPrevUndoTool(100) As Long

    'Picked and work points, entities and values the tools share
    Friend gdpP0, gdpP1, gdpP2 As Point2d
    ''' <summary>
    ''' Pt0 is the pivot and first click, Pt1 the second click, and Pt3 the target direction. For
    ''' ALIGN1PT, Pt3 is Pt0 moved right by the Pt0-to-click distance: Pt0 (0,0) and click (3,4)
    ''' give Pt3 (5,0).
    ''' </summary>
    Friend gdpAlignPt0, gdpAlignPt1, gdpAlignPt2, gdpAlignPt3 As Point2d
    Friend gdpScaleValues As Point2d
    Friend gdRAngle As Double = Math.PI / 2
    ''' <summary>
    ''' StartUserTool clears this to 0, and a user-tool click sets it only when the click hits an
    ''' entity, which is also selected then.
    ''' </summary>
    Friend glEHandle0 As Long
    Friend gTempEHandles() As Long
    Friend glToolID As Long
    Friend glPrevAlignTool As Long
    ''' <summary>
    ''' StartUserTool resets this and UserToolClick adds one before dispatching, so the first click
    ''' is 1; AlignClick's steps depend on that count.
    ''' </summary>
    Friend glClickCount As Long
    Friend gdNTDist As Double
    Friend gdPrevLocateDist As Double
    Friend gdPrevOffsetDist As Double
    ''' <summary>
    ''' MeasureSelection stores the angle in degrees for MEASUREANGLE and the rounded total length
    ''' in the current units for the other tools.
    ''' </summary>
    Friend gdPasteLength As Double
    ''' <summary>
    ''' ShowDocker sets this and CloseDocker clears it.
    ''' </summary>
    Friend gbShowDocker As Boolean
    Friend gbDockerSelect As Boolean
    Friend gbUnAlignSelected As Boolean

    'Drawing defaults
    Friend LineStyleArray(7) As Integer
    Friend colBoundary, colInternalLine, colInternalCutOut, colDartLeg, colGradeLine As Color
    Friend colStripeLine, colPlaidLine, colNotches, colDrillHole, colSymbols As Color

    'Pattern layers
    Friend Enum ePatLayer As Integer
        NotchLine = 4
        GradeLine = 5
        InternalLine = 8
        Grommet = 13
        SewLine = 14
        BiasGrainline = 17
        FastenerLine = 20
        PlacketLine = 21
        PlaceLine = 22
        DartPoint = 23
        BlockLine = 24
        Bartack = 25
        PartID = 26
        PatternID = 27
        Message = 28
        PieceMark = 29
        Stripe = 30
        NicheLine = 31
        DartLeg = 40
        FoldLine = 49
    End Enum

    Friend Enum eLayers As Integer
        Layer01_SewLine = 1
        Layer08_InternalLines = 8
    End Enum

    'Symbol formats written to XData slot 5
    Friend Const SYMBOL_NORMAL_TYPE As Integer = 101
    Friend Const SYMBOL_PLACEMENT_TYPE As Integer = 102
    Friend Const SYMBOL_SEWLINE_TYPE As Integer = 103
    Friend Const SYMBOL_PIECEMARK_TYPE As Integer = 104
    Friend Const SYMBOL_STRIPE_TYPE As Integer = 105
    Friend Const SYMBOL_INTERNAL_TYPE As Integer = 106

    'Entity kind of a symbol insert and the cut-file colour codes
    Friend Const damKindSymbol As Integer = 4
    Friend Const damBlkWht As Integer = 7
    Friend Const damBlkOgr As Integer = 30

    'Layers of the cut file: 1 pieces, 11 piece boundaries, 4 nest boundaries, 14 cut lines,
    '8 stitch lines, 13 below nap; the others are the layout layers above the pattern layers.
    Friend Const SmallPiecesLayer As Integer = 1
    Friend Const SmallPieceBdryLayer As Integer = 11
    Friend Const NestBoundaryLayer As Integer = 4
    Friend Const CutLineLayer As Integer = 14
    Friend Const StitchLineLayer As Integer = 8
    Friend Const BelowNapLayer As Integer = 13
    Friend Const DistrAreaLayer As Integer = 220
    Friend Const BackgroundBitmapLayer As Integer = 221
    Friend Const FabricEdgeLayer As Integer = 222
    Friend Const FabricEndLayer As Integer = 223
    Friend Const StripBoundaryLayer As Integer = 224
    Friend Const SearchUnitLayer As Integer = 225
    Friend Const SearchUnitBdryLayer As Integer = 226
    Friend Const InfluenceAreaLayer As Integer = 227
    Friend Const CutZeroLayer As Integer = 228
    Friend Const CutOneLayer As Integer = 229
    Friend Const MatchGridLayer As Integer = 18
    Friend Const CutFileLayer As Integer = 230

    'Controls of the main, drawing and open windows that the modules reach by name
    Friend ReadOnly Property gActiveCAD As CADEngine.NET.CADControl
        Get
            ' Each read goes to frmPatterns' control, so modules always reach the drawing held by
            ' that form.
            Return frmPatterns.gActiveCAD
        End Get
    End Property

    ''' <summary>
    ''' Align and measure prompts go to this main-window label; AlignClick empties it after
    ''' aligning.
    ''' </summary>
    Friend ReadOnly Property lblCmd As Label
        Get
            Return frmMain.lblCmd
        End Get
    End Property

    Friend ReadOnly Property txtCopyLength As DevExpress.XtraBars.BarEditItem
        Get
            Return frmMain.txtCopyLength
        End Get
    End Property

    Friend ReadOnly Property sbcboType As DevExpress.XtraBars.BarEditItem
        Get
            Return frmMain.sbcboType
        End Get
    End Property

    Friend ReadOnly Property sbColorEdit As DevExpress.XtraBars.BarEditItem
        Get
            Return frmMain.sbColorEdit
        End Get
    End Property

    Friend ReadOnly Property sbcboWidth As DevExpress.XtraBars.BarEditItem
        Get
            Return frmMain.sbcboWidth
        End Get
    End Property

    Friend ReadOnly Property sbcboStyle As DevExpress.XtraBars.BarEditItem
        Get
            Return frmMain.sbcboStyle
        End Get
    End Property

    Friend ReadOnly Property ricboStyle As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Get
            Return frmMain.ricboStyle
        End Get
    End Property

    Friend ReadOnly Property cboShowSeason As DevExpress.XtraEditors.ComboBoxEdit
        Get
            Return frmOpen.cboShowSeason
        End Get
    End Property

    Friend ReadOnly Property cboShowGarment As DevExpress.XtraEditors.ComboBoxEdit
        Get
            Return frmOpen.cboShowGarment
        End Get
    End Property

End Module
