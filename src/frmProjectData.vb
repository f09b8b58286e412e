''' <summary>
''' A dialog that collects seven project text fields and a zero-line count, and on OK copies them
''' into frmMain's shared result fields and stores the count in the application settings. The form
''' can also load and save these values as a UTF-8 text file. The file holds an identifier line, the
''' field count, the zero-line count and then the seven text fields, each separated by CRLF. The
''' bAskSaving flag tracks unsaved edits. Every change handler sets it; construction, a successful
''' load and a completed save clear it. OK uses it to offer a save before closing.
''' </summary>
Public Class frmProjectData

    Const NL As String = vbCrLf
    Const IDENTIFIER As String = "TF-SC-1"
    Const NUMOFTEXTFIELDS As Integer = 7
    Const NUMOFZEROLINES As Integer = 8
    Const FILTER As String = "*.tfc|*.tfc|*.*|*.*"
    ''' <summary>
    ''' True when a text box or the zero-line selection changed since construction, the last load or
    ''' the last completed save.
    ''' </summary>
    Dim bAskSaving As Boolean

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = frmMain.gAppName

        ' Initialize the zero line combobox
        Dim N As Integer
        cboNumOfZeroLines.Items.Clear()
        ' Adds nine items, "0" through "8", so each item's index equals its number; SelectedIndex
        ' = N therefore selects the item "N".
        For N = 0 To NUMOFZEROLINES
            cboNumOfZeroLines.Items.Add(CStr(N))
        Next

        ' Restores the last saved count. For example, a stored 5 selects "5", while a stored 12
        ' exceeds NUMOFZEROLINES and falls back to "0".
        If IsNumeric(My.Settings.ZeroLineNumber) Then
            N = My.Settings.ZeroLineNumber
            If N <= NUMOFZEROLINES Then
                cboNumOfZeroLines.SelectedIndex = N
            Else
                cboNumOfZeroLines.SelectedIndex = 0
            End If
        Else
            cboNumOfZeroLines.SelectedIndex = 0
        End If

        ToolStripButton1.ToolTipText = frmStrings.Label51.Text
        ToolStripButton2.ToolTipText = frmStrings.Label52.Text

        ' Setting SelectedIndex above raised SelectedIndexChanged, which set the flag, so it must
        ' be cleared here or a fresh dialog would ask to save.
        bAskSaving = False
    End Sub

    ' Called to save the information.
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click


        ' Collect the input information from controlls.
        ReDim frmMain.gstrResult_ProjectData(NUMOFTEXTFIELDS - 1)
        ' The field order is the same order SaveFile writes and LoadFile reads: supervisor,
        ' company, location, project name, then the three address lines.
        frmMain.gstrResult_ProjectData(0) = Me.txtSupervisor.Text
        frmMain.gstrResult_ProjectData(1) = Me.txtCompany.Text
        frmMain.gstrResult_ProjectData(2) = Me.txtLocation.Text
        frmMain.gstrResult_ProjectData(3) = Me.txtProjectName.Text
        frmMain.gstrResult_ProjectData(4) = Me.txtAddress1.Text
        frmMain.gstrResult_ProjectData(5) = Me.txtAddress2.Text
        frmMain.gstrResult_ProjectData(6) = Me.txtAddress3.Text

        ' SelectedItem holds a string such as "3", which CType converts to the integer 3.
        frmMain.gintResult_NumOfZeroLines = CType(cboNumOfZeroLines.SelectedItem, Integer)

        ' save the selected number of zero lines for TF calculation.
        My.Settings.ZeroLineNumber = frmMain.gintResult_NumOfZeroLines
        ' Persisting the count lets the constructor preselect it the next time the dialog opens.
        My.Settings.Save()

        ' The prompt appears only when there are unsaved edits. If the user answers Yes but then
        ' cancels the save dialog, the form still closes with OK.
        If bAskSaving Then
            Dim Msg As String
            Dim Ans As DialogResult

            Msg = frmStrings.Label49.Text
            Ans = MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, frmMain.gAppName)
            If Ans = DialogResult.Yes Then
                SaveFile()
            End If
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ' Called to load the information.
    Private Sub LoadFile()

        Dim Msg As String
        Dim FileText As String
        Dim FileName As String
        Dim strLine As String
        Dim bError As Boolean
        Dim intLine As Integer
        Dim intNumOfTextFields As Integer
        Dim intNumOfZeroLines As Integer
        Dim intIndex As Integer
        Dim strFields(NUMOFTEXTFIELDS - 1) As String

        Dim File As Byte()

        With Me.OpenFileDialog1
            .FileName = "" ' do not specify any file at first
            .Filter = FILTER ' Specify filter
            .FilterIndex = 1

            .AddExtension = True
            .CheckFileExists = True
            .CheckPathExists = True
            .ValidateNames = True
        End With

        Msg = frmStrings.Label35.Text
        ' Msg is fetched once so that every format error and the catch block show the same
        ' message.
        If OpenFileDialog1.ShowDialog() = vbOK Then

            Try
                FileName = OpenFileDialog1.FileName
                File = My.Computer.FileSystem.ReadAllBytes(FileName)
                FileText = System.Text.Encoding.UTF8.GetString(File)


                ' Extract text fields for general information.
                intIndex = FileText.IndexOf(NL)
                ' The test is > 0 rather than >= 0, so an empty identifier line or a file without
                ' any CRLF is rejected.
                If intIndex > 0 Then
                    strLine = FileText.Remove(intIndex)
                    If strLine = IDENTIFIER Then
                        ' Each header step consumes one line plus its CRLF from the front of
                        ' FileText, so the next IndexOf finds the following line.
                        FileText = FileText.Substring(intIndex + NL.Length)
                    Else
                        bError = True
                    End If
                Else
                    bError = True
                End If
                If bError Then
                    MsgBox(Msg, MsgBoxStyle.Exclamation, frmMain.gAppName)
                    Exit Sub
                End If

                ' Extract number of text fields.
                intIndex = FileText.IndexOf(NL)
                ' The same consume-one-line pattern is used here. A non-numeric or empty count
                ' line is an error.
                If intIndex > 0 Then
                    strLine = FileText.Remove(intIndex)
                    If IsNumeric(strLine) Then
                        intNumOfTextFields = CType(strLine, Integer)
                        FileText = FileText.Substring(intIndex + NL.Length)
                    Else
                        bError = True
                    End If
                Else
                    bError = True
                End If

                If bError Then
                    MsgBox(Msg, MsgBoxStyle.Exclamation, frmMain.gAppName)
                    Exit Sub
                End If

                ' Extract number of zero lines.
                intIndex = FileText.IndexOf(NL)
                If intIndex > 0 Then
                    strLine = FileText.Remove(intIndex)
                    If IsNumeric(strLine) Then
                        intNumOfZeroLines = CType(strLine, Integer)
                        FileText = FileText.Substring(intIndex + NL.Length)
                    Else
                        bError = True
                    End If
                Else
                    bError = True
                End If

                If bError Then
                    MsgBox(Msg, MsgBoxStyle.Exclamation, frmMain.gAppName)
                    Exit Sub
                End If

                ' Extract other text lines
                If intNumOfTextFields = NUMOFTEXTFIELDS Then
                    For intLine = 0 To NUMOFTEXTFIELDS - 1
                        intIndex = FileText.IndexOf(NL)
                        ' Here an index of 0 is allowed, so empty text fields load as empty
                        ' strings. SaveFile writes no CRLF after the last address line, so the
                        ' Else branch takes the remainder as the final field. If the file ends
                        ' early, the remaining entries stay Nothing.
                        If intIndex >= 0 Then
                            strLine = FileText.Remove(intIndex)
                            strFields(intLine) = strLine
                            FileText = FileText.Substring(intIndex + NL.Length)
                        Else
                            strFields(intLine) = FileText
                            Exit For
                        End If
                    Next
                Else
                    bError = True
                End If

                If bError Then
                    MsgBox(Msg, MsgBoxStyle.Exclamation, frmMain.gAppName)
                    Exit Sub
                End If

                ' The zero-line count is not range-checked while parsing. A value such as 9 makes
                ' SelectedIndex throw, which the catch reports before any text box has changed.
                cboNumOfZeroLines.SelectedIndex = intNumOfZeroLines
                txtSupervisor.Text = strFields(0)
                txtCompany.Text = strFields(1)
                txtLocation.Text = strFields(2)
                txtProjectName.Text = strFields(3)
                txtAddress1.Text = strFields(4)
                txtAddress2.Text = strFields(5)
                txtAddress3.Text = strFields(6)
                ' Assigning the Text properties above fired the TextChanged handlers, so the flag
                ' is cleared only after all controls are filled.
                bAskSaving = False

            Catch ex As Exception
                ' This also covers numeric lines that IsNumeric accepts but that overflow Integer,
                ' such as "99999999999", as well as read failures.
                MsgBox(Msg, MsgBoxStyle.Exclamation, frmMain.gAppName)
                Exit Sub
            End Try

        End If

    End Sub

    ' Called to save the information.
    Private Sub SaveFile()

        Dim FileName As String
        Dim FileText As String
        Dim Msg As String
        Dim strNumOfZeroLines As String
        Dim strNumOfTextFields As String
        Dim File As Byte()

        With Me.SaveFileDialog1
            .FileName = "" ' do not specify any file at first
            .Filter = FILTER ' Specify filter
            .FilterIndex = 1

            .AddExtension = True
            .CheckFileExists = False
            .CheckPathExists = True
            .OverwritePrompt = True
            .ValidateNames = True
        End With

        Msg = frmStrings.Label50.Text
        Try
            If SaveFileDialog1.ShowDialog() = vbOK Then
                FileName = SaveFileDialog1.FileName
                ' Overwriting was already confirmed through OverwritePrompt, so the old file is
                ' removed before the new bytes are written.
                If My.Computer.FileSystem.FileExists(FileName) Then
                    ' Delete the file if it exists
                    My.Computer.FileSystem.DeleteFile(FileName)
                End If
                strNumOfZeroLines = CType(cboNumOfZeroLines.SelectedItem, String)
                strNumOfTextFields = CType(NUMOFTEXTFIELDS, String)
                ' The layout matches what LoadFile parses: header, count, zero lines and seven
                ' fields, with no trailing CRLF after the last field.
                FileText = IDENTIFIER & vbCrLf & _
                            strNumOfTextFields & vbCrLf & _
                            strNumOfZeroLines & vbCrLf & _
                            txtSupervisor.Text & vbCrLf & _
                            txtCompany.Text & vbCrLf & _
                            txtLocation.Text & vbCrLf & _
                            txtProjectName.Text & vbCrLf & _
                            txtAddress1.Text & vbCrLf & _
                            txtAddress2.Text & vbCrLf & _
                            txtAddress3.Text

                File = System.Text.Encoding.UTF8.GetBytes(FileText)
                My.Computer.FileSystem.WriteAllBytes(FileName, File, False)
                ' The flag is cleared only when the file was written. Cancelling the dialog or a
                ' failed write leaves the edits marked as unsaved.
                bAskSaving = False
            End If
        Catch ex As Exception
            MsgBox(Msg, MsgBoxStyle.Critical, frmMain.gAppName)
        End Try

    End Sub

    ''' <summary>
    ''' Every text box and the zero-line combobox use the same handler body, so any edit marks the
    ''' data as unsaved.
    ''' </summary>
    Private Sub txtSupervisor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSupervisor.TextChanged
        bAskSaving = True
    End Sub

    Private Sub txtCompany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompany.TextChanged
        bAskSaving = True
    End Sub

    Private Sub txtLocation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLocation.TextChanged
        bAskSaving = True
    End Sub

    Private Sub txtProjectName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProjectName.TextChanged
        bAskSaving = True
    End Sub

    Private Sub txtAddress1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress1.TextChanged
        bAskSaving = True
    End Sub

    Private Sub txtAddress2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress2.TextChanged
        bAskSaving = True
    End Sub

    Private Sub txtAddress3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress3.TextChanged
        bAskSaving = True
    End Sub

    Private Sub cboNumOfZeroLines_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNumOfZeroLines.SelectedIndexChanged
        bAskSaving = True
    End Sub

    ''' <summary>
    ''' Its tooltip text comes from frmStrings and is assigned in the constructor.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        LoadFile()
    End Sub

    ''' <summary>
    ''' Saving from the toolbar clears the unsaved flag on success, so a later OK does not ask
    ''' again.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        SaveFile()
    End Sub
End Class
