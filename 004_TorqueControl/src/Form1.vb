Imports CPMotor_DotNET

Partial Public Class Form1
	Public Sub New()
		'
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		'
		Me.InitializeComponent()

	End Sub

	Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		Me.combo_slot.SelectedIndex = 0
		Me.combo_baud.SelectedIndex = 5
		Me.combo_motortype.SelectedIndex = 1
		Me.combo_motorid.SelectedIndex = 0

		' Setting SelectedIndex above already fires the handlers, so these lines repeat the same
		' values.
		Slot = &H0
		Baud = &H5 '500K baud rate
		[Type] = &H1
		Id = &H1

	End Sub

	Private Sub Form1_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closed
		' Steps run as stop, close motor, then shut down the master. A failing step is shown and
		' the rest still run.
		Dim ret As UInt16 = CPMotor.CPMotor_MotionStop(Slot, Id, 300)
		If ret <> 0 Then
			MessageBox.Show("CPMotor_MotionStop Error " + ret.ToString())
		End If

		ret = CPMotor.CPMotor_CloseMotor(Slot, Id)
		If ret <> 0 Then
			MessageBox.Show("CPMotor_CloseMotor Error " + ret.ToString())
		End If

		'Close the CAN com.
		ret = CPMotor.CPMotor_ShutdownMaster(Slot)
		If ret <> 0 Then
			MessageBox.Show("CPMotor_ShutdownMaster Error " + ret.ToString())
		End If
	End Sub

	Private Sub combo_slot_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles combo_slot.SelectedIndexChanged
		Slot = Me.combo_slot.SelectedIndex
	End Sub

	Private Sub combo_baud_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles combo_baud.SelectedIndexChanged
		Baud = Me.combo_baud.SelectedIndex
	End Sub

	Private Sub combo_motortype_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles combo_motortype.SelectedIndexChanged
		[Type] = Me.combo_motortype.SelectedIndex
	End Sub

	Private Sub combo_motorid_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles combo_motorid.SelectedIndexChanged
		' Entry "001" is index 0, so node numbers run from 1 to 127.
		Id = Me.combo_motorid.SelectedIndex + 1
	End Sub

	Private Sub bar_wpos_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles bar_wpos.ValueChanged
		Dim pos As Int32 = Me.bar_wpos.Value
		Me.text_wpos.Text = pos.ToString()

		' CUInt rounds to nearest with ties to even, so the third argument is |pos|/10 rounded:
		' -35 gives 4 and 25 gives 2. Over the slider range it stays between 0 and 10.
		Dim ret As UInt16 = CPMotor.CPMotor_PT_MotionMove(Slot, Id, CUInt(Math.Abs(pos / 10)), pos)
		If ret <> 0 Then
			MessageBox.Show("CPMotor_PT_MotionMove Error " + ret.ToString())
			Return
		End If
	End Sub

	Private Sub btn_initial_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_initial.Click
		'Init the cmmt master
		Dim ret As UInt16 = CPMotor.CPMotor_InitMaster(CPMotor.MASTERMODULE.CP_CPCI7841_2CHONBOARD, Slot, Baud)
		If ret <> 0 Then
			MessageBox.Show("CPMotor_InitMaster Error " + ret.ToString())
			Return
		End If

		'Init the AC motor
		ret = CPMotor.CPMotor_AddMotor(Slot, Id, 1, 200, [Type])
		If ret <> 0 Then
			MessageBox.Show("CPMotor_AddMotor Error " + ret.ToString())
			Return
		End If

		ret = CPMotor.CPMotor_InitMotor(Slot, Id, 100)
		If ret <> 0 Then
			MessageBox.Show("CPMotor_InitMotor Error " + ret.ToString())
		Else

			MessageBox.Show("AddMotor and InitMotor OK")

			' Settings lock here so later calls and shutdown use the same Slot, Baud, Type and Id.
			' The slider and polling start only now.
			Me.btn_initial.Enabled = False
			Me.combo_slot.Enabled = False
			Me.combo_baud.Enabled = False
			Me.combo_motorid.Enabled = False
			Me.combo_motortype.Enabled = False
			Me.bar_wpos.Enabled = True
			Me.timer1.Enabled = True
		End If
	End Sub

	Private Sub timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer1.Tick
		Dim pos As Int32 = 0
		Dim ret As UInt16 = CPMotor.CPMotor_PT_CurrentTorque(Slot, Id, pos)
		If ret = 0 Then
			Me.text_rpos.Text = pos.ToString()
			' The bar accepts only -100 to 100, so a reading outside that range shows at its nearer end.
			Me.bar_rpos.Value = Math.Max(Me.bar_rpos.Minimum, Math.Min(Me.bar_rpos.Maximum, pos))
		End If
	End Sub

	'The main entry point for the application.
	Public Shared Sub Main()
		Application.Run(My.Forms.Form1)
	End Sub

	'Global declaration
	Dim Slot As Byte = &H0
	Dim Baud As Byte = &H5 '500K baud rate
	Dim [Type] As Byte = &H1
	Dim Id As Byte = &H1
End Class
