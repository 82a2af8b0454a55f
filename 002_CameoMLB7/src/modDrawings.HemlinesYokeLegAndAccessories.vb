' Picks and places named drawing symbols for pants hems, front yokes, leotard leg openings, top
' hemline treatments and accessories, based on the current style held in the shared udtStyle and
' udtStyleText. Each routine walks nested Select Case blocks on numeric option codes or style
' text, writes the chosen name into the shared SymbolName, and passes it with the shared point
' dpP0 to PlaceDrawingSymbolBP. A combination with no matching case places nothing and raises no
' error. GetHemlineTreatment sets the shared iLength itself, while GetPantsHemlineDrawing reads
' iLength without setting it, so it uses whatever value was last stored there. Only
' GetAccessoriesDrawing clears, hides, shows and zooms the front drawing surface.
Option Strict Off
Option Explicit On

Partial Module modDrawings
	
	
	''' <summary>
	''' Chooses the pants hem symbol from the lower style text, PantsHemline, PantLegStyle and a
	''' length code. Convertible styles always use the ankle "R" symbols keyed only by hemline and
	''' leg style, and leg styles 3 and 5 place nothing there. For example, Convertible with
	''' PantsHemline 4 and PantLegStyle 2 places "TaperedRibbingAnkleR".
	''' </summary>
	Friend Sub GetPantsHemlineDrawing()
		
		If udtStyleText.LStyle = "Convertible" Then
			Select Case udtStyle.PantsHemline
				Case 2
					Select Case udtStyle.PantLegStyle
						Case 1
							SymbolName = "SlimBandAnkleR"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "TaperedBandAnkleR"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							SymbolName = "StraightBandAnkleR"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
					
				Case 4
					Select Case udtStyle.PantLegStyle
						Case 1
							SymbolName = "SlimRibbingAnkleR"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "TaperedRibbingAnkleR"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							SymbolName = "StraightRibbingAnkleR"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
					
				' Every hemline code other than 2 and 4, including 0, 1 and 3, falls here and gets
				' a plain hem ankle symbol.
				Case Else
					Select Case udtStyle.PantLegStyle
						Case 1
							SymbolName = "SlimHemAnkleR"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "TaperedHemAnkleR"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							SymbolName = "StraightHemAnkleR"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
			End Select
		Else
			Select Case udtStyleText.LStyle
				' Sweat pants pick ribbing and band by iLength, which this routine does not set,
				' but pick other hems by PantLenOption. Both use the same 1 to 5 scale, from
				' shorts to ankle. For example, hemline 2 with iLength 3 places
				' "SweatPantsBandKnee".
				Case "Sweat Pants"
					Select Case udtStyle.PantsHemline
						Case 4
							Select Case iLength
								Case 1 ' shorts
									SymbolName = "SweatPantsRibbingShorts"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "SweatPantsRibbingBermuda"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "SweatPantsRibbingKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "SweatPantsRibbingCapri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "SweatPantsRibbingAnkle"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case 2
							Select Case iLength
								Case 1 ' shorts
									SymbolName = "SweatPantsBandShorts"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "SweatPantsBandBermuda"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "SweatPantsBandKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "SweatPantsBandCapri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "SweatPantsBandAnkle"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						' Leg style is ignored here, so every sweat pants capri or long plain hem
						' gets the straight symbol.
						Case Else
							Select Case udtStyle.PantLenOption
								Case 1 ' shorts
									SymbolName = "ShortsHem"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'bermuda
									SymbolName = "BermudaHem"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3 ' knee
									SymbolName = "KneeHem"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'Capri
									SymbolName = "StraightCapriHem"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5 ' long
									SymbolName = "StraightHemLong"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select
					
				' In this branch, hemline codes 0 to 4 map to plain hem, stirrups, band, cuffs and
				' ribbing, going by the symbol names, and any other code places nothing. Short,
				' bermuda and knee lengths mostly ignore leg style, while capri and long lengths
				' also branch on it.
				Case Else
					Select Case udtStyle.PantsHemline
						Case 0
							Select Case udtStyle.PantLenOption
								Case 1 ' shorts
									SymbolName = "ShortsHem"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'bermuda
									SymbolName = "BermudaHem"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3 ' knee
									SymbolName = "KneeHem"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'Capri
									' Judging by the symbol names, leg style codes read 1 slim, 2
									' tapered, 3 flared, 4 straight and 5 boot cut. For example,
									' PantLenOption 5 with PantLegStyle 3 places
									' "SlackFlaredHemLong".
									Select Case udtStyle.PantLegStyle
										Case 2
											SymbolName = "CapriHem"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 1
											SymbolName = "SlimCapriHem"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 3
											SymbolName = "FlaredCapriHem"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 5
											SymbolName = "BootCutCapriHem"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 4
											SymbolName = "StraightCapriHem"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5 ' long
									Select Case udtStyle.PantLegStyle
										Case 2
											SymbolName = "TaperedHemLong"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 1
											SymbolName = "SlimHemLong"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 3
											SymbolName = "SlackFlaredHemLong"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 5
											SymbolName = "BootCutHemLong"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 4
											SymbolName = "StraightHemLong"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Stirrups ignore PantLenOption entirely and exist only for tapered and
						' slim legs, so other leg styles place nothing.
						Case 1
							Select Case udtStyle.PantLegStyle
								Case 2
									SymbolName = "TaperedStirrups"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 1
									SymbolName = "SlimStirrups"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case 2
							Select Case udtStyle.PantLenOption
								Case 1 ' shorts
									SymbolName = "BandShorts"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "BandBermuda"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "BandKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									' Band capri and band ankle have no flared or boot cut
									' symbols, so leg styles 3 and 5 leave the hem undrawn.
									Select Case udtStyle.PantLegStyle
										Case 2
											SymbolName = "TaperedBandCapri"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 1
											SymbolName = "SlimBandCapri"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 4
											SymbolName = "StraightBandCapri"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2
											SymbolName = "TaperedBandAnkle"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 1
											SymbolName = "SlimBandAnkle"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 4
											SymbolName = "StraightBandAnkle"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						Case 3
							Select Case udtStyle.PantLenOption
								Case 1 ' shorts
									SymbolName = "CuffsShorts"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "CuffsBermuda"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "CuffsKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								' Cuffed capri is a single symbol for every leg style, unlike the
								' long cuffs below, which vary by leg style.
								Case 4
									SymbolName = "CuffsCapri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2
											SymbolName = "TaperedCuffs"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 1
											SymbolName = "SlimCuffs"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 4
											SymbolName = "StraightCuffs"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						Case 4
							Select Case udtStyle.PantLenOption
								Case 1 ' shorts
									SymbolName = "RibbingShorts"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "RibbingBermuda"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "RibbingKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									' Ribbing follows the same pattern as band: it varies by leg
									' style only at capri and long lengths, and only for leg
									' styles 1, 2 and 4.
									Select Case udtStyle.PantLegStyle
										Case 2
											SymbolName = "TaperedRibbingCapri"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 1
											SymbolName = "SlimRibbingCapri"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 4
											SymbolName = "StraightRibbingCapri"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2
											SymbolName = "TaperedRibbingAnkle"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 1
											SymbolName = "SlimRibbingAnkle"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 4
											SymbolName = "StraightRibbingAnkle"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
					End Select
			End Select
		End If
		
	End Sub
	
	''' <summary>
	''' Draws nothing unless FYoke is set. YokeSeam picks where the yoke sits, and YokeStyle picks
	''' its shape, read as 1 straight, 2 curved and 3 vee from the inline comments.
	''' </summary>
	Private Sub GetFrontYokeDrawing()
		If udtStyle.FYoke Then
			Select Case udtStyle.YokeSeam
				' The neckline yoke is one symbol, so YokeStyle is not consulted.
				Case 4
					SymbolName = "NecklineYoke"
					PlaceDrawingSymbolBP(SymbolName, dpP0)
				Case 5
					Select Case udtStyle.YokeStyle
						Case 1 ' straight
							SymbolName = "TuxedoStraightYoke"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 2 ' curved
							SymbolName = "TuxedoCurvedYoke"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "TuxedoVeeYoke"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				Case 1
					Select Case udtStyle.YokeStyle
						Case 1 ' straight
							SymbolName = "ChestStraightYoke"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 2 ' curved
							SymbolName = "ChestCurvedYoke"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "ChestVeeYoke"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				' The shoulder seam has only curved and vee symbols, so any YokeStyle other than
				' 2, straight and western included, draws the vee.
				Case 2
					Select Case udtStyle.YokeStyle
						Case 2 ' curved
							SymbolName = "ShoulderCurvedYoke"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case Else ' vee
							SymbolName = "ShoulderVeeYoke"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				' Constructed yokes on a Dolman upper use Dolman symbols, which have no western
				' variant. Style 4 (western) is drawn only for other upper styles.
				Case 3 ' Constructed Yoke
					Select Case udtStyleText.UStyle
						Case "Dolman"
							Select Case udtStyle.YokeStyle
								Case 1 ' straight
									SymbolName = "DolmanStraightYoke"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2 ' curved
									SymbolName = "DolmanCurvedYoke"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "DolmanVeeYoke"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case Else
							Select Case udtStyle.YokeStyle
								Case 1 ' straight
									SymbolName = "StraightYoke"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2 ' curved
									SymbolName = "CurvedYoke"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "VeeYoke"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "WesternYoke"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select
			End Select
		End If
	End Sub
	
	''' <summary>
	''' Leg style codes 1 to 4 each map to one fitted leg-opening symbol, and any other value places
	''' nothing.
	''' </summary>
	Friend Sub GetLeotardLegStyleDrawing()
		Select Case udtStyle.LeotardLegStyle
			Case 1
				SymbolName = "HipCutFitted"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case 2
				SymbolName = "HighCutFitted"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case 3
				SymbolName = "ThighCutFitted"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case 4
				SymbolName = "LittleBoyFrontFitted"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
		End Select
	End Sub
	
	''' <summary>
	''' Refreshes the shared iLength from GetDrawingLength before choosing, so later readers of
	''' iLength see this value too. Here the length scale is 3 long, 2 knee and anything else short
	''' or waist, which differs from the 1 to 5 pants scale. Only ribbing (4) and band (2)
	''' treatments with sweep 1 or 2 produce a symbol.
	''' </summary>
	Friend Sub GetHemlineTreatment()
		iLength = GetDrawingLength()
		
		Select Case udtStyle.HemlineTreatment
			Case 4 'Ribbing
				Select Case udtStyle.HemlineSweep
					Case 1 'Straight Sweep option for hemline
						' Case Else catches 1, 0 and any unexpected value. For example, iLength 1
						' with straight sweep places "StraightRibbingShort".
						Select Case iLength
							Case 3 'Long
								SymbolName = "StraightRibbingLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2 'Knee
								SymbolName = "StraightRibbingKnee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else 'Shorts or Waist
								SymbolName = "StraightRibbingShort"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
						
					Case 2 ' Flared Sweep Option for hemline
						Select Case iLength
							Case 3 'Long
								SymbolName = "FlaredRibbingLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2 'Knee
								SymbolName = "FlaredRibbingKnee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else 'Shorts or Waist
								SymbolName = "FlaredRibbingShort"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				
			Case 2 'Band
				' Band mirrors the ribbing logic above: straight or flared sweep first, then long,
				' knee or short by iLength.
				Select Case udtStyle.HemlineSweep
					Case 1 'Straight Sweep option for hemline
						Select Case iLength
							Case 3 'Long
								SymbolName = "StraightBandLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "StraightBandKnee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else 'Shorts or waist
								SymbolName = "StraightBandShort"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
						
					Case 2 ' Flared Sweep Option for hemline
						Select Case iLength
							Case 3 'Long
								SymbolName = "FlaredBandLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "FlaredBandKnee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else 'Shorts or waist
								SymbolName = "FlaredBandShort"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				
		End Select
		
	End Sub
	
	''' <summary>
	''' Unlike the other routines, this one manages the drawing surface itself. It hides and clears
	''' the surface, places at most one accessory symbol chosen by the upper style text, then
	''' deselects, shows and zooms. An unmatched style still ends with an empty surface shown and
	''' zoomed.
	''' </summary>
	Friend Sub GetAccessoriesDrawing()
		' Clearing first means that only the accessory placed below remains on the front drawing,
		' and no earlier garment symbols are kept.
		gsDrawFrontCAD.Visible = False
		gsDrawFrontCAD.ClearDrawing()
		
		Select Case udtStyleText.UStyle
			Case "Neck Tie"
				SymbolName = "NeckTie"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Bow Tie"
				SymbolName = "BowTie"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Tied Bow Tie"
				SymbolName = "TiedBowTie"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Cummerbund"
				SymbolName = "Cummerbund"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Garment Bag"
				SymbolName = "GarmentBag"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Laundry Bag"
				SymbolName = "LaundryBag"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Bottle Carrier"
				SymbolName = "BottleCarrier"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Locker Caddy"
				SymbolName = "LockerCaddy"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Chair Caddy"
				' The style text and the symbol name differ here, as they also do for "Phone/MP3
				' Case" and "PhoneCase". Renaming either side means keeping this mapping in step.
				SymbolName = "ArmchairCaddy"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Armband Case"
				SymbolName = "ArmbandCase"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Laptop Case"
				SymbolName = "LaptopCase"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Laptop Sleeve"
				SymbolName = "LaptopSleeve"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Phone/MP3 Case"
				SymbolName = "PhoneCase"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Gadget Case"
				SymbolName = "GadgetCase"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				
		End Select
		' Deselects everything so the newly placed symbol is not left selected when the surface is
		' shown. The call's result goes into the shared ReturnVal and is not read in this routine.
		ReturnVal = gsDrawFrontCAD.DeSelectAll
		gsDrawFrontCAD.Visible = True
		' Zooms after making the surface visible so that the whole accessory fits in view.
		gsDrawFrontCAD.ZoomAllTool()
	End Sub
End Module
