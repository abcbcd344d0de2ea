Imports PhotoGalleryGenerator

''' <summary>
''' Checks the picture viewer, the viewer opened from the edit window's preview, and the batch
''' window that writes into the main list. Each test makes its own pictures or rows, then clears the
''' list and closes its forms at the end, since the forms stay open across the "App" collection.
''' </summary>
<Collection("App")>
Public Class ViewAndBatchTests

    Public Sub New(ByVal app As AppFixture)
        ' Clearing here makes each test's check of UI.Messages count only the message boxes that
        ' test raised.
        UI.Messages.Clear()
    End Sub

    <Fact>
    Public Sub ViewerShowsThePictureWithoutKeepingTheFile()
        Dim sFolder As String = NewFolder()
        Dim sFile As String = MakeJpeg(sFolder, "a.jpg", 320, 200)
        UI.Run(Sub()
                   Forms.frmView.Show()
                   Forms.frmView.ShowImage(sFile)
                   Assert.Equal(New Size(320, 200), Forms.frmView.PictureBox_Photo.Image.Size)
                   Assert.Equal("Image", Forms.frmView.Text)
               End Sub)
        ' Renaming the file while the viewer still shows it fails the test on a system that
        ' refuses to move an open file.
        File.Move(sFile, sFolder & "b.jpg")
        UI.Run(Sub() Forms.frmView.Close())
        Assert.Empty(UI.Messages)
    End Sub

    <Fact>
    Public Sub PreviewDoubleClickShowsThePictureInTheViewer()
        Dim sFolder As String = NewFolder()
        MakeJpeg(sFolder, "p.jpg", 300, 600)
        UI.Run(Sub()
                   Dim oList As ListView = Forms.frmMain.ListView_Image
                   oList.Items.Clear()
                   AddRow(oList, sFolder, "p.jpg")
                   oList.Items(0).Focused = True
                   Forms.frmMain.Button_Edit.PerformClick()
                   Dim oBox As PictureBox = Forms.frmSetInfosImage.PictureBox_Photo
                   ' OnMouseDoubleClick is protected, so reflection calls it to raise the
                   ' preview's double-click as a left double-click would.
                   GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(oBox, New Object() {New MouseEventArgs(MouseButtons.Left, 2, 10, 10, 0)})
                   Assert.True(Forms.frmView.Visible)
                   ' The 300 by 600 picture appears at 150 by 300, half on each side, unlike the
                   ' full-size image that ShowImage gave.
                   Assert.Equal(New Size(150, 300), Forms.frmView.PictureBox_Photo.Image.Size)
                   Forms.frmView.Close()
                   Forms.frmSetInfosImage.Close()
                   oList.Items.Clear()
               End Sub)
        Assert.Empty(UI.Messages)
    End Sub

    <Fact>
    Public Sub BatchFillsEmptyCellsForcesAndImportsTheFileDate()
        UI.Run(Sub()
                   Dim oList As ListView = Forms.frmMain.ListView_Image
                   oList.Items.Clear()
                   AddRow(oList, "/tmp/", "a.jpg", "", "", "", "", "", "01/02/2020")
                   AddRow(oList, "/tmp/", "b.jpg", "Old", "Old desc", "1999", "", "", "03/04/2021")
                   Dim f = Forms.frmSetInfosList
                   f.Show()
                   f.TextBox_Titre.Text = "Trip"
                   f.TextBox_Desc.Text = ""
                   f.TextBox_Year.Text = "2024"
                   f.Button_Set.PerformClick()
                   ' Without Force only empty cells are filled: row 0 takes Trip and 2024, its
                   ' description staying empty like the batch one, and row 1 keeps its old values.
                   Assert.Equal({"Trip", "", "2024"}, {oList.Items(0).SubItems(1).Text, oList.Items(0).SubItems(2).Text, oList.Items(0).SubItems(3).Text})
                   Assert.Equal({"Old", "Old desc", "1999"}, {oList.Items(1).SubItems(1).Text, oList.Items(1).SubItems(2).Text, oList.Items(1).SubItems(3).Text})

                   f.CheckBox_Force.Checked = True
                   f.CheckBox_ImpotDate.Checked = True
                   f.Button_Set.PerformClick()
                   ' With Force the title is overwritten, the empty batch description leaves Old
                   ' desc, and the year cell takes each row's sixth data cell, the date, instead
                   ' of 2024.
                   Assert.Equal({"Trip", "Old desc", "03/04/2021"}, {oList.Items(1).SubItems(1).Text, oList.Items(1).SubItems(2).Text, oList.Items(1).SubItems(3).Text})
                   Assert.Equal("01/02/2020", oList.Items(0).SubItems(3).Text)
                   f.Close()
                   oList.Items.Clear()
               End Sub)
        Assert.Empty(UI.Messages)
    End Sub

    <Fact>
    Public Sub BatchRefusesTheCharactersTheGalleryXmlCannotHold()
        UI.Run(Sub()
                   Dim oList As ListView = Forms.frmMain.ListView_Image
                   oList.Items.Clear()
                   AddRow(oList, "/tmp/", "a.jpg")
                   Dim f = Forms.frmSetInfosList
                   f.Show()
                   f.TextBox_Titre.Text = "Tom"
                   f.TextBox_Desc.Text = "Tom & Jerry"
                   ' The ampersand in the description makes the whole batch refused with one
                   ' message, so not even the valid title Tom reaches the row.
                   f.Button_Set.PerformClick()
                   Assert.Equal("", oList.Items(0).SubItems(1).Text)
                   f.Close()
                   oList.Items.Clear()
               End Sub)
        Assert.Single(UI.Messages)
        Assert.Contains("(&, <, >)", UI.Messages(0))
    End Sub
End Class
