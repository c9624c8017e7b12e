''' <summary>
''' Lists the controllers on a J1939 CAN bus by their address-claim NAMEs and lets one NAME be
''' edited and sent back. The timer scans Module1.cCanMessages into ListView1, one row per distinct
''' 8-byte NAME, after the Refresh menu clears the list and broadcasts a request for address claims.
''' Selecting a row decodes its NAME into the current_ fields and the eleven NumericUpDowns. Edits
''' flow from the controls into the pending_ fields, and CheckForChanges runs on every tick to
''' compare the two sets, colour the labels, preview the packed NAME and enable Write and Cancel.
''' Write sends the pending NAME and copies pending into current, while Cancel copies current back
''' into the controls.
''' </summary>
Public Class Form1

  ''' <summary>
  ''' The tick handler compares only bytes 1 and 2 (&amp;HEE and destination &amp;HFF), so a claim
  ''' matches whatever its first byte or source address, but a claim sent to one specific node
  ''' rather than &amp;HFF is not listed.
  ''' </summary>
  Private MSG_ADDR_CLAIM() As Byte = {&H18, &HEE, &HFF, &H0}
  Private DATA_ADDR_CLAIM(7) As Byte

  ''' <summary>
  ''' Button1_Click overwrites byte 2 with the target's address and byte 3 with MySourceAddress on
  ''' every write, so this array keeps the last target between writes; DATA_NM_CLAIM is the 8-byte
  ''' buffer PackPendingName refills each time.
  ''' </summary>
  Private MSG_NM_CLAIM() As Byte = {&H18, &H93, &HFF, &H0}
  Private DATA_NM_CLAIM(7) As Byte

  ''' <summary>
  ''' Fills byte 3, the sender slot, of every frame built by Button1 and Button3; the Refresh
  ''' request puts 0 there instead.
  ''' </summary>
  Private MySourceAddress As Byte = 250
  Private QUARIZA_T2_OldCount As Integer = 0
  Private QUARIZA_T2_Detected As Boolean
  Private QUARIZA_T2_Timeout As Integer
  Private Const TIME_RESET As Integer = 500

  ''' <summary>
  ''' Decoded from the selected row's NAME, with widths in bits: self-configurable 1, industry group
  ''' 3, device class instance 4, device class 7, reserved 1, function 8, function instance 5, ECU
  ''' instance 3, manufacturer 11, identity 21; the source address comes from the row text.
  ''' </summary>
  Private current_SourceAddress As Integer
  Private current_SelfConfigurableAddress As Integer
  Private current_IndustryGroup As Integer
  Private current_DeviceClassInstance As Integer 'tABLE b-1, ecu instance
  Private current_DeviceClass As Integer 'J 1939-81 Table B2
  Private current_Reserved As Integer
  Private current_Function As Integer
  Private current_FunctionInstance As Integer
  Private current_ECUInstance As Integer
  Private current_ManufactureCode As Integer
  Private current_IdenityNumber As Integer

  ''' <summary>
  ''' Mirror of the current_ set, rebuilt from all eleven NumericUpDowns whenever any of them
  ''' changes; a field that differs from its current_ twin counts as an unsaved edit.
  ''' </summary>
  Private pending_SourceAddress As Integer
  Private pending_SelfConfigurableAddress As Integer
  Private pending_IndustryGroup As Integer
  Private pending_DeviceClassInstance As Integer 'tABLE b-1, ecu instance
  Private pending_DeviceClass As Integer 'J 1939-81 Table B2
  Private pending_Reserved As Integer
  Private pending_Function As Integer
  Private pending_FunctionInstance As Integer
  Private pending_ECUInstance As Integer
  Private pending_ManufactureCode As Integer
  Private pending_IdenityNumber As Integer

  ''' <summary>
  ''' Recomputed from scratch by each CheckForChanges call; it drives Write, Cancel and the lock on
  ''' GroupBox1.
  ''' </summary>
  Private UnsavedChanges As Boolean

  Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
    Module1.ClosePlugin()
  End Sub

  Private Sub tmrUpdate_Tick(sender As Object, e As EventArgs) Handles tmrUpdate.Tick

    ' Change detection runs here rather than in the ValueChanged handler, so label colours and
    ' button states can lag an edit by up to one timer interval.
    CheckForChanges()
    Dim boolMatched As Boolean
    Dim boolValidPGN As Boolean
    ' If the same claim is seen again, on this tick or a later one, the NAME comparison below
    ' keeps it from being added twice.
    For Each _CAN_Message As JALLETOR.Interfaces.IPlugin.CAN_Message In Module1.cCanMessages

      boolMatched = False
      ' On a match the data bytes are copied in reverse, so index 0 holds Data(7), the byte with
      ' the self-configurable bit and industry group, and index 7 holds Data(0); every decoder in
      ' this form reads that order.
      If _CAN_Message.ID(1) = MSG_ADDR_CLAIM(1) And _CAN_Message.ID(2) = MSG_ADDR_CLAIM(2) Then
        'PGN IS MATERIAL
        Dim arrNodeID() As Byte = {_CAN_Message.Data(7), _CAN_Message.Data(6), _CAN_Message.Data(5), _CAN_Message.Data(4),
                                   _CAN_Message.Data(3), _CAN_Message.Data(2), _CAN_Message.Data(1), _CAN_Message.Data(0)}
        If ListView1.Items.Count > 0 Then
          For Each lItem As ListViewItem In ListView1.Items
            Dim CompArr() As Byte = CType(lItem.Tag, Byte())
            ' Rows are keyed only by the 8 NAME bytes in their Tag, so a node that later claims
            ' another address keeps its first row and the source address shown there.
            If CompArr(0) = arrNodeID(0) And
               CompArr(1) = arrNodeID(1) And
               CompArr(2) = arrNodeID(2) And
               CompArr(3) = arrNodeID(3) And
               CompArr(4) = arrNodeID(4) And
               CompArr(5) = arrNodeID(5) And
               CompArr(6) = arrNodeID(6) And
               CompArr(7) = arrNodeID(7) Then
              boolMatched = True
            End If

          Next
          ' boolValidPGN is declared outside the message loop, is set True only just before a row
          ' is added and is cleared again at once, so a matched NAME leaves it False.
          If boolMatched = False Then
            boolValidPGN = True
          End If
        Else
          boolValidPGN = True
        End If
        If boolValidPGN = True Then
          'Add to listview
          boolMatched = False
          boolValidPGN = False
          ' On a little-endian machine BitConverter takes index 0 as the lowest byte, so the hex
          ' shows Data(0) as the most significant byte, and Hex drops leading zeros.
          Dim intNodeID As ULong = BitConverter.ToUInt64(arrNodeID, 0)
          Dim lItem As New ListViewItem
          lItem.Tag = arrNodeID
          ' The source address byte becomes the row text by implicit conversion;
          ' ListView1_SelectedIndexChanged reads it back as current_SourceAddress.
          lItem.Text = _CAN_Message.ID(3)
          lItem.SubItems.Add(Hex(intNodeID))
          ' The manufacturer code is 11 bits, all of index 4 above the top 3 bits of index 5. For
          ' example, &H52 and &H60 give (82 << 3) Or (96 >> 5) = 656 + 3 = 659.
          Dim intTempMfg As Integer = (CInt(arrNodeID(4)) << 3) Or ((arrNodeID(5) And 224) >> 5)
          lItem.SubItems.Add(GetOEMName(intTempMfg))
          ListView1.Items.Add(lItem)

        End If
      End If
    Next
  End Sub

  Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    tmrUpdate.Enabled = True
  End Sub

  Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
    If ListView1.SelectedIndices.Count > 0 Then
      'We have a Selected Item
      Dim CompArr() As Byte = CType(ListView1.Items.Item(ListView1.SelectedIndices(0)).Tag, Byte())
      ' Each field is masked and shifted out of the reversed NAME; the identity number joins the
      ' low 5 bits of index 5 with indexes 6 and 7, so it reaches at most 2,097,151.
      current_SourceAddress = ListView1.Items.Item(ListView1.SelectedIndices(0)).Text
      current_SelfConfigurableAddress = (CompArr(0) And 128) >> 7 'Set
      current_IndustryGroup = (CompArr(0) And 112) >> 4 'Set
      current_DeviceClassInstance = (CompArr(0) And 15) '
      current_DeviceClass = (CompArr(1) And 254) >> 1 'Set
      current_Reserved = CompArr(1) And 1 'Set
      current_Function = CompArr(2) 'Set
      current_FunctionInstance = (CompArr(3) And 248) >> 3 'Set
      current_ECUInstance = CompArr(3) And 7 'Set
      current_ManufactureCode = (CInt(CompArr(4)) << 3) Or ((CompArr(5) And 224) >> 5) 'Set
      current_IdenityNumber = ((CompArr(5) And 31) << 16) Or (CInt(CompArr(6)) << 8) Or (CompArr(7))

      ' Each assignment raises ValueChanged, so pending_ is already rebuilt by the end of this
      ' block; a value outside a control's Minimum..Maximum throws here, so the designer ranges
      ' must cover the field widths.
      NumericUpDown1.Value = current_SourceAddress
      NumericUpDown2.Value = current_SelfConfigurableAddress
      NumericUpDown3.Value = current_IndustryGroup
      NumericUpDown4.Value = current_DeviceClassInstance
      NumericUpDown5.Value = current_DeviceClass
      NumericUpDown6.Value = current_Reserved
      NumericUpDown7.Value = current_Function
      NumericUpDown8.Value = current_FunctionInstance
      NumericUpDown9.Value = current_ECUInstance
      NumericUpDown10.Value = current_ManufactureCode
      NumericUpDown11.Value = current_IdenityNumber

      Button3.Text = "Test " & current_SourceAddress

      ' Reading back from the controls leaves pending_ equal to what they show, so the next
      ' CheckForChanges finds no edits and turns every label black.
      pending_SourceAddress = Convert.ToInt32(NumericUpDown1.Value)
      pending_SelfConfigurableAddress = Convert.ToInt32(NumericUpDown2.Value)
      pending_IndustryGroup = Convert.ToInt32(NumericUpDown3.Value)
      pending_DeviceClassInstance = Convert.ToInt32(NumericUpDown4.Value)
      pending_DeviceClass = Convert.ToInt32(NumericUpDown5.Value)
      pending_Reserved = Convert.ToInt32(NumericUpDown6.Value)
      pending_Function = Convert.ToInt32(NumericUpDown7.Value)
      pending_FunctionInstance = Convert.ToInt32(NumericUpDown8.Value)
      pending_ECUInstance = Convert.ToInt32(NumericUpDown9.Value)
      pending_ManufactureCode = Convert.ToInt32(NumericUpDown10.Value)
      pending_IdenityNumber = Convert.ToInt32(NumericUpDown11.Value)

      GroupBox2.Enabled = True
    Else
      ' With nothing selected, GroupBox1 is unlocked even if edits remain, and the next tick's
      ' CheckForChanges locks it again while pending_ still differs.
      GroupBox2.Enabled = False
      GroupBox1.Enabled = True
    End If
  End Sub

  Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
    Dim arrTX_ID(3) As Byte
    Dim arrTX_Data(7) As Byte
    ListView1.Items.Clear()
    ' The list is emptied first so only controllers that answer this J1939 request reappear; the
    ' request has first byte &HC, format &HEA, destination &HFF for every node, and source 0.
    arrTX_ID(0) = &HC
    arrTX_ID(1) = &HEA
    arrTX_ID(2) = &HFF
    arrTX_ID(3) = &H0

    ' The three data bytes carry the requested PGN low byte first: 0, 238, 0 is &H00EE00, the
    ' address-claim PGN that MSG_ADDR_CLAIM matches in the timer.
    arrTX_Data(0) = 0
    arrTX_Data(1) = 238
    arrTX_Data(2) = 0
    ' The last argument is 3 here and 8 in the other sends, matching the number of data bytes
    ' filled.
    Module1.objHost.SendCAN(arrTX_ID, arrTX_Data, False, False, 3)
  End Sub

  Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown11.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown9.ValueChanged, NumericUpDown8.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown1.ValueChanged
    ' One handler serves all eleven controls and re-reads every one, so the order of changes does
    ' not matter; label colours and buttons wait for the next tick.
    pending_SourceAddress = Convert.ToInt32(NumericUpDown1.Value)
    pending_SelfConfigurableAddress = Convert.ToInt32(NumericUpDown2.Value)
    pending_IndustryGroup = Convert.ToInt32(NumericUpDown3.Value)
    pending_DeviceClassInstance = Convert.ToInt32(NumericUpDown4.Value)
    pending_DeviceClass = Convert.ToInt32(NumericUpDown5.Value)
    pending_Reserved = Convert.ToInt32(NumericUpDown6.Value)
    pending_Function = Convert.ToInt32(NumericUpDown7.Value)
    pending_FunctionInstance = Convert.ToInt32(NumericUpDown8.Value)
    pending_ECUInstance = Convert.ToInt32(NumericUpDown9.Value)
    pending_ManufactureCode = Convert.ToInt32(NumericUpDown10.Value)
    pending_IdenityNumber = Convert.ToInt32(NumericUpDown11.Value)
  End Sub

  Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
    'Cancel Changes
    NumericUpDown1.Value = current_SourceAddress
    NumericUpDown2.Value = current_SelfConfigurableAddress
    NumericUpDown3.Value = current_IndustryGroup
    NumericUpDown4.Value = current_DeviceClassInstance
    NumericUpDown5.Value = current_DeviceClass
    NumericUpDown6.Value = current_Reserved
    NumericUpDown7.Value = current_Function
    NumericUpDown8.Value = current_FunctionInstance
    NumericUpDown9.Value = current_ECUInstance
    NumericUpDown10.Value = current_ManufactureCode
    NumericUpDown11.Value = current_IdenityNumber

    ' Afterwards pending_ equals current_ wherever the controls accepted the values, so the next
    ' tick clears the red labels and disables Write and Cancel.
    pending_SourceAddress = Convert.ToInt32(NumericUpDown1.Value)
    pending_SelfConfigurableAddress = Convert.ToInt32(NumericUpDown2.Value)
    pending_IndustryGroup = Convert.ToInt32(NumericUpDown3.Value)
    pending_DeviceClassInstance = Convert.ToInt32(NumericUpDown4.Value)
    pending_DeviceClass = Convert.ToInt32(NumericUpDown5.Value)
    pending_Reserved = Convert.ToInt32(NumericUpDown6.Value)
    pending_Function = Convert.ToInt32(NumericUpDown7.Value)
    pending_FunctionInstance = Convert.ToInt32(NumericUpDown8.Value)
    pending_ECUInstance = Convert.ToInt32(NumericUpDown9.Value)
    pending_ManufactureCode = Convert.ToInt32(NumericUpDown10.Value)
    pending_IdenityNumber = Convert.ToInt32(NumericUpDown11.Value)
  End Sub

  Public Sub CheckForChanges()
    ' Each field is compared on its own: its label turns red when pending differs, and any single
    ' difference sets UnsavedChanges.
    UnsavedChanges = False
    If current_SourceAddress <> pending_SourceAddress Then
      UnsavedChanges = True
      lbl1.ForeColor = Color.Red
    Else
      lbl1.ForeColor = Color.Black
    End If
    If current_SelfConfigurableAddress <> pending_SelfConfigurableAddress Then
      UnsavedChanges = True
      lbl2.ForeColor = Color.Red
    Else
      lbl2.ForeColor = Color.Black
    End If
    If current_IndustryGroup <> pending_IndustryGroup Then
      UnsavedChanges = True
      lbl3.ForeColor = Color.Red
    Else
      lbl3.ForeColor = Color.Black
    End If
    If current_DeviceClassInstance <> pending_DeviceClassInstance Then
      UnsavedChanges = True
      lbl4.ForeColor = Color.Red
    Else
      lbl4.ForeColor = Color.Black
    End If
    If current_DeviceClass <> pending_DeviceClass Then
      UnsavedChanges = True
      lbl5.ForeColor = Color.Red
    Else
      lbl5.ForeColor = Color.Black
    End If
    If current_Reserved <> pending_Reserved Then
      UnsavedChanges = True
      lbl6.ForeColor = Color.Red
    Else
      lbl6.ForeColor = Color.Black
    End If
    If current_Function <> pending_Function Then
      UnsavedChanges = True
      lbl7.ForeColor = Color.Red
    Else
      lbl7.ForeColor = Color.Black
    End If
    If current_FunctionInstance <> pending_FunctionInstance Then
      UnsavedChanges = True
      lbl8.ForeColor = Color.Red
    Else
      lbl8.ForeColor = Color.Black
    End If
    If current_ECUInstance <> pending_ECUInstance Then
      UnsavedChanges = True
      lbl9.ForeColor = Color.Red
    Else
      lbl9.ForeColor = Color.Black
    End If
    If current_ManufactureCode <> pending_ManufactureCode Then
      UnsavedChanges = True
      lbl10.ForeColor = Color.Red
    Else
      lbl10.ForeColor = Color.Black
    End If
    If current_IdenityNumber <> pending_IdenityNumber Then
      UnsavedChanges = True
      lbl11.ForeColor = Color.Red
    Else
      lbl11.ForeColor = Color.Black
    End If

    ' Packs pending_ top byte first, like the tick handler's arrNodeID, so an unedited selection
    ' previews the same hex as its list row; a value wider than its field can push a byte past
    ' 255, which CType rejects with an OverflowException under VB's default checks.
    Dim arrTempNode As Byte() = {CType((pending_SelfConfigurableAddress << 7) Or (pending_IndustryGroup << 4) Or (pending_DeviceClassInstance), Byte),
                          CType((pending_DeviceClass << 1) Or (pending_Reserved), Byte),
                          CType((pending_Function), Byte),
                          CType((pending_FunctionInstance << 3) Or (pending_ECUInstance), Byte),
                          CType((pending_ManufactureCode >> 3), Byte),
                          CType(((pending_ManufactureCode And 7) << 5) Or (pending_IdenityNumber >> 16), Byte),
                          CType((pending_IdenityNumber >> 8) And 255, Byte),
                          CType((pending_IdenityNumber And 255), Byte)}
    Dim intTempID As ULong = BitConverter.ToUInt64(arrTempNode, 0)

    TextBox1.Text = Hex(intTempID)
    ' While edits are pending, Write and Cancel are enabled and GroupBox1 is disabled; once the
    ' sets match, the reverse holds.
    Button1.Enabled = UnsavedChanges
    Button2.Enabled = UnsavedChanges
    GroupBox1.Enabled = Not UnsavedChanges
  End Sub

  Public Function GetOEMName(ByVal OEM_ID As Integer) As String
    Dim TempStr As String = OEM_ID.ToString
    Select Case OEM_ID
      ' 659 is the only code with a name, and any other code comes back as its decimal string.
      Case 659
        TempStr = "Contoso Ltd."

      Case Else
        TempStr = OEM_ID.ToString
    End Select
    GetOEMName = TempStr
  End Function

  Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
    Dim arrTX_ID(3) As Byte
    Dim arrTX_Data(7) As Byte

    arrTX_ID(0) = &HC
    arrTX_ID(1) = &H93
    ' Sent to the selected node's current address from MySourceAddress, with first byte &HC where
    ' Write uses &H18; unlike Write it leaves current_ untouched, so the edits stay highlighted.
    arrTX_ID(2) = current_SourceAddress
    arrTX_ID(3) = MySourceAddress

    PackPendingName(arrTX_Data)

    Module1.objHost.SendCAN(arrTX_ID, arrTX_Data, False, False, 8)
  End Sub

  ''' <summary>
  ''' Packed the same way as the preview in CheckForChanges, then reversed into the order of a
  ''' received claim, with the self-configurable byte in Data(7).
  ''' </summary>
  Private Sub PackPendingName(ByVal arrTX_Data() As Byte)
    ' ByVal passes the array reference, so the caller's buffer is filled in place; it needs
    ' exactly 8 elements, since a shorter one throws and Array.Reverse on a longer one would shift
    ' these bytes past index 7.
    arrTX_Data(0) = CType((pending_SelfConfigurableAddress << 7) Or (pending_IndustryGroup << 4) Or (pending_DeviceClassInstance), Byte)
    arrTX_Data(1) = CType((pending_DeviceClass << 1) Or (pending_Reserved), Byte)
    arrTX_Data(2) = CType((pending_Function), Byte)
    arrTX_Data(3) = CType((pending_FunctionInstance << 3) Or (pending_ECUInstance), Byte)
    arrTX_Data(4) = CType((pending_ManufactureCode >> 3), Byte)
    arrTX_Data(5) = CType(((pending_ManufactureCode And 7) << 5) Or (pending_IdenityNumber >> 16), Byte)
    arrTX_Data(6) = CType(((pending_IdenityNumber >> 8) And 255), Byte)
    arrTX_Data(7) = CType(((pending_IdenityNumber) And 255), Byte)
    ' For example, a pending identity of 5 with every other field 0 ends as Data(0) = 5 and
    ' Data(1) to Data(7) = 0.
    Array.Reverse(arrTX_Data)
  End Sub

  ''' <summary>
  ''' Sends the pending NAME to the selected controller from MySourceAddress, then takes the
  ''' pending values as current, so the highlights clear.
  ''' </summary>
  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    'Write Changes
    MSG_NM_CLAIM(2) = current_SourceAddress
    MSG_NM_CLAIM(3) = MySourceAddress
    PackPendingName(DATA_NM_CLAIM)
    Module1.objHost.SendCAN(MSG_NM_CLAIM, DATA_NM_CLAIM, False, False, 8)

    ' Byte 2 was taken from current_SourceAddress before this block overwrites it, so the frame
    ' goes to the old address; pending_SourceAddress is not part of the NAME and only becomes the
    ' target of later sends, and the list row keeps its old Tag until a refresh.
    current_SourceAddress = pending_SourceAddress
    current_SelfConfigurableAddress = pending_SelfConfigurableAddress
    current_IndustryGroup = pending_IndustryGroup
    current_DeviceClassInstance = pending_DeviceClassInstance
    current_DeviceClass = pending_DeviceClass
    current_Reserved = pending_Reserved
    current_Function = pending_Function
    current_FunctionInstance = pending_FunctionInstance
    current_ECUInstance = pending_ECUInstance
    current_ManufactureCode = pending_ManufactureCode
    current_IdenityNumber = pending_IdenityNumber
  End Sub
End Class
