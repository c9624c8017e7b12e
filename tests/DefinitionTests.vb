Imports DordaVik
Imports Xunit

Public Class DefinitionTests
    ''' <summary>
    ''' Writes the lines to a temporary definition file, loads it into the host's main window and
    ''' then deletes the file, so OpenDefinitionFile must finish reading the file before it returns.
    ''' </summary>
    Private Shared Function LoadFile(ByVal ParamArray Lines() As String) As frmMain
        Dim Main As frmMain = StartHost()
        Dim Path As String = IO.Path.GetTempFileName
        IO.File.WriteAllLines(Path, Lines)
        Main.OpenDefinitionFile(Path)
        IO.File.Delete(Path)
        Return Main
    End Function

    ''' <summary>
    ''' Counts only the records the predicate accepts, so a test can skip the endofrecords entries
    ''' that fill the rest of a record array.
    ''' </summary>
    Private Shared Function Count(Of T)(ByVal Records() As T, ByVal Used As Func(Of T, Boolean)) As Integer
        Return Records.Count(Used)
    End Function

    <Fact>
    Public Sub SignalsLoadIntoChainsAndDecodeReceivedFrames()
        Dim Main As frmMain = LoadFile("name=Test", "msg_1.name=Status", "msg_1.type=1", "msg_1.id0=24", "msg_1.id1=255", "msg_1.id2=16", "msg_1.id3=32",
            "msg_1.iso_1.name=Speed", "msg_1.iso_1.type=4", "msg_1.iso_1.para=0",
            "msg_1.iso_2.name=Mode", "msg_1.iso_2.type=2", "msg_1.iso_2.para=1", "msg_1.iso_2.parb=1",
            "msg_2.name=Temps", "msg_2.type=1", "msg_2.id0=24", "msg_2.id1=255", "msg_2.id2=17", "msg_2.id3=32",
            "msg_2.iso_3.name=Oil", "msg_2.iso_3.type=7", "msg_2.iso_3.para=2", "msg_2.iso_3.parb=3")
        ' Each message record's IsoLink points at its first signal record, each NextiRecord points
        ' at the next one, and 255 ends a chain. Status runs 0 to 1 to 255, and Temps starts its
        ' own chain at 2.
        Assert.Equal(0, QUARIZA_MRecords(0).IsoLink)
        Assert.Equal(1, QUARIZA_IRecords(0).NextiRecord)
        Assert.Equal(255, QUARIZA_IRecords(1).NextiRecord)
        Assert.Equal(2, QUARIZA_MRecords(1).IsoLink)
        Assert.Equal(255, QUARIZA_IRecords(2).NextiRecord)
        Assert.Equal(9, QUARIZA_MRecords(0).Data.Length)
        ' The signal list shows the signals in file order, with each signal's message name in the
        ' second column.
        Assert.Equal({"Speed", "Mode", "Oil"}, Main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal("Temps", Main.ListView1.Items(2).SubItems(1).Text)

        cCanMessages.Clear()
        Dim Host As New clsHost
        ' These IDs are the two messages' id0 to id3 bytes, 18 FF 10 20 and 18 FF 11 20 in hex.
        Host.SendCAN(New Byte() {24, 255, 16, 32}, New Byte() {200, &H8, 0, 0, 0, 0, 0, 0}, True, False)
        Host.SendCAN(New Byte() {24, 255, 17, 32}, New Byte() {0, 0, &H2, &H1, 0, 0, 0, 0}, True, False)
        Assert.True(PumpUntil(Function() cCanMessages.Count = 2))
        Assert.Equal(200, Host.GetCatalogValue(0))
        Assert.Equal(2, Host.GetCatalogValue(1))
        ' Oil takes bytes 2 and 3, lowest byte first: 1 × 256 + 2 = 258.
        Assert.Equal(258, Host.GetCatalogValue(2))
        Assert.Equal("Oil", Host.GetCatalogText(2))
        ' Received frames are keyed by the decimal text of the 32-bit ID, here &H18FF1020, and
        ' carry the name of the matching message.
        Assert.Equal("Status", cCanMessages(CStr(&H18FF1020)).Name)
        ' The list changes only after the frames have been handled, so the test pumps messages
        ' until Oil's value column shows 258.
        Assert.True(PumpUntil(Function() Main.ListView1.Items(2).SubItems(2).Text = "258"))
    End Sub

    <Fact>
    Public Sub RepeatedMessagesKeepOneCopyOfEachSignalAndEmptyMessagesAreLeftOut()
        ' msg_1 appears twice, the second time with the same Speed signal under another number,
        ' and msg_2 has no signals.
        LoadFile("msg_1.name=Status", "msg_1.type=1", "msg_1.id0=24", "msg_1.id1=255", "msg_1.id2=16", "msg_1.id3=32",
            "msg_1.iso_1.name=Speed", "msg_1.iso_1.type=4", "msg_1.iso_1.para=0",
            "msg_2.name=Empty", "msg_2.type=1", "msg_2.id0=24", "msg_2.id1=255", "msg_2.id2=18", "msg_2.id3=32",
            "msg_1.name=Status", "msg_1.type=1", "msg_1.id0=24", "msg_1.id1=255", "msg_1.id2=16", "msg_1.id3=32",
            "msg_1.iso_4.name=Speed", "msg_1.iso_4.type=4", "msg_1.iso_4.para=0")
        ' Only one signal and one message are kept: the repeated signal is merged and the empty
        ' message is dropped.
        Assert.Equal(1, Count(QUARIZA_IRecords, Function(r) r.Type <> QUARIZA_IRecord_types.endofrecords))
        Assert.Equal(1, Count(QUARIZA_MRecords, Function(r) r.Type <> QUARIZA_MRecord_types.endofrecords))
        Assert.Equal("Status", QUARIZA_MRecords(0).Name)
    End Sub

    <Fact>
    Public Sub MessagesKeepTheirOwnSignalsWhenTheSignalNumbersRepeat()
        Dim Main As frmMain = LoadFile("msg_1.name=Status", "msg_1.type=1", "msg_1.id0=24", "msg_1.id1=255", "msg_1.id2=16", "msg_1.id3=32",
            "msg_1.iso_1.name=Speed", "msg_1.iso_1.type=4", "msg_1.iso_1.para=0",
            "msg_2.name=Temps", "msg_2.type=1", "msg_2.id0=24", "msg_2.id1=255", "msg_2.id2=17", "msg_2.id3=32",
            "msg_2.iso_1.name=Oil", "msg_2.iso_1.type=4", "msg_2.iso_1.para=2")
        ' Both messages number their signal iso_1, yet each signal stays under its own message.
        Assert.Equal({"Speed", "Oil"}, Main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal({"Status", "Temps"}, Main.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
    End Sub

    <Fact>
    Public Sub ANonNumericValueShowsAMessageAndTheHostGoesOn()
        Dim Main As frmMain = StartHost()
        ' The value "one" for msg_1.type is not a number. ReadDialog runs the load and yields True
        ' once a dialog appears.
        Dim Shown As Boolean = ReadDialog(Of Form, Boolean)(Sub() LoadFile("msg_1.name=Status", "msg_1.type=one"), Function(Dialog) True)
        Assert.True(Shown)
        ' The bad file adds no signals and leaves the main window open.
        Assert.Equal(0, Main.ListView1.Items.Count)
        Assert.False(Main.IsDisposed)
    End Sub
End Class
