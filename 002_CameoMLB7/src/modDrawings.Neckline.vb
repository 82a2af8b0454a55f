Partial Module modDrawings

    ''' <summary>
    ''' Places the neckline symbols for the current udtStyle, all anchored at dpP0, with no offset
    ''' between a symbol and its companion. Three independent checks run in turn: open front, raglan
    ''' sleeve, then closure with collar. One style can collect symbols from more than one check.
    ''' Afterwards garment types 2, 4 and 5 may add a neckline extension. Input comes only from
    ''' module state (udtStyle, udtStyleText, giGarmentType, dpP0). A value that matches no Case
    ''' places nothing and raises no error.
    ''' </summary>
    Friend Sub GetNecklineDrawing()
        Dim inval As Boolean = True
        ' iLength is fetched once, before any branch. Only the closure 12 diagonal branches read
        ' it, and only 1, 2 and 3 add a length piece; any other value leaves the diagonal without
        ' one. iLength is not local, so the value stays set after this method returns.
        iLength = GetDrawingLength()

        ' And binds tighter than Or, so this reads as (garment type 5 with closure 0) or closure
        ' 14. Closure 14 enters for every garment type; closure 0 enters only for garment type 5.
        ' Both cases also reach the Case Else fallbacks of the closure check further down, so they
        ' get an Open symbol here and a Back or front symbol there.
        If giGarmentType = 5 And udtStyle.UClosure = 0 Or udtStyle.UClosure = 14 Then
            ' Collar styles 0 and 23 both count as collar-free, here and in the two later checks.
            If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 23 Then
                'There are no collars in this combination
                Select Case udtStyle.FNeckline
                    ' There is no Case Else, so necklines 0 and 10 to 14 place nothing in this
                    ' block.
                    Case 1
                        ' SymbolName is module state, not a local. Each placement first writes the
                        ' name into it, so once this method returns it holds the last symbol
                        ' placed, or its earlier value if no branch matched. Neckline 1 gets no
                        ' companion in this block, even when BNeckline is 1. Traced for closure
                        ' 14, no collar, neckline 1, BNeckline 1 and a non-raglan sleeve:
                        ' OpenJewel is placed here, then BackJewel and JewelForJewel come from the
                        ' collar-free fallback of the closure check.
                        SymbolName = "OpenJewel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        ' FOpenJeweledVee carries an F prefix, while the other collar-free symbols
                        ' in this Select all start with Open. Traced for closure 14, neckline 2,
                        ' BNeckline 1 and a non-raglan sleeve, the placements run FOpenJeweledVee
                        ' and JewelForJewel, then BackJeweledVee and JewelForJewel from the
                        ' closure fallback. The companion name therefore appears once from each
                        ' check.
                        SymbolName = "FOpenJeweledVee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' In this open block only the jeweled vee gets the JewelForJewel
                        ' companion, and only when BNeckline is 1.
                        If udtStyle.BNeckline = 1 Then
                            ' BNeckline is compared with 1 only, so 0 and every other value skip
                            ' the companion. No other field of udtStyle takes part in this
                            ' decision.
                            SymbolName = "JewelForJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 3
                        ' Crew neck 3 draws OpenCrew here with no CrewForCrew companion.
                        ' CrewForCrew is placed only by the collar-free closure branches, which
                        ' run their own BNeckline test later in this method.
                        SymbolName = "OpenCrew"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' Scoop neckline 4 without a collar is plain OpenScoop. In the collared
                        ' half of this block the same neckline gives FOpenScoopCollar with collar
                        ' 11 and HenleyScoop with collar 28.
                        SymbolName = "OpenScoop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Neckline 15 reuses the plain open V-neck symbol.
                    Case 5, 15
                        ' Outside this block neckline 15 is not treated as a V-neck. The
                        ' collar-free closure branches map it to BpShelley, SngShelley, ZipShelley
                        ' or BackShelley, and the raglan check sends it to RaglanJewelNeck through
                        ' its Case Else.
                        SymbolName = "OpenVNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 6
                        ' Curved vee 6 keeps its own open symbol only while there is no collar. In
                        ' the collared half of this block, collars 1, 2, 4, 6, 7 and 21 send
                        ' neckline 6 to OpenVNeck, collar 11 sends it to FOpenVNeck and collar 28
                        ' to HenleyVee.
                        SymbolName = "OpenCurvedVee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 7
                        ' Boat neck 7 and vee boat 8 have open symbols here. The raglan check has
                        ' no boat case and draws RaglanJewelNeck for both.
                        SymbolName = "OpenBoat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 8
                        SymbolName = "OpenVeeBoat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 9
                        ' Square neckline 9 is the last neckline listed. Lapel 10, shawl 11 and
                        ' necklines 12 to 14 have no open form. So closure 14 with a collar-free
                        ' lapel neckline gets nothing from this block and only BackLapel from the
                        ' closure fallback.
                        SymbolName = "OpenSquare"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Else
                ' Collar styles with no Case here, such as 17 and 25, place nothing from the open
                ' block.
                Select Case udtStyle.CollarStyle
                    ' Collar 1 is the only collar in this Select that reads both FNeckline and
                    ' CollarStyleLine. Example: closure 14, collar 1, neckline 3 and
                    ' CollarStyleLine 2 place OpenWingTip here. With neckline 5 the line value is
                    ' never read and OpenVNeck is placed. The closure fallback then adds
                    ' BackWingTip or BackConvertibleVNeck for those same two styles.
                    Case 1
                        ' Necklines 5 and 6 replace the collar with the open V-neck symbol; every
                        ' other neckline draws the collar. The same 5 and 6 override recurs below
                        ' for collars 2, 4, 6, 7 and 21.
                        Select Case udtStyle.FNeckline
                            ' The override places the same OpenVNeck that collar-free necklines 5
                            ' and 15 use. For necklines 5 and 6, the symbol from the open block
                            ' does not depend on which of these collars is chosen.
                            Case 5, 6
                                SymbolName = "OpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' CollarStyleLine 1 gives the convertible and 2 the wing tip; any
                                ' other value places nothing for this collar.
                                Select Case udtStyle.CollarStyleLine
                                    ' CollarStyleLine 1 reaches the same OpenConvertible that
                                    ' collar 2 draws without any line check. A CollarStyleLine of
                                    ' 0 on collar 1 leaves this block with nothing placed, and the
                                    ' raglan and closure checks still run afterwards.
                                    Case 1
                                        SymbolName = "OpenConvertible"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' OpenWingTip is shared with collar 7, which reaches it
                                    ' directly. Collar 1 reaches it only with CollarStyleLine 2
                                    ' and a neckline other than 5 or 6.
                                    Case 2
                                        SymbolName = "OpenWingTip"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Unlike collar 1, collar 2 does not read CollarStyleLine and always draws the
                    ' convertible outside necklines 5 and 6.
                    Case 2
                        ' Example: collar 2 with neckline 3 and CollarStyleLine 2 still places
                        ' OpenConvertible, while collar 1 with the same three values places
                        ' OpenWingTip.
                        Select Case udtStyle.FNeckline
                            Case 5, 6
                                SymbolName = "OpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "OpenConvertible"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Collar 26 takes the dress shirt symbol with no neckline check.
                    Case 26
                        ' OpenDressShirt is chosen by collar 26 alone, with no neckline,
                        ' CollarStyleLine or CollarBand test. In closures 1, 2, 3, 5, 4 and the
                        ' Back fallback, collar 26 is grouped with collars 1 and 2. There a dress
                        ' shirt symbol comes only from CollarStyleLine 1 with CollarBand True.
                        SymbolName = "OpenDressShirt"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' Mandarin collar 4 uses the same shape as collar 2. Necklines 5 and 6
                        ' give OpenVNeck, and every other neckline, including 0 and 2, gives
                        ' OpenMandarin.
                        Select Case udtStyle.FNeckline
                            Case 5, 6
                                SymbolName = "OpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "OpenMandarin"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5
                        ' Band collar 5 reads no neckline here, so necklines 5 and 6 still draw
                        ' OpenBand. None of the raglan or closure branches give collar 5 a V-neck
                        ' form either. The collared closure branches other than the diagonal add
                        ' only a jeweled vee form for neckline 2.
                        SymbolName = "OpenBand"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 6
                        ' Nehru collar 6 mirrors collar 4 in this block. It gives OpenNehru for
                        ' every neckline except 5 and 6, and no other field is read.
                        Select Case udtStyle.FNeckline
                            Case 5, 6
                                SymbolName = "OpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "OpenNehru"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Collars 3 and 29 share the sport symbol, and neither has a V-neck override.
                    Case 3, 29
                        ' In the closure branches these two collars split: collar 3 gets Sport
                        ' symbols and collar 29 gets MockTurtleneck symbols. With closure 14 the
                        ' collared fallback turns both into front-facing names: FOpenSport for
                        ' collar 3 outside neckline 2, and MockTurtleneckFront for collar 29.
                        SymbolName = "OpenSport"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 7
                        ' Wing tip collar 7 follows the collar 2 pattern. Necklines 5 and 6 give
                        ' OpenVNeck rather than OpenWingTip, and CollarStyleLine is not read.
                        Select Case udtStyle.FNeckline
                            Case 5, 6
                                SymbolName = "OpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "OpenWingTip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 8
                        ' Knit band collar 8 has no V-neck override here. The Sng, Dbl, Zip and
                        ' Back closure branches do give it a KnitBandVNeck form for necklines 5
                        ' and 6, and the raglan check maps it to the convertible symbols.
                        SymbolName = "OpenKnitBand"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Collar 9 places a Back-prefixed symbol even in this open block.
                    Case 9
                        ' The collared Back fallback lists collar 9 as TurtleNeck. So closure 14
                        ' with collar 9 and a non-raglan sleeve places BackTurtleNeck here, then
                        ' TurtleNeck. A raglan sleeve adds RaglanJewelNeck between them, because
                        ' the raglan check has no turtleneck case.
                        SymbolName = "BackTurtleNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 10
                        ' TabCollar has no prefix. For closure 14 the collared fallback places
                        ' TabCollar again after this one, and a raglan sleeve adds RaglanTabCollar
                        ' between the two.
                        SymbolName = "TabCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Henley covers necklines 1, 3, 4, 5 and 6 only; any other neckline, including
                    ' 2, places nothing.
                    Case 28
                        ' The Henley names are shared with the closure branches. So closure 14
                        ' with collar 28 and neckline 4 places HenleyScoop here and HenleyScoop
                        ' once more from the collared fallback. Neckline 2 matches no case in
                        ' either place.
                        Select Case udtStyle.FNeckline
                            Case 1, 3
                                SymbolName = "HenleyJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "HenleyScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5, 6
                                SymbolName = "HenleyVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Collars 12 and 27 both draw OpenFittedHood here, while the closure branches
                    ' below give 27 its own sport hood symbol.
                    Case 12
                        ' Fitted hood 12 draws OpenFittedHood here. With closure 14 the collared
                        ' fallback then adds BackFittedHood, and a raglan sleeve adds
                        ' RaglanJewelNeck between them.
                        SymbolName = "OpenFittedHood"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 27
                        ' Sport hood 27 draws the fitted hood symbol in this block. Traced for
                        ' closure 14 and a non-raglan sleeve: OpenFittedHood is placed here, then
                        ' BackSportHood comes from the collared fallback.
                        SymbolName = "OpenFittedHood"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Collar 11 uses F-prefixed open symbols: scoop for 4, V for 5 and 6, and
                    ' jewel for everything else, including 0.
                    Case 11
                        ' Example: collar 11 with neckline 6 gives FOpenVNeck, and with neckline 2
                        ' the Case Else gives FOpenJewel. For closure 14 the collared fallback
                        ' then adds BackVNeckRibbing or BackRibbing for those same necklines.
                        Select Case udtStyle.FNeckline
                            Case 4
                                SymbolName = "FOpenScoopCollar"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5, 6
                                SymbolName = "FOpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FOpenJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 24
                        ' Vee ribbing collar 24 ignores FNeckline here and in every closure branch
                        ' that lists it. Only the raglan check reads the neckline for this collar,
                        ' through the mapping it shares with collar 11.
                        SymbolName = "OpenVeeRibbing"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 13
                        ' V-neck collar 13 is fixed whatever the neckline. Each collared closure
                        ' branch except the diagonal gives it one prefixed VNeckCollar symbol. The
                        ' diagonal branch sends it to the Sng jewel pair.
                        SymbolName = "OpenVNeckCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 14
                        ' Sailor collar 14 reads no other field anywhere in this method. It gets
                        ' OpenSailor here, RaglanSailor in the raglan check, and a prefixed Sailor
                        ' name in each closure branch except the diagonal, which falls to the Sng
                        ' jewel pair.
                        SymbolName = "OpenSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 15
                        ' Inset sailor 15 has three spellings: OpenSailorInset here,
                        ' RaglanInsetSailor in the raglan check, and the unprefixed InsetSailor in
                        ' the closure branches that list it. A search for one name misses the
                        ' others. Closure 14 places OpenSailorInset, then InsetSailor.
                        SymbolName = "OpenSailorInset"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 16
                        ' Italian collar 16 reads no other field in any check. Closure 14 with a
                        ' non-raglan sleeve places OpenItalian, then BackItalian from the collared
                        ' fallback.
                        SymbolName = "OpenItalian"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 22
                        ' Collar 22 has a specific symbol only here. The raglan check gives it
                        ' RaglanJewelNeck. Closures 12, 1, 2 and the Back fallback give it a jewel
                        ' pair through their Case Else, and closures 3, 5 and 4 place nothing for
                        ' it.
                        SymbolName = "OpenMockFlat"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 21
                        ' Stand fall collar 21 follows the override pattern, but this block has no
                        ' jeweled vee form for it, so neckline 2 draws OpenStandFall. Closure 14
                        ' then adds StandFallJeweledVee and BackForJeweledVee from the collared
                        ' fallback for the same neckline.
                        Select Case udtStyle.FNeckline
                            Case 5, 6
                                SymbolName = "OpenVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "OpenStandFall"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 18
                        ' Lapel collar 18 draws OpenLapel without reading LapelStyle, LapelShape
                        ' or NotchShape. Those fields choose among the lapel variants only in the
                        ' raglan and closure checks.
                        SymbolName = "OpenLapel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 20
                        ' Shawl collar 20 ignores ShawlType here. The Sng, Dbl, Zip and Back
                        ' collared branches choose among five shawl symbols by ShawlType and
                        ' NotchShape.
                        SymbolName = "OpenShawl"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 19
                        ' Revere collar 19 ignores LapelStyle and LapelShape here. The raglan
                        ' check has no revere case, so closure 14 with a raglan sleeve places
                        ' OpenRevere, then RaglanJewelNeck, then a Back revere symbol.
                        SymbolName = "OpenRevere"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        End If

        ' Raglan sleeve style 12 is checked on its own, whatever the garment type or closure. A
        ' raglan style with closure 14 therefore gets an open symbol, a raglan symbol, and then
        ' whatever the closure check adds.
        If udtStyle.SleeveStyle = 12 Then
            ' This is the same collar-free test as in the open block and the closure check. When
            ' the open block also ran, its symbol comes first, then this raglan symbol, then
            ' whatever the closure check adds.
            If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 23 Then
                'There are no collars in this combination
                Select Case udtStyle.FNeckline
                    ' This Select has a Case Else, so any neckline not listed, including 0, 1 and
                    ' 2, still places RaglanJewelNeck.
                    Case 5
                        ' Example: raglan sleeve, no collar, neckline 5, closure 1 and BNeckline 1
                        ' place RaglanVNeck, then SngVNeck and JewelForVNeck. The raglan check
                        ' itself never reads BNeckline.
                        SymbolName = "RaglanVNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' RaglanScoopNeck comes only from collar-free neckline 4.
                        ' RaglanScoopCollar is a different symbol, reached from collar 17 or from
                        ' collars 11 and 24 with neckline 4.
                        SymbolName = "RaglanScoopNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 6
                        ' Curved vee 6 has its own raglan symbol only without a collar. With a
                        ' collar, necklines 5 and 6 share each collar's V-neck form, so neckline 6
                        ' gets no curved symbol there.
                        SymbolName = "RaglanCurvedVeeNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 9
                        ' Square neckline 9 maps to RaglanSquareNeck. Boat necklines 7 and 8,
                        ' shawl 11 and Shelley 15 have no case here and fall to RaglanJewelNeck.
                        SymbolName = "RaglanSquareNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Collar-free neckline 10 uses RaglanLapelNeck, the same symbol collar 18
                    ' draws with LapelStyle 1.
                    Case 10
                        SymbolName = "RaglanLapelNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RaglanCrewNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' Example: raglan sleeve, no collar, neckline 11, closure 1 and ShawlType
                        ' 1 place RaglanJewelNeck here, then SngShawl from the closure check.
                        ' Neckline 15 also lands here, while the open block draws OpenVNeck for
                        ' it.
                        SymbolName = "RaglanJewelNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Else
                ' Unlike the open block, unlisted collar styles here still get RaglanJewelNeck
                ' through Case Else.
                Select Case udtStyle.CollarStyle
                    ' Collars 3, 4 and 29 share the raglan mandarin symbols.
                    Case 3, 4, 29
                        ' Sport collar 3 and mock turtleneck 29 draw mandarin symbols only in this
                        ' check; elsewhere they keep their own names. Example: collar 29 with
                        ' neckline 6 places RaglanMandarinVNeck, and with neckline 1 places
                        ' RaglanMandarin.
                        Select Case udtStyle.FNeckline
                            Case 5, 6
                                SymbolName = "RaglanMandarinVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanMandarin"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5
                        ' Band collar 5 ignores FNeckline here too, so RaglanBand is its only
                        ' raglan symbol.
                        SymbolName = "RaglanBand"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Collar 6 reuses RaglanMandarin outside necklines 5 and 6; only its V-neck
                    ' form has a Nehru symbol.
                    Case 6
                        Select Case udtStyle.FNeckline
                            Case 5, 6
                                ' Example: collar 6 with neckline 5 places RaglanNehruVNeck. With
                                ' neckline 3 it places RaglanMandarin, the same symbol collar 4
                                ' gets.
                                SymbolName = "RaglanNehruVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanMandarin"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Collars 1, 2, 8 and 26 share the convertible symbols. CollarStyleLine and
                    ' CollarBand are not read in the raglan check.
                    Case 1, 2, 8, 26
                        ' Example: collar 8 with neckline 6 gives RaglanConvertibleVNeck, and with
                        ' neckline 1 gives RaglanConvertible. Collar 8 therefore has no knit band
                        ' symbol in this check.
                        Select Case udtStyle.FNeckline
                            Case 5, 6
                                SymbolName = "RaglanConvertibleVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanConvertible"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 25
                        SymbolName = "RaglanCrossoverCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Scoop collar 17 is fixed whatever the neckline. The open block has no case
                    ' for it, so with closure 14 and a raglan sleeve, RaglanScoopCollar is the
                    ' first symbol placed, followed by BackScoopCollar.
                    Case 17
                        SymbolName = "RaglanScoopCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' As in the other Henley branches, necklines outside 1, 3, 4, 5 and 6 place
                    ' nothing.
                    Case 28
                        ' Example: collar 28 with neckline 3 places RaglanJewelHenley. With
                        ' neckline 2 nothing is placed here, and each closure branch that lists
                        ' collar 28 also skips neckline 2.
                        Select Case udtStyle.FNeckline
                            Case 1, 3
                                SymbolName = "RaglanJewelHenley"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RaglanScoopHenley"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5, 6
                                SymbolName = "RaglanVeeHenley"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 16
                        SymbolName = "RaglanItalian"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Collars 11 and 24 share this mapping. Necklines other than 4, 5 and 6 draw
                    ' the crew neck, the same symbol collar-free neckline 3 uses.
                    Case 11, 24
                        ' Example: collar 11 with neckline 4 gives RaglanScoopCollar, the symbol
                        ' collar 17 gets. With neckline 5 it gives RaglanVNeckCollar, the symbol
                        ' collar 13 gets.
                        Select Case udtStyle.FNeckline
                            Case 4
                                SymbolName = "RaglanScoopCollar"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5, 6
                                SymbolName = "RaglanVNeckCollar"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanCrewNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 14
                        SymbolName = "RaglanSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 15
                        SymbolName = "RaglanInsetSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 21
                        Select Case udtStyle.FNeckline
                            Case 5, 6
                                ' Stand fall 21 has no jeweled vee form in the raglan check, so
                                ' neckline 2 gives RaglanStandFall. Every collared closure branch
                                ' except the diagonal then adds StandFallJeweledVee and its
                                ' companion for that neckline.
                                SymbolName = "RaglanStandFallVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanStandFall"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 10
                        ' Tab collar 10 gets a Raglan-prefixed symbol here, while the open block
                        ' and the closure branches use the unprefixed TabCollar.
                        SymbolName = "RaglanTabCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 13
                        SymbolName = "RaglanVNeckCollar"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 7
                        ' Collar 7 has its own wing tip symbols in this check, but collars 1 and 2
                        ' cannot reach them. For example, collar 1 with CollarStyleLine 2 and
                        ' neckline 3 draws RaglanConvertible.
                        Select Case udtStyle.FNeckline
                            Case 5, 6
                                SymbolName = "RaglanWingTipVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanWingTip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' LapelStyle 1 picks by NotchShape: 2 gives the clover, anything else the
                    ' plain lapel neck. Styles 2 and 3 do not read NotchShape. Any other
                    ' LapelStyle places nothing, and LapelShape is not read in the raglan check.
                    Case 18
                        Select Case udtStyle.LapelStyle
                            ' Example: LapelStyle 1 with NotchShape 2 gives RaglanLapelClover.
                            ' LapelStyle 0 places nothing here, while the closure branches that
                            ' list collar 18 treat any LapelStyle other than 2 or 3 as the
                            ' standard lapel.
                            Case 1
                                Select Case udtStyle.NotchShape
                                    Case 2
                                        SymbolName = "RaglanLapelClover"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "RaglanLapelNeck"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                SymbolName = "RaglanLapelPeaked"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RaglanLapelSquared"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        ' Collars reaching this fallback include 9, 12, 19, 20, 22 and 27, as well
                        ' as any unlisted value. Example: raglan sleeve, fitted hood 12 and
                        ' closure 1 place RaglanJewelNeck, then SngFittedHood.
                        SymbolName = "RaglanJewelNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        End If

        ' This check always runs, and every style goes through exactly one of its two branches,
        ' collar-free or collared. Its symbols are added to whatever the open and raglan checks
        ' already placed.
        If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 23 Then
            ' Without a collar the closure picks the symbol prefix: 4 Bp, 1 Sng, 2 Dbl, 3 Zip, 5
            ' Hid, and any other closure Back. Closures 12 and 10 place fixed symbols whatever the
            ' neckline.
            Select Case udtStyle.UClosure
                ' Closure 4 has no lapel (10) or shawl (11) case, so those necklines place nothing
                ' with this closure.
                Case 4
                    ' Each closure follows one pattern: the neckline picks the front symbol, and
                    ' BNeckline 1 adds a companion for necklines 1 to 6 and 9. The companions are
                    ' JewelForJewel for 1 and 2, CrewForCrew for 3, JewelForScoop for 4,
                    ' JewelForVNeck for 5, JewelForCurvedVee for 6 and JewelForSquare for 9. For
                    ' example, closure 2 with neckline 4 and BNeckline 1 places DblScoop, then
                    ' JewelForScoop. Boat (7), vee boat (8) and Shelley (15) never get a
                    ' companion, and unlisted necklines place nothing.
                    Select Case udtStyle.FNeckline
                        ' Example: closure 4, no collar, neckline 1 and BNeckline 0 place only
                        ' BpJewel. With BNeckline 1 they place BpJewel, then JewelForJewel.
                        Case 1
                            SymbolName = "BpJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 2
                            ' The jeweled vee shares JewelForJewel with the plain jewel, so
                            ' necklines 1 and 2 differ only in their front symbol.
                            SymbolName = "BpJeweledVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3
                            ' Crew is the only neckline whose companion is CrewForCrew. Every
                            ' other companion name starts with Jewel.
                            SymbolName = "BpCrew"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "CrewForCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 4
                            ' In every collar-free closure branch, the front symbol is placed
                            ' before its companion, so the companion is the later of the pair.
                            SymbolName = "BpScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 5
                            ' Neckline 5 with BNeckline 1 adds JewelForVNeck. Neckline 15, which
                            ' the open block treats like 5, has its own Shelley case further down
                            ' with no companion.
                            SymbolName = "BpVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 6
                            ' JewelForCurvedVee belongs to neckline 6 alone in every closure
                            ' branch.
                            SymbolName = "BpCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 9
                            ' Example: closure 4, neckline 9 and BNeckline 1 place BpSquare, then
                            ' JewelForSquare.
                            SymbolName = "BpSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 7
                            ' BpBoat and BpVeeBoat are placed alone, and BNeckline is not read for
                            ' them.
                            SymbolName = "BpBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "BpVeeBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 15
                            ' BpShelley has no companion. Shelley 15 has a case only in closures
                            ' 4, 1 and 3 and in the Back fallback.
                            SymbolName = "BpShelley"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The collar-free diagonal closure does not read FNeckline or BNeckline. It always
                ' places the jewel pair and DiagonalJewel, then one length piece.
                Case 12
                    ' Example: no collar, closure 12, garment type 3 and iLength 2 place
                    ' BackJewel, JewelForJewel, DiagonalJewel and DiagonalKnee, in that order,
                    ' whatever FNeckline and BNeckline hold. A raglan sleeve adds its symbol
                    ' before BackJewel.
                    SymbolName = "BackJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "JewelForJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "DiagonalJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Only garment type 4 with UStyle Peplum takes the waist-length diagonal,
                    ' whatever iLength holds. Every other case reads iLength, where 1, 2 and 3
                    ' give short, knee and long, and other values add nothing.
                    Select Case giGarmentType
                        ' The waist test here is garment type 4 with Peplum. The collared diagonal
                        ' branch uses garment type 5 instead. So a collar-free type 5 diagonal
                        ' still follows iLength, and a collared type 4 Peplum diagonal also
                        ' follows iLength.
                        Case 4
                            Select Case udtStyleText.UStyle
                                ' UStyle must equal the text Peplum. Any other text goes to the
                                ' iLength choice below.
                                Case "Peplum"
                                    SymbolName = "DiagonalWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    ' Example: garment type 4, a UStyle other than Peplum and
                                    ' iLength 3 add DiagonalLong. With iLength 0 the result is
                                    ' BackJewel, JewelForJewel and DiagonalJewel, with no length
                                    ' piece.
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "DiagonalShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "DiagonalKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DiagonalLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case Else
                            ' This iLength choice repeats the one in the type 4 branch above and
                            ' the one in the collared diagonal branch. A change to the length
                            ' pieces has to be made in all three places.
                            Select Case iLength
                                Case 1
                                    SymbolName = "DiagonalShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "DiagonalKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DiagonalLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Closure 1 uses Sng symbols. Neckline 2 is listed before 1, but each value
                ' appears once, so the order of the Case clauses has no effect.
                Case 1
                    ' Closure 1 covers necklines 1 to 11 and 15. Necklines 0 and 12 to 14 have no
                    ' case and place nothing here.
                    Select Case udtStyle.FNeckline
                        Case 2
                            ' Example: closure 1, neckline 2 and BNeckline 1 place SngJeweledVee,
                            ' then JewelForJewel.
                            SymbolName = "SngJeweledVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 1
                            ' SngJewel followed by JewelForJewel is also the pair that the
                            ' collared closure 1 and diagonal branches place for collars they do
                            ' not list.
                            SymbolName = "SngJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3
                            SymbolName = "SngCrew"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "CrewForCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 4
                            SymbolName = "SngScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 5
                            SymbolName = "SngVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 6
                            SymbolName = "SngCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 7
                            SymbolName = "SngBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "SngVeeBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 9
                            SymbolName = "SngSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 15
                            SymbolName = "SngShelley"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Necklines 10 (lapel) and 11 (shawl) appear only for closures 1, 2, 3, 5
                        ' and the Back fallback. They never get a BNeckline companion.
                        Case 10
                            ' Lapel neckline 10 without a collar draws SngLapel without reading
                            ' LapelStyle, LapelShape or NotchShape. Collar 18 on the same closure
                            ' reads all three.
                            SymbolName = "SngLapel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 11
                            ' ShawlType 1 and 2 need nothing more. Type 3 also reads NotchShape (1
                            ' V, 2 square, 3 round). Any other ShawlType, or NotchShape outside 1
                            ' to 3, places nothing.
                            Select Case udtStyle.ShawlType
                                ' Example: neckline 11, ShawlType 3 and NotchShape 2 give
                                ' SngSquareNotchShawl. ShawlType 3 with NotchShape 0 places
                                ' nothing, and ShawlType 1 gives SngShawl whatever NotchShape
                                ' holds.
                                Case 1
                                    SymbolName = "SngShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SngWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "SngVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "SngSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "SngRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                ' Closure 2 has the same layout as closure 1, with Dbl symbols.
                Case 2
                    ' Unlike closure 1, this Select has no case for Shelley neckline 15. A
                    ' collar-free Shelley neck with closure 2 therefore places nothing from this
                    ' check.
                    Select Case udtStyle.FNeckline
                        Case 2
                            SymbolName = "DblJeweledVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 1
                            ' DblJewel followed by JewelForJewel is also the pair the collared
                            ' closure 2 branch places for collars it does not list.
                            SymbolName = "DblJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3
                            SymbolName = "DblCrew"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "CrewForCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 4
                            SymbolName = "DblScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 5
                            SymbolName = "DblVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 6
                            SymbolName = "DblCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 7
                            SymbolName = "DblBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "DblVeeBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 9
                            SymbolName = "DblSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 10
                            ' DblLapel is placed alone, as is each collar-free lapel symbol, and
                            ' BNeckline is not read.
                            SymbolName = "DblLapel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 11
                            ' These are the same ShawlType and NotchShape rules as in closure 1.
                            ' Collar 20 on closure 2 reaches the same Dbl shawl symbols.
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "DblShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "DblWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "DblVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "DblSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DblRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                ' Closure 3 has the same layout as closure 1, with Zip symbols.
                Case 3
                    ' Zip lists the same necklines as closure 1, including Shelley 15. Shelley
                    ' sits between lapel 10 and shawl 11 in the Case order, which has no effect on
                    ' the result.
                    Select Case udtStyle.FNeckline
                        Case 2
                            SymbolName = "ZipJeweledVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 1
                            SymbolName = "ZipJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3
                            SymbolName = "ZipCrew"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "CrewForCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 4
                            SymbolName = "ZipScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 5
                            SymbolName = "ZipVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 6
                            SymbolName = "ZipCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 7
                            SymbolName = "ZipBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "ZipVeeBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 9
                            SymbolName = "ZipSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 10
                            SymbolName = "ZipLapel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 15
                            SymbolName = "ZipShelley"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 11
                            ' Example: closure 3, neckline 11 and ShawlType 2 give ZipWingShawl
                            ' whatever NotchShape holds.
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "ZipShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "ZipWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "ZipVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "ZipSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "ZipRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                ' Closure 5 has the same layout as closure 1, with Hid symbols.
                Case 5
                    ' Hid covers necklines 1 to 11 but not 15. A collar-free Shelley neck with
                    ' closure 5 therefore places nothing from this check.
                    Select Case udtStyle.FNeckline
                        Case 2
                            SymbolName = "HidJeweledVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 1
                            SymbolName = "HidJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3
                            SymbolName = "HidCrew"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "CrewForCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 4
                            SymbolName = "HidScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 5
                            SymbolName = "HidVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 6
                            SymbolName = "HidCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 7
                            SymbolName = "HidBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "HidVeeBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 9
                            SymbolName = "HidSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 10
                            SymbolName = "HidLapel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 11
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "HidShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "HidWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "HidVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "HidSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "HidRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                ' The surplice closure places one symbol whatever the neckline, and only when
                ' there is no collar. With a collar, closure 10 falls to the Back fallback of the
                ' collared branch.
                Case 10
                    ' Example: no collar and closure 10 place only SurpliceNeck from this check,
                    ' for any FNeckline and BNeckline. With a raglan sleeve the raglan symbol
                    ' comes first. A closure 10 style never gets an Open symbol, since the open
                    ' block enters only for closure 14 or for type 5 with closure 0.
                    SymbolName = "SurpliceNeck"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Every other closure, including 0 and 14, uses the Back symbols. Closure 14, and
                ' closure 0 on garment type 5, arrive here after the open block has already placed
                ' its symbol.
                Case Else
                    ' This fallback covers the most necklines of any collar-free closure: 1 to 11,
                    ' 13 and 15. Example: garment type 5, closure 0, no collar, neckline 4 and
                    ' BNeckline 1 place OpenScoop from the open block, then BackScoop and
                    ' JewelForScoop here.
                    Select Case udtStyle.FNeckline
                        Case 2
                            SymbolName = "BackJeweledVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 1
                            ' BackJewel followed by JewelForJewel is also the pair the collar-free
                            ' diagonal branch starts with, and the pair the collared Back fallback
                            ' places for unlisted collars.
                            SymbolName = "BackJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForJewel"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 3
                            SymbolName = "BackCrew"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "CrewForCrew"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 4
                            SymbolName = "BackScoop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForScoop"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 5
                            SymbolName = "BackVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForVNeck"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 15
                            SymbolName = "BackShelley"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 6
                            SymbolName = "BackCurvedVee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForCurvedVee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 7
                            SymbolName = "BackBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "BackVeeBoat"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 9
                            SymbolName = "BackSquare"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BNeckline = 1 Then
                                SymbolName = "JewelForSquare"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 10
                            SymbolName = "BackLapel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 11
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "BackShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "BackWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "BackVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "BackSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "BackRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Neckline 13 appears only in this fallback: garment type 5 gets the
                        ' jumpsuit band neck, and every other type gets the wrap neck.
                        Case 13
                            ' Example: garment type 5, closure 0, no collar, neckline 13 and a
                            ' non-raglan sleeve place only BandNeckForJumpsuit, since the open
                            ' block has no case for neckline 13. The extension step at the end may
                            ' still call GetJumpsuitNecklineDrawing for a Leotard with
                            ' LeotardLegStyle 4.
                            Select Case giGarmentType
                                Case 5
                                    SymbolName = "BandNeckForJumpsuit"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "WrapNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select
            End Select

        Else
            ' With a collar, the closure again picks the prefix and the collar style picks the
            ' symbol. Closures 12, 1, 2 and the Back fallback have a Case Else for unlisted
            ' collars. Closures 3, 5 and 4 do not, so unlisted collars place nothing from this
            ' check.
            Select Case udtStyle.UClosure
                ' On the diagonal closure with a collar, no jewel and diagonal neckline pair is
                ' placed first. Garment type 5 takes DiagonalWaist whatever iLength holds. The
                ' length piece is placed before the collar.
                Case 12
                    ' Example: collar 4, closure 12, garment type 3 and iLength 3 place
                    ' DiagonalLong, then DiaMandarin. Garment type 5 with the same values places
                    ' DiagonalWaist, then DiaMandarin.
                    Select Case giGarmentType
                        Case 5
                            SymbolName = "DiagonalWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            ' iLength outside 1 to 3 adds no length piece.
                            Select Case iLength
                                Case 1
                                    SymbolName = "DiagonalShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "DiagonalKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DiagonalLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                    ' Only these collars have diagonal symbols. Hoods use the Back symbols, and
                    ' any other collar falls back to the Sng jewel pair.
                    Select Case udtStyle.CollarStyle
                        ' Collar 1 reads CollarStyleLine, while collars 2 and 26 always draw the
                        ' convertible. CollarBand is not read on the diagonal.
                        Case 1
                            ' Collar 1 with a CollarStyleLine other than 1 or 2 adds no collar
                            ' symbol, which leaves only the length piece placed above.
                            Select Case udtStyle.CollarStyleLine
                                Case 1
                                    SymbolName = "DiaConvertible"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "DiaWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2, 26
                            ' Collar 26 is grouped with collar 2 here rather than with a dress
                            ' shirt choice, and CollarBand is not read. The diagonal branch
                            ' therefore never places a dress shirt symbol.
                            SymbolName = "DiaConvertible"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            ' Mandarin 4, band 5, Nehru 6, knit band 8 and stand fall 21 ignore
                            ' FNeckline on the diagonal, so no V-neck or jeweled vee form is drawn
                            ' here.
                            SymbolName = "DiaMandarin"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "DiaBand"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 6
                            SymbolName = "DiaNehru"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "DiaKnitBand"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 12
                            ' The hoods take Back symbols on the diagonal. These are the same
                            ' names the collared Back fallback uses for collars 12 and 27.
                            SymbolName = "BackFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 27
                            SymbolName = "BackSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 21
                            SymbolName = "DiaStandFall"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            ' Collars reaching here include 3, 7, 9, 10, 11, 13 to 20, 22, 24, 25,
                            ' 28 and 29. Example: collar 7, closure 12, garment type 3 and iLength
                            ' 1 place DiagonalShort, SngJewel and JewelForJewel, so the wing tip
                            ' collar has no diagonal symbol of its own.
                            SymbolName = "SngJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "JewelForJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' For neckline 2 (jeweled vee), each collar places its own JeweledVee symbol and
                ' then SngForJeweledVee. Both are needed for the full jeweled vee.
                Case 1
                    ' This branch lists every collar from 1 to 29 except 22, 23 and 25. Collar 23
                    ' never arrives here because it counts as collar-free, so the Case Else serves
                    ' only 22, 25 and values outside the list.
                    Select Case udtStyle.CollarStyle
                        ' Collars 1, 2 and 26 share one branch and all read CollarStyleLine here,
                        ' unlike the open block, where only collar 1 does.
                        Case 1, 2, 26
                            Select Case udtStyle.FNeckline
                                Case 2
                                    ' Example: collar 2, neckline 2 and CollarStyleLine 2 place
                                    ' WingTipJeweledVee, then SngForJeweledVee.
                                    Select Case udtStyle.CollarStyleLine
                                        Case 1
                                            SymbolName = "ShirtJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "WingTipJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' The companion is placed even when CollarStyleLine matched
                                    ' neither case, so that case draws only SngForJeweledVee.
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    ' Necklines 5 and 6 give SngConvertibleVNeck without reading
                                    ' CollarStyleLine. So collar 1 with CollarStyleLine 2 draws
                                    ' the convertible V-neck, not a wing tip form.
                                    SymbolName = "SngConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    ' Example: collar 26, neckline 3, CollarStyleLine 1 and
                                    ' CollarBand False give SngConvertible. With CollarStyleLine
                                    ' 0, nothing is placed from this check.
                                    Select Case udtStyle.CollarStyleLine
                                        Case 1
                                            ' CollarBand True turns the convertible into the dress
                                            ' shirt symbol. It is read only for CollarStyleLine 1.
                                            If udtStyle.CollarBand = True Then
                                                SymbolName = "SngDressShirt"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                SymbolName = "SngConvertible"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Case 2
                                            ' CollarBand is not read for CollarStyleLine 2, so a
                                            ' wing tip never becomes a dress shirt.
                                            SymbolName = "SngWingTip"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Collar 3 has no V-neck override, so necklines 5 and 6 draw the plain
                        ' sport symbol.
                        Case 3
                            Select Case udtStyle.FNeckline
                                Case 2
                                    ' SportJeweledVee carries no closure prefix. The closure shows
                                    ' only in the companion placed after it.
                                    SymbolName = "SportJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SngSport"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 29
                            ' Mock turtleneck 29 ignores FNeckline on closure 1, so even neckline
                            ' 2 gives SngMockTurtleneck with no companion.
                            SymbolName = "SngMockTurtleneck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 24
                            ' Vee ribbing 24 is fixed on closure 1. Closure 2 has no case for it
                            ' and gives the Dbl jewel pair, and closure 5 places nothing for it.
                            SymbolName = "SngVeeRibbing"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            ' Example: collar 4 with neckline 6 gives SngMandarinVNeck. With
                            ' neckline 2 it gives MandarinJeweledVee, then SngForJeweledVee.
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "SngMandarinVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SngMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Collar 5 shares MandarinJeweledVee with collar 4 for neckline 2 and has
                        ' no V-neck form.
                        Case 5
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SngBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 6
                            Select Case udtStyle.FNeckline
                                Case 2
                                    ' Nehru collar 6 has all three forms on closure 1: the jeweled
                                    ' vee pair for neckline 2, SngNehruVNeck for necklines 5 and
                                    ' 6, and SngNehru otherwise.
                                    SymbolName = "NehruJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "SngNehruVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SngNehru"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Collar 7 reuses the convertible V-neck symbol for necklines 5 and 6.
                        Case 7
                            Select Case udtStyle.FNeckline
                                Case 2
                                    ' WingTipJeweledVee is the same name that collars 1, 2 and 26
                                    ' reach with CollarStyleLine 2 on neckline 2, so those collars
                                    ' and collar 7 share the jeweled vee front.
                                    SymbolName = "WingTipJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "SngConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SngWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 8
                            Select Case udtStyle.FNeckline
                                Case 2
                                    ' Example: collar 8 with neckline 2 gives KnitBandJeweledVee
                                    ' and SngForJeweledVee. With neckline 5 it gives
                                    ' SngKnitBandVNeck.
                                    SymbolName = "KnitBandJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "SngKnitBandVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SngKnitBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' TurtleNeck, TabCollar, the Henley symbols and InsetSailor carry no
                        ' closure prefix. Every closure branch that lists them draws the same
                        ' symbol.
                        Case 9
                            SymbolName = "TurtleNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 10
                            SymbolName = "TabCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Henley necklines outside 1, 3, 4, 5 and 6 place nothing.
                        Case 28
                            Select Case udtStyle.FNeckline
                                Case 1, 3
                                    SymbolName = "HenleyJewel"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "HenleyScoop"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "HenleyVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 12
                            ' The hoods get prefixed names in this branch, while the diagonal
                            ' branch gives them the Back names.
                            SymbolName = "SngFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 27
                            SymbolName = "SngSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The ribbing collar picks scoop for 4, V for 5 and 6, and plain ribbing
                        ' for every other neckline.
                        Case 11
                            Select Case udtStyle.FNeckline
                                Case 4
                                    SymbolName = "SngScoopRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "SngVNeckRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SngRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 13
                            SymbolName = "SngVNeckCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 14
                            SymbolName = "SngSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 15
                            SymbolName = "InsetSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 16
                            SymbolName = "SngItalian"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 17
                            ' Scoop collar 17 is placed whatever the neckline. The open block has
                            ' no case for it, so only the raglan and closure checks draw a scoop
                            ' collar.
                            SymbolName = "SngScoopCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 21
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "StandFallJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SngForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "SngStandFallVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SngStandFall"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' LapelStyle 2 gives the peaked forms, 3 the squared forms, and anything
                        ' else the standard lapel. LapelShape 2 selects a clover body and
                        ' NotchShape 2 a clover notch. For example, LapelStyle 2, LapelShape 2 and
                        ' NotchShape 1 give SngPeakedCloverStraight. LapelStyle 1, LapelShape 1
                        ' and NotchShape 1 give SngLapel.
                        Case 18
                            Select Case udtStyle.LapelStyle
                                Case 2
                                    ' Example: LapelStyle 2, LapelShape 1 and NotchShape 2 give
                                    ' SngPeakedStraightClover. NotchShape 0 with the same values
                                    ' gives SngLapelPeaked.
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "SngPeakedCloverClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "SngPeakedCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "SngPeakedStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "SngLapelPeaked"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                    End Select

                                ' The squared lapel reads LapelShape only; NotchShape has no
                                ' effect on it.
                                Case 3
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            ' Example: LapelStyle 3 with LapelShape 2 gives
                                            ' SngLapelCloverSquared, whatever NotchShape holds.
                                            SymbolName = "SngLapelCloverSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngLapelStraightSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case Else
                                    ' LapelStyle 0, 1 or any value other than 2 and 3 arrives
                                    ' here. Example: LapelStyle 1, LapelShape 2 and NotchShape 1
                                    ' give SngLapelCloverStraight.
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "SngLapelClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "SngLapelCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "SngLapelStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "SngLapel"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select
                        ' The shawl collar follows the same ShawlType and NotchShape rules as
                        ' collar-free neckline 11 and places the same Sng shawl symbols.
                        Case 20
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "SngShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SngWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "SngVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "SngSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "SngRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' The revere collar reads LapelStyle (2 peaked, anything else plain) and
                        ' LapelShape (2 clover). NotchShape is not read.
                        Case 19
                            ' Example: LapelStyle 3 is not the peaked case, so with LapelShape 2
                            ' it gives SngRevereClover. The squared lapel styles of collar 18 have
                            ' no revere counterpart.
                            Select Case udtStyle.LapelStyle
                                Case 2
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            SymbolName = "SngReverePeakedClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngReverePeaked"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            SymbolName = "SngRevereClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "SngRevere"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Unlisted collars, such as 22 and 25, fall back to the Sng jewel pair.
                        Case Else
                            SymbolName = "SngJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "JewelForJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Closure 2 mirrors closure 1 with Dbl symbols. Collars 11, 24 and 29 have no Case
                ' here, so they fall to the Dbl jewel pair along with 22 and 25.
                Case 2
                    ' Example: collar 11, closure 2 and neckline 5 place DblJewel and
                    ' JewelForJewel, while the same style on closure 1 gives SngVNeckRibbing.
                    Select Case udtStyle.CollarStyle
                        Case 1, 2, 26
                            Select Case udtStyle.FNeckline
                                Case 2
                                    Select Case udtStyle.CollarStyleLine
                                        Case 1
                                            SymbolName = "ShirtJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "WingTipJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "DblConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    Select Case udtStyle.CollarStyleLine
                                        Case 1
                                            ' Example: collar 1, neckline 4, CollarStyleLine 1 and
                                            ' CollarBand True give DblDressShirt.
                                            If udtStyle.CollarBand = True Then
                                                SymbolName = "DblDressShirt"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                SymbolName = "DblConvertible"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Case 2
                                            SymbolName = "DblWingTip"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 3
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "SportJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "DblSport"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 4
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "DblMandarinVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "DblMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "DblBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 6
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "NehruJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "DblNehruVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "DblNehru"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 7
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "WingTipJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "DblConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "DblWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 8
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "KnitBandJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "DblKnitBandVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "DblKnitBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Turtleneck 9 and tab collar 10 keep their unprefixed names on closure 2,
                        ' the same symbols closure 1 places.
                        Case 9
                            SymbolName = "TurtleNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 10
                            SymbolName = "TabCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 28
                            Select Case udtStyle.FNeckline
                                Case 1, 3
                                    SymbolName = "HenleyJewel"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "HenleyScoop"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "HenleyVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 12
                            ' Hood names follow the closure prefix: Sng, Dbl, Zip, Hid and Bp in
                            ' their own branches, and Back for both the fallback and the diagonal.
                            SymbolName = "DblFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 27
                            SymbolName = "DblSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 13
                            SymbolName = "DblVNeckCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 14
                            SymbolName = "DblSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 15
                            SymbolName = "InsetSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 16
                            SymbolName = "DblItalian"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 17
                            SymbolName = "DblScoopCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 21
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "StandFallJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "DblForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "DblStandFallVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "DblStandFall"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 18
                            ' The lapel choice matches the layout of closure 1, with Dbl names.
                            ' Each of the Sng, Dbl, Zip and Back tables repeats this nesting, so a
                            ' change to one lapel table needs the same change in the others.
                            Select Case udtStyle.LapelStyle
                                Case 2
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "DblPeakedCloverClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "DblPeakedCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "DblPeakedStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "DblLapelPeaked"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                    End Select

                                Case 3
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            SymbolName = "DblLapelCloverSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "DblLapelStraightSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "DblLapelClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "DblLapelCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "DblLapelStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "DblLapel"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select
                        Case 20
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "DblShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "DblWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "DblVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "DblSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DblRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 19
                            Select Case udtStyle.LapelStyle
                                Case 2
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            SymbolName = "DblReverePeakedClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "DblReverePeaked"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            SymbolName = "DblRevereClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "DblRevere"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Unlisted collars draw the Dbl jewel pair, with JewelForJewel shared with
                        ' the other closures.
                        Case Else
                            SymbolName = "DblJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "JewelForJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Closure 3 mirrors closure 1 with Zip symbols but has no Case Else, so collars 22
                ' and 25 place nothing here.
                Case 3
                    ' Zip lists the same collars as closure 1. For collars 1 to 29 the two
                    ' branches differ only in prefix and in the missing Case Else.
                    Select Case udtStyle.CollarStyle
                        Case 1, 2, 26
                            Select Case udtStyle.FNeckline
                                ' Example: collar 1, closure 3, neckline 2 and CollarStyleLine 1
                                ' place ShirtJeweledVee, then ZipForJeweledVee.
                                Case 2
                                    Select Case udtStyle.CollarStyleLine
                                        Case 1
                                            SymbolName = "ShirtJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "WingTipJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "ZipConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    Select Case udtStyle.CollarStyleLine
                                        Case 1
                                            If udtStyle.CollarBand = True Then
                                                ' Example: collar 26, neckline 1, CollarStyleLine 1
                                                ' and CollarBand True give ZipDressShirt.
                                                SymbolName = "ZipDressShirt"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                SymbolName = "ZipConvertible"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Case 2
                                            SymbolName = "ZipWingTip"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 3
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "SportJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ZipSport"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 29
                            ' Mock turtleneck 29 has a Zip form. Closure 2 sends it to the Dbl
                            ' jewel pair, and closures 5 and 4 place nothing for it.
                            SymbolName = "ZipMockTurtleneck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 24
                            SymbolName = "ZipVeeRibbing"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "ZipMandarinVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ZipMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ZipBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 6
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "NehruJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "ZipNehruVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ZipNehru"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 7
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "WingTipJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "ZipConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ZipWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 8
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "KnitBandJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "ZipKnitBandVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ZipKnitBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 9
                            SymbolName = "TurtleNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 10
                            SymbolName = "TabCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 28
                            Select Case udtStyle.FNeckline
                                Case 1, 3
                                    SymbolName = "HenleyJewel"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "HenleyScoop"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "HenleyVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 12
                            SymbolName = "ZipFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 27
                            SymbolName = "ZipSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 11
                            Select Case udtStyle.FNeckline
                                Case 4
                                    ' Example: collar 11 on closure 3 gives ZipScoopRibbing with
                                    ' neckline 4 and ZipRibbing with neckline 3.
                                    SymbolName = "ZipScoopRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "ZipVNeckRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ZipRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 13
                            SymbolName = "ZipVNeckCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 14
                            SymbolName = "ZipSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 15
                            SymbolName = "InsetSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 16
                            SymbolName = "ZipItalian"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 17
                            SymbolName = "ZipScoopCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 21
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "StandFallJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "ZipStandFallVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ZipStandFall"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 18
                            Select Case udtStyle.LapelStyle
                                Case 2
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "ZipPeakedCloverClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ZipPeakedCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "ZipPeakedStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ZipLapelPeaked"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                    End Select

                                Case 3
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            SymbolName = "ZipLapelCloverSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ZipLapelStraightSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "ZipLapelClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ZipLapelCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "ZipLapelStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ZipLapel"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select
                        Case 20
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "ZipShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "ZipWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "ZipVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "ZipSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "ZipRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 19
                            Select Case udtStyle.LapelStyle
                                Case 2
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            SymbolName = "ZipReverePeakedClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ZipReverePeaked"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            SymbolName = "ZipRevereClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ZipRevere"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                ' Closure 5 has no V-neck variants: necklines 5 and 6 reach Case Else and draw the
                ' plain collar. Collars 11, 18, 19, 20, 22, 24, 25 and 29 have no Case and place
                ' nothing.
                Case 5
                    ' Example: collar 4 on closure 5 with neckline 5 gives HidMandarin, where
                    ' closure 1 would give SngMandarinVNeck.
                    Select Case udtStyle.CollarStyle
                        Case 1, 2, 26
                            ' For collars 1, 2 and 26, necklines 5 and 6 go through
                            ' CollarStyleLine like any neckline other than 2. So neckline 5 with
                            ' CollarStyleLine 2 gives HidWingTip.
                            Select Case udtStyle.FNeckline
                                Case 2
                                    Select Case udtStyle.CollarStyleLine
                                        Case 1
                                            SymbolName = "ShirtJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "WingTipJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    Select Case udtStyle.CollarStyleLine
                                        Case 1
                                            If udtStyle.CollarBand = True Then
                                                SymbolName = "HidDressShirt"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                SymbolName = "HidConvertible"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Case 2
                                            SymbolName = "HidWingTip"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 3
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "SportJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "HidSport"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 4
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "HidMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "HidBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 6
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "NehruJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "HidNehru"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 7
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "WingTipJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "HidWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 8
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "KnitBandJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "HidKnitBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' TurtleNeck, TabCollar and the Henley names are listed on closure 5 but
                        ' not on closure 4.
                        Case 9
                            SymbolName = "TurtleNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 10
                            SymbolName = "TabCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 28
                            Select Case udtStyle.FNeckline
                                Case 1, 3
                                    SymbolName = "HenleyJewel"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "HenleyScoop"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "HenleyVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 12
                            SymbolName = "HidFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 27
                            SymbolName = "HidSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 13
                            SymbolName = "HidVNeckCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 14
                            SymbolName = "HidSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 15
                            SymbolName = "InsetSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 16
                            SymbolName = "HidItalian"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 17
                            SymbolName = "HidScoopCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 21
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "StandFallJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "HidForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "HidStandFall"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Closure 4 also has no V-neck variants and no Case Else. Collars 9, 10, 11, 18,
                ' 19, 20, 22, 25, 28 and 29 place nothing here.
                Case 4
                    ' Bp is the only prefixed closure whose collared branch lists vee ribbing 24
                    ' but not mock turtleneck 29. Example: turtleneck collar 9 with closure 4
                    ' places nothing here, while closures 1, 2, 3, 5 and the Back fallback place
                    ' TurtleNeck.
                    Select Case udtStyle.CollarStyle
                        Case 1, 2, 26
                            ' Example: collar 1, closure 4, neckline 6, CollarStyleLine 1 and
                            ' CollarBand False give BpConvertible, since this branch has no V-neck
                            ' case.
                            Select Case udtStyle.FNeckline
                                Case 2
                                    Select Case udtStyle.CollarStyleLine
                                        Case 1
                                            SymbolName = "ShirtJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "WingTipJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    Select Case udtStyle.CollarStyleLine
                                        Case 1
                                            If udtStyle.CollarBand = True Then
                                                SymbolName = "BpDressShirt"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                SymbolName = "BpConvertible"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Case 2
                                            SymbolName = "BpWingTip"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 3
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "SportJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BpSport"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 24
                            ' BpVeeRibbing is the only ribbing symbol on closure 4, since collar
                            ' 11 has no case here.
                            SymbolName = "BpVeeRibbing"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BpMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BpBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 6
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "NehruJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BpNehru"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 7
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "WingTipJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BpWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 8
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "KnitBandJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BpKnitBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 12
                            SymbolName = "BpFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 27
                            SymbolName = "BpSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 13
                            SymbolName = "BpVNeckCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 14
                            SymbolName = "BpSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 15
                            SymbolName = "InsetSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 16
                            SymbolName = "BpItalian"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 17
                            SymbolName = "BpScoopCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 21
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "StandFallJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BpForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BpStandFall"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Every other closure with a collar, including 0, 10 and 14, uses the Back
                ' symbols. Closure 14, and closure 0 on garment type 5, already placed an Open
                ' symbol in the first block.
                Case Else
                    ' Example: closure 10 with collar 6 and neckline 5 places BackNehruVNeck here.
                    ' The surplice symbol is drawn only when there is no collar.
                    Select Case udtStyle.CollarStyle
                        Case 1, 2, 26
                            Select Case udtStyle.FNeckline
                                Case 2
                                    Select Case udtStyle.CollarStyleLine
                                        Case 1
                                            SymbolName = "ShirtJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "WingTipJeweledVee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "BackConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    Select Case udtStyle.CollarStyleLine
                                        Case 1
                                            If udtStyle.CollarBand = True Then
                                                SymbolName = "BackDressShirt"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Else
                                                SymbolName = "BackConvertible"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End If
                                        Case 2
                                            SymbolName = "BackWingTip"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 3
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "SportJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    ' Closure 14 swaps in the front-facing sport symbol; every
                                    ' other closure here draws the back form.
                                    Select Case udtStyle.UClosure
                                        ' Example: closure 14, collar 3 and neckline 4 place
                                        ' OpenSport from the open block, then FOpenSport here.
                                        ' Garment type 5 with closure 0 and the same collar places
                                        ' OpenSport, then BackSport.
                                        Case 14
                                            SymbolName = "FOpenSport"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BackSport"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 29
                            ' Closure 14 gets the same front-facing swap for the mock turtleneck.
                            Select Case udtStyle.UClosure
                                Case 14
                                    ' Example: closure 14 with collar 29 and a non-raglan sleeve
                                    ' places OpenSport from the open block, then
                                    ' MockTurtleneckFront here.
                                    SymbolName = "MockTurtleneckFront"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BackMockTurtleneck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Among the collar-specific branches, the crossover collar has a symbol
                        ' only in this fallback and in the raglan check.
                        Case 25
                            SymbolName = "CrossoverCol"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 24
                            SymbolName = "BackVeeRibbing"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "BackMandarinVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BackMandarin"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "MandarinJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BackBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 6
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "NehruJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "BackNehruVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BackNehru"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 7
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "WingTipJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "BackConvertibleVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BackWingTip"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 8
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "KnitBandJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "BackKnitBandVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BackKnitBand"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 9
                            SymbolName = "TurtleNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 10
                            SymbolName = "TabCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 28
                            Select Case udtStyle.FNeckline
                                Case 1, 3
                                    SymbolName = "HenleyJewel"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "HenleyScoop"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "HenleyVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 12
                            SymbolName = "BackFittedHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 27
                            SymbolName = "BackSportHood"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 11
                            Select Case udtStyle.FNeckline
                                Case 4
                                    SymbolName = "BackScoopRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "BackVNeckRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BackRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 13
                            SymbolName = "BackVNeckCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 14
                            SymbolName = "BackSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 15
                            SymbolName = "InsetSailor"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 16
                            SymbolName = "BackItalian"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 17
                            SymbolName = "BackScoopCollar"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 21
                            Select Case udtStyle.FNeckline
                                Case 2
                                    SymbolName = "StandFallJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "BackForJeweledVee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5, 6
                                    SymbolName = "BackStandFallVNeck"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BackStandFall"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 18
                            ' Example: closure 14, collar 18, LapelStyle 3 and LapelShape 1 place
                            ' OpenLapel from the open block, then BackLapelStraightSquared here.
                            Select Case udtStyle.LapelStyle
                                Case 2
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "BackPeakedCloverClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "BackPeakedCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "BackPeakedStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "BackLapelPeaked"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                    End Select

                                Case 3
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            SymbolName = "BackLapelCloverSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BackLapelStraightSquared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "BackLapelClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "BackLapelCloverStraight"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case Else
                                            Select Case udtStyle.NotchShape
                                                Case 2
                                                    SymbolName = "BackLapelStraightClover"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "BackLapel"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select
                        Case 20
                            ' Example: closure 0 on garment type 3 with collar 20, ShawlType 3 and
                            ' NotchShape 3 gives BackRoundNotchShawl. The open block is skipped
                            ' because the type 5 condition fails.
                            Select Case udtStyle.ShawlType
                                Case 1
                                    SymbolName = "BackShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "BackWingShawl"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case udtStyle.NotchShape
                                        Case 1
                                            SymbolName = "BackVNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "BackSquareNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "BackRoundNotchShawl"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 19
                            ' Example: closure 14 with collar 19, LapelStyle 2 and LapelShape 2
                            ' places OpenRevere, then BackReverePeakedClover.
                            Select Case udtStyle.LapelStyle
                                Case 2
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            SymbolName = "BackReverePeakedClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BackReverePeaked"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    Select Case udtStyle.LapelShape
                                        Case 2
                                            SymbolName = "BackRevereClover"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BackRevere"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Unlisted collars, such as 22, fall back to the Back jewel pair.
                        Case Else
                            SymbolName = "BackJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "JewelForJewel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If

        ' Extensions are added only for garment types 2, 4 and 5, and only after every neckline
        ' symbol above has been placed. Other garment types get none.
        Select Case giGarmentType
            Case 2
                ' Example: garment type 2 with UStyle Formal Vest gets no extension, while any
                ' other UStyle text on type 2 calls GetNecklineExtensionDrawing once.
                Select Case udtStyleText.UStyle
                    ' An extension is skipped only when UStyle equals one of these vest names;
                    ' every other type 2 style gets one.
                    Case "Classic Vest", "Bolero Vest", "Formal Vest"
                        'do nothing
                    Case Else
                        GetNecklineExtensionDrawing()
                End Select
            ' Exactly one of the two calls below is made for garment type 5. Example: UStyle
            ' Leotard with LeotardLegStyle 4 calls GetJumpsuitNecklineDrawing, and LeotardLegStyle
            ' 3 calls GetNecklineExtensionDrawing.
            Case 5
                ' And does not short-circuit, so both parts are evaluated. A Leotard with any
                ' other leg style, and every other type 5 style, gets the normal extension.
                If udtStyleText.UStyle = "Leotard" And udtStyle.LeotardLegStyle = 4 Then
                    'special case for jumpsuits
                    GetJumpsuitNecklineDrawing()
                Else
                    GetNecklineExtensionDrawing()
                End If
            ' Peplum, which takes DiagonalWaist in the collar-free diagonal branch, is not in this
            ' skip list, so a type 4 Peplum also gets an extension.
            Case 4
                Select Case udtStyleText.UStyle
                    ' Jeans and Tail Coat skip the extension; all other type 4 styles get one.
                    Case "Jeans", "Tail Coat"
                        'do nothing
                    Case Else
                        GetNecklineExtensionDrawing()
                End Select

        End Select

    End Sub

End Module
