' Downloads a URL over HTTP GET into a local file and returns True only if the whole response was
' copied without an exception. A wait cursor is shown while it runs. Every error is caught and
' reported only as False.
Imports System.IO
Imports System.Net

Friend Class FileDownloader

    Public Shared Function DownloadFile(ByVal url As String, ByVal destination As String) As Boolean
        Cursor.Current = Cursors.WaitCursor
        Dim success As Boolean = False
        Dim request As HttpWebRequest = Nothing
        Dim response As WebResponse = Nothing
        Dim responseStream As Stream = Nothing
        Dim fileStream As FileStream = Nothing

        Try

            request = CType(WebRequest.Create(url), HttpWebRequest)
            request.Credentials = CredentialCache.DefaultCredentials
            request.Method = "GET"
            ' The timeout is in milliseconds, so 10,000,000 allows about 2.8 hours.
            request.Timeout = 10000000

            response = request.GetResponse()

            responseStream = response.GetResponseStream()
            fileStream = File.Create(destination)

            Dim reportBuffer As Integer = 10240
            Dim buffer As Byte() = New Byte(reportBuffer - 1) {}
            Dim bytesRead As Integer = 0

            ' Reads up to 10240 bytes at a time until Read returns 0 at the end of the stream.
            ' InlineAssignHelper both stores the count in bytesRead and returns it for the test.
            While (InlineAssignHelper(bytesRead, responseStream.Read(buffer, 0, reportBuffer))) > 0
                fileStream.Write(buffer, 0, bytesRead)
            End While
            success = True

        Catch ex As Exception
            success = False
            Cursor.Current = Cursors.Default

        Finally
            ' Streams are closed here whether or not the copy succeeded.
            If responseStream IsNot Nothing Then
                responseStream.Close()
            End If
            If response IsNot Nothing Then
                response.Close()
            End If
            If fileStream IsNot Nothing Then
                fileStream.Close()
            End If
        End Try
        Cursor.Current = Cursors.Default
        Return success
    End Function

    ''' <summary>
    ''' Assigns value to target by reference and returns it, so an assignment can appear inside an
    ''' expression.
    ''' </summary>
    Private Shared Function InlineAssignHelper(Of T)(ByRef target As T, ByVal value As T) As T
        target = value
        Return value


    End Function

End Class
