Imports JALLETOR.Interfaces
Imports Xunit

Public Class ReferenceTests
    Private Shared Function SpnNames(ByVal Text As String) As String()
        ' Splits the output into lines and keeps the text after "SPN: " on each line that starts
        ' with it, so the checks compare SPN names only.
        Return Text.Split({vbCrLf}, StringSplitOptions.None).Where(Function(l) l.StartsWith("SPN: ")).Select(Function(l) l.Substring(5)).ToArray
    End Function

    <Fact>
    Public Sub SearchShowsThePgnAndEachOfItsSpns()
        ' The sample workbook lies beside the plug-in, where the program looks for it.
        Dim Plugin As IPlugin = OpenPlugin("J1939 Reference")
        Try
            Dim Form As VELBETOR.Form1 = VELBETOR.Module1.frmPlugin
            ' Every result, even an empty one, begins with these four line breaks.
            Dim Blank As String = vbCrLf & vbCrLf & vbCrLf & vbCrLf
            Form.TextBox2.Text = "61444"
            Form.Button1.PerformClick()
            Dim Text As String = Form.TextBox1.Text
            Assert.StartsWith(Blank & "PGN: 61444 Electronic Engine Controller 1" & vbCrLf, Text)
            Assert.Contains("SPN: Engine Speed" & vbCrLf & "Pos: 4.1" & vbCrLf & "Length: 2 bytes" & vbCrLf & "Resolution: 0.125 rpm/bit" & vbCrLf &
                            "Offset: 0 rpm" & vbCrLf & "Range: 0 to 8,031.875 rpm" & vbCrLf & "Description: Actual engine speed" & vbCrLf, Text)
            Assert.Contains("SPN: Actual Engine - Percent Torque", Text)
            Assert.DoesNotContain("Coolant", Text)
            ' Splitting on "SPN: " gives one more piece than there are matches, so this checks for
            ' exactly two SPNs.
            Assert.Equal(2, Text.Split({"SPN: "}, StringSplitOptions.None).Length - 1)

            ' Only the rows of the PGN itself: not 65256 for 256, nor a row with 0 in another
            ' column for 0.
            Form.TextBox2.Text = "256"
            Form.Button1.PerformClick()
            ' A part match would also find 65256 for 256, and any cell holding 0 for 0, so only
            ' the PGN's whole value may count.
            Assert.Equal({"Transmission Gear Shift Inhibit Request"}, SpnNames(Form.TextBox1.Text))
            Form.TextBox2.Text = "0"
            Form.Button1.PerformClick()
            Assert.Equal({"Engine Requested Speed/Speed Limit"}, SpnNames(Form.TextBox1.Text))

            Form.TextBox2.Text = "12345"
            Form.Button1.PerformClick()
            ' An unknown PGN leaves nothing but the four line breaks.
            Assert.Equal(Blank, Form.TextBox1.Text)
        Finally
            Plugin.Close()
        End Try
    End Sub
End Class
