''' <summary>
''' The login of the 3-letter practice: LetterLogin3's screen, opening LetterPractice2.
''' </summary>
Public Class LetterLogin2
    Inherits LetterLogin3

    Protected Overrides Sub OpenPractice(ByVal name As String, ByVal rollNo As Integer)
        Dim practice As New LetterPractice2(name, rollNo)
        practice.Show()
    End Sub

End Class
