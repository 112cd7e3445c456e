' Shows a wait message while the unit connects. A 500 ms WinForms timer polls
' FrmMain.elios.GetSerialPort and closes the window once it is positive, and every close sets
' FrmMain.FlagOffline. VisuaForm fades the window in by one percent per call.
Imports System.Threading
Imports System.Timers

Public Class FrmConnect
    Private Delegate Sub ShowDataDelegate()
    Private _value As Integer
    Private aTimer As New System.Timers.Timer()
    ''' <summary>
    ''' FrmMain's timer opens this window from its own tick, and Mono does not run a timer's tick
    ''' again while it is still in it: this one closes the window once the unit answers.
    ''' </summary>
    Private WithEvents TimerCollegamento As New System.Windows.Forms.Timer With {.Interval = 500, .Enabled = True}
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Public Sub New()
        InitializeComponent()
        AddHandler aTimer.Elapsed, New ElapsedEventHandler(AddressOf OnTimedEvent)
        aTimer.Interval = 500
        aTimer.Enabled = False
        _value = 0
    End Sub


    ''' <summary>
    ''' This runs on every close, whether from Button1 or the polling tick, so FlagOffline becomes
    ''' True even after the unit answered.
    ''' </summary>
    Private Sub FrmConnect_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FrmMain.FlagOffline = True
    End Sub


    Private Sub TimerCollegamento_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerCollegamento.Tick
        ' A port number above zero counts as connected. Otherwise the window stays open and the
        ' check repeats on the next tick.
        If FrmMain.elios.GetSerialPort > 0 Then Me.Close()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub VisuaForm()
        ' Elapsed from a Timers.Timer can arrive off the UI thread, so the call is re-posted there
        ' before Opacity is touched.
        If InvokeRequired Then
            Invoke(New ShowDataDelegate(AddressOf VisuaForm))
            Return
        End If
        _value = _value + 1
        ' VB's "/" divides as floating point, so the 50th call gives an opacity of 0.5. At 100 the
        ' timer stops at full opacity.
        Me.Opacity = _value / 100
        Me.Refresh()
        If _value = 100 Then aTimer.Enabled = False
    End Sub

    Private Sub OnTimedEvent(source As Object, e As ElapsedEventArgs)


    End Sub

    Private Sub FrmConnect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = Librearia.CText("Connessione in corso....")

    End Sub

    Private Sub FrmConnect_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub
End Class
