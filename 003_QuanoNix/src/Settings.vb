' Loads and saves the program's persistent settings, moving values between global structures and
' SQL Server Compact tables, and also runs the timed folder backup and the retail-mode auto-save.
' LoadSettings is the start-up entry point. It seeds fixed values, reads the Settings row, and
' then calls the PDS, config, size-range and recent-file loaders before it derives the unit
' factors and starts the backup timer on frmMain. UpdateSettings is the saving counterpart: it
' writes the Settings row, copies CameoStyles.sdf into the BackUp folder, and then calls
' UpdatePDSSettings and UpdateConfigSettings. The settings tables are treated as one-row tables:
' loaders take their first row, updates target the row WHERE ID = 0, and a missing row or null
' column leaves the global's earlier value in place.
Imports System.Data.SqlServerCe
Imports System.Globalization
Imports System.IO


Module Settings

   ''' <summary>
   ''' Reads every start-up setting into the globals, in a set order: fixed defaults first, then the
   ''' Settings row, then the other loaders, and last the values derived from what was read. It
   ''' opens no connection itself, because SqlCeDataAdapter.Fill opens a closed connection and
   ''' closes it again. A failure inside the Try only skips the rest of the Settings columns, so the
   ''' later loaders, the unit derivation and the timer setup still run.
   ''' </summary>
   Friend Sub LoadSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim data As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        'Load global settings
        udtGlobal.WindowState = 0
        udtGlobal.HelpModule = "PDS"

        ' The line-style lookup table is filled from these constants on every load and is never
        ' read from the database, so changing an entry here changes it for the whole session.
        LineStyleArray(0) = 0
        LineStyleArray(1) = 18
        LineStyleArray(2) = 38
        LineStyleArray(3) = 41
        LineStyleArray(4) = 44
        LineStyleArray(5) = 47
        LineStyleArray(6) = 37
        LineStyleArray(7) = 26

        ' The primary-screen size is captured before any database access, so it is available even
        ' if every table read fails.
        Call GetScreenResolution()

        Try
            strSQL = "SELECT * FROM Settings"
            Dim da As New SqlCeDataAdapter(strSQL, cn)
            da.Fill(data)
            If data.Rows.Count = 0 Then
                ' With an empty Settings table, Exit Try jumps to Finally and all the
                ' Settings-based globals keep the values they already had. Unlike LoadPDSSettings,
                ' this leaves the loader calls below still running.
                Exit Try
            Else
                dr = data.Rows(0)
            End If

            ' Each column is copied only when it is not DBNull, so a null in the database leaves
            ' the global's previous or default value rather than raising a cast error.
            If Not DBNull.Value.Equals(dr("Units")) Then _
                    udtGlobal.iUnits = dr("Units")

            If Not DBNull.Value.Equals(dr("Upgraded")) Then udtGlobal.Upgraded = dr("Upgraded")
            If Not DBNull.Value.Equals(dr("SkinName")) Then udtGlobal.SkinName = dr("SkinName")

            If Not DBNull.Value.Equals(dr("LastUpdate")) Then udtGlobal.LastUpdate = dr("LastUpdate")
            If Not DBNull.Value.Equals(dr("AllToBlack")) Then udtPrint.AllToBlack = dr("AllToBlack")
            If Not DBNull.Value.Equals(dr("PrintMarkStyle")) Then udtPrint.PrintMarkStyle = dr("PrintMarkStyle")
            If Not DBNull.Value.Equals(dr("PrintMarks")) Then udtPrint.PrintMarks = dr("PrintMarks")
            If Not DBNull.Value.Equals(dr("LineWidth")) Then udtPrint.LineWidth = dr("LineWidth")
            If Not DBNull.Value.Equals(dr("AutoBackup")) Then udtGlobal.AutoBackup = dr("AutoBackup")
            If Not DBNull.Value.Equals(dr("DefaultFolder")) Then udtGlobal.DefaultFolder = dr("DefaultFolder")
            If Not DBNull.Value.Equals(dr("BackUpInt")) Then udtGlobal.BackUpInt = dr("BackUpInt")

            If Not DBNull.Value.Equals(dr("LastSavePath")) Then udtGlobal.LastSavePath = dr("LastSavePath")
            If Not DBNull.Value.Equals(dr("LastOpenPath")) Then udtGlobal.LastOpenPath = dr("LastOpenPath")
            If Not DBNull.Value.Equals(dr("OpenPDS")) Then udtGlobal.OpenPDS = dr("OpenPDS")
            If Not DBNull.Value.Equals(dr("OpenStyleName")) Then udtGlobal.OpenStyleName = dr("OpenStyleName")

        Catch ex As Exception
            ' Any failure, such as a missing column, stops reading at that column; the columns
            ' read before it keep their new values.
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            data.Dispose()
        End Try

        udtImagePath.Settings = gsSystemPath & "\Help\Images\StyleSettings\"

        ' These run after the Settings row is read and outside its Try, so a failure above does
        ' not stop the PDS, Config, size-range and recent-file data from loading.
        Call LoadPDSSettings()
        Call LoadConfigSettings()
        Call LoadSizeRange()
        Call GetRecentFiles()
        Call ClearRecentFiles()

        ' A stored Units value of 1 selects centimetres: factor 2.54, rounding to 1 place, label
        ' "cm". Any other value, including an unset 0, falls back to inches with factor 1 and 3
        ' places.
        If udtGlobal.iUnits = 1 Then
            udtGlobal.dUnits = 2.54
            udtGlobal.RoundUnits = 1
            udtGlobal.sUnits = "cm"
        Else
            udtGlobal.dUnits = 1
            udtGlobal.RoundUnits = 3
            udtGlobal.sUnits = "in"
        End If

        ' An empty or no-longer-existing default folder is replaced with the BackUp folder under
        ' gsSystemPath; VB's Or evaluates both tests, and Directory.Exists returns False for an
        ' empty path.
        If udtGlobal.DefaultFolder = "" Or Not Directory.Exists(udtGlobal.DefaultFolder) Then udtGlobal.DefaultFolder = gsSystemPath & "\BackUp\"
        ' The timer starts only when auto-backup is on and the folder exists, so a BackUp folder
        ' that is missing on disk leaves auto-backup off for the session.
        If udtGlobal.AutoBackup = True And Directory.Exists(udtGlobal.DefaultFolder) Then
            If udtGlobal.BackUpInt <= 0 Then udtGlobal.BackUpInt = 20
            ' BackUpInt is in minutes; a zero or negative value becomes 20, giving an interval of
            ' 20 × 60000 = 1,200,000 ms.
            frmMain.TimerSave.Interval = udtGlobal.BackUpInt * 60000
            frmMain.TimerSave.Start()
        End If
    End Sub

    ''' <summary>
    ''' Saves the Settings row, backs up the CameoStyles database file and then saves the PDS and
    ''' Config rows, in that order. Errors in the Settings update go to GeneralErrorNoDialog, while
    ''' the two called updaters use GeneralError.
    ''' </summary>
    Friend Sub UpdateSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim strSQL As String = Nothing
        Dim sourcefile As String
        Dim destfile As String

        Try
            'Project Settings
            If udtGlobal.LastOpenPath = "" Then udtGlobal.LastOpenPath = gsSystemPath & "\Patterns"
            If udtGlobal.LastSavePath = "" Then udtGlobal.LastSavePath = gsSystemPath & "\Patterns"

            ' When CheckIllegalChars returns True for a path, the path is replaced by the Patterns
            ' folder before it is written.
            If CheckIllegalChars(udtGlobal.LastSavePath) Then udtGlobal.LastSavePath = gsSystemPath & "\Patterns"
            If CheckIllegalChars(udtGlobal.LastOpenPath) Then udtGlobal.LastOpenPath = gsSystemPath & "\Patterns"

            cmd.Connection = cn
            cn.Open()
            ' The three path and name values go in as parameters; the other columns are
            ' concatenated into the text. The Boolean fields are quoted as their string form and
            ' the numbers are inserted bare. Only the row with ID 0 is changed, and if that row is
            ' absent ExecuteNonQuery updates nothing and raises no error.
            strSQL = "UPDATE Settings SET LastSavePath = @LastSavePath" &
                    ", LastOpenPath = @LastOpenPath" &
                    ", OpenPDS = '" & udtGlobal.OpenPDS &
                    "', OpenStyleName = @OpenStyleName" &
                    ", AllToBlack = '" & udtPrint.AllToBlack &
                    "', LineWidth = " & udtPrint.LineWidth &
                    ", PrintMarks = '" & udtPrint.PrintMarks &
                    "', PrintMarkStyle = " & CStr(udtPrint.PrintMarkStyle) &
            " WHERE ID = 0"
            cmd.CommandText = strSQL
            ' If(value, "") turns a Nothing string into an empty one, so the parameter always has
            ' a value to bind.
            cmd.Parameters.AddWithValue("@LastSavePath", If(udtGlobal.LastSavePath, ""))
            cmd.Parameters.AddWithValue("@LastOpenPath", If(udtGlobal.LastOpenPath, ""))
            cmd.Parameters.AddWithValue("@OpenStyleName", If(udtGlobal.OpenStyleName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Call GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            cn.Close()
        End Try

        'Add backup of CameoStyles DB
        sourcefile = ""
        destfile = ""

        ' The backup copy sits outside the Try, so it runs even when the update failed, and an I/O
        ' error from CopyFile goes to the caller. The True argument overwrites any earlier copy in
        ' BackUp.
        sourcefile = gsSystemPath & "\Databases\CameoStyles.sdf"
        destfile = gsSystemPath & "\BackUp\CameoStyles.sdf"
        If File.Exists(sourcefile) Then
            My.Computer.FileSystem.CopyFile(sourcefile, destfile, True)
        End If

        ' The PDS and Config rows are written last, after the database file has already been
        ' copied, so the BackUp copy holds their values from before this save.
        Call UpdatePDSSettings()
        Call UpdateConfigSettings()

    End Sub

    ''' <summary>
    ''' Reads the first PDSSettings row into the line-kind styles of objCameo, the default drawing
    ''' object Obj, the text defaults and the window geometry. It then applies geometry defaults and
    ''' copies the line colours into the col* globals that are used elsewhere.
    ''' </summary>
    Friend Sub LoadPDSSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim data As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        'Load global settings
        udtGlobal.WindowState = 0

        Try
            strSQL = "SELECT * FROM PDSSettings"
            Dim da As New SqlCeDataAdapter(strSQL, cn)
            da.Fill(data)
            If data.Rows.Count = 0 Then
                Exit Try
            Else
                dr = data.Rows(0)

                ' These columns are assigned without a DBNull check, so a null in any of them ends
                ' the block at that column, and every later field, including the window geometry
                ' below, keeps its earlier value.
                objCameo.CEWidth = dr("CEWidth")
                objCameo.CEStyle = dr("CEStyle")
                ' Colours are stored as 32-bit ARGB integers; FromArgb here and ToArgb in
                ' UpdatePDSSettings round-trip the same value, alpha included.
                objCameo.CEColor = Color.FromArgb(dr("CEColor"))
                objCameo.SEWidth = dr("SEWidth")
                objCameo.SEStyle = dr("SEStyle")
                objCameo.SEColor = Color.FromArgb(dr("SEColor"))
                objCameo.COWidth = dr("COWidth")
                objCameo.COStyle = dr("COStyle")
                objCameo.COColor = Color.FromArgb(dr("COColor"))
                objCameo.IEWidth = dr("IEWidth")
                objCameo.IEStyle = dr("IEStyle")
                objCameo.IEColor = Color.FromArgb(dr("IEColor"))
                objCameo.DEStyle = dr("DEStyle")
                objCameo.DEWidth = dr("DEWidth")
                objCameo.DEColor = Color.FromArgb(dr("DEColor"))
                objCameo.GEStyle = dr("GEStyle")
                objCameo.GEWidth = dr("GEWidth")
                objCameo.GEColor = Color.FromArgb(dr("GEColor"))
                objCameo.GRStyle = dr("GRStyle")
                objCameo.GRWidth = dr("GRWidth")
                objCameo.GRColor = Color.FromArgb(dr("GRColor"))
                objCameo.STStyle = dr("STStyle")
                objCameo.STWidth = dr("STWidth")
                objCameo.STColor = Color.FromArgb(dr("STColor"))
                objCameo.PLStyle = dr("PLStyle")
                objCameo.PLWidth = dr("PLWidth")
                objCameo.PLColor = Color.FromArgb(dr("PLColor"))
                objCameo.FEStyle = dr("FEStyle")
                objCameo.FEWidth = dr("FEWidth")
                objCameo.FEColor = Color.FromArgb(dr("FEColor"))
                objCameo.NEWidth = dr("NEWidth")
                objCameo.NEColor = Color.FromArgb(dr("NEColor"))
                objCameo.DHWidth = dr("DHWidth")
                objCameo.DHColor = Color.FromArgb(dr("DHColor"))
                objCameo.SYWidth = dr("SYWidth")
                objCameo.SYColor = Color.FromArgb(dr("SYColor"))

                Obj.Color = Color.FromArgb(dr("LineColor"))
                Obj.Width = dr("LineWidth")
                Obj.Style = dr("LineStyle")
                Obj.Type = dr("LineType")

                udtText.FontName = dr("FontName")
                udtText.TextHeight = dr("TextHeight")
                udtText.TextColor = Color.FromArgb(dr("TextColor"))
                udtText.TextAngle = dr("TextAngle")
                udtText.Justify = dr("Justify")

                udtGlobal.SeamAll = dr("SeamAll")
                udtShow.StylesExpand = dr("StylesExpand")

                ' Window positions and sizes are nullable: a null column keeps whatever value is
                ' already in udtGlobal, which the zero checks after the Try then turn into
                ' defaults.
                If Not DBNull.Value.Equals(dr("WindowState")) Then udtGlobal.WindowState = dr("WindowState")
                If Not DBNull.Value.Equals(dr("formMainX")) Then udtGlobal.formMainX = dr("formMainX")
                If Not DBNull.Value.Equals(dr("formMainY")) Then udtGlobal.formMainY = dr("formMainY")
                If Not DBNull.Value.Equals(dr("formMainWidth")) Then udtGlobal.formMainWidth = dr("formMainWidth")
                If Not DBNull.Value.Equals(dr("formMainHeight")) Then udtGlobal.formMainHeight = dr("formMainHeight")
                If Not DBNull.Value.Equals(dr("formHelpX")) Then udtGlobal.formHelpX = dr("formHelpX")
                If Not DBNull.Value.Equals(dr("formHelpY")) Then udtGlobal.formHelpY = dr("formHelpY")
                If Not DBNull.Value.Equals(dr("formHelpWidth")) Then udtGlobal.formHelpWidth = dr("formHelpWidth")
                If Not DBNull.Value.Equals(dr("formHelpHeight")) Then udtGlobal.formHelpHeight = dr("formHelpHeight")
                If Not DBNull.Value.Equals(dr("formDockerX")) Then udtGlobal.formDockerX = dr("formDockerX")
                If Not DBNull.Value.Equals(dr("formDockerY")) Then udtGlobal.formDockerY = dr("formDockerY")
                If Not DBNull.Value.Equals(dr("formTextX")) Then udtGlobal.formTextX = dr("formTextX")
                If Not DBNull.Value.Equals(dr("formTextY")) Then udtGlobal.formTextY = dr("formTextY")
                If Not DBNull.Value.Equals(dr("formTapeMeasX")) Then udtGlobal.formTapeMeasX = dr("formTapeMeasX")
                If Not DBNull.Value.Equals(dr("formTapeMeasY")) Then udtGlobal.formTapeMeasY = dr("formTapeMeasY")

            End If
        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            data.Dispose()
        End Try

        ' A zero is treated as "never saved", so the main window falls back to 200,100 with size
        ' 1300×900. As a result, a stored X or Y of exactly 0 is also replaced.
        If udtGlobal.formMainX = 0 Then udtGlobal.formMainX = 200
        If udtGlobal.formMainY = 0 Then udtGlobal.formMainY = 100
        If udtGlobal.formMainWidth = 0 Then udtGlobal.formMainWidth = 1300
        If udtGlobal.formMainHeight = 0 Then udtGlobal.formMainHeight = 900

        ' The separate integer fields are combined into the Size and Point values;
        ' UpdatePDSSettings reads the Point fields back when it saves.
        udtGlobal.formMainSize = New Size(udtGlobal.formMainWidth, udtGlobal.formMainHeight)
        udtGlobal.formMainPt = New Point(udtGlobal.formMainX, udtGlobal.formMainY)
        ' Docker, text, tape-measure and help points get no default, so zero stays zero.
        udtGlobal.formDockerPt = New Point(udtGlobal.formDockerX, udtGlobal.formDockerY)
        udtGlobal.formTextPt = New Point(udtGlobal.formTextX, udtGlobal.formTextY)
        udtGlobal.formTapeMeasPt = New Point(udtGlobal.formTapeMeasX, udtGlobal.formTapeMeasY)
        udtGlobal.formHelpPt = New Point(udtGlobal.formHelpX, udtGlobal.formHelpY)

        ' A negative stored line width is clamped to 0, and layer 0 is treated as unset and
        ' becomes layer 14, the same layer FactorySettings gives Obj.
        If Obj.Width < 0 Then Obj.Width = 0
        If Obj.Layer = 0 Then Obj.Layer = 14

        ' The col* globals are copies of objCameo's colours; UpdatePDSSettings repeats this
        ' assignment so both paths leave them in step.
        colSewLines = objCameo.SEColor
        colBoundary = objCameo.CEColor
        colInternalLine = objCameo.IEColor
        colInternalCutOut = objCameo.COColor
        colDartLeg = objCameo.DEColor
        colGrainline = objCameo.GEColor
        colGradeLine = objCameo.GRColor
        colStripeLine = objCameo.STColor
        colPlaidLine = objCameo.PLColor
        colMirror = objCameo.FEColor
        colNotches = objCameo.NEColor
        colDrillHole = objCameo.DHColor
        colSymbols = objCameo.SYColor

    End Sub

    ''' <summary>
    ''' Captures the live main-form state and writes the whole PDSSettings row with ID 0, apart from
    ''' the Line* columns, which UpdateDefaultObjectSettings writes.
    ''' </summary>
    Friend Sub UpdatePDSSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim strSQL As String = Nothing

        ' The state, size and location are read from frmMain when the method is called, so this
        ' must run while the form still has its final geometry.
        udtGlobal.WindowState = frmMain.WindowState
        udtGlobal.formMainWidth = frmMain.Width
        udtGlobal.formMainHeight = frmMain.Height
        udtGlobal.formMainPt.X = frmMain.Location.X
        udtGlobal.formMainPt.Y = frmMain.Location.Y

        If udtGlobal.formMainX = 0 Then udtGlobal.formMainX = 200
        If udtGlobal.formMainY = 0 Then udtGlobal.formMainY = 100
        ' Width and height get the same zero defaults used at load before they are written, so a
        ' zero size is never stored.
        If udtGlobal.formMainWidth = 0 Then udtGlobal.formMainWidth = 1300
        If udtGlobal.formMainHeight = 0 Then udtGlobal.formMainHeight = 900

        Try
            cmd.Connection = cn
            cn.Open()
            ' SeamAll, TextHeight and TextAngle are formatted with the invariant culture, so their
            ' decimal separator is always a point. Colours are written as signed ARGB integers,
            ' and StylesExpand is quoted as a Boolean string. Only FontName is passed as a
            ' parameter.
            strSQL = "UPDATE PDSSettings SET FontName = @FontName" &
                    ", StylesExpand = '" & udtShow.StylesExpand &
                    "', CEWidth = " & objCameo.CEWidth &
                    ", CEStyle = " & objCameo.CEStyle &
                    ", CEColor = " & objCameo.CEColor.ToArgb &
                    ", SEWidth = " & objCameo.SEWidth &
                    ", SEStyle = " & objCameo.SEStyle &
                    ", SEColor = " & objCameo.SEColor.ToArgb &
                    ", COWidth = " & objCameo.COWidth &
                    ", COStyle = " & objCameo.COStyle &
                    ", COColor = " & objCameo.COColor.ToArgb &
                    ", IEWidth = " & objCameo.IEWidth &
                    ", IEStyle = " & objCameo.IEStyle &
                    ", IEColor = " & objCameo.IEColor.ToArgb &
                    ", DEStyle = " & objCameo.DEStyle &
                    ", DEWidth = " & objCameo.DEWidth &
                    ", DEColor = " & objCameo.DEColor.ToArgb &
                    ", GEStyle = " & objCameo.GEStyle &
                    ", GEWidth = " & objCameo.GEWidth &
                    ", GEColor = " & objCameo.GEColor.ToArgb &
                    ", GRStyle = " & objCameo.GRStyle &
                    ", GRWidth = " & objCameo.GRWidth &
                    ", GRColor = " & objCameo.GRColor.ToArgb &
                    ", STStyle = " & objCameo.STStyle &
                    ", STWidth = " & objCameo.STWidth &
                    ", STColor = " & objCameo.STColor.ToArgb &
                    ", PLStyle = " & objCameo.PLStyle &
                    ", PLWidth = " & objCameo.PLWidth &
                    ", PLColor = " & objCameo.PLColor.ToArgb &
                    ", FEStyle = " & objCameo.FEStyle &
                    ", FEWidth = " & objCameo.FEWidth &
                    ", FEColor = " & objCameo.FEColor.ToArgb &
                    ", NEWidth = " & objCameo.NEWidth &
                    ", NEColor = " & objCameo.NEColor.ToArgb &
                    ", DHWidth = " & objCameo.DHWidth &
                    ", DHColor = " & objCameo.DHColor.ToArgb &
                    ", SYWidth = " & objCameo.SYWidth &
                    ", SYColor = " & objCameo.SYColor.ToArgb &
                    ", SeamAll = " & udtGlobal.SeamAll.ToString(CultureInfo.InvariantCulture) &
                    ", TextHeight = " & udtText.TextHeight.ToString(CultureInfo.InvariantCulture) &
                    ", TextAngle = " & udtText.TextAngle.ToString(CultureInfo.InvariantCulture) &
                    ", TextColor = " & udtText.TextColor.ToArgb &
                    ", Justify = " & CStr(udtText.Justify) &
                    ", WindowState = " & CStr(udtGlobal.WindowState) &
                    ", formMainX = " & CStr(udtGlobal.formMainPt.X) &
                    ", formMainY = " & CStr(udtGlobal.formMainPt.Y) &
                    ", formMainWidth = " & CStr(udtGlobal.formMainWidth) &
                    ", formMainHeight = " & CStr(udtGlobal.formMainHeight) &
                    ", formDockerX = " & CStr(udtGlobal.formDockerPt.X) &
                    ", formDockerY = " & CStr(udtGlobal.formDockerPt.Y) &
                    ", formTextX = " & CStr(udtGlobal.formTextPt.X) &
                    ", formTextY = " & CStr(udtGlobal.formTextPt.Y) &
                    ", formTapeMeasX = " & CStr(udtGlobal.formTapeMeasPt.X) &
                    ", formTapeMeasY = " & CStr(udtGlobal.formTapeMeasPt.Y) &
                    ", formHelpX = " & CStr(udtGlobal.formHelpPt.X) &
                    ", formHelpY = " & CStr(udtGlobal.formHelpPt.Y) &
                    ", formHelpWidth = " & CStr(udtGlobal.formHelpWidth) &
                    ", formHelpHeight = " & CStr(udtGlobal.formHelpHeight) &
            " WHERE ID = 0"
            cmd.CommandText = strSQL
            ' A Nothing font name is bound as an empty string rather than left without a value.
            cmd.Parameters.AddWithValue("@FontName", If(udtText.FontName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            cn.Close()
        End Try

        ' The col* globals are refreshed after the write whether or not it succeeded, so they
        ' always match objCameo in memory.
        colSewLines = objCameo.SEColor
        colBoundary = objCameo.CEColor
        colInternalLine = objCameo.IEColor
        colInternalCutOut = objCameo.COColor
        colDartLeg = objCameo.DEColor
        colGrainline = objCameo.GEColor
        colGradeLine = objCameo.GRColor
        colStripeLine = objCameo.STColor
        colPlaidLine = objCameo.PLColor
        colMirror = objCameo.FEColor
        colNotches = objCameo.NEColor
        colDrillHole = objCameo.DHColor
        colSymbols = objCameo.SYColor

    End Sub

    ''' <summary>
    ''' Writes only the four Line* columns of the PDSSettings row with ID 0, which LoadPDSSettings
    ''' reads back into Obj; all other columns are left as they are.
    ''' </summary>
    Friend Sub UpdateDefaultObjectSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim strSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()
            strSQL = "UPDATE PDSSettings SET LineStyle = " & Obj.Style &
                        ", LineColor = " & Obj.Color.ToArgb &
                        ", LineWidth = " & Obj.Width &
                        ", LineType = " & Obj.Type &
            " WHERE ID = 0"
            cmd.CommandText = strSQL
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Restores the built-in colours, styles and widths for the line kinds, makes Obj and TempObj
    ''' match the sew-line defaults, and saves both through the two PDSSettings updaters.
    ''' </summary>
    Friend Sub FactorySettings()

        objCameo.CEColor = Color.DarkOliveGreen
        objCameo.SEColor = Color.DarkBlue
        objCameo.IEColor = Color.MediumSlateBlue
        objCameo.COColor = Color.MediumOrchid
        objCameo.DEColor = Color.Chocolate
        objCameo.GEColor = Color.Black
        objCameo.GRColor = Color.DarkGoldenrod
        objCameo.STColor = Color.HotPink
        objCameo.PLColor = Color.DarkSeaGreen
        objCameo.NEColor = Color.Black
        objCameo.DHColor = Color.DarkOrchid
        objCameo.SYColor = Color.DodgerBlue
        objCameo.FEColor = Color.Gray

        ' Styles are reset only for these eight kinds, and widths only for the eleven below, so
        ' the other style and width fields keep their current values and are saved unchanged.
        objCameo.CEStyle = 0
        objCameo.SEStyle = 0
        objCameo.COStyle = 0
        objCameo.IEStyle = 0
        objCameo.GEStyle = 0
        objCameo.GRStyle = 0
        objCameo.FEStyle = 0
        objCameo.DEStyle = 0

        objCameo.CEWidth = 0
        objCameo.SEWidth = 0
        objCameo.COWidth = 0
        objCameo.IEWidth = 0
        objCameo.GEWidth = 0
        objCameo.GRWidth = 0
        objCameo.FEWidth = 0
        objCameo.DEWidth = 0
        objCameo.DHWidth = 0
        objCameo.NEWidth = 0
        objCameo.SYWidth = 0

        ' The default drawing object takes the sew-line colour, width and style, with type and
        ' layer 14; after this Obj uses DarkBlue, width 0 and style 0.
        Obj.Color = objCameo.SEColor
        Obj.Width = objCameo.SEWidth
        Obj.Style = objCameo.SEStyle
        Obj.Type = 14
        Obj.Layer = 14

        ' TempObj receives a copy of each of Obj's five values, so both start from the same
        ' defaults.
        TempObj.Color = Obj.Color
        TempObj.Width = Obj.Width
        TempObj.Style = Obj.Style
        TempObj.Layer = Obj.Layer
        TempObj.Type = Obj.Type

        ' UpdatePDSSettings also saves frmMain's current window geometry, so a factory reset keeps
        ' the window where it is.
        Call UpdatePDSSettings()
        Call UpdateDefaultObjectSettings()

    End Sub

    ''' <summary>
    ''' Uses the full bounds of the primary screen, in pixels, including any taskbar area; other
    ''' monitors are not taken into account.
    ''' </summary>
    Friend Sub GetScreenResolution()
        udtDisplay.Width = Screen.PrimaryScreen.Bounds.Width
        udtDisplay.Height = Screen.PrimaryScreen.Bounds.Height
    End Sub

    ''' <summary>
    ''' Copies the CompanyInfo row with ID 0 into udtCompany; a missing row or a null column leaves
    ''' the matching field unchanged.
    ''' </summary>
    Friend Sub LoadCompanyInfo()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim data As New DataTable
        Dim dr As DataRow

        'Load Company Info
        Try
            strSQL = "SELECT * FROM CompanyInfo WHERE ID = 0"
            Dim da As New SqlCeDataAdapter(strSQL, cn)
            da.Fill(data)
            ' Single-line If: with no row the method exits through Finally, and otherwise dr holds
            ' the row.
            If data.Rows.Count = 0 Then Exit Try Else dr = data.Rows(0)

            If Not DBNull.Value.Equals(dr("Company")) Then udtCompany.Name = dr("Company")
            If Not DBNull.Value.Equals(dr("Address1")) Then udtCompany.Address1 = dr("Address1")
            If Not DBNull.Value.Equals(dr("Address2")) Then udtCompany.Address2 = dr("Address2")
            If Not DBNull.Value.Equals(dr("City")) Then udtCompany.City = dr("City")
            If Not DBNull.Value.Equals(dr("State")) Then udtCompany.State = dr("State")
            If Not DBNull.Value.Equals(dr("ZipCode")) Then udtCompany.ZipCode = dr("ZipCode")
            If Not DBNull.Value.Equals(dr("Country")) Then udtCompany.Country = dr("Country")
            If Not DBNull.Value.Equals(dr("Website")) Then udtCompany.Website = dr("Website")
            If Not DBNull.Value.Equals(dr("Phone")) Then udtCompany.Phone = dr("Phone")
            If Not DBNull.Value.Equals(dr("Fax")) Then udtCompany.Fax = dr("Fax")
            If Not DBNull.Value.Equals(dr("Contact")) Then udtCompany.Contact = dr("Contact")
            If Not DBNull.Value.Equals(dr("Email")) Then udtCompany.Email = dr("Email")
            If Not DBNull.Value.Equals(dr("Logo")) Then udtCompany.Logo = dr("Logo")

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            data.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the season filter list, with "All" always at index 0 followed by each Seasons row's
    ''' name in the order the table returns them.
    ''' </summary>
    Friend Sub LoadShowSeasonCombo()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim data As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        Try
            strSQL = "SELECT * FROM Seasons"
            Dim da As New SqlCeDataAdapter(strSQL, cn)
            da.Fill(data)

            ' The list is cleared before reading, so a failed read leaves it holding only what was
            ' added before the error.
            cboShowSeason.Properties.Items.Clear()
            cboShowSeason.Properties.Items.Add("All")

            ' The counter i moves in step with the loop, so reassigning dr from Rows(i) gives the
            ' same row that For Each supplied.
            For Each dr In data.Rows
                dr = data.Rows(i)

                cboShowSeason.Properties.Items.Add(CStr(dr("Season")))
                i += 1

            Next

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            data.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the garment filter list with "All" first, followed only by the garment types whose
    ''' BodyType matches udtGlobal.BodyType.
    ''' </summary>
    Friend Sub LoadShowGarmentTypeCombo()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim data As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        Try
            strSQL = "SELECT * FROM GarmentType"
            Dim da As New SqlCeDataAdapter(strSQL, cn)
            da.Fill(data)

            cboShowGarment.Properties.Items.Clear()
            cboShowGarment.Properties.Items.Add("All")

            For Each dr In data.Rows
                dr = data.Rows(i)
                ' CInt raises on a null BodyType; the Catch then leaves the list with "All" and
                ' the types added up to that row.
                If CInt(dr("BodyType")) = udtGlobal.BodyType Then _
                    cboShowGarment.Properties.Items.Add(CStr(dr("GarmentType")))
                i += 1
            Next

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            data.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the two reminder flags from the first Config row; a null keeps the current flag value.
    ''' </summary>
    Friend Sub LoadConfigSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim strSQL As String = ""
        Dim data As New DataTable
        Dim dr As DataRow = Nothing
        Dim i As Integer = 0

        Try
            strSQL = "SELECT * FROM Config"
            Dim da As New SqlCeDataAdapter(strSQL, cn)
            da.Fill(data)
            If data.Rows.Count = 0 Then
                Exit Try
            Else
                dr = data.Rows(0)
            End If

            If Not DBNull.Value.Equals(dr("RemindPrintMarks")) Then udtReminders.PrintMarks = dr("RemindPrintMarks")
            If Not DBNull.Value.Equals(dr("RemindPrintPDF")) Then udtReminders.PrintPDF = dr("RemindPrintPDF")

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            data.Dispose()
            ' This loader also disposes the connection, which Fill has already closed.
            cn.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Reads the size range of the grading database: its name and base size, and its sizes with
    ''' their colours in ID order; size i is drawn on layer 50 + i.
    ''' </summary>
    Friend Sub LoadSizeRange()
        ' Uses the grading database connection, not the styles one used by the other loaders in
        ' this module.
        Dim cn As New SqlCeConnection(gsGradingData)
        Dim strSQL As String = ""
        Dim data As New DataTable
        Dim sizes As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        Try
            strSQL = "SELECT * FROM SizeRange WHERE ID = 0"
            Dim da As New SqlCeDataAdapter(strSQL, cn)
            da.Fill(data)
            ' With no SizeRange row the method leaves every udtSizeRange field, including the
            ' arrays, unchanged.
            If data.Rows.Count = 0 Then Exit Try Else dr = data.Rows(0)

            udtSizeRange.SizeRangeName = dr("SizeRangeName")
            udtSizeRange.BaseSizeName = dr("BaseSizeName")

            ' Rows are taken in ID order, and that order sets the index of each size and colour.
            strSQL = "SELECT * FROM Sizes ORDER BY ID"
            da = New SqlCeDataAdapter(strSQL, cn)
            da.Fill(sizes)
            udtSizeRange.SizeCount = sizes.Rows.Count
            ' The arrays are sized to the row count; for example 3 sizes give indexes 0 to 2, and
            ' 0 sizes give empty arrays, since ReDim to -1 creates a zero-length array.
            ReDim udtSizeRange.Sizes(sizes.Rows.Count - 1)
            ReDim udtSizeRange.Colors(sizes.Rows.Count - 1)

            For Each dr In sizes.Rows
                udtSizeRange.Sizes(i) = dr("SizeName")
                udtSizeRange.Colors(i) = Color.FromArgb(dr("SizeColor"))
                ' iBaseSize is the index whose name equals BaseSizeName; with duplicates the last
                ' match wins, and with no match it keeps its earlier value.
                If udtSizeRange.Sizes(i) = udtSizeRange.BaseSizeName Then udtSizeRange.iBaseSize = i
                i += 1
            Next

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            data.Dispose()
            sizes.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the two reminder flags, each quoted as its Boolean string form, to the Config row
    ''' with ID 0.
    ''' </summary>
    Friend Sub UpdateConfigSettings()
        Dim cn As New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim strSQL As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()
            strSQL = "UPDATE Config SET RemindPrintMarks = '" & udtReminders.PrintMarks & "', RemindPrintPDF = '" & udtReminders.PrintPDF & "'" &
                    "WHERE ID = 0"
            cmd.CommandText = strSQL
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Call GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Copies the Databases, Patterns and Styles folders under gsSystemPath into same-named
    ''' subfolders of the default folder, with a wait cursor shown on frmMain while it works.
    ''' </summary>
    Friend Sub AutoBackupFiles()
        Dim sSource As String = ""
        Dim sDest As String = ""

        Try
            ' This repeats the fallback from LoadSettings, so a folder deleted after start-up is
            ' replaced by the BackUp folder before copying.
            If udtGlobal.DefaultFolder = "" Or Not Directory.Exists(udtGlobal.DefaultFolder) Then udtGlobal.DefaultFolder = gsSystemPath & "\BackUp\"
            Dim sLastDir As String = ""
            Dim sourceDir As String = udtGlobal.DefaultFolder

            If Directory.Exists(sourceDir) Then
                frmMain.Cursor = Cursors.WaitCursor
                sSource = gsSystemPath & "\Databases\"
                ' CreateDirectory returns the existing folder if it is already there, and it
                ' creates the target folder even when the source folder is missing.
                Dim target As DirectoryInfo = Directory.CreateDirectory(sourceDir & "\" & New DirectoryInfo(sSource).Name)
                If Directory.Exists(sSource) Then CopyFilesAndFolders(New DirectoryInfo(sSource), target)

                sSource = gsSystemPath & "\Patterns\"
                target = Directory.CreateDirectory(sourceDir & "\" & New DirectoryInfo(sSource).Name)
                If Directory.Exists(sSource) Then CopyFilesAndFolders(New DirectoryInfo(sSource), target)

                sSource = gsSystemPath & "\Styles\"
                target = Directory.CreateDirectory(sourceDir & "\" & New DirectoryInfo(sSource).Name)
                If Directory.Exists(sSource) Then CopyFilesAndFolders(New DirectoryInfo(sSource), target)
            End If

        Catch ex As Exception
            Call GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' The cursor is reset in Finally, so it returns to the default even after an error or
            ' when nothing was copied.
            frmMain.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' In retail mode, saves the active drawing under gsBackUpPath as a .pat file named after the
    ''' drawing; outside retail mode it does nothing.
    ''' </summary>
    Friend Sub AutoSavePDS()
        Dim blnSavepds As Boolean = False

        Try
            If gbRetailMode Then
                ' An unnamed drawing is saved as "Drawing 1", so every unnamed drawing overwrites
                ' the same backup file.
                If gsDrawingName = "" Or gsDrawingName Is Nothing Then gsDrawingName = "Drawing 1"
                Dim sName As String = GetFileNameWithoutExtension(gsDrawingName)
                ' The name is appended directly to gsBackUpPath, so that path must end with a
                ' separator for the file to be written inside the folder; for example "Coat.pat"
                ' from a drawing named Coat.
                Dim strSavePath As String = gsBackUpPath & sName & ".pat"

                If Directory.Exists(gsBackUpPath) Then
                    ' The save is attempted only when the backup folder exists, and any exception
                    ' goes to GeneralErrorNoDialog.
                    blnSavepds = gActiveCAD.SaveLAS(strSavePath)
                End If
            End If

        Catch ex As Exception
            Call GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

End Module
