Imports PhotoGalleryGenerator

''' <summary>
''' Checks, through the fixture shared by the "App" collection, what the first start left behind:
''' the licence warning shown before the main window, the registry values stored once it was
''' accepted, and a French main window. It then checks that choosing English in the About window
''' translates both windows and is stored. Form state is read inside UI.Run or UI.GetValue so that
''' it is touched on the UI thread, where a failed Assert is rethrown to the test.
''' </summary>
<Collection("App")>
Public Class StartTests
    Private ReadOnly oApp As AppFixture

    Public Sub New(ByVal app As AppFixture)
        oApp = app
    End Sub

    <Fact>
    Public Sub FirstStartWritesDefaultsAndShowsTheLicenceFirst()
        Assert.True(oApp.WarningShownFirst)
        Assert.Equal("1", oApp.FirstBootAtWarning)
        Assert.StartsWith("CONTRAT DE LICENCE", oApp.WarningText)
        Assert.Equal({"Francais", "English"}, oApp.WarningLanguages)
        ' The box "don't show again" wrote the accepted state.
        Assert.Equal("0", AppFixture.RegValue("FirtBoot"))
        Assert.Equal("Francais", AppFixture.RegValue("Language"))
        Assert.Equal("1", AppFixture.RegValue("ImageSizeIndex"))
        Assert.Equal("1.0.0", AppFixture.RegValue("Version"))
        UI.Run(Sub()
                   Assert.True(Forms.frmMain.Visible)
                   Assert.StartsWith("Générateur de galerie d'images", Forms.frmMain.Text)
                   Assert.Equal("Nom de la galerie:", Forms.frmMain.Label_Name.Text)
                   Assert.Equal({"800", "600"}, {Forms.frmMain.TextBox_ImageSizeWidth.Text, Forms.frmMain.TextBox_ImageSizeHeight.Text})
               End Sub)
        Assert.Empty(oApp.StartMessages)
    End Sub

    <Fact>
    Public Sub ChoosingEnglishTranslatesAndIsKept()
        Try
            UI.Run(Sub()
                       Forms.frmAbout.Show()
                       Forms.frmAbout.ComboBox_Language.SelectedItem = "English"
                       Assert.StartsWith("Gallery name", Forms.frmMain.Label_Name.Text)
                       Assert.Equal("Language:", Forms.frmAbout.Label_Langue.Text)
                   End Sub)
            Assert.Equal("English", AppFixture.RegValue("Language"))
        Finally
            UI.Run(Sub()
                       Forms.frmAbout.ComboBox_Language.SelectedItem = "Francais"
                       Forms.frmAbout.Close()
                   End Sub)
        End Try
        Assert.Equal("Nom de la galerie:", UI.GetValue(Function() Forms.frmMain.Label_Name.Text))
    End Sub
End Class
