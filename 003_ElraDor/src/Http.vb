' Posts form fields to a URI with WebClient and returns the response body decoded as UTF-8 text;
' the private constructor leaves only the shared method.
Option Explicit On
Imports System.Net
Imports System.Text
Imports System.Collections.Specialized

Public NotInheritable Class Http

    Private Sub New()
    End Sub

    Public Shared Function Post(uri As String, pairs As NameValueCollection) As String
        Dim response As Byte() = Nothing
        Using client = New WebClient()
            response = client.UploadValues(uri, pairs)
        End Using
        Return Encoding.UTF8.GetString(response)
    End Function

End Class
