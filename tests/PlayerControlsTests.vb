' Drives a real MG_PlayerControls on a shown form, as a host does: clicks its buttons and
' pumps the message loop until the ticks arrive.
Public Class PlayerControlsTests
    Implements IDisposable

    Private ReadOnly Host As New Form
    Private WithEvents Player As New MG_PlayerControls
    Private ReadOnly Ticks As New List(Of Integer)

    Public Sub New()
        Host.Controls.Add(Player)
        Host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Dispose()
    End Sub

    Private Sub Player_OnTick(ByVal stepVal As Integer) Handles Player.OnTick
        Ticks.Add(stepVal)
    End Sub

    ' Pumps messages until a tick arrives or the seconds run out.
    Private Function WaitForTick(ByVal seconds As Double) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        While Ticks.Count = 0 AndAlso Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
        Return Ticks.Count > 0
    End Function

    ' Plays at speed 15 (10 ms steps) until the first tick.
    Private Sub PlayUntilTick()
        Player.Speed = 15
        Player.btnPlay.PerformClick()
        Assert.True(WaitForTick(3))
    End Sub

    <Fact>
    Public Sub PlayTicksWithStepCentredOnTheSlider()
        PlayUntilTick()
        Assert.True(Player.Playing)
        Assert.Equal(15 - Player.tbSpeed.Maximum \ 2, Ticks(0))
    End Sub

    <Fact>
    Public Sub StopButtonEndsPlayAndClearsLastTool()
        Player.LastTool = 7
        PlayUntilTick()
        Player.btnStop.PerformClick()
        Assert.False(Player.Playing)
        Assert.Equal(-1.0F, Player.LastTool)
        Ticks.Clear()
        Assert.False(WaitForTick(0.3))
    End Sub

    <Fact>
    Public Sub SpeedMovesSliderAndSetsTickInterval()
        Player.Speed = 0
        Assert.Equal(0, Player.tbSpeed.Value)
        Assert.Equal(1010, Player.StepTimer.Interval)
        Player.Speed = 15
        Assert.Equal(15, Player.tbSpeed.Value)
        Assert.Equal(10, Player.StepTimer.Interval)
    End Sub

    <Fact>
    Public Sub OptionStopToggles()
        Click(Player.chkOptionStop)
        Assert.True(Player.OptionStop)
        Click(Player.chkOptionStop)
        Assert.False(Player.OptionStop)
    End Sub

    <Fact>
    Public Sub StopPlayEndsPlayAndKeepsLastTool()
        Player.LastTool = 7
        PlayUntilTick()
        Player.StopPlay()
        Assert.False(Player.Playing)
        Assert.Equal(7.0F, Player.LastTool)
    End Sub

    ' A CheckBox has no PerformClick: raise the click it handles for a mouse press.
    Private Shared Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(target, New Object() {EventArgs.Empty})
    End Sub
End Class
