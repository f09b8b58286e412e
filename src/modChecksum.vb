Module modChecksum
    Const bytCRC_INIT_HIGHBYTE As Byte = &H0
    Const bytCRC_INIT_LOWBYTE As Byte = &H0
    Private mvntCRCTable() As Int64 = _
    {&H0, &H1021, &H2042, &H3063, &H4084, _
    &H50A5, &H60C6, &H70E7, &H8108, &H9129, &HA14A, &HB16B, _
    &HC18C, &HD1AD, &HE1CE, &HF1EF, &H1231, &H210, &H3273, _
    &H2252, &H52B5, &H4294, &H72F7, &H62D6, &H9339, &H8318, _
    &HB37B, &HA35A, &HD3BD, &HC39C, &HF3FF, &HE3DE, &H2462, _
    &H3443, &H420, &H1401, &H64E6, &H74C7, &H44A4, &H5485, _
    &HA56A, &HB54B, &H8528, &H9509, &HE5EE, &HF5CF, &HC5AC, _
    &HD58D, &H3653, &H2672, &H1611, &H630, &H76D7, &H66F6, _
    &H5695, &H46B4, &HB75B, &HA77A, &H9719, &H8738, &HF7DF, _
    &HE7FE, &HD79D, &HC7BC, &H48C4, &H58E5, &H6886, &H78A7, _
    &H840, &H1861, &H2802, &H3823, &HC9CC, &HD9ED, &HE98E, _
    &HF9AF, &H8948, &H9969, &HA90A, &HB92B, &H5AF5, &H4AD4, _
    &H7AB7, &H6A96, &H1A71, &HA50, &H3A33, &H2A12, &HDBFD, _
    &HCBDC, &HFBBF, &HEB9E, &H9B79, &H8B58, &HBB3B, &HAB1A, _
    &H6CA6, &H7C87, &H4CE4, &H5CC5, &H2C22, &H3C03, &HC60, _
    &H1C41, &HEDAE, &HFD8F, &HCDEC, &HDDCD, &HAD2A, &HBD0B, _
    &H8D68, &H9D49, &H7E97, &H6EB6, &H5ED5, &H4EF4, &H3E13, _
    &H2E32, &H1E51, &HE70, &HFF9F, &HEFBE, &HDFDD, &HCFFC, _
    &HBF1B, &HAF3A, &H9F59, &H8F78, &H9188, &H81A9, &HB1CA, _
    &HA1EB, &HD10C, &HC12D, &HF14E, &HE16F, &H1080, &HA1, _
    &H30C2, &H20E3, &H5004, &H4025, &H7046, &H6067, &H83B9, _
    &H9398, &HA3FB, &HB3DA, &HC33D, &HD31C, &HE37F, &HF35E, _
    &H2B1, &H1290, &H22F3, &H32D2, &H4235, &H5214, &H6277, _
    &H7256, &HB5EA, &HA5CB, &H95A8, &H8589, &HF56E, &HE54F, _
    &HD52C, &HC50D, &H34E2, &H24C3, &H14A0, &H481, &H7466, _
    &H6447, &H5424, &H4405, &HA7DB, &HB7FA, &H8799, &H97B8, _
    &HE75F, &HF77E, &HC71D, &HD73C, &H26D3, &H36F2, &H691, _
    &H16B0, &H6657, &H7676, &H4615, &H5634, &HD94C, &HC96D, _
    &HF90E, &HE92F, &H99C8, &H89E9, &HB98A, &HA9AB, &H5844, _
    &H4865, &H7806, &H6827, &H18C0, &H8E1, &H3882, &H28A3, _
    &HCB7D, &HDB5C, &HEB3F, &HFB1E, &H8BF9, &H9BD8, &HABBB, _
    &HBB9A, &H4A75, &H5A54, &H6A37, &H7A16, &HAF1, &H1AD0, _
    &H2AB3, &H3A92, &HFD2E, &HED0F, &HDD6C, &HCD4D, &HBDAA, _
    &HAD8B, &H9DE8, &H8DC9, &H7C26, &H6C07, &H5C64, &H4C45, _
    &H3CA2, &H2C83, &H1CE0, &HCC1, &HEF1F, &HFF3E, &HCF5D, _
    &HDF7C, &HAF9B, &HBFBA, &H8FD9, &H9FF8, &H6E17, &H7E36, _
    &H4E55, &H5E74, &H2E93, &H3EB2, &HED1, &H1EF0}
    '-----------------------------------------------------------------------------
    ' Procedure    : CRCCheck
    ' DateTime  : 16/12/2005 14:43
    ' Description : Check the CRC in the last 2 bytes of bytDataCRC
    '               For DCL CRC check
    ' Parameters : bytDataCRC - the array of bytes containing the message
    '              intPosOfStart - start position of the message
    '              intPosOfEnd - posn of the last byte of message
    '              including the CRC.
    ' Returns     : 0 if CRC matches
    '           : Single bit 2^0  if CRC High byte is incorrect
    '           : Singlt bit 2^1  if CRC low byte is incorrect
    '           : -1 if error
    '-----------------------------------------------------------------------------
    Public Function CRCCheck(ByVal bytDataCRC() As Byte, _
            ByVal intPosOfStart As Integer, _
            ByVal intPosOfEnd As Integer) As Integer
        ' An index outside the array is caught here and reported as -1, not raised.
        On Error GoTo ErrHand
        Dim bytCRCHighByte As Byte, bytCRCLowByte As Byte
        Dim iErr As Integer, i As Integer, intCount As Integer
        bytCRCHighByte = bytCRC_INIT_HIGHBYTE
        bytCRCLowByte = bytCRC_INIT_LOWBYTE
        intCount = 0
        ' Only bytes intPosOfStart to intPosOfEnd - 2 are hashed; the last two are the stored CRC.
        ' For example, start 0 and end 5 hash bytes 0 to 3, and the CRC sits in bytes 4 and 5.
        For i = intPosOfStart To intPosOfEnd - 2
            ' After one failed add, no further bytes are added, and iErr keeps its nonzero value,
            ' so the result stays -1.
            If intCount = 0 Then
                iErr = CRCAdd(bytDataCRC(i), bytCRCHighByte, bytCRCLowByte)
            End If
            If iErr <> 0 Then
                intCount = -1
            End If
        Next i
        ' The result is a bitmask: 1 for a high-byte mismatch, 2 for a low-byte mismatch, and 3
        ' for both.
        If intCount = 0 Then
            If bytCRCHighByte <> bytDataCRC(intPosOfEnd - 1) Then
                intCount = 1  ' Flag a mismatch on CRC High
            End If
            If bytCRCLowByte <> bytDataCRC(intPosOfEnd) Then
                intCount = intCount + 2 ' Flag a mismatch on CRC low
            End If
        End If
        CRCCheck = intCount
        Exit Function
ErrHand:
        CRCCheck = -1
    End Function
    '-----------------------------------------------------------------------------
    ' Procedure    : CRCCreate
    ' Description : Add the CRC to the last 2 bytes of bytDataCRC
    ' Parameters : bytDataCRC - the array of bytes containing the message
    '              intPosOfStart - start position of the message
    '              intPosOfEnd - posn to place the CRC first byte.
    'Returns    : 0 if CRCCreated. it also adds CRC to array
    '           : -1 if error
    '-----------------------------------------------------------------------------
    Public Function CRCCreate(ByRef bytDataCRC() As Byte, _
            ByVal intPosOfStart As Integer, _
            ByVal intPosOfEnd As Integer) As Integer
        On Error GoTo ErrHand
        Dim bytCRCHighByte As Byte, bytCRCLowByte As Byte
        Dim iErr As Integer, i As Integer, intCount As Integer
        bytCRCHighByte = bytCRC_INIT_HIGHBYTE
        bytCRCLowByte = bytCRC_INIT_LOWBYTE
        intCount = 0
        ' The range matches CRCCheck, so a message built here passes CRCCheck with the same start
        ' and end.
        For i = intPosOfStart To intPosOfEnd - 2
            If intCount = 0 Then
                iErr = CRCAdd(bytDataCRC(i), bytCRCHighByte, bytCRCLowByte)
            End If
            If iErr <> 0 Then
                intCount = -1
            End If
        Next i
        ' The CRC is written only when every add succeeded; otherwise the array is left unchanged.
        ' The high byte goes to intPosOfEnd - 1 and the low byte to intPosOfEnd.
        If intCount = 0 Then
            bytDataCRC(intPosOfEnd - 1) = bytCRCHighByte
            bytDataCRC(intPosOfEnd) = bytCRCLowByte
        End If
        CRCCreate = intCount
        Exit Function
ErrHand:
        CRCCreate = -1
    End Function
    '-----------------------------------------------------------------------------
    ' Procedure    : CRCAdd
    ' Description : Add a CRC to the current CRC
    '              Pass the two bytes the call will return the byte modified.
    '              It will return with the most recently added byte and modify the
    '              two pass byte variables to reflect the CRC clculated so far.
    ' Parameters : bytData - the byte to add to the CRC
    '           : bytCRCHighByte
    '           : bytCRCLowByte - returned CRC in two bytes
    ' Returns     : 0 is OK, -1 if error
    '-----------------------------------------------------------------------------
    Public Function CRCAdd(ByVal bytData As Byte, _
            ByRef bytCRCHighByte As Byte, ByRef bytCRCLowByte As Byte) As Integer
        On Error GoTo ErrHand
        Dim intTemp As Byte, intShort As Byte, intk As Int64, intCRC As Int64
        ' A Byte XOR a Byte is always 0 to 255, so the lookup stays inside the 256-entry table.
        intTemp = bytData Xor bytCRCHighByte
        intk = mvntCRCTable(intTemp)
        intCRC = intk And &HFF00
        ' intCRC holds only the table entry's high byte, so the division is exact and gives 0 to
        ' 255; for example &H1021 masks to &H1000 and becomes &H10, which CByte accepts.
        intCRC = CLng(intCRC / 256)
        intShort = CByte(intCRC)
        ' The table's high byte is XORed with the old low byte to form the new high byte, and the
        ' table's low byte becomes the new low byte. Swapping or reordering these two steps
        ' changes every CRC produced.
        bytCRCHighByte = intShort Xor bytCRCLowByte
        intShort = CByte(intk And &HFF)
        bytCRCLowByte = intShort
        CRCAdd = 0
        Exit Function
ErrHand:
        CRCAdd = -1
    End Function
    '-----------------------------------------------------------------------------
    ' Function : TstChkSum
    ' Description : Tests a message of bytes for a match on the check sum
    ' Parameters : bytData() - the message to test
    ' Returns     : True - if the checksum is valid, false if anything fails
    '-----------------------------------------------------------------------------
    Public Function TstChkSum(ByVal bytData() As Byte) As Boolean
        Dim i As Integer, intCheck As Long, intCalc As Long
        ' At least four bytes are needed, and shorter arrays return False. A Nothing array raises
        ' from UBound because there is no handler.
        If (UBound(bytData) > 2) Then
            intCalc = 0
            For i = 0 To UBound(bytData) - 2
                ' A Long running sum cannot overflow for any array that an Integer loop can index.
                intCalc = intCalc + bytData(i)
            Next
            intCheck = bytData(UBound(bytData) - 1) * 256 + bytData(UBound(bytData))
            ' The sum is cut to 16 bits and compared high byte first. For example, 10 F0 20 sums
            ' to &H120, which matches trailing bytes 01 20.
            If (intCalc And &HFFFF&) = intCheck Then
                TstChkSum = True
            Else
                TstChkSum = False
            End If
        Else
            TstChkSum = False
        End If
    End Function

    '-----------------------------------------------------------------------------
    ' Procedure    : AddChkSum
    ' Description : Takes a message and adds the check sum to the end
    ' Parameters : bytData() - the message to test
    '-----------------------------------------------------------------------------
    Public Sub AddChkSum(ByRef bytData() As Byte)
        Dim i As Integer, intCalc As Long
        ' Three bytes are enough here, but TstChkSum rejects anything under four. Shorter arrays
        ' are returned untouched.
        If UBound(bytData) > 1 Then
            intCalc = 0
            For i = 0 To UBound(bytData) - 2
                intCalc = intCalc + bytData(i)
            Next
            ' This takes the high byte of the 16-bit sum, so &H1234 stores &H12 here and &H34
            ' next.
            bytData(UBound(bytData) - 1) = CByte((intCalc And &HFFFF&) \ 256)
            bytData(UBound(bytData)) = CByte(intCalc Mod 256)
        End If
    End Sub
End Module
