Public Class frmBuilds
    Public SaveOnModify As Boolean

    Public OldText As String

    Private Sub frmBuilds_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Set SaveOnModify and the text before Show; otherwise OldText stays Nothing.
        If SaveOnModify Then
            OldText = RichTextBox1.Text
        End If
    End Sub
End Class
