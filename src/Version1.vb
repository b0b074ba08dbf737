''' <summary>
''' Shows the application's title and version, read from the assembly info, when the window loads;
''' the button closes the window.
''' </summary>
Public Class Version1

    Private Sub Version1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label1.Text = My.Application.Info.Title & "  Version " & My.Application.Info.Version.ToString()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
