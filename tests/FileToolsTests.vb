Imports System.IO

''' <summary>
''' The file jobs of modFileTools on a drawing made in the test.
''' </summary>
Public Class FileToolsTests

    ''' <summary>
    ''' Two lines are saved as a .pat through the Save As answer and then reopened through frmOpen.
    ''' The space in "shirt one" comes back as an underscore: the file is picked as "shirt_one.pat",
    ''' and the drawing name and the recent list must match that.
    ''' </summary>
    <Fact>
    Public Sub SaveAsPatThenOpenGivesTheSameEntitiesAndListsTheFile()
        Dim sDir As String = NewRuntimeFolder()
        DrawLine(0, 0, 10, 0)
        DrawLine(10, 0, 10, 5)

        WithAnswers(AddressOf SaveFileAs, SaveAs(Path.Combine(sDir, "Patterns", "shirt one.pat"), 1))
        ' Clearing before the open means the two entities counted below can only come from the
        ' file, not from the lines drawn above.
        gActiveCAD.ClearDrawing()
        WithAnswers(AddressOf OpenDrawing, Sub(f)
                                               Dim fOpen As frmOpen = CType(f, frmOpen)
                                               fOpen.ShowFolder(Path.Combine(sDir, "Patterns"))
                                               fOpen.lstFiles.SelectedItem = "shirt_one.pat"
                                               fOpen.btnOpen.PerformClick()
                                           End Sub)

        Assert.Equal(2, Entities().Count)
        Assert.Equal("shirt_one.pat", gsDrawingName)
        Assert.Contains(gsRecentFiles, Function(s) s IsNot Nothing AndAlso s.EndsWith("shirt_one.pat"))
        ' A drawing that was just opened starts out unchanged, even though the drawing had changes
        ' before the save.
        Assert.False(gbDrawingHasChanged)
    End Sub

    ''' <summary>
    ''' Two entries go into the recent list, but "gone.pat" is never written to disk, so the list on
    ''' frmRecent holds one item: the missing file is left out.
    ''' </summary>
    <Fact>
    Public Sub RecentFileChosenOnTheWelcomeFormOpensInTheDrawing()
        Dim sDir As String = NewRuntimeFolder()
        Dim sFile As String = Path.Combine(sDir, "Patterns", "dress.pat")
        DrawLine(0, 0, 10, 0)
        ' The file is written straight through the engine, so no Save As dialog or recent-list
        ' entry is involved before WriteRecentFiles.
        gActiveCAD.SaveLAS(sFile)
        gActiveCAD.ClearDrawing()
        WriteRecentFiles(sFile)
        WriteRecentFiles(Path.Combine(sDir, "Patterns", "gone.pat"))
        Dim fWelcome As frmWelcome = QuanoNix.My.Forms.frmWelcome
        fWelcome.Show()

        fWelcome.btnRecent.PerformClick()
        Dim fRecent As frmRecent = QuanoNix.My.Forms.frmRecent
        Assert.Equal(1, fRecent.lstRecentFiles.Items.Count)
        ' With nothing selected, Open leaves the welcome form alive. Only after item 0 is selected
        ' does the second click load the drawing and dispose frmWelcome.
        fRecent.btnOpen.PerformClick()
        Assert.False(fWelcome.IsDisposed)
        fRecent.lstRecentFiles.SelectedIndex = 0
        fRecent.btnOpen.PerformClick()

        Assert.Single(Entities())
        Assert.Equal("dress.pat", gsDrawingName)
        Assert.True(fWelcome.IsDisposed)
    End Sub

    ''' <summary>
    ''' Save types 2 and 3 add .dxf and .png to the bare name "skirt".
    ''' </summary>
    <Fact>
    Public Sub SaveAsDxfAndPngWriteTheFiles()
        Dim sDir As String = NewRuntimeFolder()
        DrawLine(0, 0, 10, 0)

        WithAnswers(AddressOf SaveFileAs, SaveAs(Path.Combine(sDir, "Patterns", "skirt"), 2))
        WithAnswers(AddressOf SaveFileAs, SaveAs(Path.Combine(sDir, "Patterns", "skirt"), 3))

        Assert.True(File.Exists(Path.Combine(sDir, "Patterns", "skirt.dxf")))
        Assert.True(File.Exists(Path.Combine(sDir, "Patterns", "skirt.png")))

        ' After a new line, a PNG export under another name still leaves the drawing marked as
        ' changed, so the export does not count as saving it.
        DrawLine(0, 5, 10, 5)
        WithAnswers(AddressOf SaveFileAs, SaveAs(Path.Combine(sDir, "Patterns", "skirt two"), 3))
        Assert.True(gbDrawingHasChanged)
    End Sub

    ''' <summary>
    ''' Cancel in Save As leaves the Patterns folder empty, the name at "Drawing 1" and the changed
    ''' flag set.
    ''' </summary>
    <Fact>
    Public Sub CancelledSaveAsWritesNothing()
        Dim sDir As String = NewRuntimeFolder()
        DrawLine(0, 0, 10, 0)

        WithAnswers(AddressOf SaveFileAs, Press("Cancel"))

        Assert.Empty(Directory.GetFiles(Path.Combine(sDir, "Patterns"), "*.*"))
        Assert.Equal("Drawing 1", gsDrawingName)
        Assert.True(gbDrawingHasChanged)
    End Sub

    ''' <summary>
    ''' The answers are used in order. "Yes" answers the save question, the unnamed drawing then
    ''' goes through Save As as cape.pat, and the folder view that opens next is closed. The user
    ''' tool ends at toolNone.
    ''' </summary>
    <Fact>
    Public Sub OpenOnAChangedNewDrawingSavesItThroughSaveAsThenShowsTheFolderView()
        Dim sDir As String = NewRuntimeFolder()
        DrawLine(0, 0, 10, 0)

        WithAnswers(AddressOf QuanoNix.My.Forms.frmMain.mnuOpen.PerformClick, Press("Yes"),
                    SaveAs(Path.Combine(sDir, "Patterns", "cape.pat"), 1), Sub(f) CType(f, frmOpen).Close())

        Assert.True(File.Exists(Path.Combine(sDir, "Patterns", "cape.pat")))
        Assert.Equal(toolNone, glCurrUserTool)
    End Sub

    ''' <summary>
    ''' The drawing has a name and a CurrPath, so a single "Yes" answer saves it to that folder with
    ''' no Save As answer. frmRecent is then shown and must be closed here.
    ''' </summary>
    <Fact>
    Public Sub RecentFilesOnAChangedDrawingAsksAndSavesItFirst()
        Dim sDir As String = NewRuntimeFolder()
        gsDrawingName = "coat.pat"
        udtGlobal.CurrPath = sDir & "\Patterns\"
        DrawLine(0, 0, 10, 0)

        WithAnswers(AddressOf QuanoNix.My.Forms.frmMain.mnuRecent.PerformClick, Press("Yes"))

        Assert.True(File.Exists(Path.Combine(sDir, "Patterns", "coat.pat")))
        Assert.True(QuanoNix.My.Forms.frmRecent.Visible)
        QuanoNix.My.Forms.frmRecent.Close()
    End Sub

    ''' <summary>
    ''' After "Yes" the drawing is empty, the status bar shows "Drawing 1" again and the changed
    ''' flag is cleared.
    ''' </summary>
    <Fact>
    Public Sub NewDrawingAfterAChangeAsksAndClears()
        NewRuntimeFolder()
        gsDrawingName = "coat.pat"
        DrawLine(0, 0, 10, 0)

        WithAnswers(AddressOf ClearCurrentDrawing, Press("Yes"))

        Assert.True(gActiveCAD.IsDrawingEmpty())
        Assert.Equal("Drawing Name:  Drawing 1", QuanoNix.My.Forms.frmPatterns.sbDrawingName.Caption)
        Assert.False(gbDrawingHasChanged)
    End Sub

    ''' <summary>
    ''' One line is on the cut layer and one on the stitch layer, and the stitch layer is hidden.
    ''' After CutDrawing one entity remains, and it sits on SmallPiecesLayer. So the hidden layer's
    ''' line is erased and the kept line ends up there. The DXF is written to Patterns\CutFiles
    ''' under the drawing's name.
    ''' </summary>
    <Fact>
    Public Sub CutFileErasesHiddenLayersAndWritesTheDxf()
        Dim sDir As String = NewRuntimeFolder()
        gsDrawingName = "vest.pat"
        gActiveCAD.SetLayer(-1, CutLineLayer)
        DrawLine(0, 0, 10, 0)
        gActiveCAD.SetLayer(-1, StitchLineLayer)
        DrawLine(0, 1, 10, 1)
        gActiveCAD.SetLayerDisplay(StitchLineLayer, False)

        WithAnswers(AddressOf CutDrawing, Press("OK"))

        Dim lines As List(Of Long) = Entities()
        Assert.Single(lines)
        Assert.Equal(SmallPiecesLayer, CInt(gActiveCAD.GetLayer(lines(0))))
        Assert.True(File.Exists(Path.Combine(sDir, "Patterns", "CutFiles", "vest.dxf")))
    End Sub

    ''' <summary>
    ''' Both selected lines become a single symbol entity on layer 88. CheckBlocks then reports true
    ''' and CheckForAllBlocks false.
    ''' </summary>
    <Fact>
    Public Sub LayoutBlockGroupsTheSelection()
        NewRuntimeFolder()
        DrawLine(0, 0, 10, 0)
        DrawLine(10, 0, 10, 5)
        gActiveCAD.SelectAll()

        CreateLayoutBlocks()

        Dim blocks As List(Of Long) = Entities()
        Assert.Single(blocks)
        Assert.Equal(damKindSymbol, CInt(gActiveCAD.GetKind(blocks(0))))
        Assert.Equal(88, CInt(gActiveCAD.GetLayer(blocks(0))))
        Assert.True(CheckBlocks())
        Assert.False(CheckForAllBlocks())
    End Sub

    ''' <summary>
    ''' Print marks are off and FileExt is empty. The two questions are answered No, then Yes. The
    ''' copy named after the drawing stays in Reprint, none is left in Contents, and PrintHelp.htm
    ''' exists in Help.
    ''' </summary>
    <Fact>
    Public Sub PrintKeepsTheCopyInTheReprintFolderAndRemovesTheContentsCopy()
        Dim sDir As String = NewRuntimeFolder()
        udtPrint.PrintMarks = False
        udtGlobal.FileExt = ""
        DrawLine(0, 0, 10, 0)

        WithAnswers(AddressOf PrintDrawing, Press("No"), Press("Yes"))

        Assert.True(File.Exists(Path.Combine(sDir, "Reprint", "Drawing 1.pat")))
        Assert.False(File.Exists(Path.Combine(sDir, "Contents", "Drawing 1.pat")))
        Assert.True(File.Exists(Path.Combine(sDir, "Help", "PrintHelp.htm")))
    End Sub

End Class
