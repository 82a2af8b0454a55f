''' <summary>
''' Answers the dialogs that the code under test shows, as a user would: it finds the open dialog
''' and fills it in or presses its button.
''' </summary>
Friend Module Dialogs

    ''' <summary>
    ''' Runs the action and gives each modal dialog it opens the next of the answers.
    ''' </summary>
    Friend Sub WithAnswers(ByVal action As Action, ParamArray answers() As Action(Of Form))
        Dim iNext As Integer = 0
        Dim answered As New List(Of Form)
        Dim iUnexpected As Integer = 0
        Dim iTicks As Integer = 0
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               iTicks += 1
                               If iTicks > 200 Then
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                       iUnexpected += 1
                                       f.Close()
                                   Next
                               End If
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f) Then
                                       answered.Add(f)
                                       If iNext < answers.Length Then
                                           iNext += 1
                                           answers(iNext - 1)(f)
                                       Else
                                           iUnexpected += 1
                                           f.Close()
                                       End If
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Dim sLog As String = gsSystemPath & "\ErrorLog.txt"
        Assert.True(iUnexpected = 0, "Unexpected dialog. " & If(IO.File.Exists(sLog), IO.File.ReadAllText(sLog), ""))
        Assert.Equal(answers.Length, iNext)
    End Sub

    ''' <summary>
    ''' Presses the button with this caption.
    ''' </summary>
    Friend Function Press(ByVal sCaption As String) As Action(Of Form)
        Return Sub(f) FindAll(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = sCaption).PerformClick()
    End Function

    ''' <summary>
    ''' Types the file name into a file dialog, picks the filter and presses Save.
    ''' </summary>
    Friend Function SaveAs(ByVal sFileName As String, ByVal iFilter As Integer) As Action(Of Form)
        Return Sub(f)
                   Dim combos = FindAll(Of ComboBox)(f)
                   combos.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDownList AndAlso c.GetType() Is GetType(ComboBox)).SelectedIndex = iFilter - 1
                   combos.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = sFileName
                   Press("Save")(f)
               End Sub
    End Function

    Friend Function FindAll(Of T As Control)(ByVal parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(CType(c, T))
            found.AddRange(FindAll(Of T)(c))
        Next
        Return found
    End Function

End Module
