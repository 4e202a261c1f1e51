Imports System.Reflection

''' <summary>
''' Drives the real Form1 as the program does: Show runs Form1_Load, and the private Timer1_Tick
''' and input handlers are reached by reflection. Fields and controls are read and set by name.
''' </summary>
Friend NotInheritable Class Game
    Implements IDisposable

    Private Const Any As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public ReadOnly Form As New QuaviTo.Form1()

    Public Sub New()
        Form.Show()
    End Sub

    ''' <summary>A field of Form1, or one of its designer controls.</summary>
    Default Public Property Item(name As String) As Object
        Get
            Dim f = GetType(QuaviTo.Form1).GetField(name, Any)
            If f IsNot Nothing Then Return f.GetValue(Form)
            Return GetType(QuaviTo.Form1).GetProperty(name, Any).GetValue(Form)
        End Get
        Set(value As Object)
            GetType(QuaviTo.Form1).GetField(name, Any).SetValue(Form, value)
        End Set
    End Property

    Private Sub Handle(name As String, e As EventArgs)
        GetType(QuaviTo.Form1).GetMethod(name, Any).Invoke(Form, New Object() {Form, e})
    End Sub

    Public Sub Tick(Optional times As Integer = 1)
        For i = 1 To times
            Handle("Timer1_Tick", EventArgs.Empty)
        Next
    End Sub

    Public Sub KeyDown(key As Keys)
        Handle("Form1_KeyDown", New KeyEventArgs(key))
    End Sub

    Public Sub KeyUp(key As Keys)
        Handle("Form1_KeyUp", New KeyEventArgs(key))
    End Sub

    Public Sub Click()
        Handle("Form1_Click", EventArgs.Empty)
    End Sub

    Public Sub MouseMove(x As Integer, y As Integer)
        Handle("Form1_MouseMove", New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
    End Sub

    ''' <summary>
    ''' Enters stage n the way the loop does between stages: the clock rests at 200, the next tick
    ''' runs InitData1_1 and the stage starts at 201. The clock is then set to the given time.
    ''' </summary>
    Public Sub Play(stage As Integer, Optional clock As Integer = 291)
        Item("m_Back_No") = stage
        Item("m_GameTime") = 200
        Tick()
        Item("m_GameTime") = clock
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

End Class
