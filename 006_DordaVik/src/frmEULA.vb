''' <summary>
''' Shows the licence text embedded in the program (EULA.txt).
''' </summary>
Public Class frmEULA
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As New TextBox

    Public Sub New()
        ' The name must match the embedded resource exactly; with no match the stream is Nothing
        ' and the StreamReader constructor throws.
        Using sr As New IO.StreamReader(Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("DordaVik.EULA.txt"))
            TextBox1.Text = sr.ReadToEnd
        End Using
        ' Without Multiline the box keeps one line's height and Dock Fill cannot stretch it.
        TextBox1.Multiline = True
        TextBox1.ReadOnly = True
        TextBox1.ScrollBars = ScrollBars.Vertical
        TextBox1.Dock = DockStyle.Fill
        Me.Controls.Add(TextBox1)
        Me.ClientSize = New Size(500, 400)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Text = "End-User Licence Agreement"
    End Sub
End Class
