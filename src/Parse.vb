' Turns fetched HTML into item records, and item records into output text. get_info splits a page
' into row blocks (table rows, or ranking blocks) and passes each to item.set_params, which picks
' the field regexes for the current target page; getPageNums reads the total and the displayed
' range. For output, getOutStrH and getOutStrF pick the header and footer, and item.getOutStrB
' fills the row template's @@name@@ placeholders. split_lines, regMatchG1 and regIsMatch are regex
' helpers that Main uses for keyword handling.
Imports System.Text.RegularExpressions

Module Parse
    ''' <summary>
    ''' Returns the header of the given format for the current target page, or Nothing for any other
    ''' page type.
    ''' </summary>
    Public Function getOutStrH(ByVal fileType As Output.outputFormat.outs) As String
        Select Case Main.optT.targetPage
            Case Form1.optionTarget.TARGET_PAGE.entry
                Return fileType.entry.h
            Case Form1.optionTarget.TARGET_PAGE.sorry
                Return fileType.sorry.h
            Case Form1.optionTarget.TARGET_PAGE.ranking
                Return fileType.ranking.h
            Case Else
                'nop
        End Select
        Return Nothing
    End Function

    Public Function getOutStrF(ByVal fileType As Output.outputFormat.outs) As String
        Select Case Main.optT.targetPage
            Case Form1.optionTarget.TARGET_PAGE.entry
                Return fileType.entry.f
            Case Form1.optionTarget.TARGET_PAGE.sorry
                Return fileType.sorry.f
            Case Form1.optionTarget.TARGET_PAGE.ranking
                Return fileType.ranking.f
            Case Else
                'nop
        End Select
        Return Nothing
    End Function

    Sub getPageNums(ByRef s As String, ByRef total_count As Integer, ByRef from_count As Integer, ByRef to_count As Integer)
        ' Example: a cell containing "：250曲</span>（21-40曲表示）" gives total 250, from 21 and to 40.
        Dim p As String = "<td.*>.*<span class=""b"">.*：(?<1>\d+)曲</span>（(?<2>\d+)-(?<3>\d+)曲表示）</td>"
        Dim ma As Match = Regex.Match(s, p)
        ' Without a match, the ByRef counts keep the caller's values.
        If ma.Success Then
            total_count = Val(ma.Groups(1).Value)
            from_count = Val(ma.Groups(2).Value)
            to_count = Val(ma.Groups(3).Value)
        End If
    End Sub
    Class item
        Public title, singer, entry_date, rank, vote, state, reason, state_img, reqID As String
        Public avg_point, num_participants, song_num As String
        ''' <summary>
        ''' Returns group 1 of the first match, or Nothing when the pattern does not match.
        ''' </summary>
        Private Function match_g1(ByVal s As String, ByVal re As String) As String
            Dim m As Match = Regex.Match(s, re)
            If (m.Success) Then
                Return m.Groups(1).Value
            End If
            Return Nothing
        End Function
        Public Sub set_params_entry(ByVal s As String)
            ' Title is the text of the first link, with any wrapping tags skipped; singer is taken
            ' the same way from the second link.
            title = match_g1(s, "<a href.*?>(<.*?>)*(?<1>.*?)(</.*?>)*</a>")
            singer = match_g1(s, "<a href.*?>[\s\S]*?<a href.*?>(<.*?>)*(?<1>.*?)(</.*?>)*</a>")
            ' Each extra <td[\s\S]*? skips one cell and . does not cross line breaks, so with one
            ' cell per line rank is the second cell, entry_date the fifth and vote the sixth,
            ' without its 票 suffix.
            rank = match_g1(s, "<td[\s\S]*?<td.*>(?<1>.*?)</td>")
            entry_date = match_g1(s, "<td[\s\S]*?<td[\s\S]*?<td[\s\S]*?<td[\s\S]*?<td.*>(?<1>.*?)</td>")
            vote = match_g1(s, "<td[\s\S]*?<td[\s\S]*?<td[\s\S]*?<td[\s\S]*?<td[\s\S]*?<td.*>(?<1>.*?)票</td>")
            ' reqID is the requestNo value taken from the vote link.
            reqID = match_g1(s, "<a href=""vote/input\.htm.*?requestNo=(?<1>.*?)""")

        End Sub
        Public Sub set_params_sorry(ByVal s As String)
            ' state is the first alt text, title, singer and reason are the second to fourth
            ' cells, and state_img is the path after ../img/.
            state = match_g1(s, "alt=""(?<1>.*?)""")
            title = match_g1(s, "<td[\s\S]*?<td.*>(?<1>.*?)</td>")
            singer = match_g1(s, "<td[\s\S]*?<td[\s\S]*?<td.*>(?<1>.*?)</td>")
            reason = match_g1(s, "<td[\s\S]*?<td[\s\S]*?<td[\s\S]*?<td.*>(?<1>.*?)</td>")
            state_img = match_g1(s, "src=""\.\./img/(?<1>.*?)""")

        End Sub
        Public Sub set_params_ranking(ByVal s As String)
            ' The h3 text before the last full-width slash is the title, with an optional leading
            ' img tag and spaces skipped.
            title = match_g1(s, "<h3>(<img.*?/>)? *(?<1>.*?)／[^／]*?</h3>")
            singer = match_g1(s, "<td class=""artist""><p><a.*?>(?<1>.*?)</a></p>")
            song_num = match_g1(s, "<th.*?>曲番号</th>[\s\S]*?<td.*?>(?<1>.*?)</td>")
            ' Participant count and average point are the numbers in strong tags followed by 人 and
            ' 点 respectively.
            num_participants = match_g1(s, "(?<1>[\d]+)</strong>人")
            avg_point = match_g1(s, "(?<1>[.\d]+)</strong>点")
        End Sub

        Sub set_params(ByVal s As String)
            ' Fields not set for the current page type stay Nothing.
            Select Case Main.optT.targetPage
                Case Form1.optionTarget.TARGET_PAGE.entry
                    set_params_entry(s)
                Case Form1.optionTarget.TARGET_PAGE.sorry
                    set_params_sorry(s)
                Case Form1.optionTarget.TARGET_PAGE.ranking
                    set_params_ranking(s)
                Case Else
            End Select
        End Sub
        Public Function replace(ByVal s As String, ByVal i As Integer) As String
            ' Fields that are Nothing delete their placeholder, since String.Replace with a null
            ' replacement removes the match.
            If s = Nothing Then Return Nothing
            s = s.Replace("@@title@@", title)
            s = s.Replace("@@singer@@", singer)
            s = s.Replace("@@entry_date@@", entry_date)
            s = s.Replace("@@vote@@", vote)
            s = s.Replace("@@rank@@", rank)
            s = s.Replace("@@state@@", state)
            s = s.Replace("@@reason@@", reason)
            s = s.Replace("@@state_img@@", state_img)
            s = s.Replace("@@reqID@@", reqID)
            s = s.Replace("@@count@@", i.ToString)
            ' @@oe@@ alternates per row: row 1 is odd, row 2 even.
            s = s.Replace("@@oe@@", oe(i))
            s = s.Replace("@@avg_point@@", avg_point)
            s = s.Replace("@@num_participants@@", num_participants)
            s = s.Replace("@@song_num@@", song_num)
            Return s
        End Function
        Function getOutStrB(ByVal fileType As Output.outputFormat.outs, ByVal i As Integer) As String
            Select Case Main.optT.targetPage
                Case Form1.optionTarget.TARGET_PAGE.entry
                    Return replace(fileType.entry.b, i)
                Case Form1.optionTarget.TARGET_PAGE.sorry
                    Return replace(fileType.sorry.b, i)
                Case Form1.optionTarget.TARGET_PAGE.ranking
                    Return replace(fileType.ranking.b, i)
                Case Else
            End Select
            Return Nothing
        End Function
        Private Function oe(ByVal i As Integer) As String
            If i Mod 2 = 0 Then Return "even"
            Return "odd"
        End Function
    End Class

    Sub get_info(ByRef s As String, ByRef it_list As List(Of item))
        Dim p As String

        If Form1.optTarget.targetPage = Form1.optionTarget.TARGET_PAGE.ranking Then
            p = "<div class=""musicNameBlock clearfix"">[\s\S]*?<div class=""myranking"">[\s\S]*?</div>"
        Else
            ' Rows have class odd or even, optionally followed by last or Last; each matched block
            ' becomes one item.
            p = "<tr class=""(odd|even)(last|Last)?"">[\s\S]*?</tr>"
        End If
        Dim r As Regex = New Regex(p)
        Dim m As Match = r.Match(s)
        While m.Success
            Dim it As item = New item
            it.set_params(m.Value)
            ' Items are appended, so the caller's list grows across every page fetched.
            it_list.Add(it)
            m = m.NextMatch()

        End While
    End Sub

    Sub split_lines(ByRef s As String, ByRef que As Queue(Of String))
        ' [^\r\n]+ needs at least one character, so blank lines are skipped: "a", an empty line
        ' and "b" queue "a" then "b".
        Dim ma As Match = Regex.Match(s, "[^\r\n]+")
        While ma.Success
            que.Enqueue(ma.Value)
            ma = ma.NextMatch()
        End While
    End Sub

    Function regMatchG1(ByVal s As String, ByVal re As String) As String
        Dim m As Match = Regex.Match(s, re)

        If m.Success Then
            Return m.Groups(1).Value
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' The return type is undeclared, so the Boolean comes back as an Object.
    ''' </summary>
    Function regIsMatch(ByVal s As String, ByVal regx As String)
        Return Regex.IsMatch(s, regx)
    End Function
End Module
