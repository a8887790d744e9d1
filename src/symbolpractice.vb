''' <summary>
''' Switches the keyboard input language between Punjabi and English for this form. Load finds both
''' among the installed languages, focusing the rich text box selects Punjabi, and closing the form
''' restores English. If a lookup finds no match, the switch falls back to the default input
''' language.
''' </summary>
Public Class symbolpractice
    Private _punjabiInput As InputLanguage
    Private _englishInput As InputLanguage
    Private Sub symbolpractice_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on each close, so the Punjabi layout chosen for the text box is not left active.
        LoadEnglishKeyboardLayout()
    End Sub
    Private Sub symbolpractice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _punjabiInput = GetInputLanguageByName("punjabi")
        _englishInput = GetInputLanguageByName("english")
    End Sub

    Public Sub SetKeyboardLayout(ByVal layout As System.Windows.Forms.InputLanguage)
        InputLanguage.CurrentInputLanguage = layout
    End Sub

    ' returns the installed input language whose culture name starts with the specified name
    Public Shared Function GetInputLanguageByName(ByVal inputName As String) As System.Windows.Forms.InputLanguage
        For Each inLanguage As InputLanguage In InputLanguage.InstalledInputLanguages
            ' The test is a prefix match against the lowercased English culture name, so the
            ' argument must be lowercase, and the first match in installed order wins; for
            ' example, "english" matches "English (United States)".
            If inLanguage.Culture.EnglishName.ToLower().StartsWith(inputName) Then
                Return inLanguage
            End If
        Next
        Return Nothing
    End Function

    Public Sub LoadpunjabiKeyboardLayout()
        ' This is Nothing when no installed language matched "punjabi" at load.
        If _punjabiInput IsNot Nothing Then
            InputLanguage.CurrentInputLanguage = _punjabiInput
        Else
            InputLanguage.CurrentInputLanguage = InputLanguage.DefaultInputLanguage
        End If
    End Sub

    Public Sub LoadEnglishKeyboardLayout()
        If _englishInput IsNot Nothing Then
            InputLanguage.CurrentInputLanguage = _englishInput
        Else
            InputLanguage.CurrentInputLanguage = InputLanguage.DefaultInputLanguage
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub RichTextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.GotFocus
        LoadpunjabiKeyboardLayout()
    End Sub
End Class
