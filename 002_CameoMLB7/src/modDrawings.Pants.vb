' Builds the front view of a pants garment on the gsDrawFrontCAD drawing by placing named drawing
' symbols, all at the point dpP0, chosen from the current style settings in udtStyle and
' udtStyleText. GetPantsDrawing hides and clears the drawing, then adds symbols in a fixed order:
' the leg and crotch outline for the style text, extra style details, the hemline, front darts,
' the waist and closure, and pockets. Each step reads the shared module state SymbolName, iLength,
' udtStyle and udtStyleText. Several steps hand off to GetPantsHemlineDrawing, GetPantFrontDarts
' and GetPantsPocketDrawing. Once the front is shown and zoomed, it calls GetPantsBackDrawing, so
' the back view is rebuilt after every front redraw.
Partial Module modDrawings


    ''' <summary>
    ''' Redraws the whole front view from scratch on each call, so udtStyle and udtStyleText must
    ''' already hold the chosen style, since nothing here checks them. A style text not listed in
    ''' the first Select, or a numeric option outside the handled values, simply places no symbol
    ''' for that step rather than raising an error.
    ''' </summary>
    Friend Sub GetPantsDrawing()

        ' iLength is shared module state, copied once from PantLenOption and then read by every
        ' length switch below. Across most styles the same values map to the same leg-length
        ' symbols, for example 1 to Shorts, 3 to Knee and 5 to a long symbol.
        iLength = udtStyle.PantLenOption

        ' The control stays hidden while the many symbols are placed and is made visible again
        ' only near the end, after zooming.
        gsDrawFrontCAD.Visible = False

        ' Clearing first is required because every branch only adds symbols; without it, symbols
        ' from the previously drawn style would stay under the new ones.
        gsDrawFrontCAD.ClearDrawing()

        ' First step: the basic outline for each style text. The match is an exact, case-sensitive
        ' string comparison, so the text must equal one of these labels character for character.
        Select Case udtStyleText.LStyle

            ' Side Placket picks its leg symbol from length alone and ignores PantLegStyle, so
            ' length 4 always gives StraightCapri and length 5 always gives SlackStraightLong.
            Case "Side Placket"
                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FrontCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength

                    Case 1
                        SymbolName = "Shorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "Bermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "Knee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "StraightCapri"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 5
                        SymbolName = "SlackStraightLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' These styles share one path whose result depends on several settings combined: the
            ' hip curve variant, CrotchCut, PantsHemline, PantLegStyle and length. Worked trace:
            ' Classic with CrotchCut 2, length 5, leg style 1 and hemline 0 places
            ' FittedLowerSide, PantCrotch, FrontCrotch, TrousersSlim and then SlackSlimLong.
            Case "Classic", "Classic Jeans", "Hip Huggers", "No Sideseam", "Chevron",
                   "Stretch Yoke", "Sailor", "Bike Shorts", "Boyfriend", "No Ss Boyfriend"

                ' Classic Jeans and Hip Huggers swap the fitted side and crotch symbols for the
                ' hip-hugger versions. The same pair of labels is tested again in the waist step,
                ' so a change to one test must be matched in the other.
                If (udtStyleText.LStyle = "Classic Jeans") Or (udtStyleText.LStyle = "Hip Huggers") Then
                    SymbolName = "HipHuggerHipCurve"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "HipHuggerPantCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "FittedLowerSide"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "PantCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                SymbolName = "FrontCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Only CrotchCut 2 adds a Trousers symbol; any other value skips this block. The
                ' leg symbols below are placed independently of it, so with CrotchCut 2 and a
                ' hemline other than 3, both a Trousers symbol and a leg symbol are drawn.
                Select Case udtStyle.CrotchCut

                    Case 2
                        Select Case iLength

                            Case 1
                                SymbolName = "TrousersShorts"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "TrousersBermuda"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "TrousersKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "TrousersCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 5
                                ' At length 5 the Trousers symbol also depends on leg style 1 to
                                ' 5; a leg style outside that range places no Trousers symbol.
                                Select Case udtStyle.PantLegStyle

                                    Case 2
                                        SymbolName = "TrousersTapered"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 1
                                        SymbolName = "TrousersSlim"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "TrousersFlared"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4
                                        SymbolName = "TrousersStraight"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5
                                        SymbolName = "TrousersBootCut"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                End Select

                ' Hemline value 3 suppresses all leg-length symbols for this group, leaving only
                ' the crotch, Trousers and style overlays. Any other hemline value, including 0,
                ' draws them.
                If (udtStyle.PantsHemline <> 3) Then

                    Select Case iLength

                        Case 1
                            SymbolName = "Shorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "Bermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "Knee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4

                            ' At capri length all five leg styles are mapped, so values 1 to 5
                            ' always yield a capri symbol; for example, leg style 3 gives
                            ' FlaredCapri.
                            Select Case udtStyle.PantLegStyle

                                Case 2
                                    SymbolName = "Capri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 1
                                    SymbolName = "SlimCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "FlaredCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 5
                                    SymbolName = "BootCutCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "StraightCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 5

                            ' At length 5 leg styles 1 to 5 map to the long symbols, for example
                            ' leg style 5 to BootCutLong. A leg style of 0 places no long symbol
                            ' at all.
                            Select Case udtStyle.PantLegStyle

                                Case 2
                                    SymbolName = "SlackTaperedLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 1
                                    SymbolName = "SlackSlimLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "SlackFlaredLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "SlackStraightLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 5
                                    SymbolName = "BootCutLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                End If

                ' Style overlays go on top of the leg symbols already placed, which is why they
                ' run after the length and hemline logic.
                If (udtStyleText.LStyle = "Bike Shorts") Then
                    SymbolName = "BikePants"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                If udtStyleText.LStyle = "Chevron" Then

                    ' Chevron adds a symbol only for leg styles 1, 3 and 5. Leg styles 2 and 4
                    ' keep the ordinary leg symbols with no chevron overlay.
                    Select Case (udtStyle.PantLegStyle)

                        Case 1
                            SymbolName = "ChevronSlim"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "ChevronFlared"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 5
                            SymbolName = "ChevronBootCut"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                End If

            Case "Sweat Pants"

                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FrontCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Sweat Pants draws a leg symbol only when PantsHemline is 0; any other hemline
                ' value leaves the leg-length symbol out here.
                Select Case udtStyle.PantsHemline

                    Case 0
                        Select Case iLength

                            Case 1
                                SymbolName = "Shorts"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "Bermuda"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "Knee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "StraightCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 5
                                SymbolName = "SlackStraightLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            Case "Convertible"

                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FrontCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Convertible ignores length and picks from leg style only. Case Else makes
                ' SlimConvertible the default, so leg style 1, 0 or any unlisted value gives the
                ' slim version.
                Select Case (udtStyle.PantLegStyle)

                    Case 5

                        SymbolName = "BootCutConvertible"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "TaperedConvertible"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4

                        SymbolName = "StraightConvertible"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "FlaredConvertible"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else

                        SymbolName = "SlimConvertible"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Briefs places no FrontCrotch symbol, unlike the full-leg styles above.
            Case "Briefs"

                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Briefs"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Boxers places a single symbol. It is not in the hemline or dart lists below, so the
            ' only thing added later is a waist chosen by LWaist.
            Case "Boxers"

                SymbolName = "Boxers"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Work Out uses the same length mapping as Side Placket. Its waist is drawn by its own
            ' case in the waist step rather than by LWaist.
            Case "Work Out"
                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FrontCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength

                    Case 1
                        SymbolName = "Shorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "Bermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "Knee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "StraightCapri"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 5
                        SymbolName = "SlackStraightLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Panel draws two leg steps: a PanelPant symbol from length and leg style, then,
            ' unless the hemline is 3, a plain leg symbol as in the Classic group.
            Case "Panel"

                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PanelHipCurve"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FrontCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength

                    Case 1
                        SymbolName = "PanelPantShorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "PanelPantBermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "PanelPantKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4

                        ' Leg style 1 gives the slim panel symbol; every other value, including 0,
                        ' falls to Case Else and gets the regular one.
                        Select Case (udtStyle.PantLegStyle)

                            Case 1
                                SymbolName = "PanelPantSlimCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "PanelPantCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 5

                        Select Case (udtStyle.PantLegStyle)

                            Case 1
                                SymbolName = "PanelPantSlim"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "PanelPant"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

                ' Unlike the Classic group, leg styles 3 and 5 are not listed here. For example,
                ' Panel with length 5 and leg style 3 draws PanelPant but no Slack long symbol.
                If udtStyle.PantsHemline <> 3 Then

                    Select Case iLength

                        Case 1
                            SymbolName = "Shorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "Bermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "Knee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4

                            Select Case udtStyle.PantLegStyle

                                Case 2
                                    SymbolName = "Capri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 1
                                    SymbolName = "SlimCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "StraightCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 5

                            Select Case udtStyle.PantLegStyle

                                Case 2
                                    SymbolName = "SlackTaperedLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 1
                                    SymbolName = "SlackSlimLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "SlackStraightLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                End If

            ' Tights places ElasticWaist in its outline. Tights is not excluded from the waist
            ' step below, so that step may add more waist symbols depending on LWaist.
            Case "Tights"
                SymbolName = "ElasticWaist"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FrontCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Only hemline 1 adds SlimStirrups; other values add nothing.
                Select Case udtStyle.PantsHemline

                    Case 1
                        SymbolName = "SlimStirrups"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

                ' Leg style 3 draws flared symbols only at lengths 4 and 5, so flared tights at
                ' lengths 1 to 3 get no leg-length symbol. All other leg styles use the slim
                ' mapping for all five lengths.
                Select Case udtStyle.PantLegStyle

                    Case 3

                        Select Case iLength

                            Case 4
                                SymbolName = "FlaredCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 5
                                SymbolName = "SlackFlaredLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case Else

                        Select Case iLength

                            Case 1
                                SymbolName = "Shorts"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "Bermuda"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "Knee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "SlimCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 5
                                SymbolName = "SlackSlimLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' Bikini Briefs draw the waistline plus a leg opening chosen by LeotardLegStyle 1 to
            ' 3; any other value leaves only the waistline. Both bikini styles are skipped by the
            ' hemline, dart and waist steps below.
            Case "Bikini Briefs"

                SymbolName = "BikiniWaistline"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.LeotardLegStyle

                    Case 1
                        SymbolName = "HipCutFitted"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "HighCutFitted"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "ThighCutFitted"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "String Bikini"

                SymbolName = "StringBikini"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Running Shorts reuses the Briefs outline and adds the RunningShorts symbol on top.
            ' Like Briefs, it has no FrontCrotch symbol.
            Case "Running Shorts"
                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Briefs"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "RunningShorts"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' Sailor gets its extra symbol after the shared Classic-group path has placed the legs, so
        ' it is drawn over them.
        Select Case udtStyleText.LStyle

            Case "Sailor"
                SymbolName = "SailorPants"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' Hemline step: only these styles call GetPantsHemlineDrawing. Briefs, Boxers, Running
        ' Shorts and both bikini styles are left out.
        Select Case udtStyleText.LStyle

            Case "Classic", "Chevron", "No Sideseam", "Convertible", "Boyfriend",
                   "No Ss Boyfriend", "Side Placket", "Sweat Pants", "Hip Huggers",
                   "Work Out", "Panel", "Tights", "Sailor", "Bike Shorts",
                   "Classic Jeans", "Stretch Yoke"
                Call GetPantsHemlineDrawing()

            Case Else
        End Select

        ' Front darts are drawn only for these six style labels. All others, including Classic
        ' Jeans, Hip Huggers and Side Placket, get none.
        Select Case udtStyleText.LStyle

            Case "Classic", "Chevron", "No Sideseam", "Convertible", "Boyfriend",
                   "No Ss Boyfriend"
                Call GetPantFrontDarts()

            Case Else
        End Select

        ' Waist step: the two bikini styles get no waist symbols, and Stretch Yoke and Work Out
        ' use fixed symbols regardless of LWaist. Every other style, including Boxers and Running
        ' Shorts, picks its waist from LWaist and its closure from LClosure.
        Select Case udtStyleText.LStyle

            Case "Bikini Briefs", "String Bikini"

            Case "Stretch Yoke"
                SymbolName = "StretchYoke"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Work Out"
                SymbolName = "WorkOutWaist"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FacingWaist"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case Else
                ' An LWaist value not listed in these cases, such as 0, places no waist or closure
                ' symbol at all.
                Select Case udtStyle.LWaist

                    ' For these waist values, LClosure 8 or 9 adds both a fly front and its
                    ' waistband piece, 3 adds only the waistband piece, and 7 adds a side zipper;
                    ' other closures add nothing. Belt loops depend only on the BeltLoops flag.
                    Case 1, 4, 6
                        If (udtStyleText.LStyle = "Classic Jeans") Or (udtStyleText.LStyle = "Hip Huggers") Then
                            SymbolName = "HipHuggerWaist"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.BeltLoops = True Then
                                SymbolName = "HipHuggerBeltLoops"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                            Select Case udtStyle.LClosure

                                Case 8, 9
                                    SymbolName = "HipHuggerFlyFront"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    SymbolName = "HipWaistbandFlyFront"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "HipWaistbandFlyFront"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 7
                                    SymbolName = "HipHuggerSideZipper"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Else

                            SymbolName = "ZipperWaist"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.BeltLoops = True Then
                                SymbolName = "BeltLoops"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                            ' The same closure rules as the hip-hugger branch above, using the
                            ' plain symbol names, so edits to one closure mapping usually belong
                            ' in both.
                            Select Case udtStyle.LClosure

                                Case 8, 9
                                    SymbolName = "FlyFront"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    SymbolName = "WaistbandFlyFront"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "WaistbandFlyFront"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 7
                                    SymbolName = "SideZipper"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        End If

                    ' This waist type handles only closures 7 and 8 or 9 and never adds a
                    ' waistband fly-front piece, so closure 3 draws no closure symbol here.
                    Case 2
                        If (udtStyleText.LStyle = "Classic Jeans") Or (udtStyleText.LStyle = "Hip Huggers") Then
                            SymbolName = "HipHuggerFacingWaist"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.LClosure

                                Case 7
                                    SymbolName = "HipHuggerSideZipper"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 8, 9
                                    SymbolName = "HipHuggerFlyFront"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Else

                            SymbolName = "FacingWaist"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.LClosure

                                Case 7
                                    SymbolName = "SideZipper"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 8, 9
                                    SymbolName = "FlyFront"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        End If

                    ' The ribbing waist has no hip-hugger variant; every style that reaches it
                    ' gets the same symbols.
                    Case 8
                        SymbolName = "RibbingWaist"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case udtStyle.LClosure

                            Case 7
                                SymbolName = "SideZipper"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 8, 9
                                SymbolName = "FlyFront"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' The hip-hugger branch draws only HipHuggerElasticWaist, with no gathers,
                    ' drawstring or closure symbol. This test also accepts the label Jeans, which
                    ' the style Select above does not match.
                    Case 3, 5, 7
                        If (udtStyleText.LStyle = "Classic Jeans") Or (udtStyleText.LStyle = "Hip Huggers") Or
                           (udtStyleText.LStyle = "Jeans") Then
                            SymbolName = "HipHuggerElasticWaist"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else

                            SymbolName = "ElasticWaist"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "ElasticGathers"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' Within this case only value 7 adds the drawstring; values 3 and 5
                            ' draw the same elastic waist without it.
                            If udtStyle.LWaist = 7 Then
                                SymbolName = "Drawstring"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                            Select Case udtStyle.LClosure

                                Case 7
                                    SymbolName = "SideZipper"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 8, 9
                                    SymbolName = "FlyFront"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        End If

                End Select

        End Select

        ' Pockets come last among the symbols, so they are placed over the waist and leg symbols.
        ' LPocket 0 or below skips them.
        If udtStyle.LPocket > 0 Then
            Call GetPantsPocketDrawing()
        End If


        ' DeSelectAll clears any selection before the drawing is shown. Its result goes into the
        ' shared ReturnVal and is not checked here.
        ReturnVal = gsDrawFrontCAD.DeSelectAll()

        ' The zoom fits the drawing once before it is shown and again after it becomes visible, so
        ' the fit is recomputed while the control is displayed.
        gsDrawFrontCAD.ZoomAllTool()

        gsDrawFrontCAD.Visible = True

        gsDrawFrontCAD.ZoomAllTool()

        ' The back view is built only after the front is finished and visible, so any caller of
        ' GetPantsDrawing gets both views redrawn.
        Call GetPantsBackDrawing()

    End Sub

End Module
