' Picks which named back-view symbols go on the back drawing, based on the current style settings.
' Each name is passed through the shared SymbolName variable to PlaceBackDrawingSymbolBP at the
' point dpP0. GetSloperBackDrawing rebuilds the back drawing for the fitting styles: it hides
' gsDrawBackCAD, clears it, places a base symbol and its darts, deselects everything and zooms to
' fit. GetBackDartsDrawing and GetSleeveBackDrawing clear nothing, so they add symbols to whatever
' the drawing already holds. The sleeve routine ends by calling GetSleeveCuffBackDrawing. iLength
' is shared state: GetSleeveBackDrawing stores the sleeve length option in it, while
' GetBackDartsDrawing only reads it, so the princess lengths there depend on whatever value was
' last stored.
Imports CADEngineCameo.NET

Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit

Imports System.Windows.Forms
Imports System.Drawing.Printing

Partial Module modDrawingsBack

    ''' <summary>
    ''' Places back dart and seam symbols in three independent passes over udtStyle.BDarts. The
    ''' first pass adds a code-specific dart, seam, vent or pleat. The second adds torso darts for
    ''' codes 0 to 4 and 7, and the third adds princess pieces for codes 5, 6, 8 and 9. The passes
    ''' do not exclude one another, so one code can add symbols from more than one pass; BDarts 4
    ''' with an ordinary collar places BCenterDarts in the first pass and then torso darts in the
    ''' second.
    ''' </summary>
    Private Sub GetBackDartsDrawing()

        ' First pass. A code outside 1 to 6, 8 and 9, such as 0 or 7, matches nothing here and
        ' falls to the empty Case Else, so only the later passes act for it.
        Select Case udtStyle.BDarts
            Case 1
                ' CollarStyle 14 or 15 drops the shoulder, neck and center darts of codes 1, 2 and
                ' 4 entirely. The armscye darts of code 3 are placed whatever the collar. Codes 5,
                ' 6 and 9 instead switch to a variant whose name ends in SailorBack for those two
                ' collar values.
                If udtStyle.CollarStyle <> 14 And udtStyle.CollarStyle <> 15 Then
                    SymbolName = "BShoulderDarts"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case 2
                If udtStyle.CollarStyle <> 14 And udtStyle.CollarStyle <> 15 Then
                    SymbolName = "BNeckDarts"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case 3
                SymbolName = "BArmscyeDarts"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 4
                If udtStyle.CollarStyle <> 14 And udtStyle.CollarStyle <> 15 Then
                    SymbolName = "BCenterDarts"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case 5
                Select Case udtStyle.CollarStyle
                    Case 14, 15
                        SymbolName = "ShoulderPrincessSailorBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ShoulderPrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 6
                ' ArmholeType 4 is tested before the collar, so SleevelessArmscyePrincess is
                ' placed even when CollarStyle is 14 or 15.
                Select Case udtStyle.ArmholeType
                    Case 4
                        SymbolName = "SleevelessArmscyePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyle.CollarStyle
                            Case 14, 15
                                SymbolName = "ArmscyePrincessSailorBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ArmscyePrincess"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' The back action pleat combines up to three symbols from three separate tests.
            ' CasualActionBack is added only when ArmholeType is 2, one of the two pleat variants
            ' is always added, and EmpirePrincess is added when ULength is 0 or 1. For example,
            ' ArmholeType 2, CollarStyle 3 and ULength 1 place CasualActionBack, BackActionPleat
            ' and EmpirePrincess in that order.
            Case 9 'back action pleat
                Select Case udtStyle.ArmholeType
                    Case 2
                        SymbolName = "CasualActionBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.CollarStyle
                    Case 14, 15
                        SymbolName = "BackActionPleatSailorBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "BackActionPleat"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.ULength
                    Case 0, 1
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' HemlineSweep 2 takes precedence over the waist fit: a sweep of 2 always gets
            ' FlaredBackVent, and WaistFit is consulted only for other sweep values.
            Case 8 'back vent
                Select Case udtStyle.HemlineSweep
                    Case 2
                        SymbolName = "FlaredBackVent"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyle.WaistFit
                            Case 3  'unfitted
                                SymbolName = "UnfittedBackVent"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'semi-fitted
                                SymbolName = "SemiFittedBackVent"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Any WaistFit other than 2 or 3, including 0 and 1, falls back to
                            ' FittedBackVent.
                            Case Else
                                SymbolName = "FittedBackVent"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case Else

        End Select

        ' Second pass. Torso darts are placed only for dart codes 0 to 4 and 7, so codes 5, 6, 8
        ' and 9 never receive them here.
        Select Case udtStyle.BDarts
            Case 0 To 4, 7

                ' A count of 2 adds the second pair of darts on top of the first rather than
                ' replacing it. Any count other than 1 or 2 places no torso darts at all.
                Select Case udtStyle.NumBTorsoDarts
                    Case 1
                        SymbolName = "UpperWaistDart1"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' The upper waist dart is always placed for a matching count, but the
                        ' lower waist dart is left off when UStyle is exactly "Peplum" or "Tail
                        ' Coat".
                        If udtStyleText.UStyle <> "Peplum" And udtStyleText.UStyle <> "Tail Coat" Then
                            SymbolName = "WaistDart1"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 2
                        SymbolName = "UpperWaistDart1"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UpperWaistDart2"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyleText.UStyle <> "Peplum" And udtStyleText.UStyle <> "Tail Coat" Then
                            SymbolName = "WaistDart1"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "WaistDart2"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            Case Else

        End Select

        ' Third pass. EmpirePrincess is skipped only when the back is belted; the princess panel
        ' test below is independent of BeltedBack.
        Select Case udtStyle.BDarts
            Case 5, 6, 8, 9
                If udtStyle.BeltedBack = False Then
                    SymbolName = "EmpirePrincess"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' Princess panels are placed only when all four conditions hold: the garment type
                ' is not 5, the front is not belted, and the style is neither Peplum nor Tail
                ' Coat.
                If giGarmentType <> 5 And udtStyle.BeltedFront = False And udtStyleText.UStyle <> "Peplum" And udtStyleText.UStyle <> "Tail Coat" Then
                    SymbolName = "PrincessShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Princess lengths build on one another. After PrincessShort, iLength 2 adds
                    ' PrincessKnee, and iLength 3 adds both PrincessKnee and PrincessLong. Any
                    ' other iLength, including 1 and 4, leaves only PrincessShort.
                    Select Case iLength
                        Case 2
                            SymbolName = "PrincessKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PrincessKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else

                    End Select

                End If
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Builds the back sloper for the three fitting styles on a freshly cleared drawing. Any other
    ''' UStyle leaves the drawing cleared and empty, but it is still deselected, zoomed and shown.
    ''' </summary>
    Friend Sub GetSloperBackDrawing()

        ' Hiding comes first and showing comes last, so the control is not visible while it is
        ' cleared and refilled. Clearing also drops any symbols earlier routines added, since
        ' those routines never clear.
        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()

        Select Case udtStyleText.UStyle
            Case "Fitting Shirt"
                SymbolName = "ShirtBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' The shirt sloper always gets one sheath waist dart, then at most one upper dart
                ' chosen by BDarts. Unlike GetBackDartsDrawing, CollarStyle is not consulted here.
                SymbolName = "SheathWaistDart1"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.BDarts
                    ' BDarts codes 1 to 4 each add one upper dart symbol to the shirt sloper; 0
                    ' and any code above 4 add none.
                    Case 1
                        SymbolName = "BShoulderDarts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BNecklineDarts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BArmscyeDarts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BCenterDarts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else

                End Select
            ' The pants sloper takes its darts from NumBWaistDarts rather than BDarts.
            Case "Fitting Pants"
                SymbolName = "PantsBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Each dart count places exactly one symbol. A count of 2 places WaistDart2 alone,
                ' not WaistDart1 followed by WaistDart2 as the torso darts do in
                ' GetBackDartsDrawing. A count of 0 or above 3 adds no dart.
                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        SymbolName = "WaistDart1"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WaistDart2"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WaistDart3"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else

                End Select
            ' The leotard sloper is a single symbol with no dart options.
            Case "Fitting Leotard"
                SymbolName = "LeotardBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case Else
        End Select

        ' The DeSelectAll result goes into the shared ReturnVal and is not examined here.
        ' ZoomAllTool is called once while the control is hidden and again after it is made
        ' visible.
        ReturnVal = gsDrawBackCAD.DeSelectAll
        gsDrawBackCAD.ZoomAllTool()
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()

    End Sub

    ''' <summary>
    ''' Adds the back sleeve symbols for udtStyle.SleeveStyle on top of the current drawing,
    ''' choosing length variants from iLength. It then always adds the cuff, even when the style
    ''' matched nothing and no sleeve was placed.
    ''' </summary>
    Friend Sub GetSleeveBackDrawing()

        ' iLength is copied from SleeveLenOption before any branch reads it. Values 1 to 4 select
        ' the symbols whose names end in Short, Elbow, Med and Long; any other value places no
        ' length-dependent symbol.
        iLength = udtStyle.SleeveLenOption

        Select Case udtStyle.SleeveStyle
            Case 2, 10, 11, 12
                ' Detachable set-in sleeves have symbols only for lengths 3 and 4. A detachable
                ' sleeve of length 1 or 2 places nothing, not even the fixed set-in sleeve.
                If udtStyle.SleeveDetachable = True Then
                    Select Case iLength
                        Case 3
                            SymbolName = "SetInConvertibleMedBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SetInConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else

                    End Select
                Else
                    Select Case iLength
                        Case 1
                            ' SleeveSeam 4 swaps the set-in sleeve for its flared counterpart of
                            ' the same length; every other seam value uses the set-in symbol.
                            Select Case udtStyle.SleeveSeam
                                Case 4
                                    SymbolName = "FlaredSleeveShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.SleeveSeam
                                Case 4
                                    SymbolName = "FlaredSleeveElbow"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInElbow"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case udtStyle.SleeveSeam
                                Case 4
                                    SymbolName = "FlaredSleeveMed"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInMed"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 4
                            Select Case udtStyle.SleeveSeam
                                Case 4
                                    SymbolName = "FlaredSleeveLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else

                    End Select
                End If
            ' Bell and bishop sleeves ignore SleeveSeam, SleeveDetachable and ArmholeType and
            ' choose only by length.
            Case 3 'bell sleeve
                Select Case iLength
                    Case 1
                        SymbolName = "BellShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BellElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BellMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BellLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else

                End Select
            Case 4  'bishop
                Select Case iLength
                    Case 1
                        SymbolName = "BishopShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BishopElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BishopMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BishopLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                End Select
            ' Styles 5, 9 and 14 draw the same base sleeve as the fixed set-in case, then add a
            ' split overlay chosen by ArmholeType. Type 1 gives the Classic variant, types 2 and 3
            ' give the Casual one, and any other type keeps just the base sleeve. For example,
            ' length 2 with SleeveSeam 4 and ArmholeType 3 places FlaredSleeveElbow and then
            ' CasualSplitElbow.
            Case 5, 9, 14
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 4
                                SymbolName = "FlaredSleeveShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 To 3
                                SymbolName = "CasualSplitShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 4
                                SymbolName = "FlaredSleeveElbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitElbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 To 3
                                SymbolName = "CasualSplitElbow"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 4
                                SymbolName = "FlaredSleeveMed"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMed"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitMed"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 To 3
                                SymbolName = "CasualSplitMed"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 4
                                SymbolName = "FlaredSleeveLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 To 3
                                SymbolName = "CasualSplitLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            ' Both cap styles place one fixed symbol and ignore iLength, SleeveSeam and
            ' ArmholeType.
            Case 7  'cap sleeve
                SymbolName = "ShortCap"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 6  'cap sleeve
                SymbolName = "Cap"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Pleated sleeves are drawn only for ArmholeType 1 to 3. Unlike styles 5, 9 and 14,
            ' the base sleeve sits inside the armhole test, so any other armhole type places no
            ' sleeve at all.
            Case 8, 17
                    Select Case udtStyle.ArmholeType
                        Case 1
                            Select Case iLength
                                Case 1
                                    Select Case udtStyle.SleeveSeam
                                        Case 4
                                            SymbolName = "FlaredSleeveShort"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SetInShort"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' The pleat overlay is always placed after the base sleeve of
                                    ' the same length.
                                    SymbolName = "ClassicPleatedShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    Select Case udtStyle.SleeveSeam
                                        Case 4
                                            SymbolName = "FlaredSleeveElbow"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SetInElbow"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "ClassicPleatedElbow"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.SleeveSeam
                                        Case 4
                                            SymbolName = "FlaredMed"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SetInMed"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "ClassicPleatedMed"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    Select Case udtStyle.SleeveSeam
                                        Case 4
                                            SymbolName = "FlaredSleeveLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SetInLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "ClassicPleatedLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                            End Select
                        ' Armhole types 2 and 3 share the Casual pleat overlays; the base sleeve
                        ' is chosen exactly as for type 1.
                        Case 2 To 3
                            Select Case iLength
                                Case 1
                                    Select Case udtStyle.SleeveSeam
                                        Case 4
                                            SymbolName = "FlaredSleeveShort"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SetInShort"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "CasualPleatedShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    Select Case udtStyle.SleeveSeam
                                        Case 4
                                            SymbolName = "FlaredSleeveElbow"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SetInElbow"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "CasualPleatedElbow"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.SleeveSeam
                                        Case 4
                                            SymbolName = "FlaredMed"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SetInMed"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "CasualPleatedMed"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    Select Case udtStyle.SleeveSeam
                                        Case 4
                                            SymbolName = "FlaredSleeveLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SetInLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "CasualPleatedLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                            End Select
                        Case Else
                    End Select
            Case 13, 16 'kimono sleeve
                ' Kimono styles branch first on UStyle: a Shrug uses set-in sleeve symbols instead
                ' of kimono ones.
                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        ' A detachable shrug sleeve places SetInConv whatever its length,
                        ' including values outside 1 to 4.
                        If udtStyle.SleeveDetachable = True Then
                            SymbolName = "SetInConv"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            ' Shrug lengths map straight to the set-in symbols; SleeveSeam is not
                            ' consulted, so there is no flared choice here.
                            Select Case iLength
                                Case 1
                                    SymbolName = "SetInShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SetInElbow"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SetInMed"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SetInLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                            End Select
                        End If
                    Case Else
                        ' Detachable kimono sleeves for other styles have symbols only for lengths
                        ' 3 and 4. Each is optionally followed by its shoulder placket symbol when
                        ' ShoulderPlacket is set.
                        If udtStyle.SleeveDetachable = True Then
                            Select Case iLength
                                Case 3
                                    SymbolName = "KimonoConvertibleMedBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    If udtStyle.ShoulderPlacket = True Then
                                        SymbolName = "SpKimonoConvMed"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If

                                Case 4
                                    SymbolName = "KimonoConvertibleBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    If udtStyle.ShoulderPlacket = True Then
                                        SymbolName = "SpKimonoConvBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case Else

                            End Select
                        Else
                            ' The fixed kimono sleeve is placed first. The shoulder placket test
                            ' below runs whether or not a length matched.
                            Select Case iLength
                                Case 1
                                    SymbolName = "KimonoShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "KimonoElbow"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KimonoMed"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KimonoLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else

                            End Select

                            ' The placket pair is chosen from SleeveLenOption directly, which
                            ' equals iLength because iLength was copied from it at the start. The
                            ' left symbol is placed before the right, and a length outside 1 to 4
                            ' adds no placket.
                            If udtStyle.ShoulderPlacket = True Then
                                Select Case udtStyle.SleeveLenOption
                                    Case 4
                                        SymbolName = "SpLeftLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "SpRightLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "SpLeftMed"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "SpRightMed"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SpLeftElbow"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "SpRightElbow"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SpLeftShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "SpRightShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                End Select
                            End If
                        End If
                End Select
            Case Else
        End Select

        ' The cuff call sits outside the style Select, so it runs for every SleeveStyle, including
        ' unmatched ones.
        GetSleeveCuffBackDrawing()

    End Sub

End Module
