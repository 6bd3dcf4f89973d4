<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Works the program as a person would: MainForm's default instance shown, a click on one of its
''' buttons, then each step in turn on the modal PosiDialog as it waits; warnings are noted and closed.
''' </summary>
Friend Module Person
    Function Open() As MainForm
        Open = My.MyProject.Forms.MainForm
        Open.Show()
    End Function

    ''' <summary>Returns the captions of the message boxes shown.</summary>
    Function Click(ByVal Button As Button, ByVal ParamArray Steps() As Action(Of PosiDialog)) As List(Of String)
        Dim Queue As New Queue(Of Action(Of PosiDialog))(Steps)
        Dim Warnings As New List(Of String)
        Dim Busy As Boolean, Failure As Exception = Nothing

        Using T As New Timer With {.Interval = 50}
            AddHandler T.Tick,
                Sub()
                    Dim Top As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                    If TypeOf Top Is MainForm OrElse Not Top.Visible Then Exit Sub
                    If TypeOf Top IsNot PosiDialog Then
                        Warnings.Add(Top.Text)
                        Top.Close()
                    ElseIf Busy Then
                        Exit Sub
                    ElseIf Queue.Count = 0 Then
                        ' The steps ran out with the dialog open: close it rather than hang.
                        Warnings.Add("left open")
                        CType(Top, PosiDialog).Flg = False
                        Top.Close()
                    Else
                        ' A step runs from the dialog's own loop, so one that opens a message box
                        ' leaves this timer free to close it.
                        Dim [Step] = Queue.Dequeue()
                        Busy = True
                        Top.BeginInvoke(Sub()
                                            Try
                                                [Step](CType(Top, PosiDialog))
                                            Catch ex As Exception
                                                Failure = ex
                                            End Try
                                            Busy = False
                                        End Sub)
                    End If
                End Sub
            T.Start()
            Button.PerformClick()
        End Using
        If Failure IsNot Nothing Then Throw New Exception("A step failed", Failure)
        Return Warnings
    End Function

    ''' <summary>Fills PosiDialog's boxes in its order (約定金額, ロット数, 証拠金, スワップ, 決済金額) and clicks OK.</summary>
    Function Enter(ByVal Kin As String, ByVal Baibai As Integer, ByVal Uunit As String, ByVal Syouko As String,
                   ByVal Swap As String, ByVal Kessai As String) As Action(Of PosiDialog)
        Return Sub(D)
                   D.TextBox1.Text = Kin
                   D.ComboBox1.SelectedIndex = Baibai
                   D.TextBox2.Text = Uunit
                   D.TextBox3.Text = Syouko
                   D.TextBox4.Text = Swap
                   D.TextBox5.Text = Kessai
                   D.OK_Button.PerformClick()
               End Sub
    End Function

    ReadOnly Property Cancel As Action(Of PosiDialog) = Sub(D) D.Cancel_Button.PerformClick()
End Module
