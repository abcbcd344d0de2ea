' Event handlers for a form that edits a gallery's layout settings: fonts, colours, background
' image and destination folder. On load it reads the settings through ReadFilesInfosFlag from the
' destination folder held in frmMain.TextBox_RepDest, but only when ValideSourcesFiles returns
' True for that folder. Settings are read or written either there or in the SourcesFiles folder
' beside the executable. Destination edits reach frmMain only after the same check passes, so the
' two forms share one folder string. The font and colour pickers share FontDialog1 and
' ColorDialog1: each seeds the dialog from its own controls and writes back only on OK. Option
' Compare Text makes the string tests here, such as the trailing backslash and empty message
' checks, textual comparisons.
Option Compare Text

Partial Public Class frmConfigLayout
    Inherits System.Windows.Forms.Form

#Region "'Get/Set' color - mFont..."
#End Region

#Region "Form Load "
    ''' <summary>
    ''' Runs in order: translation, background image, settings from frmMain's folder, then copying
    ''' that folder into this form and filling the profile list.
    ''' </summary>
    Private Sub frmConfigLayout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Language
        Language(Me)

        Me.BackgroundImage = BG_Image
        'Lecture des fichiers sources
        If ValideSourcesFiles(frmMain.TextBox_RepDest.Text) Then
            ' The folder string is passed unchanged, so it must already end in a backslash; the
            ' handlers below add one before storing a path into frmMain.
            ReadFilesInfosFlag(frmMain.TextBox_RepDest.Text)
        Else
            ' Close does not leave this Sub, so the lines below still run before the form goes
            ' away.
            Me.Close()
        End If

        'Inscription du répertoire destination des photos
        TextBox_RepDest.Text = frmMain.TextBox_RepDest.Text

        'Reprise des Profils de frmMain
        ComboBox_Profil.Items.Clear()
        ' Clearing first means the combo holds exactly the thirteen names below, whatever the
        ' designer put in it.
        ComboBox_Profil.Text = ""

        ' Profile names are fixed here, not read from a file; item indexes follow this order, 0
        ' for the first name through 12 for the last.
        ComboBox_Profil.Items.Add("Classic Wite")
        ComboBox_Profil.Items.Add("Black")
        ComboBox_Profil.Items.Add("Brick")
        ComboBox_Profil.Items.Add("Paws")
        ComboBox_Profil.Items.Add("Feather")
        ComboBox_Profil.Items.Add("Rock")
        ComboBox_Profil.Items.Add("Paint")
        ComboBox_Profil.Items.Add("Leather")
        ComboBox_Profil.Items.Add("Smiley")
        ComboBox_Profil.Items.Add("Baby")
        ComboBox_Profil.Items.Add("Smile")
        ComboBox_Profil.Items.Add("Heart")
        ComboBox_Profil.Items.Add("Jeans")

    End Sub
#End Region

#Region "Sub btnOpen/SetConfig_Click"
    ''' <summary>
    ''' Same read as on load, but a failed check leaves every control unchanged instead of closing
    ''' the form.
    ''' </summary>
    Private Sub Button_OpenConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OpenConfig.Click
        If ValideSourcesFiles(frmMain.TextBox_RepDest.Text) Then
            ReadFilesInfosFlag(frmMain.TextBox_RepDest.Text)
        End If
    End Sub

    ''' <summary>
    ''' Writes straight into frmMain's destination folder, with neither the folder check nor the
    ''' confirmation that the default-values write uses.
    ''' </summary>
    Private Sub Button_Set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Set.Click
        'Set dans les fichiers sources
        WriteFilesInfosFlag(frmMain.TextBox_RepDest.Text)
    End Sub
#End Region

#Region "Sub Button_SetDefaultValue"
    ''' <summary>
    ''' Loads the factory settings kept in SourcesFiles under the application folder and runs no
    ''' folder check first; ValideGalleryVersion runs after the read.
    ''' </summary>
    Private Sub Button_GetDefaultValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetDefaultValue.Click
        Dim V_ResDirectory As String

        'Lecture des fichiers sources par défaut
        V_ResDirectory = AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles\"
        ' Concatenation gives a folder path ending in a backslash, the same form as the
        ' destination paths, so the same read routine can take either.
        ReadFilesInfosFlag(V_ResDirectory)

        'Valider la version
        ValideGalleryVersion()

    End Sub

    ''' <summary>
    ''' Overwrites the default settings in SourcesFiles with the form's current values, after an
    ''' OK/Cancel confirmation.
    ''' </summary>
    Private Sub Button_SetDefaultValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetDefaultValue.Click
        Dim V_ResultMsgBox As Integer
        Dim V_MsgBox As String
        Dim V_DarkCodeDirectory As String

        Try
            'Warning message Box
            V_MsgBox = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#29")
            ' An empty lookup result is treated as a missing translation and falls back to the
            ' French two-line text; when a translation is found, its second line comes from the
            ' MsgBox#30 key instead.
            If V_MsgBox = "" Then
                V_MsgBox = "Cette opération va modifier les valeurs de vos fichiers sources" & Environment.NewLine & _
                                    "Désirez-vous continuer?"
            Else
                V_MsgBox = V_MsgBox & Environment.NewLine & cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#30")
            End If

            V_ResultMsgBox = MessageBox.Show(V_MsgBox, V_Warning & " -" & _
                                                              My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                                                              MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)

            ' MessageBox.Show returns a DialogResult, stored as an Integer; OK is 1, the same as
            ' vbOK, while Cancel or closing the box gives 2 and nothing is written.
            If V_ResultMsgBox = vbOK Then
                'Ecriture des fichiers sources dans les fichiers Darks 
                V_DarkCodeDirectory = AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles\"
                WriteFilesInfosFlag(V_DarkCodeDirectory)
            End If

        Catch ex As Exception
            ' The handler name is appended to the message so the error can be traced to this
            ' button.
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_SetDefaultValue_Click)", V_Error & " - " & _
                            My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "'Browse' Background image from browserFile"
    Private Sub Button_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Browse.Click
        ' Static keeps the folder of the last chosen file for later clicks on this form; until a
        ' file is chosen it starts from the destination folder.
        Static Dir As String = ""

        Try
            ' On the first click Dir is empty and takes frmMain's folder; if that is also empty,
            ' the dialog chooses its own starting folder.
            If Dir = "" Then
                Dir = frmMain.TextBox_RepDest.Text
            End If

            Dim OpenFileDialog As New OpenFileDialog()

            OpenFileDialog.InitialDirectory = Dir

            ' One description/pattern pair covering both extensions, separated by a semicolon.
            OpenFileDialog.Filter = "JPG, GIF (*.jpg, *.gif)|*.jpg;*.gif"

            OpenFileDialog.FilterIndex = 2

            ' RestoreDirectory puts the process's current directory back after the dialog closes,
            ' so the next starting folder comes from Dir, not from the process.
            OpenFileDialog.RestoreDirectory = True

            If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim FoundFile As String = OpenFileDialog.FileName
                ' Only the folder part is kept, without a trailing backslash: picking
                ' C:\Photos\bg.jpg sets Dir to C:\Photos, while the full path goes to the textbox.
                Dir = System.IO.Path.GetDirectoryName(FoundFile)
                TextBox_BackGroundImage.Text = FoundFile
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Browse_Click)", V_Error & " - " & _
                            My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "SubTextBox_RepDest_LostFocus  /  Button_BrowseDest_Click"

    Private Sub TextBox_RepDest_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_RepDest.LostFocus
        Try
            ' An emptied box is left as it is; nothing is checked or copied to frmMain.
            If TextBox_RepDest.Text <> "" Then
                ' Paths are kept with a trailing backslash so file names can be appended
                ' directly, e.g. C:\Photos becomes C:\Photos\. It is added before validation,
                ' which looks for the files inside the folder.
                If vbRight(TextBox_RepDest.Text, 1) <> "\" Then
                    TextBox_RepDest.Text &= "\"
                End If

                ' A folder that passes becomes frmMain's folder. Otherwise frmMain's value is
                ' copied back, undoing the edit, so after focus leaves a non-empty box the two
                ' boxes hold the same text.
                If ValideSourcesFiles(TextBox_RepDest.Text) Then
                    frmMain.TextBox_RepDest.Text = TextBox_RepDest.Text
                Else
                    TextBox_RepDest.Text = frmMain.TextBox_RepDest.Text
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (TextBox_RepDest_LostFocus)", V_Error & " - " & _
                            My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_BrowseDest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_BrowseDest.Click
        Try
            Dim fbd As New FolderBrowserDialog

            With fbd
                .RootFolder = Environment.SpecialFolder.Desktop
                ' The dialog opens on the current destination folder when that path exists.
                .SelectedPath = TextBox_RepDest.Text
                Dim V_MsgBox As String
                ' Same lookup-then-French-fallback pattern as the warning message: an empty result
                ' means no translation.
                V_MsgBox = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#23")
                If V_MsgBox = "" Then
                    V_MsgBox = "Sélectionner le destination de votre galerie"
                End If
                .Description = V_MsgBox

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim V_RepSrc As String = .SelectedPath
                    ' The check needs the trailing backslash; D:\Gallery becomes D:\Gallery\
                    ' before ValideSourcesFiles sees it.
                    If vbRight(V_RepSrc, 1) <> "\" Then V_RepSrc &= "\"

                    If ValideSourcesFiles(V_RepSrc) Then
                        ' Rebuilds the same normalised path from SelectedPath for the textbox, so
                        ' it equals V_RepSrc.
                        TextBox_RepDest.Text = .SelectedPath
                        If vbRight(TextBox_RepDest.Text, 1) <> "\" Then
                            TextBox_RepDest.Text &= "\"
                        End If
                        ' frmMain changes only on a passing check. Settings are not reloaded here,
                        ' so the form keeps showing values read from the previous folder until
                        ' Open Config is clicked.
                        frmMain.TextBox_RepDest.Text = TextBox_RepDest.Text
                    End If
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_BrowseDest_Click)", V_Error & " - " & _
                            My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Sub Button_ViewGallery / Button_Exit"
    Private Sub Button_ViewGallery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ViewGallery.Click
        ' frmMain's own handler builds and shows the gallery; the sender passed is this form's
        ' button, not frmMain's.
        Call frmMain.Button_ViewGallery_Click(sender, e)
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Me.Close()
    End Sub
#End Region

#Region "Import / Create gallery from browserDir"
    ''' <summary>
    ''' Imports settings from any chosen folder into the form without changing the destination
    ''' folder.
    ''' </summary>
    Private Sub Button_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open.Click
        'Rechercher le répertoire de la galerie

        Try
            Dim fbd As New FolderBrowserDialog

            With fbd

                .RootFolder = Environment.SpecialFolder.Desktop

                .SelectedPath = TextBox_RepDest.Text

                Dim V_MsgBox As String
                V_MsgBox = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#32")
                If V_MsgBox = "" Then
                    V_MsgBox = "Sélectionner le répertoire de la galerie à importer"
                End If
                .Description = V_MsgBox

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim V_RepSrc As String = .SelectedPath
                    If vbRight(V_RepSrc, 1) <> "\" Then V_RepSrc &= "\"

                    ' No ValideSourcesFiles check runs here, and neither destination box changes,
                    ' so a later Set writes the imported values into the destination folder, not
                    ' the imported one.
                    ReadFilesInfosFlag(V_RepSrc)
                End If
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Open_Click)", V_Error & " - " & _
                            My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Get/Set BackGround Color"
    Private Sub Button_GetColorBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetColorBack.Click
        Try
            ' A new ColorDialog is used here rather than the shared ColorDialog1; the chosen
            ' colour lives only in the picture box's BackColor.
            Dim MyCD As New ColorDialog
            ' keep the color in a picture 
            MyCD.Color = Me.PictureBox_BackColor.BackColor
            ' Cancel leaves the previous colour in place.
            If (MyCD.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                ' show the color 
                Me.PictureBox_BackColor.BackColor = MyCD.Color
            End If
        Catch exc As Exception
            MessageBox.Show(exc.Message & Environment.NewLine & " (Button_GetColorFont_Click)", V_Error & " - " & _
                            My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "'Get/Set' Font Size/color/other for Gallery Title"
    Private Sub Button_SetFontGTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetFontGTitle.Click

        Try
            ' Name and style come from the textbox's own Font and the size from the size textbox.
            ' CInt throws on empty or non-numeric size text, which lands in the Catch, so the
            ' dialog never opens.
            Me.FontDialog1.Font = New Font(TextBox_FontNameGTitle.Font.Name, CInt(TextBox_FontSizeGTitle.Text), TextBox_FontNameGTitle.Font.Style)

            If Me.FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox_FontNameGTitle.Text = Me.FontDialog1.Font.Name
                ' Font.Size is a Single and CInt rounds halves to even: 10.5 gives 10 and 11.5
                ' gives 12.
                TextBox_FontSizeGTitle.Text = CStr(CInt(Me.FontDialog1.Font.Size))
                ' Write the Style 
                Call SetFontStyleFromDialog()
                ' Must follow SetFontStyleFromDialog, which leaves the style in oFontStyle. The
                ' textbox always shows 10 pt; the chosen size is kept only in the size textbox,
                ' while the style stays in this Font and seeds the next dialog.
                TextBox_FontNameGTitle.Font = New Font(Me.FontDialog1.Font.Name, 10, oFontStyle)
            End If

        Catch exc As Exception
            MessageBox.Show(exc.Message & _
                    " (frmKaraokeCfg_Button_GetFont_Click)", "Erreur - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_GetColorGTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetColorGTitle.Click
        Try
            ' The shared ColorDialog1 starts from the colour the picture box shows, so Cancel
            ' changes nothing.
            Me.ColorDialog1.Color = Me.PictureBox_ColorGTitle.BackColor

            If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only the gallery title picker stores its colour in the field, the other pickers
                ' leave it unchanged.
                Me.mColor = Me.ColorDialog1.Color

                'Reprise Code Couleur Suivant Dialog
                Me.PictureBox_ColorGTitle.BackColor = Me.mColor

            End If
        Catch exc As Exception
            MessageBox.Show(exc.Message & Environment.NewLine & " (Button_GetColorFont_Click)", V_Error & " - " & _
                            My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "'Get/Set' Font Size/color/other for Photo Title"
    Private Sub Button_SetFontPhTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetFontPhTitle.Click

        Try
            ' Same seeding as the gallery title font: a non-numeric size in
            ' TextBox_FontSizePhTitle ends in the Catch before the dialog opens.
            Me.FontDialog1.Font = New Font(TextBox_FontNamePhTitle.Font.Name, CInt(TextBox_FontSizePhTitle.Text), TextBox_FontNamePhTitle.Font.Style)

            If Me.FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox_FontNamePhTitle.Text = Me.FontDialog1.Font.Name
                TextBox_FontSizePhTitle.Text = CStr(CInt(Me.FontDialog1.Font.Size))
                ' Write the Style 
                Call SetFontStyleFromDialog()
                ' Shown at a fixed 10 pt, with oFontStyle set by the call just above; the size
                ' lives only in TextBox_FontSizePhTitle.
                TextBox_FontNamePhTitle.Font = New Font(Me.FontDialog1.Font.Name, 10, oFontStyle)

            End If

        Catch exc As Exception
            MessageBox.Show(exc.Message & _
                        " (frmKaraokeCfg_Button_GetFont_Click)", "Erreur - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_GetColorPhTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetColorPhTitle.Click
        Try
            ' The picture box's BackColor is the only place this colour is kept; mColor is not
            ' touched.
            Me.ColorDialog1.Color = Me.PictureBox_ColorPhTitle.BackColor

            If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                'Reprise Code Couleur Suivant Dialog
                Me.PictureBox_ColorPhTitle.BackColor = Me.ColorDialog1.Color

            End If
        Catch exc As Exception
            MessageBox.Show(exc.Message & Environment.NewLine & " (Button_GetColorFont_Click)", V_Error & " - " & _
                            My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "'Get/Set' Font Size/color/other for Photo Description"

    Private Sub Button_SetFontPhDesc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetFontPhDesc.Click

        Try
            ' Photo description font follows the gallery title steps; name and style come from
            ' TextBox_FontNamePhDesc's Font, size from its size box.
            Me.FontDialog1.Font = New Font(TextBox_FontNamePhDesc.Font.Name, CInt(TextBox_FontSizePhDesc.Text), TextBox_FontNamePhDesc.Font.Style)

            If Me.FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox_FontNamePhDesc.Text = Me.FontDialog1.Font.Name
                TextBox_FontSizePhDesc.Text = CStr(CInt(Me.FontDialog1.Font.Size))
                ' Write the Style 
                Call SetFontStyleFromDialog()
                ' oFontStyle comes from the SetFontStyleFromDialog call just above, so that call
                ' must stay before this line.
                TextBox_FontNamePhDesc.Font = New Font(Me.FontDialog1.Font.Name, 10, oFontStyle)

            End If

        Catch exc As Exception
            MessageBox.Show(exc.Message & _
                        " (frmKaraokeCfg_Button_GetFont_Click)", "Erreur - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_GetColorPhDesc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetColorPhDesc.Click
        Try
            ' Seeds the shared ColorDialog1 from this picture box, so the dialog opens on the
            ' description colour, not on the last colour picked elsewhere.
            Me.ColorDialog1.Color = Me.PictureBox_ColorPhDesc.BackColor

            If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Reprise Code Couleur Suivant Dialog
                Me.PictureBox_ColorPhDesc.BackColor = Me.ColorDialog1.Color

            End If
        Catch exc As Exception
            MessageBox.Show(exc.Message & Environment.NewLine & " (Button_GetColorFont_Click)", V_Error & " - " & _
                            My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "'Get/Set' Font Size/color/other for Links"
    Private Sub Button_SetFontLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetFontLink.Click

        Try
            ' Link font uses the same pattern; CInt rounds a typed size like 9.5 to 10 before the
            ' dialog opens.
            Me.FontDialog1.Font = New Font(TextBox_FontNameLink.Font.Name, CInt(TextBox_FontSizeLink.Text), TextBox_FontNameLink.Font.Style)

            If Me.FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox_FontNameLink.Text = Me.FontDialog1.Font.Name
                TextBox_FontSizeLink.Text = CStr(CInt(Me.FontDialog1.Font.Size))
                ' Write the Style 
                Call SetFontStyleFromDialog()
                ' The textbox keeps the chosen face and style at 10 pt; its Font.Style seeds the
                ' next dialog.
                TextBox_FontNameLink.Font = New Font(Me.FontDialog1.Font.Name, 10, oFontStyle)

            End If

        Catch exc As Exception
            MessageBox.Show(exc.Message & _
                    " (frmKaraokeCfg_Button_GetFont_Click)", "Erreur - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_GetColorLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetColorLink.Click
        Try
            ' The link colour is kept only in PictureBox_ColorLink.BackColor.
            Me.ColorDialog1.Color = Me.PictureBox_ColorLink.BackColor

            If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Reprise Code Couleur Suivant Dialog
                Me.PictureBox_ColorLink.BackColor = Me.ColorDialog1.Color

            End If
        Catch exc As Exception
            MessageBox.Show(exc.Message & Environment.NewLine & " (Button_GetColorFont_Click)", V_Error & " - " & _
                            My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "'Get/Set' Font Size/color/other for Date"
    Private Sub Button_SetFontDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetFontDate.Click

        Try
            ' Date font follows the same seeding; an empty TextBox_FontSizeDate makes CInt throw,
            ' reported by the Catch below.
            Me.FontDialog1.Font = New Font(TextBox_FontNameDate.Font.Name, CInt(TextBox_FontSizeDate.Text), TextBox_FontNameDate.Font.Style)

            If Me.FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                TextBox_FontNameDate.Text = Me.FontDialog1.Font.Name
                TextBox_FontSizeDate.Text = CStr(CInt(Me.FontDialog1.Font.Size))
                ' Write the Style 
                Call SetFontStyleFromDialog()
                ' Same 10 pt display rule; the size stays in TextBox_FontSizeDate and the style in
                ' this textbox's Font.
                TextBox_FontNameDate.Font = New Font(Me.FontDialog1.Font.Name, 10, oFontStyle)

            End If

        Catch exc As Exception
            MessageBox.Show(exc.Message & _
                    " (frmKaraokeCfg_Button_GetFont_Click)", "Erreur - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
