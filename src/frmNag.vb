''' <summary>
''' The registration reminder: the program's main form. It shows this computer's ID and lets the
''' student go on while the 5-day trial runs or once the program is registered.
''' </summary>
Public Class frmNag

    Private Sub frmNag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = GetHddID2()
        ReplaceMe()
        TextBox7.Text = TextBox2.Text
        getInstallDate()
        If IsRegistered() Then Button3.Enabled = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Hide()
        login.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frmRegCode.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
        howtoReg.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Hide()
        keyboard_image.Show()
    End Sub

End Class
