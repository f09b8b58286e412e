' Designer-generated half of the partial class frmMain, a Windows Forms form. It overrides
' disposal, declares the controls as WithEvents fields and holds class-level state: constants,
' result fields, byte buffers and typed arrays. Other parts of the class have to fill that state,
' because only declarations are made here and every array begins as Nothing. Option Strict Off
' allows late binding and implicit narrowing conversions in this file, while Option Explicit On
' still requires every variable to be declared.
Option Strict Off
Option Explicit On
Imports System.Resources


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws, so the form's own handle and controls are still released.
        Try
            ' The components container stays Nothing when the designer added no container-hosted
            ' component, hence the check. When disposing is False the call comes from
            ' finalization, and managed objects must not be touched then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods elsewhere in the class attach through Handles clauses, and
    ''' assigning a new control to one of these fields moves those handlers to the new control.
    ''' Friend makes every control reachable from any code in the assembly.
    ''' </summary>
    Friend WithEvents cboDeviceType As System.Windows.Forms.ComboBox
    Friend WithEvents cboNumberOfHoles As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents cboFilter As System.Windows.Forms.ComboBox
    Friend WithEvents lblDeviceName As System.Windows.Forms.Label
    Friend WithEvents lblNumOfHoles As System.Windows.Forms.Label
    Friend WithEvents lblFilter As System.Windows.Forms.Label
    Friend WithEvents cboAux As System.Windows.Forms.ComboBox
    Friend WithEvents lblAux As System.Windows.Forms.Label
    Friend WithEvents lblSensClass As System.Windows.Forms.Label
    Friend WithEvents fraoutput As System.Windows.Forms.GroupBox
    Friend WithEvents lblPossibleAux As System.Windows.Forms.Label
    Friend WithEvents objPossiblePipe As System.Windows.Forms.DataGridView
    Friend WithEvents objPossibleSens As System.Windows.Forms.DataGridView
    Friend WithEvents lblPossiblePipe As System.Windows.Forms.Label
    Friend WithEvents lblPossibleSens As System.Windows.Forms.Label
    Friend WithEvents fraInput As System.Windows.Forms.GroupBox
    Friend WithEvents fraReport As System.Windows.Forms.GroupBox
    Friend WithEvents btnReport As System.Windows.Forms.Button
    Friend WithEvents objPossibleAux As System.Windows.Forms.DataGridView
    Friend WithEvents picInfo As System.Windows.Forms.PictureBox
    Friend WithEvents picEmpty As System.Windows.Forms.PictureBox
    Friend WithEvents chkPipeAsym As System.Windows.Forms.CheckBox
    Friend WithEvents fraDiameters As System.Windows.Forms.GroupBox
    Friend WithEvents btnDiameters As System.Windows.Forms.Button
    Friend WithEvents cboHolesPipe01 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHolesPipe02 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHolesPipe03 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHolesPipe04 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHolesPipe05 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHolesPipe06 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHolesPipe07 As System.Windows.Forms.ComboBox
    Friend WithEvents cboHolesPipe08 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAsymPipeSystem As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fraDebug As System.Windows.Forms.GroupBox
    Friend WithEvents lblHolesVirtual As System.Windows.Forms.Label
    Friend WithEvents lblHolesReal As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents fraAsymPipeSystem As System.Windows.Forms.GroupBox
    Friend WithEvents pic4UpipeSmall As System.Windows.Forms.PictureBox
    Friend WithEvents pic2UpipeSmall As System.Windows.Forms.PictureBox
    Friend WithEvents picMpipeSmall As System.Windows.Forms.PictureBox
    Friend WithEvents picUpipeSmall As System.Windows.Forms.PictureBox
    Friend WithEvents picPipeSmall As System.Windows.Forms.PictureBox
    Friend WithEvents picInfoAsymPipe As System.Windows.Forms.PictureBox
    Friend WithEvents lblSumOfHoles As System.Windows.Forms.Label
    Friend WithEvents lblSumOfHolesLeg As System.Windows.Forms.Label
    Friend WithEvents fraSumOfHoles As System.Windows.Forms.Panel
    Friend WithEvents picInfoDevice As System.Windows.Forms.PictureBox
    Friend WithEvents picInfoPossiblePipe As System.Windows.Forms.PictureBox
    Friend WithEvents picInfoPossibleSens As System.Windows.Forms.PictureBox
    Friend WithEvents picOK As System.Windows.Forms.PictureBox
    Friend WithEvents fraPipeAvailable As System.Windows.Forms.Panel
    Friend WithEvents lblPipeAvailable As System.Windows.Forms.Label
    Friend WithEvents fraPipeNotAvailable As System.Windows.Forms.Panel
    Friend WithEvents lblPipeNotAvailable As System.Windows.Forms.Label
    Friend WithEvents picNone As System.Windows.Forms.PictureBox
    Friend WithEvents picIpipeSmall As System.Windows.Forms.PictureBox
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ProgrammToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpracheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents picWAGLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picBOSLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picESSLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picInfoFilter As System.Windows.Forms.PictureBox
    Friend WithEvents fraAsymmWarning As System.Windows.Forms.Panel
    Friend WithEvents lblAsymmWarning As System.Windows.Forms.Label
    Friend WithEvents picAsymmWarning As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler may touch these controls
    ''' directly.
    ''' </summary>
    Friend WithEvents trmShowReport As System.Windows.Forms.Timer
    Friend WithEvents picHONLogo As System.Windows.Forms.PictureBox

    Friend gstrCompany As String

    ''' <summary>
    ''' Because this is a Const, selecting another variant means changing this line and rebuilding,
    ''' not setting a value at run time.
    ''' </summary>
    Friend Const gCOMP As Integer = COMP.HON 'company variant, a COMP value

    ''' <summary>
    ''' NL is the carriage-return plus line-feed pair, used as a shorter name for building
    ''' multi-line text.
    ''' </summary>
    Const NL As String = vbCrLf
    ''' <summary>
    ''' Const and Dim without an access modifier are Private at class level, so these counts are
    ''' visible only inside frmMain. gNUM_OF_INDEX is Friend and can be read across the assembly.
    ''' </summary>
    Const mNUM_OF_PIPEHOLES As Integer = 32
    Const mNUM_OF_UTILITIES As Integer = 6
    Const mNUM_OF_DIAMETERS As Integer = 18
    Friend Const gNUM_OF_INDEX As Integer = 32

    Const mEMPTY As String = "empty"
    Const mINFO As String = "info"

    ''' <summary>
    ''' These start as False, 0 and Nothing until some code assigns them.
    ''' </summary>
    Dim mblnDeviceDataPresent As Boolean
    Dim mintOEM As Integer
    Dim mstrMessage As String
    '------------------------------------------------------------------------------------------

    'pipe data and storage of expected output
    Friend gstrResult_DeviceName As String
    ''' <summary>
    ''' Result strings start as Nothing, not as an empty string. Code that concatenates them works,
    ''' but code that calls methods on them before assignment throws.
    ''' </summary>
    Friend gstrResult_NumOfHoles As String
    Friend gstrResult_Sens As String
    Friend gstrResult_FilterName As String
    Friend gstrResult_Aux As String
    Friend gstrResult_Pipe As String
    Friend gstrResult_FanVoltage As String
    Friend gstrResult_PipeLen As String
    Friend gstrResult_SensClass As String
    Friend gstrResult_ModuleType As String
    ''' <summary>
    ''' The array is declared without bounds, so it is Nothing until it is assigned or given a
    ''' ReDim. Indexing it or reading its Length before that throws NullReferenceException.
    ''' </summary>
    Friend gstrResult_ProjectData() As String
    Friend gintResult_NumOfZeroLines As Integer   'number of pipes
    ''' <summary>
    ''' The three requirement flags default to False, so a requirement counts as absent unless
    ''' something sets it.
    ''' </summary>
    Friend gblnResult_PA_Required As Boolean
    Friend gblnResult_SL_Required As Boolean
    Friend gblnResult_FC3_Required As Boolean
    '------------------------------------------------------------------------------------------

    Private mbytFilePipeSystem() As Byte

    ''' <summary>
    ''' These byte buffers are unsized and remain Nothing until filled.
    ''' </summary>
    Private mbytFileSenstivity() As Byte

    ''' <summary>
    ''' The five numbered utility buffers and the five numbered diameter buffers pair by suffix with
    ''' the typed arrays declared below, so a change to the count must be made to both groups.
    ''' </summary>
    Private mbytFilePipeUtiliy_01() As Byte
    Private mbytFilePipeUtiliy_02() As Byte
    Private mbytFilePipeUtiliy_03() As Byte
    Private mbytFilePipeUtiliy_04() As Byte
    Private mbytFilePipeUtiliy_05() As Byte

    Private mbytFileIpDiameter_01() As Byte
    Private mbytFileIpDiameter_02() As Byte
    Private mbytFileIpDiameter_03() As Byte
    Private mbytFileIpDiameter_04() As Byte
    Private mbytFileIpDiameter_05() As Byte

    ''' <summary>
    ''' The typed arrays share their subjects and their numbering with the byte buffers above and
    ''' are likewise Nothing until allocated. A length check before looping avoids a
    ''' NullReferenceException.
    ''' </summary>
    Private mPipeSytem() As StructPipeSystem
    Private mSensitivity() As StructSensitivity
    Private mPipeUtiliy_01() As StructPipeUtility
    Private mPipeUtiliy_02() As StructPipeUtility
    Private mPipeUtiliy_03() As StructPipeUtility
    Private mPipeUtiliy_04() As StructPipeUtility
    Private mPipeUtiliy_05() As StructPipeUtility
    Private mIpDiameter_01() As StructIpDiameter
    Private mIpDiameter_02() As StructIpDiameter
    Private mIpDiameter_03() As StructIpDiameter
    Private mIpDiameter_04() As StructIpDiameter
    Private mIpDiameter_05() As StructIpDiameter

    ''' <summary>
    ''' These four Integer parts start at 0 until assigned.
    ''' </summary>
    Private mintMajor As Integer
    Private mintMinor As Integer
    Private mintBuild As Integer
    Private mintRevis As Integer
End Class
