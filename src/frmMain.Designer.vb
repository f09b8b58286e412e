Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cboDeviceType = New System.Windows.Forms.ComboBox
        Me.cboNumberOfHoles = New System.Windows.Forms.ComboBox
        Me.cboClass = New System.Windows.Forms.ComboBox
        Me.cboFilter = New System.Windows.Forms.ComboBox
        Me.lblDeviceName = New System.Windows.Forms.Label
        Me.lblNumOfHoles = New System.Windows.Forms.Label
        Me.lblFilter = New System.Windows.Forms.Label
        Me.cboAux = New System.Windows.Forms.ComboBox
        Me.lblAux = New System.Windows.Forms.Label
        Me.lblSensClass = New System.Windows.Forms.Label
        Me.fraoutput = New System.Windows.Forms.GroupBox
        Me.picInfoPossibleSens = New System.Windows.Forms.PictureBox
        Me.picInfoPossiblePipe = New System.Windows.Forms.PictureBox
        Me.objPossibleAux = New System.Windows.Forms.DataGridView
        Me.lblPossibleAux = New System.Windows.Forms.Label
        Me.objPossiblePipe = New System.Windows.Forms.DataGridView
        Me.fraPipeNotAvailable = New System.Windows.Forms.Panel
        Me.lblPipeNotAvailable = New System.Windows.Forms.Label
        Me.picNone = New System.Windows.Forms.PictureBox
        Me.objPossibleSens = New System.Windows.Forms.DataGridView
        Me.fraPipeAvailable = New System.Windows.Forms.Panel
        Me.lblPipeAvailable = New System.Windows.Forms.Label
        Me.picOK = New System.Windows.Forms.PictureBox
        Me.lblPossiblePipe = New System.Windows.Forms.Label
        Me.lblPossibleSens = New System.Windows.Forms.Label
        Me.fraInput = New System.Windows.Forms.GroupBox
        Me.picInfoFilter = New System.Windows.Forms.PictureBox
        Me.fraReport = New System.Windows.Forms.GroupBox
        Me.btnReport = New System.Windows.Forms.Button
        Me.chkPipeAsym = New System.Windows.Forms.CheckBox
        Me.fraDiameters = New System.Windows.Forms.GroupBox
        Me.btnDiameters = New System.Windows.Forms.Button
        Me.cboHolesPipe01 = New System.Windows.Forms.ComboBox
        Me.cboHolesPipe02 = New System.Windows.Forms.ComboBox
        Me.cboHolesPipe03 = New System.Windows.Forms.ComboBox
        Me.cboHolesPipe04 = New System.Windows.Forms.ComboBox
        Me.cboHolesPipe05 = New System.Windows.Forms.ComboBox
        Me.cboHolesPipe06 = New System.Windows.Forms.ComboBox
        Me.cboHolesPipe07 = New System.Windows.Forms.ComboBox
        Me.cboHolesPipe08 = New System.Windows.Forms.ComboBox
        Me.cboAsymPipeSystem = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.fraDebug = New System.Windows.Forms.GroupBox
        Me.lblHolesVirtual = New System.Windows.Forms.Label
        Me.lblHolesReal = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.fraAsymPipeSystem = New System.Windows.Forms.GroupBox
        Me.fraAsymmWarning = New System.Windows.Forms.Panel
        Me.lblAsymmWarning = New System.Windows.Forms.Label
        Me.picAsymmWarning = New System.Windows.Forms.PictureBox
        Me.fraSumOfHoles = New System.Windows.Forms.Panel
        Me.lblSumOfHolesLeg = New System.Windows.Forms.Label
        Me.lblSumOfHoles = New System.Windows.Forms.Label
        Me.picPipeSmall = New System.Windows.Forms.PictureBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ProgrammToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpracheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FrageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.trmShowReport = New System.Windows.Forms.Timer(Me.components)
        Me.picHONLogo = New System.Windows.Forms.PictureBox
        Me.picESSLogo = New System.Windows.Forms.PictureBox
        Me.picInfoDevice = New System.Windows.Forms.PictureBox
        Me.picBOSLogo = New System.Windows.Forms.PictureBox
        Me.picWAGLogo = New System.Windows.Forms.PictureBox
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.picIpipeSmall = New System.Windows.Forms.PictureBox
        Me.picInfoAsymPipe = New System.Windows.Forms.PictureBox
        Me.picUpipeSmall = New System.Windows.Forms.PictureBox
        Me.picMpipeSmall = New System.Windows.Forms.PictureBox
        Me.pic2UpipeSmall = New System.Windows.Forms.PictureBox
        Me.pic4UpipeSmall = New System.Windows.Forms.PictureBox
        Me.picEmpty = New System.Windows.Forms.PictureBox
        Me.picInfo = New System.Windows.Forms.PictureBox
        Me.fraoutput.SuspendLayout()
        CType(Me.picInfoPossibleSens, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoPossiblePipe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.objPossibleAux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.objPossiblePipe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPipeNotAvailable.SuspendLayout()
        CType(Me.picNone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.objPossibleSens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraPipeAvailable.SuspendLayout()
        CType(Me.picOK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraInput.SuspendLayout()
        CType(Me.picInfoFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraReport.SuspendLayout()
        Me.fraDiameters.SuspendLayout()
        Me.fraDebug.SuspendLayout()
        Me.fraAsymPipeSystem.SuspendLayout()
        Me.fraAsymmWarning.SuspendLayout()
        CType(Me.picAsymmWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraSumOfHoles.SuspendLayout()
        CType(Me.picPipeSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picHONLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picESSLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoDevice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBOSLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWAGLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIpipeSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoAsymPipe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpipeSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMpipeSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2UpipeSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic4UpipeSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEmpty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboDeviceType
        '
        Me.cboDeviceType.AccessibleDescription = Nothing
        Me.cboDeviceType.AccessibleName = Nothing
        resources.ApplyResources(Me.cboDeviceType, "cboDeviceType")
        Me.cboDeviceType.BackgroundImage = Nothing
        Me.cboDeviceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeviceType.Font = Nothing
        Me.cboDeviceType.FormattingEnabled = True
        Me.cboDeviceType.Items.AddRange(New Object() {resources.GetString("cboDeviceType.Items"), resources.GetString("cboDeviceType.Items1")})
        Me.cboDeviceType.Name = "cboDeviceType"
        '
        'cboNumberOfHoles
        '
        Me.cboNumberOfHoles.AccessibleDescription = Nothing
        Me.cboNumberOfHoles.AccessibleName = Nothing
        resources.ApplyResources(Me.cboNumberOfHoles, "cboNumberOfHoles")
        Me.cboNumberOfHoles.BackgroundImage = Nothing
        Me.cboNumberOfHoles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNumberOfHoles.Font = Nothing
        Me.cboNumberOfHoles.FormattingEnabled = True
        Me.cboNumberOfHoles.Name = "cboNumberOfHoles"
        '
        'cboClass
        '
        Me.cboClass.AccessibleDescription = Nothing
        Me.cboClass.AccessibleName = Nothing
        resources.ApplyResources(Me.cboClass, "cboClass")
        Me.cboClass.BackgroundImage = Nothing
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Font = Nothing
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Name = "cboClass"
        '
        'cboFilter
        '
        Me.cboFilter.AccessibleDescription = Nothing
        Me.cboFilter.AccessibleName = Nothing
        resources.ApplyResources(Me.cboFilter, "cboFilter")
        Me.cboFilter.BackgroundImage = Nothing
        Me.cboFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFilter.Font = Nothing
        Me.cboFilter.FormattingEnabled = True
        Me.cboFilter.Name = "cboFilter"
        '
        'lblDeviceName
        '
        Me.lblDeviceName.AccessibleDescription = Nothing
        Me.lblDeviceName.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDeviceName, "lblDeviceName")
        Me.lblDeviceName.Font = Nothing
        Me.lblDeviceName.Name = "lblDeviceName"
        '
        'lblNumOfHoles
        '
        Me.lblNumOfHoles.AccessibleDescription = Nothing
        Me.lblNumOfHoles.AccessibleName = Nothing
        resources.ApplyResources(Me.lblNumOfHoles, "lblNumOfHoles")
        Me.lblNumOfHoles.Font = Nothing
        Me.lblNumOfHoles.Name = "lblNumOfHoles"
        '
        'lblFilter
        '
        Me.lblFilter.AccessibleDescription = Nothing
        Me.lblFilter.AccessibleName = Nothing
        resources.ApplyResources(Me.lblFilter, "lblFilter")
        Me.lblFilter.Font = Nothing
        Me.lblFilter.Name = "lblFilter"
        '
        'cboAux
        '
        Me.cboAux.AccessibleDescription = Nothing
        Me.cboAux.AccessibleName = Nothing
        resources.ApplyResources(Me.cboAux, "cboAux")
        Me.cboAux.BackgroundImage = Nothing
        Me.cboAux.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAux.Font = Nothing
        Me.cboAux.FormattingEnabled = True
        Me.cboAux.Name = "cboAux"
        '
        'lblAux
        '
        Me.lblAux.AccessibleDescription = Nothing
        Me.lblAux.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAux, "lblAux")
        Me.lblAux.Font = Nothing
        Me.lblAux.Name = "lblAux"
        '
        'lblSensClass
        '
        Me.lblSensClass.AccessibleDescription = Nothing
        Me.lblSensClass.AccessibleName = Nothing
        resources.ApplyResources(Me.lblSensClass, "lblSensClass")
        Me.lblSensClass.Font = Nothing
        Me.lblSensClass.Name = "lblSensClass"
        '
        'fraoutput
        '
        Me.fraoutput.AccessibleDescription = Nothing
        Me.fraoutput.AccessibleName = Nothing
        resources.ApplyResources(Me.fraoutput, "fraoutput")
        Me.fraoutput.BackgroundImage = Nothing
        Me.fraoutput.Controls.Add(Me.picInfoPossibleSens)
        Me.fraoutput.Controls.Add(Me.picInfoPossiblePipe)
        Me.fraoutput.Controls.Add(Me.objPossibleAux)
        Me.fraoutput.Controls.Add(Me.lblPossibleAux)
        Me.fraoutput.Controls.Add(Me.objPossiblePipe)
        Me.fraoutput.Controls.Add(Me.fraPipeNotAvailable)
        Me.fraoutput.Controls.Add(Me.objPossibleSens)
        Me.fraoutput.Controls.Add(Me.fraPipeAvailable)
        Me.fraoutput.Controls.Add(Me.lblPossiblePipe)
        Me.fraoutput.Controls.Add(Me.lblPossibleSens)
        Me.fraoutput.Font = Nothing
        Me.fraoutput.Name = "fraoutput"
        Me.fraoutput.TabStop = False
        '
        'picInfoPossibleSens
        '
        Me.picInfoPossibleSens.AccessibleDescription = Nothing
        Me.picInfoPossibleSens.AccessibleName = Nothing
        resources.ApplyResources(Me.picInfoPossibleSens, "picInfoPossibleSens")
        Me.picInfoPossibleSens.BackgroundImage = Nothing
        Me.picInfoPossibleSens.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picInfoPossibleSens.Font = Nothing
        Me.picInfoPossibleSens.Image = Global.ASDCalc.My.Resources.Resources.Info
        Me.picInfoPossibleSens.ImageLocation = Nothing
        Me.picInfoPossibleSens.Name = "picInfoPossibleSens"
        Me.picInfoPossibleSens.TabStop = False
        '
        'picInfoPossiblePipe
        '
        Me.picInfoPossiblePipe.AccessibleDescription = Nothing
        Me.picInfoPossiblePipe.AccessibleName = Nothing
        resources.ApplyResources(Me.picInfoPossiblePipe, "picInfoPossiblePipe")
        Me.picInfoPossiblePipe.BackgroundImage = Nothing
        Me.picInfoPossiblePipe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picInfoPossiblePipe.Font = Nothing
        Me.picInfoPossiblePipe.Image = Global.ASDCalc.My.Resources.Resources.Info
        Me.picInfoPossiblePipe.ImageLocation = Nothing
        Me.picInfoPossiblePipe.Name = "picInfoPossiblePipe"
        Me.picInfoPossiblePipe.TabStop = False
        '
        'objPossibleAux
        '
        Me.objPossibleAux.AccessibleDescription = Nothing
        Me.objPossibleAux.AccessibleName = Nothing
        Me.objPossibleAux.AllowUserToAddRows = False
        resources.ApplyResources(Me.objPossibleAux, "objPossibleAux")
        Me.objPossibleAux.BackgroundImage = Nothing
        Me.objPossibleAux.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.objPossibleAux.Font = Nothing
        Me.objPossibleAux.Name = "objPossibleAux"
        Me.objPossibleAux.ReadOnly = True
        '
        'lblPossibleAux
        '
        Me.lblPossibleAux.AccessibleDescription = Nothing
        Me.lblPossibleAux.AccessibleName = Nothing
        resources.ApplyResources(Me.lblPossibleAux, "lblPossibleAux")
        Me.lblPossibleAux.Font = Nothing
        Me.lblPossibleAux.Name = "lblPossibleAux"
        '
        'objPossiblePipe
        '
        Me.objPossiblePipe.AccessibleDescription = Nothing
        Me.objPossiblePipe.AccessibleName = Nothing
        Me.objPossiblePipe.AllowUserToAddRows = False
        resources.ApplyResources(Me.objPossiblePipe, "objPossiblePipe")
        Me.objPossiblePipe.BackgroundImage = Nothing
        Me.objPossiblePipe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.objPossiblePipe.Font = Nothing
        Me.objPossiblePipe.Name = "objPossiblePipe"
        Me.objPossiblePipe.ReadOnly = True
        '
        'fraPipeNotAvailable
        '
        Me.fraPipeNotAvailable.AccessibleDescription = Nothing
        Me.fraPipeNotAvailable.AccessibleName = Nothing
        resources.ApplyResources(Me.fraPipeNotAvailable, "fraPipeNotAvailable")
        Me.fraPipeNotAvailable.BackgroundImage = Nothing
        Me.fraPipeNotAvailable.Controls.Add(Me.lblPipeNotAvailable)
        Me.fraPipeNotAvailable.Controls.Add(Me.picNone)
        Me.fraPipeNotAvailable.Font = Nothing
        Me.fraPipeNotAvailable.Name = "fraPipeNotAvailable"
        '
        'lblPipeNotAvailable
        '
        Me.lblPipeNotAvailable.AccessibleDescription = Nothing
        Me.lblPipeNotAvailable.AccessibleName = Nothing
        resources.ApplyResources(Me.lblPipeNotAvailable, "lblPipeNotAvailable")
        Me.lblPipeNotAvailable.Font = Nothing
        Me.lblPipeNotAvailable.Name = "lblPipeNotAvailable"
        '
        'picNone
        '
        Me.picNone.AccessibleDescription = Nothing
        Me.picNone.AccessibleName = Nothing
        resources.ApplyResources(Me.picNone, "picNone")
        Me.picNone.BackgroundImage = Nothing
        Me.picNone.Font = Nothing
        Me.picNone.Image = Global.ASDCalc.My.Resources.Resources.None
        Me.picNone.ImageLocation = Nothing
        Me.picNone.Name = "picNone"
        Me.picNone.TabStop = False
        '
        'objPossibleSens
        '
        Me.objPossibleSens.AccessibleDescription = Nothing
        Me.objPossibleSens.AccessibleName = Nothing
        Me.objPossibleSens.AllowUserToAddRows = False
        resources.ApplyResources(Me.objPossibleSens, "objPossibleSens")
        Me.objPossibleSens.BackgroundImage = Nothing
        Me.objPossibleSens.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.objPossibleSens.Font = Nothing
        Me.objPossibleSens.Name = "objPossibleSens"
        Me.objPossibleSens.ReadOnly = True
        '
        'fraPipeAvailable
        '
        Me.fraPipeAvailable.AccessibleDescription = Nothing
        Me.fraPipeAvailable.AccessibleName = Nothing
        resources.ApplyResources(Me.fraPipeAvailable, "fraPipeAvailable")
        Me.fraPipeAvailable.BackgroundImage = Nothing
        Me.fraPipeAvailable.Controls.Add(Me.lblPipeAvailable)
        Me.fraPipeAvailable.Controls.Add(Me.picOK)
        Me.fraPipeAvailable.Font = Nothing
        Me.fraPipeAvailable.Name = "fraPipeAvailable"
        '
        'lblPipeAvailable
        '
        Me.lblPipeAvailable.AccessibleDescription = Nothing
        Me.lblPipeAvailable.AccessibleName = Nothing
        resources.ApplyResources(Me.lblPipeAvailable, "lblPipeAvailable")
        Me.lblPipeAvailable.Font = Nothing
        Me.lblPipeAvailable.Name = "lblPipeAvailable"
        '
        'picOK
        '
        Me.picOK.AccessibleDescription = Nothing
        Me.picOK.AccessibleName = Nothing
        resources.ApplyResources(Me.picOK, "picOK")
        Me.picOK.BackgroundImage = Nothing
        Me.picOK.Font = Nothing
        Me.picOK.Image = Global.ASDCalc.My.Resources.Resources.OK
        Me.picOK.ImageLocation = Nothing
        Me.picOK.Name = "picOK"
        Me.picOK.TabStop = False
        '
        'lblPossiblePipe
        '
        Me.lblPossiblePipe.AccessibleDescription = Nothing
        Me.lblPossiblePipe.AccessibleName = Nothing
        resources.ApplyResources(Me.lblPossiblePipe, "lblPossiblePipe")
        Me.lblPossiblePipe.Font = Nothing
        Me.lblPossiblePipe.Name = "lblPossiblePipe"
        '
        'lblPossibleSens
        '
        Me.lblPossibleSens.AccessibleDescription = Nothing
        Me.lblPossibleSens.AccessibleName = Nothing
        resources.ApplyResources(Me.lblPossibleSens, "lblPossibleSens")
        Me.lblPossibleSens.Font = Nothing
        Me.lblPossibleSens.Name = "lblPossibleSens"
        '
        'fraInput
        '
        Me.fraInput.AccessibleDescription = Nothing
        Me.fraInput.AccessibleName = Nothing
        resources.ApplyResources(Me.fraInput, "fraInput")
        Me.fraInput.BackgroundImage = Nothing
        Me.fraInput.Controls.Add(Me.picInfoFilter)
        Me.fraInput.Controls.Add(Me.cboDeviceType)
        Me.fraInput.Controls.Add(Me.cboNumberOfHoles)
        Me.fraInput.Controls.Add(Me.cboClass)
        Me.fraInput.Controls.Add(Me.cboFilter)
        Me.fraInput.Controls.Add(Me.lblDeviceName)
        Me.fraInput.Controls.Add(Me.lblSensClass)
        Me.fraInput.Controls.Add(Me.lblNumOfHoles)
        Me.fraInput.Controls.Add(Me.lblFilter)
        Me.fraInput.Controls.Add(Me.lblAux)
        Me.fraInput.Controls.Add(Me.cboAux)
        Me.fraInput.Font = Nothing
        Me.fraInput.Name = "fraInput"
        Me.fraInput.TabStop = False
        '
        'picInfoFilter
        '
        Me.picInfoFilter.AccessibleDescription = Nothing
        Me.picInfoFilter.AccessibleName = Nothing
        resources.ApplyResources(Me.picInfoFilter, "picInfoFilter")
        Me.picInfoFilter.BackgroundImage = Nothing
        Me.picInfoFilter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picInfoFilter.Font = Nothing
        Me.picInfoFilter.Image = Global.ASDCalc.My.Resources.Resources.Info
        Me.picInfoFilter.ImageLocation = Nothing
        Me.picInfoFilter.Name = "picInfoFilter"
        Me.picInfoFilter.TabStop = False
        '
        'fraReport
        '
        Me.fraReport.AccessibleDescription = Nothing
        Me.fraReport.AccessibleName = Nothing
        resources.ApplyResources(Me.fraReport, "fraReport")
        Me.fraReport.BackgroundImage = Nothing
        Me.fraReport.Controls.Add(Me.btnReport)
        Me.fraReport.Font = Nothing
        Me.fraReport.Name = "fraReport"
        Me.fraReport.TabStop = False
        '
        'btnReport
        '
        Me.btnReport.AccessibleDescription = Nothing
        Me.btnReport.AccessibleName = Nothing
        resources.ApplyResources(Me.btnReport, "btnReport")
        Me.btnReport.BackgroundImage = Nothing
        Me.btnReport.Font = Nothing
        Me.btnReport.Name = "btnReport"
        Me.btnReport.UseVisualStyleBackColor = True
        '
        'chkPipeAsym
        '
        Me.chkPipeAsym.AccessibleDescription = Nothing
        Me.chkPipeAsym.AccessibleName = Nothing
        resources.ApplyResources(Me.chkPipeAsym, "chkPipeAsym")
        Me.chkPipeAsym.BackgroundImage = Nothing
        Me.chkPipeAsym.Font = Nothing
        Me.chkPipeAsym.Name = "chkPipeAsym"
        Me.chkPipeAsym.UseVisualStyleBackColor = True
        '
        'fraDiameters
        '
        Me.fraDiameters.AccessibleDescription = Nothing
        Me.fraDiameters.AccessibleName = Nothing
        resources.ApplyResources(Me.fraDiameters, "fraDiameters")
        Me.fraDiameters.BackgroundImage = Nothing
        Me.fraDiameters.Controls.Add(Me.btnDiameters)
        Me.fraDiameters.Font = Nothing
        Me.fraDiameters.Name = "fraDiameters"
        Me.fraDiameters.TabStop = False
        '
        'btnDiameters
        '
        Me.btnDiameters.AccessibleDescription = Nothing
        Me.btnDiameters.AccessibleName = Nothing
        resources.ApplyResources(Me.btnDiameters, "btnDiameters")
        Me.btnDiameters.BackgroundImage = Nothing
        Me.btnDiameters.Font = Nothing
        Me.btnDiameters.Name = "btnDiameters"
        Me.btnDiameters.UseVisualStyleBackColor = True
        '
        'cboHolesPipe01
        '
        Me.cboHolesPipe01.AccessibleDescription = Nothing
        Me.cboHolesPipe01.AccessibleName = Nothing
        resources.ApplyResources(Me.cboHolesPipe01, "cboHolesPipe01")
        Me.cboHolesPipe01.BackgroundImage = Nothing
        Me.cboHolesPipe01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHolesPipe01.Font = Nothing
        Me.cboHolesPipe01.FormattingEnabled = True
        Me.cboHolesPipe01.Name = "cboHolesPipe01"
        '
        'cboHolesPipe02
        '
        Me.cboHolesPipe02.AccessibleDescription = Nothing
        Me.cboHolesPipe02.AccessibleName = Nothing
        resources.ApplyResources(Me.cboHolesPipe02, "cboHolesPipe02")
        Me.cboHolesPipe02.BackgroundImage = Nothing
        Me.cboHolesPipe02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHolesPipe02.Font = Nothing
        Me.cboHolesPipe02.FormattingEnabled = True
        Me.cboHolesPipe02.Name = "cboHolesPipe02"
        '
        'cboHolesPipe03
        '
        Me.cboHolesPipe03.AccessibleDescription = Nothing
        Me.cboHolesPipe03.AccessibleName = Nothing
        resources.ApplyResources(Me.cboHolesPipe03, "cboHolesPipe03")
        Me.cboHolesPipe03.BackgroundImage = Nothing
        Me.cboHolesPipe03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHolesPipe03.Font = Nothing
        Me.cboHolesPipe03.FormattingEnabled = True
        Me.cboHolesPipe03.Name = "cboHolesPipe03"
        '
        'cboHolesPipe04
        '
        Me.cboHolesPipe04.AccessibleDescription = Nothing
        Me.cboHolesPipe04.AccessibleName = Nothing
        resources.ApplyResources(Me.cboHolesPipe04, "cboHolesPipe04")
        Me.cboHolesPipe04.BackgroundImage = Nothing
        Me.cboHolesPipe04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHolesPipe04.Font = Nothing
        Me.cboHolesPipe04.FormattingEnabled = True
        Me.cboHolesPipe04.Name = "cboHolesPipe04"
        '
        'cboHolesPipe05
        '
        Me.cboHolesPipe05.AccessibleDescription = Nothing
        Me.cboHolesPipe05.AccessibleName = Nothing
        resources.ApplyResources(Me.cboHolesPipe05, "cboHolesPipe05")
        Me.cboHolesPipe05.BackgroundImage = Nothing
        Me.cboHolesPipe05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHolesPipe05.Font = Nothing
        Me.cboHolesPipe05.FormattingEnabled = True
        Me.cboHolesPipe05.Name = "cboHolesPipe05"
        '
        'cboHolesPipe06
        '
        Me.cboHolesPipe06.AccessibleDescription = Nothing
        Me.cboHolesPipe06.AccessibleName = Nothing
        resources.ApplyResources(Me.cboHolesPipe06, "cboHolesPipe06")
        Me.cboHolesPipe06.BackgroundImage = Nothing
        Me.cboHolesPipe06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHolesPipe06.Font = Nothing
        Me.cboHolesPipe06.FormattingEnabled = True
        Me.cboHolesPipe06.Name = "cboHolesPipe06"
        '
        'cboHolesPipe07
        '
        Me.cboHolesPipe07.AccessibleDescription = Nothing
        Me.cboHolesPipe07.AccessibleName = Nothing
        resources.ApplyResources(Me.cboHolesPipe07, "cboHolesPipe07")
        Me.cboHolesPipe07.BackgroundImage = Nothing
        Me.cboHolesPipe07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHolesPipe07.Font = Nothing
        Me.cboHolesPipe07.FormattingEnabled = True
        Me.cboHolesPipe07.Name = "cboHolesPipe07"
        '
        'cboHolesPipe08
        '
        Me.cboHolesPipe08.AccessibleDescription = Nothing
        Me.cboHolesPipe08.AccessibleName = Nothing
        resources.ApplyResources(Me.cboHolesPipe08, "cboHolesPipe08")
        Me.cboHolesPipe08.BackgroundImage = Nothing
        Me.cboHolesPipe08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHolesPipe08.Font = Nothing
        Me.cboHolesPipe08.FormattingEnabled = True
        Me.cboHolesPipe08.Name = "cboHolesPipe08"
        '
        'cboAsymPipeSystem
        '
        Me.cboAsymPipeSystem.AccessibleDescription = Nothing
        Me.cboAsymPipeSystem.AccessibleName = Nothing
        resources.ApplyResources(Me.cboAsymPipeSystem, "cboAsymPipeSystem")
        Me.cboAsymPipeSystem.BackgroundImage = Nothing
        Me.cboAsymPipeSystem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAsymPipeSystem.Font = Nothing
        Me.cboAsymPipeSystem.FormattingEnabled = True
        Me.cboAsymPipeSystem.Name = "cboAsymPipeSystem"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'fraDebug
        '
        Me.fraDebug.AccessibleDescription = Nothing
        Me.fraDebug.AccessibleName = Nothing
        resources.ApplyResources(Me.fraDebug, "fraDebug")
        Me.fraDebug.BackgroundImage = Nothing
        Me.fraDebug.Controls.Add(Me.lblHolesVirtual)
        Me.fraDebug.Controls.Add(Me.lblHolesReal)
        Me.fraDebug.Controls.Add(Me.Label2)
        Me.fraDebug.Controls.Add(Me.Label1)
        Me.fraDebug.Font = Nothing
        Me.fraDebug.Name = "fraDebug"
        Me.fraDebug.TabStop = False
        '
        'lblHolesVirtual
        '
        Me.lblHolesVirtual.AccessibleDescription = Nothing
        Me.lblHolesVirtual.AccessibleName = Nothing
        resources.ApplyResources(Me.lblHolesVirtual, "lblHolesVirtual")
        Me.lblHolesVirtual.Font = Nothing
        Me.lblHolesVirtual.Name = "lblHolesVirtual"
        '
        'lblHolesReal
        '
        Me.lblHolesReal.AccessibleDescription = Nothing
        Me.lblHolesReal.AccessibleName = Nothing
        resources.ApplyResources(Me.lblHolesReal, "lblHolesReal")
        Me.lblHolesReal.Font = Nothing
        Me.lblHolesReal.Name = "lblHolesReal"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'fraAsymPipeSystem
        '
        Me.fraAsymPipeSystem.AccessibleDescription = Nothing
        Me.fraAsymPipeSystem.AccessibleName = Nothing
        resources.ApplyResources(Me.fraAsymPipeSystem, "fraAsymPipeSystem")
        Me.fraAsymPipeSystem.BackgroundImage = Nothing
        Me.fraAsymPipeSystem.Controls.Add(Me.fraAsymmWarning)
        Me.fraAsymPipeSystem.Controls.Add(Me.fraSumOfHoles)
        Me.fraAsymPipeSystem.Controls.Add(Me.picPipeSmall)
        Me.fraAsymPipeSystem.Controls.Add(Me.cboAsymPipeSystem)
        Me.fraAsymPipeSystem.Controls.Add(Me.cboHolesPipe01)
        Me.fraAsymPipeSystem.Controls.Add(Me.cboHolesPipe08)
        Me.fraAsymPipeSystem.Controls.Add(Me.cboHolesPipe02)
        Me.fraAsymPipeSystem.Controls.Add(Me.cboHolesPipe07)
        Me.fraAsymPipeSystem.Controls.Add(Me.cboHolesPipe03)
        Me.fraAsymPipeSystem.Controls.Add(Me.cboHolesPipe06)
        Me.fraAsymPipeSystem.Controls.Add(Me.cboHolesPipe04)
        Me.fraAsymPipeSystem.Controls.Add(Me.cboHolesPipe05)
        Me.fraAsymPipeSystem.Font = Nothing
        Me.fraAsymPipeSystem.Name = "fraAsymPipeSystem"
        Me.fraAsymPipeSystem.TabStop = False
        '
        'fraAsymmWarning
        '
        Me.fraAsymmWarning.AccessibleDescription = Nothing
        Me.fraAsymmWarning.AccessibleName = Nothing
        resources.ApplyResources(Me.fraAsymmWarning, "fraAsymmWarning")
        Me.fraAsymmWarning.BackgroundImage = Nothing
        Me.fraAsymmWarning.Controls.Add(Me.lblAsymmWarning)
        Me.fraAsymmWarning.Controls.Add(Me.picAsymmWarning)
        Me.fraAsymmWarning.Font = Nothing
        Me.fraAsymmWarning.Name = "fraAsymmWarning"
        '
        'lblAsymmWarning
        '
        Me.lblAsymmWarning.AccessibleDescription = Nothing
        Me.lblAsymmWarning.AccessibleName = Nothing
        resources.ApplyResources(Me.lblAsymmWarning, "lblAsymmWarning")
        Me.lblAsymmWarning.Font = Nothing
        Me.lblAsymmWarning.Name = "lblAsymmWarning"
        '
        'picAsymmWarning
        '
        Me.picAsymmWarning.AccessibleDescription = Nothing
        Me.picAsymmWarning.AccessibleName = Nothing
        resources.ApplyResources(Me.picAsymmWarning, "picAsymmWarning")
        Me.picAsymmWarning.BackgroundImage = Nothing
        Me.picAsymmWarning.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAsymmWarning.Font = Nothing
        Me.picAsymmWarning.Image = Global.ASDCalc.My.Resources.Resources.None
        Me.picAsymmWarning.ImageLocation = Nothing
        Me.picAsymmWarning.Name = "picAsymmWarning"
        Me.picAsymmWarning.TabStop = False
        '
        'fraSumOfHoles
        '
        Me.fraSumOfHoles.AccessibleDescription = Nothing
        Me.fraSumOfHoles.AccessibleName = Nothing
        resources.ApplyResources(Me.fraSumOfHoles, "fraSumOfHoles")
        Me.fraSumOfHoles.BackgroundImage = Nothing
        Me.fraSumOfHoles.Controls.Add(Me.lblSumOfHolesLeg)
        Me.fraSumOfHoles.Controls.Add(Me.lblSumOfHoles)
        Me.fraSumOfHoles.Font = Nothing
        Me.fraSumOfHoles.Name = "fraSumOfHoles"
        '
        'lblSumOfHolesLeg
        '
        Me.lblSumOfHolesLeg.AccessibleDescription = Nothing
        Me.lblSumOfHolesLeg.AccessibleName = Nothing
        resources.ApplyResources(Me.lblSumOfHolesLeg, "lblSumOfHolesLeg")
        Me.lblSumOfHolesLeg.Font = Nothing
        Me.lblSumOfHolesLeg.Name = "lblSumOfHolesLeg"
        '
        'lblSumOfHoles
        '
        Me.lblSumOfHoles.AccessibleDescription = Nothing
        Me.lblSumOfHoles.AccessibleName = Nothing
        resources.ApplyResources(Me.lblSumOfHoles, "lblSumOfHoles")
        Me.lblSumOfHoles.Font = Nothing
        Me.lblSumOfHoles.Name = "lblSumOfHoles"
        '
        'picPipeSmall
        '
        Me.picPipeSmall.AccessibleDescription = Nothing
        Me.picPipeSmall.AccessibleName = Nothing
        resources.ApplyResources(Me.picPipeSmall, "picPipeSmall")
        Me.picPipeSmall.BackgroundImage = Nothing
        Me.picPipeSmall.Font = Nothing
        Me.picPipeSmall.ImageLocation = Nothing
        Me.picPipeSmall.Name = "picPipeSmall"
        Me.picPipeSmall.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AccessibleDescription = Nothing
        Me.MenuStrip1.AccessibleName = Nothing
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.BackgroundImage = Nothing
        Me.MenuStrip1.Font = Nothing
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgrammToolStripMenuItem, Me.EinstellungenToolStripMenuItem, Me.FrageToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ProgrammToolStripMenuItem
        '
        Me.ProgrammToolStripMenuItem.AccessibleDescription = Nothing
        Me.ProgrammToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.ProgrammToolStripMenuItem, "ProgrammToolStripMenuItem")
        Me.ProgrammToolStripMenuItem.BackgroundImage = Nothing
        Me.ProgrammToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BeendenToolStripMenuItem})
        Me.ProgrammToolStripMenuItem.Name = "ProgrammToolStripMenuItem"
        Me.ProgrammToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.AccessibleDescription = Nothing
        Me.BeendenToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.BeendenToolStripMenuItem, "BeendenToolStripMenuItem")
        Me.BeendenToolStripMenuItem.BackgroundImage = Nothing
        Me.BeendenToolStripMenuItem.Image = Global.ASDCalc.My.Resources.Resources.Close
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.AccessibleDescription = Nothing
        Me.EinstellungenToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.EinstellungenToolStripMenuItem, "EinstellungenToolStripMenuItem")
        Me.EinstellungenToolStripMenuItem.BackgroundImage = Nothing
        Me.EinstellungenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpracheToolStripMenuItem})
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'SpracheToolStripMenuItem
        '
        Me.SpracheToolStripMenuItem.AccessibleDescription = Nothing
        Me.SpracheToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.SpracheToolStripMenuItem, "SpracheToolStripMenuItem")
        Me.SpracheToolStripMenuItem.BackgroundImage = Nothing
        Me.SpracheToolStripMenuItem.Image = Global.ASDCalc.My.Resources.Resources.Globe
        Me.SpracheToolStripMenuItem.Name = "SpracheToolStripMenuItem"
        Me.SpracheToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'FrageToolStripMenuItem
        '
        Me.FrageToolStripMenuItem.AccessibleDescription = Nothing
        Me.FrageToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.FrageToolStripMenuItem, "FrageToolStripMenuItem")
        Me.FrageToolStripMenuItem.BackgroundImage = Nothing
        Me.FrageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoToolStripMenuItem})
        Me.FrageToolStripMenuItem.Name = "FrageToolStripMenuItem"
        Me.FrageToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.AccessibleDescription = Nothing
        Me.InfoToolStripMenuItem.AccessibleName = Nothing
        resources.ApplyResources(Me.InfoToolStripMenuItem, "InfoToolStripMenuItem")
        Me.InfoToolStripMenuItem.BackgroundImage = Nothing
        Me.InfoToolStripMenuItem.Image = Global.ASDCalc.My.Resources.Resources.Info
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.ShortcutKeyDisplayString = Nothing
        '
        'trmShowReport
        '
        '
        'picHONLogo
        '
        Me.picHONLogo.AccessibleDescription = Nothing
        Me.picHONLogo.AccessibleName = Nothing
        resources.ApplyResources(Me.picHONLogo, "picHONLogo")
        Me.picHONLogo.BackgroundImage = Nothing
        Me.picHONLogo.Font = Nothing
        Me.picHONLogo.Image = Global.ASDCalc.My.Resources.Resources.HONLogo
        Me.picHONLogo.ImageLocation = Nothing
        Me.picHONLogo.Name = "picHONLogo"
        Me.picHONLogo.TabStop = False
        '
        'picESSLogo
        '
        Me.picESSLogo.AccessibleDescription = Nothing
        Me.picESSLogo.AccessibleName = Nothing
        resources.ApplyResources(Me.picESSLogo, "picESSLogo")
        Me.picESSLogo.BackgroundImage = Nothing
        Me.picESSLogo.Font = Nothing
        Me.picESSLogo.ImageLocation = Nothing
        Me.picESSLogo.Name = "picESSLogo"
        Me.picESSLogo.TabStop = False
        '
        'picInfoDevice
        '
        Me.picInfoDevice.AccessibleDescription = Nothing
        Me.picInfoDevice.AccessibleName = Nothing
        resources.ApplyResources(Me.picInfoDevice, "picInfoDevice")
        Me.picInfoDevice.BackgroundImage = Nothing
        Me.picInfoDevice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picInfoDevice.Font = Nothing
        Me.picInfoDevice.Image = Global.ASDCalc.My.Resources.Resources.Info
        Me.picInfoDevice.ImageLocation = Nothing
        Me.picInfoDevice.Name = "picInfoDevice"
        Me.picInfoDevice.TabStop = False
        '
        'picBOSLogo
        '
        Me.picBOSLogo.AccessibleDescription = Nothing
        Me.picBOSLogo.AccessibleName = Nothing
        resources.ApplyResources(Me.picBOSLogo, "picBOSLogo")
        Me.picBOSLogo.BackgroundImage = Nothing
        Me.picBOSLogo.Font = Nothing
        Me.picBOSLogo.ImageLocation = Nothing
        Me.picBOSLogo.Name = "picBOSLogo"
        Me.picBOSLogo.TabStop = False
        '
        'picWAGLogo
        '
        Me.picWAGLogo.AccessibleDescription = Nothing
        Me.picWAGLogo.AccessibleName = Nothing
        resources.ApplyResources(Me.picWAGLogo, "picWAGLogo")
        Me.picWAGLogo.BackgroundImage = Nothing
        Me.picWAGLogo.Font = Nothing
        Me.picWAGLogo.Image = Global.ASDCalc.My.Resources.Resources.WAGLogo2
        Me.picWAGLogo.ImageLocation = Nothing
        Me.picWAGLogo.Name = "picWAGLogo"
        Me.picWAGLogo.TabStop = False
        '
        'picLogo
        '
        Me.picLogo.AccessibleDescription = Nothing
        Me.picLogo.AccessibleName = Nothing
        resources.ApplyResources(Me.picLogo, "picLogo")
        Me.picLogo.BackgroundImage = Nothing
        Me.picLogo.Font = Nothing
        Me.picLogo.ImageLocation = Nothing
        Me.picLogo.Name = "picLogo"
        Me.picLogo.TabStop = False
        '
        'picIpipeSmall
        '
        Me.picIpipeSmall.AccessibleDescription = Nothing
        Me.picIpipeSmall.AccessibleName = Nothing
        resources.ApplyResources(Me.picIpipeSmall, "picIpipeSmall")
        Me.picIpipeSmall.BackgroundImage = Nothing
        Me.picIpipeSmall.Font = Nothing
        Me.picIpipeSmall.Image = Global.ASDCalc.My.Resources.Resources.IpipeSmall
        Me.picIpipeSmall.ImageLocation = Nothing
        Me.picIpipeSmall.Name = "picIpipeSmall"
        Me.picIpipeSmall.TabStop = False
        '
        'picInfoAsymPipe
        '
        Me.picInfoAsymPipe.AccessibleDescription = Nothing
        Me.picInfoAsymPipe.AccessibleName = Nothing
        resources.ApplyResources(Me.picInfoAsymPipe, "picInfoAsymPipe")
        Me.picInfoAsymPipe.BackgroundImage = Nothing
        Me.picInfoAsymPipe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picInfoAsymPipe.Font = Nothing
        Me.picInfoAsymPipe.Image = Global.ASDCalc.My.Resources.Resources.Info
        Me.picInfoAsymPipe.ImageLocation = Nothing
        Me.picInfoAsymPipe.Name = "picInfoAsymPipe"
        Me.picInfoAsymPipe.TabStop = False
        '
        'picUpipeSmall
        '
        Me.picUpipeSmall.AccessibleDescription = Nothing
        Me.picUpipeSmall.AccessibleName = Nothing
        resources.ApplyResources(Me.picUpipeSmall, "picUpipeSmall")
        Me.picUpipeSmall.BackgroundImage = Nothing
        Me.picUpipeSmall.Font = Nothing
        Me.picUpipeSmall.Image = Global.ASDCalc.My.Resources.Resources.UpipeSmall
        Me.picUpipeSmall.ImageLocation = Nothing
        Me.picUpipeSmall.Name = "picUpipeSmall"
        Me.picUpipeSmall.TabStop = False
        '
        'picMpipeSmall
        '
        Me.picMpipeSmall.AccessibleDescription = Nothing
        Me.picMpipeSmall.AccessibleName = Nothing
        resources.ApplyResources(Me.picMpipeSmall, "picMpipeSmall")
        Me.picMpipeSmall.BackgroundImage = Nothing
        Me.picMpipeSmall.Font = Nothing
        Me.picMpipeSmall.Image = Global.ASDCalc.My.Resources.Resources.MpipeSmall
        Me.picMpipeSmall.ImageLocation = Nothing
        Me.picMpipeSmall.Name = "picMpipeSmall"
        Me.picMpipeSmall.TabStop = False
        '
        'pic2UpipeSmall
        '
        Me.pic2UpipeSmall.AccessibleDescription = Nothing
        Me.pic2UpipeSmall.AccessibleName = Nothing
        resources.ApplyResources(Me.pic2UpipeSmall, "pic2UpipeSmall")
        Me.pic2UpipeSmall.BackgroundImage = Nothing
        Me.pic2UpipeSmall.Font = Nothing
        Me.pic2UpipeSmall.Image = Global.ASDCalc.My.Resources.Resources._2UpipeSmall
        Me.pic2UpipeSmall.ImageLocation = Nothing
        Me.pic2UpipeSmall.Name = "pic2UpipeSmall"
        Me.pic2UpipeSmall.TabStop = False
        '
        'pic4UpipeSmall
        '
        Me.pic4UpipeSmall.AccessibleDescription = Nothing
        Me.pic4UpipeSmall.AccessibleName = Nothing
        resources.ApplyResources(Me.pic4UpipeSmall, "pic4UpipeSmall")
        Me.pic4UpipeSmall.BackgroundImage = Nothing
        Me.pic4UpipeSmall.Font = Nothing
        Me.pic4UpipeSmall.Image = Global.ASDCalc.My.Resources.Resources._4UpipeSmall
        Me.pic4UpipeSmall.ImageLocation = Nothing
        Me.pic4UpipeSmall.Name = "pic4UpipeSmall"
        Me.pic4UpipeSmall.TabStop = False
        '
        'picEmpty
        '
        Me.picEmpty.AccessibleDescription = Nothing
        Me.picEmpty.AccessibleName = Nothing
        resources.ApplyResources(Me.picEmpty, "picEmpty")
        Me.picEmpty.BackgroundImage = Nothing
        Me.picEmpty.Font = Nothing
        Me.picEmpty.Image = Global.ASDCalc.My.Resources.Resources.Empty
        Me.picEmpty.ImageLocation = Nothing
        Me.picEmpty.Name = "picEmpty"
        Me.picEmpty.TabStop = False
        '
        'picInfo
        '
        Me.picInfo.AccessibleDescription = Nothing
        Me.picInfo.AccessibleName = Nothing
        resources.ApplyResources(Me.picInfo, "picInfo")
        Me.picInfo.BackgroundImage = Nothing
        Me.picInfo.Font = Nothing
        Me.picInfo.Image = Global.ASDCalc.My.Resources.Resources.Info
        Me.picInfo.ImageLocation = Nothing
        Me.picInfo.Name = "picInfo"
        Me.picInfo.TabStop = False
        '
        'frmMain
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.picHONLogo)
        Me.Controls.Add(Me.picESSLogo)
        Me.Controls.Add(Me.picInfoDevice)
        Me.Controls.Add(Me.picBOSLogo)
        Me.Controls.Add(Me.picWAGLogo)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.picIpipeSmall)
        Me.Controls.Add(Me.picInfoAsymPipe)
        Me.Controls.Add(Me.fraAsymPipeSystem)
        Me.Controls.Add(Me.picUpipeSmall)
        Me.Controls.Add(Me.picMpipeSmall)
        Me.Controls.Add(Me.pic2UpipeSmall)
        Me.Controls.Add(Me.pic4UpipeSmall)
        Me.Controls.Add(Me.fraDebug)
        Me.Controls.Add(Me.fraDiameters)
        Me.Controls.Add(Me.chkPipeAsym)
        Me.Controls.Add(Me.picEmpty)
        Me.Controls.Add(Me.picInfo)
        Me.Controls.Add(Me.fraReport)
        Me.Controls.Add(Me.fraInput)
        Me.Controls.Add(Me.fraoutput)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.fraoutput.ResumeLayout(False)
        Me.fraoutput.PerformLayout()
        CType(Me.picInfoPossibleSens, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoPossiblePipe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.objPossibleAux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.objPossiblePipe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraPipeNotAvailable.ResumeLayout(False)
        Me.fraPipeNotAvailable.PerformLayout()
        CType(Me.picNone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.objPossibleSens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraPipeAvailable.ResumeLayout(False)
        Me.fraPipeAvailable.PerformLayout()
        CType(Me.picOK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraInput.ResumeLayout(False)
        Me.fraInput.PerformLayout()
        CType(Me.picInfoFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraReport.ResumeLayout(False)
        Me.fraDiameters.ResumeLayout(False)
        Me.fraDebug.ResumeLayout(False)
        Me.fraDebug.PerformLayout()
        Me.fraAsymPipeSystem.ResumeLayout(False)
        Me.fraAsymPipeSystem.PerformLayout()
        Me.fraAsymmWarning.ResumeLayout(False)
        Me.fraAsymmWarning.PerformLayout()
        CType(Me.picAsymmWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraSumOfHoles.ResumeLayout(False)
        Me.fraSumOfHoles.PerformLayout()
        CType(Me.picPipeSmall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picHONLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picESSLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoDevice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBOSLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWAGLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIpipeSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoAsymPipe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpipeSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMpipeSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2UpipeSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic4UpipeSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEmpty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
