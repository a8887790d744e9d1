''' <summary>
''' Form that, when closed, hides itself and shows frmNag again.
''' </summary>
Public Class keyboard_image

    Private Sub keyboard_image_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Hide()
        ' Each close of this form returns the user to frmNag.
        frmNag.Show()

    End Sub

    Private Sub keyboard_image_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
