''' <summary>
''' The typing test: the student types the passage shown above into the box below against the
''' clock, and gets the words typed, the correct and wrong words, the speed and the accuracy.
''' </summary>
Public Class UserTypingDemo

    Private passage As String
    Private secondsLeft As Integer
    Private startTime As DateTime
    Private started As Boolean

    ''' <summary>
    ''' para, time and font are the KeyValuePair items of the combo boxes that open this screen;
    ''' lang is the language's name.
    ''' </summary>
    Public Sub New(ByVal val, ByVal rollNo, ByVal para, ByVal time, ByVal font, ByVal lang)
        Me.New("servicedata-a", val, rollNo, para, time, font, lang)
    End Sub

    ''' <summary>
    ''' folder names the servicedata folder that holds the passages of this screen.
    ''' </summary>
    Protected Sub New(ByVal folder As String, ByVal val As Object, ByVal rollNo As Object, ByVal para As Object, ByVal time As Object, ByVal font As Object, ByVal lang As Object)
        InitializeComponent()
        Label1.Text = "Name: " & val & "    Roll No: " & rollNo & "    Language: " & lang
        ' The list shows the file name with a trailing space (see trim.vb).
        Dim file As String = IO.Path.Combine("C:\Program Files\Common Files\Microsystem\servicedata\" & folder, para.Value.TrimEnd() & ".rtt")
        passage = IO.File.ReadAllText(file).Trim()
        RichTextBox1.Font = New Font(CStr(font.Value), 14.25!)
        RichTextBox2.Font = RichTextBox1.Font
        RichTextBox1.Text = passage
        secondsLeft = CInt(time.Value) * 60
        ShowTimeLeft()
    End Sub

    Private Sub ShowTimeLeft()
        Label2.Text = "Time Left: " & (secondsLeft \ 60).ToString("00") & ":" & (secondsLeft Mod 60).ToString("00")
    End Sub

    ''' <summary>
    ''' The clock starts with the first key typed.
    ''' </summary>
    Private Sub RichTextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox2.TextChanged
        If started Then Exit Sub
        started = True
        startTime = Now
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        secondsLeft -= 1
        ShowTimeLeft()
        If secondsLeft <= 0 Then EndTest()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        EndTest()
    End Sub

    ''' <summary>
    ''' Stops the typing and shows the result. A typed word is correct when it equals the passage's
    ''' word at the same place; the speed counts the words typed over the time used, one second at
    ''' the least, and the accuracy is the share of typed words that are correct.
    ''' </summary>
    Private Sub EndTest()
        Timer1.Stop()
        RichTextBox2.ReadOnly = True
        Button1.Enabled = False
        Dim typed() As String = RichTextBox2.Text.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries)
        Dim words() As String = passage.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries)
        Dim correct As Integer
        For i As Integer = 0 To Math.Min(typed.Length, words.Length) - 1
            If typed(i) = words(i) Then correct += 1
        Next
        Dim speed As Integer
        If started Then speed = CInt(typed.Length * 60 / Math.Max((Now - startTime).TotalSeconds, 1))
        Dim accuracy As Integer
        If typed.Length > 0 Then accuracy = CInt(correct * 100 / typed.Length)
        Label3.Text = "Words Typed: " & typed.Length & "   Correct: " & correct & "   Wrong: " & (typed.Length - correct) &
            "   Speed: " & speed & " WPM   Accuracy: " & accuracy & "%"
    End Sub

    Private Sub UserTypingDemo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        login.Show()
    End Sub

End Class
