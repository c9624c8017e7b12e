''' <summary>
''' Declares a serial-port device control block layout and a flags enum whose masks select bits from
''' its packed flag field.
''' </summary>
Public Class structures
    Public Sub SomeSub()
        Dim dummy As Integer = DCBInstance.DCBFlags And structures.DCBFlagsMask.TXContinueOnXoff
        ' DtrControl spans two bits, so this gives 0, &H10, &H20 or &H30; shifting right by 4
        ' yields a value from 0 to 3.
        dummy = DCBInstance.DCBFlags And structures.DCBFlagsMask.DtrControl
    End Sub
    Dim DCBInstance As DCB
    ''' <summary>
    ''' Device Control Block Used To Configure Serial Ports.
    ''' </summary>
    Public Structure DCB
        Dim DCBlength As Integer
        Dim BaudRate As Integer
        Dim DCBFlags As DCBFlagsMask
        Dim wReserved As Short
        Dim XonLim As Short
        Dim XoffLim As Short
        Dim ByteSize As Byte
        Dim Parity As Byte
        Dim StopBits As Byte
        Dim XonChar As Byte
        Dim XoffChar As Byte
        Dim ErrorChar As Byte
        Dim EofChar As Byte
        Dim EvtChar As Byte
        Dim wReserved1 As Short
    End Structure
    ''' <summary>
    ''' All used settings for the device control block.
    ''' </summary>
    <Flags()> _
    Public Enum DCBFlagsMask As Integer
        Binary = &H1
        Parity = &H2
        OutxCtsFlow = &H4
        OutxDsrFlow = &H8
        DtrControl = &H30
        DsrSensitivity = &H40
        TXContinueOnXoff = &H80
        OutX = &H100
        InX = &H200
        ErrorChar = &H400
        Null = &H800
        ''' <summary>
        ''' Like DtrControl, this is a two-bit field (bits 12 and 13).
        ''' </summary>
        RtsControl = &H3000
        AbortOnError = &H4000
        ''' <summary>
        ''' -&amp;H8000 is -32768, which as an Integer sets bit 15 and every higher bit.
        ''' </summary>
        Dummy = -&H8000
    End Enum
End Class
