''' <summary>
''' Runs one part's Form1 as its program does: shown, then driven through its controls' own events.
''' A timer closes the message boxes that the form opens and keeps their text in Boxes.
''' </summary>
Friend Class Bench
    Implements IDisposable

    Public ReadOnly Form As Form
    Public ReadOnly Boxes As New List(Of String)
    Private WithEvents Closer As New Timer With {.Interval = 20}
    Private Const Hidden = BindingFlags.NonPublic Or BindingFlags.Instance

    Public Sub New(ByVal form As Form)
        Me.Form = form
        Closer.Start()
        form.Show()
    End Sub

    ''' <summary>A control or component of the form, by its designer name.</summary>
    Public Function Item(Of T)(ByVal name As String) As T
        Return CType(Form.GetType().GetField("_" & name, Hidden).GetValue(Form), T)
    End Function

    Public Function Text(ByVal name As String) As String
        Return Item(Of Control)(name).Text
    End Function

    Public Sub Click(ByVal name As String)
        Item(Of Button)(name).PerformClick()
    End Sub

    Public Sub Slide(ByVal name As String, ByVal value As Integer)
        Item(Of TrackBar)(name).Value = value
    End Sub

    Public Sub Tick()
        Form.GetType().GetMethod("timer1_Tick", Hidden).Invoke(Form, New Object() {Nothing, EventArgs.Empty})
    End Sub

    Public Sub AssertEnabled(ByVal enabled As Boolean, ByVal ParamArray names() As String)
        For Each name In names
            Assert.True(Item(Of Control)(name).Enabled = enabled, name)
        Next
    End Sub

    ''' <summary>Asserts that the form opened just one box, whose text matches the pattern.</summary>
    Public Sub AssertOneBox(ByVal pattern As String)
        Assert.Matches("^" & pattern & "$", Assert.Single(Boxes))
    End Sub

    ''' <summary>Presses Initial, then closes the window, which must show no box and leave the master down.</summary>
    Public Sub InitialThenClose()
        Click("btn_initial")
        Form.Close()
        AssertOneBox("AddMotor and InitMotor OK")
        Assert.NotEqual(0US, CPMotor.CPMotor_ShutdownMaster(0))
    End Sub

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
            Boxes.Add(CStr(box.GetType().GetField("msgbox_text", Hidden).GetValue(box)))
            box.Close()
        Next
    End Sub

    ''' <summary>Closes the form as its user would, which shuts the slot down, and stops its polling.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed Then Form.Close()
        Item(Of Timer)("timer1").Stop()
        Closer.Stop()
        Closer.Dispose()
    End Sub
End Class
