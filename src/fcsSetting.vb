''' <summary>
''' Keeps the textbook most-recent list in the current user's registry, beside the program's
''' other values.
''' </summary>
Module fcsSetting

    Private Const MRUKey As String = "HKEY_CURRENT_USER\Software\RaaviUni40\MRU"

    ''' <summary>
    ''' Returns False, leaving FileList Nothing, when no list is stored.
    ''' </summary>
    Public Function ReadMRUList(ByRef FileList As String) As Boolean
        FileList = My.Computer.Registry.GetValue(MRUKey, "FileList", Nothing)
        Return FileList IsNot Nothing
    End Function

    Public Sub WriteMRUList(ByVal FileList As String)
        My.Computer.Registry.SetValue(MRUKey, "FileList", FileList)
    End Sub

End Module
