''' <summary>
''' Starts the site's stand-in and then the program, once for all tests: the program runs as its Main
''' runs it (My.Application, with Form1 as main form) on a thread of its own, and the tests reach its
''' form through Invoke, since My.Forms keeps one default instance a thread.
''' </summary>
Module App
    Public ReadOnly Songs As List(Of String()) = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "songs.tsv")).Skip(1).Select(Function(l) l.Split(ControlChars.Tab)).ToList
    Public Const TITLE As Integer = 0, SINGER As Integer = 1, ENTRY_DATE As Integer = 2, VOTE As Integer = 3, REQUEST_NO As Integer = 4,
        STATE As Integer = 5, STATE_IMG As Integer = 6, REASON As Integer = 7, SONG_NO As Integer = 8, PARTICIPANTS As Integer = 9, AVG_POINT As Integer = 10
    Private mainForm As Form1

    Function Form() As Form1
        If mainForm Is Nothing Then
            Dim port As Integer = FreePort()
            JoySite.JoySite.Start(port)
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & port)
            Dim t As New Threading.Thread(Sub() TelmeRix.My.MyProject.Application.Run(New String() {}))
            t.IsBackground = True
            t.Start()
            Dim deadline As Date = Date.Now.AddSeconds(30)
            While Application.OpenForms.Count = 0 OrElse Not Application.OpenForms(0).IsHandleCreated
                If Date.Now > deadline Then Throw New TimeoutException("The main form did not open.")
                Threading.Thread.Sleep(100)
            End While
            mainForm = Application.OpenForms(0)
        End If
        Return mainForm
    End Function

    Function FreePort() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>
    ''' Picks the tab and the mode, and fills the keyword list.
    ''' </summary>
    Sub Setup(ByVal f As Form1, ByVal tab As TabPage, ByVal radio As RadioButton, ByVal list As String)
        f.TabControl_targetPage.SelectedTab = tab
        radio.Checked = True
        f.TextBox_list.Text = list
    End Sub

    Function OnUi(Of T)(ByVal f As Func(Of T)) As T
        Return CType(Form().Invoke(f), T)
    End Function

    ''' <summary>
    ''' Sets the form up, clicks 実行 and waits for the run's end, answering each message box; returns
    ''' the boxes' texts. afterFirstPage runs once the first page's rows are in.
    ''' </summary>
    Function Run(ByVal setup As Action(Of Form1), Optional ByVal afterFirstPage As Action = Nothing) As List(Of String)
        Dim f As Form1 = Form()
        f.Invoke(Sub()
                     setup(f)
                     f.Button_exec.PerformClick()
                 End Sub)
        Dim boxes As New List(Of String)
        Dim deadline As Date = Date.Now.AddMinutes(2)
        Do
            Threading.Thread.Sleep(100)
            If afterFirstPage IsNot Nothing AndAlso OnUi(Function() Main.it_list.Count > 0) Then
                afterFirstPage()
                afterFirstPage = Nothing
            End If
            Dim box As String = OnUi(Function()
                                         Dim b As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType.Name = "MessageBoxForm")
                                         If b Is Nothing Then Return If(f.Button_exec.Enabled, "", Nothing)
                                         b.Close()
                                         Return CStr(b.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(b))
                                     End Function)
            If box Is Nothing Then Continue Do
            If box = "" Then Exit Do
            boxes.Add(box)
        Loop While Date.Now < deadline
        Return boxes
    End Function

    ''' <summary>
    ''' The URLs that the last run logged.
    ''' </summary>
    Function Urls() As List(Of String)
        Dim log As String = OnUi(Function() Form().TextBox_log.Text)
        Return log.Substring(log.LastIndexOf("--- start")).Split({vbCrLf}, StringSplitOptions.None).Where(Function(l) l.StartsWith("http")).ToList
    End Function

    Function Items() As List(Of Parse.item)
        Return OnUi(Function() Main.it_list.ToList)
    End Function

    Function OutputLines(ByVal ext As String) As String()
        Dim enc As Text.Encoding = If(ext = "html", Text.Encoding.UTF8, Text.Encoding.GetEncoding(932))
        Return IO.File.ReadAllLines(IO.Path.Combine(TelmeRix.My.MyProject.Application.Info.DirectoryPath, "mjw_out1." & ext), enc)
    End Function
End Module
