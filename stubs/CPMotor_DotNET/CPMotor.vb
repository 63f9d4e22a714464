' Stand-in for the CPMotor_DotNET motion library, its CAN master card and the servo drives on its bus,
' which cannot be had here. Written from the four programs' calls alone, with only the members they
' call. It keeps in memory, per slot, whether the master is up and which motor IDs are added and
' initialised, and per motor its position, velocity and torque. A drive keeps its position while the
' master is down, as a real one does. Moves end at once; no fault or warning is ever raised.
' Return codes: 0 success, 1 master not up, 2 motor not added, 3 motor not initialised,
' 4 motor ID already added. A call that fails changes nothing.
Public Class CPMotor
    Public Enum MASTERMODULE
        CP_CPCI7841_2CHONBOARD = 3
    End Enum

    Private Const MasterNotUp As UShort = 1
    Private Const NotAdded As UShort = 2
    Private Const NotInitialised As UShort = 3
    Private Const AlreadyAdded As UShort = 4

    Private Class Motor
        Public Initialised As Boolean
        Public MoveSent As Boolean
        Public Position As Int32
        Public Velocity As Int32
        Public Torque As Int32
    End Class

    ' The added motors by ID, for each slot whose master is up.
    Private Shared ReadOnly Masters As New Dictionary(Of Byte, Dictionary(Of Byte, Motor))
    ' The last motor added for each slot and ID, whose position the drive still holds.
    Private Shared ReadOnly Drives As New Dictionary(Of Integer, Motor)

    Private Shared Function Find(ByVal slot As Byte, ByVal id As Byte, ByRef found As Motor, Optional ByVal mustBeInitialised As Boolean = True) As UShort
        If Not Masters.ContainsKey(slot) Then Return MasterNotUp
        If Not Masters(slot).TryGetValue(id, found) Then Return NotAdded
        If mustBeInitialised AndAlso Not found.Initialised Then Return NotInitialised
        Return 0
    End Function

    ' Finds the first count motors of ids, all initialised, or returns the code of the first that is not.
    Private Shared Function FindAll(ByVal slot As Byte, ByVal count As UShort, ByVal ids() As Byte, ByVal found() As Motor) As UShort
        For k = 0 To count - 1
            Dim code = Find(slot, ids(k), found(k))
            If code <> 0 Then Return code
        Next
        Return 0
    End Function

    Public Shared Function CPMotor_InitMaster(ByVal masterModule As MASTERMODULE, ByVal slot As Byte, ByVal baud As Byte) As UShort
        Masters(slot) = New Dictionary(Of Byte, Motor)
        Return 0
    End Function

    Public Shared Function CPMotor_ShutdownMaster(ByVal slot As Byte) As UShort
        Return If(Masters.Remove(slot), 0US, MasterNotUp)
    End Function

    Public Shared Function CPMotor_AddMotor(ByVal slot As Byte, ByVal id As Byte, ByVal setting As Byte, ByVal cycle As UShort, ByVal motorType As Byte) As UShort
        If Not Masters.ContainsKey(slot) Then Return MasterNotUp
        If Masters(slot).ContainsKey(id) Then Return AlreadyAdded
        Dim drive = slot * 256 + id
        Dim last As Motor = Nothing
        Drives.TryGetValue(drive, last)
        Dim m As New Motor With {.Position = If(last Is Nothing, 0, last.Position)}
        Masters(slot).Add(id, m)
        Drives(drive) = m
        Return 0
    End Function

    Public Shared Function CPMotor_InitMotor(ByVal slot As Byte, ByVal id As Byte, ByVal timeout As UShort) As UShort
        Dim m As Motor = Nothing
        Dim code = Find(slot, id, m, False)
        If code = 0 Then m.Initialised = True
        Return code
    End Function

    Public Shared Function CPMotor_CloseMotor(ByVal slot As Byte, ByVal id As Byte) As UShort
        Dim m As Motor = Nothing
        Dim code = Find(slot, id, m, False)
        If code = 0 Then Masters(slot).Remove(id)
        Return code
    End Function

    Public Shared Function CPMotor_IPInitial(ByVal slot As Byte, ByVal id As Byte) As UShort
        Return Find(slot, id, Nothing)
    End Function

    Public Shared Function CPMotor_MotionStop(ByVal slot As Byte, ByVal id As Byte, ByVal deceleration As UShort) As UShort
        Dim m As Motor = Nothing
        Dim code = Find(slot, id, m)
        If code = 0 Then
            m.Velocity = 0
            m.Torque = 0
        End If
        Return code
    End Function

    Public Shared Function CPMotor_PP_CurrentPosition(ByVal slot As Byte, ByVal id As Byte, ByRef position As Int32) As UShort
        Dim m As Motor = Nothing
        Dim code = Find(slot, id, m)
        If code = 0 Then position = m.Position
        Return code
    End Function

    ' The first two outputs are set for a motor that answers, that is an initialised one.
    Public Shared Function CPMotor_MotorStatus(ByVal slot As Byte, ByVal id As Byte, ByRef ready As Byte, ByRef powerOn As Byte, ByRef fault As Byte, ByRef warning As Byte, ByRef targetReached As Byte, ByRef abnormal As UShort) As UShort
        Dim m As Motor = Nothing
        Dim code = Find(slot, id, m)
        If code = 0 Then
            ready = 1
            powerOn = 1
            fault = 0
            warning = 0
            targetReached = If(m.MoveSent, 1, 0)
            abnormal = 0
        End If
        Return code
    End Function

    Public Shared Function CPMotor_SYNCMove_Ex(ByVal slot As Byte, ByVal count As UShort, ByVal ids() As Byte, ByVal targets() As Int32, ByVal speed As UInteger, ByVal mode As Byte) As UShort
        Dim found(count - 1) As Motor
        Dim code = FindAll(slot, count, ids, found)
        If code <> 0 Then Return code
        For k = 0 To count - 1
            found(k).Position = targets(k)
            found(k).MoveSent = True
        Next
        Return 0
    End Function

    ' The path holds a block of points entries for each motor in turn; a motor ends at the last of its block.
    Public Shared Function CPMotor_IP_PathMove(ByVal slot As Byte, ByVal count As UShort, ByVal ids() As Byte, ByVal homeMode() As Byte, ByVal points As UShort, ByVal path() As Integer, ByVal mode As Byte) As UShort
        Dim found(count - 1) As Motor
        Dim code = FindAll(slot, count, ids, found)
        If code <> 0 Then Return code
        For k = 0 To count - 1
            found(k).Position = path(k * points + points - 1)
            found(k).MoveSent = True
        Next
        Return 0
    End Function

    Public Shared Function CPMotor_PV_MotionMove(ByVal slot As Byte, ByVal id As Byte, ByVal acceleration As UInteger, ByVal velocity As Int32, ByVal deceleration As UInteger) As UShort
        Dim m As Motor = Nothing
        Dim code = Find(slot, id, m)
        If code = 0 Then m.Velocity = velocity
        Return code
    End Function

    Public Shared Function CPMotor_PV_CurrentVelocity(ByVal slot As Byte, ByVal id As Byte, ByRef velocity As Int32) As UShort
        Dim m As Motor = Nothing
        Dim code = Find(slot, id, m)
        If code = 0 Then velocity = m.Velocity
        Return code
    End Function

    Public Shared Function CPMotor_PT_MotionMove(ByVal slot As Byte, ByVal id As Byte, ByVal slope As UInteger, ByVal torque As Int32) As UShort
        Dim m As Motor = Nothing
        Dim code = Find(slot, id, m)
        If code = 0 Then m.Torque = torque
        Return code
    End Function

    Public Shared Function CPMotor_PT_CurrentTorque(ByVal slot As Byte, ByVal id As Byte, ByRef torque As Int32) As UShort
        Dim m As Motor = Nothing
        Dim code = Find(slot, id, m)
        If code = 0 Then torque = m.Torque
        Return code
    End Function
End Class
