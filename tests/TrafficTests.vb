Imports DordaVik
Imports JALLETOR.Interfaces
Imports Xunit

Public Class TrafficTests
    <Fact>
    Public Sub TransmitterFramesComeBackThroughTheAdapter()
        StartHost()
        cCanMessages.Clear()
        ' The key is the decimal text of the four ID bytes 18 EF 01 02 read as one number, which
        ' is the form the cCanMessages lookup uses here.
        Dim Tag As String = CStr(&H18EF0102)
        Using Tx As New frmTransmitter
            Tx.Show()
            Tx.numsID0.Value = &H18
            Tx.numsID1.Value = &HEF
            Tx.numsID2.Value = 1
            Tx.numsID3.Value = 2
            ' With a length of 3, only D0 to D2 reach the frame, so D3's value 10 is dropped and
            ' bytes 3 to 7 read back as zero.
            Tx.numDLC.Value = 3
            Tx.numsD0.Value = 7
            Tx.numsD1.Value = 8
            Tx.numsD2.Value = 9
            Tx.numsD3.Value = 10
            Tx.SendMessage()
            Assert.True(PumpUntil(Function() cCanMessages.Contains(Tag)))
            Dim Msg As IPlugin.CAN_Message = cCanMessages(Tag)
            Assert.Equal(3, CInt(Msg.DL))
            Assert.Equal(New Byte() {&H18, &HEF, 1, 2}, Msg.ID)
            Assert.Equal(New Byte() {7, 8, 9, 0, 0, 0, 0, 0}, Msg.Data)
            Assert.True(Msg.UpdateDisplay)
            ' Resending the same ID reuses the stored entry, so its Count rises from 1 to 2.
            Tx.SendMessage()
            Assert.True(PumpUntil(Function() Msg.Count = 2))
        End Using
    End Sub

    <Fact>
    Public Sub PluginFramesArePaddedToEightBytes()
        StartHost()
        cCanMessages.Clear()
        Call New clsHost().SendCAN(New Byte() {&H18, &HFF, 0, 5}, New Byte() {1, 2, 3, 4, 5, 6, 7, 8}, True, False)
        ' The key comes from the bytes 18 FF 00 05 sent above.
        Dim Tag As String = CStr(&H18FF0005)
        Assert.True(PumpUntil(Function() cCanMessages.Contains(Tag)))
        Assert.Equal(8, CInt(cCanMessages(Tag).DL))
        Assert.Equal(8, cCanMessages(Tag).Data(7))
    End Sub
End Class
