Imports System.IO

''' <summary>
''' Error reports, message boxes and the file and name helpers the other modules call.
''' </summary>
Module modUtilities

    ''' <summary>
    ''' Logs the error and shows it in a dialog.
    ''' </summary>
    Friend Sub GeneralError(ByVal sProcName As String, ByVal ex As Exception)
        GeneralErrorNoDialog(sProcName, ex)
        MessageBox.Show(sProcName & ": " & ex.Message, udtGlobal.ProgramTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Appends the error to ErrorLog.txt in the program's folder.
    ''' </summary>
    Friend Sub GeneralErrorNoDialog(ByVal sProcName As String, ByVal ex As Exception)
        Try
            File.AppendAllText(gsSystemPath & "\ErrorLog.txt", Now.ToString & "  " & sProcName & ": " & ex.ToString & vbCrLf)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' iType 2 asks Yes/No, 3 Yes/No/Cancel, anything else shows OK. Returns 2 for Yes, 1 for No
    ''' and 0 for Cancel or OK.
    ''' </summary>
    Friend Function CustomBox(ByVal sMsg As String, ByVal iType As Integer) As Integer
        Dim buttons As MessageBoxButtons = MessageBoxButtons.OK
        If iType = 2 Then buttons = MessageBoxButtons.YesNo
        If iType = 3 Then buttons = MessageBoxButtons.YesNoCancel

        Select Case MessageBox.Show(sMsg, udtGlobal.ProgramTitle, buttons)
            Case DialogResult.Yes
                Return 2
            Case DialogResult.No
                Return 1
            Case Else
                Return 0
        End Select
    End Function

    Friend Function GetFileNameWithoutExtension(ByVal sPath As String) As String
        Return Path.GetFileNameWithoutExtension(sPath.Replace("\", "/"))
    End Function

    ''' <summary>
    ''' The extension with its dot, e.g. ".pat".
    ''' </summary>
    Friend Function GetFileExtension(ByVal sPath As String) As String
        Return Path.GetExtension(sPath.Replace("\", "/"))
    End Function

    ''' <summary>
    ''' The folder of the file, without a trailing separator.
    ''' </summary>
    Friend Function GetDirectoryName(ByVal sPath As String) As String
        Return sPath.Substring(0, Math.Max(sPath.LastIndexOfAny({"\"c, "/"c}), 0))
    End Function

    Friend Function ReplaceSpace(ByVal sText As String, ByVal sWith As String) As String
        Return sText.Replace(" ", sWith)
    End Function

    Friend Function ReplaceApostrophe(ByVal sText As String, ByVal sWith As String) As String
        Return sText.Replace("'", sWith)
    End Function

    ''' <summary>
    ''' True when the path holds a character that a path may not hold.
    ''' </summary>
    Friend Function CheckIllegalChars(ByVal sPath As String) As Boolean
        Return sPath.IndexOfAny(Path.GetInvalidPathChars()) >= 0 Or sPath.IndexOfAny({"*"c, "?"c, """"c, "<"c, ">"c, "|"c}) >= 0
    End Function

    ''' <summary>
    ''' Copies every file and folder of source into target, replacing older copies.
    ''' </summary>
    Friend Sub CopyFilesAndFolders(ByVal source As DirectoryInfo, ByVal target As DirectoryInfo)
        For Each dir As DirectoryInfo In source.GetDirectories()
            CopyFilesAndFolders(dir, target.CreateSubdirectory(dir.Name))
        Next
        For Each fi As FileInfo In source.GetFiles()
            fi.CopyTo(Path.Combine(target.FullName, fi.Name), True)
        Next
    End Sub

    ''' <summary>
    ''' Deletes the temporary copies left in the Contents folder.
    ''' </summary>
    Friend Sub KillTempFiles()
        Try
            If Directory.Exists(gsSystemPath & "\Contents") Then
                For Each sFile As String In Directory.GetFiles(gsSystemPath & "\Contents")
                    File.Delete(sFile)
                Next
            End If
        Catch ex As Exception
            GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
