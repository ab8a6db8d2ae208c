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
        ExitButton = 1
        ' This check makes a second click do nothing once the timer is stopped; Close then raises
        ' Closing, which repeats the purge and the re-enabling.
        If Timer1.Enabled = True Then
            FT_Purge(ftHandle, 1)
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

    ''' <summary>
    ''' Shows the product's live values; "--" in every label when none came.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim live As LiveValues = AVR_ReadLiveValues()
        If comErr = 1 Then
            For Each value As Label In {LabelRpm, LabelIgnAngle, LabelIgnMap, LabelGpo, Pickup_1, Pickup_2, Pickup_3, Vcc}
                value.Text = "--"
            Next
            LabelRevLimit.Text = ""
            Exit Sub
        End If
        LabelRpm.Text = live.Rpm
        LabelIgnAngle.Text = live.IgnAngle.ToString("0.0")
        LabelIgnMap.Text = live.IgnMap
        LabelGpo.Text = If(live.Gpo, "ON", "OFF")
        Pickup_1.Text = If(live.Pickup(0), "ON", "OFF")
        Pickup_2.Text = If(live.Pickup(1), "ON", "OFF")
        Pickup_3.Text = If(live.Pickup(2), "ON", "OFF")
        Vcc.Text = live.Vcc.ToString("0.0")
        LabelRevLimit.Text = If(live.RevLimit, "REV LIMIT", "")
    End Sub

    Private Sub FormMonitor_Closing(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closing
        FT_Purge(ftHandle, 1)
        Timer1.Enabled = False
        Form1.Enabled = True
        Form1.Timer1.Enabled = True
    End Sub
End Class
