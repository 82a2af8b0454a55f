Imports System.Globalization
Imports System.IO

''' <summary>
''' The style screen's Draft command: drafts the neckline facings and the yokes of the chosen
''' style into the drawing window (gActiveCAD) from the body measurements (udtMeas; the set
''' shipped in Styles\Measurements.csv when none has been entered) and the style settings.
''' </summary>
Module modDraftStyle

    ''' <summary>The layers the Draft command drafts on: front and back facing, front and back yoke.</summary>
    Friend ReadOnly DraftLayers() As Integer = {129, 139, 131, 132}

    ''' <summary>The shipped measurement set: Styles\Measurements.csv in the program folder.</summary>
    Friend Function MeasurementsPath() As String
        Return gsSystemPath & "\Styles\Measurements.csv"
    End Function

    ''' <summary>
    ''' Reads a measurement set into udtMeas: one "Field,Value" a line, the field named as in
    ''' Measures (inches), Sideseam for gdSideseam or KneeDepth for udtSetting.KneeDepth; blank
    ''' lines and lines starting with # are skipped. False when the file cannot be read.
    ''' </summary>
    Friend Function LoadMeasurements(ByVal sFile As String) As Boolean
        Try
            Dim boxed As ValueType = udtMeas  'a ValueType, so SetValue changes this box and not a copy
            For Each sLine As String In File.ReadAllLines(sFile)
                sLine = sLine.Trim()
                If sLine = "" OrElse sLine.StartsWith("#") Then Continue For
                Dim parts() As String = sLine.Split(","c)
                If parts.Length < 2 Then Continue For
                If parts(0).Trim() = "Sideseam" Then gdSideseam = Double.Parse(parts(1).Trim(), CultureInfo.InvariantCulture) : Continue For
                If parts(0).Trim() = "KneeDepth" Then udtSetting.KneeDepth = Double.Parse(parts(1).Trim(), CultureInfo.InvariantCulture) : Continue For
                Dim field = GetType(Measures).GetField(parts(0).Trim(), Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
                If field Is Nothing Then Continue For
                Dim sValue As String = parts(1).Trim()
                If field.FieldType Is GetType(Double) Then
                    field.SetValue(boxed, Double.Parse(sValue, CultureInfo.InvariantCulture))
                ElseIf field.FieldType Is GetType(Integer) Then
                    field.SetValue(boxed, Integer.Parse(sValue, CultureInfo.InvariantCulture))
                ElseIf field.FieldType Is GetType(Boolean) Then
                    field.SetValue(boxed, Boolean.Parse(sValue))
                ElseIf field.FieldType Is GetType(String) Then
                    field.SetValue(boxed, sValue)
                End If
            Next
            udtMeas = DirectCast(boxed, Measures)
            Return True
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The Draft command: reads the shipped measurement set when no measurements have been
    ''' entered, clears what an earlier draft left on the facing and yoke layers, then drafts the
    ''' neckline facings and the yokes of the style.
    ''' </summary>
    Friend Sub DraftStyle()
        Try
            If udtMeas.ChestCir = 0 Then LoadMeasurements(MeasurementsPath())
            ClearDraftLayers()
            DraftNecklineFacings()
            DraftYokes()
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)
            gbDrawingHasChanged = True
            gActiveCAD.ZoomAllTool()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Erases everything on the facing and yoke layers.</summary>
    Friend Sub ClearDraftLayers()
        Try
            gActiveCAD.DeSelectAll()
            For Each iLayer As Integer In DraftLayers
                gActiveCAD.SetSelectionFilter(-1, iLayer, -1, -1, -1)
                gActiveCAD.SetSelectionFilterActive(True)
                gActiveCAD.SelectAll()
            Next
            gActiveCAD.SetSelectionFilterActive(False)
            If gActiveCAD.IsAnythingSelected() Then
                gActiveCAD.EraseTool()
                gActiveCAD.PurgeErased()
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The neckline facings that fit the style: the back facing only when a front yoke finishes
    ''' the front neckline, SheathNecklineFacings for a bodice with front darts, ShirtNecklineFacings
    ''' for a shirt (a style named ...shirt), NoDartNecklineFacings otherwise.
    ''' </summary>
    Friend Sub DraftNecklineFacings()
        Try
            CalcNeckline()
            If udtStyle.FYoke Then
                BackNecklineFacings()
            ElseIf udtStyle.FDarts > 0 Then
                SheathNecklineFacings()
            ElseIf If(udtStyleText.UStyle, "").ToLower().Contains("shirt") Then
                ShirtNecklineFacings()
            Else
                NoDartNecklineFacings()
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The yoke pieces for udtStyle.YokeSeam (1 chest, 2 shoulder, 3 armscye, 4 neckline,
    ''' 5 tuxedo): the front yoke when udtStyle.FYoke, the back yoke when udtStyle.BYoke (the
    ''' tuxedo's back is the armscye back yoke, as the back sketch draws it). The points they take:
    ''' the neck and shoulder points of CalcNeckline, the underarm points on the side seam
    ''' (X = -gdBodyWidth / 2) halfway up the centre-back length, lowered by ArmDropSetting, the
    ''' armhole points of CalcArmholePoints, the yoke depths FYokeDepth / BYokeDepth below the
    ''' centre-front / centre-back lengths, the chest yoke's side-seam point 1 below the underarm
    ''' and the tuxedo's mid-shoulder point.
    ''' </summary>
    Friend Sub DraftYokes()
        Dim FArmDepth, BArmDepth, FUarmMid, FArmscyeTop, FLArmMid, BUarmMid, BArmscyeTop, BLArmMid As Point2d
        Dim BNeckPt, BShoulderPt, YokeSsPt, MidShlth As Point2d
        Dim FYokeDepth, BYokeDepth As Double
        Try
            If udtStyle.YokeSeam = 0 Or Not (udtStyle.FYoke Or udtStyle.BYoke) Then Exit Sub
            CalcNeckline()

            FArmDepth.X = -gdBodyWidth / 2
            FArmDepth.Y = udtMeas.Cb / 2 - udtSetting.ArmDropSetting
            BArmDepth = FArmDepth
            CalcArmholePoints(gdpFShldPt, FArmDepth, False, FUarmMid, FArmscyeTop, FLArmMid)
            CalcArmholePoints(gdpBShldPt, BArmDepth, True, BUarmMid, BArmscyeTop, BLArmMid)
            FYokeDepth = udtMeas.Cf - udtSetting.FYokeDepth
            BYokeDepth = udtMeas.Cb - udtSetting.BYokeDepth
            YokeSsPt.X = FArmDepth.X
            YokeSsPt.Y = FArmDepth.Y - 1
            LocateMid(gdpFNeckPt, gdpFShldPt, MidShlth)
            BNeckPt = gdpBNeckPt
            BShoulderPt = gdpBShldPt

            If udtStyle.FYoke Then
                Select Case udtStyle.YokeSeam
                    Case 1 : ChestYokeFront(gdpFShldPt, YokeSsPt, FArmscyeTop, FUarmMid, FLArmMid, FArmDepth)
                    Case 2 : ShoulderYokeFront(gdpFNeckPt, gdpFShldPt, FArmscyeTop, FUarmMid, FLArmMid, FArmDepth, FYokeDepth)
                    Case 3 : ArmscyeYokeFront(gdpFShldPt, FArmscyeTop, FUarmMid, FLArmMid, FArmDepth, FYokeDepth)
                    Case 4 : NecklineYokeFront(gdpFShldPt, FArmscyeTop, FUarmMid, FLArmMid, FArmDepth, FYokeDepth)
                    Case 5 : TuxedoYokeFront(gdpFNeckPt, MidShlth, FYokeDepth)
                End Select
            End If

            If udtStyle.BYoke Then
                Select Case udtStyle.YokeSeam
                    Case 1 : ChestYokeBack(BNeckPt, BShoulderPt, YokeSsPt, BUarmMid, BArmscyeTop, BArmDepth)
                    Case 2 : ShoulderYokeBack(BNeckPt, BShoulderPt, BUarmMid, BArmscyeTop, BArmDepth, BYokeDepth)
                    Case 3, 5 : ArmscyeYokeBack(BNeckPt, BShoulderPt, BUarmMid, BArmscyeTop, BArmDepth, BYokeDepth)
                    Case 4 : NecklineYokeBack(BNeckPt, BShoulderPt, BUarmMid, BArmscyeTop, BArmDepth, BYokeDepth)
                End Select
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Module
