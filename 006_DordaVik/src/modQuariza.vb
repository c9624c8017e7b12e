' Holds a message table and a signal table for CAN traffic, reads them from a key=value text file,
' and decodes signal values from message bytes. Each message record points through IsoLink to the
' first of a chain of signal records linked by NextiRecord, and 255 ends each chain.
' InitStructures must run first so every slot holds that sentinel; the lookups then walk the
' chains, and CrunchIso extracts a value and stores it back into the global signal table. The
' importer groups parsed records by a temporary message key and hands each message with its
' signals to the main form through two module fields.
Imports System.Collections.Specialized

Module modQuariza

    '*****************************************************
    'Public Variables
    '*****************************************************
    Public sSOLVODEXVersion As String = ""
    Public sName As String = ""
    Public sPartnumber As String = ""
    Public sPlugin As String = ""
    Public iNextID As Integer
    Public bCANCNFG As BitVector32
    Public _CAN2 As BitVector32.Section
    Public _SID As BitVector32.Section
    Public _DATALEN As BitVector32.Section
    Public _EXTERNALIZE As BitVector32.Section
    ''' <summary>
    ''' Only the Rx flag is read here: CrunchIso decodes CAN_IN messages when ModeI.Rx is set and
    ''' CAN_OUT messages when ModeO.Rx is set.
    ''' </summary>
    Public ModeI As IsolationModes
    Public ModeO As IsolationModes
    ''' <summary>
    ''' The importer fills these two just before each call to the form's
    ''' CreateRecordsInDatabase_WRAPPER, once per message.
    ''' </summary>
    Public wrap_MSG_record As QUARIZA_MRecord
    Public wrap_ISO_records() As QUARIZA_IRecord

    '10bit is represented as xb0..xbF

    '*****************************************************
    'This record should define everything that the user needs to identify the message key and direction
    '*****************************************************
    Public Structure QUARIZA_MRecord
        Dim Name As String
        Dim Index As Integer
        Dim Type As QUARIZA_MRecord_types
        Dim Timeout As Integer
        ''' <summary>
        ''' The four ID bytes together identify a message; DoesIRecordExist requires all four to
        ''' match, and InitStructures sets each to 255.
        ''' </summary>
        Dim CAN_ID_0 As Integer
        Dim CAN_ID_1 As Integer
        Dim CAN_ID_2 As Integer
        Dim CAN_ID_3 As Integer
        ''' <summary>
        ''' Index of the first signal of this message's chain in QUARIZA_IRecords; 255 means the
        ''' message has no signals.
        ''' </summary>
        Dim IsoLink As Integer
        Dim CANCNFG As Integer
        ''' <summary>
        ''' Import-time key that ties signal records to their message: numbered 1, 2, ... per
        ''' message header, while 0 means unassigned and is ignored.
        ''' </summary>
        Dim TempMsgKey As Integer
        Dim OnlineCount As Integer
        Dim OnlineConflict As Integer
        ''' <summary>
        ''' Payload read by CrunchIso, with ParamA and ParamB as byte indices; InitStructures
        ''' allocates 9 bytes, indices 0 to 8.
        ''' </summary>
        Dim Data As Byte()
        '*****************************************************
        'Replacement for 8bit shift on xB in LOG2STR extrapolating the xAA to integer value & 0 to 7 offset
        '*****************************************************
        Dim OffSetMulti As Integer

    End Structure

    Public Enum QUARIZA_MRecord_types
        reserved = 0
        CAN_IN = 1
        CAN_OUT = 2
        CONSTANT = 10
        endofrecords = 255
    End Enum

    Public Structure QUARIZA_NRecord
        Dim Text As String
    End Structure

    Public Structure IsolationModes
        Dim Tx As Boolean
        Dim Rx As Boolean
    End Structure

    '*****************************************************
    'Array of Mrecords - defined and populated when a SOLVODEX file is read
    '*****************************************************
    Public QUARIZA_MESSAGEID_COUNT As Integer = 511
    ''' <summary>
    ''' QUARIZA_MESSAGEID_COUNT is the upper bound, not a count: 511 gives 512 slots, 0 to 511. The
    ''' array is sized once here, so changing the variable later does not resize it.
    ''' </summary>
    Public QUARIZA_MRecords() As QUARIZA_MRecord = New QUARIZA_MRecord(QUARIZA_MESSAGEID_COUNT) {}



    '*****************************************************
    'This record should define the change in state any logic analyzer interface with the user to define the action associated with this message key
    '*****************************************************

    Public Structure QUARIZA_IRecord
        Dim Name As String
        Dim Index As Integer
        Dim Type As QUARIZA_IRecord_types
        ''' <summary>
        ''' Meaning depends on Type; in CrunchIso ParamA is the low byte index, and ParamB is a
        ''' mask, nibble, pair number or high byte index, while for 64-bit both are bit positions.
        ''' </summary>
        Dim ParamA As Integer
        Dim ParamB As Integer
        ''' <summary>
        ''' Last value decoded by CrunchIso, and the value CrunchIso returns when the message
        ''' direction is not being received.
        ''' </summary>
        Dim CatalogValue As Integer
        ''' <summary>
        ''' Index field of the next signal in the chain; 255 ends it.
        ''' </summary>
        Dim NextiRecord As Integer
        Dim Color As String
        Dim SoftwareItem As Boolean
        Dim TestID As Integer
        Dim InitValue As Integer
        Dim TempMsgKey As Integer
    End Structure

    Public Enum QUARIZA_IRecord_types
        reserved = 0
        ''' <summary>
        ''' These numbers are the codes read from a signal's type= line; an unlisted code reaches
        ''' CrunchIso's Case Else and decodes as 0.
        ''' </summary>
        i_1_Bit = 1
        i_2_Bit = 2
        i_4_Bit = 3
        i_8_Bit = 4
        i_10_Bit_1 = 5
        i_10_Bit_2 = 6
        i_16_Bit = 7
        i_24_Bit = 8
        i_64_Bit = 9
        endofrecords = 255
    End Enum

    ''' <summary>
    ''' Pair n holds bits 2n and 2n+1 of a byte: the low bit alone is the plain code, the high bit
    ''' alone the _FAULT code, and _BITS masks both.
    ''' </summary>
    Public Const QUARIZA_BIT_PAIR_0 As Byte = &H1
    Public Const QUARIZA_BIT_PAIR_0_FAULT As Byte = &H2
    Public Const QUARIZA_BIT_PAIR_0_BITS As Byte = &H3

    Public Const QUARIZA_BIT_PAIR_1 As Byte = &H4
    Public Const QUARIZA_BIT_PAIR_1_FAULT As Byte = &H8
    Public Const QUARIZA_BIT_PAIR_1_BITS As Byte = &HC

    Public Const QUARIZA_BIT_PAIR_2 As Byte = &H10
    Public Const QUARIZA_BIT_PAIR_2_FAULT As Byte = &H20
    Public Const QUARIZA_BIT_PAIR_2_BITS As Byte = &H30

    Public Const QUARIZA_BIT_PAIR_3 As Byte = &H40
    Public Const QUARIZA_BIT_PAIR_3_FAULT As Byte = &H80
    Public Const QUARIZA_BIT_PAIR_3_BITS As Byte = &HC0

    '*****************************************************
    'Array of Irecords - defined and populated when a SOLVODEX file is read
    '*****************************************************
    Public QUARIZA_ISOLATION_COUNT As Integer = 511
    ''' <summary>
    ''' As with the message table, the count is an upper bound and the array is sized once here;
    ''' InitStructures loops up to COUNT + 1, so each count must still equal its array's upper bound
    ''' when it runs.
    ''' </summary>
    Public QUARIZA_IRecords() As QUARIZA_IRecord = New QUARIZA_IRecord(QUARIZA_ISOLATION_COUNT) {}

    '*****************************************************
    'This function checks the current frame table for a record with the same conditions as the isolation records
    '*****************************************************
    Public Function DoesIRecordExist(ByVal mRecord_IN As QUARIZA_MRecord, ByVal iRecord_IN As QUARIZA_IRecord) As Integer
        DoesIRecordExist = -1
        For Each mCheckingRecord As QUARIZA_MRecord In QUARIZA_MRecords
            If mCheckingRecord.CAN_ID_0 = mRecord_IN.CAN_ID_0 And mCheckingRecord.CAN_ID_1 = mRecord_IN.CAN_ID_1 And mCheckingRecord.CAN_ID_2 = mRecord_IN.CAN_ID_2 And mCheckingRecord.CAN_ID_3 = mRecord_IN.CAN_ID_3 Then
                Dim iRecIndexToCheck As Integer = mCheckingRecord.IsoLink
                Do Until iRecIndexToCheck = 255
                    If QUARIZA_IRecords(iRecIndexToCheck).Type = iRecord_IN.Type And QUARIZA_IRecords(iRecIndexToCheck).ParamA = iRecord_IN.ParamA And QUARIZA_IRecords(iRecIndexToCheck).ParamB = iRecord_IN.ParamB Then
                        DoesIRecordExist = iRecIndexToCheck
                        Exit Do
                    End If
                    iRecIndexToCheck = NextLinkInChain(iRecIndexToCheck)
                Loop
            End If
        Next
    End Function

    ''' <summary>
    ''' Finds the record by its Index field, not by array position, and returns its NextiRecord;
    ''' after InitStructures the two agree. The first record with a matching Index wins, and -1
    ''' comes back when none has it.
    ''' </summary>
    Public Function NextLinkInChain(ByVal IsoChain As Integer) As Integer
        '*****************************************************
        'This function searches the list for the next link in chain and returns the index
        '*****************************************************
        For Each iCheckingRecord As QUARIZA_IRecord In QUARIZA_IRecords
            If iCheckingRecord.Index = IsoChain Then
                Return iCheckingRecord.NextiRecord
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Walks each message's chain from IsoLink and returns that message's Index field at the first
    ''' chain containing the given signal index, or -1. Messages with IsoLink 255 are passed over
    ''' without a walk.
    ''' </summary>
    Public Function GetIRecordParentByIndex(ByVal iRecIndexToFind As Integer) As Integer
        '*****************************************************
        'This function finds the parent index of an Irecord inside an mrecord chain
        '*****************************************************
        Dim mRecParent As QUARIZA_MRecord
        For Each mRecParent In QUARIZA_MRecords
            Dim iRecIndex As Integer = mRecParent.IsoLink
            Do Until iRecIndex = QUARIZA_IRecord_types.endofrecords
                If iRecIndex = iRecIndexToFind Then
                    Return mRecParent.Index
                End If
                iRecIndex = NextLinkInChain(iRecIndex)
            Loop
        Next
        Return -1
    End Function

    '*****************************************************
    'This initializes the Mrecord structure to a known state
    '*****************************************************
    Public Sub InitStructures()
        Dim i As Integer = 0
        ' Covers indices 0 to COUNT inclusive, every slot of the array. Setting Type, the four ID
        ' bytes and IsoLink to 255 marks each slot unused and gives chain walks their terminator.
        Do Until i = QUARIZA_MESSAGEID_COUNT + 1
            QUARIZA_MRecords(i).Index = i
            QUARIZA_MRecords(i).Type = QUARIZA_MRecord_types.endofrecords
            QUARIZA_MRecords(i).Timeout = 255
            QUARIZA_MRecords(i).CAN_ID_0 = 255
            QUARIZA_MRecords(i).CAN_ID_1 = 255
            QUARIZA_MRecords(i).CAN_ID_2 = 255
            QUARIZA_MRecords(i).CAN_ID_3 = 255
            QUARIZA_MRecords(i).IsoLink = 255
            QUARIZA_MRecords(i).CANCNFG = 0
            ' New Byte(8) gives nine bytes, indices 0 to 8, so BitConverter in CrunchIso can read
            ' eight bytes from index 0.
            QUARIZA_MRecords(i).Data = New Byte(8) {}
            i += 1
        Loop

        i = 0
        Do Until i = QUARIZA_ISOLATION_COUNT + 1
            QUARIZA_IRecords(i).Index = i
            QUARIZA_IRecords(i).Type = QUARIZA_IRecord_types.endofrecords
            QUARIZA_IRecords(i).ParamA = 0
            QUARIZA_IRecords(i).ParamB = 0
            QUARIZA_IRecords(i).CatalogValue = 0
            ' 255 ends the chain; fields not reset here, such as Name and Color, keep whatever
            ' they held before.
            QUARIZA_IRecords(i).NextiRecord = 255


            i += 1
        Loop
    End Sub


    ''' <summary>
    ''' Decodes a signal from the message's Data bytes when that direction is being received,
    ''' otherwise returns the signal's stored CatalogValue.
    ''' </summary>
    Function CrunchIso(ByVal mRecord_IN As QUARIZA_MRecord, ByVal iRecord_IN As QUARIZA_IRecord) As Long
        ' And binds tighter than Or, so this reads as (CAN_IN and ModeI.Rx) or (CAN_OUT and
        ' ModeO.Rx); CONSTANT and other types always take the Else branch.
        If mRecord_IN.Type = QUARIZA_MRecord_types.CAN_IN And modQuariza.ModeI.Rx Or mRecord_IN.Type = QUARIZA_MRecord_types.CAN_OUT And modQuariza.ModeO.Rx Then
            Select Case iRecord_IN.Type
                Case QUARIZA_IRecord_types.i_1_Bit
                    ' Returns the masked bits, not 0 or 1: Data(ParamA) = &H25 with ParamB = &H04
                    ' gives 4.
                    CrunchIso = (mRecord_IN.Data(iRecord_IN.ParamA) And iRecord_IN.ParamB)
                    '*****************************************************
                    'Support Bit Pair Nomenclature for 2-Bit Designations
                    '*****************************************************
                Case QUARIZA_IRecord_types.i_2_Bit
                    ' ParamB picks pair 0 to 3. Only the low bit set gives 1, only the high bit
                    ' gives 2, and both or neither give 0; for pair 1 and a byte of &H08, &H08 And
                    ' &HC is &H08, the fault code, so the result is 2. Any other ParamB leaves the
                    ' result at 0.
                    Select Case iRecord_IN.ParamB
                        Case Is = 0
                            If (mRecord_IN.Data(iRecord_IN.ParamA) And QUARIZA_BIT_PAIR_0_BITS) = QUARIZA_BIT_PAIR_0 Then
                                CrunchIso = 1
                            ElseIf (mRecord_IN.Data(iRecord_IN.ParamA) And QUARIZA_BIT_PAIR_0_BITS) = QUARIZA_BIT_PAIR_0_FAULT Then
                                CrunchIso = 2
                            Else
                                CrunchIso = 0
                            End If
                        Case Is = 1
                            If (mRecord_IN.Data(iRecord_IN.ParamA) And QUARIZA_BIT_PAIR_1_BITS) = QUARIZA_BIT_PAIR_1 Then
                                CrunchIso = 1
                            ElseIf (mRecord_IN.Data(iRecord_IN.ParamA) And QUARIZA_BIT_PAIR_1_BITS) = QUARIZA_BIT_PAIR_1_FAULT Then
                                CrunchIso = 2
                            Else
                                CrunchIso = 0
                            End If
                        Case Is = 2
                            If (mRecord_IN.Data(iRecord_IN.ParamA) And QUARIZA_BIT_PAIR_2_BITS) = QUARIZA_BIT_PAIR_2 Then
                                CrunchIso = 1
                            ElseIf (mRecord_IN.Data(iRecord_IN.ParamA) And QUARIZA_BIT_PAIR_2_BITS) = QUARIZA_BIT_PAIR_2_FAULT Then
                                CrunchIso = 2
                            Else
                                CrunchIso = 0
                            End If
                        Case Is = 3
                            If (mRecord_IN.Data(iRecord_IN.ParamA) And QUARIZA_BIT_PAIR_3_BITS) = QUARIZA_BIT_PAIR_3 Then
                                CrunchIso = 1
                            ElseIf (mRecord_IN.Data(iRecord_IN.ParamA) And QUARIZA_BIT_PAIR_3_BITS) = QUARIZA_BIT_PAIR_3_FAULT Then
                                CrunchIso = 2
                            Else
                                CrunchIso = 0
                            End If
                    End Select
                Case QUARIZA_IRecord_types.i_4_Bit
                    ' ParamB 0 takes the low nibble and 1 the high nibble, so a byte of &HA7 gives
                    ' 7 or 10; any other ParamB returns 0.
                    Select Case iRecord_IN.ParamB
                        Case Is = 0
                            CrunchIso = (mRecord_IN.Data(iRecord_IN.ParamA) And &HF)
                        Case Is = 1
                            CrunchIso = ((mRecord_IN.Data(iRecord_IN.ParamA) And &HF0) >> 4)
                    End Select

                Case QUARIZA_IRecord_types.i_8_Bit
                    CrunchIso = mRecord_IN.Data(iRecord_IN.ParamA)
                Case QUARIZA_IRecord_types.i_10_Bit_1
                    ' Data(ParamB) supplies the upper eight bits and the top two bits of
                    ' Data(ParamA) the lower two: &H12 and &HC5 give (&H1200 + &HC0) >> 6 = 75.
                    CrunchIso = (mRecord_IN.Data(iRecord_IN.ParamB) * &H100 + (mRecord_IN.Data(iRecord_IN.ParamA) And &HC0)) >> 6
                Case QUARIZA_IRecord_types.i_10_Bit_2
                    ' The low two bits of Data(ParamB) sit above the whole of Data(ParamA): &H07
                    ' and &H34 give 3 * 256 + 52 = 820.
                    CrunchIso = (mRecord_IN.Data(iRecord_IN.ParamB) And &H3) * &H100 + mRecord_IN.Data(iRecord_IN.ParamA)
                Case QUARIZA_IRecord_types.i_16_Bit
                    ' Data(ParamB) is the high byte and Data(ParamA) the low one: &H12 and &H34
                    ' give &H1234 = 4660.
                    CrunchIso = (mRecord_IN.Data(iRecord_IN.ParamB) * &H100 + mRecord_IN.Data(iRecord_IN.ParamA))
                Case QUARIZA_IRecord_types.i_24_Bit
                    ' Data(ParamB) is the top byte, Data(ParamA + 1) the middle and Data(ParamA)
                    ' the low byte; ParamB is not tied to ParamA + 2.
                    CrunchIso = (mRecord_IN.Data(iRecord_IN.ParamB) * &H10000 + mRecord_IN.Data(iRecord_IN.ParamA + 1) * &H100 + mRecord_IN.Data(iRecord_IN.ParamA))
                Case QUARIZA_IRecord_types.i_64_Bit
                    ' Reads Data bytes 0 to 7 as one 64-bit value through BitConverter and keeps
                    ' bits ParamA to ParamB inclusive: the left shift by 63 - ParamB drops the
                    ' higher bits, then the right shift moves bit ParamA to bit 0. ParamA = 4 and
                    ' ParamB = 11 give << 52 then >> 56, an 8-bit result. CLng throws if the
                    ' result exceeds Long.MaxValue.
                    CrunchIso = CLng(BitConverter.ToUInt64(mRecord_IN.Data, 0) << (64 - iRecord_IN.ParamB - 1) >> (64 - iRecord_IN.ParamB - 1 + iRecord_IN.ParamA))
                Case Else

            End Select
        Else

            ' This direction is not being received, so the last decoded value is returned
            ' unchanged.
            CrunchIso = iRecord_IN.CatalogValue
        End If

        ' The parameter is a copy, so the result is stored in the global table at the signal's
        ' Index. CInt throws OverflowException beyond the Integer range, which only the 64-bit
        ' case can reach.
        QUARIZA_IRecords(iRecord_IN.Index).CatalogValue = CInt(CrunchIso)
    End Function

    ''' <summary>
    ''' Works in two stages: each line is first parsed into growing arrays of message and signal
    ''' records keyed by TempMsgKey, then each message is paired with its signals and passed on.
    ''' Both arrays start with one slot that is never filled, so slot 0 keeps TempMsgKey 0 and is
    ''' skipped later.
    ''' </summary>
    Public Sub ImportSOLVODEXFile_RoutineInModule(ByVal path As String)
        Dim importMRecords(0) As QUARIZA_MRecord
        Dim importIRecords(0) As QUARIZA_IRecord
        Dim selectedString As String = ""
        Dim iEnd As Integer = importMRecords.GetUpperBound(0)
        Dim iEnd_I As Integer = importIRecords.GetUpperBound(0)
        Dim iMsgSearch As Integer = 0
        ' Start empty on every call, so the first msg_ and iso_ prefixes of each file open records.
        Dim firstHead As String = ""
        Dim secondHead As String = ""


        Dim textStream As System.IO.StreamReader
        Console.WriteLine("path: " + path)
        If System.IO.File.Exists(path) Then
            textStream = System.IO.File.OpenText(path)
        Else
            MsgBox("Missing: " + path)
            Exit Sub
        End If
        Do While textStream.Peek() <> -1
            selectedString = Trim(textStream.ReadLine())
            ' Trimmed lines that start with // and lines shorter than three characters are skipped
            ' silently.
            If Not selectedString.StartsWith("//") And selectedString.Length >= 3 Then
                Dim sParts() As String = Split(selectedString, "=")
                ' Exactly one = is required; a line with none, or with = inside the value, is only
                ' logged as invalid.
                If sParts.GetUpperBound(0) = 1 Then

                    '*****************************************************
                    'check for message end of file
                    '*****************************************************
                    If sParts(0).StartsWith("msg_") Then
                        Dim sSubs() As String = Split(sParts(0), ".")
                        ' Two parts, msg_X.field, set message fields; unknown field names are
                        ' ignored.
                        If sSubs.GetUpperBound(0) = 1 Then
                            If sSubs(0).StartsWith("msg_") Then
                                ' A record opens only when the prefix differs from the previous
                                ' message line's, so lines for one message must be contiguous:
                                ' msg_A, then msg_B, then msg_A again gives three records with
                                ' keys 1, 2 and 3.
                                If firstHead <> sSubs(0) Then
                                    firstHead = sSubs(0)
                                    ' Its first iso_ prefix opens a signal record, whatever the
                                    ' previous message's last one was.
                                    secondHead = ""
                                    ReDim Preserve importMRecords(importMRecords.GetUpperBound(0) + 1)
                                    iEnd = importMRecords.GetUpperBound(0)
                                    iMsgSearch += 1
                                End If
                                importMRecords(iEnd).TempMsgKey = iMsgSearch

                                Select Case LCase(sSubs(1))
                                    Case LCase("name")
                                        importMRecords(iEnd).Name = sParts(1)
                                    Case LCase("type")
                                        ' CInt throws on a non-numeric value, which ends the
                                        ' import; the host shows the message.
                                        importMRecords(iEnd).Type = CInt(sParts(1))
                                    Case LCase("timeout")
                                        importMRecords(iEnd).Timeout = CInt(sParts(1))
                                    Case LCase("id0")
                                        importMRecords(iEnd).CAN_ID_0 = CInt(sParts(1))
                                    Case LCase("id1")
                                        importMRecords(iEnd).CAN_ID_1 = CInt(sParts(1))
                                    Case LCase("id2")
                                        importMRecords(iEnd).CAN_ID_2 = CInt(sParts(1))
                                    Case LCase("id3")
                                        importMRecords(iEnd).CAN_ID_3 = CInt(sParts(1))
                                End Select
                            End If
                        End If
                        ' Three parts, msg_X.iso_Y.field, set signal fields. The msg_X part is not
                        ' compared with firstHead, so a signal joins the message of the most
                        ' recent two-part msg_ line, and signals before any such line keep key 0
                        ' and are dropped later.
                        If sSubs.GetUpperBound(0) = 2 Then

                            '*****************************************************
                            'check for iso end of file
                            '*****************************************************
                            If sSubs(1).StartsWith("iso_") Then
                                ' Signals follow the same rule: a new record opens only when the
                                ' iso_ prefix differs from the last one seen in this message.
                                If secondHead <> sSubs(1) Then
                                    secondHead = sSubs(1)
                                    ReDim Preserve importIRecords(importIRecords.GetUpperBound(0) + 1)
                                    iEnd_I = importIRecords.GetUpperBound(0)
                                End If
                                importIRecords(iEnd_I).TempMsgKey = iMsgSearch
                                Select Case LCase(sSubs(2))
                                    Case LCase("name")
                                        importIRecords(iEnd_I).Name = sParts(1)
                                    Case LCase("type")
                                        importIRecords(iEnd_I).Type = CInt(sParts(1))
                                    Case LCase("para")
                                        importIRecords(iEnd_I).ParamA = CInt(sParts(1))
                                    Case LCase("parb")
                                        importIRecords(iEnd_I).ParamB = CInt(sParts(1))
                                    Case LCase("color")
                                        importIRecords(iEnd_I).Color = sParts(1)
                                    Case LCase("softwareitem")
                                        importIRecords(iEnd_I).SoftwareItem = CBool(sParts(1))
                                    Case LCase("testid")
                                        importIRecords(iEnd_I).TestID = CInt(sParts(1))
                                    Case LCase("initvalue")
                                        importIRecords(iEnd_I).InitValue = CInt(sParts(1))
                                End Select
                            End If
                        End If
                        ''''''''''''''''''''''''''''''''End file parsing loop ''''''''''''''''''''''''''''''''''''
                        ''''''''''''''''''''''''''''Begin global file reading'''''''''''''''''''''''''''
                    Else
                        ' Any valid line whose key does not start with msg_ is treated as a global
                        ' setting; unknown keys are only logged.
                        Console.WriteLine("Global: " + sParts(0) + " = " + sParts(1))
                        Select Case LCase(sParts(0))
                            Case (LCase("dpnversion"))
                                modQuariza.sSOLVODEXVersion = sParts(1)
                            Case (LCase("name"))
                                modQuariza.sName = sParts(1)
                            Case (LCase("partnumber"))
                                modQuariza.sPartnumber = sParts(1)
                            Case (LCase("plugin"))
                                modQuariza.sPlugin = sParts(1)
                            Case (LCase("nextid"))
                                modQuariza.iNextID = CInt(sParts(1))
                        End Select
                    End If
                Else
                    Console.WriteLine("Invalid: " + selectedString)
                End If
            End If
        Loop
        textStream.Close()
        Console.WriteLine("IMPORT_MSG: " + CStr(importMRecords.GetUpperBound(0)))
        Console.WriteLine("IMPORT_ISO: " + CStr(importIRecords.GetUpperBound(0)))

        '*****************************************************
        'correct data in records arrays
        '*****************************************************
        For Each curMRecord As QUARIZA_MRecord In importMRecords
            Dim populated As Boolean = False
            If curMRecord.TempMsgKey = 0 Then
                '*****************************************************
                'Ignore Mkey = 0
                '*****************************************************
            Else

                Dim msgDuplicate(0) As QUARIZA_IRecord
                Dim msgComposite(0) As QUARIZA_IRecord

                For Each iRecord As QUARIZA_IRecord In importIRecords
                    If iRecord.TempMsgKey <> 0 Then
                        If iRecord.TempMsgKey = curMRecord.TempMsgKey Then
                            populated = True
                            ' Fills the last slot and then grows the array, so after the loop one
                            ' empty slot trails the copies. InitValue and TempMsgKey are not
                            ' copied.
                            msgDuplicate(msgDuplicate.GetUpperBound(0)).Name = iRecord.Name
                            msgDuplicate(msgDuplicate.GetUpperBound(0)).Type = iRecord.Type
                            msgDuplicate(msgDuplicate.GetUpperBound(0)).ParamA = iRecord.ParamA
                            msgDuplicate(msgDuplicate.GetUpperBound(0)).ParamB = iRecord.ParamB
                            msgDuplicate(msgDuplicate.GetUpperBound(0)).Color = iRecord.Color
                            msgDuplicate(msgDuplicate.GetUpperBound(0)).SoftwareItem = iRecord.SoftwareItem
                            msgDuplicate(msgDuplicate.GetUpperBound(0)).TestID = iRecord.TestID
                            ReDim Preserve msgDuplicate(msgDuplicate.GetUpperBound(0) + 1)
                        End If
                    End If
                Next
                If populated Then
                    populated = False
                    ' Removes that trailing empty slot, leaving just the matched signals; messages
                    ' with no signals are never passed on.
                    ReDim Preserve msgDuplicate(msgDuplicate.GetUpperBound(0) - 1)
                    wrap_MSG_record = curMRecord
                    wrap_ISO_records = msgDuplicate
                    ' The form reads wrap_MSG_record and wrap_ISO_records, so they must be set
                    ' before this call, and objForm must already be assigned.
                    objForm.CreateRecordsInDatabase_WRAPPER()
                End If
            End If
        Next
    End Sub

End Module
