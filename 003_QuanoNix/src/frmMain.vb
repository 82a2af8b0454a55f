''' <summary>
''' The main window: the MDI parent of the drawing window, its menu, the command line and the
''' autosave timer.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Restores the saved location, size and window state from udtGlobal. The state is set after
    ''' the bounds, so a window restored from maximised returns to the saved location and size.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Location = udtGlobal.formMainPt
            Me.Size = udtGlobal.formMainSize
            Me.WindowState = udtGlobal.WindowState

            ' The drawing window becomes a child of this window before it is shown, so it opens
            ' inside the main window and, maximised, fills its client area.
            frmPatterns.MdiParent = Me
            frmPatterns.WindowState = FormWindowState.Maximized
            frmPatterns.Show()
            ' Once the drawing window is open, the loaded new-object defaults go to the engine and
            ' the properties bar.
            ShowObjectDefaults()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown runs after the main window is first drawn. Passing Me as owner keeps the welcome
        ' form above the main window.
        frmWelcome.Show(Me)
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Each caption is paired by position with the tool number at the same index of the second
        ' array, so both arrays must keep the same length and order. Bare numbers such as 4000 or
        ' 2083 are passed through as tool numbers like the enum values.
        AddToolCommands(mnuPatternDesign, {"Seam Allowances", "Offset", "Copy Objects", "Radial Copy", "Mitre", "Rounding", "Specification", "Segment", "Locate Points", "Text Change", "Selection", "Print/Plot Layers", "Select Symbol", "Fill Symbol", "Grid Settings", "Rotate by Angle", "Rotate by Units", "Scale Objects", "Square Line", "Fold Out", "Slash/Spread", "Slash/Pivot", "Dart Transfer", "Move Dart Point"},
                        {eToolNum.SEAMALLOWANCE, eToolNum.OFFSET, eToolNum.COPYOBJECTS, eToolNum.RADIALCOPY, eToolNum.MITRE, eToolNum.ROUNDING, eToolNum.SPECIFICATION, eToolNum.SEGMENT, eToolNum.LOCATEPOINTS, eToolNum.TEXTCHANGE, eToolNum.SELECTION, eToolNum.PRINTPLOT, eToolNum.SELECTSYMBOL, eToolNum.FILLSYMBOL, eToolNum.GRID, eToolNum.ROTATEANGLE, eToolNum.ROTATEUNITS, eToolNum.SCALE, eToolNum.SQUARELINE, eToolNum.FOLDOUT, eToolNum.SLASHSPREAD, eToolNum.SLASHPIVOT, eToolNum.DARTTRANSFER, eToolNum.MOVEDARTPOINT})
        AddToolCommands(mnuObjects, {"Name Group", "Save Symbol", "Place Symbol", "Notches", "Reference Lines", "Change Properties", "Object Manager", "Size Manager", "Select Similar Layer", "Select Similar Line Type", "Select Similar Width", "Select Similar Kind"},
                        {eToolNum.NAMEGROUP, eToolNum.SAVESYMBOL, eToolNum.SYMBOLPLACE, eToolNum.NOTCHES, eToolNum.REFERENCELINES, eToolNum.CHANGEPROPERTIES, eToolNum.OBJECTMANAGER, eToolNum.SIZEMANAGER, 4000, 4001, 4002, 4004})
        AddToolCommands(mnuMeasure, {"Measure Distance", "Measure X/Y", "Measure Angle", "Decimal Chart", "Align 2 Points", "Align 1 Point", "Unalign", "Flip Top to Bottom", "Flip Left to Right"},
                        {eToolNum.MEASURE, eToolNum.MEASUREXY, eToolNum.MEASUREANGLE, eToolNum.DECIMALCHART, eToolNum.ALIGN2PT, eToolNum.ALIGN1PT, toolUnAlign, 2083, 2089})
    End Sub

    ''' <summary>
    ''' One command a tool: it starts the tool its Tag holds.
    ''' </summary>
    Private Sub AddToolCommands(ByVal mnu As ToolStripMenuItem, ByVal sCaptions() As String, ByVal lTools() As Long)
        ' lTools is read with the caption index, so a tool array shorter than its caption array
        ' throws here.
        For i As Integer = 0 To sCaptions.Length - 1
            ' The tool number is stored in the Tag, and every item shares ToolCommand_Click. For
            ' example, "Offset" at index 1 gets eToolNum.OFFSET.
            mnu.DropDownItems.Add(New ToolStripMenuItem(sCaptions(i), Nothing, AddressOf ToolCommand_Click) With {.Tag = lTools(i)})
        Next
    End Sub

    Private Sub ToolCommand_Click(sender As Object, e As EventArgs)
        ' Reads back the Long stored by AddToolCommands and starts that tool.
        StartUserTool(CLng(CType(sender, ToolStripMenuItem).Tag))
    End Sub

    Private Sub mnuTapeMeasure_Click(sender As Object, e As EventArgs) Handles mnuTapeMeasure.Click
        frmTapeMeas.Show()
    End Sub

    Private Sub mnuLearn_Click(sender As Object, e As EventArgs) Handles mnuLearn.Click
        frmLearn.Show()
    End Sub

    Private Sub mnuHelp_Click(sender As Object, e As EventArgs) Handles mnuHelp.Click
        frmHelp.Show()
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' ExitCameo runs first. The close only goes ahead if gbProgramClosing is True afterwards;
        ' otherwise the main window stays open.
        ExitCameo()
        e.Cancel = Not gbProgramClosing
    End Sub

    Private Sub TimerSave_Tick(sender As Object, e As EventArgs) Handles TimerSave.Tick
        ' On each tick the backup runs before the autosave.
        AutoBackupFiles()
        AutoSavePDS()
    End Sub

    Private Sub mnuNew_Click(sender As Object, e As EventArgs) Handles mnuNew.Click
        ClearCurrentDrawing()
        ' The drawing window's caption follows the name the new drawing was given.
        frmPatterns.Text = gsDrawingName
    End Sub

    ''' <summary>
    ''' The Open command runs as tool toolFileOpen, so a Save As asked for on the way is followed
    ''' by the folder view (SaveCADFile).
    ''' </summary>
    Private Sub mnuOpen_Click(sender As Object, e As EventArgs) Handles mnuOpen.Click
        ' OpenDrawing runs with toolFileOpen as the current tool and the tool is set back to
        ' toolNone afterwards. While it runs, a Save As on the way leads on to the folder view.
        glCurrUserTool = toolFileOpen
        OpenDrawing()
        glCurrUserTool = toolNone
    End Sub

    ''' <summary>
    ''' As File > Open, a changed drawing is offered for saving first; Cancel keeps it.
    ''' </summary>
    Private Sub mnuRecent_Click(sender As Object, e As EventArgs) Handles mnuRecent.Click
        ' The prompt appears only for a drawing that has objects and has changed. Reply 2 saves,
        ' reply 1 goes on without saving, and any other reply ends the command.
        If gActiveCAD.IsDrawingEmpty() = False And gbDrawingHasChanged Then
            Select Case CustomBox(My.Resources.str11083, 2)   'Save drawing?
                Case 2
                    ' A drawing still named "Drawing 1" goes through Save As to get a name. Any
                    ' other drawing is saved in place at CurrPath plus its name.
                    If gsDrawingName = "Drawing 1" Then SaveFileAs() Else gActiveCAD.SaveLAS(udtGlobal.CurrPath + gsDrawingName)
                Case 1
                Case Else
                    Exit Sub
            End Select
        End If
        ' The open happens only when the recent-files form is disposed, that is, after the person
        ' has finished with the list.
        AddHandler frmRecent.Disposed, Sub() frmPatterns.OpenFromWelcome()
        frmRecent.Show()
    End Sub

    Private Sub mnuSaveAs_Click(sender As Object, e As EventArgs) Handles mnuSaveAs.Click
        SaveFileAs()
        ' The caption is refreshed, since Save As can change gsDrawingName.
        frmPatterns.Text = gsDrawingName
    End Sub

    Private Sub mnuPrint_Click(sender As Object, e As EventArgs) Handles mnuPrint.Click
        PrintDrawing()
    End Sub

    ''' <summary>
    ''' Reprints a print file that the print kept in the reprint folder.
    ''' </summary>
    Private Sub mnuReprint_Click(sender As Object, e As EventArgs) Handles mnuReprint.Click
        ' The dialog starts in the reprint folder and is disposed by Using. Cancel reprints
        ' nothing.
        Using dlg As New OpenFileDialog With {.InitialDirectory = gsReprintPath, .Title = "Reprint"}
            If dlg.ShowDialog() = DialogResult.OK Then RePrintStyle(dlg.FileName)
        End Using
    End Sub

    Private Sub mnuCutFile_Click(sender As Object, e As EventArgs) Handles mnuCutFile.Click
        StartUserTool(eToolNum.CUTFILE)
    End Sub

    Private Sub mnuLayoutBlock_Click(sender As Object, e As EventArgs) Handles mnuLayoutBlock.Click
        CreateLayoutBlocks()
    End Sub

    Private Sub mnuExit_Click(sender As Object, e As EventArgs) Handles mnuExit.Click
        ExitCameo()
    End Sub

    Private Sub mnuFactorySettings_Click(sender As Object, e As EventArgs) Handles mnuFactorySettings.Click
        FactorySettings()
        ' After the reset, the factory defaults are sent again to the engine and the properties
        ' bar.
        ShowObjectDefaults()
    End Sub

#Region "Properties bar"

    ''' <summary>
    ''' True while PropertiesEvent writes the bar, so its own changes are not taken as a pick.
    ''' </summary>
    Private bSettingProperties As Boolean

    ''' <summary>
    ''' A type, colour, width or style picked in the properties bar becomes, with the other three
    ''' as they are, the default of new objects (PropertiesEvent).
    ''' </summary>
    Private Sub sbProperties_EditValueChanged(sender As Object, e As EventArgs) Handles sbcboType.EditValueChanged,
        sbColorEdit.EditValueChanged, sbcboWidth.EditValueChanged, sbcboStyle.EditValueChanged
        ' PropertiesEvent writes the bar, which raises these events again. The flag makes those
        ' nested calls return instead of treating them as new picks.
        If bSettingProperties Then Exit Sub
        bSettingProperties = True
        Try
            ' The index of the bar's type name in PatTypeNames, or -1 when the bar holds no listed
            ' name.
            Dim iType As Integer = Array.IndexOf(frmDockerOB.PatTypeNames, sbcboType.EditValue)
            ' The style's position in the bar's list picks the same index of LineStyleArray.
            Dim iStyle As Integer = ricboStyle.Items.IndexOf(sbcboStyle.EditValue)
            ' With no type picked, the current default's layer is looked up. For example, Obj.Type
            ' = NotchLine gives index 9, so the name "Notches" and layer NotchLine are passed.
            If iType < 0 Then iType = Array.IndexOf(frmDockerOB.PatTypeLayers, CType(Obj.Type, ePatLayer))
            ' Each of the four values falls back to the current default when the bar holds none: a
            ' colour that is not a Color, a width of Nothing, or a style not found. A type still
            ' not found passes an empty name with Obj.Type.
            PropertiesEvent(If(iType < 0, "", frmDockerOB.PatTypeNames(iType)),
                            If(iType < 0, Obj.Type, frmDockerOB.PatTypeLayers(iType)),
                            If(TypeOf sbColorEdit.EditValue Is Color, CType(sbColorEdit.EditValue, Color), Obj.Color),
                            If(sbcboWidth.EditValue Is Nothing, Obj.Width, CInt(sbcboWidth.EditValue)),
                            If(iStyle < 0, Obj.Style, LineStyleArray(iStyle)))

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' The flag is cleared even after an error, so the bar does not stop answering picks.
            bSettingProperties = False
        End Try
    End Sub

    ''' <summary>
    ''' The new-object defaults loaded (Obj) go to the engine and the properties bar.
    ''' </summary>
    Friend Sub ShowObjectDefaults()
        ' Blocks sbProperties_EditValueChanged while PropertiesEvent fills the bar.
        bSettingProperties = True
        Try
            ' A default type missing from PatTypeLayers gets an empty name, but Obj.Type is still
            ' passed.
            Dim iType As Integer = Array.IndexOf(frmDockerOB.PatTypeLayers, CType(Obj.Type, ePatLayer))
            PropertiesEvent(If(iType < 0, "", frmDockerOB.PatTypeNames(iType)), Obj.Type, Obj.Color, Obj.Width, Obj.Style)
        Finally
            bSettingProperties = False
        End Try
    End Sub

#End Region

End Class
