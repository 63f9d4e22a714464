' Drives one motor in velocity mode through the CPMotor library from a form. Combo boxes choose
' the slot, baud, motor type and motor id. The initialise button starts the master, adds and
' initialises the motor, then locks those choices and turns on the velocity slider and poll timer.
' Moving the slider sends a velocity command, and each timer tick shows the motor's current
' velocity. Closing the form stops the motor, closes it and shuts down the master, in that order.
Imports CPMotor_DotNET

Public Class Form1
    ''' <summary>
    ''' These defaults match the combo indices chosen in Form1_Load, with Id one more than its
    ''' index.
    ''' </summary>
    Dim Slot As Byte = 0
    Dim Baud As Byte = 5
    Dim Type As Byte = 1
    Dim Id As Byte = 1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        combo_slot.SelectedIndex = 0
        combo_baud.SelectedIndex = 5
        combo_motortype.SelectedIndex = 1
        combo_motorid.SelectedIndex = 0

        ' The values are set again here so the fields are correct even if setting SelectedIndex
        ' raised no change event.
        Slot = 0
        Baud = 5
        Type = 1
        Id = 1
    End Sub

    Private Sub Form1_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dim er As UInt16
        ' The steps run in order and stop at the first nonzero code, so the later steps are then
        ' skipped.
        er = CPMotor.CPMotor_MotionStop(Slot, Id, 300)
        If er <> 0 Then
            MessageBox.Show("CPMotor_MotionStop Error " & er.ToString())
            Exit Sub
        End If

        er = CPMotor.CPMotor_CloseMotor(Slot, Id)
        If er <> 0 Then
            MessageBox.Show("CPMotor_CloseMotor Error " & er.ToString())
            Exit Sub
        End If

        er = CPMotor.CPMotor_ShutdownMaster(Slot)
        If er <> 0 Then
            MessageBox.Show("CPMotor_ShutdownMaster Error " & er.ToString())
            Exit Sub
        End If
    End Sub

    Private Sub combo_slot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_slot.SelectedIndexChanged
        Slot = combo_slot.SelectedIndex
    End Sub

    Private Sub combo_baud_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_baud.SelectedIndexChanged
        Baud = combo_baud.SelectedIndex
    End Sub

    Private Sub combo_motortype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_motortype.SelectedIndexChanged
        Type = combo_motortype.SelectedIndex
    End Sub

    Private Sub combo_motorid_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_motorid.SelectedIndexChanged
        ' Combo index 0 selects motor id 1.
        Id = combo_motorid.SelectedIndex + 1
    End Sub

    Private Sub bar_wpos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bar_wpos.ValueChanged
        Dim val As Int32
        Dim er As UInt16
        val = bar_wpos.Value
        text_wpos.Text = val.ToString()
        ' The second and fifth arguments are both abs(val/10)+1, so they are at least 1. For
        ' example, val = -250 gives 26 for both.
        er = CPMotor.CPMotor_PV_MotionMove(Slot, Id, CUInt(Math.Abs(val / 10) + 1), val, CUInt(Math.Abs(val / 10) + 1))
        If er <> 0 Then
            MessageBox.Show("CPMotor_PV_MotionMove Error " & er.ToString())
            Exit Sub
        End If
    End Sub

    Private Sub btn_initial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_initial.Click
        Dim er As UInt16
        ' The baud combo index is passed as the baud value.
        er = CPMotor.CPMotor_InitMaster(CPMotor.MASTERMODULE.CP_CPCI7841_2CHONBOARD, Slot, Baud)
        If er <> 0 Then
            MessageBox.Show("CPMotor_InitMaster Error " & er.ToString())
            Exit Sub
        End If

        er = CPMotor.CPMotor_AddMotor(Slot, Id, 1, 200, Type)
        If er <> 0 Then
            MessageBox.Show("CPMotor_AddMotor Error " & er.ToString())
            Exit Sub
        End If

        er = CPMotor.CPMotor_InitMotor(Slot, Id, 100)
        If er <> 0 Then
            MessageBox.Show("CPMotor_InitMotor Error " & er.ToString())
            Exit Sub
        End If

        MessageBox.Show("AddMotor and InitMotor OK")

        ' Locking the combos keeps Slot, Baud, Id and Type fixed while the motor is in use.
        btn_initial.Enabled = False
        combo_slot.Enabled = False
        combo_baud.Enabled = False
        combo_motorid.Enabled = False
        combo_motortype.Enabled = False

        bar_wpos.Enabled = True
        timer1.Enabled = True
    End Sub

    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Dim val As Int32
        Dim er As UInt16
        er = CPMotor.CPMotor_PV_CurrentVelocity(Slot, Id, val)
        ' On a nonzero code the displays keep their last values and no message is shown.
        If er = 0 Then
            text_rpos.Text = val.ToString()
            bar_rpos.Value = val
        End If
    End Sub
End Class
