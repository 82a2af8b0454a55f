''' <summary>
''' A tape-measure calculator window with two independent rows, each pairing two lengths taken from
''' the current CAD selection and combining them with add, subtract, multiply or divide. The measure
''' buttons send their Tag to TapeMeasureEvent, which fills one empty text box with the rounded
''' entity length and records the row in TMObjectIndex. The sign buttons then compute that row's
''' answer into lblTM0 or lblTM1, and the copy buttons pass the answer to txtCopyLength. Closing the
''' form or pressing Done resets the global tool, stores the window position, saves settings and
''' disposes the form.
''' </summary>
Public Class frmTapeMeas
    ''' <summary>
    ''' Row selector shared by the handlers: 0 means txtTM0/txtTM1 with the answer in lblTM0, and 1
    ''' means txtTM2/txtTM3 with the answer in lblTM1.
    ''' </summary>
    Dim TMObjectIndex As Integer = 0
    Dim bIsloading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim srcBtn As DevExpress.XtraEditors.SimpleButton
    Dim bReturnVal As Boolean = False

    Private Sub frmTapeMeas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs the same shutdown steps as btnTMDone_Click, so the position and settings are saved
        ' however the window is closed.
        glCurrUserTool = toolNone
        udtGlobal.formTapeMeasPt = Location
        Call UpdatePDSSettings()

        Dispose()
    End Sub

    Private Sub frmTapeMeas_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' A stored coordinate of zero or less falls back to a default, so a saved point of (0,
            ' 350) opens the form at (700, 350).
            If udtGlobal.formTapeMeasPt.X <= 0 Then udtGlobal.formTapeMeasPt.X = 700
            If udtGlobal.formTapeMeasPt.Y <= 0 Then udtGlobal.formTapeMeasPt.Y = 200
            Location = udtGlobal.formTapeMeasPt
            txtTM0.Focus()
            TopMost = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    Private Sub btnTM0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTM0.Click, btnTM1.Click, btnTM2.Click, btnTM3.Click
        srcBtn = CType(sender, DevExpress.XtraEditors.SimpleButton)
        If Not bIsloading And srcBtn IsNot Nothing Then
            ' Tag is an Object and is converted to Integer here; TapeMeasureEvent acts only on the
            ' values 1 to 4.
            Call TapeMeasureEvent(srcBtn.Tag)
        End If
    End Sub
    Private Sub cmdTMSignButtons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            TMSign0.Click, TMSign1.Click, TMSign2.Click, TMSign3.Click, _
            TMSign4.Click, TMSign5.Click, TMSign6.Click, TMSign7.Click

        Dim dTemp1 As Double = 0
        Dim dTemp2 As Double = 0
        Dim dAnsw As Double = 0

        Try
            srcBtn = CType(sender, DevExpress.XtraEditors.SimpleButton)
            If srcBtn IsNot Nothing Then
                Dim iTag As Integer = srcBtn.Tag
                If Not bIsloading Then
                    ' Tags 0–3 are the operators for row 0 and tags 4–7 are the same four
                    ' operators for row 1, so the tag sets both the row and, below, the operation.
                    Select Case CInt(srcBtn.Tag)
                        Case 0 To 3
                            TMObjectIndex = 0
                        Case 4 To 7
                            TMObjectIndex = 1
                    End Select
                End If
                Select Case TMObjectIndex
                    Case 0
                        ' Both operands of the row must be present. Otherwise a message is shown
                        ' and the method exits, leaving the previous answer in place.
                        If txtTM0.Text = "" Or txtTM1.Text = "" Then
                            sMsg = My.Resources.str1420
                            iResponse = CustomBox(sMsg, vbOKOnly)

                            Exit sub
                        Else
                            ' CDbl raises an error on non-numeric text; the Catch below logs it
                            ' without showing a dialog.
                            dTemp1 = CDbl(txtTM0.Text)
                            dTemp2 = CDbl(txtTM1.Text)
                        End If
                    Case 1
                        If txtTM2.Text = "" Or txtTM3.Text = "" Then
                            sMsg = My.Resources.str1421
                            iResponse = CustomBox(sMsg, vbOKOnly)

                            Exit Sub
                        Else
                            dTemp1 = CDbl(txtTM2.Text)
                            dTemp2 = CDbl(txtTM3.Text)
                        End If
                End Select
                ' For example, tag 6 on row 1 with 12 and 3 multiplies them to give 36.
                Select Case iTag
                    Case 0, 4
                        dAnsw = dTemp1 + dTemp2
                    Case 1, 5
                        dAnsw = dTemp1 - dTemp2
                    Case 2, 6
                        dAnsw = dTemp1 * dTemp2
                    Case 3, 7
                        ' A zero divisor gives an infinite or NaN Double rather than an exception.
                        dAnsw = dTemp1 / dTemp2
                End Select
                ' Format returns text with at most three decimals, and that text is converted back
                ' to Double. For example, 10 / 3 becomes "3.333", which becomes 3.333.
                dAnsw = Format(dAnsw, "0.###")
                Select Case TMObjectIndex
                    Case 0
                        lblTM0.Text = dAnsw.ToString
                    Case 1
                        lblTM1.Text = dAnsw.ToString
                End Select
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    Private Sub cmdTMClear0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTMClear0.Click
        txtTM0.Text = ""
        txtTM1.Text = ""
        lblTM0.Text = ""
        txtTM0.BackColor = System.Drawing.Color.White
        txtTM1.BackColor = System.Drawing.Color.White
        ' Besides emptying row 0, clearing deselects everything in the active CAD document, so the
        ' next measurement starts from a fresh selection.
        bReturnVal = gActiveCAD.DeSelectAll
    End Sub

    Private Sub cmdTMClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTMClear1.Click
        Dim bRetVal As Boolean = False

        txtTM2.Text = ""
        txtTM3.Text = ""
        lblTM1.Text = ""
        txtTM2.BackColor = System.Drawing.Color.White
        txtTM3.BackColor = System.Drawing.Color.White
        ' Row 1 counterpart of cmdTMClear0_Click.
        bRetVal = gActiveCAD.DeSelectAll
    End Sub

    Private Sub btnTMDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTMDone.Click
        ' Same sequence as frmTapeMeas_FormClosing.
        glCurrUserTool = toolNone
        udtGlobal.formTapeMeasPt = Location
        Call UpdatePDSSettings()

        Dispose()
    End Sub

    ''' <summary>
    ''' Reads the selected entity's length into the text box chosen by senderTag. It does nothing if
    ''' that box already holds a value, so a row has to be cleared before it can be measured again.
    ''' </summary>
    Private Sub TapeMeasureEvent(ByVal senderTag As Integer)
        Dim dResult As Double = 0.0#

        Try
            ' Without a selection, GetEntityLength has nothing to measure, so the user is told and
            ' no box changes.
            If Not gActiveCAD.IsAnythingSelected Then
                sMsg = My.Resources.str1420
                iResponse = CustomBox(sMsg, vbOKOnly)
                Exit Sub
            End If

            Select Case senderTag
                Case 1
                    If txtTM0.Text = "" Then
                        dResult = GetEntityLength()
                        ' The length is rounded to udtGlobal.RoundUnits decimals. For example,
                        ' 12.34567 with RoundUnits = 2 is stored as "12.35".
                        txtTM0.Text = Math.Round(dResult, udtGlobal.RoundUnits).ToString
                        TMObjectIndex = 0
                    End If
                Case 2
                    If txtTM1.Text = "" Then
                        dResult = GetEntityLength()
                        txtTM1.Text = Math.Round(dResult, udtGlobal.RoundUnits).ToString
                        TMObjectIndex = 0
                    End If
                Case 3
                    If txtTM2.Text = "" Then
                        dResult = GetEntityLength()
                        txtTM2.Text = Math.Round(dResult, udtGlobal.RoundUnits).ToString
                        TMObjectIndex = 1
                    End If
                Case 4
                    If txtTM3.Text = "" Then
                        dResult = GetEntityLength()
                        txtTM3.Text = Math.Round(dResult, udtGlobal.RoundUnits).ToString
                        TMObjectIndex = 1
                    End If
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    Private Sub btnTMCopy0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTMCopy0.Click
        ' The answer is copied only when the row has one; otherwise txtCopyLength keeps its
        ' earlier value.
        txtCopyLength.Caption = "Length:"
        If lblTM0.Text <> "" Then
            txtCopyLength.EditValue = lblTM0.Text
        End If
    End Sub

    Private Sub btnTMCopy1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTMCopy1.Click
        ' Row 1 counterpart of btnTMCopy0_Click.
        txtCopyLength.Caption = "Length:"
        If lblTM1.Text <> "" Then
            txtCopyLength.EditValue = lblTM1.Text
        End If
    End Sub

End Class
