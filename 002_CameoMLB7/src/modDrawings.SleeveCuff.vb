Option Strict Off
Option Explicit On

Partial Module modDrawings

#Region "Cameo Functional Block"
    ''' <summary>
    ''' Places the hem, no-cuff, gathers and cuff symbols for the right sleeve, then the same groups
    ''' for the left unless the sleeve is detachable. Every symbol goes to the same point dpP0, so
    ''' the side is chosen only by the R or L at the end of the name. Each group picks its name from
    ''' iLength. A length outside 1 to 4 places nothing for that group and raises no error.
    ''' </summary>
    Private Sub GetSleeveCuffDrawing()

        'add Long, elbow, med, short length styles to cuff & hem styles as set in sleeve pattern
        'RollUpCuff, WingCuff, NoCuffNoHem, FlatSeamHem, FrenchSeam, FielSeam, NoCloseHem
        'iLength as Integer and Case Statements (rather than if thens)

        iLength = udtStyle.SleeveLenOption  'lndex = 1 is short
        '                                    '            = 2 is elbow
        '                                    '            = 3 is medium
        '                                    '            = 4 is long

        Select Case udtStyle.SleeveStyle
            ' These styles skip only the straight hem and no-cuff symbols. The gathers and cuff
            ' groups below have no style test of their own and still run for them.
            Case 1, 3, 4, 6, 7, 15 'no hem or cuff for short unfinished), short straight hem, sleeveless or knit short with no cuff
                Exit Select 'sleeveless has no cuffs, not unfinished

            Case Else
                ' Seam 4 or cuff 5 leaves out both the straight hem and the no-cuff symbol. Cuff 5
                ' still gets its RollUpCuff symbol from the cuff group below, so it ends up with a
                ' cuff symbol but no hem.
                If udtStyle.SleeveSeam <> 4 And udtStyle.SleeveCuff <> 5 Then 'seam placement is not outside edge and cuff is not knit option
                    ' Only lengths 1 to 4 have a symbol. Any other SleeveLenOption drops straight
                    ' through every length Select in this routine.
                    Select Case iLength
                        Case 1 'symbols for short cases shown here
                            SymbolName = "StraightHemShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "StraightHemElbowR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "StraightHemMedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightHemLongR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    'makes sure whole sleeve is not without cuff before placing no cuff symbol
                    If udtStyle.SleeveCuff = 0 Then
                        ' The no-cuff symbol is reached only when cuff is 0 and the seam and cuff
                        ' test above has passed, so seam 4 suppresses it as well.
                        Select Case iLength
                            Case 1 'symbols for short cases shown here
                                SymbolName = "NoCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "NoCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "NoCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "NoCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                End If
        End Select


        ' Style 100 gets no right-hand gathers. The left gathers test does not check the style.
        If udtStyle.SleeveStyle <> 100 Then 'Not a Sleeveless jacket
            Select Case udtStyle.SleeveHemShape
                ' Gathers are placed even when the cuff group below also places a cuff symbol for
                ' the same sleeve.
                Case 3 'Gather Open hemline shapes for HggsTransfer part, can't Select from textbox 1-4,5-7 Cuff
                    '                   Gathers cannot hold a placket cuff!!!
                    Select Case iLength
                        Case 1 'symbols for short cases shown here
                            SymbolName = "GathersShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "GathersElbowR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "GathersMedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "GathersLongR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If


        ' The cuff group has no style test. Cuff 0, and any code not listed, place no cuff symbol.
        ' Codes 1, 7, 9 and 11 share the barrel symbols, so a code that needs its own drawing must
        ' be taken out of that list.
        Select Case udtStyle.SleeveCuff
            ' The right-hand symbols are placed before any left-hand ones, and each group is
            ' placed in this fixed order: hem, no-cuff, gathers, cuff.
            Case 1, 7, 9, 11 'from text box - Case 1 BarrelCuff, 7,9, &  11 from opt Cuff on frmStyle
                Select Case iLength
                    Case 1 'symbols for short cases shown here
                        SymbolName = "BarrelCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BarrelCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BarrelCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BarrelCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 2
                Select Case iLength
                    Case 1 'symbols for short cases shown here
                        SymbolName = "FrenchCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FrenchCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FrenchCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "FrenchCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 8
                Select Case iLength
                    Case 1 'symbols for short cases shown here
                        SymbolName = "MockFrenchCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "MockFrenchCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "MockFrenchCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "MockFrenchCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 3
                Select Case iLength
                    Case 1 'symbols for short cases shown here
                        SymbolName = "KnitCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "KnitCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "KnitCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "KnitCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 4
                Select Case iLength
                    Case 1 'symbols for short cases shown here
                        SymbolName = "WesternCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WesternCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WesternCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WesternCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 5
                Select Case iLength
                    Case 1 'symbols for short cases shown here
                        SymbolName = "RollUpCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RollUpCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RollUpCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RollUpCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 6
                Select Case iLength
                    Case 1 'symbols for short cases shown here
                        SymbolName = "WingCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WingCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WingCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WingCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 10
                Select Case iLength
                    Case 1 'symbols for short cases shown here
                        SymbolName = "RibCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RibCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RibCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RibCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' A detachable sleeve gets only the right-hand symbols, so everything from here to the end
        ' is left-side only. The left side is not a mirror of the right. Styles 9 and 100, style
        ' -1 and the gathers test all differ from the right side, so check any change on one side
        ' against the other.
        If udtStyle.SleeveDetachable = False Then 'If detachable we just put out the right and no left symbol
            ' Style -1 skips only the left hem and no-cuff block. The left gathers and cuff groups
            ' below are outside this If and still run for it.
            If udtStyle.SleeveStyle <> -1 Then 'From radio button on Style form, no left for sleeveless
                Select Case udtStyle.SleeveStyle
                    Case 1, 3, 4, 6, 7, 15 'no hem or cuff for short unfinished), short straight hem, sleeveless or knit short with no cuff
                        Exit Select 'sleeveless has no cuffs, not unfinished
                    Case Else
                        Select Case udtStyle.SleeveStyle
                            ' Styles 9 and 100 always get NoCuffLongL whatever the length, seam or
                            ' cuff, and they get no straight hem. The right side has no such case,
                            ' so there those styles go through the usual seam and cuff test.
                            Case 9, 100 'all long sleeve
                                SymbolName = "NoCuffLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' Same seam 4 and cuff 5 exclusion as the right side, applied only
                                ' to left styles other than 9 and 100.
                                If udtStyle.SleeveSeam <> 4 And udtStyle.SleeveCuff <> 5 Then 'seam placement is not outside edge and cuff is not knit option
                                    Select Case iLength
                                        Case 1 'symbols for short cases shown here
                                            SymbolName = "StraightHemShortL"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "StraightHemElbowL"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightHemMedL"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4
                                            SymbolName = "StraightHemLongL"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    'makes sure whole sleeve is not without cuff before placing no cuff symbol
                                    If udtStyle.SleeveCuff = 0 Then
                                        Select Case iLength
                                            Case 1 'symbols for short cases shown here
                                                SymbolName = "NoCuffShortL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "NoCuffElbowL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "NoCuffMedL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 4
                                                SymbolName = "NoCuffLongL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    End If
                                End If
                        End Select
                End Select
            End If


            ' The right side tests the numeric udtStyle.SleeveHemShape = 3, while this tests the
            ' text field for "Gathered" and has no style 100 check. If the two fields disagree,
            ' only one sleeve gets gathers.
            Select Case udtStyleText.SleeveHemShape
                ' Gathers and a cuff symbol are not exclusive here. A gathered hem with a cuff
                ' code set places both.
                Case "Gathered" 'Open hemline shapes for HggsTransfer part, can't Select from textbox 1-4 of Style, 5-7 Cuff
                    '                   Gathers have no cuff!!!
                    Select Case iLength
                        Case 1 'symbols for short cases shown here
                            SymbolName = "GathersShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "GathersElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "GathersMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "GathersLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            Select Case udtStyle.SleeveCuff
                ' This list of cuff codes must match the right-hand one, or only one sleeve gets a
                ' cuff symbol. For example, a code added only on the right would draw a right cuff
                ' and no left cuff.
                Case 1, 7, 9, 11 'text box - Case 1 Is  'BarrelCuff', eid frmStyle Optz7,9 & 11 are:  Opt2 is radio 8, Opt(3) radio 9, RibCuff & Opt(4)  PlasticCuff
                    Select Case iLength
                        Case 1 'symbols for short cases shown here
                            SymbolName = "BarrelCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BarrelCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "BarrelCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "BarrelCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2 ' "FrenchCuff" & Opt(5) - Radio 10 MockFrenchCuff
                    Select Case iLength
                        Case 1 'symbols for short cases shown here
                            SymbolName = "FrenchCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FrenchCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "FrenchCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "FrenchCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 8 'MOCK French Cuff
                    Select Case iLength
                        Case 1 'symbols for short cases shown here
                            SymbolName = "MockFrenchCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "MockFrenchCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "MockFrenchCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "MockFrenchCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3 'KnitCuff
                    Select Case iLength
                        Case 1 'symbols for short cases shown here
                            SymbolName = "KnitCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "KnitCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "KnitCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "KnitCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 4 'Western/ Quilter Style2
                    Select Case iLength
                        Case 1 'symbols for short cases shown here
                            SymbolName = "WesternCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "WesternCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "WesternCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "WesternCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 5 'RollUpCuff is t460, Magic Wand
                    Select Case iLength
                        Case 1 'symbols for short cases shown here
                            SymbolName = "RollUpCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "RollUpCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "RollUpCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "RollUpCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 6 'WingCuff, aka Cuff with reverse
                    Select Case iLength
                        Case 1 'symbols for short cases shown here
                            SymbolName = "WingCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "WingCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "WingCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "WingCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 10 'ribbed
                    Select Case iLength
                        Case 1 'symbols for short cases shown here
                            SymbolName = "RibCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "RibCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "RibCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "RibCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If 'if sleeve detachable

    End Sub

#End Region

End Module
