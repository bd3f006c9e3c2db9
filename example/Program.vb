' The library's one example host: a form with a docked player bar that reports each tick.
Module Program
    Private WithEvents Player As MG_PlayerControls

    Sub Main()
        Player = New MG_PlayerControls With {.Dock = DockStyle.Fill}
        Dim frm As New Form With {.Text = "PlayerControls example", .ClientSize = Player.Size}
        frm.Controls.Add(Player)
        Application.Run(frm)
    End Sub

    Private Sub Player_OnTick(ByVal stepVal As Integer) Handles Player.OnTick
        Console.WriteLine("Tick: step {0}, Speed {1}, Playing {2}, OptionStop {3}, LastTool {4}", _
                          stepVal, Player.Speed, Player.Playing, Player.OptionStop, Player.LastTool)
        If Player.OptionStop Then
            Player.StopPlay()
            Console.WriteLine("Stopped at the option stop")
        End If
    End Sub
End Module
