''' <summary>
''' Screen-state helpers the navigation modules call: the Reset...Option routines that put an
''' option group back to its default choice, the Enable...ByStyle routines that offer the options a
''' style allows, the group switches, and the neck point / style name resets.
''' What a style allows follows the code that is already there: the style lists of the sketches
''' (which styles get darts, side and hem shapes, kick pleats) and the rules of the navigation
''' routines (a front yoke removes the front darts, garment type 2 gets no hemline sweep, a
''' non-straight hem or a hem treatment exclude each other, and so on).
''' </summary>
Module modStyleHelpers

    'Garment types (giGarmentType) of the style list
    Friend Const GarmentSloper As Integer = 1
    Friend Const GarmentShirt As Integer = 2
    Friend Const GarmentPants As Integer = 3
    Friend Const GarmentJacket As Integer = 4
    Friend Const GarmentJumpsuit As Integer = 5
    Friend Const GarmentAccessory As Integer = 6

    'Styles whose front and back sketches draw darts (GetShirtDrawing, GetJacketDrawing,
    'GetJumpsuitDrawing and their back drawings)
    Private ReadOnly ShirtDartStyles As String() = {"Classic", "Dress Shirt", "Tee Shirt", "Sweatshirt", "Side Placket", "Dolman", "Raglan", "Kimono"}
    Private ReadOnly JacketDartStyles As String() = {"Classic", "Box", "Side Placket", "Blazer", "Cardigan", "Dolman", "Kimono", "Raglan", "Peplum", "Tail Coat"}
    Private ReadOnly JumpsuitDartStyles As String() = {"Classic", "Tee Shirt", "Tank", "Dolman", "Kimono", "Raglan"}
    'Vests get one front and one back torso dart in EnableInitialStyleSettings
    Private ReadOnly VestStyles As String() = {"Classic Vest", "Formal Vest"}

    'Styles whose sketches draw side and hem shapes
    Private ReadOnly ShirtHemShapeStyles As String() = {"Classic", "Tee Shirt", "Sweatshirt", "Side Placket", "Banded Tank", "Bike Shirt",
        "Dress Shirt", "Casual Shirt", "Oversized Shirt", "Tank", "Dolman", "Kimono", "Raglan", "Hoodie", "Panel Shirt"}
    Private ReadOnly JacketHemShapeStyles As String() = {"Classic", "Box", "Side Placket", "Blazer", "Cardigan", "Panel", "Raglan",
        "Warm Up", "Oversized", "Dolman", "Kimono", "Casual", "Peplum", "Trench Coat"}

    ''' <summary>Checks option i of a group where it has a button.</summary>
    Friend Sub CheckOption(ByVal group As OptionButtonArray, ByVal i As Integer)
        If group IsNot Nothing AndAlso group(i) IsNot Nothing Then group(i).Checked = True
    End Sub

    ''' <summary>True for the garments with a bodice: shirts, jackets, jumpsuits.</summary>
    Friend Function IsUpperGarment() As Boolean
        Return giGarmentType = GarmentShirt Or giGarmentType = GarmentJacket Or giGarmentType = GarmentJumpsuit
    End Function

    Private Function StyleIn(ByVal styles As String()) As Boolean
        Return Array.IndexOf(styles, udtStyleText.UStyle) >= 0
    End Function

    Private Function IsDartStyle() As Boolean
        Select Case giGarmentType
            Case GarmentShirt : Return StyleIn(ShirtDartStyles)
            Case GarmentJacket : Return StyleIn(JacketDartStyles)
            Case GarmentJumpsuit : Return StyleIn(JumpsuitDartStyles)
        End Select
        Return False
    End Function

#Region "Reset...Option: back to the default choice"

    Friend Sub ResetFrontNecklineOption()
        Try
            udtStyle.FNeckline = 1
            udtStyleText.FNeckline = OptionCaption("FNeckBtns", 1)
            CheckOption(FNeckBtns, 1)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub ResetBackNecklineOption()
        Try
            udtStyle.BNeckline = 1
            udtStyleText.BNeckline = OptionCaption("BNeckBtns", 1)
            CheckOption(BNeckBtns, 1)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The default front closure is 0 "None", except for the styles whose closures exclude 0
    ''' (EnableFrontClosuresByStyle: Dress Shirt, Peplum, Tail Coat, Trench Coat, the vests, Jeans,
    ''' Overalls), which get 1 "Buttons", and where button 0 is disabled while other closures are
    ''' offered (a standing collar, a lapel neckline), which gives the first closure offered.
    ''' A neckline-paired closure (10, 12, 16) held in LClosure goes with it.
    ''' </summary>
    Friend Sub ResetFrontClosureOption()
        Try
            Dim iDefault As Integer = 0
            Select Case udtStyleText.UStyle
                Case "Dress Shirt", "Peplum", "Tail Coat", "Trench Coat", "Classic Vest", "Formal Vest", "Jeans", "Overalls"
                    iDefault = 1
            End Select
            If iDefault = 0 AndAlso UClosureBtns(0) IsNot Nothing AndAlso Not UClosureBtns(0).Enabled Then
                For Each i As Integer In {1, 2, 3, 4, 5, 14}
                    If UClosureBtns(i) IsNot Nothing AndAlso UClosureBtns(i).Enabled Then
                        iDefault = i
                        Exit For
                    End If
                Next
            End If

            udtStyle.UClosure = iDefault
            udtStyleText.UClosure = OptionCaption("UClosureBtns", iDefault)
            CheckOption(UClosureBtns, iDefault)

            Select Case udtStyle.LClosure
                Case 10, 12, 16
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = OptionCaption("UClosureBtns", 0)
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub ResetBackClosureOption()
        Try
            udtStyle.BClosure = 0
            udtStyleText.BClosure = OptionCaption("BClosureBtns", 0)
            CheckOption(BClosureBtns, 0)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub ResetCollarOption()
        Try
            udtStyle.CollarStyle = 0
            udtStyleText.CollarStyle = OptionCaption("CollarBtns", 0)
            CheckOption(CollarBtns, 0)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Front darts back to 0, the plain torso-dart front.</summary>
    Friend Sub ResetFrontDartOption()
        Try
            udtStyle.FDarts = 0
            CheckOption(FDartBtns, 0)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub ResetBackDartOption()
        Try
            udtStyle.BDarts = 0
            udtStyleText.BDarts = OptionCaption("UBDartBtns", 0)
            CheckOption(UBDartBtns, 0)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Back to no sleeve, the cap difference cleared as EnableSleeveStyles does.</summary>
    Friend Sub ResetSleeveOption()
        Try
            udtStyle.SleeveStyle = 0
            udtStyleText.SleeveStyle = OptionCaption("SleeveBtns", 0)
            CheckOption(SleeveBtns, 0)
            gdCapDiff = 0
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A newly chosen style is not the saved style any more: with bReset its saved name and
    ''' number are cleared. The screen's name line shows the saved name, else the style chosen.
    ''' </summary>
    Friend Sub ResetStyleName(ByVal bReset As Boolean)
        Try
            If bReset Then
                udtStyle.StyleName = ""
                udtStyle.StyleNum = ""
            End If
            If lblStyleName IsNot Nothing Then
                Dim sStyle As String = If(udtStyleText.UStyle <> "", udtStyleText.UStyle, udtStyleText.LStyle)
                lblStyleName.Text = If(udtStyle.StyleName <> "", udtStyle.StyleName, "New style") &
                    If(sStyle <> "", " (" & sStyle & ")", "")
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Where the neck point cannot be moved (bAdjustable False) it goes back to its default,
    ''' unless a saved style is loading; the box shows the value either way.
    ''' </summary>
    Friend Sub ResetNeckPoint(ByVal bAdjustable As Boolean)
        Try
            If Not bAdjustable And Not gbLoadStyle Then udtSetting.NeckPoint = udtDefault.NeckPoint
            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

#End Region

#Region "Group switches"

    ''' <summary>The front dart buttons and lengths; switching them off puts the front darts back to the default.</summary>
    Friend Sub EnableFrontDarts(ByVal bEnabled As Boolean)
        Try
            For i As Integer = 0 To FDartBtns.Count - 1
                If FDartBtns(i) IsNot Nothing Then FDartBtns(i).Enabled = bEnabled
            Next
            cmbFUDartLength.Enabled = bEnabled
            cmbFLDartLength.Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then ResetFrontDartOption()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>The back dart buttons and lengths; switching them off resets the back darts.</summary>
    Friend Sub EnableBackDarts(ByVal bEnabled As Boolean)
        Try
            For i As Integer = 0 To UBDartBtns.Count - 1
                If UBDartBtns(i) IsNot Nothing Then UBDartBtns(i).Enabled = bEnabled
            Next
            cmbBUDartLength.Enabled = bEnabled
            cmbBLDartLength.Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then ResetBackDartOption()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub EnableFrontTorsoDarts(ByVal bEnabled As Boolean)
        Try
            FTorsoDartBtns(1).Enabled = bEnabled
            FTorsoDartBtns(2).Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.NumFTorsoDarts = 0
                udtStyleText.NumFTorsoDarts = OptionCaption("FTorsoDartBtns", 0)
                CheckOption(FTorsoDartBtns, 0)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub EnableBackTorsoDarts(ByVal bEnabled As Boolean)
        Try
            BTorsoDartBtns(1).Enabled = bEnabled
            BTorsoDartBtns(2).Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.NumBTorsoDarts = 0
                udtStyleText.NumBTorsoDarts = OptionCaption("BTorsoDartBtns", 0)
                CheckOption(BTorsoDartBtns, 0)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>Centre-front extension box; switched off (not loading) the extension goes to 0.</summary>
    Friend Sub EnableCfExtension(ByVal bEnabled As Boolean)
        Try
            cmbCfExtension.Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then
                udtSetting.CfExtension = 0
                cmbCfExtension.Text = "0"
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub EnableCbExtension(ByVal bEnabled As Boolean)
        Try
            cmbCbExtension.Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then
                udtSetting.CbExtension = 0
                cmbCbExtension.Text = "0"
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The pant lengths (PantLenOption 1-5 of the sketches) have no buttons on the screen; switched
    ''' off, a style has no pant leg length (0), unless it is loading.
    ''' </summary>
    Friend Sub EnablePantLengths(ByVal bEnabled As Boolean)
        Try
            If Not bEnabled And Not gbLoadStyle Then udtStyle.PantLenOption = 0
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>The crotch cut: the crotch width and extension boxes and the crotch shape tool.</summary>
    Friend Sub EnablePantsCrotchCut(ByVal bEnabled As Boolean)
        Try
            cmbFCrotchExt.Enabled = bEnabled
            cmbBCrotchExt.Enabled = bEnabled
            EnableCrotchShape(bEnabled)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The pant hemline: the hem circumference and hem move boxes; switched off (not loading) the
    ''' hemline goes back to 0, none (the hemlines have no buttons on the screen).
    ''' </summary>
    Friend Sub EnablePantsHemlines(ByVal bEnabled As Boolean)
        Try
            cmbHemCir.Enabled = bEnabled
            cmbPantHemMove.Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then udtStyle.PantsHemline = 0
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub EnablePantsLegStyle(ByVal bEnabled As Boolean)
        Try
            For i As Integer = 1 To PantLegStyleBtns.Count - 1
                If PantLegStyleBtns(i) IsNot Nothing Then PantLegStyleBtns(i).Enabled = bEnabled
            Next
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

#End Region

#Region "Enable...ByStyle"

    ''' <summary>
    ''' Front darts for the styles whose sketches draw them (and torso darts for the vests), never
    ''' with a front yoke.
    ''' </summary>
    Friend Sub EnableFrontDartsByStyle()
        Try
            Dim bDarts As Boolean = IsDartStyle() And Not udtStyle.FYoke
            Dim bTorso As Boolean = (IsDartStyle() Or StyleIn(VestStyles)) And Not udtStyle.FYoke
            EnableFrontDarts(bDarts)
            EnableFrontTorsoDarts(bTorso)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back darts for the styles whose back sketches draw them, never with a back yoke; back
    ''' necklines 2 to 6 keep the CM and CL darts (2, 4) off as SetBackNeckStyles does.
    ''' </summary>
    Friend Sub EnableBackDartsByStyle()
        Try
            Dim bDarts As Boolean = IsDartStyle() And Not udtStyle.BYoke
            Dim bTorso As Boolean = (IsDartStyle() Or StyleIn(VestStyles)) And Not udtStyle.BYoke
            EnableBackDarts(bDarts)
            EnableBackTorsoDarts(bTorso)
            If bDarts Then
                Select Case udtStyle.BNeckline
                    Case 2, 3, 4, 5, 6
                        UBDartBtns(2).Enabled = False
                        UBDartBtns(4).Enabled = False
                        Select Case udtStyle.BDarts
                            Case 2, 4
                                If Not gbLoadStyle Then ResetBackDartOption()
                        End Select
                End Select
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hem shapes for the styles whose sketches draw them, then the limits the other routines
    ''' set: no hem shape without a back (back closure 4) or with a hem treatment, shape 4 only
    ''' with a front closure other than 0, 4, 5 (SetFrontClosureStyles), shape 5 only with an
    ''' unfitted waist (SetWaistFitOptions).
    ''' </summary>
    Friend Sub EnableHemShapeByStyle()
        Try
            Dim bEnable As Boolean
            Select Case giGarmentType
                Case GarmentShirt : bEnable = StyleIn(ShirtHemShapeStyles)
                Case GarmentJacket
                    bEnable = StyleIn(JacketHemShapeStyles)
                    If udtStyleText.UStyle = "Peplum" AndAlso
                        (udtStyleText.PeplumStyle = "Split" Or udtStyleText.PeplumStyle = "Waistband") Then bEnable = False
                Case Else : bEnable = False
            End Select
            If udtStyle.BClosure = 4 Then bEnable = False
            If udtStyle.HemlineTreatment <> 0 Then bEnable = False

            EnableHemShape(bEnable)

            If bEnable Then
                Select Case udtStyle.UClosure
                    Case 0, 4, 5
                        HemShapeBtns(4).Enabled = False
                        If udtStyle.HemShape = 4 And Not gbLoadStyle Then
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = OptionCaption("HemShapeBtns", 1)
                            CheckOption(HemShapeBtns, 1)
                        End If
                End Select
                If udtStyle.WaistFit <> 3 Then
                    HemShapeBtns(5).Enabled = False
                    If udtStyle.HemShape = 5 And Not gbLoadStyle Then
                        udtStyle.HemShape = 1
                        udtStyleText.HemShape = OptionCaption("HemShapeBtns", 1)
                        CheckOption(HemShapeBtns, 1)
                    End If
                End If
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hem treatments for shirts and jackets (the sketches draw them there), not for Jeans or the
    ''' jumpsuits (EnableHemShapeSettings' note), not with a shaped hem or without a back, and for
    ''' a peplum only the straight and gathered ones (SetPeplumStyles).
    ''' </summary>
    Friend Sub EnableHemlineTreatmentByStyle()
        Try
            Dim bEnable As Boolean = (giGarmentType = GarmentShirt Or giGarmentType = GarmentJacket)
            If udtStyleText.UStyle = "Jeans" Then bEnable = False
            If udtStyle.HemShape > 1 Then bEnable = False
            If udtStyle.BClosure = 4 Then bEnable = False
            If udtStyleText.UStyle = "Peplum" Then
                Select Case udtStyleText.PeplumStyle
                    Case "", Nothing, "Straight", "Gathered"
                    Case Else
                        bEnable = False
                End Select
            End If
            EnableHemTreatment(bEnable)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The hemline sweep of the jackets and jumpsuits (their sketches draw flared sides); garment
    ''' type 2 has none, as EnableUpperStyleSettings says.
    ''' </summary>
    Friend Sub EnableHemSweepByStyle()
        Try
            EnableHemlineSweep(giGarmentType = GarmentJacket Or giGarmentType = GarmentJumpsuit)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A back kick pleat for the jackets (only their back sketch draws it), a centre-back box
    ''' pleat for shirts and jackets; one pleat kind chosen keeps the other off (EnablePleatSettings).
    ''' An unavailable pleat is cleared unless a style is loading.
    ''' </summary>
    Friend Sub EnablePleatsByStyle()
        Try
            Dim bKick As Boolean = giGarmentType = GarmentJacket And Not udtStyle.CbBoxPleat
            Dim bBox As Boolean = (giGarmentType = GarmentShirt Or giGarmentType = GarmentJacket) And Not udtStyle.BKickPleat

            chkBKickPleat.Enabled = bKick
            chkCbBoxPleat.Enabled = bBox
            If Not gbLoadStyle Then
                If Not bKick And udtStyle.BKickPleat Then
                    udtStyle.BKickPleat = False
                    chkBKickPleat.Checked = False
                End If
                If Not bBox And udtStyle.CbBoxPleat Then
                    udtStyle.CbBoxPleat = False
                    chkCbBoxPleat.Checked = False
                End If
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Centre-front and centre-back extensions for the garments whose facings are drafted with
    ''' them (shirts, jackets, jumpsuits).
    ''' </summary>
    Friend Sub EnableCenterExtensionByStyle()
        Try
            EnableCfExtension(IsUpperGarment())
            EnableCbExtension(IsUpperGarment())
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

#End Region

End Module
