Imports System.IO

''' <summary>
''' Learning pattern design (frmLearn), the help index and the help window (frmHelp). Mono's
''' WebBrowser keeps no Url, so a page is checked by the text box that shows it: its Tag holds the
''' file sent to the browser and its Text the page's text.
''' </summary>
Public Class HelpTests

    ''' <summary>
    ''' Opens frmLearn on a new runtime folder, runs the test on it and closes it.
    ''' </summary>
    Private Shared Sub WithLearn(ByVal test As Action(Of frmLearn, String))
        ' gsHelpHTML is set before the settings load and the form shows, so the index and pages
        ' are taken from this runtime folder's Help directory.
        Dim sDir As String = NewRuntimeFolder()
        gsHelpHTML = sDir & "\Help\HelpIndex.htm"
        Settings.LoadSettings()
        Dim fLearn As frmLearn = QuanoNix.My.Forms.frmLearn
        Try
            WithAnswers(Sub() fLearn.Show())
            WithAnswers(Sub() test(fLearn, sDir))
        Finally
            fLearn.btnDone.PerformClick()
        End Try
    End Sub

    ''' <summary>
    ''' The walk is depth-first, each node before its children, so the list follows the tree from
    ''' top to bottom. The recursion ends at nodes whose Nodes collection is empty.
    ''' </summary>
    Private Shared Function AllNodes(ByVal nodes As TreeNodeCollection) As List(Of TreeNode)
        Dim found As New List(Of TreeNode)
        For Each nod As TreeNode In nodes
            found.Add(nod)
            found.AddRange(AllNodes(nod.Nodes))
        Next
        Return found
    End Function

    ''' <summary>
    ''' First throws when no node has the text, so a renamed step fails the test here.
    ''' </summary>
    Private Shared Function NodeOf(ByVal fLearn As frmLearn, ByVal sText As String) As TreeNode
        Return AllNodes(fLearn.tvContents.Nodes).First(Function(n) n.Text = sText)
    End Function

    <Fact>
    Public Sub ChoosingANodeShowsTheShippedPageGetLearnPDSNameGives()
        WithLearn(Sub(fLearn, sDir)
                      ' Every node that has a page name must send Learning\<name> to the browser
                      ' and put text in the box.
                      For Each nod As TreeNode In AllNodes(fLearn.tvContents.Nodes).Where(Function(n) GetLearnPDSName(n.Text) <> "")
                          fLearn.tvContents.SelectedNode = nod
                          Assert.Equal(sDir & "\Help\Learning\" & GetLearnPDSName(nod.Text), fLearn.txtContents.Tag)
                          Assert.NotEqual("", fLearn.txtContents.Text)
                      Next
                      ' Comparing against a one-item array means "Project" is the only node
                      ' without a page.
                      Assert.Equal({"Project"}, AllNodes(fLearn.tvContents.Nodes).Where(Function(n) GetLearnPDSName(n.Text) = "").Select(Function(n) n.Text).ToArray())

                      fLearn.tvContents.SelectedNode = NodeOf(fLearn, "12: Add Grainlines")
                      Assert.Equal("12: Add Grainlines", fLearn.txtContents.Text)
                  End Sub)
    End Sub

    ''' <summary>
    ''' From step 11, Next goes to PDS12.htm and then to 13. A third Next still shows "13: Print
    ''' Patterns", so Next does not go past the last step. Previous then goes back to 12.
    ''' </summary>
    <Fact>
    Public Sub NextAndPreviousStepThroughTheProjectSteps()
        WithLearn(Sub(fLearn, sDir)
                      fLearn.tvContents.SelectedNode = NodeOf(fLearn, "11: Add Drill Holes")

                      fLearn.btnNext.PerformClick()
                      Assert.Equal(sDir & "\Help\Learning\PDS12.htm", fLearn.txtContents.Tag)
                      fLearn.btnNext.PerformClick()
                      fLearn.btnNext.PerformClick()
                      Assert.Equal("13: Print Patterns", fLearn.txtContents.Text)
                      fLearn.btnPrevious.PerformClick()
                      Assert.Equal("12: Add Grainlines", fLearn.txtContents.Text)
                  End Sub)
    End Sub

    ''' <summary>
    ''' The index is the first page shown. Every node's trimmed text appears in the file and in the
    ''' box. Each node with a page is linked as "Learning/&lt;name&gt;", with a forward slash and
    ''' quotes.
    ''' </summary>
    <Fact>
    Public Sub TheIndexShownFirstNamesEveryTopicWithItsPage()
        WithLearn(Sub(fLearn, sDir)
                      Dim sIndex As String = File.ReadAllText(gsHelpHTML)

                      Assert.Equal(gsHelpHTML, fLearn.txtContents.Tag)
                      For Each nod As TreeNode In AllNodes(fLearn.tvContents.Nodes)
                          Assert.Contains(nod.Text.Trim, sIndex)
                          Assert.Contains(nod.Text.Trim, fLearn.txtContents.Text)
                          If GetLearnPDSName(nod.Text) <> "" Then Assert.Contains("""Learning/" & GetLearnPDSName(nod.Text) & """", sIndex)
                      Next
                  End Sub)
    End Sub

    ''' <summary>
    ''' gbShowHelp follows the window: it is true while frmHelp is shown and false once it closes.
    ''' </summary>
    <Fact>
    Public Sub HelpWindowPlaceIsSavedAndReadBack()
        Dim sDir As String = NewRuntimeFolder()
        gsHelpHTML = sDir & "\Help\HelpIndex.htm"
        Settings.LoadSettings()
        Dim fHelp As frmHelp = QuanoNix.My.Forms.frmHelp
        WithAnswers(Sub() fHelp.Show())
        Assert.True(gbShowHelp)
        Assert.Equal(gsHelpHTML, fHelp.txtContents.Tag)
        fHelp.Location = New Point(150, 120)
        fHelp.Size = New Size(640, 480)
        fHelp.Close()
        Assert.False(gbShowHelp)

        Settings.UpdatePDSSettings()
        ' The four saved fields are zeroed before LoadPDSSettings, so the place checked below can
        ' only have come from the settings that were written.
        udtGlobal.formHelpX = 0 : udtGlobal.formHelpY = 0 : udtGlobal.formHelpWidth = 0 : udtGlobal.formHelpHeight = 0
        Settings.LoadPDSSettings()
        ' frmHelp is fetched again because the one closed above is disposed, and My.Forms gives a
        ' new instance in its place.
        fHelp = QuanoNix.My.Forms.frmHelp
        Try
            WithAnswers(Sub() fHelp.Show())

            Assert.Equal(New Point(150, 120), fHelp.Location)
            Assert.Equal(New Size(640, 480), fHelp.Size)
        Finally
            fHelp.Close()
        End Try
    End Sub

End Class
