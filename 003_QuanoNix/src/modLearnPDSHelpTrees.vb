''' <summary>
''' Fills the help contents tree view with the Pattern Design section: a bold root, nine topic
''' nodes, and a "Project" folder holding thirteen numbered step nodes. Every caption except
''' "Project" is a string that GetLearnPDSName maps to a page. The module fields only hold the node
''' most recently added while the tree is built. Whether the section opens depends on
''' udtGlobal.HelpExpand.
''' </summary>
Module modLearnPDSHelpTrees
    ''' <summary>
    ''' Reused for each first-level child. After the routine runs, it refers to the "Project" node.
    ''' </summary>
    Private Nodx As TreeNode = Nothing
    ''' <summary>
    ''' Reused for each step node under the node held in Nodx.
    ''' </summary>
    Private Nodx2 As TreeNode = Nothing
    Private RootNode As TreeNode = Nothing

    Friend Sub SetLearnPDSHelpTree()
        ' Nodes.Add appends, so each call adds another root section; nothing here removes an
        ' earlier one.
        RootNode = modControlArrays.tvContents.Nodes.Add("Pattern Design   ")
        ' The bold font is built from the tree's own font, so only the style differs from the
        ' other nodes.
        RootNode.NodeFont = New System.Drawing.Font(modControlArrays.tvContents.Font, Drawing.FontStyle.Bold)
        RootNode.Tag = "Pattern Design"
        ' ImageIndex and SelectedImageIndex always get the same value, so a node's icon does not
        ' change when it is selected.
        RootNode.ImageIndex = 15
        RootNode.SelectedImageIndex = 15
        Nodx = RootNode.Nodes.Add("Reference Card")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        ' Topic nodes get a Tag of 0 and the root gets a string, while the Project folder and its
        ' steps get no Tag. Code reading Tag therefore finds an Integer, a String or Nothing
        ' depending on the node kind.
        Nodx.Tag = 0
        Nodx = RootNode.Nodes.Add("Pattern Design Steps")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx.Tag = 0
        Nodx = RootNode.Nodes.Add("Navigation")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx.Tag = 0
        Nodx = RootNode.Nodes.Add("Clicking vs Snapping")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx.Tag = 0
        Nodx = RootNode.Nodes.Add("Creating Proper Patterns")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx.Tag = 0
        Nodx = RootNode.Nodes.Add("Direct Distance Entry")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx.Tag = 0
        Nodx = RootNode.Nodes.Add("Object Management")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx.Tag = 0
        Nodx = RootNode.Nodes.Add("Point Types")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx.Tag = 0
        Nodx = RootNode.Nodes.Add("Special Keys")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx.Tag = 0

        Nodx = RootNode.Nodes.Add("Project")
        Nodx.ImageIndex = 16
        Nodx.SelectedImageIndex = 16
        Nodx2 = Nodx.Nodes.Add("1: Draft Skirt Sloper")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("2: Grade Reference Lines")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("3: Transfer Darts")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("4: Redraw Waist and Hem")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("5: True Darts")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("6: Draft Waistband")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("7: Add Seam Allowances")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("8: Waistband Extension")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("9: Add Notches")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("10: Remove Sew Lines")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("11: Add Drill Holes")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("12: Add Grainlines")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14
        Nodx2 = Nodx.Nodes.Add("13: Print Patterns")
        Nodx2.ImageIndex = 14
        Nodx2.SelectedImageIndex = 14


        ' With HelpExpand set, the whole section, including the Project steps, is opened and then
        ' scrolled into view. Otherwise it stays collapsed.
        If udtGlobal.HelpExpand Then
            RootNode.ExpandAll()
        End If
        If udtGlobal.HelpExpand Then
            RootNode.EnsureVisible()
        End If

    End Sub


End Module
