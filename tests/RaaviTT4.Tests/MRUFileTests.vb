''' <summary>
''' Tests the most-recent textbook list kept in the current user's registry through fcsSetting, and
''' the console output of trim.Main. The list is read back only after AddAndDrop has let the
''' collector finalise each MRUFile that took the names.
''' </summary>
Public Class MRUFileTests

    ''' <summary>
    ''' Adds the names to a new MRUFile on a thread of its own, so that no reference to it is left
    ''' behind, and lets the collector finalise it.
    ''' </summary>
    Private Shared Sub AddAndDrop(ByVal ParamArray names() As String)
        Dim worker As New Threading.Thread(Sub()
                                               Dim list As New MRUFile()
                                               For Each name In names
                                                   list.Add(name)
                                               Next
                                           End Sub)
        worker.Start()
        worker.Join()
        ' Collect queues the dropped list for finalisation, and WaitForPendingFinalizers blocks
        ' until its finaliser has run, so the registry can be read right after.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    <Fact>
    Public Sub ListIsSavedMostRecentFirstEachOnceAndReadBack()
        ' With the value deleted, ReadMRUList must return False, the empty case.
        DeleteValue("HKEY_CURRENT_USER\Software\RaaviUni40\MRU", "FileList")
        Dim saved As String = Nothing
        Assert.False(fcsSetting.ReadMRUList(saved))
        AddAndDrop("Book A", "Book B", "Book A")
        Assert.True(fcsSetting.ReadMRUList(saved))
        ' Book A added twice keeps one entry, its latest add in front; every name ends with CR LF,
        ' the last one too.
        Assert.Equal("Book A" & vbCrLf & "Book B" & vbCrLf, saved)
        AddAndDrop("Book C")
        fcsSetting.ReadMRUList(saved)
        ' A second MRUFile keeps the stored names and puts Book C before them.
        Assert.Equal("Book C" & vbCrLf & "Book A" & vbCrLf & "Book B" & vbCrLf, saved)
    End Sub

    <Fact>
    Public Sub TrimPrintsTheWordsWithoutTrailingMarks()
        Dim output As New IO.StringWriter()
        Dim console0 = Console.Out
        ' Output is captured so the printed lines can be compared, and restored in Finally even if
        ' Main throws.
        Console.SetOut(output)
        Try
            trim.Main()
        Finally
            Console.SetOut(console0)
        End Try
        Assert.Equal("[What's there]" & Environment.NewLine & "[He's there]" & Environment.NewLine, output.ToString())
    End Sub

End Class
