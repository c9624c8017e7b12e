Public Class structures

    Private DCBInstance As DCB

    <Flags()> Public Enum DCBFlagsMask As Integer
        Binary = &H1 ' Binary Mode (skip EOF check)
        Parity = &H2 ' Enable Parity Checking
        OutxCtsFlow = &H4 ' CTS Output Flow Control
        OutxDsrFlow = &H8 ' DSR Output Flow Control
        DtrControl = &H30 ' DTR Flow Control Mask
        DsrSensitivity = &H40 ' DSR Sensitivity
        TXContinueOnXoff = &H80 ' Continue TX when Xoff Sent
        OutX = &H100 ' Enable Output X-ON/X-OFF
        InX = &H200 ' Enable Input X-ON/X-OFF
        ErrorChar = &H400 ' Enable Error Replacement
        Null = &H800 ' Enable Null Stripping
        ''' <summary>
        ''' Two-bit field like DtrControl; after masking, shift right by 12 to get the RTS mode.
        ''' </summary>
        RtsControl = &H3000 ' Rts Flow Control Mask
        AbortOnError = &H4000 ' Abort on I/O Errors
        ''' <summary>
        ''' Covers every bit above AbortOnError.
        ''' </summary>
        Dummy = &HFFFF8000 ' Unused
    End Enum

    ' Structure containing DCB Data
    Public Structure DCB
        ''' <summary>
        ''' Field order and sizes follow the Win32 DCB layout; moving or resizing one field shifts
        ''' every later field.
        ''' </summary>
        Public DCBlength As Integer ' Length of Structure
        Public BaudRate As Integer ' Baud Rate (e.g. 9600, 19200, etc.)
        Public DCBFlags As DCBFlagsMask ' Flags Variable
        Public wReserved As Short ' Not Currently Used
        Public XonLim As Short ' Transmit X-On Threshold
        Public XoffLim As Short ' Transmit X-Off Threshold
        Public ByteSize As Byte ' Number of bits per byte
        Public Parity As Byte ' 0= even,1=odd,2=none,3=mark,4=space
        Public StopBits As Byte ' 0=1,1=1.5,2=2 stop bits
        Public XonChar As Byte ' X-On character
        Public XoffChar As Byte ' X-Off Character
        Public ErrorChar As Byte ' Error Character
        Public EofChar As Byte ' End of input Character
        Public EvtChar As Byte ' Event Character
        Public wReserved1 As Short ' Reserved
    End Structure

    Sub SomeSub()

        Dim Temp As Integer

        ' &H80 is TXContinueOnXoff; the result is 0 or &H80, not 0 or 1.
        Temp = (DCBInstance.DCBFlags And &H80) ' get TX Continue on Xoff value
        ' Masks two bits, so the result is 0, &H10, &H20 or &H30; shift right by 4 to get the DTR
        ' mode 0 to 3.
        Temp = [DCBInstance].DCBFlags And DCBFlagsMask.DtrControl

    End Sub


End Class
