' Stand-in for the UCG CAN adapter, a device that is not rebuilt here. It is a loopback: every
' frame written is read back, in order, as a bus with the tool's own echo would give it.

''' <summary>
''' The CAN adapter: open, close, firmware text, write a frame and read the next one.
''' </summary>
Public Class Adapter
    Private ReadOnly Frames As New Queue(Of Byte()())
    Private IsOpen As Boolean

    ''' <summary>
    ''' Opens the adapter; True when it answered.
    ''' </summary>
    Public Function Open() As Boolean
        IsOpen = True
        Return IsOpen
    End Function

    Public Sub Close()
        IsOpen = False
        SyncLock Frames
            Frames.Clear()
        End SyncLock
    End Sub

    Public ReadOnly Property Firmware() As String
        Get
            Return "Loopback stand-in 1.0"
        End Get
    End Property

    ''' <summary>
    ''' Puts one frame on the bus: four ID bytes (ID(0) the top byte) and 0 to 8 data bytes.
    ''' </summary>
    Public Sub Write(ByVal ID() As Byte, ByVal Data() As Byte)
        If Not IsOpen Then Exit Sub
        SyncLock Frames
            Frames.Enqueue(New Byte()() {CType(ID.Clone, Byte()), CType(Data.Clone, Byte())})
        End SyncLock
    End Sub

    ''' <summary>
    ''' Takes the next frame from the bus, if one waits.
    ''' </summary>
    Public Function Read(ByRef ID() As Byte, ByRef Data() As Byte) As Boolean
        SyncLock Frames
            If Frames.Count = 0 Then Return False
            Dim Frame()() As Byte = Frames.Dequeue
            ID = Frame(0)
            Data = Frame(1)
        End SyncLock
        Return True
    End Function
End Class
