Imports System.Collections.Specialized
Public NotInheritable Class Http
    ''' <summary>
    ''' The private constructor blocks instances, so the class is used only through its shared
    ''' members.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared Function Post(ByVal uri As String, ByVal pairs As NameValueCollection) As String
        Dim response As Byte() = Nothing
        Using client = New Net.WebClient
            ' UploadValues posts the pairs as a URL-encoded form and returns the raw response
            ' body.
            response = client.UploadValues(uri, pairs)
        End Using
        ' The body is always decoded as UTF-8, whatever charset the server declares.
        Return System.Text.Encoding.UTF8.GetString(response)
    End Function
End Class
