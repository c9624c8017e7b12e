Imports JALLETOR.Interfaces

''' <summary>
''' One entry of the timer's list: the identifier as eight hex digits (as RAW CAN RX copies it),
''' the data bytes as hex, how many extra times it is sent and the delay before the next send.
''' </summary>
Public Class CanMessage
    Public ID As String
    Public StrMessage As String
    Public Loops As Integer
    Public SendingDelay As Integer

    ''' <summary>
    ''' The frame to send: ID(0) is the top byte of the identifier, and the data bytes are read
    ''' in pairs of hex digits, spaces ignored.
    ''' </summary>
    Public Function GetMessage() As IPlugin.CAN_Message
        Dim Msg As New IPlugin.CAN_Message
        Dim Identifier As UInteger = Convert.ToUInt32(ID, 16)
        For i As Integer = 0 To 3
            Msg.ID(i) = CByte((Identifier >> (24 - 8 * i)) And &HFF)
        Next
        Dim HexDigits As String = StrMessage.Replace(" ", "")
        Msg.DL = CByte(HexDigits.Length \ 2)
        For i As Integer = 0 To Msg.DL - 1
            Msg.Data(i) = Convert.ToByte(HexDigits.Substring(2 * i, 2), 16)
        Next
        Return Msg
    End Function
End Class
