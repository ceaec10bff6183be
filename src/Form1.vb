''' <summary>
''' Runs a step-by-step job from a Windows form: the user's tab and radio-button choices are copied
''' into an optionTarget, which is passed to Main.init when Execute is pressed. A 500 ms timer then
''' checks a stopwatch and calls Main.get_next_url roughly every three seconds until it returns
''' False or Stop is pressed. The finished routine then stops both timers, clears Main.working,
''' writes Main.it_list through Main.writeInfo and logs the end time.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Holds the search settings for one run; setOptions refills it from the form before each run,
    ''' and the same instance is handed to Main.init.
    ''' </summary>
    Public Class optionTarget
        Public Enum TARGET_PAGE
            entry
            newentry
            sorry
            wlist
            ranking
        End Enum
        Public Enum SEARCH_MODE
            title
            singer
            all
            range
            latest

        End Enum
        Public targetPage As TARGET_PAGE
        ''' <summary>
        ''' setOptions only overwrites this when a matching radio button is checked, so otherwise
        ''' the previous run's mode is kept.
        ''' </summary>
        Public searchMode As SEARCH_MODE
        ''' <summary>
        ''' The range bounds are only written in range mode; in other modes they keep their earlier
        ''' values.
        ''' </summary>
        Public rangeFrom As Integer
        Public rangeTo As Integer
        Public entryDate As Date
        Public Function getTargetPage() As TARGET_PAGE
            Return Me.targetPage
        End Function
        Public Function getSearchMode() As SEARCH_MODE
            Return Me.searchMode
        End Function
        Public Function getRangeFrom() As Integer
            Return Me.rangeFrom
        End Function
        Public Function getRangeTo() As Integer
            Return Me.rangeTo
        End Function
        Public Function isAll() As Boolean
            Return Me.searchMode = SEARCH_MODE.all
        End Function
        Public Function isAllOrRange() As Boolean
            If Me.searchMode = SEARCH_MODE.all OrElse Me.searchMode = SEARCH_MODE.range Then
                Return True
            End If
            Return False
        End Function
        Public Function isTitleOrSinger() As Boolean
            If Me.searchMode = SEARCH_MODE.singer OrElse Me.searchMode = SEARCH_MODE.title Then
                Return True
            End If
            Return False

        End Function
        ''' <summary>
        ''' Reads the selected tab of the default Form1 instance and picks the page and mode from
        ''' that tab's radio buttons; the newentry and wlist pages and the latest mode are never
        ''' chosen here.
        ''' </summary>
        Public Sub setOptions()
            Dim tp As TabPage = Form1.TabControl_targetPage.SelectedTab
            With Form1
                If tp.Name = .TabPage_entry.Name Then
                    Me.targetPage = TARGET_PAGE.entry
                    If .RadioButton_entry_author.Checked Then
                        Me.searchMode = SEARCH_MODE.singer
                    ElseIf .RadioButton_entry_title.Checked Then
                        Me.searchMode = SEARCH_MODE.title
                    ElseIf .RadioButton_entry_range.Checked Then
                        Me.searchMode = SEARCH_MODE.range
                        ' Val reads the leading number, so "12abc" gives 12 and empty or
                        ' non-numeric text gives 0.
                        Me.rangeFrom = Val(.TextBox_entry_range_from.Text)
                        Me.rangeTo = Val(.TextBox_entry_range_to.Text)
                    ElseIf .RadioButton_entry_all.Checked Then
                        Me.searchMode = SEARCH_MODE.all
                    End If
                ElseIf tp.Name = .TabPage_sorry.Name Then
                    Me.targetPage = TARGET_PAGE.sorry
                    If .RadioButton_sorry_author.Checked Then
                        Me.searchMode = SEARCH_MODE.singer
                    ElseIf .RadioButton_sorry_title.Checked Then
                        Me.searchMode = SEARCH_MODE.title
                    ElseIf .RadioButton_sorry_range.Checked Then
                        Me.searchMode = SEARCH_MODE.range
                        Me.rangeFrom = Val(.TextBox_sorry_range_from.Text)
                        Me.rangeTo = Val(.TextBox_sorry_range_to.Text)
                    ElseIf .RadioButton_sorry_all.Checked Then
                        Me.searchMode = SEARCH_MODE.all
                    End If
                ElseIf tp.Name = .TabPage_ranking.Name Then
                    ' On the ranking tab, title mode is set only when the song-number button is
                    ' checked; otherwise searchMode is left unchanged.
                    Me.targetPage = TARGET_PAGE.ranking
                    If .RadioButton_ranking_songno.Checked Then
                        Me.searchMode = SEARCH_MODE.title
                    End If
                End If
            End With

        End Sub
    End Class
    Public time_limiter As Stopwatch
    Public optTarget As New optionTarget()
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The timer polls twice a second, so calls come about 3 to 3.5 seconds apart.
        Me.Timer1.Interval = 500
        Me.time_limiter = New Stopwatch
        Form_out.setVals(outFormat)

    End Sub

    Private Sub Button_exec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_exec.Click
        ' Options are captured and Main is initialised before the timer and stopwatch start, so
        ' the first call comes about three seconds after the click.
        Me.Button_exec.Enabled = False
        Me.Button_stop.Enabled = True
        optTarget.setOptions()
        Main.init(Me.optTarget)
        Me.TextBox_log.AppendText("--- start " & Date.Now.ToString & vbCrLf)
        Me.Timer1.Enabled = True
        Me.time_limiter.Reset()
        Me.time_limiter.Start()

    End Sub
    Private Sub finished()
        Me.time_limiter.Stop()
        Me.time_limiter.Reset()
        Main.working = False
        Me.Timer1.Enabled = False
        Me.Button_exec.Enabled = True
        Me.Button_stop.Enabled = False
        Main.writeInfo(Main.it_list)
        Me.TextBox_log.AppendText("--- end " & Date.Now.ToString & vbCrLf)
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Seconds is only the seconds part of the elapsed time, but the stopwatch restarts after
        ' every call, so it is compared against the three-second wait.
        If time_limiter.Elapsed.Seconds >= 3 Then
            time_limiter.Stop()
            time_limiter.Reset()
            ' The timer and stopwatch stay stopped during the call, and the stopwatch restarts
            ' when it returns, so the next wait is counted from the end of the call.
            Me.Timer1.Enabled = False
            Dim x As Boolean = Main.get_next_url()
            time_limiter.Start()
            Timer1.Enabled = True
            If x = False Then
                finished()
            End If
        End If
    End Sub

    Private Sub Button_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_stop.Click
        ' An enabled timer means a run is in progress, so this guard stops finished from running a
        ' second time after the run has ended.
        If Timer1.Enabled Then
            finished()

        End If
    End Sub

    Private Sub Button_out_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_out.Click
        Form_out.Show()
    End Sub
End Class
