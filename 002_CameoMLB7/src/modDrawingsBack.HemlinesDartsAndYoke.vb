' Chooses and places the back-view drawing symbols for a garment: pant hemlines, pant waist darts,
' upper-garment hemline treatments and back yokes with their pleats. Every procedure works the
' same way. It walks nested Select Case blocks over fields of udtStyle, udtStyleText and
' udtSetting, stores a symbol name in the shared SymbolName, and passes that name with the shared
' dpP0 to PlaceBackDrawingSymbolBP. A combination that no Case matches places nothing and raises
' no error. The shared iLength links the procedures: GetPantBackDarts and GetHemlineTreatment
' write it, and the Sweat Pants branch of GetPantsBackHemlineDrawing reads it without setting it,
' so call order decides which value that branch sees.
Partial Module modDrawingsBack
    '---------------------------------------------------------------------------------------
    ' Procedure : GetPantsBackHemlineDrawing
    ' Purpose   :  Pants Drawing
    '---------------------------------------------------------------------------------------
    '
    Friend Sub GetPantsBackHemlineDrawing()
        ' The Convertible test is an exact string comparison on LStyle. Any other lower style,
        ' including an empty LStyle, goes to the Else branch further down. In the Convertible
        ' branch only the ankle-style symbols are used and the length option is never consulted.
        If udtStyleText.LStyle = "Convertible" Then
            'Convertible Pants Ankle Hemline
            Select Case udtStyle.PantsHemline
                ' PantsHemline 2 picks the band ankle symbols. It is tested before the Case Else
                ' below, so a value of 2 never falls through to the hem symbols.
                Case 2 'ConvertAnkle
                    ' Only leg styles 1, 2 and 4 have a convertible symbol. A flared (3) or
                    ' bootcut (5) convertible pant places no hemline symbol at all, in this block
                    ' and in the two blocks below.
                    Select Case udtStyle.PantLegStyle
                        Case 1 ' = Slim
                            'G00-A8
                            SymbolName = "SlimBandAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' = Tapered
                            'G00-A8
                            SymbolName = "TaperedBandAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' = Straight
                            'G00-A8
                            SymbolName = "StraightBandAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' PantsHemline 4 swaps the band symbols for ribbing symbols at the same three leg
                ' styles, keeping the same Slim, Tapered and Straight order.
                Case 4 'ConvertAnkleRibbing
                    Select Case udtStyle.PantLegStyle
                        Case 1 ' = Slim
                            'G00-A8
                            SymbolName = "SlimRibbingAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' = Tapered
                            'G00-A8
                            SymbolName = "TaperedRibbingAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' = Straight
                            'G00-A8
                            SymbolName = "StraightRibbingAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' This catches every PantsHemline value other than 2 and 4, including 0, 1, 3 and
                ' out-of-range numbers. So a convertible pant with stirrups or cuffs selected
                ' still gets the plain hem ankle symbol.
                Case Else 'ConvertHem and ConvertRibbing
                    Select Case udtStyle.PantLegStyle
                        Case 1 ' = Slim
                            'G00-A8
                            SymbolName = "SlimHemAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' = Tapered
                            'G00-A8
                            SymbolName = "TaperedHemAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' = Straight
                            'G00-A8
                            SymbolName = "StraightHemAnkleL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

        Else
            ' Non-convertible lower styles split on the LStyle text. Only the exact string "Sweat
            ' Pants" gets its own branch, and every other name shares the general hemline table
            ' below.
            Select Case udtStyleText.LStyle 'String
                'Sweat Pants Style
                Case "Sweat Pants"
                    ' For sweat pants only hemline codes 4 and 2 use sweat-specific symbols. Every
                    ' other code is drawn as an ordinary hem chosen from the length option.
                    Select Case udtStyle.PantsHemline
                        Case 4 '= SweatPantsRibbing
                            ' iLength is shared state that this procedure never assigns. It holds
                            ' whatever was stored last, for example PantLenOption copied by
                            ' GetPantBackDarts, or the 1 to 3 value from GetDrawingLength if
                            ' GetHemlineTreatment ran more recently. With the latter, a value of 3
                            ' would pick the knee symbol here.
                            Select Case iLength 'number
                                ' Length codes run 1 to 5 from shortest to longest. A value
                                ' outside that range places no ribbing symbol.
                                Case 1 '= Shorts length Option 1
                                    'G00-A8
                                    SymbolName = "SweatPantsRibbingShorts"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 '= Bermuda length Option 2
                                    'G00-A8
                                    SymbolName = "SweatPantsRibbingBermuda"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 '= Bermuda length Option 3
                                    'G00-A8
                                    SymbolName = "SweatPantsRibbingKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 '= Capri length Option 4
                                    'G00-A8
                                    SymbolName = "SweatPantsRibbingCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 '= ankle length Option 5
                                    'G00-A8
                                    SymbolName = "SweatPantsRibbingAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 2  '= SweatPantsBand
                            ' The band branch mirrors the ribbing branch above case for case,
                            ' again selecting on the shared iLength rather than on PantLenOption.
                            Select Case iLength 'number
                                Case 1 '= Shorts length Option 1
                                    'G00-A8
                                    SymbolName = "SweatPantsBandShorts"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 '= Bermuda length Option 2
                                    'G00-A8
                                    SymbolName = "SweatPantsBandBermuda"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 '= Bermuda length Option 3
                                    'G00-A8
                                    SymbolName = "SweatPantsBandKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 '= Capri length Option 4
                                    'G00-A8
                                    SymbolName = "SweatPantsBandCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 '= ankle length Option 5
                                    'G00-A8
                                    SymbolName = "SweatPantsBandAnkle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            'Converts any non-sweat length to shorts
                        Case Else '= All others
                            ' Unlike the two sweat branches above, this fallback reads
                            ' PantLenOption directly, so it does not depend on what was last
                            ' stored in iLength.
                            Select Case udtStyle.PantLenOption 'number
                                Case 1 '= Shorts length Option 1
                                    'G00-A8
                                    SymbolName = "ShortsHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 '= Bermuda length Option 2
                                    'G00-A8
                                    SymbolName = "BermudaHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 '= Bermuda length Option 3
                                    'G00-A8
                                    SymbolName = "KneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' Capri and ankle lengths here ignore the leg style and always use
                                ' the straight-leg symbols. A tapered sweat pant with a plain hem,
                                ' for example, is drawn with StraightCapriHem at length 4.
                                Case 4 '= Capri length Option 4
                                    'G00-A8
                                    SymbolName = "StraightCapriHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 '= ankle length Option 5
                                    'G00-A8
                                    SymbolName = "StraightHemLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    'All Other Lower Styles
                Case Else
                    ' The general table is keyed first by hemline code: 0 hemmed, 1 stirrups, 2
                    ' band, 3 cuffs and 4 ribbing. Any other code places nothing.
                    Select Case udtStyle.PantsHemline
                        Case 0  '= Hemmed
                            ' For a hemmed pant the three shorter lengths have one symbol each.
                            ' Only capri (4) and ankle (5) also branch on leg style, because the
                            ' leg shape shows at those lengths.
                            Select Case udtStyle.PantLenOption 'number
                                Case 1 '= Shorts length Option 1
                                    'G00-A8
                                    SymbolName = "ShortsHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 '= Bermuda length Option 2
                                    'G00-A8
                                    SymbolName = "BermudaHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 '= Bermuda length Option 3
                                    'G00-A8
                                    SymbolName = "KneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 '= Capri length Option 4
                                    ' All five leg styles (1 Slim, 2 Tapered, 3 Flared, 4
                                    ' Straight, 5 Bootcut) have a hemmed capri symbol. The Case
                                    ' order differs from the numeric order, but Select Case
                                    ' matches by value, so the order has no effect.
                                    Select Case udtStyle.PantLegStyle 'Pant Style
                                        Case 2 '= Tapered
                                            'G00-A8
                                            SymbolName = "CapriHem"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 '= Slim
                                            'G00-A8
                                            SymbolName = "SlimCapriHem"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 '= Flared
                                            'G00-A8
                                            SymbolName = "FlaredCapriHem"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5 '= bootcut
                                            'G00-A8
                                            SymbolName = "BootCutCapriHem"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 '= Straight
                                            'G00-A8
                                            SymbolName = "StraightCapriHem"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 5 '= ankle length Option 5
                                    ' The ankle-length hemmed symbols also cover all five leg
                                    ' styles. The flared case uses SlackFlaredHemLong rather than
                                    ' a FlaredHemLong name.
                                    Select Case udtStyle.PantLegStyle 'Pant Style
                                        Case 2 '= Tapered
                                            'G00-A8
                                            SymbolName = "TaperedHemLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 '= Slim
                                            'G00-A8
                                            SymbolName = "SlimHemLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 '= Flared
                                            'G00-A8
                                            SymbolName = "SlackFlaredHemLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5 '= bootcut
                                            'G00-A8
                                            SymbolName = "BootCutHemLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 '= Straight
                                            'G00-A8
                                            SymbolName = "StraightHemLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 1 '= Stirrups
                            ' Stirrups ignore PantLenOption entirely, and only Tapered (2) and
                            ' Slim (1) legs have a symbol. A straight, flared or bootcut leg with
                            ' stirrups places nothing.
                            Select Case udtStyle.PantLegStyle 'Pant Style
                                Case 2 '= Tapered
                                    'G00-A8
                                    SymbolName = "TaperedStirrups"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 '= Slim
                                    'G00-A8
                                    SymbolName = "SlimStirrups"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2 '= 'Band
                            ' Band hemlines follow the hemmed pattern: one symbol each for lengths
                            ' 1 to 3, then a leg-style choice at capri and ankle.
                            Select Case udtStyle.PantLenOption 'number
                                Case 1 '= Shorts length Option 1
                                    'G00-A8
                                    SymbolName = "BandShorts"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 '= Bermuda length Option 2
                                    'G00-A8
                                    SymbolName = "BandBermuda"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 '= Bermuda length Option 3
                                    'G00-A8
                                    SymbolName = "BandKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 '= Capri length Option 4
                                    ' Band capri covers only leg styles 1, 2 and 4, so flared and
                                    ' bootcut band capris place no symbol.
                                    Select Case udtStyle.PantLegStyle 'Pant Style
                                        Case 2 '= Tapered
                                            'G00-A8
                                            SymbolName = "TaperedBandCapri"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 '= Slim
                                            'G00-A8
                                            SymbolName = "SlimBandCapri"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 '= Straight
                                            'G00-A8
                                            SymbolName = "StraightBandCapri"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 5 '= ankle length Option 5
                                    Select Case udtStyle.PantLegStyle 'Pant Style
                                        Case 2 '= Tapered
                                            'G00-A8
                                            SymbolName = "TaperedBandAnkle"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 '= Slim
                                            'G00-A8
                                            SymbolName = "SlimBandAnkle"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 ' = Straight
                                            'G00-A8
                                            SymbolName = "StraightBandAnkle"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 3 '= Cuffs
                            ' Cuffs use a single symbol at each of the first four lengths, capri
                            ' included. Only ankle length branches on leg style.
                            Select Case udtStyle.PantLenOption 'number
                                Case 1 '= Shorts length Option 1
                                    'G00-A8
                                    SymbolName = "CuffsShorts"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 '= Bermuda length Option 2
                                    'G00-A8
                                    SymbolName = "CuffsBermuda"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 '= Bermuda length Option 3
                                    'G00-A8
                                    SymbolName = "CuffsKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 '= Capri length Option 4
                                    'G00-A8
                                    SymbolName = "CuffsCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 '= ankle length Option 5
                                    ' Ankle cuffs exist for Slim, Tapered and Straight only. Leg
                                    ' styles 3 and 5 place nothing.
                                    Select Case udtStyle.PantLegStyle 'Pant Style
                                        Case 2 '= Tapered
                                            'G00-A8
                                            SymbolName = "TaperedCuffs"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 '= Slim
                                            'G00-A8
                                            SymbolName = "SlimCuffs"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 ' = Straight
                                            'G00-A8
                                            SymbolName = "StraightCuffs"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 4 '= Ribbing
                            ' Ribbing has the same structure as band: fixed symbols for lengths 1
                            ' to 3, and a leg-style choice limited to styles 1, 2 and 4 at capri
                            ' and ankle.
                            Select Case udtStyle.PantLenOption 'number
                                Case 1 '= Shorts length Option 1
                                    'G00-A8
                                    SymbolName = "RibbingShorts"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 '= Bermuda length Option 2
                                    'G00-A8
                                    SymbolName = "RibbingBermuda"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 '= Bermuda length Option 3
                                    'G00-A8
                                    SymbolName = "RibbingKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 '= Capri length Option 4
                                    Select Case udtStyle.PantLegStyle 'Pant Style
                                        Case 2 '= Tapered
                                            'G00-A8
                                            SymbolName = "TaperedRibbingCapri"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 '= Slim
                                            'G00-A8
                                            SymbolName = "SlimRibbingCapri"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 ' = Straight
                                            'G00-A8
                                            SymbolName = "StraightRibbingCapri"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 5 '= ankle length Option 5
                                    Select Case udtStyle.PantLegStyle 'Pant Style
                                        Case 2 '= Tapered
                                            'G00-A8
                                            SymbolName = "TaperedRibbingAnkle"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 '= Slim
                                            'G00-A8
                                            SymbolName = "SlimRibbingAnkle"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 ' = Straight
                                            'G00-A8
                                            SymbolName = "StraightRibbingAnkle"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
            End Select
        End If
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : GetPantBackDarts
    ' Purpose   :  Pants Darts Drawing
    '---------------------------------------------------------------------------------------
    '
    Friend Sub GetPantBackDarts()
        ' Copies the pant length option into the shared iLength before the darts are placed. The
        ' Sweat Pants ribbing and band branches of GetPantsBackHemlineDrawing select on iLength,
        ' so calling this procedure first lines those branches up with PantLenOption.
        iLength = udtStyle.PantLenOption
        'Pant Back darts for each length
        'For Hip Waist
        If udtSetting.SsDrop > 0 Then
            ' A positive SsDrop selects the hip-waist dart symbols. Zero or a negative value falls
            ' to the natural-waist symbols in the Else branch. In both branches NumBWaistDarts
            ' picks a symbol for 1, 2 or 3 darts, and 0 or more than 3 places none.
            Select Case udtStyle.NumBWaistDarts 'how many
                Case 1
                    'G00-A8
                    SymbolName = "HipWaistDart1"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    'G00-A8
                    SymbolName = "HipWaistDart2"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    'G00-A8
                    SymbolName = "HipWaistDart3"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            'For Natural Waist
        Else
            ' Same dart count test as above, but with the natural-waist symbol names.
            Select Case udtStyle.NumBWaistDarts 'how many
                Case 1
                    'G00-A8
                    SymbolName = "WaistDart1"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    'G00-A8
                    SymbolName = "WaistDart2"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    'G00-A8
                    SymbolName = "WaistDart3"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : GetHemlineTreatment
    ' Purpose   :  Hemline Sweep Treatment
    '---------------------------------------------------------------------------------------
    '
    Friend Sub GetHemlineTreatment()

        ' Overwrites the shared iLength with the 1 to 3 drawing length. Any pant procedure that
        ' later reads iLength, such as the Sweat Pants branches, sees this value instead of a pant
        ' length option.
        iLength = GetDrawingLength() 'drawing length based on garment
        'BIKE SHIRT, BOLERO, BOLERO VEST, VEST HEMLINE TREATMENTS
        Select Case udtStyle.HemlineTreatment  '(NumberOnly)
            ' Only treatment codes 4 (ribbing) and 2 (band) have hemline symbols. Any other
            ' HemlineTreatment value leaves the back hemline without a treatment symbol.
            Case 4  '(RibbingOnly)
                ' Only sweeps 1 (Straight) and 2 (Flared) are handled, so any other sweep value
                ' draws nothing for the ribbing treatment.
                Select Case udtStyle.HemlineSweep 'pick straight flared bubble or lace hemline
                    Case 1  'Straight
                        ' Length 3 gives the Long symbol and 2 the Knee symbol. The Case Else
                        ' catches 1 and any other value, so the Short symbol is the default rather
                        ' than a gap.
                        Select Case iLength
                            Case 3  'Long
                                'G00-A8
                                SymbolName = "StraightRibbingLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'Short
                                'G00-A8
                                SymbolName = "StraightRibbingKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else   'Very Short
                                'G00-A8
                                SymbolName = "StraightRibbingShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2  'Flared
                        Select Case iLength
                            Case 3  'Long
                                'G00-A8
                                SymbolName = "FlaredRibbingLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'Short
                                'G00-A8
                                SymbolName = "FlaredRibbingKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else   'Very Short
                                'G00-A8
                                SymbolName = "FlaredRibbingShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 2  '(Band)
                ' The band treatment uses the same sweep and length choices as ribbing, with Band
                ' symbol names in place of Ribbing ones.
                Select Case udtStyle.HemlineSweep 'pick straight flared bubble or lace hemline
                    Case 1  'Straight
                        Select Case iLength
                            Case 3  'Long
                                'G00-A8
                                SymbolName = "StraightBandLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'Knee
                                'G00-A8
                                SymbolName = "StraightBandKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' The vest, bolero and bike shirt styles always reach this Short case,
                            ' because GetDrawingLength returns 1 for them whatever the finished
                            ' length is.
                            Case Else   'Short
                                'G00-A8
                                SymbolName = "StraightBandShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2  'Flared
                        Select Case iLength
                            Case 3  'Long
                                'G00-A8
                                SymbolName = "FlaredBandLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'Knee
                                'G00-A8
                                SymbolName = "FlaredBandKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else   'Short
                                'G00-A8
                                SymbolName = "FlaredBandShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : GetDrawingLength
    ' Purpose   : Garment Length for Hemline Sweep Treatment
    '---------------------------------------------------------------------------------------
    '
    Friend Function GetDrawingLength() As Integer

        ' Holds the 1, 2 or 3 length class until it is assigned to the function name at the end.
        Dim iWorker As Integer

        Select Case udtStyleText.UStyle
            ' These five upper styles are classed as very short (1) outright, without looking at
            ' FinLength or the knee and side-seam measurements. The match is on exact style text.
            Case "Classic Vest", "Bolero Vest", "Bolero", "Formal Vest", "Bike Shirt"
                iWorker = 1
            Case Else
                ' The long threshold is the point halfway between KneeDepth and gdSideseam. With
                ' gdSideseam 40 and KneeDepth 22 the threshold is 40 - (40 - 22) / 2 = 31, so a
                ' FinLength of 35 gives 3.
                If udtSetting.FinLength > (gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2) Then 'long
                    iWorker = 3
                ElseIf udtSetting.FinLength >= udtSetting.KneeDepth And udtSetting.FinLength <= (gdSideseam - (gdSideseam - udtSetting.KneeDepth) / 2) Then 'short
                    iWorker = 2
                Else   'very short
                    ' Reached when FinLength is below KneeDepth. With KneeDepth 22, a FinLength of
                    ' 20 gives 1.
                    iWorker = 1
                End If
        End Select
        ' The result is assigned to the function name, so the function returns iWorker without an
        ' explicit Return statement.
        GetDrawingLength = iWorker
    End Function

    '---------------------------------------------------------------------------------------
    ' Procedure : GetBackYokeDrawing
    ' Purpose   :  Back Yoke Drawing
    '---------------------------------------------------------------------------------------
    '
    Private Sub GetBackYokeDrawing()
        ' The yoke symbols are drawn only when BYoke is set. The pleat block further down does not
        ' depend on this flag.
        If udtStyle.BYoke Then
            ' YokeSeam 1 is chest, 2 is shoulder, and 3 and 5 share the armscye/dolman handling.
            ' Seam 4 has no yoke symbol here, although it does have a pleat below.
            Select Case udtStyle.YokeSeam
                Case 1 'Chest
                    ' Chest yokes have symbols for styles 1 to 3 only. A Western (4) chest yoke
                    ' places nothing.
                    Select Case udtStyle.YokeStyle
                        Case 1 'Straight
                            'G00-A8
                            SymbolName = "ChestStraightYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Curved
                            'G00-A8
                            SymbolName = "ChestCurvedYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Vee
                            'G00-A8
                            SymbolName = "ChestVeeYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 2 'Shoulder
                    Select Case udtStyle.YokeStyle
                        ' A shoulder seam has only two drawings. Any style other than Curved,
                        ' including Straight (1) and Western (4), gets the vee symbol.
                        Case 2 'Curved
                            'G00-A8
                            SymbolName = "ShoulderCurvedYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else 'Vee
                            'G00-A8
                            SymbolName = "ShoulderVeeYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3, 5 'Dolman
                    ' The armscye seams split on the exact upper-style text "Dolman", because a
                    ' dolman back uses its own yoke symbols.
                    Select Case udtStyleText.UStyle
                        Case "Dolman"
                            ' Dolman yokes offer styles 1 to 3. A Western style on a dolman places
                            ' no yoke symbol.
                            Select Case udtStyle.YokeStyle
                                Case 1 'Straight
                                    'G00-A8
                                    SymbolName = "DolmanStraightYoke"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Curved
                                    'G00-A8
                                    SymbolName = "DolmanCurvedYoke"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Vee
                                    'G00-A8
                                    SymbolName = "DolmanVeeYoke"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            ' Non-dolman armscye yokes are the only case that includes the Western
                            ' style (4).
                            Select Case udtStyle.YokeStyle
                                Case 1 'Straight
                                    'G00-A8
                                    SymbolName = "StraightYoke"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Curved
                                    'G00-A8
                                    SymbolName = "CurvedYoke"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Vee
                                    'G00-A8
                                    SymbolName = "VeeYoke"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Western
                                    'G00-A8
                                    SymbolName = "WesternYoke"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
        End If

        'Back Pleated (Only With Back Yokes)
        If udtStyle.CbBoxPleat Then
            ' The pleat block tests only CbBoxPleat, not BYoke, so a pleat symbol can be placed
            ' even when no yoke symbol was. It runs after the yoke block, so any yoke symbol is
            ' placed before the pleat symbol.
            Select Case udtStyle.YokeSeam
                Case 1 'Back Chest Seam
                    Select Case udtStyle.YokeStyle
                        ' Curved (2) and Vee (3) chest yokes share one curved pleat symbol.
                        ' Straight, Western and any other style use the plain chest pleat.
                        Case 2, 3 'Back pleated only  with Curved Or Vee Yokes
                            'G00-A8
                            SymbolName = "YokePleatChestCurved"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            'G00-A8
                            SymbolName = "YokePleatChest"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' A shoulder seam uses one pleat symbol whatever the yoke style.
                Case 2 '= Back Shoulder Seam
                    'G00-A8
                    SymbolName = "YokePleatShoulder"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The neckline seam is the only case that places two symbols: the neckline pleat
                ' first, then OpenBJewel, both at the same dpP0.
                Case 4 '= Back Neckline
                    'G00-A8
                    SymbolName = "YokePleatNeckline"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    'G00-A8
                    SymbolName = "OpenBJewel"
                    'G00-Back Pleat point
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Armscye seams 3 and 5 repeat the yoke block's Dolman split, so pleat symbols
                ' line up with the yoke symbols chosen above.
                Case 3, 5 '= Back Curved Armscye Seam
                    Select Case udtStyleText.UStyle
                        Case "Dolman"
                            Select Case udtStyle.YokeStyle
                                ' Curved and Vee dolman yokes use the curved dolman pleat, and
                                ' every other style uses the plain dolman pleat.
                                Case 2, 3 'Back Pleated Dolman Curved Or Vee Yoke
                                    'G00-A8
                                    SymbolName = "YokePleatDolmanCurved"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    'G00-A8
                                    SymbolName = "YokePleatDolman"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case Else
                            Select Case udtStyle.YokeStyle
                                ' The same curved-versus-plain choice as for dolman, here for
                                ' non-dolman armscye pleats.
                                Case 2, 3 'Back Pleated Curved Or Vee Yoke
                                    'G00-A8
                                    SymbolName = "YokePleatArmscyeCurved"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    'G00-A8
                                    SymbolName = "YokePleatArmscye"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
        End If
    End Sub

End Module
