' Builds the front view of a jacket on the gsDrawFrontCAD canvas by placing named drawing symbols
' at the shared point dpP0, then hands off to the back view. Symbols are chosen from the numeric
' codes in udtStyle, the text values in udtStyleText, and a length code that
' modDrawingsBack.GetDrawingLength stores in the shared iLength. The canvas is hidden and cleared
' first. Layers are then placed in a fixed order: body shape, style-specific lines, side and hem
' shapes, darts, neckline, hem treatment, sleeves and pockets. Every placement writes the
' module-level SymbolName before calling PlaceDrawingSymbolBP. The canvas is shown only after the
' final zoom, and GetJacketBackDrawing runs last.
Imports System.Math
Imports CADENGINECAMEO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlServerCe

Partial Module modDrawings

    ''' <summary>
    ''' Sets iLength before any branch reads it, so every length-dependent choice below uses the
    ''' same value. Each helper call further down adds its own symbols to the already cleared
    ''' canvas.
    ''' </summary>
    Friend Sub GetJacketDrawing()

        'clear drawing
        iLength = modDrawingsBack.GetDrawingLength()
        ' Hiding and clearing happen before any placement, so symbols from an earlier garment do
        ' not remain and partial redraws are not shown; Visible is restored near the end.
        gsDrawFrontCAD.Visible = False
        gsDrawFrontCAD.ClearDrawing()


        'basic sleeve shape
        If udtStyle.SleeveStyle = 7 Or udtStyle.SleeveStyle = 6 Then
            ' Sleeve styles 6 and 7 force the Classic body outline, whatever the armhole type.
            SymbolName = "Classic"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        Else
            ' Armhole codes outside 1 to 5, including 0, place no body outline at all, but the
            ' style layers below are still drawn.
            Select Case udtStyle.ArmholeType
                Case 1 'classic
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2 'Raglan
                    ' For a raglan armhole, only the Jeans style gets the full Classic outline;
                    ' every other style text falls through to the Casual outline.
                    Select Case udtStyleText.UStyle
                        'full sleeve
                        Case "Jeans"
                            SymbolName = "Classic"
                        Case Else
                            'send the sleeveless top 
                            SymbolName = "Casual"
                    End Select
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 3 ',"StraightArm"
                    SymbolName = "StraightArm"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 4 ',"Sleeveless"
                    SymbolName = "Sleeveless"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 5 'warmup
                    ' The warm-up armhole code shares the StraightArm outline with code 3.
                    SymbolName = "StraightArm"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        'lapel lines
        Select Case udtStyleText.UStyle
            Case "Cape"
                ' A cape always gets the arm symbol, then a matching cape/flared-hem pair by
                ' length: iLength 3 gives the long pair, 2 the knee pair, and any other value (for
                ' example 0 or 1) the short pair.
                SymbolName = "CapeArms"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3 'long
                        SymbolName = "CapeLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredHemLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'klnee
                        SymbolName = "CapeKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredHemKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else 'short
                        SymbolName = "CapeShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredHemShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Dolman"
                ' Dolman is drawn as its own symbol with the Kimono symbol placed on top of it, so
                ' it also carries the Kimono lines.
                SymbolName = "Dolman"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Jeans"
                SymbolName = "JeansJacket"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Closure codes 1, 2 and 3 add the single-breasted, double-breasted or zipper
                ' front; any other code leaves only the basic JeansJacket symbol.
                Select Case udtStyle.UClosure
                    Case 1 'single
                        SymbolName = "JeansJacketSng"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'double
                        SymbolName = "JeansJacketDbl"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'zipper
                        SymbolName = "JeansJacketZip"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Bolero"
                SymbolName = "Bolero"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Panel"
                ' Panel always gets the style line. The two HemlineSweep blocks add panel and
                ' princess seam extensions only for knee (2) or long (3) lengths. Sweep codes 1
                ' and 2 give identical results. Example: sweep 2 with iLength 3 places
                ' PanelStyleLine, PanelLong and PrincessLong. Any other length or sweep code adds
                ' nothing after the style line.
                SymbolName = "PanelStyleLine"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.HemlineSweep
                    Case 1 'increase
                        Select Case iLength
                            Case 2 'klnee
                                SymbolName = "PanelKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'long
                                SymbolName = "PanelLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'decrease
                        Select Case iLength
                            Case 2 'klnee
                                SymbolName = "PanelKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'long
                                SymbolName = "PanelLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                Select Case udtStyle.HemlineSweep
                    Case 1 'increase
                        Select Case iLength
                            Case 2 'klnee
                                SymbolName = "PrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'long
                                SymbolName = "PrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 2 'klnee
                                SymbolName = "PrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'long
                                SymbolName = "PrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Poncho"
                SymbolName = "Poncho"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Hooded Wrap"
                ' As with Cape, any length other than 2 or 3 falls to the short symbol, so exactly
                ' one hooded-wrap symbol is placed.
                Select Case iLength
                    Case 2 'knee long
                        SymbolName = "HoodedWrapKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'long
                        SymbolName = "HoodedWrapLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else 'short
                        SymbolName = "HoodedWrapShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Trench Coat"
                ' Same length mapping as Hooded Wrap: 2 is knee, 3 is long, anything else is
                ' short.
                Select Case iLength
                    Case 2 'knee long
                        SymbolName = "TrenchCoatKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'long
                        SymbolName = "TrenchCoatLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else 'short
                        SymbolName = "TrenchCoatShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Tail Coat"

                ' WaistFit 1, 2 and 3 select the fitted, semi-fitted or unfitted upper side and
                ' waistline. The closure block below is keyed on the same field, so a WaistFit
                ' outside 1 to 3 places no tail-coat symbols at all.
                Select Case udtStyle.WaistFit
                    Case 1 'slim
                        SymbolName = "FittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'semiourglass
                        SymbolName = "SemiFittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SemiFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'loose
                        SymbolName = "UnfittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Closure codes are grouped: 1, 4 and 5 use the single-breasted tail, 2 and 10 use
                ' the double-breasted tail, and 3 and 14 use the zipper tail. Any other closure
                ' code draws the side and waistline without a tail-coat front.
                Select Case udtStyle.UClosure
                    Case 1, 4, 5 'single
                        Select Case udtStyle.WaistFit

                            Case 1 'slim
                                SymbolName = "FittedTailCoatSng"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 'semi-fitted
                                SymbolName = "SemiFittedTailCoatSng"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3 'unfitted
                                SymbolName = "UnfittedTailCoatSng"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 10 'double
                        Select Case udtStyle.WaistFit

                            Case 1 'slim
                                SymbolName = "FittedTailCoatDbl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 'semi-fitted
                                SymbolName = "SemiFittedTailCoatDbl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3 'unfitted
                                SymbolName = "UnfittedTailCoatDbl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3, 14 'zipper
                        Select Case udtStyle.WaistFit

                            Case 1 'slim
                                SymbolName = "FittedTailCoatZip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 'semi-fitted
                                SymbolName = "SemiFittedTailCoatZip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3 'unfitted
                                SymbolName = "UnfittedTailCoatZip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case "Peplum"

                ' Peplum reuses the same fit-dependent upper side and waistline pairs as Tail
                ' Coat.
                Select Case udtStyle.WaistFit
                    Case 1 'slim
                        SymbolName = "FittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'semiourglass
                        SymbolName = "SemiFittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SemiFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'loose
                        SymbolName = "UnfittedUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                'check with belted front
                If udtStyle.BeltedFront = True Then
                    Select Case udtStyle.WaistFit
                        Case 1 'slim
                            SymbolName = "FittedPeplumBelt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'semiourglass
                            SymbolName = "SemiFittedPeplumBelt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'loose
                            SymbolName = "UnfittedPeplumBelt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' Only the Split and Waistband peplum styles add symbols here; any other
                ' PeplumStyle keeps just the waistline and optional belt, and instead gets the
                ' side and hem shapes further down.
                Select Case udtStyleText.PeplumStyle
                    Case "Split"
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedSplitPeplum"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SemiFittedSplitPeplum"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedSplitPeplum"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Waistband"
                        ' The waistband closure mapping differs from the tail-coat one: codes 4
                        ' and 5 have their own symbols, and 10 is not matched, so a double closure
                        ' coded 10 gets no closure symbol on the waistband.
                        Select Case udtStyle.UClosure
                            Case 1
                                SymbolName = "SngWaistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DblWaistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 'hidden
                                SymbolName = "HidWaistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'button placket
                                SymbolName = "BpWaistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3, 14 'Zipper
                                SymbolName = "ZipWaistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' The fitted waistband symbol is placed after the closure symbol, and only
                        ' for WaistFit 1 to 3.
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedWaistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SemiFittedWaistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedWaistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

        End Select
        'draw front side shape side shape
        Select Case udtStyleText.UStyle
            ' Only the listed styles receive both the side and hem shapes. Trench Coat gets the
            ' hem shape only. Cape, Jeans, Bolero, Poncho, Hooded Wrap and Tail Coat get neither.
            Case "Classic", "Box", "Side Placket", "Blazer", "Cardigan", "Panel", "Raglan", "Warm Up", "Oversized", "Dolman", "Kimono", "Casual"
                GetSideShapeDrawing()
                GetHemShapeDrawing()
            Case "Peplum"
                ' The empty Then branch means Split and Waistband peplums skip both shape calls;
                ' other peplum styles get them.
                If udtStyleText.PeplumStyle = "Split" Or udtStyleText.PeplumStyle = "Waistband" Then
                Else
                    GetSideShapeDrawing()
                    GetHemShapeDrawing()
                End If
            Case "Trench Coat"
                GetHemShapeDrawing()
        End Select


        'draw front darts
        Select Case udtStyleText.UStyle
            ' Darts are drawn only for these style texts, and this includes Peplum and Tail Coat,
            ' which have no side-shape call above.
            Case "Classic", "Box", "Side Placket", "Blazer", "Cardigan", "Dolman", "Kimono", "Raglan", "Peplum", "Tail Coat", "Side Placket"
                GetFrontDartsDrawing()
        End Select
        Select Case udtStyleText.UStyle
            ' Bolero and Hooded Wrap get no neckline call. Every other style text, including
            ' unlisted ones, goes through GetNecklineDrawing.
            Case "Bolero", "Hooded Wrap"
            Case Else 'common necklines
                GetNecklineDrawing()
        End Select
        'draw hemlines'
        If udtStyle.HemlineTreatment > 0 Then
            ' A HemlineTreatment of 0 means no treatment and skips the call; the helper is only
            ' reached for positive codes.
            GetHemlineTreatment()
        End If

        'draw front sleeves
        If udtStyle.SleeveStyle > 0 Then
            ' SleeveStyle 0 skips sleeves entirely, even though the body outline was still chosen
            ' from the armhole type above.
            GetSleeveDrawing()
        End If

        'draw upper pockets
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            ' A single call covers all pockets. It is made if any one of the eight numbered pocket
            ' codes or LPocket is positive, so GetUpperPocketDrawing must itself choose which
            ' pockets to draw.
            GetUpperPocketDrawing()
        End If

        ' The DeSelectAll result is stored in the shared ReturnVal and not examined here.
        ReturnVal = gsDrawFrontCAD.DeSelectAll
        ' Zoom-to-fit is applied while the canvas is still hidden and again once it is visible.
        gsDrawFrontCAD.ZoomAllTool()
        gsDrawFrontCAD.Visible = True

        gsDrawFrontCAD.ZoomAllTool()

        ' The back view is built only after the front canvas is complete and visible, so any
        ' shared state it reads (such as iLength) already holds this garment's values.
        GetJacketBackDrawing()

    End Sub

End Module
