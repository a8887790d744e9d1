''' <summary>
''' The 3-letter word practice: the UserTypingDemo screen with its passages from servicedata-e.
''' </summary>
Public Class RaaviPractice3
    Inherits UserTypingDemo

    Public Sub New(ByVal val, ByVal rollNo, ByVal para, ByVal time, ByVal font, ByVal lang)
        MyBase.New("servicedata-e", val, rollNo, para, time, font, lang)
    End Sub

End Class
