Public Class SYNCControlTests
    Private Const Settings = "btn_initial,combo_slot,combo_baud,combo_motortype,combo_motorid1,combo_motorid2,combo_motorid3"

    <Fact>
    Public Sub Initial_LocksTheSettingsAndShowsThePositionsRead()
        Using b As New Bench(New SYNCControl.Form1)
            b.Click("btn_initial")
            b.AssertOneBox("AddMotor and InitMotor OK")
            b.AssertEnabled(False, Settings.Split(","c))
            b.AssertEnabled(True, "bar_wpos1", "bar_wpos2", "bar_wpos3")
            Assert.True(b.Item(Of Timer)("timer1").Enabled)
            Assert.Equal({"0", "0", "0"}, {b.Text("text_wpos1"), b.Text("text_wpos2"), b.Text("text_wpos3")})
        End Using
    End Sub

    <Fact>
    Public Sub TargetSliders_ShowTheTargetOfTheirStep()
        Using b As New Bench(New SYNCControl.Form1)
            b.Click("btn_initial")
            b.Slide("bar_wpos1", 3)
            b.Slide("bar_wpos2", -2)
            Assert.Equal("196607", b.Text("text_wpos1"))
            Assert.Equal("-131072", b.Text("text_wpos2"))
        End Using
    End Sub

    <Fact>
    Public Sub StartMove_SendsTheTargetsAndTheTimerShowsThemDone()
        Using b As New Bench(New SYNCControl.Form1)
            b.Click("btn_initial")
            b.Slide("bar_wpos1", 3)
            b.Slide("bar_wpos2", -2)
            b.Slide("bar_wpos3", 1)
            b.Click("btn_move")
            Assert.Equal({"Motor 1 Running", "Motor 2 Running", "Motor 3 Running"}, {b.Text("lab_status1"), b.Text("lab_status2"), b.Text("lab_status3")})
            b.Tick()
            Assert.Equal({"Motor 1 Done", "Motor 2 Done", "Motor 3 Done"}, {b.Text("lab_status1"), b.Text("lab_status2"), b.Text("lab_status3")})
            Dim targets = {196607, -131072, 65535}
            For id As Byte = 1 To 3
                Dim position As Int32
                Assert.Equal(0US, CPMotor.CPMotor_PP_CurrentPosition(0, id, position))
                Assert.Equal(targets(id - 1), position)
            Next
            Assert.Single(b.Boxes)
        End Using
    End Sub

    <Fact>
    Public Sub Close_StopsAndClosesEveryMotorAndShutsTheMasterDown()
        Using b As New Bench(New SYNCControl.Form1)
            b.InitialThenClose()
        End Using
    End Sub

    <Fact>
    Public Sub Initial_WithAnIdTwice_ShowsTheFailedMotorAndKeepsTheSettingsOpen()
        Using b As New Bench(New SYNCControl.Form1)
            b.Item(Of ComboBox)("combo_motorid2").SelectedIndex = 0
            b.Click("btn_initial")
            b.AssertOneBox("CPMotor_AddMotor 2 Error [1-9][0-9]*")
            b.AssertEnabled(True, Settings.Split(","c))
            Assert.False(b.Item(Of Timer)("timer1").Enabled)

            b.Item(Of ComboBox)("combo_motorid2").SelectedIndex = 1
            b.Click("btn_initial")
            Assert.Equal("AddMotor and InitMotor OK", b.Boxes.Last())
            Assert.False(b.Item(Of Button)("btn_initial").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StartMove_BeforeInitial_ShowsTheError()
        Using b As New Bench(New SYNCControl.Form1)
            b.Click("btn_move")
            b.AssertOneBox("CPMotor_SYNCMove_Ex Error [1-9][0-9]*")
        End Using
    End Sub
End Class
