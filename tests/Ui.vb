<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's window work on a thread of its own, as the program runs on one: the default
''' instances of My.Forms, and their timers, belong to the thread that made them, so each test
''' starts with new windows. They are closed when the test ends.
''' </summary>
Friend Module Ui
    Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         action()
                                     Catch ex As Exception
                                         failure = ex
                                     Finally
                                         For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             window.Dispose()
                                         Next
                                     End Try
                                 End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' A new main window, as the start makes it: the default instance of Form1, shown, with the
    ''' link to the product not yet made.
    ''' </summary>
    Function StartMain() As Form1
        Global.DalveLin.My.MyProject.Forms.Form1 = Nothing
        ftConnectStatus = 0
        avrConnectStatus = 0
        Dim main As Form1 = Global.DalveLin.My.MyProject.Forms.Form1
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' A new main window once its status polling shows the product connected.
    ''' </summary>
    Function StartConnected() As Form1
        Dim main As Form1 = StartMain()
        WaitFor(Function() main.TextBoxAVRconnect.Text = "PDCI-MS20")
        Return main
    End Function

    ''' <summary>
    ''' Lets the message loop run, timers included, until condition holds.
    ''' </summary>
    Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim giveUp As Date = Now.AddSeconds(10)
        Do Until condition()
            If Now > giveUp Then Throw New TimeoutException("the window did not get there")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Runs action; each modal window that opens meanwhile is handed to answer, which closes it.
    ''' </summary>
    Sub Answering(ByVal answer As Action(Of Form), ByVal action As Action)
        Dim answered As New HashSet(Of Form)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                                           If answered.Add(dialog) Then answer(dialog)
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
    End Sub

    ''' <summary>
    ''' The messages of the message boxes that action opens, each answered with button.
    ''' </summary>
    Function Messages(ByVal button As String, ByVal action As Action) As List(Of String)
        Dim said As New List(Of String)
        Answering(Sub(dialog)
                      said.Add(MessageText(dialog))
                      Press(dialog, button)
                  End Sub, action)
        Return said
    End Function

    Function MessageText(ByVal dialog As Form) As String
        Return CStr(dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog))
    End Function

    Sub Press(ByVal dialog As Form, ByVal button As String)
        Controls(dialog).OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
    End Sub

    ''' <summary>
    ''' Answers a file dialog with path.
    ''' </summary>
    Sub ChooseFile(ByVal dialog As Form, ByVal path As String)
        Controls(dialog).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        Press(dialog, If(dialog.Text.StartsWith("Save"), "Save", "Open"))
    End Sub

    Private Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    Function Cell(ByVal cells As Collection, ByVal index As Integer) As NumericUpDown
        Return CType(cells(index), NumericUpDown)
    End Function
End Module
