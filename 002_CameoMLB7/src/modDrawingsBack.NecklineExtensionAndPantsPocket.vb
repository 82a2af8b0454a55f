' Each routine here reads the current style record (udtStyle, udtStyleText) and a few globals,
' then picks symbol names through nested Select Case blocks on numeric codes. It places each
' chosen name on the back drawing by calling PlaceBackDrawingSymbolBP, always with the same anchor
' dpP0. The shared SymbolName variable is overwritten before each call, and symbols are placed in
' the order the code reaches them. Nothing is returned; the whole effect is the set of placements.
' The extension routine first loads iLength from GetDrawingLength, and every length switch after
' that relies on it.
Option Explicit On
Imports System.Math
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Repository
Partial Module modDrawingsBack
    ''' <summary>
    ''' Places the back closure extension for the style. The top-level switch on BClosure picks a
    ''' family of symbols, and iLength picks how many length pieces are added. For example, closure
    ''' 4 with length 3 places BOverlapExtension, then BOverlapSheathExtension, then
    ''' BOverlapLongExtension.
    ''' </summary>
    Friend Sub GetNecklineExtensionBackDrawing()
        ' iLength is not declared in this routine, so the value set here stays in place after the
        ' call returns.
        iLength = GetDrawingLength()
        Select Case (udtStyle.BClosure)
            Case 2  'Open
                ' Front neckline 3 and collar style 11 lead to the same CrewBackGusset/FOpenCrew
                ' pair. Every other combination gets BackGusset plus OpenBJewel, so exactly two
                ' neck symbols are placed before the extension.
                Select Case (udtStyle.FNeckline)
                    Case 3
                        SymbolName = "CrewBackGusset"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FOpenCrew"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case (udtStyle.CollarStyle)
                            Case 11
                                SymbolName = "CrewBackGusset"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "FOpenCrew"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BackGusset"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "OpenBJewel"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                'Open extension
                SymbolName = "OpenExtension"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Length 2 adds only the knee piece. Length 3 adds the knee piece and then the
                ' long piece, so the long symbol is always layered on top of the knee one. Any
                ' other length leaves only the base OpenExtension.
                Select Case (iLength)
                    Case 2
                        SymbolName = "OpenExtensionKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "OpenExtensionKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "OpenExtensionLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' This overlap branch places no neck symbols; only the extension and its length pieces
            ' are drawn.
            Case 4
                'Overlap extension
                SymbolName = "BOverlapExtension"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case (iLength)
                    Case 2
                        SymbolName = "BOverlapSheathExtension"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BOverlapSheathExtension"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "BOverlapLongExtension"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' The whole single-closure branch is skipped when the style text is exactly "Peplum",
            ' so in that case nothing at all is placed for closure 3.
            Case 3
                If udtStyleText.UStyle <> "Peplum" Then
                    SymbolName = "SngExtension"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case (iLength)
                        Case 2
                            SymbolName = "SngExtensionKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "SngExtensionKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "SngExtensionLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            Case 1
                ' Both conditions are evaluated because And does not short-circuit. The crotch
                ' piece is added only for garment type 5 when the style text is not "Leotard". It
                ' is placed before the zipper pieces chosen below.
                If (giGarmentType = 5 And udtStyleText.UStyle <> "Leotard") Then
                    SymbolName = "ZipCrotchExtension"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' Unlike the open and overlap branches, both inner length switches have a Case
                ' Else. That means this zip closure always places at least one zipper symbol: the
                ' short or plain piece when the length is neither 2 nor 3.
                Select Case (giGarmentType)
                    Case 4
                        Select Case (iLength)
                            Case 2
                                SymbolName = "JacketZipperKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "JacketZipperKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "JacketZipperLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "JacketZipperShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case Else
                        Select Case (iLength)
                            Case 2
                                SymbolName = "ZipperExtensionKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "ZipperExtensionKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "ZipperExtensionLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                SymbolName = "ZipperExtension"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case Else
                ' For any closure code not handled above, nothing is placed unless BDarts is 4 or
                ' BKickPleat is set. Or evaluates both sides.
                If (udtStyle.BDarts = 4 Or udtStyle.BKickPleat = True) Then
                    ' With no collar, only back neckline 1 gets OpenBJewel; any other neckline
                    ' places no neck symbol, but the extension below is still drawn.
                    If (udtStyle.CollarStyle = 0) Then
                        Select Case (udtStyle.BNeckline)
                            Case 1
                                SymbolName = "OpenBJewel"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        Select Case (udtStyle.CollarStyle)
                            ' Collar codes missing from every list here, such as 0 or 29, place no
                            ' collar symbol, but execution still falls through to the extension
                            ' placement.
                            Case 1, 2, 7, 13, 16, 17, 18, 20, 21, 25, 26
                                SymbolName = "OpenBFlatCollar"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4, 5, 6
                                SymbolName = "OpenBCollar"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "OpenBSport"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 8, 10
                                SymbolName = "OpenBKnitBand"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 9, 19, 23, 28
                                SymbolName = "OpenBJewel"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 12, 27
                                SymbolName = "OpenBFittedHood"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 11, 24
                                SymbolName = "OpenBRibbing"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 14, 15
                                SymbolName = "OpenBSailor"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 22
                                SymbolName = "OpenBMockFlat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                    End If

                    'Open extension
                    SymbolName = "OpenExtension"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case (iLength)
                        Case 2
                            SymbolName = "OpenExtensionKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "OpenExtensionKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "OpenExtensionLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Runs in three stages. A raglan-only neck symbol is placed when SleeveStyle is 12. A neckline
    ''' pass follows regardless of sleeve, placing a back piece and then its open counterpart.
    ''' Finally the pant crotch is added. A raglan style therefore receives both a raglan symbol and
    ''' the general neckline symbols. Example: sleeve 12, collar 23, back neckline 2 gives
    ''' RaglanScoopNeck, then BJewel and OpenBJewel from the collar branch, then PantCrotch unless
    ''' the leotard leg style is 4.
    ''' </summary>
    Friend Sub GetJumpsuitNecklineBackDrawing()
        If (udtStyle.SleeveStyle = 12) Then 'Raglan
            ' Collar codes 0 and 23 choose the raglan symbol from the back neckline. Every other
            ' collar code chooses it from the collar, so code 23 never reaches the collar switch
            ' below.
            If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 23 Then 'None or Off Shoulder
                Select Case udtStyle.BNeckline
                    Case 3 'V-Neck
                        ' Only the V-neck distinguishes closure 3; the other necklines ignore the
                        ' closure.
                        Select Case udtStyle.BClosure
                            Case 3 'Single-Breasted
                                SymbolName = "SngRaglanVNeck"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanVNeck"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'Scoop Neck
                        SymbolName = "RaglanScoopNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5 'Square neck
                        SymbolName = "RaglanSquareNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        'Other neck closures
                        SymbolName = "RaglanBJewelNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Else
                ' The Case Else falls back to RaglanBFlatCollar, so every raglan style that has a
                ' collar gets exactly one raglan symbol.
                Select Case udtStyle.CollarStyle
                    Case 28 'Henley
                        SymbolName = "RaglanHenleyBJewel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3, 4, 5, 6, 8, 11, 12, 27, 29
                        'Collar
                        SymbolName = "RaglanMandarin"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1 'Flat Band
                        Select Case udtStyle.CollarStyleLine
                            Case 3 'Scallop
                                SymbolName = "RaglanBScalloped"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanBFlatCollar"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 24 'Funnel
                        SymbolName = "RaglanJewelNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 14, 15 'Sailor
                        SymbolName = "RaglanBSailor"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "RaglanBFlatCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            End If
        End If

        'Neckline
        If (udtStyle.CollarStyle = 0) Then
            ' The gusset is added before the neckline pieces and only for closure 2.
            If (udtStyle.BClosure = 2) Then
                SymbolName = "BackGusset"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If

            'Back and Front Neckline:
            Select Case udtStyle.FNeckline
                ' Front necklines 10 and 13 override the back neckline with BackCollar. Otherwise
                ' BNeckline decides, and a code not listed here (for example 0) places no back
                ' neck piece in this first pass.
                Case 10 'Notched
                    SymbolName = "BackCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 13 'Mandarin
                    SymbolName = "BackCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case Else
                    Select Case udtStyle.BNeckline
                        Case 1 'Jewel
                            SymbolName = "BJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2 'Scoop
                            SymbolName = "BackScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3 'Vee
                            SymbolName = "BackVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 6 'Boat
                            SymbolName = "BackBoat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 5 'Square
                            SymbolName = "BackSquare"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4 'Curved vee
                            SymbolName = "BackCurvedVee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select
            End Select

            ' This second pass includes front neckline 11, which the first pass does not, so code
            ' 11 gets a BNeckline piece first and then FOpenBackCollar. Its Case Else means this
            ' pass always places exactly one symbol, even when the first placed none.
            Select Case udtStyle.FNeckline
                Case 10, 11, 13
                    SymbolName = "FOpenBackCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case Else
                    Select Case udtStyle.BNeckline
                        Case 2 'Scoop
                            SymbolName = "OpenScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3 'Vee
                            SymbolName = "OpenVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4 'Curved vee
                            SymbolName = "OpenCurvedVee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 5 'Square
                            SymbolName = "OpenSquare"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 6 'Boat
                            SymbolName = "OpenBoat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            'Jewel neck ( single, upper, lower ) & back neck width
                            SymbolName = "OpenBJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        Else
            ' The first switch places the back collar piece or pieces, and the second places the
            ' matching open piece. Collar codes absent from both lists, such as 17 or 22, end with
            ' no neck symbol at all.
            Select Case udtStyle.CollarStyle
                Case 1, 2, 7, 13, 16, 18, 20, 21, 25, 26
                    SymbolName = "BFlatCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3, 4, 5, 6
                    SymbolName = "BackCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 9 'Turtleneck
                    SymbolName = "BTurtleNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 8, 10 'Knit band
                    SymbolName = "BKnitBand"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 28 'Henley
                    SymbolName = "BackHenleyJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Hoods place two symbols in each pass, the hood and a jewel neckline, so a fitted
                ' or sport hood yields four neck placements in total.
                Case 12 'Fitted hood
                    SymbolName = "BFittedHood"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "BJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 27 'Sport hood
                    SymbolName = "BSportHood" ' Back sport hood
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "BJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 29 'Mock Turtleneck Top
                    SymbolName = "MockTurtleneckBack" ' Back Mock Turtleneck Top
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' The extra closure symbol for the mock turtleneck is added only when UClosure
                    ' is 0 or 7; other closures get just the base piece.
                    Select Case (udtStyle.UClosure)
                        Case 0, 7
                            SymbolName = "MockTurtleneckBackClosure"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 11, 24 'Ribbing
                    SymbolName = "BRibbing"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 14, 15 'Sailor
                    SymbolName = "BSailor"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Funnel codes 19 and 23 reuse the jewel neckline symbols rather than a dedicated
                ' funnel symbol.
                Case 19, 23 'Funnel
                    SymbolName = "BJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

            Select Case udtStyle.CollarStyle
                Case 1, 2, 7, 13, 16, 18, 20, 21, 25, 26
                    SymbolName = "OpenBFlatCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3, 4, 5, 6, 29
                    SymbolName = "OpenBCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Turtleneck (9) has its own back symbol above but shares OpenBKnitBand with the
                ' knit bands in this pass.
                Case 8, 9, 10 'Knit band (10)
                    SymbolName = "OpenBKnitBand"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Henley uses BackHenleyJewel here as well, so that symbol is placed twice for
                ' collar 28.
                Case 28 'Henley
                    SymbolName = "BackHenleyJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 12 'Fitted hood
                    SymbolName = "OpenBFittedHood"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "OpenBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 27 'Sport hood
                    SymbolName = "OpenBSportHood"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "OpenBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 11, 24 'Ribbing
                    SymbolName = "OpenBRibbing"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 14, 15 'Sailor
                    SymbolName = "OpenBSailor"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 19, 23 'Funnel
                    SymbolName = "OpenBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select
        End If

        ' PantCrotch is placed for every leg style except 4, whatever the sleeve or collar.
        If (Not (udtStyle.LeotardLegStyle = 4)) Then
            'Pant crotch
            SymbolName = "PantCrotch"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If

    End Sub
    ''' <summary>
    ''' Takes the text style of the lowest-numbered pocket slot with a positive code and maps it to
    ''' a single left-pocket symbol. Only one symbol is placed even when several slots are set.
    ''' Example: Pocket2 = 1 and Pocket6 = 2 takes the Pocket2 text; Pocket5 = 3 alone takes the
    ''' Pocket5 text, but then the guard below fails and nothing is drawn.
    ''' </summary>
    Friend Sub GetPantsPocketBackDrawing()
        ' If no slot is positive the string stays empty, and no case below matches it.
        Dim strPocketStyle As String = ""

        If (udtStyle.Pocket1 > 0) Then
            strPocketStyle = udtStyleText.Pocket1
        ElseIf (udtStyle.Pocket2 > 0) Then
            strPocketStyle = udtStyleText.Pocket2
        ElseIf (udtStyle.Pocket3 > 0) Then
            strPocketStyle = udtStyleText.Pocket3
        ElseIf (udtStyle.Pocket4 > 0) Then
            strPocketStyle = udtStyleText.Pocket4
        ElseIf (udtStyle.Pocket5 > 0) Then
            strPocketStyle = udtStyleText.Pocket5
        ElseIf (udtStyle.Pocket6 > 0) Then
            strPocketStyle = udtStyleText.Pocket6
        ElseIf (udtStyle.Pocket7 > 0) Then
            strPocketStyle = udtStyleText.Pocket7
        ElseIf (udtStyle.Pocket8 > 0) Then
            strPocketStyle = udtStyleText.Pocket8
        End If

        ' Drawing is gated on slots 1 to 4 only. A style whose only pockets are in slots 5 to 8
        ' still has its text read above but places nothing.
        If (udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0) Then
            ' Matching is on the exact text. Any text not listed places nothing. Most names map to
            ' "L" plus the text, except Angled to LSlant, Gathered to LPouch, Jeans to LJeansPatch
            ' and "Zip Patch" to LZipPatch.
            Select Case strPocketStyle

                Case "Accordion"
                    SymbolName = "LAccordion"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Angled"
                    SymbolName = "LSlant"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Banded"
                    SymbolName = "LBanded"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Baseball"
                    SymbolName = "LBaseball"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Bellows"
                    SymbolName = "LBellows"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Box"
                    SymbolName = "LBox"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Cargo"
                    SymbolName = "LCargo"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Chevron"
                    SymbolName = "LChevron"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Diamond"
                    SymbolName = "LDiamond"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Gathered"
                    SymbolName = "LPouch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Gusset"
                    SymbolName = "LGusset"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Hoodie"
                    SymbolName = "LHoodie"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Jeans"
                    SymbolName = "LJeansPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Patch"
                    SymbolName = "LPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Pleated"
                    SymbolName = "LPleated"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Pointed"
                    SymbolName = "LPointed"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Round"
                    SymbolName = "LRound"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Scalloped"
                    SymbolName = "LScalloped"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Tab"
                    SymbolName = "LTab"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Tulip"
                    SymbolName = "LTulip"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Tucked"
                    SymbolName = "LTucked"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Zip Patch"
                    SymbolName = "LZipPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select
        End If

    End Sub

End Module
