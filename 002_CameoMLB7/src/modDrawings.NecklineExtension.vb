' Chooses and places named drawing symbols for a garment's front neckline or collar, its
' front-closure extension and its crotch, based on the shared style record udtStyle and its text
' counterpart udtStyleText. Both procedures write each chosen name into the shared SymbolName and
' pass it with dpP0 to PlaceDrawingSymbolBP, one call per symbol, so a single run can layer
' several symbols. GetJumpsuitNecklineDrawing picks at most one neckline or collar symbol and then
' always adds the crotch. GetNecklineExtensionDrawing first gets a length code from
' GetDrawingLength, then stacks knee and long pieces on top of a base extension chosen by
' neckline, closure and garment type. Any code that matches no Case places nothing for that branch
' and raises no error.
Partial Module modDrawings

    ''' <summary>
    ''' Selects one neckline or collar symbol and then the crotch. With no collar, FNeckline picks
    ''' an "Open" outline. Otherwise CollarStyle picks the symbol, and a few collar codes are
    ''' refined by sub-codes (CollarStyleLine, LapelStyle, LapelShape, ShawlType, NotchShape). The
    ''' length code is not used here, so every collar draws at one size.
    ''' </summary>
    Friend Sub GetJumpsuitNecklineDrawing()

        ' A zero collar code draws only the neckline outline. Any other value draws a collar
        ' symbol instead, and FNeckline is then read again only for the Henley code 28.
        If udtStyle.CollarStyle = 0 Then
            ' Only FNeckline 1 to 11 have symbols here. Values 12 and 13, which
            ' GetNecklineExtensionDrawing handles, and any other value place no neckline symbol,
            ' but the crotch is still drawn below.
            Select Case udtStyle.FNeckline
                Case 1
                    SymbolName = "OpenJewel"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "OpenJeweledVee"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    ' Codes 1 and 3 both map to OpenJewel, so in this view they draw the same
                    ' outline.
                    SymbolName = "OpenJewel"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    SymbolName = "OpenScoop"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 5
                    SymbolName = "OpenVNeck"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 6
                    SymbolName = "OpenCurvedVee"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 7
                    SymbolName = "OpenBoat"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 8
                    SymbolName = "OpenVeeBoat"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 9
                    SymbolName = "OpenSquare"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 10
                    SymbolName = "OpenLapel"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 11
                    ' A shawl neckline is drawn from ShawlType, and type 3 is refined by
                    ' NotchShape. For example, ShawlType 3 with NotchShape 2 places
                    ' OpenSquareNotchShawl. A ShawlType outside 1 to 3, or a NotchShape outside 1
                    ' to 3, places nothing.
                    Select Case udtStyle.ShawlType
                        Case 1
                            SymbolName = "OpenShawl"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "OpenWingShawl"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            Select Case udtStyle.NotchShape
                                Case 1
                                    SymbolName = "OpenVNotchShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OpenSquareNotchShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OpenRoundNotchShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

            End Select
        Else
            ' Case values are tested by equality, not in order, so the clauses can sit in any
            ' sequence. No value appears in two clauses. Codes with no clause (for example 3, 22
            ' to 25, 27) place no collar symbol.
            Select Case udtStyle.CollarStyle
                'Front Open
                Case 1
                    'Front Convertible
                    Select Case udtStyle.CollarStyleLine
                        Case 1
                            SymbolName = "FOpenConvertible"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FOpenWingTip"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Codes 2 and 26 share the convertible symbol with no sub-code check.
                Case 2, 26
                    SymbolName = "FOpenConvertible"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    'Front Open Mandarin
                    SymbolName = "FOpenMandarin"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 5
                    'Front Open Band
                    SymbolName = "FOpenBand"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 6
                    'Nehru
                    SymbolName = "FOpenNehru"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 7
                    'Front Open Wing Tip
                    SymbolName = "FOpenWingTip"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 8
                    'Front Open Knit Band
                    SymbolName = "FOpenKnitBand"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Turtle Neck
                Case 9
                    SymbolName = "TurtleNeck"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case 10
                    SymbolName = "TabCollar"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' For a Henley placket the neckline still decides the shape: FNeckline 1 or 3
                ' gives HenleyJewel, 4 gives HenleyScoop, and 5 or 6 gives HenleyVee. Any other
                ' neckline, such as 2, places no collar symbol.
                Case 28
                    'Henley
                    Select Case udtStyle.FNeckline
                        Case 1, 3
                            SymbolName = "HenleyJewel"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "HenleyScoop"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5, 6
                            SymbolName = "HenleyVee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 12
                    'Front Open Fitted Hood
                    SymbolName = "FOpenFittedHood"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 11
                    'Ribbing
                    SymbolName = "FOpenRibbing"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 13
                    'Front Open V Neck Collar
                    SymbolName = "FOpenVNeckCollar"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 14
                    SymbolName = "FOpenSailor"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 15
                    SymbolName = "FOpenSailorInset"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 16
                    SymbolName = "FOpenItalian"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 17
                    SymbolName = "FOpenScoopCollar"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 21
                    SymbolName = "FOpenStandFall"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' A lapel collar is picked from a two-by-two-by-two grid: LapelStyle 2 or not,
                ' LapelShape 2 or not, NotchShape 2 or not. Because every level ends in Case Else,
                ' each combination places exactly one of eight symbols. For example, LapelStyle 2,
                ' LapelShape 1 and NotchShape 2 give SngPeakedStraightClover, while all values
                ' other than 2 give SngLapel.
                Case 18
                    Select Case udtStyle.LapelStyle
                        Case 2
                            'Peaked Lapel
                            Select Case udtStyle.LapelShape
                                Case 2
                                    'Clover Shaped Lapel
                                    Select Case udtStyle.NotchShape
                                        Case 2
                                            SymbolName = "SngPeakedCloverClover"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngPeakedCloverStraight"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    Select Case udtStyle.NotchShape
                                        Case 2
                                            SymbolName = "SngPeakedStraightClover"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngLapelPeaked"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case Else
                            Select Case udtStyle.LapelShape
                                Case 2
                                    'Clover Shaped Lapel
                                    Select Case udtStyle.NotchShape
                                        Case 2
                                            SymbolName = "SngLapelClover"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngLapelCloverStraight"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    Select Case udtStyle.NotchShape
                                        Case 2
                                            SymbolName = "SngLapelStraightClover"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngLapel"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                ' Mirrors the FNeckline 11 shawl branch with FOpen symbols. Here too, an unmatched
                ' ShawlType or NotchShape places nothing.
                Case 20
                    'Front Open Shawl Type Collar
                    Select Case udtStyle.ShawlType
                        Case 1
                            SymbolName = "FOpenShawl"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FOpenWingShawl"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            Select Case udtStyle.NotchShape
                                Case 1
                                    SymbolName = "FOpenVNotchShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FOpenSquareNotchShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FOpenRoundNotchShawl"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Case 19
                    'Revere Collar
                    SymbolName = "FOpenRevere"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        'Crotch
        SymbolName = "PantCrotch"
        ' The crotch is placed after the If block on every path, even when no neckline or collar
        ' symbol matched.
        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the front extension below the neckline. A base piece comes first, then length code 2
    ''' adds the matching Knee piece, and code 3 adds both the Knee and Long pieces. Any other
    ''' length leaves only the base. For example, UClosure 2, giGarmentType 5 and iLength 3 place
    ''' DblJumpsuitExtension, DblExtensionKnee and DblExtensionLong, in that order.
    ''' </summary>
    Friend Sub GetNecklineExtensionDrawing()

        ' iLength is not declared in this procedure, so the value set here stays in place after
        ' return, even when one of the early exits below skips all drawing.
        iLength = GetDrawingLength()

        ' A hem shape of 4 suppresses every symbol in this procedure, including the PantCrotch
        ' placed by the halter and no-closure branches.
        If udtStyle.HemShape = 4 Then Exit Sub
        ' For the Peplum style only numeric PeplumStyle 1 continues. The zipper branch below tests
        ' the separate text field udtStyleText.PeplumStyle again before placing anything.
        If udtStyleText.UStyle = "Peplum" And udtStyle.PeplumStyle <> 1 Then Exit Sub
        ' Necklines 12 and 13 choose their extension without reading UClosure. Every other
        ' neckline falls through to the closure code.
        Select Case udtStyle.FNeckline
            Case 12
                'Surplice Extension
                Select Case giGarmentType
                    Case 5
                        SymbolName = "SurpliceJumpsuitExtension"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SurpliceExtension"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Length stacking: code 2 adds one piece and code 3 adds two, with Knee always
                ' placed before Long.
                Select Case iLength
                    Case 2
                        SymbolName = "SurpliceExtensionKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SurpliceExtensionKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SurpliceExtensionLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 13
                'Halter_Dashiki
                Select Case giGarmentType
                    Case 5
                        SymbolName = "PantCrotch"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HidExtension"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "HidExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HidExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "HidExtensionLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case Else
                ' Closure codes with no clause here (for example 6 to 13) place no extension, and
                ' for type 5 they also place no crotch.
                Select Case udtStyle.UClosure
                    ' With no closure, only garment type 5 gets a symbol, the crotch. Other types
                    ' place nothing.
                    Case 0
                        If giGarmentType = 5 Then
                            SymbolName = "PantCrotch"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' The open extension has no jumpsuit variant, so every garment type gets the
                    ' same base.
                    Case 14
                        'Open T-Shirt Extension
                        SymbolName = "OpenExtension"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2
                                SymbolName = "OpenExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OpenExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "OpenExtensionLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Same base-then-length pattern as the single and double closures, using Bp
                    ' symbols.
                    Case 4
                        'Button Front with Band
                        Select Case giGarmentType
                            Case 5
                                SymbolName = "BpJumpsuitExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BpExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2
                                SymbolName = "BpExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BpExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "BpExtensionLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Single closure: jumpsuit or general base, then Sng length pieces.
                    Case 1
                        'Single
                        Select Case giGarmentType
                            Case 5
                                SymbolName = "SngJumpsuitExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SngExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2
                                SymbolName = "SngExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SngExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "SngExtensionLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Double closure: jumpsuit or general base, then Dbl length pieces.
                    Case 2
                        'Double
                        Select Case giGarmentType
                            Case 5
                                SymbolName = "DblJumpsuitExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "DblExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2
                                SymbolName = "DblExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DblExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "DblExtensionLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The zipper has no shared base piece; one symbol set is picked per length.
                    ' Garment type 4 uses a single Jacket symbol for each length. Other types use
                    ' ZipperExtension for short, ZipperExtensionKnee for knee, and Knee followed
                    ' by Long for long. For example, type 3 at iLength 3, not a peplum, places
                    ' ZipperExtensionKnee then ZipperExtensionLong. Every placement is skipped
                    ' when the style text is "Peplum" and its peplum text is "Split".
                    Case 3
                        Select Case iLength
                            Case 2
                                Select Case giGarmentType
                                    Case 4
                                        ' The peplum test is repeated in each of the six
                                        ' length-and-type cells so that a split peplum places no
                                        ' zipper symbol at any length.
                                        If udtStyleText.UStyle = "Peplum" Then
                                            If udtStyleText.PeplumStyle <> "Split" Then
                                                SymbolName = "JacketZipperKnee"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Else
                                            SymbolName = "JacketZipperKnee"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                    Case Else
                                        If udtStyleText.UStyle = "Peplum" Then
                                            If udtStyleText.PeplumStyle <> "Split" Then
                                                SymbolName = "ZipperExtensionKnee"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Else
                                            SymbolName = "ZipperExtensionKnee"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                End Select
                            ' At long length, type 4 places JacketZipperLong alone, while other
                            ' types stack the knee and long zipper pieces.
                            Case 3
                                Select Case giGarmentType
                                    Case 4
                                        If udtStyleText.UStyle = "Peplum" Then
                                            If udtStyleText.PeplumStyle <> "Split" Then
                                                SymbolName = "JacketZipperLong"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Else
                                            SymbolName = "JacketZipperLong"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                    Case Else
                                        If udtStyleText.UStyle = "Peplum" Then
                                            If udtStyleText.PeplumStyle <> "Split" Then
                                                SymbolName = "ZipperExtensionKnee"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "ZipperExtensionLong"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Else
                                            SymbolName = "ZipperExtensionKnee"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "ZipperExtensionLong"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                End Select
                            ' Any length code other than 2 or 3, including 0 or 1, takes the short
                            ' zipper symbol, so this closure always draws something unless it is a
                            ' split peplum.
                            Case Else
                                Select Case giGarmentType
                                    Case 4
                                        If udtStyleText.UStyle = "Peplum" Then
                                            If udtStyleText.PeplumStyle <> "Split" Then
                                                SymbolName = "JacketZipperShort"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Else
                                            SymbolName = "JacketZipperShort"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                    Case Else
                                        If udtStyleText.UStyle = "Peplum" Then
                                            If udtStyleText.PeplumStyle <> "Split" Then
                                                SymbolName = "ZipperExtension"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Else
                                            SymbolName = "ZipperExtension"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                End Select
                        End Select
                    ' Hidden closure: jumpsuit or general base, then Hid length pieces. For types
                    ' other than 5 this matches neckline 13.
                    Case 5
                        'Hidden
                        Select Case giGarmentType
                            Case 5
                                SymbolName = "HidJumpsuitExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "HidExtension"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case iLength
                            Case 2
                                SymbolName = "HidExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HidExtensionKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "HidExtensionLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub

End Module
