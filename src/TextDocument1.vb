''' <summary>
''' Form that, on loading, shows a plain-text file's contents in its rich text box and closes when
''' its button is clicked.
''' </summary>
Public Class TextDocument1

    Private Sub TextDocument1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The relative path resolves against the current working directory, and PlainText loads
        ' the text without reading it as RTF.
        Me.RichTextBox1.LoadFile("textdocument/TextDocument.txt", RichTextBoxStreamType.PlainText)
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
