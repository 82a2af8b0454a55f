''' <summary>
''' The option buttons of the style screen: for each group the option numbers that have a button
''' and the caption each shows. A caption is the udtStyleText value the option sets; it is taken
''' from the code (the text the routines assign or compare, else the comment at the option's
''' number in the routine that handles the group). Options without a name in the code get the
''' group's name and the number.
''' </summary>
Module modStyleCaptions

    ''' <summary>The captions of a group, indexed by option number; Nothing where there is no button.</summary>
    Friend Function OptionCaptions(ByVal sGroup As String) As String()
        Select Case sGroup
            Case "FNeckBtns"        'EnableFrontNecklines; 10/11 as SetCollarStyles assigns them
                Return {Nothing, "Classic", "Straight", "Squared", "Tee", "Boat", "Bateau", "Strapless", "Turtleneck",
                        "Mandarin", "Lapel", "Shawl", "Surplice", "Straplapeless", "Boat Neck", "Halter"}
            Case "BNeckBtns"        'EnableBackNecklines
                Return {Nothing, "Scoop", "Y-Scoop", "U-Scoop", "V-Scoop", "U-Neck"}
            Case "UClosureBtns"     'SetFrontClosureStyles (0-5), SetCollarStyles (14)
                Return {"None", "Buttons", "Snaps", "Zipper", "Tie", "Belt", Nothing, Nothing, Nothing, Nothing,
                        Nothing, Nothing, Nothing, Nothing, "Loop"}
            Case "BClosureBtns"     'SetBackClosureStyles
                Return {"Closed", "Zipper", "Cell", "Lace Up", "No Back"}
            Case "CollarBtns"       'EnableCollarStyles / EnableCollarStylesByNeckline; 0, 18, 20 as assigned
                Return {"No Collar", "Pointed", "Rounded", "Square", "Button Down", "Small Button Down", "Squared",
                        "Super", "AC", "Notched", "Lapel", "Pant", "Banded", "Pointed", "Rounded",
                        "Button", "Half", "Banded", "Notched", "Plymouth", "Shawl", "Pleated", Nothing,
                        "Official", "Peter Pan", "Round Mandarin", "Banded Band", "Banded", "Notched and Band",
                        "Sailor"}
            Case "CollarRollBtns"
                Return {Nothing, "Roll 1", "Roll 2", "Roll 3", "Roll 4"}
            Case "CollarShawlBtns"  'SetCollarStyles
                Return {Nothing, "All", "Liner", "Tuxedo"}
            Case "CollarShawlNotchBtns"
                Return {Nothing, "Notch Front", "Notch Back", "Notch Both"}
            Case "CollarStyleBtns"  'the sketches: CollarStyleLine 1 convertible, 2 wing tip
                Return {Nothing, "Convertible", "Wing Tip"}
            Case "CollarNotchBtns"  'EnableLapelStyles
                Return {Nothing, "Straight", "Angle"}
            Case "LapelBtns"        'SetCollarStyles / EnableLapelStyles
                Return {Nothing, "Traditional", "Peaked", "Cutaway"}
            Case "LapelShapeBtns"
                Return {Nothing, "Lapel Shape 1", "Lapel Shape 2"}
            Case "LiningBtns"       'SetLiningOptions: 1 "Facings Only"
                Return {Nothing, "Facings Only", "Partial Lining"}
            Case "PeplumBtns"       'SetPeplumStyles and the sketches; 1 draws the plain extension
                Return {Nothing, "Straight", "Gathered", "Circle", "Flounce", "Pleated", "Petal", "Split",
                        "Graduated", "Handkerchief", "Waistband"}
            Case "WaistFitBtns"     'EnableWaistFit
                Return {Nothing, "Fitted", "Semi-Fitted", "Unfitted"}
            Case "HemBtns"          'EnableHemTreatment: 0 "None", 2 and 4 flounce or ruffle
                Return {"None", Nothing, "Flounce", Nothing, "Ruffle"}
            Case "HemShapeBtns"     'EnableHemShapeSettings
                Return {Nothing, "Straight", "Semi Circular", "Extension", "Open", "Lifted"}
            Case "HemSweepBtns"     'EnableHemSweepSettings
                Return {Nothing, "Straight", "Flared"}
            Case "CbStyleBtns"      'EnableCbShape
                Return {Nothing, "Straight", "Shaped"}
            Case "FTorsoDartBtns", "BTorsoDartBtns"
                Return {"No Darts", "1 Dart", "2 Darts"}
            Case "FDartBtns"        'GetFrontDartsDrawing: 0 the torso darts, 1-4 the princess seams
                Return {"Waist Darts", "Shoulder Princess", "Armscye Princess", "Neckline Princess", "Center Princess"}
            Case "UBDartBtns"       'EnableYokeSeams: 0 "No Darts"; SetBackNeckStyles: 2 CM, 4 CL
                Return {"No Darts", "Back Dart 1", "CM Dart", "Back Dart 3", "CL Dart", "Back Dart 5",
                        "Back Dart 6", "Back Dart 7", "Back Dart 8", "Back Dart 9"}
            Case "KimonoStyleBtns"
                Return {Nothing, "Kimono Style 1", "Kimono Style 2"}
            Case "BikiniStyleBtns"  'LeotardLegStyle in the sketches
                Return {Nothing, "Hip Cut", "High Cut", "Thigh Cut", "Little Boy"}
            Case "PantLegStyleBtns"
                Return {Nothing, "Leg Style 1", Nothing, "Leg Style 3"}
            Case "YokeSeamBtns"     '3 "Armscye" as assigned; the yoke drafting for the others
                Return {Nothing, "Chest", "Shoulder", "Armscye", "Neckline", "Tuxedo"}
            Case "YokeStyleBtns"    'EnableYokes / EnableYokeSeams: 1 "Straight", 3 "Vee"
                Return {Nothing, "Straight", "Curved", "Vee", "Divided"}
            Case "SleeveBtns"       'SetSleeveStyles; 0, 12, 13, 16 as EnableSleeveStyles assigns them
                Dim s(100) As String
                Dim names() As String = {"No Sleeve", "Short", "Cap", "Tank", "Set-In", "3/4 with Cuff", "Short Sleeve",
                                         "Baby Cap", "Puffed", "Custom Tank", "In-Set Flat", "Sleeve 11", "Raglan",
                                         "Dolman", "Bell", "Slit", "Kimono", "Chubby Cap"}
                names.CopyTo(s, 0)
                s(100) = "Power"
                Return s
            Case "SleeveLengthBtns" 'the sketches: short, elbow, medium; 4 "Wrist" as assigned
                Return {Nothing, "Short", "Elbow", "Medium", "Wrist"}
            Case "SleeveCuffBtns"   'the sleeve sketches; 0 "No Cuff" as assigned
                Return {"No Cuff", "Barrel", "French", "Knit", "Western", "Roll Up", "Wing", "Cuff 7", "Tie",
                        "Cuff 9", "Ribbed", "Cuff 11"}
            Case "SleeveHemShapeBtns" '1 "Straight" as assigned; "Pleated"/"Gathered" as compared
                Return {Nothing, "Straight", "Pleated", "Gathered", "Sleeve Hem 4"}
            Case "SleevePlacketBtns" '0 "No Placket" as assigned; "Tailored", "Bias Bound" as compared
                Return {"No Placket", "Tailored", "Bias Bound"}
            Case "SleeveSeamBtns"   '1 "Tapered" as assigned; "Elbow Dart"/"Wrist Dart" as compared; 4 flared
                Return {Nothing, "Tapered", "Elbow Dart", "Wrist Dart", "Flared"}
            Case "SleeveRaglanBtns"
                Return {Nothing, "Raglan Style 1", "Raglan Style 2", "Raglan Style 3"}
        End Select
        Return New String() {}
    End Function

    ''' <summary>The caption of option i of a group, or "" where the group has no such button.</summary>
    Friend Function OptionCaption(ByVal sGroup As String, ByVal i As Integer) As String
        Dim s() As String = OptionCaptions(sGroup)
        If i < 0 OrElse i >= s.Length OrElse s(i) Is Nothing Then Return ""
        Return s(i)
    End Function

    ''' <summary>The heading the screen shows over a group.</summary>
    Friend Function OptionGroupTitle(ByVal sGroup As String) As String
        Select Case sGroup
            Case "FNeckBtns" : Return "Front Neckline"
            Case "BNeckBtns" : Return "Back Neckline"
            Case "UClosureBtns" : Return "Front Closure"
            Case "BClosureBtns" : Return "Back Closure"
            Case "CollarBtns" : Return "Collar"
            Case "CollarRollBtns" : Return "Collar Roll"
            Case "CollarShawlBtns" : Return "Shawl Collar"
            Case "CollarShawlNotchBtns" : Return "Shawl Notch"
            Case "CollarStyleBtns" : Return "Collar Style Line"
            Case "CollarNotchBtns" : Return "Notch Shape"
            Case "LapelBtns" : Return "Lapel Style"
            Case "LapelShapeBtns" : Return "Lapel Shape"
            Case "LiningBtns" : Return "Lining"
            Case "PeplumBtns" : Return "Peplum"
            Case "WaistFitBtns" : Return "Waist Fit"
            Case "HemBtns" : Return "Hemline Treatment"
            Case "HemShapeBtns" : Return "Hem Shape"
            Case "HemSweepBtns" : Return "Hemline Sweep"
            Case "CbStyleBtns" : Return "Centre Back"
            Case "FTorsoDartBtns" : Return "Front Torso Darts"
            Case "BTorsoDartBtns" : Return "Back Torso Darts"
            Case "FDartBtns" : Return "Front Darts"
            Case "UBDartBtns" : Return "Back Darts"
            Case "KimonoStyleBtns" : Return "Kimono Style"
            Case "BikiniStyleBtns" : Return "Leg Cut"
            Case "PantLegStyleBtns" : Return "Pant Leg Style"
            Case "YokeSeamBtns" : Return "Yoke Seam"
            Case "YokeStyleBtns" : Return "Yoke Style"
            Case "SleeveBtns" : Return "Sleeve"
            Case "SleeveLengthBtns" : Return "Sleeve Length"
            Case "SleeveCuffBtns" : Return "Cuff"
            Case "SleeveHemShapeBtns" : Return "Sleeve Hem Shape"
            Case "SleevePlacketBtns" : Return "Sleeve Placket"
            Case "SleeveSeamBtns" : Return "Underarm Seam"
            Case "SleeveRaglanBtns" : Return "Raglan Style"
        End Select
        Return sGroup
    End Function

End Module
