Imports System.Reflection
Imports System.Xml
Imports System.Xml.Xsl
Imports PhotoGalleryGenerator

''' <summary>The support files, the layout window and View gallery.</summary>
<Collection("App")>
Public Class LayoutTests

    ''' <summary>
    ''' Resets the shared message record and the default "OK" answer before each test, as the other
    ''' App collection classes do.
    ''' </summary>
    Public Sub New(ByVal app As AppFixture)
        UI.Messages.Clear()
        UI.Answer = "OK"
    End Sub

    ''' <summary>Opens the layout window from the main window on a destination folder, runs the body in it.</summary>
    Private Sub InLayout(ByVal sDest As String, ByVal oBody As Action)
        ' The destination is typed as both folders, so the layout window opens on it.
        UI.Run(Sub() TypeFolders(sDest, sDest))
        ' InModal gets the layout form, the click that shows it modally, and the body to run while
        ' it is open.
        UI.InModal(UI.GetValue(Function() Forms.frmLayout), Sub() Forms.frmMain.Button_Layout.PerformClick(), oBody)
    End Sub

    ''' <summary>
    ''' The fifteen values are in a fixed order: background, text colours, bold, then the five
    ''' captions. The tests compare whole arrays against it.
    ''' </summary>
    Private Function Flags() As String()
        With Forms.frmLayout
            Return {.TextBox_BackColor.Text, .TextBox_BackGroundImage.Text, CStr(.CheckBox_Repeat.Checked), CStr(.CheckBox_Center.Checked), CStr(.CheckBox_Top.Checked), CStr(.CheckBox_Fixed.Checked),
                    .TextBox_FontColor.Text, .TextBox_LinkColor.Text, .TextBox_TitleColor.Text, CStr(.CheckBox_Bold.Checked),
                    .TextBox_Back.Text, .TextBox_Next.Text, .TextBox_Loading.Text, .TextBox_ShowLargeImage.Text, .TextBox_ShowSmallImage.Text}
        End With
    End Function

    <Fact>
    Public Sub LayoutImportsTheMissingSupportFilesAndReadsTheirFlags()
        Dim sDest As String = NewFolder()
        ' An empty destination receives the default support files, so these are the defaults' flag
        ' values.
        InLayout(sDest, Sub() Assert.Equal({"FFFFFF", "", "True", "False", "False", "False", "400000", "0000A0", "800000", "False",
                                            "Précédent", "Suivant", "Chargement...", "Grande image", "Petite image"}, Flags()))
        ' The single message reports that the support files were absent and have been brought in.
        Assert.StartsWith("Les fichiers sources ne sont pas présents", UI.Messages.Single)
        Assert.True(File.Exists(sDest & "xml_gallery.css") And File.Exists(sDest & "xml_Left.gif"))
    End Sub

    <Fact>
    Public Sub ApplyRewritesTheFlagsAndAReadGivesThemBack()
        Dim sDest As String = NewFolder()
        Dim sPictures As String = NewFolder()
        MakeJpeg(sPictures, "bg.jpg", 20, 20)
        InLayout(sDest, Sub()
                            With Forms.frmLayout
                                ' As its file dialog gives it.
                                .TextBox_BackGroundImage.Text = sPictures & "bg.jpg"
                                .TextBox_BackColor.Text = "102030"
                                .CheckBox_Repeat.Checked = False
                                .CheckBox_Center.Checked = True
                                .CheckBox_Top.Checked = False
                                .CheckBox_Fixed.Checked = True
                                .TextBox_FontColor.Text = "111111"
                                .TextBox_LinkColor.Text = "222222"
                                .TextBox_TitleColor.Text = "333333"
                                .CheckBox_Bold.Checked = True
                                .TextBox_Back.Text = "Arrière"
                                .TextBox_Next.Text = "Après"
                                .TextBox_Loading.Text = "Patience..."
                                .TextBox_ShowLargeImage.Text = "Voir grand"
                                .TextBox_ShowSmallImage.Text = "Voir petit"
                                Dim sApplied As String() = Flags()
                                Assert.Equal(sPictures & "bg.jpg", sApplied(1))
                                ' Only the background entry is expected to change, to the copy in
                                ' the destination.
                                sApplied(1) = Forms.frmMain.TextBox_RepDest.Text & "bg.jpg"
                                .Button_Set.PerformClick()
                                ' OpenConfig reads the flags back from the files that Set just
                                ' rewrote.
                                .Button_OpenConfig.PerformClick()
                                Assert.Equal(sApplied, Flags())

                                .CheckBox_Bold.Checked = False
                                .TextBox_BackGroundImage.Text = ""
                                ' An empty box leaves its flagged line as it was, and a blank first line stays.
                                .TextBox_ShowSmallImage.Text = ""
                                ' A blank line is put before the script's first line, to check
                                ' that rewriting keeps it.
                                File.WriteAllText(sDest & "xml_gallery.js", Environment.NewLine & File.ReadAllText(sDest & "xml_gallery.js"))
                                .Button_Set.PerformClick()
                                .Button_OpenConfig.PerformClick()
                                Assert.False(.CheckBox_Bold.Checked)
                                Assert.Equal("", .TextBox_BackGroundImage.Text)
                                Assert.Equal("Voir petit", .TextBox_ShowSmallImage.Text)
                            End With
                        End Sub)
        ' Only the import message from opening the window is recorded. Applying and reading add
        ' none.
        Assert.Single(UI.Messages)
        Assert.True(File.Exists(sDest & "bg.jpg"))
        ' The rewritten stylesheet still loads as XSL, and the others keep their flags.
        Dim oXsl As New XslCompiledTransform
        oXsl.Load(sDest & "xml_gallery.xml")
        ' Unchecking Bold writes "normal" on the flagged CSS line.
        Assert.Contains("FONT-WEIGHT: normal; /* Flag:Bold */", File.ReadAllText(sDest & "xml_gallery.css"))
        Assert.Contains("ToggleThumbnailsLink.innerHTML = ""Voir petit""; // Flag:ShowSmall", File.ReadAllText(sDest & "xml_gallery.js"))
        Assert.Equal("", File.ReadAllLines(sDest & "xml_gallery.js")(0))
    End Sub

    <Fact>
    Public Sub EachColourButtonSetsItsOwnColourFromTheDialog()
        InLayout(NewFolder(), Sub()
                                  With Forms.frmLayout
                                      Dim oButtons As Button() = {.Button_GetColorBack, .Button_GetColorFont, .Button_GetLinkColor, .Button_GetTitleColor}
                                      ' These are the default colours. Each pass sets one more
                                      ' entry to black and checks that the others are unchanged.
                                      Dim sColours As String() = {"FFFFFF", "400000", "0000A0", "800000"}
                                      For i As Integer = 0 To 3
                                          ' The dialog opens on black; OK gives black to this button's colour alone.
                                          UI.AnswerDialog()
                                          oButtons(i).PerformClick()
                                          sColours(i) = "000000"
                                          Assert.Equal(sColours, {.TextBox_BackColor.Text, .TextBox_FontColor.Text, .TextBox_LinkColor.Text, .TextBox_TitleColor.Text})
                                      Next
                                      ' The preview box shows the title colour that was last set.
                                      Assert.Equal(Color.Black.ToArgb, .PictureBox_TitleColor.BackColor.ToArgb)
                                  End With
                              End Sub)
    End Sub

    <Fact>
    Public Sub ThemeSetsItsColoursAndPictureWhichApplyWrites()
        Dim sDest As String = NewFolder()
        InLayout(sDest, Sub()
                            With Forms.frmLayout
                                .ComboBox_Profil.SelectedItem = "Brick"
                                ' Choosing a theme fills its colours and bold. "#Brick" in the
                                ' background box marks the theme's own picture, not a file path.
                                Assert.Equal({"E1E5E8", "#Brick", "True"}, {.TextBox_BackColor.Text, .TextBox_BackGroundImage.Text, CStr(.CheckBox_Bold.Checked)})
                                .Button_Set.PerformClick()
                                .Button_OpenConfig.PerformClick()
                                ' Applying writes the theme picture as xml_background.jpg in the
                                ' destination, and the read gives that path.
                                Assert.Equal(Forms.frmMain.TextBox_RepDest.Text & "xml_background.jpg", .TextBox_BackGroundImage.Text)
                                Assert.Equal("E1E5E8", .TextBox_BackColor.Text)
                            End With
                        End Sub)
        Assert.True(File.Exists(sDest & "xml_background.jpg"))
        Assert.Single(UI.Messages)
    End Sub

    <Fact>
    Public Sub DefaultsAreSavedToAndReadFromSourcesFiles()
        ' This button writes into the program's own SourcesFiles, which later tests import from.
        ' Every file's bytes are kept and written back in Finally.
        Dim sSources As String = AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles/"
        Dim oSaved As Dictionary(Of String, Byte()) = Directory.GetFiles(sSources).ToDictionary(Function(f) f, Function(f) File.ReadAllBytes(f))
        Try
            InLayout(NewFolder(), Sub()
                                      Forms.frmLayout.ComboBox_Profil.SelectedItem = "Heart"
                                      Forms.frmLayout.TextBox_FontColor.Text = "ABCDEF"
                                      Forms.frmLayout.Button_SetDefaultValue.PerformClick()
                                  End Sub)
            ' The default CSS keeps the flag comment after the colour, so later reads find the
            ' line by its flag.
            Assert.Contains("COLOR: #ABCDEF;    /* Flag:FontColor */", File.ReadAllText(sSources & "xml_gallery.css"))
            ' The theme's picture is saved beside the defaults that name it.
            Assert.Contains("url('xml_background.jpg')", File.ReadAllText(sSources & "xml_gallery.xml"))
            Assert.True(File.Exists(sSources & "xml_background.jpg"))
            InLayout(NewFolder(), Sub()
                                      Forms.frmLayout.TextBox_FontColor.Text = ""
                                      ' Clearing the box first shows that the value comes from the
                                      ' saved defaults.
                                      Forms.frmLayout.Button_GetDefaultValue.PerformClick()
                                      Assert.Equal("ABCDEF", Forms.frmLayout.TextBox_FontColor.Text)
                                  End Sub)
        Finally
            For Each oFile In oSaved
                File.WriteAllBytes(oFile.Key, oFile.Value)
            Next
            ' The theme picture is not among the saved files, so it is deleted rather than
            ' restored.
            File.Delete(sSources & "xml_background.jpg")
        End Try
    End Sub

    <Fact>
    Public Sub ImportReadsTheFlagsOfAnotherGallery()
        Dim sOther As String = NewFolder()
        InLayout(sOther, Sub()
                             Forms.frmLayout.TextBox_TitleColor.Text = "445566"
                             ' Applying in the other folder writes its title colour into that
                             ' folder's files.
                             Forms.frmLayout.Button_Set.PerformClick()
                         End Sub)
        ' The later version writes its wait line with the flag before the span.
        File.WriteAllLines(sOther & "xml_gallery.xml", File.ReadAllLines(sOther & "xml_gallery.xml").Select(Function(l) If(l.Contains("flag:Wait"), "<!-- Flag:Wait --><span>Attendez</span>", l)))
        InLayout(NewFolder(), Sub()
                                  ' A new destination starts from the defaults, so 800000 shows
                                  ' that nothing has been imported yet.
                                  Assert.Equal("800000", Forms.frmLayout.TextBox_TitleColor.Text)
                                  Forms.frmLayout.TextBox_RepDest.Text = sOther
                                  ' The folder dialog is answered OK, so the import uses the
                                  ' folder already typed in TextBox_RepDest.
                                  UI.AnswerDialog()
                                  Forms.frmLayout.Button_Open.PerformClick()
                                  Assert.Equal("445566", Forms.frmLayout.TextBox_TitleColor.Text)
                                  Assert.Equal("Attendez", Forms.frmLayout.TextBox_Loading.Text)
                              End Sub)
    End Sub

    <Fact>
    Public Sub TypingAnExistingGalleryWithoutItsSeparatorUsesItsSupportFiles()
        Dim sParent As String = NewFolder()
        Dim sGallery As String = sParent & "gal/"
        ' Copies of the defaults make the folder an existing gallery, so no import message is
        ' expected.
        Directory.CreateDirectory(sGallery)
        For Each sFile As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles")
            File.Copy(sFile, sGallery & Path.GetFileName(sFile))
        Next
        InLayout(sGallery, Sub()
                               Forms.frmLayout.TextBox_RepDest.Text = sParent & "gal"
                               ' UI.Handler calls the named handler directly, as if the box had
                               ' lost focus.
                               UI.Handler(Forms.frmLayout, "TextBox_RepDest_LostFocus")
                               ' The handler adds the separator and passes the folder on to the
                               ' main window.
                               Assert.Equal(sParent & "gal\", Forms.frmMain.TextBox_RepDest.Text)
                           End Sub)
        Assert.Empty(UI.Messages)
        ' Nothing is written into the parent folder. The support files in gal are used as they
        ' are.
        Assert.Equal({"gal"}, Directory.GetFileSystemEntries(sParent).Select(Function(f) Path.GetFileName(f)))
    End Sub

    <Fact>
    Public Sub ViewGalleryHandsTheGalleryToTheBrowserOnceItExists()
        Dim sDest As String = NewFolder()
        Dim sLog As String = Path.Combine(Path.GetTempPath, "pgg-stubs.log")
        File.Delete(sLog)
        ' The stylesheet is copied in, so the only complaint left is the missing gal.xml.
        File.Copy(AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles/xml_gallery.xml", sDest & "xml_gallery.xml")
        UI.Run(Sub()
                   TypeFolders(sDest, sDest)
                   Forms.frmMain.TextBox_GalleryName.Text = "gal"
                   Forms.frmMain.Button_ViewGallery.PerformClick()
               End Sub)
        ' The message names the folder without its trailing "/", followed by "\gal.xml".
        Assert.Equal({"Le fichier " & sDest.TrimEnd("/"c) & "\gal.xml n'a pas été généré!"}, UI.Messages)
        File.WriteAllText(sDest & "gal.xml", "<gallery/>")
        UI.Run(Sub() Forms.frmMain.Button_ViewGallery.PerformClick())
        ' Polls for the log for up to 50 × 100 ms = 5 s. The extra 200 ms lets its writing finish
        ' before it is read.
        For i As Integer = 1 To 50
            If File.Exists(sLog) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Threading.Thread.Sleep(200)
        Assert.Equal("iexplore.exe: " & sDest & "gal.xml", File.ReadAllText(sLog).Trim)
    End Sub

    <Fact>
    Public Sub GeneratedGalleryShowsItsPicturesThroughTheStylesheet()
        Dim sDest As String = NewFolder()
        Dim sSource As String = LoadPhotos()
        UI.Run(Sub()
                   TypeFolders(sSource, sDest)
                   Forms.frmMain.TextBox_Titre.Text = "Vacances"
                   Forms.frmMain.TextBox_GalleryName.Text = "gal"
                   ' AddSources makes the run write the stylesheet and its files beside the
                   ' gallery, so it can be loaded below.
                   Forms.frmMain.CheckBox_AddSources.Checked = True
                   Forms.frmMain.Button_Run.PerformClick()
               End Sub)
        Dim oXsl As New XslCompiledTransform
        oXsl.Load(sDest & "xml_gallery.xml")
        Dim oHtml As New StringWriter
        ' gal.xml has a DOCTYPE, and XmlReader refuses DTDs by default. Without
        ' DtdProcessing.Parse the transform would throw.
        Using oReader As XmlReader = XmlReader.Create(sDest & "gal.xml", New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Parse})
            oXsl.Transform(oReader, Nothing, oHtml)
        End Using
        Dim sHtml As String = oHtml.ToString
        Assert.Contains("<h1 class=""title"">Vacances</h1>", sHtml)
        ' Thumbnail and picture links are relative to the gallery folder, so the HTML works from
        ' where the XML sits.
        Assert.Contains("src=""gal/thumbnails/port.jpg""", sHtml)
        Assert.Contains("href=""gal/images/land.jpg""", sHtml)
        Assert.Contains("alt=""Précédent""", sHtml)
    End Sub

    <Fact>
    Public Sub ConvertCodeWritesAccentsAsTheUtf8BytesOfTheStylesheetAndReadsThemBack()
        ' ConvertCode is a private instance method, so it is reached by reflection and called on
        ' the form instance.
        Dim oConvert As MethodInfo = GetType(frmLayout).GetMethod("ConvertCode", BindingFlags.Instance Or BindingFlags.NonPublic)
        UI.Run(Sub()
                   Dim sXml As String = CStr(oConvert.Invoke(Forms.frmLayout, New Object() {"Précédent ôté, À bientôt à Málaga", True}))
                   ' With True, each UTF-8 byte becomes one character. For example, "é" (UTF-8 C3
                   ' A9) turns into the two characters whose code page 1252 bytes are C3 and A9.
                   Assert.Equal(Text.Encoding.UTF8.GetBytes("Précédent ôté, À bientôt à Málaga"), Text.Encoding.GetEncoding(1252).GetBytes(sXml))
                   ' With False, the same text turns back into the original accented string.
                   Assert.Equal("Précédent ôté, À bientôt à Málaga", oConvert.Invoke(Forms.frmLayout, New Object() {sXml, False}))
               End Sub)
    End Sub
End Class
