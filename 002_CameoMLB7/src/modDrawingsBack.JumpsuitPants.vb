' Builds the back view of jumpsuit pants by choosing named drawing symbols from the selections
' held in udtStyle and placing each one at the shared base point dpP0 on gsDrawBackCAD. The dart
' choice, or failing that a cut crotch, decides whether a trouser outline is placed, and length
' and leg style decide which outline. A separate pass adds hemline symbols unless the pants are
' unhemmed. Hemline and back pocket detail are then handed to two further routines, and the canvas
' is deselected and zoomed last. Every symbol is placed against the same point, in the order the
' code reaches it.
Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET
Imports CADEngineCameo.NET.Enums

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Module modDrawingsBack

    ' Variables for changing the base point of symbols that are placed in the drawings

    Friend Sub GetJumpsuitPantsBackDrawing()

        ' iLength is shared by the outline and hemline passes below; codes 1 to 4 pick shorts,
        ' Bermuda, knee and capri, while 5 is full length, which further depends on the leg style.
        iLength = udtStyle.PantLenOption

        'Back Darts
        Select Case udtStyle.BDarts
            ' With darts 5 or 6 the princess seam symbol is placed first and the trouser outline
            ' follows; any other dart code skips both and falls through to the crotch check.
            Case 5, 6 'Narrow or Wide
                SymbolName = "PrincessPant"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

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
                        ' Only full length is split by leg style; a leg style outside 1 to 5
                        ' places no outline at all.
                        Select Case udtStyle.PantLegStyle
                            Case 1 'Slim
                                SymbolName = "TrousersSlim"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Tapered
                                SymbolName = "TrousersTapered"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'Straight
                                SymbolName = "TrousersStraight"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'Flared
                                SymbolName = "TrousersFlared"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 'Bootcut
                                SymbolName = "TrousersBootCut"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Without those darts an outline is drawn only when the crotch is cut, so with, say,
            ' BDarts = 1 and CrotchCut = 1 this pass places nothing and only the hemline and
            ' pocket symbols appear.
            Case Else

                ' IF no darts are selected but crotch is cut
                Select Case udtStyle.CrotchCut
                    Case 2  'Cut Crotch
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
                                ' Same leg style codes as the darted branch, listed in a different
                                ' order; Select Case matches by value, so the order has no effect.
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
        End Select

        ' PantsHemline code 3 means unhemmed, so no hemline symbol is placed, but the outline
        ' above and the calls after this block still run.
        If Not udtStyle.PantsHemline = 3 Then 'Not Unhemmed

            'Hemline Symbols
            Select Case iLength
                ' Hemline symbols use the same iLength codes; for example iLength 4 with
                ' PantLegStyle 1 places SlimCapri, while lengths 1 to 3 ignore the leg style.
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
                            ' Tapered capri uses the plain Capri symbol, unlike the other capri
                            ' variants, whose names carry the leg style.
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
                            ' Bootcut full length is named BootCutLong, without the Slack prefix
                            ' the other long hems use.
                            SymbolName = "BootCutLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

        End If

        ' Runs for every style combination after the symbols above, unhemmed pants included.
        GetPantsBackHemlineDrawing()

        GetPantsPocketBackDrawing()

        ' Clears the selection on the back canvas before zooming so the view fits everything
        ' placed on it.
        ReturnVal = gsDrawBackCAD.DeSelectAll()
        gsDrawBackCAD.ZoomAllTool()


        Exit Sub

    End Sub


End Module
