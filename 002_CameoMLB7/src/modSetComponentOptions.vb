''' <summary>
''' Enables, disables and resets garment-style controls when the peplum style, waist fit or hemline
''' treatment changes. Each routine reads the shared udtStyle and udtStyleText values, toggles form
''' controls, and writes cleared choices back into udtStyle so the stored style matches the form.
''' The flags gbSetBackClosure, gbSetHemTreatment and gbSetHemShape gate the calls to the by-style
''' enabling routines.
''' </summary>
Module modSetComponentOptions

    Friend Sub SetPeplumStyles()

        ' Back closures are re-enabled by style only while gbSetBackClosure is False.
        If gbSetBackClosure = False Then
            EnableBackClosuresByStyle()
        End If

        ' Closure button 0 is disabled for every peplum style, and a UClosure of 0 resets the
        ' front closure option.
        UClosureBtns.Item(0).Enabled = False

        Select Case udtStyle.UClosure

            Case 0
                ResetFrontClosureOption()

        End Select

        Select Case udtStyleText.PeplumStyle

            ' Unchecking both belts and clearing the matching udtStyle fields keeps the stored
            ' style in step with the disabled checkboxes.
            Case "Waistband"

                EnableHemTreatment(False)
                chkBeltBack.Enabled = False
                chkBeltFront.Enabled = False
                chkBeltBack.Checked = False
                chkBeltFront.Checked = False
                udtStyle.BeltedBack = False
                udtStyle.BeltedFront = False

            Case "Handkerchief", "Graduated"

                EnableBackClosures(False)
                EnableHemTreatment(False)
                ResetBackClosureOption()
                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True

            Case "Petal", "Split", "Pleated", "Flounce"

                EnableHemTreatment(False)
                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True

            Case "Straight", "Gathered"

                If gbSetHemTreatment = False Then
                    EnableHemlineTreatmentByStyle()
                End If

                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True

        End Select

    End Sub

    Friend Sub SetWaistFitOptions()

        Select Case udtStyle.WaistFit

            Case 3

                cmbWaistEase.Enabled = False
                cmbHipEase.Enabled = False

                ' For garment type 5, chkCasing is left untouched in both branches.
                If giGarmentType <> 5 Then chkCasing.Enabled = True
                If gbSetHemShape = False Then EnableHemShapeByStyle()

            Case Else

                cmbWaistEase.Enabled = True
                cmbHipEase.Enabled = True

                If giGarmentType <> 5 Then
                    chkCasing.Enabled = False
                    chkCasing.Checked = False
                    udtStyle.Casing = False
                End If

                ' Hem shape 5 stays available only for WaistFit 3. For example, WaistFit 1 with
                ' HemShape 5 falls back to 1, "Straight", and checks that button.
                HemShapeBtns.Item(5).Enabled = False

                If udtStyle.HemShape = 5 Then
                    udtStyle.HemShape = 1
                    udtStyleText.HemShape = "Straight"
                    HemShapeBtns.Item(udtStyle.HemShape).Checked = True
                End If

        End Select

    End Sub

    Friend Sub SetHemTreatmentOptions()

        Try

            ' While this flag is True, SetPeplumStyles skips EnableHemlineTreatmentByStyle.
            gbSetHemTreatment = True
            ' Ruffle width starts disabled and is enabled only for a treatment other than "None".
            cmbRuffleWidth.Enabled = False

            Select Case udtStyleText.HemlineTreatment

                Case "None"

                    EnableHemShapeByStyle()

                Case Else

                    EnableHemShape(False)
                    cmbRuffleWidth.Enabled = True

            End Select

            gbSetHemTreatment = False

        Catch ex As Exception
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

End Module
