' Builds the back-view sketch of a jacket or a jumpsuit on the shared gsDrawBackCAD canvas by
' stacking named drawing symbols, each placed at the common anchor dpP0, chosen from the fields of
' udtStyle and udtStyleText. Each builder hides and clears the canvas, then lays down the armhole,
' then the style lines for the chosen style. It then delegates side shape, hem, darts, neckline
' and sleeves to the other Get…BackDrawing routines, deselects, and zooms to fit before showing
' the canvas. SymbolName is module-level scratch state that is overwritten before every placement
' call, so only its value at the moment of the call matters.
Partial Module modDrawingsBack

    Friend Sub GetJacketBackDrawing()
        ' Computes iLength once so every length-dependent choice below agrees. Value 3 selects the
        ' long symbols and 2 the knee symbols. Cape, Hooded Wrap, Trench Coat and the kick pleat
        ' treat any other value as short, while the other branches simply add nothing for it.
        iLength = GetDrawingLength()

        ' The canvas stays hidden while symbols accumulate and is shown only after the final zoom,
        ' so nothing is displayed in a partly built state.
        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()

        ' Sleeve styles 6 and 7 force the Classic armhole whatever ArmholeType says. For all other
        ' sleeve styles, an ArmholeType outside 1–5 places no armhole symbol at all.
        If udtStyle.SleeveStyle = 7 Or udtStyle.SleeveStyle = 6 Then
            SymbolName = "Classic"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        Else
            Select Case udtStyle.ArmholeType
                Case 1 'Classic
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2 'Casual
                    ' A casual armhole on a Jeans style is drawn as Classic; every other style
                    ' keeps the Casual symbol.
                    Select Case udtStyleText.UStyle
                        Case "Jeans"
                            SymbolName = "Classic"
                        Case Else
                            SymbolName = "Casual"
                    End Select
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3 '3/4 Or Straight Arm
                    SymbolName = "StraightArm"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4 'Sleeveless
                    SymbolName = "Sleeveless"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 5 'Straight Arm
                    SymbolName = "StraightArm"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If


        'Draw Body Style Lines
        Select Case udtStyleText.UStyle
            Case "Side Placket"
                ' The short placket line is always drawn first. For knee or long lengths an extra
                ' symbol is added on top of it rather than replacing it, so a long placket shows
                ' both symbols.
                SymbolName = "SsPlacketShort"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3
                        SymbolName = "SsPlacketLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SsPlacketKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Blazer"
                SymbolName = "PanelStyleLine"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' HemlineSweep values 1 and 2 take identical branches; any other sweep value, or a
                ' short length, leaves only the panel style line.
                Select Case udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 2
                                SymbolName = "PanelKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PanelLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 2
                                SymbolName = "PanelKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PanelLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Cape"

                ' Each cape length places a matching pair: the cape outline plus the flared hem of
                ' the same length.
                Select Case iLength

                    Case 3 'Long
                        SymbolName = "CapeLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredHemLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2 'Knee
                        SymbolName = "CapeKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredHemKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else 'Short
                        SymbolName = "CapeShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredHemShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
            Case "Dolman"
                ' Dolman stacks the Kimono symbol over its own; the jumpsuit builder places the
                ' same two symbols in the opposite order.
                SymbolName = "Dolman"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Jeans"
                SymbolName = "JeansJacketBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Bolero"
                SymbolName = "BoleroBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Panel"
                ' Same panel logic as the Blazer branch, so a change to one usually needs the same
                ' change in the other.
                SymbolName = "PanelStyleLine"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 2
                                SymbolName = "PanelKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PanelLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 2
                                SymbolName = "PanelKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PanelLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Poncho"
                SymbolName = "Poncho"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Hooded Wrap"
                Select Case iLength
                    Case 2
                        SymbolName = "HoodedWrapBackKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HoodedWrapBackLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HoodedWrapBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Trench Coat"
                Select Case iLength
                    Case 2
                        SymbolName = "TrenchCoatBackKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TrenchCoatBackLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "TrenchCoatBackShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Tail Coat"
                ' Tail Coat draws the upper side and waistline for the fit, then the tail itself
                ' for the same fit. A WaistFit outside 1–3 skips both and leaves no body lines.
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SemiFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedTailCoatBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SemiFittedTailCoatBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedTailCoatBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Peplum"

                ' Peplum begins with the same fit-based upper side and waistline as Tail Coat,
                ' then adds the optional belt and the peplum variant on top.
                Select Case udtStyle.WaistFit
                    Case 1 'fitted
                        SymbolName = "FittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'semi-fitted
                        SymbolName = "SemiFittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SemiFittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'unfitted
                        SymbolName = "UnfittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedWaistline"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                'waist band?
                Select Case udtStyle.BeltedBack
                    ' The belt is added only when BeltedBack is True; a False value falls through
                    ' with no symbol.
                    Case True

                        Select Case udtStyle.WaistFit

                            Case 1 'Fitted
                                SymbolName = "FittedPeplumBelt"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Semi-Fitted
                                SymbolName = "SemiFittedPeplumBelt"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'Unfitted
                                SymbolName = "UnfittedPeplumBelt"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                '****************************************************************************************************************************************
                'Peplum Types
                Select Case udtStyleText.PeplumStyle
                    Case "Split"
                        Select Case udtStyle.WaistFit
                            Case 1 'fitted
                                SymbolName = "FittedSplitPeplumBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'semi-fitted
                                SymbolName = "SemiFittedSplitPeplumBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'unfitted
                                SymbolName = "UnfittedSplitPeplumBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Waistband"

                        Select Case udtStyle.WaistFit

                            Case 1 'Fitted
                                SymbolName = "FittedWaistband"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Semi-Fitted
                                SymbolName = "SemiFittedWaistband"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'Unfitted
                                SymbolName = "UnfittedWaistband"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select
                '*****************************************************************************************************************************************************************

        End Select
        'End Back Style Lines

        'Add Back Kick Pleat
        If udtStyle.BKickPleat = True Then
            Select Case iLength
                Case 2
                    SymbolName = "KickPleatKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "KickPleatLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "KickPleatShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        'End of Back Kick Pleat
        Select Case udtStyleText.UStyle
            ' Side shape and hem shape are added only for the listed styles. For example, Side
            ' Placket gets its placket symbols above and then also the generic side and hem, while
            ' Cape, Jeans, Bolero, Poncho, Hooded Wrap and Tail Coat rely entirely on their own
            ' symbols.
            Case "Classic", "Box", "Side Placket", "Cardigan", "Panel", "Blazer", "Raglan", "Warm Up", "Oversized", "Dolman", "Kimono", "Casual"
                GetSideShapeBackDrawing()
                GetHemShapeBackDrawing()
            Case "Peplum"
                ' A Peplum with PeplumStyle "Split" or "Waistband" skips both calls. Any other
                ' value, including an empty one, gets the generic side and hem.
                If udtStyleText.PeplumStyle <> "Split" And udtStyleText.PeplumStyle <> "Waistband" Then
                    GetSideShapeBackDrawing()
                    GetHemShapeBackDrawing()
                End If
            Case "Trench Coat"
                ' Trench Coat takes the generic hem but not the side shape, since its own symbols
                ' already drew the sides.
                GetHemShapeBackDrawing()
        End Select


        Select Case udtStyleText.UStyle
            ' Back darts apply only to the listed styles. Note that Tail Coat and Peplum get darts
            ' even though they take no generic side shape in the list above.
            Case "Classic", "Box", "Blazer", "Dolman", "Kimono", "Raglan", "Cardigan", "Peplum", "Tail Coat", "Side Placket"

                GetBackDartsDrawing()

        End Select

        Select Case udtStyleText.UStyle
            ' Bolero and Hooded Wrap get no neckline call; their back symbols are drawn without
            ' the generic neckline. Every other style, including ones not named anywhere above,
            ' does get it.
            Case "Bolero", "Hooded Wrap"
            Case Else
                GetNecklineBackDrawing()

        End Select


        ' HemlineTreatment is drawn only for values above zero. Zero, and any negative value,
        ' means no treatment symbol.
        If udtStyle.HemlineTreatment > 0 Then
            GetHemlineTreatment()
        End If

        ' Sleeves are added after every body symbol; a SleeveStyle of zero or below leaves the
        ' armhole without a sleeve.
        If udtStyle.SleeveStyle > 0 Then
            GetSleeveBackDrawing()
        End If

        ' The result of DeSelectAll is kept in the shared ReturnVal but not checked here. Clearing
        ' the selection leaves the finished drawing without highlighted symbols.
        ReturnVal = gsDrawBackCAD.DeSelectAll()

        ' ZoomAllTool runs once while the canvas is hidden and again right after it is shown, so
        ' the view is fitted to the complete drawing in both states.
        gsDrawBackCAD.ZoomAllTool()
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()

    End Sub

    ''' <summary>
    ''' Unlike the jacket builder, this routine does not call GetDrawingLength and makes no
    ''' length-based choices; the leg and pant parts come from the delegated routines.
    ''' </summary>
    Friend Sub GetJumpsuitBackDrawing()

        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()

        'Draw Armhole
        If udtStyle.SleeveStyle = 7 Or udtStyle.SleeveStyle = 6 Then
            SymbolName = "Classic"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        Else
            Select Case udtStyle.ArmholeType
                Case 1 'Classic
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2 'Casual
                    SymbolName = "Casual"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3 '3/4 Or Straight Arm
                    If udtStyleText.UStyle = "Leotard" Or udtStyleText.UStyle = "Bodysuit" Then
                        SymbolName = "Classic"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "StraightArm"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case 4 'Sleeveless
                    SymbolName = "Sleeveless"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 5 'Straight Arm
                    SymbolName = "StraightArm"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select
        End If


        Select Case udtStyleText.UStyle
            ' Here Kimono is placed before Dolman, the reverse of the jacket order. A Dolman
            ' therefore always shows both symbols.
            Case Is = "Dolman"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Kimono"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case Is = "Overalls"


                ' Overalls draws its own back outline plus a crotch symbol. It also gets the
                ' BackCrotch line below, because only Leotard skips that step.
                SymbolName = "OverallsBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)


            Case Is = "Leotard"

                ' Leotard uses the fitted upper side and then its own leg-style routine in place
                ' of the crotch line and pants that every other style gets.
                SymbolName = "FittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Call GetLeotardLegStyleBackDrawing()

        End Select

        'Draw Side and Hem
        Select Case udtStyleText.UStyle
            ' Only the listed styles get a generic side shape. No generic hem is drawn for any
            ' jumpsuit style, since the pant routine below completes the lower part.
            Case "Classic", "Tee Shirt", "Tank", "Dolman", "Kimono", "Oversized", "Raglan", "Bodysuit"
                GetSideShapeBackDrawing()


        End Select

        Select Case udtStyleText.UStyle
            ' Bodysuit and Oversized are in the side-shape list but not here, so they get side
            ' shaping without darts.
            Case "Classic", "Tee Shirt", "Tank", "Dolman", "Kimono", "Raglan"

                GetBackDartsDrawing()
        End Select

        'Draw Crotch Line
        If udtStyleText.UStyle <> "Leotard" Then


            SymbolName = "BackCrotch"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End If
        'Draw Neckline
        Select Case udtStyle.BClosure
            Case 0, 2 'halter,off the shoulder, lift & separate
                If udtStyleText.UStyle <> "Overalls" Then
                    GetJumpsuitNecklineBackDrawing()
                End If

            Case Else
                If udtStyleText.UStyle <> "Overalls" Then
                    GetNecklineBackDrawing()
                End If

        End Select

        'draw back pants
        If udtStyleText.UStyle <> "Leotard" Then
            GetJumpsuitPantsBackDrawing()
        End If

        'updated drawing with sleeves
        If udtStyle.SleeveStyle > 0 Then
            GetSleeveBackDrawing()
        End If


        ' The same finishing order as the jacket builder: deselect, zoom, show, then zoom again
        ' now that the canvas is visible.
        ReturnVal = gsDrawBackCAD.DeSelectAll()
        gsDrawBackCAD.ZoomAllTool()
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()

    End Sub

End Module
