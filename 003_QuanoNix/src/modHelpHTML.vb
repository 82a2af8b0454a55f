Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Writes the generated help pages that the print screen and the help windows show.
''' </summary>
Module modHelpHTML

    ''' <summary>
    ''' Writes the page gsPrintHelpHTML that the print screen shows for the current drawing.
    ''' </summary>
    Friend Sub GeneratePrintScreenHelpHTML()
        Try
            File.WriteAllText(gsPrintHelpHTML, "<html><head><title>Print</title></head><body><h1>Print</h1><p>" &
                              Net.WebUtility.HtmlEncode(gsDrawingName) & "</p></body></html>")
        Catch ex As Exception
            GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the index page gsHelpHTML: the module's topics (the nodes of the help tree), each
    ''' linked to its page under Help\Learning. The page sits in Help, so the links are relative.
    ''' sModule, when given, is the page's heading; sHelpItem, when given, is named below it.
    ''' </summary>
    Friend Sub GenerateIndexHelpHTML(ByVal sModule As String, ByVal sHelpItem As String)
        Try
            If gsHelpHTML = "" Then gsHelpHTML = gsSystemPath & "\Help\HelpIndex.htm"
            ' Opened before frmLearn has handed over its tree: build the same tree to list.
            If modControlArrays.tvContents Is Nothing Then
                modControlArrays.tvContents = New TreeView
                SetLearnPDSHelpTree()
            End If

            Dim sTitle As String = If(sModule = "", "Help Contents", sModule)
            Dim sb As New StringBuilder
            sb.AppendLine("<html><head><title>" & Net.WebUtility.HtmlEncode(sTitle) & "</title></head><body>")
            sb.AppendLine("<h1>" & Net.WebUtility.HtmlEncode(sTitle) & "</h1>")
            If sHelpItem <> "" Then sb.AppendLine("<p>" & Net.WebUtility.HtmlEncode(sHelpItem) & "</p>")
            AppendIndexNodes(sb, modControlArrays.tvContents.Nodes)
            sb.AppendLine("</body></html>")
            File.WriteAllText(gsHelpHTML, sb.ToString)
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the nodes as a list: a node with a page links to it, one without (such as the
    ''' "Project" folder) is plain text.
    ''' </summary>
    Private Sub AppendIndexNodes(ByVal sb As StringBuilder, ByVal nodes As TreeNodeCollection)
        If nodes.Count = 0 Then Return
        sb.AppendLine("<ul>")
        For Each nod As TreeNode In nodes
            Dim sText As String = Net.WebUtility.HtmlEncode(nod.Text.Trim)
            Dim sPage As String = GetLearnPDSName(nod.Text)
            If sPage = "" Then
                sb.Append("<li>" & sText)
            Else
                sb.Append("<li><a href=""Learning/" & sPage & """>" & sText & "</a>")
            End If
            AppendIndexNodes(sb, nod.Nodes)
            sb.AppendLine("</li>")
        Next
        sb.AppendLine("</ul>")
    End Sub

    ''' <summary>
    ''' Sends the page to the browser and shows its text in txt, whose Tag keeps the file sent;
    ''' Mono's WebBrowser shows nothing, so the text box is what the user reads.
    ''' </summary>
    Friend Sub ShowHelpPage(ByVal web As WebBrowser, ByVal txt As TextBox, ByVal sFile As String)
        Try
            web.Navigate(sFile)
            txt.Text = HelpPageText(sFile)
            txt.Select(0, 0)
            txt.Tag = sFile
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The text of a help page without its head and tags, one line per heading, paragraph or
    ''' list item.
    ''' </summary>
    Friend Function HelpPageText(ByVal sFile As String) As String
        Try
            Dim sText As String = File.ReadAllText(sFile)
            sText = Regex.Replace(sText, "<head\b.*?</head>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            sText = Regex.Replace(sText, "<br\s*/?>|</(p|h\d|li|div|tr)>|<(ul|ol|li)\b[^>]*>", vbLf, RegexOptions.IgnoreCase)
            sText = Net.WebUtility.HtmlDecode(Regex.Replace(sText, "<[^>]*>", ""))
            Return String.Join(vbCrLf, sText.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).
                                             Select(Function(s) s.Trim).Where(Function(s) s <> ""))
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
            Return ""
        End Try
    End Function

End Module
