Imports System.IO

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
        For Each sName As String In {"Databases", "BackUp", "Patterns", "Styles", "Contents", "Help"}
            CopyFilesAndFolders(New DirectoryInfo(Path.Combine(Path.GetDirectoryName(GetType(Runtime).Assembly.Location), sName)),
                                Directory.CreateDirectory(Path.Combine(sDir, sName)))
        Next
        gsSystemPath = sDir
        gsStylesData = "Data Source=" & gsSystemPath & "\Databases\CameoStyles" & gsChartsExt & ";"
        Return sDir
    End Function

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
