''' <summary>
''' Translates the caption of a Pattern Design help topic into the name of the .htm page that covers
''' it, using one exact-text Select Case. The strings match the node captions built by
''' SetLearnPDSHelpTree, so a caption from that tree can be passed in directly. Any text that does
''' not match returns an empty string.
''' </summary>
Module modLearnPDSHelp
    Friend Function GetLearnPDSName(ByVal sSelection As String) As String
        Dim sName As String = ""
        Select Case sSelection
            ' The three trailing spaces are part of the match. They equal the root caption added
            ' in SetLearnPDSHelpTree, so both the plain title and that caption open the intro
            ' page.
            Case "Intro to Pattern Design", "Pattern Design   "
                sName = "PDSIntro.htm"
            Case "Reference Card"
                sName = "PDSRefCard.htm"
            Case "Pattern Design Steps"
                sName = "PDSGetStarted.htm"
            Case "Navigation"
                sName = "PDSNavigation.htm"
            Case "Clicking vs Snapping"
                sName = "PDSClickSnap.htm"
            Case "Creating Proper Patterns"
                sName = "PDSProper.htm"
            Case "Direct Distance Entry"
                sName = "PDSDDE.htm"
            Case "Special Keys"
                sName = "PDSKeys.htm"
            Case "Object Management"
                sName = "PDSOM.htm"
            Case "Point Types"
                sName = "PDSPointTypes.htm"
            Case "1: Draft Skirt Sloper"
                sName = "PDS1.htm"
            Case "2: Grade Reference Lines"
                sName = "PDS2.htm"
            Case "3: Transfer Darts"
                sName = "PDS3.htm"
            Case "4: Redraw Waist and Hem"
                sName = "PDS4.htm"
            Case "5: True Darts"
                sName = "PDS5.htm"
            Case "6: Draft Waistband"
                sName = "PDS6.htm"
            Case "7: Add Seam Allowances"
                sName = "PDS7.htm"
            Case "8: Waistband Extension"
                sName = "PDS8.htm"
            Case "9: Add Notches"
                sName = "PDS9.htm"
            Case "10: Remove Sew Lines"
                sName = "PDS10.htm"
            Case "11: Add Drill Holes"
                sName = "PDS11.htm"
            Case "12: Add Grainlines"
                sName = "PDS12.htm"
            Case "13: Print Patterns"
                sName = "PDS13.htm"
            ' Unmatched text, such as the "Project" folder caption, leaves sName empty, so callers
            ' must treat "" as "no page".
            Case Else

        End Select
        Return sName
    End Function
End Module
