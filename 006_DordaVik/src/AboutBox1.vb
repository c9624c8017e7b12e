''' <summary>
''' Fills an About dialog from the assembly's application info and offers two child dialogs:
''' frmBuilds, which shows a build history read line by line from an embedded text resource, and
''' frmEULA. Each child is shown modally, so the About box waits until it closes.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Dim applicationTitle As String
        ' An empty Title falls back to the assembly name without any extension, so the caption
        ' still names the program.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelPartNumber.Text = "Part Number: 30007570"
        Me.LabelVersion.Text = "Version: " & String.Format("v{0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.CompanyName & " " & My.Application.Info.Copyright
        ' UCGVersion is used as it stands, appended after the label text.
        Me.LabelUCG.Text = "UCG firmware: " & UCGVersion
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim BHI As New frmBuilds
        ' The manifest name must match the embedded file exactly, including the DordaVik
        ' namespace prefix.
        Using mstr As System.IO.Stream = Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("DordaVik.!history.txt"), sr As New System.IO.StreamReader(mstr)
            ' Lines are appended one at a time with vbNewLine, so the dialog keeps the file's line
            ' breaks; the Using block closes the reader and stream before the dialog opens.
            While sr.EndOfStream = False
                Dim tempLine As String = sr.ReadLine
                BHI.RichTextBox1.AppendText(tempLine + vbNewLine)
            End While
        End Using
        BHI.Text = "This Build: " & My.Application.Info.Version.ToString
        ' Appending leaves the caret at the end, so it is moved back to the start before showing.
        BHI.RichTextBox1.SelectionStart = 0
        BHI.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim EULA As New frmEULA()
        EULA.ShowDialog()
    End Sub
End Class
