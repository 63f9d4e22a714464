''' <summary>
''' Drives the SYNCControl window through Bench: Initial, the target sliders, a synchronised move,
''' closing, and Initial with a repeated motor ID. The library's drives keep their positions after
''' the master shuts down. PlaceDrives uses that to set positions the window's Initial must read
''' back, and Positions reads them while the window holds the master up.
''' </summary>
Public Class SYNCControlTests
    ''' <summary>
    ''' These are the controls Initial disables when every motor starts and leaves enabled when one
    ''' fails.
    ''' </summary>
    Private Const Settings = "btn_initial,combo_slot,combo_baud,combo_motortype,combo_motorid1,combo_motorid2,combo_motorid3"
    ' Where drives 1 to 3 on slot 0 stand before the window starts: off the sliders' steps.
    Private Shared ReadOnly Placed As Int32() = {100, -100, 30000}

    ''' <summary>
    ''' Adding the same slot and ID again starts the new motor at the position the drive still
    ''' holds. So the window's own AddMotor in Initial finds these motors already standing at
    ''' Placed.
    ''' </summary>
    Private Shared Sub PlaceDrives()
        Dim ids As Byte() = {1, 2, 3}
        CPMotor.CPMotor_InitMaster(CPMotor.MASTERMODULE.CP_CPCI7841_2CHONBOARD, 0, 5)
        For Each id In ids
            CPMotor.CPMotor_AddMotor(0, id, 1, 200, 1)
            CPMotor.CPMotor_InitMotor(0, id, 100)
        Next
        ' SYNCMove_Ex moves nothing unless all three motors are found initialised; otherwise it
        ' returns the first failing code.
        Assert.Equal(0US, CPMotor.CPMotor_SYNCMove_Ex(0, 3, ids, Placed, 10000, 1))
        ' Leaves slot 0 down, so the window starts with no master up while the drives still hold
        ' Placed.
        CPMotor.CPMotor_ShutdownMaster(0)
    End Sub

    ''' <summary>
    ''' Reading succeeds only while the window keeps the master up and the motors initialised. Each
    ''' ID from 1 to 3 fills entry id - 1.
    ''' </summary>
    Private Shared Function Positions() As Int32()
        Dim read(2) As Int32
        For id As Byte = 1 To 3
            Assert.Equal(0US, CPMotor.CPMotor_PP_CurrentPosition(0, id, read(id - 1)))
        Next
        Return read
    End Function

    <Fact>
    Public Sub Initial_LocksTheSettingsAndShowsThePositionsRead()
        PlaceDrives()
        Using b As New Bench(New SYNCControl.Form1)
            b.Click("btn_initial")
            b.AssertOneBox("AddMotor and InitMotor OK")
            b.AssertEnabled(False, Settings.Split(","c))
            b.AssertEnabled(True, "bar_wpos1", "bar_wpos2", "bar_wpos3")
            Assert.True(b.Item(Of Timer)("timer1").Enabled)
            ' These values cannot be produced by a slider, so they show that the text boxes hold
            ' the positions read from the drives.
            Assert.Equal({"100", "-100", "30000"}, {b.Text("text_wpos1"), b.Text("text_wpos2"), b.Text("text_wpos3")})
        End Using
    End Sub

    <Fact>
    Public Sub TargetSliders_ShowTheTargetOfTheirStep()
        Using b As New Bench(New SYNCControl.Form1)
            b.Click("btn_initial")
            b.Slide("bar_wpos1", 3)
            b.Slide("bar_wpos2", -2)
            ' The same two values reach the drives in the StartMove test, once Start Move is
            ' pressed.
            Assert.Equal("196607", b.Text("text_wpos1"))
            Assert.Equal("-131072", b.Text("text_wpos2"))
        End Using
    End Sub

    <Fact>
    Public Sub StartMove_SendsTheTargetsAndTheTimerShowsThemDone()
        PlaceDrives()
        Using b As New Bench(New SYNCControl.Form1)
            b.Click("btn_initial")
            ' Start Move with the sliders untouched keeps the drives where Initial read them.
            b.Click("btn_move")
            ' Each drive holds exactly the value it held before the window opened.
            Assert.Equal(Placed, Positions())

            b.Slide("bar_wpos1", 3)
            b.Slide("bar_wpos2", -2)
            b.Slide("bar_wpos3", 1)
            b.Click("btn_move")
            ' The labels show Running as soon as the move is sent, before any tick.
            Assert.Equal({"Motor 1 Running", "Motor 2 Running", "Motor 3 Running"}, {b.Text("lab_status1"), b.Text("lab_status2"), b.Text("lab_status3")})
            ' Calls timer1_Tick directly, so no real timer interval has to pass.
            b.Tick()
            Assert.Equal({"Motor 1 Done", "Motor 2 Done", "Motor 3 Done"}, {b.Text("lab_status1"), b.Text("lab_status2"), b.Text("lab_status3")})
            ' Moves finish at once, so each drive stands at the target its slider step shows; step
            ' 1 gives 65535.
            Assert.Equal({196607, -131072, 65535}, Positions())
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
            ' Gives motor 2 the same ID as motor 1, so the second AddMotor on the slot returns 4.
            b.Item(Of ComboBox)("combo_motorid2").SelectedIndex = 0
            b.Click("btn_initial")
            b.AssertOneBox("CPMotor_AddMotor 2 Error [1-9][0-9]*")
            b.AssertEnabled(True, Settings.Split(","c))
            ' After the failure polling stays off as well as the settings staying open.
            Assert.False(b.Item(Of Timer)("timer1").Enabled)

            ' The retry succeeds because InitMaster gives the slot a new, empty set of motors,
            ' dropping motor 1 from the failed attempt.
            b.Item(Of ComboBox)("combo_motorid2").SelectedIndex = 1
            b.Click("btn_initial")
            ' The error box from the first attempt is still in Boxes, so only the newest box is
            ' checked.
            Assert.Equal("AddMotor and InitMotor OK", b.Boxes.Last())
            Assert.False(b.Item(Of Button)("btn_initial").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StartMove_BeforeInitial_ShowsTheError()
        Using b As New Bench(New SYNCControl.Form1)
            b.Click("btn_move")
            ' With no master up, FindAll returns 1 for the first motor.
            b.AssertOneBox("CPMotor_SYNCMove_Ex Error [1-9][0-9]*")
        End Using
    End Sub
End Class
