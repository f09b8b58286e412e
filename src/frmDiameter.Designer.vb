<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiameter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.fraSummary = New System.Windows.Forms.GroupBox
        Me.fraDiameter = New System.Windows.Forms.GroupBox
        Me.fraNote = New System.Windows.Forms.GroupBox
        Me.lblSummary = New System.Windows.Forms.Label
        Me.lblPipe01 = New System.Windows.Forms.Label
        Me.lblPipe02 = New System.Windows.Forms.Label
        Me.lblPipe03 = New System.Windows.Forms.Label
        Me.lblPipe04 = New System.Windows.Forms.Label
        Me.lblPipe05 = New System.Windows.Forms.Label
        Me.lblPipe06 = New System.Windows.Forms.Label
        Me.lblPipe07 = New System.Windows.Forms.Label
        Me.lblPipe08 = New System.Windows.Forms.Label
        Me.lblHolesA = New System.Windows.Forms.Label
        Me.lblHolesB = New System.Windows.Forms.Label
        Me.lblHolesC = New System.Windows.Forms.Label
        Me.lblHolesD = New System.Windows.Forms.Label
        Me.lblHolesE = New System.Windows.Forms.Label
        Me.lblHolesF = New System.Windows.Forms.Label
        Me.lblHolesG = New System.Windows.Forms.Label
        Me.lblHolesH = New System.Windows.Forms.Label
        Me.lblHolesI = New System.Windows.Forms.Label
        Me.lblHolesJ = New System.Windows.Forms.Label
        Me.lblHolesK = New System.Windows.Forms.Label
        Me.lblHolesL = New System.Windows.Forms.Label
        Me.lblHolesM = New System.Windows.Forms.Label
        Me.lblHolesN = New System.Windows.Forms.Label
        Me.lblHolesO = New System.Windows.Forms.Label
        Me.lblHolesP = New System.Windows.Forms.Label
        Me.lblHolesQ = New System.Windows.Forms.Label
        Me.lblHolesR = New System.Windows.Forms.Label
        Me.lblNote = New System.Windows.Forms.Label
        Me.lblNoteValue = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.fraSummary.SuspendLayout()
        Me.fraDiameter.SuspendLayout()
        Me.fraNote.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraSummary
        '
        Me.fraSummary.Controls.Add(Me.lblSummary)
        Me.fraSummary.Location = New System.Drawing.Point(12, 12)
        Me.fraSummary.Name = "fraSummary"
        Me.fraSummary.Size = New System.Drawing.Size(490, 48)
        Me.fraSummary.TabIndex = 0
        Me.fraSummary.TabStop = False
        Me.fraSummary.Text = "Summary"
        '
        'lblSummary
        '
        Me.lblSummary.Location = New System.Drawing.Point(10, 20)
        Me.lblSummary.Name = "lblSummary"
        Me.lblSummary.Size = New System.Drawing.Size(470, 18)
        Me.lblSummary.Text = "lblSummary"
        '
        'fraDiameter
        '
        Me.fraDiameter.Controls.Add(Me.lblPipe01)
        Me.fraDiameter.Controls.Add(Me.lblPipe02)
        Me.fraDiameter.Controls.Add(Me.lblPipe03)
        Me.fraDiameter.Controls.Add(Me.lblPipe04)
        Me.fraDiameter.Controls.Add(Me.lblPipe05)
        Me.fraDiameter.Controls.Add(Me.lblPipe06)
        Me.fraDiameter.Controls.Add(Me.lblPipe07)
        Me.fraDiameter.Controls.Add(Me.lblPipe08)
        Me.fraDiameter.Controls.Add(Me.lblHolesA)
        Me.fraDiameter.Controls.Add(Me.lblHolesB)
        Me.fraDiameter.Controls.Add(Me.lblHolesC)
        Me.fraDiameter.Controls.Add(Me.lblHolesD)
        Me.fraDiameter.Controls.Add(Me.lblHolesE)
        Me.fraDiameter.Controls.Add(Me.lblHolesF)
        Me.fraDiameter.Controls.Add(Me.lblHolesG)
        Me.fraDiameter.Controls.Add(Me.lblHolesH)
        Me.fraDiameter.Controls.Add(Me.lblHolesI)
        Me.fraDiameter.Controls.Add(Me.lblHolesJ)
        Me.fraDiameter.Controls.Add(Me.lblHolesK)
        Me.fraDiameter.Controls.Add(Me.lblHolesL)
        Me.fraDiameter.Controls.Add(Me.lblHolesM)
        Me.fraDiameter.Controls.Add(Me.lblHolesN)
        Me.fraDiameter.Controls.Add(Me.lblHolesO)
        Me.fraDiameter.Controls.Add(Me.lblHolesP)
        Me.fraDiameter.Controls.Add(Me.lblHolesQ)
        Me.fraDiameter.Controls.Add(Me.lblHolesR)
        Me.fraDiameter.Location = New System.Drawing.Point(12, 66)
        Me.fraDiameter.Name = "fraDiameter"
        Me.fraDiameter.Size = New System.Drawing.Size(490, 372)
        Me.fraDiameter.TabIndex = 1
        Me.fraDiameter.TabStop = False
        Me.fraDiameter.Text = "Hole diameters in mm"
        '
        'lblPipe01
        '
        Me.lblPipe01.Location = New System.Drawing.Point(40, 18)
        Me.lblPipe01.Name = "lblPipe01"
        Me.lblPipe01.Size = New System.Drawing.Size(55, 18)
        Me.lblPipe01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPipe01.Text = "Pipe 1"
        '
        'lblPipe02
        '
        Me.lblPipe02.Location = New System.Drawing.Point(95, 18)
        Me.lblPipe02.Name = "lblPipe02"
        Me.lblPipe02.Size = New System.Drawing.Size(55, 18)
        Me.lblPipe02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPipe02.Text = "Pipe 2"
        '
        'lblPipe03
        '
        Me.lblPipe03.Location = New System.Drawing.Point(150, 18)
        Me.lblPipe03.Name = "lblPipe03"
        Me.lblPipe03.Size = New System.Drawing.Size(55, 18)
        Me.lblPipe03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPipe03.Text = "Pipe 3"
        '
        'lblPipe04
        '
        Me.lblPipe04.Location = New System.Drawing.Point(205, 18)
        Me.lblPipe04.Name = "lblPipe04"
        Me.lblPipe04.Size = New System.Drawing.Size(55, 18)
        Me.lblPipe04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPipe04.Text = "Pipe 4"
        '
        'lblPipe05
        '
        Me.lblPipe05.Location = New System.Drawing.Point(260, 18)
        Me.lblPipe05.Name = "lblPipe05"
        Me.lblPipe05.Size = New System.Drawing.Size(55, 18)
        Me.lblPipe05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPipe05.Text = "Pipe 5"
        '
        'lblPipe06
        '
        Me.lblPipe06.Location = New System.Drawing.Point(315, 18)
        Me.lblPipe06.Name = "lblPipe06"
        Me.lblPipe06.Size = New System.Drawing.Size(55, 18)
        Me.lblPipe06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPipe06.Text = "Pipe 6"
        '
        'lblPipe07
        '
        Me.lblPipe07.Location = New System.Drawing.Point(370, 18)
        Me.lblPipe07.Name = "lblPipe07"
        Me.lblPipe07.Size = New System.Drawing.Size(55, 18)
        Me.lblPipe07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPipe07.Text = "Pipe 7"
        '
        'lblPipe08
        '
        Me.lblPipe08.Location = New System.Drawing.Point(425, 18)
        Me.lblPipe08.Name = "lblPipe08"
        Me.lblPipe08.Size = New System.Drawing.Size(55, 18)
        Me.lblPipe08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPipe08.Text = "Pipe 8"
        '
        'lblHolesA
        '
        Me.lblHolesA.Location = New System.Drawing.Point(10, 38)
        Me.lblHolesA.Name = "lblHolesA"
        Me.lblHolesA.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesA.Text = "A"
        '
        'lblHolesB
        '
        Me.lblHolesB.Location = New System.Drawing.Point(10, 56)
        Me.lblHolesB.Name = "lblHolesB"
        Me.lblHolesB.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesB.Text = "B"
        '
        'lblHolesC
        '
        Me.lblHolesC.Location = New System.Drawing.Point(10, 74)
        Me.lblHolesC.Name = "lblHolesC"
        Me.lblHolesC.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesC.Text = "C"
        '
        'lblHolesD
        '
        Me.lblHolesD.Location = New System.Drawing.Point(10, 92)
        Me.lblHolesD.Name = "lblHolesD"
        Me.lblHolesD.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesD.Text = "D"
        '
        'lblHolesE
        '
        Me.lblHolesE.Location = New System.Drawing.Point(10, 110)
        Me.lblHolesE.Name = "lblHolesE"
        Me.lblHolesE.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesE.Text = "E"
        '
        'lblHolesF
        '
        Me.lblHolesF.Location = New System.Drawing.Point(10, 128)
        Me.lblHolesF.Name = "lblHolesF"
        Me.lblHolesF.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesF.Text = "F"
        '
        'lblHolesG
        '
        Me.lblHolesG.Location = New System.Drawing.Point(10, 146)
        Me.lblHolesG.Name = "lblHolesG"
        Me.lblHolesG.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesG.Text = "G"
        '
        'lblHolesH
        '
        Me.lblHolesH.Location = New System.Drawing.Point(10, 164)
        Me.lblHolesH.Name = "lblHolesH"
        Me.lblHolesH.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesH.Text = "H"
        '
        'lblHolesI
        '
        Me.lblHolesI.Location = New System.Drawing.Point(10, 182)
        Me.lblHolesI.Name = "lblHolesI"
        Me.lblHolesI.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesI.Text = "I"
        '
        'lblHolesJ
        '
        Me.lblHolesJ.Location = New System.Drawing.Point(10, 200)
        Me.lblHolesJ.Name = "lblHolesJ"
        Me.lblHolesJ.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesJ.Text = "J"
        '
        'lblHolesK
        '
        Me.lblHolesK.Location = New System.Drawing.Point(10, 218)
        Me.lblHolesK.Name = "lblHolesK"
        Me.lblHolesK.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesK.Text = "K"
        '
        'lblHolesL
        '
        Me.lblHolesL.Location = New System.Drawing.Point(10, 236)
        Me.lblHolesL.Name = "lblHolesL"
        Me.lblHolesL.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesL.Text = "L"
        '
        'lblHolesM
        '
        Me.lblHolesM.Location = New System.Drawing.Point(10, 254)
        Me.lblHolesM.Name = "lblHolesM"
        Me.lblHolesM.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesM.Text = "M"
        '
        'lblHolesN
        '
        Me.lblHolesN.Location = New System.Drawing.Point(10, 272)
        Me.lblHolesN.Name = "lblHolesN"
        Me.lblHolesN.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesN.Text = "N"
        '
        'lblHolesO
        '
        Me.lblHolesO.Location = New System.Drawing.Point(10, 290)
        Me.lblHolesO.Name = "lblHolesO"
        Me.lblHolesO.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesO.Text = "O"
        '
        'lblHolesP
        '
        Me.lblHolesP.Location = New System.Drawing.Point(10, 308)
        Me.lblHolesP.Name = "lblHolesP"
        Me.lblHolesP.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesP.Text = "P"
        '
        'lblHolesQ
        '
        Me.lblHolesQ.Location = New System.Drawing.Point(10, 326)
        Me.lblHolesQ.Name = "lblHolesQ"
        Me.lblHolesQ.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesQ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesQ.Text = "Q"
        '
        'lblHolesR
        '
        Me.lblHolesR.Location = New System.Drawing.Point(10, 344)
        Me.lblHolesR.Name = "lblHolesR"
        Me.lblHolesR.Size = New System.Drawing.Size(30, 18)
        Me.lblHolesR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHolesR.Text = "R"
        '
        'fraNote
        '
        Me.fraNote.Controls.Add(Me.lblNote)
        Me.fraNote.Controls.Add(Me.lblNoteValue)
        Me.fraNote.Location = New System.Drawing.Point(12, 446)
        Me.fraNote.Name = "fraNote"
        Me.fraNote.Size = New System.Drawing.Size(490, 48)
        Me.fraNote.TabIndex = 2
        Me.fraNote.Tag = "0"
        Me.fraNote.TabStop = False
        Me.fraNote.Visible = False
        Me.fraNote.Text = "Note"
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(10, 20)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(380, 18)
        Me.lblNote.Text = "The branches have different numbers of holes. Sum of holes:"
        '
        'lblNoteValue
        '
        Me.lblNoteValue.Location = New System.Drawing.Point(390, 20)
        Me.lblNoteValue.Name = "lblNoteValue"
        Me.lblNoteValue.Size = New System.Drawing.Size(90, 18)
        Me.lblNoteValue.Text = "lblNoteValue"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(403, 504)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(99, 25)
        Me.btnClose.TabIndex = 3
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnClose.Text = "Close"
        '
        'frmDiameter
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(514, 541)
        Me.Controls.Add(Me.fraSummary)
        Me.Controls.Add(Me.fraDiameter)
        Me.Controls.Add(Me.fraNote)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDiameter"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmDiameter"
        Me.fraSummary.ResumeLayout(False)
        Me.fraDiameter.ResumeLayout(False)
        Me.fraNote.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraSummary As System.Windows.Forms.GroupBox
    Friend WithEvents fraDiameter As System.Windows.Forms.GroupBox
    Friend WithEvents fraNote As System.Windows.Forms.GroupBox
    Friend WithEvents lblSummary As System.Windows.Forms.Label
    Friend WithEvents lblPipe01 As System.Windows.Forms.Label
    Friend WithEvents lblPipe02 As System.Windows.Forms.Label
    Friend WithEvents lblPipe03 As System.Windows.Forms.Label
    Friend WithEvents lblPipe04 As System.Windows.Forms.Label
    Friend WithEvents lblPipe05 As System.Windows.Forms.Label
    Friend WithEvents lblPipe06 As System.Windows.Forms.Label
    Friend WithEvents lblPipe07 As System.Windows.Forms.Label
    Friend WithEvents lblPipe08 As System.Windows.Forms.Label
    Friend WithEvents lblHolesA As System.Windows.Forms.Label
    Friend WithEvents lblHolesB As System.Windows.Forms.Label
    Friend WithEvents lblHolesC As System.Windows.Forms.Label
    Friend WithEvents lblHolesD As System.Windows.Forms.Label
    Friend WithEvents lblHolesE As System.Windows.Forms.Label
    Friend WithEvents lblHolesF As System.Windows.Forms.Label
    Friend WithEvents lblHolesG As System.Windows.Forms.Label
    Friend WithEvents lblHolesH As System.Windows.Forms.Label
    Friend WithEvents lblHolesI As System.Windows.Forms.Label
    Friend WithEvents lblHolesJ As System.Windows.Forms.Label
    Friend WithEvents lblHolesK As System.Windows.Forms.Label
    Friend WithEvents lblHolesL As System.Windows.Forms.Label
    Friend WithEvents lblHolesM As System.Windows.Forms.Label
    Friend WithEvents lblHolesN As System.Windows.Forms.Label
    Friend WithEvents lblHolesO As System.Windows.Forms.Label
    Friend WithEvents lblHolesP As System.Windows.Forms.Label
    Friend WithEvents lblHolesQ As System.Windows.Forms.Label
    Friend WithEvents lblHolesR As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblNoteValue As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
