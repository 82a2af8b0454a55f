' Chooses which back-view garment symbols to draw for the current style, and places each one by
' name through PlaceBackDrawingSymbolBP at the shared point dpP0. Each routine reads the shared
' udtStyle settings, and udtStyleText for pocket names. It writes the chosen name into the shared
' SymbolName field and places it at once, so one routine can stack several symbols. The side-shape
' and hem-shape routines first refresh the shared iLength from GetDrawingLength: 3 selects the
' "Long" symbols, 2 the "Knee" ones and any other value the short ones. For HemShape 5 the side
' routine skips the unfitted lower side, and the hem routine places it for lengths 3 and 2 beside
' a round side piece.
Partial Module modDrawingsBack

	''' <summary>
	''' Places at most one symbol for the numbered pocket slots and, independently, at most one for
	''' the LPocket setting, so both kinds can appear together.
	''' </summary>
	Friend Sub GetLowerPocketBackDrawing()
		' Stays empty when no slot from Pocket1 to Pocket8 is above zero.
		Dim Pocket = ""
		' Takes the text of the first slot, checked in order 1 to 8, whose numeric value is above
		' zero, and ignores later slots. Example: Pocket1 = 0, Pocket2 = 3 and Pocket3 = 1 gives
		' Pocket = udtStyleText.Pocket2.
		If udtStyle.Pocket1 > 0 Then Pocket = udtStyleText.Pocket1 Else If udtStyle.Pocket2 > 0 Then Pocket = udtStyleText.Pocket2 Else If udtStyle.Pocket3 > 0 Then Pocket = udtStyleText.Pocket3 Else If udtStyle.Pocket4 > 0 Then Pocket = udtStyleText.Pocket4 Else If udtStyle.Pocket5 > 0 Then Pocket = udtStyleText.Pocket5 _
		Else If udtStyle.Pocket6 > 0 Then Pocket = udtStyleText.Pocket6 Else If udtStyle.Pocket7 > 0 Then Pocket = udtStyleText.Pocket7 Else If udtStyle.Pocket8 > 0 Then Pocket = udtStyleText.Pocket8
		' Only slots 1 to 4 enable drawing, so a style with only Pocket5 to Pocket8 set picks a
		' name above but places nothing.
		If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Then
			' A text not listed here places nothing. Some texts map to symbols worded differently,
			' such as "Gathered" to LPouch and "Angled" to LSlant.
			Select Case Pocket
				Case "Accordion"
					SymbolName = "LAccordion"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Angled"
					SymbolName = "LSlant"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Banded"
					SymbolName = "LBanded"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Baseball"
					SymbolName = "LBaseball"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Bellows"
					SymbolName = "LBellows"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Box"
					SymbolName = "LBox"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Chevron"
					SymbolName = "LChevron"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Diamond"
					SymbolName = "LDiamond"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Gathered"
					SymbolName = "LPouch"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Gusset"
					SymbolName = "LGusset"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Hoodie"
					SymbolName = "LHoodie"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Jeans"
					SymbolName = "LJeansPatch"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Patch"
					SymbolName = "LPatch"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Pleated"
					SymbolName = "LPleated"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Pointed"
					SymbolName = "LPointed"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Round"
					SymbolName = "LRound"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Scalloped"
					SymbolName = "LScalloped"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Tab"
					SymbolName = "LTab"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Tulip"
					SymbolName = "LTulip"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Tucked"
					SymbolName = "LTucked"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Zip Patch"
					SymbolName = "LZipPatch"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			End Select
		End If

		' Checked separately from the numbered slots; only the three listed texts place a symbol.
		If udtStyle.LPocket > 0 Then
			Dim LPocket = udtStyleText.LPocket
			Select LPocket
				Case "Zip Pouch"
					SymbolName = "LZipPouch"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Welt"
					SymbolName = "LWelt"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Case "Slash"
					SymbolName = "SlashPocket"
					Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			End Select
		End If
	End Sub
	''' <summary>
	''' Maps LeotardLegStyle 1 to 4 to one leg symbol each; 0 or any other value draws nothing.
	''' </summary>
	Friend Sub GetLeotardLegStyleBackDrawing()
		Select Case udtStyle.LeotardLegStyle
			Case 1
				SymbolName = "HipCutFitted"
				Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case 2
				SymbolName = "HighCutFitted"
				Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case 3
				SymbolName = "ThighCutFitted"
				Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			Case 4
				SymbolName = "LittleBoyBackFitted"
				Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		End Select
	End Sub
	''' <summary>
	''' Places the back side-seam symbols; where SleeveStyle is 13 or 16, the Kimono-prefixed
	''' variant of the upper or flared piece is used instead.
	''' </summary>
	Private Sub GetSideShapeBackDrawing()
		' Refreshes the shared length before any branch below reads it.
		iLength = GetDrawingLength()
		' Casing overrides every other setting here: the same three symbols are placed whatever
		' the sweep, waist fit or length.
		If udtStyle.Casing Then
			SymbolName = "ShirtCasing"
			Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			SymbolName = "SemiFittedUpperSide"
			Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			SymbolName = "SemiFittedLowerSide"
			Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		Else
			' HemlineSweep 2 draws one flared sideseam piece sized by length; every other sweep
			' goes by WaistFit instead.
			Select Case udtStyle.HemlineSweep
				Case 2
					Select Case udtStyle.SleeveStyle
						Case 13, 16
							' Lengths other than 3 or 2 fall to the short piece rather than
							' drawing nothing.
							Select Case iLength
								Case 3
									SymbolName = "KimonoFlaredSideseamLong"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "KimonoFlaredSideseamKnee"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "KimonoFlaredSideseamShort"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case Else
							Select Case iLength
								Case 3
									SymbolName = "FlaredSideseamLong"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "FlaredSideseamKnee"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "FlaredSideseamShort"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select
				Case Else
					' WaistFit values outside 1 to 3 place no side symbols at all.
					Select Case udtStyle.WaistFit
						Case 1
							Select Case udtStyle.SleeveStyle
								Case 13, 16
									SymbolName = "KimonoFittedUpperSide"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "FittedUpperSide"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							SymbolName = "FittedLowerSide"
							Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							' Straight extensions stack: length 3 places the knee piece and then
							' the long piece, length 2 only the knee piece, and any other length
							' none. Example: iLength = 3, WaistFit 1 and SleeveStyle 5 place
							' FittedUpperSide, FittedLowerSide, StraightKnee, StraightLong.
							Select Case iLength
								Case 3
									SymbolName = "StraightKnee"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									SymbolName = "StraightLong"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "StraightKnee"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case 2
							Select Case udtStyle.SleeveStyle
								Case 13, 16
									SymbolName = "KimonoSemiFittedUpperSide"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "SemiFittedUpperSide"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							SymbolName = "SemiFittedLowerSide"
							Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Select Case iLength
								Case 3
									SymbolName = "StraightKnee"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									SymbolName = "StraightLong"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "StraightKnee"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case 3
							Select Case udtStyle.SleeveStyle
								Case 13, 16
									SymbolName = "KimonoUnfittedUpperSide"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "UnfittedUpperSide"
									Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							' HemShape 5 leaves the lower side to GetHemShapeBackDrawing, which
							' places UnfittedLowerSide together with the round side pieces.
							If udtStyle.HemShape = 5 Then
							Else
								SymbolName = "UnfittedLowerSide"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Select Case iLength
									Case 3
										SymbolName = "StraightKnee"
										Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "StraightLong"
										Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "StraightKnee"
										Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
							End If
					End Select
			End Select
		End If
	End Sub
	''' <summary>
	''' Places the back hem symbols, picking a family by HemShape and a size by the refreshed
	''' iLength.
	''' </summary>
	Friend Sub GetHemShapeBackDrawing()
		iLength = GetDrawingLength()
		Select Case udtStyle.HemShape
			Case 5
				' Unlike the side routine's unfitted branch, the short length here places only the
				' round side piece, with no UnfittedLowerSide.
				Select Case iLength
					Case 3
						SymbolName = "UnfittedLowerSide"
						Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "RoundSideLong"
						Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "UnfittedLowerSide"
						Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "RoundSideKnee"
						Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case Else
						SymbolName = "RoundSideShort"
						Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
			' A shirt tail is built from up to three layers in this order: the tail for the sweep,
			' an extension matching BClosure, and a pleat extension when CbBoxPleat is set. A
			' sweep other than 1 or 2 places no tail, but the extensions still follow.
			Case 2
				Select Case udtStyle.HemlineSweep
					Case 1
						Select Case iLength
							Case 3
								SymbolName = "ShirtTailBackLong"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "ShirtTailBackKnee"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "ShirtTailBackShort"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2
						Select Case iLength
							Case 3
								SymbolName = "ShirtTailBackFlaredLong"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "ShirtTailBackFlaredKnee"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "ShirtTailBackFlared"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				' BClosure 1 and 2 share the Zip extension; 0 or values above 4 add no extension.
				Select Case udtStyle.BClosure
					Case 1, 2
						Select Case iLength
							Case 3
								SymbolName = "ZipShirtTailExtLong"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "ZipShirtTailExtKnee"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "ZipShirtTailExtShort"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 3
						Select Case iLength
							Case 3
								SymbolName = "SngShirtTailExtLong"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "SngShirtTailExtKnee"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "SngShirtTailExtShort"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 4
						Select Case iLength
							Case 3
								SymbolName = "BOverlapShirtTailExtLong"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "BOverlapShirtTailExtKnee"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "BOverlapShirtTailExtShort"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				' The pleat extension is added on top of whichever tail and closure extension were
				' placed, sized by the same iLength.
				If udtStyle.CbBoxPleat Then
					Select Case iLength
						Case 3
							SymbolName = "ShirtTailPleatExtLong"
							Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "ShirtTailPleatExtKnee"
							Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case Else
							SymbolName = "ShirtTailPleatExtShort"
							Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select
				End If
			' Any HemShape other than 5 or 2 lands here; a sweep other than 1 or 2 then draws no
			' hem symbol.
			Case Else
				Select Case udtStyle.HemlineSweep
					Case 1
						Select Case iLength
							Case 3
								SymbolName = "StraightHemLong"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "StraightHemKnee"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "StraightHemShort"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2
						Select Case iLength
							Case 3
								SymbolName = "FlaredHemLong"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "FlaredHemKnee"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "FlaredHemShort"
								Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
		End Select
	End Sub

End Module
