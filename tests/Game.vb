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

    Public Function Screen() As Bitmap
        Return CType([Get](Of PictureBox)("PicOnScreen1").Image, Bitmap)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub
End Class
