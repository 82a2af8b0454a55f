''' <summary>
''' State of the style design screen that only part 002 uses: the option names (udtStyleText), the
''' default settings the reset routines put back (udtDefault), the re-entrancy flags, the values
''' the sketches and the drafting share, and the colours of the drafted facing and yoke pieces.
''' </summary>
Module modStyleGlobals

    ''' <summary>Display names of the chosen options; each field pairs with the udtStyle field of
    ''' the same name (UStyle/LStyle: the upper and lower style names).</summary>
    Friend Structure NewStyleText
        Friend BDarts As String
        Friend CbBackStyle As String
        Friend CollarStyle As String
        Friend FNeckline As String
        Friend HemlineSweep As String
        Friend HemlineTreatment As String
        Friend HemShape As String
        Friend LapelStyle As String
        Friend LClosure As String
        Friend Lining As String
        Friend LPocket As String
        Friend LStyle As String
        Friend NotchShape As String
        Friend PeplumStyle As String
        Friend Pocket1 As String
        Friend Pocket2 As String
        Friend Pocket3 As String
        Friend Pocket4 As String
        Friend Pocket5 As String
        Friend Pocket6 As String
        Friend Pocket7 As String
        Friend Pocket8 As String
        Friend SleeveCuff As String
        Friend SleeveHemShape As String
        Friend SleeveLenOption As String
        Friend SleevePlacket As String
        Friend SleeveSeam As String
        Friend SleeveStyle As String
        Friend UClosure As String
        Friend UStyle As String
        Friend WaistFit As String
        Friend YokeSeam As String
        Friend YokeStyle As String
        'Names of the options whose text only the style screen sets
        Friend BClosure As String
        Friend BNeckline As String
        Friend NumBTorsoDarts As String
        Friend NumFTorsoDarts As String
        Friend CollarRoll As String
        Friend CollarStyleLine As String
        Friend ShawlType As String
        Friend ShawlNotch As String
        Friend KimonoStyle As String
        Friend LapelShape As String
        Friend LeotardLegStyle As String
        Friend PantLegStyle As String
        Friend RaglanStyle As String
    End Structure

    ''' <summary>Default settings (inches) the reset routines copy back into udtSetting;
    ''' SleeveWristLen is the sleeve length of a wrist-length sleeve.</summary>
    Friend Structure NewDefault
        Friend BChestLevel As Double
        Friend BChestWidth As Double
        Friend BCrotchHeight As Double
        Friend BCrotchWidth As Double
        Friend BNeckDepth As Double
        Friend BNeckHeight As Double
        Friend BNeckWidth As Double
        Friend FChestLevel As Double
        Friend FChestWidth As Double
        Friend FCrotchHeight As Double
        Friend FCrotchWidth As Double
        Friend FNeckDepth As Double
        Friend FNeckHeight As Double
        Friend FNeckWidth As Double
        Friend NeckWidth As Double
        Friend PantHemMove As Double
        Friend SleeveWristLen As Double
        Friend NeckPoint As Double
    End Structure

    Friend udtStyleText As NewStyleText
    Friend udtDefault As NewDefault

    'True while a saved style is loaded into the screen: the routines keep the loaded values
    Friend gbLoadStyle As Boolean
    Friend gbLengthChanged As Boolean

    'Re-entrancy flags: a Set... routine raises its flag while it runs
    Friend gbSetFrontNeck As Boolean
    Friend gbSetBackNeck As Boolean
    Friend gbSetFrontClosure As Boolean
    Friend gbSetBackClosure As Boolean
    Friend gbSetCollars As Boolean
    Friend gbSetHemTreatment As Boolean
    Friend gbSetFrontDarts As Boolean
    Friend gbSetBackDarts As Boolean
    Friend gbSetHemShape As Boolean

    'Shape tools back at their default shape when False
    Friend gbArmholeFlag As Boolean
    Friend gbCrotchToolFlag As Boolean
    Friend gbBackShoulderDart As Boolean

    'Garment family of the chosen style: 1-5 (2 knit tops, 4 coats, 5 jumpsuit/leotard/bodysuit)
    Friend giGarmentType As Integer

    'Lengths (inches) and offsets the screen, the sketches and the drafting share
    Friend gdBodyWidth As Double
    Friend gdSideseam As Double
    Friend gdShWrist As Double
    Friend gdFNeckLength As Double
    Friend gdBNeckLength As Double
    Friend gdCapDiff As Double
    Friend gdCapIncrement As Double
    Friend gdBicepArmDrop As Double
    Friend gdFHemlineExt As Double
    Friend gdBHemlineExt As Double
    Friend gdFShLth As Double
    Friend gdFArmTop As Double
    Friend gdFArmBot As Double
    Friend gdFArmLength As Double
    Friend gdBArmTop As Double
    Friend gdBackXOffset As Double
    Friend gdSideBackXOffset As Double

    'Points of the drafted bodice
    Friend gdpFNeckPt, gdpFShldPt, gdpBNeckPt, gdpBShldPt, gdpCbNeck As Point2d
    Friend gdpLeftBackDt, gdpRightBackDt, gdpBShoulderDtPt As Point2d

    'Label of the piece DrawText writes
    Friend gsPieceName As String = ""

    'Colours of the drafted pieces: facings on layers 129/139, yokes on 131/132
    Friend colFacingFront As Color = Color.Teal
    Friend colFacingBack As Color = Color.DarkCyan
    Friend colYFront As Color = Color.Purple
    Friend colYBack As Color = Color.DarkMagenta

End Module
