<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLimits
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLimits))
        Me.fraLimits = New System.Windows.Forms.GroupBox
        Me.lblMinDistanceTMS = New System.Windows.Forms.Label
        Me.lblMaxDistanceValue = New System.Windows.Forms.Label
        Me.lblMaxDistance = New System.Windows.Forms.Label
        Me.lblMinDistanceValue = New System.Windows.Forms.Label
        Me.lblMinDistance = New System.Windows.Forms.Label
        Me.lblMaxDistanceBRARANIXValue = New System.Windows.Forms.Label
        Me.lblMaxDistanceBRARANIX = New System.Windows.Forms.Label
        Me.lblMinDistanceBRARANIXValue = New System.Windows.Forms.Label
        Me.lblMinDistanceBRARANIX = New System.Windows.Forms.Label
        Me.fraRemarks = New System.Windows.Forms.GroupBox
        Me.lblRemark_SamplingHose = New System.Windows.Forms.Label
        Me.lblRemarkSecondPipe = New System.Windows.Forms.Label
        Me.lblRemarkT = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.picInfo = New System.Windows.Forms.PictureBox
        Me.fraLimits.SuspendLayout()
        Me.fraRemarks.SuspendLayout()
        CType(Me.picInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraLimits
        '
        Me.fraLimits.AccessibleDescription = Nothing
        Me.fraLimits.AccessibleName = Nothing
        resources.ApplyResources(Me.fraLimits, "fraLimits")
        Me.fraLimits.BackgroundImage = Nothing
        Me.fraLimits.Controls.Add(Me.lblMinDistanceTMS)
        Me.fraLimits.Controls.Add(Me.lblMaxDistanceValue)
        Me.fraLimits.Controls.Add(Me.lblMaxDistance)
        Me.fraLimits.Controls.Add(Me.lblMinDistanceValue)
        Me.fraLimits.Controls.Add(Me.lblMinDistance)
        Me.fraLimits.Font = Nothing
        Me.fraLimits.Name = "fraLimits"
        Me.fraLimits.TabStop = False
        '
        'lblMinDistanceTMS
        '
        Me.lblMinDistanceTMS.AccessibleDescription = Nothing
        Me.lblMinDistanceTMS.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMinDistanceTMS, "lblMinDistanceTMS")
        Me.lblMinDistanceTMS.Font = Nothing
        Me.lblMinDistanceTMS.Name = "lblMinDistanceTMS"
        Me.lblMinDistanceTMS.Tag = "0"
        '
        'lblMaxDistanceValue
        '
        Me.lblMaxDistanceValue.AccessibleDescription = Nothing
        Me.lblMaxDistanceValue.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMaxDistanceValue, "lblMaxDistanceValue")
        Me.lblMaxDistanceValue.Font = Nothing
        Me.lblMaxDistanceValue.Name = "lblMaxDistanceValue"
        '
        'lblMaxDistance
        '
        Me.lblMaxDistance.AccessibleDescription = Nothing
        Me.lblMaxDistance.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMaxDistance, "lblMaxDistance")
        Me.lblMaxDistance.Font = Nothing
        Me.lblMaxDistance.Name = "lblMaxDistance"
        '
        'lblMinDistanceValue
        '
        Me.lblMinDistanceValue.AccessibleDescription = Nothing
        Me.lblMinDistanceValue.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMinDistanceValue, "lblMinDistanceValue")
        Me.lblMinDistanceValue.Font = Nothing
        Me.lblMinDistanceValue.Name = "lblMinDistanceValue"
        '
        'lblMinDistance
        '
        Me.lblMinDistance.AccessibleDescription = Nothing
        Me.lblMinDistance.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMinDistance, "lblMinDistance")
        Me.lblMinDistance.Font = Nothing
        Me.lblMinDistance.Name = "lblMinDistance"
        Me.lblMinDistance.Tag = "1"
        '
        'lblMaxDistanceBRARANIXValue
        '
        Me.lblMaxDistanceBRARANIXValue.AccessibleDescription = Nothing
        Me.lblMaxDistanceBRARANIXValue.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMaxDistanceBRARANIXValue, "lblMaxDistanceBRARANIXValue")
        Me.lblMaxDistanceBRARANIXValue.Font = Nothing
        Me.lblMaxDistanceBRARANIXValue.Name = "lblMaxDistanceBRARANIXValue"
        '
        'lblMaxDistanceBRARANIX
        '
        Me.lblMaxDistanceBRARANIX.AccessibleDescription = Nothing
        Me.lblMaxDistanceBRARANIX.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMaxDistanceBRARANIX, "lblMaxDistanceBRARANIX")
        Me.lblMaxDistanceBRARANIX.Font = Nothing
        Me.lblMaxDistanceBRARANIX.Name = "lblMaxDistanceBRARANIX"
        '
        'lblMinDistanceBRARANIXValue
        '
        Me.lblMinDistanceBRARANIXValue.AccessibleDescription = Nothing
        Me.lblMinDistanceBRARANIXValue.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMinDistanceBRARANIXValue, "lblMinDistanceBRARANIXValue")
        Me.lblMinDistanceBRARANIXValue.Font = Nothing
        Me.lblMinDistanceBRARANIXValue.Name = "lblMinDistanceBRARANIXValue"
        '
        'lblMinDistanceBRARANIX
        '
        Me.lblMinDistanceBRARANIX.AccessibleDescription = Nothing
        Me.lblMinDistanceBRARANIX.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMinDistanceBRARANIX, "lblMinDistanceBRARANIX")
        Me.lblMinDistanceBRARANIX.Font = Nothing
        Me.lblMinDistanceBRARANIX.Name = "lblMinDistanceBRARANIX"
        '
        'fraRemarks
        '
        Me.fraRemarks.AccessibleDescription = Nothing
        Me.fraRemarks.AccessibleName = Nothing
        resources.ApplyResources(Me.fraRemarks, "fraRemarks")
        Me.fraRemarks.BackgroundImage = Nothing
        Me.fraRemarks.Controls.Add(Me.lblRemark_SamplingHose)
        Me.fraRemarks.Controls.Add(Me.lblRemarkSecondPipe)
        Me.fraRemarks.Controls.Add(Me.lblRemarkT)
        Me.fraRemarks.Font = Nothing
        Me.fraRemarks.Name = "fraRemarks"
        Me.fraRemarks.TabStop = False
        '
        'lblRemark_SamplingHose
        '
        Me.lblRemark_SamplingHose.AccessibleDescription = Nothing
        Me.lblRemark_SamplingHose.AccessibleName = Nothing
        resources.ApplyResources(Me.lblRemark_SamplingHose, "lblRemark_SamplingHose")
        Me.lblRemark_SamplingHose.Font = Nothing
        Me.lblRemark_SamplingHose.Name = "lblRemark_SamplingHose"
        '
        'lblRemarkSecondPipe
        '
        Me.lblRemarkSecondPipe.AccessibleDescription = Nothing
        Me.lblRemarkSecondPipe.AccessibleName = Nothing
        resources.ApplyResources(Me.lblRemarkSecondPipe, "lblRemarkSecondPipe")
        Me.lblRemarkSecondPipe.Font = Nothing
        Me.lblRemarkSecondPipe.Name = "lblRemarkSecondPipe"
        '
        'lblRemarkT
        '
        Me.lblRemarkT.AccessibleDescription = Nothing
        Me.lblRemarkT.AccessibleName = Nothing
        resources.ApplyResources(Me.lblRemarkT, "lblRemarkT")
        Me.lblRemarkT.Font = Nothing
        Me.lblRemarkT.Name = "lblRemarkT"
        '
        'btnClose
        '
        Me.btnClose.AccessibleDescription = Nothing
        Me.btnClose.AccessibleName = Nothing
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.BackgroundImage = Nothing
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = Nothing
        Me.btnClose.Name = "btnClose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'picInfo
        '
        Me.picInfo.AccessibleDescription = Nothing
        Me.picInfo.AccessibleName = Nothing
        resources.ApplyResources(Me.picInfo, "picInfo")
        Me.picInfo.BackgroundImage = Nothing
        Me.picInfo.Font = Nothing
        Me.picInfo.Image = Global.ASDCalc.My.Resources.Resources.Info_big
        Me.picInfo.ImageLocation = Nothing
        Me.picInfo.Name = "picInfo"
        Me.picInfo.TabStop = False
        '
        'frmLimits
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.picInfo)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.fraRemarks)
        Me.Controls.Add(Me.fraLimits)
        Me.Controls.Add(Me.lblMaxDistanceBRARANIXValue)
        Me.Controls.Add(Me.lblMinDistanceBRARANIX)
        Me.Controls.Add(Me.lblMaxDistanceBRARANIX)
        Me.Controls.Add(Me.lblMinDistanceBRARANIXValue)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLimits"
        Me.fraLimits.ResumeLayout(False)
        Me.fraRemarks.ResumeLayout(False)
        CType(Me.picInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fraLimits As System.Windows.Forms.GroupBox
    Friend WithEvents lblMinDistanceBRARANIXValue As System.Windows.Forms.Label
    Friend WithEvents lblMinDistanceBRARANIX As System.Windows.Forms.Label
    Friend WithEvents fraRemarks As System.Windows.Forms.GroupBox
    Friend WithEvents lblMaxDistanceBRARANIXValue As System.Windows.Forms.Label
    Friend WithEvents lblMaxDistanceBRARANIX As System.Windows.Forms.Label
    Friend WithEvents lblMaxDistanceValue As System.Windows.Forms.Label
    Friend WithEvents lblMaxDistance As System.Windows.Forms.Label
    Friend WithEvents lblMinDistanceValue As System.Windows.Forms.Label
    Friend WithEvents lblMinDistance As System.Windows.Forms.Label
    Friend WithEvents lblRemarkT As System.Windows.Forms.Label
    Friend WithEvents lblRemarkSecondPipe As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents picInfo As System.Windows.Forms.PictureBox
    Friend WithEvents lblMinDistanceTMS As System.Windows.Forms.Label
    Friend WithEvents lblRemark_SamplingHose As System.Windows.Forms.Label
End Class
