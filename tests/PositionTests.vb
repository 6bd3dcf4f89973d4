''' <summary>
''' Checks adding, editing and cancelling positions through MainForm's two buttons and PosiDialog,
''' reading PosiD, PMax and the ListView rows afterwards.
''' </summary>
Public Class PositionTests
    <Fact>
    Public Sub NewAddsPositionsAndListsThem()
        Using Main = Open()
            Assert.Empty(Click(Main.Button1, Enter("110.5", 0, "3", "120000", "15", "111.25")))

            Assert.Equal(1, Main.MainItemD.PMax)
            With Main.PosiD(1)
                ' Values come back in the structure's own types, so the price fields compare as
                ' Single literals.
                Assert.Equal({110.5!, 0, 3, 120000, 15, 111.25!}, New Object() {.Kin, .Baibai, .Uunit, .Syouko, .Swap, .kessai})
            End With
            Assert.True(Main.MainItemD.Flgchg)
            ' SubTableShow maps Baibai 0 through Choose(0 + 1) to 買, so the row reads as a buy.
            Assert.Equal({"110.5", "買", "3", "120000", "15", "111.25"},
                         From S As ListViewItem.ListViewSubItem In Main.ListView1.Items(0).SubItems Select S.Text)

            ' The second position lands at PMax + 1 = 2, and Baibai 1 shows as 売.
            Click(Main.Button1, Enter("98", 1, "1", "40000", "", ""))
            Assert.Equal(2, Main.MainItemD.PMax)
            Assert.Equal("売", Main.ListView1.Items(1).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub EditOverwritesTheSelectedPosition()
        Using Main = Open()
            Click(Main.Button1, Enter("110.5", 0, "3", "120000", "15", "111.25"))
            Click(Main.Button1, Enter("98", 1, "1", "40000", "-5", "0"))
            ' With no row selected Button2_Click returns before any dialog opens, so there is no
            ' step and no warning.
            Assert.Empty(Click(Main.Button2))

            ' Row index 1 gives SelP = 1 + 1 = 2, the second position.
            Main.ListView1.Items(1).Selected = True
            Dim Shown As String() = Nothing
            Assert.Empty(Click(Main.Button2,
                               Sub(D) Shown = {D.TextBox1.Text, D.ComboBox1.Text, D.TextBox2.Text, D.TextBox3.Text, D.TextBox4.Text, D.TextBox5.Text},
                               Enter("99.5", 0, "2", "80000", "7", "100")))

            Assert.Equal({"98", "売", "1", "40000", "-5", "0"}, Shown)
            Assert.Equal(2, Main.MainItemD.PMax)
            ' Only PosiD(2) is overwritten; PosiD(1) keeps its price.
            Assert.Equal({99.5!, 2, 100.0!, 110.5!}, New Object() {Main.PosiD(2).Kin, Main.PosiD(2).Uunit, Main.PosiD(2).kessai, Main.PosiD(1).Kin})
            Assert.Equal("99.5", Main.ListView1.Items(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancelStoresNothing()
        Using Main = Open()
            Assert.Empty(Click(Main.Button1, Sub(D) D.TextBox1.Text = "110.5", Cancel))
            Assert.Equal(0, Main.MainItemD.PMax)
            Assert.Empty(Main.ListView1.Items)
        End Using
    End Sub
End Class
