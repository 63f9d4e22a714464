''' <summary>
''' Drives the TorqueControl window through Bench: a torque set with the slider is read back on a
''' tick, and closing after Initial must shut the master down.
''' </summary>
Public Class TorqueControlTests
    <Fact>
    Public Sub TorqueSlider_ThenATick_ShowsTheTorqueRead()
        Using b As New Bench(New TorqueControl.Form1)
            b.Click("btn_initial")
            b.AssertOneBox("AddMotor and InitMotor OK")
            b.Slide("bar_wpos", 50)
            Assert.Equal("50", b.Text("text_wpos"))
            b.Tick()
            Assert.Equal("50", b.Text("text_rpos"))
            Assert.Equal(50, b.Item(Of TrackBar)("bar_rpos").Value)

            ' The drive reports a torque past the bar's range of -100 to 100.
            Assert.Equal(0US, CPMotor.CPMotor_PT_MotionMove(0, 1, 0, 150))
            b.Tick()
            Assert.Equal("150", b.Text("text_rpos"))
            ' The text shows the full torque read, while the read-back bar stops at its maximum of
            ' 100.
            Assert.Equal(100, b.Item(Of TrackBar)("bar_rpos").Value)
        End Using
    End Sub

    <Fact>
    Public Sub Close_StopsAndClosesTheMotorAndShutsTheMasterDown()
        Using b As New Bench(New TorqueControl.Form1)
            b.InitialThenClose()
        End Using
    End Sub
End Class
