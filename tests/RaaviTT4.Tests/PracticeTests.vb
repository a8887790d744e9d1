''' <summary>
''' Drives the two letter practices from login through their own logins and lesson lists to a lesson
''' typed in full. It also checks the refusals and back button of the practice login, and the symbol
''' practice's focus and closing. TypeWholeLesson is the shared path: its type arguments name the
''' entry login, the list form and the lesson screen expected at each step.
''' </summary>
Public Class PracticeTests

    ''' <summary>
    ''' From login's practice button through the practice's own login, the second font and the
    ''' lesson list it gives to a lesson typed in full and submitted.
    ''' </summary>
    Private Function TypeWholeLesson(Of TEntry As LetterLogin3, TList As Form, TLesson As UserTypingDemo)(ByVal button As Func(Of login, Button)) As TLesson
        ' The login's own boxes stay empty; the practice login asks for the name and roll number.
        button(StartLogin("", "")).PerformClick()
        Dim entry = Shown(Of TEntry)()
        entry.TextBox1.Text = "Gurdeep"
        entry.TextBox2.Text = "3"
        entry.Button1.PerformClick()
        Dim list = Shown(Of TList)()
        ' The list is known only as Form, so its controls are found by name.
        Pick(CType(list.Controls.Find("ComboBox3", True)(0), ComboBox), 1)
        Assert.Equal(2, CType(list.Controls.Find("ComboBox2", True)(0), ComboBox).Items.Count)
        CType(list.Controls.Find("Button2", True)(0), Button).PerformClick()
        Dim lesson = Shown(Of TLesson)()
        ' Copying the passage into the answer box types every word right. The \1 back-reference
        ' then makes the pattern demand equal typed and correct counts, with no wrong word and
        ' 100% accuracy.
        lesson.RichTextBox2.Text = lesson.RichTextBox1.Text
        lesson.Button1.PerformClick()
        Assert.Matches("^Words Typed: (\d+)   Correct: \1   Wrong: 0   Speed: \d+ WPM   Accuracy: 100%$", lesson.Label3.Text)
        Return lesson
    End Function

    <Fact>
    Public Sub LetterPracticeTypesALessonOfLetters()
        ' Button2 leads to LetterLogin3 and LetterPractice3, which open RaaviPractice1. Its lesson
        ' must hold only letters of the Gurmukhi Unicode block and spaces.
        Dim lesson = TypeWholeLesson(Of LetterLogin3, LetterPractice3, RaaviPractice1)(Function(f) f.Button2)
        Assert.Matches("^[\u0A00-\u0A7F ]+$", lesson.RichTextBox1.Text)
        lesson.Close()
        ' UserTypingDemo's FormClosed handler shows login again.
        Assert.True(Shown(Of login)().Visible)
    End Sub

    <Fact>
    Public Sub ThreeLetterPracticeTypesALessonOfWords()
        Dim lesson = TypeWholeLesson(Of LetterLogin2, LetterPractice2, RaaviPractice3)(Function(f) f.Button3)
        ' Split on single spaces, every word of the lesson is three characters long.
        Assert.All(lesson.RichTextBox1.Text.Split(" "c), Sub(word) Assert.Equal(3, word.Length))
    End Sub

    <Fact>
    Public Sub PracticeLoginRefusesMissingNameOrRollNoAndBackReturnsToIt()
        StartLogin("", "").Button3.PerformClick()
        Dim entry = Shown(Of LetterLogin2)()
        entry.TextBox2.Text = "3"
        entry.Button1.PerformClick()
        Assert.Equal("Please enter the student name.", entry.Label3.Text)
        entry.TextBox1.Text = "Gurdeep"
        entry.TextBox2.Text = "three"
        entry.Button1.PerformClick()
        Assert.Equal("Please enter the roll number as a number.", entry.Label3.Text)
        ' Neither refused entry opens a practice.
        Assert.Empty(Application.OpenForms.OfType(Of LetterPractice2)())
        entry.TextBox2.Text = "3"
        entry.Button1.PerformClick()
        ' A valid entry hides this login; the practice's Button1 then shows it again.
        Assert.False(entry.Visible)
        Shown(Of LetterPractice2)().Button1.PerformClick()
        Assert.True(entry.Visible)
    End Sub

    <Fact>
    Public Sub SymbolPracticeTakesFocusAndTextAndCloses()
        StartLogin("", "").Button4.PerformClick()
        Dim symbols = Shown(Of symbolpractice)()
        symbols.Activate()
        symbols.RichTextBox1.Focus()
        ' Lets the focus change be processed before Focused is read.
        Application.DoEvents()
        Assert.True(symbols.RichTextBox1.Focused)
        symbols.RichTextBox1.Text = "ੴ ੜ"
        symbols.Close()
        Assert.True(symbols.IsDisposed)
    End Sub

End Class
