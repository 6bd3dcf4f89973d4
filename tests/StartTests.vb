''' <summary>
''' Runs the application's startup and checks that MainForm's default instance becomes the first
''' open window and is visible.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsMainFormAsTheMainWindow()
        Dim Shown As Boolean
        Using T As New Timer With {.Interval = 50}
            AddHandler T.Tick, Sub()
                                   T.Stop()
                                   Dim Main As Form = My.MyProject.Application.OpenForms(0)
                                   Shown = Main Is My.MyProject.Forms.MainForm AndAlso Main.Visible
                                   ' Closing the main window ends the message loop, so Main
                                   ' returns.
                                   Main.Close()
                               End Sub
            T.Start()
            My.MyApplication.Main(New String() {})
        End Using
        Assert.True(Shown)
    End Sub
End Class
