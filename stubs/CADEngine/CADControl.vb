' Stand-in for the CAD engine: CADEngine.NET.CADControl, an in-memory drawing with the members the program calls.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Windows.Forms

Namespace CADEngineCameo.NET
    ' Entity kinds as GetKind returns them (cad_api.md §4.1). eBlock is a symbol insert, the value the program calls damKindSymbol.
    Public Enum ObjectKind As Integer
        eLine = 1
        ePolyline = 2
        eArc = 3
        eBlock = 4
        eText = 5
    End Enum
End Namespace

Namespace CADEngine.NET

    Public Class CADControl
        Inherits Control

        Private Const KLine As Integer = 1, KPoly As Integer = 2, KArc As Integer = 3, KBlock As Integer = 4, KText As Integer = 5
        Private Const KBitmap As Integer = 6
        Private Const FileHeader As String = "CADENGINE-STANDIN-DRAWING" & vbTab & "1"
        Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

        Private Structure XY
            Public X, Y As Double
            Public Sub New(x As Double, y As Double)
                Me.X = x : Me.Y = y
            End Sub
        End Structure

        Private Class Entity
            Public Handle As Long, Kind As Integer, Layer As Integer
            Public Color As Color = Color.Black, ColorCode As Integer = -1
            Public LineType As Integer, Width As Integer = 1
            Public Pts As New List(Of XY)
            Public Text As String = "", TextHeight As Double = 0.25, Font As String = "Arial", Angle As Double
            Public SymName As String = ""
            Public XData As New Dictionary(Of Integer, Long)
            Public Selected, Erased As Boolean
            Public Picture As Image
        End Class

        Private Class SymbolDef
            Public Name As String = "", NoExplode As Boolean, RefX, RefY As Double
            Public Ents As New List(Of Entity)
        End Class

        Private Class LayerInfo
            Public Display As Boolean = True, Locked As Boolean, Name As String = ""
        End Class

        ' The drawing
        Private ents As New List(Of Entity)
        Private defs As New List(Of SymbolDef)
        Private layers As New Dictionary(Of Integer, LayerInfo)
        Private byHandle As New Dictionary(Of Long, Entity)
        Private section As List(Of Entity)
        Private nextHandle As Long = 1
        Private walkPos As Integer
        Private defIter As Integer
        Private curEntity As Long = -1

        ' Defaults for new entities (handle -1)
        Private defLayer As Integer, defColor As Color = Color.Black, defColorCode As Integer = -1
        Private defStyle As Integer, defWidth As Integer = 1
        Private defTextHeight As Double = 0.25, defFont As String = "Arial", defAngle As Double
        Private dimTextHeight As Double = 0.125, dimOverwrite As String = ""

        ' Selection filter (-1 = any)
        Private fKind, fLayer, fColor, fStyle, fWidth As Long
        Private fActive As Boolean

        ' Tools and their settings
        Private toolId, toolState As Long, toolName As String = ""
        Private selectMode As String = "Object"
        Private chamfer1, chamfer2, filletRadius, radCopySpan As Double
        Private radCopyCount, toolCopies As Integer, useToolDialogs As Boolean = True
        Private offDist As Double, offColor As Color, offLayer, offStyle, offWidth As Integer
        Private saLayer As Integer = 1, saColor As Color = Color.Black, saStyle As Integer, saWidth As Integer = 1

        ' Print settings
        Private printScale, printLineWidth, printMarkStyle As Integer
        Private printAllBlack, printSetup, pieceSelect, printScaleOn, tileSelect, reprint As Boolean
        Private printHelpFile As String = "", restorePrintFolder As String = "", lastPrintFile As String = ""

        ' View
        Private showConstruction As Boolean = True, showHandles As Boolean = True, previewMode As Boolean = True
        Private scrollBarsOn As Boolean = True, autoFocus As Boolean = True
        Private view As Double()
        Private viewStack As New Stack(Of Double())

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            section = ents
            ClearSelectionFilter()
        End Sub

        '---- entity store ----

        Private Function Find(h As Long) As Entity
            Dim e As Entity = Nothing
            byHandle.TryGetValue(h, e)
            Return e
        End Function

        ' Raised whenever the drawing's entities change (added, moved, erased, loaded, cleared).
        Public Event DrawingChanged As EventHandler

        Private Sub Changed()
            Invalidate()
            RaiseEvent DrawingChanged(Me, EventArgs.Empty)
        End Sub

        Private Function NewEntity(kind As Integer) As Entity
            Dim e As New Entity With {.Handle = nextHandle, .Kind = kind, .Layer = defLayer, .Color = defColor,
                .ColorCode = defColorCode, .LineType = defStyle, .Width = defWidth}
            nextHandle += 1
            byHandle(e.Handle) = e
            Return e
        End Function

        ' A new drawing entity with the current defaults and the given points; it becomes Last.
        Private Function AddEntity(kind As Integer, pts As IEnumerable(Of XY)) As Entity
            Dim e = NewEntity(kind)
            e.Pts.AddRange(pts) : ents.Add(e)
            Changed()
            Return e
        End Function

        ' A new entity with src's layer, colour, line type and width.
        Private Function AddStyled(kind As Integer, src As Entity, pts As IEnumerable(Of XY)) As Entity
            Dim e = AddEntity(kind, pts)
            e.Layer = src.Layer : e.Color = src.Color : e.ColorCode = src.ColorCode : e.LineType = src.LineType : e.Width = src.Width
            Return e
        End Function

        ' A full copy of e (text, symbol name, XData too) added to the drawing.
        Private Function Clone(e As Entity) As Entity
            Dim c = AddStyled(e.Kind, e, e.Pts)
            c.Text = e.Text : c.TextHeight = e.TextHeight : c.Font = e.Font : c.Angle = e.Angle : c.SymName = e.SymName : c.Picture = e.Picture
            For Each kv In e.XData : c.XData(kv.Key) = kv.Value : Next
            Return c
        End Function

        Private Function FindDef(name As String) As SymbolDef
            Return defs.FirstOrDefault(Function(d) String.Equals(d.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Private Function Lay(n As Integer) As LayerInfo
            If Not layers.ContainsKey(n) Then layers(n) = New LayerInfo
            Return layers(n)
        End Function

        Private Iterator Function AllEntities() As IEnumerable(Of Entity)
            For Each e In ents : Yield e : Next
            For Each d In defs
                For Each e In d.Ents : Yield e : Next
            Next
        End Function

        Private Function Selection() As List(Of Entity)
            Return ents.Where(Function(e) e.Selected AndAlso Not e.Erased).ToList()
        End Function

        ' Walks list from the start (fromStart) or from the entry after handle h; selOnly limits it to selected entities.
        Private Function Walk(list As List(Of Entity), fromStart As Boolean, selOnly As Boolean, ByRef h As Long) As Boolean
            Dim i As Integer = 0
            If Not fromStart Then
                If walkPos < list.Count AndAlso list(walkPos).Handle = h Then
                    i = walkPos + 1
                Else
                    Dim cur As Long = h
                    i = list.FindIndex(Function(e) e.Handle = cur) + 1
                    If i = 0 Then Return False
                End If
            End If
            For j As Integer = i To list.Count - 1
                Dim e = list(j)
                If Not e.Erased AndAlso (Not selOnly OrElse e.Selected) Then
                    walkPos = j : h = e.Handle : Return True
                End If
            Next
            Return False
        End Function

        Public Function First(ByRef h As Long) As Boolean
            Return Walk(section, True, False, h)
        End Function

        Public Function [Next](ByRef h As Long) As Boolean
            Return Walk(section, False, False, h)
        End Function

        Public Function FirstSelected(ByRef h As Long) As Boolean
            Return Walk(ents, True, True, h)
        End Function

        Public Function NextSelected(ByRef h As Long) As Boolean
            Return Walk(ents, False, True, h)
        End Function

        Public Function Last(ByRef h As Long) As Boolean
            For j As Integer = ents.Count - 1 To 0 Step -1
                If Not ents(j).Erased Then h = ents(j).Handle : Return True
            Next
            Return False
        End Function

        Public Function SetDefSection(name As String) As Boolean
            Dim d = FindDef(name)
            If d Is Nothing Then Return False
            section = d.Ents
            Return True
        End Function

        Public Function SetEntitySection() As Boolean
            section = ents
            Return True
        End Function

        Public Function IsValid(h As Long) As Boolean
            Dim e = Find(h)
            Return e IsNot Nothing AndAlso Not e.Erased
        End Function

        Public Function IsDrawingEmpty() As Boolean
            Return Not ents.Any(Function(e) Not e.Erased)
        End Function

        Public Sub SetCurrentEntity(h As Long)
            curEntity = h
        End Sub

        '---- entity properties (handle -1 = defaults for new entities) ----

        Public Function GetKind(h As Long) As Long
            Dim e = Find(h)
            Return If(e Is Nothing, 0, e.Kind)
        End Function

        Public Function GetLayer(h As Long) As Long
            Dim e = Find(h)
            Return If(e Is Nothing, 0, e.Layer)
        End Function

        Public Function GetLineType(h As Long) As Long
            Dim e = Find(h)
            Return If(e Is Nothing, 0, e.LineType)
        End Function

        Public Function GetLineWidth(h As Long) As Long
            Dim e = Find(h)
            Return If(e Is Nothing, 0, e.Width)
        End Function

        Public Sub SetLayer(h As Long, layer As Long)
            If h = -1 Then
                defLayer = CInt(layer)
            Else
                Dim e = Find(h)
                If e IsNot Nothing Then e.Layer = CInt(layer) : Changed()
            End If
        End Sub

        Public Sub SetColor(h As Long, c As Color)
            If h = -1 Then
                defColor = c : defColorCode = -1
            Else
                Dim e = Find(h)
                If e IsNot Nothing Then e.Color = c : e.ColorCode = -1 : Changed()
            End If
        End Sub

        ' Integer colour codes are AutoCAD colour index numbers (damBlkWht 7, damBlkOgr 30 in the program).
        Public Sub SetColor(h As Long, c As Integer)
            If h = -1 Then
                defColor = AciColor(c) : defColorCode = c
            Else
                Dim e = Find(h)
                If e IsNot Nothing Then e.Color = AciColor(c) : e.ColorCode = c : Changed()
            End If
        End Sub

        Public Sub SetLineType(h As Long, lineType As Long)
            If h = -1 Then
                defStyle = CInt(lineType)
            Else
                Dim e = Find(h)
                If e IsNot Nothing Then e.LineType = CInt(lineType) : Changed()
            End If
        End Sub

        Public Sub SetLineWidth(h As Long, width As Long)
            If h = -1 Then
                defWidth = CInt(width)
            Else
                Dim e = Find(h)
                If e IsNot Nothing Then e.Width = CInt(width) : Changed()
            End If
        End Sub

        Public Sub SetDimTextHeight(h As Long, height As Double)
            If h = -1 Then
                dimTextHeight = height
            Else
                Dim e = Find(h)
                If e IsNot Nothing Then e.TextHeight = height
            End If
        End Sub

        Public Sub SetDimOverwriteString(h As Long, s As String)
            If h = -1 Then
                dimOverwrite = s
            Else
                Dim e = Find(h)
                If e IsNot Nothing Then e.Text = s
            End If
        End Sub

        Public Sub SetTextFont(h As Long, font As String)
            Dim e = Find(h)
            If h = -1 Then defFont = font Else If e IsNot Nothing Then e.Font = font : Changed()
        End Sub

        Public Sub SetTextHeight(h As Long, height As Double)
            Dim e = Find(h)
            If h = -1 Then defTextHeight = height Else If e IsNot Nothing Then e.TextHeight = height : Changed()
        End Sub

        Public Sub SetTextAngle(h As Long, radians As Double)
            Dim e = Find(h)
            If h = -1 Then defAngle = radians Else If e IsNot Nothing Then e.Angle = radians : Changed()
        End Sub

        Public Function GetXData(h As Long, slot As Integer) As Long
            Dim e = Find(h)
            Dim v As Long = 0
            If e IsNot Nothing Then e.XData.TryGetValue(slot, v)
            Return v
        End Function

        Public Function SetXData(h As Long, slot As Integer, value As Long) As Boolean
            Dim e = Find(h)
            If e Is Nothing Then Return False
            e.XData(slot) = value
            Return True
        End Function

        Public Function GetPoint(h As Long, index As Integer, ByRef x As Double, ByRef y As Double) As Boolean
            Dim e = Find(h)
            If e Is Nothing OrElse index < 0 OrElse index >= e.Pts.Count Then Return False
            x = e.Pts(index).X : y = e.Pts(index).Y
            Return True
        End Function

        ' Centre of the extents of the entity's geometry.
        Public Function ComputeCenter(h As Long, ByRef x As Double, ByRef y As Double) As Boolean
            Dim e = Find(h)
            If e Is Nothing Then Return False
            Dim b = Extents({e})
            If b Is Nothing Then Return False
            x = (b(0) + b(2)) / 2 : y = (b(1) + b(3)) / 2
            Return True
        End Function

        Public Function ToRadians(degrees As Double) As Double
            Return degrees * Math.PI / 180.0
        End Function

        Public Function GetPointCount(h As Long) As Integer
            Dim e = Find(h)
            Return If(e Is Nothing, 0, e.Pts.Count)
        End Function

        ' Line: its length; polyline: the sum of its segments; arc: the length along its 3 points; others 0.
        Public Function GetEntityLength(h As Long) As Double
            Dim e = Find(h), cx, cy, r As Double
            If e Is Nothing OrElse e.Pts.Count < 2 OrElse Not (e.Kind = KLine OrElse e.Kind = KPoly OrElse e.Kind = KArc) Then Return 0
            If e.Kind = KArc AndAlso e.Pts.Count = 3 AndAlso Circle3(e.Pts(0), e.Pts(1), e.Pts(2), cx, cy, r) Then
                Dim se = (Ang(cx, cy, e.Pts(2)) - Ang(cx, cy, e.Pts(0)) + 360) Mod 360
                Return r * If(IsCcw(cx, cy, e.Pts(0), e.Pts(1), e.Pts(2)), se, 360 - se) * Math.PI / 180
            End If
            Return Enumerable.Range(1, e.Pts.Count - 1).Sum(Function(i) Dist(e.Pts(i - 1), e.Pts(i)))
        End Function

        '---- adding and moving geometry (new entities take the defaults set through handle -1 and become Last) ----

        Public Function AddLine(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Long
            Return AddEntity(KLine, {New XY(x1, y1), New XY(x2, y2)}).Handle
        End Function

        ' Arc through 3 points: start, a point on the arc, end.
        Public Function AddArc(x1 As Double, y1 As Double, x2 As Double, y2 As Double, x3 As Double, y3 As Double) As Long
            Return AddEntity(KArc, {New XY(x1, y1), New XY(x2, y2), New XY(x3, y3)}).Handle
        End Function

        Public Function AddText(x As Double, y As Double, text As String) As Long
            Dim e = AddEntity(KText, {New XY(x, y)})
            e.Text = If(text, "") : e.TextHeight = defTextHeight : e.Font = defFont : e.Angle = defAngle
            Return e.Handle
        End Function

        ' An insert of an existing symbol definition at x,y; 0 when there is no definition of that name.
        Public Function InsertSymbol(name As String, x As Double, y As Double) As Long
            Dim d = FindDef(name)
            If d Is Nothing Then Return 0
            Dim e = AddEntity(KBlock, {New XY(x, y)})
            e.SymName = d.Name
            Return e.Handle
        End Function

        Public Sub MoveSelected(dx As Double, dy As Double)
            MapPoints(Selection(), Function(p) New XY(p.X + dx, p.Y + dy))
        End Sub

        Public Sub RotateSelected(cx As Double, cy As Double, angleRadians As Double)
            MapPoints(Selection(), Rot(cx, cy, angleRadians))
        End Sub

        Public Sub ScaleSelected(cx As Double, cy As Double, fx As Double, fy As Double)
            MapPoints(Selection(), Function(p) New XY(cx + (p.X - cx) * fx, cy + (p.Y - cy) * fy))
        End Sub

        ' Mirrors the selection about the line x1,y1-x2,y2; with copy the mirrored copies are added and become the selection.
        Public Sub MirrorSelected(x1 As Double, y1 As Double, x2 As Double, y2 As Double, copy As Boolean)
            Dim l = Math.Sqrt((x2 - x1) ^ 2 + (y2 - y1) ^ 2)
            If l = 0 Then Return
            Dim ux = (x2 - x1) / l, uy = (y2 - y1) / l, sel = Selection()
            Dim list = If(copy, sel.Select(AddressOf Clone).ToList(), sel)
            MapPoints(list, Function(p)
                                Dim t = (p.X - x1) * ux + (p.Y - y1) * uy
                                Return New XY(2 * (x1 + t * ux) - p.X, 2 * (y1 + t * uy) - p.Y)
                            End Function)
            If copy Then Reselect(sel, list)
        End Sub

        ' The current view extents (ViewBox).
        Public Sub GetCurrentZoom(ByRef x1 As Double, ByRef y1 As Double, ByRef x2 As Double, ByRef y2 As Double)
            Dim b = ViewBox()
            x1 = b(0) : y1 = b(1) : x2 = b(2) : y2 = b(3)
        End Sub

        ' Maps every point of the entities (an insert moves by its insertion point); text keeps its direction through the map.
        Private Sub MapPoints(list As List(Of Entity), f As Func(Of XY, XY))
            For Each e In list
                If e.Kind = KText AndAlso e.Pts.Count > 0 Then
                    Dim p = f(e.Pts(0)), q = f(New XY(e.Pts(0).X + Math.Cos(e.Angle), e.Pts(0).Y + Math.Sin(e.Angle)))
                    e.Angle = Math.Atan2(q.Y - p.Y, q.X - p.X)
                End If
                For i As Integer = 0 To e.Pts.Count - 1 : e.Pts(i) = f(e.Pts(i)) : Next
            Next
            Changed()
        End Sub

        Private Shared Function Rot(cx As Double, cy As Double, a As Double) As Func(Of XY, XY)
            Dim c = Math.Cos(a), s = Math.Sin(a)
            Return Function(p) New XY(cx + (p.X - cx) * c - (p.Y - cy) * s, cy + (p.X - cx) * s + (p.Y - cy) * c)
        End Function

        ' Makes made the selection instead of old.
        Private Shared Sub Reselect(old As List(Of Entity), made As List(Of Entity))
            For Each e In old : e.Selected = False : Next
            For Each e In made : e.Selected = True : Next
        End Sub

        '---- layers ----

        Public Function GetLayerDisplay(layer As Long) As Boolean
            Return Not layers.ContainsKey(CInt(layer)) OrElse layers(CInt(layer)).Display
        End Function

        Public Function GetLayerHasData(layer As Long) As Boolean
            Return ents.Any(Function(e) Not e.Erased AndAlso e.Layer = layer)
        End Function

        Public Sub SetLayerDisplay(layer As Long, display As Boolean)
            Lay(CInt(layer)).Display = display
            Invalidate()
        End Sub

        Public Sub SetLayerLock(layer As Long, locked As Boolean)
            Lay(CInt(layer)).Locked = locked
        End Sub

        Public Function SetLayerName(layer As Long, name As String) As Boolean
            Lay(CInt(layer)).Name = name
            Return True
        End Function

        '---- selection ----

        Public Function SetSelected(h As Long, selected As Boolean) As Boolean
            Dim e = Find(h)
            If e Is Nothing OrElse e.Erased Then Return False
            e.Selected = selected
            Return True
        End Function

        Public Function DeSelectAll() As Boolean
            For Each e In AllEntities() : e.Selected = False : Next
            Return True
        End Function

        Public Function IsAnythingSelected() As Boolean
            Return ents.Any(Function(e) e.Selected AndAlso Not e.Erased)
        End Function

        Public Function GetSelectionCount() As Long
            Return ents.LongCount(Function(e) e.Selected AndAlso Not e.Erased)
        End Function

        ' Selects every entity of the drawing, only those matching the filter while it is active.
        Public Function SelectAll() As Boolean
            Dim n As Integer = 0
            For Each e In ents
                If Not e.Erased AndAlso (Not fActive OrElse Matches(e)) Then e.Selected = True : n += 1
            Next
            Return n > 0
        End Function

        Private Function Matches(e As Entity) As Boolean
            Return (fKind = -1 OrElse e.Kind = fKind) AndAlso (fLayer = -1 OrElse e.Layer = fLayer) AndAlso
                (fColor = -1 OrElse e.ColorCode = fColor OrElse (e.ColorCode = -1 AndAlso (e.Color.ToArgb() And &HFFFFFF) = fColor)) AndAlso
                (fStyle = -1 OrElse e.LineType = fStyle) AndAlso (fWidth = -1 OrElse e.Width = fWidth)
        End Function

        Public Function SetSelectionFilter(kind As Long, layer As Long, color As Long, lineType As Long, lineWidth As Long) As Boolean
            fKind = kind : fLayer = layer : fColor = color : fStyle = lineType : fWidth = lineWidth
            Return True
        End Function

        Public Sub SetSelectionFilterActive(active As Boolean)
            fActive = active
        End Sub

        Public Sub ClearSelectionFilter()
            fKind = -1 : fLayer = -1 : fColor = -1 : fStyle = -1 : fWidth = -1 : fActive = False
        End Sub

        ' Adds the inserts of the named symbol to the selection; returns how many there are.
        Public Function SelectSymbolsByName(name As String) As Integer
            Dim n As Integer = 0
            For Each e In ents
                If Not e.Erased AndAlso e.Kind = KBlock AndAlso String.Equals(e.SymName, name, StringComparison.OrdinalIgnoreCase) Then e.Selected = True : n += 1
            Next
            Return n
        End Function

        '---- erase, clear ----

        Public Sub EraseTool()
            For Each e In Selection()
                e.Erased = True : e.Selected = False
            Next
            Changed()
        End Sub

        Public Sub PurgeErased()
            For Each e In ents.Where(Function(x) x.Erased).ToList()
                ents.Remove(e) : byHandle.Remove(e.Handle)
            Next
        End Sub

        Public Sub ClearDrawing()
            ents.Clear() : defs.Clear() : layers.Clear() : byHandle.Clear()
            section = ents : walkPos = 0 : defIter = 0 : curEntity = -1
            view = Nothing : viewStack.Clear()
            Changed()
        End Sub

        '---- symbols ----

        ' Moves the selection into a new definition (relative to x,y), replacing one of the same name, and puts an insert at x,y, which becomes Last.
        Public Function SymbolCreate(name As String, x As Double, y As Double) As Boolean
            Dim sel = Selection()
            If String.IsNullOrEmpty(name) OrElse sel.Count = 0 Then Return False
            If FindDef(name) IsNot Nothing Then RemoveDef(FindDef(name))
            Dim d As New SymbolDef With {.Name = name, .RefX = x, .RefY = y}
            For Each e In sel
                ents.Remove(e) : e.Selected = False
                Shift(e, -x, -y)
                d.Ents.Add(e)
            Next
            defs.Add(d)
            Dim ins = NewEntity(KBlock)
            ins.SymName = name : ins.Pts.Add(New XY(x, y))
            ents.Add(ins)
            Changed()
            Return True
        End Function

        ' Same with the centre of the selection's extents as reference point.
        Public Function SymbolCreateAutoRefPoint(name As String) As Boolean
            Dim b = Extents(Selection())
            If b Is Nothing Then Return False
            Return SymbolCreate(name, (b(0) + b(2)) / 2, (b(1) + b(3)) / 2)
        End Function

        Public Sub SetDoNotExplodeDef(name As String, flag As Boolean)
            Dim d = FindDef(name)
            If d IsNot Nothing Then d.NoExplode = flag
        End Sub

        Public Function GetSymbolName(h As Long) As String
            Dim e = Find(h)
            Return If(e Is Nothing, "", e.SymName)
        End Function

        Public Function GetSymbolPlacementCount(name As String) As Long
            Return AllEntities().LongCount(Function(e) Not e.Erased AndAlso e.Kind = KBlock AndAlso String.Equals(e.SymName, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetSymbolDefinitionCount() As Long
            Return defs.Count
        End Function

        Public Function GetFirstSymbolDefName() As String
            defIter = 0
            Return GetNextSymbolDefName()
        End Function

        Public Function GetNextSymbolDefName() As String
            If defIter >= defs.Count Then Return ""
            defIter += 1
            Return defs(defIter - 1).Name
        End Function

        Public Function GetNewUniqueSymbolName() As String
            Dim i As Integer = defs.Count + 1
            While FindDef("Block" & i) IsNot Nothing
                i += 1
            End While
            Return "Block" & i
        End Function

        Public Sub UnloadUnusedSymbolDefinitions()
            Dim unused = defs.Where(Function(d) GetSymbolPlacementCount(d.Name) = 0).ToList()
            While unused.Count > 0
                For Each d In unused
                    defs.Remove(d)
                    For Each e In d.Ents : byHandle.Remove(e.Handle) : Next
                    If section Is d.Ents Then section = ents
                Next
                unused = defs.Where(Function(d) GetSymbolPlacementCount(d.Name) = 0).ToList()
            End While
        End Sub

        '---- seam allowance ----

        Public Sub SetSeamAllowanceLayer(layer As Long)
            saLayer = CInt(layer)
        End Sub
        Public Sub SetSeamAllowanceColor(c As Color)
            saColor = c
        End Sub
        Public Sub SetSeamAllowanceLineType(lineType As Integer)
            saStyle = lineType
        End Sub
        Public Sub SetSeamAllowanceLineWidth(width As Integer)
            saWidth = width
        End Sub

        ' Adds, for each selected line, polyline or arc, a copy offset by dist away from the centre of the selection,
        ' on the seam-allowance layer/colour/type/width. Corners of a polyline are mitred, or bevelled when mitre is False.
        Public Function CreateSeamAllowanceFromSelected(dist As Double, mitre As Boolean) As Boolean
            Dim sel = Selection().Where(Function(e) (e.Kind = KLine OrElse e.Kind = KPoly OrElse e.Kind = KArc) AndAlso e.Pts.Count >= 2).ToList()
            If sel.Count = 0 OrElse dist = 0 Then Return False
            Dim cx = sel.SelectMany(Function(e) e.Pts).Average(Function(p) p.X)
            Dim cy = sel.SelectMany(Function(e) e.Pts).Average(Function(p) p.Y)
            For Each e In sel
                Dim n = NewEntity(e.Kind)
                n.Layer = saLayer : n.Color = saColor : n.ColorCode = -1 : n.LineType = saStyle : n.Width = saWidth
                Dim ox, oy, r As Double
                If e.Kind = KArc AndAlso e.Pts.Count = 3 AndAlso Circle3(e.Pts(0), e.Pts(1), e.Pts(2), ox, oy, r) Then
                    ' Arc: move each point radially, outward when the arc bulges away from the selection centre.
                    Dim m = e.Pts(1)
                    Dim s = If((m.X - ox) * (m.X - cx) + (m.Y - oy) * (m.Y - cy) >= 0, 1.0, -1.0)
                    For Each p In e.Pts
                        n.Pts.Add(New XY(p.X + s * dist * (p.X - ox) / r, p.Y + s * dist * (p.Y - oy) / r))
                    Next
                Else
                    ' To the side away from the selection centre.
                    Dim side As Double = 0
                    For i As Integer = 0 To e.Pts.Count - 2
                        Dim nv = Normal(e.Pts(i), e.Pts(i + 1))
                        side += nv.X * ((e.Pts(i).X + e.Pts(i + 1).X) / 2 - cx) + nv.Y * ((e.Pts(i).Y + e.Pts(i + 1).Y) / 2 - cy)
                    Next
                    n.Pts.AddRange(OffsetPolyline(e.Pts, If(side >= 0, dist, -dist), mitre))
                End If
                ents.Add(n)
            Next
            Changed()
            Return True
        End Function

        ' Unit normal to the left of a->b (0,0 for a zero-length segment).
        Private Shared Function Normal(a As XY, b As XY) As XY
            Dim l = Dist(a, b)
            Return If(l = 0, New XY(0, 0), New XY(-(b.Y - a.Y) / l, (b.X - a.X) / l))
        End Function

        Private Shared Function Dist(a As XY, b As XY) As Double
            Return Math.Sqrt((b.X - a.X) ^ 2 + (b.Y - a.Y) ^ 2)
        End Function

        ' The points offset by d to the left of their direction (negative d: to the right).
        Private Shared Function OffsetPolyline(pts As List(Of XY), d As Double, mitre As Boolean) As List(Of XY)
            Dim nrm = Enumerable.Range(0, pts.Count - 1).Select(Function(i) Normal(pts(i), pts(i + 1))).ToList()
            Dim res As New List(Of XY)
            For i As Integer = 0 To pts.Count - 1
                Dim p = pts(i)
                If i = 0 OrElse i = pts.Count - 1 Then
                    Dim nv = nrm(If(i = 0, 0, i - 1))
                    res.Add(New XY(p.X + d * nv.X, p.Y + d * nv.Y))
                Else
                    Dim n1 = nrm(i - 1), n2 = nrm(i), k = 1 + n1.X * n2.X + n1.Y * n2.Y
                    If mitre AndAlso k > 0.000001 Then
                        res.Add(New XY(p.X + d * (n1.X + n2.X) / k, p.Y + d * (n1.Y + n2.Y) / k))
                    Else
                        res.Add(New XY(p.X + d * n1.X, p.Y + d * n1.Y))
                        res.Add(New XY(p.X + d * n2.X, p.Y + d * n2.Y))
                    End If
                End If
            Next
            Return res
        End Function

        '---- interactive tools: they record the tool; copy and radial copy wait for their clicks, the others act at once ----

        Private Sub StartTool(id As Long, name As String)
            toolId = id : toolName = name : toolState = 1
        End Sub
        Public Function GetCurrentToolId() As Long
            Return toolId
        End Function
        Public Function GetCurrentToolState() As Long
            Return toolState
        End Function
        Public Sub AbortTool()
            toolId = 0 : toolName = "" : toolState = 0
        End Sub
        Public Sub AbortOperation()
            AbortTool()
        End Sub
        Public Sub ClearCommand()
            toolState = 0
        End Sub
        Public Sub SelectionTool()
            selectMode = "Object" : StartTool(1, "Selection")
        End Sub
        Public Sub SelectObjectTool()
            selectMode = "Object" : StartTool(2, "SelectObject")
        End Sub
        Public Sub SelectCrossingTool()
            selectMode = "Crossing" : StartTool(3, "SelectCrossing")
        End Sub
        Public Sub SelectWindowTool()
            selectMode = "Window" : StartTool(4, "SelectWindow")
        End Sub
        ' Copy takes its two clicks (from, to) and then makes the copies with the count set.
        Public Sub CopyTool()
            StartTool(10, "Copy")
            picks.Clear()
        End Sub
        Public Sub SetToolNumCopies(n As Integer)
            toolCopies = n
        End Sub

        ' Copy k of the selection lies k times from -> to away; the copies become the selection.
        Private Sub CopySelection(from As XY, [to] As XY)
            Dim sel = Selection(), made As New List(Of Entity)
            For k As Integer = 1 To toolCopies
                Dim c = sel.Select(AddressOf Clone).ToList(), dx = k * ([to].X - from.X), dy = k * ([to].Y - from.Y)
                MapPoints(c, Function(p) New XY(p.X + dx, p.Y + dy))
                made.AddRange(c)
            Next
            Reselect(sel, made)
            toolCopies = 0 : AbortTool()
        End Sub
        Public Sub SetUseToolDialogs(use As Boolean)
            useToolDialogs = use
        End Sub
        Public Sub ChamferTool()
            StartTool(11, "Chamfer")
            CutCorner(chamfer1, chamfer2, -1)
        End Sub
        Public Sub SetChamferDist1(d As Double)
            chamfer1 = d
        End Sub
        Public Sub SetChamferDist2(d As Double)
            chamfer2 = d
        End Sub
        Public Sub FilletTool()
            StartTool(12, "Fillet")
            If filletRadius > 0 Then CutCorner(0, 0, filletRadius)
        End Sub

        ' Two selected lines that share an end point (else the first two): the end of each nearer the corner
        ' (where the lines meet) moves d1/d2 from it, and a joining line is added in the first line's style;
        ' with a radius the ends move the tangent distance and the join is an arc through 3 points.
        Private Sub CutCorner(d1 As Double, d2 As Double, radius As Double)
            Dim ls = Selection().Where(Function(e) e.Kind = KLine AndAlso e.Pts.Count = 2).ToList()
            If ls.Count < 2 Then Return
            Dim Touch = Function(e1 As Entity, e2 As Entity) e1.Pts.Any(Function(p) e2.Pts.Any(Function(q) Dist(p, q) < 0.000001))
            Dim pair = (From i In Enumerable.Range(0, ls.Count) From j In Enumerable.Range(i + 1, ls.Count - i - 1)
                        Where Touch(ls(i), ls(j)) Select {ls(i), ls(j)}).FirstOrDefault()
            If pair Is Nothing Then pair = {ls(0), ls(1)}
            Dim a = pair(0), b = pair(1), c As XY
            If Not Meet(a.Pts(0), a.Pts(1), b.Pts(0), b.Pts(1), c) Then Return
            Dim ia = If(Dist(a.Pts(0), c) <= Dist(a.Pts(1), c), 0, 1), ib = If(Dist(b.Pts(0), c) <= Dist(b.Pts(1), c), 0, 1)
            Dim la = Dist(a.Pts(1 - ia), c), lb = Dist(b.Pts(1 - ib), c)
            If la = 0 OrElse lb = 0 Then Return
            Dim u1 = New XY((a.Pts(1 - ia).X - c.X) / la, (a.Pts(1 - ia).Y - c.Y) / la), u2 = New XY((b.Pts(1 - ib).X - c.X) / lb, (b.Pts(1 - ib).Y - c.Y) / lb)
            Dim phi = Math.Acos(Math.Max(-1, Math.Min(1, u1.X * u2.X + u1.Y * u2.Y)))
            If radius >= 0 Then
                If phi < 0.000001 OrElse phi > Math.PI - 0.000001 Then Return
                d1 = radius / Math.Tan(phi / 2) : d2 = d1
            End If
            a.Pts(ia) = New XY(c.X + d1 * u1.X, c.Y + d1 * u1.Y) : b.Pts(ib) = New XY(c.X + d2 * u2.X, c.Y + d2 * u2.Y)
            If radius < 0 Then
                AddStyled(KLine, a, {a.Pts(ia), b.Pts(ib)})
            Else
                ' The arc's middle lies on the bisector, radius short of its centre.
                Dim bl = Math.Sqrt((u1.X + u2.X) ^ 2 + (u1.Y + u2.Y) ^ 2), m = radius / Math.Sin(phi / 2) - radius
                AddStyled(KArc, a, {a.Pts(ia), New XY(c.X + m * (u1.X + u2.X) / bl, c.Y + m * (u1.Y + u2.Y) / bl), b.Pts(ib)})
            End If
        End Sub

        ' Where the lines through a0-a1 and b0-b1 meet; False when they are parallel.
        Private Shared Function Meet(a0 As XY, a1 As XY, b0 As XY, b1 As XY, ByRef p As XY) As Boolean
            Dim rx = a1.X - a0.X, ry = a1.Y - a0.Y, sx = b1.X - b0.X, sy = b1.Y - b0.Y, den = rx * sy - ry * sx
            If Math.Abs(den) < 0.000000000001 Then Return False
            Dim t = ((b0.X - a0.X) * sy - (b0.Y - a0.Y) * sx) / den
            p = New XY(a0.X + t * rx, a0.Y + t * ry)
            Return True
        End Function
        Public Sub SetFilletRadius(r As Double)
            filletRadius = r
        End Sub
        ' Radial copy takes its centre click and then makes the copies with the span and count set.
        Public Sub RadialCopyTool()
            StartTool(13, "RadialCopy")
        End Sub
        Public Sub SetRadCopySpanAngle(degrees As Double)
            radCopySpan = degrees
        End Sub
        Public Sub SetRadCopyNumCopies(n As Integer)
            radCopyCount = n
        End Sub

        ' Copy k is the selection turned k steps about the centre c; n copies share the span
        ' (a full turn n+1 ways, so none lies on the original). The copies become the selection.
        Private Sub RadialCopySelection(c0 As XY)
            Dim sel = Selection(), n = radCopyCount, made As New List(Of Entity)
            radCopyCount = 0 : AbortTool()
            If n <= 0 Then Return
            Dim stp = If(Math.Abs(radCopySpan) >= 360, radCopySpan / (n + 1), radCopySpan / n) * Math.PI / 180
            For k As Integer = 1 To n
                Dim c = sel.Select(AddressOf Clone).ToList()
                MapPoints(c, Rot(c0.X, c0.Y, k * stp))
                made.AddRange(c)
            Next
            Reselect(sel, made)
        End Sub

        ' Adds for each selected line or polyline a copy offset dist to the left of its direction, with the style given.
        Public Sub FixedDistOffsetTool(dist As Double, c As Color, layer As Integer, lineType As Integer, width As Integer)
            offDist = dist : offColor = c : offLayer = layer : offStyle = lineType : offWidth = width
            StartTool(14, "FixedDistOffset")
            For Each e In Selection().Where(Function(x) (x.Kind = KLine OrElse x.Kind = KPoly) AndAlso x.Pts.Count >= 2)
                Dim n = AddEntity(e.Kind, OffsetPolyline(e.Pts, dist, True))
                n.Layer = layer : n.Color = c : n.ColorCode = -1 : n.LineType = lineType : n.Width = width
            Next
        End Sub

        ' User tool n: the application handles its clicks.
        Public Sub UserTool(n As Integer)
            StartTool(1000 + n, "User" & n)
        End Sub

        '---- the mouse: a click is a drawing point and the entity under it ----

        ' Raised for each click while a user tool runs: the drawing point and the entity under it (0 for none).
        Public Event UserToolClick(x As Double, y As Double, handle As Long)

        Private downAt As Point
        Private picks As New List(Of XY)

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            downAt = e.Location
        End Sub

        ' Left button: the selection tools (and no tool) select, copy and radial copy take their picks, a user tool hands the click on.
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim q = ToDrawing(e.Location), hit = EntityAt(q, 5 * UnitsPerPixel())
            If toolId >= 1000 Then
                RaiseEvent UserToolClick(q.X, q.Y, If(hit Is Nothing, 0, hit.Handle))
            ElseIf toolId = 10 Then
                picks.Add(q)
                If picks.Count = 2 Then CopySelection(picks(0), picks(1))
            ElseIf toolId = 13 Then
                RadialCopySelection(q)
            ElseIf selectMode <> "Object" AndAlso (Math.Abs(e.X - downAt.X) > 4 OrElse Math.Abs(e.Y - downAt.Y) > 4) Then
                SelectInside(ToDrawing(downAt), q, selectMode = "Crossing")
            ElseIf hit IsNot Nothing Then
                hit.Selected = Not hit.Selected
            End If
            Invalidate()
        End Sub

        ' The view painted now: the last zoom, else the drawing's extents (a 10 x 10 square at the origin for an empty drawing).
        Private Function ViewBox() As Double()
            Return If(If(view, Extents(ents.Where(AddressOf Shown))), {0.0, 0.0, 10.0, 10.0})
        End Function

        ' Drawing units per pixel.
        Private Function UnitsPerPixel() As Double
            Dim s, mx, my As Double
            Fit(Math.Max(ClientSize.Width, 1), Math.Max(ClientSize.Height, 1), ViewBox(), s, mx, my)
            Return 1 / s
        End Function

        ' The inverse of Render's transform.
        Private Function ToDrawing(p As Point) As XY
            Dim s, mx, my As Double
            Fit(Math.Max(ClientSize.Width, 1), Math.Max(ClientSize.Height, 1), ViewBox(), s, mx, my)
            Return New XY(mx + (p.X - ClientSize.Width / 2) / s, my - (p.Y - ClientSize.Height / 2) / s)
        End Function

        ' The shown entity nearest q within tol, Nothing when there is none.
        Private Function EntityAt(q As XY, tol As Double) As Entity
            Dim best As Entity = Nothing, bestD = tol
            For Each en In ents.Where(AddressOf Shown)
                Dim parts As New List(Of List(Of XY))
                Outline(en, 0, 0, 0, parts)
                For Each part In parts
                    For i As Integer = 0 To part.Count - 1
                        Dim d = SegDist(q, part(i), part(Math.Min(i + 1, part.Count - 1)))
                        If d <= bestD Then best = en : bestD = d
                    Next
                Next
            Next
            Return best
        End Function

        Private Shared Function SegDist(q As XY, a As XY, b As XY) As Double
            Dim l2 = (b.X - a.X) ^ 2 + (b.Y - a.Y) ^ 2
            Dim t = If(l2 = 0, 0, Math.Max(0, Math.Min(1, ((q.X - a.X) * (b.X - a.X) + (q.Y - a.Y) * (b.Y - a.Y)) / l2)))
            Return Dist(q, New XY(a.X + t * (b.X - a.X), a.Y + t * (b.Y - a.Y)))
        End Function

        ' Window: selects the entities wholly inside the rectangle p0-p1; crossing: those with a point inside it or a segment across it.
        Private Sub SelectInside(p0 As XY, p1 As XY, crossing As Boolean)
            Dim x0 = Math.Min(p0.X, p1.X), x1 = Math.Max(p0.X, p1.X), y0 = Math.Min(p0.Y, p1.Y), y1 = Math.Max(p0.Y, p1.Y)
            Dim Inside = Function(p As XY) p.X >= x0 AndAlso p.X <= x1 AndAlso p.Y >= y0 AndAlso p.Y <= y1
            Dim corners = {New XY(x0, y0), New XY(x1, y0), New XY(x1, y1), New XY(x0, y1)}
            For Each en In ents.Where(AddressOf Shown)
                Dim parts As New List(Of List(Of XY))
                Outline(en, 0, 0, 0, parts)
                Dim pts = parts.SelectMany(Function(x) x).ToList()
                If pts.Count = 0 Then Continue For
                If pts.All(Inside) OrElse (crossing AndAlso (pts.Any(Inside) OrElse parts.Any(Function(part) Enumerable.Range(0, part.Count - 1).Any(
                    Function(i) Enumerable.Range(0, 4).Any(Function(k) Crosses(part(i), part(i + 1), corners(k), corners((k + 1) Mod 4))))))) Then en.Selected = True
            Next
        End Sub

        ' True when the segments a0-a1 and b0-b1 cross.
        Private Shared Function Crosses(a0 As XY, a1 As XY, b0 As XY, b1 As XY) As Boolean
            Dim Side = Function(p As XY, q As XY, r As XY) Math.Sign((q.X - p.X) * (r.Y - p.Y) - (q.Y - p.Y) * (r.X - p.X))
            Return Side(a0, a1, b0) * Side(a0, a1, b1) <= 0 AndAlso Side(b0, b1, a0) * Side(b0, b1, a1) <= 0
        End Function

        '---- view ----

        Public Sub RedrawTool()
            If previewMode Then Invalidate()
        End Sub
        Public Sub SetPreviewMode(preview As Boolean)
            previewMode = preview
            If preview Then Invalidate()
        End Sub
        ' Zoom tools set the view extents at once (GetCurrentZoom): the drawing's, the selection's, or the previous.
        Public Sub ZoomAllTool()
            StartTool(20, "ZoomAll")
            viewStack.Push(view) : view = Extents(ents.Where(AddressOf Shown)) : Invalidate()
        End Sub
        Public Sub ZoomSelectedTool()
            StartTool(21, "ZoomSelected")
            viewStack.Push(view)
            view = If(Extents(Selection()), Extents(ents.Where(AddressOf Shown)))
            Invalidate()
        End Sub
        Public Sub ZoomPreviousTool()
            StartTool(22, "ZoomPrevious")
            If viewStack.Count > 0 Then view = viewStack.Pop() : Invalidate()
        End Sub
        Public Function GetConstructionPoint() As Boolean
            Return showConstruction
        End Function
        Public Sub SetConstructionPoint(show As Boolean)
            showConstruction = show
        End Sub
        Public Sub SetHandlePoint(show As Boolean)
            showHandles = show
        End Sub
        Public Sub ShowScrollBars(show As Boolean)
            scrollBarsOn = show
        End Sub
        Public Sub SetAutoFocus(auto As Boolean)
            autoFocus = auto
        End Sub

        '---- printing: the settings are held; PrintFile prints to no device ----

        Public Sub SetPrintScale(scale As Integer)
            printScale = scale
        End Sub
        Public Sub SetPrintAllToBlack(allBlack As Boolean)
            printAllBlack = allBlack
        End Sub
        Public Sub SetPrintLineWidth(width As Integer)
            printLineWidth = width
        End Sub
        Public Sub SetPrintHelpFile(file As String)
            printHelpFile = file
        End Sub
        Public Sub SetRestorePrintFolder(folder As String)
            restorePrintFolder = folder
        End Sub
        Public Sub SetPrintSetup(setup As Boolean)
            printSetup = setup
        End Sub
        Public Sub EnablePrintScale(enable As Boolean)
            printScaleOn = enable
        End Sub
        Public Sub EnableTileSelect(enable As Boolean)
            tileSelect = enable
        End Sub
        Public Sub EnablePieceSelect(enable As Boolean)
            pieceSelect = enable
        End Sub
        Public Sub SetPrintReferenceMarkStyle(style As Integer)
            printMarkStyle = style
        End Sub
        Public Sub SetReprint(flag As Boolean)
            reprint = flag
        End Sub
        ' Records the file printed with the settings held above. A print (not a reprint) keeps a copy of the file
        ' in the restore-print folder, when one is set, for a later reprint; the caller may delete its own file then.
        Public Function PrintFile(file As String) As Boolean
            Dim isReprint = reprint
            lastPrintFile = file : reprint = False
            If isReprint OrElse String.IsNullOrEmpty(restorePrintFolder) OrElse String.IsNullOrEmpty(file) Then Return True
            Try
                Dim src = Path.GetFullPath(Norm(file)), dst = Path.GetFullPath(Path.Combine(Norm(restorePrintFolder), Path.GetFileName(src)))
                If Not System.IO.File.Exists(src) Then Return False
                If src <> dst Then Directory.CreateDirectory(Path.GetDirectoryName(dst)) : System.IO.File.Copy(src, dst, True)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        '---- files ----

        Private Shared Function Norm(p As String) As String
            Return If(Path.DirectorySeparatorChar = "\"c, p, p.Replace("\"c, Path.DirectorySeparatorChar))
        End Function

        Private Shared Function Num(v As Double) As String
            Return v.ToString("R", Inv)
        End Function

        Private Shared Function Dbl(s As String) As Double
            Return Double.Parse(s, Inv)
        End Function

        Private Shared Function Esc(s As String) As String
            Return s.Replace("\", "\\").Replace(vbTab, "\t").Replace(vbCr, "\r").Replace(vbLf, "\n")
        End Function

        Private Shared Function Unesc(s As String) As String
            Dim sb As New System.Text.StringBuilder
            Dim i As Integer = 0
            While i < s.Length
                If s(i) = "\"c AndAlso i + 1 < s.Length Then
                    i += 1
                    sb.Append(If(s(i) = "t"c, vbTab, If(s(i) = "r"c, vbCr, If(s(i) = "n"c, vbLf, s(i).ToString()))))
                Else
                    sb.Append(s(i))
                End If
                i += 1
            End While
            Return sb.ToString()
        End Function

        ' Native form: a header line, then one tab-separated line per layer, symbol definition and entity.
        ' E lines: owner (empty = drawing, else definition name), kind, layer, ARGB, colour code, line type, width,
        ' text, text height, font, angle, symbol name, points "x,y;x,y", xdata "slot=value;...".
        Public Function SaveLAS(file As String) As Boolean
            Try
                Dim lines As New List(Of String) From {FileHeader}
                For Each kv In layers
                    lines.Add(String.Join(vbTab, "LAYER", kv.Key, kv.Value.Display, kv.Value.Locked, Esc(kv.Value.Name)))
                Next
                For Each d In defs
                    lines.Add(String.Join(vbTab, "DEF", Esc(d.Name), d.NoExplode, Num(d.RefX), Num(d.RefY)))
                Next
                For Each e In ents.Where(Function(x) Not x.Erased) : lines.Add(EntityLine("", e)) : Next
                For Each d In defs
                    For Each e In d.Ents.Where(Function(x) Not x.Erased) : lines.Add(EntityLine(d.Name, e)) : Next
                Next
                System.IO.File.WriteAllLines(Norm(file), lines)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Private Shared Function EntityLine(owner As String, e As Entity) As String
            Return String.Join(vbTab, "E", Esc(owner), e.Kind, e.Layer, e.Color.ToArgb(), e.ColorCode, e.LineType, e.Width,
                Esc(e.Text), Num(e.TextHeight), Esc(e.Font), Num(e.Angle), Esc(e.SymName),
                String.Join(";", e.Pts.Select(Function(q) Num(q.X) & "," & Num(q.Y))),
                String.Join(";", e.XData.Select(Function(kv) kv.Key & "=" & kv.Value)))
        End Function

        ' Reads the native form; defsOnly keeps only the symbol definitions (added or replacing those of the same name).
        Private Sub ReadNative(lines As String(), defsOnly As Boolean)
            For Each line In lines.Skip(1)
                Dim f = line.Split(ControlChars.Tab)
                Select Case f(0)
                    Case "LAYER"
                        If Not defsOnly Then
                            Dim li = Lay(CInt(f(1)))
                            li.Display = CBool(f(2)) : li.Locked = CBool(f(3)) : li.Name = Unesc(f(4))
                        End If
                    Case "DEF"
                        Dim old = FindDef(Unesc(f(1)))
                        If old IsNot Nothing Then RemoveDef(old)
                        defs.Add(New SymbolDef With {.Name = Unesc(f(1)), .NoExplode = CBool(f(2)), .RefX = Dbl(f(3)), .RefY = Dbl(f(4))})
                    Case "E"
                        Dim owner = Unesc(f(1))
                        If defsOnly AndAlso owner = "" Then Continue For
                        Dim e = NewEntity(CInt(f(2)))
                        e.Layer = CInt(f(3)) : e.Color = Color.FromArgb(CInt(f(4))) : e.ColorCode = CInt(f(5))
                        e.LineType = CInt(f(6)) : e.Width = CInt(f(7)) : e.Text = Unesc(f(8)) : e.TextHeight = Dbl(f(9))
                        e.Font = Unesc(f(10)) : e.Angle = Dbl(f(11)) : e.SymName = Unesc(f(12))
                        For Each q In f(13).Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
                            Dim c = q.Split(","c)
                            e.Pts.Add(New XY(Dbl(c(0)), Dbl(c(1))))
                        Next
                        For Each q In f(14).Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
                            Dim c = q.Split("="c)
                            e.XData(CInt(c(0))) = CLng(c(1))
                        Next
                        If owner = "" Then ents.Add(e) Else FindDef(owner).Ents.Add(e)
                End Select
            Next
        End Sub

        Private Sub RemoveDef(d As SymbolDef)
            defs.Remove(d)
            For Each e In d.Ents : byHandle.Remove(e.Handle) : Next
            If section Is d.Ents Then section = ents
        End Sub

        Private Shared Function IsNative(lines As String()) As Boolean
            Return lines.Length > 0 AndAlso lines(0) = FileHeader
        End Function

        Public Function LoadLAS(file As String) As Boolean
            Try
                If Not System.IO.File.Exists(Norm(file)) Then Return False
                Dim lines = System.IO.File.ReadAllLines(Norm(file))
                If Not IsNative(lines) Then Return False
                ClearDrawing()
                ReadNative(lines, False)
                Changed()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ' Loads the symbol definitions of a .sym (native form, or DXF blocks) without placing them.
        Public Function LoadDXFDefs(file As String) As Boolean
            Try
                If Not System.IO.File.Exists(Norm(file)) Then Return False
                Dim lines = System.IO.File.ReadAllLines(Norm(file))
                If IsNative(lines) Then ReadNative(lines, True) Else ReadDXF(lines, True)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Function LoadDXF(file As String) As Boolean
            Try
                If Not System.IO.File.Exists(Norm(file)) Then Return False
                Dim lines = System.IO.File.ReadAllLines(Norm(file))
                ClearDrawing()
                If IsNative(lines) Then ReadNative(lines, False) Else ReadDXF(lines, False)
                Changed()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ' Minimal DXF: BLOCKS (definitions, relative to their reference point) and ENTITIES with LINE, LWPOLYLINE, ARC, TEXT, INSERT.
        Public Function SaveDXF(file As String) As Boolean
            Try
                Dim o As New List(Of String)
                Dim G As Action(Of Integer, Object) = Sub(code As Integer, value As Object)
                            o.Add(code.ToString().PadLeft(3)) : o.Add(If(TypeOf value Is Double, Num(CDbl(value)), value.ToString()))
                        End Sub
                G(0, "SECTION") : G(2, "HEADER") : G(9, "$INSUNITS") : G(70, 1) : G(0, "ENDSEC")
                G(0, "SECTION") : G(2, "BLOCKS")
                For Each d In defs
                    G(0, "BLOCK") : G(8, 0) : G(2, d.Name) : G(70, 0) : G(10, 0.0) : G(20, 0.0) : G(30, 0.0) : G(3, d.Name)
                    For Each e In d.Ents.Where(Function(x) Not x.Erased) : WriteDXFEntity(G, e) : Next
                    G(0, "ENDBLK") : G(8, 0)
                Next
                G(0, "ENDSEC")
                G(0, "SECTION") : G(2, "ENTITIES")
                For Each e In ents.Where(Function(x) Not x.Erased) : WriteDXFEntity(G, e) : Next
                G(0, "ENDSEC") : G(0, "EOF")
                System.IO.File.WriteAllLines(Norm(file), o)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Private Shared Sub WriteDXFEntity(G As Action(Of Integer, Object), e As Entity)
            Dim kind As Integer = e.Kind
            Dim ox, oy, r As Double
            If kind = KArc AndAlso (e.Pts.Count <> 3 OrElse Not Circle3(e.Pts(0), e.Pts(1), e.Pts(2), ox, oy, r)) Then kind = KPoly
            Select Case kind
                Case KLine : G(0, "LINE")
                Case KPoly : G(0, "LWPOLYLINE")
                Case KArc : G(0, "ARC")
                Case KText : G(0, "TEXT")
                Case KBlock : G(0, "INSERT")
                Case Else : Return
            End Select
            G(8, e.Layer)
            G(62, If(e.ColorCode >= 0, e.ColorCode, NearestAci(e.Color)))
            If e.ColorCode < 0 Then G(420, e.Color.ToArgb() And &HFFFFFF)
            Select Case kind
                Case KLine
                    G(10, e.Pts(0).X) : G(20, e.Pts(0).Y) : G(11, e.Pts(1).X) : G(21, e.Pts(1).Y)
                Case KPoly
                    G(90, e.Pts.Count) : G(70, 0)
                    For Each q In e.Pts : G(10, q.X) : G(20, q.Y) : Next
                Case KArc
                    Dim a0 = Ang(ox, oy, e.Pts(0)), a1 = Ang(ox, oy, e.Pts(2))
                    If Not IsCcw(ox, oy, e.Pts(0), e.Pts(1), e.Pts(2)) Then
                        Dim t = a0 : a0 = a1 : a1 = t
                    End If
                    G(10, ox) : G(20, oy) : G(40, r) : G(50, a0) : G(51, a1)
                Case KText
                    G(10, e.Pts(0).X) : G(20, e.Pts(0).Y) : G(40, e.TextHeight) : G(1, e.Text) : G(50, e.Angle * 180 / Math.PI)
                Case KBlock
                    G(2, e.SymName) : G(10, e.Pts(0).X) : G(20, e.Pts(0).Y)
            End Select
        End Sub

        Private Sub ReadDXF(lines As String(), defsOnly As Boolean)
            Dim sec As String = "", def As SymbolDef = Nothing, baseX, baseY As Double
            Dim typ As String = "", grp As New List(Of KeyValuePair(Of Integer, String))
            For i As Integer = 0 To lines.Length - 2 Step 2
                Dim code = CInt(lines(i).Trim()), v = lines(i + 1).Trim()
                If code <> 0 Then grp.Add(New KeyValuePair(Of Integer, String)(code, v)) : Continue For
                ' A 0 group ends the previous item.
                If typ = "BLOCK" Then
                    Dim nm = Val1(grp, 2, "")
                    baseX = Dbl(Val1(grp, 10, "0")) : baseY = Dbl(Val1(grp, 20, "0"))
                    def = Nothing
                    If nm <> "" AndAlso Not nm.StartsWith("*") Then
                        Dim old = FindDef(nm)
                        If old IsNot Nothing Then RemoveDef(old)
                        def = New SymbolDef With {.Name = nm}
                        defs.Add(def)
                    End If
                ElseIf typ <> "" AndAlso (sec = "ENTITIES" AndAlso Not defsOnly OrElse sec = "BLOCKS" AndAlso def IsNot Nothing) Then
                    Dim e = DXFEntity(typ, grp)
                    If e IsNot Nothing Then
                        If sec = "ENTITIES" Then ents.Add(e) Else Shift(e, -baseX, -baseY) : def.Ents.Add(e)
                    End If
                End If
                If typ = "SECTION" Then sec = Val1(grp, 2, "")
                If v = "ENDBLK" OrElse v = "ENDSEC" Then def = Nothing
                typ = v : grp.Clear()
            Next
        End Sub

        Private Shared Function Val1(grp As List(Of KeyValuePair(Of Integer, String)), code As Integer, dflt As String) As String
            For Each kv In grp
                If kv.Key = code Then Return kv.Value
            Next
            Return dflt
        End Function

        Private Function DXFEntity(typ As String, grp As List(Of KeyValuePair(Of Integer, String))) As Entity
            Dim kind = If(typ = "LINE", KLine, If(typ = "LWPOLYLINE", KPoly, If(typ = "ARC", KArc, If(typ = "TEXT", KText, If(typ = "INSERT", KBlock, 0)))))
            If kind = 0 Then Return Nothing
            Dim e = NewEntity(kind)
            Dim lay As Integer
            If Integer.TryParse(Val1(grp, 8, "0"), lay) Then e.Layer = lay Else e.Layer = 0
            Dim aci = CInt(Val1(grp, 62, "7"))
            e.Color = AciColor(aci) : e.ColorCode = aci
            If Val1(grp, 420, "") <> "" Then e.Color = Color.FromArgb(&HFF000000 Or CInt(Val1(grp, 420, "0"))) : e.ColorCode = -1
            Dim x = Dbl(Val1(grp, 10, "0")), y = Dbl(Val1(grp, 20, "0"))
            Select Case kind
                Case KLine
                    e.Pts.Add(New XY(x, y)) : e.Pts.Add(New XY(Dbl(Val1(grp, 11, "0")), Dbl(Val1(grp, 21, "0"))))
                Case KPoly
                    Dim xs = grp.Where(Function(kv) kv.Key = 10).Select(Function(kv) Dbl(kv.Value)).ToList()
                    Dim ys = grp.Where(Function(kv) kv.Key = 20).Select(Function(kv) Dbl(kv.Value)).ToList()
                    For k As Integer = 0 To Math.Min(xs.Count, ys.Count) - 1 : e.Pts.Add(New XY(xs(k), ys(k))) : Next
                    If (CInt(Val1(grp, 70, "0")) And 1) = 1 AndAlso e.Pts.Count > 0 Then e.Pts.Add(e.Pts(0))
                Case KArc
                    Dim r = Dbl(Val1(grp, 40, "0")), a0 = Dbl(Val1(grp, 50, "0")), a1 = Dbl(Val1(grp, 51, "0"))
                    Dim sweep = a1 - a0
                    While sweep <= 0 : sweep += 360 : End While
                    For Each a In {a0, a0 + sweep / 2, a0 + sweep}
                        e.Pts.Add(New XY(x + r * Math.Cos(a * Math.PI / 180), y + r * Math.Sin(a * Math.PI / 180)))
                    Next
                Case KText
                    e.Pts.Add(New XY(x, y)) : e.TextHeight = Dbl(Val1(grp, 40, "0.25")) : e.Text = Val1(grp, 1, "")
                    e.Angle = Dbl(Val1(grp, 50, "0")) * Math.PI / 180
                Case KBlock
                    e.Pts.Add(New XY(x, y)) : e.SymName = Val1(grp, 2, "")
            End Select
            Return e
        End Function

        ' Adds an image file as an entity of bitmap kind, its lower-left corner at 0,0, sized by its resolution in inches.
        Public Function AddBitmapEntity(file As String) As Boolean
            Try
                Dim pic = LoadPicture(file)
                If pic Is Nothing Then Return False
                Dim e = NewEntity(KBitmap)
                e.Text = file : e.Picture = pic
                e.Pts.Add(New XY(0, 0))
                e.Pts.Add(New XY(pic.Width / If(pic.HorizontalResolution > 0, pic.HorizontalResolution, 96),
                                 pic.Height / If(pic.VerticalResolution > 0, pic.VerticalResolution, 96)))
                ents.Add(e)
                Changed()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ' A copy of the image file (so the file is not kept open), Nothing when it cannot be read.
        Private Shared Function LoadPicture(file As String) As Image
            Try
                If Not System.IO.File.Exists(Norm(file)) Then Return Nothing
                Using img = Image.FromFile(Norm(file))
                    Dim pic As New Bitmap(img)
                    pic.SetResolution(img.HorizontalResolution, img.VerticalResolution)
                    Return pic
                End Using
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ' Draws the drawing's lines into a bitmap (width/height 0 = the control's size) and saves it in the format of the extension.
        Public Function SaveBitmap(file As String, width As Long, height As Long) As Boolean
            Try
                Dim w = CInt(If(width > 0, width, If(Me.Width > 0, Me.Width, 800)))
                Dim h = CInt(If(height > 0, height, If(Me.Height > 0, Me.Height, 600)))
                Using bmp As New Bitmap(w, h), g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    Render(g, w, h, Extents(ents.Where(AddressOf Shown)))
                    Dim ext = Path.GetExtension(Norm(file)).ToLowerInvariant()
                    bmp.Save(Norm(file), If(ext = ".jpg" OrElse ext = ".jpeg", ImageFormat.Jpeg, If(ext = ".bmp", ImageFormat.Bmp, ImageFormat.Png)))
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        '---- geometry and painting ----

        Private Shared Sub Shift(e As Entity, dx As Double, dy As Double)
            For i As Integer = 0 To e.Pts.Count - 1
                e.Pts(i) = New XY(e.Pts(i).X + dx, e.Pts(i).Y + dy)
            Next
        End Sub

        Private Function Shown(e As Entity) As Boolean
            Return Not e.Erased AndAlso GetLayerDisplay(e.Layer)
        End Function

        Private Shared Function Circle3(a As XY, b As XY, c As XY, ByRef cx As Double, ByRef cy As Double, ByRef r As Double) As Boolean
            Dim dd = 2 * (a.X * (b.Y - c.Y) + b.X * (c.Y - a.Y) + c.X * (a.Y - b.Y))
            If Math.Abs(dd) < 0.000000001 Then Return False
            Dim a2 = a.X * a.X + a.Y * a.Y, b2 = b.X * b.X + b.Y * b.Y, c2 = c.X * c.X + c.Y * c.Y
            cx = (a2 * (b.Y - c.Y) + b2 * (c.Y - a.Y) + c2 * (a.Y - b.Y)) / dd
            cy = (a2 * (c.X - b.X) + b2 * (a.X - c.X) + c2 * (b.X - a.X)) / dd
            r = Math.Sqrt((a.X - cx) ^ 2 + (a.Y - cy) ^ 2)
            Return True
        End Function

        Private Shared Function Ang(cx As Double, cy As Double, q As XY) As Double
            Dim a = Math.Atan2(q.Y - cy, q.X - cx) * 180 / Math.PI
            Return If(a < 0, a + 360, a)
        End Function

        ' True when start -> mid -> end runs counter-clockwise.
        Private Shared Function IsCcw(cx As Double, cy As Double, s As XY, m As XY, e As XY) As Boolean
            Dim a0 = Ang(cx, cy, s), sm = (Ang(cx, cy, m) - a0 + 360) Mod 360, se = (Ang(cx, cy, e) - a0 + 360) Mod 360
            Return sm <= se
        End Function

        ' The entity's outline as points (arcs sampled), offset by dx,dy; inserts are expanded through their definition.
        Private Sub Outline(e As Entity, dx As Double, dy As Double, depth As Integer, parts As List(Of List(Of XY)))
            If e.Kind = KBlock Then
                Dim d = FindDef(e.SymName)
                If d Is Nothing OrElse depth > 8 OrElse e.Pts.Count = 0 Then Return
                For Each c In d.Ents.Where(Function(x) Not x.Erased) : Outline(c, dx + e.Pts(0).X, dy + e.Pts(0).Y, depth + 1, parts) : Next
                Return
            End If
            Dim pts As New List(Of XY)
            Dim cx, cy, r As Double
            If e.Kind = KArc AndAlso e.Pts.Count = 3 AndAlso Circle3(e.Pts(0), e.Pts(1), e.Pts(2), cx, cy, r) Then
                Dim a0 = Ang(cx, cy, e.Pts(0)), se = (Ang(cx, cy, e.Pts(2)) - a0 + 360) Mod 360
                Dim sweep = If(IsCcw(cx, cy, e.Pts(0), e.Pts(1), e.Pts(2)), se, se - 360)
                For k As Integer = 0 To 24
                    Dim a = (a0 + sweep * k / 24) * Math.PI / 180
                    pts.Add(New XY(cx + r * Math.Cos(a) + dx, cy + r * Math.Sin(a) + dy))
                Next
            Else
                For Each q In e.Pts : pts.Add(New XY(q.X + dx, q.Y + dy)) : Next
            End If
            If pts.Count > 0 Then parts.Add(pts)
        End Sub

        ' Extents {minX, minY, maxX, maxY} of the entities, Nothing when they have no points.
        Private Function Extents(list As IEnumerable(Of Entity)) As Double()
            Dim parts As New List(Of List(Of XY))
            For Each e In list : Outline(e, 0, 0, 0, parts) : Next
            Dim all = parts.SelectMany(Function(q) q).ToList()
            If all.Count = 0 Then Return Nothing
            Return {all.Min(Function(q) q.X), all.Min(Function(q) q.Y), all.Max(Function(q) q.X), all.Max(Function(q) q.Y)}
        End Function

        ' The scale s and the centre mx,my that fit the rectangle b into w x h.
        Private Shared Sub Fit(w As Integer, h As Integer, b As Double(), ByRef s As Double, ByRef mx As Double, ByRef my As Double)
            Dim bw = Math.Max(b(2) - b(0), 0.000001), bh = Math.Max(b(3) - b(1), 0.000001)
            s = 0.95 * Math.Min(w / bw, h / bh) : mx = (b(0) + b(2)) / 2 : my = (b(1) + b(3)) / 2
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Render(e.Graphics, ClientSize.Width, ClientSize.Height, If(view, Extents(ents.Where(AddressOf Shown))))
        End Sub

        ' Draws the shown entities as plain lines, fitting the rectangle b into w x h (y up).
        Private Sub Render(g As Graphics, w As Integer, h As Integer, b As Double())
            If b Is Nothing OrElse w <= 0 OrElse h <= 0 Then Return
            Dim s, mx, my As Double
            Fit(w, h, b, s, mx, my)
            Dim Pt As Func(Of XY, PointF) = Function(q As XY) New PointF(CSng(w / 2 + (q.X - mx) * s), CSng(h / 2 - (q.Y - my) * s))
            For Each en In ents.Where(AddressOf Shown)
                If en.Kind = KBitmap AndAlso en.Picture Is Nothing Then en.Picture = LoadPicture(en.Text)
                If en.Kind = KBitmap AndAlso en.Picture IsNot Nothing AndAlso en.Pts.Count = 2 Then
                    Dim p0 = Pt(en.Pts(0)), p1 = Pt(en.Pts(1))
                    g.DrawImage(en.Picture, Math.Min(p0.X, p1.X), Math.Min(p0.Y, p1.Y), Math.Abs(p1.X - p0.X), Math.Abs(p1.Y - p0.Y))
                    Continue For
                End If
                Dim parts As New List(Of List(Of XY))
                Outline(en, 0, 0, 0, parts)
                Using pen As New Pen(en.Color, 1)
                    If en.Selected Then pen.DashStyle = DashStyle.Dash
                    For Each part In parts
                        If en.Kind = KText AndAlso en.Text <> "" Then
                            DrawText(g, en, Pt(part(0)), s)
                        ElseIf part.Count > 1 Then
                            g.DrawLines(pen, part.Select(Pt).ToArray())
                        End If
                    Next
                End Using
                ' The texts of a symbol's definition, at the insert.
                Dim d = If(en.Kind = KBlock AndAlso en.Pts.Count > 0, FindDef(en.SymName), Nothing)
                If d IsNot Nothing Then
                    For Each c In d.Ents.Where(Function(x) x.Kind = KText AndAlso Not x.Erased AndAlso x.Pts.Count > 0 AndAlso x.Text <> "")
                        DrawText(g, c, Pt(New XY(c.Pts(0).X + en.Pts(0).X, c.Pts(0).Y + en.Pts(0).Y)), s)
                    Next
                End If
            Next
        End Sub

        Private Sub DrawText(g As Graphics, en As Entity, q As PointF, s As Double)
            Using f As New Font(FontFamily.GenericSansSerif, CSng(Math.Max(1, en.TextHeight * s)), GraphicsUnit.Pixel), br As New SolidBrush(en.Color)
                g.DrawString(en.Text, f, br, q.X, q.Y - f.Height)
            End Using
        End Sub

        '---- colour codes (AutoCAD colour index) ----

        Private Shared ReadOnly AciTable As New Dictionary(Of Integer, Color) From {
            {1, Color.Red}, {2, Color.Yellow}, {3, Color.Lime}, {4, Color.Cyan}, {5, Color.Blue}, {6, Color.Magenta},
            {7, Color.Black}, {8, Color.FromArgb(128, 128, 128)}, {9, Color.FromArgb(192, 192, 192)}, {30, Color.FromArgb(255, 127, 0)}}

        Private Shared Function AciColor(code As Integer) As Color
            Return If(AciTable.ContainsKey(code), AciTable(code), Color.DimGray)
        End Function

        Private Shared Function NearestAci(c As Color) As Integer
            Return AciTable.OrderBy(Function(kv) (CInt(kv.Value.R) - c.R) ^ 2 + (CInt(kv.Value.G) - c.G) ^ 2 + (CInt(kv.Value.B) - c.B) ^ 2).First().Key
        End Function

    End Class

End Namespace
