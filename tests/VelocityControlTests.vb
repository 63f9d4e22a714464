''' <summary>
''' Drives the VelocityControl window through Bench: the chosen motor ID, a velocity set with the
''' slider and read back on a tick, and closing both after Initial and before it.
''' </summary>
Public Class VelocityControlTests
    <Fact>
    Public Sub Initial_DrivesTheChosenMotorId()
        Using b As New Bench(New VelocityControl.Form1)
            ' Index 4 selects motor ID 5, which the velocity read below expects.
            b.Item(Of ComboBox)("combo_motorid").SelectedIndex = 4
            b.Click("btn_initial")
            b.AssertOneBox("AddMotor and InitMotor OK")
            b.Slide("bar_wpos", 1000)
            Dim velocity As Int32
            Assert.Equal(0US, CPMotor.CPMotor_PV_CurrentVelocity(0, 5, velocity))
            Assert.Equal(1000, velocity)
            ' Motor 1 was never added on the slot, so reading its velocity fails with 2.
            Assert.NotEqual(0US, CPMotor.CPMotor_PV_CurrentVelocity(0, 1, velocity))
        End Using
    End Sub

    <Fact>
    Public Sub SpeedSlider_ThenATick_ShowsTheSpeedRead()
        Using b As New Bench(New VelocityControl.Form1)
            b.Click("btn_initial")
            b.Slide("bar_wpos", -2500)
            Assert.Equal("-2500", b.Text("text_wpos"))
            b.Tick()
            Assert.Equal("-2500", b.Text("text_rpos"))
            Assert.Equal(-2500, b.Item(Of TrackBar)("bar_rpos").Value)
            ' The only box is Initial's, so neither the slider nor the tick reported an error.
            Assert.Single(b.Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub Close_StopsAndClosesTheMotorAndShutsTheMasterDown()
        Using b As New Bench(New VelocityControl.Form1)
            b.InitialThenClose()
        End Using
    End Sub

    <Fact>
    Public Sub Close_BeforeInitial_ShowsTheStopErrorAndTriesNothingAfterIt()
        Using b As New Bench(New VelocityControl.Form1)
            b.Form.Close()
            ' With no master up, MotionStop fails with 1, and that one box shows that no later
            ' close call reported an error.
            b.AssertOneBox("CPMotor_MotionStop Error [1-9][0-9]*")
        End Using
    End Sub
End Class
