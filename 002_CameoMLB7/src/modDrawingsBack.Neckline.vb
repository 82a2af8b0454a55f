' Chooses which named back-view symbols to pass, each with the point dpP0, to
' PlaceBackDrawingSymbolBP for a garment's neckline, collar, closure, shoulder placket,
' centre-back box pleat and lower extensions. It decides by reading the selections held in
' udtStyle, udtStyleText and giGarmentType. The one routine runs five independent sections in a
' fixed order: raglan neckline, shoulder placket, collar or neckline by closure, box pleat, then
' garment-type extensions. No section returns early, so a single call can pass several symbols,
' and codes that match no case add nothing. The shared SymbolName is overwritten before each
' placement, and iLength is read once at the start and reused by the pleat section.
Option Explicit On

Imports CADEngineCameo.NET
Imports System.Data.SqlClient
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Utils

Partial Module modDrawingsBack

    ''' <summary>
    ''' Reads the shared style fields and writes SymbolName and iLength. It returns nothing to the
    ''' caller; its effect is the sequence of PlaceBackDrawingSymbolBP calls it makes. Every test
    ''' compares numeric codes or style text, and most Select blocks have no Case Else. A new
    ''' collar, neckline or closure code therefore needs a case in each section that should react to
    ''' it, or it passes nothing there.
    ''' </summary>
    Friend Sub GetNecklineBackDrawing()
        ' Captured once before any branching so the box pleat and shirt-tail sections further down
        ' see the same length value. Those sections act on the values 1, 2 and 3 only.
        iLength = GetDrawingLength()

        ' Raglan section: runs only when SleeveStyle is 12, and its symbols are added on top of
        ' the collar and closure section below, not instead of it. For example, SleeveStyle 12,
        ' CollarStyle 23, BNeckline 2 and BClosure 4 passes RaglanScoopNeck here. It then passes
        ' BOverlap and BJewel in the CollarStyle <> 0 branch.
        If (udtStyle.SleeveStyle = 12) Then
            ' CollarStyle 0 and 23 are both handled by back neckline shape here. Every other
            ' collar code goes to the collar table in the Else branch.
            If (udtStyle.CollarStyle = 0) Or (udtStyle.CollarStyle = 23) Then
                Select Case udtStyle.BNeckline
                    Case 3
                        ' Only a V back neckline is split by closure, with closure 3 giving the
                        ' single-breasted raglan V. The scoop, square and default jewel raglan
                        ' symbols are the same whatever the closure.
                        Select Case udtStyle.BClosure
                            Case 3
                                SymbolName = "SngRaglanVNeck"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanVNeck"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2
                        SymbolName = "RaglanScoopNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "RaglanSquareNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Any BNeckline other than 2, 3 or 5, including 0, yields the jewel raglan
                    ' neck.
                    Case Else
                        SymbolName = "RaglanBJewelNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
            Else
                Select Case udtStyle.CollarStyle
                    Case 28
                        ' A Henley collar picks its raglan symbol from the front neckline, not the
                        ' back. FNeckline 4 or 5 gives the scoop variant, and anything else gives
                        ' the jewel variant.
                        Select Case udtStyle.FNeckline
                            Case 4, 5
                                SymbolName = "RaglanHenleyScoop"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "RaglanHenleyJewel"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' These eight collar codes share one raglan symbol here. Among them, 12, 27
                    ' and 29 get distinct hood and mock turtleneck symbols in the non-raglan
                    ' section further down.
                    Case 3, 4, 5, 6, 8, 12, 27, 29
                        SymbolName = "RaglanMandarin"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "RaglanBFlatCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 11, 24
                        SymbolName = "RaglanCrewNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 17
                        SymbolName = "RaglanBScoopCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 14, 15

                        SymbolName = "RaglanSailorBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 10
                        SymbolName = "RaglanBKnitBand"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 9
                        SymbolName = "RaglanJewelNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Collar codes not listed here, such as 2, 7 or 22, share the flat-collar
                    ' raglan symbol with code 1. Codes 0 and 23 never reach this point.
                    Case Else
                        SymbolName = "RaglanBFlatCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        End If
        ' The shoulder placket section is independent of the sleeve test, so a raglan garment with
        ' a placket gets both sets of symbols. When it runs it passes exactly two symbols, one
        ' chosen by ArmholeType and one by BNeckline.
        If udtStyle.ShoulderPlacket Then
            ' ArmholeType 4 has its own symbol, and 2, 3 and 5 share another. All other values,
            ' including 0 and 1, fall to the classic symbol.
            Select Case udtStyle.ArmholeType
                Case 4
                    SymbolName = "SpSleeveless"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2, 3, 5
                    SymbolName = "SpCasual"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "SpClassic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            ' BNeckline codes 2, 3 and 4 all map to the same V-neck placket symbol here, unlike
            ' the sections below where each of them gets its own shape.
            Select Case udtStyle.BNeckline
                Case 2, 3, 4
                    SymbolName = "SpVNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 5
                    SymbolName = "SpSquare"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "SpJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select


        End If
        ' Collar and closure section: exactly one of its two branches runs. CollarStyle 0 chooses
        ' by closure and back neckline, and any other collar chooses by closure and collar code.
        If udtStyle.CollarStyle = 0 Then
            ' Closure 4 passes two symbols in a row, the overlap then the jewel neckline. This is
            ' the same pair used later when CollarStyle is 23.
            Select Case udtStyle.BClosure
                Case 4
                    SymbolName = "BOverlap"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' With closure 3, only back necklines 1, 2, 3, 5 and 6 have a symbol. BNeckline 4
                ' or 0 passes nothing in this branch.
                Case 3
                    Select Case udtStyle.BNeckline
                        Case 1
                            SymbolName = "BButtonJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SngScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SngVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 6
                            SymbolName = "SngBoat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "SngSquare"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Zip closure: a jewel back neckline still defers to the front neckline, and
                ' FNeckline 15 swaps the jewel zip for the collar zip symbol. Unlisted BNeckline
                ' values pass nothing.
                Case 1
                    Select Case udtStyle.BNeckline
                        Case 1

                            Select Case udtStyle.FNeckline
                                Case 15
                                    SymbolName = "ZipBackCollar"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BZipJewel"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            SymbolName = "ZipScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ZipVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "ZipCurvedVee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 6
                            SymbolName = "ZipBoat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "ZipSquare"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Reached for any closure other than 1, 3 and 4, such as 0 or 2. Front necklines
                ' 10, 11 and 13 are tested first and override the back neckline entirely, so
                ' FNeckline 11 with BNeckline 3 and closure 0 yields BackCollar and never
                ' BackVNeck.
                Case Else
                    Select Case udtStyle.FNeckline
                        Case 10, 11, 13

                            ' Closure 2 selects the Shelley neck. Every other closure that reaches
                            ' this point gets BackCollar.
                            If udtStyle.BClosure = 2 Then
                                SymbolName = "BShelleyNeck"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "BackCollar"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Exit Select
                        Case Else
                            ' For the remaining front necklines the back neckline code decides.
                            ' BNeckline 1 with FNeckline 15 gives the Shelley neck whatever the
                            ' closure, and BNeckline codes outside 1 to 6 pass nothing.
                            Select Case udtStyle.BNeckline
                                Case 1
                                    Select Case udtStyle.FNeckline
                                        Case 15
                                            SymbolName = "BShelleyNeck"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BJewel"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    SymbolName = "BackScoop"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "BackVNeck"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 6
                                    SymbolName = "BackBoat"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "BackSquare"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "BackCurvedVee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select
            End Select

        Else
            ' Collared garments: closure is tested first, then the collar code inside each closure
            ' case.
            Select Case udtStyle.BClosure

                ' Overlap closure: CollarStyle 23 passes the same overlap and jewel pair as the
                ' CollarStyle 0 branch. Every other collar gets the single overlap-collar symbol.
                Case 4
                    Select Case udtStyle.CollarStyle
                        Case 23
                            SymbolName = "BOverlap"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "BJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "BOverlapCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3
                    ' Closure 3: collar codes 9, 12, 14, 15, 22 and 27 have no case here and pass
                    ' nothing. Codes 29 and 17 add BackButton after their collar symbols.
                    Select Case udtStyle.CollarStyle
                        Case 1, 2, 3, 4, 5, 6, 7, 13, 16, 18, 20, 21, 25, 26
                            SymbolName = "BPlacketCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 11, 24
                            SymbolName = "SngRibbing"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 29
                            SymbolName = "MockTurtleneckBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "MockTurtleneckBackClosure"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "BackButton"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 8, 10
                            SymbolName = "BPlacketKnitBand"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 28

                            SymbolName = "BackHenleyJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 19, 23
                            SymbolName = "BButtonJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 17
                            SymbolName = "BScoopCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "BackButton"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 1

                    ' Zip closure 1: CollarStyle 3 has its own case ahead of the other flat and
                    ' standing collars. Those other collars pass BackCollar, BCollarOpening and
                    ' BZipJewel in that order. Codes 12, 14, 15 and 27 pass nothing.
                    Select Case udtStyle.CollarStyle
                        Case 3
                            SymbolName = "ZipBackCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 11, 24
                            SymbolName = "ZipRibbing"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Mock turtleneck with closure 1 passes three symbols. Compared with the
                        ' closure 3 case, only the last one differs: BackZip instead of
                        ' BackButton.
                        Case 29
                            SymbolName = "MockTurtleneckBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "MockTurtleneckBackClosure"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "BackZip"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 17
                            SymbolName = "BScoopCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "BackZip"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 1, 2, 4, 5, 6, 7, 13, 16, 18, 20, 21, 25, 26
                            SymbolName = "BackCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "BCollarOpening"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "BZipJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 8, 10
                            SymbolName = "BKnitBand"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "BZipJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 28

                            SymbolName = "BackHenleyJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 9
                            SymbolName = "BackTurtleNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "BZipJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 19, 23
                            SymbolName = "BZipJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 22
                            SymbolName = "ZipBoat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Else
                    ' Any closure other than 1, 3 and 4 reaches here. Closure 2 overrides the
                    ' collar code completely and passes only the Shelley neck.
                    If udtStyle.BClosure = 2 Then
                        SymbolName = "BShelleyNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else

                        Select Case udtStyle.CollarStyle
                            Case 1
                                ' For collar 1 the symbol depends on CollarStyleLine: 1 or 2 give
                                ' the flat collar and 3 the scalloped one. Any other line value
                                ' passes nothing.
                                Select Case udtStyle.CollarStyleLine
                                    Case 1, 2
                                        SymbolName = "BFlatCollar"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "BScalloped"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2, 7, 13, 16, 18, 20, 21, 25, 26
                                SymbolName = "BFlatCollar"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3, 4, 5, 6
                                SymbolName = "BackCollar"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 29
                                SymbolName = "MockTurtleneckBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' The mock turtleneck closure symbol is added only when UClosure
                                ' is 0 or 7. Other UClosure values leave just MockTurtleneckBack.
                                Select Case udtStyle.UClosure
                                    Case 0, 7
                                        SymbolName = "MockTurtleneckBackClosure"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 17
                                SymbolName = "BScoopCollar"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 9
                                SymbolName = "BackTurtleNeck"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 8, 10
                                SymbolName = "BKnitBand"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 28
                                ' Henley collar with a closure other than 1, 2, 3 or 4: FNeckline
                                ' 4 gives the scoop variant and 5 the vee. Anything else gives the
                                ' jewel variant.
                                Select Case udtStyle.FNeckline
                                    Case 4
                                        SymbolName = "BackHenleyScoop"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BackHenleyVee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "BackHenleyJewel"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Both hood codes, 12 and 27, pass BJewel right after their hood
                            ' symbol.
                            Case 12
                                SymbolName = "BFittedHood"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "BJewel"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 27
                                SymbolName = "BSportHood"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "BJewel"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 11, 24
                                SymbolName = "BackRibbing"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 14, 15
                                SymbolName = "BSailor"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 19, 23
                                SymbolName = "BJewel"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 22
                                SymbolName = "BackBoat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select


                    End If
            End Select
        End If
        ' Centre-back box pleat section: runs after all neckline symbols. Its style tests compare
        ' the whole UStyle text, so a style text that matches neither listed value falls to Case
        ' Else.
        If udtStyle.CbBoxPleat Then
            Select Case udtStyleText.UStyle
                Case "Dress Shirt"
                    SymbolName = "DressShirtCbPleat"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Peplum and Tail Coat get only the armscye yoke pleat, and only when there is no
                ' back yoke. They are also excluded from the length extensions just below.
                Case "Peplum", "Tail Coat"

                    If udtStyle.BYoke = False Then

                        SymbolName = "YokePleatArmscye"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                ' Every other style gets BoxPleatShort, preceded by the armscye yoke pleat when
                ' BYoke is False.
                Case Else

                    If udtStyle.BYoke = False Then
                        SymbolName = "YokePleatArmscye"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    SymbolName = "BoxPleatShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            ' Length extensions stack: iLength 3 passes both Long and Knee, 2 passes only Knee,
            ' and 1 or any other value passes none. Dress Shirt is not excluded from this step.
            If udtStyleText.UStyle <> "Peplum" And udtStyleText.UStyle <> "Tail Coat" Then
                Select Case iLength
                    Case 3
                        SymbolName = "BoxPleatLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "BoxPleatKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BoxPleatKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If

            ' Shirt-tail hem (HemShape 2) adds exactly one extension matched to iLength 1, 2 or 3.
            ' There is no style exclusion here, so Peplum and Tail Coat also reach it.
            If udtStyle.HemShape = 2 Then
                Select Case iLength
                    Case 1
                        SymbolName = "ShirtTailPleatExtShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShirtTailPleatExtKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ShirtTailPleatExtLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
            ' Open neckline symbols are skipped for Dress Shirt and whenever a back yoke exists.
            ' For example, CbBoxPleat True, BYoke False, CollarStyle 0 and BNeckline 2 passes
            ' OpenScoop here after the pleat symbols.
            If udtStyleText.UStyle <> "Dress Shirt" And udtStyle.BYoke = False Then

                If udtStyle.CollarStyle = 0 Then
                    Select Case udtStyle.BNeckline
                        Case 1
                            SymbolName = "OpenBJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "OpenScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "OpenVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "OpenCurvedVee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 6
                            SymbolName = "OpenBoat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "OpenSquare"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else


                    ' Collar 1 passes BFlatCollar before FOpenBFlat, while 2, 7, 13, 16, 21 and 26
                    ' pass only FOpenBFlat, and hood codes 12 and 27 share FOpenBFittedHood. Codes
                    ' 14, 15, 17, 18, 19, 20, 23, 25 and 29 pass nothing.
                    Select Case udtStyle.CollarStyle
                        Case 1
                            SymbolName = "BFlatCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "FOpenBFlat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2, 7, 13, 16, 21, 26

                            SymbolName = "FOpenBFlat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4, 5, 6
                            SymbolName = "FOpenBackCollar"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "FOpenSport"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 8, 9, 10
                            SymbolName = "FOpenBand"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 28
                            SymbolName = "BackHenleyJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 12

                            SymbolName = "FOpenBFittedHood"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 27

                            SymbolName = "FOpenBFittedHood"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 11, 24
                            SymbolName = "FOpenBRibbing"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 22
                            SymbolName = "FOpenMockFlat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                End If

            End If
        End If
        ' Extension section keyed on giGarmentType: only 2, 4 and 5 have cases, so other garment
        ' types get no extension.
        Select Case giGarmentType
            Case 2
                ' Garment type 2: Peplum calls GetNecklineExtensionBackDrawing unless its
                ' PeplumStyle is Waistband. Classic Vest has an empty case and never calls it, and
                ' every other style calls it.
                Select Case udtStyleText.UStyle
                    Case "Peplum"
                        If udtStyleText.PeplumStyle <> "Waistband" Then
                            GetNecklineExtensionBackDrawing()
                        End If

                    Case "Classic Vest"
                    Case Else
                        GetNecklineExtensionBackDrawing()

                End Select
            Case 5
                ' Garment type 5 places its extension symbols here instead of calling
                ' GetNecklineExtensionBackDrawing. Closure 1 passes one symbol, closure 3 passes
                ' two, and other closures pass none.
                Select Case udtStyle.BClosure
                    Case 1
                        SymbolName = "ZipperExtension"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "SngExtension"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SngCrotchExtension"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 4
                ' Garment type 4 follows the same pattern as type 2, with Jeans as the one style
                ' left out by an empty case.
                Select Case udtStyleText.UStyle
                    Case "Jeans"
                    Case Else
                        GetNecklineExtensionBackDrawing()

                End Select
        End Select

    End Sub

End Module
