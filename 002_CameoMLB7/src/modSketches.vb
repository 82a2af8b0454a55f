Imports System.IO

''' <summary>
''' The front and back sketches of the style screen (gsDrawFrontCAD, gsDrawBackCAD): the redraw
''' after a style or option change, which runs the sketch routine the style list names for the
''' chosen style (GetShirtDrawing, GetJacketDrawing, ...), and the placing of the named drawing
''' symbols those routines call for.
''' </summary>
Module modSketches

    ''' <summary>
    ''' The sketch routine of the chosen style: the Sketch column (5th) of Styles\StyleList.csv on
    ''' the row of udtStyleText.UStyle (kind U) or LStyle (kind L) and giGarmentType; "" when the
    ''' list holds no such row.
    ''' </summary>
    Friend Function GetStyleSketchKind() As String
        Try
            For Each sLine As String In File.ReadAllLines(StyleListPath())
                sLine = sLine.Trim()
                If sLine = "" OrElse sLine.StartsWith("#") Then Continue For
                Dim parts() As String = sLine.Split(","c)
                If parts.Length < 5 Then Continue For
                Dim sName As String = If(parts(1).Trim().ToUpper() = "L", udtStyleText.LStyle, udtStyleText.UStyle)
                If parts(0).Trim() = sName AndAlso Val(parts(2)) = giGarmentType Then Return parts(4).Trim()
            Next
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Redraws both sketches for the chosen style: both are cleared (an accessory has no back
    ''' drawing), then the style's sketch routine draws the front and calls its back drawing.
    ''' </summary>
    Friend Sub RedrawStyleSketches()
        Try
            If gsDrawFrontCAD Is Nothing OrElse gsDrawBackCAD Is Nothing Then Exit Sub
            gsDrawFrontCAD.ClearDrawing()
            gsDrawBackCAD.ClearDrawing()
            Select Case GetStyleSketchKind()
                Case "Shirt" : GetShirtDrawing()
                Case "Jacket" : GetJacketDrawing()
                Case "Jumpsuit" : GetJumpsuitDrawing()
                Case "Pants" : GetPantsDrawing()
                Case "Sloper" : GetSloperDrawing()
                Case "Accessories" : GetAccessoriesDrawing()
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Inserts the named drawing symbol into the front sketch (gsDrawFrontCAD) at dpPt.</summary>
    Friend Sub PlaceDrawingSymbolBP(ByVal sSymbolName As String, ByVal dpPt As Point2d)
        Try
            PlaceSketchSymbol(gsDrawFrontCAD, sSymbolName, dpPt)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Inserts the named drawing symbol into the back sketch (gsDrawBackCAD) at dpPt.</summary>
    Friend Sub PlaceBackDrawingSymbolBP(ByVal sSymbolName As String, ByVal dpPt As Point2d)
        Try
            PlaceSketchSymbol(gsDrawBackCAD, sSymbolName, dpPt)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' One insert of the symbol sName at dpPt: from the sketch's own definition, else from
    ''' sName.sym in the symbol folder (Patterns\Symbols), else from a placeholder definition made
    ''' here (see MakePlaceholderSymbol). A blank name places nothing.
    ''' </summary>
    Private Sub PlaceSketchSymbol(ByVal cad As CADEngine.NET.CADControl, ByVal sName As String, ByVal dpPt As Point2d)
        If cad Is Nothing OrElse String.IsNullOrEmpty(sName) Then Exit Sub
        If cad.InsertSymbol(sName, dpPt.X, dpPt.Y) <> 0 Then Exit Sub
        Dim sFile As String = gsSystemPath & "\Patterns\Symbols\" & sName & ".sym"
        If File.Exists(sFile) AndAlso cad.LoadDXFDefs(sFile) Then
            If cad.InsertSymbol(sName, dpPt.X, dpPt.Y) <> 0 Then Exit Sub
        End If
        MakePlaceholderSymbol(cad, sName, dpPt)
    End Sub

    ''' <summary>
    ''' The symbol library ships no garment art: a symbol that is missing becomes a definition of
    ''' that name holding a small box labelled with the name, inserted at dpPt. Each new
    ''' placeholder's box sits below the previous ones (by the sketch's definition count), so the
    ''' sketch reads as the list of the parts the style is made of.
    ''' </summary>
    Private Sub MakePlaceholderSymbol(ByVal cad As CADEngine.NET.CADControl, ByVal sName As String, ByVal dpPt As Point2d)
        Const dHeight As Double = 0.4, dStep As Double = 0.5
        Dim dWidth As Double = 0.2 + 0.2 * sName.Length
        Dim x0 As Double = dpPt.X
        Dim y0 As Double = dpPt.Y - cad.GetSymbolDefinitionCount() * dStep
        Dim lHandles As New List(Of Long) From {
            cad.AddLine(x0, y0, x0 + dWidth, y0),
            cad.AddLine(x0 + dWidth, y0, x0 + dWidth, y0 + dHeight),
            cad.AddLine(x0 + dWidth, y0 + dHeight, x0, y0 + dHeight),
            cad.AddLine(x0, y0 + dHeight, x0, y0),
            cad.AddText(x0 + 0.1, y0 + 0.1, sName)}
        cad.DeSelectAll()
        For Each h As Long In lHandles
            cad.SetSelected(h, True)
        Next
        cad.SymbolCreate(sName, dpPt.X, dpPt.Y)
    End Sub

End Module
