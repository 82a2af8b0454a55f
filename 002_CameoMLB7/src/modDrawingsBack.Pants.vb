' Builds the back view of a pant in the back CAD drawing by choosing named symbols from the
' current style settings and placing each one through PlaceBackDrawingSymbolBP at dpP0. The
' drawing is hidden and cleared first, then filled in stages: a style-specific outline and length
' block keyed on udtStyleText.LStyle, then the hemline drawing and back darts for listed styles, a
' waist treatment, an optional gusset and the back pockets. Choices come from udtStyle fields such
' as PantLenOption, PantLegStyle, PantsHemline, CrotchCut, LClosure and LWaist. A code with no
' matching Case places nothing for that step instead of raising an error. Because the drawing is
' cleared at the start, each call rebuilds it from the current settings, and it ends by
' deselecting, zooming to fit and showing the drawing again.
Partial Module modDrawingsBack

    ''' <summary>
    ''' Get the back pant parts of the pant into the CAD drawing
    ''' </summary>

    Friend Sub GetPantsBackDrawing()
        ' Every length Select below reads this copy of PantLenOption, so iLength must be set
        ' before any symbol choice is made.
        iLength = udtStyle.PantLenOption
        ' The drawing stays hidden while it is cleared and rebuilt, and is shown again only at the
        ' end after deselecting and zooming.
        gsDrawBackCAD.Visible = False

        'clear drawing

        gsDrawBackCAD.ClearDrawing()

        'draw pant drawing based on the pant style


        Select Case udtStyleText.LStyle
            ' Ten styles share one outline path, and exact-name checks inside it add the
            ' hip-hugger curves, the jeans yoke, and the bike and chevron extras. A style string
            ' not listed in any Case of this Select places no outline symbols, but the waist,
            ' gusset and pocket steps further down still run for it.
            Case "Classic", "Classic Jeans", "Hip Huggers", "No Sideseam", "Chevron", "Stretch Yoke", "Sailor", "Bike Shorts", "Boyfriend", "No Ss Boyfriend"

                ' Classic Jeans and Hip Huggers swap the fitted side and crotch symbols for
                ' hip-hugger versions; the other eight styles use FittedLowerSide and PantCrotch.
                ' BackCrotch is placed for the whole group either way.
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerHipCurve"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "HipHuggerPantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Else
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Only Classic Jeans adds a yoke; the rest of the group places nothing here.
                Select Case udtStyleText.LStyle
                    Case "Classic Jeans"
                        SymbolName = "JeansYoke"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' With CrotchCut 2, a Trousers symbol for the length is placed in addition to the
                ' hem-length symbol chosen in the next block, not instead of it. Any other
                ' CrotchCut value skips this block.
                Select Case udtStyle.CrotchCut
                    Case 2 'crotch cut
                        ' Lengths 1 to 4 choose the trousers symbol by length alone. Only length 5
                        ' also depends on leg style, and a length or leg style outside these cases
                        ' places no trousers symbol.
                        Select Case iLength
                            Case 1
                                SymbolName = "TrousersShorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TrousersBermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TrousersKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TrousersCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 4
                                        SymbolName = "TrousersStraight"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "TrousersTapered"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "TrousersSlim"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "TrousersFlared"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "TrousersBootCut"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

                ' Hemline 3 suppresses the length symbol entirely, while any other value,
                ' including 0, places one. Example: Classic with CrotchCut 2, iLength 4,
                ' PantLegStyle 1 and hemline 0 gets TrousersCapri from the block above and
                ' SlimCapri here. With hemline 3 the same style gets only TrousersCapri.
                If udtStyle.PantsHemline <> 3 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "Shorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "Bermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "Knee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            ' At capri length each of leg styles 1 to 5 has its own symbol; any
                            ' other leg style value places no capri symbol.
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "Capri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "BootCutCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Long length follows the same leg style mapping as capri, and an
                        ' unmatched leg style again leaves the leg without a length symbol.
                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "SlackTaperedLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlackSlimLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SlackFlaredLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SlackStraightLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "BootCutLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If

                ' BikePants is added on top of whatever length symbol was chosen above.
                If udtStyleText.LStyle = "Bike Shorts" Then
                    SymbolName = "BikePants"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' Chevron adds an extra symbol only for leg styles 1, 3 and 5; leg styles 2 and 4
                ' add nothing here.
                If udtStyleText.LStyle = "Chevron" Then
                    Select Case udtStyle.PantLegStyle
                        Case 1
                            SymbolName = "ChevronSlim"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ChevronFlared"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "ChevronBootCut"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' LClosure 11 adds SsPlacketFitted for any style in this group. Work Out repeats
                ' the same check, and Side Placket places it without checking.
                If udtStyle.LClosure = 11 Then
                    SymbolName = "SsPlacketFitted"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Sweat Pants places a length symbol only when PantsHemline is 0. Every other hemline
            ' value leaves the leg without a length symbol, although the hemline drawing still
            ' runs later. The capri and long lengths always use the straight symbols, whatever the
            ' leg style.
            Case "Sweat Pants"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.PantsHemline
                    Case 0
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "SlackStraightLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            ' Convertible ignores iLength and picks one convertible back symbol by leg style
            ' alone.
            Case "Convertible"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.PantLegStyle
                    Case 5
                        SymbolName = "BootCutConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TaperedConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "StraightConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Case Else means leg style 1 and any unlisted value, such as 0, both draw the
                    ' slim version.
                    Case Else
                        SymbolName = "SlimConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Briefs places WaistDart1 here but is not in the hemline or back dart lists below.
            ' Its waist symbol still comes from LWaist in the final waist step.
            Case "Briefs"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Briefs"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "WaistDart1"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Boxers places a single BoxersBack symbol, with no side, crotch or length symbols.
            ' The LWaist waist, gusset and pockets are still added afterwards.
            Case "Boxers"

                SymbolName = "BoxersBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Work Out uses the straight length symbols for every leg style and does not check
            ' PantsHemline here.
            Case "Work Out"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength
                    Case 1
                        SymbolName = "Shorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "Bermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "Knee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "StraightCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "SlackStraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                If udtStyle.LClosure = 11 Then
                    SymbolName = "SsPlacketFitted"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Side Placket always places SsPlacketFitted first, whatever LClosure holds.
            Case "Side Placket"
                SymbolName = "SsPlacketFitted"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                ' Each length symbol is paired with a matching SsPlacket symbol; for example,
                ' iLength 2 places Bermuda and SsPlacketBermuda. A length outside 1 to 5 places
                ' neither.
                Select Case iLength
                    Case 1
                        SymbolName = "Shorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "Bermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "Knee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "StraightCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "SlackStraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacket"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Panel adds PanelHipCurve and can place two length symbols: a PanelPant symbol in the
            ' first block and, unless hemline is 3, a regular length symbol in the second.
            Case "Panel"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PanelHipCurve"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' At capri and long length only leg style 1 has its own panel symbol. Every other
                ' leg style falls to PanelPantCapri or PanelPant.
                Select Case iLength
                    Case 1
                        SymbolName = "PanelPantShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PanelPantBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PanelPantKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "PanelPantSlimCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "PanelPantCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "PanelPantSlim"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "PanelPant"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                ' This block maps fewer leg styles than the Classic group: at capri or long
                ' length, leg styles 3 and 5 match no Case. Example: Panel with iLength 4 and
                ' PantLegStyle 3 gets PanelPantCapri from the block above and no regular capri
                ' symbol here.
                If udtStyle.PantsHemline <> 3 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "Shorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "Bermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "Knee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "Capri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlimCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightCapri"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 5
                            Select Case udtStyle.PantLegStyle
                                Case 2
                                    SymbolName = "SlackTaperedLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "SlackSlimLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SlackStraightLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' Tights places ElasticWaist here regardless of LWaist. Tights is not excluded from
            ' the waist step at the end, so a waist symbol chosen by LWaist is also placed there.
            Case "Tights"

                SymbolName = "ElasticWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Hemline 1 adds SlimStirrups. For Tights the hemline does not gate the length
                ' symbols.
                Select Case udtStyle.PantsHemline
                    Case 1
                        SymbolName = "SlimStirrups"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Flared tights (leg style 3) have symbols only for lengths 4 and 5, so at lengths
                ' 1 to 3 they get no length symbol. Every other leg style uses the Shorts, Bermuda
                ' and Knee symbols and the slim capri and long symbols.
                Select Case udtStyle.PantLegStyle
                    Case 3
                        Select Case iLength
                            Case 4
                                SymbolName = "FlaredCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "SlackFlaredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SlimCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "SlackSlimLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Bikini Briefs draws only a waistline and a leg cut. Neither bikini style gets the
            ' hemline, darts or a waist symbol further down.
            Case "Bikini Briefs"
                SymbolName = "BikiniWaistline"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Leg cuts exist only for LeotardLegStyle 1 to 3; any other value adds no leg cut.
                Select Case udtStyle.LeotardLegStyle
                    Case 1
                        SymbolName = "HipCutFitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HighCutFitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ThighCutFitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' String Bikini is drawn with a single symbol and gets only the gusset and pockets
            ' afterwards.
            Case "String Bikini"
                SymbolName = "StringBikini"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Running Shorts reuses the Briefs symbol over the fitted side and crotch. It places
            ' no BackCrotch and is not in the hemline or dart lists.
            Case "Running Shorts"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Briefs"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' The hemline drawing runs after all outline and length symbols. It is skipped for Briefs,
        ' Boxers, Bikini Briefs, String Bikini, Running Shorts and any unlisted style.
        Select Case udtStyleText.LStyle
            Case "Convertible", "Sweat Pants", "Side Placket", "Classic", "Classic Jeans", "Hip Huggers", "Work Out", "Panel", "No Sideseam", "Stretch Yoke", "Tights", "Chevron", "Sailor", "Bike Shorts", "Boyfriend", "No Ss Boyfriend"
                GetPantsBackHemlineDrawing()
        End Select

        ' Back darts are added only for these six styles. Other styles from the first group, such
        ' as Classic Jeans, Hip Huggers, Stretch Yoke and Sailor, get no back darts.
        Select Case udtStyleText.LStyle
            Case "Classic", "Chevron", "No Sideseam", "Convertible", "Boyfriend", "No Ss Boyfriend"
                GetPantBackDarts()
        End Select

        ' The empty first Case keeps the two bikini styles out of Case Else, so they get no waist
        ' symbol.
        Select Case udtStyleText.LStyle
            Case "Bikini Briefs", "String Bikini"
            ' Stretch Yoke uses its own yoke symbol in place of any LWaist-based waist.
            Case "Stretch Yoke"
                SymbolName = "StretchYoke"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                ' Every other style, including Briefs, Boxers, Running Shorts, Tights and unlisted
                ' styles, gets its waist from LWaist. A value matching no Case, such as 0, places
                ' no waist symbol.
                Select Case udtStyle.LWaist
                    ' LWaist 1, 5 and 6 share the regular waistband path. Classic Jeans and Hip
                    ' Huggers use the hip-hugger versions of the waist, belt loop and closure
                    ' symbols.
                    Case 1, 5, 6
                        'regular waist
                        If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                            SymbolName = "HipHuggerWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            ' Belt loops depend only on the BeltLoops flag, not on the closure.
                            If udtStyle.BeltLoops Then
                                SymbolName = "HipHuggerBeltLoops"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                            ' Only LClosure 6 or 13 adds a closure symbol to the waistband, and
                            ' the two are exclusive; other closure values add nothing here.
                            If udtStyle.LClosure = 6 Then
                                SymbolName = "HipWaistbandFlyFront"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf udtStyle.LClosure = 13 Then
                                SymbolName = "HipHuggerSideGusset"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Else

                            SymbolName = "ZipperWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.BeltLoops Then
                                SymbolName = "BeltLoops"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                            ' Same closure rule as the hip-hugger branch, using the regular
                            ' waistband symbols.
                            If udtStyle.LClosure = 6 Then
                                SymbolName = "WaistbandFlyFront"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf udtStyle.LClosure = 13 Then
                                SymbolName = "SideGusset"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                    ' The facing waist also has a hip-hugger version chosen by the same style
                    ' check; no belt loop or closure symbols are added on this path.
                    Case 2
                        'Facing
                        If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                            SymbolName = "HipHuggerFacingWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FacingWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' Ribbing and the elastic values 3, 4 and 7 each place one waist symbol and
                    ' skip belt loops and closures.
                    Case 8
                        'Ribbing
                        SymbolName = "RibbingWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3, 4, 7
                        'Elastic
                        SymbolName = "ElasticWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' The gusset and the pockets are placed for every style, including the bikini styles and
        ' unlisted ones, after all outline, hemline, dart and waist symbols.
        If udtStyle.PantGusset Then
            SymbolName = "PantGusset"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If
        'place back pant pockets
        GetPantsPocketBackDrawing()

        ReturnVal = gsDrawBackCAD.DeSelectAll()

        'zoom all
        gsDrawBackCAD.ZoomAllTool()

        ' ZoomAllTool is called once while the drawing is hidden and again after it is shown; keep
        ' this order if the visibility change is moved.
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()


    End Sub


End Module
