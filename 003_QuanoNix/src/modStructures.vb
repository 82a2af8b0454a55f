''' <summary>
''' Holds the program's shared settings and records as module-level Friend variables of structure
''' types, so any code in the assembly reads and writes one instance of each directly. Each type is
''' a Structure, so assigning one to another variable copies its fields. Array fields such as Sizes,
''' PieceNames or ChartName are references, though, so a copy shares them with the original. Arrays
''' are Nothing until dimensioned, and numbers, Booleans and Colors start at their defaults, so
''' readers must allow for values never set.
''' </summary>
Module modStructures

#Region "Structures.vb"
    ''' <summary>
    ''' Passing one of these globals ByVal hands the callee a copy, so changes it makes are lost
    ''' unless the parameter is ByRef or the code writes back to the global itself.
    ''' </summary>
    Friend udtRuleTable As NewRuleTable
    Friend udtDisplay As NewDisplayRes
    Friend udtSetting As NewSettings
    Friend udtGlobal As NewGlobalSetting
    Friend udtText As NewTextSetting
    ''' <summary>
    ''' Obj and TempObj have identical fields but distinct structure types, so one cannot be
    ''' assigned to the other directly; moving settings between them means copying Layer, Color,
    ''' Style, Width and Type one at a time.
    ''' </summary>
    Friend Obj As NewObjectSetting
    Friend TempObj As NewTempObjectSetting
    ''' <summary>
    ''' The selection filter repeats the object fields and adds Kind; as with Obj and TempObj, its
    ''' type differs, so values must be copied field by field.
    ''' </summary>
    Friend SelFilter As NewSelectionFilter
    Friend objCameo As NewCameoObjectSettings
    Friend udtPrint As NewPrintSettings
    Friend udtModules As NewInstalledModules
    Friend udtStyle As NewStyle
    Friend udtShow As NewShowSetting
    Friend udtPatterns As NewPattern
    Friend udtCompany As NewCompanyInfo
    Friend udtSizeRange As NewSizeRange
    Friend udtReminders As NewReminders
    Friend udtImagePath As NewImagePath
    Friend udtLearning As NewLearning
    Friend udtContents As NewContents
    Friend udtVideos As NewVideos
    Friend udtClient As NewClient
    Friend udtOptionalChart As NewOptionalChart

    ''' <summary>
    ''' Every field is a String left as Nothing until assigned, so calling a member such as Length
    ''' or Trim on an unset field throws a NullReferenceException.
    ''' </summary>
    Friend Structure NewCompanyInfo
        Friend Name As String
        Friend Contact As String
        Friend Address1 As String
        Friend Address2 As String
        Friend City As String
        Friend State As String
        Friend ZipCode As String
        Friend Country As String
        Friend Website As String
        Friend Phone As String
        Friend Fax As String
        Friend Email As String
        Friend Logo As String
    End Structure

    Friend Structure NewDisplayRes
        Friend Width As Integer
        Friend Height As Integer
    End Structure

    ''' <summary>
    ''' Mixes program-wide values, unit settings and saved window placement in one record; because
    ''' it is a structure held in udtGlobal, editing a local copy does not change the shared
    ''' settings.
    ''' </summary>
    Friend Structure NewGlobalSetting
        Friend Program As String
        Friend SkinName As String
        Friend ProgramTitle As String
        Friend HelpModule As String
        Friend CurrPath As String
        Friend FileExt As String
        ''' <summary>
        ''' SeamAll appears here and again in NewSettings; the two are separate fields, and nothing
        ''' in these types keeps them equal.
        ''' </summary>
        Friend SeamAll As Double
        Friend LastUpdate As String
        Friend Offset As Double

        'Computer Setup
        Friend LicenseID As Integer
        Friend LicensePW As String
        Friend ComputerID As Integer
        Friend Name As String
        Friend Telephone As String
        Friend Email As String
        '------------------------

        Friend iUnits As Integer
        Friend dUnits As Double
        Friend sUnits As String
        Friend RoundUnits As Integer
        Friend sUnitsAbr As String
        Friend WindowState As Integer
        Friend LastOpenPath As String
        Friend LastSavePath As String
        Friend OpenPDS As Boolean
        Friend OpenPDSFromWelcome As Boolean
        Friend OpenStyleName As String
        Friend HelpExpand As Boolean
        Friend SaveFiles As Boolean
        Friend ShowAllCharts As Boolean
        Friend BodyType As Integer
        Friend StyleType As Integer
        Friend ModuleType As Integer
        Friend CameoModule As Integer
        Friend TabletInstalled As Boolean

        Friend RemindBackUp As Boolean
        Friend BackUpCount As Integer
        Friend Upgraded As Boolean
        Friend AutoBackup As Boolean
        Friend DefaultFolder As String
        Friend BackUpInt As Integer
        Friend OptionalDataFlag As Boolean

        ''' <summary>
        ''' Window placement is stored twice: as Integer pairs such as formMainWidth/formMainHeight
        ''' and formMainX/formMainY, and as the Size or Point beside them. Nothing here keeps each
        ''' pair and its Size or Point in step, so a writer must update both, or readers of the
        ''' other form see stale values.
        ''' </summary>
        Friend formMainWidth As Integer
        Friend formMainHeight As Integer
        Friend formMainSize As Size

        Friend formMainX As Integer
        Friend formMainY As Integer
        Friend formMainPt As Point

        ''' <summary>
        ''' The docker, text, tape-measure and help windows follow the same pattern of Integer
        ''' fields beside a Point or Size, with the same need to update both.
        ''' </summary>
        Friend formDockerX As Integer
        Friend formDockerY As Integer
        Friend formDockerPt As Point

        Friend formTextX As Integer
        Friend formTextY As Integer
        Friend formTextPt As Point
        Friend formTapeMeasX As Integer
        Friend formTapeMeasY As Integer
        Friend formTapeMeasPt As Point
        Friend formHelpWidth As Integer
        Friend formHelpHeight As Integer
        Friend formHelpSize As Size
        Friend formHelpX As Integer
        Friend formHelpY As Integer
        Friend formHelpPt As Point

        Friend TouchMode As Boolean

    End Structure

    ''' <summary>
    ''' DateEntered is a String rather than a Date, so comparing or sorting client records by it
    ''' works on text order unless the value is parsed first.
    ''' </summary>
    Friend Structure NewClient
        Friend DateEntered As String
        Friend CompanyName As String
        Friend FirstName As String
        Friend LastName As String
        Friend Title As String
        Friend Address1 As String
        Friend Address2 As String
        Friend City As String
        Friend Zip As String
        Friend State As String
        Friend Country As String
        Friend Telephone As String
        Friend Fax As String
        Friend Email As String
        Friend URL As String
        Friend Notes As String
        Friend Photo As String
        Friend ChartActive As Boolean
    End Structure

    ''' <summary>
    ''' A single shared Measures record; its ChartName array is Nothing until dimensioned, and
    ''' copying udtMeas to another variable leaves both sharing that array.
    ''' </summary>
    Friend udtMeas As Measures
    Friend Structure Measures
        Friend ChartName() As String
        Friend ChestCir As Double
        Friend Cb As Double
        Friend BWidth As Double
        Friend NeckCir As Double
        Friend WaistCir As Double
        Friend HipCir As Double
        Friend CrotchLength As Double
        Friend Height As Double
        ''' <summary>
        ''' BraCupSize and Age are Strings among Double measurements, so numeric code must not read
        ''' them as numbers without converting them first.
        ''' </summary>
        Friend BraCupSize As String
        Friend Bicep As Double
        Friend ShWrist As Double
        Friend Age As String
        Friend UnderBust As Double
        Friend BustRadius As Double
        Friend BustDepth As Double
        Friend BustPoint As Double
        Friend BraBustPt As Double
        Friend BraBustCir As Double
        Friend BustCurve As Double
        Friend BustMound As Double
        Friend Cf As Double
        Friend FWidth As Double
        Friend ShLth As Double
        Friend FSlope As Double
        Friend BSlope As Double
        ''' <summary>
        ''' SeatedFigure, ChartActive and the Integer fields Units, ChartType and BodySide start as
        ''' False and 0 until a chart is loaded.
        ''' </summary>
        Friend SeatedFigure As Boolean
        Friend DateEntered As String
        Friend Notes As String
        Friend ChartActive As Boolean
        Friend Units As Integer
        Friend ChartType As Integer
        Friend BodySide As Integer
        Friend Photo1 As String
        Friend Photo2 As String
        Friend Photo3 As String
    End Structure

    ''' <summary>
    ''' SizeCount and the Sizes array are separate, and so are BaseSizeName and iBaseSize; nothing
    ''' here links them, so code that resizes Sizes or changes the base size must update the
    ''' matching field as well.
    ''' </summary>
    Friend Structure NewRuleTable
        Friend TableName As String
        Friend GradeMethod As Integer
        Friend SizeRangeName As String
        Friend BaseChartName As String
        Friend BaseSizeName As String
        Friend SizeCount As Integer
        Friend Sizes() As String
        Friend iBaseSize As Integer
        Friend GradeUnits As Integer
        Friend DartTypes() As Boolean
        Friend TableType As String
        Friend Notes As String
    End Structure

    ''' <summary>
    ''' Every field is a Double, so any setting never assigned reads as 0, a zero distance, rather
    ''' than failing.
    ''' </summary>
    Friend Structure NewSettings

        Friend ChestEase As Double 'Designs fit size
        Friend WaistEase As Double
        Friend HipEase As Double
        Friend CrotchEase As Double

        'Style design settings (002): distances in inches
        Friend ArmDropSetting As Double
        Friend BChestLevel As Double
        Friend BChestWidth As Double
        Friend BCrotchHeight As Double
        Friend BCrotchWidth As Double
        Friend BNeckDepth As Double
        Friend BNeckHeight As Double
        Friend BNeckWidth As Double
        Friend BTorsoDartPosition As Double
        Friend ButtonWidth As Double
        Friend BYokeDepth As Double
        Friend CbExtension As Double
        Friend CfExtension As Double
        Friend CollarBandHeight As Double
        Friend CollarBandWidth As Double
        Friend CollarSpread As Double
        Friend CollarWidth As Double
        Friend FacingWidth As Double
        Friend FChestLevel As Double
        Friend FChestWidth As Double
        Friend FCrotchHeight As Double
        Friend FCrotchWidth As Double
        Friend FinLength As Double
        Friend FNeckDepth As Double
        Friend FNeckHeight As Double
        Friend FNeckWidth As Double
        Friend FrontHemDepth As Double
        Friend FTorsoDartPosition As Double
        Friend FYokeDepth As Double
        Friend HemFlare As Double
        Friend HemWidth As Double
        Friend HipDepth As Double
        Friend KneeDepth As Double
        Friend LFDartLength As Double
        Friend NeckWidth As Double
        Friend NotchDepth As Double
        Friend PantHemMove As Double
        Friend RaiseWaist As Double
        Friend SeamAll As Double
        Friend ShoulderHeight As Double
        Friend SleeveElbowDepth As Double
        Friend SleeveHemCir As Double
        Friend SleeveLength As Double
        Friend SsDrop As Double
        Friend TummyAdj As Double
        Friend YokeGathers As Double
        'Settings only the style screen's combos write (distances in inches; LapelAngle and
        'NotchAngle in degrees)
        Friend BCrotchExt As Double
        Friend FCrotchExt As Double
        Friend LBDartLength As Double
        Friend UBDartLength As Double
        Friend UFDartLength As Double
        Friend BeltWidth As Double
        Friend CasingWidth As Double
        Friend CollarPoints As Double
        Friend CrotchWidth As Double
        Friend DartWidth As Double
        Friend HemCir As Double
        Friend HipShape As Double
        Friend KickPleat As Double
        Friend KneeWidth As Double
        ''' <summary>
        ''' Math.Sin and Math.Cos take radians, so these degree values must be multiplied by Math.PI
        ''' / 180 first; 90 degrees becomes about 1.5708.
        ''' </summary>
        Friend LapelAngle As Double
        Friend LapelWidth As Double
        Friend NeckPoint As Double
        Friend NeckSplit As Double
        Friend NotchAngle As Double
        Friend NotchPoint As Double
        Friend NotchWidth As Double
        Friend PeakDepth As Double
        Friend PleatWidth As Double
        Friend RuffleWidth As Double
        Friend ShoulderDartPos As Double
        Friend ShoulderLength As Double
        Friend ShoulderPoint As Double
        Friend SideArmPoint As Double
        Friend SleeveCapHeight As Double
        Friend SleeveCuffLength As Double
        Friend SleeveCuffWidth As Double
        Friend SleeveElbowCirc As Double
        Friend SleeveFlare As Double
        Friend SleeveHemWidth As Double
        Friend SleevePleatWidth As Double
    End Structure

    'object paths
    Friend Structure NewImagePath

        ''' <summary>
        ''' Each path is an independent String left as Nothing until assigned, so Path.Combine or
        ''' string concatenation on an unset field does not yield a usable folder.
        ''' </summary>
        Friend Settings As String
        Friend GuideSheets As String
        Friend ChartPhotos As String
        Friend WildStyle As String
        Friend Tech As String
        Friend Layouts As String
        Friend Temp As String
        Friend Summary As String
        Friend Measurements As String

    End Structure

    'Default Settings
    Friend Structure NewTextSetting
        Friend TextHeight As Double
        Friend TextAngle As Double
        Friend FontName As String
        ''' <summary>
        ''' Justify is a Short, so assigning an Integer outside -32768 to 32767 raises an
        ''' OverflowException.
        ''' </summary>
        Friend Justify As Short
        Friend TextColor As Color
        Friend DimTextHeight As Double
        Friend PrintText As Boolean
    End Structure


    Friend Structure NewObjectSetting
        Friend Layer As Integer
        Friend Color As Color
        Friend Style As Integer
        Friend Width As Integer
        Friend Type As Integer
    End Structure

    Friend Structure NewTempObjectSetting
        Friend Layer As Integer
        Friend Color As Color
        Friend Style As Integer
        Friend Width As Integer
        Friend Type As Integer
    End Structure

    Friend Structure NewSelectionFilter
        Friend Kind As Integer
        Friend Layer As Integer
        Friend Color As Color
        Friend Style As Integer
        Friend Width As Integer
        Friend Type As Integer
    End Structure

    'Program Defaults
    Friend Structure NewCameoObjectSettings
        Friend CEStyle As Integer
        Friend CEWidth As Integer
        Friend CEColor As Color

        Friend SEStyle As Integer
        Friend SEWidth As Integer
        Friend SEColor As Color

        Friend COStyle As Integer
        Friend COWidth As Integer
        Friend COColor As Color

        Friend IEStyle As Integer
        Friend IEWidth As Integer
        Friend IEColor As Color

        Friend GEStyle As Integer
        Friend GEWidth As Integer
        Friend GEColor As Color

        Friend GRStyle As Integer
        Friend GRWidth As Integer
        Friend GRColor As Color

        Friend STStyle As Integer
        Friend STWidth As Integer
        Friend STColor As Color

        Friend PLStyle As Integer
        Friend PLWidth As Integer
        Friend PLColor As Color

        Friend DEWidth As Integer
        Friend DEStyle As Integer
        Friend DEColor As Color

        Friend FEWidth As Integer
        Friend FEStyle As Integer
        Friend FEColor As Color

        Friend NEWidth As Integer
        Friend NEColor As Color

        Friend DHWidth As Integer
        Friend DHColor As Color

        Friend SYWidth As Integer
        Friend SYColor As Color

    End Structure

    ''' <summary>
    ''' PrintMarks here is independent of the PrintMarks flag in NewReminders; setting one leaves
    ''' the other unchanged.
    ''' </summary>
    Friend Structure NewPrintSettings
        Friend PrintScale As Integer
        Friend AllToBlack As Boolean
        Friend LineWidth As Integer
        Friend PrintScaleOn As Boolean
        Friend TileSelectOn As Boolean
        Friend PieceSelectOn As Boolean
        Friend PrintMarkStyle As Short
        Friend PrintSetup As Boolean
        Friend PrintMarks As Boolean
    End Structure

    ''' <summary>
    ''' Each module flag starts False until set, so all eight read as not installed in a fresh
    ''' instance.
    ''' </summary>
    Friend Structure NewInstalledModules
        Friend PDS As Boolean
        Friend MTF As Boolean
        Friend GRD As Boolean
        Friend WLB As Boolean
        Friend MLB As Boolean
        Friend CLB As Boolean
        Friend BLB As Boolean
        Friend KLB As Boolean
    End Structure

    ''' <summary>
    ''' GradeMethod here is separate from NewRuleTable.GradeMethod, and DateCreated is text, like
    ''' the other date fields in these types.
    ''' </summary>
    Friend Structure NewStyle
        Friend StyleNum As String
        Friend StyleName As String
        Friend ClientName As String
        Friend StyleType As Integer
        Friend Season As String
        Friend sGarmentType As String
        Friend iGarmentType As Integer
        Friend SizeRange As String
        Friend Description As String
        Friend DateCreated As String
        Friend StyleActive As Boolean

        'candidates for table
        Friend GradeMethod As Integer
        Friend CGRGradeMethod As Boolean
        Friend MGRGradeMethod As Boolean
        Friend CGRGradingDone As Boolean
        Friend MGRGradingDone As Boolean
        Friend CGRTableName As String
        Friend MGRTableName As String

        Friend MTFDone As Boolean
        Friend LayoutSaved As Boolean

        Friend PatternSheet As Boolean
        Friend SpecSheet As Boolean
        Friend SewingSpecSheet As Boolean
        Friend CostSheet As Boolean

        Friend Sketch As String
        Friend TechDrawing As String
        Friend ColorPalette As String

        Friend Upgraded As Boolean

        'Style design options (002): option numbers are the indexes of the style screen's
        'option buttons; Boolean fields are its check boxes.
        Friend ArmholeType As Integer
        Friend BClosure As Integer
        Friend BDarts As Integer
        Friend BNeckline As Integer
        Friend CbBackStyle As Integer
        Friend CollarStyle As Integer
        Friend CollarStyleLine As Integer
        Friend CrotchCut As Integer
        Friend FDarts As Integer
        Friend FNeckline As Integer
        Friend HemlineSweep As Integer
        Friend HemlineTreatment As Integer
        Friend HemShape As Integer
        Friend LapelShape As Integer
        Friend LapelStyle As Integer
        Friend LClosure As Integer
        Friend LDarts As Integer
        Friend LeotardLegStyle As Integer
        Friend Lining As Integer
        Friend LPocket As Integer
        Friend LWaist As Integer
        Friend NeckFinish As Integer
        Friend NotchShape As Integer
        Friend NumBTorsoDarts As Integer
        Friend NumBWaistDarts As Integer
        Friend NumFTorsoDarts As Integer
        Friend NumFWaistDarts As Integer
        Friend PantLegStyle As Integer
        Friend PantLenOption As Integer
        Friend PantsHemline As Integer
        Friend PeplumStyle As Integer
        ''' <summary>
        ''' The eight pocket options are separate fields rather than an array, so code that visits
        ''' all of them has to name each one.
        ''' </summary>
        Friend Pocket1 As Integer
        Friend Pocket2 As Integer
        Friend Pocket3 As Integer
        Friend Pocket4 As Integer
        Friend Pocket5 As Integer
        Friend Pocket6 As Integer
        Friend Pocket7 As Integer
        Friend Pocket8 As Integer
        Friend RaglanStyle As Integer
        Friend ShawlType As Integer
        Friend SleeveCuff As Integer
        Friend SleeveHemShape As Integer
        Friend SleeveLenOption As Integer
        Friend SleevePlacket As Integer
        Friend SleeveSeam As Integer
        Friend SleeveStyle As Integer
        Friend UClosure As Integer
        Friend ULength As Integer
        Friend WaistFit As Integer
        Friend YokeSeam As Integer
        Friend YokeStyle As Integer
        Friend BeltedBack As Boolean
        Friend BeltedFront As Boolean
        Friend BeltLoops As Boolean
        Friend BKickPleat As Boolean
        Friend BYoke As Boolean
        Friend Casing As Boolean
        Friend CbBoxPleat As Boolean
        Friend CFBoxPleat As Boolean
        Friend CollarBand As Boolean
        Friend FKickPleat As Boolean
        Friend FYoke As Boolean
        Friend PantGusset As Boolean
        Friend ShoulderPlacket As Boolean
        Friend SleeveDetachable As Boolean
        Friend SleeveGusset As Boolean
        'Options only the style screen sets (kimono style, collar roll, shawl notch)
        Friend KimonoStyle As Integer
        Friend CollarRoll As Integer
        Friend ShawlNotch As Integer
    End Structure

    'Current CEA Tech File
    Friend Structure NewPattern
        Friend StyleNum As String
        Friend NumPieces As Integer
        Friend PieceNames() As String
        Friend PieceTypes() As String
        Friend BodySide() As String

        Friend TagsDone As Integer
        Friend RulesDone As Integer

        Friend NumDarts() As Integer
        Friend CenterDart() As Integer
        Friend NeckDart() As Integer
        Friend ShoulderDart() As Integer
        Friend ArmscyeDart() As Integer
        Friend SideDart() As Integer
        Friend AboveWaistDart() As Integer
        Friend BelowWaistDart() As Integer
    End Structure

    ''' <summary>
    ''' Sizes and Colors are separate arrays next to SizeCount; code that adds a size must grow both
    ''' arrays and raise the count, or an index valid in one can fall outside the other.
    ''' </summary>
    Friend Structure NewSizeRange
        Friend SizeRangeName As String
        Friend BaseSizeName As String
        Friend iBaseSize As Integer
        Friend Sizes() As String
        Friend Colors() As Color
        Friend SizeCount As Integer
    End Structure

    ''' <summary>
    ''' The five reminders are stored as numbered sets, so RemOn2, RemShow2 and RemText2 go
    ''' together, and code must update all three fields of a set together.
    ''' </summary>
    Friend Structure NewReminders
        'Radio buttons on/of at top of Next Step screen
        Friend SaveFiles As Boolean
        Friend ReviewSummary As Boolean
        Friend PrintNoSeams As Boolean
        Friend ReviewGuideSheet As Boolean
        Friend SetDefaults As Boolean
        Friend AddNotes As Boolean
        Friend PrintMarks As Boolean
        Friend CheckUpdate As Boolean
        'Items in list box on right side of Next Step screen
        Friend PrintPDF As Boolean
        Friend SetPrefs As Boolean
        Friend TakeMeas As Boolean
        Friend RemOn1 As Boolean
        Friend RemOn2 As Boolean
        Friend RemOn3 As Boolean
        Friend RemOn4 As Boolean
        Friend RemOn5 As Boolean
        'Item keys for each item in list box
        Friend RemShow1 As Integer
        Friend RemShow2 As Integer
        Friend RemShow3 As Integer
        Friend RemShow4 As Integer
        Friend RemShow5 As Integer
        'Text for each item in list box
        Friend RemText1 As String
        Friend RemText2 As String
        Friend RemText3 As String
        Friend RemText4 As String
        Friend RemText5 As String
        Friend Reminder As Integer
    End Structure

    ''' <summary>
    ''' ShowTo and ShowFrom are Dates that start at Date.MinValue until assigned, so a range check
    ''' on an unset filter compares against that minimum.
    ''' </summary>
    Friend Structure NewShowSetting
        Friend ShowMaterialType As String
        Friend ShowMaterialGroup As String
        Friend ShowView As Integer
        Friend ShowBodyType As Integer
        Friend ShowSeason As String
        Friend ShowGarmentType As String
        Friend ShowAllFiles As Boolean
        Friend ShowAllVendors As Boolean
        Friend ShowPatternSheets As Boolean
        Friend ShowNoPatternSheets As Boolean
        Friend ShowSpecSheets As Boolean
        Friend ShowNoSpecSheets As Boolean
        Friend StylesExpand As Boolean
        Friend ShowTo As Date
        Friend ShowFrom As Date
    End Structure

    ''' <summary>
    ''' NewLearning, NewContents and NewVideos hold similar but not identical flag sets: only
    ''' NewLearning has Printing, NewContents and NewVideos use Print and Meas, and Projects appears
    ''' in NewLearning and NewVideos. Code cannot treat the three as interchangeable.
    ''' </summary>
    Friend Structure NewLearning
        Friend All As Boolean
        Friend PDS As Boolean
        Friend MTF As Boolean
        Friend GRD As Boolean
        Friend LYT As Boolean
        Friend LFL As Boolean
        Friend SysMgr As Boolean
        Friend StyleMgr As Boolean
        Friend Specs As Boolean
        Friend Libraries As Boolean
        Friend Projects As Boolean
        Friend Printing As Boolean
    End Structure

    Friend Structure NewContents
        Friend All As Boolean
        Friend SysMgr As Boolean
        Friend StyleMgr As Boolean
        Friend PDS As Boolean
        Friend GRD As Boolean
        Friend MTF As Boolean
        Friend LYT As Boolean
        Friend LFL As Boolean
        Friend Libraries As Boolean
        Friend Specs As Boolean
        Friend Meas As Boolean
        Friend Print As Boolean

    End Structure

    Friend Structure NewVideos
        Friend All As Boolean
        Friend SysMgr As Boolean
        Friend StyleMgr As Boolean
        Friend PDS As Boolean
        Friend GRD As Boolean
        Friend MTF As Boolean
        Friend LYT As Boolean
        Friend LFL As Boolean
        Friend Libraries As Boolean
        Friend Specs As Boolean
        Friend Meas As Boolean
        Friend Print As Boolean
        Friend Projects As Boolean
    End Structure

    ''' <summary>
    ''' Several lengths are Integers while others are Doubles; assigning a fractional Double to an
    ''' Integer field rounds to the nearest even number on a tie, so 2.5 stores 2 and 3.5 stores 4.
    ''' </summary>
    Friend Structure NewOptionalChart
        Friend ShortLength As Integer
        Friend KneeLength As Integer
        Friend FloorLength As Integer
        Friend InseamLength As Integer
        Friend ElbowLength As Double
        Friend WristLength As Double
        Friend KneeDepth As Integer
        Friend UnderBust As Double
        Friend SideseamFloor As Integer
        Friend HighHipCir As Double

        ''' <summary>
        ''' Meas1 to Meas10 pair by number with MeasText1 to MeasText10 and DMeasText1 to
        ''' DMeasText10, so the fields with the same number belong together and must be updated
        ''' together.
        ''' </summary>
        Friend Meas1 As Double
        Friend Meas2 As Double
        Friend Meas3 As Double
        Friend Meas4 As Double
        Friend Meas5 As Double
        Friend Meas6 As Double
        Friend Meas7 As Double
        Friend Meas8 As Double
        Friend Meas9 As Double
        Friend Meas10 As Double

        Friend MeasText1 As String
        Friend MeasText2 As String
        Friend MeasText3 As String
        Friend MeasText4 As String
        Friend MeasText5 As String
        Friend MeasText6 As String
        Friend MeasText7 As String
        Friend MeasText8 As String
        Friend MeasText9 As String
        Friend MeasText10 As String

        Friend DMeasText1 As String
        Friend DMeasText2 As String
        Friend DMeasText3 As String
        Friend DMeasText4 As String
        Friend DMeasText5 As String
        Friend DMeasText6 As String
        Friend DMeasText7 As String
        Friend DMeasText8 As String
        Friend DMeasText9 As String
        Friend DMeasText10 As String
    End Structure

    ''' <summary>
    ''' Declaring a Point2d gives (0,0) without New, and its coordinates stay Double through
    ''' arithmetic. A midpoint like FlipSelected's, with LL (1,1) and UR (4,2), gives (2.5,1.5) with
    ''' no rounding.
    ''' </summary>
    Friend Structure Point2d
        Friend X As Double
        Friend Y As Double
    End Structure

#End Region

End Module
