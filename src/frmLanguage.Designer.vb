<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLanguage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLanguage))
        Me.fraLanguage = New System.Windows.Forms.GroupBox
        Me.optLanguage04 = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.optLanguage14 = New System.Windows.Forms.RadioButton
        Me.optLanguage13 = New System.Windows.Forms.RadioButton
        Me.optLanguage06 = New System.Windows.Forms.RadioButton
        Me.optLanguage07 = New System.Windows.Forms.RadioButton
        Me.optLanguage03 = New System.Windows.Forms.RadioButton
        Me.optLanguage00 = New System.Windows.Forms.RadioButton
        Me.optLanguage02 = New System.Windows.Forms.RadioButton
        Me.optLanguage01 = New System.Windows.Forms.RadioButton
        Me.btnCancel = New System.Windows.Forms.Button
        Me.optLanguage12 = New System.Windows.Forms.RadioButton
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.fraLanguage.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraLanguage
        '
        Me.fraLanguage.Controls.Add(Me.optLanguage12)
        Me.fraLanguage.Controls.Add(Me.PictureBox5)
        Me.fraLanguage.Controls.Add(Me.optLanguage04)
        Me.fraLanguage.Controls.Add(Me.PictureBox4)
        Me.fraLanguage.Controls.Add(Me.PictureBox14)
        Me.fraLanguage.Controls.Add(Me.btnOK)
        Me.fraLanguage.Controls.Add(Me.optLanguage14)
        Me.fraLanguage.Controls.Add(Me.PictureBox13)
        Me.fraLanguage.Controls.Add(Me.optLanguage13)
        Me.fraLanguage.Controls.Add(Me.PictureBox6)
        Me.fraLanguage.Controls.Add(Me.optLanguage06)
        Me.fraLanguage.Controls.Add(Me.PictureBox7)
        Me.fraLanguage.Controls.Add(Me.optLanguage07)
        Me.fraLanguage.Controls.Add(Me.optLanguage03)
        Me.fraLanguage.Controls.Add(Me.PictureBox3)
        Me.fraLanguage.Controls.Add(Me.optLanguage00)
        Me.fraLanguage.Controls.Add(Me.optLanguage02)
        Me.fraLanguage.Controls.Add(Me.optLanguage01)
        Me.fraLanguage.Controls.Add(Me.PictureBox2)
        Me.fraLanguage.Controls.Add(Me.PictureBox1)
        Me.fraLanguage.Location = New System.Drawing.Point(12, 12)
        Me.fraLanguage.Name = "fraLanguage"
        Me.fraLanguage.Size = New System.Drawing.Size(402, 256)
        Me.fraLanguage.TabIndex = 0
        Me.fraLanguage.TabStop = False
        '
        'optLanguage04
        '
        Me.optLanguage04.AutoSize = True
        Me.optLanguage04.Location = New System.Drawing.Point(266, 138)
        Me.optLanguage04.Name = "optLanguage04"
        Me.optLanguage04.Size = New System.Drawing.Size(53, 17)
        Me.optLanguage04.TabIndex = 112
        Me.optLanguage04.TabStop = True
        Me.optLanguage04.Text = "Polski"
        Me.optLanguage04.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnOK.Location = New System.Drawing.Point(153, 216)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(99, 25)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'optLanguage14
        '
        Me.optLanguage14.AutoSize = True
        Me.optLanguage14.Location = New System.Drawing.Point(265, 100)
        Me.optLanguage14.Name = "optLanguage14"
        Me.optLanguage14.Size = New System.Drawing.Size(54, 17)
        Me.optLanguage14.TabIndex = 109
        Me.optLanguage14.TabStop = True
        Me.optLanguage14.Text = "Český"
        Me.optLanguage14.UseVisualStyleBackColor = True
        '
        'optLanguage13
        '
        Me.optLanguage13.AutoSize = True
        Me.optLanguage13.Location = New System.Drawing.Point(265, 62)
        Me.optLanguage13.Name = "optLanguage13"
        Me.optLanguage13.Size = New System.Drawing.Size(74, 17)
        Me.optLanguage13.TabIndex = 107
        Me.optLanguage13.TabStop = True
        Me.optLanguage13.Text = "Slovenský"
        Me.optLanguage13.UseVisualStyleBackColor = True
        '
        'optLanguage06
        '
        Me.optLanguage06.AutoSize = True
        Me.optLanguage06.Location = New System.Drawing.Point(265, 24)
        Me.optLanguage06.Name = "optLanguage06"
        Me.optLanguage06.Size = New System.Drawing.Size(65, 17)
        Me.optLanguage06.TabIndex = 105
        Me.optLanguage06.TabStop = True
        Me.optLanguage06.Text = "Română"
        Me.optLanguage06.UseVisualStyleBackColor = True
        '
        'optLanguage07
        '
        Me.optLanguage07.AutoSize = True
        Me.optLanguage07.Location = New System.Drawing.Point(122, 137)
        Me.optLanguage07.Name = "optLanguage07"
        Me.optLanguage07.Size = New System.Drawing.Size(63, 17)
        Me.optLanguage07.TabIndex = 103
        Me.optLanguage07.TabStop = True
        Me.optLanguage07.Text = "Español"
        Me.optLanguage07.UseVisualStyleBackColor = True
        '
        'optLanguage03
        '
        Me.optLanguage03.AutoSize = True
        Me.optLanguage03.Location = New System.Drawing.Point(123, 100)
        Me.optLanguage03.Name = "optLanguage03"
        Me.optLanguage03.Size = New System.Drawing.Size(65, 17)
        Me.optLanguage03.TabIndex = 102
        Me.optLanguage03.TabStop = True
        Me.optLanguage03.Text = "Français"
        Me.optLanguage03.UseVisualStyleBackColor = True
        '
        'optLanguage00
        '
        Me.optLanguage00.AutoSize = True
        Me.optLanguage00.Location = New System.Drawing.Point(8, 220)
        Me.optLanguage00.Name = "optLanguage00"
        Me.optLanguage00.Size = New System.Drawing.Size(59, 17)
        Me.optLanguage00.TabIndex = 100
        Me.optLanguage00.TabStop = True
        Me.optLanguage00.Text = "System"
        Me.optLanguage00.UseVisualStyleBackColor = True
        Me.optLanguage00.Visible = False
        '
        'optLanguage02
        '
        Me.optLanguage02.AutoSize = True
        Me.optLanguage02.Location = New System.Drawing.Point(123, 62)
        Me.optLanguage02.Name = "optLanguage02"
        Me.optLanguage02.Size = New System.Drawing.Size(59, 17)
        Me.optLanguage02.TabIndex = 4
        Me.optLanguage02.TabStop = True
        Me.optLanguage02.Text = "English"
        Me.optLanguage02.UseVisualStyleBackColor = True
        '
        'optLanguage01
        '
        Me.optLanguage01.AutoSize = True
        Me.optLanguage01.Location = New System.Drawing.Point(123, 24)
        Me.optLanguage01.Name = "optLanguage01"
        Me.optLanguage01.Size = New System.Drawing.Size(65, 17)
        Me.optLanguage01.TabIndex = 3
        Me.optLanguage01.TabStop = True
        Me.optLanguage01.Text = "Deutsch"
        Me.optLanguage01.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(128, 736)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(99, 25)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.TabStop = False
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        Me.btnCancel.Visible = False
        '
        'optLanguage12
        '
        Me.optLanguage12.AutoSize = True
        Me.optLanguage12.Location = New System.Drawing.Point(122, 175)
        Me.optLanguage12.Name = "optLanguage12"
        Me.optLanguage12.Size = New System.Drawing.Size(63, 17)
        Me.optLanguage12.TabIndex = 114
        Me.optLanguage12.TabStop = True
        Me.optLanguage12.Text = "Chinese"
        Me.optLanguage12.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.FLG2CHIN
        Me.PictureBox5.Location = New System.Drawing.Point(81, 168)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.TabIndex = 113
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.FLG2POL
        Me.PictureBox4.Location = New System.Drawing.Point(224, 130)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.TabIndex = 111
        Me.PictureBox4.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = My.Resources.Resources.FLGCzech
        Me.PictureBox14.Location = New System.Drawing.Point(224, 92)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox14.TabIndex = 110
        Me.PictureBox14.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = My.Resources.Resources.FLGSlovakian
        Me.PictureBox13.Location = New System.Drawing.Point(224, 54)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox13.TabIndex = 108
        Me.PictureBox13.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.FLG2ROMAN
        Me.PictureBox6.Location = New System.Drawing.Point(224, 16)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox6.TabIndex = 106
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.FLG2SPAIN
        Me.PictureBox7.Location = New System.Drawing.Point(81, 130)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox7.TabIndex = 104
        Me.PictureBox7.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.FLG2FRAN
        Me.PictureBox3.Location = New System.Drawing.Point(81, 92)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.TabIndex = 101
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.FLG2UK
        Me.PictureBox2.Location = New System.Drawing.Point(81, 54)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.FLG2GERM
        Me.PictureBox1.Location = New System.Drawing.Point(81, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'frmLanguage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(426, 279)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.fraLanguage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLanguage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmLanguage"
        Me.fraLanguage.ResumeLayout(False)
        Me.fraLanguage.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraLanguage As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents optLanguage02 As System.Windows.Forms.RadioButton
    Friend WithEvents optLanguage01 As System.Windows.Forms.RadioButton
    Friend WithEvents optLanguage00 As System.Windows.Forms.RadioButton
    Friend WithEvents optLanguage03 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents optLanguage07 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents optLanguage06 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents optLanguage13 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents optLanguage14 As System.Windows.Forms.RadioButton
    Friend WithEvents optLanguage04 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents optLanguage12 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
End Class
