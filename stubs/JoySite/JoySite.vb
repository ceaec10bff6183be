' Stand-in for the karaoke site's request pages, so that TelmeRix can run and be tested here. It
' answers proxy-form requests (GET http://joysound.com/...) on http://*:PORT/ and builds the entry,
' search, sorry and ranking pages from songs.tsv beside it, in the shape that src/Parse.vb reads.
' Usage: mono JoySite.exe PORT
Imports System.Net
Imports System.Web

Public Module JoySite
    Private Const PAGE_SIZE As Integer = 20

    Sub Main(ByVal args() As String)
        Start(CInt(args(0)))
        Console.WriteLine("JoySite listening on port " & args(0))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Starts answering on the port in a background thread; Stop on the listener ends it.
    ''' </summary>
    Public Function Start(ByVal port As Integer) As HttpListener
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Dim th As New Threading.Thread(Sub() Serve(listener))
        th.IsBackground = True
        th.Start()
        Return listener
    End Function

    Private Sub Serve(ByVal listener As HttpListener)
        While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch ex As Exception
                Return
            End Try
            Dim q = HttpUtility.ParseQueryString(ctx.Request.Url.Query, Text.Encoding.UTF8)
            Dim offset As Integer = Val(q("offset"))
            Dim body As String = Nothing
            Select Case ctx.Request.Url.AbsolutePath
                Case "/ex/utasuki/request/entry.htm"
                    body = ListPage(LoadSongs(), offset, AddressOf EntryRow)
                Case "/ex/utasuki/request/search.htm"
                    body = ListPage(Filter(q("searchKbnGet"), q("searchKeyWordGet")), offset, AddressOf EntryRow)
                Case "/ex/utasuki/request/sorry.htm"
                    body = ListPage(Filter(q("searchKbn"), q("searchKeyword")), offset, AddressOf SorryRow)
                Case "/ex/search/ranking.htm"
                    body = RankingPage(q("selSongNo"))
            End Select
            If body Is Nothing Then
                ctx.Response.StatusCode = 404
                body = "Not Found"
            End If
            Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(body)
            ctx.Response.ContentType = "text/html; charset=UTF-8"
            ctx.Response.ContentLength64 = bytes.Length
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        End While
    End Sub

    ''' <summary>
    ''' One line of songs.tsv a song, with the header line's names as keys. The rank is worked out
    ''' from the votes: one more than the number of songs with more votes.
    ''' </summary>
    Private Function LoadSongs() As List(Of Dictionary(Of String, String))
        Dim path As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(JoySite).Assembly.Location), "songs.tsv")
        Dim lines As String() = IO.File.ReadAllLines(path, Text.Encoding.UTF8)
        Dim names As String() = lines(0).Split(ControlChars.Tab)
        Dim songs As New List(Of Dictionary(Of String, String))
        For Each line As String In lines.Skip(1)
            If line = "" Then Continue For
            Dim cells As String() = line.Split(ControlChars.Tab)
            Dim song As New Dictionary(Of String, String)
            For i As Integer = 0 To names.Length - 1
                song(names(i)) = cells(i)
            Next
            songs.Add(song)
        Next
        For Each song In songs
            song("rank") = (1 + songs.Where(Function(o) CInt(o("vote")) > CInt(song("vote"))).Count).ToString
        Next
        Return songs
    End Function

    ''' <summary>
    ''' Kind 1 keeps the songs whose title holds the keyword, kind 2 those whose singer does; any
    ''' other kind keeps them all.
    ''' </summary>
    Private Function Filter(ByVal kind As String, ByVal keyword As String) As List(Of Dictionary(Of String, String))
        Dim field As String = If(kind = "1", "title", If(kind = "2", "singer", Nothing))
        Dim songs = LoadSongs()
        If field Is Nothing Then Return songs
        Return songs.Where(Function(s) s(field).Contains(If(keyword, ""))).ToList
    End Function

    ''' <summary>
    ''' The count line, then up to 20 rows from offset; the rows alternate odd and even and the last
    ''' one has Last appended to its class.
    ''' </summary>
    Private Function ListPage(ByVal songs As List(Of Dictionary(Of String, String)), ByVal offset As Integer,
                              ByVal row As Func(Of Dictionary(Of String, String), Integer, String)) As String
        Dim shown = songs.Skip(offset).Take(PAGE_SIZE).ToList
        Dim first As Integer = If(shown.Count = 0, 0, offset + 1)
        Dim sb As New Text.StringBuilder
        sb.AppendLine("<html><head><meta charset=""UTF-8""></head><body>")
        sb.AppendLine("<table class=""count""><tr>")
        sb.AppendLine("<td class=""count""><span class=""b"">該当：" & songs.Count & "曲</span>（" & first & "-" & (offset + shown.Count) & "曲表示）</td>")
        sb.AppendLine("</tr></table>")
        sb.AppendLine("<table class=""list"">")
        For i As Integer = 0 To shown.Count - 1
            Dim cls As String = If(i Mod 2 = 0, "odd", "even") & If(i = shown.Count - 1, "Last", "")
            sb.AppendLine("<tr class=""" & cls & """>")
            sb.Append(row(shown(i), offset + i + 1))
            sb.AppendLine("</tr>")
        Next
        sb.AppendLine("</table>")
        sb.AppendLine("</body></html>")
        Return sb.ToString
    End Function

    ''' <summary>
    ''' One cell a line: number, rank, title link, singer link, entry date, votes, vote link.
    ''' </summary>
    Private Function EntryRow(ByVal s As Dictionary(Of String, String), ByVal no As Integer) As String
        Return "<td class=""no"">" & no & "</td>" & vbLf &
            "<td class=""rank"">" & s("rank") & "</td>" & vbLf &
            "<td class=""title""><a href=""detail.htm?requestNo=" & s("request_no") & """><strong>" & s("title") & "</strong></a></td>" & vbLf &
            "<td class=""artist""><a href=""artist.htm"">" & s("singer") & "</a></td>" & vbLf &
            "<td class=""date"">" & s("entry_date") & "</td>" & vbLf &
            "<td class=""vote"">" & s("vote") & "票</td>" & vbLf &
            "<td class=""btn""><a href=""vote/input.htm?requestNo=" & s("request_no") & """>投票する</a></td>" & vbLf
    End Function

    ''' <summary>
    ''' One cell a line: state image, title, singer, reason.
    ''' </summary>
    Private Function SorryRow(ByVal s As Dictionary(Of String, String), ByVal no As Integer) As String
        Return "<td class=""state""><img src=""../img/" & s("state_img") & """ alt=""" & s("state") & """ /></td>" & vbLf &
            "<td class=""title"">" & s("title") & "</td>" & vbLf &
            "<td class=""artist"">" & s("singer") & "</td>" & vbLf &
            "<td class=""reason"">" & s("reason") & "</td>" & vbLf
    End Function

    ''' <summary>
    ''' The ranking block of each song whose number is songNo, with its participants and average.
    ''' </summary>
    Private Function RankingPage(ByVal songNo As String) As String
        Dim sb As New Text.StringBuilder
        sb.AppendLine("<html><head><meta charset=""UTF-8""></head><body>")
        For Each s In LoadSongs().Where(Function(o) o("song_no") <> "" AndAlso o("song_no") = songNo)
            sb.AppendLine("<div class=""musicNameBlock clearfix"">")
            sb.AppendLine("<h3>" & s("title") & "／" & s("singer") & "</h3>")
            sb.AppendLine("<table>")
            sb.AppendLine("<tr><th class=""num"">曲番号</th><td class=""num"">" & s("song_no") & "</td></tr>")
            sb.AppendLine("<tr><th>歌手名</th><td class=""artist""><p><a href=""artist.htm?songNo=" & s("song_no") & """>" & s("singer") & "</a></p></td></tr>")
            sb.AppendLine("</table>")
            sb.AppendLine("<div class=""myranking"">")
            sb.AppendLine("<p>参加人数 <strong>" & s("participants") & "</strong>人　平均点 <strong>" & s("avg_point") & "</strong>点</p>")
            sb.AppendLine("</div>")
            sb.AppendLine("</div>")
        Next
        sb.AppendLine("</body></html>")
        Return sb.ToString
    End Function
End Module
