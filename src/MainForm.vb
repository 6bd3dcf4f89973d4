Public Class MainForm
    ''' <summary>
    ''' One position, as PosiDialog enters it.
    ''' </summary>
    Public Structure PosiItem
        Public Kin As Single
        ' 0 is buy and 1 is sell, the index of PosiDialog's ComboBox1; -1 if nothing is selected.
        Public Baibai As Integer
        Public Uunit As Integer
        Public Syouko As Integer
        Public Swap As Integer
        Public kessai As Single
        Public Tesu As Integer
        Public yobi As Integer
    End Structure

    Public Structure MainItem
        ''' <summary>Number of positions, held in PosiD(1) to PosiD(PMax).</summary>
        Public PMax As Integer
        ''' <summary>The position that PosiDialog edits.</summary>
        Public SelP As Integer
        ''' <summary>Set True when the positions change.</summary>
        Public Flgchg As Boolean
    End Structure

    Public PosiD(0) As PosiItem
    Public MainItemD As MainItem

    ''' <summary>
    ''' Lists PosiD(1) to PosiD(PMax) in the table, one row a position.
    ''' </summary>
    Public Sub SubTableShow()
        Dim i As Integer
        ListView1.Items.Clear()
        For i = 1 To MainItemD.PMax
            With PosiD(i)
                ListView1.Items.Add(New ListViewItem(New String() {.Kin, Choose(.Baibai + 1, "買", "売") & "", .Uunit, .Syouko, .Swap, .kessai}))
            End With
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' PosiDialog stores a new position at PMax + 1.
        ReDim Preserve PosiD(MainItemD.PMax + 1)
        SubPosiDialog(New PosiDialog With {.Text = "ポジション情報－新規"})
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ListView1.SelectedIndices.Count = 0 Then Exit Sub

        Dim Dlg As New PosiDialog
        MainItemD.SelP = ListView1.SelectedIndices(0) + 1
        With PosiD(MainItemD.SelP)
            Dlg.TextBox1.Text = .Kin
            Dlg.ComboBox1.SelectedIndex = .Baibai
            Dlg.TextBox2.Text = .Uunit
            Dlg.TextBox3.Text = .Syouko
            Dlg.TextBox4.Text = .Swap
            Dlg.TextBox5.Text = .kessai
        End With
        SubPosiDialog(Dlg)
    End Sub

    Private Sub SubPosiDialog(ByVal Dlg As PosiDialog)
        ' Under Mono a failed check closes the dialog all the same, so it is shown again while Flg
        ' is True; on .NET FormClosing keeps it open and this loop never repeats.
        Do
            Dlg.ShowDialog(Me)
        Loop While Dlg.Flg
        Dlg.Dispose()
    End Sub
End Class
