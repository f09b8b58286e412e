' Turns two byte buffers describing a device into typed record tables, and sets up the form for
' the device chosen in the device-type combo. GetDeviceData reads a section index and a version
' trailer from the info buffer. It checks those versions against the application and the data
' buffer, then cuts the data buffer into twelve byte arrays held in form fields. StructDeviceData
' then decodes those arrays into arrays of fixed-size records. On the UI side, a device-type
' selection goes to ShowDevice, which maps the name to a number from 1 to 6, runs the matching
' Setup routine to refill the controls, loads that device's data and recalculates. The mblnStartUp
' flag is set while a Setup routine refills controls, so the selection handler ignores the events
' this raises.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Device Data "

    ''' <summary>
    ''' Returns True only when both buffers pass the version checks, all twelve sections are copied
    ''' and StructDeviceData decodes them. A version mismatch or any exception while slicing shows a
    ''' critical message box and returns False. A decoding failure returns False with no message.
    ''' aInfo holds the section index and the trailer; aData holds the section bytes themselves.
    ''' </summary>
    Private Function GetDeviceData(ByVal aInfo() As Byte, ByVal aData() As Byte) As Boolean

        ' Every read from the two buffers sits inside this Try, so an index past the end of either
        ' buffer ends in the Label37 message rather than an unhandled exception.
        Try

            Dim intPos As Integer
            ' Read from the first byte of aInfo, so there are at most 255 index entries. With 0,
            ' the bound arrays below are empty and the first section copy throws, which ends in
            ' the catch.
            Dim intNumOfSections As Byte
            ' Inclusive byte offsets into aData, one start and one end per section, in the fixed
            ' section order used further down.
            Dim lngStart(), lngEnd() As Long
            Dim lngUpperBound As Long
            Dim bytMajor, bytMinor As Byte
            Dim strRevision As String

            ' init pointer position and get the number of sections
            intNumOfSections = aInfo(0)

            ' redim arrays
            ReDim lngStart(intNumOfSections - 1)
            ReDim lngEnd(intNumOfSections - 1)

            ' read in array
            For intPos = 0 To (intNumOfSections - 1)
                ' get the start and end location for structure
                lngStart(intPos) = System.BitConverter.ToInt64(aInfo, (intPos * 16) + 1)
                ' Each index entry is 16 bytes after the count byte: the start Int64 is at 1 + 16i
                ' and the end Int64 at 9 + 16i, in the platform's byte order. For entry 2 that is
                ' offsets 33 and 41.
                lngEnd(intPos) = System.BitConverter.ToInt64(aInfo, (intPos * 16) + 9)
            Next

            ' get the rev of the device file
            lngUpperBound = aInfo.GetUpperBound(0)
            ' The trailer is read backwards from the last index U of aInfo. U-10 and U-9 give the
            ' version pair that aData must carry in its own last two bytes.
            bytMajor = aInfo(lngUpperBound - 10)
            bytMinor = aInfo(lngUpperBound - 9)

            ' get revision string of file
            strRevision = Format(aInfo(lngUpperBound - 8), "00") & Format(aInfo(lngUpperBound - 7), "00") & "." & Format(aInfo(lngUpperBound - 6), "00") & "." & Format(aInfo(lngUpperBound - 5), "00")

            ' validate the gloabl file rev
            ' The file stores the application's minor number minus one, so with mintMinor = 5 the
            ' byte at U-3 must be 4. The bytes at U-4 and U-2 must equal mintMajor and mintBuild
            ' exactly.
            If (aInfo(lngUpperBound - 4) <> mintMajor) Or _
                (aInfo(lngUpperBound - 3) <> mintMinor - 1) Or _
                (aInfo(lngUpperBound - 2) <> mintBuild) Then
                ' A version mismatch uses the Label36 text, while an exception uses Label37. Both
                ' are followed by the Label38 text.
                mstrMessage = frmStrings.Label36.Text & vbNewLine & vbNewLine & frmStrings.Label38.Text
                MsgBox(mstrMessage, MsgBoxStyle.Critical, gAppName)
                Return False
            End If

            ' validate the revision of the sensitivity file
            lngUpperBound = aData.GetUpperBound(0)
            ' aData must end with the version pair taken from aInfo, with major second to last and
            ' minor last. For example, if aInfo holds 3 at U-10 and 1 at U-9, aData must end with
            ' the bytes 3, 1.
            If (aData(lngUpperBound - 1) <> bytMajor) Or _
                (aData(lngUpperBound - 0) <> bytMinor) Then
                mstrMessage = frmStrings.Label36.Text & vbNewLine & vbNewLine & frmStrings.Label38.Text
                MsgBox(mstrMessage, MsgBoxStyle.Critical, gAppName)
                Return False
            End If

            ' populate each structure
            intPos = 0 ' Pipe System
            ' Sections are taken by position: 0 is the pipe system, 1 sensitivity, 2 to 6 the five
            ' utility tables and 7 to 11 the five diameter tables. aInfo therefore needs at least
            ' twelve index entries. ReDim to end minus start gives end - start + 1 elements,
            ' matching the inclusive copy length. A start of 100 and an end of 829 give 730 bytes,
            ' which is ten 73-byte pipe system records.
            ReDim mbytFilePipeSystem(lngEnd(intPos) - lngStart(intPos))
            ' A range that runs past the end of aData makes the copy throw, and the catch returns
            ' False.
            System.Array.Copy(aData, lngStart(intPos), mbytFilePipeSystem, 0, lngEnd(intPos) - lngStart(intPos) + 1)

            intPos = 1 ' Sensitivity
            ReDim mbytFileSenstivity(lngEnd(intPos) - lngStart(intPos))
            System.Array.Copy(aData, lngStart(intPos), mbytFileSenstivity, 0, lngEnd(intPos) - lngStart(intPos) + 1)

            intPos = 2 ' Pipe Utility_01
            ReDim mbytFilePipeUtiliy_01(lngEnd(intPos) - lngStart(intPos))
            System.Array.Copy(aData, lngStart(intPos), mbytFilePipeUtiliy_01, 0, lngEnd(intPos) - lngStart(intPos) + 1)

            intPos = 3 ' Pipe Utility_02
            ReDim mbytFilePipeUtiliy_02(lngEnd(intPos) - lngStart(intPos))
            System.Array.Copy(aData, lngStart(intPos), mbytFilePipeUtiliy_02, 0, lngEnd(intPos) - lngStart(intPos) + 1)

            intPos = 4 ' Pipe Utility_03
            ReDim mbytFilePipeUtiliy_03(lngEnd(intPos) - lngStart(intPos))
            System.Array.Copy(aData, lngStart(intPos), mbytFilePipeUtiliy_03, 0, lngEnd(intPos) - lngStart(intPos) + 1)

            intPos = 5 ' Pipe Utility_04
            ReDim mbytFilePipeUtiliy_04(lngEnd(intPos) - lngStart(intPos))
            System.Array.Copy(aData, lngStart(intPos), mbytFilePipeUtiliy_04, 0, lngEnd(intPos) - lngStart(intPos) + 1)

            intPos = 6 ' Pipe Utility_05
            ReDim mbytFilePipeUtiliy_05(lngEnd(intPos) - lngStart(intPos))
            System.Array.Copy(aData, lngStart(intPos), mbytFilePipeUtiliy_05, 0, lngEnd(intPos) - lngStart(intPos) + 1)

            intPos = 7 ' IP Diameter_01
            ReDim mbytFileIpDiameter_01(lngEnd(intPos) - lngStart(intPos))
            System.Array.Copy(aData, lngStart(intPos), mbytFileIpDiameter_01, 0, lngEnd(intPos) - lngStart(intPos) + 1)

            intPos = 8 ' IP Diameter_02
            ReDim mbytFileIpDiameter_02(lngEnd(intPos) - lngStart(intPos))
            System.Array.Copy(aData, lngStart(intPos), mbytFileIpDiameter_02, 0, lngEnd(intPos) - lngStart(intPos) + 1)

            intPos = 9 ' IP Diameter_03
            ReDim mbytFileIpDiameter_03(lngEnd(intPos) - lngStart(intPos))
            System.Array.Copy(aData, lngStart(intPos), mbytFileIpDiameter_03, 0, lngEnd(intPos) - lngStart(intPos) + 1)

            intPos = 10 ' IP Diameter_04
            ReDim mbytFileIpDiameter_04(lngEnd(intPos) - lngStart(intPos))
            System.Array.Copy(aData, lngStart(intPos), mbytFileIpDiameter_04, 0, lngEnd(intPos) - lngStart(intPos) + 1)

            intPos = 11 ' IP Diameter_05
            ReDim mbytFileIpDiameter_05(lngEnd(intPos) - lngStart(intPos))
            System.Array.Copy(aData, lngStart(intPos), mbytFileIpDiameter_05, 0, lngEnd(intPos) - lngStart(intPos) + 1)

        Catch ex As System.Exception
            ' Reached for any exception in the index, the trailer or the section copies. Fields
            ' copied before the failure keep their new contents.
            mstrMessage = frmStrings.Label37.Text & vbNewLine & vbNewLine & frmStrings.Label38.Text
            MsgBox(mstrMessage, MsgBoxStyle.Critical, gAppName)
            Return False
        End Try

        ' Runs outside the Try, so a decoding failure returns False without a message box. By this
        ' point all twelve section fields have already been replaced.
        If Not (Me.StructDeviceData) Then Return False
        Return True

    End Function

    ''' <summary>
    ''' Decodes the twelve section byte arrays into record arrays. Each table has a fixed record
    ''' size, and record r starts at r times that size. Any exception, such as a field read past the
    ''' end of a buffer, returns False. Tables decoded before the failure keep their new values.
    ''' </summary>
    Private Function StructDeviceData() As Boolean
        Dim intSize As Integer
        Dim intNumOfSections As Integer
        Dim intPos As Integer
        Dim intSection As Integer
        Dim intIndex As Integer

        Try

            ' pipe system
            intSize = 73
            ' The division gives a Double, and assigning it to an Integer rounds rather than
            ' truncates. 730 bytes give 10 records and 750 bytes give 10.27, so 10. 770 bytes give
            ' 10.55, so 11, and that last partial record may read past the end and land in the
            ' catch.
            intNumOfSections = mbytFilePipeSystem.Length / intSize
            ReDim mPipeSytem(intNumOfSections - 1)

            ' redim the array with in the array
            For intPos = 0 To (intNumOfSections - 1)
                ' Each record gets its own PipeLen array of mNUM_OF_PIPEHOLES entries before the
                ' fill loop writes into it.
                ReDim mPipeSytem(intPos).PipeLen(0 To mNUM_OF_PIPEHOLES - 1)
            Next

            ' The 73-byte pipe system record is laid out as 0 valid, 1 device number, 2 filter
            ' class, 3 utility class, 4 to 7 a Single fan voltage and 8 pipe form. From byte 9
            ' there is one Int16 per pipe hole, so the record has room for at most 32 holes (9 + 2
            ' × 32 = 73).
            For intPos = 0 To (intNumOfSections - 1)
                mPipeSytem(intPos).Valid = mbytFilePipeSystem((intPos * intSize) + 0)
                mPipeSytem(intPos).DeviceNumber = mbytFilePipeSystem((intPos * intSize) + 1)
                mPipeSytem(intPos).FilterClass = mbytFilePipeSystem((intPos * intSize) + 2)
                mPipeSytem(intPos).UtilityClass = mbytFilePipeSystem((intPos * intSize) + 3)
                mPipeSytem(intPos).FanVoltage = System.BitConverter.ToSingle(mbytFilePipeSystem, (intPos * intSize) + 4)
                mPipeSytem(intPos).PipeForm = mbytFilePipeSystem((intPos * intSize) + 8)
                For intIndex = 0 To mNUM_OF_PIPEHOLES - 1
                    ' Hole k of record r is read at r × 73 + 9 + 2k. For record 2, hole 3 that is
                    ' 146 + 9 + 6 = 161.
                    mPipeSytem(intPos).PipeLen(intIndex) = System.BitConverter.ToInt16(mbytFilePipeSystem, (intPos * intSize) + 9 + (intIndex * 2))
                Next
            Next

            ' sensitivity
            intSize = 40
            ' The same rounding applies as for the pipe system table, with 40-byte records.
            intNumOfSections = mbytFileSenstivity.Length / intSize
            ReDim mSensitivity(intNumOfSections - 1)

            ' redim the array with in the array
            For intPos = 0 To (intNumOfSections - 1)
                ReDim mSensitivity(intPos).SensClass(0 To mNUM_OF_PIPEHOLES - 1)
            Next

            ' The 40-byte sensitivity record is laid out as 0 valid, 1 device number, 2 filter
            ' class, 3 to 6 a Single sensitivity and 7 module type. From byte 8 there is one class
            ' byte per pipe hole, which leaves room for at most 32 holes.
            For intPos = 0 To (intNumOfSections - 1)
                mSensitivity(intPos).Valid = mbytFileSenstivity((intPos * intSize) + 0)
                mSensitivity(intPos).DeviceNumber = mbytFileSenstivity((intPos * intSize) + 1)
                mSensitivity(intPos).FilterClass = mbytFileSenstivity((intPos * intSize) + 2)
                mSensitivity(intPos).Sensitivity = System.BitConverter.ToSingle(mbytFileSenstivity, (intPos * intSize) + 3)
                mSensitivity(intPos).ModuleType = mbytFileSenstivity((intPos * intSize) + 7)
                For intIndex = 0 To mNUM_OF_PIPEHOLES - 1
                    mSensitivity(intPos).SensClass(intIndex) = mbytFileSenstivity((intPos * intSize) + 8 + intIndex)
                Next
            Next

            ' pipe utility
            intSize = 10
            ' Points at one of the five utility arrays on each pass. The first Select picks the
            ' source by intSection, and the second Select stores the result in the matching field.
            Dim bytBuffer() As Byte = mbytFilePipeUtiliy_01
            For intSection = 0 To 4
                Select Case intSection
                    Case 0 : bytBuffer = mbytFilePipeUtiliy_01
                    Case 1 : bytBuffer = mbytFilePipeUtiliy_02
                    Case 2 : bytBuffer = mbytFilePipeUtiliy_03
                    Case 3 : bytBuffer = mbytFilePipeUtiliy_04
                    Case 4 : bytBuffer = mbytFilePipeUtiliy_05
                End Select
                intNumOfSections = bytBuffer.Length / intSize
                ' Dim with bounds inside the loop makes a new array on each pass, so the five
                ' utility fields never share one array. An empty buffer gives zero records and an
                ' empty array.
                Dim pipe(intNumOfSections - 1) As StructPipeUtility

                For intPos = 0 To (intNumOfSections - 1)
                    ReDim pipe(intPos).Utility(mNUM_OF_UTILITIES - 1)
                Next

                For intPos = 0 To (intNumOfSections - 1)
                    ' The 10-byte utility record is laid out as 0 valid, 1 device number, 2 filter
                    ' class and 3 utility class. From byte 4 there is one byte per utility, which
                    ' leaves room for at most 6.
                    pipe(intPos).Valid = bytBuffer((intPos * intSize) + 0)
                    pipe(intPos).DeviceNumber = bytBuffer((intPos * intSize) + 1)
                    pipe(intPos).FilterClass = bytBuffer((intPos * intSize) + 2)
                    pipe(intPos).UtilityClass = bytBuffer((intPos * intSize) + 3)
                    For intIndex = 0 To mNUM_OF_UTILITIES - 1
                        pipe(intPos).Utility(intIndex) = bytBuffer((intPos * intSize) + 4 + intIndex)
                    Next
                Next

                ' The pass number decides the destination, so the five sections stay in order 01
                ' to 05, just as GetDeviceData copied them from index entries 2 to 6.
                Select Case intSection
                    Case 0 : mPipeUtiliy_01 = pipe
                    Case 1 : mPipeUtiliy_02 = pipe
                    Case 2 : mPipeUtiliy_03 = pipe
                    Case 3 : mPipeUtiliy_04 = pipe
                    Case 4 : mPipeUtiliy_05 = pipe
                End Select
            Next ' pipe utility

            ' ip dimater
            intSize = 76
            ' This works like the utility loop, over index entries 7 to 11, with 76-byte records
            ' and a fresh array on each pass.
            Dim bytDiameterBuffer() As Byte = mbytFileIpDiameter_01
            For intSection = 0 To 4
                Select Case intSection
                    Case 0 : bytDiameterBuffer = mbytFileIpDiameter_01
                    Case 1 : bytDiameterBuffer = mbytFileIpDiameter_02
                    Case 2 : bytDiameterBuffer = mbytFileIpDiameter_03
                    Case 3 : bytDiameterBuffer = mbytFileIpDiameter_04
                    Case 4 : bytDiameterBuffer = mbytFileIpDiameter_05
                End Select
                intNumOfSections = bytDiameterBuffer.Length / intSize
                Dim ip(intNumOfSections - 1) As StructIpDiameter

                For intPos = 0 To (intNumOfSections - 1)
                    ReDim ip(intPos).Diameter(mNUM_OF_DIAMETERS - 1)
                Next

                For intPos = 0 To (intNumOfSections - 1)
                    ' The 76-byte diameter record is laid out as 0 valid, 1 device number, 2 pipe
                    ' form and 3 number of holes. From byte 4 there is one Single per diameter,
                    ' which leaves room for at most 18 (4 + 4 × 18 = 76).
                    ip(intPos).Valid = bytDiameterBuffer((intPos * intSize) + 0)
                    ip(intPos).DeviceNumber = bytDiameterBuffer((intPos * intSize) + 1)
                    ip(intPos).PipeForm = bytDiameterBuffer((intPos * intSize) + 2)
                    ip(intPos).NumOfHoles = bytDiameterBuffer((intPos * intSize) + 3)
                    For intIndex = 0 To mNUM_OF_DIAMETERS - 1
                        ' Diameter d of record r is read at r × 76 + 4 + 4d. For record 1,
                        ' diameter 2 that is bytes 88 to 91.
                        ip(intPos).Diameter(intIndex) = System.BitConverter.ToSingle(bytDiameterBuffer, (intPos * intSize) + 4 + (intIndex * 4))
                    Next
                Next

                Select Case intSection
                    Case 0 : mIpDiameter_01 = ip
                    Case 1 : mIpDiameter_02 = ip
                    Case 2 : mIpDiameter_03 = ip
                    Case 3 : mIpDiameter_04 = ip
                    Case 4 : mIpDiameter_05 = ip
                End Select
            Next ' ip Dimater

        Catch ex As System.Exception
            ' No message is shown here; GetDeviceData passes the False on as it is.
            Return False
        End Try

        Return True

    End Function

#End Region

#Region " UI setup "

    ''' <summary>
    ''' Ignored while mblnStartUp is set, which each Setup routine does while it refills controls.
    ''' Otherwise the text of the selected item goes to ShowDevice.
    ''' </summary>
    Private Sub cboDeviceType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDeviceType.SelectedIndexChanged
        ' get the device number based on the tag number
        ' call a sub to set up the UI for this device
        If mblnStartUp Then Exit Sub

        ShowDevice(Me.cboDeviceType.SelectedItem.ToString)

    End Sub

    ''' <summary>
    ''' Maps the device name to its number by comparing it with GetName_Device for 1 to
    ''' gNUM_OF_INDEX and taking the first match. Only numbers 1 to 6 have a Setup routine. No match
    ''' leaves intDevice at 0, which, like any number above 6, exits before data is loaded or
    ''' Calculate runs.
    ''' </summary>
    Private Sub ShowDevice(ByVal strDeviceName As String)
        ' change UI to show selected device.
        Dim intCounter As Integer
        Dim intDevice As Integer

        ' get the device number
        For intCounter = 1 To gNUM_OF_INDEX
            If strDeviceName = GetName_Device(intCounter) Then
                intDevice = intCounter
                Exit For
            End If
        Next

        Select Case intDevice
            Case 1 : Setup001()
            Case 2 : Setup002()
            Case 3 : Setup003()
            Case 4 : Setup004()
            Case 5 : Setup005()
            Case 6 : Setup006()
            Case Else
                Exit Sub
        End Select

        ' Setup runs first, so the controls are reset before the data load. mblnDeviceDataPresent
        ' records whether LoadDeviceData succeeded. Calculate runs either way, so the results
        ' follow the newly chosen device.
        If LoadDeviceData(intDevice) Then
            mblnDeviceDataPresent = True
        Else
            mblnDeviceDataPresent = False
        End If

        Calculate()

    End Sub

    ''' <summary>
    ''' Fills the eight per-pipe hole-count combos with the numbers 1 to mNUM_OF_PIPEHOLES and
    ''' selects 1 in each. It leaves the asymmetric section unchecked and disabled. Every Setup
    ''' routine calls it after filling cboAsymPipeSystem.
    ''' </summary>
    Private Sub SetupAsymPipeSystem()
        Dim intCounter As Integer
        Dim mstrArray(mNUM_OF_PIPEHOLES - 1) As String

        For intCounter = 1 To mNUM_OF_PIPEHOLES
            ' The Integer is converted to its string form, so with mNUM_OF_PIPEHOLES = 4 the list
            ' is 1, 2, 3, 4.
            mstrArray(intCounter - 1) = intCounter
        Next

        ' fill assym pipe combo boxes
        Me.cboHolesPipe01.Items.Clear()
        Me.cboHolesPipe02.Items.Clear()
        Me.cboHolesPipe03.Items.Clear()
        Me.cboHolesPipe04.Items.Clear()
        Me.cboHolesPipe05.Items.Clear()
        Me.cboHolesPipe06.Items.Clear()
        Me.cboHolesPipe07.Items.Clear()
        Me.cboHolesPipe08.Items.Clear()

        ' Items are added only after all eight combos are cleared, so a repeated Setup call leaves
        ' a single copy of the list in each.
        Me.cboHolesPipe01.Items.AddRange(mstrArray)
        Me.cboHolesPipe02.Items.AddRange(mstrArray)
        Me.cboHolesPipe03.Items.AddRange(mstrArray)
        Me.cboHolesPipe04.Items.AddRange(mstrArray)
        Me.cboHolesPipe05.Items.AddRange(mstrArray)
        Me.cboHolesPipe06.Items.AddRange(mstrArray)
        Me.cboHolesPipe07.Items.AddRange(mstrArray)
        Me.cboHolesPipe08.Items.AddRange(mstrArray)

        ' Index 0 selects a hole count of 1 in each combo.
        Me.cboHolesPipe01.SelectedIndex = 0
        Me.cboHolesPipe02.SelectedIndex = 0
        Me.cboHolesPipe03.SelectedIndex = 0
        Me.cboHolesPipe04.SelectedIndex = 0
        Me.cboHolesPipe05.SelectedIndex = 0
        Me.cboHolesPipe06.SelectedIndex = 0
        Me.cboHolesPipe07.SelectedIndex = 0
        Me.cboHolesPipe08.SelectedIndex = 0

        ' Each newly chosen device starts with the asymmetric options switched off.
        Me.chkPipeAsym.Checked = False
        Me.fraAsymPipeSystem.Enabled = False
    End Sub

#Region " Setup Devices "

    ''' <summary>
    ''' Resets every selection control for device 1 and empties the three possible-result tables.
    ''' The filter and utility-class lists depend on gCOMP. Setup002 fills the controls the same
    ''' way.
    ''' </summary>
    Private Sub Setup001()
        Dim intCounter As Integer
        Dim mstrArray(mNUM_OF_PIPEHOLES - 1) As String

        ' Set for the whole refill, so the selection changes that Clear and SelectedIndex raise
        ' are ignored by handlers that test it.
        mblnStartUp = True

        For intCounter = 1 To mNUM_OF_PIPEHOLES
            mstrArray(intCounter - 1) = intCounter
        Next

        ' fill filter combo boxes
        With cboFilter
            .Items.Clear()
            ' gCOMP is COMP.HON, so this branch runs and lists filters 1, 2 and 5.
            ' List positions are not filter numbers here: position 2 holds filter 5.
            Select Case gCOMP
                Case COMP.HON
                    .Items.Add(GetName_Filter(1))
                    .Items.Add(GetName_Filter(2))
                    .Items.Add(GetName_Filter(5))
                Case Else
                    .Items.Add(GetName_Filter(1))
                    .Items.Add(GetName_Filter(2))
                    .Items.Add(GetName_Filter(3))
                    .Items.Add(GetName_Filter(4))
                    .Items.Add(GetName_Filter(5))
            End Select
            ' Index 1 is the second entry, which is filter 2 in either list.
            .SelectedIndex = 1
        End With

        ' fill utilty class combo boxes
        With cboAux
            .Items.Clear()
            ' With COMP.HON only classes 1 and 3 are listed, so position 1 means class 3. Index 0
            ' is class 1 in either list.
            Select Case gCOMP
                Case COMP.HON
                    .Items.Add(GetName_UtilityClass(1))
                    .Items.Add(GetName_UtilityClass(3))
                Case Else
                    .Items.Add(GetName_UtilityClass(1))
                    .Items.Add(GetName_UtilityClass(2))
                    .Items.Add(GetName_UtilityClass(3))
                    .Items.Add(GetName_UtilityClass(4))
            End Select
            .SelectedIndex = 0
        End With

        With cboNumberOfHoles
            .Items.Clear()
            .Items.AddRange(mstrArray)
            .SelectedIndex = 0
        End With

        With cboClass
            .Items.Clear()
            .Items.Add(GetName_SensClass(1))
            ' Classes 2 and 3 carry the Label8 text as a suffix, while class 1 does not.
            .Items.Add(GetName_SensClass(2) & " " & frmStrings.Label8.Text)
            .Items.Add(GetName_SensClass(3) & " " & frmStrings.Label8.Text)
            .SelectedIndex = 0
        End With

        ' fill assymetrical pipe configuration;
        With cboAsymPipeSystem
            .Items.Clear()
            .Items.Add(GetName_PipeForm(1))
            .Items.Add(GetName_PipeForm(2))
            .Items.Add(GetName_PipeForm(3))
            .Items.Add(GetName_PipeForm(4))
            .Items.Add(GetName_PipeForm(5))
            .SelectedIndex = 0
        End With

        ' Runs after cboAsymPipeSystem is filled and before AsymPipeSystemUpdate, so the update
        ' sees the reset hole combos and the disabled frame.
        SetupAsymPipeSystem()
        AsymPipeSystemUpdate()

        ' Results from the previous device are dropped, so none are shown against the new
        ' selections.
        objPossibleSens.Rows.Clear()
        objPossiblePipe.Rows.Clear()
        objPossibleAux.Rows.Clear()

        ' Cleared last, after the result tables are emptied, so later selection events reach their
        ' handlers.
        mblnStartUp = False
    End Sub
    ''' <summary>
    ''' Fills the controls for device 2 exactly as Setup001 does, including the filter and utility
    ''' lists that depend on gCOMP.
    ''' </summary>
    Private Sub Setup002()
        Dim intCounter As Integer
        Dim mstrArray(mNUM_OF_PIPEHOLES - 1) As String

        mblnStartUp = True

        For intCounter = 1 To mNUM_OF_PIPEHOLES
            mstrArray(intCounter - 1) = intCounter
        Next

        ' fill filter combo boxes
        With cboFilter
            .Items.Clear()
            Select Case gCOMP
                Case COMP.HON
                    .Items.Add(GetName_Filter(1))
                    .Items.Add(GetName_Filter(2))
                    .Items.Add(GetName_Filter(5))
                Case Else
                    .Items.Add(GetName_Filter(1))
                    .Items.Add(GetName_Filter(2))
                    .Items.Add(GetName_Filter(3))
                    .Items.Add(GetName_Filter(4))
                    .Items.Add(GetName_Filter(5))
            End Select
            ' Filter 2 is the default here too, at the same position in both lists.
            .SelectedIndex = 1
        End With

        ' fill utilty class combo boxes
        With cboAux
            .Items.Clear()
            Select Case gCOMP
                Case COMP.HON
                    .Items.Add(GetName_UtilityClass(1))
                    .Items.Add(GetName_UtilityClass(3))
                Case Else
                    .Items.Add(GetName_UtilityClass(1))
                    .Items.Add(GetName_UtilityClass(2))
                    .Items.Add(GetName_UtilityClass(3))
                    .Items.Add(GetName_UtilityClass(4))
            End Select
            .SelectedIndex = 0
        End With

        With cboNumberOfHoles
            .Items.Clear()
            .Items.AddRange(mstrArray)
            .SelectedIndex = 0
        End With

        With cboClass
            .Items.Clear()
            .Items.Add(GetName_SensClass(1))
            .Items.Add(GetName_SensClass(2) & " " & frmStrings.Label8.Text)
            .Items.Add(GetName_SensClass(3) & " " & frmStrings.Label8.Text)
            .SelectedIndex = 0
        End With

        ' fill assymetrical pipe configuration;
        With cboAsymPipeSystem
            .Items.Clear()
            .Items.Add(GetName_PipeForm(1))
            .Items.Add(GetName_PipeForm(2))
            .Items.Add(GetName_PipeForm(3))
            .Items.Add(GetName_PipeForm(4))
            .Items.Add(GetName_PipeForm(5))
            .SelectedIndex = 0
        End With

        ' The same order as Setup001: the asymmetric reset comes after the pipe-form list and
        ' before the update.
        SetupAsymPipeSystem()
        AsymPipeSystemUpdate()

        objPossibleSens.Rows.Clear()
        objPossiblePipe.Rows.Clear()
        objPossibleAux.Rows.Clear()

        mblnStartUp = False
    End Sub
    ''' <summary>
    ''' For device 3, all five filters and all four utility classes are listed whatever gCOMP is.
    ''' The other controls match Setup001.
    ''' </summary>
    Private Sub Setup003()
        Dim intCounter As Integer
        Dim mstrArray(mNUM_OF_PIPEHOLES - 1) As String

        mblnStartUp = True

        For intCounter = 1 To mNUM_OF_PIPEHOLES
            mstrArray(intCounter - 1) = intCounter
        Next

        ' fill filter combo boxes
        With cboFilter
            .Items.Clear()
            .Items.Add(GetName_Filter(1))
            .Items.Add(GetName_Filter(2))
            .Items.Add(GetName_Filter(3))
            .Items.Add(GetName_Filter(4))
            .Items.Add(GetName_Filter(5))
            ' Index 1 is filter 2, the default for every device.
            .SelectedIndex = 1
        End With

        ' fill utilty class combo boxes
        With cboAux
            .Items.Clear()
            .Items.Add(GetName_UtilityClass(1))
            .Items.Add(GetName_UtilityClass(2))
            .Items.Add(GetName_UtilityClass(3))
            .Items.Add(GetName_UtilityClass(4))
            ' Index 0 is utility class 1.
            .SelectedIndex = 0
        End With

        With cboNumberOfHoles
            .Items.Clear()
            .Items.AddRange(mstrArray)
            .SelectedIndex = 0
        End With

        With cboClass
            .Items.Clear()
            .Items.Add(GetName_SensClass(1))
            .Items.Add(GetName_SensClass(2) & " " & frmStrings.Label8.Text)
            .Items.Add(GetName_SensClass(3) & " " & frmStrings.Label8.Text)
            .SelectedIndex = 0
        End With

        ' fill assymetrical pipe configuration;
        With cboAsymPipeSystem
            .Items.Clear()
            .Items.Add(GetName_PipeForm(1))
            .Items.Add(GetName_PipeForm(2))
            .Items.Add(GetName_PipeForm(3))
            .Items.Add(GetName_PipeForm(4))
            .Items.Add(GetName_PipeForm(5))
            .SelectedIndex = 0
        End With

        SetupAsymPipeSystem()
        AsymPipeSystemUpdate()

        objPossibleSens.Rows.Clear()
        objPossiblePipe.Rows.Clear()
        objPossibleAux.Rows.Clear()

        mblnStartUp = False
    End Sub
    ''' <summary>
    ''' For device 4, only filters 1 and 2 are offered, while utility classes 1 to 4 are listed
    ''' whatever gCOMP is. The other controls match Setup001.
    ''' </summary>
    Private Sub Setup004()
        Dim intCounter As Integer
        Dim mstrArray(mNUM_OF_PIPEHOLES - 1) As String

        mblnStartUp = True

        For intCounter = 1 To mNUM_OF_PIPEHOLES
            mstrArray(intCounter - 1) = intCounter
        Next

        ' fill filter combo boxes
        With cboFilter
            .Items.Clear()
            .Items.Add(GetName_Filter(1))
            .Items.Add(GetName_Filter(2))
            ' Index 1 is the last of the two entries, which is filter 2.
            .SelectedIndex = 1
        End With

        ' fill utilty class combo boxes
        With cboAux
            .Items.Clear()
            .Items.Add(GetName_UtilityClass(1))
            .Items.Add(GetName_UtilityClass(2))
            .Items.Add(GetName_UtilityClass(3))
            .Items.Add(GetName_UtilityClass(4))
            .SelectedIndex = 0
        End With

        With cboNumberOfHoles
            .Items.Clear()
            .Items.AddRange(mstrArray)
            .SelectedIndex = 0
        End With

        With cboClass
            .Items.Clear()
            .Items.Add(GetName_SensClass(1))
            .Items.Add(GetName_SensClass(2) & " " & frmStrings.Label8.Text)
            .Items.Add(GetName_SensClass(3) & " " & frmStrings.Label8.Text)
            .SelectedIndex = 0
        End With

        ' fill assymetrical pipe configuration;
        With cboAsymPipeSystem
            .Items.Clear()
            .Items.Add(GetName_PipeForm(1))
            .Items.Add(GetName_PipeForm(2))
            .Items.Add(GetName_PipeForm(3))
            .Items.Add(GetName_PipeForm(4))
            .Items.Add(GetName_PipeForm(5))
            .SelectedIndex = 0
        End With

        SetupAsymPipeSystem()
        AsymPipeSystemUpdate()

        ' The result tables are emptied while the flag is still set, as in every Setup routine.
        objPossibleSens.Rows.Clear()
        objPossiblePipe.Rows.Clear()
        objPossibleAux.Rows.Clear()

        mblnStartUp = False
    End Sub
    ''' <summary>
    ''' Fills the controls for device 5 the same way as Setup004: filters 1 and 2, utility classes 1
    ''' to 4, whatever gCOMP is.
    ''' </summary>
    Private Sub Setup005()
        Dim intCounter As Integer
        Dim mstrArray(mNUM_OF_PIPEHOLES - 1) As String

        mblnStartUp = True

        For intCounter = 1 To mNUM_OF_PIPEHOLES
            mstrArray(intCounter - 1) = intCounter
        Next

        ' fill filter combo boxes
        With cboFilter
            .Items.Clear()
            .Items.Add(GetName_Filter(1))
            .Items.Add(GetName_Filter(2))
            ' Index 1 is filter 2, the last entry.
            .SelectedIndex = 1
        End With

        ' fill utilty class combo boxes
        With cboAux
            .Items.Clear()
            .Items.Add(GetName_UtilityClass(1))
            .Items.Add(GetName_UtilityClass(2))
            .Items.Add(GetName_UtilityClass(3))
            .Items.Add(GetName_UtilityClass(4))
            .SelectedIndex = 0
        End With

        With cboNumberOfHoles
            .Items.Clear()
            .Items.AddRange(mstrArray)
            .SelectedIndex = 0
        End With

        With cboClass
            .Items.Clear()
            .Items.Add(GetName_SensClass(1))
            .Items.Add(GetName_SensClass(2) & " " & frmStrings.Label8.Text)
            .Items.Add(GetName_SensClass(3) & " " & frmStrings.Label8.Text)
            .SelectedIndex = 0
        End With

        ' fill assymetrical pipe configuration;
        With cboAsymPipeSystem
            .Items.Clear()
            .Items.Add(GetName_PipeForm(1))
            .Items.Add(GetName_PipeForm(2))
            .Items.Add(GetName_PipeForm(3))
            .Items.Add(GetName_PipeForm(4))
            .Items.Add(GetName_PipeForm(5))
            .SelectedIndex = 0
        End With

        SetupAsymPipeSystem()
        AsymPipeSystemUpdate()

        objPossibleSens.Rows.Clear()
        objPossiblePipe.Rows.Clear()
        objPossibleAux.Rows.Clear()

        ' Cleared only after every control and table is reset.
        mblnStartUp = False
    End Sub
    ''' <summary>
    ''' Fills the controls for device 6 the same way as Setup003: five filters and four utility
    ''' classes, whatever gCOMP is.
    ''' </summary>
    Private Sub Setup006()
        Dim intCounter As Integer
        Dim mstrArray(mNUM_OF_PIPEHOLES - 1) As String

        mblnStartUp = True

        For intCounter = 1 To mNUM_OF_PIPEHOLES
            mstrArray(intCounter - 1) = intCounter
        Next

        ' fill filter combo boxes
        With cboFilter
            .Items.Clear()
            .Items.Add(GetName_Filter(1))
            .Items.Add(GetName_Filter(2))
            .Items.Add(GetName_Filter(3))
            .Items.Add(GetName_Filter(4))
            .Items.Add(GetName_Filter(5))
            .SelectedIndex = 1
        End With

        ' fill utilty class combo boxes
        With cboAux
            .Items.Clear()
            .Items.Add(GetName_UtilityClass(1))
            .Items.Add(GetName_UtilityClass(2))
            .Items.Add(GetName_UtilityClass(3))
            .Items.Add(GetName_UtilityClass(4))
            .SelectedIndex = 0
        End With

        With cboNumberOfHoles
            .Items.Clear()
            .Items.AddRange(mstrArray)
            .SelectedIndex = 0
        End With

        With cboClass
            .Items.Clear()
            .Items.Add(GetName_SensClass(1))
            .Items.Add(GetName_SensClass(2) & " " & frmStrings.Label8.Text)
            .Items.Add(GetName_SensClass(3) & " " & frmStrings.Label8.Text)
            .SelectedIndex = 0
        End With

        ' fill assymetrical pipe configuration;
        With cboAsymPipeSystem
            .Items.Clear()
            .Items.Add(GetName_PipeForm(1))
            .Items.Add(GetName_PipeForm(2))
            .Items.Add(GetName_PipeForm(3))
            .Items.Add(GetName_PipeForm(4))
            .Items.Add(GetName_PipeForm(5))
            .SelectedIndex = 0
        End With

        ' The hole combos are reset only after the pipe-form list is refilled, and
        ' AsymPipeSystemUpdate follows them.
        SetupAsymPipeSystem()
        AsymPipeSystemUpdate()

        objPossibleSens.Rows.Clear()
        objPossiblePipe.Rows.Clear()
        objPossibleAux.Rows.Clear()

        ' Cleared last, so selection events after the refill are handled again.
        mblnStartUp = False
    End Sub

#End Region

#End Region

End Class
