Imports System.Xml
Imports PhotoGalleryGenerator

''' <summary>The gallery run, and saving and opening a list.</summary>
<Collection("App")>
Public Class GalleryTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, while the forms stay shared across the App
    ''' collection. Recorded messages are cleared and every box is answered "OK" until a test sets
    ''' another answer.
    ''' </summary>
    Public Sub New(ByVal app As AppFixture)
        UI.Messages.Clear()
        UI.Answer = "OK"
    End Sub

    ''' <summary>Loads the test pictures, sets the gallery fields and the size, then runs.</summary>
    Private Function RunGallery(ByVal sDest As String, ByVal bHeight As Boolean, ByVal sSize As String, ByVal bDetect As Boolean) As String
        ' LoadPhotos gives the source folder. It is returned so callers can later add or delete
        ' pictures there.
        Dim sSource As String = LoadPhotos()
        UI.Run(Sub()
                   With Forms.frmMain
                       TypeFolders(sSource, sDest)
                       .TextBox_Titre.Text = "Vacances"
                       .TextBox_GalleryName.Text = "gal"
                       ' Index 3 is the preset that enables the size boxes for typing. Indexes 0
                       ' and 2 fill them with fixed sizes, as ListTests shows.
                       .ComboBox_Size.SelectedIndex = 3
                       ' Both radio buttons are set, so the mode never depends on what an earlier
                       ' test left.
                       .RadioButton_GetHeight.Checked = bHeight
                       .RadioButton_GetWidth.Checked = Not bHeight
                       ' Only the chosen side is typed. The four-thirds rule fills the other box,
                       ' for example 800 wide gives 600 high.
                       If bHeight Then .TextBox_ImageSizeHeight.Text = sSize Else .TextBox_ImageSizeWidth.Text = sSize
                       ' With detection on, a portrait picture takes the height box instead of the
                       ' chosen side.
                       .CheckBox_DetectPictureSize.Checked = bDetect
                       .CheckBox_SetDateSource.Checked = True
                       .Button_Run.PerformClick()
                   End With
               End Sub)
        Return sSource
    End Function

    Private Function SizeOf(ByVal sFile As String) As Size
        ' Image.FromFile keeps the file open until the image is disposed. Using releases it, so
        ' later deletes in the same test succeed.
        Using oImage As Image = Image.FromFile(sFile)
            Return oImage.Size
        End Using
    End Function

    <Fact>
    Public Sub RunWritesPicturesThumbnailsXmlDatesAndSupportFiles()
        Dim sDest As String = NewFolder()
        RunGallery(sDest, False, "800", True)
        Assert.Empty(UI.Messages)
        ' Width mode at 800 with detection on: land.jpg gets 800 wide. port.jpg takes the height
        ' box, 600, so its 2:3 shape gives 400 x 600.
        Assert.Equal(New Size(800, 600), SizeOf(sDest & "gal/images/land.jpg"))
        Assert.Equal(New Size(400, 600), SizeOf(sDest & "gal/images/port.jpg"))
        ' With detection on, both thumbnails come out 120 high, whatever their orientation.
        Assert.Equal(New Size(160, 120), SizeOf(sDest & "gal/thumbnails/land.jpg"))
        Assert.Equal(New Size(80, 120), SizeOf(sDest & "gal/thumbnails/port.jpg"))
        ' CheckBox_SetDateSource gives the written picture the date from the row's date column as
        ' its last-write time.
        Assert.Equal(New Date(2020, 5, 6, 7, 8, 0), File.GetLastWriteTime(sDest & "gal/images/land.jpg"))
        Dim oXml As New XmlDocument
        oXml.Load(sDest & "gal.xml")
        Assert.Equal("Vacances", oXml.SelectSingleNode("/gallery/galleryName").InnerText)
        ' The XML records the resized size, not the source size. The path selects port.jpg's image
        ' node by its filename child.
        Assert.Equal("600", oXml.SelectSingleNode("/gallery/images/image[filename='port.jpg']/physical/height").InnerText)
        ' The DTD named by gal.xml's DOCTYPE is written beside it, so the file can be parsed
        ' later.
        Assert.True(File.Exists(sDest & "xml_gallery.dtd"))
    End Sub

    <Fact>
    Public Sub ResizeAndThumbnailSizesFollowTheModeAndTheOrientation()
        ' Height mode: every picture takes the height.
        Dim sDest As String = NewFolder()
        ' Height mode at 480 without detection: each picture gets 480 high, so land.jpg is 640 x
        ' 480 and the 2:3 portrait is 320 x 480.
        RunGallery(sDest, True, "480", False)
        Assert.Equal(New Size(640, 480), SizeOf(sDest & "gal/images/land.jpg"))
        Assert.Equal(New Size(320, 480), SizeOf(sDest & "gal/images/port.jpg"))
        Assert.Equal(New Size(80, 120), SizeOf(sDest & "gal/thumbnails/port.jpg"))
        ' Width mode without the portrait rule: a portrait takes the width as its height.
        sDest = NewFolder()
        RunGallery(sDest, False, "800", False)
        Assert.Equal(New Size(800, 400), SizeOf(sDest & "gal/images/wide.jpg"))
        ' The portrait takes 800 as its height, and 800 × 2/3 = 533.33 gives 533 for the width.
        Assert.Equal(New Size(533, 800), SizeOf(sDest & "gal/images/port.jpg"))
        ' The thumbnail follows the same way: 160 high, and 160 × 2/3 = 106.67 comes out 107, so
        ' the side is rounded rather than cut.
        Assert.Equal(New Size(107, 160), SizeOf(sDest & "gal/thumbnails/port.jpg"))
        Assert.Empty(UI.Messages)
    End Sub

    <Fact>
    Public Sub RunRestoresTheEarlierGalleryOnErrorAndStopsOnStop()
        Dim sDest As String = NewFolder()
        Dim sSource As String = RunGallery(sDest, False, "800", True)
        Dim sXml As String = File.ReadAllText(sDest & "gal.xml")
        ' Deleting a listed source file makes the second run fail part way, over the gallery the
        ' first run made.
        File.Delete(sSource & "wide.jpg")
        UI.Run(Sub() Forms.frmMain.Button_Run.PerformClick())
        ' The first message notes that the destination is present. The second reports the missing
        ' file.
        Assert.Equal(2, UI.Messages.Count)
        Assert.Contains("Fichier non Présent!", UI.Messages(1))
        ' After the failure, gal.xml and the three images are the earlier ones. Neither backup
        ' name (gal.tmp, gal.xml.tmp) is left behind.
        Assert.Equal(sXml, File.ReadAllText(sDest & "gal.xml"))
        Assert.Equal(3, Directory.GetFiles(sDest & "gal/images").Length)
        Assert.False(Directory.Exists(sDest & "gal.tmp") Or File.Exists(sDest & "gal.xml.tmp"))

        ' Enough pictures that Stop comes while they are made.
        UI.Messages.Clear()
        ' Thirty large pictures keep the run busy long enough for Stop to be clicked during the
        ' "Création" step.
        For i As Integer = 1 To 30
            MakeJpeg(sSource, "n" & i & ".jpg", 1600, 1200)
        Next
        ' OnTick runs while the program works. It clicks Stop once, when the step label starts
        ' with "Création " and Stop is shown, then clears itself so no second click follows.
        Dim oRunAndStop As Action = Sub() UI.Run(Sub()
                                                      UI.OnTick = Sub()
                                                                      If Forms.frmMain.Label_Etape.Text.StartsWith("Création ") And Forms.frmMain.Button_Stop.Visible Then
                                                                          UI.OnTick = Nothing
                                                                          Forms.frmMain.Button_Stop.PerformClick()
                                                                      End If
                                                                  End Sub
                                                      Forms.frmMain.Button_Run.PerformClick()
                                                      ' Cleared again in case the run ended before the
                                                      ' condition was met, so later code is not stopped.
                                                      UI.OnTick = Nothing
                                                  End Sub)
        sDest = NewFolder()
        UI.Run(Sub()
                   TypeFolders(sSource, sDest)
                   ' The list is emptied and reloaded from the source, so it holds the remaining
                   ' pictures plus the thirty new ones.
                   Forms.frmMain.ListView_Image.Items.Clear()
                   Forms.frmMain.Button_LoadImage.PerformClick()
               End Sub)
        oRunAndStop()
        ' A run stopped into an empty destination leaves the images folder it began, writes no
        ' gal.xml and shows no message.
        Assert.True(Directory.Exists(sDest & "gal/images"))
        Assert.False(File.Exists(sDest & "gal.xml"))
        Assert.Empty(UI.Messages)

        ' Stopped over an earlier gallery, the run puts that gallery back.
        sDest = NewFolder()
        RunGallery(sDest, False, "800", True)
        sXml = File.ReadAllText(sDest & "gal.xml")
        oRunAndStop()
        Assert.Equal(sXml, File.ReadAllText(sDest & "gal.xml"))
        Assert.Equal(3, Directory.GetFiles(sDest & "gal/images").Length)
        Assert.False(Directory.Exists(sDest & "gal.tmp") Or File.Exists(sDest & "gal.xml.tmp"))
        ' The one message is the notice that the destination is present, as the next test shows.
        ' Stopping adds none.
        Assert.Single(UI.Messages)
    End Sub

    <Fact>
    Public Sub RunOverAnEarlierGalleryReplacesAStaleBackupAndKeepsTheTextsAsTyped()
        Dim sDest As String = NewFolder()
        RunGallery(sDest, False, "800", True)
        ' A leftover gal.xml.tmp from an earlier run must not block the new run. It is replaced,
        ' and it is gone afterwards.
        File.WriteAllText(sDest & "gal.xml.tmp", "<gallery/>")
        UI.Run(Sub()
                   ' Characters that XML must escape are typed straight into the list cell. The
                   ' run escapes them, so the parsed title equals the typed text.
                   Forms.frmMain.ListView_Image.Items(0).SubItems(1).Text = "Tom & Jerry <3"
                   Forms.frmMain.Button_Run.PerformClick()
               End Sub)
        Assert.Single(UI.Messages)
        Assert.StartsWith("Le répertoire destination de la galerie est présent", UI.Messages(0))
        Dim oXml As New XmlDocument
        oXml.Load(sDest & "gal.xml")
        Assert.Equal("Tom & Jerry <3", oXml.SelectSingleNode("/gallery/images/image/title").InnerText)
        Assert.False(File.Exists(sDest & "gal.xml.tmp"))
    End Sub

    <Fact>
    Public Sub RunWantsTheSizeOfTheChosenSide()
        Dim sDest As String = NewFolder()
        ' Height mode with an empty height box is refused before any folder is made.
        RunGallery(sDest, True, "", False)
        ' Width mode takes the height box too for portrait pictures when their size is detected.
        UI.Run(Sub()
                   Forms.frmMain.RadioButton_GetWidth.Checked = True
                   Forms.frmMain.CheckBox_DetectPictureSize.Checked = True
                   Forms.frmMain.Button_Run.PerformClick()
                   ' Puts the form back on preset 1, which other tests also leave it on.
                   Forms.frmMain.ComboBox_Size.SelectedIndex = 1
               End Sub)
        ' Both runs are refused with the same message, and neither creates the gallery folder.
        Assert.Equal({"Vous devez indiquer les dimensions!", "Vous devez indiquer les dimensions!"}, UI.Messages)
        Assert.False(Directory.Exists(sDest & "gal"))
    End Sub

    <Fact>
    Public Sub SavedListOpensBackAndAGeneratedGalleryOpensAsAList()
        Dim sDest As String = NewFolder()
        Dim sSource As String = RunGallery(sDest, False, "800", True)
        UI.Run(Sub()
                   Forms.frmMain.ListView_Image.Items(0).SubItems(1).Text = "Titre été"
                   ' AnswerDialog makes the next file dialog return this path, so the save goes to
                   ' list.txt.
                   UI.AnswerDialog(sDest & "list.txt")
                   Forms.frmMain.Button_SaveListe.PerformClick()
               End Sub)
        ' The list is read in the system's default encoding, so the accented title and [Config]
        ' keys compare as written.
        Dim sSaved As String = File.ReadAllText(sDest & "list.txt", Text.Encoding.Default)
        Assert.Contains("[Config]", sSaved)
        Assert.Contains("GalleryName=gal", sSaved)
        ' Each row's cells are joined with ';', so the rows after reopening can be compared as
        ' whole strings.
        Dim sRows As String() = Enumerable.Range(0, 3).Select(Function(i) String.Join(";", Cells(i))).ToArray

        ' "Yes" answers the question whether to empty the list before importing. That question is
        ' recorded once for each open.
        UI.Answer = "Yes"
        UI.Run(Sub()
                   ' The gallery name is cleared, so only the [Config] section of the saved list
                   ' can restore it.
                   Forms.frmMain.TextBox_GalleryName.Text = ""
                   UI.AnswerDialog(sDest & "list.txt")
                   Forms.frmMain.Button_OpenList.PerformClick()
               End Sub)
        Assert.Equal(sRows, Enumerable.Range(0, 3).Select(Function(i) String.Join(";", Cells(i))))
        Assert.Equal("gal", UI.GetValue(Function() Forms.frmMain.TextBox_GalleryName.Text))

        ' Opening a gallery XML writes the DTD back when it is absent, as checked below.
        File.Delete(sDest & "xml_gallery.dtd")
        UI.Run(Sub()
                   UI.AnswerDialog(sDest & "gal.xml")
                   Forms.frmMain.Button_OpenList.PerformClick()
               End Sub)
        Assert.True(File.Exists(sDest & "xml_gallery.dtd"))
        Dim sLand As String() = Cells(Array.IndexOf(Names(), "land.jpg"))
        ' Rows read from a gallery get the stored width and height, with empty title, description
        ' and date for land.jpg.
        Assert.Equal({"land.jpg", "", "", "", "800", "600"}, sLand.Take(6))
        ' The folder column points at the gallery's images folder, written with backslashes.
        Assert.Equal(sDest & "gal\images\", sLand(7))
        Assert.Equal({"Désirez-vous effacer la liste avant l'importation?", "Désirez-vous effacer la liste avant l'importation?"}, UI.Messages)
    End Sub

    <Fact>
    Public Sub GalleryXmlImportReadsYearMonthDatesAndOffersTheSharedSize()
        Dim sDest As String = NewFolder()
        ' The {0}, {1} and {2} slots take the filename, the date content and the width. Every
        ' picture is 480 high, so all three share one height.
        Dim sImage As String = "<image><filename>{0}</filename><title>T</title><description>D</description><date>{1}</date><physical><width>{2}</width><height>480</height></physical></image>"
        File.WriteAllText(sDest & "old.xml", "<?xml version=""1.0""?><!DOCTYPE gallery SYSTEM ""xml_gallery.dtd""><gallery><galleryName>G</galleryName><folderName>old</folderName><images>" &
                          String.Format(sImage, "a.jpg", "<year>2004</year><month>3</month>", "640") &
                          String.Format(sImage, "b.jpg", "<year>2005</year><month>0</month>", "320") &
                          String.Format(sImage, "c.jpg", "12 mai 2006", "640") & "</images></gallery>")
        UI.Answer = "Yes"
        UI.Run(Sub()
                   Forms.frmMain.ListView_Image.Items.Clear()
                   Forms.frmMain.ComboBox_Size.SelectedIndex = 1
                   UI.AnswerDialog(sDest & "old.xml")
                   Forms.frmMain.Button_OpenList.PerformClick()
               End Sub)
        ' A year with a month becomes year-month, a month of 0 leaves only the year, and a plain
        ' text date is kept as written.
        Assert.Equal({"2004-3", "2005", "12 mai 2006"}, Enumerable.Range(0, 3).Select(Function(i) Cells(i)(3)))
        ' Apart from the erase question, the only message offers the shared resolution. The "Yes"
        ' answer accepts it.
        Assert.Single(UI.Messages)
        Assert.StartsWith("La résolution des fichiers importés", UI.Messages(0))
        UI.Run(Sub()
                   ' Accepting switches to height mode with 480 and sets the custom preset, index
                   ' 3.
                   Assert.True(Forms.frmMain.RadioButton_GetHeight.Checked)
                   Assert.Equal("480", Forms.frmMain.TextBox_ImageSizeHeight.Text)
                   Assert.Equal(3, Forms.frmMain.ComboBox_Size.SelectedIndex)
               End Sub)
    End Sub
End Class
