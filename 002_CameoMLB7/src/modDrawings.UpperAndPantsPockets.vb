' Chooses and places predrawn pocket symbols for upper garments and for pants, using the numeric
' pocket selections in udtStyle and their text labels in udtStyleText. Every branch writes the
' shared SymbolName and passes it with the shared point dpP0 to PlaceDrawingSymbolBP, so the
' symbol name and placement point are module-level state that this code reads and overwrites.
' GetUpperPocketDrawing first draws a flap from the eight numbered pocket fields. It then falls
' back to the lower-pocket label, with a symbol chosen by the upper style. GetPantsPocketDrawing
' decides only from the lower-pocket label and the pants style, and any label that matches no case
' places nothing.
Partial Module modDrawings

#Region "Pocket Drawings"

    ''' <summary>
    ''' Can place up to two symbols: one flap from Pocket1 to Pocket8, then a lower-pocket symbol.
    ''' The vest, jeans, wrap and similar styles get the second symbol only when no flap field was
    ''' set, but the Case Else styles can get both.
    ''' </summary>
    Friend Sub GetUpperPocketDrawing()

        ' Stays empty when none of Pocket1 to Pocket8 is positive, and an empty label matches no
        ' case below.
        Dim strStyle As String = ""
        Dim blnprcessed As Boolean = False

        ' The lowest-numbered positive field wins. For example, if Pocket2 = 3 and Pocket6 = 1,
        ' strStyle comes from Pocket2, and the first flap block handles it.
        If udtStyle.Pocket1 > 0 Then
            strStyle = udtStyleText.Pocket1
        ElseIf udtStyle.Pocket2 > 0 Then
            strStyle = udtStyleText.Pocket2
        ElseIf udtStyle.Pocket3 > 0 Then
            strStyle = udtStyleText.Pocket3
        ElseIf udtStyle.Pocket4 > 0 Then
            strStyle = udtStyleText.Pocket4
        ElseIf udtStyle.Pocket5 > 0 Then
            strStyle = udtStyleText.Pocket5
        ElseIf udtStyle.Pocket6 > 0 Then
            strStyle = udtStyleText.Pocket6
        ElseIf udtStyle.Pocket7 > 0 Then
            strStyle = udtStyleText.Pocket7
        ElseIf udtStyle.Pocket8 > 0 Then
            strStyle = udtStyleText.Pocket8
        End If

        'Pocket Flaps
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Then
            ' Set even if strStyle matches no case below. For example, an unlisted label in
            ' Pocket1 draws nothing but still suppresses the style fallbacks that check this flag.
            blnprcessed = True
            ' Several labels map to differently named symbols, for example "Gathered" to UPouch,
            ' "Angled" to USlant and "Jeans" to UJeansPatch.
            Select Case strStyle
                Case "Accordion"
                    SymbolName = "UAccordion"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Angled"
                    SymbolName = "USlant"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Banded"
                    SymbolName = "UBanded"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Baseball"
                    SymbolName = "UBaseball"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Bellows"
                    SymbolName = "UBellows"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Box"
                    SymbolName = "UBox"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Chevron"
                    SymbolName = "UChevron"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Cargo"
                    SymbolName = "UCargo"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Diamond"
                    SymbolName = "UDiamond"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Gathered"
                    SymbolName = "UPouch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Gusset"
                    SymbolName = "UGusset"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Hoodie"
                    SymbolName = "UHoodie"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Jeans"
                    SymbolName = "UJeansPatch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Patch"
                    SymbolName = "UPatch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "UPleated"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pointed"
                    SymbolName = "UPointed"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Round"
                    SymbolName = "URound"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Scalloped"
                    SymbolName = "UScalloped"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tab"
                    SymbolName = "UTab"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tulip"
                    SymbolName = "UTulip"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tucked"
                    SymbolName = "UTucked"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Zip Patch"
                    SymbolName = "UZipPatch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        ElseIf udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Then
            ' Reached only when Pocket1 to Pocket4 are all non-positive, so strStyle came from
            ' Pocket5 to Pocket8. This group accepts its own label set: "Rectangle" reuses UPatch,
            ' and "Tucked" draws UTuckedFlap instead of UTucked.
            blnprcessed = True
            Select Case strStyle
                Case "Rectangle"
                    SymbolName = "UPatch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Triangle"
                    SymbolName = "UTriangle"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Chevron"
                    SymbolName = "UChevron"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "UPleated"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tucked"
                    SymbolName = "UTuckedFlap"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Round"
                    SymbolName = "URound"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Bellows"
                    SymbolName = "UBellows"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tulip"
                    SymbolName = "UTulip"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Angled"
                    SymbolName = "USlant"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Scalloped"
                    SymbolName = "UScalloped"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pointed"
                    SymbolName = "UPointed"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Diamond"
                    SymbolName = "UDiamond"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tab"
                    SymbolName = "UTab"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        ' Runs whether or not a flap was drawn. Each case decides for itself whether the earlier
        ' result matters.
        Select Case udtStyleText.UStyle
            Case "Formal Vest"
                ' Lower-pocket fallback for this style only when no numbered pocket field was
                ' positive. The welt uses the vest-specific UWeltForVest symbol.
                If blnprcessed = False Then
                    Select Case udtStyleText.LPocket
                        Case "Welt"
                            SymbolName = "UWeltForVest"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Zip Pouch"
                            SymbolName = "UZipPouch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' Same fallback rule as the formal vest, but the welt draws the general UWelt symbol.
            ' Labels other than "Welt" and "Zip Pouch" place nothing.
            Case "Jeans", "Cropped", "Classic Vest", "Crop Top"
                If blnprcessed = False Then
                    Select Case udtStyleText.LPocket
                        Case "Welt"
                            SymbolName = "UWelt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Zip Pouch"
                            SymbolName = "UZipPouch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' Differs from the group above only in the zip pouch, which draws UpperZipPouch rather
            ' than UZipPouch.
            Case "Wrap Shirt", "Tail Coat", "Bolero Vest", "Bolero", "Poncho"
                If blnprcessed = False Then
                    Select Case udtStyleText.LPocket
                        Case "Welt"
                            SymbolName = "UWelt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Zip Pouch"
                            SymbolName = "UpperZipPouch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            Case Else
                ' Ignores blnprcessed and instead requires the numeric LPocket selection to be
                ' positive. A style not listed above can therefore receive both a flap and one of
                ' these lower-pocket symbols.
                If udtStyle.LPocket > 0 Then
                    Select Case udtStyleText.LPocket
                        Case "Zip Pouch"
                            SymbolName = "LZipPouch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Welt"
                            SymbolName = "LWelt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Slash"
                            SymbolName = "SlashPocket"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Inseam and Control share one symbol, which is chosen by the waist fit
                        ' and, for fit 3, by the hemline sweep.
                        Case "Inseam", "Control"
                            ' Only WaistFit values 1, 2 and 3 are handled. Any other value,
                            ' including 0, places no inseam symbol.
                            Select Case udtStyle.WaistFit
                                Case 1
                                    SymbolName = "JmpInseamPocket"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "JmpSemiFittedInseamPocket"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    ' HemlineSweep 2 selects the flared symbol, and every other
                                    ' value falls to JmpUnfittedInseamPocket. For example,
                                    ' WaistFit = 3 with HemlineSweep = 1 draws
                                    ' JmpUnfittedInseamPocket.
                                    Select Case udtStyle.HemlineSweep
                                        Case 2
                                            SymbolName = "UnfittedFlaredInseamPocket"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "JmpUnfittedInseamPocket"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Decides from the lower-pocket label alone, with no check of the numeric LPocket field, and
    ''' places at most one symbol. "Classic Jeans" and "Hip Huggers" share a HipHugger variant for
    ''' every label except Welt.
    ''' </summary>
    Friend Sub GetPantsPocketDrawing()

        Select Case udtStyleText.LPocket
            Case "Front Hip"
                ' The two hip-hugger styles are compared by exact label. Any other pants style,
                ' including an empty one, gets the plain FrontHip symbol.
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerFrontHip"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "FrontHip"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' This branch draws the same LZipPouch symbol that the upper Case Else branch uses for
            ' non-hip-hugger styles.
            Case "Zip Pouch"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerZipPouch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "LZipPouch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' No style check here, so LWelt is drawn for every pants style.
            Case "Welt"
                SymbolName = "LWelt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Slash"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerSlashPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "SlashPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' Inseam and Control map to the same pair of symbols. Unlike the upper method, waist
            ' fit and hemline sweep play no part here.
            Case "Inseam", "Control"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerInseamPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "InseamPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Trouser"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerTrouserPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "TrouserPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Western"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerWesternPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "WesternPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Scoop"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerScoopPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "ScoopPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' A "Jeans" pocket label has its own symbol pair. A label that matches none of these
            ' cases, such as "Patch", leaves SymbolName unchanged and places nothing.
            Case "Jeans"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerJeansPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "JeansPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select

    End Sub

#End Region

End Module
