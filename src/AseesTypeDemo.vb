''' <summary>
''' The typing test in the Asees font: the UserTypingDemo screen with its passages from servicedata-c.
''' </summary>
Public Class AseesTypeDemo
    Inherits UserTypingDemo

    Public Sub New(ByVal val, ByVal rollNo, ByVal para, ByVal time, ByVal font, ByVal lang)
        MyBase.New("servicedata-c", val, rollNo, para, time, font, lang)
    End Sub

End Class
