' Lets a user pick a lesson, a time value, a font and a language before starting a practice
' session. The constructor stores the user's name and roll number, fills the lesson list from the
' .rtt files in one fixed folder and binds four time choices. Changing the language rebinds the
' font list and reloads the lessons, and a committed font choice reloads them again. The start
' button passes the stored user values and the four current selections to RaaviPractice1, while
' the back button and closing the form bring up other forms.
Imports System.IO
Imports System.Windows

Public Class LetterPractice3
    Dim newVal As String
    Private Sub LetterPractice_Initialize()
        Label1.Text = ("Obberex")
    End Sub
    ''' <summary>
    ''' Both are filled only by the constructor and are read only by Button2_Click, which forwards
    ''' them to the practice form.
    ''' </summary>
    Dim userName As String, AssignrollNo As Integer
    ''' <summary>
    ''' The Object arguments are implicitly converted into the String and Integer fields.
    ''' </summary>
    Sub New(ByVal val As Object, ByVal rollNo As Object)
        InitializeComponent()

        ComboBox1.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        ' Setting this index can raise ComboBox4_SelectedIndexChanged, which rebinds ComboBox3 and
        ' ComboBox2 before the user fields below are assigned.
        ComboBox4.SelectedIndex = 0
        userName = val
        AssignrollNo = rollNo
        Dim lessons As New Dictionary(Of String, String)
        Dim num As Integer
        Dim lessonName As String
        For Each f As String In Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-f", "*.rtt")
            ' The counter rises for every enumerated file, so keys stay unique, but a skipped file
            ' would leave a gap in the numbering.
            num = num + 1
            If IO.File.Exists(f) Then
                ' Slashes and the folder name are removed, dots become spaces and the last three
                ' characters are cut, so a file named Intro.rtt ends as "Intro " with a trailing
                ' space.
                lessonName = (f.Replace("/", "").Replace("\", "").Replace("servicedata-f", "").Replace(".", " ")).Substring(0, (f.Replace("/", "").Replace("\", "").Replace("servicedata-f", "").Replace(".", " ")).Length - 3)
                ' The integer counter becomes a string key, and only the text after the first 49
                ' characters is shown as the lesson name.
                lessons.Add(num, lessonName.Substring(49, lessonName.Length - 49))
            End If
        Next
        ComboBox2.DataSource = New BindingSource(lessons, Nothing)
        ComboBox2.DisplayMember = "Value"
        ComboBox2.ValueMember = "Key"

        Dim times As New Dictionary(Of String, String)
        ' The integer values are stored as strings, so the list shows "1", "5", "10" and "15"
        ' under the keys "1" to "4".
        times.Add("1", 1)
        times.Add("2", 5)
        times.Add("3", 10)
        times.Add("4", 15)
        ComboBox1.DataSource = New BindingSource(times, Nothing)
        ComboBox1.DisplayMember = "Value"
        ComboBox1.ValueMember = "Key"
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
        LetterLogin3.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
        ' For the data-bound combo boxes, SelectedItem is a KeyValuePair entry from its
        ' dictionary, so the practice form gets the key and the shown text together.
        Dim practice As New RaaviPractice1(userName, AssignrollNo, ComboBox2.SelectedItem, ComboBox1.SelectedItem, ComboBox3.SelectedItem, ComboBox4.SelectedItem)
        practice.Show()
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' Only "Raavi" and "Punjabi" are handled; any other selection leaves the font and lesson
        ' lists as they are.
        If ComboBox4.SelectedItem = "Raavi" Then
            Dim fonts As New Dictionary(Of String, String)
            fonts.Add(1, "Raavi")
            ' Rebinding replaces any earlier font list, so the font choices always follow the
            ' current language.
            ComboBox3.DataSource = New BindingSource(fonts, Nothing)
            ComboBox3.DisplayMember = "Value"
            ComboBox3.ValueMember = "Key"

            Dim lessons As New Dictionary(Of String, String)
            Dim num As Integer
            Dim lessonName As String
            ' The lesson list is rebuilt from the same folder as in the constructor, so it also
            ' picks up .rtt files added since then.
            For Each f As String In Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-f", "*.rtt")
                num = num + 1
                If IO.File.Exists(f) Then
                    lessonName = (f.Replace("/", "").Replace("\", "").Replace("servicedata-f", "").Replace(".", " ")).Substring(0, (f.Replace("/", "").Replace("\", "").Replace("servicedata-f", "").Replace(".", " ")).Length - 3)
                    lessons.Add(num, lessonName.Substring(49, lessonName.Length - 49))
                End If
            Next
            ComboBox2.DataSource = New BindingSource(lessons, Nothing)
            ComboBox2.DisplayMember = "Value"
            ComboBox2.ValueMember = "Key"
        ElseIf ComboBox4.SelectedItem = "Punjabi" Then
            Dim fonts As New Dictionary(Of String, String)
            fonts.Add(1, "Raavi")
            fonts.Add(2, "Asses")
            ComboBox3.DataSource = New BindingSource(fonts, Nothing)
            ComboBox3.DisplayMember = "Value"
            ComboBox3.ValueMember = "Key"

            Dim lessons As New Dictionary(Of String, String)
            Dim num As Integer
            Dim lessonName As String
            For Each f As String In Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-f", "*.rtt")
                num = num + 1
                If IO.File.Exists(f) Then
                    lessonName = (f.Replace("/", "").Replace("\", "").Replace("servicedata-f", "").Replace(".", " ")).Substring(0, (f.Replace("/", "").Replace("\", "").Replace("servicedata-f", "").Replace(".", " ")).Length - 3)
                    lessons.Add(num, lessonName.Substring(49, lessonName.Length - 49))
                End If
            Next
            ComboBox2.DataSource = New BindingSource(lessons, Nothing)
            ComboBox2.DisplayMember = "Value"
            ComboBox2.ValueMember = "Key"
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted is raised only by a user choice, not by the rebinding done in the
    ''' language handler.
    ''' </summary>
    Private Sub ComboBox3_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectionChangeCommitted

        ' SelectedItem is a KeyValuePair, and the late-bound "value" reads the font name shown in
        ' the list.
        If ComboBox3.SelectedItem.value = "Raavi" Then
            Dim lessons As New Dictionary(Of String, String)
            Dim num As Integer
            Dim lessonName As String
            For Each f As String In Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-f", "*.rtt")
                num = num + 1
                If IO.File.Exists(f) Then
                    lessonName = (f.Replace("/", "").Replace("\", "").Replace("servicedata-f", "").Replace(".", " ")).Substring(0, (f.Replace("/", "").Replace("\", "").Replace("servicedata-f", "").Replace(".", " ")).Length - 3)
                    lessons.Add(num, lessonName.Substring(49, lessonName.Length - 49))
                End If
            Next
            ComboBox2.DataSource = New BindingSource(lessons, Nothing)
            ComboBox2.DisplayMember = "Value"
            ComboBox2.ValueMember = "Key"
        ElseIf ComboBox3.SelectedItem.value = "Asses" Then
            Dim lessons As New Dictionary(Of String, String)
            Dim num As Integer
            Dim lessonName As String
            For Each f As String In Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-f", "*.rtt")
                num = num + 1
                If IO.File.Exists(f) Then
                    lessonName = (f.Replace("/", "").Replace("\", "").Replace("servicedata-f", "").Replace(".", " ")).Substring(0, (f.Replace("/", "").Replace("\", "").Replace("servicedata-f", "").Replace(".", " ")).Length - 3)
                    lessons.Add(num, lessonName.Substring(49, lessonName.Length - 49))
                End If
            Next
            ComboBox2.DataSource = New BindingSource(lessons, Nothing)
            ComboBox2.DisplayMember = "Value"
            ComboBox2.ValueMember = "Key"
        End If
    End Sub

    Private Sub LetterPractice3_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Hide()
        ' Hiding first and then showing the login form lets the user return to it after this
        ' window closes.
        login.Show()
    End Sub

    Private Sub LetterPractice3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pressing Enter anywhere on the form runs Button2_Click and starts the practice.
        Me.AcceptButton = Button2
    End Sub
End Class
