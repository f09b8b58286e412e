Public Class frmInfo

    'SHOW COPYRIGHT INFORMATION
    Private Sub frmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'DISPLAY FORM CAPTION
        Me.Text = frmMain.gAppName & " " & frmStrings.Label75.Text
        Label1.Visible = False
        Label2.Visible = False
        ' With Label1 and Label2 hidden, the product name takes their place and the version
        ' follows it 4 px on, e.g. 10 + 88 + 4 = 102.
        Label3.Left = Label1.Left
        lblInfo2.Left = Label1.Left + Label3.Width + 4


        'SHOW EXE'S PURPOSE, VERSION, COPYRIGHT, COMPANY NAME, APPLICATION TYPE
        lblInfo1.Text = frmStrings.Label95.Text
        lblInfo2.Text = frmMain.gstrAppVersion
        lblInfo3.Text = frmMain.gstrCopyright & " " & frmMain.gstrCompany
        lblInfo4.Text = frmStrings.Label78.Text & " " & frmMain.gAppType

    End Sub

    'CLOSE INFORMATION FORM
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    'CLOSE INFORMATION FORM
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' This button sits outside the client area and is reached only through Escape, as the
        ' form's CancelButton.
        Me.Close()

    End Sub

End Class
