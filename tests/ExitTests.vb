Imports System.IO

''' <summary>
''' ExitCameo from the retail program (asks about a changed drawing) and from any other (saves and
''' ends at once). Ending stops the process, so that branch runs in a child test process.
''' </summary>
Public Class ExitTests

    Private Const ChildFolder As String = "PDS_EXIT_FOLDER"

    ''' <summary>
    ''' A test that runs only in the child process that ExitSavesTheSettingsAndEnds starts.
    ''' </summary>
    Public Class ChildProcessFactAttribute
        Inherits FactAttribute

        Public Sub New()
            If Environment.GetEnvironmentVariable(ChildFolder) Is Nothing Then Skip = "runs in a child process"
        End Sub
    End Class

    <Fact>
    Public Sub ExitWithAChangedDrawingAsksAndCancelKeepsTheProgramOpen()
        NewRuntimeFolder()
        DrawLine(0, 0, 10, 0)
        glCurrUserTool = 2088

        WithAnswers(AddressOf ExitCameo, Press("Cancel"))

        Assert.False(gbProgramClosing)
        Assert.Equal(toolNone, glCurrUserTool)
    End Sub

    <Fact>
    Public Sub ExitSavesTheSettingsAndEnds()
        Dim sDir As String = NewRuntimeFolder()
        Dim psi As New ProcessStartInfo("mono", """" & Environment.GetCommandLineArgs()(0) & """ """ & GetType(ExitTests).Assembly.Location &
                                        """ -noappdomain -method Tests.ExitTests.ExitInTheChildProcess") With {.UseShellExecute = False}
        psi.EnvironmentVariables(ChildFolder) = sDir

        Using p As Process = Process.Start(psi)
            Assert.True(p.WaitForExit(60000))
            Assert.Equal(0, p.ExitCode)
        End Using
        udtGlobal.LastSavePath = ""
        Settings.LoadSettings()

        Assert.Equal(sDir & "\Patterns\Coats", udtGlobal.LastSavePath)
        Assert.True(File.Exists(Path.Combine(sDir, "BackUp", "CameoStyles.sdf")))
    End Sub

    <ChildProcessFact>
    Public Sub ExitInTheChildProcess()
        Dim sDir As String = Environment.GetEnvironmentVariable(ChildFolder)
        UseRuntimeFolder(sDir)
        Settings.LoadSettings()
        gbRetailMode = False
        udtGlobal.LastSavePath = sDir & "\Patterns\Coats"

        ExitCameo()

        Assert.True(False, "ExitCameo returned")
    End Sub

End Class
