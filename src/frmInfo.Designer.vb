<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfo))
        Me.lblInfo1 = New System.Windows.Forms.Label
        Me.lblInfo2 = New System.Windows.Forms.Label
        Me.lblInfo3 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblInfo4 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.picHonInfo = New System.Windows.Forms.PictureBox
        Me.picESSTitanus = New System.Windows.Forms.PictureBox
        Me.picBOSTitanus = New System.Windows.Forms.PictureBox
        Me.picMELSATIXTitanus = New System.Windows.Forms.PictureBox
        Me.picTitanus = New System.Windows.Forms.PictureBox
        CType(Me.picHonInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picESSTitanus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBOSTitanus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMELSATIXTitanus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTitanus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInfo1
        '
        Me.lblInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo1.Location = New System.Drawing.Point(10, 338)
        Me.lblInfo1.Name = "lblInfo1"
        Me.lblInfo1.Size = New System.Drawing.Size(484, 44)
        Me.lblInfo1.TabIndex = 2
        Me.lblInfo1.Text = "lblInfo1"
        '
        'lblInfo2
        '
        Me.lblInfo2.AutoSize = True
        Me.lblInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo2.Location = New System.Drawing.Point(174, 385)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(55, 15)
        Me.lblInfo2.TabIndex = 3
        Me.lblInfo2.Text = "lblInfo2"
        '
        'lblInfo3
        '
        Me.lblInfo3.AutoSize = True
        Me.lblInfo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo3.Location = New System.Drawing.Point(10, 432)
        Me.lblInfo3.Name = "lblInfo3"
        Me.lblInfo3.Size = New System.Drawing.Size(55, 15)
        Me.lblInfo3.TabIndex = 4
        Me.lblInfo3.Text = "lblInfo3"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(395, 428)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(99, 25)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblInfo4
        '
        Me.lblInfo4.AutoSize = True
        Me.lblInfo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo4.Location = New System.Drawing.Point(10, 408)
        Me.lblInfo4.Name = "lblInfo4"
        Me.lblInfo4.Size = New System.Drawing.Size(55, 15)
        Me.lblInfo4.TabIndex = 6
        Me.lblInfo4.Text = "lblInfo4"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(581, 964)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 25)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 385)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 15)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "TITANUS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(69, 380)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 15)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "®"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(82, 385)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "PipeXpress"
        '
        'picHonInfo
        '
        Me.picHonInfo.Image = My.Resources.Resources.HonInfo
        Me.picHonInfo.Location = New System.Drawing.Point(27, 652)
        Me.picHonInfo.Name = "picHonInfo"
        Me.picHonInfo.Size = New System.Drawing.Size(511, 325)
        Me.picHonInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picHonInfo.TabIndex = 13
        Me.picHonInfo.TabStop = False
        Me.picHonInfo.Visible = False
        '
        'picESSTitanus
        '
        Me.picESSTitanus.Location = New System.Drawing.Point(43, 631)
        Me.picESSTitanus.Name = "picESSTitanus"
        Me.picESSTitanus.Size = New System.Drawing.Size(509, 325)
        Me.picESSTitanus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picESSTitanus.TabIndex = 9
        Me.picESSTitanus.TabStop = False
        Me.picESSTitanus.Visible = False
        '
        'picBOSTitanus
        '
        Me.picBOSTitanus.Location = New System.Drawing.Point(33, 642)
        Me.picBOSTitanus.Name = "picBOSTitanus"
        Me.picBOSTitanus.Size = New System.Drawing.Size(509, 325)
        Me.picBOSTitanus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBOSTitanus.TabIndex = 8
        Me.picBOSTitanus.TabStop = False
        Me.picBOSTitanus.Visible = False
        '
        'picMELSATIXTitanus
        '
        Me.picMELSATIXTitanus.Image = My.Resources.Resources.WAGTitanus2
        Me.picMELSATIXTitanus.Location = New System.Drawing.Point(13, 664)
        Me.picMELSATIXTitanus.Name = "picMELSATIXTitanus"
        Me.picMELSATIXTitanus.Size = New System.Drawing.Size(509, 325)
        Me.picMELSATIXTitanus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picMELSATIXTitanus.TabIndex = 1
        Me.picMELSATIXTitanus.TabStop = False
        Me.picMELSATIXTitanus.Visible = False
        '
        'picTitanus
        '
        Me.picTitanus.Location = New System.Drawing.Point(-1, -1)
        Me.picTitanus.Name = "picTitanus"
        Me.picTitanus.Size = New System.Drawing.Size(509, 325)
        Me.picTitanus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTitanus.TabIndex = 0
        Me.picTitanus.TabStop = False
        '
        'frmInfo
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(503, 464)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picESSTitanus)
        Me.Controls.Add(Me.picBOSTitanus)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblInfo4)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblInfo3)
        Me.Controls.Add(Me.lblInfo2)
        Me.Controls.Add(Me.lblInfo1)
        Me.Controls.Add(Me.picTitanus)
        Me.Controls.Add(Me.picHonInfo)
        Me.Controls.Add(Me.picMELSATIXTitanus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmInfo"
        CType(Me.picHonInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picESSTitanus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBOSTitanus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMELSATIXTitanus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTitanus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picTitanus As System.Windows.Forms.PictureBox
    Friend WithEvents picMELSATIXTitanus As System.Windows.Forms.PictureBox
    Friend WithEvents lblInfo1 As System.Windows.Forms.Label
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents lblInfo3 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblInfo4 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents picBOSTitanus As System.Windows.Forms.PictureBox
    Friend WithEvents picESSTitanus As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents picHonInfo As System.Windows.Forms.PictureBox
End Class
