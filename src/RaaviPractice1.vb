''' <summary>
''' The letter practice (ੳ to ੜ): the UserTypingDemo screen with its passages from servicedata-f.
''' </summary>
Public Class RaaviPractice1
    Inherits UserTypingDemo

    Public Sub New(ByVal val, ByVal rollNo, ByVal para, ByVal time, ByVal font, ByVal lang)
        MyBase.New("servicedata-f", val, rollNo, para, time, font, lang)
    End Sub

End Class
