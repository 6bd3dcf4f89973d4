''' <summary>
''' Checks PosiDialog's input handling from MainForm, with Person's Click running each step on the
''' open dialog and collecting warning captions. Bad entries must warn once and keep the dialog,
''' blank swap and exit price must store zero, and Button1 derives the margin.
''' </summary>
Public Class CheckTests
    ''' <summary>Box is PosiDialog's TextBox1 to TextBox5: 約定金額, ロット数, 証拠金, スワップ, 決済金額.</summary>
    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    <InlineData(5)>
    Public Sub WrongEntryWarnsStoresNothingAndComesBack(ByVal Box As Integer)
        ' Disposing the default instance at the end of Using makes the next Open create a fresh
        ' MainForm, so PMax starts at 0.
        Using Main = Open()
            Dim Boxes = {"110.5", "3", "120000", "15", "111.25"}
            Boxes(Box - 1) = "x"
            Dim Back As String = Nothing
            ' Steps run in order: OK raises the warning, the next step finds the dialog open and
            ' reads the box back, then Cancel closes it.
            Assert.Equal({"警告"}, Click(Main.Button1,
                                         Enter(Boxes(0), 0, Boxes(1), Boxes(2), Boxes(3), Boxes(4)),
                                         Sub(D) Back = D.Controls("TextBox" & Box).Text,
                                         Cancel))
            Assert.Equal("x", Back)
            Assert.Equal(0, Main.MainItemD.PMax)
            Assert.Empty(Main.ListView1.Items)
        End Using
    End Sub

    <Fact>
    Public Sub EmptySwapAndExitPriceStoreZero()
        Using Main = Open()
            Assert.Empty(Click(Main.Button1, Enter("98", 1, "1", "40000", "", "")))
            Assert.Equal({0, 0.0!}, New Object() {Main.PosiD(1).Swap, Main.PosiD(1).kessai})
        End Using
    End Sub

    <Fact>
    Public Sub AutoCalcMultipliesLotsByTheMarginOfOneLot()
        Using Main = Open()
            ' Margin per lot that the dialog's Button1 multiplies: 3 lots times 40000 must give
            ' 120000.
            Main.TextBox4.Text = "40000"
            Dim Margin As String = Nothing
            Assert.Equal({"警告", "警告"}, Click(Main.Button1,
                                                 Sub(D)
                                                     D.TextBox2.Text = "3"
                                                     D.Button1.PerformClick()
                                                     Margin = D.TextBox3.Text
                                                 End Sub,
                                                 Sub(D)
                                                     ' A blank and an unreadable lot count each add one
                                                     ' of the two warnings.
                                                     D.TextBox2.Text = ""
                                                     D.Button1.PerformClick()
                                                 End Sub,
                                                 Sub(D)
                                                     D.TextBox2.Text = "x"
                                                     D.Button1.PerformClick()
                                                 End Sub,
                                                 Cancel))
            Assert.Equal("120000", Margin)

            Main.TextBox4.Text = ""
            Dim Enabled As Boolean = True
            ' With MainForm's TextBox4 blank, the test expects the dialog's Button1 disabled.
            Click(Main.Button1, Sub(D) Enabled = D.Button1.Enabled, Cancel)
            Assert.False(Enabled)
        End Using
    End Sub
End Class
