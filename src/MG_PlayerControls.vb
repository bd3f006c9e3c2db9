Imports System.Windows.Forms

Public Class MG_PlayerControls
    Public Event OnTick(ByVal stepVal As Integer)

    ''' <summary>
    ''' Setting this moves the trackbar, which fires tbSpeed_ValueChanged and so also retunes the
    ''' timer interval.
    ''' </summary>
    Property Speed() As Integer
        Get
            Return tbSpeed.Value
        End Get

        Set(ByVal value As Integer)
            tbSpeed.Value = value
        End Set
    End Property

    Private mLastTool As Single
    Property LastTool() As Single
        Get
            Return mLastTool
        End Get
        Set(ByVal Value As Single)
            mLastTool = Value
        End Set
    End Property

    ''' <summary>
    ''' True while the step timer runs.
    ''' </summary>
    ReadOnly Property Playing() As Boolean
        Get
            Return StepTimer.Enabled
        End Get
    End Property
    ReadOnly Property OptionStop() As Boolean
        Get
            Return chkOptionStop.Checked
        End Get
    End Property
    ''' <summary>
    ''' Unlike btnStop, this leaves LastTool unchanged.
    ''' </summary>
    Sub StopPlay()
        StepTimer.Enabled = False
    End Sub

    Private Sub tbSpeed_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbSpeed.ValueChanged
        ' Trackbar values above 10 all get the fastest 10 ms interval.
        If tbSpeed.Value > 10 Then
            StepTimer.Interval = 10
        Else
            ' Linear map: 0 gives 1010 ms, 5 gives 510 ms, 10 gives 10 ms.
            StepTimer.Interval = 1000 - tbSpeed.Value * 100 + 10
        End If
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        StepTimer.Enabled = True
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        StepTimer.Enabled = False
        ' Only a stop from the button resets the remembered tool to -1.
        mLastTool = -1
    End Sub

    Private Sub StepTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StepTimer.Tick
        ' Step is centred on the trackbar midpoint using integer division, so the upper half gives
        ' positive steps; e.g. Maximum 20 and Value 15 give 5.
        RaiseEvent OnTick(tbSpeed.Value - tbSpeed.Maximum \ 2)
    End Sub

End Class
