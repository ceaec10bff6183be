''' <summary>
''' The rules that the jobs rest on: the count line, the keyword list, the range start, the
''' placeholders, and the errors that end a walk.
''' </summary>
Public Class RuleTests
    <Fact>
    Public Sub CountLine_GivesTotalFirstAndLastRow_OrLeavesTheCounts()
        Dim total, from, [to] As Integer
        Parse.getPageNums("<td class=""count""><span class=""b"">該当：45曲</span>（21-40曲表示）</td>", total, from, [to])
        Assert.Equal({45, 21, 40}, {total, from, [to]})
        ' The variables still hold 21 and 40 from the first call, so this check rests on total
        ' staying at the -1 put in here when the line has no 該当 span.
        total = -1
        Parse.getPageNums("<td>45曲 (21-40)</td>", total, from, [to])
        Assert.Equal({-1, 21, 40}, {total, from, [to]})
    End Sub

    <Fact>
    Public Sub KeywordList_SkipsBlankLinesAndKeepsWhitespaceOnes()
        Dim q As New Queue(Of String)
        ' Both CRLF and bare LF end a line. The empty line is dropped, while the line of two
        ' spaces is kept as a keyword.
        Parse.split_lines("初音" & vbCrLf & vbCrLf & "  " & vbLf & "曲名 桜" & vbCrLf, q)
        Assert.Equal({"初音", "  ", "曲名 桜"}, q)
    End Sub

    <Fact>
    Public Sub RangeStart_IsOneBasedAndRangeToEndsTheWalk()
        Dim f As Form1 = App.Form()
        ' This runs one step of the walk by hand on the form's thread. It returns whether more
        ' pages follow, the first item's title, and the third line from the end of the log, where
        ' the URL is expected.
        Dim fetch = Function(from As String) OnUi(Function()
                                                      Setup(f, f.TabPage_sorry, f.RadioButton_sorry_range, "")
                                                      f.TextBox_sorry_range_from.Text = from
                                                      f.TextBox_sorry_range_to.Text = "40"
                                                      f.optTarget.setOptions()
                                                      Main.init(f.optTarget)
                                                      Dim more As Boolean = Main.get_next_url_main()
                                                      Return {more.ToString, Main.it_list(0).title, f.TextBox_log.Lines(f.TextBox_log.Lines.Length - 3)}
                                                  End Function)
        ' A start of 21 asks for offset 20, and that page's rows 21 to 40 reach the end of the
        ' range, so no further page is due.
        Assert.Equal({"False", Songs(20)(TITLE), "http://joysound.com/ex/utasuki/request/sorry.htm?sortkey=3&offset=20&searchKbn=&searchKeyword=&statusKbn="}, fetch("21"))
        ' A start of 0 asks for offset 0, the same offset as a start of 1, and rows 1 to 20 fall
        ' short of 40, so the walk goes on.
        Assert.Equal({"True", Songs(0)(TITLE), "http://joysound.com/ex/utasuki/request/sorry.htm?sortkey=3&offset=0&searchKbn=&searchKeyword=&statusKbn="}, fetch("0"))
    End Sub

    <Fact>
    Public Sub Replace_DropsUnsetFieldsAndAlternatesOddEven()
        Dim it As New Parse.item With {.title = "T"}
        ' A field that was never set comes out empty. @@count@@ is the number passed in, and
        ' @@oe@@ follows its parity.
        Assert.Equal("T||odd|1", it.replace("@@title@@|@@reason@@|@@oe@@|@@count@@", 1))
        Assert.Equal("T||even|2", it.replace("@@title@@|@@reason@@|@@oe@@|@@count@@", 2))
        Assert.Null(it.replace(Nothing, 1))
    End Sub

    <Fact>
    Public Sub FailedPage_EndsTheWalkAndWritesWhatItHas()
        Dim site As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Try
            Dim boxes = App.Run(Sub(f) Setup(f, f.TabPage_entry, f.RadioButton_entry_all, ""),
                                Sub() Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & FreePort()))
            Assert.Equal(2, boxes.Count)
            Assert.StartsWith("Web access error! [http://joysound.com/ex/utasuki/request/entry.htm?sortkey=8&offset=20]", boxes(0))
            Assert.Equal("20件", boxes(1))
            Assert.Equal(20, OutputLines("txt").Length)
        Finally
            Net.WebRequest.DefaultWebProxy = site
        End Try
    End Sub

    <Fact>
    Public Sub EmptyKeywordList_EndsASearchWithAnError()
        ' The list holds only a blank line, which split_lines drops. The search then has no
        ' keyword, and the run is expected to report an error box and then 0件.
        Dim boxes = App.Run(Sub(f) Setup(f, f.TabPage_entry, f.RadioButton_entry_title, vbCrLf))
        Assert.Equal(2, boxes.Count)
        Assert.StartsWith("Web access error!", boxes(0))
        Assert.Equal("0件", boxes(1))
    End Sub
End Class
