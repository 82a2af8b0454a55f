' Builds the back-view sketch of the current garment on the gsDrawBackCAD canvas from the selected
' style settings in udtStyle and udtStyleText. GetShirtBackDrawing first places a base body symbol
' chosen by sleeve style or armhole type. It then adds overlay symbols for the style, picking
' length variants from GetDrawingLength. Next it calls the shaping, darts, yoke, neckline, hemline
' and sleeve routines that apply to the style. Every symbol is placed at the shared point dpP0,
' and the module fields hold state for the current drawing pass.
Option Strict Off
Option Explicit On

Imports System.Math
Imports DevExpress.XtraEditors
Imports CADEngineCameo.NET
Imports System.Data.SqlClient
Imports CameoMLB7.modStructures
Imports System.Data.SqlServerCe
Imports System.Reflection

Partial Module modDrawingsBack

    ''' <summary>
    ''' Insertion point passed to every PlaceBackDrawingSymbolBP call, so all symbols of the back
    ''' view share one reference point.
    ''' </summary>
    Private dpP0 As Point2d

    ''' <summary>
    ''' Receives the result of the final DeSelectAll call on the canvas.
    ''' </summary>
    Private ReturnVal As Boolean = False
    ''' <summary>
    ''' Reused for each placement; it always holds the name of the symbol that is about to be
    ''' placed.
    ''' </summary>
    Private SymbolName As String = ""

    ''' <summary>
    ''' Length code read once per drawing; the branches below treat 3 as long, 2 as knee and any
    ''' other value as short.
    ''' </summary>
    Private iLength As Integer = 0


    ''' <summary>
    ''' Redraws the whole back view from scratch, because the canvas is cleared before any symbol is
    ''' placed.
    ''' </summary>
    Friend Sub GetShirtBackDrawing()

        iLength = GetDrawingLength()


        ' The canvas stays hidden while symbols are added and is shown again only at the end, so
        ' the partly built drawing is not displayed.
        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()


        ' Sleeve styles 6 and 7 force the Classic base regardless of armhole type or style, even
        ' for a Formal Vest.
        If udtStyle.SleeveStyle = 7 Or udtStyle.SleeveStyle = 6 Then

            SymbolName = "Classic"

            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        Else

            Select Case udtStyleText.UStyle

                ' The empty case gives a Formal Vest no base armhole symbol; its body comes from
                ' FormalVestBack placed below.
                Case Is = "Formal Vest"

                Case Else

                    ' Armhole types 3 and 5 share the StraightArm base. A value outside 1 to 5
                    ' places no base symbol at all.
                    Select Case udtStyle.ArmholeType

                        Case Is = 1

                            SymbolName = "Classic"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Is = 2

                            SymbolName = "Casual"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Is = 3

                            SymbolName = "StraightArm"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Is = 4

                            SymbolName = "Sleeveless"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Is = 5

                            SymbolName = "StraightArm"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

        End If

        Select Case udtStyleText.UStyle

            Case Is = "Sweatshirt"

                ' For example, iLength 3 gives StraightRibbingLong, while 0 or 1 both fall to
                ' StraightRibbingShort.
                Select Case iLength
                    Case Is = 3
                        SymbolName = "StraightRibbingLong"
                    Case Is = 2
                        SymbolName = "StraightRibbingKnee"
                    Case Else
                        SymbolName = "StraightRibbingShort"
                End Select

                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Side Placket"

                'Place the Short Placket always
                SymbolName = "SsPlacketShort"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' The placket pieces add up rather than replace each other. Length 3 places Short,
                ' Long and Knee, length 2 places Short and Knee, and any other length leaves only
                ' Short.
                Select Case iLength
                    Case Is = 3
                        SymbolName = "SsPlacketLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "SsPlacketKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                End Select

            Case Is = "Dress Shirt"

                SymbolName = "DressShirtBackYoke"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Banded Tank"

                ' A HemlineSweep other than 1 or 2 adds no band symbol.
                Select Case udtStyle.HemlineSweep

                    '"StraightBanded" not respond to Waist fit
                    Case Is = 1

                        ' WaistFit 3 gives Unfitted and 2 gives SemiFitted. Every other value,
                        ' including 0, falls to Fitted.
                        Select Case udtStyle.WaistFit
                            Case Is = 3
                                SymbolName = "BandedTankUnfitted"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 2
                                SymbolName = "BandedTankSemiFitted"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BandedTankFitted"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case Is = 2

                        SymbolName = "BandedTankFlared"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case Is = "Caftan"

                Select Case iLength
                    Case Is = 3
                        SymbolName = "CaftanLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "CaftanKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "CaftanShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case Is = "Formal Vest"

                SymbolName = "FormalVestBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Classic Vest"

                SymbolName = "ClassicVestBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Bolero Vest"

                SymbolName = "BoleroBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Dolman"

                ' A Dolman is drawn as the Kimono symbol with the Dolman symbol layered on it.
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Dolman"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Kimono"

                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)


            Case Is = "Hoodie"

                SymbolName = "HoodieBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Wrap Shirt"

                SymbolName = "WrapTopBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Bike Shirt"

                SymbolName = "BikeShirtBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Panel Shirt"

                SymbolName = "PanelStyleLine"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' The PanelStyleLine is always placed. A long or knee panel extension is added
                ' only for lengths 3 and 2.
                Select Case iLength
                    Case Is = 3
                        SymbolName = "PanelLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "PanelKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                End Select

        End Select

        Select Case udtStyleText.UStyle
            ' Side and hem shaping run only for these styles. Bike Shirt gets only side shaping
            ' and Side Placket only hem shaping, and vests, Caftan and Wrap Shirt get neither.
            Case "Classic", "Tee Shirt", "Sweatshirt", "Banded Tank", "Dress Shirt", "Casual Shirt", "Oversized Shirt", "Tank", "Dolman", "Kimono", "Raglan", "Hoodie", "Panel Shirt"
                Call GetSideShapeBackDrawing()
                Call GetHemShapeBackDrawing()
            Case "Bike Shirt"
                Call GetSideShapeBackDrawing()
            Case "Side Placket"
                Call GetHemShapeBackDrawing()
        End Select

        Select Case udtStyleText.UStyle
            Case "Classic", "Tee Shirt", "Sweatshirt", "Dress Shirt", "Dolman", "Raglan", "Kimono", "Side Placket"
                Call GetBackDartsDrawing()
        End Select

        ' The yoke is drawn whenever BYoke is set, independent of style. A Dress Shirt also
        ' carries its own DressShirtBackYoke symbol placed above.
        If udtStyle.BYoke = True Then
            Call GetBackYokeDrawing()
        End If

        Select Case udtStyleText.UStyle
            ' These styles draw no separate back neckline, so the empty case skips
            ' GetNecklineBackDrawing for them.
            Case Is = "Bolero Vest", "Hoodie", "Wrap Shirt", "Formal Vest", "Banded Tank"
            Case Else
                Call GetNecklineBackDrawing()
        End Select

        ' Zero means no hemline treatment. Only positive codes call GetHemlineTreatment.
        If udtStyle.HemlineTreatment > 0 Then
            Call GetHemlineTreatment()
        End If

        If udtStyle.SleeveStyle > 0 Then
            Call GetSleeveBackDrawing()
        End If

        ' Placed symbols are deselected before the canvas is shown, and ZoomAllTool then fits the
        ' finished drawing into view.
        ReturnVal = gsDrawBackCAD.DeSelectAll

        gsDrawBackCAD.Visible = True

        gsDrawBackCAD.ZoomAllTool()

    End Sub

End Module
