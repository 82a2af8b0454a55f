' Stand-in for DevExpress WinForms bars: a BarManager shows each Bar as a plain ToolStrip on its form.
Imports System.ComponentModel
Imports System.Linq
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars
    ' Values match System.Windows.Forms.DockStyle.
    Public Enum BarDockStyle
        None = 0
        Top = 1
        Bottom = 2
        Left = 3
        Right = 4
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionGlyph
    End Enum

    Public Enum BarLinkUserDefines
        None
        PaintStyle
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject()
    End Class

    ' An item of a bar; while its bar is shown, ToolItem is the ToolStrip item that shows it.
    Public Class BarItem
        Private _caption As String = ""
        Friend ToolItem As ToolStripItem

        Public Sub New()
            ImageOptions.Changed = AddressOf ShowState
        End Sub

        Public Property Name As String
        Public Property Tag As Object
        Public Property Id As Integer
        Public Property CategoryGuid As Guid
        Public ReadOnly Property ImageOptions As New ImageCollectionImageOptions()
        Public ReadOnly Property ItemAppearance As New BarItemAppearances()

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                ShowState()
            End Set
        End Property

        Public Event ItemClick As ItemClickEventHandler

        ' Raises ItemClick (the shown button calls it when clicked).
        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        Friend Overridable Function DisplayText() As String
            Return Caption
        End Function

        Friend Sub ShowState()
            If ToolItem Is Nothing Then Return
            ToolItem.Text = DisplayText()
            ToolItem.Image = ImageOptions.Image
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem
    End Class

    ' Shown as its caption followed by its value; with an Edit (a combo box or colour editor) the bar shows a
    ' drop-down after the caption, and picking in it sets EditValue. EditValueChanged follows every change.
    Public Class BarEditItem
        Inherits BarItem
        Private _editValue As Object
        Private _box As ComboBox

        Public Property Edit As RepositoryItem

        Public Event EditValueChanged As EventHandler

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                If Object.Equals(value, _editValue) Then Return
                _editValue = value
                ShowState()
                ShowValue()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function DisplayText() As String
            If _box IsNot Nothing Then Return Caption
            Return (Caption & " " & If(_editValue Is Nothing, "", _editValue.ToString())).Trim()
        End Function

        ' The drop-down shown for Edit: the combo box's items, or the colour list.
        Friend Function MakeEditor() As ToolStripItem
            Dim combo = TryCast(Edit, RepositoryItemComboBox)
            If TypeOf Edit Is RepositoryItemColorEdit Then
                _box = New DevExpress.XtraEditors.ColorEdit()
            Else
                _box = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
                If combo IsNot Nothing Then _box.Items.AddRange(combo.Items.ToArray()) : combo.Items.Mirror = _box.Items
            End If
            ShowValue()
            AddHandler _box.SelectionChangeCommitted, Sub(sender, e) EditValue = _box.SelectedItem
            Return New ToolStripControlHost(_box) With {.Name = Name & "Edit"}
        End Function

        Private Sub ShowValue()
            If _box Is Nothing Then Return
            Dim colorBox = TryCast(_box, DevExpress.XtraEditors.ColorEdit)
            If colorBox IsNot Nothing Then colorBox.EditValue = _editValue Else _box.SelectedIndex = If(_editValue Is Nothing, -1, _box.Items.IndexOf(_editValue))
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item
        End Sub

        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, visible As Boolean, mostRecentlyUsed As Boolean, width As Integer, glyph As Object, paintStyle As BarItemPaintStyle)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableClose As Boolean
        Public Property DisableCustomization As Boolean
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    ' A bar shows the items of its LinksPersistInfo, in that order.
    Public Class Bar
        Public Property BarName As String
        Public Property Text As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public ReadOnly Property OptionsBar As New BarOptions()
        Public ReadOnly Property LinksPersistInfo As New StandInCollection(Of LinkPersistInfo)()
    End Class

    Public Class BarManagerCategory
        Public Sub New(name As String, guid As Guid)
            Me.Name = name
            Me.Guid = guid
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Guid As Guid
    End Class

    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
    End Class

    ' When Form is set (at EndInit when initialising), each Bar becomes a ToolStrip (a StatusStrip for a bottom bar)
    ' placed in the dock control of the same side, or docked on the form if there is none with a size.
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Private _form As Control
        Private _initializing As Boolean
        Private ReadOnly _strips As New List(Of ToolStrip)()

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As New StandInCollection(Of Bar)()
        Public ReadOnly Property Categories As New StandInCollection(Of BarManagerCategory)()
        Public ReadOnly Property DockControls As New StandInCollection(Of BarDockControl)()
        Public ReadOnly Property Items As New StandInCollection(Of BarItem)()
        Public ReadOnly Property RepositoryItems As New StandInCollection(Of RepositoryItem)()
        Public Property MaxItemId As Integer

        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                _form = value
                If Not _initializing Then ShowBars()
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            ShowBars()
        End Sub

        Private Sub ShowBars()
            For Each strip In _strips
                strip.Parent?.Controls.Remove(strip)
                strip.Dispose()
            Next
            _strips.Clear()
            If _form Is Nothing Then Return
            For Each bar In Bars
                Dim side = CType(bar.DockStyle, DockStyle)
                Dim strip As ToolStrip = If(bar.DockStyle = BarDockStyle.Bottom, New StatusStrip(), New ToolStrip())
                strip.Name = bar.BarName
                strip.Text = bar.Text
                For Each link In bar.LinksPersistInfo
                    If link.Item IsNot Nothing Then strip.Items.Add(MakeToolItem(link.Item))
                    Dim editItem = TryCast(link.Item, BarEditItem)
                    If editItem IsNot Nothing AndAlso editItem.Edit IsNot Nothing Then strip.Items.Add(editItem.MakeEditor())
                Next
                Dim host = DockControls.FirstOrDefault(Function(d) d.Dock = side AndAlso d.Width > 0 AndAlso d.Height > 0)
                If host IsNot Nothing Then
                    strip.Dock = DockStyle.Fill
                    host.Controls.Add(strip)
                Else
                    strip.Dock = side
                    _form.Controls.Add(strip)
                End If
                _strips.Add(strip)
            Next
        End Sub

        Private Shared Function MakeToolItem(item As BarItem) As ToolStripItem
            Dim tool As ToolStripItem
            If TypeOf item Is BarButtonItem Then
                tool = New ToolStripButton()
                AddHandler tool.Click, Sub(sender, e) item.PerformClick()
            Else
                tool = New ToolStripLabel()
            End If
            tool.Name = item.Name
            tool.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            item.ToolItem = tool
            item.ShowState()
            Return tool
        End Function
    End Class
End Namespace
