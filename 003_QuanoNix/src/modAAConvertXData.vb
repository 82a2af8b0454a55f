' Defines extended-data tag codes and drawing colors for pattern conversion, with helpers that
' write and read those tags on CAD entities through gActiveCAD. The type tag is kept in XData slot
' 5, a copy count in slot 4 and a body side in slot 2. Each layer check filters the selection to
' one layer, walks it until an entity carries the wanted tag, then clears the filter and selection
' and turns preview mode back on. The mirror and bias checks also leave the tagged line's
' endpoints in the shared gdpP0 and gdpP1.
Option Compare Text

Imports DevExpress.XtraEditors
Imports PLUSManaged

Module modAAConvertXData

	''' <summary>
	''' Tag codes for XData slot 5. The set and check routines below use the literal numbers, so
	''' changing a value here does not change what they write or match.
	''' </summary>
	Friend Const XDataWDF As Integer = 201
	Friend Const XDataMirrorLine As Integer = 202
	Friend Const XDataGrainline As Integer = 203
	Friend Const XDataDoNotCopy As Integer = 204
	Friend Const XDataNumCopies As Integer = 205
    	Friend Const XDataPatternName As Integer = 206
    	Friend Const XDataSideLeft As Integer = 207
    	Friend Const XDataSideRight As Integer = 208
    	Friend Const XDataSideBoth As Integer = 209
    	Friend Const XDataSideNA As Integer = 210
    	Friend Const XDataBiasLine As Integer = 211
    	Friend Const XDataFlipOnly As Integer = 212
    Friend Const colDodgerBlue As Long = 429
    Friend Const colMagenta As Long = 510
    Friend Const colGreen As Long = 128
    Friend Const colDarkGray As Long = 384

    Dim sMsg As String = ""
    Dim iResponse As Integer = 0


	''' <summary>
	''' Three near-black colors, each a distinct value from Color.Black and from each other; several
	''' category colors below alias them.
	''' </summary>
	Friend colBlack1 As Drawing.Color = Drawing.Color.FromArgb(3, 3, 3)
	Friend colBlack2 As Drawing.Color = Drawing.Color.FromArgb(5, 5, 5)
	Friend colBlack3 As Drawing.Color = Drawing.Color.FromArgb(7, 7, 7)
	Friend colCutLines As Drawing.Color = Drawing.Color.DodgerBlue
	Friend colSeams As Drawing.Color = Drawing.Color.Black
	''' <summary>
	''' Color is a structure, so this copies the value colSeams has at start-up. Later changes to
	''' colSeams are not seen here, and the same holds for the other aliases below.
	''' </summary>
	Friend colHemlineSeam As Drawing.Color = colSeams
	Friend colSewLines As Drawing.Color = Drawing.Color.Green
	Friend colHemline As Drawing.Color = colBlack2
	Friend colText As Drawing.Color = colBlack1
	Friend colMarking As Drawing.Color = colBlack1
	Friend colInternals As Drawing.Color = Drawing.Color.DimGray
	Friend colButtonHole As Drawing.Color = colBlack1
	Friend colPleats As Drawing.Color = Drawing.Color.Crimson
	Friend colMirror As Drawing.Color = Drawing.Color.Magenta
	Friend colGrainline As Drawing.Color = Drawing.Color.RoyalBlue
	Friend colBiasGrainline As Drawing.Color = Drawing.Color.Olive

	''' <summary>
	''' Option Compare Text and CompareMethod.Text make the search case-insensitive and match
	''' anywhere in the string. So "pattern: Shirt" and "My PATTERN:" pass, while "Pattern Shirt"
	''' without the colon fails.
	''' </summary>
	Friend Function CheckForValidPatternName(ByVal sTextString As String) As Boolean

		Dim bValidPatternName As Boolean = True

		If InStr(sTextString,"Pattern:",CompareMethod.Text) = 0 Then

            bValidPatternName = False
    
        End If

        Return bValidPatternName

    End Function
    ''' <summary>
    ''' Scans layers 100 through 200 inclusive and returns the first one holding no data. If every
    ''' layer is occupied, or an error occurs before a match, the result stays 0 because lLayerNum
    ''' starts as Nothing.
    ''' </summary>
    Friend Function GetNextEmptyLayerForConvert() As Long

        Dim lLayerNum As Long = Nothing

        Dim i As Integer = 0

        Try

			'start with layer 100
			For i = 100 To 200

				If Not gActiveCAD.GetLayerHasData(i) Then
					lLayerNum = i
					Exit For
				End If

			Next i

		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		End Try

		Return lLayerNum

	End Function
	Friend Function CheckForMirrorLine(ByVal lLayerNum As Long) As Boolean

		Dim bRC As Boolean = False
		Dim lEHandle As Long = - 1
		Dim lThisXData As Long = 0
		Dim lSelectionCount As Long = 0


		' do this so we don't cause re-draw of drawings
		gActiveCAD.SetPreviewMode(False)

		bRC = gActiveCAD.DeSelectAll

		gActiveCAD.SetLayer(- 1,lLayerNum)

		' The selection is cleared first, then SelectAll is limited to lLayerNum by an active
		' filter. FirstSelected and NextSelected therefore visit only that layer's entities.
		bRC = gActiveCAD.SetSelectionFilter(- 1,lLayerNum,- 1,- 1,- 1)

		gActiveCAD.SetSelectionFilterActive(True)

		bRC = gActiveCAD.SelectAll

		lSelectionCount = gActiveCAD.GetSelectionCount

		bRC = gActiveCAD.FirstSelected(lEHandle)

		' The result defaults to False, and the loop stops at the first entity tagged 202. Its
		' points 0 and 1 are copied into gdpP0 and gdpP1 for callers to read after a True result;
		' on False those globals keep their old values.
		CheckForMirrorLine = False

		Do While bRC

			lThisXData = gActiveCAD.GetXData(lEHandle,5)

			If lThisXData = 202 Then
				CheckForMirrorLine = True
				GetPointBP(lEHandle,0,gdpP0)
				GetPointBP(lEHandle,1,gdpP1)
				Exit Do
			End If


			bRC = gActiveCAD.NextSelected(lEHandle)
		Loop

		' Whatever was found, the filter and selection are cleared and preview mode is turned back
		' on before returning.
		gActiveCAD.ClearSelectionFilter
		gActiveCAD.SetSelectionFilterActive(False)
		bRC = gActiveCAD.DeSelectAll

		gActiveCAD.RedrawTool
		gActiveCAD.SetPreviewMode(True)

	End Function
	Friend Function CheckForFlipOnly(ByVal lLayerNum As Long) As Boolean

		Dim bRC As Boolean = False
		Dim lEHandle As Long = - 1
		Dim lThisXData As Long = 0
		Dim lSelectionCount As Long = 0


		' do this so we don't cause re-draw of drawings
		gActiveCAD.SetPreviewMode(False)

		bRC = gActiveCAD.DeSelectAll

		gActiveCAD.SetLayer(- 1,lLayerNum)

		bRC = gActiveCAD.SetSelectionFilter(- 1,lLayerNum,- 1,- 1,- 1)

		gActiveCAD.SetSelectionFilterActive(True)

		bRC = gActiveCAD.SelectAll

		bRC = gActiveCAD.FirstSelected(lEHandle)

		' Same layer scan as CheckForMirrorLine but for tag 212, and no points are taken.
		CheckForFlipOnly = False

		Do While bRC

			lThisXData = gActiveCAD.GetXData(lEHandle,5)

			If lThisXData = 212 Then
				CheckForFlipOnly = True
				Exit Do
			End If

			bRC = gActiveCAD.NextSelected(lEHandle)
		Loop

		gActiveCAD.ClearSelectionFilter
		gActiveCAD.SetSelectionFilterActive(False)
		bRC = gActiveCAD.DeSelectAll

		gActiveCAD.RedrawTool
		gActiveCAD.SetPreviewMode(True)

	End Function
	Friend Function CheckForBiasGrainLine(ByVal lLayerNum As Long) As Boolean

		Dim bRC As Boolean = False
		Dim lEHandle As Long = - 1
		Dim lThisXData As Long = 0
		Dim lSelectionCount As Long = 0


		' do this so we don't cause re-draw of drawings
		gActiveCAD.SetPreviewMode(False)

		bRC = gActiveCAD.DeSelectAll

		gActiveCAD.SetLayer(- 1,lLayerNum)

		bRC = gActiveCAD.SetSelectionFilter(- 1,lLayerNum,- 1,- 1,- 1)

		gActiveCAD.SetSelectionFilterActive(True)

		bRC = gActiveCAD.SelectAll

		lSelectionCount = gActiveCAD.GetSelectionCount

		bRC = gActiveCAD.FirstSelected(lEHandle)

		' Looks for tag 211 and, like the mirror check, leaves the line's endpoints in gdpP0 and
		' gdpP1.
		CheckForBiasGrainLine = False

		Do While bRC

			lThisXData = gActiveCAD.GetXData(lEHandle,5)

			If lThisXData = 211 Then
				CheckForBiasGrainLine = True
				GetPointBP(lEHandle,0,gdpP0)
				GetPointBP(lEHandle,1,gdpP1)
				Exit Do
			End If


			bRC = gActiveCAD.NextSelected(lEHandle)
		Loop

		gActiveCAD.ClearSelectionFilter
		gActiveCAD.SetSelectionFilterActive(False)
		bRC = gActiveCAD.DeSelectAll

		gActiveCAD.RedrawTool
		gActiveCAD.SetPreviewMode(True)

	End Function
	Friend Function CheckForDoNotCopy(ByVal lLayerNum As Long) As Boolean

		Dim bRC As Boolean = False
		Dim lEHandle As Long = - 1
		Dim lThisXData As Long = 0
		Dim lSelectionCount As Long = 0

		' do this so we don't cause re-draw of drawings
		gActiveCAD.SetPreviewMode(False)

		bRC = gActiveCAD.DeSelectAll

		gActiveCAD.SetLayer(- 1,lLayerNum)

		bRC = gActiveCAD.SetSelectionFilter(- 1,lLayerNum,- 1,- 1,- 1)

		gActiveCAD.SetSelectionFilterActive(True)

		bRC = gActiveCAD.SelectAll

		lSelectionCount = gActiveCAD.GetSelectionCount

		bRC = gActiveCAD.FirstSelected(lEHandle)

		' Looks for tag 204; only the presence of the tag matters.
		CheckForDoNotCopy = False

		Do While bRC

			lThisXData = gActiveCAD.GetXData(lEHandle,5)

			If lThisXData = 204 Then
				CheckForDoNotCopy = True
				Exit Do
			End If


			bRC = gActiveCAD.NextSelected(lEHandle)
		Loop

		gActiveCAD.ClearSelectionFilter
		gActiveCAD.SetSelectionFilterActive(False)
		bRC = gActiveCAD.DeSelectAll

		gActiveCAD.RedrawTool
		gActiveCAD.SetPreviewMode(True)

	End Function
	Friend Function CheckForNumCopies(ByVal lLayerNum As Long,ByRef iNumCopies As Long) As Boolean

		Dim bRC As Boolean = False
		Dim lEHandle As Long = - 1
		Dim lThisXData As Long = 0
		Dim lSelectionCount As Long = 0

		' do this so we don't cause re-draw of drawings
		gActiveCAD.SetPreviewMode(False)

		bRC = gActiveCAD.DeSelectAll

		gActiveCAD.SetLayer(- 1,lLayerNum)

		bRC = gActiveCAD.SetSelectionFilter(- 1,lLayerNum,- 1,- 1,- 1)

		gActiveCAD.SetSelectionFilterActive(True)

		bRC = gActiveCAD.SelectAll

		lSelectionCount = gActiveCAD.GetSelectionCount

		bRC = gActiveCAD.FirstSelected(lEHandle)

		' On tag 205 the count is read from slot 4 into iNumCopies. When no entity carries the
		' tag, iNumCopies keeps whatever value the caller passed in.
		CheckForNumCopies = False

		Do While bRC

			lThisXData = gActiveCAD.GetXData(lEHandle,5)

			If lThisXData = 205 Then
				CheckForNumCopies = True
				iNumCopies = gActiveCAD.GetXData(lEHandle,4)
				Exit Do
			End If


			bRC = gActiveCAD.NextSelected(lEHandle)
		Loop

		gActiveCAD.ClearSelectionFilter
		gActiveCAD.SetSelectionFilterActive(False)
		bRC = gActiveCAD.DeSelectAll

		gActiveCAD.RedrawTool
		gActiveCAD.SetPreviewMode(True)

	End Function
	Friend Function CheckForGrainLine(ByVal SymHandle As Int32) As Boolean

		Dim sSymbolName As String = ""
		Dim bRC As Boolean = False
		Dim lEHandle As Long = - 1
		Dim lThisXData As Long = 0
		Dim lDLayer As Long = - 1
		Dim lSelectionCount As Long = 0
		Dim Start As Point2d = Nothing
        Dim finish As Point2d = Nothing
        Dim bIsVertical As Boolean = Nothing
        Dim lThisI As Long = Nothing

		' Switches to the symbol's definition section, so First and Next walk the entities inside
		' the symbol. SetEntitySection at the end switches back to the entity section.
		sSymbolName = gActiveCAD.GetSymbolName(SymHandle)

		bRC = gActiveCAD.SetDefSection(sSymbolName)

		bRC = gActiveCAD.First(lEHandle)

		Do While bRC

			lDLayer	= gActiveCAD.GetLayer(lEHandle)
			lThisXData = gActiveCAD.GetXData(lEHandle,5)
			lThisI = gActiveCAD.GetXData(lEHandle,0)

			If lThisXData = 203 Then

				GetPointBP(lEHandle, 0, Start)
                GetPointBP(lEHandle, 1, finish)

                ' Vertical means exactly equal X at both ends: (2,0) to (2,10) gives True, while
                ' (2,0) to (2.001,10) gives False. A symbol with no 203-tagged entity also gives
                ' False.
                If Start.X = finish.X Then
                    bIsVertical = True
                End If

                Exit Do

			End If

			bRC = gActiveCAD.Next(lEHandle)

		Loop

		bRC = gActiveCAD.SetEntitySection

		Return bIsVertical

	End Function
    	Friend Sub SetMirrorLineXData(ByVal lEHandle As Long)

		Dim bRC As Boolean = False

		' Slot-5 value 202 is what CheckForMirrorLine matches, and the line is also recolored to
		' colMirror.
		bRC = gActiveCAD.SetXData(lEHandle,5,202)
		gActiveCAD.SetColor(lEHandle,colMirror)

	End Sub
	Friend Sub SetBiasLineXData(ByVal lEHandle As Long)

		Dim bRC As Boolean = False

		' Tags the entity with 211, which CheckForBiasGrainLine matches, and colors it olive.
		bRC = gActiveCAD.SetXData(lEHandle,5,211)
		gActiveCAD.SetColor(lEHandle,colBiasGrainline)

	End Sub
	Friend Sub SetDoNotCopyXData(ByVal lEHandle As Long)

		Dim bRC As Boolean = False

		' Writes only the tag and leaves the color unchanged, as SetFlipOnlyXData also does.
		bRC = gActiveCAD.SetXData(lEHandle,5,204)

	End Sub
	Friend Sub SetFlipOnlyXData(ByVal lEHandle As Long)

		Dim bRC As Boolean = False

		bRC = gActiveCAD.SetXData(lEHandle,5,212)

	End Sub
	Friend Sub SetNumCopiesXData(ByVal lEHandle As Long,ByVal iNumCopies As Integer)

		Dim bRC As Boolean = False

		' Both slots are needed, because CheckForNumCopies reads slot 4 only after finding 205 in
		' slot 5. A count written without the tag would never be read.
		bRC = gActiveCAD.SetXData(lEHandle,5,205)
		bRC = gActiveCAD.SetXData(lEHandle,4,iNumCopies)

	End Sub
	Friend Sub SetBodySideXData(ByVal lEHandle As Long,ByVal iBodySide As Integer)

		Dim bRC As Boolean = False

		' Body side is kept in slot 2, separate from the slot-5 type tag, so one entity can carry
		' both. GetBodySideXData reads it back.
		bRC = gActiveCAD.SetXData(lEHandle,2,iBodySide)

	End Sub
	Friend Sub GetBodySideXData(ByVal lEHandle As Long,ByRef iBodySide As Long)

		Dim bRC As Boolean = False

		iBodySide = gActiveCAD.GetXData(lEHandle,2)

	End Sub

End Module
