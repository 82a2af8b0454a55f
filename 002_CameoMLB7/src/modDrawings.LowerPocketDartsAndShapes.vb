' Picks named drawing symbols for lower pockets, front darts or pleats, side seams and hems from
' the current style records, and passes each name with dpP0 to PlaceDrawingSymbolBP. Each routine
' is a tree of nested Select Case blocks over fields of udtStyle, udtStyleText, udtSetting or
' giGarmentType, so one combination of settings can give zero, one or several placements, always
' in a fixed order. Every placement first writes the shared SymbolName. Four routines also
' overwrite the shared iLength on entry: three from GetDrawingLength and the pant routine from
' udtStyle.PantLenOption, so iLength holds whatever the routine run last put there. Where a Select
' Case has no Case Else, a value outside its listed cases places nothing and raises no error.
Imports DevExpress.XtraEditors
Imports System.Math
Partial Module modDrawings

    ''' <summary>
    ''' Chooses at most one lower pocket symbol by matching the pocket's display text in
    ''' udtStyleText.LPocket, not a numeric code. A text that matches none of the listed labels
    ''' places no pocket at all.
    ''' </summary>
    Friend Sub GetLowerPocketDrawing()

        Select Case udtStyleText.LPocket

            ' Zip Pouch, Welt and Slash each use a single symbol whatever the waist fit, so they
            ' skip the WaistFit lookup that every later label needs.
            Case "Zip Pouch"

                SymbolName = "LZipPouch"

                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Welt"

                SymbolName = "LWelt"

                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Slash"

                SymbolName = "SlashPocket"

                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' From here on each label has three variants keyed on udtStyle.WaistFit. The symbol
            ' has no fit prefix for 1, a SemiFitted prefix for 2 and an Unfitted prefix for 3. Any
            ' other WaistFit value places no pocket for the label.
            Case "Front Hip"

                Select Case udtStyle.WaistFit

                    Case 1

                        SymbolName = "JmpFrontHip"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "JmpSemiFittedFrontHip"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "JmpUnfittedFrontHip"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Both labels share the same inseam pocket symbols, so changing one of them changes
            ' both.
            Case "Inseam", "Control"

                Select Case udtStyle.WaistFit

                    Case 1

                        SymbolName = "JmpInseamPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "JmpSemiFittedInseamPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "JmpUnfittedInseamPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Trouser"

                Select Case udtStyle.WaistFit

                    Case 1

                        SymbolName = "TrouserPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "SemiFittedTrouserPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "UnfittedTrouserPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Western"

                Select Case udtStyle.WaistFit

                    Case 1

                        SymbolName = "WesternPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "SemiFittedWesternPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "UnfittedWesternPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Scoop"

                Select Case udtStyle.WaistFit

                    Case 1

                        SymbolName = "ScoopPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "SemiFittedScoopPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "UnfittedScoopPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Jeans"

                Select Case udtStyle.WaistFit

                    Case 1

                        SymbolName = "JeansPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "SemiFittedJeansPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "UnfittedJeansPocket"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

        End Select

    End Sub


    ''' <summary>
    ''' Runs two Select Case passes over udtStyle.FDarts in order. The first places the main dart or
    ''' princess line. The second adds the empire line and the princess length extensions, but only
    ''' for FDarts 1 to 4. For example, FDarts 2, ArmholeType 4, BeltedFront False, giGarmentType
    ''' other than 5, UStyle not Peplum or Tail Coat, and iLength 3 place SleevelessArmscyePrincess,
    ''' EmpirePrincess, PrincessShort, PrincessKnee and PrincessLong, in that order.
    ''' </summary>
    Friend Sub GetFrontDartsDrawing()

        ' iLength is set before either pass but is only read in the second one.
        iLength = GetDrawingLength()

        Select Case udtStyle.FDarts

            Case 0 'UpperWaistDart1 and WaistDart1...

                ' For FDarts 0 the dart count decides the symbols. A count other than 1 or 2
                ' places no darts.
                Select Case udtStyle.NumFTorsoDarts

                    Case 1

                        SymbolName = "UpperWaistDart1"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' Peplum and Tail Coat styles keep the upper waist dart but never get the
                        ' lower waist dart symbol.
                        If udtStyleText.UStyle <> "Peplum" And
                            udtStyleText.UStyle <> "Tail Coat" Then

                            SymbolName = "WaistDart1"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End If

                    ' Two darts place both numbered symbols, upper pair first and then, unless
                    ' excluded by style, the waist pair.
                    Case 2

                        SymbolName = "UpperWaistDart1"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "UpperWaistDart2"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyleText.UStyle <> "Peplum" And
                            udtStyleText.UStyle <> "Tail Coat" Then

                            SymbolName = "WaistDart1"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "WaistDart2"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End If

                End Select

            Case 1 'ShoulderPrincess

                Select Case udtStyle.CollarStyle

                    ' Collar styles 14 and 15 replace the plain shoulder princess line with the
                    ' sailor front variant.
                    Case 14,
                         15

                        SymbolName = "ShoulderPrincessSailorFront"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else

                        SymbolName = "ShoulderPrincess"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 2 'ArmscyePrincess

                ' An ArmholeType outside 1 to 4 places no princess line here, yet the second pass
                ' below may still add the empire and length symbols.
                Select Case udtStyle.ArmholeType

                    Case 1,
                         2,
                         3

                        SymbolName = "ArmscyePrincess"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4

                        SymbolName = "SleevelessArmscyePrincess"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 3 'NecklinePrincess

                ' The neckline princess line has a separate symbol for each collar group. Only
                ' collars not listed fall through to the generic NecklinePrincess.
                Select Case udtStyle.CollarStyle

                    Case 3,
                         4,
                         6,
                         29

                        SymbolName = "NeckMandarin"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 1,
                         2,
                         26

                        SymbolName = "NeckConvertible"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 5

                        SymbolName = "NeckBand"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 8,
                         10

                        SymbolName = "NeckTab"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 11,
                         24

                        SymbolName = "NeckRibbing"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 7

                        SymbolName = "NeckWingTip"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 28

                        SymbolName = "NeckHenley"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else

                        SymbolName = "NecklinePrincess"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 4 'CenterPrincess

                SymbolName = "CenterPrincess"

                PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' Second pass. FDarts 0 or any value outside 1 to 4 skips it entirely, so plain darts
        ' never get empire or length extensions.
        Select Case udtStyle.FDarts

            Case 1, 2, 3, 4 'EmpirePrincess

                ' A belted front suppresses the empire line, and through the next test it also
                ' suppresses every princess length symbol.
                If udtStyle.BeltedFront = False Then

                    SymbolName = "EmpirePrincess"

                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                End If

                ' Length extensions need all four conditions: garment type not 5, no belted front,
                ' and a style that is neither Peplum nor Tail Coat.
                If giGarmentType <> 5 And
                    udtStyle.BeltedFront = False And
                    udtStyleText.UStyle <> "Peplum" And
                    udtStyleText.UStyle <> "Tail Coat" Then
                    'PrincessShort...

                    SymbolName = "PrincessShort"

                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Length symbols stack: knee adds PrincessKnee, and long adds PrincessKnee
                    ' then PrincessLong. Any other iLength leaves only PrincessShort.
                    Select Case iLength

                        Case 2 'Knee...

                            SymbolName = "PrincessKnee"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3 'Long...

                            SymbolName = "PrincessKnee"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "PrincessLong"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Handles pant fronts. Unlike the other routines, it takes iLength straight from
    ''' udtStyle.PantLenOption on a 1 to 5 scale, not from GetDrawingLength. LDarts 1 places darts
    ''' only, LDarts 2 places pleats plus a leg-length symbol, and any other LDarts value places
    ''' nothing, so leg symbols appear only on the pleated path.
    ''' </summary>
    Friend Sub GetPantFrontDarts()

        iLength = udtStyle.PantLenOption

        Select Case udtStyle.LDarts

            Case 1 'single dart

                ' A positive SsDrop selects the hip-based dart symbols. A zero or negative value
                ' uses the plain waist dart set below.
                If udtSetting.SsDrop > 0 Then

                    Select Case udtStyle.NumFWaistDarts

                        Case 1

                            SymbolName = "HipWaistDart1"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "HipWaistDart2"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3

                            SymbolName = "HipWaistDart3"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Else 'Not Hip Sloper

                    Select Case udtStyle.NumFWaistDarts

                        Case 1

                            SymbolName = "WaistDart1"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            ' This tests the numeric udtStyle.LPocket, a different field from the
                            ' text label used by GetLowerPocketDrawing. Pocket codes 6, 7 and 9
                            ' hit an empty Case, so two waist darts place no dart symbol for those
                            ' pockets.
                            Select Case udtStyle.LPocket

                                Case 6,
                                     7,
                                     9

                                Case Else

                                    SymbolName = "WaistDart2"

                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' Three darts always place WaistDart3, whatever the pocket code, unlike
                        ' the two-dart case.
                        Case 3

                            SymbolName = "WaistDart3"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                End If

            Case 2 'pleats

                ' A pleat count other than 1 or 2 places no pleat symbol, but the leg-length
                ' selection below still runs.
                Select Case udtStyle.NumFWaistDarts

                    Case 1

                        SymbolName = "Pleats1"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "Pleats2"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

                'TrousersShorts...

                Select Case iLength

                    ' Here iLength is PantLenOption. Values 1 to 4 each map to one fixed leg
                    ' symbol, value 5 defers to the leg style, and any other value places no leg.
                    Case 1

                        SymbolName = "TrousersShorts"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "TrousersBermuda"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "TrousersKnee"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4

                        SymbolName = "TrousersCapri"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 5 'full length trousers...

                        ' The cases are listed out of numeric order, which is harmless because
                        ' Select Case matches by value. A PantLegStyle outside 1 to 5 places no
                        ' full-length leg.
                        Select Case udtStyle.PantLegStyle

                            Case 2

                                SymbolName = "TrousersTapered"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 1

                                SymbolName = "TrousersSlim"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "TrousersFlared"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 5

                                SymbolName = "TrousersBootCut"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4

                                SymbolName = "TrousersStraight"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Draws side seams through three mutually exclusive branches taken in priority order. A casing
    ''' wins over everything, then a flared sweep (HemlineSweep 2), then the straight-sweep path
    ''' keyed on WaistFit. For example, Casing False, HemlineSweep 1, WaistFit 1, SleeveStyle 13 and
    ''' iLength 3 place KimonoFittedUpperSide, FittedLowerSide, StraightKnee and StraightLong.
    ''' </summary>
    Friend Sub GetSideShapeDrawing()

        iLength = GetDrawingLength()

        ' A casing ignores the waist fit and sleeve style and always places the semi-fitted sides
        ' after the casing symbol.
        If udtStyle.Casing = True Then
            'Shirt Casing...
            SymbolName = "ShirtCasing"

            PlaceDrawingSymbolBP(SymbolName, dpP0)
            'UpperSide...
            SymbolName = "SemiFittedUpperSide"

            PlaceDrawingSymbolBP(SymbolName, dpP0)
            'LowerSide...
            SymbolName = "SemiFittedLowerSide"

            PlaceDrawingSymbolBP(SymbolName, dpP0)

        ElseIf udtStyle.HemlineSweep = 2 Then

            ' Sleeve styles 13 and 16 take the Kimono sideseam variants. Each flared length is one
            ' complete symbol, not a stack. Any iLength other than 2 or 3, including an unexpected
            ' value, falls to the short symbol.
            Select Case udtStyle.SleeveStyle

                Case 13,
                     16

                    Select Case iLength

                        Case 3 'long

                            SymbolName = "KimonoFlaredSideseamLong"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2 'knee

                            SymbolName = "KimonoFlaredSideseamKnee"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else 'short

                            SymbolName = "KimonoFlaredSideseamShort"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case Else

                    Select Case iLength

                        Case 3 'long

                            SymbolName = "FlaredSideseamLong"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2 'knee

                            SymbolName = "FlaredSideseamKnee"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else 'short

                            SymbolName = "FlaredSideseamShort"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

        Else 'Straight Sweep

            ' This is the straight-sweep path for any HemlineSweep other than 2. A WaistFit
            ' outside 1 to 3 places no side seam at all.
            Select Case udtStyle.WaistFit

                Case 1

                    ' As in the flared branch, sleeve styles 13 and 16 switch only the upper side
                    ' to its Kimono variant. The lower side and length symbols stay the same.
                    Select Case udtStyle.SleeveStyle

                        Case 13,
                            16

                            SymbolName = "KimonoFittedUpperSide"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            SymbolName = "FittedUpperSide"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                    SymbolName = "FittedLowerSide"

                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Short lengths add nothing beyond the lower side. Knee adds StraightKnee, and
                    ' long adds StraightKnee and then StraightLong, so the segments accumulate.
                    Select Case iLength

                        Case 3 'long

                            SymbolName = "StraightKnee"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "StraightLong"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2 'knee

                            SymbolName = "StraightKnee"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 2

                    Select Case udtStyle.SleeveStyle

                        Case 13,
                            16

                            SymbolName = "KimonoSemiFittedUpperSide"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            SymbolName = "SemiFittedUpperSide"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                    SymbolName = "SemiFittedLowerSide"

                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength

                        Case 3 'long

                            SymbolName = "StraightKnee"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "StraightLong"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2 'knee

                            SymbolName = "StraightKnee"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 3

                    Select Case udtStyle.SleeveStyle

                        Case 13,
                             16

                            SymbolName = "KimonoUnfittedUpperSide"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            SymbolName = "UnfittedUpperSide"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                    ' For HemShape 5 this skips the unfitted lower side and the straight
                    ' extensions. For knee and long lengths, GetHemShapeDrawing places
                    ' UnfittedLowerSide itself together with a RoundSide symbol. For short lengths
                    ' neither routine places UnfittedLowerSide.
                    If udtStyle.HemShape <> 5 Then

                        SymbolName = "UnfittedLowerSide"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength

                            Case 3 'long

                                SymbolName = "StraightKnee"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "StraightLong"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 'knee

                                SymbolName = "StraightKnee"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    End If

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Places the hem outline. udtStyle.HemShape picks the family: 5 round side, 2 shirt tail, 3
    ''' weskit, 4 round front, and anything else a plain hem. Sweep, closure or front darts then
    ''' narrow the choice, and iLength picks the length variant. In almost every family, an iLength
    ''' other than 2 or 3 falls to the short variant. For example, HemShape 4, HemlineSweep 2,
    ''' UClosure 3 and iLength 2 place only ZipRndFrontFlaredKnee.
    ''' </summary>
    Friend Sub GetHemShapeDrawing()

        iLength = GetDrawingLength()

        Select Case udtStyle.HemShape

            ' Knee and long lengths place UnfittedLowerSide before the round side symbol,
            ' complementing the skip in GetSideShapeDrawing. Short lengths place only
            ' RoundSideShort.
            Case 5

                Select Case iLength

                    Case 3 'long

                        SymbolName = "UnfittedLowerSide"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "RoundSideLong"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2 'knee

                        SymbolName = "UnfittedLowerSide"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "RoundSideKnee"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else 'short

                        SymbolName = "RoundSideShort"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' A shirt tail always places a front and a back symbol as a pair. A HemlineSweep
            ' outside 1 and 2 places neither.
            Case 2

                Select Case udtStyle.HemlineSweep

                    Case 1

                        Select Case iLength

                            Case 3 'long

                                SymbolName = "ShirtTailFrontLong"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "ShirtTailBackLong"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 'knee

                                SymbolName = "ShirtTailFrontKnee"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "ShirtTailBackKnee"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else 'short

                                SymbolName = "ShirtTailFrontShort"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "ShirtTailBackShort"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2

                        Select Case iLength

                            Case 3 'long

                                SymbolName = "ShirtTailFrontFlaredLong"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "ShirtTailBackFlaredLong"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 'knee

                                SymbolName = "ShirtTailFrontFlaredKnee"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "ShirtTailBackFlaredKnee"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else 'short

                                SymbolName = "ShirtTailFrontFlared"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "ShirtTailBackFlared"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            Case 3

                ' FDarts 1 to 4 is the same range that draws princess lines in
                ' GetFrontDartsDrawing, and it selects the gored weskit. Plain darts and unknown
                ' values use the ungored weskit.
                Select Case udtStyle.FDarts

                    Case 1, 2, 3, 4

                        Select Case iLength

                            Case 3 'long

                                SymbolName = "WeskitGoredLong"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 'knee

                                SymbolName = "WeskitGoredKnee"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else 'short

                                SymbolName = "WeskitGoredShort"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case Else

                        Select Case iLength

                            Case 3 'long

                                SymbolName = "WeskitLong"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 'knee

                                SymbolName = "WeskitKnee"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else 'short

                                SymbolName = "WeskitShort"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' A round front needs both HemlineSweep 1 or 2 and UClosure 1 to 3. Any other
            ' combination places no hem. Straight-sweep symbols spell Round and flared ones spell
            ' Rnd, so the names must be kept exactly as written.
            Case 4

                Select Case udtStyle.HemlineSweep

                    Case 1

                        Select Case udtStyle.UClosure

                            Case 1

                                Select Case iLength

                                    Case 3

                                        SymbolName = "SngRoundFrontLong"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2

                                        SymbolName = "SngRoundFrontKnee"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "SngRoundFront"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2

                                Select Case iLength

                                    Case 3 'Long...

                                        SymbolName = "DblRoundFrontLong"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2 'Knee...

                                        SymbolName = "DblRoundFrontKnee"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else 'Short...

                                        SymbolName = "DblRoundFront"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3

                                Select Case iLength

                                    Case 3 'Long...

                                        SymbolName = "ZipRoundFrontLong"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2 'Knee...

                                        SymbolName = "ZipRoundFrontKnee"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else 'Short...

                                        SymbolName = "ZipRoundFront"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    Case 2

                        Select Case udtStyle.UClosure

                            Case 1

                                Select Case iLength

                                    Case 3

                                        SymbolName = "SngRndFrontFlaredLong"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2

                                        SymbolName = "SngRndFrontFlaredKnee"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "SngRndFrontFlared"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2

                                Select Case iLength

                                    Case 3 'Long...

                                        SymbolName = "DblRndFrontFlaredLong"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2 'Knee...

                                        SymbolName = "DblRndFrontFlaredKnee"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else 'Short...

                                        SymbolName = "DblRndFrontFlared"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3

                                Select Case iLength

                                    Case 3 'Long...

                                        SymbolName = "ZipRndFrontFlaredLong"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2 'Knee...

                                        SymbolName = "ZipRndFrontFlaredKnee"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else 'Short...

                                        SymbolName = "ZipRndFrontFlared"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                End Select

            ' Covers every HemShape not handled above, including 0 and 1. The sweep picks a
            ' straight or flared hem, and a sweep outside 1 and 2 places nothing.
            Case Else

                Select Case udtStyle.HemlineSweep

                    Case 1

                        Select Case iLength

                            Case 3 'long

                                SymbolName = "StraightHemLong"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 'knee

                                SymbolName = "StraightHemKnee"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else 'short

                                SymbolName = "StraightHemShort"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2

                        ' The flared hem keeps the same length mapping: 3 long, 2 knee, and
                        ' anything else short.
                        Select Case iLength

                            Case 3 'Long...

                                SymbolName = "FlaredHemLong"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 'Knee...

                                SymbolName = "FlaredHemKnee"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else 'Short...

                                SymbolName = "FlaredHemShort"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

        End Select

    End Sub

End Module
