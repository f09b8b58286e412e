''' <summary>
''' Shows the distance limits for the device currently selected on frmMain. PrepareForm finds the
''' device's index by comparing the selected name with each name frmMain returns. It then fills the
''' device's own range labels, sets the second-pipe remark, and chooses which minimum-distance
''' caption applies. The number of real and virtual holes decides whether the limits frame is usable
''' at all. Each label's Tag is set to 1 or 0 first, and every visibility is then set from those
''' Tags, so PrepareForm must run before the form is shown.
''' </summary>
Public Class frmLimits

    ''' <summary>
    ''' Index of the selected device, from 1 to frmMain.gNUM_OF_INDEX. If no name matches, it keeps
    ''' its earlier value (0 on the first call), and every Select below then takes Case Else.
    ''' </summary>
    Dim mintDeviceNumber As Integer
    Dim mintNumOfPipeHoles As Integer

#Region "Prepare Form"

    ''' <summary>
    ''' Reads state from frmMain and sets the texts, Tags and visibility of the labels. It returns
    ''' True on every path.
    ''' </summary>
    Friend Function PrepareForm() As Boolean

        Dim blnSingleObject As Boolean = False

        Dim intLoop As Integer


        ' Exit For keeps the first match, so if two indexes return the same name, the lower one
        ' wins.
        For intLoop = 1 To frmMain.gNUM_OF_INDEX
            If frmMain.cboDeviceType.SelectedItem.ToString = frmMain.GetName_Device(intLoop) Then
                mintDeviceNumber = intLoop
                Exit For
            End If
        Next intLoop

        ' Both IsNumeric checks guard the CInt calls. A single object means exactly one real hole
        ' and one virtual hole, for example "1" and "1". Counts of "1" and "2" do not qualify, and
        ' neither does non-numeric text.
        If IsNumeric(frmMain.lblHolesReal.Text) And IsNumeric(frmMain.lblHolesVirtual.Text) Then
            If CInt(frmMain.lblHolesReal.Text) = 1 And CInt(frmMain.lblHolesVirtual.Text) = 1 Then
                blnSingleObject = True
            End If
        End If

        ' Fills the device's own working range. Indexes 2 and 5 get 2 to 20 m, the other known
        ' indexes get 4 to 20 m, and unknown ones show "? m".
        Select Case mintDeviceNumber
            Case 1            ' Orbit 120-1
                lblMinDistanceBRARANIXValue.Text = "4 m"
                lblMaxDistanceBRARANIXValue.Text = "20 m"
            Case 2            ' BRARANIX Ergoline
                lblMinDistanceBRARANIXValue.Text = "2 m"
                lblMaxDistanceBRARANIXValue.Text = "20 m"
            Case 3            ' Orbit 410
                lblMinDistanceBRARANIXValue.Text = "4 m"
                lblMaxDistanceBRARANIXValue.Text = "20 m"
            Case 4            ' BRARANIX SEM
                lblMinDistanceBRARANIXValue.Text = "4 m"
                lblMaxDistanceBRARANIXValue.Text = "20 m"
            Case 5            ' BRARANIX SEM
                lblMinDistanceBRARANIXValue.Text = "2 m"
                lblMaxDistanceBRARANIXValue.Text = "20 m"
            Case 6            ' BRARANIX SEM
                lblMinDistanceBRARANIXValue.Text = "4 m"
                lblMaxDistanceBRARANIXValue.Text = "20 m"
            Case Else
                lblMinDistanceBRARANIXValue.Text = "? m"
                lblMaxDistanceBRARANIXValue.Text = "? m"
        End Select


        ' Here the Tag only records the chosen visibility, with 1 meaning shown. Unlike the limit
        ' labels, this remark is not touched again by the single-object block.
        Select Case mintDeviceNumber
            Case 1            ' Orbit 120-1
                lblRemarkSecondPipe.Visible = True
                lblRemarkSecondPipe.Tag = 1
            Case 2            ' BRARANIX Ergoline
                lblRemarkSecondPipe.Visible = False
                lblRemarkSecondPipe.Tag = 0
            Case 3            ' Orbit 410
                lblRemarkSecondPipe.Visible = False
                lblRemarkSecondPipe.Tag = 0
            Case 4            ' BRARANIX SEM
                lblRemarkSecondPipe.Visible = True
                lblRemarkSecondPipe.Tag = 1
            Case 5            ' BRARANIX SEM
                lblRemarkSecondPipe.Visible = False
                lblRemarkSecondPipe.Tag = 0
            Case 6            ' BRARANIX SEM
                lblRemarkSecondPipe.Visible = True
                lblRemarkSecondPipe.Tag = 1
            Case Else
                lblRemarkSecondPipe.Visible = False
                lblRemarkSecondPipe.Tag = 0
        End Select

        ' Defaults: TMS = False / MinDistance = True

        lblMinDistanceTMS.Top = lblMinDistance.Top
        ' Places the alternative caption exactly over the normal minimum-distance caption. Only
        ' one of the two is made visible later, so either one appears in the same spot.
        lblMinDistanceTMS.Left = lblMinDistance.Left

        ' Sets the texts and decides which caption's Tag is 1. Only indexes 2 and 5 with
        ' frmMain.gintPipeForm = 1 switch to the TMS caption, with the value "0,1 m (3 m)". Every
        ' other case keeps the normal caption.
        Select Case mintDeviceNumber
            Case 1            ' Orbit 120-1
                lblMinDistanceValue.Text = "4 m"        ' A1 - Real
                lblMaxDistanceValue.Text = "12 m"        ' K1 - Real
                lblMinDistance.Tag = 1
                lblMinDistanceTMS.Tag = 0
            Case 2            ' BRARANIX Ergoline
                If frmMain.gintPipeForm = 1 Then
                    lblMinDistanceValue.Text = "0,1 m (3 m)"       ' A2 + A5 - Virtual
                    lblMinDistance.Tag = 0
                    lblMinDistanceTMS.Tag = 1
                Else
                    lblMinDistanceValue.Text = "0,1 m"       ' A2 + A5 - Virtual
                    lblMinDistance.Tag = 1
                    lblMinDistanceTMS.Tag = 0
                End If
                lblMaxDistanceValue.Text = "10 m"        ' K2
            Case 3            ' Orbit 410
                lblMinDistanceValue.Text = "4 m"        ' A3 - Real
                lblMaxDistanceValue.Text = "12 m"        ' K3 - Real
                lblMinDistance.Tag = 1
                lblMinDistanceTMS.Tag = 0
            Case 4            ' BRARANIX SEM
                lblMinDistanceValue.Text = "4 m"        ' A4 - Real
                lblMaxDistanceValue.Text = "12 m"        ' K4 - Real
                lblMinDistance.Tag = 1
                lblMinDistanceTMS.Tag = 0
            Case 5            ' BRARANIX SEM
                If frmMain.gintPipeForm = 1 Then
                    lblMinDistanceValue.Text = "0,1 m (3 m)"       ' A2 + A5 - Virtual
                    lblMinDistance.Tag = 0
                    lblMinDistanceTMS.Tag = 1
                Else
                    lblMinDistanceValue.Text = "0,1 m"       ' A2 + A5 - Virtual
                    lblMinDistance.Tag = 1
                    lblMinDistanceTMS.Tag = 0
                End If
                lblMaxDistanceValue.Text = "10 m"        ' K5
            Case 6            ' BRARANIX SEM
                lblMinDistanceValue.Text = "4 m"        ' A6 - Real
                lblMaxDistanceValue.Text = "12 m"        ' K6 - Real
                lblMinDistance.Tag = 1
                lblMinDistanceTMS.Tag = 0
            Case Else
                lblMinDistanceValue.Text = "? m"
                lblMaxDistanceValue.Text = "? m"
                lblMinDistance.Tag = 1
                lblMinDistanceTMS.Tag = 0
        End Select

        ' A single object zeroes every limit Tag, so all the limit labels end up hidden and the
        ' frame is disabled. Otherwise the caption Tags from the previous Select are left as they
        ' are. For example, index 2 with pipe form 1 and two holes keeps the TMS caption visible
        ' and hides the normal one.
        If blnSingleObject = True Then
            fraLimits.Enabled = False
            fraLimits.Tag = 0
            lblMinDistance.Tag = 0          ' Default = False
            lblMinDistanceTMS.Tag = 0
            lblMaxDistance.Tag = 0
            lblMinDistanceValue.Tag = 0
            lblMaxDistanceValue.Tag = 0
        Else
            fraLimits.Enabled = True
            fraLimits.Tag = 1
            lblMaxDistance.Tag = 1
            lblMinDistanceValue.Tag = 1
            lblMaxDistanceValue.Tag = 1
        End If

        ' Visibility is read from the Tags only after both Selects and the single-object block
        ' have finished writing them. Moving this block earlier would show captions that should be
        ' hidden. Tag holds an Integer inside an Object, so the comparison with 1 is late-bound.
        If lblMinDistance.Tag = 1 Then
            lblMinDistance.Visible = True
        Else
            lblMinDistance.Visible = False
        End If
        If lblMinDistanceTMS.Tag = 1 Then
            lblMinDistanceTMS.Visible = True
        Else
            lblMinDistanceTMS.Visible = False
        End If
        If lblMaxDistance.Tag = 1 Then
            lblMaxDistance.Visible = True
        Else
            lblMaxDistance.Visible = False
        End If
        If lblMinDistanceValue.Tag = 1 Then
            lblMinDistanceValue.Visible = True
        Else
            lblMinDistanceValue.Visible = False
        End If
        If lblMaxDistanceValue.Tag = 1 Then
            lblMaxDistanceValue.Visible = True
        Else
            lblMaxDistanceValue.Visible = False
        End If

        Return True

    End Function

#End Region

#Region "Button Close"

    ''' <summary>
    ''' Closes this form only. Nothing on frmMain is written back.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

#End Region


End Class
