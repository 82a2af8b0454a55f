' Stand-in for DevExpress WinForms: shared helpers, appearance holders, look-and-feel and skin no-ops the program calls.
Imports System.Collections
Imports System.Collections.ObjectModel
Imports System.Drawing

Namespace DevExpress
    ' A list with AddRange that copies every change into an attached WinForms item list (a ComboBox's or ListBox's Items).
    Public Class StandInCollection(Of T)
        Inherits Collection(Of T)
        Friend Mirror As IList

        Public Sub AddRange(values As T())
            For Each value In values
                Add(value)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If Mirror IsNot Nothing Then Mirror.Insert(index, item)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            If Mirror IsNot Nothing Then Mirror(index) = item
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Mirror IsNot Nothing Then Mirror.RemoveAt(index)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Mirror IsNot Nothing Then Mirror.Clear()
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
    End Class

    ' Appearance values are only held; the controls keep their WinForms look.
    Public Class AppearanceObject
        Public Property BackColor As Color
        Public Property Font As Font
        Public Property ForeColor As Color
        Public ReadOnly Property Options As New AppearanceOptions()
    End Class

    ' Image of a button or bar item; the owner shows it (Nothing is accepted, e.g. a missing resource).
    Public Class ImageCollectionImageOptions
        Private _image As Image
        Friend Changed As Action

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Changed?.Invoke()
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True

        Public Sub SetSkinStyle(name As String)
            SkinName = name
        End Sub
    End Class
End Namespace

Namespace DevExpress.Skins
    ' Skins do not exist here: registering and enabling them does nothing.
    Public Class SkinManager
        Public Shared ReadOnly Property [Default] As New SkinManager()

        Public Sub RegisterAssembly(assembly As System.Reflection.Assembly)
        End Sub

        Public Shared Sub EnableFormSkins()
        End Sub

        Public Shared Sub EnableFormSkinsIfNotVista()
        End Sub

        Public Shared Sub EnableMdiFormSkins()
        End Sub
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public Class BonusSkins
    End Class

    Public Class OfficeSkins
    End Class
End Namespace
