Imports Microsoft.Win32

''' <summary>
''' Keeps textbook names with the most recent first, each name once.
''' </summary>
Public Class MRUFile

#Region "class level declaration"
    Private _count As Integer 'used in Dispose Method to store# of items in list
    Private _list As List(Of String)
#End Region

#Region "constructor"
    Sub New()
        Dim FileList As String

        ' If reading fails, the list starts empty rather than Nothing.
        If Not fcsSetting.ReadMRUList(FileList) Then
            ResetList()
            Exit Sub
        End If

        ' Splits on CRLF and drops empty entries, so blank lines and a trailing newline add no
        ' items.
        _list = FileList.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries).ToList
    End Sub
#End Region

    Protected Overrides Sub Finalize() 'writes arraylist to boundfile when dispose method is called
        MyBase.Finalize()

        If _count = 0 Then Exit Sub
        Dim FileList As String

        If _list.Count < 1 Then Exit Sub

        For Each item As String In _list
            FileList += item & vbCrLf
        Next item

        fcsSetting.WriteMRUList(FileList)

    End Sub

#Region "methods"

    Public Shadows Sub Add(ByVal sTextBookName As String)
        Dim intCount As Integer
        ' Walks backwards so removing an item never shifts an index still to be checked.
        For intCount = _list.Count - 1 To 0 Step -1
            If _list.Item(intCount) = sTextBookName Then DeleteFromList(intCount)
        Next intCount
        _list.Insert(0, sTextBookName)
        _count = _list.Count
    End Sub

    Private Sub DeleteFromList(ByVal itemnum As Integer)  'Name and method below must match, otherwise you get the "name already exists on the class" error
        _list.RemoveAt(itemnum)
    End Sub

    Public Sub ResetList()
        _list = New List(Of String)
    End Sub

#End Region

End Class
