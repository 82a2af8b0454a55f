' Keeps the sleeve-option controls of the design screen in step with the chosen sleeve style,
' armhole type, underarm seam, hem shape, cuff and detachable flag. Each routine reads and writes
' shared state (udtStyle codes, the matching udtStyleText strings, udtSetting, udtDefault and
' gbLoadStyle). It turns button groups and combo boxes on or off, and when a current choice
' becomes unavailable it resets the code and its text together and checks the fallback button. The
' Set* routines call the smaller EnableSleeve* helpers in a fixed order, so a later call can
' override what an earlier one enabled. While gbLoadStyle is True, most resets are skipped, so a
' loaded design keeps its saved choices and only control availability changes.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors

Friend Module modSleevesNavigation
	''' <summary>
	''' Starts by disabling the raglan buttons and every sleeve measurement combo and cap button.
	''' Each style case then re-enables only what that style allows, so any control a case does not
	''' mention stays disabled. ChangeSleeveLength runs before the cases and
	''' ChangeSleeveHemCircumference runs after them.
	''' </summary>
	Friend Sub SetSleeveStyles()

		Dim bEnable As Boolean = False

		Try

			'disable all raglan btns so set for new style
			SleeveRaglanBtns(1).Enabled = False
			SleeveRaglanBtns(2).Enabled = False
			SleeveRaglanBtns(3).Enabled = False

			cmbSleeveLength.Enabled = False
			cmbSleeveHemCir.Enabled = False
			cmbSleeveHemWidth.Enabled = False
			cmbSleeveCapHeight.Enabled = False
			cmbSleeveFlare.Enabled = False
			cmbSleevePleatWidth.Enabled = False
			cmbSleeveElbowCirc.Enabled = False
			cmbSleeveElbowDepth.Enabled = False
			cmdCapUp.Enabled = False
			cmdCapDown.Enabled = False
			cmdCapReset.Enabled = False

			' When a saved style is loading, the detachable and gusset flags keep their saved
			' values. Only an interactive change clears them here.
			If gbLoadStyle = False Then
				Select Case udtStyle.SleeveStyle
					' Detachable sleeves are offered only for codes 2, 11, 12 and 13. Any other
					' code clears both the flag and the checkbox, so the stored flag never stays
					' True behind a disabled box.
					Case 2, 11, 12, 13
						chkDetachableSleeve.Enabled = True
					Case Else
						udtStyle.SleeveDetachable = False
						chkDetachableSleeve.Checked = False
						chkDetachableSleeve.Enabled = False
				End Select

				Select Case udtStyle.SleeveStyle
					Case 2, 3, 4, 5, 8, 9, 10, 11, 12, 14, 17, 100
						chkSleeveGusset.Enabled = True
					Case Else
						chkSleeveGusset.Enabled = False
						chkSleeveGusset.Checked = False
						udtStyle.SleeveGusset = False
				End Select
			End If

			'force sleeve length to be read
			ChangeSleeveLength()

			' Every listed case calls the four EnableSleeve helpers; a code not listed calls none
			' of them and leaves every control disabled. The helpers run before the per-case combo
			' settings. EnableSleeveCuffs(False) resets SleeveCuff to 0 when not loading, so the
			' later "SleeveCuff = 0" tests then pass. For example, custom tank with cuff 3
			' selected ends with no cuff and an editable hem circumference.
			Select Case udtStyle.SleeveStyle
				Case 0, 1, 15 'no sleeve or slit/big or not sure yet
					Call EnableSleeveCuffs(False)
					Call EnableSleeveLengths(False)
					Call EnableSleeveHemShape(False)
					Call EnableSleeveUnderarmSeam(False)

				Case 2 'cap
					Call EnableSleeveCuffs(True)
					Call EnableSleeveLengths(True)
					Call EnableSleeveHemShape(True)
					Call EnableSleeveUnderarmSeam(True)

					cmbSleeveLength.Enabled = True
					' Hem circumference is editable only when there is no cuff (code 0), because a
					' cuff supplies its own opening. Hem width is editable only when the global
					' seam allowance SeamAll is above zero.
					If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
					If udtSetting.SeamAll > 0 Then
						cmbSleeveHemWidth.Enabled = True
					End If
					cmbSleeveCapHeight.Enabled = True
					cmbSleeveFlare.Enabled = False
					cmdCapUp.Enabled = True
					cmdCapDown.Enabled = True
					cmdCapReset.Enabled = True

				Case 100 'power
					Call EnableSleeveCuffs(True)
					Call EnableSleeveLengths(True)
					Call EnableSleeveHemShape(False)
					Call EnableSleeveUnderarmSeam(False)

					cmbSleeveLength.Enabled = True
					If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
					If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
					cmbSleeveCapHeight.Enabled = True
					cmbSleeveFlare.Enabled = False
					cmdCapUp.Enabled = True
					cmdCapDown.Enabled = True
					cmdCapReset.Enabled = True

				Case 17 'Chubby Cap Sleeve
					Call EnableSleeveCuffs(True)
					Call EnableSleeveLengths(True)
					Call EnableSleeveHemShape(False)
					Call EnableSleeveUnderarmSeam(True)

					bEnable = True
					cmbSleeveLength.Enabled = bEnable
					If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnable
					If udtSetting.SeamAll > 0 Then
						cmbSleeveHemWidth.Enabled = True
					End If
					' Cap height is fixed for this style, but the cap up, down and reset buttons
					' are still enabled.
					cmbSleeveCapHeight.Enabled = False 'cap lengths fixed
					cmdCapUp.Enabled = bEnable
					cmdCapDown.Enabled = bEnable
					cmdCapReset.Enabled = bEnable
				Case 3 'tank sleeve - top stitch then folded cuff
					Call EnableSleeveCuffs(False)
					Call EnableSleeveLengths(True)
					Call EnableSleeveHemShape(False)
					Call EnableSleeveUnderarmSeam(False)

					bEnable = False
					cmbSleeveLength.Enabled = True
					cmbSleeveHemCir.Enabled = bEnable
					cmbSleeveHemWidth.Enabled = False
					cmbSleeveCapHeight.Enabled = True
					cmbSleeveFlare.Enabled = bEnable
					bEnable = True
					cmdCapUp.Enabled = bEnable
					cmdCapDown.Enabled = bEnable
					cmdCapReset.Enabled = bEnable

				Case 4 'set-in 'turn edge under 2.5 cm 
					Call EnableSleeveCuffs(True)
					Call EnableSleeveLengths(True)
					Call EnableSleeveHemShape(False)
					Call EnableSleeveUnderarmSeam(False)

					bEnable = False
					cmbSleeveLength.Enabled = True
					cmbSleeveHemCir.Enabled = bEnable
					cmbSleeveHemWidth.Enabled = False
					cmbSleeveCapHeight.Enabled = True
					cmbSleeveFlare.Enabled = bEnable
					bEnable = True
					cmdCapUp.Enabled = bEnable
					cmdCapDown.Enabled = bEnable
					cmdCapReset.Enabled = bEnable

				Case 5 '3/4 with cuff - set-in
					Call EnableSleeveCuffs(True)
					Call EnableSleeveLengths(True)
					Call EnableSleeveHemShape(False)
					Call EnableSleeveUnderarmSeam(False)
					' The placket is cleared only on an interactive change, so a loaded design
					' keeps its saved placket.
					If gbLoadStyle = False Then Call EnableSleevePlacket(False)

					bEnable = False
					cmbSleeveLength.Enabled = True
					If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
					If udtSetting.SeamAll > 0 Then
						cmbSleeveHemWidth.Enabled = True
					End If
					cmbSleeveCapHeight.Enabled = True
					cmbSleeveFlare.Enabled = bEnable
					cmdCapUp.Enabled = True
					cmdCapDown.Enabled = True
					cmdCapReset.Enabled = True

				' The length combo stays disabled for this style while cap height and the cap
				' buttons remain adjustable.
				Case 6 'saved 'short sleeve  
					Call EnableSleeveCuffs(False)
					Call EnableSleeveLengths(False)
					Call EnableSleeveHemShape(False)
					Call EnableSleeveUnderarmSeam(False)

					bEnable = False
					cmbSleeveLength.Enabled = bEnable
					cmbSleeveHemCir.Enabled = bEnable
					cmbSleeveHemWidth.Enabled = False
					cmbSleeveCapHeight.Enabled = True
					cmbSleeveFlare.Enabled = bEnable
					cmdCapUp.Enabled = True
					cmdCapDown.Enabled = True
					cmdCapReset.Enabled = True

				Case 7 'baby/cap
					Call EnableSleeveCuffs(False)
					Call EnableSleeveLengths(False)
					Call EnableSleeveHemShape(False)
					Call EnableSleeveUnderarmSeam(False)

					bEnable = False
					cmbSleeveLength.Enabled = bEnable
					cmbSleeveHemCir.Enabled = bEnable
					cmbSleeveHemWidth.Enabled = False
					cmbSleeveCapHeight.Enabled = bEnable
					cmbSleeveFlare.Enabled = bEnable
					cmdCapUp.Enabled = bEnable
					cmdCapDown.Enabled = bEnable
					cmdCapReset.Enabled = bEnable

				Case 8 'puffed  	
					Call EnableSleeveCuffs(True)
					Call EnableSleeveLengths(True)
					Call EnableSleeveHemShape(True)
					Call EnableSleeveUnderarmSeam(True)

					bEnable = True
					cmbSleeveLength.Enabled = bEnable
					If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnable
					If udtSetting.SeamAll > 0 Then
						cmbSleeveHemWidth.Enabled = True
					End If
					cmbSleeveCapHeight.Enabled = True
					cmbSleeveFlare.Enabled = False
					' Within this routine, only the puffed style enables pleat width;
					' SetSleeveCuffStyles also enables it for cuff code 100.
					cmbSleevePleatWidth.Enabled = True
					cmdCapUp.Enabled = bEnable
					cmdCapDown.Enabled = bEnable
					cmdCapReset.Enabled = bEnable

				Case 9 'custom tank
					Call EnableSleeveCuffs(False)
					Call EnableSleeveLengths(False)
					Call EnableSleeveHemShape(False)
					Call EnableSleeveUnderarmSeam(False)

					' Elbow depth is opened for custom tank, while elbow circumference and flare
					' stay disabled.
					cmbSleeveElbowDepth.Enabled = True
					cmbSleeveLength.Enabled = True
					If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
					If udtSetting.SeamAll > 0 Then
						cmbSleeveHemWidth.Enabled = True
					End If
					cmbSleeveCapHeight.Enabled = True
					bEnable = False
					cmbSleeveFlare.Enabled = bEnable
					cmbSleeveElbowCirc.Enabled = bEnable
					cmdCapUp.Enabled = True
					cmdCapDown.Enabled = True
					cmdCapReset.Enabled = True

				Case 10 'in-set-flat only 
					Call EnableSleeveCuffs(True)
					Call EnableSleeveLengths(True)
					Call EnableSleeveHemShape(False)

					bEnable = True
					cmbSleeveLength.Enabled = bEnable
					If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnable
					If udtSetting.SeamAll > 0 Then
						cmbSleeveHemWidth.Enabled = True
					End If
					cmbSleeveCapHeight.Enabled = False
					cmbSleeveFlare.Enabled = False

					' The underarm seam is enabled after the hem shape here. Seam button 4 is then
					' disabled, and a stored seam 4 is moved to 1 with the text "Tapered" and its
					' button checked, so code, text and UI agree.
					Call EnableSleeveUnderarmSeam(True)

					'Hide the 3/4 Caftan flat seam option
					SleeveSeamBtns(4).Enabled = False
					' if flat seam then make tapered
					Select Case udtStyle.SleeveSeam
						Case 4 'underarm flat seam
							udtStyle.SleeveSeam = 1 'primary seam
							udtStyleText.SleeveSeam = "Tapered"
							SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
					End Select

					cmdCapUp.Enabled = bEnable
					cmdCapDown.Enabled = bEnable
					cmdCapReset.Enabled = bEnable

				Case 11
					Call EnableSleeveCuffs(True)
					Call EnableSleeveLengths(True)
					' Unlike most cases, the seam helper runs before the hem-shape helper here, so
					' the hem-shape step sees the seam state already set.
					Call EnableSleeveUnderarmSeam(True)
					Call EnableSleeveHemShape(True)

					cmbSleeveLength.Enabled = True
					If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
					If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
					cmbSleeveCapHeight.Enabled = False
					cmbSleeveFlare.Enabled = False ' no hem shaping for dolman

					' Hide the 3/4 Caftan flat seam option
					SleeveSeamBtns(4).Enabled = False
					' if flat seam then make tapered
					Select Case udtStyle.SleeveSeam
						Case 4 'underarm flat seam
							udtStyle.SleeveSeam = 1 'primary seam
							udtStyleText.SleeveSeam = "Tapered"
							SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
					End Select

					' bEnable is not assigned in this case, so it still holds its initial False
					' and the cap buttons stay disabled.
					cmdCapUp.Enabled = bEnable
					cmdCapDown.Enabled = bEnable
					cmdCapReset.Enabled = bEnable

				Case 12 'raglan
					Call EnableSleeveCuffs(True)
					Call EnableSleeveLengths(True)

					' The style text is compared exactly, case included, against "Warm Up". The
					' hem and seam helpers run while the detachable flag may still be True, so
					' their detachable rules apply before the flag is cleared below.
					If udtStyleText.UStyle = "Warm Up" Then
						Call EnableSleeveHemShape(False)
						Call EnableSleeveUnderarmSeam(False)

						chkDetachableSleeve.Enabled = False
						chkDetachableSleeve.Checked = False
						udtStyle.SleeveDetachable = False
					Else
						Call EnableSleeveHemShape(True)
						Call EnableSleeveUnderarmSeam(True)

						chkDetachableSleeve.Enabled = True
					End If

					'if hem width selected then taper width as no separate base piece
					Select Case udtStyleText.SleeveSeam
						Case "Wrist Dart", "Elbow Dart"
							udtStyle.SleeveSeam = 1 'primary seam
							udtStyleText.SleeveSeam = "Tapered"
							SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
					End Select

					cmbSleeveLength.Enabled = True
					If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
					If udtSetting.SeamAll > 0 Then
						cmbSleeveHemWidth.Enabled = True
					End If
					cmbSleeveCapHeight.Enabled = False
					cmbSleeveFlare.Enabled = False

					cmdCapUp.Enabled = False
					cmdCapDown.Enabled = False
					cmdCapReset.Enabled = False

					If udtStyleText.UStyle = "Warm Up" Then
						SleeveRaglanBtns(1).Enabled = False
						SleeveRaglanBtns(2).Enabled = False
						SleeveRaglanBtns(3).Enabled = False
					Else
						SleeveRaglanBtns(1).Enabled = True
						SleeveRaglanBtns(2).Enabled = True
						SleeveRaglanBtns(3).Enabled = True
					End If

				Case 13 'dolman
					Call EnableSleeveCuffs(True)
					Call EnableSleeveLengths(True)
					Call EnableSleeveHemShape(False)
					Call EnableSleeveUnderarmSeam(False)

					bEnable = False
					cmbSleeveLength.Enabled = True
					If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
					If udtSetting.SeamAll > 0 Then
						cmbSleeveHemWidth.Enabled = True
					End If
					cmbSleeveCapHeight.Enabled = bEnable
					cmbSleeveFlare.Enabled = bEnable
					cmdCapUp.Enabled = bEnable
					cmdCapDown.Enabled = bEnable
					cmdCapReset.Enabled = bEnable

				Case 16 'kimono in saving
					Call EnableSleeveCuffs(True)
					Call EnableSleeveLengths(True)
					Call EnableSleeveHemShape(False)
					Call EnableSleeveUnderarmSeam(False)

					bEnable = False
					cmbSleeveLength.Enabled = True
					If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
					If udtSetting.SeamAll > 0 Then
						cmbSleeveHemWidth.Enabled = True
					End If
					cmbSleeveCapHeight.Enabled = bEnable
					cmbSleeveFlare.Enabled = bEnable
					cmdCapUp.Enabled = bEnable
					cmdCapDown.Enabled = bEnable
					cmdCapReset.Enabled = bEnable

				Case 14 'bell style
					Call EnableSleeveCuffs(True)
					Call EnableSleeveLengths(False)
					Call EnableSleeveHemShape(False)
					Call EnableSleeveUnderarmSeam(False)

					bEnable = True
					cmbSleeveLength.Enabled = bEnable
					If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnable
					If udtSetting.SeamAll > 0 Then
						cmbSleeveHemWidth.Enabled = True
					End If
					cmbSleeveCapHeight.Enabled = bEnable
					cmbSleeveFlare.Enabled = False
					cmbSleeveElbowCirc.Enabled = True
					cmbSleeveElbowDepth.Enabled = True
					cmdCapUp.Enabled = bEnable
					cmdCapDown.Enabled = bEnable
					cmdCapReset.Enabled = bEnable

					' EnableSleeveLengths(False) just disabled length options 1 to 4. Re-enabling
					' 3 and 4 leaves only those two selectable for the bell style.
					SleeveLengthBtns(3).Enabled = True
					SleeveLengthBtns(4).Enabled = True
					' A bell sleeve must reach past the elbow. For example, with elbow depth 30
					' and length 25 (or exactly 30), the length is replaced by the default wrist
					' length and the option becomes 4, "Wrist".
					If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
						udtSetting.SleeveLength = udtDefault.SleeveWristLen
						' The displayed value is the internal length times udtGlobal.dUnits,
						' rounded to RoundUnits decimals. Math.Round rounds a midpoint to even by
						' default, so 60.25 with factor 1 and one decimal shows "60.2".
						cmbSleeveLength.Text = (Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
						udtStyle.SleeveLenOption = 4
						udtStyleText.SleeveLenOption = "Wrist"
						SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
					End If
			End Select

			' This runs after the style cases, so "Swing Cape" always ends with an editable length
			' combo, even for style codes whose case disabled it.
			Select Case udtStyleText.UStyle
				Case "Swing Cape"
					cmbSleeveLength.Enabled = True
			End Select

			' Runs last so the hem circumference is recomputed against the final cuff and enable
			' state set above.
			ChangeSleeveHemCircumference()

		Catch excep As System.Exception

			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, excep)

		End Try

	End Sub

	''' <summary>
	''' Works in four passes: it unchecks and disables every style button, demotes a style the
	''' current design text does not allow to 0 "No Sleeve", enables buttons by armhole type, and
	''' finally removes choices for specific design texts. The last pass therefore wins over the
	''' armhole pass.
	''' </summary>
	Friend Sub EnableSleeveStyles()

		Dim i As Integer = 0
		Dim bEnable As Boolean = True

		'enable allowable sleeve styles
		Try

			' Disable all style buttons
			For i = 0 To SleeveBtns.Count - 1
				' Entries can be Nothing, so the loop skips them. The indexed lines below assume
				' the entries they touch exist.
				If SleeveBtns(i) IsNot Nothing Then
					SleeveBtns(i).Enabled = False
				End If

				If SleeveBtns(i) IsNot Nothing Then
					SleeveBtns(i).Checked = False
				End If
			Next

			' Style 11 is kept only for the listed design texts; otherwise it becomes 0 and
			' gdCapDiff is zeroed. Because the loop unchecked every button, the kept style 11 is
			' re-checked explicitly.
			If udtStyle.SleeveStyle = 11 And
				udtStyleText.UStyle <> "Caftan" And
				udtStyleText.UStyle <> "Oversized" And
				udtStyleText.UStyle <> "Casual" And
				udtStyleText.UStyle <> "Casual Shirt" And
				udtStyleText.UStyle <> "Oversized Shirt" And
				udtStyleText.UStyle <> "Hoodie" And
				udtStyleText.UStyle <> "Straight Arm" Then
				udtStyle.SleeveStyle = 0 'none
				udtStyleText.SleeveStyle = "No Sleeve"
				SleeveBtns(udtStyle.SleeveStyle).Checked = True
				gdCapDiff = 0
			Else
				If udtStyle.SleeveStyle = 11 Then
					SleeveBtns(11).Checked = True
				End If
			End If

			' Remove sleeve options other than 'none' if is design has no sleeves
			If (udtStyle.SleeveStyle = 13 And udtStyleText.UStyle <> "Dolman" And udtStyleText.UStyle <> "Poncho") Then
				udtStyle.SleeveStyle = 0 'none
				udtStyleText.SleeveStyle = "No Sleeve"
				SleeveBtns(udtStyle.SleeveStyle).Checked = True
				gdCapDiff = 0
			End If

			' Remove sleeve options other than 'none' if is design has no sleeves
			If udtStyle.SleeveStyle = 12 And udtStyleText.UStyle <> "Raglan" And udtStyleText.UStyle <> "Warm Up" Then
				udtStyle.SleeveStyle = 0 'none
				udtStyleText.SleeveStyle = "No Sleeve"
				SleeveBtns(udtStyle.SleeveStyle).Checked = True
				gdCapDiff = 0
			End If

			' Remove sleeve options other than 'none' if is design has set-in sleeves
			If udtStyle.SleeveStyle = 16 And udtStyleText.UStyle <> "Kimono" Then
				udtStyle.SleeveStyle = 0 'none
				udtStyleText.SleeveStyle = "No Sleeve"
				SleeveBtns(udtStyle.SleeveStyle).Checked = True
				gdCapDiff = 0
			End If

			Select Case udtStyle.ArmholeType
				Case 1 ' standard sleeves various
					SleeveBtns(0).Enabled = True
					SleeveBtns(1).Enabled = True
					SleeveBtns(15).Enabled = True

					' bEnable is True throughout this routine, so these buttons are enabled
					' unconditionally.
					SleeveBtns(2).Enabled = bEnable
					SleeveBtns(3).Enabled = bEnable
					SleeveBtns(4).Enabled = bEnable
					SleeveBtns(5).Enabled = bEnable
					SleeveBtns(6).Enabled = bEnable
					SleeveBtns(8).Enabled = bEnable
					SleeveBtns(9).Enabled = bEnable
					SleeveBtns(10).Enabled = bEnable
					SleeveBtns(17).Enabled = bEnable
					SleeveBtns(14).Enabled = bEnable
					SleeveBtns(7).Enabled = bEnable

					' A positive style re-checks its own button. For style 0, button 0 is checked
					' only if one of the demotions above ran, since the loop cleared it.
					If udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True

				Case 2 ' cap sleeves various
					SleeveBtns(0).Enabled = True
					SleeveBtns(2).Enabled = True
					SleeveBtns(15).Enabled = True

					SleeveBtns(3).Enabled = bEnable
					SleeveBtns(4).Enabled = bEnable
					SleeveBtns(5).Enabled = bEnable
					SleeveBtns(6).Enabled = bEnable
					SleeveBtns(8).Enabled = bEnable
					SleeveBtns(10).Enabled = bEnable
					SleeveBtns(9).Enabled = bEnable
					SleeveBtns(14).Enabled = bEnable
					SleeveBtns(7).Enabled = bEnable
					SleeveBtns(17).Enabled = bEnable

					If udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True

				Case 3 'shoulder strap sleeves
					SleeveBtns(0).Enabled = True
					SleeveBtns(15).Enabled = True
					SleeveBtns(2).Enabled = True
					SleeveBtns(5).Enabled = bEnable
					SleeveBtns(6).Enabled = bEnable
					SleeveBtns(8).Enabled = bEnable
					SleeveBtns(17).Enabled = True
					SleeveBtns(14).Enabled = True

					If udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True

				' No-sleeve armholes force style 0. Short sleeve (1) is offered except for "Banded
				' Tank". Unlike the demotions above, gdCapDiff is not zeroed here.
				Case 4 'no sleeves 
					SleeveBtns(0).Enabled = True
					SleeveBtns(15).Enabled = True

					If udtStyleText.UStyle <> "Banded Tank" Then
						SleeveBtns(1).Enabled = True
					End If
					udtStyle.SleeveStyle = 0 'none
					udtStyleText.SleeveStyle = "No Sleeve"
					SleeveBtns(udtStyle.SleeveStyle).Checked = True

				' Bolero armholes enable 0, 11 and 15 but still reset the current style to 0, so
				' style 11 has to be chosen again by the user.
				Case 5 'bolero vest
					SleeveBtns(0).Enabled = True
					SleeveBtns(11).Enabled = True
					SleeveBtns(15).Enabled = True
					udtStyle.SleeveStyle = 0 'none
					udtStyleText.SleeveStyle = "No Sleeve"
					SleeveBtns(udtStyle.SleeveStyle).Checked = True

				' Raglan, dolman and kimono armholes force their own style code. No style button
				' is enabled in these cases, so the forced choice shows checked while all buttons
				' stay disabled.
				Case 6 'raglan
					udtStyle.SleeveStyle = 12
					udtStyleText.SleeveStyle = "Raglan"
					SleeveBtns(udtStyle.SleeveStyle).Checked = True

				Case 7 'dolman
					udtStyle.SleeveStyle = 13
					udtStyleText.SleeveStyle = "Dolman"
					SleeveBtns(udtStyle.SleeveStyle).Checked = True
				Case 8 'kimono
					udtStyle.SleeveStyle = 16
					udtStyleText.SleeveStyle = "Kimono"
					SleeveBtns(udtStyle.SleeveStyle).Checked = True
			End Select

			' Remove the inappropriate sleeve choices
			Select Case udtStyleText.UStyle
				' Short sleeve is removed for these vests even if the armhole pass enabled it, and
				' a current style 1 is demoted to 0.
				Case "Classic Vest", "Bolero Vest" ' No short sleeve for classic vest
					SleeveBtns(1).Enabled = False ' Short sleeve 
					If udtStyle.SleeveStyle = 1 Then
						udtStyle.SleeveStyle = 0
						udtStyleText.SleeveStyle = "No Sleeve"
						SleeveBtns(udtStyle.SleeveStyle).Checked = True
						gdCapDiff = 0
					End If
				Case "Poncho", "Dolman", "Kimono", "Raglan" ' For these styles, no normal sleeve options
					SleeveBtns(0).Enabled = False ' No 'No Sleeve' option
			End Select

		Catch excep As System.Exception

			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, excep)

		End Try

	End Sub

	''' <summary>
	''' Sets the four length-option buttons to bEnabled. For power sleeves (100), options 1 and 2
	''' are always moved to 4 "Wrist" with the default wrist length, whatever bEnabled and
	''' gbLoadStyle are. For other styles, the move to Wrist happens only on an interactive disable
	''' when the option is not already 4.
	''' </summary>
	Friend Sub EnableSleeveLengths(ByVal bEnabled As Boolean)

		Try

			SleeveLengthBtns(1).Enabled = bEnabled
			SleeveLengthBtns(2).Enabled = bEnabled
			SleeveLengthBtns(3).Enabled = bEnabled
			SleeveLengthBtns(4).Enabled = bEnabled

			Select Case udtStyle.SleeveStyle
				Case 100 'power
					Select Case udtStyle.SleeveLenOption
						Case 1, 2
							' check sleeve length is greater than elbow depth
							udtStyle.SleeveLenOption = 4
							udtStyleText.SleeveLenOption = "Wrist"
							SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
							udtSetting.SleeveLength = udtDefault.SleeveWristLen
							cmbSleeveLength.Text = (Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
					End Select
				Case Else
					If bEnabled = False And gbLoadStyle = False Then
						If udtStyle.SleeveLenOption <> 4 Then
							udtStyle.SleeveLenOption = 4
							udtStyleText.SleeveLenOption = "Wrist"
							SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
							udtSetting.SleeveLength = udtDefault.SleeveWristLen
							cmbSleeveLength.Text = (Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
						End If
					End If
			End Select

		Catch excep As System.Exception

			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, excep)

		End Try

	End Sub

	''' <summary>
	''' Sets every cuff button and both cuff combos to bEnabled. It then removes the kimono cuff (5)
	''' for certain styles, non-straight hems and two design texts. Because it reads SleeveHemShape,
	''' callers should set the hem shape before calling this.
	''' </summary>
	Friend Sub EnableSleeveCuffs(ByVal bEnabled As Boolean)

		Dim i As Integer = 0

		Try

			For i = 0 To SleeveCuffBtns.Count - 1
				If SleeveCuffBtns(i) IsNot Nothing Then
					SleeveCuffBtns(i).Enabled = bEnabled
				End If
			Next

			' Cannot select width or length for all cuffs so must blank out since user can type
			cmbSleeveCuffWidth.Enabled = bEnabled
			cmbSleeveCuffLength.Enabled = bEnabled

			' An interactive disable selects "No Cuff" (0). During a load, the saved cuff stays
			' even though its buttons are disabled.
			If bEnabled = False And gbLoadStyle = False Then
				' Select the 'no cuff' control
				udtStyle.SleeveCuff = 0 'none
				udtStyleText.SleeveCuff = "No Cuff"
				SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

			End If

			' Disable for these selected design styles
			Select Case udtStyle.SleeveStyle
				Case 4, 5, 8, 10, 11, 13, 14, 16, 17, 100 'set-in or b-back sleeve or dolman 'short sleeve //caftan //dolman
					SleeveCuffBtns(5).Enabled = False

					If udtStyle.SleeveCuff = 5 Then 'Kimono
						udtStyle.SleeveCuff = 0 'none
						udtStyleText.SleeveCuff = "No Cuff"
						SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
					End If

				' These codes, like any code not listed, add no cuff restriction.
				Case 6 'short sleeve/cap
				Case 7 'baby
				Case 9 'tank
				Case 12 'Raglan
				Case 15 'No sure
			End Select
			' Only button 5 is disabled here. A cuff already set to 5 is not reset by this rule,
			' unlike the style-list and design-text rules.
			If udtStyle.SleeveHemShape <> 1 Then
				SleeveCuffBtns(5).Enabled = False ' No "Kimono" cuff if not straight hem
			End If

			' Disabling cuffs interactively also disables the placket buttons and resets the
			' placket to 0.
			If bEnabled = False And gbLoadStyle = False Then
				Call EnableSleevePlacket(False)
			End If

			If udtStyleText.UStyle = "Warm Up" Or udtStyleText.UStyle = "Poncho" Then
				SleeveCuffBtns(5).Enabled = False ' No "Kimono" cuff
				If udtStyle.SleeveCuff = 5 Then
					udtStyle.SleeveCuff = 0 'none
					udtStyleText.SleeveCuff = "No Cuff"
					SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
				End If
			End If

		Catch excep As System.Exception

			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, excep)

		End Try

	End Sub

	''' <summary>
	''' Enables or disables the three placket buttons. The placket resets to 0 "No Placket" when
	''' disabled, and also whenever the cuff is 0, even if bEnabled is True. This routine has no
	''' error handler, so an exception reaches the caller.
	''' </summary>
	Friend Sub EnableSleevePlacket(ByVal bEnabled As Boolean)

		'set the sleeve placket buttons - enable/disable
		SleevePlacketBtns(0).Enabled = bEnabled ' None
		SleevePlacketBtns(1).Enabled = bEnabled ' Tailored
		SleevePlacketBtns(2).Enabled = bEnabled ' Kimono

		' Choose no placket if disabled or no cuff is selected
		If bEnabled = False Or udtStyle.SleeveCuff = 0 Then
			udtStyle.SleevePlacket = 0 ' No Placket
			udtStyleText.SleevePlacket = "No Placket"
			SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
		End If

	End Sub

	''' <summary>
	''' Sets hem-shape buttons 1 to 4 to bEnabled. An interactive disable resets the shape to 1,
	''' "Straight".
	''' </summary>
	Friend Sub EnableSleeveHemShape(ByVal bEnabled As Boolean)
		'hem shape is fixed to match sleeve underarm seam stitch line(s) so changing length does not effect seam allowance

		Try

			SleeveHemShapeBtns(1).Enabled = bEnabled
			SleeveHemShapeBtns(2).Enabled = bEnabled
			SleeveHemShapeBtns(3).Enabled = bEnabled
			SleeveHemShapeBtns(4).Enabled = bEnabled

			' Choose Regular ( default) if disable or no cuff is selected
			If bEnabled = False And gbLoadStyle = False Then
				udtStyle.SleeveHemShape = 1 'Straight
				udtStyleText.SleeveHemShape = "Straight"
				SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
			End If

			' In the case of a convertible armhole style allow the
			' straight and 1/4 circle options as well but disallow the
			' other options which cause either hole or overlap in
			' covertible armhole.
			If udtStyle.SleeveDetachable = True Then
				bEnabled = True
				SleeveHemShapeBtns(1).Enabled = bEnabled
				SleeveHemShapeBtns(2).Enabled = bEnabled
				SleeveHemShapeBtns(4).Enabled = bEnabled

				bEnabled = False
				SleeveHemShapeBtns(3).Enabled = bEnabled
			End If

		Catch excep As System.Exception

			Call GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod.Name, excep)

		End Try

	End Sub

	''' <summary>
	''' Sets seam buttons 1 to 4 to bEnabled and, on an interactive disable, selects 1 "Tapered".
	''' The style-specific rules that follow apply even while loading, so styles 17 and 10 always
	''' end with seam 1.
	''' </summary>
	Friend Sub EnableSleeveUnderarmSeam(ByVal bEnabled As Boolean)

		Try

			' enable depending on the style that allows the seam option to be selected

			SleeveSeamBtns(1).Enabled = bEnabled ' Tapered
			SleeveSeamBtns(2).Enabled = bEnabled ' Raglan
			SleeveSeamBtns(3).Enabled = bEnabled ' Straight
			SleeveSeamBtns(4).Enabled = bEnabled ' Circle

			' Choose tapered ( default) if not enable
			If bEnabled = False And gbLoadStyle = False Then
				udtStyle.SleeveSeam = 1
				udtStyleText.SleeveSeam = "Tapered"
				SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
			End If

			' If the style is convertible, only tapered available
			If udtStyle.SleeveDetachable = True Then
				SleeveSeamBtns(1).Enabled = True ' tapered sleeve with detachable style
				SleeveSeamBtns(2).Enabled = True ' blade sleeve with detachable style
				If udtStyleText.UStyle = "Dolman" Then SleeveSeamBtns(2).Enabled = False 'covert disabled
				SleeveSeamBtns(3).Enabled = False
				SleeveSeamBtns(4).Enabled = False
			End If

			' When sleeve style is 17(chubby cap) allow tapered and circle armhole option 
			If udtStyle.SleeveStyle = 17 Then
				SleeveSeamBtns(3).Enabled = False
				SleeveSeamBtns(4).Enabled = False
				udtStyle.SleeveSeam = 1
				udtStyleText.SleeveSeam = "Tapered"
				SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
			End If

			' Only allow certain options for the style type
			If udtStyle.SleeveStyle = 10 Then ' in set flat sleeve (active wear)
				SleeveSeamBtns(4).Enabled = False 'underarm flat seam
				udtStyle.SleeveSeam = 1 ' reset to tapered seam option if current
				udtStyleText.SleeveSeam = "Tapered"
				SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
			End If

		Catch excep As System.Exception

			Call GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod.Name, excep)

		End Try

	End Sub

	''' <summary>
	''' Re-applies sleeve options after an underarm seam change. It zeroes gdBicepArmDrop and
	''' gdCapIncrement, closes the elbow and flare combos, then re-enables lengths and cuffs with
	''' True, which resets nothing. Only styles 2, 8, 10, 12 and 100 get seam-specific rules.
	''' </summary>
	Friend Sub SetSleeveUnderarmStyles()

		Try

			gdBicepArmDrop = 0
			gdCapIncrement = 0

			cmbSleeveElbowDepth.Enabled = False
			cmbSleeveFlare.Enabled = False
			cmbSleeveElbowCirc.Enabled = False

			Call EnableSleeveLengths(True)
			Call EnableSleeveCuffs(True)

			' Length options 1 and 2 are available only for non-detachable sleeves, overriding
			' what EnableSleeveLengths(True) just set.
			Select Case udtStyle.SleeveDetachable
				Case True
					SleeveLengthBtns(1).Enabled = False ' If detachable, can not select stitching 
					SleeveLengthBtns(2).Enabled = False
				Case Else
					SleeveLengthBtns(1).Enabled = True ' If not detachable, can select stitching 
					SleeveLengthBtns(2).Enabled = True
			End Select
			chkDetachableSleeve.Enabled = True

			Select Case udtStyle.SleeveStyle
				Case 2, 8, 10, 12, 100
					Select Case udtStyle.SleeveSeam
						Case 1 ' tapered
							' Raglan style 12 with raglan type 2 disables hem shapes, which also
							' resets the shape to Straight when not loading.
							If udtStyle.SleeveStyle = 12 And udtStyle.RaglanStyle = 2 Then
								Call EnableSleeveHemShape(False)
							Else
								Call EnableSleeveHemShape(True)
							End If
							' This re-enables the kimono cuff for a straight hem, even for styles
							' 8, 10 and 100 where EnableSleeveCuffs has just disabled it.
							If udtStyle.SleeveHemShape = 1 Then
								SleeveCuffBtns(5).Enabled = True
							End If
							cmbSleeveLength.Enabled = True
							cmbSleeveHemCir.Enabled = True
						Case 2
							If udtStyle.SleeveStyle = 12 And udtStyle.RaglanStyle = 2 Then
								Call EnableSleeveHemShape(False)
							Else
								Call EnableSleeveHemShape(True)
							End If
							If udtStyle.SleeveHemShape = 1 Then
								SleeveCuffBtns(5).Enabled = True
							End If
							cmbSleeveLength.Enabled = True
							cmbSleeveHemCir.Enabled = False
						Case 3
							If udtStyle.SleeveStyle = 12 And udtStyle.RaglanStyle = 2 Then
								Call EnableSleeveHemShape(False)
							Else
								Call EnableSleeveHemShape(True)
							End If
							' Seam 3 does not allow hem shape 3: a current shape 3 becomes 1
							' "Straight". The detachable option is also cleared.
							SleeveHemShapeBtns(3).Enabled = False
							If udtStyle.SleeveHemShape = 3 Then
								udtStyle.SleeveHemShape = 1
								udtStyleText.SleeveHemShape = "Straight"
								SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
							End If
							If udtStyle.SleeveHemShape = 1 Then
								SleeveCuffBtns(5).Enabled = True
							End If
							cmbSleeveLength.Enabled = True
							cmbSleeveHemCir.Enabled = True
							chkDetachableSleeve.Enabled = False
							chkDetachableSleeve.Checked = False
							udtStyle.SleeveDetachable = False
						Case 4
							' Seam 4 locks the sleeve to a wrist-length, straight, cuffless shape
							' and opens flare and both elbow combos instead. The Wrist settings
							' below are applied even while loading.
							Call EnableSleeveLengths(False)
							Call EnableSleeveHemShape(False)
							Call EnableSleeveCuffs(False)

							udtStyle.SleeveHemShape = 1
							udtStyleText.SleeveHemShape = "Straight"
							SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
							cmbSleeveLength.Enabled = False
							cmbSleeveHemCir.Enabled = False

							cmbSleeveFlare.Enabled = True
							cmbSleeveElbowDepth.Enabled = True
							cmbSleeveElbowCirc.Enabled = True

							udtStyle.SleeveLenOption = 4
							udtStyleText.SleeveLenOption = "Wrist"
							SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
							udtSetting.SleeveLength = udtDefault.SleeveWristLen
							cmbSleeveLength.Text = (Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
							chkDetachableSleeve.Enabled = False
							chkDetachableSleeve.Checked = False
							udtStyle.SleeveDetachable = False

					End Select
				' Styles 9 and 11, like any code not listed, get no seam-specific changes.
				Case 9
				Case 11
			End Select

			Call ChangeSleeveHemCircumference()

		Catch excep As System.Exception

			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, excep)

		End Try

	End Sub

	''' <summary>
	''' Re-applies options after a hem-shape change. It zeroes gdBicepArmDrop and gdCapIncrement and
	''' re-opens hem circumference except for shape 3. Length options 1 and 2 are again tied to the
	''' detachable flag. EnableSleeveCuffs runs last so kimono-cuff availability reflects the new
	''' shape.
	''' </summary>
	Friend Sub SetSleeveHemShape()

		Try

			gdBicepArmDrop = 0
			gdCapIncrement = 0

			cmbSleeveHemCir.Enabled = True
			If udtStyle.SleeveDetachable = False Then
				SleeveLengthBtns(1).Enabled = True ' If not detachable, can select stitching 
				SleeveLengthBtns(2).Enabled = True
			Else
				SleeveLengthBtns(1).Enabled = False ' If detachable, can not select stitching 
				SleeveLengthBtns(2).Enabled = False
			End If
			SleeveLengthBtns(3).Enabled = True
			SleeveLengthBtns(4).Enabled = True

			Select Case udtStyle.SleeveHemShape
				Case 3
					cmbSleeveHemCir.Enabled = False
			End Select

			Call EnableSleeveCuffs(True)

		Catch excep As System.Exception

			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, excep)

		End Try

	End Sub

	''' <summary>
	''' Applies the detachable flag, with no error handler of its own. When the flag is set
	''' interactively, the hem shape becomes Straight with buttons 1, 2 and 4 open, the seam becomes
	''' Tapered with only buttons 1 and 2 open, and length option 1 or 2 becomes 4 "Wrist" with the
	''' default length. For example, hem 3, seam 3 and option 2 end as hem 1, seam 1 and option 4.
	''' </summary>
	Friend Sub SetSleeveConvertible()

		Select Case udtStyle.SleeveDetachable
			Case True
				Call EnableSleeveHemShape(False)

				Call EnableSleeveUnderarmSeam(False)

				SleeveLengthBtns(1).Enabled = False ' If detachable, can not select stitching 
				SleeveLengthBtns(2).Enabled = False
				If gbLoadStyle = False Then
					Select Case udtStyle.SleeveLenOption
						Case 1, 2 'if sleeve length and stitching enable 
							udtStyle.SleeveLenOption = 4
							udtStyleText.SleeveLenOption = "Wrist"
							SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
							udtSetting.SleeveLength = udtDefault.SleeveWristLen
							cmbSleeveLength.Text = (Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
					End Select
				End If

			Case False

				' Clearing the flag re-enables every hem-shape and seam button. The helpers still
				' apply their own style-17 and style-10 seam limits.
				Call EnableSleeveHemShape(True)

				Call EnableSleeveUnderarmSeam(True)
				SleeveLengthBtns(1).Enabled = True ' If not detachable, can select stitching 
				SleeveLengthBtns(2).Enabled = True

		End Select

	End Sub

	''' <summary>
	''' Pleat width is closed first and reopened only for cuff 100. Cuffs 1, 4, 7, 9, 8, 11 and 2
	''' take over the hem opening (circumference and width disabled) and have both cuff
	''' measurements. Codes 3, 5, 6, 10 and 100 have width only, and any other code has neither. Hem
	''' width returns only in the Case Else branch, and only when SeamAll is above zero.
	''' </summary>
	Friend Sub SetSleeveCuffStyles()

		Try

			cmbSleevePleatWidth.Enabled = False

			Select Case udtStyle.SleeveCuff
				Case 1, 4, 7, 9, 11
					cmbSleeveCuffLength.Enabled = True
					cmbSleeveCuffWidth.Enabled = True
					cmbSleeveHemCir.Enabled = False
					cmbSleeveHemWidth.Enabled = False

					Call EnableSleevePlacket(True)
				Case 8 'tie
					cmbSleeveCuffLength.Enabled = True
					cmbSleeveCuffWidth.Enabled = True
					cmbSleeveHemCir.Enabled = False
					cmbSleeveHemWidth.Enabled = False

					Call EnableSleevePlacket(True)

					' A tie cuff allows a placket, but not the tailored one: button 1 is disabled,
					' and a current "Tailored" placket (matched by text) becomes 0.
					SleevePlacketBtns(1).Enabled = False ' disable placket as can not have any placket with tie
					If udtStyleText.SleevePlacket = "Tailored" Then
						udtStyle.SleevePlacket = 0 'no placket
						udtStyleText.SleevePlacket = "No Placket"
						SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
					End If
				Case 2
					cmbSleeveCuffLength.Enabled = True
					cmbSleeveCuffWidth.Enabled = True
					cmbSleeveHemCir.Enabled = False
					cmbSleeveHemWidth.Enabled = False

					Call EnableSleevePlacket(False)

				Case 100
					cmbSleeveCuffLength.Enabled = False
					cmbSleeveCuffWidth.Enabled = True
					cmbSleeveHemCir.Enabled = True
					cmbSleeveHemWidth.Enabled = False
					cmbSleevePleatWidth.Enabled = True

					Call EnableSleevePlacket(False)

				Case 3, 5, 6, 10
					cmbSleeveCuffLength.Enabled = False
					cmbSleeveCuffWidth.Enabled = True
					cmbSleeveHemCir.Enabled = True
					cmbSleeveHemWidth.Enabled = False

					Call EnableSleevePlacket(False)
				Case Else
					cmbSleeveCuffLength.Enabled = False
					cmbSleeveCuffWidth.Enabled = False
					cmbSleeveHemCir.Enabled = True

					Call EnableSleevePlacket(False)

					If udtSetting.SeamAll > 0 Then
						cmbSleeveHemWidth.Enabled = True
					End If
			End Select

		Catch excep As System.Exception

			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, excep)

		End Try

	End Sub

	''' <summary>
	''' Applies a raglan-type change. The detachable checkbox is enabled first and stays enabled for
	''' every type except 2. Types 1 and 3 open hem shapes and seam button 4, yet a stored seam 4 is
	''' still set to Tapered. Other raglan codes only enable the checkbox.
	''' </summary>
	Friend Sub EnableRaglanSleeveStyles()

		Try

			chkDetachableSleeve.Enabled = True

			Select Case udtStyle.RaglanStyle
				Case 1, 3
					Call EnableSleeveHemShape(True)
					SleeveSeamBtns(4).Enabled = True ' underarm circular sleeve can be used with raglan/half raglan
					Select Case udtStyle.SleeveSeam
						Case 4
							udtStyle.SleeveSeam = 1 'primary seam
							udtStyleText.SleeveSeam = "Tapered"
							SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
					End Select
				Case 2
					' EnableSleeveHemShape runs before the detachable flag is cleared. If the
					' sleeve was detachable, hem buttons 1, 2 and 4 therefore stay enabled after
					' this case.
					Call EnableSleeveHemShape(False)
					SleeveSeamBtns(4).Enabled = False
					Select Case udtStyle.SleeveSeam
						Case 4
							udtStyle.SleeveSeam = 1 'primary seam
							udtStyleText.SleeveSeam = "Tapered"
							SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
					End Select

					chkDetachableSleeve.Enabled = False
					udtStyle.SleeveDetachable = False
					chkDetachableSleeve.Checked = False
			End Select

		Catch excep As System.Exception

			Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, excep)

		End Try

	End Sub
End Module
