<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStrings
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Sens. [%/m]"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Module type"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Class"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Pipe form"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Fan voltage [V]"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Max. pipe length [m]"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 129)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "(or more sensitive)"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 149)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "No filter"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 169)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "No extra function"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 189)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "Air return"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 209)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Location detection"
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 229)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Pipe cleaning"
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 249)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Air return pipe"
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 269)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "Detection box"
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 289)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Water separator"
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 309)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "Blow-out valve"
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 329)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "I-pipe"
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 349)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "U-pipe"
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 369)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "M-pipe"
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 389)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "Double U-pipe"
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(12, 409)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "Quadruple U-pipe"
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 429)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "This detector module must be installed with a partition plate."
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(12, 449)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "For a fan voltage of 6.5 V, connect terminals B7/B8 to EXTV."
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 469)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 23
        Me.Label25.Text = "For a fan voltage of 12 V, connect terminals B7/B8 to the external 12 V supply (EXTV)."
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(12, 489)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "No hole diameters are available for this distribution of holes."
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 509)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 25
        Me.Label27.Text = "Please select a pipe system in the list first."
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(12, 529)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 26
        Me.Label28.Text = "Each pipe branch needs at least one hole."
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(12, 549)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 27
        Me.Label29.Text = "In an asymmetric pipe system the number of holes can be set for each branch."
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(12, 569)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 28
        Me.Label30.Text = "Each branch needs at least one hole, and no branch may have more than twice as many holes as the smallest one."
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(12, 589)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 29
        Me.Label31.Text = "The hole diameters could not be determined for this pipe system."
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 609)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 30
        Me.Label32.Text = "This asymmetric pipe system is not possible with the chosen holes."
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(12, 629)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 31
        Me.Label33.Text = "A device data file is missing."
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(12, 649)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 32
        Me.Label34.Text = "A device data file has a wrong checksum."
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(12, 669)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 33
        Me.Label35.Text = "The file is damaged or is not a valid file for this program."
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(12, 689)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 34
        Me.Label36.Text = "A device data file has a wrong version."
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(12, 709)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 35
        Me.Label37.Text = "The format of a device data file is broken."
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 729)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 36
        Me.Label38.Text = "Please install the program again."
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(12, 749)
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 37
        Me.Label41.Text = "Program"
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(12, 769)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 38
        Me.Label42.Text = "Exit"
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(12, 789)
        Me.Label44.Name = "Label44"
        Me.Label44.TabIndex = 39
        Me.Label44.Text = "Double-click a pipe system to show its hole diameters."
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(12, 809)
        Me.Label45.Name = "Label45"
        Me.Label45.TabIndex = 40
        Me.Label45.Text = "Select one row of the list for the report."
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(12, 829)
        Me.Label46.Name = "Label46"
        Me.Label46.TabIndex = 41
        Me.Label46.Text = "is not a valid printer."
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(12, 849)
        Me.Label47.Name = "Label47"
        Me.Label47.TabIndex = 42
        Me.Label47.Text = "No pipe system is possible with these settings."
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(612, 9)
        Me.Label48.Name = "Label48"
        Me.Label48.TabIndex = 43
        Me.Label48.Text = "Please select one row in each result list."
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(612, 29)
        Me.Label49.Name = "Label49"
        Me.Label49.TabIndex = 44
        Me.Label49.Text = "The project data have changed. Do you want to save them?"
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(612, 49)
        Me.Label50.Name = "Label50"
        Me.Label50.TabIndex = 45
        Me.Label50.Text = "The project data could not be saved."
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(612, 69)
        Me.Label51.Name = "Label51"
        Me.Label51.TabIndex = 46
        Me.Label51.Text = "Open project data"
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(612, 89)
        Me.Label52.Name = "Label52"
        Me.Label52.TabIndex = 47
        Me.Label52.Text = "Save project data"
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(612, 109)
        Me.Label54.Name = "Label54"
        Me.Label54.TabIndex = 48
        Me.Label54.Text = "Date of calculation and printout:"
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(612, 129)
        Me.Label55.Name = "Label55"
        Me.Label55.TabIndex = 49
        Me.Label55.Text = "Hole diameters of the pipe system"
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(612, 149)
        Me.Label56.Name = "Label56"
        Me.Label56.TabIndex = 50
        Me.Label56.Text = "holes"
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(612, 169)
        Me.Label57.Name = "Label57"
        Me.Label57.TabIndex = 51
        Me.Label57.Text = "Pipe network calculation"
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(612, 189)
        Me.Label58.Name = "Label58"
        Me.Label58.TabIndex = 52
        Me.Label58.Text = "Confirmation of the calculated pipe network"
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(612, 209)
        Me.Label59.Name = "Label59"
        Me.Label59.TabIndex = 53
        Me.Label59.Text = "Input parameters"
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(612, 229)
        Me.Label60.Name = "Label60"
        Me.Label60.TabIndex = 54
        Me.Label60.Text = "Pipe configuration"
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(612, 249)
        Me.Label61.Name = "Label61"
        Me.Label61.TabIndex = 55
        Me.Label61.Text = "Requirements"
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(612, 269)
        Me.Label62.Name = "Label62"
        Me.Label62.TabIndex = 56
        Me.Label62.Text = "Sensitivity"
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(612, 289)
        Me.Label63.Name = "Label63"
        Me.Label63.TabIndex = 57
        Me.Label63.Text = "Fan voltage"
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(612, 309)
        Me.Label64.Name = "Label64"
        Me.Label64.TabIndex = 58
        Me.Label64.Text = "Max. pipe length"
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(612, 329)
        Me.Label65.Name = "Label65"
        Me.Label65.TabIndex = 59
        Me.Label65.Text = "Classification according to EN 54-20"
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(612, 349)
        Me.Label66.Name = "Label66"
        Me.Label66.TabIndex = 60
        Me.Label66.Text = "Notes"
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(612, 369)
        Me.Label67.Name = "Label67"
        Me.Label67.TabIndex = 61
        Me.Label67.Text = "This calculation was made with"
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(612, 389)
        Me.Label68.Name = "Label68"
        Me.Label68.TabIndex = 62
        Me.Label68.Text = "It is based on"
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(612, 409)
        Me.Label69.Name = "Label69"
        Me.Label69.TabIndex = 63
        Me.Label69.Text = "All rights reserved by"
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(612, 429)
        Me.Label70.Name = "Label70"
        Me.Label70.TabIndex = 64
        Me.Label70.Text = "Distributed by"
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(612, 449)
        Me.Label71.Name = "Label71"
        Me.Label71.TabIndex = 65
        Me.Label71.Text = "No liability is accepted for errors in planning or installation."
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(612, 469)
        Me.Label72.Name = "Label72"
        Me.Label72.TabIndex = 66
        Me.Label72.Text = "Maximum transport time: 123 s"
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(612, 489)
        Me.Label73.Name = "Label73"
        Me.Label73.TabIndex = 67
        Me.Label73.Text = "Settings"
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(612, 509)
        Me.Label74.Name = "Label74"
        Me.Label74.TabIndex = 68
        Me.Label74.Text = "Language"
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(612, 529)
        Me.Label75.Name = "Label75"
        Me.Label75.TabIndex = 69
        Me.Label75.Text = "Info"
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(612, 549)
        Me.Label78.Name = "Label78"
        Me.Label78.TabIndex = 70
        Me.Label78.Text = "Type:"
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(612, 569)
        Me.Label79.Name = "Label79"
        Me.Label79.TabIndex = 71
        Me.Label79.Text = "Standard air filter"
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(612, 589)
        Me.Label80.Name = "Label80"
        Me.Label80.TabIndex = 72
        Me.Label80.Text = "Air filter, level 1"
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(612, 609)
        Me.Label81.Name = "Label81"
        Me.Label81.TabIndex = 73
        Me.Label81.Text = "Air filter, level 2"
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(612, 629)
        Me.Label82.Name = "Label82"
        Me.Label82.TabIndex = 74
        Me.Label82.Text = "Large filter for very dusty areas"
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(612, 649)
        Me.Label83.Name = "Label83"
        Me.Label83.TabIndex = 75
        Me.Label83.Text = "%/m"
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(612, 669)
        Me.Label86.Name = "Label86"
        Me.Label86.TabIndex = 76
        Me.Label86.Text = "used"
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(612, 689)
        Me.Label87.Name = "Label87"
        Me.Label87.TabIndex = 77
        Me.Label87.Text = "The results apply only to the devices and accessories named in this report."
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(612, 709)
        Me.Label88.Name = "Label88"
        Me.Label88.TabIndex = 78
        Me.Label88.Text = "with partition plate"
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(612, 729)
        Me.Label89.Name = "Label89"
        Me.Label89.TabIndex = 79
        Me.Label89.Text = "page 1"
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(612, 749)
        Me.Label90.Name = "Label90"
        Me.Label90.TabIndex = 80
        Me.Label90.Text = "page 2"
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(612, 769)
        Me.Label91.Name = "Label91"
        Me.Label91.TabIndex = 81
        Me.Label91.Text = "Project:"
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(612, 789)
        Me.Label92.Name = "Label92"
        Me.Label92.TabIndex = 82
        Me.Label92.Text = "printed"
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(612, 809)
        Me.Label93.Name = "Label93"
        Me.Label93.TabIndex = 83
        Me.Label93.Text = "Order of the sampling holes, seen from the detector:"
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(612, 829)
        Me.Label94.Name = "Label94"
        Me.Label94.TabIndex = 84
        Me.Label94.Text = "the device data of"
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(612, 849)
        Me.Label95.Name = "Label95"
        Me.Label95.TabIndex = 85
        Me.Label95.Text = "Pipe network calculation for aspirating smoke detectors"
        '
        'frmStrings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 880)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label95)
        Me.Name = "frmStrings"
        Me.Text = "frmStrings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
End Class
