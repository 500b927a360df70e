' Stands in for the COM class MSXML2.ServerXMLHTTP.6.0 (no COM here): CreateObject finds it by its
' ProgId. It makes the request for real over HTTP, with only the members Register.vb calls.
Imports System.Runtime.InteropServices

<ProgId("MSXML2.ServerXMLHTTP.6.0")>
Public Class ServerXMLHTTP
    Private request As Net.HttpWebRequest
    Public responseText As String

    Public Sub Open(ByVal method As String, ByVal url As String, Optional ByVal async As Boolean = False)
        request = CType(Net.WebRequest.Create(url), Net.HttpWebRequest)
        request.Method = method
    End Sub

    Public Sub Send(Optional ByVal body As Object = Nothing)
        Using response = request.GetResponse(), reader As New IO.StreamReader(response.GetResponseStream())
            responseText = reader.ReadToEnd()
        End Using
    End Sub
End Class
