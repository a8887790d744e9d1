''' <summary>
''' Checks getCanExpSaveFolder on a fresh application folder: each name's path is given again on a
''' second call, before and after its file exists.
''' </summary>
Public Class CommonTests

    <Fact>
    Public Sub CanforExportPathIsGivenAgainWhenItsFileOrFolderIsThere()
        ' A new random folder under the temp path, ending in a separator, so every run starts
        ' empty.
        gAppPath = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName()) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(gAppPath)
        gDocName = "LessonAB"
        Dim main As String = getCanExpSaveFolder("RaaviTTMain")
        Assert.EndsWith("CanExp\CanforLesson.chk", main)
        IO.File.WriteAllText(main, "")
        Assert.Equal(main, getCanExpSaveFolder("RaaviTTMain"))
        Dim north As String = getCanExpSaveFolder("North")
        Assert.Equal(north, getCanExpSaveFolder("North"))
        Assert.EndsWith("CanExp\CanforNorth\CanforNorth.chk", north)
    End Sub

End Class
