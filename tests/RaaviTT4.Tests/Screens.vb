''' <summary>
''' Starts the program as My.MyApplication does and finds the screens it opens.
''' </summary>
Module Screens

    Public Const TrialKey As String = "HKEY_CURRENT_USER\SOFTWARE\Microsoft\MyProg"
    Public Const RegistrationKey As String = "HKEY_CURRENT_USER\Software\RaaviUni40\Registration"

    ''' <summary>
    ''' Closes what an earlier test left open and shows the main form, frmNag, anew.
    ''' </summary>
    Public Function StartProgram() As RaaviTT4.frmNag
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Dim nag As RaaviTT4.frmNag = Global.RaaviTT4.My.MyProject.Forms.frmNag
        nag.Show()
        Return nag
    End Function

    ''' <summary>
    ''' From frmNag on a first run, while the trial runs, through Button3 to login, with the
    ''' student's name and roll number filled in.
    ''' </summary>
    Public Function StartLogin(ByVal name As String, ByVal rollNo As String) As RaaviTT4.login
        DeleteValue(TrialKey, "FirstRun")
        StartProgram().Button3.PerformClick()
        Dim form As RaaviTT4.login = Shown(Of RaaviTT4.login)()
        form.TextBox1.Text = name
        form.TextBox2.Text = rollNo
        Return form
    End Function

    ''' <summary>
    ''' The visible screen of type T that was opened last.
    ''' </summary>
    Public Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last(Function(f) f.Visible)
    End Function

    ''' <summary>
    ''' Picks an item as a user does, raising SelectionChangeCommitted.
    ''' </summary>
    Public Sub Pick(ByVal box As ComboBox, ByVal index As Integer)
        box.SelectedIndex = index
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    Public Sub DeleteValue(ByVal key As String, ByVal name As String)
        Using subKey As RegistryKey = Registry.CurrentUser.OpenSubKey(key.Substring(key.IndexOf("\"c) + 1), True)
            If subKey IsNot Nothing Then subKey.DeleteValue(name, False)
        End Using
    End Sub

End Module
