''' <summary>
''' Checks the path that starts at the Report button. Project data is asked for first, then the
''' report window opens, and the result flags on the main form follow the selected sensor and pipe
''' rows. ShowReport answers each window that appears: it fills and confirms the project data
''' dialog, hands the report to the caller's check and closes it, and closes anything else. The flag
''' test cancels the project data dialog, so the flags must already be set by the button press even
''' when no report follows.
''' </summary>
Public Class ReportTests

    ''' <summary>Selects a sensor row and a pipe row, as clicks on them do.</summary>
    Private Shared Sub SelectRows(sens As Integer, pipe As Integer)
        Main.objPossibleSens.CurrentCell = Main.objPossibleSens.Rows(sens).Cells(0)
        Main.objPossiblePipe.CurrentCell = Main.objPossiblePipe.Rows(pipe).Cells(0)
    End Sub

    ''' <summary>Presses Report, enters project data, and hands the report window to onReport.</summary>
    Private Shared Sub ShowReport(onReport As Action(Of ASDCalc.frmReport))
        UI.Modal(Sub()
                     Main.btnReport.PerformClick()
                     ' The report opens from a timer once the button's handler has returned.
                     Do While Main.trmShowReport.Enabled
                         Application.DoEvents()
                         Threading.Thread.Sleep(10)
                     Loop
                 End Sub,
                 Sub(f)
                     If TypeOf f Is ASDCalc.frmProjectData Then
                         Dim data = CType(f, ASDCalc.frmProjectData)
                         data.txtProjectName.Text = "Warehouse"
                         data.txtAddress3.Text = "Group 7"
                         data.btnOK.PerformClick()
                     ElseIf TypeOf f Is ASDCalc.frmReport Then
                         onReport(CType(f, ASDCalc.frmReport))
                         f.Close()
                     Else
                         f.Close()
                     End If
                 End Sub)
    End Sub

    <Fact>
    Public Sub Report_ShowsInputsResultsDiametersAndProjectData()
        UI.Run(Sub()
                   Main.cboNumberOfHoles.SelectedIndex = 6
                   Main.cboClass.SelectedIndex = 1
                   SelectRows(1, 1)
                   Dim lines As String() = Nothing
                   Dim modes As New List(Of String)
                   ShowReport(Sub(r)
                                  ' The first control of ReportViewer1 is read as a TextBox, and
                                  ' its lines are searched for each expected entry below.
                                  lines = CType(r.ReportViewer1.Controls(0), TextBox).Lines
                                  ' ToolStripButton3 and then ToolStripButton2 must switch the
                                  ' display to Normal and then PrintLayout, recorded in that
                                  ' order.
                                  r.ToolStripButton3.PerformClick()
                                  modes.Add(r.ReportViewer1.DisplayMode.ToString())
                                  r.ToolStripButton2.PerformClick()
                                  modes.Add(r.ReportViewer1.DisplayMode.ToString())
                                  ' Printing ends after the print dialog: the stand-in renders no page.
                                  UI.Modal(Sub() r.ToolStripButton1.PerformClick())
                              End Sub)
                   ' With 7 holes in class B and rows (1,1), the report lists a 0.100 sensor and a
                   ' 6.5 V pipe of 79 m. It also lists the diameters of both branches, the same
                   ' values the diameter test checks.
                   For Each expected In {"ALL-SPEC/HI-SPEC SL", "7 " & Strings.Label56.Text, "0.100 " & Strings.Label83.Text,
                                     Strings.Label4.Text & " B", Strings.Label19.Text, "6.5 V", "79 m", "4.8", "4.1", "3.3", "2.6", "3.7",
                                     Strings.Label91.Text, "Warehouse, Group 7"}
                       Assert.Contains(expected, lines)
                   Next
                   Assert.Equal({"Normal", "PrintLayout"}, modes)
               End Sub)
    End Sub

    <Fact>
    Public Sub Report_FlagsFollowFanVoltageAndModuleType()
        UI.Run(Sub()
                   Dim flags As New List(Of String)
                   For Each rows In {(0, 0), (1, 1), (2, 2)}
                       SelectRows(rows.Item1, rows.Item2)
                       ' Cancelling the project data stops before the report.
                       UI.Modal(Sub() Main.btnReport.PerformClick(), Sub(f) CType(f, ASDCalc.frmProjectData).btnCancel.PerformClick())
                       ' Each flag becomes its tag or an empty string, joined with spaces and
                       ' trimmed. (0,0) gives SL and (1,1) gives an empty string; a gap in the
                       ' middle would keep its double space.
                       flags.Add(String.Join(" ", {If(Main.gblnResult_SL_Required, "SL", ""), If(Main.gblnResult_FC3_Required, "FC3", ""), If(Main.gblnResult_PA_Required, "PA", "")}).Trim())
                   Next
                   ' Rows: 6.5 V with module 1, 9 V with module 2, 12 V with module 4.
                   Assert.Equal({"SL", "", "SL FC3 PA"}, flags)
               End Sub)
    End Sub

End Class
