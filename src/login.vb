''' <summary>
''' The student's name and roll number, and the way to the typing test and the practices.
''' Closing it ends the program.
''' </summary>
Public Class login

    ''' <summary>
    ''' A student needs a name and a roll number that is a whole number; otherwise the message
    ''' label says what is missing.
    ''' </summary>
    Friend Shared Function CheckStudent(ByVal name As TextBox, ByVal rollNo As TextBox, ByVal message As Label) As Boolean
        If name.Text.Trim() = "" Then
            message.Text = "Please enter the student name."
            Return False
        End If
        If Not Integer.TryParse(rollNo.Text, Nothing) Then
            message.Text = "Please enter the roll number as a number."
            Return False
        End If
        message.Text = ""
        Return True
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not CheckStudent(TextBox1, TextBox2, Label3) Then Exit Sub
        Me.Hide()
        Dim home As New HomeDemo(TextBox1.Text, CInt(TextBox2.Text))
        home.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
        LetterLogin3.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Hide()
        LetterLogin2.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        symbolpractice.Show()
    End Sub

    Private Sub login_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub

End Class
