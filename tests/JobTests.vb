''' <summary>
''' One test a job of the program, run through its form as a user runs it, against the site's
''' stand-in.
''' </summary>
Public Class JobTests
    <Fact>
    Public Sub Start_OpensMainFormAndLoadsTemplates()
        Dim f As Form1 = App.Form()
        ' OnUi runs this on the form's own thread, where My.Forms keeps the default Form1, so the
        ' form opened by App.Form must be that same instance.
        Assert.Same(f, OnUi(Function() TelmeRix.My.MyProject.Forms.Form1))
        Assert.True(OnUi(Function() f.Visible))
        Assert.Equal("TelmeRix ver. 0.5.1", OnUi(Function() f.Text))
        Assert.Equal({"エントリー曲一覧", "曲の対応状況を確認", "ランキング"}, OnUi(Function() f.TabControl_targetPage.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray))
        With Output.outFormat
            Assert.Contains("<table>", .html.entry.h)
            Assert.Contains("@@state_img@@", .html.sorry.b)
            Assert.Contains("@@avg_point@@", .html.ranking.b)
            Assert.Contains("</table>", .html.ranking.f)
            Assert.Equal("@@state@@,@@title@@,@@singer@@,@@reason@@", .csv.sorry.b)
            Assert.Equal("@@title@@" & vbTab & "@@singer@@" & vbTab & "@@rank@@" & vbTab & "@@vote@@", .tab.entry.b)
        End With
    End Sub

    <Fact>
    Public Sub EntryRange_WritesRowsFromTo()
        Dim boxes = App.Run(Sub(f)
                                Setup(f, f.TabPage_entry, f.RadioButton_entry_range, "")
                                f.TextBox_entry_range_from.Text = "1"
                                f.TextBox_entry_range_to.Text = "40"
                            End Sub)
        Assert.Equal({"40件"}, boxes)
        Dim items = App.Items()
        Assert.Equal(40, items.Count)
        For i As Integer = 0 To 39
            Dim s As String() = Songs(i)
            Assert.Equal({s(TITLE), s(SINGER), (i + 1).ToString, s(ENTRY_DATE), s(VOTE), s(REQUEST_NO)},
                         {items(i).title, items(i).singer, items(i).rank, items(i).entry_date, items(i).vote, items(i).reqID})
        Next
        Assert.Equal(String.Join(vbTab, Songs(39)(TITLE), Songs(39)(SINGER), "40", Songs(39)(VOTE)), OutputLines("txt")(39))
        Assert.Equal(String.Join(",", Songs(0)(TITLE), Songs(0)(SINGER), "1", Songs(0)(VOTE)), OutputLines("csv")(0))
        Assert.Equal(40, OutputLines("csv").Length)
        Dim html As String = String.Join(vbLf, OutputLines("html"))
        Assert.StartsWith("<!DOCTYPE html>", html)
        ' Row 40 has the class even because @@oe@@ alternates from odd at count 1, so every even
        ' count gives even.
        Assert.Contains("<tr class=""even""><td>40</td><td>" & Songs(39)(TITLE) & "</td>", html)
        Assert.EndsWith("</html>", html.TrimEnd())
    End Sub

    <Fact>
    Public Sub EntryAll_StopsAtTheReportedTotal()
        ' The test expects songs.tsv to hold 45 songs.
        Dim boxes = App.Run(Sub(f) Setup(f, f.TabPage_entry, f.RadioButton_entry_all, ""))
        Assert.Equal({"45件"}, boxes)
        ' Each URL ends in offset=N. With 45 songs and 20 a page, offsets 0, 20 and 40 cover every
        ' row, and no request for offset 60 is expected.
        Assert.Equal({"0", "20", "40"}, Urls().Select(Function(u) u.Substring(u.LastIndexOf("=") + 1)))
        Assert.Equal(Songs.Select(Function(s) s(TITLE)), Items().Select(Function(it) it.title))
    End Sub

    <Fact>
    Public Sub EntrySearch_WalksEachKeywordToItsHitCount()
        ' With the singer radio button checked, a plain keyword becomes searchKbnGet=2, and the 曲名
        ' prefix turns that line into a title search (kind 1) for 桜. Both keywords go out
        ' percent-encoded as UTF-8.
        Dim boxes = App.Run(Sub(f) Setup(f, f.TabPage_entry, f.RadioButton_entry_author, "初音" & vbCrLf & "曲名 桜" & vbCrLf))
        Dim search As String = "http://joysound.com/ex/utasuki/request/search.htm?searchKbnGet="
        Assert.Equal({search & "2&searchKeyWordGet=%e5%88%9d%e9%9f%b3&sortkey=1&offset=0",
                      search & "2&searchKeyWordGet=%e5%88%9d%e9%9f%b3&sortkey=1&offset=20",
                      search & "1&searchKeyWordGet=%e6%a1%9c&sortkey=1&offset=0"}, Urls())
        Dim expected = Songs.Where(Function(s) s(SINGER).Contains("初音")).Concat(Songs.Where(Function(s) s(TITLE).Contains("桜")))
        ' This keeps the data large enough to need more than one page. The URLs above need the
        ' singer search alone to have between 21 and 40 hits.
        Assert.True(expected.Count > 20)
        Assert.Equal(expected.Select(Function(s) s(TITLE) & "/" & s(SINGER)), Items().Select(Function(it) it.title & "/" & it.singer))
        Assert.Equal({expected.Count & "件"}, boxes)
    End Sub

    <Fact>
    Public Sub SongStatus_ReadsStateTitleSingerReasonAndImage()
        Dim boxes = App.Run(Sub(f) Setup(f, f.TabPage_sorry, f.RadioButton_sorry_title, "桜"))
        ' The title radio button sends searchKbn=1 with an empty statusKbn, and every result comes
        ' on one page.
        Assert.Equal({"http://joysound.com/ex/utasuki/request/sorry.htm?sortkey=3&offset=0&searchKbn=1&searchKeyword=%e6%a1%9c&statusKbn="}, Urls())
        Dim expected = Songs.Where(Function(s) s(TITLE).Contains("桜")).Select(Function(s) String.Join("|", s(STATE), s(TITLE), s(SINGER), s(REASON), s(STATE_IMG)))
        Assert.Equal(expected, Items().Select(Function(it) String.Join("|", it.state, it.title, it.singer, it.reason, it.state_img)))
        ' The CSV keeps only the first four fields, in the order of the sorry CSV template checked
        ' at start-up; the image is left out.
        Assert.Equal(expected.Select(Function(e) String.Join(",", e.Split("|"c).Take(4))), OutputLines("csv"))
    End Sub

    <Fact>
    Public Sub Ranking_ReadsEachSongNumber()
        Dim ranked = Songs.Where(Function(s) s(SONG_NO) <> "").Take(2).ToList
        Dim boxes = App.Run(Sub(f) Setup(f, f.TabPage_ranking, f.RadioButton_ranking_songno, ranked(0)(SONG_NO) & vbCrLf & ranked(1)(SONG_NO)))
        Assert.Equal({"2件"}, boxes)
        Assert.Equal(2, Urls().Count)
        Assert.Equal(ranked.Select(Function(s) String.Join("|", s(TITLE), s(SINGER), s(SONG_NO), s(PARTICIPANTS), s(AVG_POINT))),
                     Items().Select(Function(it) String.Join("|", it.title, it.singer, it.song_num, it.num_participants, it.avg_point)))
    End Sub

    <Fact>
    Public Sub Stop_WritesTheRowsGatheredSoFar()
        Dim f As Form1 = App.Form()
        Dim boxes = App.Run(Sub(x) Setup(x, x.TabPage_entry, x.RadioButton_entry_all, ""),
                            Sub() f.BeginInvoke(Sub() f.Button_stop.PerformClick()))
        Assert.Equal({"20件"}, boxes)
        Assert.Single(Urls())
        Assert.False(OnUi(Function() f.Timer1.Enabled))
        Assert.Equal(20, OutputLines("txt").Length)
    End Sub

    <Fact>
    Public Sub OutputSettings_OkAppliesCancelDropsAndReopensOnLastTab()
        Dim f As Form1 = App.Form()
        ' The template is shared by every later run, so the finally block puts it back even when
        ' an assertion fails.
        Dim original As String = Output.outFormat.csv.entry.b
        Try
            OnUi(Function()
                     f.Button_out.PerformClick()
                     Dim d As Form_out = TelmeRix.My.MyProject.Forms.Form_out
                     d.tBox_entry_csv.Text = "@@reqID@@;@@title@@"
                     d.TabControl1.SelectedIndex = 2
                     d.Button_ok.PerformClick()
                     Return True
                 End Function)
            App.Run(Sub(x)
                        Setup(x, x.TabPage_entry, x.RadioButton_entry_range, "")
                        x.TextBox_entry_range_from.Text = "1"
                        x.TextBox_entry_range_to.Text = "20"
                    End Sub)
            ' With the template @@reqID@@;@@title@@, the first line must hold the first song's
            ' request number, a semicolon, and then its title.
            Assert.Equal(Songs(0)(REQUEST_NO) & ";" & Songs(0)(TITLE), OutputLines("csv")(0))
            Dim reopened As Integer = OnUi(Function()
                                               f.Button_out.PerformClick()
                                               Dim d As Form_out = TelmeRix.My.MyProject.Forms.Form_out
                                               d.tBox_entry_csv.Text = "dropped"
                                               d.Button_ng.PerformClick()
                                               Return d.TabControl1.SelectedIndex
                                           End Function)
            Assert.Equal(2, reopened)
            Assert.Equal("@@reqID@@;@@title@@", Output.outFormat.csv.entry.b)
        Finally
            Output.outFormat.csv.entry.setValB(original)
        End Try
    End Sub
End Class
