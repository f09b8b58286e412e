' Turns the user's pipe-form and hole-count choices on the main form into per-branch hole counts,
' passes them to Calculate_Diameter, and opens the diameter dialog or, from the report button, the
' project-data and report dialogs. In symmetric mode the total hole count is spread over the
' branches of the pipe form selected in the possible-pipe grid. In asymmetric mode each branch
' count comes from its own combo box, and AsymPipeSystemUpdate keeps the visibility of those combo
' boxes in step with the chosen pipe form. The pipe form is found by matching display text against
' GetName_PipeForm and is stored in gintPipeForm. btnReport_Click copies grid selections into the
' shared gstrResult and gblnResult globals, checks the diameter without dialogs, and hands off to
' a timer so the report is prepared after the click handler has returned. The remaining handlers
' show localized frmStrings texts in message boxes or open the language and info dialogs.
Imports System.Media.SystemSounds

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Members start at 1, so a COMP variable left at its default 0 matches none of them.
    ''' </summary>
    Enum COMP
        WAG = 1
        BOS = 2
        ESS = 3
        HON = 4
    End Enum

    ''' <summary>
    ''' Valid is a Byte flag rather than a Boolean, and the Diameter array is Nothing in a new
    ''' instance until it is assigned.
    ''' </summary>
    Friend Structure StructIpDiameter
        Friend Valid As Byte                    ' Gueltiger Datensatz?"
        Friend DeviceNumber As Byte             ' "Geraeteklasse"
        Friend PipeForm As Byte                 ' "Rohrform"
        Friend NumOfHoles As Byte               ' "Anzahl der Loecher"
        Friend Diameter As Single()             ' "Bohrdurchmesser"
    End Structure

    ''' <summary>
    ''' PipeLen holds Int16 values and, like every array field in these structures, is Nothing until
    ''' allocated.
    ''' </summary>
    Friend Structure StructPipeSystem
        Friend Valid As Byte                    ' "Gueltiger Datensatz?"
        Friend DeviceNumber As Byte             ' "Geraeteklasse?"
        Friend FilterClass As Byte              ' "Filterklasse"
        Friend UtilityClass As Byte             ' "Nebenfunktion"
        Friend FanVoltage As Single             ' "Lüfterspannung"
        Friend PipeForm As Byte                 ' "Rohrform"
        Friend PipeLen As Int16()               ' "Rohrlaenge"
    End Structure

    Friend Structure StructPipeUtility
        Friend Valid As Byte                    ' "Gueltiger Datensatz?"
        Friend DeviceNumber As Byte             ' "Geraeteklasse"
        Friend FilterClass As Byte              ' "Filterklasse"
        Friend UtilityClass As Byte             ' "Nebenfunktion"
        Friend Utility As Byte()                ' "Anzahl und Klasse der Nebenfunktionen"
    End Structure

    ''' <summary>
    ''' Sensitivity is a Single while the class fields are Bytes; SensClass is a Byte array that
    ''' starts as Nothing.
    ''' </summary>
    Friend Structure StructSensitivity
        Friend Valid As Byte                    ' "Gueltiger Datensatz?"
        Friend DeviceNumber As Byte             ' "Geraeteklasse"
        Friend FilterClass As Byte              ' "Filterklasse"
        Friend Sensitivity As Single            ' "Empfindlichkeit"
        Friend ModuleType As Byte               ' "Art des Sensormoduls"
        Friend SensClass As Byte()              ' "SensorModuleClass"
    End Structure

    ' Results for Report


#Region " Calculate Pipe Diameter "

    ''' <summary>
    ''' Returns True only when the branch hole counts pass validation and frmDiameter.PrepareForm
    ''' accepts them. With bCheckOnly True, the diameter dialog and this method's own message boxes
    ''' are suppressed and only mstrMessage is set, although the helper methods it calls still show
    ''' their own boxes. If GetDiameterAsymmetric or GetDiameterSymetric returns False, control
    ''' falls through to End Function and the default False is returned with no further message.
    ''' </summary>
    Friend Function GetDiameter(ByVal bCheckOnly As Boolean) As Boolean

        Dim strDev As String = cboDeviceType.SelectedItem
        ' The label text is converted implicitly to Integer, so non-numeric text raises an
        ' InvalidCastException here.
        Dim intSum As Integer = lblSumOfHoles.Text

        If chkPipeAsym.Checked Then
            If GetDiameterAsymmetric() Then
                ' In asymmetric mode the branch counts must also pass the spread test in
                ' IsPipeAsymmetric; a failure is reported with the Label32 text.
                If IsPipeAsymmetric() Then
                    ' True here and False in the symmetric branch below, matching the mode chosen
                    ' by chkPipeAsym.
                    If frmDiameter.PrepareForm(strDev, intSum, True) Then
                        If Not bCheckOnly Then frmDiameter.ShowDialog()
                        Return True
                    Else
                        mstrMessage = frmStrings.Label31.Text
                        If Not bCheckOnly Then MsgBox(mstrMessage, vbOKOnly + vbExclamation, gAppName)
                        Return False
                    End If
                Else
                    mstrMessage = frmStrings.Label32.Text
                    If Not bCheckOnly Then MsgBox(mstrMessage, vbOKOnly + vbExclamation, gAppName)
                    Return False
                End If
            End If
        ElseIf GetDiameterSymetric() Then
            If frmDiameter.PrepareForm(strDev, intSum, False) Then
                If Not bCheckOnly Then frmDiameter.ShowDialog()
                Return True
            Else
                mstrMessage = frmStrings.Label31.Text
                If Not bCheckOnly Then MsgBox(mstrMessage, vbOKOnly + vbExclamation, gAppName)
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' Splits the selected total hole count evenly across the branches of the pipe form chosen in
    ''' the possible-pipe grid. Any remainder gives one extra hole per branch, starting at h1. The
    ''' counts are then passed to Calculate_Diameter, and unused branch variables stay 0.
    ''' </summary>
    Private Function GetDiameterSymetric() As Boolean

        ' Check if possible pipe are in list to get a result
        If objPossiblePipe.RowCount <= 0 Then
            mstrMessage = frmStrings.Label47.Text
            MsgBox(mstrMessage, vbOKOnly + vbInformation, gAppName)
            Return False
        End If

        ' The count is the list position plus one, so index 0 means one hole and no selection (-1)
        ' gives 0.
        Dim intNumOf As Integer = cboNumberOfHoles.SelectedIndex + 1
        Dim h1, h2, h3, h4, h5, h6, h7, h8 As Integer
        Dim remainder As Double
        Dim intHoleSum, intHolesPerBranch As Integer
        Dim intPipeForm As Integer
        Dim bBohrung As Boolean
        Dim strForm As String
        Dim i As Integer

        ' The pipe form name comes from column 0 of the row that holds the current cell.
        If objPossiblePipe.SelectedCells.Count > 0 Then
            Dim intRow As Integer = objPossiblePipe.CurrentCell.RowIndex
            strForm = (objPossiblePipe.Rows(intRow).Cells(0).Value).ToString
            If IsNothing(strForm) Then Return False
            ' If no pipe form name matches, intPipeForm stays 0 and Case Else returns False
            ' without a message.
            For i = 1 To gNUM_OF_INDEX
                If strForm = GetName_PipeForm(i) Then
                    intPipeForm = i
                    Exit For
                End If
            Next i
        Else
            mstrMessage = frmStrings.Label27.Text
            MsgBox(mstrMessage, vbOKOnly + vbInformation, gAppName)
            Return False
        End If
        ' Written before validation, so gintPipeForm is updated even when this method later
        ' returns False.
        gintPipeForm = intPipeForm
        Select Case intPipeForm

            ' A single branch takes the whole count and has no minimum check here.
            Case 1              ' I-Geraete
                h1 = intNumOf

            Case 2              ' U-Geraete
                ' Example: 7 holes give 7 \ 2 = 3 per branch with remainder 1, so h1 = 4 and h2 =
                ' 3.
                remainder = intNumOf Mod 2
                intHolesPerBranch = intNumOf \ 2
                h1 = intHolesPerBranch
                h2 = intHolesPerBranch
                If remainder >= 1 Then h1 = h1 + 1
                intHoleSum = h1 + h2
                ' A sum below the branch count means at least one branch would get no hole, which
                ' is rejected below with the Label28 message.
                If intHoleSum < 2 Then bBohrung = True

            Case 3              ' L/M-Geraete
                ' Example: 8 holes give 2 per branch with remainder 2, so h1 = 3, h2 = 3 and h3 =
                ' 2.
                remainder = intNumOf Mod 3
                intHolesPerBranch = intNumOf \ 3
                h1 = intHolesPerBranch
                h2 = intHolesPerBranch
                h3 = intHolesPerBranch
                If remainder >= 1 Then h1 = h1 + 1
                If remainder >= 2 Then h2 = h2 + 1
                intHoleSum = h1 + h2 + h3
                If intHoleSum < 3 Then bBohrung = True

            Case 4              ' zweifach-U-Geraete
                remainder = intNumOf Mod 4
                intHolesPerBranch = intNumOf \ 4
                h1 = intHolesPerBranch
                h2 = intHolesPerBranch
                h3 = intHolesPerBranch
                h4 = intHolesPerBranch
                If remainder >= 1 Then h1 = h1 + 1
                If remainder >= 2 Then h2 = h2 + 1
                If remainder >= 3 Then h3 = h3 + 1
                intHoleSum = h1 + h2 + h3 + h4
                If intHoleSum < 4 Then bBohrung = True

            Case 5              ' vierfach-U-Geraete
                ' Eight branches: 10 holes give 1 per branch with remainder 2, so h1 = h2 = 2 and
                ' h3 to h8 = 1; fewer than 8 holes leaves some branch at 0.
                remainder = intNumOf Mod 8
                intHolesPerBranch = intNumOf \ 8
                h1 = intHolesPerBranch
                h2 = intHolesPerBranch
                h3 = intHolesPerBranch
                h4 = intHolesPerBranch
                h5 = intHolesPerBranch
                h6 = intHolesPerBranch
                h7 = intHolesPerBranch
                h8 = intHolesPerBranch
                If remainder >= 1 Then h1 = h1 + 1
                If remainder >= 2 Then h2 = h2 + 1
                If remainder >= 3 Then h3 = h3 + 1
                If remainder >= 4 Then h4 = h4 + 1
                If remainder >= 5 Then h5 = h5 + 1
                If remainder >= 6 Then h6 = h6 + 1
                If remainder >= 7 Then h7 = h7 + 1
                intHoleSum = h1 + h2 + h3 + h4 + h5 + h6 + h7 + h8
                If intHoleSum < 8 Then bBohrung = True

            Case Else
                Return False
        End Select

        If bBohrung Then
            mstrMessage = frmStrings.Label28.Text
            MsgBox(mstrMessage, vbOKOnly + vbExclamation, gAppName)
            Return False
        End If

        ' All eight counts are passed for every form; branches beyond the form's branch count are
        ' 0.
        Return Calculate_Diameter(h1, h2, h3, h4, h5, h6, h7, h8, strForm)

    End Function

    ''' <summary>
    ''' Builds the branch counts from the per-branch combo boxes instead of a total, using the pipe
    ''' form chosen in cboAsymPipeSystem. It requires only that the possible-pipe grid has rows, not
    ''' that a row is selected.
    ''' </summary>
    Private Function GetDiameterAsymmetric() As Boolean

        Dim strForm As String
        Dim i, intPipeForm As Integer
        Dim h1, h2, h3, h4, h5, h6, h7, h8 As Integer
        Dim bBohrung As Boolean

        ' Rohrform und Loecher einlesen
        If objPossiblePipe.RowCount > 0 Then

            ' ToString is called on SelectedItem directly, so a pipe form must already be selected
            ' in cboAsymPipeSystem before this runs.
            strForm = cboAsymPipeSystem.SelectedItem.ToString
            If IsNothing(strForm) Then Return False
            For i = 1 To gNUM_OF_INDEX
                If strForm = GetName_PipeForm(i) Then
                    intPipeForm = i
                    Exit For
                End If
            Next i
        Else
            mstrMessage = frmStrings.Label32.Text
            MsgBox(mstrMessage, vbOKOnly + vbExclamation, gAppName)
            Return False
        End If
        gintPipeForm = intPipeForm
        Select Case intPipeForm

            Case 1          ' I-Geraete
                ' SelectedItem is converted implicitly to Integer, so an item that is not numeric
                ' makes the conversion throw.
                h1 = cboHolesPipe01.SelectedItem

            Case 2          ' U-Geraete
                h1 = cboHolesPipe01.SelectedItem
                h2 = cboHolesPipe02.SelectedItem
                ' Only the total is checked here, so 2 + 0 passes; IsPipeAsymmetric later rejects
                ' any branch with zero holes.
                If h1 + h2 < 2 Then bBohrung = True

            Case 3          ' M-Geraete
                h1 = cboHolesPipe01.SelectedItem
                h2 = cboHolesPipe02.SelectedItem
                h3 = cboHolesPipe03.SelectedItem
                If h1 + h2 + h3 < 3 Then bBohrung = True

            Case 4          '"2 x U
                h1 = cboHolesPipe01.SelectedItem
                h2 = cboHolesPipe02.SelectedItem
                h3 = cboHolesPipe03.SelectedItem
                h4 = cboHolesPipe04.SelectedItem
                If h1 + h2 + h3 + h4 < 4 Then bBohrung = True

            Case 5          '"4 x U
                h1 = cboHolesPipe01.SelectedItem
                h2 = cboHolesPipe02.SelectedItem
                h3 = cboHolesPipe03.SelectedItem
                h4 = cboHolesPipe04.SelectedItem
                h5 = cboHolesPipe05.SelectedItem
                h6 = cboHolesPipe06.SelectedItem
                h7 = cboHolesPipe07.SelectedItem
                h8 = cboHolesPipe08.SelectedItem
                If h1 + h2 + h3 + h4 + h5 + h6 + h7 + h8 < 8 Then
                    bBohrung = True
                End If

            Case Else
                Return False
        End Select

        If bBohrung Then
            mstrMessage = frmStrings.Label28.Text
            MsgBox(mstrMessage, vbOKOnly + vbExclamation, gAppName)
            Return False
        End If

        Return Calculate_Diameter(h1, h2, h3, h4, h5, h6, h7, h8, strForm)

    End Function

    ''' <summary>
    ''' When chkPipeAsym is checked, shows the per-branch hole combo boxes and the small pipe
    ''' picture that match the form in cboAsymPipeSystem; otherwise it hides them all. The number of
    ''' visible combo boxes equals the branch count that GetDiameterAsymmetric and IsPipeAsymmetric
    ''' read.
    ''' </summary>
    Private Sub AsymPipeSystemUpdate()

        Dim strForm As String
        Dim i, intPipeForm As Integer

        If chkPipeAsym.Checked Then

            strForm = cboAsymPipeSystem.SelectedItem.ToString
            ' Unlike the other lookups, this loop checks only indices 1 to 5 and has no Exit For,
            ' so a later matching index would overwrite an earlier one. With no match, intPipeForm
            ' stays 0 and the visibility of the combo boxes is left unchanged.
            For i = 1 To 5
                If strForm = GetName_PipeForm(i) Then intPipeForm = i
            Next i
            Select Case intPipeForm                ' Rohrform einlesen
                Case 1                                                  ' "I-Geraete
                    cboHolesPipe01.Visible = True
                    cboHolesPipe02.Visible = False
                    cboHolesPipe03.Visible = False
                    cboHolesPipe04.Visible = False
                    cboHolesPipe05.Visible = False
                    cboHolesPipe06.Visible = False
                    cboHolesPipe07.Visible = False
                    cboHolesPipe08.Visible = False
                    picPipeSmall.Image = picIpipeSmall.Image
                Case 2                                                  ' "U-Geraete
                    cboHolesPipe01.Visible = True
                    cboHolesPipe02.Visible = True
                    cboHolesPipe03.Visible = False
                    cboHolesPipe04.Visible = False
                    cboHolesPipe05.Visible = False
                    cboHolesPipe06.Visible = False
                    cboHolesPipe07.Visible = False
                    cboHolesPipe08.Visible = False
                    picPipeSmall.Image = picUpipeSmall.Image
                Case 3                                                  ' "L/M-Geraete
                    cboHolesPipe01.Visible = True
                    cboHolesPipe02.Visible = True
                    cboHolesPipe03.Visible = True
                    cboHolesPipe04.Visible = False
                    cboHolesPipe05.Visible = False
                    cboHolesPipe06.Visible = False
                    cboHolesPipe07.Visible = False
                    cboHolesPipe08.Visible = False
                    picPipeSmall.Image = picMpipeSmall.Image
                Case 4                                                  ' "2 x U-Geraete
                    cboHolesPipe01.Visible = True
                    cboHolesPipe02.Visible = True
                    cboHolesPipe03.Visible = True
                    cboHolesPipe04.Visible = True
                    cboHolesPipe05.Visible = False
                    cboHolesPipe06.Visible = False
                    cboHolesPipe07.Visible = False
                    cboHolesPipe08.Visible = False
                    picPipeSmall.Image = pic2UpipeSmall.Image
                Case 5                                                  ' "4 x U-Geraete
                    cboHolesPipe01.Visible = True
                    cboHolesPipe02.Visible = True
                    cboHolesPipe03.Visible = True
                    cboHolesPipe04.Visible = True
                    cboHolesPipe05.Visible = True
                    cboHolesPipe06.Visible = True
                    cboHolesPipe07.Visible = True
                    cboHolesPipe08.Visible = True
                    picPipeSmall.Image = pic4UpipeSmall.Image
            End Select

            ' These three are shown for any selected form, even one that matched no case.
            picPipeSmall.Visible = True
            cboAsymPipeSystem.Visible = True
            fraSumOfHoles.Visible = True

        Else

            cboHolesPipe01.Visible = False
            cboHolesPipe02.Visible = False
            cboHolesPipe03.Visible = False
            cboHolesPipe04.Visible = False
            cboHolesPipe05.Visible = False
            cboHolesPipe06.Visible = False
            cboHolesPipe07.Visible = False
            cboHolesPipe08.Visible = False
            picPipeSmall.Visible = False
            cboAsymPipeSystem.Visible = False
            fraSumOfHoles.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Returns True only when every branch of the selected form has at least one hole and the
    ''' largest branch count is at most twice the smallest. GetDiameter uses a False result to
    ''' refuse the asymmetric layout.
    ''' </summary>
    Private Function IsPipeAsymmetric() As Boolean

        ' Check all asymmetric pipes
        ' Corrigierte Version vom 25.03.2017

        Dim h1, h2, h3, h4, h5, h6, h7, h8 As Integer
        Dim bBohrung As Boolean
        Dim strForm As String
        Dim i, intPipeForm As Integer
        Dim intvMin, intvMax, intvDurch As Integer

        ' Read type of pipe
        strForm = cboAsymPipeSystem.SelectedItem.ToString
        If IsNothing(strForm) Then Return False
        For i = 1 To gNUM_OF_INDEX
            If strForm = GetName_PipeForm(i) Then
                intPipeForm = i
                Exit For
            End If
        Next i
        ' Unlike GetDiameterAsymmetric, this rejects any single branch with zero holes, and Case
        ' Else also rejects an unmatched form.
        Select Case intPipeForm                             ' Read and check holes

            Case 1                                              ' I-Geraete
                h1 = cboHolesPipe01.SelectedItem
                If h1 <= 0 Then bBohrung = True

            Case 2                                              ' U-Geraete
                h1 = cboHolesPipe01.SelectedItem
                h2 = cboHolesPipe02.SelectedItem
                If h1 <= 0 Or h2 <= 0 Then bBohrung = True

            Case 3                                              ' L/M-Geraete
                h1 = cboHolesPipe01.SelectedItem
                h2 = cboHolesPipe02.SelectedItem
                h3 = cboHolesPipe03.SelectedItem
                If h1 <= 0 Or h2 <= 0 Or h3 <= 0 Then bBohrung = True

            Case 4                                              ' zwei U-Geraete
                h1 = cboHolesPipe01.SelectedItem
                h2 = cboHolesPipe02.SelectedItem
                h3 = cboHolesPipe03.SelectedItem
                h4 = cboHolesPipe04.SelectedItem
                If h1 <= 0 Or h2 <= 0 Or h3 <= 0 Or h4 <= 0 Then bBohrung = True

            Case 5                                              ' vier U-Geraete
                h1 = cboHolesPipe01.SelectedItem
                h2 = cboHolesPipe02.SelectedItem
                h3 = cboHolesPipe03.SelectedItem
                h4 = cboHolesPipe04.SelectedItem
                h5 = cboHolesPipe05.SelectedItem
                h6 = cboHolesPipe06.SelectedItem
                h7 = cboHolesPipe07.SelectedItem
                h8 = cboHolesPipe08.SelectedItem
                If h1 <= 0 Or h2 <= 0 Or h3 <= 0 Or h4 <= 0 _
                    Or h5 <= 0 Or h6 <= 0 Or h7 <= 0 Or h8 <= 0 Then bBohrung = True

            Case Else
                bBohrung = True

        End Select

        If bBohrung Then Return False

        ' Check for asymmetric
        intvMax = 0
        ' intvMin starts at 32, so counts above 32 never lower it.
        intvMin = mNUM_OF_PIPEHOLES
        ' Only positive counts take part, so the unused branches, which stay 0, do not affect the
        ' minimum.
        With intvMax
            If h1 > 0 Then
                If h1 < intvMin Then intvMin = h1
                If h1 > intvMax Then intvMax = h1
            End If
            If h2 > 0 Then
                If h2 < intvMin Then intvMin = h2
                If h2 > intvMax Then intvMax = h2
            End If
            If h3 > 0 Then
                If h3 < intvMin Then intvMin = h3
                If h3 > intvMax Then intvMax = h3
            End If
            If h4 > 0 Then
                If h4 < intvMin Then intvMin = h4
                If h4 > intvMax Then intvMax = h4
            End If
            If h5 > 0 Then
                If h5 < intvMin Then intvMin = h5
                If h5 > intvMax Then intvMax = h5
            End If
            If h6 > 0 Then
                If h6 < intvMin Then intvMin = h6
                If h6 > intvMax Then intvMax = h6
            End If
            If h7 > 0 Then
                If h7 < intvMin Then intvMin = h7
                If h7 > intvMax Then intvMax = h7
            End If
            If h8 > 0 Then
                If h8 < intvMin Then intvMin = h8
                If h8 > intvMax Then intvMax = h8
            End If
        End With
        ' Example: counts 3 and 5 give 2 * 3 = 6 >= 5, so True; counts 2 and 5 give 4 < 5, so
        ' False.
        intvDurch = intvMin * 2
        If intvDurch >= intvMax Then Return True
        Return False

    End Function

#End Region

#Region " possible Pips "

    ''' <summary>
    ''' Shows exactly one of the two frames and enables the report button only together with the
    ''' pipe-available frame.
    ''' </summary>
    Private Sub ReportPossible(blnPossible As Boolean)

        If blnPossible Then
            btnReport.Enabled = True
            fraPipeAvailable.Visible = True
            fraPipeNotAvailable.Visible = False
        Else
            btnReport.Enabled = False
            fraPipeAvailable.Visible = False
            fraPipeNotAvailable.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Checks that a real row is current in the pipe grid, the sensor grid and, when needed, the
    ''' auxiliary grid. It copies the selected values into the shared result globals, derives the
    ''' SL, FC3 and PA flags, and then opens the project-data dialog. The report itself is started
    ''' later by trmShowReport.
    ''' </summary>
    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click

        ' Check if any possible pipe is selectet
        Dim blnPipe As Boolean = False
        Dim blnSens As Boolean = False
        Dim blnAux As Boolean = False
        Dim blnCloseAux As Boolean = False
        ' Returns silently, without a message, when a required grid is empty; only a missing
        ' selection below is reported.
        If objPossiblePipe.RowCount <= 0 Or objPossibleSens.RowCount <= 0 Then Return
        If cboAux.SelectedIndex > 0 And objPossibleAux.RowCount <= 0 Then Return
        If objPossiblePipe.SelectedCells.Count > 0 Then
            ' The new-row placeholder of a grid does not count as a selection.
            blnPipe = Not objPossiblePipe.CurrentRow.IsNewRow
        End If
        If objPossibleSens.SelectedCells.Count > 0 Then
            blnSens = Not objPossibleSens.CurrentRow.IsNewRow
        End If
        If objPossibleAux.SelectedCells.Count > 0 Then
            blnCloseAux = Not objPossibleAux.CurrentRow.IsNewRow
        End If
        ' Index 0 of cboAux means the auxiliary grid is not consulted: the combo text becomes the
        ' result and no aux row needs to be selected.
        If cboAux.SelectedIndex = 0 Then
            blnAux = True
            blnCloseAux = True
        End If
        If Not blnSens Or Not blnPipe Or Not blnCloseAux Then
            mstrMessage = frmStrings.Label48.Text
            MsgBox(mstrMessage, vbOKOnly + vbInformation, gAppName)
            Return
        End If

        ' Build result string for report
        gstrResult_DeviceName = cboDeviceType.SelectedItem.ToString
        gstrResult_NumOfHoles = lblSumOfHoles.Text
        gstrResult_Sens = objPossibleSens.SelectedCells.Item(0).Value()
        gstrResult_FilterName = cboFilter.SelectedItem.ToString
        If blnAux Then
            gstrResult_Aux = cboAux.SelectedItem.ToString
        Else
            gstrResult_Aux = ""
            Dim ci As Integer
            ' Reads the first five selected cells of the aux grid and joins the non-empty ones
            ' with ", ". The final Remove strips the trailing separator, so "A", "", "B" give "A,
            ' B".
            For ci = 0 To 4
                If Not objPossibleAux.SelectedCells.Item(ci).Value = "" Then
                    gstrResult_Aux = gstrResult_Aux & objPossibleAux.SelectedCells.Item(ci).Value & ", "
                End If
            Next ci
            gstrResult_Aux = gstrResult_Aux.Remove(gstrResult_Aux.Length - 2, 2)
        End If
        ' Item needs at least three selected cells in the pipe grid and four in the sensor grid,
        ' otherwise these reads throw.
        gstrResult_Pipe = objPossiblePipe.SelectedCells.Item(0).Value
        gstrResult_FanVoltage = objPossiblePipe.SelectedCells.Item(1).Value
        gstrResult_PipeLen = objPossiblePipe.SelectedCells.Item(2).Value
        gstrResult_SensClass = objPossibleSens.SelectedCells.Item(2).Value
        gstrResult_ModuleType = objPossibleSens.SelectedCells.Item(1).Value

        ' Set Flag, if SL & FC-3 is required
        Dim intDevice As Integer
        Dim strD As String
        Dim i As Integer
        strD = cboDeviceType.SelectedItem.ToString
        ' Finds the device index by matching the combo text against GetName_Device; with no match
        ' intDevice stays 0 and both flags below are cleared.
        For i = 1 To gNUM_OF_INDEX
            If strD = GetName_Device(i) Then
                intDevice = i
                Exit For
            End If
        Next i
        ' For devices 1, 4 and 6 the fan voltage decides the flags: 6.5 sets only SL, 12 sets SL
        ' and FC3, and any other value clears both. CSng parses the text using the current
        ' culture.
        If intDevice = 1 Or intDevice = 4 Or intDevice = 6 Then
            If CSng(gstrResult_FanVoltage) = 6.5 Then
                gblnResult_SL_Required = True
                gblnResult_FC3_Required = False
            ElseIf CSng(gstrResult_FanVoltage) = 12 Then
                gblnResult_SL_Required = True
                gblnResult_FC3_Required = True
            Else
                gblnResult_SL_Required = False
                gblnResult_FC3_Required = False
            End If
        Else
            gblnResult_SL_Required = False
            gblnResult_FC3_Required = False
        End If

        ' Set Flag, if PA (Abschottung) is required
        If objPossibleSens.SelectedCells.Item(3).Value = mINFO Then
            gblnResult_PA_Required = True
        Else
            gblnResult_PA_Required = False
        End If

        ' Runs the diameter check without dialogs. A failed check stops here, and the result
        ' globals above stay overwritten.
        If GetDiameter(True) Then
            frmLimits.PrepareForm()
            If (frmProjectData.ShowDialog() = DialogResult.OK) Then
                ' The wait cursor stays until trmShowReport_Tick resets it; the timer defers
                ' report preparation until this click handler has returned.
                Cursor = Cursors.WaitCursor
                trmShowReport.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Disabling the timer first makes each enable produce a single report. The cursor is reset on
    ''' every path, including when PrepareForm returns False or ShowDialog throws.
    ''' </summary>
    Private Sub trmShowReport_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trmShowReport.Tick

        trmShowReport.Enabled = False
        If frmReport.PrepareForm() Then
            Try
                frmReport.ShowDialog()
                Cursor = Cursors.Default
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBox(ex.Message, vbOKOnly + vbCritical, gAppName)
            End Try
        Else
            Cursor = Cursors.Default
        End If

    End Sub

#End Region

#Region " Menu "

    Private Sub BeendenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BeendenToolStripMenuItem.Click

        Close()

    End Sub

    ''' <summary>
    ''' Compares the culture setting before and after the language dialog and offers a restart only
    ''' when it changed; errors reading or comparing the setting are swallowed.
    ''' </summary>
    Private Sub SpracheToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpracheToolStripMenuItem.Click

        ' Call Sprache
        Dim bytCultureNumber As Byte
        ' If the setting cannot be read, bytCultureNumber stays 0 and is compared against the
        ' new value.
        Try
            bytCultureNumber = My.Settings.CultureNumber
        Catch ex As Exception
        End Try

        frmLanguage.ShowDialog()

        ' Call Restart, if new language is set
        Try
            If bytCultureNumber <> My.Settings.CultureNumber Then
                ' Asterisk comes from the imported System.Media.SystemSounds class.
                My.Computer.Audio.PlaySystemSound(Asterisk)
                frmRestart.ShowDialog()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub InfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InfoToolStripMenuItem.Click

        frmInfo.ShowDialog()

    End Sub

#End Region

#Region " Picture Box - Info Button "

    Private Sub picInfoAsymPipe_Click(sender As Object, e As EventArgs) Handles picInfoAsymPipe.Click

        ' Shows two localized texts on separate lines joined by NL.
        mstrMessage = frmStrings.Label29.Text + NL
        mstrMessage = mstrMessage + frmStrings.Label30.Text
        MsgBox(mstrMessage, vbOKOnly + vbInformation, gAppName)

    End Sub

    Private Sub picInfoDevice_Click(sender As Object, e As EventArgs) Handles picInfoDevice.Click

    End Sub

    Private Sub picInfoPossiblePipe_Click(sender As Object, e As EventArgs) Handles picInfoPossiblePipe.Click

        mstrMessage = frmStrings.Label44.Text
        mstrMessage = mstrMessage + NL
        mstrMessage = mstrMessage + frmStrings.Label45.Text
        MsgBox(mstrMessage, vbOKOnly + vbInformation, gAppName)

    End Sub

    Private Sub picInfoPossibleSens_Click(sender As Object, e As EventArgs) Handles picInfoPossibleSens.Click

        ' Shows only Label45, the same text used as the second line of the possible-pipe info.
        mstrMessage = frmStrings.Label45.Text
        MsgBox(mstrMessage, vbOKOnly + vbInformation, gAppName)

    End Sub

    ''' <summary>
    ''' Adds an explanation line for each filter in cboFilter whose name matches GetName_Filter 2 to
    ''' 5. Filter 1 and unmatched names add nothing, and no box is shown when nothing was added.
    ''' </summary>
    Private Sub picInfoFilter_Click(sender As Object, e As EventArgs) Handles picInfoFilter.Click

        mstrMessage = ""
        Dim intItem As Integer
        Dim strItem As String
        Dim intFilter As Integer
        For intItem = 0 To cboFilter.Items.Count - 1
            strItem = cboFilter.Items(intItem)
            For intFilter = 1 To 5
                If strItem = GetName_Filter(intFilter) Then
                    Select Case intFilter
                        ' Exit For leaves only the inner filter loop, so the next combo item is
                        ' still checked.
                        Case 1 : Exit For
                        Case 2 : mstrMessage += strItem + " = " + frmStrings.Label79.Text : mstrMessage += NL : Exit For
                        Case 3 : mstrMessage += strItem + " = " + frmStrings.Label80.Text : mstrMessage += NL : Exit For
                        Case 4 : mstrMessage += strItem + " = " + frmStrings.Label81.Text : mstrMessage += NL : Exit For
                        Case 5 : mstrMessage += strItem + " = " + frmStrings.Label82.Text : mstrMessage += NL : Exit For
                    End Select
                End If
            Next intFilter
        Next intItem
        If Not mstrMessage = "" Then MsgBox(mstrMessage, vbOKOnly + vbInformation, gAppName)

    End Sub

    Private Sub picAsymmWarning_Click(sender As Object, e As EventArgs) Handles picAsymmWarning.Click

        ' Shows Label30 alone, the same text as the second line of the asymmetric-pipe info.
        mstrMessage = frmStrings.Label30.Text
        MsgBox(mstrMessage, vbOKOnly + vbInformation, gAppName)

    End Sub

#End Region

End Class
