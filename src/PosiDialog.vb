''' <summary>
''' Builds a position record from the dialog's text boxes and combo box, converting each numeric
''' entry in turn and stopping at the first that fails. On success it stores the record in
''' MainForm's PosiD array, refreshes the main table through SubTableShow and sets Flgchg. Each
''' failure shows a message, focuses the bad box and sets Flg, so FormClosing cancels the pending
''' close. Button1 fills TextBox3 with TextBox2 times MainForm.TextBox4.
''' </summary>
Public Class PosiDialog
    ''' <summary>
    ''' Set True when a check fails, so FormClosing cancels the close that follows and the dialog
    ''' stays open for correction; FormClosing clears it again, so a later close is not cancelled.
    ''' </summary>
    Public Flg As Boolean

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim PosiD As MainForm.PosiItem

        ' Setting DialogResult first makes a modal dialog close once this handler returns, even
        ' after an early Exit Sub. Flg is set on each failure so FormClosing can cancel that
        ' close.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Try
            PosiD.Kin = CSng(TextBox1.Text)
        Catch ex As Exception
            MessageBox.Show("約定金額を正しく入力してください！", "警告", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            TextBox1.Focus()
            Me.Flg = True
            Exit Sub
        End Try

        PosiD.Baibai = ComboBox1.SelectedIndex

        Try
            PosiD.Uunit = CInt(TextBox2.Text)
        Catch ex As Exception
            MessageBox.Show("ロット数を正しく入力してください！", "警告", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            TextBox2.Focus()
            Me.Flg = True
            Exit Sub
        End Try

        Try
            PosiD.Syouko = CInt(TextBox3.Text)
        Catch ex As Exception
            MessageBox.Show("証拠金を正しく入力してください！", "警告", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            TextBox3.Focus()
            Me.Flg = True
            Exit Sub
        End Try

        ' An empty swap box is written back as 0 so it converts cleanly. TextBox1 to TextBox3 get
        ' no such default, so an empty entry there fails.
        If TextBox4.Text = "" Then TextBox4.Text = 0
        Try
            PosiD.Swap = CInt(TextBox4.Text)
        Catch ex As Exception
            MessageBox.Show("スワップを正しく入力してください！", "警告", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            TextBox4.Focus()
            Me.Flg = True
            Exit Sub
        End Try

        If TextBox5.Text = "" Then TextBox5.Text = 0
        Try
            PosiD.kessai = CSng(TextBox5.Text)
        Catch ex As Exception
            MessageBox.Show("決済金額を正しく入力してください！", "警告", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            TextBox5.Focus()
            Me.Flg = True
            Exit Sub
        End Try



        PosiD.Tesu = 0
        PosiD.yobi = 0
        ' Cleared just before Close so FormClosing lets this close through.
        Me.Flg = False
        ' The title picks the mode. With the new-entry title, PMax is raised and the record goes
        ' in that slot (PMax 3 becomes 4, filling index 4). Any other title overwrites index SelP.
        If Me.Text = "ポジション情報－新規" Then
            MainForm.MainItemD.PMax += 1
            MainForm.PosiD(MainForm.MainItemD.PMax) = PosiD
        Else
            MainForm.PosiD(MainForm.MainItemD.SelP) = PosiD
        End If

        MainForm.SubTableShow()
        MainForm.MainItemD.Flgchg = True
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Clearing Flg ensures a cancel is never blocked by a leftover failure.
        Me.Flg = False
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox2.Text = "" Then
            MessageBox.Show("ロット数を正しく入力してください！", "警告", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            TextBox2.Focus()
            Exit Sub
        End If

        Try
            ' For example, lots 2 and per-lot 50000 give 100000. A non-integer in either box lands
            ' in the Catch.
            TextBox3.Text = CInt(TextBox2.Text) * CInt(MainForm.TextBox4.Text)
        Catch ex As Exception
            MessageBox.Show("ロット数と1ロット証拠金を正しく入力してください！", "警告", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            TextBox2.Focus()
        End Try

    End Sub

    Private Sub PosiDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The calculation reads MainForm.TextBox4, so Button1 stays disabled while that box is
        ' empty.
        If MainForm.TextBox4.Text = "" Then Button1.Enabled = False Else Button1.Enabled = True

        Me.Flg = False

    End Sub

    Private Sub PosiDialog_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TextBox1.Focus()
    End Sub

    Private Sub PosiDialog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = Me.Flg
        Me.Flg = False
    End Sub
End Class
