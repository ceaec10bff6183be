' Fetches a URL and returns its body decoded as UTF-8, or shows a message box and returns Nothing
' on any exception. getWebData reads raw bytes through WebClient, while getWebReq, which Main
' uses, reads the HttpWebRequest response stream.
Imports System.Net
Imports System.Text

Module webAccess
    Function getWebData(ByVal url As String) As String

        Dim s As String
        Try
            Dim wc As New Net.WebClient
            Dim n As Byte() = wc.DownloadData(url)
            s = Text.Encoding.UTF8.GetString(n)
        Catch ex As Exception
            MsgBox("Web access error! [" + url + "]" + vbCrLf + ex.Message)
            Return Nothing
        End Try
        Return s
    End Function
    Function getWebReq(ByVal url As String) As String
        Dim s As String
        Try
            Dim req As Net.HttpWebRequest = HttpWebRequest.Create(url)
            ' The Using block disposes the response even if reading fails.
            Using res As Net.HttpWebResponse = req.GetResponse()
                Dim stream As IO.Stream = res.GetResponseStream()
                Dim sr As IO.StreamReader = New IO.StreamReader(stream, Text.Encoding.UTF8)
                s = sr.ReadToEnd()
                sr.Close()
                stream.Close()
            End Using
        Catch ex As Exception
            MsgBox("Web access error! [" + url + "]" + vbCrLf + ex.Message)
            Return Nothing
        End Try
        Return s
    End Function

End Module
