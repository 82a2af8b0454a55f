Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Module modNecklineNavigation
	
	Friend Sub SetFrontNeckStyles()
		Try
			' Raising this flag lets the dependent Enable and Set routines see that a front
			' neckline change is in progress. It is lowered again at the end of the Try block.
			gbSetFrontNeck = True
			
			' A halter back (6) is cleared first. It comes back only if the front neckline case
			' below is 7 or 8, because those two assign back neckline 6.
			Select Case udtStyle.BNeckline
				Case 6 '--Halter
					ResetBackNecklineOption()
			End Select
			
			Select Case udtStyle.UClosure
				Case 10 '--Surplice
					' Closure and front neckline are paired: closure 10 goes with neckline 12,
					' closure 12 with neckline 14, and closure 16 with neckline 13. A closure
					' whose partner neckline is no longer chosen is reset here, before the Select
					' below assigns the closure for the new neckline.
					If udtStyle.FNeckline <> 12 Then ResetFrontClosureOption()
				Case 12 '--Pullover
					If udtStyle.FNeckline <> 14 Then ResetFrontClosureOption()
				Case 16 '--Strapless
					If udtStyle.FNeckline <> 13 Then ResetFrontClosureOption()
			End Select
			
			'--Only allow collars at base of neckline
			ResetCollarOption()
			
			' Each dependent routine runs only when its own Set flag is down. This stops a Set
			' routine already on the call stack from being entered again through this one.
			If Not gbSetFrontClosure Then EnableFrontClosuresByStyle()
			If Not gbSetBackClosure Then EnableBackClosuresByStyle()
			If Not gbSetBackNeck Then EnableBackNecklinesByStyle()
			If Not gbSetFrontDarts Then EnableFrontDartsByStyle()
			If Not gbSetBackDarts Then EnableBackDartsByStyle()
			If Not gbSetCollars Then EnableCollarStylesByNeckline()
			
			If Not gbSetHemShape Then EnableHemShapeByStyle()
			If Not gbSetHemTreatment Then EnableHemlineTreatmentByStyle()
			
			Select Case udtStyle.FNeckline
				Case 14 '--Straight
					udtStyle.UClosure = 12
					udtStyle.LClosure = 12
					udtStyleText.UClosure = "Diagonal"
					udtStyleText.LClosure = "Diagonal"
					
				Case 8 '--Jewel
					udtStyle.BNeckline = 6 'Halter
					
				Case 7 '--Scoop
					udtStyle.BNeckline = 6 'Halter
					
				Case 10 '--Lapel
					If udtStyle.CollarStyle <> 19 Then
						udtStyle.CollarStyle = 18
						udtStyleText.CollarStyle = "Notched"
						' The button lists are indexed by the stored code, so the code itself
						' selects the button to check. The same holds for FNeckBtns, LiningBtns
						' and LapelBtns.
						CollarBtns(udtStyle.CollarStyle).Checked = True
					End If
				Case 11 '--Shawl
					udtStyle.CollarStyle = 20
					udtStyleText.CollarStyle = "Shawl"
					
				Case 15 '--Portrait
					' The portrait neckline enables only the collar width combo.
					cmbCollar.Enabled = True
					
				Case 12 '--Surplice
					udtStyle.UClosure = 10
					udtStyleText.UClosure = "Surplice"
					udtStyle.LClosure = 10
					udtStyleText.LClosure = "Surplice"
					
				Case 13 '--Straplapeless
					udtStyle.UClosure = 16
					udtStyleText.UClosure = "Band"
					udtStyle.LClosure = 16
					udtStyleText.LClosure = "Band"
					
			End Select
			
			ChangeCollarWidth()
			
			ChangeFrontNeckDepth()
			
			EnableNeckShape()
			EnableNecklineCombos()
			
			gbSetFrontNeck = False
		Catch ex As Exception
			' Exceptions are reported under this routine's name and not rethrown.
			Call GeneralError((System.Reflection.MethodBase.GetCurrentMethod().Name), ex)
		End Try
	End Sub
	
	Friend Sub SetBackNeckStyles()
		Try
			gbSetBackNeck = True
			
			Select Case udtStyle.BNeckline
				Case 1 '--Scoop
					EnableBackClosuresByStyle()
					
				' Back closures are re-enabled first so that disabling 2 and 4 afterwards is not
				' undone by that call.
				Case 2, 3, 4, 5 '--V-Scoop, U-Neck
					EnableBackClosuresByStyle()
					BClosureBtns(4).Enabled = False '--Hook and Eye
					BClosureBtns(2).Enabled = False '--Button and Loop
					
					Select Case udtStyle.BClosure
						Case 2, 4 '--Button and Loop, Hook and Eye
							ResetBackClosureOption()
					End Select
					
					UBDartBtns(2).Enabled = False '--CM Dart
					UBDartBtns(4).Enabled = False '--CL Dart
					Select Case udtStyle.BDarts
						Case 2, 4 '--Mirror CM Dart, Mirror CL Dart
							ResetBackDartOption()
					End Select
					
				Case 6 '--Halter
					UBDartBtns(2).Enabled = False '--CM Dart
					UBDartBtns(4).Enabled = False '--CL Dart
					
					Select Case udtStyle.BDarts
						Case 2, 4 '--Mirror CM Dart, Mirror CL Dart
							ResetBackDartOption()
					End Select
			End Select
			
			If Not gbSetBackClosure Then EnableBackClosuresByStyle()
			If Not gbSetBackDarts Then EnableBackDartsByStyle()
			ChangeBackNeckDepth()
			
			EnableNecklineCombos()
			
			gbSetBackNeck = False
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodBase.GetCurrentMethod().Name), ex)
		End Try
	End Sub
	
	Friend Sub EnableFrontNecklinesByStyle()
		Try
			' NeckWidth is kept in stored units, and anything above 2 falls back to the default.
			' Banded Tank uses 2.25, so its width is reset on entry and then set again in its case
			' below.
			If udtSetting.NeckWidth > 2 Then udtSetting.NeckWidth = udtDefault.NeckWidth
			
			' The shown text is the stored value times dUnits, rounded to RoundUnits places with
			' Math.Round's default round-half-to-even. For example, 2.25 with dUnits 1 and
			' RoundUnits 1 shows "2.2".
			cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
			
			Select Case udtStyleText.UStyle
				Case "Classic", "Box", "Panel", "Panel Shirt", "Tee Shirt", "Tank", "Dolman", "Kimono", "Side Placket", "Bike Shirt"
					' Dart styles 3 and 4 disable the front necklines. Otherwise the necklines are
					' enabled only without a front yoke; with a yoke the buttons are left as they
					' were.
					Select Case udtStyle.FDarts
						Case 3, 4
							EnableFrontNecklines(False)
						Case Else
							If udtStyle.FYoke = False Then EnableFrontNecklines(True)
					End Select
					
				Case "Bolero Vest", "Poncho", "Bolero"
					EnableFrontNecklines(False)
					ResetCollarOption()
					
					udtSetting.NeckWidth = 1
					cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
					
				Case "Trench Coat"
					EnableFrontNecklines(False)
					
					udtSetting.NeckWidth = 1
					cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
					
				Case "Raglan"
					If udtStyle.FYoke = False Then EnableFrontNecklines(True)
					FNeckBtns(2).Enabled = False '--Straight
					FNeckBtns(7).Enabled = False '--Strapless
					FNeckBtns(8).Enabled = False '--Turtle
					FNeckBtns(11).Enabled = False '--Shawl
					FNeckBtns(12).Enabled = False '--Surplice
					FNeckBtns(13).Enabled = False '--Straplapeless
					FNeckBtns(15).Enabled = False '--Halter
					FNeckBtns(14).Enabled = False 'Boat
					' This list must match the buttons disabled just above, so that a neckline
					' that can no longer be picked is not left selected.
					Select Case udtStyle.FNeckline
						Case 2, 7, 8, 11, 12, 13, 14, 15 'Straight, Straplapeless; Strapless; Halter
							ResetFrontNecklineOption()
					End Select
					
				Case "Leotard", "Bodysuit"
					If udtStyle.FYoke = False Then EnableFrontNecklines(True)
					FNeckBtns(15).Enabled = False '--Halter
					FNeckBtns(10).Enabled = False '--Lapel
					FNeckBtns(11).Enabled = False '--Shawl
					FNeckBtns(12).Enabled = False '--Surplice
					FNeckBtns(13).Enabled = False '--Straplapeless
					FNeckBtns(14).Enabled = False '--Boat
					Select Case udtStyle.FNeckline
						Case 10, 11, 12, 13, 14, 15 'Lapel, Shawl, Surplice, Straplapeless, Boat, Halter
							ResetFrontNecklineOption()
							' Leaving the surplice neckline also drops the surplice closure (10)
							' that goes with it.
							If udtStyle.UClosure = 10 Then ResetFrontClosureOption() '--Surplice
					End Select
					
				' The resets run first so that the fixed Tee neckline (4), no collar and the fixed
				' width and depth set afterwards are not overwritten by them.
				Case "Banded Tank"
					EnableFrontNecklines(False)
					ResetCollarOption()
					ResetFrontNecklineOption()
					ResetBackNecklineOption()
					
					FNeckBtns(4).Enabled = True
					FNeckBtns(4).Checked = True '--Tee
					udtStyle.FNeckline = 4
					udtStyle.CollarStyle = 0
					CollarBtns(0).Checked = True '--None
					
					udtSetting.NeckWidth = 2.25
					' Unlike the other styles, this product is not rounded, so the text can carry
					' more places than RoundUnits.
					cmbNeckWidth.Text = (udtSetting.NeckWidth * udtGlobal.dUnits).ToString
					
					udtSetting.FNeckDepth = 7
					cmbFNeckDepth.Text = (udtSetting.FNeckDepth * udtGlobal.dUnits).ToString
					
				Case "Wrap Shirt", "Bib Top", "Jeans", "Overalls", "Warm Up", "Hoodie", "Hooded Wrap", "Motorcycle"
					EnableFrontNecklines(False)
					ResetCollarOption()
					
				Case "Dress Shirt"
					' EnableFrontNecklines(False) already resets the neckline outside style
					' loading. Buttons 1 to 4 have to be re-enabled after that call, not before
					' it.
					EnableFrontNecklines(False)
					FNeckBtns(1).Enabled = True '--Classic
					FNeckBtns(2).Enabled = True '--Straight
					FNeckBtns(3).Enabled = True '--Squared
					FNeckBtns(4).Enabled = True
					
				Case "Peplum", "Tail Coat"
					If udtStyle.FYoke = False Then EnableFrontNecklines(True)
					EnableNeckShape()
					FNeckBtns(14).Enabled = False '--Boat
					Select Case udtStyle.FNeckline
						Case 14 '--Boat
							ResetFrontNecklineOption()
					End Select
					
				Case "Oversized Shirt", "Oversized", "Casual Shirt", "Casual", "Caftan"
					If udtStyle.FYoke = False Then EnableFrontNecklines(True)
					EnableNeckShape()
					FNeckBtns(7).Enabled = False '--Strapless
					FNeckBtns(8).Enabled = False '--Turtle
					Select Case udtStyle.FNeckline
						Case 7 To 8 '--Strapless, Turtle
							ResetFrontNecklineOption()
					End Select
					
				Case "Classic Vest"
					If udtStyle.FYoke = False Then EnableFrontNecklines(True)
					EnableNeckShape()
					FNeckBtns(7).Enabled = False '--Strapless
					FNeckBtns(14).Enabled = False '--Boat
					FNeckBtns(13).Enabled = False '--Straplapeless
					FNeckBtns(12).Enabled = False '--Surplice
					Select Case udtStyle.FNeckline
						Case 7, 12 To 14 'Strapless, Surplice, Straplapeless, Boat
							ResetFrontNecklineOption()
					End Select
					
				Case "Formal Vest"
					If udtStyle.FYoke = False Then EnableFrontNecklines(True)
					EnableNeckShape()
					FNeckBtns(7).Enabled = False '--Strapless
					FNeckBtns(14).Enabled = False '--Boat
					FNeckBtns(13).Enabled = False '--Straplapeless
					FNeckBtns(12).Enabled = False '--Surplice
					FNeckBtns(10).Enabled = False '--Lapel
					FNeckBtns(15).Enabled = False '--Halter
					
					Select Case udtStyle.FNeckline
						Case 7, 10, 12 To 15 'Strapless, Lapel, Surplice, Straplapeless, Boat, Halter
							ResetFrontNecklineOption()
					End Select
					
				Case "Cape"
					If udtStyle.FYoke = False Then EnableFrontNecklines(True)
					
					FNeckBtns(7).Enabled = False '--Strapless
					
					If udtStyle.FNeckline = 7 Then '--Strapless
						ResetFrontNecklineOption()
					End If
					
			End Select
			
			ChangeFrontNeckDepth()
			EnableNecklineCombos()
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodBase.GetCurrentMethod().Name), ex)
		End Try
	End Sub
	
	Friend Sub EnableBackNecklinesByStyle()
		Try
			Select Case udtStyleText.UStyle
				Case "Banded Tank"
					EnableBackNecklines(False)
					BNeckBtns(1).Checked = True '--Scoop
					udtStyle.BNeckline = 1 '--Scoop
					
					udtSetting.BNeckDepth = 1.5
					cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
					
				Case "Bolero Vest", "Formal Vest", "Dress Shirt", "Raglan", "Warm Up", "Wrap Shirt", "Bib Top", "Jeans", "Bolero", "Overalls", "Hoodie", "Hooded Wrap", "Poncho"
					EnableBackNecklines(False)
				Case Else
					Select Case udtStyle.FNeckline
						' Keep this list of front necklines identical to the one in
						' EnableBackNecklines. Both force the back necklines off and reset the
						' back choice.
						Case 3, 7, 8, 10, 11, 13, 15
							EnableBackNecklines(False)
							ResetBackNecklineOption()
						Case Else
							' Back necklines are offered only when there is no back yoke.
							EnableBackNecklines(Not udtStyle.BYoke)
					End Select
			End Select
			
			EnableNeckShape()
			
			' The fixed depth of 1.5 set for Banded Tank is not passed through
			' ChangeBackNeckDepth.
			If udtStyleText.UStyle <> "Banded Tank" Then ChangeBackNeckDepth()
			EnableNecklineCombos()
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodBase.GetCurrentMethod().Name), ex)
		End Try
	End Sub
	
	Friend Sub EnableFrontNecklines(ByVal bEnabled As Boolean)
		'This section is for enabling the controls that
		'display the different necklines.
		Try
			' The shoulder placket state is refreshed on every neckline enable or disable.
			EnableShoulderPlacketByStyle()
			
			' Front dart style 3 always disables the necklines, even when the caller passes True.
			Select Case udtStyle.FDarts
				Case 3
					bEnabled = False
			End Select
			
			FNeckBtns(1).Enabled = bEnabled '--Classic
			FNeckBtns(2).Enabled = bEnabled '--Straight
			FNeckBtns(3).Enabled = bEnabled '--Squared
			FNeckBtns(4).Enabled = bEnabled 'Tee
			FNeckBtns(5).Enabled = bEnabled '--Boat
			FNeckBtns(6).Enabled = bEnabled '--Bateau
			FNeckBtns(7).Enabled = bEnabled '--Strapless
			FNeckBtns(8).Enabled = bEnabled '--Turtleneck
			FNeckBtns(9).Enabled = bEnabled '--Mandarin
			FNeckBtns(10).Enabled = bEnabled '--Lapel
			FNeckBtns(11).Enabled = bEnabled '--Shawl
			FNeckBtns(12).Enabled = bEnabled '--Surplice
			FNeckBtns(13).Enabled = bEnabled '--Straplapeless
			FNeckBtns(14).Enabled = bEnabled '--Boat
			FNeckBtns(15).Enabled = bEnabled '--Halter
			
			' While a saved style is being loaded (gbLoadStyle), disabling the buttons does not
			' wipe the loaded neckline.
			If bEnabled = False And gbLoadStyle = False Then ResetFrontNecklineOption()
			
			EnableNecklineCombos()
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodBase.GetCurrentMethod().Name), ex)
		End Try
	End Sub
	
	Friend Sub EnableBackNecklines(ByVal bEnabled As Boolean)
		'This section is for enabling the controls that
		'display the different necklines.
		Try
			BNeckBtns(1).Enabled = bEnabled '--Scoop
			BNeckBtns(2).Enabled = bEnabled '--Y-Scoop
			BNeckBtns(3).Enabled = bEnabled '--U-Scoop
			BNeckBtns(4).Enabled = bEnabled '--V-Scoop
			BNeckBtns(5).Enabled = bEnabled '--U-Neck
			
			If bEnabled = False And gbLoadStyle = False Then ResetBackNecklineOption()
			
			' These front necklines override the argument and disable and reset the back
			' necklines. This happens even while gbLoadStyle is set, unlike the reset just above.
			Select Case udtStyle.FNeckline
				Case 3, 7, 8, 10, 11, 13, 15
					bEnabled = False '--Disable
					BNeckBtns(1).Enabled = bEnabled '--Scoop
					BNeckBtns(2).Enabled = bEnabled '--Y-Scoop
					BNeckBtns(3).Enabled = bEnabled '--U-Scoop
					BNeckBtns(4).Enabled = bEnabled '--V-Scoop
					BNeckBtns(5).Enabled = bEnabled '--U-Neck
					ResetBackNecklineOption()
			End Select
			
			EnableNeckShape()
			EnableNecklineCombos()
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodBase.GetCurrentMethod().Name), ex)
		End Try
	End Sub
	
	Friend Sub SetCollarStyles()
		Dim bPleats As Boolean
		
		Try
			gbSetCollars = True
			
			If Not gbSetFrontClosure Then EnableFrontClosuresByStyle()
			If Not gbSetBackClosure Then EnableBackClosuresByStyle()
			' This clears every collar detail control and the collar band on each pass. Each
			' collar case below then re-enables only its own controls, and only style 26 turns the
			' band back on.
			EnableCollarSettings(False)
			
			ChangeCollarWidth()
			ChangeCollarBand()
			
			Select Case udtStyle.FNeckline
				'--Turn off collar menu depending on closures
				Case 13, 15 '--Straplapeless, Halter
					cmbCollar.Enabled = True
				Case 10 '--Lapel
					' The lapel neckline (10) stays only with collar 18 or 19, and the shawl
					' neckline (11) only with collar 20. Cases 18, 19 and 20 below force the
					' neckline the other way, so the pairing holds in both directions.
					If udtStyle.CollarStyle <> 18 And udtStyle.CollarStyle <> 19 Then '--Notched, Peak
						'---Reset neckline selection
						ResetFrontNecklineOption()
						ChangeFrontNeckDepth()
					End If
				Case 11
					If udtStyle.CollarStyle <> 20 Then ' Shawl
						ResetFrontNecklineOption()
						ChangeFrontNeckDepth()
					End If
			End Select
			
			Select Case udtStyle.CollarStyle
				Case 4, 6, 8
					cmbCollar.Enabled = True
				Case 1
					chkCollarBand.Enabled = True
					cmbCollar.Enabled = True
					cmbCollarPoints.Enabled = True
					cmbCollarSpread.Enabled = True
					CollarStyleBtns(1).Enabled = True
					CollarStyleBtns(2).Enabled = True
				Case 2
					cmbCollar.Enabled = True
					cmbCollarPoints.Enabled = True
					chkCollarBand.Enabled = True
				Case 26
					udtStyle.CollarBand = True
					chkCollarBand.Checked = True
					cmbCollar.Enabled = True
					cmbCollarPoints.Enabled = True
					cmbCollarSpread.Enabled = True
					cmbCollarBandWidth.Enabled = True
					cmbCollarBandHeight.Enabled = True
				Case 21
					cmbCollar.Enabled = True
					cmbCollarSpread.Enabled = True
					' Collar 21 always sets the spread to -2 in stored units. It is shown as -2
					' times dUnits.
					udtSetting.CollarSpread = -2
					cmbCollarSpread.Text = Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
				Case 9
					EnableFrontClosures(False)
					EnableBackClosures(False)
					cmbCollar.Enabled = True
					' For garment type 4, this collar allows facings only (lining 1), and the full
					' and partial lining buttons are disabled.
					If giGarmentType = 4 Then '--Coat Lining
						LiningBtns(1).Enabled = False '--Completely Lined
						LiningBtns(2).Enabled = False '--Partial Lining
						udtStyle.Lining = 1
						udtStyleText.Lining = "Facings Only"
						LiningBtns(udtStyle.Lining).Checked = True
					End If
				Case 5
					cmbCollarBandWidth.Enabled = True
					cmbCollarBandHeight.Enabled = True
				Case 7
					cmbCollar.Enabled = True
					chkCollarBand.Enabled = True
				Case 3
					cmbCollar.Enabled = True
					UClosureBtns(0).Enabled = False '--Standing Collar
					' Collar 3 needs a front closure other than 0, while collars 10 and 28 need
					' closure 0. This matches the collar rules in EnableCollarStylesByNeckline.
					If udtStyle.UClosure = 0 Then ResetFrontClosureOption()
				Case 10, 28
					EnableFrontClosures(False)
					If udtStyle.UClosure <> 0 Then ResetFrontClosureOption()
					cmbButton.Enabled = True
					cmbCollar.Enabled = True
					cmbCollarPoints.Enabled = True
					chkCollarBand.Enabled = True
					If giGarmentType = 4 Then '--Coat Lining
						LiningBtns(1).Enabled = False '--Completely Lined
						LiningBtns(2).Enabled = False '--Partial Lining
						udtStyle.Lining = 1
						udtStyleText.Lining = "Facings Only"
						LiningBtns(udtStyle.Lining).Checked = True
					End If
				Case 12, 27
					EnableBackClosures(False)
					cmbCollarBandHeight.Enabled = True
					cmbCollarBandWidth.Enabled = True
				Case 14
					EnableFrontClosures(False)
					EnableBackClosures(False)
					cmbCollar.Enabled = True
					UClosureBtns(1).Enabled = True '--Button
					UClosureBtns(3).Enabled = True '--Hook and Eye
					UClosureBtns(0).Enabled = True '--None
					UClosureBtns(14).Enabled = True '--Loop
					Select Case udtStyle.UClosure
						Case 2, 4, 5 '--snaps, magnetic, ties
							ResetFrontClosureOption()
					End Select
				Case 15
					EnableFrontClosures(False)
					EnableBackClosures(False)
					ResetFrontClosureOption()
					cmbCollar.Enabled = True
				Case 25
					EnableFrontClosures(False)
					ResetFrontClosureOption()
					cmbCollar.Enabled = True
				Case 11, 16 To 17, 22, 24, 29
					cmbCollar.Enabled = True
					UClosureBtns(2).Enabled = False '--Snaps
					UClosureBtns(4).Enabled = False '--Magnetic
					UClosureBtns(5).Enabled = False '--Ties
					Select Case udtStyle.UClosure
						Case 2, 4, 5 '--Snaps, magnetic, ties
							ResetFrontClosureOption()
					End Select
				Case 18
					'--Change neckline to lapel
					udtStyle.FNeckline = 10 '--Lapel
					udtStyleText.FNeckline = "Lapel"
					FNeckBtns(udtStyle.FNeckline).Checked = True
					ChangeFrontNeckDepth()
					ChangeNotchDepth()
					'--Enable notch controls
					cmbCollar.Enabled = True
					cmbNotchWidth.Enabled = True
					cmbNotchDepth.Enabled = True
					cmbNotchAngle.Enabled = True
					cmbLapelWidth.Enabled = True
					cmbLapelAngle.Enabled = True
					cmbNotchPoint.Enabled = True
					Select Case udtStyleText.UStyle
						Case "Formal Vest"
							'--Disable peak shaping
							bPleats = False
							LapelBtns(1).Enabled = False
							LapelBtns(2).Enabled = False
							LapelBtns(3).Enabled = False
							udtStyle.LapelStyle = 1 '--Traditional
							udtStyleText.LapelStyle = "Traditional"
							LapelBtns(udtStyle.LapelStyle).Checked = True
						Case Else
							'--Enable peak shaping
							bPleats = True
							LapelBtns(1).Enabled = True
							LapelBtns(2).Enabled = True
							LapelBtns(3).Enabled = True
					End Select
					CollarRollBtns(1).Enabled = bPleats
					CollarRollBtns(2).Enabled = bPleats
					CollarRollBtns(3).Enabled = bPleats
					CollarRollBtns(4).Enabled = bPleats
					CollarBtns(18).Enabled = True '--Set collar style to notched
					LapelShapeBtns(1).Enabled = True
					LapelShapeBtns(2).Enabled = True
					CollarNotchBtns(1).Enabled = bPleats
					CollarNotchBtns(2).Enabled = bPleats
				Case 20 '--Shawl Collar
					'--Change neckline to shawl
					udtStyle.FNeckline = 11 '--Shawl
					udtStyleText.FNeckline = "Shawl"
					FNeckBtns(udtStyle.FNeckline).Checked = True
					cmbCollar.Enabled = True
					Select Case udtStyleText.UStyle
						Case "Formal Vest"
							bPleats = False
							' The jump lands where the Select would end anyway, so both branches
							' reach the same button updates.
							GoTo JUMP
						Case Else
							bPleats = True
					End Select
JUMP:
					CollarRollBtns(1).Enabled = bPleats
					CollarRollBtns(2).Enabled = bPleats
					CollarRollBtns(3).Enabled = bPleats
					CollarRollBtns(4).Enabled = bPleats
					CollarShawlBtns(1).Enabled = bPleats '--All 
					CollarShawlBtns(2).Enabled = bPleats '--Liner
					CollarShawlBtns(3).Enabled = bPleats '--Tuxedo
					
					' The shawl notch buttons open only for shawl type 3. Notch width and depth
					' open for types 2 and 3. Otherwise they stay disabled from
					' EnableCollarSettings.
					If udtStyle.ShawlType = 3 Then
						CollarShawlNotchBtns(1).Enabled = True
						CollarShawlNotchBtns(2).Enabled = True
						CollarShawlNotchBtns(3).Enabled = True
					End If
					
					If udtStyle.ShawlType = 2 Or udtStyle.ShawlType = 3 Then
						cmbNotchWidth.Enabled = True
						cmbNotchDepth.Enabled = True
						
						ChangeNotchDepth()
					End If
				Case 19
					'--Change neckline to lapel
					udtStyle.FNeckline = 10 '--Lapel
					udtStyleText.FNeckline = "Lapel"
					FNeckBtns(udtStyle.FNeckline).Checked = True
					ChangeFrontNeckDepth()
					cmbLapelWidth.Enabled = True
					cmbLapelAngle.Enabled = True
					Select Case udtStyleText.UStyle
						Case "Formal Vest"
							bPleats = False
							LapelBtns(1).Enabled = True
							LapelBtns(2).Enabled = False
							udtStyle.LapelStyle = 1 '--Traditional
							udtStyleText.LapelStyle = "Traditional"
							LapelBtns(udtStyle.LapelStyle).Checked = True
						Case Else
							bPleats = True
							LapelBtns(1).Enabled = True
							LapelBtns(2).Enabled = True
					End Select
					' Lapel style 3 is not offered with collar 19, so a current 3 is switched to
					' 1.
					LapelBtns(3).Enabled = False
					If udtStyle.LapelStyle = 3 Then '--Cutaway
						udtStyle.LapelStyle = 1 '--Traditional
						udtStyleText.LapelStyle = "Traditional"
						LapelBtns(1).Checked = True
					End If
					CollarRollBtns(1).Enabled = bPleats
					CollarRollBtns(2).Enabled = bPleats
					CollarRollBtns(3).Enabled = bPleats
					CollarRollBtns(4).Enabled = bPleats
					
					CollarBtns(18).Enabled = True '--Notched Buttons
					
					LapelShapeBtns(1).Enabled = True
					LapelShapeBtns(2).Enabled = True
					
					CollarNotchBtns(1).Enabled = False '--Notch Half Length of Collar
					CollarNotchBtns(2).Enabled = False '--Notch Full Length of Collar
					
			End Select
			
			EnablePleatsByStyle()
			
			' Any collar (code above 0) excludes back closures 2 and 4.
			' EnableCollarStylesByNeckline enforces the reverse: with back closure 2 or 4 it
			' allows no collar at all. Keep the two rules in step.
			If udtStyle.CollarStyle > 0 Then
				BClosureBtns(4).Enabled = False '--Hook and Eye
				BClosureBtns(2).Enabled = False '--Button and Loop
				'--Revert back closure
				If udtStyle.BClosure = 4 Or udtStyle.BClosure = 2 Then
					ResetBackClosureOption()
				End If
			End If
			
			gbSetCollars = False
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodBase.GetCurrentMethod().Name), ex)
		End Try
	End Sub
	
	''' <summary>
	''' There is no Try block here, so an exception surfaces in the caller's handler.
	''' </summary>
	Friend Sub EnableCollarSettings(ByVal bEnabled As Boolean)
		'This section is for enabling the controls that
		'display the different style of collars.
		'======================================================
		'Collar
		chkCollarBand.Enabled = bEnabled
		chkCollarBand.Checked = False
		udtStyle.CollarBand = False
		
		cmbCollarBandHeight.Enabled = bEnabled
		cmbCollarBandWidth.Enabled = bEnabled
		
		CollarRollBtns(1).Enabled = bEnabled
		CollarRollBtns(2).Enabled = bEnabled
		CollarRollBtns(3).Enabled = bEnabled
		CollarRollBtns(4).Enabled = bEnabled
		
		cmbCollar.Enabled = bEnabled
		cmbCollarPoints.Enabled = bEnabled
		cmbCollarSpread.Enabled = bEnabled
		CollarStyleBtns(1).Enabled = bEnabled
		CollarStyleBtns(2).Enabled = bEnabled
		
		CollarShawlBtns(1).Enabled = bEnabled '--All 
		CollarShawlBtns(2).Enabled = bEnabled '--Liner
		CollarShawlBtns(3).Enabled = bEnabled '--Tuxedo
		
		CollarShawlNotchBtns(1).Enabled = bEnabled '--Notch Front
		CollarShawlNotchBtns(2).Enabled = bEnabled '--Notch Back
		CollarShawlNotchBtns(3).Enabled = bEnabled '--Notch Both
		
		'======================================================
		'Lapel
		LapelBtns(1).Enabled = bEnabled
		LapelBtns(2).Enabled = bEnabled
		LapelBtns(3).Enabled = bEnabled
		
		LapelShapeBtns(1).Enabled = bEnabled
		LapelShapeBtns(2).Enabled = bEnabled
		
		CollarNotchBtns(1).Enabled = bEnabled
		CollarNotchBtns(2).Enabled = bEnabled
		
		cmbNotchWidth.Enabled = bEnabled
		cmbNotchDepth.Enabled = bEnabled
		cmbNotchAngle.Enabled = bEnabled
		
		cmbPeakDepth.Enabled = bEnabled
		cmbLapelWidth.Enabled = bEnabled
		cmbLapelAngle.Enabled = bEnabled
		cmbNotchPoint.Enabled = bEnabled
		
	End Sub
	
	Friend Sub EnableCollarStylesByNeckline()
		Dim bPleats As Boolean
		
		Try
			'======================================================
			'Turn All Collars off
			'
			EnableCollarStyles(False)
			
			'Enable Collars according to front & back closures
			Select Case udtStyle.BNeckline
				' Back necklines 2 to 5 allow no collar. The early exit leaves every collar button
				' disabled, including None (0), and skips the Dress Shirt and closure limits at
				' the end.
				Case 2 To 5
					If udtStyle.CollarStyle <> 0 Then ResetCollarOption()
					Exit Sub
			End Select
			
			Select Case udtStyle.BClosure
				Case 2, 4
					If udtStyle.CollarStyle <> 0 Then ResetCollarOption()
					Exit Sub
			End Select
			
			Select Case udtStyle.FNeckline
				Case 1 '--Scoop
					'____________________________________
					'Open
					CollarBtns(0).Enabled = True '--None
					CollarBtns(1).Enabled = True '--Pointed
					CollarBtns(2).Enabled = True '--Rounded
					CollarBtns(26).Enabled = True '--Banded
					CollarBtns(3).Enabled = True '--Square
					CollarBtns(12).Enabled = True '--Rounded
					CollarBtns(27).Enabled = True '--Banded
					CollarBtns(4).Enabled = True '--Button Down
					CollarBtns(5).Enabled = True '--Small Button Down
					CollarBtns(6).Enabled = True '--Squared
					CollarBtns(7).Enabled = True '--Super
					CollarBtns(8).Enabled = True '--AC
					CollarBtns(21).Enabled = True '--Pleated
					CollarBtns(11).Enabled = True '--Pant
					CollarBtns(24).Enabled = True '--Peter Pan
					CollarBtns(23).Enabled = True '--Official
					CollarBtns(29).Enabled = True '--Sailor
					' Collars 9, 28 and 10 are offered only when the front closure is 0.
					If udtStyle.UClosure = 0 Then ' Not required if a back closure
						CollarBtns(9).Enabled = True '--Notched
						CollarBtns(28).Enabled = True '--Notched and Band
						CollarBtns(10).Enabled = True '--Lapel
					Else
						CollarBtns(9).Enabled = False '--Notched
						CollarBtns(28).Enabled = False '--Notched and Band
						CollarBtns(10).Enabled = False '--Lapel
					End If
					Select Case udtStyle.CollarStyle
						Case 21, 23, 24, 26, 27, 28, 29 'No Back Neckline
						Case Else
							' Collar codes up to 12 are kept as they are. Higher codes survive
							' only if they are in the list above.
							If udtStyle.CollarStyle > 12 Then ResetCollarOption()
					End Select
					'____________________________________
					'Back Closure Limitations
					Select Case udtStyle.UClosure
						' Front closures 4 and 5 remove these collars, and a current collar
						' outside the kept list is reset.
						Case 4, 5
							CollarBtns(4).Enabled = False '--Button Down
							CollarBtns(6).Enabled = False '--Squared
							CollarBtns(11).Enabled = False '--Pant
							CollarBtns(24).Enabled = False '--Peter Pan
							CollarBtns(8).Enabled = False '--AC
							CollarBtns(12).Enabled = False '--Rounded
							CollarBtns(27).Enabled = False '--Banded
							CollarBtns(29).Enabled = False '--Sailor
							Select Case udtStyle.CollarStyle
								Case 1, 2, 3, 4, 5, 6, 7, 21, 23, 26 '--All except buttondown, small BD, squared, pant, pan, AC, Pleated
								Case Else
									ResetCollarOption()
							End Select
					End Select
					
				Case 3 'Y-Scoop
					CollarBtns(0).Enabled = True '--None
					CollarBtns(23).Enabled = True '--Official
					CollarBtns(11).Enabled = True '--Pant
					CollarBtns(24).Enabled = True '--Peter Pan
					CollarBtns(29).Enabled = True '--Sailor
					If udtStyle.UClosure = 0 Then '--Not required if a back closure
						CollarBtns(9).Enabled = True '--Notched
						CollarBtns(28).Enabled = True '--Notched and Band
						CollarBtns(10).Enabled = True '--Lapel
					Else
						CollarBtns(9).Enabled = False '--Notched
						CollarBtns(28).Enabled = False '--Notched and Band
						CollarBtns(10).Enabled = False '--Lapel
					End If
					Select Case udtStyle.CollarStyle
						Case 0, 9, 10, 11, 23, 24, 28, 29 'None, Notched, Lapel, Pant, Official, Peter Pan, Notched Band, Sailor
						Case Else
							ResetCollarOption()
					End Select
					
				Case 14
					'____________________________________
					'Boats Neck
					CollarBtns(0).Enabled = True '--None
					CollarBtns(1).Enabled = True '--Pointed
					CollarBtns(2).Enabled = True '--Rounded
					CollarBtns(4).Enabled = True '--Button Down
					CollarBtns(5).Enabled = True '--Small Button Down
					CollarBtns(6).Enabled = True '--Squared
					CollarBtns(3).Enabled = True '--Square
					CollarBtns(12).Enabled = True '--Rounded
					CollarBtns(27).Enabled = True '--Banded
					CollarBtns(21).Enabled = True '--Pleated
					CollarBtns(8).Enabled = True '--AC
					'____________________________________
					'Sweetheart, Straight, Straplapeless, Surplice, Halter
					Select Case udtStyle.CollarStyle
						Case 0, 1, 2, 3, 4, 5, 6, 8, 12, 21, 27 '--None, Pointed, Rounded, Banded, Square, Rounded, Banded, Pleated
						Case Else
							'____________________________________
							'Reset to none
							ResetCollarOption()
					End Select
					
				Case 15
					cmbCollar.Enabled = True '--None
					
				Case 2
					'____________________________________
					'Sweetheart, Straight, Straplapeless, Surplice, Halter
					CollarBtns(0).Enabled = True '--None
					CollarBtns(1).Enabled = True '--Pointed
					CollarBtns(2).Enabled = True '--Rounded
					CollarBtns(4).Enabled = True '--Button Down
					CollarBtns(6).Enabled = True '--Squared
					CollarBtns(7).Enabled = True '--Super
					CollarBtns(8).Enabled = True '--AC
					CollarBtns(21).Enabled = True '--Pleated
					CollarBtns(3).Enabled = True '--Square
					'____________________________________
					'Sweetheart, Straight, Straplapeless, Surplice, Halter
					Select Case udtStyle.CollarStyle
						' Only the codes in this case are reset. The next case does nothing, so
						' codes in neither list, such as 23 to 29, are kept.
						Case 0, 5, 13 To 20, 22 '--None, Pleated, Small Button Down, Squared, Pleated, None 
							ResetCollarOption()
						Case 6, 7, 8, 9, 10, 11, 12, 21 'Squared, Super, AC, Banded, Notched, Lapel Collar, Peter Pan, Fluted, Pleated, Banded Band
					End Select
					
				Case 5, 6
					'____________________________________
					'Sweetheart, Straight, Straplapeless, Surplice, Halter
					CollarBtns(0).Enabled = True '--None
					CollarBtns(23).Enabled = False '--Official
					CollarBtns(13).Enabled = True '--Pointed
					CollarBtns(14).Enabled = True '--Rounded
					CollarBtns(15).Enabled = True '--Button
					CollarBtns(16).Enabled = True '--Half
					CollarBtns(11).Enabled = True '--Pant
					CollarBtns(25).Enabled = True '--Round Mandarin
					CollarBtns(1).Enabled = True '--Pointed
					CollarBtns(2).Enabled = True '--Rounded
					CollarBtns(4).Enabled = True '--Button Down
					CollarBtns(6).Enabled = True '--Squared
					CollarBtns(7).Enabled = True '--Super
					CollarBtns(21).Enabled = True '--Pleated
					If udtStyle.UClosure = 0 Then
						CollarBtns(28).Enabled = True '--Notched and Band
					Else
						CollarBtns(28).Enabled = False '--Notched and Band
					End If
					Select Case udtStyle.CollarStyle
						'____________________________________
						'Sweetheart, Straight, Straplapeless, Surplice, Halter
						Case 0, 1, 2, 4, 6, 7, 11, 13, 14, 15, 16, 21, 23, 24, 25, 28
							'____________________________________
							' '--None, Pointed, Rounded, Banded, Whole, Half, Pant, Round Mandarin, Pointed, Rounded, Banded, Square, Rounded, Banded
						Case Else
							'____________________________________
							'Reset to none
							ResetCollarOption()
					End Select
					
				Case 4 '--Bateau
					'____________________________________
					'Sweetheart, Straight, Straplapeless, Surplice, Halter
					CollarBtns(0).Enabled = True '--None
					CollarBtns(23).Enabled = True '--Official
					CollarBtns(17).Enabled = True '--Banded
					CollarBtns(11).Enabled = True '--Pant
					If udtStyle.UClosure = 0 Then
						CollarBtns(28).Enabled = True '--Notched and Band
					Else
						CollarBtns(28).Enabled = False '--Notched and Band
					End If
					Select Case udtStyle.CollarStyle
						'____________________________________
						'Sweetheart, Straight, Straplapeless, Surplice, Halter
						Case 11, 17, 23, 28
						Case Else
							ResetCollarOption()
					End Select
					
				' All collar buttons stay disabled for these necklines, but the current collar
				' choice is not reset here.
				Case 9, 12, 13 'Turtleneck, Halter, Mandarin
					'____________________________________
					'Sweetheart, Straight, Straplapeless, Surplice, Halter
					'--Disabled
				Case 7 '--Strapless
					CollarBtns(0).Enabled = True '--None
					CollarBtns(23).Enabled = True '--Official
					Select Case udtStyle.CollarStyle
						Case 0, 23
						Case Else
							ResetCollarOption()
					End Select
				Case 10 '--Lapel
					Select Case udtStyleText.UStyle
						Case "Formal Vest"
							bPleats = False
							LapelBtns(1).Enabled = False
							LapelBtns(2).Enabled = False
							LapelBtns(3).Enabled = False
							udtStyle.LapelStyle = 1 '--Traditional
							udtStyleText.LapelStyle = "Traditional"
							LapelBtns(udtStyle.LapelStyle).Checked = True
						Case Else
							bPleats = True
							LapelBtns(1).Enabled = True
							LapelBtns(2).Enabled = True
							LapelBtns(3).Enabled = True
					End Select
					CollarRollBtns(1).Enabled = bPleats
					CollarRollBtns(2).Enabled = bPleats
					CollarRollBtns(3).Enabled = bPleats
					CollarRollBtns(4).Enabled = bPleats
					CollarBtns(18).Enabled = True '--Set collar style to notched
					LapelShapeBtns(1).Enabled = True
					LapelShapeBtns(2).Enabled = True
					CollarNotchBtns(1).Enabled = bPleats
					CollarNotchBtns(2).Enabled = bPleats
					' The Raglan style never gets collar 19 with the lapel neckline.
					If udtStyleText.UStyle <> "Raglan" Then CollarBtns(19).Enabled = True
					If udtStyle.CollarStyle <> 18 And udtStyle.CollarStyle <> 19 Then ResetCollarOption()
				' The shawl neckline always forces collar 20.
				Case 11
					udtStyle.CollarStyle = 20 '--Shawl Collar
					udtStyleText.CollarStyle = "Shawl"
					CollarBtns(udtStyle.CollarStyle).Checked = True '--Shawl Collar
					Select Case udtStyleText.UStyle
						Case "Formal Vest"
							bPleats = False
						Case Else
							bPleats = True
					End Select
					CollarRollBtns(1).Enabled = bPleats
					CollarRollBtns(2).Enabled = bPleats
					CollarRollBtns(3).Enabled = bPleats
					CollarRollBtns(4).Enabled = bPleats
			End Select
			
			Select Case udtStyleText.UStyle
				Case "Dress Shirt"
					CollarBtns(3).Enabled = False '--Square
					CollarBtns(11).Enabled = False '--Pant
					CollarBtns(24).Enabled = False '--Peter Pan
			End Select
			
			'--No back closure
			If giGarmentType = 5 Or udtStyle.UClosure <> 0 Then
				CollarBtns(10).Enabled = False '--Lapel
				CollarBtns(28).Enabled = False '--Notched and Band
				CollarBtns(9).Enabled = False '--Notched
				CollarBtns(25).Enabled = False '--Round Mandarin
			End If
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodBase.GetCurrentMethod().Name), ex)
		End Try
	End Sub
	
	Friend Sub EnableCollarStyles(ByVal bEnabled As Boolean)
		'This section is for enabling the controls that
		'display the different style of collars.
		'======================================================
		'General Collars
		Try
			' The argument is overwritten here, so every call disables all the listed collar
			' buttons whatever value is passed. Callers re-enable the allowed ones afterwards.
			bEnabled = False
			CollarBtns(0).Enabled = bEnabled '--None
			CollarBtns(17).Enabled = bEnabled '--None
			CollarBtns(1).Enabled = bEnabled '--Pointed
			CollarBtns(2).Enabled = bEnabled '--Rounded
			CollarBtns(26).Enabled = bEnabled '--Banded Band
			CollarBtns(3).Enabled = bEnabled '--Square
			CollarBtns(4).Enabled = bEnabled '--Button Down
			CollarBtns(5).Enabled = bEnabled '--Small Button Down
			CollarBtns(6).Enabled = bEnabled '--Squared
			CollarBtns(7).Enabled = bEnabled '--Super
			CollarBtns(8).Enabled = bEnabled '--AC
			CollarBtns(9).Enabled = bEnabled '--Notched
			CollarBtns(29).Enabled = bEnabled '--Sailor
			CollarBtns(10).Enabled = bEnabled '--Lapel
			CollarBtns(28).Enabled = bEnabled '--Notched And Band
			CollarBtns(12).Enabled = bEnabled '--Banded
			CollarBtns(27).Enabled = bEnabled '--Banded
			CollarBtns(13).Enabled = bEnabled '--Pointed
			CollarBtns(14).Enabled = bEnabled '--Rounded
			CollarBtns(15).Enabled = bEnabled '--Button
			CollarBtns(16).Enabled = bEnabled '--Half
			CollarBtns(18).Enabled = bEnabled '--Notched
			CollarBtns(20).Enabled = bEnabled '--Dress
			CollarBtns(19).Enabled = bEnabled '--Plymouth
			CollarBtns(21).Enabled = bEnabled '--Pleated
			CollarBtns(11).Enabled = bEnabled
			CollarBtns(24).Enabled = bEnabled '--Peter Pan
			CollarBtns(25).Enabled = bEnabled '--Round Mandarin
			CollarBtns(23).Enabled = bEnabled '--Official
		Catch ex As Exception
			Call GeneralError((System.Reflection.MethodBase.GetCurrentMethod().Name), ex)
		End Try
	End Sub
	
	Friend Sub EnableCollarsTab()
		Select Case udtStyleText.UStyle
			' These styles get no collar buttons. Banded Tank gets only 0 and 23. Other styles are
			' set by neckline unless SetCollarStyles is already running.
			Case "Bolero Vest", "Wrap Shirt", "Hoodie", "Formal Vest", "Bolero", "Hooded Wrap"
				EnableCollarStyles(False)
			Case "Banded Tank"
				EnableCollarStyles(False)
				CollarBtns(0).Enabled = True '--No Collar
				CollarBtns(23).Enabled = True '--Official
			Case Else
				If Not gbSetCollars Then EnableCollarStylesByNeckline()
		End Select
		
		If giGarmentType = 4 Then SetLiningOptions() 'Coats Only
		
		' A collar width of 0 is treated as unset and becomes 2 in stored units.
		If udtSetting.CollarWidth = 0 Then udtSetting.CollarWidth = 2
		cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
		
		' SetCollarStyles always runs last, after the buttons are enabled.
		SetCollarStyles()
	End Sub
	
	Friend Sub SetLiningOptions()
		Select Case udtStyleText.UStyle
			' Full or partial lining is offered only for these styles with hem shape 1 or 4 and no
			' front or back extension. Every other combination forces lining 1 (Facings Only). For
			' example, CfExtension 0.5 with hem shape 1 gives facings only.
			Case "Classic", "Box", "Panel", "Peplum", "Cape", "Dolman", "Kimono", "Trench Coat", "Tail Coat", "Blazer"
				
				Select Case udtStyle.HemShape
					Case 1, 4 '--Basic, Contour
						'--Enabled if no extensions
						If udtSetting.CfExtension <> 0 Or udtSetting.CbExtension <> 0 Then
							LiningBtns(1).Enabled = False '--Completely Lined
							LiningBtns(2).Enabled = False '--Partial Lining
							'--Set lining option to facings only
							udtStyle.Lining = 1 '--Facings Only
							udtStyleText.Lining = "Facings Only"
							LiningBtns(udtStyle.Lining).Checked = True
						Else
							LiningBtns(1).Enabled = True '--Completely Lined
							LiningBtns(2).Enabled = True '--Partial Lining
							
						End If
					Case Else
						LiningBtns(1).Enabled = False '--Completely Lined
						LiningBtns(2).Enabled = False '--Partial Lining
						'--Set lining option to facings only
						udtStyle.Lining = 1 '--Facings Only
						udtStyleText.Lining = "Facings Only"
						LiningBtns(udtStyle.Lining).Checked = True
						
				End Select
				
			Case Else
				LiningBtns(1).Enabled = False '--Completely Lined
				LiningBtns(2).Enabled = False '--Partial Lining
				'--Set lining option to facings only
				udtStyle.Lining = 1 '--Facings Only
				udtStyleText.Lining = "Facings Only"
				LiningBtns(udtStyle.Lining).Checked = True
				
		End Select
	End Sub
	
	
	Friend Sub EnableNecklineCombos()
		'Set neckwidth/depth boxes are disabled for selected styles
		
		Select Case udtStyle.FNeckline
			Case 13 '--Straplapeless
				ResetNeckPoint(False)
				cmbFNeckDepth.Enabled = True '--Shaped
				cmbNeckWidth.Enabled = True '--Rounded
				cmbNeckPoint.Enabled = False
			Case 12 '--Surplice
				ResetNeckPoint(False)
				cmbFNeckDepth.Enabled = False '--Surplice
				cmbNeckPoint.Enabled = False
				cmbNeckWidth.Enabled = True '--Rounded
			Case 7 '--Strapless
				ResetNeckPoint(False)
				cmbFNeckDepth.Enabled = False '--Scoop
				cmbNeckWidth.Enabled = False '--Rounded
				cmbNeckPoint.Enabled = False
			Case Else
				cmbFNeckDepth.Enabled = True
				cmbNeckWidth.Enabled = True
				cmbNeckPoint.Enabled = True
				' Banded Tank has its neck width reset to 2.25 each time the front neckline falls
				' in this case.
				If udtStyleText.UStyle = "Banded Tank" Then
					udtSetting.NeckWidth = 2.25
					cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
				End If
		End Select
		
		' Back necklines not listed here, such as 0 or 4, leave the back depth combo as it was.
		Select Case udtStyle.BNeckline
			Case 1 'Scoop
				cmbBNeckDepth.Enabled = True
			Case 2, 3, 5 'Y, U
				cmbBNeckDepth.Enabled = True
			Case 6 'Halter
				cmbBNeckDepth.Enabled = False
		End Select
		
		If udtStyle.FYoke And udtStyle.FNeckline = 1 Then cmbFNeckDepth.Enabled = True
		If udtStyle.FYoke And udtStyle.FNeckline = 1 Then cmbNeckWidth.Enabled = True
		If udtStyle.FYoke And udtStyle.FNeckline = 1 Then cmbNeckPoint.Enabled = True
		
		' A back yoke with back neckline 1 re-enables neck width and neck point even if a front
		' neckline case above disabled them.
		If udtStyle.BYoke And udtStyle.BNeckline = 1 Then cmbBNeckDepth.Enabled = True
		If udtStyle.BYoke And udtStyle.BNeckline = 1 Then cmbNeckWidth.Enabled = True
		If udtStyle.BYoke And udtStyle.BNeckline = 1 Then cmbNeckPoint.Enabled = True
		
		' This style list runs after the yoke rules, so it disables all four combos regardless of
		' yoke or neckline.
		Select Case udtStyleText.UStyle
			Case "Warm Up", "Bolero Vest", "Bolero", "Poncho", "Wrap Shirt", "Bib Top", "Jeans", "Overalls", "Hoodie", "Hooded Wrap", "Motorcycle", "Banded Tank"
				cmbFNeckDepth.Enabled = False
				cmbBNeckDepth.Enabled = False
				cmbNeckWidth.Enabled = False
				cmbNeckPoint.Enabled = False
		End Select
		
		' ResetNeckPoint is called again here for every style, after any call made in the neckline
		' cases above.
		Select Case udtStyleText.UStyle
			Case "Dolman", "Raglan", "Kimono", "Wrap Shirt", "Warm Up", "Hoodie", "Hooded Wrap", "Formal Vest", "Oversized Shirt", "Oversized", "Casual Shirt", "Casual", "Caftan", "Bib Top", "Jeans", "Overalls", "Motorcycle"
				ResetNeckPoint(False)
			Case Else
				ResetNeckPoint(True)
		End Select
	End Sub
	
	Friend Sub EnableLapelStyles()
		Select Case udtStyle.LapelStyle
			Case 2 '--Peaked
				cmbPeakDepth.Enabled = True
				CollarNotchBtns(1).Enabled = True '--Straight
				CollarNotchBtns(2).Enabled = True '--Angle
			' Lapel style 3 fixes the notch shape at 1 and disables both notch shape buttons. Peak
			' depth is open only for style 2.
			Case 3 '--Cutaway
				cmbPeakDepth.Enabled = False
				CollarNotchBtns(1).Enabled = False
				CollarNotchBtns(2).Enabled = False
				udtStyle.NotchShape = 1 '--Straight
				udtStyleText.NotchShape = "Straight"
				CollarNotchBtns(udtStyle.NotchShape).Checked = True
			Case Else
				cmbPeakDepth.Enabled = False
				CollarNotchBtns(1).Enabled = True '--Straight
				CollarNotchBtns(2).Enabled = True '--Angle
		End Select
	End Sub
End Module
