''' <summary>
''' Lets the user edit the entry, sorry and ranking output templates in HTML, CSV and tab formats,
''' all held in the shared Output.outFormat. On load, getVals copies the stored templates into the
''' text boxes and the form reopens the tab that was selected when it last closed. OK writes the
''' boxes back through setVals before closing, while Cancel closes without writing, so any edits are
''' dropped.
''' </summary>
Public Class Form_out

#Region "OK/Cancelボタンクリック"
    ''' <summary>
    ''' Closes without calling setVals, so nothing typed here reaches Output.outFormat.
    ''' </summary>
    Private Sub Button_ng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ng.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Mirror of getVals: each text box must map to the same template slot in both methods, or a
    ''' template would not survive opening the form and pressing OK. HTML slots take three texts,
    ''' while CSV and tab slots take one.
    ''' </summary>
    Sub setVals(ByVal outOpt As Output.outputFormat)
        outOpt.html.entry.setVal(Me.tBox_entry_htmlhead.Text, Me.tBox_entry_htmlbody.Text, Me.tBox_entry_htmlfoot.Text)
        outOpt.csv.entry.setValB(Me.tBox_entry_csv.Text)
        outOpt.tab.entry.setValB(Me.tBox_entry_tab.Text)
        outOpt.html.sorry.setVal(Me.tBox_sorry_htmlhead.Text, Me.tBox_sorry_htmlbody.Text, Me.tBox_sorry_htmlfoot.Text)
        outOpt.csv.sorry.setValB(Me.tBox_sorry_csv.Text)
        outOpt.tab.sorry.setValB(Me.tBox_sorry_tab.Text)
        outOpt.html.ranking.setVal(Me.tBox_ranking_htmlhead.Text, Me.tBox_ranking_htmlbody.Text, Me.tBox_ranking_htmlfoot.Text)
        outOpt.csv.ranking.setValB(Me.tBox_ranking_csv.Text)
        outOpt.tab.ranking.setValB(Me.tBox_ranking_tab.Text)

    End Sub

    Private Sub Button_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ok.Click

        setVals(Output.outFormat)

        Me.Close()
    End Sub

    Sub getVals(ByVal outOpt As Output.outputFormat)
        Me.tBox_entry_htmlhead.Text = outOpt.html.entry.h()
        Me.tBox_entry_htmlbody.Text = outOpt.html.entry.b()
        Me.tBox_entry_htmlfoot.Text = outOpt.html.entry.f()
        Me.tBox_entry_csv.Text = outOpt.csv.entry.b()
        Me.tBox_entry_tab.Text = outOpt.tab.entry.b()
        Me.tBox_sorry_htmlhead.Text = outOpt.html.sorry.h()
        Me.tBox_sorry_htmlbody.Text = outOpt.html.sorry.b()
        Me.tBox_sorry_htmlfoot.Text = outOpt.html.sorry.f()
        Me.tBox_sorry_csv.Text = outOpt.csv.sorry.b()
        Me.tBox_sorry_tab.Text = outOpt.tab.sorry.b()
        Me.tBox_ranking_htmlhead.Text = outOpt.html.ranking.h()
        Me.tBox_ranking_htmlbody.Text = outOpt.html.ranking.b()
        Me.tBox_ranking_htmlfoot.Text = outOpt.html.ranking.f()
        Me.tBox_ranking_csv.Text = outOpt.csv.ranking.b()
        Me.tBox_ranking_tab.Text = outOpt.tab.ranking.b()
    End Sub


    Private Sub Form_out_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stored in a Shared field so it outlives this form instance, and both OK and Cancel pass
        ' through here.
        Form_out.lastSelectedTabIndex = Me.TabControl1.SelectedIndex
    End Sub

    Public Shared lastSelectedTabIndex As Integer
#End Region

    Private Sub Form_out_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call getVals(Output.outFormat)
        Me.TabControl1.SelectedIndex = Form_out.lastSelectedTabIndex
        Me.Button_ok.Select()
    End Sub

End Class
