' Sets which front and back closure option buttons are enabled from the current garment style
' text, its neckline codes and its selected closure codes. Selections that become unavailable are
' passed to the Reset routines. EnableFrontClosuresByStyle and EnableBackClosuresByStyle first
' call SetFrontClosureStyles or SetBackClosureStyles, which refresh dependent necklines, darts,
' collars, pleats and hem shape. They then apply per-style rules through EnableFrontClosures and
' EnableBackClosures. Every routine reads and writes the shared udtStyle and udtStyleText values
' and the global gb flags, and sends any exception to GeneralError.
Imports DevExpress.XtraEditors
Imports Microsoft.VisualBasic.ApplicationServices

Module modClosureNavigation


    Friend Sub EnableFrontClosuresByStyle()

        ' bSQ is set only for styles not listed below, when the closure is 16, 10 or 12 but the
        ' neckline is not the one paired with it; the reset and re-enable then run after the
        ' Select.
        Dim bSQ As Boolean = False

        Try

            ' Runs first so dependent sections, cmbButton and hem shape are refreshed before the
            ' style rules below override the button states.
            SetFrontClosureStyles()

            Select Case udtStyleText.UStyle

                Case "Leotard"

                    'enable other close options
                    EnableFrontClosures(False)
                    ' Everything is disabled and then only buttons 0 and 3 are re-enabled, so any
                    ' other current closure is reset because it can no longer be chosen.
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(3).Enabled = True

                    Select Case udtStyle.UClosure

                        ' Closures 0 and 3 are still available, so they are left as selected.
                        Case 0, 3

                        Case Else
                            ResetFrontClosureOption()
                    End Select

                Case "Bodysuit"
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()

                Case "Dress Shirt"
                    EnableFrontClosures(True)

                    ' A current closure of 0 is reset here because button 0 is disabled just
                    ' below.
                    If udtStyle.UClosure = 0 Then
                        ResetFrontClosureOption()
                    End If
                    UClosureBtns(0).Enabled = False

                Case "Bolero Vest", "Wrap Shirt", "Bolero", "Hoodie", "Hooded Wrap", "Poncho", "Banded Tank"
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()

                Case "Classic Vest", "Formal Vest", "Jeans", "Overalls"

                    EnableFrontClosures(True)
                    ' These styles lose buttons 0, 4 and 5, and any current selection among those
                    ' three is reset.
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(4).Enabled = False
                    UClosureBtns(0).Enabled = False

                    Select Case udtStyle.UClosure
                        Case 0, 4, 5
                            ResetFrontClosureOption()
                    End Select

                Case "Peplum", "Tail Coat", "Trench Coat"
                    EnableFrontClosures(True)
                    UClosureBtns(0).Enabled = False

                    If udtStyle.UClosure = 0 Then
                        ResetFrontClosureOption()
                    End If


                    '*************************************************************
                Case Else

                    ' Each closure code is paired with one neckline: 16 with 13, 10 with 12 and 12
                    ' with 14. For example, UClosure 10 with FNeckline 12 disables all front
                    ' closures and keeps the selection, while UClosure 10 with FNeckline 3 sets
                    ' bSQ.
                    Select Case udtStyle.UClosure
                        Case 16
                            If udtStyle.FNeckline = 13 Then
                                EnableFrontClosures(False)
                            Else
                                bSQ = True
                            End If
                        Case 10
                            If udtStyle.FNeckline = 12 Then
                                EnableFrontClosures(False)
                            Else
                                bSQ = True
                            End If
                        Case 12
                            If udtStyle.FNeckline = 14 Then
                                EnableFrontClosures(False)
                            Else
                                bSQ = True
                            End If
                        Case Else
                            EnableFrontClosures(True)
                    End Select
                    '*****************************

            End Select

            ' Reset comes before EnableFrontClosures so that its cmbButton and neckline checks see
            ' the reset closure value, not the mismatched one.
            If bSQ = True Then
                ResetFrontClosureOption()
                EnableFrontClosures(True)
            End If


        Catch ex As Exception
            ' The running method's name is passed to GeneralError as context for the caught
            ' exception.
            Dim Message As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Message, ex)
        End Try

    End Sub


    '************************************************
    Friend Sub EnableBackClosuresByStyle()

        Try

            ' Refreshes back necklines, hem shape and pleats from the back closure before the
            ' style rules decide which back closure buttons stay enabled.
            SetBackClosureStyles()

            Select Case udtStyleText.UStyle

                ' None of these styles offers a back closure, so all back buttons are disabled and
                ' the current choice is reset.
                Case "Classic Vest", "Formal Vest", "Bolero Vest", "Wrap Shirt", "Bolero", "Hoodie", "Hooded Wrap", _
                        "Dress Shirt", "Overalls", "Jeans", "Poncho", "Bike Shirt", "Tail Coat"

                    EnableBackClosures(False)
                    ResetBackClosureOption()


                Case "Cape"
                    EnableBackClosures(True)
                    ' Capes cannot use back closures 2 or 4, and a current selection of either is
                    ' reset.
                    BClosureBtns(4).Enabled = False
                    BClosureBtns(2).Enabled = False

                    Select Case udtStyle.BClosure
                        Case 2, 4
                            ResetBackClosureOption()
                    End Select

                Case "Raglan"
                    EnableBackClosures(True)
                    ' Raglan drops only back closure 4.
                    BClosureBtns(4).Enabled = False

                    If udtStyle.BClosure = 4 Then
                        ResetBackClosureOption()
                    End If


                Case Else

                    ' Front necklines 10–15 disable all back closures. Otherwise the buttons are
                    ' enabled only when BNeckline is 1, and for any other back neckline the
                    ' existing button states are left untouched.
                    Select Case udtStyle.FNeckline
                        Case 10, 11, 12, 13, 14, 15
                            EnableBackClosures(False)
                        Case Else
                            Select Case udtStyle.BNeckline
                                Case 1
                                    EnableBackClosures(True)
                            End Select
                    End Select

            End Select


        Catch ex As Exception
            Dim Message As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Message, ex)
        End Try

    End Sub


    '*************************************************
    Friend Sub SetFrontClosureStyles()

        Try

            ' gbSetFrontClosure is True while this routine runs and is cleared at its end.
            gbSetFrontClosure = True

            ' Each dependent refresh is skipped when its own gbSet flag is already True; pleats
            ' are refreshed unconditionally.
            If gbSetFrontNeck = False Then
                EnableFrontNecklinesByStyle()
            End If

            If gbSetBackNeck = False Then
                EnableBackNecklinesByStyle()
            End If

            If gbSetFrontDarts = False Then
                EnableFrontDartsByStyle()
            End If

            If gbSetBackDarts = False Then
                EnableBackDartsByStyle()
            End If

            If gbSetCollars = False Then
                EnableCollarStylesByNeckline()
            End If

            EnablePleatsByStyle()

            ' Hem shape 4 is enabled by default and disabled only for closures 0, 4 and 5. In
            ' those cases, a selected hem shape 4 is moved to 1 "Straight" and that button is
            ' checked.
            HemShapeBtns(4).Enabled = True

            Select Case udtStyle.UClosure

                Case 0 '"NONE"

                    cmbButton.Enabled = False
                    HemShapeBtns(4).Enabled = False

                    If udtStyle.HemShape = 4 Then
                        udtStyle.HemShape = 1
                        udtStyleText.HemShape = "Straight"
                        HemShapeBtns(udtStyle.HemShape).Checked = True
                    End If

                    ' Front dart 4 is reset under the same closures that remove hem shape 4.
                    If udtStyle.FDarts = 4 Then
                        ResetFrontDartOption()
                    End If

                Case 1, 2   '"BUTTONS"

                    cmbButton.Enabled = True

                Case 4, 5 '"TIE" or "BELT"

                    cmbButton.Enabled = True
                    ' Unlike closure 0, tie and belt keep cmbButton enabled.
                    HemShapeBtns(4).Enabled = False

                    If udtStyle.HemShape = 4 Then
                        udtStyle.HemShape = 1
                        udtStyleText.HemShape = "Straight"
                        HemShapeBtns(udtStyle.HemShape).Checked = True
                    End If

                    If udtStyle.FDarts = 4 Then
                        ResetFrontDartOption()
                    End If

                Case 3 '"ZIPPER"

                    cmbButton.Enabled = False

            End Select

            gbSetFrontClosure = False

        Catch ex As Exception
            Dim Message As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Message, ex)
        End Try

    End Sub


    '********************************************
    Friend Sub SetBackClosureStyles()

        Try

            ' gbSetBackClosure is True while this routine runs and is cleared at its end.
            gbSetBackClosure = True

            Select Case udtStyle.BClosure

                Case 0 'CLOSED
                    If gbSetBackNeck = False Then
                        EnableBackNecklinesByStyle()
                    End If


                Case 2 'CELL
                    ' Closures 2 and 4 disable back necklines instead of refreshing them.
                    EnableBackNecklines(False)
                    ResetBackNecklineOption()

                Case 4 'NO BACK
                    EnableBackNecklines(False)
                    EnableCollarStyles(False)
                    ResetBackNecklineOption()
                    EnableHemShape(False)
                    EnableHemTreatment(False)

                    ' With no back, the collar is forced to 0 "No Collar" and that button is
                    ' checked, in addition to disabling collars, hem shape and hem treatment.
                    udtStyle.CollarStyle = 0
                    udtStyleText.CollarStyle = "No Collar"
                    CollarBtns(udtStyle.CollarStyle).Checked = True


                Case 3  'LACE UP
                    If gbSetBackNeck = False Then
                        EnableBackNecklinesByStyle()
                    End If

                    ' Lace-up enables cmbButton and zipper disables it; closures 0, 2 and 4 leave
                    ' it as it was.
                    cmbButton.Enabled = True

                Case 1 'ZIPPER
                    If gbSetBackNeck = False Then
                        EnableBackNecklinesByStyle()
                    End If
                    cmbButton.Enabled = False

            End Select

            ' Runs after every back closure case unless gbSetHemShape is True, including after
            ' case 4 disabled hem shape.
            If gbSetHemShape = False Then
                EnableHemShapeByStyle()
            End If

            EnablePleatsByStyle()

            gbSetBackClosure = False

        Catch ex As Exception
            Dim Message As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Message, ex)
        End Try

    End Sub


    '***************************************************
    

    Friend Sub EnableFrontClosures(ByVal bEnabled As Boolean)

        Try

            ' Front necklines 12, 13 and 14 override the argument, so the listed buttons are
            ' disabled whatever the caller passed.
            Select Case udtStyle.FNeckline

                Case 12, 13, 14
                    bEnabled = False
            End Select

            ' Only buttons 0–5 and 14 are toggled here; other indices keep their state.
            UClosureBtns(0).Enabled = bEnabled
            UClosureBtns(1).Enabled = bEnabled '*************
            UClosureBtns(2).Enabled = bEnabled
            UClosureBtns(3).Enabled = bEnabled
            UClosureBtns(5).Enabled = bEnabled
            UClosureBtns(4).Enabled = bEnabled
            UClosureBtns(14).Enabled = bEnabled

            ' The combo is enabled only for closures 1, 2 and 4, and only when bEnabled is True.
            ' For example, UClosure 3 with bEnabled True still disables cmbButton.
            Select Case udtStyle.UClosure
                Case 1, 2, 4
                    cmbButton.Enabled = bEnabled
                Case Else
                    cmbButton.Enabled = False
            End Select

            Select Case udtStyle.FNeckline

                ' Necklines 1, 3, 4, 7 and 9 keep buttons 4 and 5 at the bEnabled value.
                Case 1, 3, 4, 7, 9

                Case 15 '"SQUARE/ROUND"
                    ' Square/round necklines remove closures 2, 4 and 5 and reset a current
                    ' selection of any of them.
                    UClosureBtns(2).Enabled = False
                    UClosureBtns(4).Enabled = False
                    UClosureBtns(5).Enabled = False

                    Select Case udtStyle.UClosure

                        Case 2, 4, 5
                            ResetFrontClosureOption()

                    End Select

                Case 10, 11 '"TIE, V/TIE"
                    ' Tie necklines remove closures 0, 4 and 5. Closure 7 is also reset, although
                    ' its button is not touched here.
                    UClosureBtns(0).Enabled = False
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(4).Enabled = False

                    Select Case udtStyle.UClosure
                        Case 0, 4, 5, 7
                            ResetFrontClosureOption()
                    End Select

                Case Else
                    ' Every other neckline, including 12–14, removes tie and belt and resets them
                    ' if selected.
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(4).Enabled = False
                    If udtStyle.UClosure = 5 Or udtStyle.UClosure = 4 Then
                        ResetFrontClosureOption()
                    End If


            End Select

            ' For garment type 5, only closure 16 with neckline 13 or closure 10 with neckline 12
            ' survives; any other closure is reset even when its button is enabled. For example,
            ' UClosure 12 with FNeckline 14 is reset here.
            Select Case giGarmentType
                Case Is = 5

                    Select Case udtStyle.UClosure

                        Case 16
                            If udtStyle.FNeckline = 13 Then
                            Else
                                ResetFrontClosureOption()
                            End If

                        Case 10
                            If udtStyle.FNeckline = 12 Then
                            Else
                                ResetFrontClosureOption()
                            End If

                        Case Else
                            ResetFrontClosureOption()

                    End Select

            End Select

        Catch ex As Exception
            Dim Message As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Message, ex)
        End Try

    End Sub


    '********************************************************
    Friend Sub EnableBackClosures(ByVal bEnabled As Boolean)

        Try

            ' All five back closure buttons, 0–4, are switched together.
            BClosureBtns(0).Enabled = bEnabled
            BClosureBtns(1).Enabled = bEnabled
            BClosureBtns(2).Enabled = bEnabled
            BClosureBtns(3).Enabled = bEnabled
            BClosureBtns(4).Enabled = bEnabled

            ' The reset is skipped while gbLoadStyle is True, so disabling back closures during a
            ' style load does not call ResetBackClosureOption.
            If bEnabled = False And gbLoadStyle = False Then
                ResetBackClosureOption()
            End If

        Catch ex As Exception
            Dim Message As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(Message, ex)
        End Try

    End Sub

End Module
