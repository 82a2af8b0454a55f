Public Class frmLearn

    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private bIsLoading As Boolean = False
    Private sTutorialsPath As String = gsSystemPath & "\Help\Learning\"

    Private sModule As String = ""
    Private sHelpItem As String = ""
    Private sNodeText As String = ""

    ''' <summary>
    ''' Shows the page's text, in webContents' place: Mono's WebBrowser shows nothing.
    ''' </summary>
    Friend txtContents As TextBox

    Private Sub frmLearn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' Shrink the form to fit smaller screens, leaving a 100 pixel margin; a 1024 wide
            ' display gives a 924 wide form.
            If udtDisplay.Width < 1200 Then
                Me.Width = udtDisplay.Width - 100
            End If

            If udtDisplay.Height < 825 Then
                Me.Height = udtDisplay.Height - 100
            End If

            ' The text box takes webContents' cell (the browser stays on the form, hidden, and is
            ' still sent each page) and the focus, so the tree selects no node by itself on show.
            txtContents = New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True,
                .ScrollBars = ScrollBars.Vertical, .BorderStyle = BorderStyle.None, .BackColor = Color.White,
                .Font = tvContents.Font, .Margin = webContents.Margin}
            TableLayoutPanel2.Controls.Remove(webContents)
            webContents.Visible = False
            Me.Controls.Add(webContents)
            TableLayoutPanel2.Controls.Add(txtContents, 1, 0)
            TableLayoutPanel2.SetRowSpan(txtContents, 2)
            Me.ActiveControl = txtContents

            udtContents.All = True
            LoadLearnControlArrays()
            SetLearnPDSHelpTree()
            tvContents.ExpandAll()

            '   Load the html used for help
            GenerateIndexHelpHTML(sModule, sHelpItem)
            ' Navigate only if generation produced the file; otherwise the page stays blank.
            If (IO.File.Exists(gsHelpHTML)) Then
                webContents.Navigate(gsHelpHTML)
                txtContents.Text = HelpPageText(gsHelpHTML)
                txtContents.Select(0, 0)
                txtContents.Tag = gsHelpHTML
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' Cleared in Finally so the flag is reset even when a load step throws.
            bIsLoading = False
        End Try
    End Sub

    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.ItemClick
        StepProject(-1)
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.ItemClick
        StepProject(1)
    End Sub

    ''' <summary>
    ''' Shows the page of the chosen node; a node without a page (the "Project" folder) leaves
    ''' the page shown.
    ''' </summary>
    Private Sub tvContents_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvContents.AfterSelect
        Try
            sNodeText = e.Node.Text
            Dim sName As String = GetLearnPDSName(sNodeText)
            If sName <> "" Then
                ShowHelpPage(webContents, txtContents, sTutorialsPath & sName)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the project step iStep places on from the chosen one (-1 back, 1 on), staying at
    ''' the first and the last; from a node that is not a step it selects step 1.
    ''' </summary>
    Private Sub StepProject(ByVal iStep As Integer)
        Try
            Dim nodStep As TreeNode = tvContents.SelectedNode
            If nodStep IsNot Nothing AndAlso nodStep.Parent IsNot Nothing AndAlso nodStep.Parent.Text = "Project" Then
                Dim i As Integer = nodStep.Index + iStep
                If i >= 0 AndAlso i < nodStep.Parent.Nodes.Count Then
                    tvContents.SelectedNode = nodStep.Parent.Nodes(i)
                End If
            Else
                For Each nodRoot As TreeNode In tvContents.Nodes
                    For Each nod As TreeNode In nodRoot.Nodes
                        If nod.Text = "Project" AndAlso nod.Nodes.Count > 0 Then
                            tvContents.SelectedNode = nod.Nodes(0)
                            Return
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        Me.Dispose()
    End Sub

End Class
