''' <summary>
''' Refills the option lists of the pattern-setting combo boxes and refreshes their shown text,
''' depending on style codes in udtStyle or an argument, and on the unit mode in udtGlobal.iUnits.
''' Each routine clears a combo box and fills it in steps: base-unit steps when iUnits is 0, and
''' scaled steps, often 1.25 and rounded to one decimal, when it is 1. Settings in udtSetting stay
''' in base units. A routine may pull an out-of-range setting back to a default, then shows it as
''' the setting times udtGlobal.dUnits, rounded to udtGlobal.RoundUnits. gbLoadStyle guards several
''' resets so values loaded with a style survive, and ChangeNotchDepth reads udtSetting.FNeckDepth,
''' so its range follows whatever ChangeFrontNeckDepth last left there. Most routines pass
''' exceptions to GeneralError with their own name; ChangeCollarBand, ChangeNotchDepth,
''' ChangeFrontYokeDepth and ChangeSloperEaseComboBoxes have no handler.
''' </summary>
Module modChangeSettings
    ' these routines changes the items of combo boxes
    ' when global units are changed

    Friend Sub ChangeCollarBand()
        ' Rebuilds the collar band width and height lists and their text. Collar styles 12 and 27
        ' get a long band whose minimum width tracks the neckline length, and every other style
        ' gets a narrow band. With no error handler here, exceptions reach the caller.
        Dim iCollarBand As Integer = 0
        Dim i As Double

        ' clear combo boxes
        cmbCollarBandWidth.Properties.Items.Clear()
        cmbCollarBandHeight.Properties.Items.Clear()

        Select Case udtStyle.CollarStyle
            Case 12, 27
                'With extra sections, sheers, and shapes the collarband needs
                'to be longer to make the band grow up the collar.
                iCollarBand = gdBNeckLength + gdFNeckLength + 1

                ' iCollarBand holds the two neck lengths plus one, rounded to a whole number on
                ' assignment (3.2 + 4.1 + 1 = 8.3 gives 8). A stored width below that or above 12
                ' is replaced by 10.
                If udtSetting.CollarBandWidth < iCollarBand Or udtSetting.CollarBandWidth > 12 Then _
                   udtSetting.CollarBandWidth = 10

                ' Heights below 10 are raised to 14; no upper bound is checked here.
                If udtSetting.CollarBandHeight < 10 Then _
                   udtSetting.CollarBandHeight = 14

                Select Case udtGlobal.iUnits
                    Case 0
                        ' Unit mode 0 lists widths from iCollarBand to 12 in half steps; for
                        ' iCollarBand 8 that is 8, 8.5 … 12, nine entries. If iCollarBand is above
                        ' 12 the loop does not run and the list stays empty.
                        For i = iCollarBand To 12 Step 0.5
                            cmbCollarBandWidth.Properties.Items.Add(i)
                        Next i

                    Case 1
                        ' Unit mode 1 starts at the rounded product of iCollarBand and dUnits and
                        ' climbs to 30 in steps of 1.25, each value rounded to one decimal before
                        ' it is added.
                        For i = CInt(iCollarBand * udtGlobal.dUnits) To 30 Step 1.25
                            cmbCollarBandWidth.Properties.Items.Add(Math.Round(i, 1))
                        Next i
                    ' Any other unit mode leaves the list empty, though the text at the end is
                    ' still set.
                    Case Else
                End Select

                Select Case udtGlobal.iUnits
                    Case 0
                        ' Height choices are fixed: 10 to 16 in half steps, or 25 to 40 in steps
                        ' of 1.25 in unit mode 1, 13 entries either way.
                        For i = 10 To 16 Step 0.5
                            cmbCollarBandHeight.Properties.Items.Add(i)
                        Next i

                    Case 1
                        For i = 25 To 40 Step 1.25
                            cmbCollarBandHeight.Properties.Items.Add(Math.Round(i, 1))
                        Next i
                    Case Else
                End Select
            Case Else
                ' Narrow bands: widths above 2 fall back to 1 and heights above 1 fall back to
                ' 0.5, so a long-band setting left from a previous style is pulled into the small
                ' range.
                If udtSetting.CollarBandWidth > 2 Then _
                   udtSetting.CollarBandWidth = 1

                If udtSetting.CollarBandHeight > 1 Then _
                   udtSetting.CollarBandHeight = 0.5

                Select Case udtGlobal.iUnits
                    Case 0
                        ' 0.5 to 2 in eighths gives 13 width entries; unit mode 1 gives 1.25, 2.5,
                        ' 3.75 and 5.
                        For i = 0.5 To 2 Step 0.125
                            cmbCollarBandWidth.Properties.Items.Add(i)
                        Next i

                    Case 1
                        For i = 1.25 To 5 Step 1.25
                            cmbCollarBandWidth.Properties.Items.Add(Math.Round(i, 1))
                        Next i
                    Case Else
                End Select

                Select Case udtGlobal.iUnits
                    Case 0
                        ' Heights run from 0 to 1 in eighths (9 entries) or from 0 to 2.5 in half
                        ' steps (6 entries).
                        For i = 0 To 1 Step 0.125
                            cmbCollarBandHeight.Properties.Items.Add(i)
                        Next i

                    Case 1
                        For i = 0 To 2.5 Step 0.5
                            cmbCollarBandHeight.Properties.Items.Add(Math.Round(i, 1))
                        Next i
                    Case Else
                End Select
        End Select

        ' The shown text is the stored setting times dUnits, rounded to RoundUnits places, so the
        ' setting stays in base units while the combo shows the current unit mode.
        cmbCollarBandWidth.Text = Math.Round(udtSetting.CollarBandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        cmbCollarBandHeight.Text = Math.Round(udtSetting.CollarBandHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

    End Sub

    ''' <summary>
    ''' Rebuilds the collar width list. Front neckline 3 has its own short list and always forces
    ''' the width to 1; otherwise collar styles 14 and 15 use a wide range and all others a narrow
    ''' one.
    ''' </summary>
    Friend Sub ChangeCollarWidth()
        Dim iIncrement As Double = 0

        Try
            ' clear combo box
            cmbCollar.Properties.Items.Clear()

            Select Case udtStyle.FNeckline
                Case 3
                    Select Case udtGlobal.iUnits
                        Case 0
                            For iIncrement = 1 To 2 Step 0.5
                                cmbCollar.Properties.Items.Add(iIncrement)
                            Next iIncrement
                        Case 1
                            ' No Step is given, so the loop advances by 1 from 2.5: the entries
                            ' are 2.5, 3.5 and 4.5, and 5 is never reached.
                            For iIncrement = 2.5 To 5
                                cmbCollar.Properties.Items.Add(Math.Round(iIncrement, 1))
                            Next iIncrement
                    End Select
                    ' Set unconditionally, so even a width loaded with a style is replaced here.
                    udtSetting.CollarWidth = 1

                Case Else
                    Select Case udtStyle.CollarStyle
                        Case 14, 15
                            ' Widths outside 4 to 12 become 6. The lists hold 17 entries in either
                            ' unit mode: 4 to 12 in half steps, or 10 to 30 in steps of 1.25.
                            If udtSetting.CollarWidth < 4 Or udtSetting.CollarWidth > 12 Then _
                                udtSetting.CollarWidth = 6

                            Select Case udtGlobal.iUnits
                                Case 0
                                    For iIncrement = 4 To 12 Step 0.5
                                        cmbCollar.Properties.Items.Add(iIncrement)
                                    Next iIncrement
                                Case 1
                                    For iIncrement = 10 To 30 Step 1.25
                                        cmbCollar.Properties.Items.Add(Math.Round(iIncrement, 1))
                                    Next iIncrement
                            End Select
                        Case Else
                            ' Only an upper bound applies: widths above 5 become 2. Unit mode 0
                            ' lists 0.5 to 6 in eighths (45 entries); unit mode 1 lists 1.25 to 15
                            ' in steps of 1.25 (12 entries).
                            If udtSetting.CollarWidth > 5 Then _
                                udtSetting.CollarWidth = 2

                            Select Case udtGlobal.iUnits
                                Case 0
                                    For iIncrement = 0.5 To 6 Step 0.125
                                        cmbCollar.Properties.Items.Add(iIncrement)
                                    Next iIncrement
                                Case 1
                                    For iIncrement = 1.25 To 15 Step 1.25
                                        cmbCollar.Properties.Items.Add(Math.Round(iIncrement, 1))
                                    Next iIncrement
                            End Select
                    End Select
            End Select

            cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        Catch ex As Exception
            ' The failing routine's name goes to GeneralError with the exception, and the routine
            ' then returns with the combo box possibly half filled.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the finished length list for the garment kind in iLength: 1 blouse, 2 shorts, 3
    ''' pants; any other value leaves the list cleared and the text untouched. Lengths are whole
    ''' numbers measured from udtMeas.Cb, with udtSetting.FinLength stored as the amount added to
    ''' it.
    ''' </summary>
    Friend Sub ChangeFinishedLength(ByVal iLength As Integer)
        Dim iIncrement As Integer = 0

        Try
            ' clear combo boxes
            cmbLength.Properties.Items.Clear()

            Select Case iLength
                Case 1 ' blouse
                    ' Both bounds are rounded to whole numbers on assignment; with Cb 16, HipDepth
                    ' 9, gdSideseam 12 and dUnits 1 the list is 19 through 28. If the lower bound
                    ' exceeds the upper, the loop adds nothing.
                    Dim iByHips As Integer = (udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits
                    Dim iByWaist As Integer = (udtMeas.Cb + gdSideseam) * udtGlobal.dUnits
                    For iIncrement = iByHips To iByWaist
                        cmbLength.Properties.Items.Add(iIncrement)
                    Next iIncrement

                    ' A fresh style, or a loaded one with no length, starts at HipDepth; a loaded
                    ' non-zero length is kept. With Cb 16 and HipDepth 9 the text becomes 25.
                    If Not gbLoadStyle Or udtSetting.FinLength = 0 Then _
                       udtSetting.FinLength = udtSetting.HipDepth

                    cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    gbLengthChanged = False
                Case 2 ' shorts
                    Dim iShortMin As Integer = udtMeas.Cb * udtGlobal.dUnits
                    ' The shorts range spans seven base units above Cb.
                    Dim iShortMax As Integer = (udtMeas.Cb + 7) * udtGlobal.dUnits

                    For iIncrement = iShortMin To iShortMax
                        cmbLength.Properties.Items.Add(iIncrement)
                    Next iIncrement

                    ' Unless a style is loading, FinLength is zeroed, and the text always shows Cb
                    ' alone whatever FinLength was loaded.
                    If Not gbLoadStyle Then _
                       udtSetting.FinLength = 0
                    cmbLength.Text = CInt(udtMeas.Cb * udtGlobal.dUnits).ToString
                    gbLengthChanged = True
                Case 3 ' pants
                    ' Pants run from Cb plus KneeDepth minus 3 up to Cb plus gdSideseam, both
                    ' scaled and rounded; the default length is KneeDepth.
                    Dim iByKnee As Integer = (udtMeas.Cb + (udtSetting.KneeDepth - 3)) * udtGlobal.dUnits
                    Dim iBySeat As Integer = (udtMeas.Cb + gdSideseam) * udtGlobal.dUnits

                    For iIncrement = iByKnee To iBySeat
                        cmbLength.Properties.Items.Add(iIncrement)
                    Next iIncrement

                    If Not gbLoadStyle Or udtSetting.FinLength = 0 Then _
                       udtSetting.FinLength = udtSetting.KneeDepth

                    cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    gbLengthChanged = True
            End Select

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same blouse and shorts logic as ChangeFinishedLength, but the list is cleared inside each
    ''' case, so any other iLength, pants included, leaves the existing list and text alone.
    ''' </summary>
    Friend Sub ChangeFinishedHemLength(ByVal iLength As Integer)

        Try
            Select Case iLength
                Case 1 ' blouse
                    ' clear combo boxes
                    cmbLength.Properties.Items.Clear()

                    Dim iByHips As Integer = (udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits
                    Dim iByWaist As Integer = (udtMeas.Cb + gdSideseam) * udtGlobal.dUnits
                    For iIncrement As Integer = iByHips To iByWaist
                        cmbLength.Properties.Items.Add(iIncrement)
                    Next iIncrement

                    If Not gbLoadStyle Or udtSetting.FinLength = 0 Then _
                       udtSetting.FinLength = udtSetting.HipDepth

                    cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    gbLengthChanged = False
                Case 2 ' shorts
                    ' clear combo boxes
                    cmbLength.Properties.Items.Clear()

                    Dim iShortMin As Integer = udtMeas.Cb * udtGlobal.dUnits
                    Dim iShortMax As Integer = (udtMeas.Cb + 7) * udtGlobal.dUnits

                    For iIncrement As Integer = iShortMin To iShortMax
                        cmbLength.Properties.Items.Add(iIncrement)
                    Next iIncrement

                    If Not gbLoadStyle Then _
                       udtSetting.FinLength = 0
                    ' Unlike ChangeFinishedLength, the shorts text adds FinLength, so a length
                    ' loaded with a style is shown; otherwise FinLength was just zeroed and this
                    ' shows Cb times dUnits.
                    cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
                    gbLengthChanged = True
            End Select

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the sleeve length list from gdShWrist. Sleeve style 9 gets a band a few units short
    ''' of gdShWrist; every other style gets a list from a small fixed start up to five past it.
    ''' </summary>
    Friend Sub ChangeSleeveLength()
        Dim iIncrement As Double = 0

        Try
            ' clear combo box
            cmbSleeveLength.Properties.Items.Clear()

            Select Case udtStyle.SleeveStyle
                Case 9
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' CInt rounds halves to even: with gdShWrist 23.5 the bounds are
                            ' CInt(15.5) = 16 and CInt(20.5) = 20, giving 16 to 20 in half steps,
                            ' nine entries.
                            For iIncrement = CInt(gdShWrist - 8) To CInt(gdShWrist - 3) Step 0.5
                                cmbSleeveLength.Properties.Items.Add(iIncrement)
                            Next iIncrement
                        Case 1
                            ' Unit mode 1 starts six, not eight, below gdShWrist and steps by 1.25
                            ' from the rounded lower bound, so the last entry can fall short of
                            ' iCMWristMax.
                            Dim iCMWristMin As Double = Math.Round((gdShWrist - 6) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            Dim iCMWristMax As Double = Math.Round((gdShWrist - 3) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            For iIncrement = iCMWristMin To iCMWristMax Step 1.25
                                cmbSleeveLength.Properties.Items.Add(Math.Round(iIncrement, 1))
                            Next iIncrement
                    End Select

                    ' A stored length below the style-9 floor is not changed; the combo only shows
                    ' the default wrist length instead, so udtSetting.SleeveLength keeps its old
                    ' value.
                    If udtSetting.SleeveLength < CInt(gdShWrist - 8) Then
                        cmbSleeveLength.Text = Math.Round(udtDefault.SleeveWristLen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    Else
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                Case Else
                    Select Case udtGlobal.iUnits
                        Case 0
                            For iIncrement = 2 To CInt(gdShWrist + 5) Step 0.5
                                cmbSleeveLength.Properties.Items.Add(iIncrement)
                            Next iIncrement

                        Case 1
                            Dim dMin As Double = Math.Round((gdShWrist + 5) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            ' dMin is the upper bound here: the list runs from 5 up to gdShWrist
                            ' plus 5, scaled and rounded, in steps of 1.25. The stored length is
                            ' shown with no range check.
                            For iIncrement = 5 To dMin Step 1.25
                                cmbSleeveLength.Properties.Items.Add(Math.Round(iIncrement, 1))
                            Next iIncrement
                        Case Else
                    End Select
                    cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the front neck depth list and may correct the stored depth, by front neckline code.
    ''' ResetNeckShape runs first for every neckline except 9. Neckline 7 keeps its current list,
    ''' but every case ends by setting the text from udtSetting.FNeckDepth.
    ''' </summary>
    Friend Sub ChangeFrontNeckDepth()
        Dim dIncrement As Double = 0
        Dim dMax As Double = 0

        Try
            Select Case udtStyle.FNeckline
                Case 9
                    ' do nothing
                Case Else
                    ResetNeckShape()
            End Select

            Select Case udtStyle.FNeckline
                ' Necklines 1, 3 and 14 list small depths: -0.5 to 2 in eighths (21 entries) or -1
                ' to 5 in whole steps. Outside a style load, depths above 2 go back to
                ' udtDefault.FNeckDepth.
                Case 1, 3, 14
                    cmbFNeckDepth.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            For dIncrement = -0.5 To 2 Step 0.125
                                cmbFNeckDepth.Properties.Items.Add(dIncrement)
                            Next dIncrement
                        Case 1
                            For dIncrement = -1 To 5
                                cmbFNeckDepth.Properties.Items.Add(dIncrement)
                            Next dIncrement
                    End Select
                    If Not gbLoadStyle And udtSetting.FNeckDepth > 2 Then _
                       udtSetting.FNeckDepth = udtDefault.FNeckDepth
                Case 10, 11
                    cmbFNeckDepth.Properties.Items.Clear()
                    ' For necklines 10 and 11, dMax is set first from ULength and the style name,
                    ' and the stored depth is corrected against it before the list is built.
                    ' Example: Cf 14 with Classic Vest gives dMax 7, so a depth of 8 or 5 becomes
                    ' 6.
                    Select Case udtStyle.ULength
                        Case 1 ' No Bust
                            dMax = udtMeas.Cf - 1
                            If udtSetting.FNeckDepth < 4 Or udtSetting.FNeckDepth > dMax Then _
                               udtSetting.FNeckDepth = dMax - 1
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Classic Vest"
                                    dMax = udtMeas.Cf / 2
                                    If udtSetting.FNeckDepth < 6 Or udtSetting.FNeckDepth > dMax Then _
                                       udtSetting.FNeckDepth = dMax - 1
                                Case "Peplum", "Tail Coat", "Formal Vest", "Box"
                                    dMax = udtMeas.Cf - 1
                                    If udtSetting.FNeckDepth < 4 Or udtSetting.FNeckDepth > dMax Then _
                                       udtSetting.FNeckDepth = dMax - 1
                                Case Else
                                    ' long Vest
                                    dMax = udtMeas.Cf + udtSetting.HipDepth / 2
                                    If udtSetting.FNeckDepth < 4 Or udtSetting.FNeckDepth > dMax Then _
                                       udtSetting.FNeckDepth = udtMeas.Cf
                            End Select
                    End Select

                    Select Case udtGlobal.iUnits
                        Case 0
                            ' Both unit lists start at 4; in unit mode 1 the scaled maximum is
                            ' rounded to a whole number on assignment to iMax and the list steps
                            ' by 1.
                            For dIncrement = 4 To dMax Step 0.5
                                cmbFNeckDepth.Properties.Items.Add(dIncrement)
                            Next dIncrement
                        Case 1
                            Dim iMax As Integer = dMax * udtGlobal.dUnits
                            For dIncrement = 4 To iMax
                                cmbFNeckDepth.Properties.Items.Add(dIncrement)
                            Next dIncrement
                    End Select
                Case 7
                    ' do nothing
                Case Else
                    cmbFNeckDepth.Properties.Items.Clear()
                    ' No unit check here: the list is whole numbers from 1 to the rounded scaled
                    ' value of Cf plus half of HipDepth, in either unit mode.
                    For dIncrement = 1 To CInt((udtMeas.Cf + (udtSetting.HipDepth / 2)) * udtGlobal.dUnits)
                        cmbFNeckDepth.Properties.Items.Add(dIncrement)
                    Next dIncrement
                    ' A depth strictly between 2 and half of Cf is kept and rounded to RoundUnits
                    ' places; any other depth becomes 5, except while loading a style, when it
                    ' stays as loaded.
                    If udtSetting.FNeckDepth > 2 And udtSetting.FNeckDepth < udtMeas.Cf / 2 Then
                        udtSetting.FNeckDepth = Math.Round(udtSetting.FNeckDepth, udtGlobal.RoundUnits)
                    Else
                        If Not gbLoadStyle Then
                            udtSetting.FNeckDepth = 5
                        End If
                    End If
            End Select
            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the back neck depth list from the back neckline code. Neckline 1 gets a short list
    ''' around zero, neckline 6 keeps its list, and all others get a range up to Cf plus half of
    ''' HipDepth. The text is always refreshed at the end.
    ''' </summary>
    Friend Sub ChangeBackNeckDepth()
        Dim dIncrement As Double = 0

        Try
            ' clear combo box
            Select Case udtStyle.BNeckline
                Case 1
                    cmbBNeckDepth.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' -0.5 to 1.5 in eighths is 17 entries; unit mode 1 lists -1 to 4
                            ' whole. Outside a style load, depths above 1.5 return to the default.
                            For dIncrement = -0.5 To 1.5 Step 0.125
                                cmbBNeckDepth.Properties.Items.Add(dIncrement)
                            Next dIncrement
                        Case 1
                            For dIncrement = -1 To 4
                                cmbBNeckDepth.Properties.Items.Add(dIncrement)
                            Next dIncrement
                    End Select
                    If Not gbLoadStyle And udtSetting.BNeckDepth > 1.5 Then _
                       udtSetting.BNeckDepth = udtDefault.BNeckDepth
                Case 6
                    ' do nothing
                Case Else
                    cmbBNeckDepth.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' Unit mode 0 lists this range in half steps; unit mode 1 lists whole
                            ' numbers up to the scaled, rounded bound.
                            For dIncrement = 1 To udtMeas.Cf + udtSetting.HipDepth / 2 Step 0.5
                                cmbBNeckDepth.Properties.Items.Add(dIncrement)
                            Next dIncrement
                        Case 1
                            For dIncrement = 1 To CInt((udtMeas.Cf + udtSetting.HipDepth / 2) * udtGlobal.dUnits)
                                cmbBNeckDepth.Properties.Items.Add(dIncrement)
                            Next dIncrement
                    End Select
                    ' Net effect of both branches: the depth becomes 5 unless a style is loading
                    ' and the loaded depth lies between 2 and 5 inclusive.
                    If udtSetting.BNeckDepth < 2 Or udtSetting.BNeckDepth > 5 Then
                        udtSetting.BNeckDepth = 5
                    Else
                        If Not gbLoadStyle Then udtSetting.BNeckDepth = 5
                    End If
            End Select

            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the sleeve hem circumference list from udtMeas.Bicep for hem kind iHem 1 or 2. Any
    ''' other value leaves the list empty but still sets the text.
    ''' </summary>
    Friend Sub ChangeSleeveHem(ByVal iHem As Integer)
        Dim iIncrement As Double = 0

        Try
            cmbSleeveHemCir.Properties.Items.Clear()

            Select Case iHem
                Case 1
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' Hem 1 lists from 5 to Bicep plus 10 in half steps, or from 10 to the
                            ' whole-number scaled bound in unit mode 1; the stored circumference
                            ' is not checked.
                            Dim dDouble As Double = Math.Round(udtMeas.Bicep + 10, udtGlobal.RoundUnits)
                            For iIncrement = 5 To dDouble Step 0.5
                                cmbSleeveHemCir.Properties.Items.Add(iIncrement)
                            Next iIncrement
                        Case 1
                            Dim iDouble As Integer = (udtMeas.Bicep + 10) * udtGlobal.dUnits
                            For iIncrement = 10 To iDouble
                                cmbSleeveHemCir.Properties.Items.Add(iIncrement)
                            Next iIncrement
                    End Select
                Case 2
                    Select Case udtGlobal.iUnits
                        Case 0
                            Dim dDouble As Double = Math.Round(udtMeas.Bicep + 10, udtGlobal.RoundUnits)
                            ' Hem 2 starts lower than hem 1 in unit mode 0 (4) and higher in unit
                            ' mode 1 (12).
                            For iIncrement = 4 To dDouble Step 0.5
                                cmbSleeveHemCir.Properties.Items.Add(iIncrement)
                            Next iIncrement
                        Case 1
                            Dim iDouble As Integer = (udtMeas.Bicep + 10) * udtGlobal.dUnits
                            For iIncrement = 12 To iDouble
                                cmbSleeveHemCir.Properties.Items.Add(iIncrement)
                            Next iIncrement
                    End Select
                    ' Hem 2 cannot be narrower than the bicep, so smaller values are raised to
                    ' Bicep rounded to RoundUnits.
                    If udtSetting.SleeveHemCir < udtMeas.Bicep Then _
                        udtSetting.SleeveHemCir = Math.Round(udtMeas.Bicep, udtGlobal.RoundUnits)
            End Select
            ' CInt shows a whole number here, not RoundUnits places as the other routines do; a
            ' scaled 10.6 shows 11.
            cmbSleeveHemCir.Text = CInt(udtSetting.SleeveHemCir * udtGlobal.dUnits).ToString

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the sleeve hem circumference list from the sleeve style. Style 14 gets a fixed
    ''' range and a corrected setting; all other styles get a bicep-based range, with the setting
    ''' left as it is.
    ''' </summary>
    Friend Sub ChangeSleeveHemCircumference()
        Dim dIncrement As Double = 0

        Try
            ' clear combo box
            cmbSleeveHemCir.Properties.Items.Clear()
            Select Case udtStyle.SleeveStyle
                Case 14
                    cmbSleeveHemCir.Properties.Items.Clear()
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' 4 to 10 in quarter steps is 25 entries; unit mode 1 lists 10 to 25
                            ' in half steps, 31 entries. A stored circumference below 5 or above
                            ' 10 becomes 8.
                            For dIncrement = 4 To 10 Step 0.25
                                cmbSleeveHemCir.Properties.Items.Add(dIncrement)
                            Next dIncrement
                        Case 1
                            For dIncrement = 10 To 25 Step 0.5
                                cmbSleeveHemCir.Properties.Items.Add(Math.Round(dIncrement, 1))
                            Next dIncrement
                    End Select

                    If udtSetting.SleeveHemCir < 5 Or udtSetting.SleeveHemCir > 10 Then _
                       udtSetting.SleeveHemCir = 8

                Case Else
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' The upper bound is Bicep plus 5; for Bicep 11, unit mode 0 gives 4
                            ' to 16 in half steps, 25 entries.
                            Dim dMax As Double = Math.Round(udtMeas.Bicep + 5, udtGlobal.RoundUnits)
                            For dIncrement = 4 To dMax Step 0.5
                                cmbSleeveHemCir.Properties.Items.Add(dIncrement)
                            Next dIncrement

                        Case 1
                            ' Unit mode 1 scales both bounds and steps by 1.25 from the scaled 4.
                            Dim dMin As Double = Math.Round(4 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            Dim dMax As Double = Math.Round((udtMeas.Bicep + 5) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            For dIncrement = dMin To dMax Step 1.25
                                cmbSleeveHemCir.Properties.Items.Add(Math.Round(dIncrement, 1))
                            Next dIncrement
                    End Select
            End Select

            cmbSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the notch depth list with a ceiling taken from the current front neck depth, so it
    ''' follows whatever ChangeFrontNeckDepth or the user last stored in udtSetting.FNeckDepth.
    ''' </summary>
    Friend Sub ChangeNotchDepth()
        Dim dIncrement As Double = 0
        Dim dMax As Double = 0

        ' A depth deeper than half of Cf caps the notch at Cf/2; otherwise the cap is four less
        ' than the depth. With Cf 14, depth 9 gives 7, and depth 6 gives 2 with a list of 1 to 2
        ' in quarters (5 entries). A depth of 5 leaves only the entry 1, and below 5 the list is
        ' empty.
        If udtSetting.FNeckDepth > udtMeas.Cf / 2 Then
            dMax = udtMeas.Cf / 2
        Else
            dMax = udtSetting.FNeckDepth - 4
        End If

        cmbNotchDepth.Properties.Items.Clear()

        Select Case udtGlobal.iUnits
            Case 0
                For dIncrement = 1 To dMax Step 0.25
                    cmbNotchDepth.Properties.Items.Add(dIncrement)
                Next dIncrement
            Case 1
                Dim dMaxUnit As Double = Math.Round(dMax * udtGlobal.dUnits, udtGlobal.RoundUnits)
                ' Unit mode 1 steps by 0.25 from 2.5 up to the scaled, rounded cap.
                For dIncrement = 2.5 To dMaxUnit Step 0.25
                    cmbNotchDepth.Properties.Items.Add(dIncrement)
                Next dIncrement
        End Select

        ' A stored notch deeper than the cap is reset to 1.
        If udtSetting.NotchDepth > dMax Then _
            udtSetting.NotchDepth = 1

        cmbNotchDepth.Text = Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

    End Sub

    ''' <summary>
    ''' Rebuilds the front yoke depth list. Yoke seam 5 reaches down to Cf; every other seam gets a
    ''' fixed range. The stored depth is shown without any range check.
    ''' </summary>
    Friend Sub ChangeFrontYokeDepth()
        cmbFYokeDepth.Properties.Items.Clear()
        Select Case udtStyle.YokeSeam
            Case 5
                Select Case udtGlobal.iUnits
                    Case 0
                        For dIncrement As Double = 2 To udtMeas.Cf Step 0.5
                            cmbFYokeDepth.Properties.Items.Add(dIncrement)
                        Next dIncrement
                    Case 1
                        Dim dMax As Double = Math.Round(udtMeas.Cf * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        For dIncrement As Double = 2.5 To dMax Step 1.25
                            cmbFYokeDepth.Properties.Items.Add(Math.Round(dIncrement, 1))
                        Next dIncrement
                End Select
            Case Else
                Select Case udtGlobal.iUnits
                    Case 0
                        ' Fixed lists: 2 to 5 in half steps (7 entries), or 2.5 to 12.5 in steps
                        ' of 1.25 (9 entries).
                        For dIncrement As Double = 2 To 5 Step 0.5
                            cmbFYokeDepth.Properties.Items.Add(dIncrement)
                        Next dIncrement
                    Case 1
                        For dIncrement As Double = 2.5 To 12.5 Step 1.25
                            cmbFYokeDepth.Properties.Items.Add(Math.Round(dIncrement, 1))
                        Next dIncrement
                End Select
        End Select
        cmbFYokeDepth.Text = Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
    End Sub

    ''' <summary>
    ''' Fills the waist ease list only for the style names Fitting Shirt, Fitting Leotard and
    ''' Fitting Pants; any other style leaves cmbWaistEase as it was.
    ''' </summary>
    Friend Sub ChangeSloperEaseComboBoxes()
        Dim dIncrement As Double = 0

        Select Case udtStyleText.UStyle
            Case "Fitting Shirt", "Fitting Leotard"
                cmbWaistEase.Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0
                        ' Four entries either way: 0.25 to 1 in quarters, or 0.625 to 2.5 in steps
                        ' of 0.625 rounded to RoundUnits.
                        For dIncrement = 0.25 To 1 Step 0.25
                            cmbWaistEase.Properties.Items.Add(dIncrement)
                        Next dIncrement
                        ' In unit mode 0 the stored ease is shown as it is, without the dUnits
                        ' scaling that unit mode 1 applies.
                        cmbWaistEase.Text = udtSetting.WaistEase.ToString

                    Case 1
                        For dIncrement = 0.625 To 2.5 Step 0.625
                            cmbWaistEase.Properties.Items.Add(Math.Round(dIncrement, udtGlobal.RoundUnits))
                        Next dIncrement
                        cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            Case "Fitting Pants"
                cmbWaistEase.Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0
                        ' Pants allow negative ease: -4 to 1 in quarters, or -10 to 2.5 in steps
                        ' of 0.625, 21 entries each.
                        For dIncrement = -4 To 1 Step 0.25
                            cmbWaistEase.Properties.Items.Add(dIncrement)
                        Next dIncrement
                        cmbWaistEase.Text = udtSetting.WaistEase.ToString

                    Case 1
                        For dIncrement = -10 To 2.5 Step 0.625
                            cmbWaistEase.Properties.Items.Add(Math.Round(dIncrement, udtGlobal.RoundUnits))
                        Next dIncrement
                        cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
        End Select
    End Sub

End Module
