Public Class frmDiameter

    ' Diameter labels, pipe 1 to 8 by hole 1 to 18 (A to R).
    Private mlblValue(7, 17) As Label

    Public Sub New()

        InitializeComponent()

        ' Placed by the column and row titles, which the form has already scaled to its font.
        Dim lblPipe() As Label = {lblPipe01, lblPipe02, lblPipe03, lblPipe04, lblPipe05, lblPipe06, lblPipe07, lblPipe08}
        Dim lblHoles() As Label = {lblHolesA, lblHolesB, lblHolesC, lblHolesD, lblHolesE, lblHolesF, lblHolesG, lblHolesH, lblHolesI, _
                                   lblHolesJ, lblHolesK, lblHolesL, lblHolesM, lblHolesN, lblHolesO, lblHolesP, lblHolesQ, lblHolesR}

        For intPipe As Integer = 0 To 7
            For intHole As Integer = 0 To 17
                mlblValue(intPipe, intHole) = New Label
                mlblValue(intPipe, intHole).SetBounds(lblPipe(intPipe).Left, lblHoles(intHole).Top, lblPipe(intPipe).Width, lblHoles(intHole).Height)
                mlblValue(intPipe, intHole).TextAlign = Drawing.ContentAlignment.MiddleCenter
                fraDiameter.Controls.Add(mlblValue(intPipe, intHole))
            Next
        Next

    End Sub

    ''' <summary>
    ''' Fills the summary, the diameters of frmMain (one decimal, empty where 0) and the note,
    ''' which is shown with Tag 1 only for an asymmetric layout. Returns False when no diameter is
    ''' above 0.
    ''' </summary>
    Friend Function PrepareForm(ByVal strDevice As String, ByVal intSumOfHoles As Integer, ByVal blnAsymmetric As Boolean) As Boolean

        Dim sngDiameter()() As Single = {frmMain.gsngDiameterPipe01, frmMain.gsngDiameterPipe02, frmMain.gsngDiameterPipe03, frmMain.gsngDiameterPipe04, _
                                         frmMain.gsngDiameterPipe05, frmMain.gsngDiameterPipe06, frmMain.gsngDiameterPipe07, frmMain.gsngDiameterPipe08}
        Dim blnFound As Boolean = False

        Me.Text = frmMain.gAppName
        lblSummary.Text = strDevice & ", " & intSumOfHoles & " holes, " & frmMain.GetName_PipeForm(frmMain.gintPipeForm) & ", " & _
                          If(blnAsymmetric, "asymmetric", "symmetric")

        For intPipe As Integer = 0 To 7
            For intHole As Integer = 0 To 17
                mlblValue(intPipe, intHole).Text = ""
                If sngDiameter(intPipe)(intHole) > 0 Then
                    mlblValue(intPipe, intHole).Text = Format(sngDiameter(intPipe)(intHole), "0.0")
                    blnFound = True
                End If
            Next
        Next

        lblNoteValue.Text = intSumOfHoles
        fraNote.Visible = blnAsymmetric
        fraNote.Tag = If(blnAsymmetric, 1, 0)

        Return blnFound

    End Function

End Class
