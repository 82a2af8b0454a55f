' Handlers of frmDocker: each panel's Apply calls the routine of its panel (modDockerEvents,
' modFileTools) with the values of the panel's controls.
Partial Public Class frmDocker

    ''' <summary>
    ''' True until Load has run, so the option handlers ignore the values the designer sets.
    ''' </summary>
    Dim bIsLoading As Boolean = True

    ''' <summary>
    ''' Connects the docker panels' controls to the drawing routines and to the CAD control in
    ''' gActiveCAD. Most Apply buttons read their panel's options and pass the values on. ChosenTag
    ''' turns a group of option controls into the Tag of the checked one. LayerOf and
    ''' ShowCheckedLayers turn check-box captions into layer display settings before cutting or
    ''' printing. Fill Symbol, symbol selection and Grid Settings do their work here, then redraw,
    ''' call CloseDocker and clear lblCmd. bIsLoading stays True until Load's Finally runs, so the
    ''' option handlers ignore the values the designer sets.
    ''' </summary>
    Private Sub frmDocker_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Call CloseDocker()
    End Sub

    Private Sub frmDocker_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            gbShowDocker = True
            ' Layout is suspended while the skin, position and unit labels change, and resumed
            ' once they are all set.
            Me.SuspendLayout()
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.WindowState = FormWindowState.Normal
            Me.TopMost = True

            ' As frmDockerMS: a saved point of (0,0), or one near the display's right edge, centres
            ' the form.
            If (udtGlobal.formDockerPt.X = 0 And udtGlobal.formDockerPt.Y = 0) OrElse udtGlobal.formDockerPt.X > udtDisplay.Width - 200 Then
                ' For example, on a display 1920 wide, a saved X of 1800 is past 1720 and centres
                ' the form, while 1700 puts it back at the saved point.
                Me.StartPosition = FormStartPosition.CenterScreen
            Else
                Me.Location = udtGlobal.formDockerPt
            End If

            ' Every panel's units label shows the same unit name, so each distance box reads in
            ' the current units.
            For Each lblUnits As Label In {lblSLUnits, lblMDUnits, lblRUUnits, lblFDUnits, lblOFUnits, lblSQUnits, lblSVUnits, lblSSUnits, lblLPUnits}
                lblUnits.Text = udtGlobal.sUnits
            Next

            Me.ResumeLayout()

        Catch ex As Exception
            ' The error is caught here, so Load still ends and the form opens.
            Call GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            ' The flag is cleared in Finally, so the option handlers start responding even when
            ' Load failed part way.
            bIsLoading = False
        End Try
    End Sub

    Private Sub frmDocker_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Escape returns to the selection tool, clears the command text and closes the docker.
        If e.KeyChar = Chr(27) Then
            gActiveCAD.SelectionTool()
            lblCmd.Text = ""
            CloseDocker()
            ' The form is disposed after CloseDocker, so showing the docker again needs a new
            ' instance.
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The Tag of the checked option, or -1 when none is checked.
    ''' </summary>
    Private Function ChosenTag(ParamArray opts() As Control) As Integer
        ' Controls are checked in argument order, so the first checked one wins. Controls that are
        ' neither CheckBox nor CheckButton never count.
        For Each opt As Control In opts
            If (TypeOf opt Is CheckBox AndAlso CType(opt, CheckBox).Checked) OrElse
               (TypeOf opt Is DevExpress.XtraEditors.CheckButton AndAlso CType(opt, DevExpress.XtraEditors.CheckButton).Checked) Then
                ' CInt needs a numeric Tag: a Tag of Nothing gives 0, and non-numeric text throws.
                Return CInt(opt.Tag)
            End If
        Next
        ' Callers pass -1 on unchanged to their event routine when no option in the group is
        ' checked.
        Return -1
    End Function

    ''' <summary>
    ''' The layer of the objects a caption names (check boxes of the Cut File and Print/Plot
    ''' panels, Offset types), as modObjectManager lists the layers; -1 for a name without a layer.
    ''' </summary>
    Private Function LayerOf(ByVal sCaption As String) As Integer
        ' Captions must match exactly, and two captions can share a layer: "Grade Lines" and
        ' "Grade Ref Lines" both give ePatLayer.GradeLine.
        Select Case sCaption
            Case "Cut Lines" : Return eLayers.Layer01_SewLine
            Case "Sew Lines" : Return ePatLayer.SewLine
            Case "Internal Lines" : Return ePatLayer.InternalLine
            Case "Cut Outs" : Return 11
            Case "Dart Legs" : Return ePatLayer.DartLeg
            Case "Grainlines" : Return 7
            Case "Foldlines" : Return ePatLayer.FoldLine
            Case "Notches" : Return ePatLayer.NotchLine
            Case "Text" : Return 15
            Case "Drill Holes" : Return ePatLayer.Grommet
            Case "Symbols" : Return 16
            Case "Grade Lines", "Grade Ref Lines" : Return ePatLayer.GradeLine
            Case "Stripe Lines" : Return ePatLayer.Stripe
            Case "Mirror Lines" : Return 6
            Case "Bias Grainline" : Return ePatLayer.BiasGrainline
        End Select
        ' Any caption not listed gives -1, and callers read that as "no layer".
        Return -1
    End Function

    ''' <summary>
    ''' Shows the layer of each box's caption when any box naming it is checked, hides it
    ''' otherwise.
    ''' </summary>
    Private Sub ShowCheckedLayers(ByVal boxes As IEnumerable(Of DevExpress.XtraEditors.CheckEdit))
        ' The dictionary combines all boxes that share a layer, so each layer is set once and one
        ' checked box is enough to show it.
        Dim shown As New Dictionary(Of Integer, Boolean)
        For Each chk In boxes
            Dim iLayer As Integer = LayerOf(chk.Properties.Caption)
            ' ContainsKey guards the first box of a layer. Example: "Grade Lines" unchecked gives
            ' False, then "Grade Ref Lines" checked gives False OrElse True, which is True, so the
            ' grade layer is shown.
            If iLayer >= 0 Then shown(iLayer) = (shown.ContainsKey(iLayer) AndAlso shown(iLayer)) OrElse chk.Checked
        Next
        ' Only layers named by some box change; every other layer keeps its display state.
        For Each kv In shown
            gActiveCAD.SetLayerDisplay(kv.Key, kv.Value)
        Next
    End Sub

    '---- Apply buttons ----

    Private Sub cmdSLApply_Click(sender As Object, e As EventArgs) Handles cmdSLApply.Click
        ' The colour is taken only when Set Color is ticked and a colour has been picked;
        ' otherwise colBoundary keeps its earlier value.
        If chkSLSetColor.Checked And Not cboSLColorEdit.Color.IsEmpty Then colBoundary = cboSLColorEdit.Color
        Call SeamAllowanceEvent(chkSLMitre.Checked)
    End Sub

    Private Sub cmdFTApply_Click(sender As Object, e As EventArgs) Handles cmdFTApply.Click
        Try
            ' Only CheckEdits placed directly in this scrollable control are read, and their
            ' layers are set before the docker closes and CutDrawing runs.
            ShowCheckedLayers(XtraScrollableControl1.Controls.OfType(Of DevExpress.XtraEditors.CheckEdit)())
            CloseDocker()
            Call CutDrawing()
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub cmdFPApply_Click(sender As Object, e As EventArgs) Handles cmdFPApply.Click
        Try
            ShowCheckedLayers(XtraScrollableControl16.Controls.OfType(Of DevExpress.XtraEditors.CheckEdit)())
            ' The redraw makes the new layer visibility appear before CloseDocker and
            ' PrintDrawing.
            gActiveCAD.RedrawTool()
            CloseDocker()
            Call PrintDrawing()
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub cmdSKApply_Click(sender As Object, e As EventArgs) Handles cmdSKApply.Click
        Call SpecEvent()
    End Sub

    ''' <summary>
    ''' Fill Symbol: the selected symbols take the chosen colour.
    ''' </summary>
    Private Sub cmdFIApply_Click(sender As Object, e As EventArgs) Handles cmdFIApply.Click
        ' The loop reads lHandle after each FirstSelected/NextSelected call and runs while they
        ' return True.
        Dim lHandle As Long = -1
        Try
            ' The colour is checked before the selection, so nothing changes until both a colour
            ' and a selection exist.
            If cboFIColorEdit.Color.IsEmpty Then
                CustomBox("Please choose the fill color.", 1)
                Exit Sub
            End If
            If Not CheckForSelected() Then Exit Sub
            Dim bItem As Boolean = gActiveCAD.FirstSelected(lHandle)
            While bItem
                ' Only objects of kind damKindSymbol take the colour; other selected objects are
                ' left as they are.
                If gActiveCAD.GetKind(lHandle) = damKindSymbol Then gActiveCAD.SetColor(lHandle, cboFIColorEdit.Color)
                bItem = gActiveCAD.NextSelected(lHandle)
            End While
            gActiveCAD.RedrawTool()
            CloseDocker()
            lblCmd.Text = ""
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub cmdMDApply_Click(sender As Object, e As EventArgs) Handles cmdMDApply.Click
        Call MoveDartPointEvent()
    End Sub

    Private Sub cmdSymSelect_Click(sender As Object, e As EventArgs) Handles cmdSymSelect.Click
        Try
            ' A name of only spaces counts as empty, and the trimmed name is the one searched for.
            If Trim(txtSymSelect.Text) = "" Then
                CustomBox("Please enter symbol name.", 1)
                Exit Sub
            End If
            gActiveCAD.SelectSymbolsByName(Trim(txtSymSelect.Text))
            gActiveCAD.RedrawTool()
            CloseDocker()
            lblCmd.Text = ""
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub cmdSGApply_Click(sender As Object, e As EventArgs) Handles cmdSGApply.Click
        Call SegmentEvent()
    End Sub

    Private Sub cmdRUApply_Click(sender As Object, e As EventArgs) Handles cmdRUApply.Click
        ' -1 reaches RotateByUnitsEvent when neither direction is checked.
        Call RotateByUnitsEvent(ChosenTag(optRUDirection0, optRUDirection1))
    End Sub

    Private Sub cmdMTApply_Click(sender As Object, e As EventArgs) Handles cmdMTApply.Click
        Call MitreEvent()
    End Sub

    Private Sub cmdRNApply_Click(sender As Object, e As EventArgs) Handles cmdRNApply.Click
        Call RoundingEvent()
    End Sub

    ''' <summary>
    ''' Set Color opens the colour box; the colour chosen there is the one the seam allowance is
    ''' drawn in (colBoundary, SeamAllowanceEvent).
    ''' </summary>
    Private Sub chkSLSetColor_CheckedChanged(sender As Object, e As EventArgs) Handles chkSLSetColor.CheckedChanged
        ' The colour box is usable only while Set Color is ticked, and it opens its popup as soon
        ' as the box is ticked.
        cboSLColorEdit.Enabled = chkSLSetColor.Checked
        If chkSLSetColor.Checked Then cboSLColorEdit.ShowPopup()
    End Sub

    Private Sub cmdFDApply_Click(sender As Object, e As EventArgs) Handles cmdFDApply.Click
        Call FoldOutEvent(ChosenTag(optFD0, optFD1, optFD2, optFD3))
    End Sub

    Private Sub cmdDTApply_Click(sender As Object, e As EventArgs) Handles cmdDTApply.Click
        Call DartTransferEvent(ChosenTag(optDT0, optDT1))
    End Sub

    ''' <summary>
    ''' Offset: the chosen type's layer, colour and style, or the current object settings where
    ''' none is chosen; the width is the current one (CAD widths start at 1).
    ''' </summary>
    Private Sub cmdOFApply_Click(sender As Object, e As EventArgs) Handles cmdOFApply.Click
        Try
            ' The type box's text is looked up like a caption: "Notches" gives
            ' ePatLayer.NotchLine, and text not in LayerOf falls back to Obj.Layer.
            Dim iLayer As Integer = LayerOf(cboOFType.Text)
            If iLayer < 0 Then iLayer = Obj.Layer
            ' The combo's position indexes LineStyleArray; SelectedIndex -1, meaning nothing is
            ' picked, keeps Obj.Style.
            Dim iStyle As Integer = If(cboOFStyle.SelectedIndex >= 0, LineStyleArray(cboOFStyle.SelectedIndex), Obj.Style)
            Dim colOF As Color = If(cboOFColorEdit.Color.IsEmpty, Obj.Color, cboOFColorEdit.Color)
            ' The width passed is one more than Obj.Width, matching the CAD widths that start at
            ' 1.
            Call OffsetEvent(Obj.Width + 1, iStyle, iLayer, colOF)
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub cmdSQApply_Click(sender As Object, e As EventArgs) Handles cmdSQApply.Click
        ' The Square Line panel always passes 0.
        Call SquareLineEvent(0)
    End Sub

    Private Sub btnSQFlip_Click(sender As Object, e As EventArgs) Handles btnSQFlip.Click
        Call FlipSquareLine()
    End Sub

    Private Sub cmdSVApply_Click(sender As Object, e As EventArgs) Handles cmdSVApply.Click
        Call SlashPivotEvent(ChosenTag(optSV0, optSV1))
    End Sub

    Private Sub cmdSSApply_Click(sender As Object, e As EventArgs) Handles cmdSSApply.Click
        Call SlashSpreadEvent(ChosenTag(optSSDirection0, optSSDirection1, optSSDirection2, optSSDirection3))
    End Sub

    Private Sub cmdRCApply_Click(sender As Object, e As EventArgs) Handles cmdRCApply.Click
        Call RadialCopyEvent()
    End Sub

    ''' <summary>
    ''' Grid Settings: rows x columns cells of the given width and height from the drawing's
    ''' origin, as lines on the grid layer 18 in the chosen colour.
    ''' </summary>
    Private Sub cmdGRApply_Click(sender As Object, e As EventArgs) Handles cmdGRApply.Click
        Const iGridLayer As Integer = 18
        Try
            ' Any empty box stops the grid. Text that is not a number makes CInt or CDbl throw,
            ' and the Catch reports it.
            If txtGRSts.Text = "" Or txtGRRows.Text = "" Or txtGRWidth.Text = "" Or txtGRHeight.Text = "" Then
                CustomBox("Please enter the columns, rows, cell width and cell height.", 1)
                Exit Sub
            End If
            ' CInt rounds fractional text to an even number, so "3.5" gives 4 and "2.5" gives 2.
            Dim iCols As Integer = CInt(txtGRSts.Text)
            Dim iRows As Integer = CInt(txtGRRows.Text)
            ' Dividing by dUnits turns shown units into inches. If dUnits were 2.54, a width of
            ' 5.08 would become 2.
            Dim dWidth As Double = CDbl(txtGRWidth.Text) / udtGlobal.dUnits  'convert to inches
            Dim dHeight As Double = CDbl(txtGRHeight.Text) / udtGlobal.dUnits
            Dim lines As New List(Of Long)

            ' Rows + 1 horizontal lines and columns + 1 vertical lines are drawn. For 2 rows and 3
            ' columns of 1 x 1 cells: horizontals at y 0, 1 and 2 running from x 0 to 3, plus
            ' verticals at x 0 to 3 running from y 0 to 2, make 7 lines.
            For r As Integer = 0 To iRows
                lines.Add(gActiveCAD.AddLine(0, r * dHeight, iCols * dWidth, r * dHeight))
            Next
            For c As Integer = 0 To iCols
                lines.Add(gActiveCAD.AddLine(c * dWidth, 0, c * dWidth, iRows * dHeight))
            Next
            ' Layer and colour are set only after all lines exist; with no colour picked, the
            ' lines keep the colour the CAD gave them.
            For Each lLine As Long In lines
                gActiveCAD.SetLayer(lLine, iGridLayer)
                If Not cboGRColorEdit.Color.IsEmpty Then gActiveCAD.SetColor(lLine, cboGRColorEdit.Color)
            Next
            ' The grid layer is switched on, so the new lines show even if that layer was hidden
            ' before.
            gActiveCAD.SetLayerDisplay(iGridLayer, True)
            gActiveCAD.RedrawTool()
            CloseDocker()
            lblCmd.Text = ""
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub cmdLPApply_Click(sender As Object, e As EventArgs) Handles cmdLPApply.Click
        Call LocatePointsEvent(ChosenTag(optLP0, optLP1))
    End Sub

    Private Sub cmdRAApply_Click(sender As Object, e As EventArgs) Handles cmdRAApply.Click
        Call RotateByAngleEvent(ChosenTag(optRA0, optRA1, optRA2, optRA3, optRA4, optRA5, optRA6))
    End Sub

    Private Sub btnRAPaste_Click(sender As Object, e As EventArgs) Handles btnRAPaste.Click
        ' The value is written with its ToString form in the current culture.
        txtRA.Text = gdPasteLength.ToString
    End Sub

    Private Sub cmdSEApply_Click(sender As Object, e As EventArgs) Handles cmdSEApply.Click
        Call SelectionEvent()
    End Sub

    Private Sub cmdSZApply_Click(sender As Object, e As EventArgs) Handles cmdSZApply.Click
        Call ScaleEvent(ChosenTag(optScale1, optScale2))
    End Sub

    Private Sub cmdTEChangeApply_Click(sender As Object, e As EventArgs) Handles cmdTEChangeApply.Click
        Call TextChangeEvent()
    End Sub

    Private Sub cmdCOApply_Click(sender As Object, e As EventArgs) Handles cmdCOApply.Click
        Call CopyObjectsEvent()
    End Sub

    '---- option controls ----

    ''' <summary>
    ''' The preset distances of Seam Allowances and Offset (captions in inches) fill the distance
    ''' box in the shown units.
    ''' </summary>
    Private Sub PresetDistance_CheckedChanged(sender As Object, e As EventArgs) Handles chkSL0.CheckedChanged, chkSL1.CheckedChanged, chkSL2.CheckedChanged, chkSL3.CheckedChanged, chkSL4.CheckedChanged, chkSL5.CheckedChanged, chkSL6.CheckedChanged, chkSL7.CheckedChanged,
                                                                                           chkOF0.CheckedChanged, chkOF1.CheckedChanged, chkOF2.CheckedChanged, chkOF3.CheckedChanged, chkOF4.CheckedChanged, chkOF5.CheckedChanged, chkOF6.CheckedChanged, chkOF7.CheckedChanged
        Dim chk As DevExpress.XtraEditors.CheckEdit = CType(sender, DevExpress.XtraEditors.CheckEdit)
        ' Unchecking is ignored, so only the box just checked writes a value.
        If bIsLoading OrElse Not chk.Checked Then Exit Sub
        ' The box's parent picks the target: boxes in XtraScrollableControl15 fill txtSL, and all
        ' others fill txtOF.
        Dim txt As TextBox = If(chk.Parent Is XtraScrollableControl15, CType(txtSL, TextBox), txtOF)
        ' Val reads the leading number of the caption, which is then converted into shown units
        ' and rounded. Example: caption "0.5", dUnits 2.54 and RoundUnits 2 give 1.27.
        txt.Text = Math.Round(Val(chk.Properties.Caption) * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
    End Sub

    ''' <summary>
    ''' Locate Points: the box of the chosen kind takes the value.
    ''' </summary>
    Private Sub optLP_CheckedChanged(sender As Object, e As EventArgs) Handles optLP0.CheckedChanged, optLP1.CheckedChanged
        If bIsLoading Then Exit Sub
        ' Only the box that belongs to the checked option can be typed into.
        txtLP0.Enabled = optLP0.Checked
        txtLP1.Enabled = optLP1.Checked
    End Sub

    ''' <summary>
    ''' Selection: the buttons pick the selection tool, Select All selects everything at once.
    ''' </summary>
    Private Sub SEButtons(sender As Object, e As EventArgs) Handles cmdSE0.Click, cmdSE1.Click, cmdSE2.Click, cmdSE3.Click
        ' Tag 0 selects everything and redraws straight away; Tags 1 to 3 only switch the
        ' interactive selection tool; any other Tag does nothing.
        Select Case CInt(CType(sender, Control).Tag)
            Case 0
                gActiveCAD.SelectAll()
                gActiveCAD.RedrawTool()
            Case 1
                gActiveCAD.SelectCrossingTool()
            Case 2
                gActiveCAD.SelectWindowTool()
            Case 3
                gActiveCAD.SelectObjectTool()
        End Select
    End Sub

    '---- Scale: the spin buttons step the percentages by 1; Proportional keeps both equal ----

    Private Sub StepPercent(ByVal txt As TextBox, ByVal iStep As Integer)
        ' Val gives 0 for text that does not start with a number, so stepping "abc" up by 1 gives
        ' "1".
        txt.Text = (Val(txt.Text) + iStep).ToString
    End Sub

    Private Sub cmdSZUp0_Click(sender As Object, e As EventArgs) Handles cmdSZUp0.Click
        StepPercent(txtSZ0, 1)
    End Sub

    Private Sub cmdSZDown0_Click(sender As Object, e As EventArgs) Handles cmdSZDown0.Click
        StepPercent(txtSZ0, -1)
    End Sub

    Private Sub cmdSZUp1_Click(sender As Object, e As EventArgs) Handles cmdSZUp1.Click
        StepPercent(txtSZ1, 1)
    End Sub

    Private Sub cmdSZDown1_Click(sender As Object, e As EventArgs) Handles cmdSZDown1.Click
        StepPercent(txtSZ1, -1)
    End Sub

    Private Sub txtSZ_TextChanged(sender As Object, e As EventArgs) Handles txtSZ0.TextChanged, txtSZ1.TextChanged, chkSZ.CheckedChanged
        ' Handles edits in either box and the Proportional box itself, but acts only after Load
        ' and while Proportional is ticked.
        If bIsLoading OrElse Not chkSZ.Checked Then Exit Sub
        ' The copy raises TextChanged on the other box, which writes back the same text, so the
        ' echo stops after one round. Ticking Proportional copies txtSZ0 into txtSZ1.
        If sender Is txtSZ1 Then txtSZ0.Text = txtSZ1.Text Else txtSZ1.Text = txtSZ0.Text
    End Sub

End Class
