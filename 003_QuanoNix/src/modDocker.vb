''' <summary>
''' The user tools: their ids, the docker panel that belongs to each, and starting a tool.
''' </summary>
Module modDocker

    ''' <summary>
    ''' Tool ids held in glCurrUserTool. The numbers the code uses as they stand (flip 2083 and
    ''' 2089, open 2084, save as 2088, unalign 2260, select similar 4000-4004) sit beside these.
    ''' </summary>
    Friend Enum eToolNum As Long
        PICKBOX = 3001
        DUPLICATE
        TEXTREPLACE
        SYMBOLPLACE
        ALIGN2PT
        ALIGN1PT
        'frmDocker panels
        SEAMALLOWANCE = 3100
        CUTFILE
        PRINTPLOT
        SPECIFICATION
        FILLSYMBOL
        MOVEDARTPOINT
        SELECTSYMBOL
        SEGMENT
        ROTATEUNITS
        MITRE
        ROUNDING
        FOLDOUT
        DARTTRANSFER
        OFFSET
        SQUARELINE
        SLASHPIVOT
        SLASHSPREAD
        RADIALCOPY
        GRID
        LOCATEPOINTS
        ROTATEANGLE
        SELECTION
        SCALE
        TEXTCHANGE
        COPYOBJECTS
        'frmDockerOB panels
        NAMEGROUP = 3200
        SAVESYMBOL
        NOTCHES
        REFERENCELINES
        CHANGEPROPERTIES
        OBJECTMANAGER
        SIZEMANAGER
        'frmDockerMS panels
        MEASURE = 3300
        MEASUREXY
        MEASUREANGLE
        DECIMALCHART
    End Enum

    Friend Const toolUnAlign As Long = 2260

    ''' <summary>
    ''' The docker form and panel of a tool, or Nothing for a tool without a panel.
    ''' </summary>
    Friend Function GetDockerPanel(ByVal lTool As Long) As Control
        Select Case lTool
            Case eToolNum.SEAMALLOWANCE : Return frmDocker.fraSL
            Case eToolNum.CUTFILE : Return frmDocker.fraFT
            Case eToolNum.PRINTPLOT : Return frmDocker.fraFP
            Case eToolNum.SPECIFICATION : Return frmDocker.fraSK
            Case eToolNum.FILLSYMBOL : Return frmDocker.fraFI
            Case eToolNum.MOVEDARTPOINT : Return frmDocker.fraMD
            Case eToolNum.SELECTSYMBOL : Return frmDocker.fraSymSelect
            Case eToolNum.SEGMENT : Return frmDocker.fraSG
            Case eToolNum.ROTATEUNITS : Return frmDocker.fraRU
            Case eToolNum.MITRE : Return frmDocker.fraMT
            Case eToolNum.ROUNDING : Return frmDocker.fraRN
            Case eToolNum.FOLDOUT : Return frmDocker.fraFD
            Case eToolNum.DARTTRANSFER : Return frmDocker.fraDT
            Case eToolNum.OFFSET : Return frmDocker.fraOF
            Case eToolNum.SQUARELINE : Return frmDocker.fraSQ
            Case eToolNum.SLASHPIVOT : Return frmDocker.fraSV
            Case eToolNum.SLASHSPREAD : Return frmDocker.fraSS
            Case eToolNum.RADIALCOPY : Return frmDocker.fraRC
            Case eToolNum.GRID : Return frmDocker.fraGR
            Case eToolNum.LOCATEPOINTS : Return frmDocker.fraLP
            Case eToolNum.ROTATEANGLE : Return frmDocker.fraRA
            Case eToolNum.SELECTION : Return frmDocker.fraSE
            Case eToolNum.SCALE : Return frmDocker.fraSZ
            Case eToolNum.TEXTCHANGE : Return frmDocker.fraTEChange
            Case eToolNum.COPYOBJECTS : Return frmDocker.fraCO
            Case eToolNum.NAMEGROUP : Return frmDockerOB.fraNG
            Case eToolNum.SAVESYMBOL : Return frmDockerOB.fraSY
            Case eToolNum.SYMBOLPLACE : Return frmDockerOB.fraYP
            Case eToolNum.NOTCHES : Return frmDockerOB.fraNT
            Case eToolNum.REFERENCELINES : Return frmDockerOB.fraRL
            Case eToolNum.CHANGEPROPERTIES : Return frmDockerOB.fraCH
            Case eToolNum.OBJECTMANAGER : Return frmDockerOB.fraOM
            Case eToolNum.SIZEMANAGER : Return frmDockerOB.fraSM
            Case eToolNum.MEASURE : Return frmDockerMS.fraMS
            Case eToolNum.MEASUREXY : Return frmDockerMS.fraMX
            Case eToolNum.MEASUREANGLE : Return frmDockerMS.fraMA
            Case eToolNum.DECIMALCHART : Return frmDockerMS.fraDC
            Case toolUnAlign : Return frmDockerMS.fraUA
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Shows the docker that holds the panel of glCurrUserTool with only that panel, at the
    ''' docker's saved place.
    ''' </summary>
    Friend Sub ShowDocker()
        Try
            Dim panel As Control = GetDockerPanel(glCurrUserTool)
            If panel Is Nothing Then Exit Sub
            Dim docker As Form = panel.FindForm()

            For Each c As Control In panel.Parent.Controls
                If TypeOf c Is DevExpress.XtraEditors.GroupControl Then c.Visible = c Is panel
            Next
            panel.Location = New Point(0, 0)
            docker.ClientSize = panel.Size
            If udtGlobal.formDockerPt.X <> 0 Or udtGlobal.formDockerPt.Y <> 0 Then docker.Location = udtGlobal.formDockerPt
            gbShowDocker = True
            docker.Show()
            docker.BringToFront()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the dockers and keeps the place of the one that was open.
    ''' </summary>
    Friend Sub CloseDocker()
        Try
            For Each docker As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If TypeOf docker Is frmDocker OrElse TypeOf docker Is frmDockerOB OrElse TypeOf docker Is frmDockerMS Then
                    If docker.Visible Then udtGlobal.formDockerPt = docker.Location
                    docker.Hide()
                End If
            Next
            gbShowDocker = False

        Catch ex As Exception
            GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the tool in glCurrUserTool: a tool with a panel shows it, the others act at once;
    ''' the tools that take a point or a line from the drawing start the engine's user tool.
    ''' </summary>
    Friend Sub ProcessCommands()
        Try
            Select Case glCurrUserTool
                Case 2083, 2089
                    FlipSelected()
                Case 4000 To 4004
                    SelectionFilter()
                Case eToolNum.MEASURE, eToolNum.MEASUREXY, eToolNum.MEASUREANGLE
                    MeasureSelection()
                    ShowDocker()
                    gActiveCAD.UserTool(1)
                Case eToolNum.ROTATEANGLE, eToolNum.ROTATEUNITS, eToolNum.SLASHPIVOT, eToolNum.FOLDOUT, eToolNum.SQUARELINE,
                     eToolNum.LOCATEPOINTS, eToolNum.NOTCHES, eToolNum.SAVESYMBOL, eToolNum.NAMEGROUP
                    'The panel's tool takes its point and line from a click in the drawing (frmPatterns)
                    ShowDocker()
                    gActiveCAD.UserTool(1)
                Case eToolNum.ALIGN2PT, eToolNum.ALIGN1PT
                    If CheckForSelected() Then
                        gActiveCAD.UserTool(1)
                        lblCmd.Text = "Click the point the selection turns about."
                    End If
                Case Else
                    ShowDocker()
            End Select

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Measures the first selected line, or from gdpP0 to gdpP1 when nothing is selected, into
    ''' the measure docker in the current units; the length (the angle for the angle tool) is
    ''' kept for pasting.
    ''' </summary>
    Friend Sub MeasureSelection()
        Dim lHandle As Long
        Dim dp0 As Point2d = gdpP0
        Dim dp1 As Point2d = gdpP1
        Dim dSegment As Double
        Dim dTotal As Double

        If gActiveCAD.FirstSelected(lHandle) Then
            GetPointBP(lHandle, 0, dp0)
            GetPointBP(lHandle, gActiveCAD.GetPointCount(lHandle) - 1, dp1)
            dSegment = gActiveCAD.GetEntityLength(lHandle)
            dTotal = GetEntityLength()
        Else
            dSegment = Math.Sqrt((dp1.X - dp0.X) ^ 2 + (dp1.Y - dp0.Y) ^ 2)
            dTotal = dSegment * udtGlobal.dUnits
        End If
        Dim dAngle As Double = Math.Round(Math.Atan2(dp1.Y - dp0.Y, dp1.X - dp0.X) * 180 / Math.PI, 2)

        frmDockerMS.lblMSDist0.Text = Math.Round(dSegment * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        frmDockerMS.lblMSDist1.Text = Math.Round(dTotal, udtGlobal.RoundUnits).ToString
        frmDockerMS.lblMSDist2.Text = Math.Round(Math.Abs(dp1.X - dp0.X) * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        frmDockerMS.lblMSDist3.Text = Math.Round(Math.Abs(dp1.Y - dp0.Y) * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        frmDockerMS.lblMSDist4.Text = dAngle.ToString
        gdPasteLength = If(glCurrUserTool = eToolNum.MEASUREANGLE, dAngle, Math.Round(dTotal, udtGlobal.RoundUnits))
    End Sub

    ''' <summary>
    ''' Starts a tool from a main-window command, keeping the one before it for SelectionEvent.
    ''' </summary>
    Friend Sub StartUserTool(ByVal lTool As Long)
        glPrevUserTool = glCurrUserTool
        glCurrUserTool = lTool
        glClickCount = 0
        glEHandle0 = 0
        ProcessCommands()
    End Sub

End Module
