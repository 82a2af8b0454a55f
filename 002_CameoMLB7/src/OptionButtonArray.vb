''' <summary>
''' One group of option buttons of the style screen, reached as Group(i) or Group.Item(i) by option
''' number. Slots without a button hold Nothing; Count is the highest number plus one, so loops
''' "For i = 0 To Group.Count - 1" with a Nothing test visit every slot.
''' </summary>
Friend Class OptionButtonArray
    Private ReadOnly _buttons As New List(Of DevExpress.XtraEditors.CheckEdit)

    ''' <summary>The button of option number i, or Nothing where there is none (also past the end).</summary>
    Default Friend ReadOnly Property Item(i As Integer) As DevExpress.XtraEditors.CheckEdit
        Get
            If i < 0 OrElse i >= _buttons.Count Then Return Nothing
            Return _buttons(i)
        End Get
    End Property

    Friend ReadOnly Property Count As Integer
        Get
            Return _buttons.Count
        End Get
    End Property

    ''' <summary>Puts a button in slot i, widening the group with Nothing slots as needed.</summary>
    Friend Sub SetButton(i As Integer, btn As DevExpress.XtraEditors.CheckEdit)
        While _buttons.Count <= i
            _buttons.Add(Nothing)
        End While
        _buttons(i) = btn
    End Sub

    Friend Sub Clear()
        _buttons.Clear()
    End Sub
End Class
