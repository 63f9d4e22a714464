' Runs three motors on one controller slot through the CPMotor library and moves them together to
' positions chosen with three sliders. The combo boxes feed Slot, Baud, Type and Id, and every
' library call reads these fields. Initial opens the master and each motor and starts the status
' timer. Start Move sends the targets held in each text box's Tag. Closing the form stops and
' closes each motor, then shuts down the master.
Imports CPMotor_DotNET
Public Class Form1
    Const Max_Motor = 3

    ''' <summary>
    ''' Slot, Baud and Type store the selected combo index as it is, so the list order must match
    ''' the values the library expects.
    ''' </summary>
    Dim Slot As Byte = 0
    Dim Baud As Byte = 5
    Dim [Type] As Byte = 1
    ''' <summary>
    ''' Holds the motor IDs, each one more than its combo index (index 0 gives ID 1).
    ''' </summary>
    Dim Id(3) As Byte

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting SelectedIndex raises the change handlers, which already fill the fields. The
        ' assignments below set the same values again: slot 0, baud index 5, type 1 and IDs 1, 2,
        ' 3.
        combo_slot.SelectedIndex = 0
        combo_baud.SelectedIndex = 5
        combo_motortype.SelectedIndex = 1
        combo_motorid1.SelectedIndex = 0
        combo_motorid2.SelectedIndex = 1
        combo_motorid3.SelectedIndex = 2

        Slot = 0
        Baud = 5
        [Type] = 1

        Id(0) = 1
        Id(1) = 2
        Id(2) = 3
    End Sub

    Private Sub Form1_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dim ret As UInt16
        Dim i As UInt16

        ' A motor is closed only if its stop call succeeded. The master is shut down whatever the
        ' per-motor results were.
        For i = 0 To 2
            ' CPMotor Motion Stop
            ret = CPMotor.CPMotor_MotionStop(Slot, Id(i), 300)
            If ret <> 0 Then
                MessageBox.Show("CPMotor_MotionStop " & (i + 1).ToString & " Error " & ret.ToString)
            Else
                ' CPMotor close motor
                ret = CPMotor.CPMotor_CloseMotor(Slot, Id(i))
                If ret <> 0 Then
                    MessageBox.Show("CPMotor_CloseMotor " & (i + 1).ToString & " Error " & ret.ToString)
                End If
            End If
        Next
        ret = CPMotor.CPMotor_ShutdownMaster(Slot)
        If ret <> 0 Then
            MessageBox.Show("CPMotor_ShutdownMaster Error " & ret.ToString)
        End If

    End Sub

    Private Sub combo_slot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_slot.SelectedIndexChanged
        Slot = combo_slot.SelectedIndex
    End Sub

    Private Sub combo_baud_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_baud.SelectedIndexChanged
        Baud = combo_baud.SelectedIndex
    End Sub

    Private Sub combo_motortype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_motortype.SelectedIndexChanged
        [Type] = combo_motortype.SelectedIndex
    End Sub

    Private Sub combo_motorid1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_motorid1.SelectedIndexChanged
        Id(0) = combo_motorid1.SelectedIndex + 1
    End Sub

    Private Sub combo_motorid2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_motorid2.SelectedIndexChanged
        Id(1) = combo_motorid2.SelectedIndex + 1
    End Sub

    Private Sub combo_motorid3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_motorid3.SelectedIndexChanged
        Id(2) = combo_motorid3.SelectedIndex + 1
    End Sub

    Private Sub bar_wpos1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bar_wpos1.ValueChanged
        If bar_wpos1.Value > 0 Then
            ' Each slider step is 65536 position units, and positive steps end one unit short.
            ' Step 2 gives 131071, step -1 gives -65536 and step 0 gives 0.
            text_wpos1.Tag = bar_wpos1.Value * 65536 - 1
        Else
            text_wpos1.Tag = bar_wpos1.Value * 65536
        End If
        text_wpos1.Text = text_wpos1.Tag.ToString
    End Sub

    Private Sub bar_wpos2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bar_wpos2.ValueChanged
        If bar_wpos2.Value > 0 Then
            text_wpos2.Tag = bar_wpos2.Value * 65536 - 1
        Else
            text_wpos2.Tag = bar_wpos2.Value * 65536
        End If
        text_wpos2.Text = text_wpos2.Tag.ToString
    End Sub

    Private Sub bar_wpos3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bar_wpos3.ValueChanged
        If bar_wpos3.Value > 0 Then
            text_wpos3.Tag = bar_wpos3.Value * 65536 - 1
        Else
            text_wpos3.Tag = bar_wpos3.Value * 65536
        End If
        text_wpos3.Text = text_wpos3.Tag.ToString
    End Sub

    Private Sub btn_initial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_initial.Click
        Dim ret As UInt16
        Dim i As UInt16
        Dim position(Max_Motor) As Int32
        Dim err As Byte = 0

        ' initial master
        ret = CPMotor.CPMotor_InitMaster(CPMotor.MASTERMODULE.CP_CPCI7841_2CHONBOARD, Slot, Baud)
        If ret <> 0 Then
            MessageBox.Show("CPMotor_InitMaster Error " & ret.ToString)
            Return
        End If

        ' CPMotor add motor
        For i = 0 To 2
            ret = CPMotor.CPMotor_AddMotor(Slot, Id(i), 1, 200, [Type])
            If ret <> 0 Then
                MessageBox.Show("CPMotor_AddMotor " & (i + 1).ToString & " Error " & ret.ToString)
                err = err + 1
            Else
                ' CPMotor initial motor
                ret = CPMotor.CPMotor_InitMotor(Slot, Id(i), 100)
                If ret <> 0 Then
                    MessageBox.Show("CPMotor_InitMotor " & (i + 1).ToString & " Error " & ret.ToString)
                    err = err + 1
                Else
                    ' CPMotor interpolation initial
                    ret = CPMotor.CPMotor_IPInitial(Slot, Id(i))
                    If ret <> 0 Then
                        MessageBox.Show("CPMotor_IPInitial " & (i + 1).ToString & " Error " & ret.ToString)
                        err = err + 1
                    End If
                End If
            End If
        Next

        ' A single failure leaves the settings unlocked and the timer off.
        If err <> 0 Then
            Return
        End If
        MessageBox.Show("AddMotor and InitMotor OK")
        ' The settings are locked from here on, because Closed, the timer and Start Move all keep
        ' using Slot and Id for the motors that are now open.
        btn_initial.Enabled = False
        combo_slot.Enabled = False
        combo_baud.Enabled = False
        combo_motortype.Enabled = False
        combo_motorid1.Enabled = False
        combo_motorid2.Enabled = False
        combo_motorid3.Enabled = False
        bar_wpos1.Enabled = True
        bar_wpos2.Enabled = True
        bar_wpos3.Enabled = True

        ' The UI thread pauses 100 ms before the timer starts polling and the positions are read.
        System.Threading.Thread.Sleep(100)
        timer1.Enabled = True
        ' CPMotor read current position
        For i = 0 To 2
            ret = CPMotor.CPMotor_PP_CurrentPosition(Slot, Id(i), position(i))
            If ret <> 0 Then
                MessageBox.Show("CPMotor_PP_CurrentPosition " & (i + 1).ToString & " Error " & ret.ToString)
                ' A failed read is shown as 0, so the slider and box start at zero for that motor.
                position(i) = 0
            End If
        Next

        ' The division is floating point and is rounded to the whole slider step, so 100000
        ' becomes 1.53, which rounds to 2. A changed Value fires ValueChanged, which writes a
        ' rounded Tag that the lines below then overwrite.
        bar_wpos1.Value = position(0) / 65536
        bar_wpos2.Value = position(1) / 65536
        bar_wpos3.Value = position(2) / 65536

        ' These lines run after the slider updates so the boxes, and Tag that Start Move sends,
        ' hold the exact positions read rather than the rounded slider step.
        text_wpos1.Tag = position(0)
        text_wpos2.Tag = position(1)
        text_wpos3.Tag = position(2)
        text_wpos1.Text = position(0).ToString
        text_wpos2.Text = position(1).ToString
        text_wpos3.Text = position(2).ToString
    End Sub

    Private Sub btn_move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_move.Click
        Dim wpos(Max_Motor) As Int32
        Dim ret As UInt16

        ' Tag is Nothing until Initial or a slider sets it, and it converts to 0 here. Both
        ' arrays have four slots, but only the first three are sent, matching the count of 3.
        wpos(0) = text_wpos1.Tag
        wpos(1) = text_wpos2.Tag
        wpos(2) = text_wpos3.Tag

        ' CPMotor SYNC move
        ret = CPMotor.CPMotor_SYNCMove_Ex(Slot, 3, Id, wpos, 10000, 1)
        If ret <> 0 Then
            MessageBox.Show("CPMotor_SYNCMove_Ex Error " & ret.ToString)
            Return
        End If

        ' This sleep blocks the UI thread, so no timer tick runs for 500 ms. The Running labels
        ' then stay until a later tick reports a fault, a warning or the target reached.
        System.Threading.Thread.Sleep(500)
        lab_status1.Text = "Motor 1 Running"
        lab_status2.Text = "Motor 2 Running"
        lab_status3.Text = "Motor 3 Running"

    End Sub

    ''' <summary>
    ''' Each tick polls all three motors, and each motor's status fills the same output variables in
    ''' turn. When the status call fails, that motor's label is left as it was.
    ''' </summary>
    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Dim i As UInt16
        Dim ret As UInt16
        Dim ready As Byte
        Dim powerOn As Byte
        Dim Fault, Warning, targetReached As Byte
        Dim abnormal As UInt16

        ready = 0
        powerOn = 0
        Fault = 0
        Warning = 0
        targetReached = 0
        abnormal = 0

        For i = 0 To 2
            ret = CPMotor.CPMotor_MotorStatus(Slot, Id(i), ready, powerOn, Fault, Warning, targetReached, abnormal)
            If ret = 0 Then
                If i = 0 Then
                    ' The nonzero flags are checked in order: Fault first, then Warning, then
                    ' target reached. When none is set, the label stays unchanged, for example
                    ' still Running.
                    If Fault Then
                        lab_status1.Text = "Motor 1 Fault"
                    ElseIf Warning Then
                        lab_status1.Text = "Motor 1 Warning"
                    ElseIf targetReached Then
                        lab_status1.Text = "Motor 1 Done"
                    End If
                End If

                If i = 1 Then
                    If Fault Then
                        lab_status2.Text = "Motor 2 Fault"
                    ElseIf Warning Then
                        lab_status2.Text = "Motor 2 Warning"
                    ElseIf targetReached Then
                        lab_status2.Text = "Motor 2 Done"
                    End If
                End If

                If i = 2 Then
                    If Fault Then
                        lab_status3.Text = "Motor 3 Fault"
                    ElseIf Warning Then
                        lab_status3.Text = "Motor 3 Warning"
                    ElseIf targetReached Then
                        lab_status3.Text = "Motor 3 Done"
                    End If
                End If
            End If
        Next
    End Sub
End Class
