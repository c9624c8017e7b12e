Imports DordaVik
Imports JALLETOR.Interfaces
Imports Xunit

Public Class HostTests
    <Fact>
    Public Sub MonitorShowsARowForAMessage()
        ' The Tag is the decimal text of ID &H18EF0102. DL 2 means only the first two data bytes
        ' count.
        Dim Msg As New IPlugin.CAN_Message With {.Tag = CStr(&H18EF0102), .DL = 2, .Count = 1, .UpdateDisplay = True}
        Msg.Data(0) = &HAB
        Msg.Data(1) = 5
        ' The shared collections are emptied so that the monitor shows this message alone.
        cCanMessages.Clear()
        cListViewItems.Clear()
        cCanMessages.Add(Msg, Msg.Tag)
        Using Monitor As New frmMonitor
            Monitor.Show()
            Using g As Graphics = Monitor.ListView1.CreateGraphics
                ' Column 11 must be wide enough for "65535", the five-digit text measured here.
                Assert.True(Monitor.ListView1.Columns(11).Width >= g.MeasureString("65535", Monitor.ListView1.Font).Width)
            End Using
            Monitor.UpdateDiplay()
            Dim Row As ListViewItem = Monitor.ListView1.Items(0)
            ' The ID shows as eight hex digits and each data byte in hex without padding, so 5
            ' shows as "5". The third byte lies past DL and is blank, and column 12 holds Count.
            Assert.Equal("18EF0102", Row.Text)
            Assert.Equal("AB", Row.SubItems(3).Text)
            Assert.Equal("5", Row.SubItems(4).Text)
            Assert.Equal("", Row.SubItems(5).Text)
            Assert.Equal("1", Row.SubItems(12).Text)
        End Using
        cCanMessages.Clear()
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheFirmwareHistoryAndLicence()
        StartHost()
        Using About As New AboutBox1
            About.Show()
            ' The label puts its prefix before the adapter's Firmware text.
            Assert.Equal("UCG firmware: Loopback stand-in 1.0", About.LabelUCG.Text)
            Dim History As String = ReadDialog(Of frmBuilds, String)(Sub() About.Button1.PerformClick(), Function(f) f.RichTextBox1.Text)
            Assert.StartsWith("1.0.0.0", History)
            Dim Licence As String = ReadDialog(Of frmEULA, String)(Sub() About.Button2.PerformClick(), Function(f) f.TextBox1.Text)
            Assert.Contains("Licence Agreement", Licence)
        End Using
    End Sub

    <Fact>
    Public Sub TransmitFilesSaveAndOpenTheFrame()
        Dim Path As String = IO.Path.GetTempFileName
        Using Tx As New frmTransmitter
            Tx.numsID0.Value = &H18
            Tx.numsID3.Value = 7
            Tx.numDLC.Value = 2
            Tx.numsD1.Value = 200
            Tx.numTime.Value = 9
            Tx.cbRepeat.Checked = True
            ' ID1 and ID2 are never set, so they are expected back as zero after the import.
            Tx.SaveXmitFileByPrompt(Path)
        End Using
        Using Tx As New frmTransmitter
            Tx.ImportXmitFileByPrompt(Path)
            Assert.Equal(New Decimal() {&H18, 0, 0, 7, 2, 200, 9}, {Tx.numsID0.Value, Tx.numsID1.Value, Tx.numsID2.Value, Tx.numsID3.Value, Tx.numDLC.Value, Tx.numsD1.Value, Tx.numTime.Value})
            ' The import does not restore the repeat box. With DLC 2, numsD1 is editable and
            ' numsD2 is not.
            Assert.False(Tx.cbRepeat.Checked)
            Assert.True(Tx.numsD1.Enabled)
            Assert.False(Tx.numsD2.Enabled)
        End Using
        IO.File.Delete(Path)
    End Sub
End Class
