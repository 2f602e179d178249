Imports System.Net
Imports System.IO

''' <summary>
''' Sends JSON requests to the MES web API and returns each response body as text. Every URL starts
''' with the base address read once from the MesApiUrl app setting, with the endpoint path appended
''' directly. GET and PUT send the shared userAccess value as an access-token header, so it must be
''' set before they are called; POST sends no token. Any exception gives the string "-1" instead of
''' a body.
''' </summary>
Module mesAPIModule
    Private apiURL As String = System.Configuration.ConfigurationManager.AppSettings("MesApiUrl")
    Public userAccess As String
    Public useUserID As String

    Public Function apiRequest_Post(ByVal JsonData As String, ByVal apiUrlType As String) As String
        Try
            ' The path is appended with no separator, so the configured base must end where
            ' apiUrlType begins.
            Dim httpWebRequest As HttpWebRequest = WebRequest.Create(apiURL + apiUrlType)
            httpWebRequest.ContentType = "application/json"
            httpWebRequest.Method = "POST"
            Using streamWriter As New StreamWriter(httpWebRequest.GetRequestStream())
                streamWriter.Write(JsonData)
                streamWriter.Flush()
                streamWriter.Close()
                ' GetResponse is called only after the body has been written and the writer
                ' closed, so the full JSON is sent first.
                Using httpResponse As HttpWebResponse = httpWebRequest.GetResponse()
                    Using streamReader As New StreamReader(httpResponse.GetResponseStream())
                        Return streamReader.ReadToEnd()
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' GetResponse throws a WebException on error status codes, so those also end here as
            ' "-1".
            Return "-1"
        End Try
    End Function

    Public Function apiRequest_GET(ByVal apiUrlType As String, ByVal sqlData As String) As String
        Try
            ' sqlData is appended unencoded, e.g. "a=1&b=2" gives base + path + "?a=1&b=2", so
            ' callers must pass a ready query string.
            Dim requestUrl As String = apiURL + apiUrlType + "?" + sqlData
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(requestUrl), HttpWebRequest)
            request.ContentType = "application/json"
            request.Method = "GET"
            request.Headers.Add("access-token", userAccess)
            Using response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
                Using stream As Stream = response.GetResponseStream()
                    Using reader As StreamReader = New StreamReader(stream)
                        Return reader.ReadToEnd
                    End Using
                End Using
            End Using
        Catch ex As Exception
            Return "-1"
        End Try
    End Function

    Public Function apiRequest_PUT(ByVal jsonData As String, ByVal pkNum As String) As String
        Try
            ' The endpoint is fixed; only the record id in pkNum varies.
            Dim requestUrl As String = apiURL + "item-outflows/id/" + pkNum
            Dim httpWebRequest As HttpWebRequest = WebRequest.Create(requestUrl)
            httpWebRequest.Method = "PUT"
            httpWebRequest.ContentType = "application/json"
            httpWebRequest.Headers.Add("access-token", userAccess)
            Using streamWriter As New StreamWriter(httpWebRequest.GetRequestStream())
                streamWriter.Write(jsonData)
                streamWriter.Flush()
                streamWriter.Close()
                Using httpResponse As HttpWebResponse = httpWebRequest.GetResponse()
                    Using streamReader As New StreamReader(httpResponse.GetResponseStream())
                        Return streamReader.ReadToEnd()
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Unlike POST and GET, a failed PUT also shows the error to the user before returning
            ' "-1".
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return "-1"
        End Try
    End Function

    Private Function setUUID() As String
        Try
            Return Guid.NewGuid().ToString()
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "-1"
        End Try
    End Function

End Module
