''' <summary>
''' Takes the registration code for the computer ID shown on the reminder screen.
''' </summary>
Public Class frmRegCode

    Private Sub frmRegCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = getComputerID()
    End Sub

    ''' <summary>
    ''' An empty code is refused and nothing is stored; any other code is stored, then checked
    ''' against this computer's ID.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox2.Text.Trim() = "" Then
            Label3.Text = "Please enter the registration code."
            Exit Sub
        End If
        makeregEntry()
        If IsRegistered() Then
            Label3.Text = "Thank you, the program is now registered."
            frmNag.Button3.Enabled = True
        Else
            Label3.Text = "This registration code is not valid for this computer."
        End If
    End Sub

End Class
