Imports System.Reflection

''' <summary>
''' Drives Form1 as the program runs it: shown (Form1_Load runs with the shipped files), its timer
''' stopped so that the test calls Timer1_Tick itself. Private members are reached by reflection.
''' </summary>
Public Class Game
    Implements IDisposable

    Public ReadOnly Form As ShooterVBS001.Form1

    Public Sub New()
        System.IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Form = New ShooterVBS001.Form1()
        Form.Show()
        [Get](Of Timer)("Timer1").Enabled = False
    End Sub

    Private Const Any As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ' Fields, and the controls, which WithEvents turns into properties.
    Public Function [Get](Of T)(ByVal name As String) As T
        Dim f As FieldInfo = GetType(ShooterVBS001.Form1).GetField(name, Any)
        If f IsNot Nothing Then Return CType(f.GetValue(Form), T)
        Return CType(GetType(ShooterVBS001.Form1).GetProperty(name, Any).GetValue(Form, Nothing), T)
    End Function

    Public Sub [Set](ByVal name As String, ByVal value As Object)
        GetType(ShooterVBS001.Form1).GetField(name, Any).SetValue(Form, value)
    End Sub

    Public Sub [Call](ByVal name As String, ParamArray args() As Object)
        GetType(ShooterVBS001.Form1).GetMethod(name, Any).Invoke(Form, args)
    End Sub

    Public Sub Tick(Optional ByVal count As Integer = 1)
        For i As Integer = 1 To count
            [Call]("Timer1_Tick", Form, EventArgs.Empty)
        Next
    End Sub

    Public Sub Key(ByVal code As Keys)
        [Call]("Form1_KeyDown", Form, New KeyEventArgs(code))
    End Sub

    Public Sub Click(ByVal item As String)
        [Get](Of ToolStripMenuItem)(item).PerformClick()
    End Sub

    ' A bullet of enemy 0 held still on the ship's hit box: it hits every tick.
    Public Sub BulletOnShip()
        Dim x As Integer = [Get](Of Integer)("ch_Jiki1_1_Px") + 30
        Dim y As Integer = [Get](Of Integer)("ch_Jiki1_1_Py") + 30
        [Get](Of Integer(,))("ch_Teki1_1_V_Val1_1_0_x")(0, 0) = x
        [Get](Of Integer(,))("ch_Teki1_1_V_Val1_1_0_y")(0, 0) = y
        [Get](Of Integer(,))("ch_Teki1_1_V_Val1_1_0_dx")(0, 0) = 0
        [Get](Of Integer(,))("ch_Teki1_1_V_Val1_1_0_dy")(0, 0) = 0
        [Get](Of Integer(,))("ch_Teki1_1_V_Val1_1_0_active")(0, 0) = 1
    End Sub

    Public Function Screen() As Bitmap
        Return CType([Get](Of PictureBox)("PicOnScreen1").Image, Bitmap)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub
End Class

Public Module Stages

    ' Stage 1 has begun and the ship has flown in; Very Easy, so no enemy fires on its own, and
    ' the effects are drawn opaque so that colours can be read.
    Public Function InStage() As Game
        Dim game As New Game()
        game.Tick(300)
        game.Set("m_Game_Level", 0)
        game.Set("m_Blend_Level", 0)
        Return game
    End Function

End Module
