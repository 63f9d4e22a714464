''' <summary>
''' Runs the Interpolation window through Bench, a fresh form per test, which Dispose closes at the
''' end so slot 0 ends down. The tests cover Initial, a path move followed by one tick, closing
''' after Initial, and a move with no master up.
''' </summary>
Public Class InterpolationTests
    <Fact>
    Public Sub Initial_LocksTheSettingsAndStartsPolling()
        Using b As New Bench(New Interpolation.Form1)
            b.Click("btn_initial")
            b.AssertOneBox("AddMotor and InitMotor OK")
            b.AssertEnabled(False, "btn_initial", "combo_slot", "combo_baud", "combo_motortype", "combo_motorid1", "combo_motorid2", "combo_motorid3")
            b.AssertEnabled(True, "bar_wpos1", "bar_wpos2", "bar_wpos3")
            Assert.True(b.Item(Of Timer)("timer1").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StartMove_ThenATick_ShowsTheLastPointOfEachPathDone()
        Using b As New Bench(New Interpolation.Form1)
            b.Click("btn_initial")
            b.Click("btn_move")
            b.Tick()
            ' The library's IP_PathMove puts each motor at the last entry of its own block of the
            ' path, so these are the final points expected for motors 1 to 3.
            Assert.Equal({"10", "20", "30"}, {b.Text("text_wpos1"), b.Text("text_wpos2"), b.Text("text_wpos3")})
            ' MotorStatus reports target reached once a move has been sent to that motor, so one
            ' tick turns every label to Done.
            Assert.Equal({"Motor 1 Done", "Motor 2 Done", "Motor 3 Done"}, {b.Text("lab_status1"), b.Text("lab_status2"), b.Text("lab_status3")})
            ' The only box is Initial's, so neither the move nor the tick reported an error.
            Assert.Single(b.Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub Close_AfterInitial_ShutsDownWithoutAnError()
        Using b As New Bench(New Interpolation.Form1)
            b.InitialThenClose()
        End Using
    End Sub

    <Fact>
    Public Sub StartMove_BeforeInitial_ShowsTheError()
        Using b As New Bench(New Interpolation.Form1)
            b.Click("btn_move")
            ' With no master up the library returns 1, and the pattern accepts any nonzero code.
            b.AssertOneBox("CPMotor_IP_PathMove Error [1-9][0-9]*")
        End Using
    End Sub
End Class
