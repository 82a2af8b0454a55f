' A floating, always-on-top docker form that drives selection and un-align commands on the active
' CAD object. On load it restores a saved screen position or centres itself. Check buttons switch
' the CAD selection tool. Enter or the Apply button runs the un-align routine, with Enter acting
' only when the current user tool is 2260. Escape returns to the plain selection tool and disposes
' the form.
Imports CADEngineCameo
Public Class frmDockerMS
    ''' <summary>
    ''' Starts True so check-button events raised while controls initialise are ignored; Load clears
    ''' it in Finally, even when loading fails.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Private Sub frmDockerMS_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Call CloseDocker()
    End Sub

    Private Sub frmDockerMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        bIsLoading = True
        Try
            gbShowDocker = True
            bIsLoading = True
            Me.Hide()
            Me.SuspendLayout()
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.WindowState = FormWindowState.Normal
            Me.TopMost = True

            ' The form centres itself when both saved coordinates are zero, or when X lies within
            ' 200 of udtDisplay.Width; for example, with a width of 1920 a saved X of 1800 exceeds
            ' 1720, so the form centres.
            If udtGlobal.formDockerPt.X = 0 And udtGlobal.formDockerPt.Y = 0 Then
                Me.StartPosition = FormStartPosition.CenterScreen
            Else
                If udtGlobal.formDockerPt.X > udtDisplay.Width - 200 Then
                    Me.StartPosition = FormStartPosition.CenterScreen
                Else
                    Me.Location = udtGlobal.formDockerPt
                End If

            End If

            Me.ResumeLayout()
            Me.Show()

        Catch ex As Exception
            Call GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    Private Sub frmDocker_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar
            Case Chr(13)
                ' Enter runs the un-align routine only for tool 2260; for any other tool it does
                ' nothing.
                Select Case glCurrUserTool
                    Case 2260
                        Call UnAlignEvent()
                End Select

            Case Chr(27)
                ' Escape restores the plain selection tool and clears the command label before the
                ' form is disposed.
                gActiveCAD.SelectionTool()
                lblCmd.Text = ""
                Me.Dispose()

        End Select
    End Sub
    Private Sub cmdUAApply_Click(sender As Object, e As EventArgs) Handles cmdUAApply.Click
        Call UnAlignEvent()
    End Sub
    Private Sub UAButtons(sender As Object, e As EventArgs) Handles cmdUA2.Click, cmdUA1.Click, cmdUA0.Click
        If bIsLoading = True Then Exit Sub
        Dim _iButton As Integer
        Dim _Button As DevExpress.XtraEditors.CheckButton = DirectCast(sender, DevExpress.XtraEditors.CheckButton)
        If _Button IsNot Nothing Then
            ' Tags 0, 1 and 2 select the object, crossing and window tools; any other tag does
            ' nothing.
            _iButton = CInt(_Button.Tag)
            Select Case _iButton
                Case 0
                    gActiveCAD.SelectObjectTool()
                Case 1
                    gActiveCAD.SelectCrossingTool()
                Case 2
                    gActiveCAD.SelectWindowTool()
            End Select
        End If
    End Sub
    Private Sub btnMSCopy_Click(sender As Object, e As EventArgs) Handles btnMSCopy.Click
        Try
            txtCopyLength.Caption = "Length:"
            ' Both copy buttons load gdPasteLength; only the caption differs, Length here and
            ' Angle in the angle handler.
            txtCopyLength.EditValue = gdPasteLength.ToString

        Catch ex As Exception

            Call GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try
    End Sub

    Private Sub btnMACopy_Click(sender As Object, e As EventArgs) Handles btnMACopy.Click
        Try
            txtCopyLength.Caption = "Angle:"
            txtCopyLength.EditValue = gdPasteLength.ToString

        Catch ex As Exception

            Call GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try
    End Sub
End Class
