Imports PhotoGalleryGenerator

''' <summary>clsInifile through the kernel32 stand-in, as the list file and Language.ini use it.</summary>
Public Class IniFileTests

    <Fact>
    Public Sub KeysAreWrittenAndReadBackCaseInsensitively()
        Dim cIni As New clsInifile
        Dim sFile As String = NewFolder() & "list.txt"
        ' Reading from a file that does not exist yet gives an empty string, not an error.
        Assert.Equal("", cIni.GetKeyName(sFile, "Config", "Title"))
        ' SetKeyName reports success with True and creates the file on first write.
        Assert.True(cIni.SetKeyName(sFile, "Config", "Title", "Été à Paris"))
        cIni.SetKeyName(sFile, "Setting", "Language", "English")
        cIni.SetKeyName(sFile, "Config", "Title", "Voyage")
        ' Section and key are matched without regard to case, and the second write to Title
        ' replaced the first.
        Assert.Equal("Voyage", cIni.GetKeyName(sFile, "CONFIG", "title"))
        Assert.Equal("", cIni.GetKeyName(sFile, "Config", "Missing"))
        ' Sections come back in the order they were first written. Title appears once in spite of
        ' two writes.
        Assert.Equal(New ArrayList From {"Config", "Setting"}, cIni.GetAllSections(sFile))
        Assert.Equal(New ArrayList From {"Title"}, cIni.GetSectionAllKeyName(sFile, "Config"))
    End Sub

    <Fact>
    Public Sub LanguageFileListsItsLanguagesAndAccentedValues()
        Dim cIni As New clsInifile
        ' Language.ini is read from the test output folder.
        Dim sFile As String = AppDomain.CurrentDomain.BaseDirectory & "\Language.ini"
        Assert.Equal(New ArrayList From {"Francais", "English"}, cIni.GetAllSections(sFile))
        ' The accented value is read back intact through the same calls.
        Assert.Equal("Générateur de galerie d'images", cIni.GetKeyName(sFile, "francais", "Ph#1"))
        ' A file that does not exist gives an empty list.
        Assert.Equal(New ArrayList(), cIni.GetAllSections(sFile & ".missing"))
    End Sub
End Class
