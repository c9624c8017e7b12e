Imports DordaVik
Imports JALLETOR.Interfaces
Imports Xunit

Public Class HostTests
    <Fact>
    Public Sub MonitorShowsARowForAMessage()
        Dim Msg As New IPlugin.CAN_Message With {.Tag = CStr(&H18EF0102), .DL = 2, .Count = 1, .UpdateDisplay = True}
        Msg.Data(0) = &HAB
        Msg.Data(1) = 5
        cCanMessages.Clear()
        cListViewItems.Clear()
        cCanMessages.Add(Msg, Msg.Tag)
        Using Monitor As New frmMonitor
            Monitor.Show()
            Monitor.UpdateDiplay()
            Dim Row As ListViewItem = Monitor.ListView1.Items(0)
            Assert.Equal("18EF0102", Row.Text)
            Assert.Equal("AB", Row.SubItems(3).Text)
            Assert.Equal("5", Row.SubItems(4).Text)
            Assert.Equal("", Row.SubItems(5).Text)
            Assert.Equal("1", Row.SubItems(12).Text)
        End Using
        cCanMessages.Clear()
    End Sub

    <Fact>
    Public Sub BuildHistoryShowsTheEmbeddedHistory()
        Using About As New AboutBox1
            About.Show()
            Dim History As String = ReadDialog(Of frmBuilds, String)(Sub() About.Button1.PerformClick(), Function(f) f.RichTextBox1.Text)
            Assert.StartsWith("1.0.0.0", History)
        End Using
    End Sub
End Class
