' Keeps the object-manager docker in step with the active drawing. It enables layer-group controls
' only when their layer holds data and fills the size list with a visibility image per size. It
' also runs select-similar commands through the CAD selection filter. Each routine reads
' gActiveCAD state and writes directly to frmDockerOB controls.
Option Explicit On
Module modObjectManager

    ''' <summary>
    ''' Each group's checkbox and select button share one condition, GetLayerHasData on a fixed
    ''' layer number, so they are enabled or disabled together. The control suffixes do not follow
    ''' the layer numbers; for example, chkOM14 depends on layer 6.
    ''' </summary>
    Friend Sub SetObjectManager()

        'PLANT LAYERS
        frmDockerOB.chkOM0.Enabled = gActiveCAD.GetLayerHasData(1)
        frmDockerOB.cmdOMSelect0.Enabled = gActiveCAD.GetLayerHasData(1)
        frmDockerOB.chkOM1.Enabled = gActiveCAD.GetLayerHasData(14)
        frmDockerOB.cmdOMSelect1.Enabled = gActiveCAD.GetLayerHasData(14)

        'DRAWING LAYERS
        frmDockerOB.chkOM2.Enabled = gActiveCAD.GetLayerHasData(8)
        frmDockerOB.cmdOMSelect2.Enabled = gActiveCAD.GetLayerHasData(8)
        frmDockerOB.chkOM3.Enabled = gActiveCAD.GetLayerHasData(11)
        frmDockerOB.cmdOMSelect3.Enabled = gActiveCAD.GetLayerHasData(11)

        'NOTCH LAYERS
        frmDockerOB.chkOM4.Enabled = gActiveCAD.GetLayerHasData(40)
        frmDockerOB.cmdOMSelect4.Enabled = gActiveCAD.GetLayerHasData(40)

        'ANNOTATION LAYERS
        frmDockerOB.chkOM5.Enabled = gActiveCAD.GetLayerHasData(7)
        frmDockerOB.cmdOMSelect5.Enabled = gActiveCAD.GetLayerHasData(7)

        'OFFSET / HEIGHT LAYERS
        frmDockerOB.chkOM15.Enabled = gActiveCAD.GetLayerHasData(17)
        frmDockerOB.cmdOMSelect15.Enabled = gActiveCAD.GetLayerHasData(17)

        'DIMENSION LAYERS
        frmDockerOB.chkOM14.Enabled = gActiveCAD.GetLayerHasData(6)
        frmDockerOB.cmdOMSelect14.Enabled = gActiveCAD.GetLayerHasData(6)

        'BOLT LAYERS
        frmDockerOB.chkOM6.Enabled = gActiveCAD.GetLayerHasData(49)
        frmDockerOB.cmdOMSelect6.Enabled = gActiveCAD.GetLayerHasData(49)

        'NUT LAYERS
        frmDockerOB.chkOM7.Enabled = gActiveCAD.GetLayerHasData(4)
        frmDockerOB.cmdOMSelect7.Enabled = gActiveCAD.GetLayerHasData(4)

        'SLOPE LAYERS
        frmDockerOB.chkOM9.Enabled = gActiveCAD.GetLayerHasData(13)
        frmDockerOB.cmdOMSelect9.Enabled = gActiveCAD.GetLayerHasData(13)

        'LEVELS LAYERS
        frmDockerOB.chkOM10.Enabled = gActiveCAD.GetLayerHasData(16)
        frmDockerOB.cmdOMSelect10.Enabled = gActiveCAD.GetLayerHasData(16)

        'CENTRELINE LAYERS
        frmDockerOB.chkOM8.Enabled = gActiveCAD.GetLayerHasData(15)
        frmDockerOB.cmdOMSelect8.Enabled = gActiveCAD.GetLayerHasData(15)

    End Sub

    ''' <summary>
    ''' Rebuilds lstSizes from udtSizeRange. Size index i corresponds to layer i + 50, so size 0
    ''' checks layer 50. Image index 8 marks a displayed layer and 9 a hidden one, and with
    ''' SizeCount 0 the list is left empty.
    ''' </summary>
    Friend Sub LoadSizeManager()

        frmDockerOB.lstSizes.Items.Clear()

        For i As Integer = 0 To udtSizeRange.SizeCount - 1

            If gActiveCAD.GetLayerDisplay(i + 50) Then

                frmDockerOB.lstSizes.Items.Add("Size " & udtSizeRange.Sizes(i), 8)

            Else

                frmDockerOB.lstSizes.Items.Add("Size " & udtSizeRange.Sizes(i), 9)

            End If

        Next i

    End Sub

    ''' <summary>
    ''' glCurrUserTool chooses the property to match: 4004 entity kind, 4000 layer, 4002 line width
    ''' and 4001 line type. Any other value does nothing. The value is read from the first selected
    ''' entity.
    ''' </summary>
    Friend Sub SelectionFilter()
        Dim k As Long = glCurrUserTool

        Dim lSkinType As Long = -1
        Dim lLineType As Long = -1
        Dim lLineWidth As Long = -1
        Dim llayer As Long = -1
        Dim bSetFilter As Boolean = False
        Dim entity As Long = -1

        Select Case k

            Case 4004

                ' First's result is overwritten by FirstSelected, and only that result decides
                ' whether to continue. With no selection, the routine exits without changing
                ' anything.
                bSetFilter = gActiveCAD.First(entity)
                bSetFilter = gActiveCAD.FirstSelected(entity)
                If Not bSetFilter Then Exit Sub
                lSkinType = gActiveCAD.GetKind(entity)
                ' The kind goes in the first filter slot with -1 in the others. The other cases
                ' put layer in the second slot, line type in the fourth and line width in the
                ' fifth.
                bSetFilter = gActiveCAD.SetSelectionFilter(lSkinType, -1, -1, -1, -1)
                ' The filter is active only while SelectAll runs and the view redraws. It is then
                ' switched off, so later selections are not restricted by it.
                gActiveCAD.SetSelectionFilterActive(True)
                gActiveCAD.SelectAll()
                gActiveCAD.RedrawTool()
                gActiveCAD.SetSelectionFilterActive(False)


            Case 4000
                bSetFilter = gActiveCAD.First(entity)
                bSetFilter = gActiveCAD.FirstSelected(entity)
                If Not bSetFilter Then Exit Sub
                llayer = gActiveCAD.GetLayer(entity)
                bSetFilter = gActiveCAD.SetSelectionFilter(-1, llayer, -1, -1, -1)
                gActiveCAD.SetSelectionFilterActive(True)
                gActiveCAD.SelectAll()
                gActiveCAD.RedrawTool()
                gActiveCAD.SetSelectionFilterActive(False)


            Case 4002
                bSetFilter = gActiveCAD.First(entity)
                bSetFilter = gActiveCAD.FirstSelected(entity)
                If Not bSetFilter Then Exit Sub
                lLineWidth = gActiveCAD.GetLineWidth(entity)
                bSetFilter = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, lLineWidth)
                gActiveCAD.SetSelectionFilterActive(True)
                gActiveCAD.SelectAll()
                gActiveCAD.RedrawTool()
                gActiveCAD.SetSelectionFilterActive(False)

            Case 4001
                bSetFilter = gActiveCAD.First(entity)
                bSetFilter = gActiveCAD.FirstSelected(entity)
                If Not bSetFilter Then Exit Sub
                lLineType = gActiveCAD.GetLineType(entity)
                bSetFilter = gActiveCAD.SetSelectionFilter(-1, -1, -1, lLineType, -1)
                gActiveCAD.SetSelectionFilterActive(True)
                gActiveCAD.SelectAll()
                gActiveCAD.RedrawTool()
                gActiveCAD.SetSelectionFilterActive(False)

        End Select
    End Sub

End Module
