' Handles the drawing-level file commands: opening, clearing, saving, printing, reprinting,
' exporting a DXF cut file and quitting. It does all of this by driving the shared CAD control
' gActiveCAD and a set of global flags. Most commands check whether the drawing is empty or
' changed, ask through CustomBox (2 is yes and 1 is no), act on the control, and then reset
' glCurrUserTool, lblCmd and often giUndoLevel. Saving goes through SaveFileAs, which picks a path
' and format, and then SaveCADFile, which writes the file; only when the write reports success
' does it update gsDrawingName, udtGlobal.CurrPath and gbDrawingHasChanged, which OpenDrawing,
' ClearCurrentDrawing and ExitCameo read later. A 20-slot recent-files list in gsRecentFiles is
' loaded from, and written back to, one row of the PDSRecentFiles table in a SQL Server Compact
' database.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraBars

Imports System
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading

''' <summary>
''' Members of a Module are shared, so the two Dim fields below are private to the module, while the
''' Friend methods can be called from anywhere in the assembly.
''' </summary>
Module modFileTools

    ''' <summary>
    ''' Scratch prompt text shared by several methods here; each one assigns it just before calling
    ''' CustomBox, so no value carries meaning from one call to the next. CutDrawing declares a
    ''' local of the same name that hides this field.
    ''' </summary>
    Dim sMsg As String = ""
    ''' <summary>
    ''' Holds the latest CustomBox answer, and is read only right after the call that set it.
    ''' CreateLayoutBlocks declares a local iResponse that hides this field inside that method.
    ''' </summary>
    Dim iResponse As Integer = 0

    '*****************************************************************************************************************
    'PURPOSE:   Get the active drawing
    '
    'RECEIVES:  
    '
    'RETURNS:   
    '
    'CHANGES:
    '*****************************************************************************************************************
    Friend Sub OpenDrawing()
        Dim bSaved As Boolean = False
        Try
            ' An empty drawing goes straight to the open dialog; only a non-empty drawing can need
            ' saving first.
            If gActiveCAD.IsDrawingEmpty() = False Then
                ' The save question is asked only when the drawing is flagged as changed and the
                ' current tool is not 2084. With tool 2084, a changed drawing goes to the open
                ' dialog without any prompt.
                If gbDrawingHasChanged And Not glCurrUserTool = 2084 Then
                    sMsg = My.Resources.str11083   'Save drawing?
                    iResponse = CustomBox(sMsg, 2)
                    Select Case iResponse
                        Case 2 'yes
                            ' Erased objects are purged and unused symbol definitions unloaded
                            ' before the write, so SaveLAS stores the drawing without them.
                            gActiveCAD.PurgeErased()
                            gActiveCAD.UnloadUnusedSymbolDefinitions()
                            ' An unnamed drawing has no file to write over, so it goes through
                            ' SaveFileAs and this method returns at once. The open dialog then
                            ' appears only if SaveCADFile finds glCurrUserTool equal to
                            ' toolFileOpen after the save.
                            If gsDrawingName = "Drawing 1" Then
                                SaveFileAs()
                                Exit Sub
                            End If
                            ' CurrPath is joined to the name with no separator, so it must already
                            ' end in a backslash. SaveCADFile stores it that way, because
                            ' SaveFileAs passes the chosen folder with its trailing backslash
                            ' kept.
                            bSaved = gActiveCAD.SaveLAS(udtGlobal.CurrPath + gsDrawingName)
                            giUndoLevel = 0 'needed to clean up Undo/Redo arrays in PDSCAD.ocx
                            KillTempFiles()
                            frmOpen.ShowDialog()

                        ' Answering no shows the open dialog without saving. An answer other than
                        ' 1 or 2 matches neither case, so the method ends without showing the
                        ' dialog at all.
                        Case 1 'no
                            frmOpen.ShowDialog()

                    End Select
                Else
                    frmOpen.ShowDialog()
                End If
            Else
                frmOpen.ShowDialog()
            End If
        Catch ex As Exception
            ' The method name taken from reflection is handed to GeneralError, so the error report
            ' names the command that failed; every Catch in this module follows the same pattern.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the editor to a blank drawing named "Drawing 1". It asks for confirmation only when a
    ''' non-empty drawing has unsaved changes, and it ends by clearing the current tool and the
    ''' command label.
    ''' </summary>
    Friend Sub ClearCurrentDrawing()
        Try
            If gActiveCAD.IsDrawingEmpty() = False Then
                ' An unchanged drawing is cleared without asking; the Else branch repeats the same
                ' steps as the yes case, so any change to one should be made to both.
                If gbDrawingHasChanged Then
                    sMsg = My.Resources.str410   'Clear the changed drawing without saving?
                    iResponse = CustomBox(sMsg, 2)
                    Select Case iResponse
                        Case 2 'yes
                            gActiveCAD.ClearDrawing()
                            gActiveCAD.PurgeErased()
                            gActiveCAD.UnloadUnusedSymbolDefinitions()
                            gbDrawingHasChanged = False
                            ' "Drawing 1" is the name that OpenDrawing and ExitCameo treat as
                            ' never saved, so the next save of this drawing goes through
                            ' SaveFileAs rather than overwriting a file.
                            gsDrawingName = "Drawing 1"
                            frmPatterns.sbDrawingName.Caption = "Drawing Name:  " & gsDrawingName
                            ' The undo level is reset together with the clear, so glPrevUndoTool
                            ' below is written at index 0 on this path.
                            giUndoLevel = 0 'needed to clean up Undo/Redo arrays in PDSCAD.ocx
                            KillTempFiles()
                        Case 1 'no
                            ' Answering no returns before the resets at the end of the method, so
                            ' glCurrUserTool and lblCmd keep their current values.
                            Exit Sub
                    End Select
                Else
                    gActiveCAD.ClearDrawing()
                    gActiveCAD.PurgeErased()
                    gActiveCAD.UnloadUnusedSymbolDefinitions()
                    gbDrawingHasChanged = False
                    gsDrawingName = "Drawing 1"
                    frmPatterns.sbDrawingName.Caption = "Drawing Name:  " & gsDrawingName
                    giUndoLevel = 0 'needed to clean up Undo/Redo arrays in PDSCAD.ocx
                    KillTempFiles()
                End If
            Else
                ' An empty drawing only gets its name and status caption reset; giUndoLevel is
                ' left at its current value on this path.
                gsDrawingName = "Drawing 1"
                frmPatterns.sbDrawingName.Caption = "Drawing Name:  " & gsDrawingName
            End If
            ' These resets run on the empty-drawing path and on both clearing paths, but not after
            ' a no answer.
            glCurrUserTool = toolNone
            ' glPrevUndoTool is indexed by giUndoLevel. The clearing paths have just set that
            ' level to 0, while the empty-drawing path clears whichever slot the current level
            ' points at.
            glPrevUndoTool(giUndoLevel) = toolNone
            lblCmd.Text = ""

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    '*****************************************************************************************************************
    'PURPOSE:   Print the currently selected drawing
    '
    'RECEIVES:  
    '
    'RETURNS:   
    '
    'CHANGES:
    '*****************************************************************************************************************
    Friend Sub PrintDrawing()
        Dim sPrintFile As String = ""
        Dim bSaved As Boolean = False
        Dim sAddMsg As String = ""
        Dim sTempFile As String = ""
        Try
            ' Runs before any print option is set; both printing branches below pass
            ' gsPrintHelpHTML to SetPrintHelpFile.
            GeneratePrintScreenHelpHTML()

            'user has turned off registration marks in print properties
            'have them turn them on before printing
            If udtPrint.PrintMarks = False Then
                sMsg = "Registration marks and page numbering are turned off.  Turn registration marks and page numbering on before printing?"
                iResponse = CustomBox(sMsg, 2)
                ' Only a yes answer turns marks on. Any other answer prints with marks off, which
                ' later sends style -1 to SetPrintReferenceMarkStyle.
                If iResponse = 2 Then
                    udtPrint.PrintMarks = True
                End If
            End If

            ' CheckForAllBlocks returns True when at least one valid object is not a symbol, and
            ' only then does the "print everything?" question appear. A drawing made only of
            ' symbols, or an empty one, takes the Else branch and prints without that question.
            If CheckForAllBlocks() Then
                'File | Print  Do you want to print everything on the screen?  Clicking No will let you stay in Print and select the part you want to print
                sMsg = My.Resources.str10040
                sAddMsg = "  " & My.Resources.str10041  '"Click No to return to the print program with your drawing."
                iResponse = CustomBox(sMsg & sAddMsg, 3)

                ' Only 2 prints. Any other answer resets the tool and returns without saving a copy
                ' or printing.
                Select Case iResponse
                    Case 2 'yes
                        ' Layer 18 is the layer this prompt calls the grid. The question is asked
                        ' only when that layer both holds data and is currently displayed.
                        If gActiveCAD.GetLayerHasData(18) And gActiveCAD.GetLayerDisplay(18) Then

                            sMsg = "The grid is currently visible.  Print the grid?"
                            iResponse = CustomBox(sMsg, 2)
                            Select Case iResponse
                                Case 2 'yes
                                Case 1 'no
                                    ' Unlocking and hiding the layer keeps it out of the print.
                                    ' Nothing in this method switches it back on, so the grid
                                    ' stays hidden after printing until the user shows it again.
                                    gActiveCAD.SetLayerLock(18, False)
                                    gActiveCAD.SetLayerDisplay(18, False)
                                    gActiveCAD.RedrawTool()
                            End Select
                        End If

                        ' This branch uses gsDrawingName as it stands, without removing an
                        ' extension, before the Contents folder and udtGlobal.FileExt are added
                        ' around it; the Else branch strips the extension first.
                        sPrintFile = gsDrawingName
                        'make sure there is an extension
                        If udtGlobal.FileExt = "" Then udtGlobal.FileExt = ".pat"
                        'save the file to the \Contents folder
                        sPrintFile = gsSystemPath & "\Contents\" & sPrintFile & udtGlobal.FileExt
                        ' The copy written here is the file PrintFile prints and Kill removes at
                        ' the end. giUndoLevel is reset to 0, as after every other SaveLAS call in
                        ' this module.
                        bSaved = gActiveCAD.SaveLAS(sPrintFile)
                        giUndoLevel = 0 'needed to clean up Undo/Redo arrays in PDSCAD.ocx
                        ' Print options are read from udtPrint at the time of the call. A
                        ' PrintScale of 0 left there by RePrintStyle is therefore used here too.
                        gActiveCAD.SetPrintScale(udtPrint.PrintScale)
                        gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)
                        gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)
                        gActiveCAD.SetPrintHelpFile(gsPrintHelpHTML)
                        ' The restore folder is gsReprintPath, the same folder RePrintStyle hands
                        ' to the control before reprinting.
                        gActiveCAD.SetRestorePrintFolder(gsReprintPath)
                        ' All of these options are set before PrintFile, the call that uses them;
                        ' moving any of them after PrintFile would leave it working with the
                        ' previous values.
                        gActiveCAD.SetPrintSetup(True)
                        gActiveCAD.EnablePrintScale(True)
                        gActiveCAD.EnableTileSelect(True)
                        gActiveCAD.EnablePieceSelect(True)
                        ' With marks on, the stored udtPrint.PrintMarkStyle is sent; with marks
                        ' off, the style is -1.
                        If udtPrint.PrintMarks Then
                            gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                        Else
                            gActiveCAD.SetPrintReferenceMarkStyle(-1)
                        End If

                        gActiveCAD.PrintFile(sPrintFile)
                    ' Returns before anything is saved, so no temporary copy exists yet and the
                    ' Kill below is not needed on this path.
                    Case Else 'no or cancel
                        glCurrUserTool = toolNone
                        Exit Sub
                End Select
            Else
                ' Same grid question as in the yes branch, asked here for a drawing that needed no
                ' "print everything" confirmation.
                If gActiveCAD.GetLayerHasData(18) And gActiveCAD.GetLayerDisplay(18) Then

                    sMsg = "The grid is currently visible.  Print the grid?"
                    iResponse = CustomBox(sMsg, 2)
                    Select Case iResponse
                        Case 2 'yes
                        Case 1 'no
                            gActiveCAD.SetLayerLock(18, False)
                            gActiveCAD.SetLayerDisplay(18, False)
                            gActiveCAD.RedrawTool()
                    End Select
                End If
                ' Here the drawing name passes through GetFileNameWithoutExtension before the
                ' folder and extension are added, unlike the first branch.
                sPrintFile = GetFileNameWithoutExtension(gsDrawingName)
                'make sure there is an extension
                If udtGlobal.FileExt = "" Then udtGlobal.FileExt = ".pat"
                'save the file to the \Contents folder
                sPrintFile = gsSystemPath & "\Contents\" & sPrintFile & udtGlobal.FileExt
                ' The same temporary copy, print setup and print call as the first branch follow;
                ' both blocks must stay in step when either one is changed.
                bSaved = gActiveCAD.SaveLAS(sPrintFile)
                giUndoLevel = 0 'needed to clean up Undo/Redo arrays in PDSCAD.ocx
                gActiveCAD.SetPrintScale(udtPrint.PrintScale)
                gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)
                gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)
                gActiveCAD.SetPrintHelpFile(gsPrintHelpHTML)
                gActiveCAD.SetRestorePrintFolder(gsReprintPath)
                gActiveCAD.SetPrintSetup(True)
                gActiveCAD.EnablePrintScale(True)
                gActiveCAD.EnableTileSelect(True)
                gActiveCAD.EnablePieceSelect(True)
                If udtPrint.PrintMarks Then
                    gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                Else
                    gActiveCAD.SetPrintReferenceMarkStyle(-1)
                End If

                gActiveCAD.PrintFile(sPrintFile)
            End If
            ' Both printing paths reach this line, so the copy under Contents is deleted after
            ' PrintFile returns. Kill raises an error if the file is not there, and the Catch
            ' below then reports it.
            Kill(sPrintFile)
            glCurrUserTool = toolNone
            lblCmd.Text = ""

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Ends the program. Only in retail mode does it first offer to save a changed, non-empty
    ''' drawing, and only there can the user cancel the exit.
    ''' </summary>
    Friend Sub ExitCameo()
        Dim bSaved As Boolean = False
        Try
            ' Outside retail mode the program ends at once, with no save question, even if the
            ' drawing has unsaved changes.
            Select Case gbRetailMode
                Case False
                    ' gbProgramClosing is set before help is disposed and settings are written, so
                    ' any code reached during these shutdown steps sees that the program is
                    ' closing.
                    gbProgramClosing = True

                    If gbShowHelp Then
                        frmHelp.Dispose()
                    End If

                    UpdateSettings()
                    ' EndApp ends the application, so nothing after this call in the method runs.
                    CompilerServices.ProjectData.EndApp()
                Case True

                    If gActiveCAD.IsDrawingEmpty() = False Then
                        If gbDrawingHasChanged Then
                            sMsg = My.Resources.str11083   'Save drawing?
                            ' Style 3 is used here; any answer other than 2 or 1 falls into Case
                            ' Else and cancels the exit.
                            iResponse = CustomBox(sMsg, 3)
                            Select Case iResponse
                                Case 2 'yes
                                    gActiveCAD.PurgeErased()
                                    gActiveCAD.UnloadUnusedSymbolDefinitions()
                                    ' An empty name or "Drawing 1" counts as a drawing that was
                                    ' never saved, and sends the save through SaveFileAs instead
                                    ' of SaveLAS.
                                    If gsDrawingName = "Drawing 1" Or gsDrawingName = vbNullString Or gsDrawingName = "" Then
                                        ' glCurrUserTool is set to 2088 for the Save As path;
                                        ' SaveCADFile resets it to toolNone once the write has
                                        ' been attempted.
                                        glCurrUserTool = 2088
                                        ' Control comes back here however the Save As dialog
                                        ' ended, and the shutdown steps below then run in either
                                        ' case.
                                        SaveFileAs()
                                    Else
                                        bSaved = gActiveCAD.SaveLAS(udtGlobal.CurrPath + gsDrawingName)
                                        ' Only a save that reports success clears the changed
                                        ' flag.
                                        If bSaved = True Then gbDrawingHasChanged = False
                                    End If
                                    gbProgramClosing = True
                                    If gbShowHelp Then
                                        frmHelp.Dispose()
                                    End If

                                    UpdateSettings()
                                    CompilerServices.ProjectData.EndApp()
                                Case 1 'no
                                    gbProgramClosing = True
                                    If gbShowHelp Then
                                        frmHelp.Dispose()
                                    End If

                                    UpdateSettings()
                                    CompilerServices.ProjectData.EndApp()
                                Case Else
                                    ' Cancelling clears gbProgramClosing and the current tool and
                                    ' leaves the program running with the drawing unchanged.
                                    gbProgramClosing = False
                                    glCurrUserTool = toolNone
                                    Exit Sub
                            End Select
                        Else
                            gbProgramClosing = True
                            If gbShowHelp Then
                                frmHelp.Dispose()
                            End If

                            UpdateSettings()
                            CompilerServices.ProjectData.EndApp()
                        End If
                    Else
                        gbProgramClosing = True
                        If gbShowHelp Then
                            frmHelp.Dispose()
                        End If

                        UpdateSettings()
                        CompilerServices.ProjectData.EndApp()
                    End If

            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' Errors raised while exiting are passed to GeneralErrorNoDialog instead of
            ' GeneralError.
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    '*****************************************************************************************************************
    'PURPOSE:   Check if there are any blocks in the drawing
    '
    'RECEIVES:  
    '
    'RETURNS:   
    '
    'CHANGES:
    '*****************************************************************************************************************
    Friend Function CheckBlocks() As Boolean
        Dim bBlocks As Boolean = False
        Dim bItem As Boolean = False
        Dim lHandle As Long = -1
        Dim lKind As Long = -1

        Try
            ' The selection is cleared first, so callers lose any selection they had. The return
            ' value is stored and then overwritten by First.
            bItem = gActiveCAD.DeSelectAll()
            ' First fills lHandle with the first object and returns False when there is none,
            ' which skips the loop and leaves the result False.
            bItem = gActiveCAD.First(lHandle)
            While bItem
                ' The kind is read before validity is checked, but only objects that IsValid
                ' accepts can set the result.
                lKind = gActiveCAD.GetKind(lHandle)
                If gActiveCAD.IsValid(lHandle) Then
                    If lKind = damKindSymbol Then
                        bBlocks = True
                        Exit While
                    End If
                End If
                bItem = gActiveCAD.Next(lHandle)
            End While

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

        ' If the walk throws, the error is reported and the value found so far is returned, which
        ' is False unless a symbol had already been seen.
        Return bBlocks
    End Function
    '*****************************************************************************************************************
    'PURPOSE:   Check if there are any objects in the drawing that are not blocks
    '
    'RECEIVES:  
    '
    'RETURNS:   
    '
    'CHANGES:
    '*****************************************************************************************************************
    Friend Function CheckForAllBlocks() As Boolean
        Dim bBlocks As Boolean = False
        Dim bItem As Boolean = False
        Dim lHandle As Long = -1
        Dim lKind As Long = -1

        Try
            ' As in CheckBlocks, the current selection is cleared as a side effect before the
            ' walk.
            bItem = gActiveCAD.DeSelectAll()
            bItem = gActiveCAD.First(lHandle)
            While bItem
                lKind = gActiveCAD.GetKind(lHandle)
                If gActiveCAD.IsValid(lHandle) Then
                    If lKind <> damKindSymbol Then
                        bBlocks = True
                        Exit While
                    End If
                End If
                bItem = gActiveCAD.Next(lHandle)
            End While

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

        Return bBlocks
    End Function
    '*****************************************************************************************************************
    'PURPOSE:   Check if there are any blocks in the drawing. this is for layouts if there are objects in the drawing
    '           which are ungrouped then block them all together and create an alternate reference point
    '
    'RECEIVES:  
    '
    'RETURNS:   
    '
    'CHANGES:
    '*****************************************************************************************************************
    Friend Sub CreateLayoutBlocks()
        Dim bSuccess As Boolean = False
        Dim sName As String = ""
        Dim sMsgStr As String = ""
        Dim iResponse As Integer = 0
        Dim lNewHandle As Long = -1

        Try
            ' A new unique symbol name is fetched even when nothing is selected; only
            ' SymbolCreateAutoRefPoint uses it.
            sName = gActiveCAD.GetNewUniqueSymbolName()
            If gActiveCAD.IsAnythingSelected() Then
                bSuccess = gActiveCAD.SymbolCreateAutoRefPoint(sName)
                If bSuccess = False Then
                    sMsgStr = "Objects were not grouped.  Please try again."
                    ' On failure a message is shown and the tool is reset; the cleanup after the
                    ' If still runs afterwards.
                    iResponse = CustomBox(sMsgStr, vbExclamation)
                    glCurrUserTool = toolNone
                Else
                    ' Last is used to get the handle of the new symbol, so this step depends on
                    ' the symbol just created being the last object in the drawing.
                    bSuccess = gActiveCAD.Last(lNewHandle)
                    bSuccess = gActiveCAD.SetSelected(lNewHandle, True)
                    ' Layer 88 is switched on right after the move, so the new symbol stays
                    ' visible even if that layer had been off.
                    gActiveCAD.SetLayer(lNewHandle, 88)
                    gActiveCAD.SetLayerDisplay(88, True) 'display this layer
                    gActiveCAD.RedrawTool()
                End If
            End If
            ' These cleanup steps run on success, on failure and when nothing was selected; they
            ' end any active command and tool and leave the selection empty.
            bSuccess = gActiveCAD.DeSelectAll()
            gActiveCAD.ClearCommand()
            gActiveCAD.AbortTool()

            glCurrUserTool = toolNone

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds sFileName to the in-memory recent list if it is not already there, then writes all 20
    ''' slots to the PDSRecentFiles row with ID 0. A name already in the list keeps its slot, and
    ''' the list is rewritten unchanged.
    ''' </summary>
    Friend Sub WriteRecentFiles(ByVal sFileName As String)
        ' The connection string comes from gsStylesData, the same database that GetRecentFiles and
        ' ClearRecentFiles use.
        Dim MySqlConnection As New SqlCeConnection(gsStylesData)
        Dim SqlCommand As New SqlCeCommand
        Dim SQLQuery As String = Nothing
        Dim i As Integer = 0
        Dim bExists As Boolean = False

        ' Looks for an exact string match in slots 0 through 19, so gsRecentFiles needs at least
        ' 20 elements.
        i = 0
        Do
            If sFileName = gsRecentFiles(i) Then
                bExists = True
                Exit Do
            End If
            i = i + 1
        Loop While i <= 19

        If bExists = False Then
            ' Puts the name into the first empty slot, or overwrites slot 19 when every slot is
            ' full. Example: with slots 0 to 4 filled and slot 5 empty, the pass at i = 4 finds
            ' slot 5 empty and stores the name there. With all 20 filled, the pass at i = 18
            ' reaches i + 1 = 19 and replaces the last entry.
            i = 0
            Do
                ' A slot counts as empty when it is "" or Nothing; ClearRecentFiles leaves blanked
                ' slots as "", so they are reused here.
                If gsRecentFiles(i) = "" Or gsRecentFiles(i) Is Nothing Then
                    gsRecentFiles(i) = sFileName
                    Exit Do
                ElseIf gsRecentFiles(i + 1) = "" Or gsRecentFiles(i + 1) Is Nothing Then
                    gsRecentFiles(i + 1) = sFileName
                    Exit Do
                ElseIf i + 1 = 19 Then  'store and replace
                    gsRecentFiles(i + 1) = sFileName
                    Exit Do
                End If
                i = i + 1
            Loop While i <= 18
        End If


        ' Only the database write is inside the Try; the change to gsRecentFiles above stays in
        ' memory even if the write fails.
        Try
            ' Create the SQL command
            SqlCommand.Connection = MySqlConnection

            ' Opened here and closed in Finally, which also runs when Open itself throws.
            MySqlConnection.Open()


            ' Create the SQL query
            SQLQuery = "UPDATE PDSRecentFiles SET Recent1 = @Recent1, Recent2 = @Recent2, Recent3 = @Recent3, Recent4 = @Recent4, Recent5 = @Recent5, Recent6 = @Recent6, Recent7 = @Recent7, Recent8 = @Recent8, Recent9 = @Recent9, Recent10 = @Recent10, Recent11 = @Recent11, Recent12 = @Recent12, Recent13 = @Recent13, Recent14 = @Recent14, Recent15 = @Recent15, Recent16 = @Recent16, Recent17 = @Recent17, Recent18 = @Recent18, Recent19 = @Recent19, Recent20 = @Recent20 WHERE ID = 0"

            ' Place the SQL query into the CommandText portion
            SqlCommand.CommandText = SQLQuery
            ' Parameters @Recent1 to @Recent20 take slots 0 to 19. Appending "" turns a Nothing
            ' slot into an empty string, so every parameter gets a value. If no row has ID 0, the
            ' UPDATE changes nothing and raises no error.
            For i = 0 To 19
                SqlCommand.Parameters.AddWithValue("@Recent" & (i + 1), gsRecentFiles(i) & "")
            Next

            ' Execute the command
            SqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            MySqlConnection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Loads the 20 recent-file slots from the first row of PDSRecentFiles into gsRecentFiles. A
    ''' NULL column leaves its slot as it was, and an empty table leaves the whole list untouched.
    ''' </summary>
    Friend Sub GetRecentFiles()
        Dim MySqlConnection As New SqlCeConnection(gsStylesData)
        Dim selectCommand As String = ""
        Dim q As Integer = 0

        ' Create a table to store the query
        Dim RecentFilesDataTable As New DataTable


        ' The data adapter opens and closes the connection itself during Fill, so this method
        ' never calls Open.
        Try
            ' Create the SQL query 
            selectCommand = "SELECT * FROM PDSRecentFiles"

            ' Create the DataAdapters
            Dim RecentFilesDataAdapater As New SqlCeDataAdapter(selectCommand, MySqlConnection)
            ' Fill the datatable
            RecentFilesDataAdapater.Fill(RecentFilesDataTable)
            ' With no rows the method returns here, and the Finally block still disposes the
            ' table.
            If RecentFilesDataTable.Rows.Count = 0 Then Exit Sub

            ' This table only has one row so...
            Dim row As DataRow = RecentFilesDataTable.Rows(0)


            ' Column Recent(q + 1) feeds slot q, the same mapping used when the row is written.
            ' Option Strict Off lets each Object value be stored in a String slot without a cast.
            For q = 0 To 19
                If Not DBNull.Value.Equals(row("Recent" & q + 1)) Then
                    gsRecentFiles(q) = row("Recent" & q + 1)
                End If
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            RecentFilesDataTable.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Blanks every slot whose path does not name an existing file, then saves the list with the
    ''' same UPDATE that WriteRecentFiles uses. Slots are blanked in place rather than compacted, so
    ''' gaps remain until WriteRecentFiles fills the first one.
    ''' </summary>
    Friend Sub ClearRecentFiles()
        Dim MySqlConnection As New SqlCeConnection(gsStylesData)
        Dim SqlCommand As New SqlCeCommand
        Dim SQLQuery As String = Nothing
        Dim sAddr As String = ""
        Dim i As Integer = 0

        Try

            For i = 0 To 19
                sAddr = gsRecentFiles(i)
                ' File.Exists returns False for an empty or Nothing path, so slots that are
                ' already empty stay empty.
                If Not System.IO.File.Exists(sAddr) Then gsRecentFiles(i) = ""
            Next

            ' Create the SQL command
            SqlCommand.Connection = MySqlConnection

            MySqlConnection.Open()

            ' Create the SQL query
            SQLQuery = "UPDATE PDSRecentFiles SET Recent1 = @Recent1, Recent2 = @Recent2, Recent3 = @Recent3, Recent4 = @Recent4, Recent5 = @Recent5, Recent6 = @Recent6, Recent7 = @Recent7, Recent8 = @Recent8, Recent9 = @Recent9, Recent10 = @Recent10, Recent11 = @Recent11, Recent12 = @Recent12, Recent13 = @Recent13, Recent14 = @Recent14, Recent15 = @Recent15, Recent16 = @Recent16, Recent17 = @Recent17, Recent18 = @Recent18, Recent19 = @Recent19, Recent20 = @Recent20 WHERE ID = 0"

            ' Place the SQL query into the CommandText portion
            SqlCommand.CommandText = SQLQuery
            For i = 0 To 19
                SqlCommand.Parameters.AddWithValue("@Recent" & (i + 1), gsRecentFiles(i) & "")
            Next

            ' Execute the command
            SqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            MySqlConnection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Asks for a target folder and format, builds the final file name from the dialog result,
    ''' records the format in udtGlobal.FileExt and passes everything to SaveCADFile, which does the
    ''' writing.
    ''' </summary>
    Friend Sub SaveFileAs()
        Dim sFileDrawingFile As String = ""
        Dim sFileTitleS As String = ""
        Dim sFilePathS As String = ""


        Try

            ' FileName is cleared before the dialog opens, so an empty name afterwards can be read
            ' as a cancel.
            frmPatterns.SD1.FileName = ""
            ' The dialog opens in the folder of the last successful save, which SaveCADFile
            ' records.
            frmPatterns.SD1.InitialDirectory = udtGlobal.LastSavePath
            frmPatterns.SD1.Title = "Save As"
            ' The order of these four entries fixes the FilterIndex values tested below: 1 is pat,
            ' 2 dxf, 3 png and 4 tdr.
            frmPatterns.SD1.Filter = "Cameo File (*.pat)|*.pat|" &
                                        "Vector File (*.dxf)|*.dxf|" &
                                        "Raster File (*.png)|*.png|" &
                                        "Tech Drawing (*.tdr)|*.tdr"
            frmPatterns.SD1.OverwritePrompt = True

            frmPatterns.SD1.ShowDialog()

            ' After a cancel the method returns without touching FileExt or calling SaveCADFile.
            If Len(frmPatterns.SD1.FileName) = 0 Then Exit Sub 'user cancelled

            ' The title is the last part of the chosen path and the folder is everything before
            ' it, with the trailing backslash kept. For example, C:\Work\my rose.pat gives the
            ' title "my rose.pat" and the folder "C:\Work\", which SaveCADFile later stores as
            ' CurrPath.
            sFileTitleS = (New DirectoryInfo(frmPatterns.SD1.FileName)).Name
            sFilePathS = Left(frmPatterns.SD1.FileName, Len(frmPatterns.SD1.FileName) - Len((New DirectoryInfo(frmPatterns.SD1.FileName)).Name))

            'make sure the name is correct if the user included an extension in the filename
            sFileDrawingFile = modUtilities.GetFileNameWithoutExtension(frmPatterns.SD1.FileName)

            ' Spaces and then apostrophes in the name go through the replacement helpers with "_"
            ' before an extension is added.
            sFileDrawingFile = ReplaceSpace(sFileDrawingFile, "_")
            sFileDrawingFile = ReplaceApostrophe(sFileDrawingFile, "_")

            'set the file extension in the udtGlobal structure
            If frmPatterns.SD1.FilterIndex = 1 Then
                ' The extension comes from the chosen filter, not from anything typed in the name.
                ' FileExt is stored without a dot, which is the form SaveCADFile's Select Case
                ' compares against.
                sFileDrawingFile = sFileDrawingFile + ".pat"
                udtGlobal.FileExt = "pat"
            ElseIf frmPatterns.SD1.FilterIndex = 2 Then
                sFileDrawingFile = sFileDrawingFile + ".dxf"
                udtGlobal.FileExt = "dxf"
            ElseIf frmPatterns.SD1.FilterIndex = 3 Then
                sFileDrawingFile = sFileDrawingFile + ".png"
                udtGlobal.FileExt = "png"
            ElseIf frmPatterns.SD1.FilterIndex = 4 Then
                sFileDrawingFile = sFileDrawingFile + ".tdr"
                udtGlobal.FileExt = "tdr"
            Else
                ' Any other filter index falls back to the pat format.
                sFileDrawingFile = sFileDrawingFile + ".pat"
                udtGlobal.FileExt = "pat"
            End If

            ' The file is written to the dialog's folder under the rebuilt name, so the name on
            ' disk can differ from the one the dialog showed.
            SaveCADFile(sFileDrawingFile, sFilePathS, sFileTitleS)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the drawing in the format named by udtGlobal.FileExt to sPathName &amp; sFileName.
    ''' jpg, png and bmp go to SaveBitmap, dxf to SaveDXF, and everything else, including pat and
    ''' tdr, to SaveLAS. Only a write that returns True updates the saved paths, the drawing name,
    ''' the caption and the changed flag.
    ''' </summary>
    Friend Sub SaveCADFile(ByVal sFileName As String, ByVal sPathName As String, ByVal sTitle As String)
        Dim lWidth As Long = 0, lHeight As Long = 0
        Dim bSaved As Boolean = False
        Dim bShowPt As Boolean = False

        Try
            ' The half-second pause and DoEvents let the window process its pending messages
            ' before the control is used for writing.
            Threading.Thread.Sleep(500) 'sleep the thread for 1/2 second
            System.Windows.Forms.Application.DoEvents()

            DeleteInvalidObjects()
            DeleteEmptySymbolDefinitions()
            ' The construction and handle point markers are hidden during the write and shown
            ' again afterwards, but only when the construction point was on at the start.
            bShowPt = gActiveCAD.GetConstructionPoint()
            If bShowPt = True Then 'visual indicator is displayed
                gActiveCAD.SetConstructionPoint(False)
                gActiveCAD.SetHandlePoint(False)
                gActiveCAD.RedrawTool()
            End If
            Select Case udtGlobal.FileExt
                Case "jpg", "png", "bmp"
                    ' lWidth and lHeight are passed as their initial 0. bSaved stays False on this
                    ' path, so after a bitmap export the drawing keeps its old name and path as
                    ' well as its changed flag.
                    gActiveCAD.SaveBitmap(sPathName & sFileName, lWidth, lHeight)
                    giUndoLevel = 0 'needed to clean up Undo/Redo arrays in PDSCAD.ocx
                    KillTempFiles()
                Case "dxf"
                    bSaved = gActiveCAD.SaveDXF(sPathName & sFileName)
                    giUndoLevel = 0 'needed to clean up Undo/Redo arrays in PDSCAD.ocx
                    KillTempFiles()
                Case Else
                    bSaved = gActiveCAD.SaveLAS(sPathName & sFileName)
                    giUndoLevel = 0 'needed to clean up Undo/Redo arrays in PDSCAD.ocx
                    KillTempFiles()
            End Select

            ' This is the only place in the module where CurrPath and LastSavePath change.
            ' CurrPath keeps the trailing backslash that OpenDrawing and ExitCameo rely on when
            ' they append gsDrawingName.
            If bSaved Then
                udtGlobal.LastSavePath = sPathName
                udtGlobal.CurrPath = sPathName
                gsDrawingName = sFileName
                frmPatterns.sbDrawingName.Caption = "Drawing Name: " & sFileName
            End If
            If bShowPt = True Then 'restore visual indicator if needed
                gActiveCAD.SetConstructionPoint(True)
                gActiveCAD.SetHandlePoint(True)
                gActiveCAD.RedrawTool()
            End If
            ' When the current tool is toolFileOpen, the open dialog follows the save; OpenDrawing
            ' relies on this for an unnamed drawing, since it returns right after calling
            ' SaveFileAs.
            If glCurrUserTool = toolFileOpen Then
                frmOpen.ShowDialog() 'show folder view in frmOpen
            End If
            ' Settings are written and the tool is reset after every write attempt, successful or
            ' not.
            UpdateSettings()
            glCurrUserTool = toolNone
            lblCmd.Text = ""
            ' The flag is cleared only by a save that reported success; a bitmap export keeps it.
            If bSaved Then gbDrawingHasChanged = False 'sets modified status to false

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a DXF cut file from the open drawing. For each of 17 layers that holds data, the
    ''' objects on a hidden layer are erased, and the objects on a visible layer are moved to
    ''' SmallPiecesLayer and recoloured to damBlkWht. The whole drawing is then saved as a DXF under
    ''' Patterns\CutFiles. All of these edits are made to the open drawing itself, not to a copy.
    ''' </summary>
    Friend Sub CutDrawing()
        Dim sPath As String = ""
        Dim sPn As String = ""
        Dim sMsg As String = ""
        Dim bSuccess As Boolean = False
        Dim lHandle As Long = -1

        'user chooses cuts and a point
        'will need to select objects that are on the 1-pieces, 11-pieceboundaries, 4-nestboundaries, 14-cutlines, 8-stitchlines, 13-below nap
        'changes their color to signify which cut the object belongs to
        'changes their layer to lay out in the drawing the cut file
        'saves the dxf
        Dim i As Integer = 0 'bottings layer
        Dim iC As Integer = 0 'bottings restore color
        Dim k As Integer = 0 'cut file layer
        Dim kc As Integer = 0 'cut file color
        Dim lSelHandle As Long = -1
        Dim bSmallPiecesLayer As Boolean = False
        Dim bSmallPieceBdryLayer As Boolean = False
        Dim bNestBdryLayer As Boolean = False
        Dim bCutLineLayer As Boolean = False
        Dim bStitchLayer As Boolean = False
        Dim bBelowNapLayer As Boolean = False
        Dim bDistrAreaLayer As Boolean = False
        Dim bBackgroundBitmapLayer As Boolean = False
        Dim bFabricEdgeLayer As Boolean = False
        Dim bFabricEndLayer As Boolean = False
        Dim bStripBdryLayer As Boolean = False
        Dim bSearchUnitLayer As Boolean = False
        Dim bSearchUnitBdryLayer As Boolean = False
        Dim bInfluenceAreaLayer As Boolean = False
        Dim bCutZeroLayer As Boolean = False
        Dim bCutOneLayer As Boolean = False
        Dim bMatchGridLayer As Boolean = False
        Dim lSelCount As Long = 0
        Dim lParentObject As Long = -1

        Try
            ' i and iC are the target layer and colour given to every object moved below.
            i = SmallPiecesLayer
            iC = damBlkWht
            k = CutFileLayer
            kc = damBlkOgr

            ' Every layer block below follows the same pattern, so a change to one normally
            ' belongs in all 17. The old filter and selection are cleared first, so nothing from
            ' the previous layer carries over. The filter for this layer is set and activated
            ' before SelectAll, so SelectAll picks up only this layer's objects.
            bSmallPiecesLayer = gActiveCAD.GetLayerHasData(SmallPiecesLayer)
            If bSmallPiecesLayer Then 'the layer has data
                bSmallPiecesLayer = gActiveCAD.GetLayerDisplay(SmallPiecesLayer) 'see if it is visible
                ' A layer that holds data but is hidden is erased entirely, so hidden content
                ' never reaches the cut file.
                If bSmallPiecesLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, SmallPiecesLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, SmallPiecesLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    ' EraseTool works on the current selection, which is why the layer's objects
                    ' are selected just before and the selection is checked first.
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()

                    gActiveCAD.ClearSelectionFilter()

                Else
                    gActiveCAD.SetLayer(-1, SmallPiecesLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, SmallPiecesLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)

                    gActiveCAD.SelectAll()
                    lSelCount = gActiveCAD.GetSelectionCount()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        ' FirstSelected and NextSelected walk the selection, each filling
                        ' lSelHandle, and the loop ends when one of them returns False.
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            ' For this first layer the target i is SmallPiecesLayer itself, so
                            ' only the colour changes. On every later layer the objects also leave
                            ' their own layer.
                            gActiveCAD.SetLayer(lSelHandle, i)

                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()

                    ' The filter is cleared after each layer, so selections made later, here or
                    ' elsewhere, are not limited to this layer.
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If

            ' The layers are handled in a fixed order, and SmallPiecesLayer comes first, so
            ' objects moved into it by the blocks below are not processed a second time.
            bSmallPieceBdryLayer = gActiveCAD.GetLayerHasData(SmallPieceBdryLayer)
            If bSmallPieceBdryLayer Then 'the layer has data
                bSmallPieceBdryLayer = gActiveCAD.GetLayerDisplay(SmallPieceBdryLayer) 'see if it is visible
                If bSmallPieceBdryLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, SmallPieceBdryLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, SmallPieceBdryLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, SmallPieceBdryLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, SmallPieceBdryLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            ' Same hidden-erase, visible-merge steps, applied to NestBoundaryLayer.
            bNestBdryLayer = gActiveCAD.GetLayerHasData(NestBoundaryLayer)
            If bNestBdryLayer Then 'the layer has data
                bNestBdryLayer = gActiveCAD.GetLayerDisplay(NestBoundaryLayer) 'see if it is visible
                If bNestBdryLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, NestBoundaryLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, NestBoundaryLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, NestBoundaryLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, NestBoundaryLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            bCutLineLayer = gActiveCAD.GetLayerHasData(CutLineLayer)
            If bCutLineLayer Then 'the layer has data
                bCutLineLayer = gActiveCAD.GetLayerDisplay(CutLineLayer) 'see if it is visible
                If bCutLineLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, CutLineLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, CutLineLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, CutLineLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, CutLineLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            bStitchLayer = gActiveCAD.GetLayerHasData(StitchLineLayer)
            If bStitchLayer Then 'the layer has data
                bStitchLayer = gActiveCAD.GetLayerDisplay(StitchLineLayer) 'see if it is visible
                If bStitchLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, StitchLineLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, StitchLineLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, StitchLineLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, StitchLineLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            bBelowNapLayer = gActiveCAD.GetLayerHasData(BelowNapLayer)
            If bBelowNapLayer Then 'the layer has data
                bBelowNapLayer = gActiveCAD.GetLayerDisplay(BelowNapLayer) 'see if it is visible
                If bBelowNapLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, BelowNapLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, BelowNapLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, BelowNapLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, BelowNapLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            bDistrAreaLayer = gActiveCAD.GetLayerHasData(DistrAreaLayer)
            If bDistrAreaLayer Then 'the layer has data
                bDistrAreaLayer = gActiveCAD.GetLayerDisplay(DistrAreaLayer) 'see if it is visible
                If bDistrAreaLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, DistrAreaLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, DistrAreaLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, DistrAreaLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, DistrAreaLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            bBackgroundBitmapLayer = gActiveCAD.GetLayerHasData(BackgroundBitmapLayer)
            If bBackgroundBitmapLayer Then 'the layer has data
                bBackgroundBitmapLayer = gActiveCAD.GetLayerDisplay(BackgroundBitmapLayer) 'see if it is visible
                If bBackgroundBitmapLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, BackgroundBitmapLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, BackgroundBitmapLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, BackgroundBitmapLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, BackgroundBitmapLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            bFabricEdgeLayer = gActiveCAD.GetLayerHasData(FabricEdgeLayer)
            If bFabricEdgeLayer Then 'the layer has data
                bFabricEdgeLayer = gActiveCAD.GetLayerDisplay(FabricEdgeLayer) 'see if it is visible
                If bFabricEdgeLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, FabricEdgeLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, FabricEdgeLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, FabricEdgeLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, FabricEdgeLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            bFabricEndLayer = gActiveCAD.GetLayerHasData(FabricEndLayer)
            If bFabricEndLayer Then 'the layer has data
                bFabricEndLayer = gActiveCAD.GetLayerDisplay(FabricEndLayer) 'see if it is visible
                If bFabricEndLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, FabricEndLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, FabricEndLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, FabricEndLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, FabricEndLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            ' Strip, search-unit and influence-area layers follow the same rule: hidden means
            ' erased, visible means merged into SmallPiecesLayer with colour damBlkWht.
            bStripBdryLayer = gActiveCAD.GetLayerHasData(StripBoundaryLayer)
            If bStripBdryLayer Then 'the layer has data
                bStripBdryLayer = gActiveCAD.GetLayerDisplay(StripBoundaryLayer) 'see if it is visible
                If bStripBdryLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, StripBoundaryLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, StripBoundaryLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, StripBoundaryLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, StripBoundaryLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            bSearchUnitLayer = gActiveCAD.GetLayerHasData(SearchUnitLayer)
            If bSearchUnitLayer Then 'the layer has data
                bSearchUnitLayer = gActiveCAD.GetLayerDisplay(SearchUnitLayer) 'see if it is visible
                If bSearchUnitLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, SearchUnitLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, SearchUnitLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, SearchUnitLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, SearchUnitLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            bSearchUnitBdryLayer = gActiveCAD.GetLayerHasData(SearchUnitBdryLayer)
            If bSearchUnitBdryLayer Then 'the layer has data
                bSearchUnitBdryLayer = gActiveCAD.GetLayerDisplay(SearchUnitBdryLayer) 'see if it is visible
                If bSearchUnitBdryLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, SearchUnitBdryLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, SearchUnitBdryLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, SearchUnitBdryLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, SearchUnitBdryLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            bInfluenceAreaLayer = gActiveCAD.GetLayerHasData(InfluenceAreaLayer)
            If bInfluenceAreaLayer Then 'the layer has data
                bInfluenceAreaLayer = gActiveCAD.GetLayerDisplay(InfluenceAreaLayer) 'see if it is visible
                If bInfluenceAreaLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, InfluenceAreaLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, InfluenceAreaLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, InfluenceAreaLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, InfluenceAreaLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            ' CutZeroLayer and CutOneLayer are treated exactly like the other layers; nothing here
            ' keeps the two cuts apart, since both end up in SmallPiecesLayer with the same
            ' colour.
            bCutZeroLayer = gActiveCAD.GetLayerHasData(CutZeroLayer)
            If bCutZeroLayer Then 'the layer has data
                bCutZeroLayer = gActiveCAD.GetLayerDisplay(CutZeroLayer) 'see if it is visible
                If bCutZeroLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, CutZeroLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, CutZeroLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, CutZeroLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, CutZeroLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            bCutOneLayer = gActiveCAD.GetLayerHasData(CutOneLayer)
            If bCutOneLayer Then 'the layer has data
                bCutOneLayer = gActiveCAD.GetLayerDisplay(CutOneLayer) 'see if it is visible
                If bCutOneLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, CutOneLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, CutOneLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, CutOneLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, CutOneLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If
            bMatchGridLayer = gActiveCAD.GetLayerHasData(MatchGridLayer)
            If bMatchGridLayer Then 'the layer has data
                bMatchGridLayer = gActiveCAD.GetLayerDisplay(MatchGridLayer) 'see if it is visible
                If bMatchGridLayer = False Then  'layer is off
                    gActiveCAD.SetLayer(-1, MatchGridLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, MatchGridLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    If gActiveCAD.IsAnythingSelected() Then gActiveCAD.EraseTool()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                Else
                    gActiveCAD.SetLayer(-1, MatchGridLayer)
                    gActiveCAD.ClearSelectionFilter()
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.SetSelectionFilter(-1, MatchGridLayer, -1, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    'make them all the same color and move them into the appropriate layer
                    If gActiveCAD.IsAnythingSelected() Then
                        bSuccess = gActiveCAD.FirstSelected(lSelHandle)
                        While bSuccess
                            gActiveCAD.SetLayer(lSelHandle, i)
                            gActiveCAD.SetColor(lSelHandle, iC)
                            bSuccess = gActiveCAD.NextSelected(lSelHandle)
                        End While
                    End If
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.ClearSelectionFilter()
                End If
            End If

            ' After all 17 layers the selection is emptied and the view redrawn before the export.
            gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()

            'get drawing name
            sPath = gsSystemPath & "\Patterns\CutFiles\"
            ' The cut file is named after the drawing without its extension and placed in the
            ' fixed CutFiles folder under gsSystemPath.
            sPn = GetFileNameWithoutExtension(gsDrawingName)
            bSuccess = gActiveCAD.SaveDXF(sPath & sPn & ".dxf")

            sMsg = "A DXF cut file has been saved to " + sPath + sPn + ".dxf"
            iResponse = CustomBox(sMsg, vbInformation)

            glCurrUserTool = toolNone
            ' The undo level is reset to 0 after the export, as after the saves elsewhere in this
            ' module.
            giUndoLevel = 0 'needed to clean up Undo/Redo arrays in PDSCAD.ocx
            lblCmd.Text = ""

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    '*****************************************************************************************************************
    'PURPOSE:   Reprint the fabric from one of the last 9 print files
    '
    'RECEIVES:  
    '
    'RETURNS:   
    '
    'CHANGES:
    '*****************************************************************************************************************
    Friend Sub RePrintStyle(sPrintFileName As String)
        Try

            ' PrintScale is set to 0 in the shared udtPrint record, not just for this call, so
            ' later PrintDrawing calls also pass 0 to SetPrintScale.
            udtPrint.PrintScale = 0

            If gbRetailMode Then

                ' Same registration-mark question as in PrintDrawing; only a yes answer turns the
                ' marks on.
                If udtPrint.PrintMarks = False Then
                    sMsg = "Registration marks and page numbering are turned off.  Turn registration marks and page numbering on before printing?"
                    iResponse = CustomBox(sMsg, 2)
                    If iResponse = 2 Then
                        udtPrint.PrintMarks = True
                    End If
                End If

                ' Unlike PrintDrawing, no help file is set and nothing is saved first; the given
                ' file is printed as it is.
                gActiveCAD.SetRestorePrintFolder(gsReprintPath)
                gActiveCAD.SetPrintScale(udtPrint.PrintScale)
                gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)
                gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)
                gActiveCAD.SetPrintSetup(True)
                gActiveCAD.EnablePrintScale(True)
                gActiveCAD.EnableTileSelect(True)
                gActiveCAD.EnablePieceSelect(True)
                If udtPrint.PrintMarks Then
                    gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                Else
                    gActiveCAD.SetPrintReferenceMarkStyle(-1)
                End If
                ' SetReprint(True) is the one setup step PrintDrawing does not make; it is set
                ' before PrintFile so the print call sees it.
                gActiveCAD.SetReprint(True)

                gActiveCAD.PrintFile(sPrintFileName)

            End If

            ' Runs in both modes, after a reprint or when nothing was printed.
            KillTempFiles()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub


End Module
