Imports System.Net
Imports System.IO
Imports System.Text

Public Class EasyHttp

    Enum HTTPMethod As Short
        HTTP_GET = 0
        HTTP_POST
    End Enum

    Public Shared Property UserAgent As String = "Mozilla/5.0 (Windows NT 6.1; rv:32.0) Gecko/20100101 Firefox/32.0"

    ''' <summary>
    ''' Post data to sever, and return data
    ''' </summary>
    ''' <param name="URL">Post URL</param>
    ''' <param name="PostData">When posting data should be sent with each call</param>
    ''' <example>getData=g' p2='more test</example>
    ''' <param name="ContentType"> When posting, the type of data being sent</param>
    ''' <returns>the resulting HTML returned from the post</returns>
    Public Shared Function Send(ByVal URL As String, Optional ByVal PostData As String = "", Optional ByVal Method As EasyHttp.HTTPMethod = HTTPMethod.HTTP_GET, Optional ByVal ContentType As String = "") As String
        'hold the value for PosData as bytearray  
        Dim MyRequest As HttpWebRequest = CType(WebRequest.Create(URL), HttpWebRequest)
        Dim Response As HttpWebResponse = Nothing
        Dim ReturnString As String = Nothing
        Dim SR As StreamReader = Nothing
        Dim Outstream As Stream = Nothing
        ReturnString = Nothing
        'hole the value of the response from the web sever  
        Dim Encoder As New UTF8Encoding
        Dim MypostBytes As Byte() = Nothing
        Dim MyCookieContainer As New CookieContainer

        'Tell the page who it is from. In most cases this is optional but not for this case.  
        With MyRequest
            ' Strips the five-character "HTTP_" prefix, so HTTP_GET sends "GET" and HTTP_POST
            ' sends "POST". Every enum member must keep that prefix.
            .Method = Method.ToString.Substring(5)  'Determin whether it is GET or POST  
            .UserAgent = UserAgent
            ' Resets the shared agent after using it, so a caller's change to UserAgent
            ' applies to one request only.
            UserAgent = "Mozilla/5.0 (Windows NT 6.1; rv:32.0) Gecko/20100101 Firefox/32.0"
        End With
        ' A POST with empty PostData writes no body. Without a ContentType the body goes as a form.
        If Method = HTTPMethod.HTTP_POST AndAlso PostData <> String.Empty Then
            If ContentType = String.Empty Then ContentType = "application/x-www-form-urlencoded" 'changing the ContentType depends on the type of data we send to web sever
            'code the poSt string to be sent in a bytearray  
            MypostBytes = Encoder.GetBytes(PostData)
            With MyRequest
                .ContentType = ContentType
                ' The length is in UTF-8 bytes, not characters. For example, "é" counts as 2.
                .ContentLength = MypostBytes.Length
            End With

            ' Send the POST values.  
            Try
                Outstream = MyRequest.GetRequestStream()
                Outstream.Write(MypostBytes, 0, MypostBytes.Length)
                Outstream.Close()
            Catch ex As Exception
                ' Failures come back as text starting with "Exception:" instead of being
                ' thrown, so callers must check for that prefix.
                Return "Exception:" & ex.Message
            Finally
                If Not Outstream Is Nothing Then Outstream.Close()
            End Try

        End If
        'Get the first web page and save the web serveer response. Yep, this will Post back  
        Try
            ' Non-success status codes such as 404 raise WebException here and return the
            ' "Exception:" text. Other exception types propagate to the caller.
            Response = CType(MyRequest.GetResponse(), HttpWebResponse)
            ' True lets a byte order mark override the default UTF-8 decoding.
            SR = New IO.StreamReader(Response.GetResponseStream(), True)
            ReturnString = SR.ReadToEnd()
        Catch ex As System.Net.WebException
            Return "Exception:" & ex.Message
        Finally
            If Not SR Is Nothing Then SR.Close()
        End Try
        Return ReturnString
    End Function

End Class
