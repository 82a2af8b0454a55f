Imports System.IO

''' <summary>
''' Writes the generated help pages that the print screen and the help windows show.
''' </summary>
Module modHelpHTML

    ''' <summary>
    ''' Writes the page gsPrintHelpHTML that the print screen shows for the current drawing.
    ''' </summary>
    Friend Sub GeneratePrintScreenHelpHTML()
        Try
            File.WriteAllText(gsPrintHelpHTML, "<html><head><title>Print</title></head><body><h1>Print</h1><p>" &
                              Net.WebUtility.HtmlEncode(gsDrawingName) & "</p></body></html>")
        Catch ex As Exception
            GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
