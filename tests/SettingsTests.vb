Imports System.IO

''' <summary>
''' The start and the settings jobs of Settings.vb, on a copy of the shipped database.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' Runs the start through reflection on a fresh runtime folder, then checks the values it
    ''' leaves behind: the units, a colour, the size range, the save timer, the visible main window
    ''' with the patterns window inside it, and the layer that a newly drawn line lands on.
    ''' </summary>
    <Fact>
    Public Sub StartLoadsTheShippedDatabaseAndShowsTheMainWindow()
        Dim sDir As String = NewRuntimeFolder()
        ' Cleared first, so the size assertions below pass only if the start fills udtSizeRange
        ' again, not because an earlier test in the same process left it set.
        udtSizeRange = Nothing
        Dim app As New Global.My.MyApplication()
        ' MyApplication_Startup is not public, so it is found by reflection and invoked with the
        ' application as sender and an empty command line.
        Dim startup = GetType(Global.My.MyApplication).GetMethod("MyApplication_Startup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        startup.Invoke(app, {app, New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New List(Of String)))})

        Dim fMain = QuanoNix.My.Forms.frmMain
        Dim fPatterns = QuanoNix.My.Forms.frmPatterns
        ' UseRuntimeFolder points the connection string at this copy, so this file has to exist in
        ' the new folder by the time the start has finished.
        Assert.True(File.Exists(Path.Combine(sDir, "Databases", "CameoStyles.sdf")))
        Assert.Equal("in", udtGlobal.sUnits)
        Assert.Equal(Color.DarkBlue.ToArgb, objCameo.SEColor.ToArgb)
        Assert.Equal({"6", "8", "10", "12", "14", "16"}, udtSizeRange.Sizes)
        Assert.Equal(6, udtSizeRange.SizeCount)
        Assert.Equal(2, udtSizeRange.iBaseSize)
        ' 1200000 ms is 20 minutes between backup ticks.
        Assert.Equal(1200000, fMain.TimerSave.Interval)
        Assert.True(fMain.TimerSave.Enabled)
        Assert.True(fMain.Visible)
        Assert.Same(fMain, fPatterns.MdiParent)
        Assert.Equal("Drawing Name:  Drawing 1", fPatterns.sbDrawingName.Caption)
        Assert.Equal("Sew Lines", fMain.sbcboType.EditValue)
        ' The line from (0,0) to (1,0) becomes the last entity, so its layer has to match the "Sew
        ' Lines" entry shown in the type combo.
        DrawLine(0, 0, 1, 0)
        Assert.Equal(ePatLayer.SewLine, CType(gActiveCAD.GetLayer(Entities().Last()), ePatLayer))
        ' The main form is a shared default instance, so its timer is stopped to keep it from
        ' ticking during later tests.
        fMain.TimerSave.Stop()
    End Sub

    ''' <summary>
    ''' Calls the backup tick directly on a drawing that has no name and checks that the backup
    ''' holds both the database folder and the drawing.
    ''' </summary>
    <Fact>
    Public Sub TheBackupTimerCopiesTheFoldersAndSavesAnUnnamedDrawingAsDrawing1()
        Dim sDir As String = NewRuntimeFolder()
        udtGlobal.DefaultFolder = ""
        gsBackUpPath = sDir & "\BackUp\"
        ' The empty name is the case under test; the tick must then save the drawing under
        ' "Drawing 1".
        gsDrawingName = ""
        DrawLine(0, 0, 10, 0)

        ' TimerSave_Tick is private; invoking it through reflection with a null sender runs one
        ' backup at once instead of waiting out the interval.
        GetType(frmMain).GetMethod("TimerSave_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(QuanoNix.My.Forms.frmMain, {Nothing, EventArgs.Empty})

        Assert.True(File.Exists(Path.Combine(sDir, "BackUp", "Databases", "CameoStyles.sql")))
        Assert.True(File.Exists(Path.Combine(sDir, "BackUp", "Drawing 1.pat")))
    End Sub

    ''' <summary>
    ''' Writes Units = 1 into the settings row with ID 0, then reloads: the unit factor becomes
    ''' 2.54, RoundUnits becomes 1 and the units label becomes "cm".
    ''' </summary>
    <Fact>
    Public Sub UnitsOneGivesCentimetres()
        NewRuntimeFolder()
        RunSql("UPDATE Settings SET Units = 1 WHERE ID = 0")

        Settings.LoadSettings()

        Assert.Equal(2.54, udtGlobal.dUnits)
        Assert.Equal(1, udtGlobal.RoundUnits)
        Assert.Equal("cm", udtGlobal.sUnits)
    End Sub

    ''' <summary>
    ''' Round trip: values set in memory are saved, overwritten in memory, then loaded back, so each
    ''' assert can only pass through the database.
    ''' </summary>
    <Fact>
    Public Sub UpdateSettingsWritesWhatLoadSettingsReadsAndKeepsABackup()
        Dim sDir As String = NewRuntimeFolder()
        Settings.LoadSettings()
        udtGlobal.LastSavePath = sDir & "\Patterns\Shirts"
        udtPrint.PrintMarks = True
        udtPrint.LineWidth = 3

        Settings.UpdateSettings()
        udtGlobal.LastSavePath = ""
        udtPrint.PrintMarks = False
        udtPrint.LineWidth = 0
        Settings.LoadSettings()

        Assert.Equal(sDir & "\Patterns\Shirts", udtGlobal.LastSavePath)
        Assert.True(udtPrint.PrintMarks)
        Assert.Equal(3, udtPrint.LineWidth)
        ' A copy of the database must be left in BackUp after UpdateSettings.
        Assert.True(File.Exists(Path.Combine(sDir, "BackUp", "CameoStyles.sdf")))
    End Sub

    ''' <summary>
    ''' Saves a red colour and a width of 5 first, so the reset has stored values to overwrite.
    ''' </summary>
    <Fact>
    Public Sub FactorySettingsResetsAndSavesTheColoursAndWidths()
        NewRuntimeFolder()
        Settings.LoadSettings()
        objCameo.CEColor = Color.Red
        objCameo.CEWidth = 5
        Settings.UpdatePDSSettings()

        Settings.FactorySettings()
        ' Red is set again after the reset, so the assert shows that LoadPDSSettings reads the
        ' reset colour back from storage.
        objCameo.CEColor = Color.Red
        Settings.LoadPDSSettings()

        Assert.Equal(Color.DarkOliveGreen.ToArgb, objCameo.CEColor.ToArgb)
        Assert.Equal(0, objCameo.CEWidth)
        Assert.Equal(Color.DarkBlue.ToArgb, Obj.Color.ToArgb)
        Assert.Equal(14, Obj.Type)
    End Sub

    <Fact>
    Public Sub ClearRecentFilesBlanksAMissingFile()
        Dim sDir As String = NewRuntimeFolder()
        Dim sKept As String = Path.Combine(sDir, "Patterns", "kept.pat")
        File.WriteAllText(sKept, "")
        gsRecentFiles(0) = sKept
        gsRecentFiles(1) = Path.Combine(sDir, "Patterns", "gone.pat")

        ClearRecentFiles()
        ' Slot 0 is blanked, so the first assert passes only if GetRecentFiles restores the kept
        ' path; the missing file's slot must come back empty.
        gsRecentFiles(0) = ""
        GetRecentFiles()

        Assert.Equal(sKept, gsRecentFiles(0))
        Assert.Equal("", gsRecentFiles(1))
    End Sub

    ''' <summary>
    ''' With the settings row deleted, the units still follow the iUnits already set (1 gives "cm"),
    ''' and the load goes on to the colours, which turn SEColor from Red back to DarkBlue.
    ''' </summary>
    <Fact>
    Public Sub NoSettingsRowKeepsTheEarlierValuesAndTheLoadGoesOn()
        NewRuntimeFolder()
        RunSql("DELETE FROM Settings")
        udtGlobal.iUnits = 1
        objCameo.SEColor = Color.Red

        Settings.LoadSettings()

        Assert.Equal("cm", udtGlobal.sUnits)
        Assert.Equal(Color.DarkBlue.ToArgb, objCameo.SEColor.ToArgb)
    End Sub

End Class
