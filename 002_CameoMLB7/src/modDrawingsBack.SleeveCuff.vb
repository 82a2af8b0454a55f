Partial Module modDrawingsBack

    ''' <summary>
    ''' Places the back-view sleeve detail symbols for the current style: placket, straight hem,
    ''' no-cuff edge, gathers or pleats, then cuff. It does the left sleeve first, then the right
    ''' sleeve only when sleeves are not detachable. For example, with SleeveLenOption 3, placket
    ''' "Tailored", SleeveStyle 2, SleeveSeam 1, SleeveCuff 1, hem "Gathered" and not detachable, it
    ''' places eight symbols in this order: PlacketMedL, StraightHemMedL, GathersMedL,
    ''' BarrelCuffBackMedL, then PlacketMedR, StraightHemMedR, GathersMedR, BarrelCuffBackMedR.
    ''' </summary>
    Private Sub GetSleeveCuffBackDrawing()
        ' Only lengths 1 to 4 have symbols. Any other value, including 0, matches no inner Case,
        ' so nothing is placed and no error is raised.
        iLength = udtStyle.SleeveLenOption

        ' The placket choice is matched on its display text, not a code. Text other than
        ' "Tailored" or "Bias Bound" places no placket symbol.
        Select Case udtStyleText.SleevePlacket
            ' The match is on exact text. Under VB's default binary Option Compare, a different
            ' capital letter or a trailing space would miss this Case, and the placket would
            ' silently vanish. Any code that fills SleevePlacket must produce exactly this
            ' spelling.
            Case "Tailored"
                ' Every inner Select in this method reads the same iLength. It is read once from
                ' udtStyle at the top and never changed, so both sleeves always get the same
                ' length word in their symbol names: 1 gives Short, 2 Elbow, 3 Med and 4 Long.
                Select Case iLength
                    Case 1 'Short
                        SymbolName = "PlacketShortL"
                        ' SymbolName is assigned just before each call and passed straight in, so
                        ' when the method ends it holds only the last name placed. Every placement
                        ' in this method passes the same point dpP0, and nothing here moves that
                        ' point between symbols.
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'Elbow
                        SymbolName = "PlacketElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'Med
                        SymbolName = "PlacketMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'Long
                        SymbolName = "PlacketLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Bias Bound swaps in the BiasPlacket family for the same four lengths. SleevePlacket
            ' holds a single text, so a sleeve gets at most one placket symbol and never both
            ' families.
            Case "Bias Bound"
                Select Case iLength
                    Case 1 'short
                        SymbolName = "BiasPlacketShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'Elbow
                        SymbolName = "BiasPlacketElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'Med
                        SymbolName = "BiasPlacketMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'Long
                        SymbolName = "BiasPlacketLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
        ' This block does not depend on the placket choice above. For example, SleeveStyle 3,
        ' SleeveCuff 0, length 1 and hem "Pleated" place no straight hem and no no-cuff edge here,
        ' so besides any placket the left sleeve gets only PleatedShortL.
        Select Case udtStyle.SleeveStyle
            ' This Case is empty on purpose. These sleeve styles fall out of the Select, so they
            ' never get the straight hem or the no-cuff edge.
            Case 1, 3, 4, 6, 7, 15

            ' Case Else catches every style code not in the skip list, such as 0, 2, 5 or 100. A
            ' new sleeve style code therefore gets the straight hem by default unless it is added
            ' to the list above and to the matching list for the right sleeve.
            Case Else
                ' Cuff code 5 is the roll-up cuff, as the cuff select below shows, so a roll-up
                ' cuff suppresses the straight hem. Sleeve seam 4 suppresses it too. Both
                ' conditions are simple comparisons, so the non-short-circuit And changes nothing
                ' here.
                If udtStyle.SleeveSeam <> 4 And udtStyle.SleeveCuff <> 5 Then
                    ' For example, SleeveStyle 2, SleeveSeam 1, SleeveCuff 1 and length 2 pass
                    ' both tests, so StraightHemElbowL is placed. The no-cuff test below then
                    ' fails because the cuff code is 1, and the barrel cuff is added later by the
                    ' cuff select.
                    Select Case iLength
                        Case 1 'Short
                            SymbolName = "StraightHemShortL"
                            ' Within this branch the hem symbol is always placed before the
                            ' no-cuff edge, so the edge lands after the hem in placement order.
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Elbow
                            SymbolName = "StraightHemElbowL"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Med
                            SymbolName = "StraightHemMedL"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Long
                            SymbolName = "StraightHemLongL"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' The no-cuff edge sits inside the straight-hem test. It is drawn only when
                    ' there is no cuff (code 0) and a straight hem was also drawn. It is never
                    ' drawn for the skipped sleeve styles or for seam 4.
                    If udtStyle.SleeveCuff = 0 Then
                        ' For example, SleeveStyle 2, SleeveSeam 0, SleeveCuff 0 and length 4
                        ' place StraightHemLongL and then NoCuffLongL. Changing SleeveSeam to 4
                        ' drops both, and the cuff select later places nothing for code 0, so that
                        ' sleeve end gets no symbol at all.
                        Select Case iLength
                            Case 1 'Short
                                SymbolName = "NoCuffShortL"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Elbow
                                SymbolName = "NoCuffElbowL"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'Med
                                SymbolName = "NoCuffMedL"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'Long
                                SymbolName = "NoCuffLongL"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                End If
        End Select

        ' Gathers and pleats are exclusive because they are matched on one text value. Any other
        ' hem shape text places nothing here.
        Select Case udtStyleText.SleeveHemShape
            ' This branch comes after the hem block, so any gathers follow the straight hem and
            ' no-cuff edge in placement order and come before any cuff symbol.
            Case "Gathered"
                ' Sleeve style 100 skips the gathers only. It is not in the skip list above, so it
                ' can still get a straight hem, and "Pleated" has no such check.
                If udtStyle.SleeveStyle <> 100 Then
                    ' For example, SleeveStyle 100, SleeveSeam 1, SleeveCuff 0, length 3 and hem
                    ' "Gathered" place StraightHemMedL and NoCuffMedL but no GathersMedL.
                    Select Case iLength
                        Case 1  'short
                            SymbolName = "GathersShortL"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2  'elbow
                            SymbolName = "GathersElbowL"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3  'med
                            SymbolName = "GathersMedL"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' This unlabelled Case is the long length and uses the Long suffix, like
                        ' Case 4 in every other family.
                        Case 4
                            SymbolName = "GathersLongL"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' Pleats are placed for every sleeve style, unlike gathers.
            Case "Pleated"
                ' Pleats ignore sleeve style, seam and cuff. For example, skipped style 7 with
                ' roll-up cuff code 5 at length 2 still places PleatedElbowL, followed later by
                ' RollUpCuffElbowL.
                Select Case iLength
                    Case 1
                        SymbolName = "PleatedShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PleatedElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PleatedMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PleatedLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' Each cuff code maps to one symbol family. Code 0 has no Case here because the no-cuff
        ' edge above handles it, and any code not listed places no cuff symbol. The Cases are not
        ' in numeric order; only the matching one runs, so their order has no effect.
        Select Case udtStyle.SleeveCuff   'cuff style
            ' Code 1 is the barrel family. The cuff symbol is chosen from SleeveCuff and iLength
            ' alone, not from sleeve style or seam, so a skipped style or seam 4 still gets its
            ' cuff.
            Case 1
                Select Case iLength
                    Case 1
                        ' Only the barrel and shirt cuff families carry "Back" in their symbol
                        ' names. Keep the names exactly as written, since they must match the
                        ' stored symbols.
                        SymbolName = "BarrelCuffBackShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BarrelCuffBackElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BarrelCuffBackMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BarrelCuffBackLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 11 gives the shirt cuff family. A new cuff code needs one Case here and a
            ' matching Case in the right-sleeve select, each with all four lengths, or one side
            ' will lack it.
            Case 11
                Select Case iLength
                    Case 1
                        SymbolName = "ShirtCuffBackShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShirtCuffBackElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ShirtCuffBackMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShirtCuffBackLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 7 gives the angled cuff. SleeveCuff and SleeveStyle are separate fields tested
            ' in separate Selects, so cuff 7 has nothing to do with the skipped sleeve style 7.
            Case 7
                Select Case iLength
                    Case 1
                        SymbolName = "AngledCuffShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "AngledCuffElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "AngledCuffMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "AngledCuffLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 9 gives the tab cuff. Each name here joins family, length word and side letter.
            ' For example, TabCuff + Med + L gives TabCuffMedL for length 3.
            Case 9
                Select Case iLength
                    Case 1
                        SymbolName = "TabCuffShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TabCuffElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TabCuffMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "TabCuffLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 2 gives the French cuff, and code 8 below gives the separate mock French
            ' family. Swapping the two codes would change which drawing appears.
            Case 2
                Select Case iLength
                    Case 1
                        SymbolName = "FrenchCuffShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FrenchCuffElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FrenchCuffMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "FrenchCuffLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' For example, SleeveCuff 8, SleeveStyle 6 and length 1 place MockFrenchCuffShortL
            ' with no straight hem before it, because style 6 is in the skip list.
            Case 8
                Select Case iLength
                    Case 1
                        SymbolName = "MockFrenchCuffShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "MockFrenchCuffElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "MockFrenchCuffMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "MockFrenchCuffLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 3 gives the knit cuff, which is a separate symbol set from the rib cuff at code
            ' 10.
            Case 3
                Select Case iLength
                    Case 1
                        SymbolName = "KnitCuffShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "KnitCuffElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "KnitCuffMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "KnitCuffLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 4 gives the western cuff. A length outside 1 to 4 still reaches this Case but
            ' places nothing, because the inner Select has no Case Else.
            Case 4
                Select Case iLength
                    Case 1
                        SymbolName = "WesternCuffShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WesternCuffElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WesternCuffMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WesternCuffLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' A roll-up cuff is still drawn here even though it suppressed the straight hem above,
            ' so the roll-up symbol stands alone at the sleeve end.
            Case 5
                ' For example, SleeveCuff 5, SleeveStyle 2 and length 4 skip the straight hem. The
                ' no-cuff test sits inside that skipped branch, so the edge is skipped too, and
                ' RollUpCuffLongL is the only sleeve-end symbol.
                Select Case iLength
                    Case 1
                        SymbolName = "RollUpCuffShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RollUpCuffElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RollUpCuffMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RollUpCuffLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 6 gives the wing cuff. If two Cases named the same code, only the first would
            ' ever run, so each cuff code must appear only once in this Select.
            Case 6
                Select Case iLength
                    Case 1
                        SymbolName = "WingCuffShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WingCuffElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WingCuffMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WingCuffLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 10 gives the rib cuff and is the last family checked. A code such as 12 matches
            ' no Case, so that sleeve gets no cuff symbol, and it gets no no-cuff edge either,
            ' because the edge needs code 0.
            Case 10
                Select Case iLength
                    Case 1
                        SymbolName = "RibCuffShortL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RibCuffElbowL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RibCuffMedL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RibCuffLongL"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
        ' The right sleeve repeats the left sleeve's rules and order exactly, with "R" in place of
        ' "L" in each symbol name. Any change to a rule above must be made here too, or the two
        ' sleeves will differ. A detachable sleeve gets left-side symbols only.
        If udtStyle.SleeveDetachable = False Then
            ' The right side reuses SleevePlacket and iLength exactly as read for the left, so
            ' both sleeves always match in placket family and length.
            Select Case udtStyleText.SleevePlacket
                Case "Tailored"
                    Select Case iLength
                        Case 1 'short
                            SymbolName = "PlacketShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Elbow
                            SymbolName = "PlacketElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Med
                            SymbolName = "PlacketMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Long
                            SymbolName = "PlacketLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Bias Bound"
                    Select Case iLength
                        Case 1 'short
                            SymbolName = "BiasPlacketShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Elbow
                            SymbolName = "BiasPlacketElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Med
                            SymbolName = "BiasPlacketMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Long
                            SymbolName = "BiasPlacketLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            ' For example, with SleeveDetachable False, SleeveStyle 15 and SleeveCuff 0, neither
            ' sleeve gets a straight hem or a no-cuff edge, because style 15 is skipped here just
            ' as on the left.
            Select Case udtStyle.SleeveStyle
                ' Same empty skip group as the left sleeve; these styles get no straight hem or
                ' no-cuff edge.
                Case 1, 3, 4, 6, 7, 15

                Case Else
                    ' Same rule as the left sleeve: roll-up cuff (5) or seam 4 suppresses the
                    ' straight hem.
                    If udtStyle.SleeveSeam <> 4 And udtStyle.SleeveCuff <> 5 Then
                        ' The seam and cuff fields are read again here rather than reusing the
                        ' left result. Nothing between the two tests changes them, so both sides
                        ' reach the same outcome.
                        Select Case iLength
                            Case 1 'Short
                                SymbolName = "StraightHemShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Elbow
                                SymbolName = "StraightHemElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'Med
                                SymbolName = "StraightHemMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'Long
                                SymbolName = "StraightHemLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' Same rule as the left sleeve: no-cuff edge only when there is no cuff
                        ' and the straight hem was drawn.
                        If udtStyle.SleeveCuff = 0 Then
                            ' As on the left, a nonzero cuff code here leaves the right sleeve end
                            ' to the cuff select below.
                            Select Case iLength
                                Case 1 'Short
                                    SymbolName = "NoCuffShortR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Elbow
                                    SymbolName = "NoCuffElbowR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Med
                                    SymbolName = "NoCuffMedR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Long
                                    SymbolName = "NoCuffLongR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    End If
            End Select

            ' Right-side gathers or pleats are placed after the right hem symbols and before the
            ' right cuff, in the same order as on the left.
            Select Case udtStyleText.SleeveHemShape
                Case "Gathered"

                    ' Same rule as the left sleeve: style 100 gets no gathers.
                    If udtStyle.SleeveStyle <> 100 Then
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "GathersShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "GathersElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'med
                                SymbolName = "GathersMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "GathersLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                ' As on the left, right-side pleats are not limited by sleeve style.
                Case "Pleated"
                    Select Case iLength
                        Case 1
                            SymbolName = "PleatedShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PleatedElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PleatedMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "PleatedLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' Same code-to-family mapping as the left sleeve; unlisted codes and code 0 place
            ' nothing here.
            Select Case udtStyle.SleeveCuff   'cuff style
                ' The example in the summary ends here: SleeveCuff 1 with length 3 places
                ' BarrelCuffBackMedR as its eighth and last symbol.
                Case 1
                    Select Case iLength
                        Case 1
                            SymbolName = "BarrelCuffBackShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BarrelCuffBackElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "BarrelCuffBackMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "BarrelCuffBackLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The Case order follows the left side exactly (1, 11, 7, 9, 2, 8, 3, 4, 5, 6,
                ' 10), so the two blocks can be compared line for line when editing.
                Case 11
                    Select Case iLength
                        Case 1
                            SymbolName = "ShirtCuffBackShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "ShirtCuffBackElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ShirtCuffBackMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "ShirtCuffBackLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 7
                    Select Case iLength
                        Case 1
                            SymbolName = "AngledCuffShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "AngledCuffElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "AngledCuffMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "AngledCuffLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The tab cuff on the right uses the same code 9 as on the left, so one SleeveCuff
                ' value always gives both sleeves the same family.
                Case 9
                    Select Case iLength
                        Case 1
                            SymbolName = "TabCuffShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TabCuffElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "TabCuffMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "TabCuffLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    Select Case iLength
                        Case 1
                            SymbolName = "FrenchCuffShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FrenchCuffElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "FrenchCuffMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "FrenchCuffLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Code 8 on this side gives the right-hand mock French cuff, the counterpart of
                ' MockFrenchCuffShortL through MockFrenchCuffLongL on the left.
                Case 8
                    Select Case iLength
                        Case 1
                            SymbolName = "MockFrenchCuffShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "MockFrenchCuffElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "MockFrenchCuffMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "MockFrenchCuffLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3
                    Select Case iLength
                        Case 1
                            SymbolName = "KnitCuffShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "KnitCuffElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "KnitCuffMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "KnitCuffLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 4
                    Select Case iLength
                        Case 1
                            SymbolName = "WesternCuffShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "WesternCuffElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "WesternCuffMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "WesternCuffLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The roll-up cuff is placed on the right just as on the left, again with no
                ' straight hem or no-cuff edge before it on this side.
                Case 5
                    Select Case iLength
                        Case 1
                            SymbolName = "RollUpCuffShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "RollUpCuffElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "RollUpCuffMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "RollUpCuffLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 6
                    Select Case iLength
                        Case 1
                            SymbolName = "WingCuffShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "WingCuffElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "WingCuffMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "WingCuffLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Code 10 is the last right-side family. Any other nonzero code falls through here
                ' and places no right cuff.
                Case 10
                    Select Case iLength
                        Case 1
                            SymbolName = "RibCuffShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "RibCuffElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "RibCuffMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "RibCuffLongR"
                            ' Length 4 with code 10 places RibCuffLongR, the last symbol this
                            ' method can place. The method returns nothing and reports nothing
                            ' about which symbols, if any, it placed.
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

        End If
    End Sub
End Module
