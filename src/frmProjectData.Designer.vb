<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProjectData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProjectData))
        Me.fraProjectData = New System.Windows.Forms.GroupBox
        Me.lblDetectorGroup = New System.Windows.Forms.Label
        Me.lblLocation = New System.Windows.Forms.Label
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.txtAddress3 = New System.Windows.Forms.TextBox
        Me.lblCompany = New System.Windows.Forms.Label
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.lblSupervisor = New System.Windows.Forms.Label
        Me.txtSupervisor = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtProjectName = New System.Windows.Forms.TextBox
        Me.lblProjectName = New System.Windows.Forms.Label
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.fraPageSettings = New System.Windows.Forms.GroupBox
        Me.cboNumOfZeroLines = New System.Windows.Forms.ComboBox
        Me.lblNumOfZeroLines = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.fraProjectData.SuspendLayout()
        Me.fraPageSettings.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraProjectData
        '
        Me.fraProjectData.AccessibleDescription = Nothing
        Me.fraProjectData.AccessibleName = Nothing
        resources.ApplyResources(Me.fraProjectData, "fraProjectData")
        Me.fraProjectData.BackgroundImage = Nothing
        Me.fraProjectData.Controls.Add(Me.lblDetectorGroup)
        Me.fraProjectData.Controls.Add(Me.lblLocation)
        Me.fraProjectData.Controls.Add(Me.txtLocation)
        Me.fraProjectData.Controls.Add(Me.txtAddress3)
        Me.fraProjectData.Controls.Add(Me.lblCompany)
        Me.fraProjectData.Controls.Add(Me.txtCompany)
        Me.fraProjectData.Controls.Add(Me.txtAddress2)
        Me.fraProjectData.Controls.Add(Me.lblSupervisor)
        Me.fraProjectData.Controls.Add(Me.txtSupervisor)
        Me.fraProjectData.Controls.Add(Me.lblAddress)
        Me.fraProjectData.Controls.Add(Me.txtProjectName)
        Me.fraProjectData.Controls.Add(Me.lblProjectName)
        Me.fraProjectData.Controls.Add(Me.txtAddress1)
        Me.fraProjectData.Font = Nothing
        Me.fraProjectData.Name = "fraProjectData"
        Me.fraProjectData.TabStop = False
        '
        'lblDetectorGroup
        '
        Me.lblDetectorGroup.AccessibleDescription = Nothing
        Me.lblDetectorGroup.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDetectorGroup, "lblDetectorGroup")
        Me.lblDetectorGroup.Font = Nothing
        Me.lblDetectorGroup.Name = "lblDetectorGroup"
        '
        'lblLocation
        '
        Me.lblLocation.AccessibleDescription = Nothing
        Me.lblLocation.AccessibleName = Nothing
        resources.ApplyResources(Me.lblLocation, "lblLocation")
        Me.lblLocation.Font = Nothing
        Me.lblLocation.Name = "lblLocation"
        '
        'txtLocation
        '
        Me.txtLocation.AccessibleDescription = Nothing
        Me.txtLocation.AccessibleName = Nothing
        resources.ApplyResources(Me.txtLocation, "txtLocation")
        Me.txtLocation.BackgroundImage = Nothing
        Me.txtLocation.Font = Nothing
        Me.txtLocation.Name = "txtLocation"
        '
        'txtAddress3
        '
        Me.txtAddress3.AccessibleDescription = Nothing
        Me.txtAddress3.AccessibleName = Nothing
        resources.ApplyResources(Me.txtAddress3, "txtAddress3")
        Me.txtAddress3.BackgroundImage = Nothing
        Me.txtAddress3.Font = Nothing
        Me.txtAddress3.Name = "txtAddress3"
        '
        'lblCompany
        '
        Me.lblCompany.AccessibleDescription = Nothing
        Me.lblCompany.AccessibleName = Nothing
        resources.ApplyResources(Me.lblCompany, "lblCompany")
        Me.lblCompany.Font = Nothing
        Me.lblCompany.Name = "lblCompany"
        '
        'txtCompany
        '
        Me.txtCompany.AccessibleDescription = Nothing
        Me.txtCompany.AccessibleName = Nothing
        resources.ApplyResources(Me.txtCompany, "txtCompany")
        Me.txtCompany.BackgroundImage = Nothing
        Me.txtCompany.Font = Nothing
        Me.txtCompany.Name = "txtCompany"
        '
        'txtAddress2
        '
        Me.txtAddress2.AccessibleDescription = Nothing
        Me.txtAddress2.AccessibleName = Nothing
        resources.ApplyResources(Me.txtAddress2, "txtAddress2")
        Me.txtAddress2.BackgroundImage = Nothing
        Me.txtAddress2.Font = Nothing
        Me.txtAddress2.Name = "txtAddress2"
        '
        'lblSupervisor
        '
        Me.lblSupervisor.AccessibleDescription = Nothing
        Me.lblSupervisor.AccessibleName = Nothing
        resources.ApplyResources(Me.lblSupervisor, "lblSupervisor")
        Me.lblSupervisor.Font = Nothing
        Me.lblSupervisor.Name = "lblSupervisor"
        '
        'txtSupervisor
        '
        Me.txtSupervisor.AccessibleDescription = Nothing
        Me.txtSupervisor.AccessibleName = Nothing
        resources.ApplyResources(Me.txtSupervisor, "txtSupervisor")
        Me.txtSupervisor.BackgroundImage = Nothing
        Me.txtSupervisor.Font = Nothing
        Me.txtSupervisor.Name = "txtSupervisor"
        '
        'lblAddress
        '
        Me.lblAddress.AccessibleDescription = Nothing
        Me.lblAddress.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAddress, "lblAddress")
        Me.lblAddress.Font = Nothing
        Me.lblAddress.Name = "lblAddress"
        '
        'txtProjectName
        '
        Me.txtProjectName.AccessibleDescription = Nothing
        Me.txtProjectName.AccessibleName = Nothing
        resources.ApplyResources(Me.txtProjectName, "txtProjectName")
        Me.txtProjectName.BackgroundImage = Nothing
        Me.txtProjectName.Font = Nothing
        Me.txtProjectName.Name = "txtProjectName"
        '
        'lblProjectName
        '
        Me.lblProjectName.AccessibleDescription = Nothing
        Me.lblProjectName.AccessibleName = Nothing
        resources.ApplyResources(Me.lblProjectName, "lblProjectName")
        Me.lblProjectName.Font = Nothing
        Me.lblProjectName.Name = "lblProjectName"
        '
        'txtAddress1
        '
        Me.txtAddress1.AccessibleDescription = Nothing
        Me.txtAddress1.AccessibleName = Nothing
        resources.ApplyResources(Me.txtAddress1, "txtAddress1")
        Me.txtAddress1.BackgroundImage = Nothing
        Me.txtAddress1.Font = Nothing
        Me.txtAddress1.Name = "txtAddress1"
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = Nothing
        Me.btnOK.AccessibleName = Nothing
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.BackgroundImage = Nothing
        Me.btnOK.Font = Nothing
        Me.btnOK.Name = "btnOK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = Nothing
        Me.btnCancel.AccessibleName = Nothing
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.BackgroundImage = Nothing
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = Nothing
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'fraPageSettings
        '
        Me.fraPageSettings.AccessibleDescription = Nothing
        Me.fraPageSettings.AccessibleName = Nothing
        resources.ApplyResources(Me.fraPageSettings, "fraPageSettings")
        Me.fraPageSettings.BackgroundImage = Nothing
        Me.fraPageSettings.Controls.Add(Me.cboNumOfZeroLines)
        Me.fraPageSettings.Controls.Add(Me.lblNumOfZeroLines)
        Me.fraPageSettings.Font = Nothing
        Me.fraPageSettings.Name = "fraPageSettings"
        Me.fraPageSettings.TabStop = False
        '
        'cboNumOfZeroLines
        '
        Me.cboNumOfZeroLines.AccessibleDescription = Nothing
        Me.cboNumOfZeroLines.AccessibleName = Nothing
        resources.ApplyResources(Me.cboNumOfZeroLines, "cboNumOfZeroLines")
        Me.cboNumOfZeroLines.BackgroundImage = Nothing
        Me.cboNumOfZeroLines.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNumOfZeroLines.Font = Nothing
        Me.cboNumOfZeroLines.FormattingEnabled = True
        Me.cboNumOfZeroLines.Name = "cboNumOfZeroLines"
        '
        'lblNumOfZeroLines
        '
        Me.lblNumOfZeroLines.AccessibleDescription = Nothing
        Me.lblNumOfZeroLines.AccessibleName = Nothing
        resources.ApplyResources(Me.lblNumOfZeroLines, "lblNumOfZeroLines")
        Me.lblNumOfZeroLines.Font = Nothing
        Me.lblNumOfZeroLines.Name = "lblNumOfZeroLines"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'SaveFileDialog1
        '
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AccessibleDescription = Nothing
        Me.ToolStrip1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.BackgroundImage = Nothing
        Me.ToolStrip1.Font = Nothing
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AccessibleDescription = Nothing
        Me.ToolStripButton1.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.BackgroundImage = Nothing
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.openHS
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AccessibleDescription = Nothing
        Me.ToolStripButton2.AccessibleName = Nothing
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.BackgroundImage = Nothing
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = My.Resources.Resources.saveHS
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'frmProjectData
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.fraPageSettings)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.fraProjectData)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProjectData"
        Me.fraProjectData.ResumeLayout(False)
        Me.fraProjectData.PerformLayout()
        Me.fraPageSettings.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraProjectData As System.Windows.Forms.GroupBox
    Friend WithEvents lblSupervisor As System.Windows.Forms.Label
    Friend WithEvents txtSupervisor As System.Windows.Forms.TextBox
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents lblProjectName As System.Windows.Forms.Label
    Friend WithEvents txtProjectName As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents fraPageSettings As System.Windows.Forms.GroupBox
    Friend WithEvents lblNumOfZeroLines As System.Windows.Forms.Label
    Friend WithEvents cboNumOfZeroLines As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblDetectorGroup As System.Windows.Forms.Label
End Class
