' Draws the neckline facing pattern pieces into the active CAD drawing, with the front piece on
' layer 129 and the back piece on layer 139. SheathNecklineFacings, ShirtNecklineFacings and
' NoDartNecklineFacings choose front and back finish lengths from garment type and style, get the
' closure extensions, then draw in a fixed order: front neckline, centre front closure, back
' neckline, centre back closure, shoulder lines, upper outside edge, lower outside edge and seam
' allowances; neckline 15 hands the front to modShawlCollars and skips the rest.
' BackNecklineFacings draws only the back piece. The drawing routines share state through module
' fields rather than parameters: FShoulderPt must be set before the upper edge is drawn, CfHem
' before the lower edge, and FExtension before either edge. Each routine selects its own layer and
' colour, and the back-piece routines switch back to the front layer and colour before returning.
Option Explicit On

Imports CameoMLB7.modStructures
Imports CADEngineCameo

Module modNecklineFacings

	' variable declarations
	Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
	''' <summary>
	''' Copy of the global back neck point, used as the start of the back shoulder line.
	''' </summary>
	Private BNeckPt As Point2d
	Private Int1 As Point2d
	''' <summary>
	''' Point on the front shoulder line at the outer edge of the facing.
	''' DrawFacingFrontShoulderLine sets it, and DrawUpperOutsideEdge reads it as one end of every
	''' front top edge, so the shoulder line must be drawn first.
	''' </summary>
	Private FShoulderPt As Point2d
	''' <summary>
	''' Rebuilt from gdpBShldPt and moved by Locate in both DrawFacingBackShoulderLine and
	''' DrawBackUpperOutsideEdge, so the back shoulder line and the back top edge meet at the same
	''' point.
	''' </summary>
	Private BShoulderPt As Point2d
	Private P0 As Point2d, P1 As Point2d
	''' <summary>
	''' Filled by GetHip inside DrawLowerOutsideEdge; -FHip is the X of the front side hem in the
	''' shaped-hem branches.
	''' </summary>
	Private FHip As Double, BHip As Double
	''' <summary>
	''' Filled before drawing by GetFacingExtensions, or by GetExtensions in the back-only path.
	''' FExtension is passed to DrawCenterFrontFacing, and the edge routines also read it directly
	''' as the X where the front outer edges end.
	''' </summary>
	Private FExtension As Double, BExtension As Double
	''' <summary>
	''' BustAdj is only assigned in NoDartNecklineFacings, which sets it to 0; the other routines
	''' pass whatever value it already holds. HemAllowance is passed on, but both centre facing
	''' routines reset their own copy from udtSetting.
	''' </summary>
	Private HemAllowance As Double, BustAdj As Double
	''' <summary>
	''' Centre front hem point, with X always 0. DrawCenterFrontFacing sets it, and so does the
	''' NeckFinish 2 branch of DrawLowerOutsideEdge. The shaped-hem branches of DrawLowerOutsideEdge
	''' read it, so the centre front facing must be drawn first.
	''' </summary>
	Private CfHem As Point2d
	''' <summary>
	''' Side hem corner (-FHip, FinLength), set only in the HemShape 3 branches.
	''' </summary>
	Private FSideHem As Point2d

	''' <summary>
	''' Front and back facings. Finish lengths are Y values, mostly negative (below the origin),
	''' that the later drawing calls reduce further by the CF and CB extensions. A length left at 0
	''' puts the facing bottom at the origin line.
	''' </summary>
	Friend Sub SheathNecklineFacings()

		Dim CfNeckPt As Point2d, CbNeckPt As Point2d
		Dim FinLength As Double, BackFinLength As Double
		Dim ShirtFinLen As Double

		' get length of garment
		GetCfNeckPoint(CfNeckPt)
		' Both neck points are kept for the shoulder-line and outside-edge calls near the end.
		GetCbNeckPoint(CbNeckPt)

		Select Case giGarmentType
			' Garment type 5 ends both pieces half the hip depth down and also sets the hem
			' allowance. Other types leave HemAllowance at its previous module value.
			Case 5
				FinLength = -udtSetting.HipDepth / 2
				BackFinLength = -udtSetting.HipDepth / 2
				HemAllowance = udtSetting.SeamAll
			Case 3
				Select Case udtStyle.FNeckline
					Case 14     ' shawl
						' The shawl front uses the positive RaiseWaist, so it ends above the
						' origin, while the back still uses the negative finish length.
						FinLength = udtSetting.RaiseWaist
					Case Else
						FinLength = -udtSetting.FinLength
				End Select
				BackFinLength = -udtSetting.FinLength
			Case 2, 4
				Select Case udtStyleText.UStyle
					Case "Capelet"
						' Example: Cf = 15 gives 15 / 3 * 2 - 2 = 8, a positive front length.
						' BackFinLength stays at its default 0 in this branch.
						FinLength = udtMeas.Cf / 3 * 2 - 2

					Case "Peplum"
						' ShirtFinLen is only read by the second Select below, for the
						' straight-style peplums. BackFinLength stays 0 for every peplum.
						Call GetShirtFinLength(ShirtFinLen, HemAllowance)

					Case Else
						FinLength = -udtSetting.FinLength
						BackFinLength = -udtSetting.FinLength
				End Select
			Case Else
				FinLength = -udtSetting.FinLength
				BackFinLength = -udtSetting.FinLength
		End Select

		' get the neckline extensions
		Call GetFacingExtensions(FExtension, BExtension)

		Call CalcNeckline()

		' Second pass overrides the first-pass lengths for cropped and peplum styles. A peplum
		' style not listed in either inner Case keeps its first-pass value, which is 0 for the
		' front.
		Select Case giGarmentType
			Case 2
				Select Case udtStyleText.UStyle
					Case "Crop Top"
						' no neckline facing
						FinLength = 0
						BackFinLength = 0

					Case "Peplum"
						Select Case udtStyleText.PeplumStyle
							' Straight-cut peplums end at the shirt finish length; the shaped ones
							' end at RaiseWaist.
							Case "Straight", "Gathered", "Graduated", "Pleated"
								FinLength = ShirtFinLen
							Case "Petal", "Circle", "Split", "Handkerchief", "Waistband"
								FinLength = udtSetting.RaiseWaist
						End Select

				End Select

			Case 4
				Select Case udtStyleText.UStyle
					Case "Cropped"
						' no neckline facing
						FinLength = 0
						BackFinLength = 0

					Case "Peplum"
						Select Case udtStyleText.PeplumStyle
							Case "Straight", "Gathered", "Graduated", "Pleated"
								FinLength = ShirtFinLen
							Case "Petal", "Circle", "Split", "Handkerchief", "Waistband"
								FinLength = udtSetting.RaiseWaist
						End Select

				End Select
		End Select


		' lay out a shawl collar
		' all other closures
		Select Case udtStyle.FNeckline
			Case 15
				modShawlCollars.RenviriaNecklineFacing()

			Case Else
				' The bottom passed on is the finish length less the CF extension. For example,
				' FinLength -4 with CfExtension 1 gives -5. The same expression is repeated for
				' every later front call so that all front parts end at the same Y.
				DrawFrontNeckline((FinLength - udtSetting.CfExtension), 129, colFacingFront)
		End Select

		' The shawl collar handles the entire neckline around - no extra facing pieces needed
		If udtStyle.FNeckline <> 15 Then

			' lay out the center front closure
			Call DrawCenterFrontFacing(BustAdj, FinLength - udtSetting.CfExtension, FExtension, HemAllowance)

			' draw the back neckline facing
			Call DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 139, colFacingBack)

			' lay out the center back closure
			Call DrawCenterBackFacing(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension)

			' finish drawing neckline facing
			Call DrawFacingFrontShoulderLine(CfNeckPt, CbNeckPt)
			' Must follow DrawCenterFrontFacing, because its shaped-hem branches read CfHem. It
			' also draws the back lower edge, using the back length less the CB extension.
			Call DrawLowerOutsideEdge(CfNeckPt, CbNeckPt, FinLength - udtSetting.CfExtension, BackFinLength - udtSetting.CbExtension)

			' add seam allowances
			If udtSetting.SeamAll > 0 Then Call AddSeams(129, colFacingFront, True)
			' Seam allowances are added per layer and only when SeamAll is positive, so a zero
			' setting leaves both pieces without seam lines.
			If udtSetting.SeamAll > 0 Then Call AddSeams(139, colFacingBack, True)
		End If

	End Sub

	''' <summary>
	''' Back piece only. Closures 3 and 4 run the facing down to the finish length and get a lower
	''' outside edge. Every other closure keeps FinLength at 0 and stops at the upper edge.
	''' </summary>
	Friend Sub BackNecklineFacings()

		' divisions
		Dim CbNeckPt As Point2d
		Dim FinLength As Double

		' initialize variables
		FinLength = 0

		' get length of garment
		GetCbNeckPoint(CbNeckPt)

		' get the neckline extensions
		Call GetExtensions(FExtension, BExtension)
		Call CalcNeckline()

		' get haem allowance
		Select Case udtStyle.BClosure
			' The length is chosen from the back closure here, not from the garment type as in the
			' front-and-back routines.
			Case 3, 4
				FinLength = -udtSetting.FinLength
			Case Else
				FinLength = 0
		End Select
		' DrawCenterBackFacing recomputes its own hem allowance, so this value only updates the
		' module field.
		HemAllowance = udtSetting.SeamAll

		Call DrawBackNeckline(FinLength - udtSetting.CbExtension, 139, colFacingBack)

		' lay out the center back closure
		Call DrawCenterBackFacing(FinLength - udtSetting.CbExtension, HemAllowance, BExtension)

		' finish drawing neckline facing
		Call DrawFacingBackShoulderLine()
		' Called directly rather than through DrawUpperOutsideEdge, so no front top edge is drawn
		' on this path.
		Call DrawBackUpperOutsideEdge(CbNeckPt)
		Select Case udtStyle.BClosure
			Case 3, 4
				' The back length passed here carries the same CB extension subtraction as the
				' neckline and centre back calls, so the edges meet.
				Call DrawBackLowerOutsideEdge(CbNeckPt, FinLength - udtSetting.CbExtension)
		End Select

		' add haem allowance
		If udtSetting.SeamAll > 0 Then Call AddSeams(139, colFacingBack, True)

	End Sub

	''' <summary>
	''' Same drawing order as SheathNecklineFacings, but the neckline shapes are calculated before
	''' the extensions and neck points are fetched. Only garment types 2, 4 and 5 get a non-zero
	''' length; any other type draws both pieces with lengths of 0 less the extensions, and
	''' HemAllowance keeps its prior module value.
	''' </summary>
	Friend Sub ShirtNecklineFacings()

		' divisions
		Dim FinLength As Double, BackFinLength As Double
		Dim CfNeckPt As Point2d, CbNeckPt As Point2d

		' initialize variables
		FinLength = 0
		BackFinLength = 0

		' calculate the neckline shapes
		Call CalcNeckline()

		' get the neckline extensions
		Call GetFacingExtensions(FExtension, BExtension)

		' get the front and back neckline start and end points
		Call GetCfNeckPoint(CfNeckPt)
		Call GetCbNeckPoint(CbNeckPt)

		' get haem length
		Select Case giGarmentType
			Case 2, 4
				FinLength = -udtSetting.FinLength
				BackFinLength = -udtSetting.FinLength
				HemAllowance = udtSetting.SeamAll
			Case 5
				' Type 5 uses half the hip depth for both pieces, as in SheathNecklineFacings.
				FinLength = -udtSetting.HipDepth / 2
				BackFinLength = -udtSetting.HipDepth / 2
				HemAllowance = udtSetting.SeamAll
		End Select

		' lay out a shawl collar
		' all other closures
		Select Case udtStyle.FNeckline
			Case 15
				modShawlCollars.RenviriaNecklineFacing()

			Case Else
				' Front bottom is the finish length less the CF extension, reused unchanged by
				' every front call below.
				DrawFrontNeckline((FinLength - udtSetting.CfExtension), 129, colFacingFront)
		End Select

		' The shawl collar handles the entire neckline around - no extra facing pieces needed
		If udtStyle.FNeckline <> 15 Then

			' lay out the center front closure
			Call DrawCenterFrontFacing(BustAdj, FinLength - udtSetting.CfExtension, FExtension, HemAllowance)

			' draw the back neckline facing
			Call DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 139, colFacingBack)

			' lay out the center back closure
			Call DrawCenterBackFacing(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension)

			' finish drawing neckline facing
			Call DrawFacingFrontShoulderLine(CfNeckPt, CbNeckPt)
			' CfHem was set by DrawCenterFrontFacing just above, which the shaped-hem branches
			' depend on.
			Call DrawLowerOutsideEdge(CfNeckPt, CbNeckPt, FinLength - udtSetting.CfExtension, BackFinLength - udtSetting.CbExtension)

			' add haem allowance
			If udtSetting.SeamAll > 0 Then Call AddSeams(129, colFacingFront, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(139, colFacingBack, True)
		End If

	End Sub

	''' <summary>
	''' Variant that forces BustAdj to 0 and switches the hem allowance to HemWidth when seams are
	''' on. Any garment type other than 5 takes its lengths from the style name.
	''' </summary>
	Friend Sub NoDartNecklineFacings()

		' divisions
		Dim CfNeckPt As Point2d, CbNeckPt As Point2d
		Dim FinLength As Double, BackFinLength As Double

		' initialize variables
		FinLength = 0
		BackFinLength = 0

		' get the front and back neckline start and end points
		Call GetCfNeckPoint(CfNeckPt)
		Call GetCbNeckPoint(CbNeckPt)

		' get haem length
		Select Case giGarmentType
			Case 5
				FinLength = -udtSetting.HipDepth / 2
				BackFinLength = -udtSetting.HipDepth / 2
				HemAllowance = udtSetting.SeamAll
			Case Else
				Select Case udtStyleText.UStyle
					Case "Capelet"
						' Capelet uses the same front formula as in SheathNecklineFacings (Cf 15
						' gives 8), and the back length stays 0.
						FinLength = udtMeas.Cf / 3 * 2 - 2
					Case "Tie Front"
						' Tie Front stops the front a fixed 2 below the origin, while the back
						' uses the normal finish length.
						FinLength = -2
						BackFinLength = -udtSetting.FinLength
					Case Else
						FinLength = -udtSetting.FinLength
						BackFinLength = -udtSetting.FinLength
				End Select
		End Select

		' calculate the neckline shapes
		Call CalcNeckline()

		' get the neckline extensions
		Call GetFacingExtensions(FExtension, BExtension)

		' if there is no neckline facing and bust darts 
		BustAdj = 0

		' get haem allowance
		If udtSetting.SeamAll > 0 Then HemAllowance = udtSetting.HemWidth

		' lay out a shawl collar
		' all other closures
		Select Case udtStyle.FNeckline
			Case 15
				modShawlCollars.RenviriaNecklineFacing()

			Case Else
				' Front bottom is the finish length less the CF extension; the Tie Front case
				' gives -2 - CfExtension.
				DrawFrontNeckline((FinLength - udtSetting.CfExtension), 129, colFacingFront)
		End Select

		' The shawl collar handles the entire neckline around - no extra facing pieces needed
		If udtStyle.FNeckline <> 15 Then

			' lay out the center front closure
			Call DrawCenterFrontFacing(BustAdj, FinLength - udtSetting.CfExtension, FExtension, HemAllowance)

			' draw the back neckline facing
			Call DrawBackNeckline(BackFinLength - udtSetting.CbExtension, 139, colFacingBack)

			' lay out the center back closure
			Call DrawCenterBackFacing(BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension)

			' finish drawing neckline facing
			Call DrawFacingFrontShoulderLine(CfNeckPt, CbNeckPt)
			' Runs after the centre front facing so CfHem is current for the shaped-hem branches.
			Call DrawLowerOutsideEdge(CfNeckPt, CbNeckPt, FinLength - udtSetting.CfExtension, BackFinLength - udtSetting.CbExtension)

			' add haem allowance
			If udtSetting.SeamAll > 0 Then Call AddSeams(129, colFacingFront, True)
			' Seams are added to the front layer and then the back layer, only when SeamAll is
			' positive.
			If udtSetting.SeamAll > 0 Then Call AddSeams(139, colFacingBack, True)
		End If

	End Sub

	''' <summary>
	''' Draws the front shoulder line from the neck point out to FShoulderPt, then the back shoulder
	''' line and both upper outside edges. FShoulderPt is assigned here before DrawUpperOutsideEdge
	''' uses it, which is why the calls are in this order.
	''' </summary>
	Friend Sub DrawFacingFrontShoulderLine(ByVal CfNeckPt As Point2d, ByVal CbNeckPt As Point2d)

		' draw front portion of facing
		gActiveCAD.SetLayer(-1, 129)
		gActiveCAD.SetColor(-1, colFacingFront)

		' Locate derives FShoulderPt from the front neck and shoulder points and the facing width.
		Call Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, FShoulderPt)
		Call AddLineBP(gdpFNeckPt, FShoulderPt)

		' draw back portion of facing
		Call DrawFacingBackShoulderLine()
		Call DrawUpperOutsideEdge(CfNeckPt, CbNeckPt)

	End Sub

	''' <summary>
	''' Draws the back shoulder line on the back layer using module copies of the global points. It
	''' returns with the front layer and colour active, so callers can keep drawing front geometry.
	''' </summary>
	Friend Sub DrawFacingBackShoulderLine()

		' draw back portion of facing
		gActiveCAD.SetLayer(-1, 139)
		gActiveCAD.SetColor(-1, colFacingBack)

		BNeckPt.X = gdpBNeckPt.X
		BNeckPt.Y = gdpBNeckPt.Y
		BShoulderPt.X = gdpBShldPt.X
		BShoulderPt.Y = gdpBShldPt.Y

		' ADD back dart shifting
		Select Case udtStyle.BDarts
			Case 2
				dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
				dpP0.Y = 0
			Case 4
				dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
				dpP0.Y = 0
		End Select

		' BShoulderPt is both an input and the output of Locate, so the shoulder point is replaced
		' in place by the facing-width point.
		Call Locate(BNeckPt, BShoulderPt, udtSetting.FacingWidth, BShoulderPt)
		Call AddLineBP(BShoulderPt, BNeckPt)

		gActiveCAD.SetLayer(-1, 129)
		gActiveCAD.SetColor(-1, colFacingFront)

	End Sub

	''' <summary>
	''' Draws the top outside edge of the front facing, chosen by front neckline and then by
	''' closure. It joins FShoulderPt to an end point that sits the facing width below the CF neck
	''' Y, either at -FacingWidth or at FExtension. The back top edge is drawn at the end.
	''' </summary>
	Friend Sub DrawUpperOutsideEdge(ByVal CfNeckPt As Point2d, ByVal CbNeckPt As Point2d)

		' This local shadows the module-level Int1, so the intersection found below never reaches
		' the field.
		Dim Int1 As Point2d

		' activate facing layer
		gActiveCAD.SetLayer(-1, 129)
		gActiveCAD.SetColor(-1, colFacingFront)

		' draw the top portion of the facing pieces
		Select Case udtStyle.FNeckline
			' Necklines 10 and 11 draw a straight edge from the inner end point to the shoulder.
			Case 10, 11
				dpP0.X = -udtSetting.FacingWidth
				dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
				Call AddLineBP(dpP0, FShoulderPt)

			Case 1, 3
				Select Case udtStyle.UClosure
					Case 1, 2
						' The arc runs from the shoulder to dpP0, with dpP1 set 0.25 further left
						' on the same horizontal.
						dpP0.X = -udtSetting.FacingWidth
						dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
						dpP1.X = -(udtSetting.FacingWidth + 0.25)
						dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
						Call AddArcBP(FShoulderPt, dpP1, dpP0)
					Case Else
						' general areas
						If giGarmentType = 4 Then
							dpP0.X = -udtSetting.FacingWidth
							dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
							dpP1.X = -(udtSetting.FacingWidth + 0.25)
							dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
							Call AddArcBP(FShoulderPt, dpP1, dpP0)
						Else
							' Outside garment type 4, the edge ends at the closure extension to
							' the right of CF. For example, FExtension 0.75 puts dpP0 at X 0.75
							' and dpP1 at X 0.5.
							dpP0.X = FExtension
							dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
							dpP1.X = (dpP0.X - 0.25)
							dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
							Call AddArcBP(FShoulderPt, dpP1, dpP0)
						End If
				End Select

			Case 2, 5, 6, 12
				' Straight edge from the shoulder to the point one facing width left of CF and one
				' facing width below the CF neck.
				dpP1.X = -udtSetting.FacingWidth
				dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
				Call AddLineBP(FShoulderPt, dpP1)

			Case 4
				Select Case udtStyle.UClosure
					Case 1, 2
						dpP0.X = 0
						dpP0.Y = CfNeckPt.Y
						dpP1.X = -0.25
						dpP1.Y = CfNeckPt.Y
						' dpP2 sits 11/16 right of the front neck point's X and 1.8125 above the
						' CF neck Y. It serves as the reference point for the intersection below.
						dpP2.X = gdpFNeckPt.X + 11 / 16
						dpP2.Y = CfNeckPt.Y + 1.8125

						' LocatePtArc fills Int1 with offset 0.25; if the result lies above dpP2
						' it is recomputed with -0.25. Int1 is then moved by LinePt and Locate and
						' becomes the joint between a straight line to the shoulder and an arc to
						' the CF corner.
						Call LocatePtArc(dpP2, dpP1, dpP0, 0.25, Int1)
						' make sure the intersection is always to the right of the arc's centre point
						If Int1.Y > dpP2.Y Then Call LocatePtArc(dpP2, dpP1, dpP0, -0.25, Int1)
						' locates point from CP1 to P1
						Call LinePt(dpP2, Int1, 0.25, -gdRAngle, Int1)
						Call Locate(dpP2, Int1, udtSetting.FacingWidth, Int1)
						Call AddLineBP(Int1, FShoulderPt)

						dpP0.X = -udtSetting.FacingWidth
						dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
						' The arc's middle point is 0.05 right of and 0.25 below the joint.
						dpP1.X = Int1.X + 0.05
						dpP1.Y = Int1.Y - 0.25
						Call AddArcBP(Int1, dpP1, dpP0)
					Case 3, 14
						' Garment type 4 ends the arc one facing width left of CF; other types end
						' it at FExtension, as in the general case below.
						If giGarmentType = 4 Then
							dpP0.X = 0
							dpP0.Y = CfNeckPt.Y
							dpP1.X = -0.25
							dpP1.Y = CfNeckPt.Y
							dpP2.X = gdpFNeckPt.X + 11 / 16
							dpP2.Y = CfNeckPt.Y + 1.8125

							Call LocatePtArc(dpP2, dpP1, dpP0, 0.25, Int1)
							' make sure the intersection is always to the right of the arc's centre point
							If Int1.Y > dpP2.Y Then Call LocatePtArc(dpP2, dpP1, dpP0, -0.25, Int1)
							' locates point from CP1 to P1
							Call LinePt(dpP2, Int1, 0.25, -gdRAngle, Int1)
							Call Locate(dpP2, Int1, udtSetting.FacingWidth, Int1)
							Call AddLineBP(Int1, FShoulderPt)

							dpP0.X = -udtSetting.FacingWidth
							dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
							dpP1.X = Int1.X + 0.05
							dpP1.Y = Int1.Y - 0.25
							Call AddArcBP(Int1, dpP1, dpP0)
						Else
							' general areas
							dpP0.X = 0
							dpP0.Y = CfNeckPt.Y
							dpP1.X = -0.25
							dpP1.Y = CfNeckPt.Y
							dpP2.X = gdpFNeckPt.X + 11 / 16
							dpP2.Y = CfNeckPt.Y + 1.8125

							Call LocatePtArc(dpP2, dpP1, dpP0, 0.25, Int1)
							' make sure the intersection is always to the right of the arc's centre point
							If Int1.Y > dpP2.Y Then Call LocatePtArc(dpP2, dpP1, dpP0, -0.25, Int1)
							' locates point from CP1 to P1
							Call LinePt(dpP2, Int1, 0.25, -gdRAngle, Int1)
							Call Locate(dpP2, Int1, udtSetting.FacingWidth, Int1)
							Call AddLineBP(Int1, FShoulderPt)

							dpP0.X = FExtension
							dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
							dpP1.X = dpP0.X - 0.25
							dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
							Call AddArcBP(Int1, dpP1, dpP0)
						End If

					' Closures 5, 4 and 6 draw no front top edge for this neckline.
					Case 5
						'No drawing here

					Case 0, 7
						' general areas
						dpP0.X = 0
						dpP0.Y = CfNeckPt.Y
						dpP1.X = -0.25
						dpP1.Y = CfNeckPt.Y
						dpP2.X = gdpFNeckPt.X + 11 / 16
						dpP2.Y = CfNeckPt.Y + 1.8125

						Call LocatePtArc(dpP2, dpP1, dpP0, 0.25, Int1)
						' make sure the intersection is always to the right of the arc's centre point
						If Int1.Y > dpP2.Y Then Call LocatePtArc(dpP2, dpP1, dpP0, -0.25, Int1)
						' locates point from CP1 to P1
						Call LinePt(dpP2, Int1, 0.25, -gdRAngle, Int1)
						Call Locate(dpP2, Int1, udtSetting.FacingWidth, Int1)
						Call AddLineBP(Int1, FShoulderPt)

						dpP0.X = FExtension
						dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
						dpP1.X = dpP0.X - 0.25
						dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
						Call AddArcBP(Int1, dpP1, dpP0)

					Case 4
						'no drawing of neck to shoulder line

					Case 6
						'no drawing of neck to shoulder line

				End Select

			' Halter: a horizontal line at the facing depth from the shoulder X to -FacingWidth,
			' then a vertical line up to the shoulder point, forming a square corner.
			Case 9 'Halter
				dpP0.X = FShoulderPt.X
				dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
				dpP1.X = -udtSetting.FacingWidth
				dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
				Call AddLineBP(dpP0, dpP1)

				dpP0.X = FShoulderPt.X
				dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
				dpP1.X = FShoulderPt.X
				dpP1.Y = FShoulderPt.Y
				Call AddLineBP(dpP0, dpP1)

			Case 7, 8
				dpP0.X = -udtSetting.FacingWidth
				dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
				Call AddLineBP(dpP0, FShoulderPt)

			' Neckline 14 draws an arc whose middle point is 0.25 below the shoulder point.
			Case 14
				dpP0.X = -udtSetting.FacingWidth
				dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
				dpP1.X = FShoulderPt.X
				dpP1.Y = FShoulderPt.Y - 0.25
				Call AddArcBP(FShoulderPt, dpP1, dpP0)
		End Select

		' draw the back portion of facing
		Call DrawBackUpperOutsideEdge(CbNeckPt)

	End Sub

	''' <summary>
	''' Draws the back top outside edge from a point near CB to the back shoulder point, chosen by
	''' back neckline, darts and closure. It recomputes BShoulderPt exactly as
	''' DrawFacingBackShoulderLine does, so both lines meet. Back necklines not listed draw nothing.
	''' </summary>
	Friend Sub DrawBackUpperOutsideEdge(ByVal CbNeckPt As Point2d)

		' activate facing layer
		gActiveCAD.SetLayer(-1, 139)
		gActiveCAD.SetColor(-1, colFacingBack)

		' get shoulder point
		BShoulderPt.X = gdpBShldPt.X
		BShoulderPt.Y = gdpBShldPt.Y
		Call Locate(gdpBNeckPt, BShoulderPt, udtSetting.FacingWidth, BShoulderPt)

		Select Case udtStyle.BNeckline
			Case 6
				' Neckline 6 starts one facing width in from -gdBodyWidth and 0.5 plus one facing
				' width below the back neck. For example, a body width of 8 and a facing width of
				' 2.5 give X -5.5.
				dpP0.X = -gdBodyWidth + udtSetting.FacingWidth
				dpP0.Y = gdpBNeckPt.Y - 0.5 - udtSetting.FacingWidth
				dpP1.X = (dpP0.X + 0.25)
				dpP1.Y = dpP0.Y
				Call AddArcBP(dpP0, dpP1, BShoulderPt)

			Case 2, 3, 4, 5
				' The extra 1 matches the +1 used for these same necklines in
				' DrawBackLowerOutsideEdge.
				dpP0.X = -gdBodyWidth + udtSetting.FacingWidth + 1
				dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
				Call AddLineBP(dpP0, BShoulderPt)

			Case 1
				Select Case udtStyle.BDarts
					Case 4
						' With back dart style 4, the start point comes from Locate along the line
						' from the CB neck toward the right back dart.
						Call Locate(gdpCbNeck, gdpRightBackDt, udtSetting.FacingWidth, dpP0)
						dpP1.X = dpP0.X + 0.5
						dpP1.Y = dpP0.Y - 0.1
						Call AddArcBP(dpP0, dpP1, BShoulderPt)

					Case Else
						Select Case udtStyle.BClosure
							Case 3, 4
								' Closures 3 and 4 start one facing width in from the body-width
								' line; every other closure starts on that line itself.
								dpP0.X = -(gdBodyWidth - udtSetting.FacingWidth)
								dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
								dpP1.X = dpP0.X + 0.25
								dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
								Call AddArcBP(dpP0, dpP1, BShoulderPt)
							Case Else
								dpP0.X = -gdBodyWidth
								dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
								dpP1.X = dpP0.X + 0.25
								dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
								Call AddArcBP(dpP0, dpP1, BShoulderPt)
						End Select
				End Select
		End Select

		' activate facing layer
		gActiveCAD.SetLayer(-1, 129)
		gActiveCAD.SetColor(-1, colFacingFront)

	End Sub

	''' <summary>
	''' Draws the lower outside edge of the front facing, then the back lower edge. The CfNeckPt
	''' argument is refilled by GetCfNeckPoint. NeckFinish 2 draws a fixed-depth edge; otherwise the
	''' shape depends on closure, front neckline and hem shape.
	''' </summary>
	Friend Sub DrawLowerOutsideEdge(ByVal CfNeckPt As Point2d, ByVal CbNeckPt As Point2d, ByVal FinLength As Double, ByVal BackFinLength As Double)

		' activate facing layer
		gActiveCAD.SetLayer(-1, 129)
		gActiveCAD.SetColor(-1, colFacingFront)

		Call GetCfNeckPoint(CfNeckPt)
		Call GetHip(FHip, BHip)

		' CfHem is set 6 below the facing depth here, replacing the value left by
		' DrawCenterFrontFacing. For example, a CF neck Y of -3 and a facing width of 2.5 give
		' -11.5.
		If udtStyle.NeckFinish = 2 Then
			CfHem.X = 0
			CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth - 6
			dpP0.X = -udtSetting.FacingWidth
			dpP0.Y = CfHem.Y
			Call AddLineBP(CfHem, dpP0)
			dpP0.X = -udtSetting.FacingWidth
			dpP0.Y = CfHem.Y
			dpP1.X = -udtSetting.FacingWidth
			dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
			Call AddLineBP(dpP0, dpP1)

			dpP0.X = CfHem.X
			dpP0.Y = CfHem.Y + 1
			dpP1.X = -0.25
			dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
			' Marking from 1 above the hem at CF to 0.25 left of CF at the neck Y plus SeamAll.
			Call DrawMarkings(dpP0, dpP1)

			If udtSetting.SeamAll > 0 Then
				' The extra seam-depth marking below the hem is drawn only for closure 0.
				If udtStyle.UClosure = 0 Then
					dpP0.X = CfHem.X
					dpP0.Y = CfHem.Y - udtSetting.SeamAll
					Call DrawMarkings(CfHem, dpP0)
				End If
			End If

		Else
			Select Case udtStyle.UClosure
				Case 3, 14
					' general areas
					Select Case udtStyle.FNeckline
						Case 2, 5, 6, 8, 9
							' Type 4 runs a hem line at the finish length from FExtension to
							' -FacingWidth and drops the inner edge from the facing depth down to
							' it.
							If giGarmentType = 4 Then
								dpP0.X = FExtension
								dpP0.Y = FinLength
								dpP1.X = -udtSetting.FacingWidth
								dpP1.Y = FinLength
								Call AddLineBP(dpP0, dpP1)

								dpP0.X = -udtSetting.FacingWidth
								dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
								dpP1.X = -udtSetting.FacingWidth
								dpP1.Y = FinLength
								Call AddLineBP(dpP0, dpP1)
							Else
								' Shaped hem 3 joins CfHem to a point FrontHemDepth below it at
								' -FTorsoDartPosition, then to the side corner, which rises 3. It
								' uses the CfHem left by DrawCenterFrontFacing.
								Select Case udtStyle.HemShape
									Case 3
										FSideHem.X = -FHip
										FSideHem.Y = FinLength
										dpP0.X = FExtension
										dpP0.Y = CfHem.Y
										Call AddLineBP(dpP0, CfHem)
										dpP0.X = (-udtSetting.FTorsoDartPosition)
										dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
										Call AddLineBP(dpP0, CfHem)
										dpP0.X = (-udtSetting.FTorsoDartPosition)
										dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
										Call AddLineBP(dpP0, FSideHem)
										dpP0.X = FSideHem.X
										dpP0.Y = FinLength + 3
										Call AddLineBP(FSideHem, dpP0)

										dpP0.X = -udtSetting.FacingWidth
										dpP0.Y = CfHem.Y + udtSetting.FacingWidth
										dpP1.X = -udtSetting.FacingWidth
										dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
										Call AddLineBP(dpP0, dpP1)

										dpP0.X = FSideHem.X
										dpP0.Y = FinLength + 3
										dpP1.X = (-udtSetting.FTorsoDartPosition)
										dpP1.Y = CfHem.Y
										Call AddLineBP(dpP0, dpP1)

										dpP0.X = -udtSetting.FacingWidth
										dpP0.Y = CfHem.Y + udtSetting.FacingWidth
										dpP1.X = (-udtSetting.FTorsoDartPosition)
										dpP1.Y = CfHem.Y
										Call AddLineBP(dpP0, dpP1)
									' Hem shape 4 draws a band 3 high at the bottom. For example,
									' FHip 10 and FinLength -15 put lines at Y -15 and -12, with
									' verticals at -FacingWidth and -10.
									Case 4
										dpP0.X = -3
										dpP0.Y = FinLength
										dpP1.X = -FHip
										dpP1.Y = FinLength
										Call AddLineBP(dpP0, dpP1)

										dpP0.X = -udtSetting.FacingWidth
										dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
										dpP1.X = -udtSetting.FacingWidth
										dpP1.Y = FinLength + 3
										Call AddLineBP(dpP0, dpP1)

										dpP0.X = -udtSetting.FacingWidth
										dpP0.Y = FinLength + 3
										dpP1.X = -FHip
										dpP1.Y = FinLength + 3
										Call AddLineBP(dpP0, dpP1)

										dpP0.X = -FHip
										dpP0.Y = FinLength
										dpP1.X = -FHip
										dpP1.Y = FinLength + 3
										Call AddLineBP(dpP0, dpP1)

									' Any other hem shape closes the facing with one horizontal
									' line at the facing depth.
									Case Else
										dpP0.X = FExtension
										dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
										dpP1.X = -udtSetting.FacingWidth
										dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
										Call AddLineBP(dpP0, dpP1)
								End Select
							End If

						Case 7
							If giGarmentType = 4 Then
								dpP0.X = FExtension
								dpP0.Y = FinLength
								dpP1.X = -udtSetting.FacingWidth
								dpP1.Y = FinLength
								Call AddLineBP(dpP0, dpP1)

								dpP0.X = -udtSetting.FacingWidth
								dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
								dpP1.X = -udtSetting.FacingWidth
								dpP1.Y = FinLength
								Call AddLineBP(dpP0, dpP1)
							Else
								dpP0.X = FExtension
								dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
								dpP1.X = -udtSetting.FacingWidth
								dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
								Call AddLineBP(dpP0, dpP1)
							End If

						Case Else
							Select Case udtStyle.HemShape
								Case 3
									FSideHem.X = -FHip
									FSideHem.Y = FinLength
									dpP0.X = FExtension
									dpP0.Y = CfHem.Y
									Call AddLineBP(dpP0, CfHem)

									dpP0.X = -udtSetting.FTorsoDartPosition
									dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
									Call AddLineBP(dpP0, CfHem)

									dpP0.X = -udtSetting.FTorsoDartPosition
									dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
									Call AddLineBP(dpP0, FSideHem)

									dpP0.X = FSideHem.X
									dpP0.Y = FinLength + 3
									Call AddLineBP(FSideHem, dpP0)

									dpP0.X = -udtSetting.FacingWidth
									dpP0.Y = CfHem.Y + udtSetting.FacingWidth
									dpP1.X = -udtSetting.FacingWidth
									dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
									Call AddLineBP(dpP0, dpP1)

									dpP0.X = FSideHem.X
									dpP0.Y = FinLength + 3
									dpP1.X = -udtSetting.FTorsoDartPosition
									dpP1.Y = CfHem.Y
									Call AddLineBP(dpP0, dpP1)

									dpP0.X = -udtSetting.FacingWidth
									dpP0.Y = CfHem.Y + udtSetting.FacingWidth
									dpP1.X = -udtSetting.FTorsoDartPosition
									dpP1.Y = CfHem.Y
									Call AddLineBP(dpP0, dpP1)

								Case 4
									dpP0.X = -3
									dpP0.Y = FinLength
									dpP1.X = -FHip
									dpP1.Y = FinLength
									Call AddLineBP(dpP0, dpP1)

									dpP0.X = -udtSetting.FacingWidth
									dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
									dpP1.X = -udtSetting.FacingWidth
									dpP1.Y = FinLength + 3
									Call AddLineBP(dpP0, dpP1)

									dpP0.X = -udtSetting.FacingWidth
									dpP0.Y = FinLength + 3
									dpP1.X = -FHip
									dpP1.Y = FinLength + 3
									Call AddLineBP(dpP0, dpP1)

									dpP0.X = -FHip
									dpP0.Y = FinLength
									dpP1.X = -FHip
									dpP1.Y = FinLength + 3
									Call AddLineBP(dpP0, dpP1)

								' For this closure, hem shapes other than 3 and 4 draw a lower
								' edge only for garment type 4.
								Case Else
									If giGarmentType = 4 Then
										dpP0.X = FExtension
										dpP0.Y = FinLength
										dpP1.X = -udtSetting.FacingWidth
										dpP1.Y = FinLength
										Call AddLineBP(dpP0, dpP1)
										dpP0.X = -udtSetting.FacingWidth
										dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
										dpP1.X = -udtSetting.FacingWidth
										dpP1.Y = FinLength
										Call AddLineBP(dpP0, dpP1)
									End If
							End Select
					End Select

				Case 0, 7
					' general areas
					Select Case udtStyle.FNeckline
						Case 2, 5, 6, 8, 9
							dpP0.X = FExtension
							dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
							dpP1.X = -udtSetting.FacingWidth
							dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
							Call AddLineBP(dpP0, dpP1)
						Case 7
							dpP0.X = FExtension
							' Neckline 7 places the edge from the Cf measurement instead of the
							' neck point. For example, Cf 15, BustAdj 0 and a facing width of 2.5
							' give Y 13.
							dpP0.Y = (udtMeas.Cf + 0.5 + (BustAdj * 2)) - udtSetting.FacingWidth
							dpP1.X = -udtSetting.FacingWidth
							dpP1.Y = (udtMeas.Cf + 0.5 + (BustAdj * 2)) - udtSetting.FacingWidth
							Call AddLineBP(dpP0, dpP1)
					End Select

				' The diagonal closure draws the inner edge as markings rather than a cut line.
				' With seams on, a second marked outline sits one seam allowance outside it.
				Case 12 ' diagonal
					dpP0.X = -udtSetting.FacingWidth
					dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
					dpP1.X = -udtSetting.FacingWidth
					dpP1.Y = FinLength
					Call DrawMarkings(dpP0, dpP1)

					dpP0.X = -udtSetting.FacingWidth
					dpP0.Y = FinLength
					dpP1.X = 0
					dpP1.Y = FinLength
					Call AddLineBP(dpP0, dpP1)

					If udtSetting.SeamAll > 0 Then
						dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
						dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth + udtSetting.SeamAll
						dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
						dpP1.Y = FinLength - udtSetting.SeamAll
						Call DrawMarkings(dpP0, dpP1)
						dpP0.X = -udtSetting.FacingWidth
						dpP0.Y = FinLength - udtSetting.SeamAll
						dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
						dpP1.Y = FinLength - udtSetting.SeamAll
						Call DrawMarkings(dpP0, dpP1)
					End If

				' Closure 5 draws no lower edge.
				Case 5
					'NO DRAWING

				Case Else
					Select Case udtStyle.FNeckline
						Case 7
							dpP0.X = -udtSetting.FacingWidth
							dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
							dpP1.X = -udtSetting.FacingWidth
							dpP1.Y = FinLength
							Call AddLineBP(dpP0, dpP1)

							dpP0.X = FExtension
							dpP0.Y = FinLength
							dpP1.X = -udtSetting.FacingWidth
							dpP1.Y = FinLength
							Call AddLineBP(dpP0, dpP1)

						Case Else
							Select Case udtStyle.HemShape
								Case 3
									FSideHem.X = -FHip
									FSideHem.Y = FinLength
									dpP0.X = FExtension
									dpP0.Y = CfHem.Y
									Call AddLineBP(dpP0, CfHem)

									dpP0.X = -udtSetting.FTorsoDartPosition
									dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
									Call AddLineBP(dpP0, CfHem)

									dpP0.X = -udtSetting.FTorsoDartPosition
									dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
									Call AddLineBP(dpP0, FSideHem)

									dpP0.X = FSideHem.X
									dpP0.Y = FinLength + 3
									Call AddLineBP(FSideHem, dpP0)

									dpP0.X = -udtSetting.FacingWidth
									dpP0.Y = CfHem.Y + udtSetting.FacingWidth
									dpP1.X = -udtSetting.FacingWidth
									dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
									Call AddLineBP(dpP0, dpP1)

									dpP0.X = FSideHem.X
									dpP0.Y = FinLength + 3
									dpP1.X = -udtSetting.FTorsoDartPosition
									dpP1.Y = CfHem.Y
									Call AddLineBP(dpP0, dpP1)

									dpP0.X = -udtSetting.FacingWidth
									dpP0.Y = CfHem.Y + udtSetting.FacingWidth
									dpP1.X = -udtSetting.FTorsoDartPosition
									dpP1.Y = CfHem.Y
									Call AddLineBP(dpP0, dpP1)

								Case 4
									dpP0.X = -3
									dpP0.Y = FinLength
									dpP1.X = -FHip
									dpP1.Y = FinLength
									Call AddLineBP(dpP0, dpP1)

									dpP0.X = -udtSetting.FacingWidth
									dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
									dpP1.X = -udtSetting.FacingWidth
									dpP1.Y = FinLength + 3
									Call AddLineBP(dpP0, dpP1)

									dpP0.X = -udtSetting.FacingWidth
									dpP0.Y = FinLength + 3
									dpP1.X = -FHip
									dpP1.Y = FinLength + 3
									Call AddLineBP(dpP0, dpP1)

									dpP0.X = -FHip
									dpP0.Y = FinLength
									dpP1.X = -FHip
									dpP1.Y = FinLength + 3
									Call AddLineBP(dpP0, dpP1)

								Case Else
									' Tie Front stops the inner edge at Y 0 and runs the hem line
									' from FExtension only to CF, not to the inner edge.
									If udtStyleText.UStyle = "Tie Front" Then
										dpP0.X = -udtSetting.FacingWidth
										dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
										dpP1.X = -udtSetting.FacingWidth
										dpP1.Y = 0
										Call AddLineBP(dpP0, dpP1)

										dpP0.X = FExtension
										dpP0.Y = FinLength
										dpP1.X = 0
										dpP1.Y = FinLength
										Call AddLineBP(dpP0, dpP1)
									Else
										dpP0.X = -udtSetting.FacingWidth
										dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
										dpP1.X = -udtSetting.FacingWidth
										dpP1.Y = FinLength
										Call AddLineBP(dpP0, dpP1)

										dpP0.X = FExtension
										dpP0.Y = FinLength
										dpP1.X = -udtSetting.FacingWidth
										dpP1.Y = FinLength
										Call AddLineBP(dpP0, dpP1)
									End If
							End Select
					End Select
			End Select
		End If

		' The back lower edge is drawn after the front, whichever branch was taken above.
		Call DrawBackLowerOutsideEdge(CbNeckPt, BackFinLength)

	End Sub

	''' <summary>
	''' Draws the lower outside edge of the back facing. Closures 0 to 2 get only a short horizontal
	''' at the facing depth, and only for necklines 2 to 6. Other closures get a vertical inner edge
	''' down to BackFinLength plus a hem line out to BExtension past CB.
	''' </summary>
	Friend Sub DrawBackLowerOutsideEdge(ByVal CbNeckPt As Point2d, ByVal BackFinLength As Double)

		' activate facing layer
		gActiveCAD.SetLayer(-1, 139)
		gActiveCAD.SetColor(-1, colFacingBack)

		Select Case udtStyle.BClosure
			Case 0, 1, 2
				Select Case udtStyle.BNeckline
					Case 2, 3, 4, 5
						dpP0.X = CbNeckPt.X
						dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
						dpP1.X = CbNeckPt.X + udtSetting.FacingWidth + 1
						dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
						Call AddLineBP(dpP0, dpP1)

					Case 6
						dpP0.X = CbNeckPt.X
						dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
						dpP1.X = CbNeckPt.X + udtSetting.FacingWidth
						dpP1.Y = CbNeckPt.Y - udtSetting.FacingWidth
						Call AddLineBP(dpP0, dpP1)
				End Select

			Case Else
				Select Case udtStyle.BNeckline
					Case 1, 6         ' general areas
						' Example: CB neck X -8, facing width 2.5 and BExtension 0.75 give a
						' vertical at X -5.5 and a hem line from -5.5 to -8.75.
						dpP0.X = CbNeckPt.X + udtSetting.FacingWidth
						dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
						dpP1.X = CbNeckPt.X + udtSetting.FacingWidth
						dpP1.Y = BackFinLength
						Call AddLineBP(dpP0, dpP1)
						dpP0.X = CbNeckPt.X + udtSetting.FacingWidth
						dpP0.Y = BackFinLength
						dpP1.X = CbNeckPt.X - BExtension
						dpP1.Y = BackFinLength
						Call AddLineBP(dpP0, dpP1)

					Case Else
						dpP0.X = CbNeckPt.X + udtSetting.FacingWidth + 1
						dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
						dpP1.X = CbNeckPt.X + udtSetting.FacingWidth + 1
						dpP1.Y = BackFinLength
						Call AddLineBP(dpP0, dpP1)

						dpP0.X = (CbNeckPt.X + udtSetting.FacingWidth + 1)
						dpP0.Y = BackFinLength
						dpP1.X = CbNeckPt.X - BExtension
						dpP1.Y = BackFinLength
						Call AddLineBP(dpP0, dpP1)
				End Select
		End Select

		' activate facing layer
		gActiveCAD.SetLayer(-1, 129)
		gActiveCAD.SetColor(-1, colFacingFront)

	End Sub

	''' <summary>
	''' Draws the centre front part of the front facing by dispatching on the front closure, then
	''' labels the piece. CfHem defaults to CF at FinLength, and closures that stop at the facing
	''' depth move it up. This routine must run before DrawLowerOutsideEdge, which reads CfHem.
	''' </summary>
	Friend Sub DrawCenterFrontFacing(ByVal BustAdj As Double, ByVal FinLength As Double, ByVal FExtension As Double, ByVal HemAllowance As Double)

		' draw the centre front facing
		gActiveCAD.SetLayer(-1, 129)
		gActiveCAD.SetColor(-1, colFacingFront)

		Dim CfNeckPt As Point2d
		Call GetCfNeckPoint(CfNeckPt)

		Dim F1 As Point2d
		F1.X = gdpFNeckPt.X
		F1.Y = gdpFNeckPt.Y

		CfHem.X = 0
		CfHem.Y = FinLength
		' The passed hem allowance is always replaced by SeamAll, whatever the caller computed.
		HemAllowance = udtSetting.SeamAll
		Select Case udtStyle.UClosure
			' Closures 0, 7 and 16 stop the centre front at the facing depth instead of running to
			' the hem.
			Case 0, 7, 16
				' for facing of pullover style without button holes on cf
				' for shawl collar, nothing to do at centre front
				CfHem.X = 0
				CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth

				Call DrawFrontNoClosure(FExtension, CfNeckPt, F1, CfHem, HemAllowance, 129, colFacingFront)

			Case 1, 2
				Call DrawSingleBreastedClosure(FExtension, CfNeckPt, F1, CfHem, HemAllowance, 129, colFacingFront)

			Case 3
				' Closure 3 runs to the full length only on garment type 4; other types stop at
				' the facing depth.
				If giGarmentType <> 4 Then
					CfHem.X = 0
					CfHem.Y = CfNeckPt.Y - udtSetting.FacingWidth
				End If
				Call DrawFrontZipperClosure(FExtension, CfNeckPt, F1, CfHem, HemAllowance, 129, colFacingFront)

			Case 14
				Call DrawFrontZipperClosure(FExtension, CfNeckPt, F1, CfHem, HemAllowance, 129, colFacingFront)

			Case 10
				Call DrawSurpliceClosure(FExtension, F1, CfHem, HemAllowance, 129, colFacingFront)

			Case 4
				Call DrawButtonPlacketClosure(FExtension, CfNeckPt, F1, CfHem, HemAllowance, 129, colFacingFront)

			Case 5
				Call DrawHiddenPlacketClosure(FExtension, CfNeckPt, F1, CfHem, HemAllowance, 129, colFacingFront)

			Case 12
				Call DrawDiagonalClosure(FExtension, CfNeckPt, CfHem, HemAllowance, 129, colFacingFront)

		End Select

		' label the facing piece
		dpP0.X = -(udtSetting.FacingWidth - 0.25)
		' The label sits 0.25 inside the facing width and 0.5 below the CF neck. gsPieceName is
		' assigned just before DrawText, which is given only the point and layer.
		dpP0.Y = CfNeckPt.Y - 0.5
		gsPieceName = "Neck Facing Front"
		Call DrawText(dpP0, 129)

	End Sub

	''' <summary>
	''' Draws the centre back part of the back facing by dispatching on the back closure. Closures 0
	''' to 2 stop at the facing depth, while 3 and 4 run to BackFinLength. Any other closure draws
	''' only the label, and the front layer is reactivated at the end.
	''' </summary>
	Friend Sub DrawCenterBackFacing(ByVal BackFinLength As Double, ByVal HemAllowance As Double, ByVal BExtension As Double)

		gActiveCAD.SetLayer(-1, 139)
		gActiveCAD.SetColor(-1, colFacingBack)
		HemAllowance = udtSetting.SeamAll
		' The hem allowance is SeamAll, except for closure 3, which uses HemWidth.
		If udtStyle.BClosure = 3 Then HemAllowance = udtSetting.HemWidth

		Dim CbNeckPt As Point2d
		Call GetCbNeckPoint(CbNeckPt)

		Dim B1 As Point2d
		B1.X = gdpBNeckPt.X
		B1.Y = gdpBNeckPt.Y

		Dim CbHem As Point2d
		Select Case udtStyle.BClosure
			Case 0
				CbHem.X = -gdBodyWidth
				CbHem.Y = CbNeckPt.Y - udtSetting.FacingWidth

				Call DrawBackNoClosure(BExtension, CbNeckPt, B1, CbHem, HemAllowance)

			Case 1, 2
				CbHem.X = -gdBodyWidth
				CbHem.Y = CbNeckPt.Y - udtSetting.FacingWidth

				Call DrawBackZipperClosure(BExtension, CbNeckPt, B1, CbHem, HemAllowance)

			Case 4
				CbHem.X = -gdBodyWidth
				CbHem.Y = BackFinLength

				Call DrawBackOverlapClosure(BExtension, CbNeckPt, B1, CbHem, HemAllowance)

			Case 3
				CbHem.X = -gdBodyWidth
				CbHem.Y = BackFinLength
				Call DrawBackPlacketClosure(BExtension, CbNeckPt, B1, CbHem, HemAllowance)

		End Select

		' The label sits 1 in from the body-width line and a third of the facing width below the
		' CB neck.
		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = CbNeckPt.Y - (udtSetting.FacingWidth / 3)
		gsPieceName = "Neck Facing Back"
		Call DrawText(dpP0, 139)

		' activate facing layer
		gActiveCAD.SetLayer(-1, 129)
		gActiveCAD.SetColor(-1, colFacingFront)

	End Sub

	''' <summary>
	''' Computes the front and back closure extensions, writes them back through the ByRef
	''' arguments, and also sets the global hemline extensions.
	''' </summary>
	Friend Sub GetFacingExtensions(ByRef FExtension As Double, ByRef BExtension As Double)

		Dim ExtraClear As Double

		' initialize variables
		ExtraClear = 0

		' get extra clearance for hangers
		If udtSetting.ButtonWidth < 0.75 Then ExtraClear = 0.25
		' The two tests cover every button width, so ExtraClear is 0.25 below 0.75 and 0.5 from
		' 0.75 up.
		If udtSetting.ButtonWidth >= 0.75 Then ExtraClear = 0.5
		' Neckline 2 adds 0.25. For example, button width 0.5 with neckline 2 gives 0.25 + 0.25 =
		' 0.5.
		If udtStyle.FNeckline = 2 Then ExtraClear = ExtraClear + 0.25

		' get front neckline extension
		Select Case udtStyle.UClosure
			Case 1 'Buttons/Buttonholes as a Tab
				' Half the button width plus clearance. For example, width 1 gives 0.5 + 0.5 = 1.
				FExtension = (udtSetting.ButtonWidth / 2) + ExtraClear
				gdFHemlineExt = udtSetting.ButtonWidth / 2 + ExtraClear
			Case 10 'Surplice
				FExtension = udtSetting.FTorsoDartPosition + 1
				gdFHemlineExt = udtSetting.FTorsoDartPosition - 0.25
			Case 2 'Buttons/Buttonholes on Hemline
				' For example, dart position 4, button width 1 and clearance 0.5 give 3 + 1 = 4.
				FExtension = (udtSetting.FTorsoDartPosition - 1) + (udtSetting.ButtonWidth / 2 + ExtraClear)
				gdFHemlineExt = (udtSetting.FTorsoDartPosition - 1) + (udtSetting.ButtonWidth / 2 + ExtraClear)
			Case 3, 14
				FExtension = 0
				gdFHemlineExt = 0
			Case 5
				' Seven times half-button-plus-clearance, less 0.5, while the hemline extension
				' stays at one such unit. For example, width 0.5 and clearance 0.25 give 0.5 * 7 -
				' 0.5 = 3.
				FExtension = ((udtSetting.ButtonWidth / 2 + ExtraClear) * 7) - 0.5
				gdFHemlineExt = udtSetting.ButtonWidth / 2 + ExtraClear
			Case 12 'Diagonal
				' Diagonal uses the same neckline extension as surplice but no hemline extension.
				FExtension = udtSetting.FTorsoDartPosition + 1
				gdFHemlineExt = 0
			Case Else
				FExtension = 0
				gdFHemlineExt = 0
		End Select

		'Get back neckline extension
		Select Case udtStyle.BClosure
			Case 3
				BExtension = (udtSetting.ButtonWidth / 2) + ExtraClear
				gdBHemlineExt = udtSetting.ButtonWidth / 2 + ExtraClear
			Case 4
				' Closure 4 overlaps by three quarters of half the back width. For example, BWidth
				' 16 gives 6.
				BExtension = (udtMeas.BWidth / 2) * 0.75
				gdBHemlineExt = 0
			Case Else
				BExtension = 0
				gdBHemlineExt = 0
		End Select

	End Sub

End Module
