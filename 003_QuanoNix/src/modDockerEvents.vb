' Runs the Apply actions of the docker panels frmDocker and frmDockerOB against the drawing held
' in gActiveCAD. Most handlers read and check docker text fields and convert distances to inches
' by dividing by udtGlobal.dUnits. They then either edit the current selection directly or
' configure and start an interactive CAD tool. Selection edits share one pattern: walk
' FirstSelected/NextSelected, deselect what cannot be changed, then redraw, and most close the
' docker. Tool handlers instead record glToolID and put instructions in lblCmd. The handlers share
' the module fields sMsg and iResponse for CustomBox prompts, and globals such as gdpP0,
' glEHandle0 and Obj.
Imports System.IO
Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors

Module modDockerEvents

    ''' <summary>
    ''' Shared message buffer; every handler overwrites it just before calling CustomBox, so it
    ''' never carries meaning from one call to the next.
    ''' </summary>
    Dim sMsg As String = ""
    ''' <summary>
    ''' Holds the answer from the most recent CustomBox call; only SaveSymbolEvent reads it, to
    ''' decide whether an existing symbol file may be replaced.
    ''' </summary>
    Dim iResponse As Integer = 0

    '********************************************************************************************************
    'DOCKER EVENT SECTION
    '********************************************************************************************************
    '********************************************************************************************************
    'OBJECT BUILD DOCKER
    '********************************************************************************************************
    Friend Sub NameGroupEvent(ByVal sSymName As String, ByVal sLayerName As String, ByVal lLayer As Long)
        ' Turns the current selection into a named symbol based at gdpP0, then puts the newest
        ' entity on lLayer and renames that layer. A duplicate name stops the whole action before
        ' anything in the drawing changes.
        Dim bRetCode As Boolean = False
        Dim EHandle As Long = -1
        Dim iSym As Integer = 0

        Try
            ' The sSymName argument is discarded and the pattern name typed in the docker is used
            ' instead, so callers cannot choose the name.
            sSymName = frmDockerOB.txtPatternName.Text

            ' SelectSymbolsByName returns a count; any value above zero means a symbol of that
            ' name is already in the drawing, and the method returns with the docker still open.
            iSym = gActiveCAD.SelectSymbolsByName(sSymName)
            If iSym > 0 Then
                sMsg = "Pattern name already exists."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            bRetCode = gActiveCAD.FirstSelected(EHandle)
            ' The symbol is created with gdpP0 as its base point, so gdpP0 must already hold the
            ' intended reference point when this handler runs.
            bRetCode = gActiveCAD.SymbolCreate(sSymName, gdpP0.X, gdpP0.Y)

            ' Passing False marks the new definition as one that may be exploded later.
            gActiveCAD.SetDoNotExplodeDef(sSymName, False)

            ' Last returns the final entity in the drawing, which this method treats as the one
            ' just created and moves onto lLayer.
            bRetCode = gActiveCAD.Last(EHandle)
            gActiveCAD.SetLayer(EHandle, lLayer)

            ' The layer name is built from the size text; for example, a sLayerName of "M" gives
            ' the layer name "Size M".
            bRetCode = gActiveCAD.SetLayerName(lLayer, "Size " & sLayerName)
            gActiveCAD.RedrawTool()

            ' The docker closes only on the success path; the duplicate-name return and any
            ' exception leave it open.
            CloseDocker()

        Catch ex As Exception
            ' Unlike most handlers in this module, which use GeneralErrorNoDialog, this one
            ' reports failures through GeneralError, passing the current method name.
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'CHANGE OBJECT PROPERTIES
    '********************************************************************************************************
    Friend Sub ChangePropertiesEvent(ByVal iCHWidth As Integer, ByVal iCHStyle As Integer, ByVal iCHLayer As Integer,
                                     ByVal iCHColor As Color, ByVal bChangeColor As Boolean, ByVal bChangeWidth As Boolean,
                                     ByVal bChangeStyle As Boolean, ByVal bChangeType As Boolean)
        ' Applies docker property changes to the selection in up to four passes: a type pass
        ' chosen by iCHLayer, then separate width, style and colour passes. Entities the type pass
        ' rejects are deselected, so the later passes skip them. At the end all entities are
        ' deselected and one summary message is shown.
        Dim EHandle As Long = -1
        Dim bRetCode As Boolean = False
        Dim lKind As Long = -1
        Dim iSymbolFormat As Integer = 0
        Dim udtPoint As Point2d = Nothing
        ' Set by any pass that had to deselect an entity of the wrong kind. It is checked only
        ' after everything is redrawn, so the user sees one message no matter how many entities
        ' were dropped.
        Dim bDeselectError As Boolean = False
        ' iSymbolFormat starts at zero. The SewLine, GradeLine, InternalLine, FastenerLine,
        ' DartLeg and PlacketLine cases never assign it, so those cases write 0 into XData slot 5.
        Dim iLabelGrainline As Integer = 0
        Try
            'If there is no selection get out
            If Not gActiveCAD.IsAnythingSelected() Then
                sMsg = "Please select objects to change."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' The type pass runs only when the caller asks for a type change; it moves entities to
            ' the layer given by iCHLayer and tags them for that layer.
            If bChangeType Then
                ' Each case accepts only certain entity kinds. A layer value that matches no case
                ' changes nothing in this block, though the later width, style and colour passes
                ' still run.
                Select Case iCHLayer
                    Case ePatLayer.SewLine 'SEWLINES
                        ' Every case calls First and then FirstSelected; the FirstSelected result
                        ' decides whether the loop starts, so an empty selection skips the case.
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)
                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            ' An entity is rejected when its kind is neither a line nor a
                            ' polyline. For example, an arc in the selection is deselected and
                            ' sets bDeselectError, while lines and polylines get the optional
                            ' colour, the new layer and format 0.
                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If
                            ' NextSelected returns False after the last selected entity, and that
                            ' ends the While loop.
                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    ' Grade lines accept the same kinds as sew lines and get the same treatment:
                    ' optional colour, the layer, and format 0 in XData slot 5.
                    Case ePatLayer.GradeLine 'GRADE
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)
                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If
                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    Case ePatLayer.InternalLine 'INTERNAL
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)
                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            ' Internal lines also accept arcs, so lines, polylines and arcs are
                            ' all kept here.
                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline And lKind <> ObjectKind.eArc Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If
                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    Case ePatLayer.FastenerLine 'FASTENER
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)
                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            ' Fastener lines keep lines, polylines and arcs; the repeated eLine
                            ' test does not change which kinds pass.
                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline And lKind <> ObjectKind.eLine And lKind <> ObjectKind.eArc Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If
                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    ' Dart legs are restricted to lines and polylines, like sew and grade lines.
                    Case ePatLayer.DartLeg 'DARTLEG
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)
                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            ' Rejected kinds are deselected here, and the later width, style and
                            ' colour passes skip them.
                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If
                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    ' Placket lines use the same three accepted kinds as fastener lines.
                    Case ePatLayer.PlacketLine 'PLACKET
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)
                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline And lKind <> ObjectKind.eLine And lKind <> ObjectKind.eArc Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If
                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    '********************************************************************************************************
                    'Change REFERENZ LINES
                    '********************************************************************************************************
                    'FOLD
                    Case ePatLayer.FoldLine
                        bRetCode = gActiveCAD.First(EHandle)
                        ' Fold lines keep lines and polylines but write no format value;
                        ' SetMirrorLineXData supplies their XData instead.
                        bRetCode = gActiveCAD.FirstSelected(EHandle)

                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)

                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                Call SetMirrorLineXData(EHandle) 'modAAConvertXData
                            End If

                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    'BIAS
                    Case ePatLayer.BiasGrainline
                        bRetCode = gActiveCAD.First(EHandle)
                        ' Bias grainlines follow the fold-line pattern, with SetBiasLineXData
                        ' writing the extra data in place of the format code.
                        bRetCode = gActiveCAD.FirstSelected(EHandle)

                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)

                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                Call SetBiasLineXData(EHandle) 'modAAConvertXData
                            End If

                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    '********************************************************************************************************
                    'Change SYMBOLS
                    '********************************************************************************************************
                    'GROMMET
                    Case ePatLayer.Grommet 'GROMMET
                        bRetCode = gActiveCAD.First(EHandle)
                        ' The grommet case accepts only arcs and sets neither colour nor layer
                        ' here; each kept arc is handed to ChangeDrillHoles.
                        bRetCode = gActiveCAD.FirstSelected(EHandle)
                        Dim sSymbolPicked As String = ""

                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            sSymbolPicked = "SmallStarGrommet"
                            If lKind <> ObjectKind.eArc Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                ' Point index 0 of the arc is read into udtPoint, and that
                                ' position is passed on with the handle so ChangeDrillHoles works
                                ' from it.
                                gActiveCAD.GetPoint(EHandle, 0, udtPoint.X, udtPoint.Y)
                                Call ChangeDrillHoles(EHandle, udtPoint)
                            End If
                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    'SYMBOL
                    Case ePatLayer.NotchLine 'Symbol
                        ' The remaining cases assign iSymbolFormat inside the loop before the kind
                        ' check, so each kept entity gets the format named for its case.
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)

                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            ' Notch lines take the normal format and accept lines and polylines.
                            iSymbolFormat = SYMBOL_NORMAL_TYPE  'Set to normal line

                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If

                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    Case ePatLayer.PlaceLine 'PLACEMENT
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)

                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            ' Placement lines differ from notch lines only in the format code
                            ' written to XData slot 5.
                            iSymbolFormat = SYMBOL_PLACEMENT_TYPE  'Set to placement line

                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If

                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    ' Dart points accept plain lines only; polylines are deselected along with
                    ' every other kind.
                    Case ePatLayer.DartPoint 'DART POINTS
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)

                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            iSymbolFormat = SYMBOL_SEWLINE_TYPE  'Set to seamline

                            If lKind <> ObjectKind.eLine Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If

                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    ' Block lines, bartacks and niche lines below all use the sewline format and
                    ' keep lines and polylines.
                    Case ePatLayer.BlockLine
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)

                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            iSymbolFormat = SYMBOL_SEWLINE_TYPE  'Set to seamline

                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If

                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    'BARTACK
                    Case ePatLayer.Bartack
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)

                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            iSymbolFormat = SYMBOL_SEWLINE_TYPE  'Set to seamline

                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If

                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    ' Part ID, pattern ID and message layers are left untouched, with no entities
                    ' deselected, so the later passes still apply to the whole selection.
                    Case ePatLayer.PartID, ePatLayer.PatternID, ePatLayer.Message
                    'Do nothing

                    Case ePatLayer.PieceMark  'Piece Mark
                        ' Piece marks, like stripes below, keep only plain lines and write their
                        ' own format code.
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)

                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            iSymbolFormat = SYMBOL_PIECEMARK_TYPE  'Set to piece mark

                            If lKind <> ObjectKind.eLine Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If

                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    Case ePatLayer.Stripe
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)

                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            iSymbolFormat = SYMBOL_STRIPE_TYPE 'Set to stripe

                            If lKind <> ObjectKind.eLine Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If

                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                    Case ePatLayer.NicheLine
                        bRetCode = gActiveCAD.First(EHandle)
                        bRetCode = gActiveCAD.FirstSelected(EHandle)

                        While bRetCode
                            lKind = gActiveCAD.GetKind(EHandle)
                            iSymbolFormat = SYMBOL_SEWLINE_TYPE  'Set to seamline

                            If lKind <> ObjectKind.eLine And lKind <> ObjectKind.ePolyline Then
                                bRetCode = gActiveCAD.SetSelected(EHandle, False)
                                bDeselectError = True
                            Else
                                If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                                gActiveCAD.SetLayer(EHandle, iCHLayer)
                                bRetCode = gActiveCAD.SetXData(EHandle, 5, iSymbolFormat)
                            End If

                            bRetCode = gActiveCAD.NextSelected(EHandle)
                        End While

                End Select
                ' The type pass redraws once after its loop so that the layer and colour changes
                ' appear before the remaining passes run.
                gActiveCAD.RedrawTool()
            End If

            'Check Rev or Buffer Width Change
            If bChangeWidth Then
                ' The width pass runs over what is still selected after the type pass.
                If gActiveCAD.IsAnythingSelected() Then
                    bRetCode = gActiveCAD.FirstSelected(EHandle)
                    While bRetCode
                        lKind = gActiveCAD.GetKind(EHandle)
                        ' Block entities are inserted symbols; their lines live in the symbol
                        ' definition, so ChangeSymbolProperties edits the definition rather than
                        ' the insert.
                        If lKind = ObjectKind.eBlock Then
                            Call ChangeSymbolProperties(iCHWidth, iCHStyle, iCHColor, bChangeColor, bChangeWidth, bChangeStyle)
                        Else
                            ' A width of -1 means leave unchanged. Other values shift by one for
                            ' the CAD scale, so a docker width of 2 is stored as 3.
                            If iCHWidth <> -1 Then gActiveCAD.SetLineWidth(EHandle, iCHWidth + 1) 'CAD line width starts at 1 not 0
                        End If
                        bRetCode = gActiveCAD.NextSelected(EHandle)
                    End While
                End If
            End If
            ' The style pass uses the same block/non-block split as the width pass.
            If bChangeStyle Then
                If gActiveCAD.IsAnythingSelected() Then
                    bRetCode = gActiveCAD.FirstSelected(EHandle)
                    While bRetCode
                        lKind = gActiveCAD.GetKind(EHandle)
                        If lKind = ObjectKind.eBlock Then
                            Call ChangeSymbolProperties(iCHWidth, iCHStyle, iCHColor, bChangeColor, bChangeWidth, bChangeStyle)
                        Else
                            ' A style of -1 becomes 0 before it is applied. The parameter keeps
                            ' that 0 for the rest of the loop and for any later
                            ' ChangeSymbolProperties call.
                            If iCHStyle = -1 Then iCHStyle = 0
                            gActiveCAD.SetLineType(EHandle, iCHStyle)
                        End If
                        bRetCode = gActiveCAD.NextSelected(EHandle)
                    End While
                End If
            End If
            ' The colour pass has no IsAnythingSelected guard; when nothing is selected,
            ' FirstSelected returns False and the loop body never runs.
            If bChangeColor Then
                bRetCode = gActiveCAD.FirstSelected(EHandle)
                While bRetCode
                    lKind = gActiveCAD.GetKind(EHandle)
                    If lKind = ObjectKind.eBlock Then
                        Call ChangeSymbolProperties(iCHWidth, iCHStyle, iCHColor, bChangeColor, bChangeWidth, bChangeStyle)
                    Else
                        gActiveCAD.SetColor(EHandle, iCHColor)
                    End If
                    bRetCode = gActiveCAD.NextSelected(EHandle)
                End While
            End If
            ' Everything is deselected before the redraw so that the changed entities show in
            ' their new properties rather than in selection highlight.
            bRetCode = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()

            ' The summary message comes after the redraw, so the user already sees what changed
            ' when told that some objects were skipped.
            If bDeselectError Then
                sMsg = "Some objects selected could not be changed.  These objects were deselected."
                iResponse = CustomBox(sMsg, 1)
            End If

            'Initialize variables
            iCHLayer = -1  'reset layer
            iCHColor = Color.Empty
            ' Clearing glCurrUserTool ends the change-properties action, so later clicks are not
            ' treated as part of it.
            glCurrUserTool = toolNone

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'CHANGE SYMBOL PROPERTIES
    '********************************************************************************************************
    Friend Sub ChangeSymbolProperties(ByVal iCHWidth As Integer, ByVal iCHStyle As Integer, ByVal iCHColor As Color,
                                      ByVal bChangeColor As Boolean, ByVal bChangeWidth As Boolean, ByVal bChangeStyle As Boolean)
        ' Edits the definitions of the symbols behind the selected entities. For each selected
        ' entity it switches to that symbol's definition section, restyles every entity in it, and
        ' then switches back.
        Dim EHandle As Long = -1
        Dim bRetCode As Boolean = False
        Dim sSymbolPicked As String = ""
        Dim bFound As Boolean = False
        Dim bFoundChangeSym As Boolean = False
        Dim EHandle1 As Long = -1

        Try
            ' EHandle1 walks the drawing selection while EHandle walks inside each definition; the
            ' two handles must stay separate so neither walk disturbs the other.
            bFoundChangeSym = gActiveCAD.FirstSelected(EHandle1)
            While bFoundChangeSym
                sSymbolPicked = gActiveCAD.GetSymbolName(EHandle1)
                ' SetDefSection makes First/Next iterate the entities of the named symbol
                ' definition instead of the drawing.
                bRetCode = gActiveCAD.SetDefSection(sSymbolPicked)

                bFound = gActiveCAD.First(EHandle)
                While bFound
                    ' Each flag is checked on its own, so one call can change any mix of colour,
                    ' style and width.
                    If bChangeColor Then gActiveCAD.SetColor(EHandle, iCHColor)
                    If bChangeStyle Then
                        gActiveCAD.SetLineType(EHandle, iCHStyle)
                    End If
                    If bChangeWidth Then
                        ' The width is shifted by one, as in ChangePropertiesEvent, so a docker
                        ' width of 0 becomes CAD width 1.
                        gActiveCAD.SetLineWidth(EHandle, iCHWidth + 1)
                    End If
                    bFound = gActiveCAD.Next(EHandle)
                End While
                ' Returning to the entity section before NextSelected lets the selection walk
                ' continue over the drawing rather than over the definition.
                bRetCode = gActiveCAD.SetEntitySection()
                bFoundChangeSym = gActiveCAD.NextSelected(EHandle1)
            End While

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'COPY OBJECTS
    '********************************************************************************************************
    Friend Sub CopyObjectsEvent()
        ' Starts the CAD copy tool with the number of copies from the docker and hides the docker
        ' while the user picks; no entities are copied here.
        Dim iCONumCopies As Integer = 0

        Try
            ' An empty copies field stops the action with a message. A non-numeric entry instead
            ' makes CInt throw, and the Catch below logs it without a dialog.
            If frmDocker.txtCO.Text = "" Then  'check form valid
                sMsg = My.Resources.str323
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            iCONumCopies = CInt(frmDocker.txtCO.Text)

            ' The copy tool is started first and then configured; the dialogs are turned off and
            ' the copy count is set on the tool that is now running.
            gActiveCAD.CopyTool() 'Start copy object routine
            gActiveCAD.SetUseToolDialogs(False)
            gActiveCAD.SetToolNumCopies(iCONumCopies)
            ' glToolID records the running tool so that later code can recognise which tool is
            ' active.
            glToolID = gActiveCAD.GetCurrentToolId()
            ' The docker position is saved before hiding it so it can be shown again in the same
            ' place after the tool finishes.
            udtGlobal.formDockerPt = frmDocker.Location
            frmDocker.Hide()
            lblCmd.Text = My.Resources.str320

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'DART TRANSFER
    '********************************************************************************************************
    Friend Sub DartTransferEvent(ByVal iRotateDirection As Integer)
        ' Validates the transfer distance and rotation direction, then runs DartTransfer on the
        ' selection and resets the docker fields for the next use.
        Dim dDTDist As Double = 0.0#

        Try
            'Retrieve transfer distance from DOCKER and
            '   initiate the DartTransfer sub
            If frmDocker.txtDT.Text = "" Then
                sMsg = My.Resources.str406
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' A direction of -1 means no option button was chosen, so nothing is transferred.
            If iRotateDirection = -1 Then
                sMsg = My.Resources.str407
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' When CheckForSelected returns False, the handler returns quietly; the docker stays
            ' open and its fields keep their values.
            If CheckForSelected() Then
                ' The distance is passed as entered, without the division by udtGlobal.dUnits that
                ' the other distance handlers apply.
                dDTDist = CDbl(frmDocker.txtDT.Text)
                Call DartTransfer(dDTDist, iRotateDirection)
                lblCmd.Text = ""
            Else  'No objects are selected
                Return
            End If

            'Reset docker
            frmDocker.optDT0.Checked = False
            ' Both direction options are cleared and the distance box goes back to "100", so the
            ' next transfer starts from these defaults.
            frmDocker.optDT1.Checked = False
            frmDocker.txtDT.Text = "100"

            CloseDocker()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'SAVE SYMBOL
    '********************************************************************************************************
    Friend Sub SaveSymbolEvent()
        ' Saves the selection as a symbol file under the system path's Patterns\Symbols folder,
        ' asking before an existing file of that name is replaced.
        Dim bRetCode As Boolean = False
        Dim EHandle As Long = -1
        Dim iFormat As Integer = 0
        Dim sSymName As String = ""
        Dim sSymFilename As String = ""

        Try
            If frmDockerOB.txtSY.Text = "" Then
                sMsg = "Please enter symbol name."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' Spaces around the name are trimmed, so " Star " and "Star" refer to the same file,
            ' Star.sym.
            sSymName = Trim(frmDockerOB.txtSY.Text)

            'Check to see if symbol exists
            If System.IO.File.Exists(gsSystemPath & "\Patterns\Symbols\" & sSymName & ".sym") Then
                sMsg = "Symbol already exists. Overwrite existing symbol?"
                iResponse = CustomBox(sMsg, 2)
                ' Only Yes (2) overwrites the existing file; any other answer stops the save.
                If iResponse <> 2 Then
                    Return
                End If
            End If

            ' Only the first selected entity receives the internal format through SetXData. That
            ' call's result then starts the loop, so a False result skips the layer and colour
            ' pass entirely.
            bRetCode = gActiveCAD.FirstSelected(EHandle)
            iFormat = SYMBOL_INTERNAL_TYPE
            bRetCode = gActiveCAD.SetXData(EHandle, 5, iFormat)
            While bRetCode
                ' Every selected entity in the loop is moved to the internal-lines layer and given
                ' the internal-line colour before the symbol is built.
                gActiveCAD.SetLayer(EHandle, eLayers.Layer08_InternalLines)
                gActiveCAD.SetColor(EHandle, colInternalLine)
                bRetCode = gActiveCAD.NextSelected(EHandle)
            End While

            ' The symbol is created with a reference point chosen by the CAD engine, unlike
            ' NameGroupEvent, which passes gdpP0.
            bRetCode = gActiveCAD.SymbolCreateAutoRefPoint(sSymName)
            ' The docker checkbox decides whether the new symbol definition is marked as not
            ' explodable.
            gActiveCAD.SetDoNotExplodeDef(sSymName, frmDockerOB.chkSY.Checked)

            sSymFilename = gsSystemPath & "\Patterns\Symbols\" & sSymName & ".sym"
            ' SaveLAS writes to the same path that was checked for an existing file above, so
            ' confirming the overwrite replaces that file.
            bRetCode = gActiveCAD.SaveLAS(sSymFilename)

            gActiveCAD.RedrawTool()
            CloseDocker()

            ' giUndoLevel is reset to 0 after the save.
            giUndoLevel = 0
            lblCmd.Text = ""

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'LOCATE POINTS
    '********************************************************************************************************
    Friend Sub LocatePointsEvent(ByVal iLocatePointType As Integer)
        ' Validates the distance for the chosen locate mode and hands it to LocatePointTool, then
        ' closes the docker.
        Dim dLPDist As Double = 0.0#

        Try
            ' Mode 0 takes a length and mode 1 a percentage. Any other value matches no case, so
            ' LocatePointTool is called with a distance of 0.
            Select Case iLocatePointType
                Case 0  'Locate Along Line
                    If frmDocker.txtLP0.Text = "" Then  'check form valid
                        sMsg = My.Resources.str713
                        iResponse = CustomBox(sMsg, 1)
                        Return
                    End If
                    ' The length is divided by udtGlobal.dUnits. For example, with a hypothetical
                    ' dUnits of 10, an entry of 25 gives 2.5 inches.
                    dLPDist = CDbl(frmDocker.txtLP0.Text) / udtGlobal.dUnits  'convert to inches
                    ' The remembered distance keeps the value in entry units, not the converted
                    ' inches, so it can be shown back in the docker as typed.
                    gdPrevLocateDist = CDbl(frmDocker.txtLP0.Text)

                Case 1  'Locate % Line
                    If frmDocker.txtLP1.Text = "" Then  'check form valid
                        sMsg = My.Resources.str713
                        iResponse = CustomBox(sMsg, 1)
                        Return
                    End If
                    ' A percentage is passed through unchanged; an entry of 50 reaches
                    ' LocatePointTool as 50.
                    dLPDist = CDbl(frmDocker.txtLP1.Text)  'dont need to convert percentage value
            End Select

            Call LocatePointTool(dLPDist, iLocatePointType)
            CloseDocker()
            lblCmd.Text = ""

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'MITRE
    '********************************************************************************************************
    Friend Sub MitreEvent()
        ' Sets both chamfer distances from the docker and starts the CAD chamfer tool; the mitre
        ' itself is made by the running tool, and the docker stays open.
        Dim dMT0 As Double = 0.0#
        Dim dMT1 As Double = 0.0#

        Try
            If frmDocker.txtMT0.Text = "" Then  'check form valid
                sMsg = My.Resources.str833  'Enter Mitre distance.
                iResponse = CustomBox(sMsg, 1)
                frmDocker.txtMT0.Focus()
                Return
            End If

            ' Each empty field gets its own prompt and receives focus, so the user is taken to the
            ' field that is missing.
            If frmDocker.txtMT1.Text = "" Then  'check form valid
                sMsg = My.Resources.str833  'Enter Mitre distance.
                iResponse = CustomBox(sMsg, 1)
                frmDocker.txtMT1.Focus()
                Return
            End If

            ' Both distances go through the same unit conversion, so the two chamfer legs are
            ' always in inches.
            dMT0 = CDbl(frmDocker.txtMT0.Text) / udtGlobal.dUnits  'convert to inches
            dMT1 = CDbl(frmDocker.txtMT1.Text) / udtGlobal.dUnits  'convert to inches

            lblCmd.Text = My.Resources.str831

            ' The distances must be set before ChamferTool starts so that the tool picks them up.
            gActiveCAD.SetChamferDist1(dMT0)
            gActiveCAD.SetChamferDist2(dMT1)
            gActiveCAD.ChamferTool()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'MOVE DART POINT
    '********************************************************************************************************
    Friend Sub MoveDartPointEvent()
        ' Converts the move distance to inches and calls MoveDartPoint, then closes the docker.
        Dim dMDDist As Double = 0.0#

        Try
            If frmDocker.txtMD.Text = "" Then  'check form valid
                sMsg = My.Resources.str805
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' An empty field is caught above; non-numeric text makes CDbl throw, which the Catch
            ' logs without closing the docker.
            dMDDist = CDbl(frmDocker.txtMD.Text) / udtGlobal.dUnits  'convert to inches

            Call MoveDartPoint(dMDDist)
            CloseDocker()
            lblCmd.Text = ""

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'OFFSET
    '********************************************************************************************************
    Friend Sub OffsetEvent(ByVal iOFWidth As Integer, ByVal iOFStyle As Integer, ByVal iOFLayer As Integer, ByVal iOFColor As Color)
        ' Starts the fixed-distance offset tool with the docker's distance and the colour, layer,
        ' style and width passed in by the caller.
        Dim dOFDist As Double = 0.0#
        Dim lToolState As Long = 0
        Dim lToolID As Long = 0

        Try
            If frmDocker.txtOF.Text = "" Then
                sMsg = My.Resources.str902  'Enter offset distance.
                iResponse = CustomBox(sMsg, 1)
                frmDocker.txtOF.Focus()
                Return
            End If

            ' The previous offset is stored in entry units before conversion, matching how the
            ' locate distance is remembered.
            gdPrevOffsetDist = CDbl(frmDocker.txtOF.Text)
            dOFDist = CDbl(frmDocker.txtOF.Text) / udtGlobal.dUnits  'convert to inches
            lblCmd.Text = My.Resources.str901
            ' The offset is made interactively by the tool; this call only sets up the distance
            ' and the properties the new geometry will get.
            gActiveCAD.FixedDistOffsetTool(dOFDist, iOFColor, iOFLayer, iOFStyle, iOFWidth)
            lToolID = gActiveCAD.GetCurrentToolId()
            lToolState = gActiveCAD.GetCurrentToolState()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'RADIAL COPY
    '********************************************************************************************************
    Friend Sub RadialCopyEvent()
        ' Starts the radial copy tool with the span angle and number of copies from the docker,
        ' then hides the docker while the tool runs.
        Dim dRCSpanAngle As Double = 0.0#
        Dim iRCNumCopies As Integer = 0

        Try
            If frmDocker.txtRCDeg.Text = "" Then  'check form valid
                sMsg = My.Resources.str952  'Enter span angle."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            If frmDocker.txtRCCopies.Text = "" Then  'check form valid
                sMsg = My.Resources.str953  'Enter number of copies."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' The span angle is used as entered, with no unit conversion, because it is an angle
            ' rather than a length.
            dRCSpanAngle = CDbl(frmDocker.txtRCDeg.Text)
            iRCNumCopies = CInt(frmDocker.txtRCCopies.Text)

            ' As in CopyObjectsEvent, the tool is started before its dialogs are disabled and its
            ' parameters set.
            gActiveCAD.RadialCopyTool() 'Start radial copy routine
            gActiveCAD.SetUseToolDialogs(False)
            gActiveCAD.SetRadCopySpanAngle(dRCSpanAngle)
            gActiveCAD.SetRadCopyNumCopies(iRCNumCopies)
            glToolID = gActiveCAD.GetCurrentToolId()
            udtGlobal.formDockerPt = frmDocker.Location
            frmDocker.Hide()
            lblCmd.Text = My.Resources.str951

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'ROTATE BY ANGLE
    '********************************************************************************************************
    Friend Sub RotateByAngleEvent(ByVal iRotateDirection As Integer)
        ' Rotates the selection about gdpP0, either by a typed angle in degrees or by one of the
        ' preset direction buttons.
        Dim dAngle As Double = 0.0

        Try
            'Retrieve formato coordinates of rotate-to point from DOCKER---CONVERT TO RADIANS
            If frmDocker.txtRA.Text <> "" AndAlso CDbl(frmDocker.txtRA.Text) <> 0.0 Then
                ' A non-zero typed angle takes priority over the direction buttons; an entry of 0
                ' falls through to the buttons.
                dAngle = CDbl(frmDocker.txtRA.Text)
            Else
                'Must use rotate direction
                If iRotateDirection = -1 Then
                    sMsg = "Please enter rotate direction"
                    iResponse = CustomBox(sMsg, 1)
                    Return
                End If

                ' Directions 0 to 6 map to 45 times (direction + 1) degrees; direction 2 gives
                ' 135. A value outside 0 to 6 other than -1 leaves the angle at 0.
                Select Case iRotateDirection
                    Case 0  '45 degrees
                        dAngle = 45

                    Case 1  ' 90 degrees
                        dAngle = 90

                    Case 2  ' 135 degrees
                        dAngle = 135

                    Case 3  '180 degrees
                        dAngle = 180

                    Case 4  '225 degrees
                        dAngle = 225

                    Case 5  '270 degrees
                        dAngle = 270

                    Case 6  '315 degrees
                        dAngle = 315
                End Select
            End If

            ' The degree value is converted to radians before rotating; for example, 90 degrees
            ' becomes about 1.571.
            dAngle = DEG2RAD(dAngle)

            ' With nothing selected, the rotation is skipped, but the docker still closes and the
            ' tool is cleared.
            If gActiveCAD.IsAnythingSelected() Then
                Call RotateSelectedBP(gdpP0, dAngle)
            End If

            'GRAPHICS ROUTINE TO REDRAW GEOMETRY
            gActiveCAD.RedrawTool()
            CloseDocker()
            lblCmd.Text = ""
            glCurrUserTool = toolNone

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'ROTATE BY UNITS
    '********************************************************************************************************
    Friend Sub RotateByUnitsEvent(ByVal iRotateDirection As Integer)
        ' Converts a distance in units to a rotation angle with CalcRotationAngle and rotates the
        ' selection about gdpP0 in the chosen direction.
        Dim dRotateUnits As Double = 0.0
        Dim dAngle As Double = 0.0

        Try
            'Retrieve format units from DOCKER
            If frmDocker.txtRU.Text = "" Then
                sMsg = My.Resources.str1115
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            dRotateUnits = CDbl(frmDocker.txtRU.Text) / udtGlobal.dUnits  'convert to inches

            ' Direction 1 and direction 0 rotate opposite ways. Any other direction leaves dAngle
            ' at 0, so the selection is rotated by nothing.
            If iRotateDirection = 1 Then
                dAngle = CalcRotationAngle(dRotateUnits)
                ' This expression equals -dAngle; for example, 0.2 becomes 0.2 - 0.2 - 0.2 = -0.2.
                dAngle = (dAngle - dAngle - dAngle)
            ElseIf iRotateDirection = 0 Then
                dAngle = CalcRotationAngle(dRotateUnits)
            End If

            ' This handler does not check for a selection before calling RotateSelectedBP, unlike
            ' RotateByAngleEvent.
            Call RotateSelectedBP(gdpP0, dAngle)

            'GRAPHICS ROUTINE TO REDRAW GEOMETRY
            gActiveCAD.RedrawTool()
            CloseDocker()
            lblCmd.Text = ""
            glCurrUserTool = toolNone

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)

        End Try
    End Sub

    '********************************************************************************************************
    'SEAM ALLOWANCE
    '********************************************************************************************************
    Friend Sub SeamAllowanceEvent(ByVal bSeamMitre As Boolean)
        ' Builds a seam allowance around the selected sew lines at the docker distance, using
        ' mitred or plain corners as bSeamMitre says.
        Dim dSLDist As Double = 0.0#
        Dim lToolState As Long = -1
        Dim lToolID As Long = -1
        Dim bRetCode As Boolean = False
        Dim lNextToolState As Long = -1

        Try
            ' The field is not checked for empty text; CDbl on "" throws, and the Catch logs that
            ' without a dialog and leaves the docker open.
            dSLDist = CDbl(frmDocker.txtSL.Text) / udtGlobal.dUnits  'Convert the distance to drawing units
            ' SeamAll keeps the value in entry units for reuse, while dSLDist holds the converted
            ' inches.
            udtGlobal.SeamAll = CDbl(frmDocker.txtSL.Text)

            ' Non-sew-line entities must be deselected first, because
            ' CreateSeamAllowanceFromSelected works on whatever is still selected.
            DeselectInvalidObjects()

            ' The layer, colour, line type and width are set before creation, so the new allowance
            ' lines get them; the width is shifted by one like other width settings.
            gActiveCAD.SetSeamAllowanceLayer(eLayers.Layer01_SewLine)
            gActiveCAD.SetSeamAllowanceColor(colBoundary)
            gActiveCAD.SetSeamAllowanceLineType(objCameo.CEStyle)
            gActiveCAD.SetSeamAllowanceLineWidth(objCameo.CEWidth + 1)

            bRetCode = gActiveCAD.CreateSeamAllowanceFromSelected(dSLDist, bSeamMitre)
            gActiveCAD.RedrawTool()

            lToolID = gActiveCAD.GetCurrentToolId()
            lToolState = gActiveCAD.GetCurrentToolState()
            ' The selection is cleared after the allowance is built, so the next action starts
            ' with nothing selected.
            bRetCode = gActiveCAD.DeSelectAll()
            CloseDocker()
            lblCmd.Text = ""

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    Friend Sub DeselectInvalidObjects()
        ' Deselects every selected entity whose layer is not the sew-line layer, and tells the
        ' user once if any were dropped.
        Dim bRetCode As Boolean = False
        Dim lEHandle As Long = -1
        Dim lLayer As Long = 0
        Dim bElementsDeselected As Boolean = False

        Try
            bRetCode = gActiveCAD.First(lEHandle)
            bRetCode = gActiveCAD.FirstSelected(lEHandle)
            While bRetCode
                lLayer = gActiveCAD.GetLayer(lEHandle)
                ' Only the layer decides this, not the entity kind, so any entity on the sew-line
                ' layer stays selected.
                If lLayer <> ePatLayer.SewLine Then
                    bRetCode = gActiveCAD.SetSelected(lEHandle, False)
                    bElementsDeselected = True
                End If
                bRetCode = gActiveCAD.NextSelected(lEHandle)
            End While

            ' The message appears at most once, after the whole selection has been scanned.
            If bElementsDeselected Then
                sMsg = "Seam allowances can only be added to sew lines.  Some objects were deselected."
                iResponse = CustomBox(sMsg, 1)
            End If

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)

        End Try
    End Sub

    '********************************************************************************************************
    'SEGMENT
    '********************************************************************************************************
    Friend Sub SegmentEvent()
        ' Reads a segment count and passes it to SegmentObjects, then closes the docker.
        Dim iSG As Integer = 0  'Number of segments

        Try
            If frmDocker.txtSG.Text = "" Then  'check form valid
                sMsg = "Please enter the number of segments."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' CInt rounds a decimal entry, so an entry of 3.6 becomes 4 segments.
            iSG = CInt(frmDocker.txtSG.Text)
            Call SegmentObjects(iSG)
            CloseDocker()
            lblCmd.Text = ""

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'SQUARE LINE
    '********************************************************************************************************
    Friend Sub FlipSquareLine()
        ' Turns the last entity in the drawing by 180 degrees about gdpP0, which flips a square
        ' line to the other side of that point.
        Dim EHandle As Long = -1
        Dim bRetCode As Boolean = False
        ' The flip angle is computed once as 180 degrees in radians, about 3.1416.
        Dim dAngleFlip As Double = DEG2RAD(180.0)

        Try
            'SELECT LINE---NEXT PREV
            bRetCode = gActiveCAD.DeSelectAll()
            bRetCode = gActiveCAD.Last(EHandle)  'square line is always at end of drawing
            gActiveCAD.SetSelected(EHandle, True)

            'IF SYMBOL IS SELECTED THEN RETRANSFORM IT
            If gActiveCAD.IsAnythingSelected() Then
                ' Rotation acts on the selection, so the last entity is selected first and
                ' everything is deselected again afterwards.
                Call RotateSelectedBP(gdpP0, dAngleFlip)
            End If

            bRetCode = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws a line from gdpP0 at a right angle to the direction towards a point of glEHandle0,
    ''' with the length typed in the docker, and then resets that length to a quarter inch.
    ''' </summary>
    Friend Sub SquareLineEvent(ByVal iRotateDirection As Integer)
        Dim dDistance As Double = 0.0     'THE DISTANCE FROM DX0, DY0 TO THE POINT BEING LOCATED
        Dim dAngle As Double = 0.0        'ANGLE FROM THE DIRECTION POINT TO DX0, DY0 FROM THE X-AXIS
        Dim bDeselectError As Boolean = False

        Try
            ' The incoming direction is replaced with 0, so the line is always built with the
            ' fixed 90-degree angle below.
            iRotateDirection = 0
            If frmDocker.txtSQ.Text = "" Then
                sMsg = My.Resources.str1302
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            dAngle = DEG2RAD(90)
            dDistance = CDbl(frmDocker.txtSQ.Text) / udtGlobal.dUnits  'Get distance---convert to inches
            ' Point index 1 of glEHandle0 sets the direction. If it coincides with gdpP0, point
            ' index 0 is used instead, because a zero-length direction gives no angle.
            Call GetPointBP(glEHandle0, 1, gdpP1)

            'location of gdpP1 has to be different than gdpP0 to run line
            If gdpP1.X = gdpP0.X And gdpP1.Y = gdpP0.Y Then
                Call GetPointBP(glEHandle0, 0, gdpP1)
            End If

            'First, locate the gDX1, gdY1 point which defines the DISTANCE and DIRECTION
            Call Locate(gdpP0, gdpP1, dDistance, gdpP2)

            'Now, locate the gdX2, gdY2 point which locates a point perpendicular to gDX0, gDY0
            'The angle is determined from gDX0, gDY0/gDX1, gDY1
            Call LinePt(gdpP0, gdpP2, dDistance, dAngle, gdpP2)

            'Add line to the drawing
            Call AddLineBP(gdpP0, gdpP2)
            lblCmd.Text = ""

            'DESELECTS ALL OBJECTS
            bDeselectError = gActiveCAD.DeSelectAll()

            ' Imperial units reset the field to .25; metric reset it to 0.25 times dUnits, so the
            ' default stays a quarter inch in either unit.
            Select Case udtGlobal.iUnits
                Case 0 'Set to .25 inches
                    frmDocker.txtSQ.Text = ".25"
                Case 1 'Set to 6 milimeters
                    frmDocker.txtSQ.Text = (0.25 * udtGlobal.dUnits).ToString()
            End Select

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    ' GET PROPERTIES
    '********************************************************************************************************
    Friend Sub PropertiesEvent(ByVal sType As String, ByVal TempType As Integer, ByVal TempColor As Color,
                               ByVal TempWidth As Integer, ByVal TempStyle As Integer)
        ' Stores the chosen type, colour, width and style in Obj, applies them as the defaults for
        ' new geometry, and mirrors them in the status-bar editors.
        Try
            'KEEP VARIABLES

            Obj.Type = TempType
            Obj.Color = TempColor
            Obj.Width = TempWidth
            Obj.Style = TempStyle
            ' The type value also serves as the layer number, so picking a type also picks the
            ' layer new objects go on.
            Obj.Layer = TempType

            ' Handle -1 is passed in place of an entity; NotchesEvent uses the same form to set
            ' and later restore the properties that new geometry is drawn with.
            gActiveCAD.SetLayer(-1, Obj.Layer)
            gActiveCAD.SetColor(-1, Obj.Color)
            ' The stored width stays in docker form, and only the CAD call adds one, so Obj.Width
            ' 0 is applied as 1.
            gActiveCAD.SetLineWidth(-1, Obj.Width + 1)
            gActiveCAD.SetLineType(-1, Obj.Style)

            'UPDATE STATUS BAR IN forms
            sbcboType.EditValue = sType
            sbColorEdit.EditValue = Obj.Color
            sbcboWidth.EditValue = Obj.Width
            ' The style combo is set to an entry of ricboStyle.Items, chosen by the index
            ' GetLineStyle returns rather than by Obj.Style directly.
            sbcboStyle.EditValue = ricboStyle.Items(GetLineStyle())
            Call UpdateDefaultObjectSettings()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'SCALE
    '********************************************************************************************************
    Friend Sub ScaleEvent(ByVal iScaleDirection As Integer)
        ' Scales the selection about the centre of the first selected entity by the horizontal and
        ' vertical percentages in the docker.
        Dim udtScalePercent As Point2d = Nothing
        Dim EHandle As Long = -1
        Dim lKind As Long = -1
        Dim bRetCode As Boolean = False

        Try
            ' Direction 1 shrinks and direction 2 grows. For example, 10 gives a factor of 0.9
            ' when scaling down and 1.1 when scaling up.
            Select Case iScaleDirection
                Case 1 'Scale Down
                    udtScalePercent.X = (100.0# - CDbl(frmDocker.txtSZ0.Text)) / 100.0#
                    udtScalePercent.Y = (100.0# - CDbl(frmDocker.txtSZ1.Text)) / 100.0#

                Case 2 'Scale UP
                    udtScalePercent.X = (100.0# + CDbl(frmDocker.txtSZ0.Text)) / 100.0#
                    udtScalePercent.Y = (100.0# + CDbl(frmDocker.txtSZ1.Text)) / 100.0#
            End Select

            'Set the globals for change scale
            gdpScaleValues.X = CDbl(frmDocker.txtSZ0.Text)  'Horizontal
            ' The raw percentages are kept in gdpScaleValues as typed, not as the factors computed
            ' above.
            gdpScaleValues.Y = CDbl(frmDocker.txtSZ1.Text)  'Vertical

            If gActiveCAD.IsAnythingSelected() Then
                bRetCode = gActiveCAD.FirstSelected(EHandle)
                lKind = gActiveCAD.GetKind(EHandle)
                ' The centre of the first selected entity is written into gdpP0, which other
                ' handlers also use as their base point, so this overwrites it.
                bRetCode = gActiveCAD.ComputeCenter(EHandle, gdpP0.X, gdpP0.Y)
                ' All selected entities are scaled about that one centre, not each about its own.
                Call ScaleSelectedBP(gdpP0, udtScalePercent)
                gActiveCAD.RedrawTool()
            End If

            CloseDocker()
            lblCmd.Text = ""

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'SELECTION
    '********************************************************************************************************
    Friend Sub SelectionEvent()
        ' Returns from docker-driven selection to the previous tool, either reopening the docker
        ' with that tool's prompt or handing control to ProcessCommands.
        Try
            ' The docker-selection flag is cleared first, so the next step runs as a normal tool
            ' action.
            gbDockerSelect = False

            'Return docker for later use
            udtGlobal.formDockerPt = frmDocker.Location
            ' The docker position is saved before hiding, so ShowDocker can put it back in the
            ' same place.
            frmDocker.Hide()

            ' The previous tool becomes current again, which makes the Select Case below act on
            ' the tool that asked for the selection.
            glCurrUserTool = glPrevUserTool

            ' Pick box, duplicate and text replace need more docker input after selecting, so the
            ' docker is shown again; every other tool continues straight away.
            Select Case glCurrUserTool
                Case eToolNum.PICKBOX
                    lblCmd.Text = My.Resources.str405
                    ShowDocker()
                Case eToolNum.DUPLICATE
                    lblCmd.Text = My.Resources.str1252
                    ShowDocker()
                Case eToolNum.TEXTREPLACE
                    lblCmd.Text = My.Resources.str1243
                    ShowDocker()
                Case Else
                    'Process to stop here.
                    ProcessCommands()
            End Select

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'SLASH/SPREAD
    '********************************************************************************************************
    Friend Sub SlashSpreadEvent(ByVal iSlashDirection As Integer)
        ' Checks the distance and direction, converts the distance to inches and runs SlashMove on
        ' the selection.
        Dim dDist As Double = 0.0#

        Try
            If frmDocker.txtSS.Text = "" Then  'check form valid
                sMsg = My.Resources.str1253
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            If iSlashDirection = -1 Then
                sMsg = My.Resources.str1254
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' The distance is divided by dUnits; a direction of -1 means no direction was chosen,
            ' and that case has already returned.
            dDist = CDbl(frmDocker.txtSS.Text) / udtGlobal.dUnits  'Get values, convert to inches
            Call SlashMove(dDist, iSlashDirection)
            CloseDocker()
            lblCmd.Text = ""

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'SLASH/PIVOT
    '********************************************************************************************************
    Friend Sub SlashPivotEvent(ByRef iSlashDirection As Integer)
        ' Same flow as SlashSpreadEvent but calls SlashPivot; the direction is passed ByRef, so
        ' SlashPivot can change the caller's variable.
        Dim dSVDist As Double = 0.0#

        Try
            If frmDocker.txtSV.Text = "" Then  'check form valid
                sMsg = My.Resources.str1244
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            If iSlashDirection = -1 Then
                sMsg = My.Resources.str1245
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' Only the distance is converted to inches; the direction goes to SlashPivot as given.
            dSVDist = CDbl(frmDocker.txtSV.Text) / udtGlobal.dUnits  'Deal with parameters, convert to inches
            Call SlashPivot(dSVDist, iSlashDirection)
            CloseDocker()
            lblCmd.Text = ""

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    ' 	Text Change
    '********************************************************************************************************
    Friend Sub TextChangeEvent()
        ' Applies whichever of colour, font, height and rotation were filled in to every selected
        ' text entity, then ends the tool.
        Dim bRetCode As Boolean = False
        Dim EHandle As Long = -1
        Dim lKind As Long = -1
        Dim bChangeColor As Boolean = False
        Dim bChangeHeight As Boolean = False
        Dim bChangeRotation As Boolean = False
        Dim bChangeFont As Boolean = False

        Try
            ' White or no colour at all means none was chosen, so text cannot be recoloured to
            ' white from here.
            If frmDocker.cboTEColorEdit.Color <> Color.White And Not frmDocker.cboTEColorEdit.Color.IsEmpty Then
                udtText.TextColor = frmDocker.cboTEColorEdit.Color
                bChangeColor = True
            End If
            ' An empty font box means keep each text's font; a filled one is trimmed before use.
            If Not frmDocker.cboTEChangeFont.Text = "" Then
                udtText.FontName = Trim(frmDocker.cboTEChangeFont.Text)
                bChangeFont = True
            End If
            If Not frmDocker.cboTEChangeHeight.Text = "" Then
                ' Height is converted to inches like other lengths; for example, with a
                ' hypothetical dUnits of 10, an entry of 5 gives 0.5.
                udtText.TextHeight = CDbl(frmDocker.cboTEChangeHeight.Text) / udtGlobal.dUnits  'Convert to inches
                bChangeHeight = True
            End If
            If Not frmDocker.txtTEChangeRotation.Text = "" Then
                udtText.TextAngle = CDbl(frmDocker.txtTEChangeRotation.Text)
                ' The rotation is typed in degrees and converted to radians by the CAD engine
                ' before being applied.
                udtText.TextAngle = gActiveCAD.ToRadians(udtText.TextAngle)
                bChangeRotation = True
            End If

            bRetCode = gActiveCAD.First(EHandle)
            bRetCode = gActiveCAD.FirstSelected(EHandle)
            While bRetCode
                lKind = gActiveCAD.GetKind(EHandle)
                ' Entities that are not text are passed over but stay selected, and no message
                ' reports them.
                If lKind = ObjectKind.eText Then
                    If bChangeFont Then
                        gActiveCAD.SetTextFont(EHandle, udtText.FontName)
                    End If
                    If bChangeHeight Then
                        gActiveCAD.SetTextHeight(EHandle, udtText.TextHeight)
                    End If
                    If bChangeRotation Then
                        gActiveCAD.SetTextAngle(EHandle, udtText.TextAngle)
                    End If
                    If bChangeColor Then
                        gActiveCAD.SetColor(EHandle, udtText.TextColor)
                    End If
                    ' Every changed text entity is moved to layer 15, even when only one property
                    ' was edited.
                    gActiveCAD.SetLayer(EHandle, 15)
                End If
                bRetCode = gActiveCAD.NextSelected(EHandle)
            End While

            ' glToolID and the current tool are both cleared, so nothing is treated as still
            ' running after the edit.
            glToolID = 0
            glCurrUserTool = toolNone
            CloseDocker()
            lblCmd.Text = ""

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'OBJECT BUILD DOCKER
    '********************************************************************************************************
    '********************************************************************************************************
    'SYMBOL PLACE
    '********************************************************************************************************
    Friend Sub SymbolPlaceEvent()
        ' Loads a symbol file by the name chosen in the docker and starts user tool 1 for placing
        ' it; the placement follows from the clicks that come after.
        Dim sSymName As String = ""  'For symbols
        Dim bRetCode As Boolean = False

        Try
            ' More than one copy needs an offset distance. An empty or non-numeric copies field
            ' makes CInt throw, which the Catch logs.
            If CInt(frmDockerOB.txtYPCopies.Text) > 1 Then
                If frmDockerOB.txtYPOffset.Text = "" Then  'If there is more than 1 copy, there has to be an offset
                    sMsg = My.Resources.str902  'Enter offset distance.
                    iResponse = CustomBox(sMsg, 1)
                    frmDockerOB.txtYPOffset.Focus()
                    Return
                End If
            End If

            sSymName = frmDockerOB.cboYP.Text  'Set name
            ' The symbol definitions are loaded from the .sym file in the Patterns\Symbols folder
            ' whose name matches the combo text.
            bRetCode = gActiveCAD.LoadDXFDefs(gsSystemPath & "\Patterns\Symbols\" & sSymName & ".sym")
            ' Setting the current tool to SYMBOLPLACE, together with the zeroed click count, makes
            ' the clicks that follow count from the start of this placement.
            glCurrUserTool = eToolNum.SYMBOLPLACE  'Set global to process tool
            glClickCount = 0

            ' User tool 1 is started after the globals are set, and its id is then stored in
            ' glToolID.
            gActiveCAD.UserTool(1)
            glToolID = gActiveCAD.GetCurrentToolId()

            lblCmd.Text = My.Resources.str1700  'INSTRUCTIONS

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'NOTCHES
    '********************************************************************************************************
    Friend Sub NotchesEvent(ByVal iNTType As Integer)
        ' Validates the notch settings, finds where along the chosen object the notch goes, draws
        ' it with notch-layer defaults, and then restores the user's defaults.
        Dim dNTDepth As Double = 0.0      'How far the notch goes
        Dim dNTWidth As Double = 0.0      'Used on T, U and V notches only
        Dim dNTDist As Double = 0.0       'Distance notch will placed from the second picked point of the line chosen.
        Dim bDeselectError As Boolean = False
        Dim iNumMultipleObjects As Integer = 0
        Dim udtTempPt As Point2d = Nothing
        Dim lColor As Color
        Dim iCopies As Integer

        Try
            ' A type of -1 means no notch type button is selected.
            If iNTType = -1 Then
                sMsg = "Please select the notch type."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            If CStr(frmDockerOB.txtNTDepth.Text) = "" Then
                sMsg = "Please enter a notch depth."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' Depth is divided by dUnits like the other lengths; for example, with a hypothetical
            ' dUnits of 10, an entry of 3 gives 0.3.
            dNTDepth = CDbl(frmDockerOB.txtNTDepth.Text) / udtGlobal.dUnits

            ' Type 0 is the slit and needs no width, so the width field is checked and read only
            ' for the other types.
            If iNTType <> 0 Then 'Slit orentation is different than all other Notches, so it will not use the width
                If CStr(frmDockerOB.txtNTWidth.Text) = "" Then
                    sMsg = "Please enter a notch width."
                    iResponse = CustomBox(sMsg, 1)
                    Return
                End If
                dNTWidth = CDbl(frmDockerOB.txtNTWidth.Text) / udtGlobal.dUnits 'Convert to print units
            End If

            If CStr(frmDockerOB.txtNTDist.Text) = "" Then
                sMsg = "Please enter the distance."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' The distance is measured along the chosen object from gdpP0.
            dNTDist = CDbl(frmDockerOB.txtNTDist.Text) / udtGlobal.dUnits

            'new code to locate points on lines that have been replicated copyto and aftercopyto---made by converting notches
            'to complicated objects.
            iNumMultipleObjects = GetSortedEntityCounter()  'returns a the number of sorted objects found

            ' A single sorted entity locates the point directly along glEHandle0. Several entities
            ' use the multi-object search, and zero entities skip locating.
            If iNumMultipleObjects = 1 Then ' single line object selected
                Call LocatePt(glEHandle0, gdpP0, dNTDist, udtTempPt)
            ElseIf iNumMultipleObjects > 1 Then ' multi-line object selected
                'finds the gdP0 x,y location when the object(s) that chosen is composed of several lines
                Call LocatePointOnMultipleObjects(iNumMultipleObjects, dNTDist, udtTempPt)
                ' For multi-part objects the distance is replaced by gdNTDist, the value the
                ' multi-object search left in that global.
                dNTDist = gdNTDist
            End If

            ' The selection is cleared before drawing, so the new notch lines are not added to an
            ' old selection.
            bDeselectError = gActiveCAD.DeSelectAll()
            lColor = frmDockerOB.cboNTColorEdit.Color
            ' The copies combo is read with CInt, so an empty or non-numeric value throws before
            ' any defaults are changed.
            iCopies = CInt(frmDockerOB.cboNTCopies.Text)

            'SET TO SOLID LINETYPE AND SEWLINE COLOR
            gActiveCAD.SetLayer(-1, ePatLayer.NotchLine)
            gActiveCAD.SetColor(-1, lColor)
            gActiveCAD.SetLineWidth(-1, Obj.Width)
            gActiveCAD.SetLineType(-1, 0)

            ' Types 0 to 4 pick slit, T, U, V and castle notches; any other value draws nothing,
            ' although the defaults are still restored.
            Select Case iNTType
                Case 0
                    Call DrawSlitNotch(dNTDepth, dNTDist, iCopies)
                Case 1
                    Call DrawTNotch(dNTDepth, dNTWidth, dNTDist, iCopies)
                Case 2
                    Call DrawUNotch(dNTDepth, dNTWidth, dNTDist, iCopies)
                Case 3
                    Call DrawVNotch(dNTDepth, dNTWidth, dNTDist, iCopies)
                Case 4
                    Call DrawCastleNotch(dNTDepth, dNTWidth, dNTDist, iCopies)
            End Select

            gActiveCAD.RedrawTool()

            'SET BACK TO ORIGINAL SETTINGS
            gActiveCAD.SetLayer(-1, Obj.Layer)
            gActiveCAD.SetColor(-1, Obj.Color)
            gActiveCAD.SetLineWidth(-1, Obj.Width + 1)
            gActiveCAD.SetLineType(-1, Obj.Style)

            ' The Apply button is disabled after drawing, so the same notch is not applied twice.
            frmDockerOB.cmdNTApply.Enabled = False
            lblCmd.Text = ""

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)

        End Try
    End Sub

    '********************************************************************************************************
    'UN-ALIGN
    '********************************************************************************************************
    Friend Sub UnAlignEvent()
        ' Reverses the last alignment of the selection using the points stored when that alignment
        ' was made, then clears the selection.
        Dim bRetCode As Boolean = False

        Try
            ' Erased entities are purged before the selection check, so entities already erased
            ' are not aligned back.
            gActiveCAD.PurgeErased()
            If gActiveCAD.IsAnythingSelected() Then
                ' glPrevAlignTool decides which stored point is the source. The one- and two-point
                ' align tools start from gdpAlignPt0, and every other align tool starts from
                ' gdpAlignPt2.
                Select Case glPrevAlignTool
                    Case eToolNum.ALIGN2PT, eToolNum.ALIGN1PT
                        Call AlignSelectedBP(gdpAlignPt0, gdpAlignPt3, gdpAlignPt0, gdpAlignPt1)

                    Case Else
                        Call AlignSelectedBP(gdpAlignPt2, gdpAlignPt3, gdpAlignPt0, gdpAlignPt1)
                End Select

                ' Clearing gbUnAlignSelected and closing the docker happen only when something was
                ' selected; otherwise the user is asked to select first.
                gbUnAlignSelected = False
                CloseDocker()

                bRetCode = gActiveCAD.DeSelectAll()
                gActiveCAD.RedrawTool()
                lblCmd.Text = ""
            Else
                'Select Objects
                sMsg = "Please select objects to unalign."
                iResponse = CustomBox(sMsg, 1)
            End If

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'CHANGE SYMBOL WIDTH
    '********************************************************************************************************
    Friend Sub ChangeSymbolWidth(ByVal lCHWidth As Integer)
        ' Sets one line width on every entity inside the definitions of the selected symbols,
        ' using the same section switching as ChangeSymbolProperties.
        Dim EHandle As Long = -1
        Dim bRetCode As Boolean = False
        Dim sSymbolPicked As String = ""
        Dim bFound As Boolean = False
        Dim bFoundChangeSym As Boolean = False
        Dim EHandle1 As Long = -1

        Try
            bFoundChangeSym = gActiveCAD.FirstSelected(EHandle1)
            While bFoundChangeSym
                sSymbolPicked = gActiveCAD.GetSymbolName(EHandle1)
                bRetCode = gActiveCAD.SetDefSection(sSymbolPicked)
                bFound = gActiveCAD.First(EHandle)
                While bFound
                    ' The width is shifted by one for the CAD scale, so lCHWidth 1 becomes 2.
                    gActiveCAD.SetLineWidth(EHandle, lCHWidth + 1)
                    bFound = gActiveCAD.Next(EHandle)
                End While

                bRetCode = gActiveCAD.SetEntitySection()

                bFoundChangeSym = gActiveCAD.NextSelected(EHandle1)

            End While
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'FOLDOUT
    '********************************************************************************************************
    Friend Sub FoldOutEvent(ByVal iFoldDirection As Integer)
        ' Checks the fold distance and direction, converts the distance to inches and calls
        ' CreateFoldOut.
        Dim dFoldDistance As Double = 0.0#

        Try
            If frmDocker.txtFD.Text = "" Then  'check form valid
                sMsg = My.Resources.str454
                iResponse = CustomBox(sMsg, 1)
                frmDocker.txtFD.Focus()
                Return
            End If

            If iFoldDirection = -1 Then
                sMsg = "Please select fold out direction"
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' With a hypothetical dUnits of 10, an entry of 15 reaches CreateFoldOut as 1.5.
            dFoldDistance = CDbl(frmDocker.txtFD.Text) / udtGlobal.dUnits  'Convert the distance to inches

            Call CreateFoldOut(dFoldDistance, iFoldDirection)

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)

        End Try
        ' Because these lines follow End Try, an exception still closes the docker, while the
        ' validation returns inside Try leave it open.
        CloseDocker()
        lblCmd.Text = ""
    End Sub

    '********************************************************************************************************
    'ROUNDING
    '********************************************************************************************************
    Friend Sub RoundingEvent()
        ' Sets the fillet radius from the docker and starts the CAD fillet tool; the rounding is
        ' done by the running tool.
        Dim dRNRadius As Double = 0.0#

        Try
            If frmDocker.txtRN.Text = "" Then  'check form valid
                sMsg = My.Resources.str1124
                iResponse = CustomBox(sMsg, 1)
                frmDocker.txtRN.Focus()
                Return
            End If

            dRNRadius = CDbl(frmDocker.txtRN.Text) / udtGlobal.dUnits  'Convert to inches
            ' The radius must be set before FilletTool starts so that the tool uses it.
            gActiveCAD.SetFilletRadius(dRNRadius)
            gActiveCAD.FilletTool()
            glToolID = gActiveCAD.GetCurrentToolId()
            lblCmd.Text = My.Resources.str1121

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'SPEC
    '********************************************************************************************************
    Friend Sub SpecEvent()
        ' Sets the text height and override text that dimensions will use, from the measurement
        ' and height fields.
        Dim sTmp As String = ""

        Try
            If frmDocker.txtSK.Text = "" Then  'check form valid
                sMsg = "Please enter measurement."
                iResponse = CustomBox(sMsg, 1)
                frmDocker.txtSK.Focus()
                Return
            End If

            If frmDocker.txtSKTextHeight.Text = "" Then  'check form valid
                sMsg = "Please enter text height."
                iResponse = CustomBox(sMsg, 1)
                frmDocker.txtSKTextHeight.Focus()
                Return
            End If

            sTmp = frmDocker.txtSK.Text
            ' The height is kept in udtText in inches and applied with handle -1, the same form
            ' used elsewhere to set defaults for new geometry.
            udtText.DimTextHeight = CDbl(frmDocker.txtSKTextHeight.Text) / udtGlobal.dUnits  'Convert to inches
            gActiveCAD.SetDimTextHeight(-1, udtText.DimTextHeight)
            ' The measurement text is stored as given, with no numeric check, so any typed string
            ' becomes the dimension text.
            gActiveCAD.SetDimOverwriteString(-1, sTmp)

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethod, ex)
        End Try
    End Sub

    '********************************************************************************************************
    'CHANGE REFERENCE LINES
    '********************************************************************************************************
    Friend Sub ChangeRefLines(ByVal sSymbolPicked As String, ByVal EHandle As Long)
        ' Puts the given entity on the layer and colour for its reference-line name and records a
        ' subtype code in XData slot 5.
        Dim bRetCode As Boolean = False
        ' A name that matches no case leaves layer and colour unchanged, but the SetXData after
        ' the Select still runs and writes -1.
        Dim lSubType As Long = -1

        Try
            ' Case matching uses the exact strings, so "Bias Grainline" needs its space and the
            ' same capitalisation.
            Select Case sSymbolPicked
                Case "GradeRefLine"
                    gActiveCAD.SetLayer(EHandle, 5)
                    gActiveCAD.SetColor(EHandle, colGradeLine)
                    lSubType = 2

                Case "Grainline"  'Grainline---set color to orange
                    gActiveCAD.SetLayer(EHandle, 7)
                    gActiveCAD.SetColor(EHandle, colGrainline)
                    lSubType = 203

                Case "DartLeg"
                    gActiveCAD.SetLayer(EHandle, 40)
                    gActiveCAD.SetColor(EHandle, colDartLeg)
                    lSubType = 6

                Case "FoldLine"
                    'LAYER IS UNIQUE TO LINE TYPE AND SET HERE.
                    gActiveCAD.SetLayer(EHandle, 49)
                    gActiveCAD.SetColor(EHandle, colMirror)
                    lSubType = 8

                Case "MirrorLine"
                    gActiveCAD.SetLayer(EHandle, 6)
                    gActiveCAD.SetColor(EHandle, colMirror)
                    lSubType = 202

                Case "Bias Grainline"
                    'SET REFERENCE LINES (BIAS REF LINE)
                    'DONT LOCATE LINE X0 TO X1 - BIAS LINE SHOULD NOT BE LOCATED BACK TO FIT.
                    gActiveCAD.SetLayer(EHandle, 17)
                    gActiveCAD.SetColor(EHandle, colBiasGrainline)
                    lSubType = 211
            End Select

            'SetReferenceLineXData
            bRetCode = gActiveCAD.SetXData(EHandle, 5, lSubType)

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Errors here are reported through GeneralError, like NameGroupEvent, rather than the
            ' no-dialog variant.
            GeneralError(currentMethod, ex)

        End Try
    End Sub

    '********************************************************************************************************
    'REFERENCE LINES
    '********************************************************************************************************
    Friend Sub ReferenceLinesEvent(ByVal iRefLine As Integer)
        ' Tags the first selected entity as a mirror, temporary or bias line according to the
        ' docker choice, then redraws and clears the selection.
        Dim EHandle As Long = -1
        Dim bRetCode As Boolean = False
        Dim lKind As Integer = 0

        Try
            'Lets make sure there is something selected before proceeding
            If gActiveCAD.IsAnythingSelected() = False Then
                sMsg = "Please select object."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' Only the first selected entity is tagged; any other selected entities are deselected
            ' below without being changed.
            bRetCode = gActiveCAD.FirstSelected(EHandle)

            ' Choice 0 gives mirror, 1 gives do-not-copy and 2 gives bias. Any other value writes
            ' nothing, but the selection is still cleared.
            Select Case iRefLine
                Case 0 'Mirror Line
                    SetMirrorLineXData(EHandle)
                Case 1 'Temporary Line
                    SetDoNotCopyXData(EHandle)
                Case 2 'Bias Line
                    SetBiasLineXData(EHandle)
            End Select

            ' The redraw comes before the deselect, so the tagged line is drawn with its new data
            ' before the selection highlight is removed.
            gActiveCAD.RedrawTool()
            gActiveCAD.DeSelectAll()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try
    End Sub

End Module
