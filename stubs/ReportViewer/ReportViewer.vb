' Stand-in for the report viewer, Microsoft.Reporting.WinForms, which the package registry here does
' not serve. It has only the members the program uses. RefreshReport reads the embedded report
' definition (RDL) and shows each Textbox, in document order, as one line of a read-only text view;
' a value is either plain text or one of =Fields!Name.Value, =Fields!Name.Value(n) and
' =Join(Fields!Name.Value, vbCrLf), read by reflection from the data source's object (a
' BindingSource gives its current item). It does no layout, paging, styles or other expressions,
' and the Show* properties change nothing. Render hands out no page (Mono cannot record the EMF
' pages the printing code reads), so printing ends after the print dialog.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class Warning
    End Class

    Public Delegate Function CreateStreamCallback(name As String, extension As String, encoding As Encoding, mimeType As String, willSeek As Boolean) As Stream

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class LocalReport
        Private mResource As String
        Friend ResourceAssembly As System.Reflection.Assembly
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)

        ' The definition is read from the assembly that names it.
        Public Property ReportEmbeddedResource As String
            Get
                Return mResource
            End Get
            <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.NoInlining)>
            Set(value As String)
                mResource = value
                ResourceAssembly = System.Reflection.Assembly.GetCallingAssembly()
            End Set
        End Property

        ' Never calls createStream: no pages.
        Public Sub Render(format As String, deviceInfo As String, createStream As CreateStreamCallback, ByRef warnings As Warning())
            warnings = New Warning() {}
        End Sub
    End Class

    Public Class ReportViewer
        Inherits UserControl
        ' Declared for the program's handler; the stand-in never raises it (it has no refresh button).
        Public Event ReportRefresh As CancelEventHandler
        Public ReadOnly Property LocalReport As New LocalReport
        Public Property ShowBackButton As Boolean
        Public Property ShowContextMenu As Boolean
        Public Property ShowCredentialPrompts As Boolean
        Public Property ShowDocumentMapButton As Boolean
        Public Property ShowExportButton As Boolean
        Public Property ShowFindControls As Boolean
        Public Property ShowPageNavigationControls As Boolean
        Public Property ShowParameterPrompts As Boolean
        Public Property ShowProgress As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ShowToolBar As Boolean
        Public ReadOnly Property DisplayMode As DisplayMode

        Private ReadOnly mView As New TextBox With {.Multiline = True, .ReadOnly = True, .BackColor = Drawing.Color.White, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(mView)
        End Sub

        ' Print layout shows the text as a white page with a grey margin around it.
        Public Sub SetDisplayMode(mode As DisplayMode)
            _DisplayMode = mode
            Padding = New Padding(If(mode = DisplayMode.PrintLayout, 20, 0))
            BackColor = Drawing.SystemColors.ControlDark
        End Sub

        Public Sub RefreshReport()
            Dim s As Stream = LocalReport.ResourceAssembly.GetManifestResourceStream(LocalReport.ReportEmbeddedResource)
            If s Is Nothing Then Throw New FileNotFoundException("Report definition not found: " & LocalReport.ReportEmbeddedResource)
            Dim doc As XDocument = XDocument.Load(s)
            Dim dataSetName As String = doc.Descendants().First(Function(x) x.Name.LocalName = "DataSet").@Name
            Dim item As Object = Nothing
            For Each d In LocalReport.DataSources
                If d.Name = dataSetName Then item = If(TypeOf d.Value Is BindingSource, CType(d.Value, BindingSource).Current, d.Value)
            Next
            mView.Lines = (From t In doc.Descendants() Where t.Name.LocalName = "Textbox"
                           Select String.Concat(From v In t.Descendants() Where v.Name.LocalName = "Value" Select Evaluate(v.Value, item))).ToArray()
            mView.Select(0, 0)
        End Sub

        Private Shared Function Evaluate(text As String, item As Object) As String
            Dim m = RegularExpressions.Regex.Match(text, "^=(?:Fields!(\w+)\.Value(?:\((\d+)\))?|Join\(Fields!(\w+)\.Value, *vbCrLf\))$")
            If Not m.Success Then Return text
            Dim p = If(item Is Nothing, Nothing, item.GetType().GetProperty(m.Groups(1).Value & m.Groups(3).Value))
            Dim o As Object = If(p Is Nothing, Nothing, p.GetValue(item, Nothing))
            If o Is Nothing Then Return ""
            If m.Groups(3).Success Then Return String.Join(vbCrLf, CType(o, String()))
            If m.Groups(2).Success Then o = CType(o, Array).GetValue(CInt(m.Groups(2).Value))
            Return If(o, "").ToString()
        End Function
    End Class

End Namespace
