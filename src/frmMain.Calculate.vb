' Works out which device configurations in the loaded data tables fit the options chosen on the
' form, and fills three grids with the candidates. Calculate turns each combo box selection into a
' numeric index by matching its text against the GetName_ functions. It derives real and virtual
' hole counts from the hole combos, then scans the pipe, sensitivity and per-filter utility
' tables, adding a row for every record that passes all checks. Those rows decide whether
' btnDiameters is enabled and what ReportPossible is told. Calculate_Diameter and
' Calculate_Diameter2 fill the gsngDiameterPipe01 to 08 arrays from a diameter table, pipe by
' pipe, and the grid event handlers turn marker strings into images and info messages.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Calculate all possible devices"
    ''' <summary>
    ''' Runs a full recalculation from the current selections. The three grids are cleared first so
    ''' only current results remain, and every early exit leaves them empty with btnDiameters
    ''' disabled and ReportPossible(False).
    ''' </summary>
    Private Sub Calculate()
        'Section that compares the PIPE array to the currently defined "device type", "filter class", etc.
        'Every record that "matches" is retained and presented as a possibility
        Dim PipeIndex As Integer
        ' Reused as the pass/fail flag for each record in both the pipe and the sensitivity loop.
        ' Each check runs only while the flag is still True, so the first failing test decides and
        ' later tests are skipped.
        Dim PipeLogical As Boolean 'Boolean
        ' Stays False unless the asymmetric option is checked and IsPipeAsymmetric returns True.
        ' Pipe rows for an asymmetric layout are only added when it is True.
        Dim AsymmetryValid As Boolean 'Boolean
        Dim DeviceLoopIndex As Integer
        Dim DeviceIndex As Integer
        Dim FilterIndex As Integer
        Dim SensClassIndex As Integer
        Dim UtilityClassIndex As Integer
        Dim PipeSystemIndex As Integer
        Dim i As Integer
        Dim strTemp As String
        Dim strListInfo As String 'Show info button in list
        ' The real count selects the SensClass entry of sensitivity records and the virtual count
        ' selects the PipeLen entry of pipe records. Both are the same number when the asymmetric
        ' option is off.
        Dim HolesRealDevice As Integer 'number of holes of device (real time)
        Dim HolesVirtualDevice As Integer 'number of holes of device (virtualized)

        'Clear list boxes
        objPossiblePipe.Rows.Clear()
        objPossibleSens.Rows.Clear()
        objPossibleAux.Rows.Clear()

        'Obtain name of device
        strTemp = cboDeviceType.SelectedItem.ToString

        'Translate name to index
        For i = 1 To gNUM_OF_INDEX
            ' Each name lookup walks indices 1 to gNUM_OF_INDEX. If no name matches, the index
            ' keeps its Integer default of 0, which the data check further down treats as missing
            ' and ends the calculation.
            If strTemp = GetName_Device(i) Then
                DeviceIndex = i
                Exit For 'Current index available
            End If
        Next i

        'Obtain name of filter
        strTemp = cboFilter.SelectedItem.ToString

        'Translate name to index
        For i = 1 To gNUM_OF_INDEX
            If strTemp = GetName_Filter(i) Then
                FilterIndex = i
                Exit For 'Current index available
            End If
        Next i

        'Obtain name of utility
        strTemp = cboAux.SelectedItem.ToString

        'Translate name to index
        For i = 1 To gNUM_OF_INDEX
            If strTemp = GetName_UtilityClass(i) Then
                UtilityClassIndex = i
                Exit For 'Current index available
            End If
        Next i

        'Obtain name of sensitivity class
        strTemp = cboClass.SelectedItem.ToString
        ' Keeps only the first character of the class text, because GetName_SensClass returns
        ' single letters. For example, a selection starting with "B" becomes "B" and maps to index
        ' 2.
        strTemp = strTemp.Remove(1, strTemp.Length - 1)

        'Translate name to index
        For i = 1 To gNUM_OF_INDEX
            If strTemp = GetName_SensClass(i) Then
                SensClassIndex = i
                Exit For 'Current index available
            End If
        Next i

        'Obtain name of asymmetric pipe system
        If chkPipeAsym.Checked = True Then 'check for asymmetry
            ' Read only when the asymmetric option is checked. Otherwise PipeSystemIndex stays 0
            ' and the pipe loop never compares against it.
            strTemp = cboAsymPipeSystem.SelectedItem.ToString

            'Translate name to index
            For i = 1 To gNUM_OF_INDEX
                If strTemp = GetName_PipeForm(i) Then
                    PipeSystemIndex = i
                    Exit For 'Current index available
                End If
            Next i
        End If

        'Check for asymmetry
        If chkPipeAsym.Checked = True Then
            If IsPipeAsymmetric() = True Then
                AsymmetryValid = True 'Asymmetric pipe system is known
                fraAsymmWarning.Visible = False 'hide asymmetry warning
            Else
                ' When the asymmetric layout is not recognised, the warning is shown and
                ' AsymmetryValid stays False. No pipe rows can then be added, so the result ends
                ' as not possible.
                fraAsymmWarning.Visible = True 'show asymmetry warning
            End If
        Else
            fraAsymmWarning.Visible = False 'hide asymmetry warning
        End If

        'No data for a specific device type (ASD_CM, ALL_SPEC, etc) is available. Use generic data
        If mblnDeviceDataPresent = False Or DeviceIndex = 0 Or FilterIndex = 0 Or UtilityClassIndex = 0 Or SensClassIndex = 0 Then
            ' Reached when device data is not loaded, or when any of the device, filter, utility
            ' or class selections found no matching name.
            btnDiameters.Enabled = False
            ReportPossible(False)
            Exit Sub
        End If

        'Calculate number of holes per pipe
        HolesRealDevice = GetRealHoleNumber() 'real holes number
        HolesVirtualDevice = GetVirtualHoleNumber() 'virtual holes number
        ' Keeps both counts within 1 to mNUM_OF_PIPEHOLES before they are used, minus one, as
        ' positions in PipeLen and SensClass. A 0 from GetRealHoleNumber (a used pipe without a
        ' hole selection) or a -1 from GetVirtualHoleNumber (unknown form) stops here.
        If HolesRealDevice <= 0 Or HolesRealDevice > mNUM_OF_PIPEHOLES Or HolesVirtualDevice <= 0 Or HolesVirtualDevice > mNUM_OF_PIPEHOLES Then
            btnDiameters.Enabled = False
            ReportPossible(False)
            Exit Sub
        End If

        'PIPE System
        For PipeIndex = 0 To mPipeSytem.GetUpperBound(0)
            ' A pipe record passes only if it is marked valid (1), matches the device, filter and
            ' utility indices, and has a positive pipe length at the virtual hole position.
            PipeLogical = True 'default to logical=true

            'Check are all perquisites met?
            If PipeLogical = True Then
                If mPipeSytem(PipeIndex).Valid <> 1 Then PipeLogical = False
            End If
            If PipeLogical = True Then
                If mPipeSytem(PipeIndex).DeviceNumber <> DeviceIndex Then PipeLogical = False
            End If
            If PipeLogical = True Then
                If mPipeSytem(PipeIndex).FilterClass <> FilterIndex Then PipeLogical = False
            End If
            If PipeLogical = True Then
                If mPipeSytem(PipeIndex).UtilityClass <> UtilityClassIndex Then PipeLogical = False
            End If
            If PipeLogical = True Then
                ' Example: an asymmetric two-pipe form with 3 and 5 holes gives a virtual count of
                ' max(3,5)*2 = 10, so PipeLen(9) is read here.
                If mPipeSytem(PipeIndex).PipeLen(HolesVirtualDevice - 1) <= 0 Then PipeLogical = False
            End If

            If PipeLogical = True Then
                ' For device indices 1, 4 and 6, a fan voltage of exactly 6.5 or 12 gets the mINFO
                ' marker in column 3, which is drawn as picInfo and opens a wiring message on
                ' click. Every other row gets mEMPTY.
                If DeviceIndex = 1 Or DeviceIndex = 4 Or DeviceIndex = 6 Then
                    If mPipeSytem(PipeIndex).FanVoltage = 6.5 Or mPipeSytem(PipeIndex).FanVoltage = 12 Then
                        strListInfo = mINFO
                    Else
                        strListInfo = mEMPTY
                    End If
                Else
                    strListInfo = mEMPTY
                End If

                ' With the asymmetric option on, rows are also limited to records whose PipeForm
                ' equals the selected form, and only when AsymmetryValid is True. With it off,
                ' every passing record is listed whatever its form.
                If chkPipeAsym.Checked = True Then
                    'Check if the desired PIPE system is feasiable.
                    If mPipeSytem(PipeIndex).PipeForm = PipeSystemIndex Then
                        If AsymmetryValid = True Then
                            ' Columns are: form name, fan voltage with one decimal (12 becomes
                            ' "12.0"), pipe length at the virtual hole count, and the marker.
                            ' objPossiblePipe_CellClick reads columns 1 and 3 back by position.
                            objPossiblePipe.Rows.Add(GetName_PipeForm(mPipeSytem(PipeIndex).PipeForm), Format(mPipeSytem(PipeIndex).FanVoltage, "0.0"), mPipeSytem(PipeIndex).PipeLen(HolesVirtualDevice - 1), strListInfo) 'Pipe diameter
                        End If
                    End If
                Else
                    objPossiblePipe.Rows.Add(GetName_PipeForm(mPipeSytem(PipeIndex).PipeForm), Format(mPipeSytem(PipeIndex).FanVoltage, "0.0"), mPipeSytem(PipeIndex).PipeLen(HolesVirtualDevice - 1), strListInfo)  'Pipe diameter
                End If
            End If
        Next PipeIndex

        'SENSITIVITY
        For DeviceLoopIndex = 0 To mSensitivity.GetUpperBound(0)
            ' Sensitivity records are checked against device and filter but not against utility
            ' class. They also need a positive Sensitivity and ModuleType.
            PipeLogical = True 'default to logical=true
            'Check are all perquisites met?
            If PipeLogical = True Then
                If mSensitivity(DeviceLoopIndex).Valid <> 1 Then PipeLogical = False
            End If
            If PipeLogical = True Then
                If mSensitivity(DeviceLoopIndex).DeviceNumber <> DeviceIndex Then PipeLogical = False
            End If
            If PipeLogical = True Then
                If mSensitivity(DeviceLoopIndex).FilterClass <> FilterIndex Then PipeLogical = False
            End If
            If PipeLogical = True Then
                If mSensitivity(DeviceLoopIndex).Sensitivity <= 0 Then PipeLogical = False
            End If
            If PipeLogical = True Then
                If mSensitivity(DeviceLoopIndex).ModuleType <= 0 Then PipeLogical = False
            End If
            If PipeLogical = True Then
                ' Uses the real hole count: the asymmetric 3 and 5 hole example sums to 8 and
                ' reads SensClass(7). The stored class must lie between 1 and the selected class
                ' index, so with "B" (index 2) selected, classes 1 and 2 pass and class 3 is
                ' dropped.
                If mSensitivity(DeviceLoopIndex).SensClass(HolesRealDevice - 1) > SensClassIndex Then PipeLogical = False
                If PipeLogical = True Then
                    If mSensitivity(DeviceLoopIndex).SensClass(HolesRealDevice - 1) <= 0 Then PipeLogical = False
                End If
                If PipeLogical = True Then 'contidition: Hole class does not exist in database
                    ' Records with ModuleType 5 are excluded here even when every other check
                    ' passes.
                    If mSensitivity(DeviceLoopIndex).ModuleType = 5 Then PipeLogical = False
                End If
            End If

            'Write to list box ==> sensitivity
            If PipeLogical = True Then
                ' check this device, if INFO button will be placed in list
                If mSensitivity(DeviceLoopIndex).ModuleType = 4 Then 'info display
                    ' ModuleType 4 rows carry the mINFO marker in column 3, which
                    ' objPossibleSens_CellClick turns into the Label23 message.
                    strListInfo = mINFO
                Else
                    strListInfo = mEMPTY
                End If
                ' Columns are: sensitivity with three decimals, module type name, class letter at
                ' the real hole position, and the marker.
                objPossibleSens.Rows.Add(Format(mSensitivity(DeviceLoopIndex).Sensitivity, "0.000"), GetName_ModuleType(mSensitivity(DeviceLoopIndex).ModuleType), GetName_SensClass(mSensitivity(DeviceLoopIndex).SensClass(HolesRealDevice - 1)), strListInfo)
            End If
        Next DeviceLoopIndex

        'AUXILIARY SUPPORT==> calculate utilities
        'If the desired utility is "NONE" and the filter is not select above, the check for the utility is impossible
        If UtilityClassIndex = 1 Then
            ' Utility class index 1 means no auxiliary check is made. The label is disabled,
            ' Calculate_Utility is not called, objPossibleAux stays empty from the clear at the
            ' start, and the final test ignores that grid.
            lblPossibleAux.Enabled = False
        Else
            lblPossibleAux.Enabled = True

            If FilterIndex = 1 Then
                ' Each filter index 1 to 5 has its own utility table. Any other filter index
                ' leaves objPossibleAux empty.
                Calculate_Utility(mPipeUtiliy_01, DeviceIndex, FilterIndex, UtilityClassIndex)
            End If

            If FilterIndex = 2 Then
                Calculate_Utility(mPipeUtiliy_02, DeviceIndex, FilterIndex, UtilityClassIndex)
            End If

            If FilterIndex = 3 Then
                Calculate_Utility(mPipeUtiliy_03, DeviceIndex, FilterIndex, UtilityClassIndex)
            End If

            If FilterIndex = 4 Then
                Calculate_Utility(mPipeUtiliy_04, DeviceIndex, FilterIndex, UtilityClassIndex)
            End If

            If FilterIndex = 5 Then
                Calculate_Utility(mPipeUtiliy_05, DeviceIndex, FilterIndex, UtilityClassIndex)
            End If
        End If

        ' Selections are cleared after the grids are filled so no candidate appears chosen by
        ' default.
        objPossibleSens.ClearSelection()
        objPossiblePipe.ClearSelection()
        objPossibleAux.ClearSelection()

        ' Without any sensitivity candidate the pipe candidates are dropped too, so the branch
        ' below disables btnDiameters and reports not possible.
        If objPossibleSens.RowCount = 0 Then
            objPossiblePipe.Rows.Clear()
        End If
        ' A possible result needs at least one pipe row and one sensitivity row, plus at least one
        ' auxiliary row unless the utility class index is 1.
        If objPossiblePipe.RowCount > 0 Then
            btnDiameters.Enabled = True

            If UtilityClassIndex = 1 Then
                If objPossibleSens.RowCount > 0 Then
                    ReportPossible(True)
                Else
                    ReportPossible(False)
                End If
            Else
                If objPossibleSens.RowCount > 0 And objPossibleAux.RowCount > 0 Then
                    ReportPossible(True)
                Else
                    ReportPossible(False)
                End If
            End If
        Else
            btnDiameters.Enabled = False
            ReportPossible(False)
        End If
    End Sub
#End Region

#Region "Populate of Utilities"
    ''' <summary>
    ''' Adds one objPossibleAux row per record in the given table that is valid, matches device,
    ''' filter and utility class, and names at least one utility. Calculate passes the table that
    ''' belongs to the current filter index.
    ''' </summary>
    Private Sub Calculate_Utility(ByVal PipeUtiliy() As StructPipeUtility, ByVal DevIndex As Integer, ByVal FilIndex As Integer, ByVal AuxIndex As Integer)
        Dim UtilityIndex As Integer
        Dim i As Integer
        Dim Possible As Boolean
        Dim UtilityClassIndex As Integer
        ' Five slots, 0 to 4, one per displayed column. They are emptied for each record so names
        ' from the previous record do not carry over into the next row.
        Dim strUtility(5) As String 'Structure of listing each piece of utility within same group

        'Proceed
        For UtilityIndex = 0 To PipeUtiliy.GetUpperBound(0)
            Possible = True 'Default to possible=true value
            'Check are all perquisites met?
            If Possible = True Then
                If PipeUtiliy(UtilityIndex).Valid <> 1 Then Possible = False
            End If
            If Possible = True Then
                If PipeUtiliy(UtilityIndex).DeviceNumber <> DevIndex Then Possible = False
            End If
            If Possible = True Then
                If PipeUtiliy(UtilityIndex).FilterClass <> FilIndex Then Possible = False
            End If
            If Possible = True Then
                If PipeUtiliy(UtilityIndex).UtilityClass <> AuxIndex Then Possible = False
            End If

            If Possible = True Then
                ' Reset so that a matching record only counts if at least one of its
                ' mNUM_OF_UTILITIES code slots holds a positive code.
                Possible = False 'Default=false value
                'Clear string for grid
                For UtilityClassIndex = 0 To strUtility.GetUpperBound(0)
                    strUtility(UtilityClassIndex) = ""
                Next
                'Being stepping through utility
                For UtilityClassIndex = 0 To mNUM_OF_UTILITIES - 1
                    i = PipeUtiliy(UtilityIndex).Utility(UtilityClassIndex)
                    If i > 0 Then
                        Possible = True
                        'Set name of utility
                        Select Case i
                            Case 1
                                strUtility(4) = GetName_Utility(i)
                            Case 2
                                strUtility(2) = GetName_Utility(i)
                            Case 3
                                strUtility(3) = GetName_Utility(i)
                            Case 4
                                strUtility(0) = GetName_Utility(i)
                            Case 5
                                strUtility(1) = GetName_Utility(i)
                            Case Else

                        End Select
                    End If
                Next UtilityClassIndex
                'Are filters able to "service" the utility type
                If (Possible = True) And ((strUtility(0) <> "") Or (strUtility(1) <> "") Or (strUtility(2) <> "") Or (strUtility(3) <> "") Or (strUtility(4) <> "")) Then
                    ' The added row holds a name only in the columns of codes the record contains.
                    ' For example, codes 2 and 4 fill columns 2 and 0 and leave the rest empty.
                    objPossibleAux.Rows.Add(strUtility(0), strUtility(1), strUtility(2), strUtility(3), strUtility(4))
                End If
            End If
        Next UtilityIndex
    End Sub
#End Region

#Region "Does NOT Pass data to Form_Diameter because single select is NOT defined on the calling grid (return value instead)"
    ''' <summary>
    ''' Returns True only after every used pipe got a positive hole count and the number of positive
    ''' diameters equals the total holes. Every early Exit Function returns the default False.
    ''' Results are left in gsngDiameterPipe01 to 08 rather than returned.
    ''' </summary>
    Private Function Calculate_Diameter(ByVal intHolesPipe01 As Integer, _
                                        ByVal intHolesPipe02 As Integer, _
                                        ByVal intHolesPipe03 As Integer, _
                                        ByVal intHolesPipe04 As Integer, _
                                        ByVal intHolesPipe05 As Integer, _
                                        ByVal intHolesPipe06 As Integer, _
                                        ByVal intHolesPipe07 As Integer, _
                                        ByVal intHolesPipe08 As Integer, _
                                        ByVal strPipeForm As String _
                                        ) As Boolean

        'Sections that populates the datagrid of possible devices
        Dim i As Integer
        Dim HoleSum As Integer 'sum of all entered holes
        Dim DeviceNumber As Integer
        Dim DiaArrayIndex As Integer
        Dim strTemp As String
        Dim PipeSystemIndex As Integer

        'Obtain name of device
        strTemp = cboDeviceType.SelectedItem.ToString

        'Translate name to index
        For i = 1 To gNUM_OF_INDEX
            If strTemp = GetName_Device(i) Then
                DeviceNumber = i
                Exit For 'Current index available
            End If
        Next i

        'Obtain name of asymmetric pipe system
        For i = 1 To gNUM_OF_INDEX
            ' strPipeForm is a displayed form name matched against GetName_PipeForm. A name that
            ' matches nothing leaves PipeSystemIndex at 0 and the function returns False below.
            If strPipeForm = GetName_PipeForm(i) Then
                PipeSystemIndex = i
                Exit For 'Current index available
            End If
        Next i
        ' ================================================================================================



        'No data for a specific device type (ASD_CM, ALL_SPEC, etc) is available. Use generic data
        ' ================================================================================================
        If mblnDeviceDataPresent = False Or DeviceNumber = 0 Or PipeSystemIndex = 0 Then
            ' Returns False without touching the diameter arrays, so they keep the values of the
            ' previous successful call.
            Exit Function
        End If

        'Dimension each pipe of given holes to zero
        For i = 0 To mNUM_OF_DIAMETERS - 1
            ' All eight arrays are zeroed first, so pipes the selected form does not use add no
            ' positive diameters to the count further down.
            gsngDiameterPipe01(i) = 0
            gsngDiameterPipe02(i) = 0
            gsngDiameterPipe03(i) = 0
            gsngDiameterPipe04(i) = 0
            gsngDiameterPipe05(i) = 0
            gsngDiameterPipe06(i) = 0
            gsngDiameterPipe07(i) = 0
            gsngDiameterPipe08(i) = 0
        Next i

        'Determine number of holes
        Select Case PipeSystemIndex
            ' The form index sets how many pipes are calculated and the multiplier on each hole
            ' count: 1, 2, 3 or 4, and 8 for form 5, which has eight pipes. Each used pipe needs a
            ' positive hole count, or the function returns False before any lookup.
            Case 1 '1x pipe
                If intHolesPipe01 <= 0 Then Exit Function
                'Calculate PIPE 01
                gsngDiameterPipe01 = Calculate_Diameter2(mIpDiameter_01, DeviceNumber, intHolesPipe01, strPipeForm)
            Case 2
                If intHolesPipe01 <= 0 Or intHolesPipe02 <= 0 Then Exit Function
                'Calculate PIPE 01
                gsngDiameterPipe01 = Calculate_Diameter2(mIpDiameter_02, DeviceNumber, intHolesPipe01 * 2, strPipeForm)
                'Calculate PIPE 02
                gsngDiameterPipe02 = Calculate_Diameter2(mIpDiameter_02, DeviceNumber, intHolesPipe02 * 2, strPipeForm)
            Case 3
                If intHolesPipe01 <= 0 Or intHolesPipe02 <= 0 Or intHolesPipe03 <= 0 Then Exit Function
                'Calculate PIPE 01
                gsngDiameterPipe01 = Calculate_Diameter2(mIpDiameter_03, DeviceNumber, intHolesPipe01 * 3, strPipeForm)
                'Calculate PIPE 02
                gsngDiameterPipe02 = Calculate_Diameter2(mIpDiameter_03, DeviceNumber, intHolesPipe02 * 3, strPipeForm)
                'Calculate PIPE 03
                gsngDiameterPipe03 = Calculate_Diameter2(mIpDiameter_03, DeviceNumber, intHolesPipe03 * 3, strPipeForm)
            Case 4
                If intHolesPipe01 <= 0 Or intHolesPipe02 <= 0 Or intHolesPipe03 <= 0 Or intHolesPipe04 <= 0 Then Exit Function
                'Calculate PIPE 01
                gsngDiameterPipe01 = Calculate_Diameter2(mIpDiameter_04, DeviceNumber, intHolesPipe01 * 4, strPipeForm)
                'Calculate PIPE 02
                gsngDiameterPipe02 = Calculate_Diameter2(mIpDiameter_04, DeviceNumber, intHolesPipe02 * 4, strPipeForm)
                'Calculate PIPE 03
                gsngDiameterPipe03 = Calculate_Diameter2(mIpDiameter_04, DeviceNumber, intHolesPipe03 * 4, strPipeForm)
                'Calculate PIPE 04
                gsngDiameterPipe04 = Calculate_Diameter2(mIpDiameter_04, DeviceNumber, intHolesPipe04 * 4, strPipeForm)
            Case 5
                If intHolesPipe01 <= 0 Or intHolesPipe02 <= 0 Or intHolesPipe03 <= 0 Or intHolesPipe04 <= 0 _
                    Or intHolesPipe05 <= 0 Or intHolesPipe06 <= 0 Or intHolesPipe07 <= 0 Or intHolesPipe08 <= 0 Then Exit Function 'data check
                'Calculate PIPE 01
                gsngDiameterPipe01 = Calculate_Diameter2(mIpDiameter_05, DeviceNumber, intHolesPipe01 * 8, strPipeForm)
                'Calculate PIPE 02
                gsngDiameterPipe02 = Calculate_Diameter2(mIpDiameter_05, DeviceNumber, intHolesPipe02 * 8, strPipeForm)
                'Calculate PIPE 03
                gsngDiameterPipe03 = Calculate_Diameter2(mIpDiameter_05, DeviceNumber, intHolesPipe03 * 8, strPipeForm)
                'Calculate PIPE 04
                gsngDiameterPipe04 = Calculate_Diameter2(mIpDiameter_05, DeviceNumber, intHolesPipe04 * 8, strPipeForm)
                'Calculate PIPE 05
                gsngDiameterPipe05 = Calculate_Diameter2(mIpDiameter_05, DeviceNumber, intHolesPipe05 * 8, strPipeForm)
                'Calculate PIPE 06
                gsngDiameterPipe06 = Calculate_Diameter2(mIpDiameter_05, DeviceNumber, intHolesPipe06 * 8, strPipeForm)
                'Calculate PIPE 07
                gsngDiameterPipe07 = Calculate_Diameter2(mIpDiameter_05, DeviceNumber, intHolesPipe07 * 8, strPipeForm)
                'Calculate PIPE 08
                gsngDiameterPipe08 = Calculate_Diameter2(mIpDiameter_05, DeviceNumber, intHolesPipe08 * 8, strPipeForm)
        End Select
        'Count the number of existing holes
        DiaArrayIndex = 0 '# of holes diamters
        ' Counts every positive diameter across all eight pipes and all mNUM_OF_DIAMETERS
        ' positions.
        For i = 0 To mNUM_OF_DIAMETERS - 1
            If gsngDiameterPipe01(i) > 0 Then DiaArrayIndex = DiaArrayIndex + 1
            If gsngDiameterPipe02(i) > 0 Then DiaArrayIndex = DiaArrayIndex + 1
            If gsngDiameterPipe03(i) > 0 Then DiaArrayIndex = DiaArrayIndex + 1
            If gsngDiameterPipe04(i) > 0 Then DiaArrayIndex = DiaArrayIndex + 1
            If gsngDiameterPipe05(i) > 0 Then DiaArrayIndex = DiaArrayIndex + 1
            If gsngDiameterPipe06(i) > 0 Then DiaArrayIndex = DiaArrayIndex + 1
            If gsngDiameterPipe07(i) > 0 Then DiaArrayIndex = DiaArrayIndex + 1
            If gsngDiameterPipe08(i) > 0 Then DiaArrayIndex = DiaArrayIndex + 1
        Next i
        'valid data present
        HoleSum = intHolesPipe01 + intHolesPipe02 + intHolesPipe03 + intHolesPipe04 + intHolesPipe05 + intHolesPipe06 + intHolesPipe07 + intHolesPipe08
        ' HoleSum adds all eight arguments, including those of pipes the form does not use. For
        ' example, form 2 with 3 and 4 holes and the other arguments zero needs exactly 7 positive
        ' diameters; otherwise the Label26 warning is shown and False is returned.
        If DiaArrayIndex <> HoleSum Then
            mstrMessage = frmStrings.Label26.Text
            MsgBox(mstrMessage, MsgBoxStyle.Exclamation, gAppName)
            Exit Function
        End If

        'Completed
        Return True
    End Function
#End Region

#Region "Gets the (single) best diameter for a given device"
    ''' <summary>
    ''' Returns a new array of mNUM_OF_DIAMETERS values copied from a record that is valid, has the
    ''' same device, has NumOfHoles equal to HolesNum, and whose PipeForm name equals strPipeForm.
    ''' With no match the array stays all zeros. When several records match, the last one in table
    ''' order wins, since each match overwrites every position.
    ''' </summary>
    Private Function Calculate_Diameter2(ByVal IpDiameter() As StructIpDiameter _
                                        , ByVal DevIndex As Integer _
                                        , ByVal HolesNum As Integer _
                                        , ByVal strPipeForm As String _
                                        ) As Single()

        Dim DiaArray(mNUM_OF_DIAMETERS - 1) As Single
        Dim DiaArrayIndex As Integer
        Dim DiaStructIndex As Integer
        Dim Possible As Boolean
        For DiaStructIndex = 0 To IpDiameter.GetUpperBound(0)
            Possible = True 'Default to possible=true value

            'Check are all perquisites met?
            If Possible = True Then
                If IpDiameter(DiaStructIndex).Valid <> 1 Then Possible = False
            End If
            If Possible = True Then
                If IpDiameter(DiaStructIndex).DeviceNumber <> DevIndex Then Possible = False
            End If
            If Possible = True Then
                If IpDiameter(DiaStructIndex).NumOfHoles <> HolesNum Then Possible = False
            End If
            'Get Diameter Possibilities
            If Possible = True Then
                ' The record's numeric PipeForm is turned into its name here so it can be compared
                ' with the name the caller passed in.
                If strPipeForm = GetName_PipeForm(IpDiameter(DiaStructIndex).PipeForm) Then
                    For DiaArrayIndex = 0 To mNUM_OF_DIAMETERS - 1
                        DiaArray(DiaArrayIndex) = IpDiameter(DiaStructIndex).Diameter(DiaArrayIndex)
                    Next DiaArrayIndex
                End If
            End If
        Next DiaStructIndex
        Return DiaArray
    End Function
#End Region

#Region "get the virtual holes number (LARGEST virtual holes number)"
    ''' <summary>
    ''' Used by Calculate to index PipeLen. Without the asymmetric option it is the position of
    ''' cboNumberOfHoles plus 1. With it, it is the largest per-pipe value times the form's pipe
    ''' count. The result is also written to lblHolesVirtual.
    ''' </summary>
    Private Function GetVirtualHoleNumber() As Integer
        Dim i As Integer
        Dim HolesNum As Integer
        Dim PipeSystemIndex As Integer 'pipe system index
        Dim strTemp As String
        Dim HoleArray(7) As Integer

        ' Starting at -1 lets the first pipe value always win the maximum comparison, since
        ' SelectedIndex + 1 is at least 0.
        HolesNum = -1 'default to -1

        'ASYMMETRY
        ' ====================================================================================================
        If chkPipeAsym.Checked = True Then
            'Obtain name of asymmetric pipe system
            strTemp = cboAsymPipeSystem.SelectedItem.ToString

            'Translate name to index
            For PipeSystemIndex = 1 To 5
                ' When no form name matches, the loop ends with PipeSystemIndex at 6, which falls
                ' to Case Else and returns -1.
                If strTemp = GetName_PipeForm(PipeSystemIndex) Then
                    Exit For 'Current index available
                End If
            Next
            'Fill array values
            HoleArray(0) = cboHolesPipe01.SelectedIndex + 1
            HoleArray(1) = cboHolesPipe02.SelectedIndex + 1
            HoleArray(2) = cboHolesPipe03.SelectedIndex + 1
            HoleArray(3) = cboHolesPipe04.SelectedIndex + 1
            HoleArray(4) = cboHolesPipe05.SelectedIndex + 1
            HoleArray(5) = cboHolesPipe06.SelectedIndex + 1
            HoleArray(6) = cboHolesPipe07.SelectedIndex + 1
            HoleArray(7) = cboHolesPipe08.SelectedIndex + 1

            'Determine number of holes
            Select Case PipeSystemIndex
                Case 1 '1x pipe
                    HolesNum = HoleArray(0)
                Case 2
                    'Search for largest element in array
                    For i = 0 To 1 'pipe count
                        If HoleArray(i) > HolesNum Then HolesNum = HoleArray(i)
                    Next i
                    ' Example: pipes with 3 and 5 holes give 5 * 2 = 10.
                    HolesNum = HolesNum * 2
                Case 3
                    'Search for largest element in array
                    For i = 0 To 2 'pipe count
                        If HoleArray(i) > HolesNum Then HolesNum = HoleArray(i)
                    Next i
                    HolesNum = HolesNum * 3
                Case 4
                    'Search for largest element in array
                    For i = 0 To 3 'pipe count
                        If HoleArray(i) > HolesNum Then HolesNum = HoleArray(i)
                    Next i
                    HolesNum = HolesNum * 4
                Case 5

                    'Search for largest element in array
                    For i = 0 To 7 'pipe count
                        If HoleArray(i) > HolesNum Then HolesNum = HoleArray(i)
                    Next i
                    ' Form 5 reads all eight pipe combos. For example, a largest value of 4 gives
                    ' 4 * 8 = 32.
                    HolesNum = HolesNum * 8
                Case Else
                    HolesNum = -1
            End Select

            'NO ASY
            ' ====================================================================================================
        Else 'no (asymmetric pipe system has been selected
            HolesNum = cboNumberOfHoles.SelectedIndex + 1
        End If

        'Showt total number of holes on form

        lblHolesVirtual.Text = HolesNum
        Return HolesNum
    End Function
#End Region

#Region "get the real holes number (SUM of real number of holes)"
    ''' <summary>
    ''' Used by Calculate to index SensClass. With the asymmetric option on, it sums the values of
    ''' the pipes the form uses, and any used pipe at 0 makes the result 0. The result is also
    ''' written to lblSumOfHoles and lblHolesReal.
    ''' </summary>
    Private Function GetRealHoleNumber() As Integer
        Dim i As Integer
        Dim valid As Boolean
        Dim HolesNum As Integer
        Dim PipeSystemIndex As Integer 'pipe system index
        Dim strTemp As String
        Dim HoleArray(7) As Integer

        HolesNum = 0 'default to zero
        valid = True 'default to valid

        'ASYMMETRY
        ' ====================================================================================================
        If chkPipeAsym.Checked = True Then
            'Obtain name of asymmetric pipe system
            strTemp = cboAsymPipeSystem.SelectedItem.ToString

            'Translate name to index
            For PipeSystemIndex = 1 To 5
                ' When no form name matches, PipeSystemIndex ends at 6, which no Case handles, so
                ' HolesNum stays 0 and Calculate stops on it.
                If strTemp = GetName_PipeForm(PipeSystemIndex) Then
                    Exit For 'Current index available
                End If
            Next
            'Fill array values
            HoleArray(0) = cboHolesPipe01.SelectedIndex + 1
            HoleArray(1) = cboHolesPipe02.SelectedIndex + 1
            HoleArray(2) = cboHolesPipe03.SelectedIndex + 1
            HoleArray(3) = cboHolesPipe04.SelectedIndex + 1
            HoleArray(4) = cboHolesPipe05.SelectedIndex + 1
            HoleArray(5) = cboHolesPipe06.SelectedIndex + 1
            HoleArray(6) = cboHolesPipe07.SelectedIndex + 1
            HoleArray(7) = cboHolesPipe08.SelectedIndex + 1

            'Determine number of holes
            Select Case PipeSystemIndex
                Case 1 '1x pipe
                    HolesNum = HoleArray(0)
                    If HoleArray(0) <= 0 Then valid = False
                Case 2
                    For i = 0 To 1 'pipe count
                        ' Example: two pipes with 3 and 5 holes sum to 8.
                        HolesNum = HolesNum + HoleArray(i)
                        If HoleArray(i) <= 0 Then valid = False
                    Next i
                Case 3
                    For i = 0 To 2 'pipe count
                        HolesNum = HolesNum + HoleArray(i)
                        If HoleArray(i) <= 0 Then valid = False
                    Next i
                Case 4
                    For i = 0 To 3 'pipe count
                        HolesNum = HolesNum + HoleArray(i)
                        If HoleArray(i) <= 0 Then valid = False
                    Next i
                Case 5
                    ' Example: eight pipes with 2 holes each sum to 16.
                    For i = 0 To 7 'pipe count
                        HolesNum = HolesNum + HoleArray(i)
                        If HoleArray(i) <= 0 Then valid = False
                    Next i

            End Select
            If valid = False Then HolesNum = 0


            'NO ASY
            ' ====================================================================================================
        Else 'no (asymmetric pipe system has been selected
            ' Without the asymmetric option the real and virtual counts come from the same combo,
            ' so they are always equal.
            HolesNum = cboNumberOfHoles.SelectedIndex + 1
        End If

        'Showt total number of holes on form
        lblSumOfHoles.Text = HolesNum
        lblHolesReal.Text = HolesNum
        Return HolesNum
    End Function
#End Region

#Region "get name of device"
    'Name of device
    '==============================
    Friend Function GetName_Device(ByVal intIndex As Integer) As String
        Dim strDevice As String
        strDevice = ""
        ' Any index not listed returns an empty string. The index-to-name order here must match
        ' the DeviceNumber values stored in the data tables, because Calculate compares those
        ' numbers with the looked-up index.
        Select Case intIndex
            Case 1
                strDevice = "TITANUS PRO/TOP·SENS"
                strDevice = "ALL-SPEC/HI-SPEC"
            Case 2
                strDevice = "TITANUS MICRO·SENS"
                strDevice = "ASD-CMx"
            Case 3
                strDevice = "TITANUS SUPER·SENS"
            Case 4
                strDevice = "FCS/FAS TPx/TTx"
            Case 5
                strDevice = "FAS-420-TM-x"
            Case 6
                strDevice = "TITANUS PRO/TOP·SENS EB"
        End Select
        GetName_Device = strDevice
    End Function
#End Region

#Region "get the utility value"
    'Name of utility
    '==============================
    Private Function GetName_Utility(ByVal intIndex As Integer) As String
        Dim strUtility As String
        strUtility = ""
        Select Case intIndex
            Case 1
                strUtility = "OXY·SENS"
            Case 2
                ' Names for codes 2 to 5 come from frmStrings labels, so the text shown in
                ' objPossibleAux follows those labels.
                strUtility = frmStrings.Label14.Text
            Case 3
                strUtility = frmStrings.Label15.Text
            Case 4
                strUtility = frmStrings.Label16.Text
            Case 5
                strUtility = frmStrings.Label17.Text
        End Select
        GetName_Utility = strUtility
    End Function
#End Region

#Region "get the utility class value"
    Private Function GetName_UtilityClass(ByVal intIndex As Integer) As String
        Dim strUtilityClass As String
        strUtilityClass = ""
        Select Case intIndex
            Case 1
                ' Names come from frmStrings labels, so the items in cboAux must carry the same
                ' text for Calculate to find an index.
                strUtilityClass = frmStrings.Label10.Text
            Case 2
                strUtilityClass = frmStrings.Label11.Text
            Case 3
                strUtilityClass = frmStrings.Label12.Text
            Case 4
                strUtilityClass = frmStrings.Label13.Text
        End Select
        GetName_UtilityClass = strUtilityClass
    End Function
#End Region

#Region "get the pipe form value"
    Friend Function GetName_PipeForm(ByVal intIndex As Integer) As String
        Dim strPipeForm As String
        strPipeForm = ""
        Select Case intIndex
            Case 1
                ' Used for the name-to-index lookups in Calculate and Calculate_Diameter, and for
                ' matching record forms in Calculate_Diameter2. A label change therefore affects
                ' all three matches together.
                strPipeForm = frmStrings.Label18.Text
            Case 2
                strPipeForm = frmStrings.Label19.Text
            Case 3
                strPipeForm = frmStrings.Label20.Text
            Case 4
                strPipeForm = frmStrings.Label21.Text
            Case 5
                strPipeForm = frmStrings.Label22.Text
        End Select
        GetName_PipeForm = strPipeForm
    End Function
#End Region

#Region "get the module type"
    'Name of  module type
    '==============================
    Private Function GetName_ModuleType(ByVal intIndex As Integer) As String
        Dim strModuleType As String
        strModuleType = ""
        ' Supplies the module type column of objPossibleSens from each record's ModuleType. Any
        ' index not listed returns an empty string.
        Select Case intIndex
            Case 1
                strModuleType = "DM-Tx-01"
                strModuleType = "ASD-Tx-01-xx"
            Case 2
                strModuleType = "DM-Tx-10"
                strModuleType = "ASD-Tx-10-xx"
            Case 3
                strModuleType = "DM-Tx-50"
                strModuleType = "ASD-Tx-50-xx"
            Case 4
                strModuleType = "DM-Tx-50"
                strModuleType = "ASD-Tx-50-xx"
            Case 5
                strModuleType = "DM-TM-10-xx"
            Case 6
                strModuleType = "DM-TMx-10-xx, DM-TMx-50-xx"
                strModuleType = "ASD-CM, ASD-CM2"
            Case 7 'TITANUS SUPER·SENS
                strModuleType = "TITANUS SUPER·SENS"
        End Select
        GetName_ModuleType = strModuleType
    End Function
#End Region

#Region "get the sensitivity class"
    'Name of sensitivity class
    '==============================
    Private Function GetName_SensClass(ByVal intIndex As Integer) As String
        Dim strSensClass As String
        strSensClass = ""
        Select Case intIndex
            Case 1
                ' These letters are compared with the first character of the cboClass text, which
                ' Calculate cuts down to one character.
                strSensClass = "A"
            Case 2
                strSensClass = "B"
            Case 3
                strSensClass = "C"
        End Select
        GetName_SensClass = strSensClass
    End Function
#End Region

#Region "get the the filter class"
    'Name of Filter
    '==============================
    Private Function GetName_Filter(ByVal intIndex As Integer) As String
        Dim strFilterClass As String
        strFilterClass = ""
        Select Case intIndex
            Case 1
                ' Only index 1 takes its name from a frmStrings label; indices 2 to 5 use fixed
                ' strings that cboFilter items must match.
                strFilterClass = frmStrings.Label9.Text
            Case 2
                strFilterClass = "LF-AD"
            Case 3
                strFilterClass = "LF-AD-1"
            Case 4
                strFilterClass = "LF-AD-2"
            Case 5
                strFilterClass = "SF-400, SF-650"
                strFilterClass = "SF-400"
        End Select
        GetName_Filter = strFilterClass
    End Function
#End Region

#Region "Display information regarding the connection point(s)"
    'Click handler for objPossibleSens
    '==============================
    Private Sub objPossibleSens_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles objPossibleSens.CellClick
        'Show information dialog regardint the wiring of TX device
        Dim intColumn As Integer
        Dim intRow As Integer
        Dim tempValue As String

        'Exit if not valid index
        If e.RowIndex < 0 Then Exit Sub

        'Get row/column
        intColumn = objPossibleSens.CurrentCell.ColumnIndex
        ' The current cell's row is compared with the clicked row, so the message only appears
        ' when the click actually landed on that row.
        intRow = objPossibleSens.CurrentCell.RowIndex

        'Show INFO only if index is of display
        If intRow = e.RowIndex Then
            ' Column 3 still holds the mINFO or mEMPTY string here, because the CellFormatting
            ' handler only replaces the displayed value with an image.
            tempValue = objPossibleSens.Rows(intRow).Cells(3).Value.ToString()
            If Not IsNothing(tempValue) Then
                ' The message shows only for a click in column 3 of a row that carries mINFO.
                If tempValue = mINFO And intColumn = 3 Then 'Desired cell on column 3
                    mstrMessage = frmStrings.Label23.Text
                    MsgBox(mstrMessage, MsgBoxStyle.Information, gAppName)
                End If
            End If
        End If
    End Sub

    'Click handler for objPossiblePipe
    '==============================
    Private Sub objPossiblePipe_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles objPossiblePipe.CellClick
        'Show information dialog regardint the wiring of TX device
        Dim intColumn As Integer
        Dim intRow As Integer
        Dim tempValue As String

        'Exit if not valid index
        If e.RowIndex < 0 Then Exit Sub

        'Get row/column
        intColumn = objPossiblePipe.CurrentCell.ColumnIndex
        intRow = objPossiblePipe.CurrentCell.RowIndex

        'Show INFO only if index is of display
        If intRow = e.RowIndex Then
            tempValue = objPossiblePipe.Rows(intRow).Cells(3).Value.ToString()
            If Not IsNothing(tempValue) Then
                If tempValue = mINFO And intColumn = 3 Then 'Desired cell on column 3
                    'Determine if DEVICE.PART is of 6.5 or 12 volt version
                    tempValue = objPossiblePipe.Rows(intRow).Cells(1).Value.ToString 'Get fan volatage from column 1
                    If Not IsNothing(tempValue) Then
                        If IsNumeric(tempValue) Then
                            If CSng(tempValue) = 12 Then 'Connect B7/B8 to EXTV (12v)
                                mstrMessage = frmStrings.Label25.Text
                            Else 'Connect B7/B8 to EXTV (6.5d volt)
                                mstrMessage = frmStrings.Label24.Text
                            End If
                        End If
                    End If
                    'Show user information dialog
                    MsgBox(mstrMessage, MsgBoxStyle.Information, gAppName)
                End If
            End If
        End If
    End Sub

#End Region

#Region "used to replace INFO/EMPTY string with image"
    'Change the cell data representation as specified in the
    'handler by the e.Value property.
    Private Sub objPossibleSens_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles objPossibleSens.CellFormatting
        ' TryCast yields Nothing for values that are not strings, such as the numeric cells, so
        ' only marker strings are swapped.
        Dim strValue As String = TryCast(e.Value, String)
        If strValue Is Nothing Then
            Exit Sub
        End If
        Select Case strValue
            Case mINFO 'information link
                ' Only the displayed value becomes the image, and the cell's stored string stays
                ' in place for the click handler.
                e.Value = picInfo.Image
            Case mEMPTY
                e.Value = picEmpty.Image
        End Select
    End Sub

    'Change the cell data representation as specified in the
    'handler by the e.Value property.
    Private Sub objPossiblePipe_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles objPossiblePipe.CellFormatting
        Dim strValue As String = TryCast(e.Value, String)
        If strValue Is Nothing Then
            Exit Sub
        End If
        Select Case strValue
            Case mINFO 'information link
                ' Same substitution as the sensitivity grid, applied to the marker in column 3 of
                ' the pipe grid.
                e.Value = picInfo.Image
            Case mEMPTY
                e.Value = picEmpty.Image
        End Select
    End Sub
#End Region

#Region "change in behavior of objPossiblePipe.SelectField"
    'Double click calculates the pipe diameter
    Private Sub objPossiblePipe_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles objPossiblePipe.CellDoubleClick
        'Obtain diameter
        If e.RowIndex < 0 Then Exit Sub
        ' Header cells give a RowIndex of -1 and are ignored. A double-click on a data row takes
        ' the same path as btnDiameters, which Calculate only enables when pipe candidates exist.
        GetDiameter(False)
    End Sub

    'Single click vaildates pipe diemeter (as typically intuitive)
    Private Sub btnDiameters_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDiameters.Click
        'Obtain diameter
        GetDiameter(False)
    End Sub
#End Region
End Class
