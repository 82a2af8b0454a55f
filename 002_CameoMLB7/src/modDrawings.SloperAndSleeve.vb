' Chooses predrawn pattern symbols for the fitting sloper and for sleeves from the style settings
' in udtStyle and udtStyleText, and places each one at the origin point dpP0. Every choice writes
' the shared SymbolName and then passes it to PlaceDrawingSymbolBP, so each name string must match
' a symbol that routine can find. GetSloperDrawing rebuilds the front canvas gsDrawFrontCAD and
' then hands off to GetSloperBackDrawing. GetSleeveDrawing adds symbols without clearing anything
' and always ends by calling GetSleeveCuffDrawing. Any style, length, seam or armhole value that
' no branch lists places no symbol, but the follow-on call still runs.
Partial Module modDrawings

#Region "Variable Declarations"

#End Region

#Region "General Drawings"

    ''' <summary>
    ''' Builds the front sloper from scratch: the canvas is hidden and emptied, the base symbol and
    ''' any darts are placed, the view is fitted and shown, and the back drawing follows.
    ''' </summary>
    Friend Sub GetSloperDrawing()
        ' The canvas stays hidden while it is cleared and refilled, and it is shown again only
        ' after the new symbols are placed and zoomed.
        gsDrawFrontCAD.Visible = False
        gsDrawFrontCAD.ClearDrawing()
        ' The match is on the exact style text. A style not listed here, for example any
        ' non-fitting style, leaves the front canvas empty, but the back drawing is still
        ' requested.
        Select Case udtStyleText.UStyle
            Case "Fitting Shirt"
                ' get the symbol and place it
                SymbolName = "ShirtFront"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' waist dart
                SymbolName = "SheathWaistDart1"
                ' The dart is a separate symbol placed on top of the shirt front at the same
                ' origin, so it must come after the base symbol.
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Fitting Pants"
                ' get the symbol and place it
                SymbolName = "PantsFront"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' place the waist dart
                Select Case udtStyle.NumFWaistDarts
                    Case 1
                        SymbolName = "WaistDart1"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WaistDart2"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WaistDart3"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' The leotard gets no dart symbol.
            Case "Fitting Leotard"
                ' get the symbol and place it
                SymbolName = "LeotardFront"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select
        ' The result of DeSelectAll is stored in the shared ReturnVal and is not checked here.
        ReturnVal = gsDrawFrontCAD.DeSelectAll
        ' Zoom-to-fit runs while the canvas is still hidden and runs again right after it is made
        ' visible, so the fit is applied in both states.
        gsDrawFrontCAD.ZoomAllTool()
        gsDrawFrontCAD.Visible = True
        gsDrawFrontCAD.ZoomAllTool()
        ' The back sloper is always drawn after the front, whatever style branch was taken above.
        Call GetSloperBackDrawing()
    End Sub

    ''' <summary>
    ''' Picks the sleeve symbol from three values: the sleeve style code, the length option and, for
    ''' some styles, the seam type and armhole type. It does not clear or hide a canvas, so it adds
    ''' to whatever drawing is already in place.
    ''' </summary>
    Friend Sub GetSleeveDrawing()
        ' procedure to get the sleeve drawing for a pattern

        ' are we using a set-in or flared sleeve
        iLength = udtStyle.SleeveLenOption
        ' These style codes are taken as written. Any code not listed, such as 1 or 15, places no
        ' sleeve symbol, and the cuff call at the end still runs.
        Select Case udtStyle.SleeveStyle
            Case 2, 5, 9, 10, 11, 12, 14, 17 ' all set-in sleeves
                ' A detachable set-in sleeve has symbols only for medium and long. With lengths 1
                ' or 2 and SleeveDetachable set, nothing is placed.
                If udtStyle.SleeveDetachable Then
                    ' comes in the 3 and 4 options
                    Select Case iLength
                        Case 3 'medium
                            SymbolName = "SetInConvertibleMed"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SetInConvertible"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    ' For a fixed set-in sleeve, seam type 4 swaps in the flared symbol of the
                    ' same length. Every other seam value gets the plain set-in symbol. For
                    ' example, style 5, length 2 and seam 4 give FlaredSleeveElbow.
                    Select Case iLength
                        Case 1 ' short
                            Select Case udtStyle.SleeveSeam
                                Case 4
                                    SymbolName = "FlaredSleeveShort"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInShort"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case 2 ' elbow
                            Select Case udtStyle.SleeveSeam
                                Case 4
                                    SymbolName = "FlaredSleeveElbow"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInElbow"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case 3 ' medium
                            Select Case udtStyle.SleeveSeam
                                Case 4
                                    SymbolName = "FlaredSleeveMed"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInMed"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case 4 'long
                            Select Case udtStyle.SleeveSeam
                                Case 4
                                    SymbolName = "FlaredSleeveLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                    End Select
                End If
            ' Bell sleeves ignore the seam type and the detachable flag. Only the length picks the
            ' symbol.
            Case 3 ' bell
                Select Case iLength
                    Case 1 ' short
                        SymbolName = "BellShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbow
                        SymbolName = "BellElbow"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BellMed"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BellLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Bishop sleeves follow the same length-only rule as bell sleeves.
            Case 4 'bishop only
                Select Case iLength
                    Case 1 ' short
                        SymbolName = "BishopShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbow
                        SymbolName = "BishopElbow"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BishopMed"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BishopLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Short cap and cap each have a single symbol, placed whatever the length option, seam
            ' or detachable setting.
            Case 7 ' short cap - short only
                SymbolName = "ShortCap"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 6 ' cap
                SymbolName = "Cap"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' A pleated sleeve is drawn as two symbols: first a base sleeve chosen by length and
            ' seam, exactly as for a fixed set-in sleeve, then a pleat overlay for that length.
            ' The detachable flag is not consulted.
            Case 8 ' pleated
                ' Armhole type 1 uses the classic pleat overlays and types 2 and 3 use the casual
                ' ones. Any other armhole type places neither the base sleeve nor the overlay.
                Select Case udtStyle.ArmholeType
                    Case 1 'classic
                        Select Case iLength
                            Case 1 'short
                                Select Case udtStyle.SleeveSeam
                                    Case 4
                                        SymbolName = "FlaredSleeveShort"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShort"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' The overlay is placed after the base, whichever base branch ran.
                                ' For example, classic armhole, length 1 and seam 4 place
                                ' FlaredSleeveShort and then ClassicPleatedShort.
                                SymbolName = "ClassicPleatedShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'elbow
                                Select Case udtStyle.SleeveSeam
                                    Case 4
                                        SymbolName = "FlaredSleeveElbow"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbow"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedElbow"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'medium
                                Select Case udtStyle.SleeveSeam
                                    Case 4
                                        SymbolName = "FlaredMed"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMed"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedMed"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'long
                                Select Case udtStyle.SleeveSeam
                                    Case 4
                                        SymbolName = "FlaredSleeveLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLong"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Armhole types 2 and 3 share the casual path. For example, armhole 3,
                        ' length 4 and seam 2 place SetInLong and then CasualPleatedLong.
                        Case 2, 3 'casual
                            Select Case iLength
                                Case 1 'short
                                    Select Case udtStyle.SleeveSeam
                                        Case 4
                                            SymbolName = "FlaredSleeveShort"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SetInShort"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "CasualPleatedShort"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'elbow
                                    Select Case udtStyle.SleeveSeam
                                        Case 4
                                            SymbolName = "FlaredSleeveElbow"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SetInElbow"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "CasualPleatedElbow"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'medium
                                    Select Case udtStyle.SleeveSeam
                                        Case 4
                                            SymbolName = "FlaredMed"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SetInMed"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "CasualPleatedMed"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'long
                                    Select Case udtStyle.SleeveSeam
                                        Case 4
                                            SymbolName = "FlaredSleeveLong"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SetInLong"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "CasualPleatedLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

            End Select
            ' Kimono-type codes branch on the garment style text rather than on the armhole or
            ' seam values.
            Case 13, 16 ' kimono , Chinese Changpao
                Select Case udtStyleText.UStyle
                    ' A shrug reuses the set-in symbols, with the same detachable rule that only
                    ' lengths 3 and 4 have a symbol. Unlike the set-in path above, it has no
                    ' flared variant, because the seam type is not read here.
                    Case "Shrug" ' the armhole symbol is like raglan and it's set-in symbol
                        If udtStyle.SleeveDetachable Then
                            Select Case iLength
                                Case 3 'medium
                                    SymbolName = "SetInConvertibleMed"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SetInConvertible"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 1 ' short
                                    SymbolName = "SetInShort"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "SetInElbow"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "SetInMed"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'long
                                    SymbolName = "SetInLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        End If
                    ' Every non-shrug garment uses the kimono symbols. As with set-in sleeves, a
                    ' detachable kimono sleeve exists only at medium and long, so lengths 1 and 2
                    ' with SleeveDetachable set place nothing.
                    Case Else
                        If udtStyle.SleeveDetachable Then
                            Select Case iLength
                                Case 3
                                    SymbolName = "KimonoConvertibleMed"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KimonoConvertible"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 1 ' short
                                    SymbolName = "KimonoShort"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "KimonoElbow"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "KimonoMed"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'long
                                    SymbolName = "KimonoLong"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        End If
                End Select

        End Select
        ' The cuff drawing is requested on every path, including those that placed no sleeve
        ' symbol.
        Call GetSleeveCuffDrawing()
    End Sub

#End Region

End Module
