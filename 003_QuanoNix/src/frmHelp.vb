Imports System.IO

''' <summary>
''' The help window: shows the help index gsHelpHTML, or the page it is given, and keeps its
''' place and size in udtGlobal.formHelp*. gbShowHelp is True while it is open.
''' </summary>
Public Class frmHelp

    Private bLoaded As Boolean = False
    Private sHelpPage As String = ""

    ''' <summary>
    ''' Shows the help page sFile, opening the window if it is not open yet.
    ''' </summary>
    Friend Sub ShowPage(ByVal sFile As String)
        Try
            sHelpPage = sFile
            If Me.Visible Then
                ShowHelpPage(webContents, txtContents, sHelpPage)
            Else
                Me.Show()
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            gbShowHelp = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' A window never placed (0, 0) stays centred.
            If udtGlobal.formHelpWidth > 0 AndAlso udtGlobal.formHelpHeight > 0 Then
                Me.Size = New Size(udtGlobal.formHelpWidth, udtGlobal.formHelpHeight)
            End If
            If udtGlobal.formHelpPt <> Point.Empty Then
                Me.StartPosition = FormStartPosition.Manual
                Me.Location = udtGlobal.formHelpPt
            End If

            If sHelpPage = "" Then
                If Not File.Exists(gsHelpHTML) Then GenerateIndexHelpHTML("", "")
                sHelpPage = gsHelpHTML
            End If
            ShowHelpPage(webContents, txtContents, sHelpPage)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            ' From now on moves and resizes are the user's (the window is placed before Load).
            bLoaded = True
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the window's place and size for UpdatePDSSettings; a minimised or maximised window
    ''' keeps the last normal ones.
    ''' </summary>
    Private Sub frmHelp_Moved(sender As Object, e As EventArgs) Handles Me.LocationChanged, Me.SizeChanged
        Try
            If Not bLoaded OrElse Me.WindowState <> FormWindowState.Normal Then Return
            udtGlobal.formHelpPt = Me.Location
            udtGlobal.formHelpX = Me.Location.X
            udtGlobal.formHelpY = Me.Location.Y
            udtGlobal.formHelpWidth = Me.Width
            udtGlobal.formHelpHeight = Me.Height
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub frmHelp_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        gbShowHelp = False
    End Sub

End Class
