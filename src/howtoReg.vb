''' <summary>
''' Form that, when closed, hides itself and brings frmNag back into view.
''' </summary>
Public Class howtoReg

    Private Sub howtoReg_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Hide()
        frmNag.Show()

    End Sub

End Class
