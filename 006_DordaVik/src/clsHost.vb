' Gives plugins their view of the host by forwarding IHost calls to shared state in Module1: the
' main form, its open-plugin list and message area, the connection flag and the QUARIZA_IRecords
' catalog. Outgoing CAN frames pass through a one-slot mailbox: SendCAN waits until
' PluginCANBufferFull is false, copies the ID and data bytes in, then raises the flag, so whatever
' consumes the frame must clear the flag or the next call waits forever.
Imports JALLETOR.Interfaces

Public Class clsHost : Implements IHost


    ReadOnly Property MyForm() As Object Implements IHost.MyForm
        Get
            Return Module1.objForm
        End Get
    End Property

    Public Sub PluginClosed(ByVal PartNumber As String) Implements IHost.PluginClosed
        ' The Contains check makes closing a part number that is not in the list a no-op.
        If Module1.objForm.OpenPlugins.Contains(PartNumber) Then Module1.objForm.OpenPlugins.Remove(PartNumber)
    End Sub

    Public Sub ClearMessages() Implements IHost.ClearMessages
        Module1.objForm.ClearMessages()
    End Sub

    Public Sub SendCAN(ByVal address() As Byte, ByVal databytes() As Byte, ByVal LegacyMode As Boolean, ByVal SID As Boolean, Optional ByVal Dlength As Integer = 8) Implements IHost.SendCAN
        ' Busy-wait with no sleep or timeout, spinning on the calling thread until the flag drops.
        Do While Module1.PluginCANBufferFull
            'wait
        Loop
        ' Exactly four address bytes and eight data bytes are read, so shorter arrays throw
        ' IndexOutOfRangeException.
        Module1.PluginCANBufferID(0) = address(0)
        Module1.PluginCANBufferID(1) = address(1)
        Module1.PluginCANBufferID(2) = address(2)
        Module1.PluginCANBufferID(3) = address(3)
        ReDim Module1.PluginCANBufferData(7)
        Module1.PluginCANBufferData(0) = databytes(0)
        Module1.PluginCANBufferData(1) = databytes(1)
        Module1.PluginCANBufferData(2) = databytes(2)
        Module1.PluginCANBufferData(3) = databytes(3)
        Module1.PluginCANBufferData(4) = databytes(4)
        Module1.PluginCANBufferData(5) = databytes(5)
        Module1.PluginCANBufferData(6) = databytes(6)
        Module1.PluginCANBufferData(7) = databytes(7)
        ' Grows the array to nine elements, keeping the eight copied bytes; index 8 stays 0.
        ReDim Preserve Module1.PluginCANBufferData(8)
        ' Set last, after both buffers are filled.
        Module1.PluginCANBufferFull = True
    End Sub
    Public Function GetCatalogValue(ByVal Index As Integer) As Integer Implements IHost.GetCatalogValue
        ' Index goes straight into QUARIZA_IRecords with no range check, so an out-of-range index
        ' throws.
        Return QUARIZA_IRecords(Index).CatalogValue
    End Function

    Public Function GetCatalogText(ByVal Index As Integer) As String Implements IHost.GetCatalogText
        Return QUARIZA_IRecords(Index).Name
    End Function

    Public ReadOnly Property IsConnected() As Boolean Implements IHost.IsConnected
        Get
            Return Module1.Connected
        End Get
    End Property
End Class
