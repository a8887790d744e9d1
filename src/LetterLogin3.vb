''' <summary>
''' The student's name and roll number for the letter practice; closing it shows login.
''' </summary>
Public Class LetterLogin3

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not login.CheckStudent(TextBox1, TextBox2, Label3) Then Exit Sub
        Me.Hide()
        OpenPractice(TextBox1.Text, CInt(TextBox2.Text))
    End Sub

    ''' <summary>
    ''' Opens the practice this login leads to.
    ''' </summary>
    Protected Overridable Sub OpenPractice(ByVal name As String, ByVal rollNo As Integer)
        Dim practice As New LetterPractice3(name, rollNo)
        practice.Show()
    End Sub

    Private Sub LetterLogin3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        login.Show()
    End Sub

End Class
