Imports System.IO
Imports System.Reflection

''' <summary>
''' Gives each test its own copy of the program's runtime folder, as the build ships it.
''' </summary>
Friend Module Runtime

    ''' <summary>
    ''' Copies the runtime folders into a new temporary folder and points the program at it as
    ''' the start does; the database is built from its SQL text on first use.
    ''' </summary>
    Friend Function NewRuntimeFolder() As String
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "pds" & Guid.NewGuid().ToString("N"))
        For Each sName As String In {"Databases", "BackUp", "Patterns", "Styles", "Contents", "Help", "Reprint"}
            CopyFilesAndFolders(New DirectoryInfo(Path.Combine(Path.GetDirectoryName(GetType(Runtime).Assembly.Location), sName)),
                                Directory.CreateDirectory(Path.Combine(sDir, sName)))
        Next
        UseRuntimeFolder(sDir)
        gsReprintPath = sDir & "\Reprint\"
        gsPrintHelpHTML = sDir & "\Help\PrintHelp.htm"
        gsRecentFiles = New String(19) {}
        gActiveCAD.ClearDrawing()
        gsDrawingName = "Drawing 1"
        gbDrawingHasChanged = False
        gbRetailMode = True
        Return sDir
    End Function

    ''' <summary>
    ''' Points the program at the runtime folder sDir, as the start does.
    ''' </summary>
    Friend Sub UseRuntimeFolder(ByVal sDir As String)
        gsSystemPath = sDir
        gsStylesData = "Data Source=" & gsSystemPath & "\Databases\CameoStyles" & gsChartsExt & ";"
        gsGradingData = "Data Source=" & gsSystemPath & "\Databases\CameoGrading" & gsChartsExt & ";"
    End Sub

    ''' <summary>
    ''' Draws a line from (x0, y0) to (x1, y1) in the active drawing.
    ''' </summary>
    Friend Sub DrawLine(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double)
        AddLineBP(New Point2d With {.X = x0, .Y = y0}, New Point2d With {.X = x1, .Y = y1})
    End Sub

    ''' <summary>
    ''' The handles of the entities of the active drawing.
    ''' </summary>
    Friend Function Entities() As List(Of Long)
        Dim lHandle As Long
        Dim found As New List(Of Long)
        Dim bItem As Boolean = gActiveCAD.First(lHandle)
        While bItem
            found.Add(lHandle)
            bItem = gActiveCAD.Next(lHandle)
        End While
        Return found
    End Function

    ''' <summary>
    ''' A left click at the drawing point (x, y), where the engine paints it in the current view.
    ''' </summary>
    Friend Sub ClickAt(ByVal x As Double, ByVal y As Double)
        Dim x0, y0, x1, y1 As Double
        If gActiveCAD.ClientSize.Width < 200 Then gActiveCAD.Size = New Size(800, 600)
        gActiveCAD.GetCurrentZoom(x0, y0, x1, y1)
        Dim w As Integer = gActiveCAD.ClientSize.Width, h As Integer = gActiveCAD.ClientSize.Height
        Dim s As Double = 0.95 * Math.Min(w / Math.Max(x1 - x0, 0.000001), h / Math.Max(y1 - y0, 0.000001))
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, CInt(w / 2 + (x - (x0 + x1) / 2) * s), CInt(h / 2 - (y - (y0 + y1) / 2) * s), 0)
        For Each sName As String In {"OnMouseDown", "OnMouseUp"}
            GetType(CADEngine.NET.CADControl).GetMethod(sName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(gActiveCAD, {e})
        Next
    End Sub

    ''' <summary>
    ''' Runs one statement on the test's database.
    ''' </summary>
    Friend Sub RunSql(ByVal sSql As String)
        Dim cn As New System.Data.SqlServerCe.SqlCeConnection(gsStylesData)
        Dim cmd As New System.Data.SqlServerCe.SqlCeCommand
        cmd.Connection = cn
        cn.Open()
        cmd.CommandText = sSql
        cmd.ExecuteNonQuery()
        cn.Close()
    End Sub

End Module
