Imports System.IO.Ports

Partial Public Class FormMonitor
    ''' <summary>
    ''' Set to 0 on each load and to 1 once Exit is clicked, so it records whether the window was
    ''' left by that button.
    ''' </summary>
    Public ExitButton As Byte

    Public Sub New()
        InitializeComponent()
        AddHandler Timer1.Tick, AddressOf Timer1_Tick
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Dim status As Integer

        ExitButton = 1
        ' This check makes a second click do nothing once the timer is stopped; Close then raises
        ' Closing, which repeats the purge and the re-enabling.
        If Timer1.Enabled = True Then
            status = FT_Purge(ftHandle, 1)
            Timer1.Enabled = False
            Form1.Enabled = True
            Form1.Timer1.Enabled = True
            Close()
        End If
    End Sub

    Private Sub FormMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExitButton = 0
        ' Form1 stays disabled until the Exit click or the Closing handler turns it back on.
        Form1.Enabled = False
        Timer1.Enabled = True
    End Sub

    Private Sub FormMonitor_Closing(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closing
        Dim status As Integer

        status = FT_Purge(ftHandle, 1)
        Timer1.Enabled = False
        Form1.Enabled = True
        Form1.Timer1.Enabled = True
    End Sub
End Class
