''' <summary>
''' The typing test in the Raavi font: the UserTypingDemo screen with its passages from servicedata-b.
''' </summary>
Public Class RaaviTestDemo
    Inherits UserTypingDemo

    Public Sub New(ByVal val, ByVal rollNo, ByVal para, ByVal time, ByVal font, ByVal lang)
        MyBase.New("servicedata-b", val, rollNo, para, time, font, lang)
    End Sub

End Class
