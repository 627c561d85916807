' Stand-in for Windows' MSXML COM class Microsoft.XMLHttp (no COM here): a synchronous HTTP request
' through HttpWebRequest, which honours http_proxy like the rest of the program.
Namespace Microsoft
    Public Class XMLHttp
        Private request As WebRequest
        Private body As Byte()
        Private charset As String

        Public Sub Open(ByVal method As String, ByVal url As String, ByVal async As Boolean)
            request = WebRequest.Create(url)
            request.Method = method
        End Sub

        Public Sub Send()
            Using response = CType(request.GetResponse(), HttpWebResponse), buffer As New MemoryStream
                response.GetResponseStream().CopyTo(buffer)
                body = buffer.ToArray()
                charset = response.CharacterSet
            End Using
        End Sub

        Public ReadOnly Property ResponseBody As Byte()
            Get
                Return body
            End Get
        End Property

        Public ReadOnly Property ResponseText As String
            Get
                Return If(String.IsNullOrEmpty(charset), Encoding.UTF8, Encoding.GetEncoding(charset)).GetString(body)
            End Get
        End Property
    End Class
End Namespace
