Imports System.Globalization
Imports System.Threading

Namespace CameoLYT7

    ''' <summary>
    ''' The steps of the program's start that MyApplication_Startup calls.
    ''' </summary>
    Module modStartup

        ''' <summary>
        ''' The databases carry no password, so both codes stay empty.
        ''' </summary>
        Friend Sub GetCodes(ByRef sRegCode As String, ByRef iPassword As Integer)
            sRegCode = ""
            iPassword = 0
        End Sub

        ''' <summary>
        ''' Runs the program in the culture the system is set to.
        ''' </summary>
        Friend Sub GetCurrentCulture()
            Thread.CurrentThread.CurrentCulture = CultureInfo.InstalledUICulture
            Thread.CurrentThread.CurrentUICulture = CultureInfo.InstalledUICulture
        End Sub

        ''' <summary>
        ''' Sets the working folders and the retail mode, loads the company record and shows the main window; the
        ''' splash closes once the main window is up.
        ''' </summary>
        Friend Sub StartProgram()
            Try
                gsBackUpPath = gsSystemPath & "\BackUp\"
                gsReprintPath = gsSystemPath & "\Reprint\"
                gsPrintHelpHTML = gsSystemPath & "\Help\PrintHelp.htm"
                gsHelpHTML = gsSystemPath & "\Help\HelpIndex.htm"
                udtGlobal.ProgramTitle = udtGlobal.Program
                gbRetailMode = True

                LoadCompanyInfo()

                Dim fMain As Form = Global.QuanoNix.My.Forms.frmMain
                'QuanoNix cannot see CameoMLB7: the start gives the main window the command that opens the style screen
                Global.QuanoNix.My.Forms.frmMain.mnuTools.DropDownItems.Add("Style Design", Nothing, Sub() Global.CameoMLB7.My.Forms.frmStyle.Show())
                AddHandler fMain.Shown, Sub() frmSplash.Close()
                fMain.Show()

            Catch ex As Exception
                GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
            End Try
        End Sub

    End Module

End Namespace
