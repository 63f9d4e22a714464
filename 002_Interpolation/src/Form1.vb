' Runs a three-motor control panel through the CPMotor library. Combo boxes write the slot, baud
' index, motor type and three motor ids into form fields that every later call reads. The initial
' button brings up the master and each motor, and only on full success locks those settings and
' starts the polling timer. The move button sends a path for all three motors. The timer shows
' status and position, and closing the form stops and closes each motor before shutting the master
' down.
Imports CPMotor_DotNET

Public Class Form1
    ''' <summary>
    ''' These defaults match what Form1_Load assigns, so the fields hold the same values whether or
    ''' not the combo change handlers have fired.
    ''' </summary>
    Dim Slot As Byte = 0
    Dim Baud As Byte = 5
    Dim Type As Byte = 1
    ''' <summary>
    ''' The upper bound of Max_Motor gives four elements, and the loops here use indices 0 to 2.
    ''' </summary>
    Dim Id(Max_Motor) As Byte

    Const Max_Motor As Integer = 3
    ''' <summary>
    ''' Motor_Step is used three ways: as the point count per motor in the path, as the InitMotor
    ''' argument, and as the millisecond wait before polling starts.
    ''' </summary>
    Const Motor_Step As Integer = 100

    ''' <summary>
    ''' Setting SelectedIndex can raise the change handlers, and the explicit field assignments
    ''' afterwards make the starting values independent of that.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        combo_slot.SelectedIndex = 0
        combo_baud.SelectedIndex = 5
        combo_motortype.SelectedIndex = 1
        combo_motorid1.SelectedIndex = 0
        combo_motorid2.SelectedIndex = 1
        combo_motorid3.SelectedIndex = 2
        Slot = 0
        Baud = 5
        Type = 1
        Id(0) = 1
        Id(1) = 2
        Id(2) = 3

    End Sub

    ''' <summary>
    ''' Each motor is closed only if its stop call succeeded. An error is shown and the loop moves
    ''' on, so one failing motor does not keep the others open. The master shutdown is attempted in
    ''' every case.
    ''' </summary>
    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dim Ecode As UShort
        Dim i As UShort
        For i = 0 To 2
            Ecode = CPMotor.CPMotor_MotionStop(Slot, Id(i), 300)
            If Ecode <> 0 Then
                MessageBox.Show("CPMotor_MotionStop " & (i + 1).ToString & " Error " & Ecode.ToString)
            Else
                Ecode = CPMotor.CPMotor_CloseMotor(Slot, Id(i))
                If Ecode <> 0 Then
                    MessageBox.Show("CPMotor_CloseMotor " & (i + 1).ToString & " Error " & Ecode.ToString)
                End If
            End If
        Next i

        Ecode = CPMotor.CPMotor_ShutdownMaster(Slot)
        If Ecode <> 0 Then
            MessageBox.Show("CPMotor_ShutdownMaster Error " & Ecode.ToString)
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

    Private Sub combo_motorid1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_motorid1.SelectedIndexChanged
        ' The combo index is zero-based and motor ids start at 1, so index 0 gives id 1 and index
        ' 2 gives id 3.
        Id(0) = combo_motorid1.SelectedIndex + 1
    End Sub

    Private Sub combo_motorid2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_motorid2.SelectedIndexChanged
        Id(1) = combo_motorid2.SelectedIndex + 1
    End Sub

    Private Sub combo_motorid3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo_motorid3.SelectedIndexChanged
        Id(2) = combo_motorid3.SelectedIndex + 1
    End Sub

    ''' <summary>
    ''' If the master fails, nothing else runs. For each motor the three setup calls run in order,
    ''' and a failure skips that motor's remaining steps but still sets up the other motors.
    ''' </summary>
    Private Sub btn_initial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_initial.Click
        Dim axis_err(Max_Motor) As Integer
        Dim i As UShort
        Dim err As Byte = 0
        Dim Ecode As UShort

        Ecode = CPMotor.CPMotor_InitMaster(CPMotor.MASTERMODULE.CP_CPCI7841_2CHONBOARD, Slot, Baud)
        If Ecode <> 0 Then
            MessageBox.Show("CPMotor_InitMaster Error " & Ecode.ToString)
            Return
        End If

        For i = 0 To 2
            Ecode = CPMotor.CPMotor_AddMotor(Slot, Id(i), 1, 200, Type)
            If Ecode <> 0 Then
                MessageBox.Show("CPMotor_AddMotor " & (i + 1).ToString & " Error " & Ecode.ToString)
                err += 1
            Else
                Ecode = CPMotor.CPMotor_InitMotor(Slot, Id(i), Motor_Step)
                If Ecode <> 0 Then
                    MessageBox.Show("CPMotor_InitMotor " & (i + 1).ToString & " Error " & Ecode.ToString)
                    err += 1
                Else
                    Ecode = CPMotor.CPMotor_IPInitial(Slot, Id(i))
                    If Ecode <> 0 Then
                        MessageBox.Show("CPMotor_IPInitial " & (i + 1).ToString & " Error " & Ecode.ToString)
                        err += 1
                    End If
                End If
            End If
        Next i
        ' On any failure the settings stay editable and the button stays enabled, so the user can
        ' change values and try again.
        If err <> 0 Then
            Return
        End If

        MessageBox.Show("AddMotor and InitMotor OK")
        ' The settings are locked because every later call uses these fields, and changing them
        ' after setup would address motors that were never initialised.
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

        ' This wait of Motor_Step, 100 ms, blocks the UI thread before the first status poll.
        System.Threading.Thread.Sleep(Motor_Step)
        timer1.Enabled = True
    End Sub

    Private Sub btn_move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_move.Click
        Dim homemode(Max_Motor) As Byte
        Dim i, j As UShort
        ' Each motor has a block of Motor_Step entries: motor j+1 uses the block from index
        ' j*Motor_Step (motor 3 uses 200 to 299).
        Dim pos(Motor_Step * 3) As Integer
        Dim Ecode As UShort

        homemode(0) = 0
        homemode(1) = 0
        homemode(2) = 0
        For j = 0 To 2
            For i = 0 To Motor_Step - 1
                ' Each motor gets a constant target: motor 1 gets 10, motor 2 gets 20 and motor 3
                ' gets 30. For example, j = 1 and i = 5 writes 20 to index 105.
                pos(j * Motor_Step + i) = (j + 1) * 10
            Next i
        Next j

        ' The call passes three motors with Motor_Step points each, and every motor uses home mode
        ' 0.
        Ecode = CPMotor.CPMotor_IP_PathMove(Slot, 3, Id, homemode, Motor_Step, pos, 1)
        If Ecode <> 0 Then
            MessageBox.Show("CPMotor_IP_PathMove Error " & Ecode.ToString)
            Return
        End If
    End Sub

    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        Dim i As UShort
        Dim pos(Max_Motor) As Integer
        Dim ready As Byte = 0
        Dim powerOn As Byte = 0
        Dim fault As Byte = 0
        Dim movedone As Byte = 0
        Dim warning As Byte = 0
        Dim firmweare As UShort = 0
        Dim Ecode As UShort
        For i = 0 To 2
            ' Fault takes precedence over warning, and warning over done. If none of the three is
            ' set, the label keeps its previous text.
            Ecode = CPMotor.CPMotor_MotorStatus(Slot, Id(i), ready, powerOn, fault, warning, movedone, firmweare)
            If Ecode = 0 Then
                If i = 0 Then
                    If fault <> 0 Then
                        lab_status1.Text = "Motor 1 Fault"
                    ElseIf warning <> 0 Then
                        lab_status1.Text = "Motor 1 Warning"
                    ElseIf movedone <> 0 Then
                        lab_status1.Text = "Motor 1 Done"
                    End If
                End If
                If i = 1 Then
                    If fault <> 0 Then
                        lab_status2.Text = "Motor 2 Fault"
                    ElseIf warning <> 0 Then
                        lab_status2.Text = "Motor 2 Warning"
                    ElseIf movedone <> 0 Then
                        lab_status2.Text = "Motor 2 Done"
                    End If
                End If
                If i = 2 Then
                    If fault <> 0 Then
                        lab_status3.Text = "Motor 3 Fault"
                    ElseIf warning <> 0 Then
                        lab_status3.Text = "Motor 3 Warning"
                    ElseIf movedone <> 0 Then
                        lab_status3.Text = "Motor 3 Done"
                    End If
                End If
            End If
        Next i

        For i = 0 To 2
            ' A failed read leaves that motor's bar and text box unchanged.
            Ecode = CPMotor.CPMotor_PP_CurrentPosition(Slot, Id(i), pos(i))
            If Ecode = 0 Then
                If i = 0 Then
                    ' The "/" operator gives a Double, and assigning it to the bar's integer Value
                    ' rounds it. For example, a position of 131072 shows as 2.
                    bar_wpos1.Value = pos(0) / 65536
                    text_wpos1.Text = pos(0).ToString
                End If
                If i = 1 Then
                    bar_wpos2.Value = pos(1) / 65536
                    text_wpos2.Text = pos(1).ToString
                End If
                If i = 2 Then
                    bar_wpos3.Value = pos(2) / 65536
                    text_wpos3.Text = pos(2).ToString
                End If
            End If
        Next i
    End Sub
End Class
