''' <summary>
''' Start screen for a typing test: it collects the passage, a count from 1 to 3, the font and the
''' language, then opens the matching test form. The constructor stores the user's name and roll
''' number and loads passage names from the *.rtt files in a folder. Picking a language in ComboBox4
''' rebinds the font list (ComboBox3) and the passage list (ComboBox2) to that language's folder. A
''' user-committed font choice of Raavi or Asses reloads the passages from a third folder. Start
''' (Button2, also the Enter key) hides this form and opens the test form named by the font text,
''' while closing this form shows login again.
''' </summary>
Public Class HomeDemo

    Private newVal As String
    ''' <summary>
    ''' Both fields are set only by the constructor and are passed unchanged to whichever test form
    ''' Button2 opens.
    ''' </summary>
    Private userName As String
    Private AssignrollNo As Integer
    Private Sub HomeDemo_Initialize()
        Label1.Text = "Arlen"
    End Sub
    ''' <summary>
    ''' val and rollNo are untyped, so they arrive as Object and are converted when assigned to the
    ''' String and Integer fields.
    ''' </summary>
    Public Sub New(ByVal val, ByVal rollNo)

        ' This call is required by the designer.
        InitializeComponent()

        ComboBox1.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        ' If ComboBox4 has items, moving it to index 0 raises ComboBox4_SelectedIndexChanged,
        ' which may bind ComboBox3 and ComboBox2 before this code runs. The passage binding
        ' further down then replaces ComboBox2's list.
        ComboBox4.SelectedIndex = 0

        userName = val
        AssignrollNo = rollNo
        Label1.Text = "Welcome!!!!...." + val
        ' Add any initialization after the InitializeComponent() call.
        Label4.Text = "Make Selection && Click Start"
        Dim passages As System.Collections.Generic.Dictionary(Of String, String)
        passages = New Dictionary(Of String, String)
        ' GetFiles throws if this folder does not exist, so the form cannot be built without it.
        Dim foundFiles As String() = IO.Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-a", "*.rtt")
        Dim c As Integer
        For Each file In foundFiles
            Dim passageName As String
            ' c counts every file found, so keys are 1-based positions converted to String and can
            ' never repeat.
            c = c + 1
            If IO.File.Exists(file) Then
                ' Strips slashes, the folder name and dots, then drops the last 3 characters. For
                ' example, ...\servicedata\servicedata-a\Lesson1.rtt becomes "C:Program
                ' FilesCommon FilesMicrosystemservicedataLesson1 ".
                passageName = file.Replace("/", "").Replace("\", "").Replace("servicedata-a", "").Replace(".", " ").Substring(0, file.Replace("/", "").Replace("\", "").Replace("servicedata-a", "").Replace(".", " ").Length - 3)
                ' 49 is the length of "C:Program FilesCommon FilesMicrosystemservicedata", so what
                ' remains is the file's base name with a trailing space, e.g. "Lesson1 ".
                passages.Add(c, passageName.Substring(49, passageName.Length - 49))
            End If

        Next

        ' A BindingSource over a Dictionary lists KeyValuePair items, so "Value" is shown and
        ' SelectedItem is the whole pair.
        ComboBox2.DataSource = New BindingSource(passages, Nothing)
        ComboBox2.DisplayMember = "Value"
        ComboBox2.ValueMember = "Key"
        Dim times As System.Collections.Generic.Dictionary(Of String, String)
        times = New Dictionary(Of String, String)
        ' Each Integer value is converted to its String form to fit the Dictionary(Of String,
        ' String).
        times.Add("1", 1)
        times.Add("2", 2)
        times.Add("3", 3)
        ComboBox1.DataSource = New BindingSource(times, Nothing)
        ComboBox1.DisplayMember = "Value"
        ComboBox1.ValueMember = "Key"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
        frmNag.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
        If (ComboBox3.Text = "Arial") Then
            ' ComboBox1, 2 and 3 are data-bound here, so their SelectedItem values are
            ' KeyValuePair objects rather than plain strings.
            Dim tt As New UserTypingDemo(userName, AssignrollNo, ComboBox2.SelectedItem, ComboBox1.SelectedItem, ComboBox3.SelectedItem, ComboBox4.SelectedItem)
            tt.Show()

        ElseIf (ComboBox3.Text = "Raavi") Then
            Dim tt As New RaaviTestDemo(userName, AssignrollNo, ComboBox2.SelectedItem, ComboBox1.SelectedItem, ComboBox3.SelectedItem, ComboBox4.SelectedItem)
            tt.Show()
        ElseIf (ComboBox3.Text = "Asses") Then
            Dim tt As New AseesTypeDemo(userName, AssignrollNo, ComboBox2.SelectedItem, ComboBox1.SelectedItem, ComboBox3.SelectedItem, ComboBox4.SelectedItem)
            tt.Show()
        End If
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' ComboBox4 is not data-bound here, so its items are compared directly with the language
        ' strings.
        If (ComboBox4.SelectedItem = "English") Then
            Dim fonts As System.Collections.Generic.Dictionary(Of String, String)
            fonts = New Dictionary(Of String, String)
            fonts.Add(1, "Arial")

            ' Rebinding replaces the font list and moves the selection to its first entry.
            ComboBox3.DataSource = New BindingSource(fonts, Nothing)
            ComboBox3.DisplayMember = "Value"
            ComboBox3.ValueMember = "Key"
            Dim passages As System.Collections.Generic.Dictionary(Of String, String)
            passages = New Dictionary(Of String, String)

            ' The passage names are derived exactly as in the constructor, from the servicedata-a
            ' folder.
            Dim foundFiles As String() = IO.Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-a", "*.rtt")
            Dim c As Integer
            For Each file In foundFiles
                Dim passageName As String
                c = c + 1
                If IO.File.Exists(file) Then
                    passageName = file.Replace("/", "").Replace("\", "").Replace("servicedata-a", "").Replace(".", " ").Substring(0, file.Replace("/", "").Replace("\", "").Replace("servicedata-a", "").Replace(".", " ").Length - 3)
                    passages.Add(c, passageName.Substring(49, passageName.Length - 49))
                End If

            Next

            ComboBox2.DataSource = New BindingSource(passages, Nothing)
            ComboBox2.DisplayMember = "Value"
            ComboBox2.ValueMember = "Key"
        ElseIf (ComboBox4.SelectedItem = "Punjabi") Then
            Dim fonts As System.Collections.Generic.Dictionary(Of String, String)
            fonts = New Dictionary(Of String, String)
            fonts.Add(1, "Raavi")
            fonts.Add(2, "Asses")
            ComboBox3.DataSource = New BindingSource(fonts, Nothing)
            ComboBox3.DisplayMember = "Value"
            ComboBox3.ValueMember = "Key"
            Dim passages As System.Collections.Generic.Dictionary(Of String, String)
            passages = New Dictionary(Of String, String)

            ' Removing "servicedata-b" leaves a prefix of the same length, so Substring(49) still
            ' isolates the base name.
            Dim foundFiles As String() = IO.Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-b", "*.rtt")
            Dim c As Integer
            For Each file In foundFiles
                Dim passageName As String
                c = c + 1
                If IO.File.Exists(file) Then
                    passageName = file.Replace("/", "").Replace("\", "").Replace("servicedata-b", "").Replace(".", " ").Substring(0, file.Replace("/", "").Replace("\", "").Replace("servicedata-b", "").Replace(".", " ").Length - 3)
                    passages.Add(c, passageName.Substring(49, passageName.Length - 49))
                End If

            Next

            ComboBox2.DataSource = New BindingSource(passages, Nothing)
            ComboBox2.DisplayMember = "Value"
            ComboBox2.ValueMember = "Key"

        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user's pick, not on the rebinding in
    ''' ComboBox4_SelectedIndexChanged. So after choosing Punjabi, the passages stay from
    ''' servicedata-b until a font is picked here.
    ''' </summary>
    Private Sub ComboBox3_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectionChangeCommitted
        ' SelectedItem is a KeyValuePair, and .value is resolved late-bound to its Value.
        If (ComboBox3.SelectedItem.value = "Raavi") Then
            Dim passages As System.Collections.Generic.Dictionary(Of String, String)
            passages = New Dictionary(Of String, String)

            ' Raavi and Asses both load the servicedata-c folder. Choosing Arial changes nothing,
            ' keeping the list loaded by the language handler.
            Dim foundFiles As String() = IO.Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-c", "*.rtt")
            Dim c As Integer
            For Each file In foundFiles
                Dim passageName As String
                c = c + 1
                If IO.File.Exists(file) Then
                    passageName = file.Replace("/", "").Replace("\", "").Replace("servicedata-c", "").Replace(".", " ").Substring(0, file.Replace("/", "").Replace("\", "").Replace("servicedata-c", "").Replace(".", " ").Length - 3)
                    passages.Add(c, passageName.Substring(49, passageName.Length - 49))
                End If

            Next

            ComboBox2.DataSource = New BindingSource(passages, Nothing)
            ComboBox2.DisplayMember = "Value"
            ComboBox2.ValueMember = "Key"
        ElseIf (ComboBox3.SelectedItem.value = "Asses") Then
            Dim passages As System.Collections.Generic.Dictionary(Of String, String)
            passages = New Dictionary(Of String, String)

            Dim foundFiles As String() = IO.Directory.GetFiles("C:\Program Files\Common Files\Microsystem\servicedata\servicedata-c", "*.rtt")
            Dim c As Integer
            For Each file In foundFiles
                Dim passageName As String
                c = c + 1
                If IO.File.Exists(file) Then
                    passageName = file.Replace("/", "").Replace("\", "").Replace("servicedata-c", "").Replace(".", " ").Substring(0, file.Replace("/", "").Replace("\", "").Replace("servicedata-c", "").Replace(".", " ").Length - 3)
                    passages.Add(c, passageName.Substring(49, passageName.Length - 49))
                End If

            Next

            ComboBox2.DataSource = New BindingSource(passages, Nothing)
            ComboBox2.DisplayMember = "Value"
            ComboBox2.ValueMember = "Key"
        End If
    End Sub

    ''' <summary>
    ''' Closing this form hands control back to the login form.
    ''' </summary>
    Private Sub HomeDemo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Hide()
        login.Show()
    End Sub

    Private Sub HomeDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pressing Enter on this form clicks Button2 and starts the test.
        Me.AcceptButton = Button2
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged

    End Sub
End Class
