''' <summary>
''' The style design screen: a style chooser, a units switch, the option-button groups, setting
''' combos, check boxes and shape tools the 002 modules drive, and the front and back sketches.
''' Its Load hands the controls to modStyleControls, where the modules reach them.
''' </summary>
Partial Class frmStyle

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Load keeps gbStyleScreenBusy True throughout, so the handlers it wires and the combo changes
    ''' it makes (the cboStyle items, cboUnits.SelectedIndex) return early instead of applying;
    ''' Finally clears the flag even when a step throws.
    ''' </summary>
    Private Sub frmStyle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            gbStyleScreenBusy = True
            ' A ChestCir of 0 means no measurements yet, so the shipped set is read, as DraftStyle
            ' also does.
            If udtMeas.ChestCir = 0 Then LoadMeasurements(MeasurementsPath())
            'the style's seam allowance starts as the program's (PDSSettings.SeamAll)
            If udtSetting.SeamAll = 0 Then udtSetting.SeamAll = udtGlobal.SeamAll
            'the yoke depths start where EnableYokeSeams puts them back (3)
            If udtSetting.FYokeDepth = 0 Then udtSetting.FYokeDepth = 3
            If udtSetting.BYokeDepth = 0 Then udtSetting.BYokeDepth = 3
            ' The loops below walk OptionGroups and AllSettingControls, so the controls are handed
            ' over first.
            ConnectStyleControls(Me)
            gStyleChanged = AddressOf RedrawStyleSketches

            ' Groups can have gaps (slots holding Nothing), so each slot is tested before a Click
            ' handler is attached.
            For Each group As OptionButtonArray In OptionGroups.Values
                For i As Integer = 0 To group.Count - 1
                    If group(i) IsNot Nothing Then AddHandler group(i).Click, AddressOf OptionButton_Click
                Next
            Next
            ' Each setting control gets handlers by its type; a SpinEdit gets both ValueChanged
            ' and TextChanged, so one edit can reach ShapeTool_ValueChanged twice.
            For Each c As Control In AllSettingControls()
                If TypeOf c Is DevExpress.XtraEditors.ComboBoxEdit Then
                    AddHandler c.TextChanged, AddressOf SettingCombo_TextChanged
                ElseIf TypeOf c Is DevExpress.XtraEditors.CheckEdit Then
                    AddHandler c.Click, AddressOf CheckBox_Click
                ElseIf TypeOf c Is DevExpress.XtraEditors.SpinEdit Then
                    AddHandler DirectCast(c, DevExpress.XtraEditors.SpinEdit).ValueChanged, AddressOf ShapeTool_ValueChanged
                    AddHandler c.TextChanged, AddressOf ShapeTool_ValueChanged
                ElseIf TypeOf c Is DevExpress.XtraEditors.SimpleButton Then
                    AddHandler c.Click, AddressOf ToolButton_Click
                End If
            Next

            SetStyleDefaults()
            cboStyle.Properties.Items.Clear()
            For Each style As StyleInfo In LoadStyleList()
                cboStyle.Properties.Items.Add(style)
            Next
            ' An iUnits of 1 selects index 1 and any other value selects index 0. The busy flag
            ' keeps cboUnits_SelectedIndexChanged from acting, so ChangeUnits is called directly
            ' when dUnits is still 0.
            cboUnits.SelectedIndex = If(udtGlobal.iUnits = 1, 1, 0)
            If udtGlobal.dUnits = 0 Then ChangeUnits(udtGlobal.iUnits)
            ResetStyleName(False)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            gbStyleScreenBusy = False
        End Try
    End Sub

    ''' <summary>Chooses the style of this name (the first of that name, or of that name and garment type).</summary>
    Friend Function ChooseStyle(ByVal sName As String, Optional ByVal iGarmentType As Integer = 0) As Boolean
        ' Scans in list order and the first match wins; an iGarmentType of 0 matches any type.
        ' Setting SelectedIndex raises cboStyle_SelectedIndexChanged, which applies the style
        ' unless the screen is busy. With no match it returns False and the selection is left as
        ' it was.
        For i As Integer = 0 To cboStyle.Properties.Items.Count - 1
            Dim style As StyleInfo = DirectCast(cboStyle.Properties.Items(i), StyleInfo)
            If style.Name = sName AndAlso (iGarmentType = 0 OrElse style.GarmentType = iGarmentType) Then
                cboStyle.SelectedIndex = i
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub cboStyle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboStyle.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is chosen, and the cast below needs an item.
        If gbStyleScreenBusy OrElse cboStyle.SelectedIndex < 0 Then Exit Sub
        ApplyStyle(DirectCast(cboStyle.SelectedItem, StyleInfo))
    End Sub

    ''' <summary>The Collar page shown: its buttons as the style, neckline and closures allow (EnableCollarsTab).</summary>
    Private Sub tabStyle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabStyle.SelectedIndexChanged
        ' The page is rebuilt only when the Collar page is shown and the garment is an upper
        ' garment or the sloper. The busy flag around EnableCollarsTab keeps the changes it makes
        ' from firing the setting handlers.
        If gbStyleScreenBusy OrElse tabStyle.SelectedTab IsNot pgCollar OrElse Not (IsUpperGarment() Or giGarmentType = GarmentSloper) Then Exit Sub
        Try
            gbStyleScreenBusy = True
            EnableCollarsTab()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            gbStyleScreenBusy = False
        End Try
    End Sub

    Private Sub cboUnits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUnits.SelectedIndexChanged
        If gbStyleScreenBusy OrElse cboUnits.SelectedIndex < 0 Then Exit Sub
        ChangeUnits(cboUnits.SelectedIndex)
    End Sub

    Private Sub OptionButton_Click(sender As Object, e As EventArgs)
        Dim btn As DevExpress.XtraEditors.CheckEdit = DirectCast(sender, DevExpress.XtraEditors.CheckEdit)
        ' The group is the button name up to its last underscore and the option number is the Tag,
        ' so "optNeck_3" with Tag 3 gives ApplyOption("optNeck", 3). Names must contain an
        ' underscore and Tag must convert to an integer.
        Dim sGroup As String = btn.Name.Substring(0, btn.Name.LastIndexOf("_"c))
        ApplyOption(sGroup, CInt(btn.Tag))
    End Sub

    Private Sub CheckBox_Click(sender As Object, e As EventArgs)
        ApplyCheckBox(DirectCast(sender, DevExpress.XtraEditors.CheckEdit))
    End Sub

    Private Sub SettingCombo_TextChanged(sender As Object, e As EventArgs)
        If gbStyleScreenBusy Then Exit Sub
        ApplySetting(DirectCast(sender, DevExpress.XtraEditors.ComboBoxEdit))
    End Sub

    Private Sub ShapeTool_ValueChanged(sender As Object, e As EventArgs)
        If gbStyleScreenBusy Then Exit Sub
        ApplyShapeTool(DirectCast(sender, DevExpress.XtraEditors.SpinEdit))
    End Sub

    Private Sub ToolButton_Click(sender As Object, e As EventArgs)
        ' The button's Name is what ApplyToolButton goes by, so renaming a tool button changes
        ' which action it runs.
        ApplyToolButton(DirectCast(sender, Control).Name)
    End Sub

#Region "Draft command"

    ''' <summary>Draft: drafts the style's neckline facings and yokes into the drawing window (modDraftStyle).</summary>
    Friend WithEvents btnDraft As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' This second Load handler creates the Draft button at run time and adds it to the top panel.
    ''' </summary>
    Private Sub AddDraftButton(sender As Object, e As EventArgs) Handles MyBase.Load
        btnDraft = New DevExpress.XtraEditors.SimpleButton With {.Name = "btnDraft", .Text = "Draft", .Margin = New Padding(12, 3, 3, 3)}
        pnlTop.Controls.Add(btnDraft)
    End Sub

    Private Sub btnDraft_Click(sender As Object, e As EventArgs) Handles btnDraft.Click
        DraftStyle()
    End Sub

#End Region

End Class
