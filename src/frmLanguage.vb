''' <summary>
''' Lets the user choose an interface language stored as a number in the user settings. On load, the
''' saved CultureNumber checks the matching radio button, and OK maps the checked button back to its
''' number and saves it. Any number without a case, such as 0 or 15, checks the hidden optLanguage00
''' button, so no visible option looks selected.
''' </summary>
Public Class frmLanguage

    Private Sub frmLanguage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = frmMain.gAppName

        optLanguage00.Visible = False

        Try
            Select Case My.Settings.CultureNumber
                Case 1
                    optLanguage01.Checked = True
                Case 2
                    optLanguage02.Checked = True
                Case 3
                    optLanguage03.Checked = True
                Case 4
                    optLanguage04.Checked = True
                ' Numbers 5 and 8 to 11 check no button at all, not even the hidden one.
                Case 5

                Case 6
                    optLanguage06.Checked = True
                Case 7
                    optLanguage07.Checked = True
                Case 8

                Case 9

                Case 10

                Case 11

                Case 12
                    optLanguage12.Checked = True
                Case 13
                    optLanguage13.Checked = True
                Case 14
                    optLanguage14.Checked = True
                Case Else
                    optLanguage00.Checked = True
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' N stays 0 when no listed button is checked, for example when the hidden one is, so the
        ' stored number is left unchanged.
        Dim N As Byte = 0
        If optLanguage01.Checked = True Then N = 1
        If optLanguage02.Checked = True Then N = 2
        If optLanguage03.Checked = True Then N = 3
        If optLanguage04.Checked = True Then N = 4

        If optLanguage06.Checked = True Then N = 6
        If optLanguage07.Checked = True Then N = 7

        If optLanguage12.Checked = True Then N = 12
        If optLanguage13.Checked = True Then N = 13
        If optLanguage14.Checked = True Then N = 14

        If N > 0 Then
            ' Save writes the value out so the choice persists across restarts.
            My.Settings.CultureNumber = N
            My.Settings.Save()
        End If

        Me.Close()
    End Sub


End Class
