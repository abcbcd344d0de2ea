Imports PhotoGalleryGenerator

''' <summary>Folders, loading, selecting, editing the list, sizes.</summary>
<Collection("App")>
Public Class ListTests

    ''' <summary>
    ''' Clears recorded messages and answers every box "OK" before each test, because the forms are
    ''' shared.
    ''' </summary>
    Public Sub New(ByVal app As AppFixture)
        UI.Messages.Clear()
        UI.Answer = "OK"
    End Sub

    <Fact>
    Public Sub FoldersGetTheirSeparatorEnterOpensThemAndBrowseFillsThem()
        Dim sFolder As String = NewFolder()
        Dim sLog As String = Path.Combine(Path.GetTempPath, "pgg-stubs.log")
        File.Delete(sLog)
        UI.Run(Sub()
                   TypeFolders(sFolder, sFolder)
                   ' Entered with "/", each folder is shown with a trailing backslash instead.
                   Assert.Equal(sFolder.TrimEnd("/"c) & "\", Forms.frmMain.TextBox_RepSource.Text)
                   Assert.Equal(sFolder.TrimEnd("/"c) & "\", Forms.frmMain.TextBox_RepDest.Text)
                   ' Enter in the source box is expected to open the folder in Explorer. The test
                   ' polls the log for up to 5 s for that folder.
                   UI.Handler(Forms.frmMain, "TextBox_RepSource_KeyDown", New KeyEventArgs(Keys.Enter))
               End Sub)
        For i As Integer = 1 To 50
            If File.Exists(sLog) AndAlso File.ReadAllText(sLog).Contains(sFolder) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains("explorer.exe: " & sFolder, File.ReadAllText(sLog))

        UI.Run(Sub()
                   ' The separator is removed, so the browse result shows that the separator is
                   ' added back.
                   Forms.frmMain.TextBox_RepDest.Text = sFolder.TrimEnd("/"c)
                   UI.AnswerDialog()
                   Forms.frmMain.Button_BrowseDest.PerformClick()
                   Assert.Equal(sFolder.TrimEnd("/"c) & "\", Forms.frmMain.TextBox_RepDest.Text)
               End Sub)
        Assert.Empty(UI.Messages)
    End Sub

    <Fact>
    Public Sub LoadListsTheJpegPicturesAndWarnsWithoutAFolder()
        UI.Run(Sub()
                   Forms.frmMain.TextBox_RepSource.Text = ""
                   Forms.frmMain.Button_LoadImage.PerformClick()
               End Sub)
        ' With no source folder, loading stops at this warning.
        Assert.Equal({"Vous devez spécifier un répertoire source avant de continuer!"}, UI.Messages)
        UI.Messages.Clear()

        Dim sFolder As String = LoadPhotos()
        ' A camera's upper-case extension is listed too, as on Windows.
        MakeJpeg(sFolder, "zcam.JPG", 40, 30)
        UI.Run(Sub()
                   Forms.frmMain.ListView_Image.Items.Clear()
                   Forms.frmMain.Button_LoadImage.PerformClick()
               End Sub)
        Assert.Equal({"land.jpg", "port.jpg", "wide.jpg", "zcam.JPG"}, Names().OrderBy(Function(n) n))
        Dim sLand As String() = Cells(Array.IndexOf(Names(), "land.jpg"))
        ' New rows leave title, description and date columns empty, then hold width and height.
        ' Column 6 holds the file date and column 7 the folder.
        Assert.Equal({"land.jpg", "", "", "", "1600", "1200"}, sLand.Take(6))
        Assert.Equal(New Date(2020, 5, 6, 7, 8, 0), CDate(sLand(6)))
        Assert.Equal(sFolder.TrimEnd("/"c) & "\", sLand(7))
        Assert.Equal("4 images", UI.GetValue(Function() Forms.frmMain.Label_Cnt.Text))
        Assert.Empty(UI.Messages)

        ' Stop, clicked while the pictures load, ends the load.
        For i As Integer = 1 To 40
            MakeJpeg(sFolder, "n" & i & ".jpg", 1600, 1200)
        Next
        UI.Run(Sub()
                   Forms.frmMain.ListView_Image.Items.Clear()
                   UI.OnTick = Sub()
                                   ' Waits until a row exists and Stop is shown, then clicks once
                                   ' and clears itself.
                                   If Forms.frmMain.ListView_Image.Items.Count = 0 Or Not Forms.frmMain.Button_Stop.Visible Then Exit Sub
                                   UI.OnTick = Nothing
                                   Forms.frmMain.Button_Stop.PerformClick()
                               End Sub
                   Forms.frmMain.Button_LoadImage.PerformClick()
                   UI.OnTick = Nothing
               End Sub)
        ' A stopped load keeps at least the first row and at most 40 of the 44 pictures.
        Assert.InRange(Names().Length, 1, 40)
    End Sub

    <Fact>
    Public Sub SelectImagesAddsTheCheckedPictures()
        Dim sFolder As String = NewFolder()
        MakeJpeg(sFolder, "a.jpg", 400, 300)
        MakeJpeg(sFolder, "b.jpg", 300, 400)
        MakeJpeg(sFolder, "c.JPG", 40, 30)
        Dim sShown As String() = Nothing
        UI.Run(Sub()
                   Forms.frmMain.ListView_Image.Items.Clear()
                   TypeFolders(sFolder, sFolder)
                   ' OnTick acts only once the selection window is visible with Add enabled, that
                   ' is, once its list is filled.
                   UI.OnTick = Sub()
                                   Dim f = Forms.frmSelectImages
                                   If Not f.Visible OrElse Not f.Button_AddImages.Enabled Then Exit Sub
                                   UI.OnTick = Nothing
                                   ' The names are recorded before checking. Only b.jpg is
                                   ' checked, so only b.jpg is added.
                                   sShown = f.ListView_Image.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray
                                   f.ListView_Image.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "b.jpg").Checked = True
                                   f.Button_AddImages.PerformClick()
                               End Sub
                   Forms.frmMain.Button_LoadSelectedImages.PerformClick()
               End Sub)
        Assert.Equal({"a.jpg", "b.jpg", "c.JPG"}, sShown)
        Assert.Equal({"b.jpg"}, Names())
        ' The added row takes its width and height from the file: 300 wide and 400 high.
        Assert.Equal({"b.jpg", "", "", "", "300", "400"}, Cells(0).Take(6))
        Assert.Equal(sFolder.TrimEnd("/"c) & "\", Cells(0)(7))
        Assert.Empty(UI.Messages)
    End Sub

    <Fact>
    Public Sub RemoveMoveSortAndClearTheRows()
        LoadPhotos()
        UI.Run(Sub()
                   Dim oList As ListView = Forms.frmMain.ListView_Image
                   ' Without a sorter, added rows stay in insertion order. It is cleared again at
                   ' the end for later tests.
                   oList.ListViewItemSorter = Nothing
                   oList.Items.Clear()
                   For Each sName As String In {"a.jpg", "b.jpg", "c.jpg"}
                       AddRow(oList, "/tmp/", sName, "T " & sName)
                   Next
                   oList.Items(0).Selected = True
                   oList.Items(0).Focused = True
                   ' Down moves the selected row, and the assertion shows its subitems move with
                   ' it.
                   Forms.frmMain.Button_Dwn.PerformClick()
                   Assert.Equal({"b.jpg", "a.jpg", "c.jpg"}, Names())
                   Assert.Equal("T a.jpg", oList.Items(1).SubItems(1).Text)
                   Forms.frmMain.Button_Up.PerformClick()
                   Assert.Equal({"a.jpg", "b.jpg", "c.jpg"}, Names())

                   ' The first click on column 0 gives descending name order here.
                   UI.Handler(Forms.frmMain, "ListView_Image_ColumnClick", New ColumnClickEventArgs(0))
                   Assert.Equal({"c.jpg", "b.jpg", "a.jpg"}, Names())

                   UI.Answer = "Yes"
                   oList.SelectedItems.Clear()
                   oList.Items(1).Selected = True
                   ' Removing asks for confirmation with the picture's name. "Yes" confirms, and
                   ' the counter drops to 2.
                   Forms.frmMain.Button_Remove.PerformClick()
                   Assert.Equal({"c.jpg", "a.jpg"}, Names())
                   Assert.Equal("2 images", Forms.frmMain.Label_Cnt.Text)
                   Forms.frmMain.Button_RAZ.PerformClick()
                   Assert.Empty(Names())
                   oList.ListViewItemSorter = Nothing
               End Sub)
        Assert.Equal({"Voulez-vous vraiment supprimer b.jpg"}, UI.Messages)
    End Sub

    <Fact>
    Public Sub EditShowsThePreviewSetsTheInfosAndMovesBetweenRows()
        Dim sFolder As String = NewFolder()
        MakeJpeg(sFolder, "a.jpg", 1600, 1200)
        MakeJpeg(sFolder, "b.jpg", 900, 1200)
        File.SetLastWriteTime(sFolder & "b.jpg", New Date(2019, 1, 2))
        UI.Run(Sub()
                   Dim oList As ListView = Forms.frmMain.ListView_Image
                   oList.Items.Clear()
                   TypeFolders(sFolder)
                   AddRow(oList, Forms.frmMain.TextBox_RepSource.Text, "a.jpg", "", "", "", "1600", "1200")
                   AddRow(oList, Forms.frmMain.TextBox_RepSource.Text, "b.jpg", "", "", "", "900", "1200")
                   oList.Items(0).Focused = True
                   Forms.frmMain.Button_Edit.PerformClick()
                   Dim f = Forms.frmSetInfosImage
                   ' The preview fits the longest side to 200: 1600 x 1200 gives 200 x 150, and
                   ' 900 x 1200 gives 150 x 200.
                   Assert.Equal(New Size(200, 150), f.PictureBox_Photo.Image.Size)
                   f.TextBox_Titre.Text = "Plage"
                   f.TextBox_Desc.Text = "Le soir"
                   ' Set writes title and description into subitems 1 and 2 of the row being
                   ' edited.
                   f.Button_Set.PerformClick()
                   Assert.Equal({"Plage", "Le soir"}, {oList.Items(0).SubItems(1).Text, oList.Items(0).SubItems(2).Text})

                   f.Button_Next.PerformClick()
                   Assert.Equal("b.jpg", f.Label_Name.Text)
                   Assert.Equal(New Size(150, 200), f.PictureBox_Photo.Image.Size)
                   ' Import file date puts the file's last-write time into the date box as a long
                   ' date string.
                   f.Button_ImportFileDate.PerformClick()
                   Assert.Equal(New Date(2019, 1, 2).ToLongDateString, f.TextBox_Date.Text)
                   f.Button_Set.PerformClick()
                   Assert.Equal(New Date(2019, 1, 2).ToLongDateString, oList.Items(1).SubItems(3).Text)
                   f.Button_Previous.PerformClick()
                   Assert.Equal("Plage", f.TextBox_Titre.Text)
                   Assert.Empty(UI.Messages)

                   ' A save refused for a forbidden character keeps the picture and its edits.
                   f.TextBox_Titre.Text = "Tom & Jerry"
                   f.Button_Next.PerformClick()
                   Assert.Equal({"a.jpg", "Tom & Jerry", "Plage"}, {f.Label_Name.Text, f.TextBox_Titre.Text, oList.Items(0).SubItems(1).Text})
                   f.Close()
                   oList.Items.Clear()
               End Sub)
        Assert.Equal(2, UI.Messages.Count)
        ' The second message names the refused characters.
        Assert.Contains("(&, <, >)", UI.Messages(1))
    End Sub

    <Fact>
    Public Sub SizePresetsAndTheFourThirdsRuleFillTheBoxes()
        UI.Run(Sub()
                   With Forms.frmMain
                       ' Preset 2 fills 1024 x 768. Preset 0 fills 640 x 480, selects height mode
                       ' and locks the height box.
                       .ComboBox_Size.SelectedIndex = 2
                       Assert.Equal({"1024", "768"}, {.TextBox_ImageSizeWidth.Text, .TextBox_ImageSizeHeight.Text})
                       .ComboBox_Size.SelectedIndex = 0
                       Assert.Equal({"640", "480"}, {.TextBox_ImageSizeWidth.Text, .TextBox_ImageSizeHeight.Text})
                       Assert.True(.RadioButton_GetHeight.Checked)
                       Assert.False(.TextBox_ImageSizeHeight.Enabled)

                       .ComboBox_Size.SelectedIndex = 3
                       Assert.True(.TextBox_ImageSizeHeight.Enabled)
                       ' With the boxes enabled, height 300 gives width 300 × 4/3 = 400.
                       .TextBox_ImageSizeHeight.Text = "300"
                       Assert.Equal("400", .TextBox_ImageSizeWidth.Text)
                       .RadioButton_GetWidth.Checked = True
                       Assert.True(.TextBox_ImageSizeWidth.Enabled And .CheckBox_DetectPictureSize.Visible)
                       ' In width mode, 1000 gives height 1000 × 3/4 = 750, and the detect box is
                       ' shown.
                       .TextBox_ImageSizeWidth.Text = "1000"
                       Assert.Equal("750", .TextBox_ImageSizeHeight.Text)
                       .ComboBox_Size.SelectedIndex = 1
                   End With
               End Sub)
        Assert.Empty(UI.Messages)
    End Sub
End Class
