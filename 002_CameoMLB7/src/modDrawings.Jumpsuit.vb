' Builds the front drawing of a jumpsuit-family garment by placing named symbols onto the front
' CAD canvas at dpP0, chosen from the settings in udtStyle and udtStyleText. GetJumpsuitDrawing
' places a base upper-body symbol and style overlays, then calls the helper routines for darts,
' side shape, neckline, pants, sleeves and pockets, and ends by requesting the back drawing.
' GetJumpsuitPantsDrawing, called from it for every style but Leotard, places the crotch,
' leg-length and slack symbols and the hemline, then requests the pants back drawing. Both
' routines share the module values iLength, SymbolName and ReturnVal, and each hides the canvas
' while placing symbols and shows and zooms it at the end.
Imports DevExpress
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports CADEngineCameo
Imports EngineConstants
Imports NETCadCallBack
Imports System.Math
Imports DevExpress.Utils
Imports PLUSManaged

Partial Module modDrawings

#Region "Jumpsuit"
    Friend Sub GetJumpsuitDrawing()
        ' iLength is a shared module value; GetJumpsuitPantsDrawing later replaces it with
        ' PantLenOption, so any code after the pants call that reads iLength sees the pant length
        ' option, not this drawing length.
        iLength = GetDrawingLength()

        ' The canvas is hidden before it is cleared so the symbol placement below stays off screen
        ' until the end; clearing means each call starts from an empty front drawing rather than
        ' adding to the previous one.
        gsDrawFrontCAD.Visible = False
        gsDrawFrontCAD.ClearDrawing()

        ' Sleeve styles 6 and 7 force the Classic base whatever the armhole type; otherwise the
        ' armhole type picks the base symbol, and an armhole type outside 1 to 5 places no base
        ' symbol at all.
        If (udtStyle.SleeveStyle = 7 Or udtStyle.SleeveStyle = 6) Then
            SymbolName = "Classic"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        Else
            Select Case udtStyle.ArmholeType
                Case 1
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "Casual"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    ' For armhole type 3 the style text decides: Leotard and Bodysuit take
                    ' Classic, and every other style takes StraightArm, the same symbol as armhole
                    ' type 5.
                    If udtStyleText.UStyle = "Leotard" Or udtStyleText.UStyle = "Bodysuit" Then
                        SymbolName = "Classic"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "StraightArm"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case 4
                    SymbolName = "Sleeveless"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 5
                    SymbolName = "StraightArm"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        ' Style-specific overlays go on top of the base; Dolman places both the Kimono and the
        ' Dolman symbols, so its shape builds on the Kimono one. Styles not listed here add
        ' nothing at this step.
        Select Case udtStyleText.UStyle
            Case "Dolman"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Overalls"
                SymbolName = "Overalls"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' The closure picks the bib symbol and the piece below it: closures 1 and 2 pair
                ' with a jumpsuit extension, while closure 3 and any other value, including 0,
                ' pair with PantCrotch. For example, UClosure 2 places DblOveralls and then
                ' DblJumpsuitExtension.
                Select Case udtStyle.UClosure
                    Case 1
                        SymbolName = "SngOveralls"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SngJumpsuitExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "DblOveralls"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "DblJumpsuitExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ZipOveralls"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PantCrotch"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "NoClosureOveralls"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PantCrotch"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Leotard"
                SymbolName = "FittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Leotard gets its leg openings from GetLeotardLegStyleDrawing instead of the
                ' pants routine, which is skipped further down for this style.
                GetLeotardLegStyleDrawing()

        End Select

        ' Front darts and side shape use separate style lists: Oversized and Bodysuit get side
        ' shaping but no front darts, and Overalls and Leotard get neither.
        Select Case udtStyleText.UStyle
            Case "Classic", "Tee Shirt", "Tank", "Dolman", "Kimono", "Raglan"
                GetFrontDartsDrawing()
        End Select

        Select Case udtStyleText.UStyle
            Case "Classic", "Tee Shirt", "Tank", "Dolman", "Kimono", "Oversized", "Raglan", "Bodysuit"
                GetSideShapeDrawing()
        End Select

        ' Overalls places no neckline; Bodysuit places the regular neckline and then the jumpsuit
        ' neckline after it.
        If udtStyleText.UStyle <> "Overalls" Then GetNecklineDrawing()
        If udtStyleText.UStyle = "Bodysuit" Then GetJumpsuitNecklineDrawing()

        ' GetJumpsuitPantsDrawing shows and zooms the canvas itself before it returns, so the
        ' sleeve and pocket symbols below are placed after the canvas is visible again.
        If udtStyleText.UStyle <> "Leotard" Then GetJumpsuitPantsDrawing()

        If udtStyle.SleeveStyle > 0 Then GetSleeveDrawing()

        ' Any of the eight upper pocket settings above zero triggers a single call; which pockets
        ' are drawn is left to GetUpperPocketDrawing.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or
            udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Then
            GetUpperPocketDrawing()
        End If

        If udtStyle.LPocket > 0 Then
            GetLowerPocketDrawing()
        End If

        ' Deselecting leaves no placed symbol highlighted; the zoom runs both before and after the
        ' canvas is made visible, so the fit is applied again once it is shown.
        ReturnVal = gsDrawFrontCAD.DeSelectAll()
        gsDrawFrontCAD.ZoomAllTool()
        gsDrawFrontCAD.Visible = True
        gsDrawFrontCAD.ZoomAllTool()

        ' The back drawing is requested last, once the front is complete.
        GetJumpsuitBackDrawing()
    End Sub

    Friend Sub GetJumpsuitPantsDrawing()
        ' The pant length option drives both the trouser outline and the slack symbol; values 1 to
        ' 5 run shorts, Bermuda, knee, Capri and long, and any other value places no length symbol
        ' in either block.
        iLength = udtStyle.PantLenOption

        gsDrawFrontCAD.Visible = False

        ' Front dart values 1 to 4 add the princess seam and place a length outline; with no darts
        ' the length outline is placed only when CrotchCut is 2, and otherwise FrontCrotch is the
        ' only symbol from this block.
        Select Case udtStyle.FDarts
            Case 1, 2, 3, 4
                SymbolName = "PrincessPant"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FrontCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' At full length (5) the leg style picks the outline, so PantLegStyle 3 gives
                ' TrousersFlared; a leg style outside 1 to 5 places no outline.
                Select Case iLength
                    Case 1
                        SymbolName = "TrousersShorts"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TrousersBermuda"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TrousersKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "TrousersCapri"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "TrousersSlim"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TrousersTapered"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TrousersStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TrousersFlared"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "TrousersBootCut"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case Else
                SymbolName = "FrontCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.CrotchCut
                    Case 2
                        Select Case iLength
                            Case 1
                                SymbolName = "TrousersShorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TrousersBermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TrousersKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TrousersCapri"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TrousersTapered"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "TrousersSlim"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "TrousersFlared"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "TrousersStraight"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "TrousersBootCut"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
        End Select

        'slack
        If udtStyle.PantsHemline <> 3 Then
            ' PantsHemline 3 skips the slack symbols entirely; otherwise the length selects one,
            ' and Capri (4) and long (5) also vary by leg style, so length 5 with leg style 2
            ' gives SlackTaperedLong.
            Select Case iLength
                Case 1
                    SymbolName = "Shorts"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "Bermuda"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "Knee"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    Select Case udtStyle.PantLegStyle
                        Case 2
                            SymbolName = "Capri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                            SymbolName = "SlimCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "FlaredCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "BootCutCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 5
                    Select Case udtStyle.PantLegStyle
                        Case 2
                            SymbolName = "SlackTaperedLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                            SymbolName = "SlackSlimLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SlackFlaredLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SlackStraightLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "BootCutLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If

        ' The hemline is placed whatever PantsHemline holds, after the slack block has run.
        GetPantsHemlineDrawing()

        ' Same finish as the main routine: deselect, zoom, show, then zoom again.
        ReturnVal = gsDrawFrontCAD.DeSelectAll()
        gsDrawFrontCAD.ZoomAllTool()
        gsDrawFrontCAD.Visible = True
        gsDrawFrontCAD.ZoomAllTool()

        ' When called from GetJumpsuitDrawing, this pants back drawing is requested before
        ' GetJumpsuitBackDrawing runs.
        GetJumpsuitPantsBackDrawing()
    End Sub

#End Region

End Module
