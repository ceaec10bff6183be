<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabPage_entry = New System.Windows.Forms.TabPage()
        Me.RadioButton_entry_all = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_entry_range_to = New System.Windows.Forms.TextBox()
        Me.TextBox_entry_range_from = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton_entry_range = New System.Windows.Forms.RadioButton()
        Me.RadioButton_entry_title = New System.Windows.Forms.RadioButton()
        Me.RadioButton_entry_author = New System.Windows.Forms.RadioButton()
        Me.TextBox_list = New System.Windows.Forms.TextBox()
        Me.Button_exec = New System.Windows.Forms.Button()
        Me.TabControl_targetPage = New System.Windows.Forms.TabControl()
        Me.TabPage_sorry = New System.Windows.Forms.TabPage()
        Me.RadioButton_sorry_all = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_sorry_range_to = New System.Windows.Forms.TextBox()
        Me.TextBox_sorry_range_from = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RadioButton_sorry_range = New System.Windows.Forms.RadioButton()
        Me.RadioButton_sorry_title = New System.Windows.Forms.RadioButton()
        Me.RadioButton_sorry_author = New System.Windows.Forms.RadioButton()
        Me.TabPage_ranking = New System.Windows.Forms.TabPage()
        Me.RadioButton_ranking_songno = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox_log = New System.Windows.Forms.TextBox()
        Me.Button_out = New System.Windows.Forms.Button()
        Me.Button_stop = New System.Windows.Forms.Button()
        Me.Label_list_caption = New System.Windows.Forms.Label()
        Me.TabPage_entry.SuspendLayout()
        Me.TabControl_targetPage.SuspendLayout()
        Me.TabPage_sorry.SuspendLayout()
        Me.TabPage_ranking.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage_entry
        '
        Me.TabPage_entry.Controls.Add(Me.RadioButton_entry_all)
        Me.TabPage_entry.Controls.Add(Me.Label2)
        Me.TabPage_entry.Controls.Add(Me.TextBox_entry_range_to)
        Me.TabPage_entry.Controls.Add(Me.TextBox_entry_range_from)
        Me.TabPage_entry.Controls.Add(Me.Label1)
        Me.TabPage_entry.Controls.Add(Me.RadioButton_entry_range)
        Me.TabPage_entry.Controls.Add(Me.RadioButton_entry_title)
        Me.TabPage_entry.Controls.Add(Me.RadioButton_entry_author)
        Me.TabPage_entry.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_entry.Name = "TabPage_entry"
        Me.TabPage_entry.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_entry.Size = New System.Drawing.Size(349, 196)
        Me.TabPage_entry.TabIndex = 0
        Me.TabPage_entry.Text = "エントリー曲一覧"
        Me.TabPage_entry.UseVisualStyleBackColor = True
        '
        'RadioButton_entry_all
        '
        Me.RadioButton_entry_all.AutoSize = True
        Me.RadioButton_entry_all.Location = New System.Drawing.Point(6, 99)
        Me.RadioButton_entry_all.Name = "RadioButton_entry_all"
        Me.RadioButton_entry_all.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton_entry_all.TabIndex = 3
        Me.RadioButton_entry_all.Text = "全曲取得"
        Me.RadioButton_entry_all.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(162, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "to"
        '
        'TextBox_entry_range_to
        '
        Me.TextBox_entry_range_to.Location = New System.Drawing.Point(183, 74)
        Me.TextBox_entry_range_to.Name = "TextBox_entry_range_to"
        Me.TextBox_entry_range_to.Size = New System.Drawing.Size(84, 19)
        Me.TextBox_entry_range_to.TabIndex = 7
        Me.TextBox_entry_range_to.Text = "60"
        '
        'TextBox_entry_range_from
        '
        Me.TextBox_entry_range_from.Location = New System.Drawing.Point(58, 74)
        Me.TextBox_entry_range_from.Name = "TextBox_entry_range_from"
        Me.TextBox_entry_range_from.Size = New System.Drawing.Size(84, 19)
        Me.TextBox_entry_range_from.TabIndex = 5
        Me.TextBox_entry_range_from.Text = "1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "from"
        '
        'RadioButton_entry_range
        '
        Me.RadioButton_entry_range.AutoSize = True
        Me.RadioButton_entry_range.Checked = True
        Me.RadioButton_entry_range.Location = New System.Drawing.Point(6, 52)
        Me.RadioButton_entry_range.Name = "RadioButton_entry_range"
        Me.RadioButton_entry_range.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton_entry_range.TabIndex = 2
        Me.RadioButton_entry_range.TabStop = True
        Me.RadioButton_entry_range.Text = "曲数範囲指定"
        Me.RadioButton_entry_range.UseVisualStyleBackColor = True
        '
        'RadioButton_entry_title
        '
        Me.RadioButton_entry_title.AutoSize = True
        Me.RadioButton_entry_title.Location = New System.Drawing.Point(6, 29)
        Me.RadioButton_entry_title.Name = "RadioButton_entry_title"
        Me.RadioButton_entry_title.Size = New System.Drawing.Size(195, 16)
        Me.RadioButton_entry_title.TabIndex = 1
        Me.RadioButton_entry_title.Text = "曲名検索(右のテキストボックス使用)"
        Me.RadioButton_entry_title.UseVisualStyleBackColor = True
        '
        'RadioButton_entry_author
        '
        Me.RadioButton_entry_author.AutoSize = True
        Me.RadioButton_entry_author.Location = New System.Drawing.Point(6, 6)
        Me.RadioButton_entry_author.Name = "RadioButton_entry_author"
        Me.RadioButton_entry_author.Size = New System.Drawing.Size(207, 16)
        Me.RadioButton_entry_author.TabIndex = 0
        Me.RadioButton_entry_author.Text = "歌手名検索(右のテキストボックス使用)"
        Me.RadioButton_entry_author.UseVisualStyleBackColor = True
        '
        'TextBox_list
        '
        Me.TextBox_list.AcceptsReturn = True
        Me.TextBox_list.Location = New System.Drawing.Point(375, 33)
        Me.TextBox_list.Multiline = True
        Me.TextBox_list.Name = "TextBox_list"
        Me.TextBox_list.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_list.Size = New System.Drawing.Size(237, 201)
        Me.TextBox_list.TabIndex = 5
        Me.TextBox_list.Text = "初音" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "鏡音" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MEIKO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "KAITO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "がくぽ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.TextBox_list.WordWrap = False
        '
        'Button_exec
        '
        Me.Button_exec.Location = New System.Drawing.Point(12, 373)
        Me.Button_exec.Name = "Button_exec"
        Me.Button_exec.Size = New System.Drawing.Size(75, 23)
        Me.Button_exec.TabIndex = 0
        Me.Button_exec.Text = "実行"
        Me.Button_exec.UseVisualStyleBackColor = True
        '
        'TabControl_targetPage
        '
        Me.TabControl_targetPage.Controls.Add(Me.TabPage_entry)
        Me.TabControl_targetPage.Controls.Add(Me.TabPage_sorry)
        Me.TabControl_targetPage.Controls.Add(Me.TabPage_ranking)
        Me.TabControl_targetPage.Location = New System.Drawing.Point(12, 12)
        Me.TabControl_targetPage.Name = "TabControl_targetPage"
        Me.TabControl_targetPage.SelectedIndex = 0
        Me.TabControl_targetPage.Size = New System.Drawing.Size(357, 222)
        Me.TabControl_targetPage.TabIndex = 3
        '
        'TabPage_sorry
        '
        Me.TabPage_sorry.Controls.Add(Me.RadioButton_sorry_all)
        Me.TabPage_sorry.Controls.Add(Me.Label3)
        Me.TabPage_sorry.Controls.Add(Me.TextBox_sorry_range_to)
        Me.TabPage_sorry.Controls.Add(Me.TextBox_sorry_range_from)
        Me.TabPage_sorry.Controls.Add(Me.Label4)
        Me.TabPage_sorry.Controls.Add(Me.RadioButton_sorry_range)
        Me.TabPage_sorry.Controls.Add(Me.RadioButton_sorry_title)
        Me.TabPage_sorry.Controls.Add(Me.RadioButton_sorry_author)
        Me.TabPage_sorry.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_sorry.Name = "TabPage_sorry"
        Me.TabPage_sorry.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_sorry.Size = New System.Drawing.Size(349, 196)
        Me.TabPage_sorry.TabIndex = 1
        Me.TabPage_sorry.Text = "曲の対応状況を確認"
        Me.TabPage_sorry.UseVisualStyleBackColor = True
        '
        'RadioButton_sorry_all
        '
        Me.RadioButton_sorry_all.AutoSize = True
        Me.RadioButton_sorry_all.Location = New System.Drawing.Point(6, 99)
        Me.RadioButton_sorry_all.Name = "RadioButton_sorry_all"
        Me.RadioButton_sorry_all.Size = New System.Drawing.Size(71, 16)
        Me.RadioButton_sorry_all.TabIndex = 3
        Me.RadioButton_sorry_all.Text = "全曲取得"
        Me.RadioButton_sorry_all.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(162, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "to"
        '
        'TextBox_sorry_range_to
        '
        Me.TextBox_sorry_range_to.Location = New System.Drawing.Point(183, 74)
        Me.TextBox_sorry_range_to.Name = "TextBox_sorry_range_to"
        Me.TextBox_sorry_range_to.Size = New System.Drawing.Size(84, 19)
        Me.TextBox_sorry_range_to.TabIndex = 7
        Me.TextBox_sorry_range_to.Text = "60"
        '
        'TextBox_sorry_range_from
        '
        Me.TextBox_sorry_range_from.Location = New System.Drawing.Point(58, 74)
        Me.TextBox_sorry_range_from.Name = "TextBox_sorry_range_from"
        Me.TextBox_sorry_range_from.Size = New System.Drawing.Size(84, 19)
        Me.TextBox_sorry_range_from.TabIndex = 5
        Me.TextBox_sorry_range_from.Text = "1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "from"
        '
        'RadioButton_sorry_range
        '
        Me.RadioButton_sorry_range.AutoSize = True
        Me.RadioButton_sorry_range.Location = New System.Drawing.Point(6, 52)
        Me.RadioButton_sorry_range.Name = "RadioButton_sorry_range"
        Me.RadioButton_sorry_range.Size = New System.Drawing.Size(95, 16)
        Me.RadioButton_sorry_range.TabIndex = 2
        Me.RadioButton_sorry_range.Text = "曲数範囲指定"
        Me.RadioButton_sorry_range.UseVisualStyleBackColor = True
        '
        'RadioButton_sorry_title
        '
        Me.RadioButton_sorry_title.AutoSize = True
        Me.RadioButton_sorry_title.Location = New System.Drawing.Point(6, 29)
        Me.RadioButton_sorry_title.Name = "RadioButton_sorry_title"
        Me.RadioButton_sorry_title.Size = New System.Drawing.Size(195, 16)
        Me.RadioButton_sorry_title.TabIndex = 1
        Me.RadioButton_sorry_title.Text = "曲名検索(右のテキストボックス使用)"
        Me.RadioButton_sorry_title.UseVisualStyleBackColor = True
        '
        'RadioButton_sorry_author
        '
        Me.RadioButton_sorry_author.AutoSize = True
        Me.RadioButton_sorry_author.Checked = True
        Me.RadioButton_sorry_author.Location = New System.Drawing.Point(6, 6)
        Me.RadioButton_sorry_author.Name = "RadioButton_sorry_author"
        Me.RadioButton_sorry_author.Size = New System.Drawing.Size(207, 16)
        Me.RadioButton_sorry_author.TabIndex = 0
        Me.RadioButton_sorry_author.TabStop = True
        Me.RadioButton_sorry_author.Text = "歌手名検索(右のテキストボックス使用)"
        Me.RadioButton_sorry_author.UseVisualStyleBackColor = True
        '
        'TabPage_ranking
        '
        Me.TabPage_ranking.Controls.Add(Me.RadioButton_ranking_songno)
        Me.TabPage_ranking.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_ranking.Name = "TabPage_ranking"
        Me.TabPage_ranking.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_ranking.Size = New System.Drawing.Size(349, 196)
        Me.TabPage_ranking.TabIndex = 2
        Me.TabPage_ranking.Text = "ランキング"
        Me.TabPage_ranking.UseVisualStyleBackColor = True
        '
        'RadioButton_ranking_songno
        '
        Me.RadioButton_ranking_songno.AutoSize = True
        Me.RadioButton_ranking_songno.Checked = True
        Me.RadioButton_ranking_songno.Location = New System.Drawing.Point(6, 6)
        Me.RadioButton_ranking_songno.Name = "RadioButton_ranking_songno"
        Me.RadioButton_ranking_songno.Size = New System.Drawing.Size(207, 16)
        Me.RadioButton_ranking_songno.TabIndex = 0
        Me.RadioButton_ranking_songno.TabStop = True
        Me.RadioButton_ranking_songno.Text = "曲番号検索(右のテキストボックス使用)"
        Me.RadioButton_ranking_songno.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 246)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "ログ"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'TextBox_log
        '
        Me.TextBox_log.Location = New System.Drawing.Point(12, 261)
        Me.TextBox_log.Multiline = True
        Me.TextBox_log.Name = "TextBox_log"
        Me.TextBox_log.ReadOnly = True
        Me.TextBox_log.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_log.Size = New System.Drawing.Size(600, 97)
        Me.TextBox_log.TabIndex = 7
        Me.TextBox_log.WordWrap = False
        '
        'Button_out
        '
        Me.Button_out.Location = New System.Drawing.Point(339, 373)
        Me.Button_out.Name = "Button_out"
        Me.Button_out.Size = New System.Drawing.Size(75, 23)
        Me.Button_out.TabIndex = 2
        Me.Button_out.Text = "出力設定"
        Me.Button_out.UseVisualStyleBackColor = True
        '
        'Button_stop
        '
        Me.Button_stop.Enabled = False
        Me.Button_stop.Location = New System.Drawing.Point(93, 373)
        Me.Button_stop.Name = "Button_stop"
        Me.Button_stop.Size = New System.Drawing.Size(75, 23)
        Me.Button_stop.TabIndex = 1
        Me.Button_stop.Text = "停止"
        Me.Button_stop.UseVisualStyleBackColor = True
        '
        'Label_list_caption
        '
        Me.Label_list_caption.AutoSize = True
        Me.Label_list_caption.Location = New System.Drawing.Point(375, 18)
        Me.Label_list_caption.Name = "Label_list_caption"
        Me.Label_list_caption.Size = New System.Drawing.Size(164, 12)
        Me.Label_list_caption.TabIndex = 4
        Me.Label_list_caption.Text = "検索文字列を改行区切りで列挙"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 418)
        Me.Controls.Add(Me.Label_list_caption)
        Me.Controls.Add(Me.Button_stop)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button_out)
        Me.Controls.Add(Me.TextBox_log)
        Me.Controls.Add(Me.TabControl_targetPage)
        Me.Controls.Add(Me.Button_exec)
        Me.Controls.Add(Me.TextBox_list)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "TelmeRix ver. 0.5.1"
        Me.TabPage_entry.ResumeLayout(False)
        Me.TabPage_entry.PerformLayout()
        Me.TabControl_targetPage.ResumeLayout(False)
        Me.TabPage_sorry.ResumeLayout(False)
        Me.TabPage_sorry.PerformLayout()
        Me.TabPage_ranking.ResumeLayout(False)
        Me.TabPage_ranking.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_list As System.Windows.Forms.TextBox
    Friend WithEvents Button_exec As System.Windows.Forms.Button
    Friend WithEvents TabControl_targetPage As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_sorry As System.Windows.Forms.TabPage
    Friend WithEvents RadioButton_entry_range As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_entry_title As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_entry_author As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_entry_range_to As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_entry_range_from As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton_entry_all As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_sorry_all As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_sorry_range_to As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_sorry_range_from As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RadioButton_sorry_range As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_sorry_title As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_sorry_author As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage_entry As System.Windows.Forms.TabPage
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_log As System.Windows.Forms.TextBox
    Friend WithEvents Button_out As System.Windows.Forms.Button
    Friend WithEvents Button_stop As System.Windows.Forms.Button
    Friend WithEvents Label_list_caption As System.Windows.Forms.Label
    Friend WithEvents TabPage_ranking As System.Windows.Forms.TabPage
    Friend WithEvents RadioButton_ranking_songno As System.Windows.Forms.RadioButton

End Class
