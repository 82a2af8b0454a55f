' Builds the front view of the garment on the gsDrawFrontCAD canvas from the current udtStyle and
' udtStyleText settings, then moves on to the back view. GetShirtDrawing hides and clears the
' canvas and places a base body symbol chosen by sleeve style or armhole type. It then adds
' overlay symbols for the style and calls the routines for sides, hem, darts, yoke, neckline,
' hemline treatment, sleeves and pockets in a fixed order. The module-level SymbolName, dpP0 and
' iLength fields hold the working values those steps share, and every symbol placed here goes
' through PlaceDrawingSymbolBP at dpP0.
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors

Partial Module modDrawings

    ''' <summary>
    ''' Receives the result of DeSelectAll at the end of GetShirtDrawing.
    ''' </summary>
    Private ReturnVal As Boolean = False
    ''' <summary>
    ''' Holds the name of the symbol about to be placed; it is overwritten before each
    ''' PlaceDrawingSymbolBP call.
    ''' </summary>
    Private SymbolName As String = ""
    ''' <summary>
    ''' Insertion point passed with every symbol; nothing in this module assigns it, so all symbols
    ''' go in at the default Point2d value.
    ''' </summary>
    Private dpP0 As Point2d

    ''' <summary>
    ''' Length code read once per drawing: 3 selects the long symbols, 2 the knee symbols, and any
    ''' other value falls through to the short variant or to no extension.
    ''' </summary>
    Private iLength As Integer = 0

    '**********************************************************************
    'Procedure:	    GetShirtDrawing()
    '
    'Description:   This function is the main driver to display the step
    '               selected by the user.
    '***********************************************************************
    Friend Sub GetShirtDrawing()

        ' Read before any symbol is chosen, because the Sweatshirt, Caftan and Panel Shirt
        ' branches below all depend on it.
        iLength = GetDrawingLength()

        With gsDrawFrontCAD
            ' Hidden while the drawing is rebuilt and shown again only after every front feature
            ' has been added.
            .Visible = False
            .ClearDrawing()

            ' Base body symbol. Sleeve styles 6 and 7 take precedence over everything else, so
            ' even a Formal Vest gets the Classic body in that case.
            Select Case udtStyle.SleeveStyle
                Case 6, 7
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    Select Case udtStyleText.UStyle
                        ' A Formal Vest with any other sleeve style gets no base symbol here; its
                        ' body comes only from the vest symbols chosen further down.
                        Case "Formal Vest"

                        Case Else
                            ' Armhole types 3 and 5 share the StraightArm symbol, and a type
                            ' outside 1 to 5 places no base symbol at all.
                            Select Case udtStyle.ArmholeType
                                Case 1 'Classic
                                    SymbolName = "Classic"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Casual
                                    SymbolName = "Casual"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Straight Arm
                                    SymbolName = "StraightArm"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Sleeveless
                                    SymbolName = "Sleeveless"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 'Lifted Arm
                                    SymbolName = "StraightArm"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

            ' Style-specific overlays, added on top of the base symbol. Styles not listed here add
            ' nothing in this block.
            Select Case udtStyleText.UStyle

                Case "Sweatshirt"
                    Select Case iLength
                        Case 3
                            SymbolName = "StraightRibbingLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "StraightRibbingKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightRibbingShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Dress Shirt"
                    SymbolName = "DressShirtYoke"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Banded Tank"
                    ' A HemlineSweep value other than 1 or 2 places no Banded Tank symbol.
                    Select Case udtStyle.HemlineSweep
                        Case 1 'Straight
                            ' WaistFit 3 gives Unfitted and 2 gives SemiFitted; any other value,
                            ' including 0, gives Fitted.
                            Select Case udtStyle.WaistFit
                                Case 3
                                    SymbolName = "BandedTankUnfitted"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "BandedTankSemiFitted"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BandedTankFitted"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2 'Flared
                            SymbolName = "BandedTankFlared"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case "Caftan"
                    Select Case iLength
                        Case 3 'Long
                            SymbolName = "CaftanLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'knee
                            SymbolName = "CaftanKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else 'short
                            SymbolName = "CaftanShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Formal Vest"
                    ' Neckline 11 selects the shawl variants. The same value later suppresses
                    ' GetNecklineDrawing for this style.
                    Select Case udtStyle.FNeckline
                        Case 11
                            Select Case udtStyle.UClosure
                                Case 1
                                    SymbolName = "SngFormalVestShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' With neckline 11 and closure 2, nothing is placed, so the vest
                                ' front is left without a closure symbol.
                                Case 2
                                    'No Symbol for This Yet
                                Case 3
                                    SymbolName = "ZipFormalVestShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Closure codes other than 1, 2 and 3, such as 5, fall back to the
                                ' single-closure shawl symbol.
                                Case Else
                                    SymbolName = "SngFormalVestShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            ' Closure 4 and any unknown code fall back to FormalVestSng, the same
                            ' symbol as closure 1.
                            Select Case udtStyle.UClosure
                                Case 1
                                    SymbolName = "FormalVestSng"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FormalVestDbl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FormalVestZip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "FormalVestHid"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FormalVestSng"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Classic Vest"
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "ClassicVestSng"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "ClassicVestDbl"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ClassicVestZip"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "ClassicVestHid"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ClassicVestSng"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Bolero Vest"
                    SymbolName = "Bolero"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Dolman places two symbols in sequence: the Kimono shape first, then the Dolman
                ' symbol added to it.
                Case "Dolman"
                    SymbolName = "Kimono"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Dolman"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Kimono"
                    SymbolName = "Kimono"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Hoodie"
                    SymbolName = "Hoodie"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Wrap Shirt"
                    SymbolName = "WrapTop"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Panel Shirt"
                    'Outside Front Panel Line
                    SymbolName = "PanelStyleLine"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Only long (3) and knee (2) lengths add a panel extension; with any other
                    ' length the shirt gets just the style line.
                    Select Case iLength
                        Case 3 'Long
                            SymbolName = "PanelLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'knee
                            SymbolName = "PanelKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' Side and hem shapes are drawn only for these styles; vests, Caftan and Wrap Shirt
            ' skip both calls.
            Select Case udtStyleText.UStyle
                Case "Classic", "Tee Shirt", "Sweatshirt", "Side Placket", "Banded Tank", "Bike Shirt",
                     "Dress Shirt", "Casual Shirt", "Oversized Shirt", "Tank", "Dolman", "Kimono",
                     "Raglan", "Hoodie", "Panel Shirt"

                    Call GetSideShapeDrawing()
                    Call GetHemShapeDrawing()
            End Select

            ' Front darts are limited to this narrower list, so Hoodie, Tank and Banded Tank, for
            ' example, get side and hem shapes but no darts.
            Select Case udtStyleText.UStyle
                Case "Classic", "Dress Shirt", "Tee Shirt", "Sweatshirt", "Side Placket", "Dolman",
                     "Raglan", "Kimono"

                    Call GetFrontDartsDrawing()
            End Select

            ' The yoke is driven only by the FYoke flag, independent of style.
            If udtStyle.FYoke Then
                Call GetFrontYokeDrawing()
            End If

            'don't draw neckline for banded tank
            Select Case udtStyleText.UStyle
                ' These styles get no neckline call; Formal Vest skips it only when the shawl
                ' neckline (11) was chosen above.
                Case "Bolero Vest", "Hoodie", "Wrap Shirt", "Banded Tank"
                    'no neckline needed to be drawn here
                Case "Formal Vest"
                    If udtStyle.FNeckline <> 11 Then Call GetNecklineDrawing()
                Case Else
                    Call GetNecklineDrawing()
            End Select

            ' The treatment and sleeve calls run only for positive codes, so a value of 0 means
            ' none.
            If udtStyle.HemlineTreatment > 0 Then
                Call GetHemlineTreatment()
            End If

            If udtStyle.SleeveStyle > 0 Then
                Call GetSleeveDrawing()
            End If

            With udtStyle
                ' Pockets are drawn when any of the nine pocket fields is positive; one call
                ' covers them all.
                If .Pocket1 > 0 Or .Pocket2 > 0 Or .Pocket3 > 0 Or
                   .Pocket4 > 0 Or .Pocket5 > 0 Or .Pocket6 > 0 Or
                   .Pocket7 > 0 Or .Pocket8 > 0 Or .LPocket > 0 Then
                    Call GetUpperPocketDrawing()
                End If
            End With

            ' Everything placed above is deselected before the canvas is shown again.
            ReturnVal = gsDrawFrontCAD.DeSelectAll
            ' Made visible only after all features are in place; ZoomAllTool then runs on the
            ' complete drawing.
            .Visible = True
            .ZoomAllTool()


        End With
        ' The back view is built only after the front is complete and visible again, outside the
        ' With block on gsDrawFrontCAD.
        Call GetShirtBackDrawing()

    End Sub

End Module
