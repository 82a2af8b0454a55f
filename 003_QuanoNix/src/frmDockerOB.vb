''' <summary>
''' The object docker: name group, save and place symbols, notches, reference lines, change
''' properties, object manager and size manager. ShowDocker shows one panel at a time; each Apply
''' hands the panel's values to its modDockerEvents routine.
''' </summary>
Public Class frmDockerOB

    ''' <summary>
    ''' The pattern types a person can pick (Change Properties panel and the main window's
    ''' properties bar) and the layer (ePatLayer) of each; the type is also the layer.
    ''' </summary>
    Friend Shared ReadOnly PatTypeNames() As String = {"Sew Lines", "Grade Lines", "Internal Lines", "Fastener Lines",
        "Dart Legs", "Placket Lines", "Fold Lines", "Bias Grainline", "Drill Holes", "Notches", "Placement Lines",
        "Dart Points", "Block Lines", "Bartacks", "Part ID", "Pattern ID", "Message", "Piece Marks", "Stripes", "Niche Lines"}
    Friend Shared ReadOnly PatTypeLayers() As ePatLayer = {ePatLayer.SewLine, ePatLayer.GradeLine, ePatLayer.InternalLine,
        ePatLayer.FastenerLine, ePatLayer.DartLeg, ePatLayer.PlacketLine, ePatLayer.FoldLine, ePatLayer.BiasGrainline,
        ePatLayer.Grommet, ePatLayer.NotchLine, ePatLayer.PlaceLine, ePatLayer.DartPoint, ePatLayer.BlockLine,
        ePatLayer.Bartack, ePatLayer.PartID, ePatLayer.PatternID, ePatLayer.Message, ePatLayer.PieceMark,
        ePatLayer.Stripe, ePatLayer.NicheLine}

    ''' <summary>
    ''' True while a panel is being filled, so the Object Manager and Size Manager controls do not
    ''' act on the values set in code.
    ''' </summary>
    Dim bIsLoading As Boolean = False

    Public Sub New()
        InitializeComponent()
        cboCHType.Properties.Items.AddRange(PatTypeNames)
    End Sub

    Private Sub frmDockerOB_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Call CloseDocker()
    End Sub

    Private Sub frmDockerOB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            gbShowDocker = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.WindowState = FormWindowState.Normal
            Me.TopMost = True

            ' A saved point of (0,0) counts as never saved, and a left edge within 200 pixels of
            ' the display's right edge would leave the window off screen: both are centred.
            If (udtGlobal.formDockerPt.X = 0 And udtGlobal.formDockerPt.Y = 0) Or udtGlobal.formDockerPt.X > udtDisplay.Width - 200 Then
                Me.StartPosition = FormStartPosition.CenterScreen
            Else
                Me.Location = udtGlobal.formDockerPt
            End If

        Catch ex As Exception
            Call GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub frmDockerOB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Escape returns to the selection tool, clears the command text and disposes the form.
        If e.KeyChar = Chr(27) Then
            gActiveCAD.SelectionTool()
            lblCmd.Text = ""
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The Tag of the checked option of a group, or -1 when none is checked.
    ''' </summary>
    Private Function CheckedTag(ByVal ParamArray opts() As DevExpress.XtraEditors.CheckEdit) As Integer
        For Each opt As DevExpress.XtraEditors.CheckEdit In opts
            If opt.Checked Then Return CInt(opt.Tag)
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Fills a panel as it shows: sizes, symbol files, layer states.
    ''' </summary>
    Private Sub Panel_VisibleChanged(sender As Object, e As EventArgs) Handles fraNG.VisibleChanged, fraYP.VisibleChanged,
        fraNT.VisibleChanged, fraOM.VisibleChanged, fraSM.VisibleChanged
        If Not CType(sender, Control).Visible Then Exit Sub
        bIsLoading = True
        Try
            Dim sUnits As String = If(udtGlobal.dUnits = 1, "ins", "cm")
            If sender Is fraNG Then
                cboNGSize.Properties.Items.Clear()
                For i As Integer = 0 To udtSizeRange.SizeCount - 1
                    cboNGSize.Properties.Items.Add(udtSizeRange.Sizes(i))
                Next
            ElseIf sender Is fraYP Then
                lblYPUnits.Text = sUnits
                cboYP.Properties.Items.Clear()
                If IO.Directory.Exists(gsSystemPath & "\Patterns\Symbols") Then
                    For Each sFile As String In IO.Directory.GetFiles(gsSystemPath & "\Patterns\Symbols", "*.sym")
                        cboYP.Properties.Items.Add(GetFileNameWithoutExtension(sFile))
                    Next
                End If
            ElseIf sender Is fraNT Then
                lblNTUnits.Text = sUnits
                cmdNTApply.Enabled = True
            ElseIf sender Is fraOM Then
                SetObjectManager()
                For Each chk As DevExpress.XtraEditors.CheckEdit In XtraScrollableControl7.Controls.OfType(Of DevExpress.XtraEditors.CheckEdit)()
                    chk.Checked = gActiveCAD.GetLayerDisplay(CLng(chk.Tag))
                Next
            ElseIf sender Is fraSM Then
                LoadSizeManager()
            End If

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' Groups the selection as a pattern of the chosen size: size i is on layer 50 + i.
    ''' </summary>
    Private Sub cmdNGApply_Click(sender As Object, e As EventArgs) Handles cmdNGApply.Click
        If txtPatternName.Text = "" Or cboNGSize.SelectedIndex < 0 Then
            CustomBox("Please enter the pattern name and choose its size.", 1)
            Exit Sub
        End If
        If Not CheckForSelected() Then Exit Sub
        Call NameGroupEvent(txtPatternName.Text, cboNGSize.Text, 50 + cboNGSize.SelectedIndex)
    End Sub

    Private Sub cmdSYApply_Click(sender As Object, e As EventArgs) Handles cmdSYApply.Click
        Call SaveSymbolEvent()
    End Sub

    ''' <summary>
    ''' Loads the symbol and starts its placing tool; each click in the drawing places the copies
    ''' there (frmPatterns).
    ''' </summary>
    Private Sub cmdYPApply_Click(sender As Object, e As EventArgs) Handles cmdYPApply.Click
        Call SymbolPlaceEvent()
    End Sub

    ''' <summary>
    ''' What a click does while tool SYMBOLPLACE runs: txtYPCopies inserts of the symbol of cboYP,
    ''' the first at gdpP0, each txtYPOffset to the right of the one before.
    ''' </summary>
    Friend Sub PlaceSymbolCopies()
        Dim iCopies As Integer
        Dim dOffset As Double

        Try
            iCopies = CInt(Val(txtYPCopies.Text))
            ' SymbolPlaceEvent has already asked for a missing offset.
            If iCopies > 1 And txtYPOffset.Text = "" Then Exit Sub
            dOffset = Val(txtYPOffset.Text) / udtGlobal.dUnits

            For k As Integer = 0 To iCopies - 1
                gActiveCAD.InsertSymbol(cboYP.Text, gdpP0.X + k * dOffset, gdpP0.Y)
            Next
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub cmdNTApply_Click(sender As Object, e As EventArgs) Handles cmdNTApply.Click
        Call NotchesEvent(CheckedTag(optNT0, optNT1, optNT2, optNT3, optNT4))
    End Sub

    Private Sub cmdRLApply_Click(sender As Object, e As EventArgs) Handles cmdRLApply.Click
        Call ReferenceLinesEvent(CheckedTag(optRL0, optRL1, optRL2))
    End Sub

    ''' <summary>
    ''' Changes the chosen properties of the selection; a property with no value chosen passes -1
    ''' (colour: Color.Empty).
    ''' </summary>
    Private Sub cmdCHApply_Click(sender As Object, e As EventArgs) Handles cmdCHApply.Click
        Dim iLayer As Integer = -1
        Dim iStyle As Integer = -1

        If cboCHType.SelectedIndex >= 0 Then iLayer = PatTypeLayers(cboCHType.SelectedIndex)
        If cboCHStyle.SelectedIndex >= 0 Then iStyle = LineStyleArray(cboCHStyle.SelectedIndex)
        Call ChangePropertiesEvent(cboCHWidth.SelectedIndex, iStyle, iLayer, cboCHColorEdit.Color,
                                   chkCHColor.Checked, chkCHWidth.Checked, chkCHStyle.Checked, chkCHType.Checked)
    End Sub

    ''' <summary>
    ''' Shows or hides the layer in the box's Tag.
    ''' </summary>
    Private Sub chkOM_CheckedChanged(sender As Object, e As EventArgs) Handles chkOM0.CheckedChanged, chkOM1.CheckedChanged,
        chkOM2.CheckedChanged, chkOM3.CheckedChanged, chkOM4.CheckedChanged, chkOM5.CheckedChanged, chkOM6.CheckedChanged,
        chkOM7.CheckedChanged, chkOM8.CheckedChanged, chkOM9.CheckedChanged, chkOM10.CheckedChanged, chkOM14.CheckedChanged,
        chkOM15.CheckedChanged
        If bIsLoading Then Exit Sub
        Try
            Dim chk As DevExpress.XtraEditors.CheckEdit = CType(sender, DevExpress.XtraEditors.CheckEdit)
            gActiveCAD.SetLayerDisplay(CLng(chk.Tag), chk.Checked)
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the objects of the layer in the button's Tag, and only those.
    ''' </summary>
    Private Sub cmdOMSelect_Click(sender As Object, e As EventArgs) Handles cmdOMSelect0.Click, cmdOMSelect1.Click,
        cmdOMSelect2.Click, cmdOMSelect3.Click, cmdOMSelect4.Click, cmdOMSelect5.Click, cmdOMSelect6.Click,
        cmdOMSelect7.Click, cmdOMSelect8.Click, cmdOMSelect9.Click, cmdOMSelect10.Click, cmdOMSelect14.Click,
        cmdOMSelect15.Click
        Try
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.DeSelectAll()
            gActiveCAD.SetSelectionFilter(-1, CLng(CType(sender, Control).Tag), -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            gActiveCAD.SelectAll()
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Choosing size i shows or hides its layer 50 + i; the list is then drawn again with nothing
    ''' chosen, so choosing the same size again switches it back.
    ''' </summary>
    Private Sub lstSizes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstSizes.SelectedIndexChanged
        If bIsLoading Or lstSizes.SelectedIndex < 0 Then Exit Sub
        bIsLoading = True
        Try
            Dim lLayer As Long = 50 + lstSizes.SelectedIndex
            gActiveCAD.SetLayerDisplay(lLayer, Not gActiveCAD.GetLayerDisplay(lLayer))
            gActiveCAD.RedrawTool()
            LoadSizeManager()
            lstSizes.SelectedIndex = -1

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

End Class
