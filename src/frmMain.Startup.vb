' Sets up the main window: the constructor reads arg1= to arg4= command-line values and fixes the
' UI culture before building the controls. The Load handler then fills in the version text, menu
' captions and three read-only grids, picks logos and the device list by component choice, and
' shows the first device. A shared startup flag stays True through Load, so the selection-change
' handlers skip Calculate while controls are being filled. Once it is cleared, each filter, aux,
' class, hole-count or asymmetric pipe change recalculates, and asymmetric changes run
' AsymPipeSystemUpdate first. LoadDeviceData reads a numbered pair of info and data files from the
' program folder, checks each one, and passes both to GetDeviceData.
Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaced with a shorter name during Load; message boxes raised after that use it as their
    ''' caption.
    ''' </summary>
    Public gAppName As String = "TELRILOR PipeXpress"              ' name of the application
    Public gstrAppVersion As String                               ' application version
    Public gAppType As String = "TF-SC-1"                         ' type of application
    Public gstrAppBuild As String
    Public gstrCopyright As String
    ''' <summary>
    ''' Starts True so that selection events raised by the designer code and by CompChoice do not
    ''' run Calculate; it is cleared near the end of frmMain_Load.
    ''' </summary>
    Private mblnStartUp As Boolean = True                         ' startup routine in process
    Public gstrCompanyHon As String
    Public gintPipeForm As Integer = 0

    ''' <summary>
    ''' Eight per-pipe arrays, each holding mNUM_OF_DIAMETERS values at indexes 0 to
    ''' mNUM_OF_DIAMETERS - 1.
    ''' </summary>
    Public gsngDiameterPipe01(mNUM_OF_DIAMETERS - 1) As Single
    Public gsngDiameterPipe02(mNUM_OF_DIAMETERS - 1) As Single
    Public gsngDiameterPipe03(mNUM_OF_DIAMETERS - 1) As Single
    Public gsngDiameterPipe04(mNUM_OF_DIAMETERS - 1) As Single
    Public gsngDiameterPipe05(mNUM_OF_DIAMETERS - 1) As Single
    Public gsngDiameterPipe06(mNUM_OF_DIAMETERS - 1) As Single
    Public gsngDiameterPipe07(mNUM_OF_DIAMETERS - 1) As Single
    Public gsngDiameterPipe08(mNUM_OF_DIAMETERS - 1) As Single

    ''' <summary>
    ''' Filled by ParseCommandLineArgs; each stays empty when its argument is not given.
    ''' </summary>
    Private mstrArg1 As String = ""
    Private mstrArg2 As String = ""
    Private mstrArg3 As String = ""
    Private mstrArg4 As String = ""

    ''' <summary>
    ''' Each argument is matched against the four prefixes without regard to case, but the value
    ''' keeps its original case because the prefix is removed from the unlowered string: ARG2=Line7
    ''' gives mstrArg2 = "Line7". An argument that matches no prefix is ignored, and if a prefix is
    ''' given twice the later value wins.
    ''' </summary>
    Private Sub ParseCommandLineArgs()

        Dim str As String
        Dim strArg1Token As String = "arg1="
        Dim strArg2Token As String = "arg2="
        Dim strArg3Token As String = "arg3="
        Dim strArg4Token As String = "arg4="

        For Each str In My.Application.CommandLineArgs
            If (str.ToLower.StartsWith(strArg1Token)) Then
                mstrArg1 = str.Remove(0, strArg1Token.Length)
            End If
            If (str.ToLower.StartsWith(strArg2Token)) Then
                mstrArg2 = str.Remove(0, strArg2Token.Length)
            End If
            If (str.ToLower.StartsWith(strArg3Token)) Then
                mstrArg3 = str.Remove(0, strArg3Token.Length)
            End If
            If (str.ToLower.StartsWith(strArg4Token)) Then
                mstrArg4 = str.Remove(0, strArg4Token.Length)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Command-line values and the UI culture are set before InitializeComponent, so the designer
    ''' code runs under the chosen culture. If setting the culture fails, the exception is caught
    ''' and construction carries on.
    ''' </summary>
    Public Sub New()

        ParseCommandLineArgs()

        Try
            LoadProgramLanguage(My.Settings.CultureNumber)
        Catch ex As Exception
        End Try

        InitializeComponent()

    End Sub

    Private Function LoadProgramLanguage(ByVal intCultureNumber As Object) As Boolean

        ' en-GB is applied with user overrides of the system settings turned off.
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("en-GB", False)

    End Function

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Set again so that everything below, including CompChoice selecting index 0, runs without
        ' triggering Calculate.
        mblnStartUp = True

        mintMajor = My.Application.Info.Version.Major
        mintMinor = My.Application.Info.Version.Minor
        mintBuild = My.Application.Info.Version.Build
        mintRevis = My.Application.Info.Version.Revision
        gstrAppBuild = My.Application.Info.Description
        gstrCopyright = My.Application.Info.Copyright
        ' Major 2, Minor 5, Build 7 gives "V2.05.07". The "00" format pads but does not cut, so
        ' build 123 gives "V2.05.123". The revision is read but is not part of this string.
        gstrAppVersion = "V" & Format(mintMajor, "0") & "." & Format(mintMinor, "00") & "." & Format(mintBuild, "00")

        ' Menu captions come from label texts on frmStrings, so changing the wording there changes
        ' the menus.
        ProgrammToolStripMenuItem.Text = frmStrings.Label41.Text
        BeendenToolStripMenuItem.Text = frmStrings.Label42.Text
        EinstellungenToolStripMenuItem.Text = frmStrings.Label73.Text
        SpracheToolStripMenuItem.Text = frmStrings.Label74.Text
        FrageToolStripMenuItem.Text = "?"
        InfoToolStripMenuItem.Text = frmStrings.Label75.Text

        '*************************************************************
        'Grid Objects - Customize Window Appearance
        '*************************************************************

        'objPossibleSens
        With objPossibleSens
            ' Five columns, the fourth an image column; the Columns(n) lines below depend on this
            ' order. The widths add up to 344.
            .Columns.AddRange(New DataGridViewColumn() {New DataGridViewTextBoxColumn, New DataGridViewTextBoxColumn, New DataGridViewTextBoxColumn, New DataGridViewImageColumn, New DataGridViewTextBoxColumn})
            .ReadOnly = True
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToResizeRows = False
            .Columns(0).Name = frmStrings.Label2.Text
            .Columns(0).Width = 90
            .Columns(1).Name = frmStrings.Label3.Text
            .Columns(1).Width = 154
            .Columns(2).Name = frmStrings.Label4.Text
            .Columns(2).Width = 50
            .Columns(3).Name = ""
            .Columns(3).Width = 30
            .Columns(4).Name = ""
            .Columns(4).Width = 20
        End With

        'objPossiblePipe
        With objPossiblePipe
            ' Same layout as the grid above, with other headers and widths that add up to 406.
            .Columns.AddRange(New DataGridViewColumn() {New DataGridViewTextBoxColumn, New DataGridViewTextBoxColumn, New DataGridViewTextBoxColumn, New DataGridViewImageColumn, New DataGridViewTextBoxColumn})
            .ReadOnly = True
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToResizeRows = False
            .Columns(0).Name = frmStrings.Label5.Text
            .Columns(0).Width = 110
            .Columns(1).Name = frmStrings.Label6.Text
            .Columns(1).Width = 121
            .Columns(2).Name = frmStrings.Label7.Text
            .Columns(2).Width = 125
            .Columns(3).Name = ""
            .Columns(3).Width = 30
            .Columns(4).Name = ""
            .Columns(4).Width = 20
        End With

        'ojbPossibleAux
        With objPossibleAux
            ' Six text columns, all unnamed: five of width 148 and a narrow last one, 760 in
            ' total.
            .Columns.AddRange(New DataGridViewColumn() {New DataGridViewTextBoxColumn, New DataGridViewTextBoxColumn, New DataGridViewTextBoxColumn, New DataGridViewTextBoxColumn, New DataGridViewTextBoxColumn, New DataGridViewTextBoxColumn})
            .ReadOnly = True
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToResizeRows = False
            .Columns(0).Name = ""
            .Columns(1).Name = ""
            .Columns(2).Name = ""
            .Columns(3).Name = ""
            .Columns(4).Name = ""
            .Columns(5).Name = ""
            .Columns(0).Width = 148
            .Columns(1).Width = 148
            .Columns(2).Width = 148
            .Columns(3).Width = 148
            .Columns(4).Width = 148
            .Columns(5).Width = 20
        End With

        '*************************************************************
        'Picture Box - Pipes (non asymetric)
        '*************************************************************
        pic4UpipeSmall.Left = 13
        pic4UpipeSmall.Top = 60

        '*************************************************************
        'Frame - Pipes (asymmetric, non asymmetric)
        '*************************************************************
        fraPipeAvailable.Left = 11
        ' Both frames are placed at the same spot and overlap.
        fraPipeAvailable.Top = 541
        fraPipeNotAvailable.Left = 11
        fraPipeNotAvailable.Top = 541

        ' Set Component Choice
        CompChoice(gCOMP)

        ' Start of programm

        gAppName = "PipeXpress"
        gAppType = "TF-SC-1 HW"
        Me.Text = gAppName & " - " & frmStrings.Label95.Text
        SpracheToolStripMenuItem.Visible = False
        EinstellungenToolStripMenuItem.Visible = False

        ' Cleared only after all controls are filled; from here on the guarded handlers run
        ' Calculate.
        mblnStartUp = False

        ' Depends on CompChoice having selected index 0; SelectedItem would be Nothing if the list
        ' were empty.
        ShowDevice(cboDeviceType.SelectedItem.ToString)

    End Sub

    ''' <summary>
    ''' Clears and refills cboDeviceType, then selects the first entry; every branch adds at least
    ''' one device, so index 0 exists. Any value not matched by the three named cases falls to Case
    ''' Else, which lists devices 1 to 3. For example, COMP.ESS lists only device 6 and COMP.HON
    ''' lists devices 1 and 2. Logo images are copied from picture boxes on this form and on
    ''' frmInfo.
    ''' </summary>
    Private Sub CompChoice(ByVal intCompany As Integer)

        ' Cleared first so that repeated calls do not stack entries from an earlier choice.
        cboDeviceType.Items.Clear()

        Select Case intCompany
            Case COMP.BOS

                gstrCompany = "OEM"
                picLogo.Image = picBOSLogo.Image
                frmInfo.picTitanus.Image = frmInfo.picBOSTitanus.Image
                With cboDeviceType
                    .Items.Add(GetName_Device(4))
                    .Items.Add(GetName_Device(5))
                End With

            Case COMP.ESS

                gstrCompany = "OEM"
                picLogo.Image = picESSLogo.Image
                frmInfo.picTitanus.Image = frmInfo.picESSTitanus.Image
                With cboDeviceType
                    .Items.Add(GetName_Device(6))
                End With

            Case COMP.HON

                gstrCompany = "ZENLALIO Group GmbH"
                gstrCompanyHon = "Honeywell"
                picLogo.Image = picHONLogo.Image
                frmInfo.picTitanus.Image = frmInfo.picHonInfo.Image
                With cboDeviceType
                    .Items.Add(GetName_Device(1))
                    .Items.Add(GetName_Device(2))
                End With

            Case Else

                gstrCompany = "ZENLALIO Group GmbH"
                picLogo.Image = picWAGLogo.Image
                frmInfo.picTitanus.Image = frmInfo.picMELSATIXTitanus.Image
                With cboDeviceType
                    .Items.Add(GetName_Device(1))
                    .Items.Add(GetName_Device(2))
                    .Items.Add(GetName_Device(3))
                End With

        End Select

        cboDeviceType.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The filter, aux, hole-count and class handlers share one pattern: they do nothing during
    ''' startup and otherwise run a full Calculate.
    ''' </summary>
    Private Sub cboFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFilter.SelectedIndexChanged

        If mblnStartUp Then
            Exit Sub
        End If

        Calculate()

    End Sub

    Private Sub cboAux_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAux.SelectedIndexChanged

        If mblnStartUp Then
            Exit Sub
        End If

        Calculate()

    End Sub

    Private Sub cboNumberOfHoles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboNumberOfHoles.SelectedIndexChanged

        If mblnStartUp Then
            Exit Sub
        End If

        Calculate()

    End Sub

    Private Sub cboClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboClass.SelectedIndexChanged

        If mblnStartUp Then
            Exit Sub
        End If

        Calculate()

    End Sub

    ''' <summary>
    ''' Visibility and frame enabling are applied before the startup check, so the controls match
    ''' the checkbox even while loading; only the update and the calculation are skipped. Checked
    ''' hides the common hole count and enables the per-pipe frame; unchecked does the reverse.
    ''' </summary>
    Private Sub chkPipeAsym_CheckedChanged(sender As Object, e As EventArgs) Handles chkPipeAsym.CheckedChanged

        If chkPipeAsym.Checked Then
            lblNumOfHoles.Visible = False
            cboNumberOfHoles.Visible = False
            fraAsymPipeSystem.Enabled = True
        Else
            lblNumOfHoles.Visible = True
            cboNumberOfHoles.Visible = True
            fraAsymPipeSystem.Enabled = False
        End If

        If mblnStartUp Then
            Exit Sub
        End If

        ' Runs before Calculate; the two handlers below keep the same order.
        AsymPipeSystemUpdate()

        Calculate()

    End Sub

    Private Sub cboAsymPipeSystem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAsymPipeSystem.SelectedIndexChanged

        If mblnStartUp Then
            Exit Sub
        End If

        AsymPipeSystemUpdate()

        Calculate()

    End Sub

    ''' <summary>
    ''' One handler serves all eight per-pipe hole selectors; the sender is not examined, so any
    ''' change reruns the full update and calculation.
    ''' </summary>
    Private Sub cboHolesPipe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboHolesPipe01.SelectedIndexChanged, cboHolesPipe02.SelectedIndexChanged, cboHolesPipe03.SelectedIndexChanged, cboHolesPipe04.SelectedIndexChanged, cboHolesPipe05.SelectedIndexChanged, cboHolesPipe06.SelectedIndexChanged, cboHolesPipe07.SelectedIndexChanged, cboHolesPipe08.SelectedIndexChanged

        If mblnStartUp Then
            Exit Sub
        End If

        AsymPipeSystemUpdate()

        Calculate()

    End Sub

    ''' <summary>
    ''' Each device has two files, named from its number padded to three digits: device 4 reads
    ''' TFSC004Info.dat and then TFSC004Data.dat from the program folder. Each stage shows a message
    ''' and returns False on failure: Label33 text for a missing file, Label34 for a failed check
    ''' and Label35 for an exception, each followed by Label38 text. The data file is not read if
    ''' the info file fails. GetDeviceData receives both buffers only when both pass, and its False
    ''' is returned here without another message.
    ''' </summary>
    Private Function LoadDeviceData(ByVal intDeviceNumber As Integer) As Boolean

        Dim strFilename As String
        Dim bytData() As Byte
        Dim bytInfo() As Byte

        Try

            strFilename = "TFSC" & Format(intDeviceNumber, "000") & "Info.dat"
            strFilename = My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath, strFilename)
            If Not My.Computer.FileSystem.FileExists(strFilename) Then
                mstrMessage = frmStrings.Label33.Text & vbCrLf & vbCrLf & frmStrings.Label38.Text
                MsgBox(mstrMessage, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, gAppName)
                Return False
            End If
            bytInfo = My.Computer.FileSystem.ReadAllBytes(strFilename)
            ' CRCCheck runs over the whole buffer, from index 0 to the last index, and the file is
            ' accepted only when it returns 0.
            If Not (CRCCheck(bytInfo, 0, bytInfo.GetUpperBound(0)) = 0) Then
                mstrMessage = frmStrings.Label34.Text & vbCrLf & vbCrLf & frmStrings.Label38.Text
                MsgBox(mstrMessage, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, gAppName)
                Return False
            End If

        Catch ex As Exception
            mstrMessage = frmStrings.Label35.Text & vbCrLf & vbCrLf & frmStrings.Label38.Text
            MsgBox(mstrMessage, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, gAppName)
            Return False
        End Try

        Try

            strFilename = "TFSC" & Format(intDeviceNumber, "000") & "Data.dat"
            strFilename = My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath, strFilename)
            If Not My.Computer.FileSystem.FileExists(strFilename) Then
                mstrMessage = frmStrings.Label33.Text & vbCrLf & vbCrLf & frmStrings.Label38.Text
                MsgBox(mstrMessage, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, gAppName)
                Return False
            End If
            bytData = My.Computer.FileSystem.ReadAllBytes(strFilename)
            If Not (CRCCheck(bytData, 0, bytData.GetUpperBound(0)) = 0) Then
                mstrMessage = frmStrings.Label34.Text & vbCrLf & vbCrLf & frmStrings.Label38.Text
                MsgBox(mstrMessage, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, gAppName)
                Return False
            End If

        Catch ex As Exception
            mstrMessage = frmStrings.Label35.Text & vbCrLf & vbCrLf & frmStrings.Label38.Text
            MsgBox(mstrMessage, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, gAppName)
            Return False
        End Try

        If Not GetDeviceData(bytInfo, bytData) Then
            Return False
        End If

        Return True

    End Function

End Class
