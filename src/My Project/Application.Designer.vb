Namespace My
    ''' <summary>
    ''' The start: My.Application runs the program with the default instance of Form1 as its main
    ''' window.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DalveLin.Form1
        End Sub
    End Class
End Namespace
