''' <summary>
''' A setup form that collects the practice options before a session starts: lesson, time, font and
''' language. The constructor stores the user name and roll number and fills the lesson list from
''' the .rtt files in a fixed directory. Picking a language in ComboBox4 sets the fonts that
''' ComboBox3 offers, and each such change rebuilds the lesson list in ComboBox2. Button2 passes the
''' stored values and the four current selections to RaaviPractice3. Closing the form, or pressing
''' Button1, hides it and shows another form.
''' </summary>
Public Class LetterPractice2

    Private Sub LetterPractice_Initialize()
        Label1.Text = "Gurdeep"
    End Sub

    Private newVal As String

    Private userName As String
    Private AssignrollNo As Integer
    Public Sub New(ByVal val As Object, ByVal rollNo As Object)

        ' This call is required by the designer.
        InitializeComponent()
        ' These run before any data source is bound below. Setting ComboBox4's index can raise its
        ' SelectedIndexChanged handler, which rebinds ComboBox3 and ComboBox2 while userName is
        ' still unset.
        ComboBox1.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        ComboBox4.SelectedIndex = 0
        ' Add any initialization after the InitializeComponent() call.
        userName = val
        AssignrollNo = rollNo
        Dim lessonNumber As Integer
        Dim lessons As New Dictionary(Of String, String)
        For Each File In IO.Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-e", "*.rtt")
            ' The counter goes up for every file found, even one skipped by the Exists check, so
            ' keys can have gaps. It never repeats, so Add cannot hit a duplicate key.
            lessonNumber += 1
            If System.IO.File.Exists(File) Then
                ' Drops slashes, backslashes and the folder name, turns dots into spaces, then
                ' cuts the last three characters. For a file ending ".rtt", " rtt" becomes just
                ' the space, so the name keeps a trailing space.
                Dim lessonName As String = File.Replace("/", "").Replace("\", "").Replace("servicedata-e", "").Replace(".", " ").Substring(0, (File.Replace("/", "").Replace("\", "").Replace("servicedata-e", "").Replace(".", " ").Length - 3))
                ' The integer key is stored as a string ("1", "2", ...). The name keeps everything
                ' after its first 49 characters, so a shorter name makes Substring throw.
                lessons.Add(lessonNumber, lessonName.Substring(49, lessonName.Length - 49))
            End If
        Next
        ' Binding a BindingSource over the dictionary makes each item a KeyValuePair. Each combo
        ' then shows the Value and uses the Key as its value.
        ComboBox2.DataSource = New BindingSource(lessons, Nothing)
        ComboBox2.DisplayMember = "Value"
        ComboBox2.ValueMember = "Key"
        Dim times As New Dictionary(Of String, String)
        ' The integer values are stored as strings. The list shows "1", "5", "10" and "15" under
        ' the keys "1" to "4".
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
        LetterLogin2.Show()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()

        ' SelectedItem on the bound combos is the KeyValuePair itself, not only its text, and that
        ' is what RaaviPractice3 receives.
        Dim t As New RaaviPractice3(userName, AssignrollNo, ComboBox2.SelectedItem, ComboBox1.SelectedItem, ComboBox3.SelectedItem, ComboBox4.SelectedItem)
        t.Show()
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' The Raavi choice offers one font and the Punjabi choice offers two. Any other item
        ' leaves ComboBox3 and ComboBox2 as they were.
        If ComboBox4.SelectedItem = "Raavi" Then
            Dim fonts As New Dictionary(Of String, String)
            fonts.Add(1, "Raavi")

            ComboBox3.DataSource = New BindingSource(fonts, Nothing)
            ComboBox3.DisplayMember = "Value"
            ComboBox3.ValueMember = "Key"
            Dim lessonNumber As Integer
            Dim lessons As New Dictionary(Of String, String)
            ' This loop builds the same list as the constructor, so rebinding here resets the
            ' lesson selection.
            For Each File In IO.Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-e", "*.rtt")
                lessonNumber += 1
                If System.IO.File.Exists(File) Then
                    Dim lessonName As String = File.Replace("/", "").Replace("\", "").Replace("servicedata-e", "").Replace(".", " ").Substring(0, (File.Replace("/", "").Replace("\", "").Replace("servicedata-e", "").Replace(".", " ").Length - 3))
                    lessons.Add(lessonNumber, lessonName.Substring(49, lessonName.Length - 49))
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
            Dim lessonNumber As Integer
            Dim lessons As New Dictionary(Of String, String)
            For Each File In IO.Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-e", "*.rtt")
                lessonNumber += 1
                If System.IO.File.Exists(File) Then
                    Dim lessonName As String = File.Replace("/", "").Replace("\", "").Replace("servicedata-e", "").Replace(".", " ").Substring(0, (File.Replace("/", "").Replace("\", "").Replace("servicedata-e", "").Replace(".", " ").Length - 3))
                    lessons.Add(lessonNumber, lessonName.Substring(49, lessonName.Length - 49))
                End If
            Next
            ComboBox2.DataSource = New BindingSource(lessons, Nothing)
            ComboBox2.DisplayMember = "Value"
            ComboBox2.ValueMember = "Key"
        End If
    End Sub

    Private Sub ComboBox3_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectionChangeCommitted


        ' SelectionChangeCommitted fires only on a user's choice, not when the code rebinds
        ' ComboBox3. SelectedItem is read late-bound as a KeyValuePair, and .value is its font
        ' name.
        If ComboBox3.SelectedItem.value = "Raavi" Then
            Dim lessonNumber As Integer
            Dim lessons As New Dictionary(Of String, String)
            For Each File In IO.Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-e", "*.rtt")
                lessonNumber += 1
                If System.IO.File.Exists(File) Then
                    Dim lessonName As String = File.Replace("/", "").Replace("\", "").Replace("servicedata-e", "").Replace(".", " ").Substring(0, (File.Replace("/", "").Replace("\", "").Replace("servicedata-e", "").Replace(".", " ").Length - 3))
                    lessons.Add(lessonNumber, lessonName.Substring(49, lessonName.Length - 49))
                End If
            Next
            ComboBox2.DataSource = New BindingSource(lessons, Nothing)
            ComboBox2.DisplayMember = "Value"
            ComboBox2.ValueMember = "Key"
        ElseIf ComboBox3.SelectedItem.value = "Asses" Then

            Dim lessonNumber As Integer
            Dim lessons As New Dictionary(Of String, String)
            For Each File In IO.Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-e", "*.rtt")
                lessonNumber += 1
                If System.IO.File.Exists(File) Then
                    Dim lessonName As String = File.Replace("/", "").Replace("\", "").Replace("servicedata-e", "").Replace(".", " ").Substring(0, (File.Replace("/", "").Replace("\", "").Replace("servicedata-e", "").Replace(".", " ").Length - 3))
                    lessons.Add(lessonNumber, lessonName.Substring(49, lessonName.Length - 49))
                End If
            Next
            ' Both font branches build the same lesson list, so a new font choice only resets
            ' ComboBox2 to a fresh binding.
            ComboBox2.DataSource = New BindingSource(lessons, Nothing)
            ComboBox2.DisplayMember = "Value"
            ComboBox2.ValueMember = "Key"
        End If

    End Sub

    Private Sub LetterPractice2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Hide()
        ' The form is hidden, then the login form is shown.
        login.Show()
    End Sub

    Private Sub LetterPractice2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pressing Enter on this form clicks Button2 and opens the practice form.
        Me.AcceptButton = Button2
    End Sub
End Class
