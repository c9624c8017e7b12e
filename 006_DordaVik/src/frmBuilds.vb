Public Class frmBuilds
    Public SaveOnModify As Boolean

    Public OldTest As String

    Private Sub frmBuilds_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Set SaveOnModify and the text before Show; otherwise OldTest stays Nothing.
        If SaveOnModify Then
            OldTest = RichTextBox1.Text
        End If
    End Sub
End Class
