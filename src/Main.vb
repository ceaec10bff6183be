' Drives a paged crawl of the request pages and writes the collected rows to files. init resets
' the shared state: offset, total, keyword queue (filled from the list textbox) and it_list. Each
' get_next_url call then builds one URL, fetches it, appends the parsed items to it_list and
' advances the offset by 20, returning False when the crawl is done. In all or range mode pages
' are addressed by offset alone; in title or singer mode each queued keyword is paged until its
' total is reached, then the next one is dequeued. writeInfo finally emits it_list as tab, CSV and
' HTML.
Imports System.Text
Imports System.Web

Module Main
    Private ReadOnly entry_base As String = "http://joysound.com/ex/utasuki/request/entry.htm"
    Private ReadOnly entry As String = "http://joysound.com/ex/utasuki/request/entry.htm?sortkey=8&offset="
    Private ReadOnly entry_search_ As String = "http://joysound.com/ex/utasuki/request/search.htm?searchKbnGet=2&searchKeyWordGet=kenta&sortkey=1"
    Private ReadOnly entry_search As String = "http://joysound.com/ex/utasuki/request/search.htm?searchKbnGet=@@mode@@&searchKeyWordGet=@@keyword@@&sortkey=1&offset=@@offset@@"
    Private ReadOnly newentry_ As String = "http://joysound.com/ex/utasuki/request/_offset_20_new.htm"

    Private ReadOnly sorry_ As String = "http://joysound.com/ex/utasuki/request/sorry.htm?sortkey=1&offset=20&searchKbn=2&searchKeyword=&statusKbn="
    Private ReadOnly sorry As String = "http://joysound.com/ex/utasuki/request/sorry.htm?sortkey=3&offset=@@offset@@&searchKbn=@@mode@@&searchKeyword=@@keyword@@&statusKbn="
    Private ReadOnly sorry_offset As String = "http://joysound.com/ex/utasuki/request/sorry.htm?sortkey=3&offset=@@offset@@&searchKbn=&searchKeyword=&statusKbn="
    Private ReadOnly url_ranking As String = "http://joysound.com/ex/search/ranking.htm?offset=@@offset@@&selSongNo=@@keyword@@&selectDate="
    Public ReadOnly enc_UTF8 As Text.Encoding = Text.Encoding.UTF8
    ''' <summary>
    ''' Code page 932 is Shift_JIS; the tab and CSV outputs use it, while the HTML output uses
    ''' UTF-8.
    ''' </summary>
    Public ReadOnly enc_SJIS As Text.Encoding = Text.Encoding.GetEncoding(932)
    ''' <summary>
    ''' Upper bound on the offset in all and range modes, so a crawl stops even if the reported
    ''' total is larger.
    ''' </summary>
    Private ReadOnly limit_count As Integer = 100000
    Public optT As Form1.optionTarget
    ''' <summary>
    ''' True only while get_next_url_main runs.
    ''' </summary>
    Public working As Boolean = False
    Public listURL As List(Of String) = New List(Of String)

    Public querys As Queue(Of String) = New Queue(Of String)
    ''' <summary>
    ''' Zero-based row offset of the next page to fetch.
    ''' </summary>
    Private now_offset As Integer
    ''' <summary>
    ''' Keyword line being paged; Nothing means the next call dequeues a new one and restarts at
    ''' offset 0.
    ''' </summary>
    Private currentKeyword As String
    ''' <summary>
    ''' Row count at which paging stops: rangeTo in range mode, the first page's total in all mode,
    ''' and the latest page's total in title or singer mode.
    ''' </summary>
    Private total_song_count As Integer
    Private next_url As String
    ''' <summary>
    ''' Accumulates items across all pages of a crawl; only init replaces it.
    ''' </summary>
    Public it_list As List(Of Parse.item)

    Public Function get_next_url() As Boolean
        ' The flag wraps the worker, and the timer is restarted after every fetch whatever the
        ' result.
        working = True
        Dim res As Boolean = get_next_url_main()
        working = False
        Form1.time_limiter.Start()
        Return res
    End Function
    Public Function get_next_url_main() As Boolean
        Dim total_count As Integer = 0
        Dim from_count As Integer = 0
        Dim to_count As Integer = 0
        Dim url As String = ""

        If (optT.isAllOrRange) Then
            url = get_url(now_offset)
        ElseIf (optT.isTitleOrSinger) Then
            ' A Nothing keyword means the previous one finished or none has started, so paging
            ' restarts at 0; get_url then dequeues into currentKeyword through its ByRef
            ' parameter.
            If (currentKeyword = Nothing) Then
                now_offset = 0
            End If
            url = get_url(querys, currentKeyword, now_offset)
        End If

        Form1.TextBox_log.AppendText(url + vbCrLf)

        Dim info As String
        info = webAccess.getWebReq(url)
        ' A failed fetch, for which getWebReq returns Nothing, ends the crawl.
        If (info = Nothing) Then Return False

        Parse.get_info(info, it_list)
        ' Ranking pages are not scanned for the count line, so total_count stays 0 for them.
        If (optT.targetPage <> Form1.optionTarget.TARGET_PAGE.ranking) Then
            Parse.getPageNums(info, total_count, from_count, to_count)
        End If
        Form1.TextBox_log.AppendText(total_count & " (" & from_count & " - " & to_count & ")" & vbCrLf)


        ' In all mode the total is taken once, from the first page; in range mode init has already
        ' set it to rangeTo and it is kept.
        If (total_song_count = 0 AndAlso optT.searchMode = Form1.optionTarget.SEARCH_MODE.all) Then
            total_song_count = total_count
        End If
        ' Refreshed on every page so each keyword stops at its own total; on ranking pages the
        ' total is 0, so each keyword gets a single page.
        If (optT.isTitleOrSinger) Then
            total_song_count = total_count
        End If

        now_offset = now_offset + 20

        ' Example: range 41 to 100 starts at offset 40 and fetches 40, 60 and 80; after the third
        ' page now_offset is 100, which reaches total_song_count, so False is returned.
        If (optT.isAllOrRange) Then
            If (now_offset > limit_count) Then Return False
            If (now_offset >= total_song_count) Then
                Return False
            End If

        End If
        If (optT.isTitleOrSinger) Then
            ' When a keyword is exhausted its slot is cleared, and the crawl continues only if
            ' more keywords remain queued.
            If (now_offset >= total_song_count) Then
                currentKeyword = Nothing
                If (querys.Count = 0) Then
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    Public Sub init(ByVal optTarget As Form1.optionTarget)
        it_list = New List(Of Parse.item)
        optT = optTarget

        ' Range mode starts at the 1-based rangeFrom and stops at rangeTo; other modes start at 0
        ' and take the total from the fetched pages.
        If (optT.searchMode = Form1.optionTarget.SEARCH_MODE.range) Then
            init_offset(optT.rangeFrom)
            total_song_count = optT.rangeTo
        Else
            init_offset(0)
            total_song_count = 0
        End If
        currentKeyword = Nothing
        querys.Clear()

        With Form1.TextBox_list
            ' Each non-blank line of the list textbox becomes one queued keyword.
            Parse.split_lines(.Text, querys)
        End With

    End Sub

    Public Sub init_offset(ByVal range_start As Integer)
        ' Converts a 1-based row number to a 0-based offset, clamped at 0: 41 gives 40, and 0 or 1
        ' give 0.
        range_start -= 1
        If range_start < 0 Then range_start = 0
        now_offset = range_start
    End Sub

    Private Function get_url(ByVal offset As Integer) As String
        ' Ranking and other pages have no offset-only URL here, so they yield Nothing.
        Select Case optT.targetPage
            Case Form1.optionTarget.TARGET_PAGE.entry
                Return get_url_entry_offset(offset)
            Case Form1.optionTarget.TARGET_PAGE.sorry
                Return get_url_sorry_offset(offset)
            Case Form1.optionTarget.TARGET_PAGE.ranking

            Case Else

        End Select
        Return Nothing
    End Function

    Private Function get_url_entry_offset(ByVal offset As Integer) As String
        Return entry & offset
    End Function

    Private Function get_url_sorry_offset(ByVal offset As Integer) As String

        Return sorry_offset.Replace("@@offset@@", offset.ToString)
    End Function

    Private Function get_base_url() As String
        Select Case optT.targetPage
            Case Form1.optionTarget.TARGET_PAGE.entry
                Return entry_search
            Case Form1.optionTarget.TARGET_PAGE.sorry
                Return sorry
            Case Form1.optionTarget.TARGET_PAGE.ranking
                Return url_ranking
            Case Else
        End Select
        Return ""
    End Function
    ''' <summary>
    ''' Maps the mode to the searchKbn value: title is 1 and singer 2; other modes give Nothing,
    ''' which String.Replace treats as deleting the placeholder.
    ''' </summary>
    Private Function get_search_mode(ByVal search_mode As Form1.optionTarget.SEARCH_MODE) As String
        Select Case search_mode
            Case Form1.optionTarget.SEARCH_MODE.singer
                Return "2"
            Case Form1.optionTarget.SEARCH_MODE.title
                Return "1"
            Case Else
        End Select
        Return Nothing
    End Function

    Private Sub getKeyword(ByVal keyword_full As String, ByRef keyword_body As String,
           ByRef search_mode As Form1.optionTarget.SEARCH_MODE)
        ' A line starting with the title or singer label plus whitespace overrides the configured
        ' mode for that keyword alone.
        If Parse.regIsMatch(keyword_full, "^曲名\s+.+") <> Nothing Then
            search_mode = Form1.optionTarget.SEARCH_MODE.title
        ElseIf Parse.regIsMatch(keyword_full, "^歌手名\s+.+") <> Nothing Then
            search_mode = Form1.optionTarget.SEARCH_MODE.singer
        Else
            search_mode = optT.searchMode
        End If
        ' Group 1 ends up holding the text after any label, so a singer-labelled line yields only
        ' the name that follows.
        keyword_body = Parse.regMatchG1(keyword_full, "((歌手名|曲名)\s+)?(?<1>.*)")

    End Sub

    Private Function get_url(ByVal querys As Queue(Of String), ByRef keyword As String,
           ByVal offset As Integer) As String
        Dim key_body As String = Nothing
        Dim mode As Form1.optionTarget.SEARCH_MODE = optT.searchMode

        ' Dequeues only when no keyword is in progress, and the ByRef parameter carries the new
        ' keyword back to the caller; an empty queue gives Nothing.
        If (keyword = Nothing) Then
            If (querys.Count <= 0) Then Return Nothing
            keyword = querys.Dequeue
        End If
        getKeyword(keyword, key_body, mode)

        Dim txt As String = get_base_url()
        txt = txt.Replace("@@mode@@", get_search_mode(mode))
        ' The keyword body is URL-encoded as UTF-8 before insertion.
        txt = txt.Replace("@@keyword@@", HttpUtility.UrlEncode(key_body, enc_UTF8))
        txt = txt.Replace("@@offset@@", offset.ToString)
        Return txt
    End Function
    ''' <summary>
    ''' outputs
    ''' </summary>
    Sub writeInfo(ByVal it_list As List(Of Parse.item))
        Try
            Dim currentPath As String = My.Application.Info.DirectoryPath
            ' Files are written next to the executable and overwritten on each call, since append
            ' is False.
            Using sw_tab As IO.StreamWriter = New IO.StreamWriter(currentPath + "\mjw_out1.txt", False, enc_SJIS),
                sw_csv As IO.StreamWriter = New IO.StreamWriter(currentPath + "\mjw_out1.csv", False, enc_SJIS),
                sw_html As IO.StreamWriter = New IO.StreamWriter(currentPath + "\mjw_out1.html", False, enc_UTF8)
                ' Only the HTML output gets a header and footer around the rows.
                sw_html.WriteLine(Parse.getOutStrH(Output.outFormat.html))
                ' i is the 1-based row number used for @@count@@ and the odd/even class, so after
                ' the loop i - 1 is the row count shown.
                Dim i As Integer = 1
                For Each it As Parse.item In it_list
                    sw_tab.WriteLine(it.getOutStrB(Output.outFormat.tab, i))
                    sw_csv.WriteLine(it.getOutStrB(Output.outFormat.csv, i))
                    sw_html.WriteLine(it.getOutStrB(Output.outFormat.html, i))
                    i = i + 1

                Next
                sw_html.WriteLine(Parse.getOutStrF(Output.outFormat.html))
                sw_tab.Close()
                sw_csv.Close()
                sw_html.Close()
                MsgBox((i - 1) & "件")
            End Using
        Catch ex As Exception
            MsgBox("file output error!!" + vbCrLf + ex.Message)
        End Try

    End Sub

End Module
