<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_out
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_out))
        Me.tBox_sorry_htmlbody = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tBox_sorry_htmlhead = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage_entry = New System.Windows.Forms.TabPage()
        Me.tBox_entry_tab = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tBox_entry_csv = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tBox_entry_htmlfoot = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tBox_entry_htmlhead = New System.Windows.Forms.TextBox()
        Me.tBox_entry_htmlbody = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage_sorry = New System.Windows.Forms.TabPage()
        Me.tBox_sorry_tab = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tBox_sorry_csv = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tBox_sorry_htmlfoot = New System.Windows.Forms.TextBox()
        Me.Button_ok = New System.Windows.Forms.Button()
        Me.Button_ng = New System.Windows.Forms.Button()
        Me.TabPage_ranking = New System.Windows.Forms.TabPage()
        Me.tBox_ranking_tab = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tBox_ranking_csv = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tBox_ranking_htmlfoot = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tBox_ranking_htmlhead = New System.Windows.Forms.TextBox()
        Me.tBox_ranking_htmlbody = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage_entry.SuspendLayout()
        Me.TabPage_sorry.SuspendLayout()
        Me.TabPage_ranking.SuspendLayout()
        Me.SuspendLayout()
        '
        'tBox_sorry_htmlbody
        '
        Me.tBox_sorry_htmlbody.AcceptsReturn = True
        Me.tBox_sorry_htmlbody.AcceptsTab = True
        Me.tBox_sorry_htmlbody.Location = New System.Drawing.Point(6, 188)
        Me.tBox_sorry_htmlbody.Multiline = True
        Me.tBox_sorry_htmlbody.Name = "tBox_sorry_htmlbody"
        Me.tBox_sorry_htmlbody.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_sorry_htmlbody.Size = New System.Drawing.Size(659, 122)
        Me.tBox_sorry_htmlbody.TabIndex = 3
        Me.tBox_sorry_htmlbody.Text = resources.GetString("tBox_sorry_htmlbody.Text")
        Me.tBox_sorry_htmlbody.WordWrap = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 173)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "HTML body"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "HTML header"
        '
        'tBox_sorry_htmlhead
        '
        Me.tBox_sorry_htmlhead.AcceptsReturn = True
        Me.tBox_sorry_htmlhead.AcceptsTab = True
        Me.tBox_sorry_htmlhead.Location = New System.Drawing.Point(6, 18)
        Me.tBox_sorry_htmlhead.Multiline = True
        Me.tBox_sorry_htmlhead.Name = "tBox_sorry_htmlhead"
        Me.tBox_sorry_htmlhead.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_sorry_htmlhead.Size = New System.Drawing.Size(659, 143)
        Me.tBox_sorry_htmlhead.TabIndex = 1
        Me.tBox_sorry_htmlhead.Text = resources.GetString("tBox_sorry_htmlhead.Text")
        Me.tBox_sorry_htmlhead.WordWrap = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 322)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "HTML footer"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage_entry)
        Me.TabControl1.Controls.Add(Me.TabPage_sorry)
        Me.TabControl1.Controls.Add(Me.TabPage_ranking)
        Me.TabControl1.Location = New System.Drawing.Point(13, 13)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(679, 611)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage_entry
        '
        Me.TabPage_entry.Controls.Add(Me.tBox_entry_tab)
        Me.TabPage_entry.Controls.Add(Me.Label6)
        Me.TabPage_entry.Controls.Add(Me.tBox_entry_csv)
        Me.TabPage_entry.Controls.Add(Me.Label7)
        Me.TabPage_entry.Controls.Add(Me.tBox_entry_htmlfoot)
        Me.TabPage_entry.Controls.Add(Me.Label8)
        Me.TabPage_entry.Controls.Add(Me.Label9)
        Me.TabPage_entry.Controls.Add(Me.tBox_entry_htmlhead)
        Me.TabPage_entry.Controls.Add(Me.tBox_entry_htmlbody)
        Me.TabPage_entry.Controls.Add(Me.Label10)
        Me.TabPage_entry.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_entry.Name = "TabPage_entry"
        Me.TabPage_entry.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_entry.Size = New System.Drawing.Size(671, 585)
        Me.TabPage_entry.TabIndex = 0
        Me.TabPage_entry.Text = "エントリー曲一覧"
        Me.TabPage_entry.UseVisualStyleBackColor = True
        '
        'tBox_entry_tab
        '
        Me.tBox_entry_tab.AcceptsReturn = True
        Me.tBox_entry_tab.AcceptsTab = True
        Me.tBox_entry_tab.Location = New System.Drawing.Point(3, 512)
        Me.tBox_entry_tab.Multiline = True
        Me.tBox_entry_tab.Name = "tBox_entry_tab"
        Me.tBox_entry_tab.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_entry_tab.Size = New System.Drawing.Size(659, 53)
        Me.tBox_entry_tab.TabIndex = 9
        Me.tBox_entry_tab.Text = "@@title@@" & Global.Microsoft.VisualBasic.ChrW(9) & "@@singer@@" & Global.Microsoft.VisualBasic.ChrW(9) & "@@rank@@" & Global.Microsoft.VisualBasic.ChrW(9) & "@@vote@@"
        Me.tBox_entry_tab.WordWrap = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 497)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 12)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Tab"
        '
        'tBox_entry_csv
        '
        Me.tBox_entry_csv.AcceptsReturn = True
        Me.tBox_entry_csv.AcceptsTab = True
        Me.tBox_entry_csv.Location = New System.Drawing.Point(3, 432)
        Me.tBox_entry_csv.Multiline = True
        Me.tBox_entry_csv.Name = "tBox_entry_csv"
        Me.tBox_entry_csv.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_entry_csv.Size = New System.Drawing.Size(659, 53)
        Me.tBox_entry_csv.TabIndex = 7
        Me.tBox_entry_csv.Text = "@@title@@,@@singer@@,@@rank@@,@@vote@@"
        Me.tBox_entry_csv.WordWrap = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 417)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 12)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "CSV"
        '
        'tBox_entry_htmlfoot
        '
        Me.tBox_entry_htmlfoot.AcceptsReturn = True
        Me.tBox_entry_htmlfoot.AcceptsTab = True
        Me.tBox_entry_htmlfoot.Location = New System.Drawing.Point(3, 337)
        Me.tBox_entry_htmlfoot.Multiline = True
        Me.tBox_entry_htmlfoot.Name = "tBox_entry_htmlfoot"
        Me.tBox_entry_htmlfoot.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_entry_htmlfoot.Size = New System.Drawing.Size(659, 68)
        Me.tBox_entry_htmlfoot.TabIndex = 5
        Me.tBox_entry_htmlfoot.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</tbody>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</body>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.tBox_entry_htmlfoot.WordWrap = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "HTML header"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 322)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 12)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "HTML footer"
        '
        'tBox_entry_htmlhead
        '
        Me.tBox_entry_htmlhead.AcceptsReturn = True
        Me.tBox_entry_htmlhead.AcceptsTab = True
        Me.tBox_entry_htmlhead.Location = New System.Drawing.Point(6, 18)
        Me.tBox_entry_htmlhead.Multiline = True
        Me.tBox_entry_htmlhead.Name = "tBox_entry_htmlhead"
        Me.tBox_entry_htmlhead.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_entry_htmlhead.Size = New System.Drawing.Size(659, 143)
        Me.tBox_entry_htmlhead.TabIndex = 1
        Me.tBox_entry_htmlhead.Text = resources.GetString("tBox_entry_htmlhead.Text")
        Me.tBox_entry_htmlhead.WordWrap = False
        '
        'tBox_entry_htmlbody
        '
        Me.tBox_entry_htmlbody.AcceptsReturn = True
        Me.tBox_entry_htmlbody.AcceptsTab = True
        Me.tBox_entry_htmlbody.Location = New System.Drawing.Point(6, 188)
        Me.tBox_entry_htmlbody.Multiline = True
        Me.tBox_entry_htmlbody.Name = "tBox_entry_htmlbody"
        Me.tBox_entry_htmlbody.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_entry_htmlbody.Size = New System.Drawing.Size(659, 122)
        Me.tBox_entry_htmlbody.TabIndex = 3
        Me.tBox_entry_htmlbody.Text = resources.GetString("tBox_entry_htmlbody.Text")
        Me.tBox_entry_htmlbody.WordWrap = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 173)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 12)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "HTML body"
        '
        'TabPage_sorry
        '
        Me.TabPage_sorry.Controls.Add(Me.tBox_sorry_tab)
        Me.TabPage_sorry.Controls.Add(Me.Label5)
        Me.TabPage_sorry.Controls.Add(Me.tBox_sorry_csv)
        Me.TabPage_sorry.Controls.Add(Me.Label4)
        Me.TabPage_sorry.Controls.Add(Me.tBox_sorry_htmlfoot)
        Me.TabPage_sorry.Controls.Add(Me.Label2)
        Me.TabPage_sorry.Controls.Add(Me.Label3)
        Me.TabPage_sorry.Controls.Add(Me.tBox_sorry_htmlhead)
        Me.TabPage_sorry.Controls.Add(Me.tBox_sorry_htmlbody)
        Me.TabPage_sorry.Controls.Add(Me.Label1)
        Me.TabPage_sorry.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_sorry.Name = "TabPage_sorry"
        Me.TabPage_sorry.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_sorry.Size = New System.Drawing.Size(671, 585)
        Me.TabPage_sorry.TabIndex = 1
        Me.TabPage_sorry.Text = "曲の対応状況を確認"
        Me.TabPage_sorry.UseVisualStyleBackColor = True
        '
        'tBox_sorry_tab
        '
        Me.tBox_sorry_tab.AcceptsReturn = True
        Me.tBox_sorry_tab.AcceptsTab = True
        Me.tBox_sorry_tab.Location = New System.Drawing.Point(3, 512)
        Me.tBox_sorry_tab.Multiline = True
        Me.tBox_sorry_tab.Name = "tBox_sorry_tab"
        Me.tBox_sorry_tab.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_sorry_tab.Size = New System.Drawing.Size(659, 53)
        Me.tBox_sorry_tab.TabIndex = 9
        Me.tBox_sorry_tab.Text = "@@state@@" & Global.Microsoft.VisualBasic.ChrW(9) & "@@title@@" & Global.Microsoft.VisualBasic.ChrW(9) & "@@singer@@" & Global.Microsoft.VisualBasic.ChrW(9) & "@@reason@@"
        Me.tBox_sorry_tab.WordWrap = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 497)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Tab"
        '
        'tBox_sorry_csv
        '
        Me.tBox_sorry_csv.AcceptsReturn = True
        Me.tBox_sorry_csv.AcceptsTab = True
        Me.tBox_sorry_csv.Location = New System.Drawing.Point(3, 432)
        Me.tBox_sorry_csv.Multiline = True
        Me.tBox_sorry_csv.Name = "tBox_sorry_csv"
        Me.tBox_sorry_csv.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_sorry_csv.Size = New System.Drawing.Size(659, 53)
        Me.tBox_sorry_csv.TabIndex = 7
        Me.tBox_sorry_csv.Text = "@@state@@,@@title@@,@@singer@@,@@reason@@"
        Me.tBox_sorry_csv.WordWrap = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 417)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "CSV"
        '
        'tBox_sorry_htmlfoot
        '
        Me.tBox_sorry_htmlfoot.AcceptsReturn = True
        Me.tBox_sorry_htmlfoot.AcceptsTab = True
        Me.tBox_sorry_htmlfoot.Location = New System.Drawing.Point(3, 337)
        Me.tBox_sorry_htmlfoot.Multiline = True
        Me.tBox_sorry_htmlfoot.Name = "tBox_sorry_htmlfoot"
        Me.tBox_sorry_htmlfoot.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_sorry_htmlfoot.Size = New System.Drawing.Size(659, 68)
        Me.tBox_sorry_htmlfoot.TabIndex = 5
        Me.tBox_sorry_htmlfoot.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</tbody>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</body>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.tBox_sorry_htmlfoot.WordWrap = False
        '
        'Button_ok
        '
        Me.Button_ok.Location = New System.Drawing.Point(12, 641)
        Me.Button_ok.Name = "Button_ok"
        Me.Button_ok.Size = New System.Drawing.Size(75, 23)
        Me.Button_ok.TabIndex = 0
        Me.Button_ok.Text = "OK"
        Me.Button_ok.UseVisualStyleBackColor = True
        '
        'Button_ng
        '
        Me.Button_ng.Location = New System.Drawing.Point(93, 641)
        Me.Button_ng.Name = "Button_ng"
        Me.Button_ng.Size = New System.Drawing.Size(75, 23)
        Me.Button_ng.TabIndex = 1
        Me.Button_ng.Text = "Cancel"
        Me.Button_ng.UseVisualStyleBackColor = True
        '
        'TabPage_ranking
        '
        Me.TabPage_ranking.Controls.Add(Me.tBox_ranking_tab)
        Me.TabPage_ranking.Controls.Add(Me.Label11)
        Me.TabPage_ranking.Controls.Add(Me.tBox_ranking_csv)
        Me.TabPage_ranking.Controls.Add(Me.Label12)
        Me.TabPage_ranking.Controls.Add(Me.tBox_ranking_htmlfoot)
        Me.TabPage_ranking.Controls.Add(Me.Label13)
        Me.TabPage_ranking.Controls.Add(Me.Label14)
        Me.TabPage_ranking.Controls.Add(Me.tBox_ranking_htmlhead)
        Me.TabPage_ranking.Controls.Add(Me.tBox_ranking_htmlbody)
        Me.TabPage_ranking.Controls.Add(Me.Label15)
        Me.TabPage_ranking.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_ranking.Name = "TabPage_ranking"
        Me.TabPage_ranking.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_ranking.Size = New System.Drawing.Size(671, 585)
        Me.TabPage_ranking.TabIndex = 2
        Me.TabPage_ranking.Text = "ランキング"
        Me.TabPage_ranking.UseVisualStyleBackColor = True
        '
        'tBox_ranking_tab
        '
        Me.tBox_ranking_tab.AcceptsReturn = True
        Me.tBox_ranking_tab.AcceptsTab = True
        Me.tBox_ranking_tab.Location = New System.Drawing.Point(3, 512)
        Me.tBox_ranking_tab.Multiline = True
        Me.tBox_ranking_tab.Name = "tBox_ranking_tab"
        Me.tBox_ranking_tab.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_ranking_tab.Size = New System.Drawing.Size(659, 53)
        Me.tBox_ranking_tab.TabIndex = 19
        Me.tBox_ranking_tab.Text = "@@song_num@@" & Global.Microsoft.VisualBasic.ChrW(9) & "@@title@@" & Global.Microsoft.VisualBasic.ChrW(9) & "@@singer@@" & Global.Microsoft.VisualBasic.ChrW(9) & "@@reason@@" & Global.Microsoft.VisualBasic.ChrW(9) & "@@num_participants@@" & Global.Microsoft.VisualBasic.ChrW(9) & "@@avg_point@@"
        Me.tBox_ranking_tab.WordWrap = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 497)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 12)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Tab"
        '
        'tBox_ranking_csv
        '
        Me.tBox_ranking_csv.AcceptsReturn = True
        Me.tBox_ranking_csv.AcceptsTab = True
        Me.tBox_ranking_csv.Location = New System.Drawing.Point(3, 432)
        Me.tBox_ranking_csv.Multiline = True
        Me.tBox_ranking_csv.Name = "tBox_ranking_csv"
        Me.tBox_ranking_csv.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_ranking_csv.Size = New System.Drawing.Size(659, 53)
        Me.tBox_ranking_csv.TabIndex = 17
        Me.tBox_ranking_csv.Text = "@@song_num@@,@@title@@,@@singer@@,@@num_participants@@,@@avg_point@@"
        Me.tBox_ranking_csv.WordWrap = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 417)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 12)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "CSV"
        '
        'tBox_ranking_htmlfoot
        '
        Me.tBox_ranking_htmlfoot.AcceptsReturn = True
        Me.tBox_ranking_htmlfoot.AcceptsTab = True
        Me.tBox_ranking_htmlfoot.Location = New System.Drawing.Point(3, 337)
        Me.tBox_ranking_htmlfoot.Multiline = True
        Me.tBox_ranking_htmlfoot.Name = "tBox_ranking_htmlfoot"
        Me.tBox_ranking_htmlfoot.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_ranking_htmlfoot.Size = New System.Drawing.Size(659, 68)
        Me.tBox_ranking_htmlfoot.TabIndex = 15
        Me.tBox_ranking_htmlfoot.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</tbody>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</body>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.tBox_ranking_htmlfoot.WordWrap = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 12)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "HTML header"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 322)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 12)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "HTML footer"
        '
        'tBox_ranking_htmlhead
        '
        Me.tBox_ranking_htmlhead.AcceptsReturn = True
        Me.tBox_ranking_htmlhead.AcceptsTab = True
        Me.tBox_ranking_htmlhead.Location = New System.Drawing.Point(6, 18)
        Me.tBox_ranking_htmlhead.Multiline = True
        Me.tBox_ranking_htmlhead.Name = "tBox_ranking_htmlhead"
        Me.tBox_ranking_htmlhead.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_ranking_htmlhead.Size = New System.Drawing.Size(659, 143)
        Me.tBox_ranking_htmlhead.TabIndex = 11
        Me.tBox_ranking_htmlhead.Text = resources.GetString("tBox_ranking_htmlhead.Text")
        Me.tBox_ranking_htmlhead.WordWrap = False
        '
        'tBox_ranking_htmlbody
        '
        Me.tBox_ranking_htmlbody.AcceptsReturn = True
        Me.tBox_ranking_htmlbody.AcceptsTab = True
        Me.tBox_ranking_htmlbody.Location = New System.Drawing.Point(6, 188)
        Me.tBox_ranking_htmlbody.Multiline = True
        Me.tBox_ranking_htmlbody.Name = "tBox_ranking_htmlbody"
        Me.tBox_ranking_htmlbody.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBox_ranking_htmlbody.Size = New System.Drawing.Size(659, 122)
        Me.tBox_ranking_htmlbody.TabIndex = 13
        Me.tBox_ranking_htmlbody.Text = resources.GetString("tBox_ranking_htmlbody.Text")
        Me.tBox_ranking_htmlbody.WordWrap = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 173)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 12)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "HTML body"
        '
        'Form_out
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 687)
        Me.Controls.Add(Me.Button_ng)
        Me.Controls.Add(Me.Button_ok)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_out"
        Me.Text = "出力設定"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_entry.ResumeLayout(False)
        Me.TabPage_entry.PerformLayout()
        Me.TabPage_sorry.ResumeLayout(False)
        Me.TabPage_sorry.PerformLayout()
        Me.TabPage_ranking.ResumeLayout(False)
        Me.TabPage_ranking.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tBox_sorry_htmlbody As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tBox_sorry_htmlhead As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_entry As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_sorry As System.Windows.Forms.TabPage
    Friend WithEvents tBox_sorry_htmlfoot As System.Windows.Forms.TextBox
    Friend WithEvents tBox_sorry_csv As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button_ok As System.Windows.Forms.Button
    Friend WithEvents Button_ng As System.Windows.Forms.Button
    Friend WithEvents tBox_sorry_tab As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tBox_entry_tab As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tBox_entry_csv As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tBox_entry_htmlfoot As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tBox_entry_htmlhead As System.Windows.Forms.TextBox
    Friend WithEvents tBox_entry_htmlbody As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TabPage_ranking As System.Windows.Forms.TabPage
    Friend WithEvents tBox_ranking_tab As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tBox_ranking_csv As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tBox_ranking_htmlfoot As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tBox_ranking_htmlhead As System.Windows.Forms.TextBox
    Friend WithEvents tBox_ranking_htmlbody As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
