''' <summary>
''' Runs the typing test from login through HomeDemo to the test screen and checks its result line,
''' its clock, the Punjabi font screens and login's name check. OpenTest is the shared path, and
''' each call starts the program anew.
''' </summary>
Public Class TypingTestTests

    ''' <summary>
    ''' From login through HomeDemo, with the language and, where font is not -1, the font picked
    ''' as a user does, to the test screen that Start opens.
    ''' </summary>
    Private Function OpenTest(ByVal language As Integer, Optional ByVal font As Integer = -1) As UserTypingDemo
        StartLogin("Arlen", "12").Button1.PerformClick()
        Dim home = Shown(Of HomeDemo)()
        ' The language index is set directly and the font is picked through Pick; either way the
        ' passage list must then hold two items.
        home.ComboBox4.SelectedIndex = language
        If font <> -1 Then Pick(home.ComboBox3, font)
        Assert.Equal(2, home.ComboBox2.Items.Count)
        home.Button2.PerformClick()
        Return Shown(Of UserTypingDemo)()
    End Function

    <Fact>
    Public Sub EnglishTestCountsOneWrongWord()
        Dim test = OpenTest(0)
        Assert.Contains("Arlen", test.Label1.Text)
        Assert.Contains("12", test.Label1.Text)
        ' A one-minute test reads 01:00 before any key, since the clock starts only with the first
        ' change.
        Assert.Equal("Time Left: 01:00", test.Label2.Text)
        Dim words = test.RichTextBox1.Text.Split(" "c)
        ' Worked case: five words typed with the third replaced gives 4 correct, 1 wrong and 4 *
        ' 100 / 5 = 80% accuracy. The vbLf also separates words, since EndTest splits on any white
        ' space.
        test.RichTextBox2.Text = words(0) & " " & words(1) & " wrong " & words(3) & vbLf & words(4)
        test.Button1.PerformClick()
        Assert.Matches("^Words Typed: 5   Correct: 4   Wrong: 1   Speed: \d+ WPM   Accuracy: 80%$", test.Label3.Text)
        Assert.True(test.RichTextBox2.ReadOnly)
        test.Close()
        Assert.True(Shown(Of login)().Visible)
    End Sub

    <Fact>
    Public Sub TimeOutEndsTheTest()
        Dim test = OpenTest(0)
        ' A 1 ms interval runs the 60 ticks quickly; typing the first word starts the clock.
        test.Timer1.Interval = 1
        test.RichTextBox2.Text = test.RichTextBox1.Text.Split(" "c)(0)
        Dim giveUp = Now.AddSeconds(20)
        ' DoEvents lets the ticks run; the loop ends once EndTest makes the box read-only, or
        ' after 20 seconds.
        While Not test.RichTextBox2.ReadOnly AndAlso Now < giveUp
            Application.DoEvents()
        End While
        Assert.Equal("Time Left: 00:00", test.Label2.Text)
        Assert.StartsWith("Words Typed: 1   Correct: 1   Wrong: 0", test.Label3.Text)
    End Sub

    <Fact>
    Public Sub PunjabiFontsListPassagesAndOpenTheirScreens()
        ' Language 1 gives a Punjabi passage without a font picked. Font 0 opens RaaviTestDemo and
        ' font 1 AseesTypeDemo, each reading its own servicedata folder.
        Assert.Contains("ਹੈ", OpenTest(1).RichTextBox1.Text)
        Dim raavi = OpenTest(1, 0)
        Assert.IsType(Of RaaviTestDemo)(raavi)
        Assert.Contains("ਹੈ", raavi.RichTextBox1.Text)
        Dim asees = OpenTest(1, 1)
        Assert.IsType(Of AseesTypeDemo)(asees)
        Assert.Contains("ਹੈ", asees.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub LoginRefusesEmptyName()
        ' One space is empty once trimmed, so CheckStudent refuses it and HomeDemo never opens.
        Dim form = StartLogin(" ", "12")
        form.Button1.PerformClick()
        Assert.Equal("Please enter the student name.", form.Label3.Text)
        Assert.True(form.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of HomeDemo)())
    End Sub

End Class
