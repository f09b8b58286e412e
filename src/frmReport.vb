' Fills one report data object from texts and results held on the program's other forms, binds it
' to a ReportViewer and prints it through its own page pipeline. PrepareForm calls
' SetReportElements, which fills the general texts and then calls SetReportElements2 for the pipe
' diameter table, limits and remarks. The ReportRefresh handler runs the same fill again on the
' same object. For printing, Run clears the temp-file list, Export renders EMF pages into
' temp-file streams through the CreateStream callback, and Print drives PrintPage once per page.
' DeleteTemporaries closes those streams and removes their files. The fields mclsReport,
' m_streams, m_currentPageIndex and ma_Tempfiles carry this state between the steps.
Option Explicit On

Public Class frmReport
    ''' <summary>
    ''' The single data object bound to the report; each fill overwrites its properties rather than
    ''' creating a new one.
    ''' </summary>
    Dim mclsReport As New clsReport

    ''' <summary>
    ''' 1-based position of the result device name in frmMain's device list, found by the loop in
    ''' SetReportElements. It is never reset, so when no name matches it keeps its value from the
    ''' previous run, or 0 at first.
    ''' </summary>
    Dim mintDeviceNumber As Integer

    Dim mstrPrintDate As String = ""
    Dim mstrPrintTime As String = ""
    ''' <summary>
    ''' Program name, version, print label, date and time joined once per fill, then reused for the
    ''' footer slots 14 and 16 of lblFreeText.
    ''' </summary>
    Dim mstrProgrammAndPrintInfo = ""

    ''' <summary>
    ''' Left empty; all setup happens in PrepareForm so the report can be refilled each time it is
    ''' shown.
    ''' </summary>
    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    ''' <summary>
    ''' Returns True once the data object is filled, bound and the viewer refreshed; any exception
    ''' on the way makes it return False, and the form should then not be shown.
    ''' </summary>
    Friend Function PrepareForm() As Boolean
        ' ========================================
        ' This procedure initalizes the controls and fills the report data.
        ' This is required each time the report is called
        ' ========================================

        Try
            Me.Text = frmMain.gAppName

            ' Button 2 stands for print layout and button 3 for normal view; these states match
            ' the SetDisplayMode call below.
            ToolStripButton2.Checked = True
            ToolStripButton3.Checked = False
            SetReportElements()

            ' Bound after filling, so the viewer reads complete values when it refreshes.
            Me.clsReportBindingSource.DataSource = mclsReport

            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.RefreshReport()

            PrepareForm = True

        Catch ex As Exception

            PrepareForm = False

        End Try

    End Function
    ''' <summary>
    ''' Copies captions, units and calculation results into mclsReport and finishes by calling
    ''' SetReportElements2, so a caller only needs this one method to fill the whole report.
    ''' </summary>
    Private Sub SetReportElements()

        Dim lngCounter As Integer

        Dim strTMP As String
        Dim strTMP_Label72 As String
        Dim astrTMP() As String

        ' Both strings are non-empty, so both are always appended to the rights line built near
        ' the end of this method.
        Dim strDeviceFamily As String = "Artikel Nummer 12345"
        Dim strDeviceFirmware As String = "Stand 21.09.2009"

        ' If reading the current date or time fails, both are shown as "?" instead of stopping the
        ' fill.
        Try

            mstrPrintDate = Now.ToShortDateString
            mstrPrintTime = Now.ToShortTimeString

        Catch ex As Exception

            mstrPrintDate = "?"
            mstrPrintTime = "?"

        End Try

        With mclsReport

            .ProgramVersion = frmMain.gstrAppVersion
            .ProgramName = frmMain.gAppName

            ' Gives "Name Version, PrintLabel date, time", with Label92 supplying the print label.
            mstrProgrammAndPrintInfo = .ProgramName _
                                       & " " & .ProgramVersion _
                                       & ", " & frmStrings.Label92.Text _
                                       & " " & mstrPrintDate _
                                       & ", " & mstrPrintTime

            ' Pads the dummy headline with as many spaces as the result's zero-line count, from 0
            ' to 8; for example 3 gives three spaces. Any count outside 0 to 8 gives an empty
            ' string.
            Select Case frmMain.gintResult_NumOfZeroLines
                Case 0
                    .lblDummyHeadline = ""
                Case 1
                    .lblDummyHeadline = " "
                Case 2
                    .lblDummyHeadline = "  "
                Case 3
                    .lblDummyHeadline = "   "
                Case 4
                    .lblDummyHeadline = "    "
                Case 5
                    .lblDummyHeadline = "     "
                Case 6
                    .lblDummyHeadline = "      "
                Case 7
                    .lblDummyHeadline = "       "
                Case 8
                    .lblDummyHeadline = "        "
                Case Else
                    .lblDummyHeadline = ""

            End Select

            ' The new array has the same upper bound as the source. The seven copies below need
            ' that bound to be at least 6, or an index error ends the fill.
            ReDim astrTMP(frmMain.gstrResult_ProjectData.GetUpperBound(0))

            .lblProjectData = astrTMP

            'Max. Range: 0 - 6
            .lblProjectData(0) = frmMain.gstrResult_ProjectData(0)
            .lblProjectData(1) = frmMain.gstrResult_ProjectData(1)
            .lblProjectData(2) = frmMain.gstrResult_ProjectData(2)
            .lblProjectData(3) = frmMain.gstrResult_ProjectData(3)
            .lblProjectData(4) = frmMain.gstrResult_ProjectData(4)
            .lblProjectData(5) = frmMain.gstrResult_ProjectData(5)
            .lblProjectData(6) = frmMain.gstrResult_ProjectData(6)

            ' Appends suffixes in a fixed order; for example, with SL and PA both required the
            ' name gets " SL" and then a space and Label88.
            .Result_DeviceName = frmMain.gstrResult_DeviceName

            'ASD 2501 SL PA FC3
            If frmMain.gblnResult_SL_Required = True Then
                .Result_DeviceName = .Result_DeviceName & " SL"
            End If
            If frmMain.gblnResult_PA_Required = True Then
                .Result_DeviceName = .Result_DeviceName & " " & frmStrings.Label88.Text
            End If

            ' With FC3 the device label gets a trailing asterisk and the variant note starts with
            ' one, so the two match up in the printed report.
            If frmMain.gblnResult_FC3_Required = True Then
                .lblDeviceName = frmMain.lblDeviceName.Text & "*"
                .lblVariant = "*" & frmStrings.Label25.Text
            Else
                .lblDeviceName = frmMain.lblDeviceName.Text
                .lblVariant = ""
            End If


            ' Units and captions are appended to the raw result strings here, so the result
            ' strings themselves must hold only the values.
            .Result_NumOfHoles = frmMain.gstrResult_NumOfHoles & " " & frmStrings.Label56.Text
            .Result_Sens = frmMain.gstrResult_Sens & " " & frmStrings.Label83.Text
            .Result_FilterName = frmMain.gstrResult_FilterName
            .Result_Aux = frmMain.gstrResult_Aux
            .Result_Pipe = frmMain.gstrResult_Pipe
            .Result_FanVoltage = frmMain.gstrResult_FanVoltage & " V"
            .Result_PipeLen = frmMain.gstrResult_PipeLen & " m"
            .Result_SensClass = frmStrings.Label4.Text & " " & frmMain.gstrResult_SensClass
            .Result_ModuleType = frmMain.gstrResult_ModuleType

            ' lblFreeText is not resized in this form, so it must already hold index 32, the
            ' highest slot filled by the two fill methods.
            .lblFreeText(0) = frmProjectData.fraProjectData.Text
            .lblFreeText(1) = frmProjectData.lblSupervisor.Text
            .lblFreeText(2) = frmProjectData.lblCompany.Text
            .lblFreeText(3) = frmProjectData.lblLocation.Text
            .lblFreeText(4) = frmProjectData.lblProjectName.Text
            .lblFreeText(5) = frmProjectData.lblAddress.Text
            .lblFreeText(11) = frmProjectData.lblDetectorGroup.Text

            'Datum der Berechnung und Ausdruck:
            .lblFreeText(8) = frmStrings.Label54.Text
            .lblFreeText(15) = mstrPrintDate

            'Umwandlung von .gstrResult_DeviceName (lbl.Text) in Nummer
            For lngCounter = 1 To frmMain.gNUM_OF_INDEX
                If frmMain.gstrResult_DeviceName = frmMain.GetName_Device(lngCounter) Then
                    mintDeviceNumber = lngCounter
                    Exit For
                End If
            Next

            ' Label72 carries the digits 1, 2 and 3 as placeholders that are replaced per device.
            ' For example a text "1-2-3" becomes "9-0-" for devices 1, 2, 4, 5 and 6, and "1-0-5"
            ' for device 3. The order works because the digits that are put in are never replaced
            ' by a later step.
            strTMP_Label72 = frmStrings.Label72.Text

            Select Case mintDeviceNumber

                Case 1 'DM
                    strTMP_Label72 = strTMP_Label72.Replace("1", "9")
                    strTMP_Label72 = strTMP_Label72.Replace("2", "0")
                    strTMP_Label72 = strTMP_Label72.Replace("3", "")

                Case 2 'DM EXP
                    strTMP_Label72 = strTMP_Label72.Replace("1", "9")
                    strTMP_Label72 = strTMP_Label72.Replace("2", "0")
                    strTMP_Label72 = strTMP_Label72.Replace("3", "")

                Case 3 'TM


                    'Region 10_TM
                    strTMP_Label72 = strTMP_Label72.Replace("1", "1")
                    strTMP_Label72 = strTMP_Label72.Replace("2", "0")
                    strTMP_Label72 = strTMP_Label72.Replace("3", "5")

                Case 4 'ABS
                    strTMP_Label72 = strTMP_Label72.Replace("1", "9")
                    strTMP_Label72 = strTMP_Label72.Replace("2", "0")
                    strTMP_Label72 = strTMP_Label72.Replace("3", "")

                Case 5 'VD
                    strTMP_Label72 = strTMP_Label72.Replace("1", "9")
                    strTMP_Label72 = strTMP_Label72.Replace("2", "0")
                    strTMP_Label72 = strTMP_Label72.Replace("3", "")

                Case 6 'VE
                    strTMP_Label72 = strTMP_Label72.Replace("1", "9")
                    strTMP_Label72 = strTMP_Label72.Replace("2", "0")
                    strTMP_Label72 = strTMP_Label72.Replace("3", "")

                Case Else
                    .lblFreeText(10) = ""
            End Select

            ' Runs after every branch, so slot 10 always receives the text; for a device number
            ' outside 1 to 6 it receives Label72 unchanged.
            .lblFreeText(10) = strTMP_Label72

            .Headline = frmStrings.Label57.Text
            .lblConfirmation = frmStrings.Label58.Text

            .lblFreeText(14) = mstrProgrammAndPrintInfo & ", " & frmStrings.Label89.Text

            .lblInputParameter = frmStrings.Label59.Text
            .lblNumOfHoles = frmMain.lblNumOfHoles.Text
            .lblSensitivity = frmStrings.Label62.Text
            .lblModulType = frmStrings.Label3.Text
            .lblFilter = frmMain.lblFilter.Text
            .lblAux = frmMain.lblAux.Text
            .lblPipeConfig = frmStrings.Label60.Text
            .lblPipeSystem = frmStrings.Label5.Text & " " & frmStrings.Label86.Text
            .lblFanVoltage = frmStrings.Label63.Text
            .lblPipeLen = frmStrings.Label64.Text
            .lblRequirements = frmStrings.Label61.Text
            .lblEN5420 = frmStrings.Label65.Text
            .lblCreditsHead = frmStrings.Label66.Text

            ' One running paragraph built from several captions, program name and version, and the
            ' two company strings.
            .lblCreditsText01 = frmStrings.Label67.Text & " " & .ProgramName & " " & .ProgramVersion & ". " _
                                & frmStrings.Label68.Text & " " & frmStrings.Label94.Text & " " & frmMain.gstrCompany & ". " _
                                & frmStrings.Label87.Text & " " _
                                & frmStrings.Label69.Text & " " & frmMain.gstrCompany & ". " & frmStrings.Label70.Text & " " _
                                & frmMain.gstrCompanyHon & ". " & frmStrings.Label71.Text


            ' Comma-separated rights line: company, then family and firmware when they are
            ' non-empty.
            strTMP = frmMain.gstrCompany

            If strDeviceFamily <> "" Then strTMP = strTMP & ", " & strDeviceFamily
            If strDeviceFirmware <> "" Then strTMP = strTMP & ", " & strDeviceFirmware

            .lblRights = strTMP
            .lblCompany = frmMain.gstrCompany

        End With

        SetReportElements2()

    End Sub
    ''' <summary>
    ''' Fills the diameter table for eight fixed pipes. A pipe heading appears only for pipes with
    ''' at least one positive diameter. Hole letter headings run up to the highest filled hole
    ''' position. Limit and remark slots are copied depending on Tag values set elsewhere.
    ''' </summary>
    Private Sub SetReportElements2()

        Dim strTMP As String
        Dim sngTMP As Single

        Dim lngPipeCounter As Integer

        Dim lngHoles As Integer = 0
        Dim lngPipeNumber As Integer = 0

        ' These sizes fix the report at 8 pipe headings and 18 hole headings. Entries not set
        ' below stay Nothing.
        Dim strHeadlines_PipeCountName(7) As String
        Dim blnCheck_PipeUsed(7) As Boolean
        Dim strHeadlines_Diameter(17) As String

        With mclsReport

            ' Each report row gets the same bounds as its source diameter array, so the copy loops
            ' below stay in range.
            ReDim .lblHolesPipe01(frmMain.gsngDiameterPipe01.GetUpperBound(0))
            ReDim .lblHolesPipe02(frmMain.gsngDiameterPipe02.GetUpperBound(0))
            ReDim .lblHolesPipe03(frmMain.gsngDiameterPipe03.GetUpperBound(0))
            ReDim .lblHolesPipe04(frmMain.gsngDiameterPipe04.GetUpperBound(0))
            ReDim .lblHolesPipe05(frmMain.gsngDiameterPipe05.GetUpperBound(0))
            ReDim .lblHolesPipe06(frmMain.gsngDiameterPipe06.GetUpperBound(0))
            ReDim .lblHolesPipe07(frmMain.gsngDiameterPipe07.GetUpperBound(0))
            ReDim .lblHolesPipe08(frmMain.gsngDiameterPipe08.GetUpperBound(0))

            'diagram
            ReDim .lblPipeCountName(strHeadlines_PipeCountName.GetUpperBound(0))
            ' Sized here for the report, then replaced whole by the local arrays further down.
            ReDim .lblDiameterLegend(strHeadlines_Diameter.GetUpperBound(0))

            .lblFreeText(9) = frmStrings.Label55.Text

            .lblFreeText(16) = mstrProgrammAndPrintInfo & ", " & frmStrings.Label90.Text

            .lblFreeText(6) = frmStrings.Label91.Text

            ' Location line: both project entries 3 and 6 give "entry3, entry6", one of them gives
            ' that one alone, and neither gives "-".
            If frmMain.gstrResult_ProjectData(3) <> "" And frmMain.gstrResult_ProjectData(6) <> "" Then
                strTMP = frmMain.gstrResult_ProjectData(3) & ", " & frmMain.gstrResult_ProjectData(6)

            ElseIf frmMain.gstrResult_ProjectData(3) <> "" Then
                strTMP = frmMain.gstrResult_ProjectData(3)

            ElseIf frmMain.gstrResult_ProjectData(6) <> "" Then
                strTMP = frmMain.gstrResult_ProjectData(6)

            Else
                strTMP = "-"

            End If

            .lblFreeText(7) = strTMP

            ' Summary and diameter headings are taken as shown on the diameter form, so the report
            ' matches that screen.
            .lblPipeSummaryHead = frmDiameter.fraSummary.Text
            .lblPipeSummary = frmDiameter.lblSummary.Text
            .lblDiameterHead = frmDiameter.fraDiameter.Text

            'Im Report immer 8 Rohre darstellen. Die Berechnungsrohre werden von rechts nach links eingesetzt.

            '=========================================================================================
            lngPipeNumber = 1

            ' lngPipeNumber, 1 to 8, marks column lngPipeNumber - 1. A diameter above 0 marks the
            ' pipe used and raises lngHoles to its 1-based position.
            ' Example: the highest filled index across all pipes being 4 gives lngHoles = 5. Zero
            ' or negative leaves the cell empty.
            For lngPipeCounter = 0 To frmMain.gsngDiameterPipe01.GetUpperBound(0)
                strTMP = ""

                sngTMP = frmMain.gsngDiameterPipe01(lngPipeCounter)

                If sngTMP > 0 Then
                    If lngPipeCounter + 1 > lngHoles Then lngHoles = lngPipeCounter + 1
                    blnCheck_PipeUsed(lngPipeNumber - 1) = True

                    strTMP = Format(sngTMP, "0.0")

                End If

                .lblHolesPipe01(lngPipeCounter) = strTMP

            Next
            '=========================================================================================

            lngPipeNumber = 2
            ' Every pipe block below repeats pipe 1 with its own source, target row and
            ' lngPipeNumber. lngHoles is not reset between blocks, and a change to one block has
            ' to be made in all eight. Format "0.0" shows one decimal, for example 3 as "3.0".
            For lngPipeCounter = 0 To frmMain.gsngDiameterPipe02.GetUpperBound(0)

                strTMP = ""

                sngTMP = frmMain.gsngDiameterPipe02(lngPipeCounter)

                If sngTMP > 0 Then
                    If lngPipeCounter + 1 > lngHoles Then lngHoles = lngPipeCounter + 1
                    blnCheck_PipeUsed(lngPipeNumber - 1) = True

                    strTMP = Format(sngTMP, "0.0")

                End If

                .lblHolesPipe02(lngPipeCounter) = strTMP

            Next

            lngPipeNumber = 3
            For lngPipeCounter = 0 To frmMain.gsngDiameterPipe03.GetUpperBound(0)
                strTMP = ""

                sngTMP = frmMain.gsngDiameterPipe03(lngPipeCounter)

                If sngTMP > 0 Then
                    If lngPipeCounter + 1 > lngHoles Then lngHoles = lngPipeCounter + 1
                    blnCheck_PipeUsed(lngPipeNumber - 1) = True

                    strTMP = Format(sngTMP, "0.0")

                End If

                .lblHolesPipe03(lngPipeCounter) = strTMP

            Next

            lngPipeNumber = 4
            For lngPipeCounter = 0 To frmMain.gsngDiameterPipe04.GetUpperBound(0)

                strTMP = ""

                sngTMP = frmMain.gsngDiameterPipe04(lngPipeCounter)

                If sngTMP > 0 Then
                    If lngPipeCounter + 1 > lngHoles Then lngHoles = lngPipeCounter + 1
                    blnCheck_PipeUsed(lngPipeNumber - 1) = True

                    strTMP = Format(sngTMP, "0.0")

                End If

                .lblHolesPipe04(lngPipeCounter) = strTMP

            Next

            lngPipeNumber = 5
            For lngPipeCounter = 0 To frmMain.gsngDiameterPipe05.GetUpperBound(0)

                strTMP = ""

                sngTMP = frmMain.gsngDiameterPipe05(lngPipeCounter)

                If sngTMP > 0 Then
                    If lngPipeCounter + 1 > lngHoles Then lngHoles = lngPipeCounter + 1
                    blnCheck_PipeUsed(lngPipeNumber - 1) = True

                    strTMP = Format(sngTMP, "0.0")

                End If

                .lblHolesPipe05(lngPipeCounter) = strTMP

            Next

            lngPipeNumber = 6
            For lngPipeCounter = 0 To frmMain.gsngDiameterPipe06.GetUpperBound(0)

                strTMP = ""

                sngTMP = frmMain.gsngDiameterPipe06(lngPipeCounter)

                If sngTMP > 0 Then
                    If lngPipeCounter + 1 > lngHoles Then lngHoles = lngPipeCounter + 1
                    blnCheck_PipeUsed(lngPipeNumber - 1) = True

                    strTMP = Format(sngTMP, "0.0")

                End If

                .lblHolesPipe06(lngPipeCounter) = strTMP

            Next

            lngPipeNumber = 7
            For lngPipeCounter = 0 To frmMain.gsngDiameterPipe07.GetUpperBound(0)

                strTMP = ""

                sngTMP = frmMain.gsngDiameterPipe07(lngPipeCounter)

                If sngTMP > 0 Then
                    If lngPipeCounter + 1 > lngHoles Then lngHoles = lngPipeCounter + 1
                    blnCheck_PipeUsed(lngPipeNumber - 1) = True

                    strTMP = Format(sngTMP, "0.0")

                End If

                .lblHolesPipe07(lngPipeCounter) = strTMP

            Next

            lngPipeNumber = 8
            For lngPipeCounter = 0 To frmMain.gsngDiameterPipe08.GetUpperBound(0)

                strTMP = ""

                sngTMP = frmMain.gsngDiameterPipe08(lngPipeCounter)

                If sngTMP > 0 Then
                    If lngPipeCounter + 1 > lngHoles Then lngHoles = lngPipeCounter + 1
                    blnCheck_PipeUsed(lngPipeNumber - 1) = True

                    strTMP = Format(sngTMP, "0.0")

                End If

                .lblHolesPipe08(lngPipeCounter) = strTMP

            Next

            ' Clears every heading to "" so unused pipes print blank rather than Nothing.
            For lngPipeCounter = 0 To strHeadlines_PipeCountName.GetUpperBound(0)
                strHeadlines_PipeCountName(lngPipeCounter) = ""
            Next

            ' Heading slot n takes the pipe caption from the diameter form only when pipe n+1 had
            ' a positive diameter; the eight fixed positions stay in place either way.
            If blnCheck_PipeUsed(0) Then strHeadlines_PipeCountName(0) = frmDiameter.lblPipe01.Text
            If blnCheck_PipeUsed(1) Then strHeadlines_PipeCountName(1) = frmDiameter.lblPipe02.Text
            If blnCheck_PipeUsed(2) Then strHeadlines_PipeCountName(2) = frmDiameter.lblPipe03.Text
            If blnCheck_PipeUsed(3) Then strHeadlines_PipeCountName(3) = frmDiameter.lblPipe04.Text
            If blnCheck_PipeUsed(4) Then strHeadlines_PipeCountName(4) = frmDiameter.lblPipe05.Text
            If blnCheck_PipeUsed(5) Then strHeadlines_PipeCountName(5) = frmDiameter.lblPipe06.Text
            If blnCheck_PipeUsed(6) Then strHeadlines_PipeCountName(6) = frmDiameter.lblPipe07.Text
            If blnCheck_PipeUsed(7) Then strHeadlines_PipeCountName(7) = frmDiameter.lblPipe08.Text

            .lblPipeCountName = strHeadlines_PipeCountName

            ' Fills the letter headings A, B, C and so on up to lngHoles; for example lngHoles = 5
            ' fills A to E and leaves the other 13 as Nothing. At most 18 headings exist even if
            ' lngHoles is higher.
            If lngHoles >= 1 Then strHeadlines_Diameter(0) = frmDiameter.lblHolesA.Text
            If lngHoles >= 2 Then strHeadlines_Diameter(1) = frmDiameter.lblHolesB.Text
            If lngHoles >= 3 Then strHeadlines_Diameter(2) = frmDiameter.lblHolesC.Text
            If lngHoles >= 4 Then strHeadlines_Diameter(3) = frmDiameter.lblHolesD.Text
            If lngHoles >= 5 Then strHeadlines_Diameter(4) = frmDiameter.lblHolesE.Text
            If lngHoles >= 6 Then strHeadlines_Diameter(5) = frmDiameter.lblHolesF.Text
            If lngHoles >= 7 Then strHeadlines_Diameter(6) = frmDiameter.lblHolesG.Text
            If lngHoles >= 8 Then strHeadlines_Diameter(7) = frmDiameter.lblHolesH.Text
            If lngHoles >= 9 Then strHeadlines_Diameter(8) = frmDiameter.lblHolesI.Text
            If lngHoles >= 10 Then strHeadlines_Diameter(9) = frmDiameter.lblHolesJ.Text
            If lngHoles >= 11 Then strHeadlines_Diameter(10) = frmDiameter.lblHolesK.Text
            If lngHoles >= 12 Then strHeadlines_Diameter(11) = frmDiameter.lblHolesL.Text
            If lngHoles >= 13 Then strHeadlines_Diameter(12) = frmDiameter.lblHolesM.Text
            If lngHoles >= 14 Then strHeadlines_Diameter(13) = frmDiameter.lblHolesN.Text
            If lngHoles >= 15 Then strHeadlines_Diameter(14) = frmDiameter.lblHolesO.Text
            If lngHoles >= 16 Then strHeadlines_Diameter(15) = frmDiameter.lblHolesP.Text
            If lngHoles >= 17 Then strHeadlines_Diameter(16) = frmDiameter.lblHolesQ.Text
            If lngHoles >= 18 Then strHeadlines_Diameter(17) = frmDiameter.lblHolesR.Text

            'Infomation zu Punktabstände

            .lblFreeText(26) = frmStrings.Label93.Text
            ' The spacing explanation reuses the first three hole letters so its labels match the
            ' table headings.
            .lblFreeText(27) = frmDiameter.lblHolesA.Text
            .lblFreeText(31) = frmDiameter.lblHolesB.Text
            .lblFreeText(32) = frmDiameter.lblHolesC.Text

            .lblFreeText(28) = "ASD*" & " "
            ' Fixed text drawing of a pipe with sampling holes, printed next to the "ASD*" label
            ' in slot 28 and explained by slot 30.
            .lblFreeText(29) = "────○────────○────────○─" _
                               & " " & "─" & " " & "─" & " " _
                               & "─" & " " & "─○"

            .lblFreeText(30) = "*ASD = Aspirating Smoke Detector (" & frmMain.lblDeviceName.Text & ")"

            'Achtung! Wird für die Anzahl der Zeilen verwendet. Tag kann abweichen!!!
            If frmDiameter.fraNote.Tag = 1 Then
                ' The note and its value are copied only when fraNote.Tag equals 1; any other Tag
                ' blanks both slots.
                .lblFreeText(24) = frmDiameter.lblNote.Text
                .lblFreeText(25) = frmDiameter.lblNoteValue.Text
            Else
                .lblFreeText(24) = ""
                .lblFreeText(25) = ""
            End If

            .lblDiameterLegend = strHeadlines_Diameter


            'Wenn fraLimits.Tag = 0, ist kein Feld in fraLimits sichtbar
            If frmLimits.fraLimits.Tag = 0 Then
                ' A Tag of 0 on fraLimits blanks all five limit slots; any other value copies the
                ' limits below.
                .lblFreeText(12) = ""
                .lblFreeText(20) = ""
                .lblFreeText(22) = ""
                .lblFreeText(21) = ""
                .lblFreeText(23) = ""
            Else
                .lblFreeText(12) = frmLimits.fraLimits.Text

                ' If both distance labels have Tag 1, the TMS text wins because it is written
                ' second. If neither has Tag 1, slot 20 is not written in this branch and keeps
                ' its earlier value.
                If frmLimits.lblMinDistance.Tag = 1 Then
                    .lblFreeText(20) = frmLimits.lblMinDistance.Text
                End If
                If frmLimits.lblMinDistanceTMS.Tag = 1 Then
                    .lblFreeText(20) = frmLimits.lblMinDistanceTMS.Text
                End If

                .lblFreeText(22) = frmLimits.lblMaxDistance.Text
                .lblFreeText(21) = frmLimits.lblMinDistanceValue.Text
                .lblFreeText(23) = frmLimits.lblMaxDistanceValue.Text
            End If

            'Es können zwei Bemerkungen im Bereich frmLimits.fraRemarks sichtbar sein. Wenn fraRemarks.Tag = 0, dann beide nicht sichtbar.
            'frmLimits.lblRemarkSecondPipe.Tag = 1 nur wenn zweites Rohr sichtbar.

            'frmLimits.lblRemark_SamplingHose diese Bemerkung ist immer sichtbar.

            .lblFreeText(17) = frmLimits.fraRemarks.Text
            ' The remarks heading, the T remark and the sampling-hose remark are copied without
            ' any check.
            .lblFreeText(18) = frmLimits.lblRemarkT.Text

            .lblFreeText(13) = frmLimits.lblRemark_SamplingHose.Text

            ' The second-pipe remark prints only when its Tag is 1; otherwise slot 19 is cleared.
            If frmLimits.lblRemarkSecondPipe.Tag = 1 Then
                .lblFreeText(19) = frmLimits.lblRemarkSecondPipe.Text
            Else
                .lblFreeText(19) = ""
            End If

        End With

    End Sub

#Region " RepprtViewer-Funktionen - Steuerung des Anzeigemodus in Form"
    ''' <summary>
    ''' Refills the data object whenever the viewer refreshes, so print date and time are read again
    ''' each time.
    ''' </summary>
    Private Sub ReportViewer1_ReportRefresh(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ReportViewer1.ReportRefresh

        SetReportElements()

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Sends the viewer's local report through the export-and-print path in the Drucken region.
        Run(ReportViewer1.LocalReport)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click


        ' Buttons 2 and 3 act as a two-way toggle: choosing one mode unchecks the other.
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ToolStripButton2.Checked = True
        ToolStripButton3.Checked = False

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.Normal)
        ToolStripButton2.Checked = False
        ToolStripButton3.Checked = True

    End Sub

#End Region 'RepprtViewer-Funktionen - Steuerung des Anzeigemodus in Form

#Region "Drucken"
    ''' <summary>
    ''' Index of the next page for PrintPage; Run sets it to 0 before printing.
    ''' </summary>
    Dim m_currentPageIndex As Integer
    ''' <summary>
    ''' One stream per rendered page, in render order; set to Nothing by DeleteTemporaries.
    ''' </summary>
    Dim m_streams As IList(Of System.IO.Stream)
    ''' <summary>
    ''' Temp-file paths; Run leaves slot 0 empty, so the paths start at index 1.
    ''' </summary>
    Dim ma_Tempfiles() As String
    ''' <summary>
    ''' Callback passed to Render, called once per page. It makes a temp file, records its path,
    ''' opens a stream on it and adds that stream to m_streams. ma_Tempfiles must already be sized
    ''' by Run, or GetUpperBound fails.
    ''' </summary>
    Private Function CreateStream(ByVal name As String, _
        ByVal fileNameExtension As String, _
        ByVal encoding As System.Text.Encoding, _
        ByVal mimeType As String, _
        ByVal willSeek As Boolean) As System.IO.Stream

        'tmp Datei anlegen - wird spaeter extra geloescht
        Dim astrFile As String = My.Computer.FileSystem.GetTempFileName()

        ' Grows the path list by one; after Run's ReDim to one slot, the first page's path lands
        ' at index 1.
        ReDim Preserve ma_Tempfiles(ma_Tempfiles.GetUpperBound(0) + 1)
        ma_Tempfiles(ma_Tempfiles.GetUpperBound(0)) = astrFile

        Dim stream As System.IO.Stream = New System.IO.FileStream(astrFile, IO.FileMode.Create)
        m_streams.Add(stream)
        Return stream
    End Function

    ''' <summary>
    ''' Renders the report as EMF pages of 8.27 by 11.69 inches (A4) with zero margins. It then
    ''' rewinds every page stream so each Metafile later reads from the start.
    ''' </summary>
    Private Sub Export(ByVal report As Microsoft.Reporting.WinForms.LocalReport)
        'DeviceInfo string anlegen
        Dim strdeviceInfo As String = "<DeviceInfo>" & _
            "  <OutputFormat>EMF</OutputFormat>" & _
            "  <PageWidth>8.27in</PageWidth>" & _
            "  <PageHeight>11.69in</PageHeight>" & _
            "  <MarginTop>0.0in</MarginTop>" & _
            "  <MarginLeft>0.0in</MarginLeft>" & _
            "  <MarginRight>0.0in</MarginRight>" & _
            "  <MarginBottom>0.0in</MarginBottom>" & _
        "</DeviceInfo>"
        Dim warnings() As Microsoft.Reporting.WinForms.Warning = Nothing

        m_streams = New List(Of System.IO.Stream)()

        ' Each page rendered calls CreateStream, so m_streams is filled by the time Render
        ' returns.
        report.Render("Image", strdeviceInfo, AddressOf CreateStream, warnings)
        Dim stream As System.IO.Stream

        For Each stream In m_streams
            stream.Position = 0

        Next stream

    End Sub

    ''' <summary>
    ''' Draws the current page's metafile stretched to the full page bounds and moves to the next
    ''' page. For example, with 3 streams, pages 0, 1 and 2 are printed, and after the third the
    ''' index is 3 and HasMorePages is False.
    ''' </summary>
    Private Sub PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim pageImage As New System.Drawing.Imaging.Metafile(m_streams(m_currentPageIndex))
        ev.Graphics.DrawImage(pageImage, ev.PageBounds)
        pageImage.Dispose()

        m_currentPageIndex += 1
        ev.HasMorePages = (m_currentPageIndex < m_streams.Count)

    End Sub
    ''' <summary>
    ''' Lets the user choose a printer, checks that there are pages and that the printer is valid,
    ''' then prints. Every exit path, including cancel, ends in DeleteTemporaries.
    ''' </summary>
    Private Sub Print()

        Dim myPrintDocument As System.Drawing.Printing.PrintDocument
        Dim astrPrinter As String

        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            astrPrinter = PrintDialog1.PrinterSettings.PrinterName
        Else
            Call DeleteTemporaries()
            Exit Sub
        End If
        If m_streams Is Nothing Or m_streams.Count = 0 Then
            Call DeleteTemporaries()
            Exit Sub
        End If

        myPrintDocument = New System.Drawing.Printing.PrintDocument()
        myPrintDocument.PrinterSettings.PrinterName = astrPrinter

        If Not myPrintDocument.PrinterSettings.IsValid Then
            Dim astrError As String = astrPrinter & " " & frmStrings.Label46.Text
            MsgBox(astrError, MsgBoxStyle.Critical, frmMain.gAppName)

            Call DeleteTemporaries()
            Exit Sub

        End If

        ' The handler is attached to a new document each time, so PrintPage runs once for each
        ' page during Print.
        AddHandler myPrintDocument.PrintPage, AddressOf PrintPage

        myPrintDocument.Print()

        Call DeleteTemporaries()

    End Sub

    ''' <summary>
    ''' Streams are closed before the files are deleted, because the open FileStreams still hold the
    ''' temp files. Errors in either step are ignored.
    ''' </summary>
    Private Sub DeleteTemporaries()

        Try
            If Not m_streams Is Nothing Then
                Dim s As System.IO.Stream
                For Each s In m_streams
                    s.Close()
                Next
                m_streams = Nothing
            End If
        Catch ex As Exception
            'do nothing
        End Try

        Try
            ' Starts at 1 because Run leaves slot 0 empty. One failed delete ends the loop for the
            ' remaining paths.
            For i As Integer = 1 To ma_Tempfiles.GetUpperBound(0)
                My.Computer.FileSystem.DeleteFile(ma_Tempfiles(i))
            Next
        Catch ex As Exception
            'do nothing
        End Try

    End Sub

    ''' <summary>
    ''' Order matters: the temp list is reset before Export fills it, and the page index is reset
    ''' before Print reads it.
    ''' </summary>
    Private Sub Run(ByVal Report As Microsoft.Reporting.WinForms.LocalReport)
        ReDim ma_Tempfiles(0)

        Export(Report)
        m_currentPageIndex = 0

        Print()

    End Sub
#End Region

End Class
