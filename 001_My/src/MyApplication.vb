Imports DevExpress.Skins
Imports CameoLYT7

Namespace My
    Partial Friend Class MyApplication
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Goes into the styles and grading connection strings as their password; the materials
            ' string carries none.
            Dim sRegCode As String = ""
            Dim iPassword As Integer

            Try

                'Store program name
                udtGlobal.Program = "Cameo7"
                udtGlobal.CameoModule = 10

                'Set release mode
                gbReleaseMode = True

                'Load all custom skins
                SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.BonusSkins).Assembly)
                SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.OfficeSkins).Assembly)

                'Enable skins for the application
                SkinManager.EnableFormSkins()
                SkinManager.EnableFormSkinsIfNotVista()
                SkinManager.EnableMdiFormSkins()

                'Get Password codes
                GetCodes(sRegCode, iPassword)

                'Charts data
                gsStylesData = "Data Source=" & gsSystemPath & "\Databases\CameoStyles" & gsChartsExt & ";" & "Password=" & sRegCode & ";"

                'Grading
                gsGradingData = "Data Source=" & gsSystemPath & "\Databases\CameoGrading" & gsChartsExt & ";" & "Password=" & sRegCode & ";"

                'Materials data
                gsMaterialsData = "Data Source=" & gsSystemPath & "\Databases\CameoMaterials" & gsChartsExt

                'Initial splash form
                With frmSplash
                    ' Shown before settings load so it stays visible while they load and the
                    ' program starts.
                    .Show()
                    Application.DoEvents()
                End With

                'Get the system culture
                GetCurrentCulture()

                'Load all settings
                Global.QuanoNix.Settings.LoadSettings()

                'Start the program
                StartProgram()

            Catch ex As Exception
                Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
                ' The exception stops here; startup is cancelled so the main form is not created.
                GeneralError(sProcName, ex)
                e.Cancel = True
            End Try
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Dim oTrace As New System.Diagnostics.StackTrace(e.Exception, True)
            ' Frame 0 is the innermost frame, where the exception was thrown.
            Dim oFrame As System.Diagnostics.StackFrame = oTrace.GetFrame(0)
            Dim sLine As String, oMeth As System.Reflection.MethodBase
            Dim sProcName As String

            ' Get the line number from the stack frame
            sLine = oTrace.GetFrame(0).GetFileLineNumber().ToString()

            ' Get the method information from the stack frame
            oMeth = oFrame.GetMethod()

            sProcName = "Method: " & oMeth.Name & Environment.NewLine & " Line: " & sLine
            GeneralError(sProcName, e.Exception)

            ' Setting this to False keeps the program running after the error is reported instead
            ' of letting the application framework close it.
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
