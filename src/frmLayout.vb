' Reads and rewrites the layout settings of a gallery stored in three text files, xml_gallery.xml,
' xml_gallery.js and xml_gallery.css, in the gallery folder. Each setting sits on a line marked by
' a flag comment. ReadFilesInfosFlag finds those lines and fills the form's controls. The profile
' list, the colour and image pickers and the text boxes change the controls. WriteFilesInfosFlag
' rebuilds each flagged line from the controls and keeps the flag, so a written file can be read
' back. ValideSourcesFiles checks that the three files exist and can copy them from the
' application's SourcesFiles folder; the folder path is shared with frmMain and must end with "\".
' Option Compare Text makes "=", "<>" and Select Case string comparisons ignore case.
Option Compare Text

Imports System.IO

''' <summary>
''' Works with the default instances of frmMain and frmBackImages. The gallery folder is read from,
''' and written back to, frmMain.TextBox_RepDest, and the profile images come from picture boxes on
''' frmBackImages.
''' </summary>
Public Class frmLayout

    ''' <summary>
    ''' Picture box on frmBackImages whose image is the chosen profile's background. It is set by
    ''' ComboBox_Profil_SelectedIndexChanged, and is Nothing for the profiles with no image.
    ''' WriteFilesInfosFlag saves its image when the background image text starts with "#".
    ''' </summary>
    Private MyPictureBox As PictureBox

    '==============================================================================================
    'Name : frmLayout_Load
    'Desc : Procedure de démarrage
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub frmLayout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImage = BG_Image
        'Création et contrôle du dossier de travail
        If ValideSourcesFiles(frmMain.TextBox_RepDest.Text) = True Then
            Call ReadFilesInfosFlag(frmMain.TextBox_RepDest.Text)
        Else
            ' Close is only a call, so the rest of this handler still runs after it: the folder
            ' text and the profile list are still filled.
            Me.Close()
        End If
        'Positionnement du texte par défaut
        TextBox_RepDest.Text = frmMain.TextBox_RepDest.Text
        'Initialisasion des modèle prédéfinis
        ComboBox_Profil.Items.Clear()
        ' Clearing Text leaves no profile selected, so opening the form applies no preset and
        ' keeps the values just read from the files.
        ComboBox_Profil.Text = ""
        ' Each item string must match a Case label in ComboBox_Profil_SelectedIndexChanged
        ' exactly, spelling included; only case may differ under Option Compare Text. An item with
        ' no matching label changes nothing when picked.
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

    '==============================================================================================
    'Name : Button_OpenConfig_Click
    'Desc : Rafraichissement des parametres de mise en page
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub Button_OpenConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OpenConfig.Click
        ' Reloads the controls from the gallery files. ReadFilesInfosFlag clears the fields first,
        ' so edits not yet applied are lost.
        If ValideSourcesFiles(frmMain.TextBox_RepDest.Text) = True Then
            Call ReadFilesInfosFlag(frmMain.TextBox_RepDest.Text)
        End If
    End Sub

    '==============================================================================================
    'Name : Button_Set_Click
    'Desc : Application des parametres de mise en page
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub Button_Set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Set.Click
        ' WriteFilesInfosFlag checks the folder itself and returns without writing if the files
        ' are missing and the user cancels the copy.
        WriteFilesInfosFlag(frmMain.TextBox_RepDest.Text)
    End Sub

    '==============================================================================================
    'Name : Button_GetDefaultValue_Click
    'Desc : Remplacement des fichiers sources par les valeurs par défaut
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub Button_GetDefaultValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetDefaultValue.Click
        'Dossier des fichiers sources par défaut
        Dim sSourcePathDir As String = AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles\"

        ' Loads the controls from the default files in the application folder before anything is
        ' copied. If that folder or one of its files is missing, ReadFilesInfosFlag shows its own
        ' error message, and the Directory.Exists check below then skips the copy.
        Call Me.ReadFilesInfosFlag(sSourcePathDir)

        ' Vérification que le répertoire d'origine est correct
        If Directory.Exists(sSourcePathDir) Then

            'Récupération des fichiers source
            Dim sSourceFilesArray As String() = Directory.GetFiles(sSourcePathDir, "*.*", SearchOption.TopDirectoryOnly)
            Dim sRepDestFile As String
            Dim sMaj As String = ""
            Dim iRep As Integer
            For Each _Source As String In sSourceFilesArray
                ' The destination name is the form's folder text plus the source file name. The
                ' text must therefore end with "\", which the LostFocus and folder browse handlers
                ' add.
                sRepDestFile = Me.TextBox_RepDest.Text & _Source.Substring(_Source.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)

                ' sMaj holds the user's one answer for the whole loop: "" not asked yet, "y"
                ' overwrite, "n" keep. Example with sources a.css, b.js and c.gif: a.css is
                ' missing from the gallery, so it is copied without asking. b.js exists with
                ' another date, so the user is asked. Yes copies it and c.gif is then overwritten
                ' without asking. No leaves b.js, and leaves c.gif too if it exists. A missing
                ' file is copied even after No.
                If Not File.Exists(sRepDestFile) = True Or sMaj = "y" Then
                    ' Importation sans question
                    File.Copy(_Source, sRepDestFile, True)
                ElseIf sMaj = "" Then
                    'Question à chaque fichiers
                    'Si l'option "Y ou N" n'est pas définie

                    'Contrôle des dates et vérification de l'option de remplacement
                    Dim oFileSource As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(_Source)
                    Dim dFileSourceDate As DateTime = oFileSource.LastWriteTime
                    Dim oFileDest As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(sRepDestFile)
                    Dim dFileDestDate As DateTime = oFileDest.LastWriteTime
                    ' Vérification de l'option de remplacement
                    If Not dFileSourceDate = dFileDestDate Then
                        ' The text comes from the translation ini file under the current language.
                        ' The French text is used when the key gives an empty string.
                        Dim sMessage As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#22")
                        If sMessage = "" Then
                            sMessage = "Désirez vous mettre les fichiers sources à jour?"
                        End If
                        iRep = MessageBox.Show(sMessage, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        ' Yes or No is asked only once. After the first answer sMaj is no longer
                        ' "", so neither branch asks again for the files that follow.
                        If iRep = DialogResult.Yes Then
                            ' Importation du fichier ou du répertoire
                            File.Copy(_Source, sRepDestFile, True)
                            sMaj = "y"
                        Else
                            sMaj = "n"
                        End If
                    End If

                End If

            Next
        End If

    End Sub

    '==============================================================================================
    'Name : Button_SetDefaultValue_Click
    'Desc : Enregistre les valeurs du ficher source avec les valeurs actuelles de l'interface
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub Button_SetDefaultValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetDefaultValue.Click
        Try
            Dim iRep As Integer

            ' Builds the warning from two translated lines, MsbBox#29 and MsbBox#30. The built-in
            ' two-line French text is used only when the first key is empty.
            Dim sMessage As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#29")
            If sMessage = "" Then
                sMessage = "Cette opération va modifier les valeurs de vos fichiers sources" & Environment.NewLine & _
                      "Désirez-vous continuer?"
            Else
                sMessage = sMessage & Environment.NewLine & cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#30")
            End If
            iRep = MessageBox.Show(sMessage, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)

            ' Only OK writes. Cancel, or closing the box, leaves the default files untouched.
            If iRep = Windows.Forms.DialogResult.OK Then
                'Dossier des fichiers sources par défaut
                Dim sPath As String = AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles\"
                ' Writes the current controls into the application's own SourcesFiles folder.
                ' Those are the files that ValideSourcesFiles and Button_GetDefaultValue_Click
                ' copy into galleries, so the values become the defaults for later galleries.
                Call Me.WriteFilesInfosFlag(sPath)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_SetDefaultValue_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '==============================================================================================
    'Name : Button_Browse_Click
    'Desc : Choix de l'image de fond
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub Button_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Browse.Click
        'Choix de l'image de fond
        Try
            ' Static keeps the last chosen folder between clicks, starting from the main form's
            ' destination folder. After a pick it holds the folder of the chosen file.
            Static sRepImages As String = ""
            ' On the first click the dialog opens in the main form's gallery folder.
            If sRepImages = "" Then
                sRepImages = frmMain.TextBox_RepDest.Text
            End If
            Dim openFileDialog As New OpenFileDialog

            openFileDialog.InitialDirectory = sRepImages

            ' Only .jpg and .gif files are offered, both in one filter entry.
            openFileDialog.Filter = "JPG, GIF (*.jpg, *.gif)|*.jpg;*.gif"
            openFileDialog.FilterIndex = 2
            ' RestoreDirectory puts the process's current directory back after the dialog closes.
            ' The folder the user was in is kept in sRepImages instead.
            openFileDialog.RestoreDirectory = True
            If openFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim FoundFile As String = openFileDialog.FileName
                sRepImages = IO.Path.GetDirectoryName(FoundFile)
                ' Only the full path is stored here. The file is copied into the gallery by
                ' WriteFilesInfosFlag, and only when no file of that name is already there.
                TextBox_BackGroundImage.Text = FoundFile
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Browse_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    '==============================================================================================
    'Name : TextBox_RepDest_LostFocus
    'Desc : Contrôle du répertoire de destination
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub TextBox_RepDest_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox_RepDest.LostFocus
        Try
            'Contrôle du répertoire saisi
            If Me.TextBox_RepDest.Text <> "" Then
                'En cas de perte du focus du textebox,
                'Création et contrôle du dossier de gallery
                If vbRight(Me.TextBox_RepDest.Text, 1) <> "\" Then
                    ' The trailing "\" is needed because file names are appended directly to
                    ' this path, so it is added before validation looks for them.
                    Me.TextBox_RepDest.Text = Me.TextBox_RepDest.Text & "\"
                End If
                ' ValideSourcesFiles may ask to copy in the default files. If the user cancels,
                ' the text reverts to the main form's folder, so the two forms always name a
                ' folder that holds the three files.
                If ValideSourcesFiles(Me.TextBox_RepDest.Text) = True Then
                    frmMain.TextBox_RepDest.Text = TextBox_RepDest.Text
                Else
                    Me.TextBox_RepDest.Text = frmMain.TextBox_RepDest.Text
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (TextBox_RepDest_LostFocus)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '==============================================================================================
    'Name : Button_BrowseDest_Click
    'Desc : Choix du répertoire de destination
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub Button_BrowseDest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_BrowseDest.Click
        Try
            'Déclaration des variables
            Dim sMessage As String
            ' A new dialog is made on each click, so the only memory of the last folder is the
            ' current text box value passed as SelectedPath.
            Dim FolderBrowserDialog1 As New FolderBrowserDialog

            With FolderBrowserDialog1
                ' Définit le répertoire de démarrage «Bureau»
                .RootFolder = Environment.SpecialFolder.Desktop
                ' The dialog starts on the current gallery folder, inside the desktop root.
                .SelectedPath = Me.TextBox_RepDest.Text

                'Affichage de la boite de dial
                sMessage = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#23")
                If sMessage = "" Then
                    sMessage = "Sélectionner le destination de votre galerie"
                End If
                .Description = sMessage

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim sDirectory As String = FolderBrowserDialog1.SelectedPath
                    ' The trailing "\" is added before validation, because ValideSourcesFiles
                    ' appends the file names directly.
                    If Not vbRight(sDirectory, 1) = "\" Then sDirectory = sDirectory & "\"

                    'Controle de l'existance des fichier sources
                    If ValideSourcesFiles(sDirectory) = True Then
                        ' The text is rebuilt from SelectedPath and then gets the same trailing
                        ' "\", so it ends up equal to sDirectory. If validation failed, nothing
                        ' changes on either form.
                        Me.TextBox_RepDest.Text = FolderBrowserDialog1.SelectedPath
                        If vbRight(Me.TextBox_RepDest.Text, 1) <> "\" Then
                            Me.TextBox_RepDest.Text = Me.TextBox_RepDest.Text & "\"
                        End If
                        frmMain.TextBox_RepDest.Text = TextBox_RepDest.Text
                    End If
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_BrowseDest_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '==============================================================================================
    'Name : Button_ViewGallery_Click
    'Desc : Visualiser la galerie
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub Button_ViewGallery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ViewGallery.Click
        ' Runs the main form's own handler with this form's sender, so the gallery shown is the
        ' one in frmMain's folder.
        frmMain.Button_ViewGallery_Click(sender, e)
    End Sub

    '==============================================================================================
    'Name : Button_Exit_Click
    'Desc : Sortie de la fenêtre
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Me.Close()
    End Sub

    '==============================================================================================
    'Name : Button_Open_Click
    'Desc : Importation des paramètres d'une autre galerie
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub Button_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Open.Click
        Try
            'Déclaration des variables
            Dim sMessage As String
            Dim FolderBrowserDialog1 As New FolderBrowserDialog

            With FolderBrowserDialog1
                ' Définit le répertoire de démarrage «Bureau»
                .RootFolder = Environment.SpecialFolder.Desktop
                ' The dialog opens on the current gallery so the user can move from there to the
                ' gallery to import from.
                .SelectedPath = Me.TextBox_RepDest.Text

                'Affichage de la boite de dial
                sMessage = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#32")
                If sMessage = "" Then
                    sMessage = "Sélectionner le répertoire de la galerie à importer"
                End If
                .Description = sMessage

                ' Only the controls are filled from the other gallery. Its folder is not checked
                ' and nothing is written until Button_Set is used. If one of its files is missing,
                ' ReadFilesInfosFlag reports the error.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim sDirectory As String = FolderBrowserDialog1.SelectedPath
                    ' The "\" is needed because ReadFilesInfosFlag appends the file names to this
                    ' path.
                    If Not vbRight(sDirectory, 1) = "\" Then sDirectory = sDirectory & "\"
                    'Importation des données
                    Call ReadFilesInfosFlag(sDirectory)
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Open_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '==============================================================================================
    'Name : TextBox_BackGroundColor_LostFocus
    'Desc : Mise à jour de la couleur
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub TextBox_BackGroundColor_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox_BackColor.LostFocus, TextBox_FontColor.LostFocus, _
        TextBox_LinkColor.LostFocus, TextBox_TitleColor.LostFocus
        ' Shared by the four colour text boxes, so whichever one loses focus, all four are
        ' normalised and their swatches redrawn. The blocks run in order: an invalid code in one
        ' box raises, the message is shown, and the swatches after it are not refreshed.
        Try
            'Couleur de fond de la galerie
            If Not Me.TextBox_BackColor.Text = "" Then
                ' A "#" typed by the user is stripped so the box holds bare hex, as the CSS and
                ' background writers put their own "#" in front. Example: "#ff8000" becomes
                ' "ff8000", and the swatch is FromHtml("#ff8000").
                Me.TextBox_BackColor.Text = Me.TextBox_BackColor.Text.Replace("#", "")
                Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
            Else
                ' An empty box shows white in the swatch. When applied, its CSS line is left as it
                ' was.
                Me.PictureBox_BackColor.BackColor = Color.White
            End If
            'Couleur de la police
            If Not Me.TextBox_FontColor.Text = "" Then
                Me.TextBox_FontColor.Text = Me.TextBox_FontColor.Text.Replace("#", "")
                Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
            Else
                Me.PictureBox_FontColor.BackColor = Color.White
            End If
            'Couleurs des liens
            If Not Me.TextBox_LinkColor.Text = "" Then
                Me.TextBox_LinkColor.Text = Me.TextBox_LinkColor.Text.Replace("#", "")
                Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
            Else
                Me.PictureBox_LinkColor.BackColor = Color.White
            End If
            'Couleur du titre
            If Not Me.TextBox_TitleColor.Text = "" Then
                Me.TextBox_TitleColor.Text = Me.TextBox_TitleColor.Text.Replace("#", "")
                Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
            Else
                Me.PictureBox_TitleColor.BackColor = Color.White
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (TextBox_BackGroundColor_LostFocus)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    '==============================================================================================
    'Name : Button_GetColorFont_Click
    'Desc : Recuperation de la couleur de la police
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub Button_GetColorFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetColorBack.Click, Button_GetColorFont.Click, _
        Button_GetLinkColor.Click, Button_GetTitleColor.Click
        Try
            Dim MyColorDialog1 As New ColorDialog
            ' Cancel leaves all colours unchanged.
            If MyColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim monCodeCouleur As Color = MyColorDialog1.Color
                ' ToArgb includes the alpha byte, so an opaque colour is negative and Hex gives
                ' eight digits. Pure red is &HFFFF0000 and Hex gives "FFFF0000". The right six,
                ' "FF0000", are the RGB code stored in the box.
                Dim sCode As Integer = monCodeCouleur.ToArgb()

                ' The four picker buttons share this handler. The clicked button (sender) tells
                ' which colour to set.
                If sender Is Me.Button_GetColorBack Then
                    Me.PictureBox_BackColor.BackColor = MyColorDialog1.Color
                    Me.TextBox_BackColor.Text = vbRight(Hex(sCode), 6)
                ElseIf sender Is Me.Button_GetColorFont Then
                    Me.PictureBox_FontColor.BackColor = MyColorDialog1.Color
                    Me.TextBox_FontColor.Text = vbRight(Hex(sCode), 6)
                ElseIf sender Is Me.Button_GetLinkColor Then
                    Me.PictureBox_LinkColor.BackColor = MyColorDialog1.Color
                    Me.TextBox_LinkColor.Text = vbRight(Hex(sCode), 6)
                ElseIf sender Is Me.Button_GetTitleColor Then
                    Me.PictureBox_TitleColor.BackColor = MyColorDialog1.Color
                    Me.TextBox_TitleColor.Text = vbRight(Hex(sCode), 6)
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_GetColorFont_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '==============================================================================================
    'Name : ComboBox_Profil_SelectedIndexChanged
    'Desc : Changement du Modèle sélectioné
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub ComboBox_Profil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Profil.SelectedIndexChanged
        Try
            ' Matched on the displayed text, so each label must equal an item added in
            ' frmLayout_Load. Each case sets every control, so nothing from the former profile is
            ' left behind.
            Select Case Me.ComboBox_Profil.Text
                Case "Classic Wite"
                    ' Profiles with no image clear the image path and set MyPictureBox to Nothing,
                    ' so no image file is written on apply.
                    Me.TextBox_BackGroundImage.Text = ""
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = False
                    Me.TextBox_BackColor.Text = "FFFFFF"
                    ' The swatch is drawn from the same hex text just set, so box and swatch
                    ' agree.
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "400000"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "800000"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "0000A0"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    MyPictureBox = Nothing
                Case "Black"
                    Me.TextBox_BackGroundImage.Text = ""
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = False
                    Me.TextBox_BackColor.Text = "000000"
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "FFFFFF"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "FFFF80"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "80FFFF"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    MyPictureBox = Nothing
                Case "Brick"
                    ' A leading "#" marks an internal image. On apply, WriteFilesInfosFlag saves
                    ' MyPictureBox's image as xml_background.jpg in the gallery, instead of
                    ' copying a file from disk.
                    Me.TextBox_BackGroundImage.Text = "#Brick"
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = True
                    Me.TextBox_BackColor.Text = "E1E5E8"
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "400000"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "800000"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "0000A0"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    ' The picture box is kept, not its image. Its current image is saved when the
                    ' settings are applied.
                    MyPictureBox = frmBackImages.PictureBox_Brick
                Case "Paws"
                    Me.TextBox_BackGroundImage.Text = "#Paws"
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = True
                    Me.TextBox_BackColor.Text = "DBDBDB"
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "400000"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "800000"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "0000A0"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    MyPictureBox = frmBackImages.PictureBox_Paws
                Case "Feather"
                    Me.TextBox_BackGroundImage.Text = "#Feather"
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = True
                    Me.TextBox_BackColor.Text = "BE9CAC"
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "400000"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "800000"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "0000A0"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    MyPictureBox = frmBackImages.PictureBox_Feather
                Case "Rock"
                    Me.TextBox_BackGroundImage.Text = "#Rock"
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = True
                    Me.TextBox_BackColor.Text = "DFC5D6"
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "400000"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "800000"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "0000A0"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    MyPictureBox = frmBackImages.PictureBox_Rock
                Case "Paint"
                    Me.TextBox_BackGroundImage.Text = "#Paint"
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = True
                    Me.TextBox_BackColor.Text = "C5A8D6"
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "400000"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "800000"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "0000A0"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    MyPictureBox = frmBackImages.PictureBox_Paint
                Case "Leather"
                    Me.TextBox_BackGroundImage.Text = "#Leather"
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = True
                    Me.TextBox_BackColor.Text = "E0A062"
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "00FF80"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "400000"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "004040"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    MyPictureBox = frmBackImages.PictureBox_LeatherBrun
                Case "Smiley"
                    Me.TextBox_BackGroundImage.Text = "#Smiley"
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = True
                    Me.TextBox_BackColor.Text = "FEFF99"
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "400000"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "800000"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "0000A0"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    MyPictureBox = frmBackImages.PictureBox_Smiley
                Case "Baby"
                    Me.TextBox_BackGroundImage.Text = "#Baby"
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = True
                    Me.TextBox_BackColor.Text = "D5D5FF"
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "400000"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "800000"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "0000A0"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    MyPictureBox = frmBackImages.PictureBox_Baby
                Case "Heart"
                    Me.TextBox_BackGroundImage.Text = "#Heart"
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = True
                    Me.TextBox_BackColor.Text = "4D77A9"
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "FFFF80"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "FFFF00"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "80FFFF"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    MyPictureBox = frmBackImages.PictureBox_Heart
                Case "Smile"
                    Me.TextBox_BackGroundImage.Text = "#Smile"
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = True
                    Me.TextBox_BackColor.Text = "FFFFFF"
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "400000"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "800000"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "0000A0"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    MyPictureBox = frmBackImages.PictureBox_Smile
                Case "Jeans"
                    Me.TextBox_BackGroundImage.Text = "#Jeans"
                    Me.CheckBox_Repeat.Checked = True
                    Me.CheckBox_Center.Checked = True
                    Me.CheckBox_Top.Checked = True
                    Me.CheckBox_Fixed.Checked = True
                    Me.CheckBox_Bold.Checked = True
                    Me.TextBox_BackColor.Text = "6B84BD"
                    Me.PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                    Me.TextBox_FontColor.Text = "FFFF80"
                    Me.PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                    Me.TextBox_TitleColor.Text = "FFFF00"
                    Me.PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                    Me.TextBox_LinkColor.Text = "80FFFF"
                    Me.PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                    MyPictureBox = frmBackImages.PictureBox_Jeans
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (ComboBox_Profil_SelectedIndexChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Functions"
    '==============================================================================================
    'Name : ReadFilesInfosFlag 
    'Desc : Lecture des infos des fichiers sources
    'In   : sePath ->
    'Out  : 
    '==============================================================================================
    Private Sub ReadFilesInfosFlag(ByVal sePath As String)
        ' The four action buttons are disabled while the files are read. RAZ then clears the
        ' controls, so a flag missing from a file leaves its control at the value RAZ gives, not
        ' the value from before.
        Try
            'Dévalidation des bouttons
            DisbledButton(True)

            'Variables pour le traitement
            RAZ()
            ' File names are appended straight to sePath, so sePath must end with "\".
            Dim sFile As String = sePath & "xml_gallery.xml"
            Dim sLine As String = String.Empty
            Dim oSR As System.IO.StreamReader = Nothing
            Dim iPosDeb As Integer = 0
            Dim iPosFin As Integer = 0

            'Actualisation des champs Background
            Try
                ' Read with the system default code page. WriteFilesInfosFlag writes with the same
                ' encoding, so bytes of text it does not change come back the same.
                oSR = New System.IO.StreamReader(sFile, System.Text.Encoding.Default)
                While oSR.Peek >= 0
                    sLine = oSR.ReadLine()
                    ' Remplacement des flags
                    If vbInStr(1, sLine, "<!-- Flag:Background -->") > 0 Then
                        ' Worked through with " repeat": " no-repeat" does not contain " repeat",
                        ' since "repeat" follows "-" there, so only the second test clears the
                        ' box. A line with neither word leaves the box checked, as RAZ set it.
                        If vbInStr(1, sLine.ToLower.Trim, " repeat") > 0 Then CheckBox_Repeat.Checked = True
                        If vbInStr(1, sLine.ToLower.Trim, "no-repeat") > 0 Then CheckBox_Repeat.Checked = False
                        ' Center, top and fixed are checked only when their word is on the line.
                        CheckBox_Center.Checked = vbInStr(1, sLine.ToLower.Trim, " center") > 0
                        CheckBox_Top.Checked = vbInStr(1, sLine.ToLower.Trim, " top") > 0
                        CheckBox_Fixed.Checked = vbInStr(1, sLine.ToLower.Trim, " fixed") > 0
                        ' Example: in "... url('sky.jpg') repeat ...", the position of "url('"
                        ' plus 5 skips those five characters and points at "s". The next "')" ends
                        ' the name, and the length between the two gives "sky.jpg".
                        iPosDeb = vbInStr(1, sLine, "url('")
                        If iPosDeb > 0 Then
                            iPosDeb = iPosDeb + 5
                            iPosFin = vbInStr(iPosDeb, sLine, "')")
                            ' The file name is prefixed with the main form's gallery folder,
                            ' whatever folder sePath names.
                            TextBox_BackGroundImage.Text = frmMain.TextBox_RepDest.Text & vbMid(sLine, iPosDeb, iPosFin - iPosDeb)
                        End If
                        ' The first "#" on the line is taken as the colour, and the six characters
                        ' after it as its code. The writer puts " #" plus the colour before the
                        ' url, so "background: #E1E5E8 url(...)" gives "E1E5E8".
                        iPosDeb = vbInStr(1, sLine, "#")
                        If iPosDeb > 0 Then
                            TextBox_BackColor.Text = vbMid(sLine, iPosDeb + 1, 6)
                            PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_BackColor.Text)
                        End If
                    ElseIf vbInStr(1, sLine, "<!-- Flag:Previous -->") > 0 Then
                        ' Adding 5 skips the five characters alt=" so the text starts after the
                        ' opening quote. The next double quote ends it: alt="Back" gives "Back".
                        ' ConvertCode with False then turns the stored text back into the
                        ' characters shown in the box.
                        iPosDeb = vbInStr(1, sLine, "alt=") + 5
                        iPosFin = vbInStr(iPosDeb, sLine, Chr(34))
                        TextBox_Back.Text = ConvertCode(vbMid(sLine, iPosDeb, iPosFin - iPosDeb), False)
                    ElseIf vbInStr(1, sLine, "<!-- Flag:Next -->") > 0 Then
                        iPosDeb = vbInStr(1, sLine, "alt=") + 5
                        iPosFin = vbInStr(iPosDeb, sLine, Chr(34))
                        TextBox_Next.Text = ConvertCode(vbMid(sLine, iPosDeb, iPosFin - iPosDeb), False)
                    ElseIf vbInStr(1, sLine, "<!-- Flag:Wait -->") > 0 Then
                        ' Takes the text between the ">" that closes the span and the following
                        ' "<", whether the flag comment comes after the span (as
                        ' WriteFilesInfosFlag writes it) or before it.
                        iPosDeb = vbInStr(vbInStr(1, sLine, "<span"), sLine, ">") + 1
                        ' The text ends at the next "<", so "<span id="title">Loading...</span>"
                        ' gives "Loading...".
                        iPosFin = vbInStr(iPosDeb, sLine, "<")
                        TextBox_Loading.Text = ConvertCode(vbMid(sLine, iPosDeb, iPosFin - iPosDeb), False)
                    End If
                End While
            Catch ex As Exception
                ' The error is raised again with its message only. The outer handler shows it
                ' once, and the files not yet read are skipped.
                Throw New Exception(ex.Message)
            Finally
                If Not oSR Is Nothing Then
                    oSR.Close()
                End If
                'Dévalidation des bouttons
                DisbledButton(False)
            End Try

            'Actualisation des champs liens
            sFile = sePath & "xml_gallery.js"
            sLine = String.Empty
            oSR = Nothing
            iPosDeb = 0
            iPosFin = 0

            Try
                ' The second file gives only the two thumbnail link texts. The Wait text was
                ' already taken from the xml file.
                oSR = New System.IO.StreamReader(sFile, System.Text.Encoding.Default)
                While oSR.Peek >= 0
                    sLine = oSR.ReadLine
                    ' Remplacement des flags
                    If vbInStr(1, sLine, "// Flag:ShowLarge") > 0 Then
                        ' Adding 3 skips the equals sign, the space and the opening quote. In
                        ' ToggleThumbnailsLink.innerHTML = "Show"; the next quote ends the text,
                        ' which gives "Show".
                        iPosDeb = vbInStr(1, sLine, "= " & Chr(34)) + 3
                        iPosFin = vbInStr(iPosDeb, sLine, Chr(34))
                        TextBox_ShowLargeImage.Text = ConvertCode(vbMid(sLine, iPosDeb, iPosFin - iPosDeb), False)
                    ElseIf vbInStr(1, sLine, "// Flag:ShowSmall") > 0 Then
                        iPosDeb = vbInStr(1, sLine, "= " & Chr(34)) + 3
                        iPosFin = vbInStr(iPosDeb, sLine, Chr(34))
                        TextBox_ShowSmallImage.Text = ConvertCode(vbMid(sLine, iPosDeb, iPosFin - iPosDeb), False)
                    End If
                End While
            Catch ex As Exception
                Throw New Exception(ex.Message)
            Finally
                If Not oSR Is Nothing Then
                    oSR.Close()
                End If
            End Try

            'Actualisation des champs couleurs
            sFile = sePath & "xml_gallery.css"
            sLine = String.Empty
            oSR = Nothing
            iPosDeb = 0
            iPosFin = 0

            Try
                ' The third file gives the three text colours and the bold setting.
                oSR = New System.IO.StreamReader(sFile, System.Text.Encoding.Default)
                While oSR.Peek >= 0
                    sLine = oSR.ReadLine
                    ' Remplacement des flags
                    If vbInStr(1, sLine, "/* Flag:FontColor */") > 0 Then
                        ' Same rule as for the background: the first "#" on the line, then six hex
                        ' characters. "  COLOR: #400000;" gives "400000".
                        iPosDeb = vbInStr(1, sLine, "#")
                        If iPosDeb > 0 Then
                            TextBox_FontColor.Text = vbMid(sLine, iPosDeb + 1, 6)
                            PictureBox_FontColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_FontColor.Text)
                        End If
                    ElseIf vbInStr(1, sLine, "/* Flag:LinkColor */") > 0 Then
                        iPosDeb = vbInStr(1, sLine, "#")
                        If iPosDeb > 0 Then
                            TextBox_LinkColor.Text = vbMid(sLine, iPosDeb + 1, 6)
                            PictureBox_LinkColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_LinkColor.Text)
                        End If
                    ElseIf vbInStr(1, sLine, "/* Flag:TitleColor */") > 0 Then
                        iPosDeb = vbInStr(1, sLine, "#")
                        If iPosDeb > 0 Then
                            TextBox_TitleColor.Text = vbMid(sLine, iPosDeb + 1, 6)
                            PictureBox_TitleColor.BackColor = ColorTranslator.FromHtml("#" & Me.TextBox_TitleColor.Text)
                        End If
                    ElseIf vbInStr(1, sLine, "/* Flag:Bold */") > 0 Then
                        ' Checked only when the lower-cased line contains "bold;", as in
                        ' "FONT-WEIGHT: bold;". A "normal;" line, or any other value, unchecks it.
                        If vbInStr(1, sLine.ToLower, "bold;") > 0 Then
                            CheckBox_Bold.Checked = True
                        Else
                            CheckBox_Bold.Checked = False
                        End If
                    End If
                End While
            Catch ex As Exception
                Throw New Exception(ex.Message)
            Finally
                If Not oSR Is Nothing Then
                    oSR.Close()
                End If
            End Try

        Catch ex As Exception
            ' Every error from the three reads ends here. Fields already read keep their values
            ' and the rest stay as RAZ left them.
            MessageBox.Show(ex.Message & Environment.NewLine & " (ReadFilesInfosFlag)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            DisbledButton(False)
        End Try


    End Sub

    '==============================================================================================
    'Name : WriteFilesInfosFlag 
    'Desc : Ecriture des infos dans les fichiers sources
    'In   : sPath ->
    'Out  : 
    '==============================================================================================
    Private Sub WriteFilesInfosFlag(ByVal sPath As String)
        Try
            ' Stops before any file is opened if the files are missing and the user declines the
            ' copy.
            If Not ValideSourcesFiles(sPath) Then Exit Sub

            'Dévalidation des bouttons
            DisbledButton(True)

            'Variables pour le traitement
            Dim sNewLine(0) As String
            ' The same sNewLine buffer is reused for each of the three files. It is cut back to
            ' one empty slot before each, and grows by one slot per line read.
            Dim sLine As String = String.Empty
            Dim oSR As System.IO.StreamReader = Nothing

            'Actualisation des champs Background dans le fichier html
            Dim sPageHTML As String = sPath & "xml_gallery.xml"
            Dim sBgImg As String = ""
            Dim sBackground As String = ""
            Dim sBgPos As String = ""
            Dim sRepBackgroundDest As String = ""
            Try
                oSR = New System.IO.StreamReader(sPageHTML, System.Text.Encoding.Default)
                ' Each file is read whole into memory before it is rewritten under the same name,
                ' because the reader must be closed before FileMode.Create truncates the file.
                While oSR.Peek >= 0
                    sLine = oSR.ReadLine()
                    ' Remplacement des flags
                    If sNewLine(0) IsNot Nothing Then ReDim Preserve sNewLine(sNewLine.GetUpperBound(0) + 1)
                    ' The first line fills slot 0 without growing the array, because slot 0 is
                    ' still Nothing. After that each line adds a slot. An empty file leaves one
                    ' Nothing slot, which is written back as a single empty line.
                    sNewLine(sNewLine.GetUpperBound(0)) = sLine
                    ' Each rebuilt flagged line ends with its flag comment again, so
                    ' ReadFilesInfosFlag and the next apply can still find it. A flagged line
                    ' whose text box is empty keeps the line read, flag included.
                    If vbInStr(1, sLine, "<!-- Flag:Background -->") > 0 Then
                        ' Cleared for each flagged line, so an image or position from an earlier
                        ' flagged line is not carried over.
                        sBgImg = ""
                        sBgPos = ""
                        If TextBox_BackGroundImage.Text <> "" Then
                            ' A path starting with "#" is one of the profiles' internal images,
                            ' not a file on disk.
                            If vbLeft(TextBox_BackGroundImage.Text, 1) = "#" Then
                                ' Fichier image interne
                                Try
                                    'Création de l'image interne
                                    TextBox_BackGroundImage.Text = sPath & "xml_background.jpg"
                                    ' The image is saved as JPEG whatever its source format. The
                                    ' text box is changed to the saved file's path, so a later
                                    ' apply copies that file like any other image.
                                    MyPictureBox.Image.Save(TextBox_BackGroundImage.Text.Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)
                                Catch ex As Exception
                                    Throw New Exception(ex.Message)
                                Finally
                                    If Not MyPictureBox Is Nothing Then MyPictureBox.Dispose()
                                End Try
                                ' Only the file name goes in the url. The page then loads the
                                ' image from its own gallery folder.
                                sBgImg = " url('" & IO.Path.GetFileName(TextBox_BackGroundImage.Text) & "')"
                            Else
                                sBgImg = " url('" & IO.Path.GetFileName(TextBox_BackGroundImage.Text) & "')"
                                'Copie de l'image dans le dossier de la galerie
                                sRepBackgroundDest = sPath & IO.Path.GetFileName(Me.TextBox_BackGroundImage.Text)
                                If Not File.Exists(sRepBackgroundDest) Then
                                    'Copie du fichier
                                    File.Copy(TextBox_BackGroundImage.Text, sRepBackgroundDest, True)
                                End If
                            End If
                            ' The position words are written only with an image. Example: Repeat,
                            ' Top and Fixed checked, Center not, and colour FFFFFF with sky.jpg
                            ' give "body { background: #FFFFFF url('sky.jpg') repeat top fixed;
                            ' }". ReadFilesInfosFlag reads those same words back into the same
                            ' boxes.
                            If CheckBox_Repeat.Checked = True Then
                                sBgPos = sBgPos & " repeat"
                            Else
                                sBgPos = sBgPos & " no-repeat"
                            End If
                            If CheckBox_Center.Checked Then
                                sBgPos = sBgPos & " center"
                            End If
                            If CheckBox_Top.Checked Then
                                sBgPos = sBgPos & " top"
                            End If
                            If CheckBox_Fixed.Checked = True Then
                                sBgPos = sBgPos & " fixed"
                            End If
                        End If
                        sBackground = ""
                        ' The colour goes before the url, which is where ReadFilesInfosFlag looks
                        ' for the first "#".
                        If TextBox_BackColor.Text <> "" Then
                            sBackground = " #" & TextBox_BackColor.Text
                        End If
                        If sBgImg <> "" Or sBackground <> "" Then
                            sNewLine(sNewLine.GetUpperBound(0)) = "            body { background:" & sBackground & sBgImg & sBgPos & "; } <!-- Flag:Background -->"
                        Else
                            ' With neither image nor colour, only the flag comment is kept, so the
                            ' line can still be found and filled on a later apply.
                            sNewLine(sNewLine.GetUpperBound(0)) = "            <!-- Flag:Background -->"
                        End If
                    ElseIf vbInStr(1, sLine, "<!-- Flag:Previous -->") > 0 Then
                        ' The Previous and Next lines are always rebuilt, even from empty text
                        ' boxes, which gives an empty alt text. The text goes through ConvertCode
                        ' with True before it is placed between the quotes.
                        sNewLine(sNewLine.GetUpperBound(0)) = vbTab & "               onmouseout='buttonHeldDown=false;'><img src=" & Chr(34) & "xml_Left.gif" & Chr(34) & " alt=" & Chr(34) & _
                            ConvertCode(TextBox_Back.Text, True) & Chr(34) & " /></a> <!-- Flag:Previous -->"
                    ElseIf vbInStr(1, sLine, "<!-- Flag:Next -->") > 0 Then
                        sNewLine(sNewLine.GetUpperBound(0)) = vbTab & "               onmouseout='buttonHeldDown=false;'><img src=" & Chr(34) & "xml_right.gif" & Chr(34) & " alt=" & Chr(34) & _
                            ConvertCode(TextBox_Next.Text, True) & Chr(34) & " /></a> <!-- Flag:Next -->"
                    ElseIf vbInStr(1, sLine, "<!-- Flag:Wait -->") > 0 Then
                        ' An empty Loading box keeps the line read from the file.
                        If TextBox_Loading.Text <> "" Then
                            sNewLine(sNewLine.GetUpperBound(0)) = "            <span id=" & Chr(34) & "title" & Chr(34) & ">" & ConvertCode(TextBox_Loading.Text, True) & "</span> <!-- flag:Wait -->"
                        End If
                    ElseIf vbInStr(1, sLine, "<!-- Flag:ShowLarge -->") > 0 Then
                        ' An empty ShowLarge box keeps the line read from the file.
                        If TextBox_ShowLargeImage.Text <> "" Then
                            sNewLine(sNewLine.GetUpperBound(0)) = vbTab & vbTab & "  <a class=" & Chr(34) & "link" & Chr(34) & " id=" & Chr(34) & "ToggleThumbnailsLink" & Chr(34) & _
                            " onclick='ToggleThumbnailPanel();'>" & ConvertCode(TextBox_ShowLargeImage.Text, True) & "</a> <!-- Flag:ShowLarge -->"
                        End If
                    Else
                        sNewLine(sNewLine.GetUpperBound(0)) = sLine
                    End If

                End While
            Catch ex As Exception
                ' The error is raised again for the outer handler. Nothing has been written yet,
                ' so the xml file is unchanged.
                Throw New Exception(ex.Message)
            Finally
                If Not oSR Is Nothing Then
                    oSR.Close()
                End If
            End Try

            'On inscrit le nouveau texte dans le fichier 
            Dim sw As StreamWriter = Nothing
            Dim fs As FileStream = Nothing

            Try
                ' FileMode.Create truncates an existing file, so every slot of sNewLine is written
                ' back, one line each.
                fs = New FileStream(sPath & "xml_gallery.xml", FileMode.Create)
                sw = New StreamWriter(fs, System.Text.Encoding.Default)
                For Each strLine As String In sNewLine
                    sw.WriteLine(strLine)
                Next
            Catch ex As Exception
                Throw New Exception(ex.Message)
            Finally
                ' The writer is flushed before the stream is closed, so its buffered text reaches
                ' the file.
                If Not sw Is Nothing Then sw.Flush()
                If Not fs Is Nothing Then fs.Close()
                'Dévalidation des bouttons
                DisbledButton(False)
            End Try

            'Actualisation des champs texte génèrant le fichier inizialisation js
            ReDim sNewLine(0)
            Try
                Dim sPageJs As String = sPath & "xml_gallery.js"
                ' The js file follows the same read, replace and rewrite pattern, using the same
                ' flag names after "//".
                oSR = New System.IO.StreamReader(sPageJs, System.Text.Encoding.Default)
                While oSR.Peek >= 0
                    sLine = oSR.ReadLine()
                    ' Remplacement des flags
                    If sNewLine(0) IsNot Nothing Then ReDim Preserve sNewLine(sNewLine.GetUpperBound(0) + 1)
                    sNewLine(sNewLine.GetUpperBound(0)) = sLine
                    If vbInStr(1, sLine, "// Flag:Wait") > 0 Then
                        If TextBox_Loading.Text <> "" Then
                            ' The Loading text goes inside a JavaScript double-quoted string.
                            ' Backslashes are doubled before the quotes are escaped; the other
                            ' order would double the backslashes just added. Example: a"b\c
                            ' becomes a\"b\\c.
                            sNewLine(sNewLine.GetUpperBound(0)) = "  title.innerHTML =" & Chr(34) & ConvertCode(TextBox_Loading.Text, True).Replace("\", "\\").Replace(Chr(34), "\" & Chr(34)) & Chr(34) & "; // Flag:Wait"
                        End If
                    ElseIf vbInStr(1, sLine, "// Flag:ShowLarge") > 0 Then
                        ' Both thumbnail link lines keep their old content when their text box is
                        ' empty.
                        If TextBox_ShowLargeImage.Text <> "" Then
                            sNewLine(sNewLine.GetUpperBound(0)) = "    ToggleThumbnailsLink.innerHTML = " & Chr(34) & _
                            ConvertCode(TextBox_ShowLargeImage.Text, True) & Chr(34) & "; // Flag:ShowLarge"
                        End If
                    ElseIf vbInStr(1, sLine, "// Flag:ShowSmall") > 0 Then
                        If TextBox_ShowSmallImage.Text <> "" Then
                            sNewLine(sNewLine.GetUpperBound(0)) = "    ToggleThumbnailsLink.innerHTML = " & Chr(34) & _
                            ConvertCode(TextBox_ShowSmallImage.Text, True) & Chr(34) & "; // Flag:ShowSmall"
                        End If
                    Else
                        sNewLine(sNewLine.GetUpperBound(0)) = sLine
                    End If
                End While
            Catch ex As Exception
                Throw New Exception(ex.Message)
            Finally
                If Not oSR Is Nothing Then
                    oSR.Close()
                End If
            End Try

            'On inscrit le nouveau texte dans le fichier 
            sw = Nothing
            fs = Nothing
            Try
                fs = New FileStream(sPath & "xml_gallery.js", FileMode.Create)
                sw = New StreamWriter(fs, System.Text.Encoding.Default)
                For Each strLine As String In sNewLine
                    sw.WriteLine(strLine)
                Next
            Catch ex As Exception
                Throw New Exception(ex.Message)
            Finally
                If Not sw Is Nothing Then sw.Flush()
                If Not fs Is Nothing Then fs.Close()
                'Dévalidation des bouttons
                DisbledButton(False)
            End Try

            'Actualisation du fichier css
            ReDim sNewLine(0)

            Try
                Dim sPageCss As String = sPath & "xml_gallery.css"
                ' In the CSS file each colour line is rebuilt as "COLOR: #" plus the box text,
                ' which ReadFilesInfosFlag reads back after the "#".
                oSR = New System.IO.StreamReader(sPageCss, System.Text.Encoding.Default)
                While oSR.Peek >= 0
                    sLine = oSR.ReadLine()
                    ' Remplacement des flags
                    If sNewLine(0) IsNot Nothing Then ReDim Preserve sNewLine(sNewLine.GetUpperBound(0) + 1)
                    sNewLine(sNewLine.GetUpperBound(0)) = sLine
                    If vbInStr(1, sLine, "/* Flag:FontColor */") > 0 Then
                        ' The text box holds bare hex, because the colour handlers strip "#", and
                        ' "#" is put in front here. An empty box keeps the old line.
                        If TextBox_FontColor.Text <> "" Then
                            sNewLine(sNewLine.GetUpperBound(0)) = "  COLOR: #" & TextBox_FontColor.Text & ";    /* Flag:FontColor */"
                        End If
                    ElseIf vbInStr(1, sLine, "/* Flag:LinkColor */") > 0 Then
                        If TextBox_LinkColor.Text <> "" Then
                            sNewLine(sNewLine.GetUpperBound(0)) = "  COLOR: #" & TextBox_LinkColor.Text & ";    /* Flag:LinkColor */"
                        End If
                    ElseIf vbInStr(1, sLine, "/* Flag:TitleColor */") > 0 Then
                        If TextBox_TitleColor.Text <> "" Then
                            sNewLine(sNewLine.GetUpperBound(0)) = "  COLOR: #" & TextBox_TitleColor.Text & ";    /* Flag:TitleColor */"
                        End If
                    ElseIf vbInStr(1, sLine, "/* Flag:Bold */") > 0 Then
                        ' Always rewritten, as bold or normal, so the file follows the checkbox
                        ' even when every other field is empty.
                        If CheckBox_Bold.Checked = True Then
                            sNewLine(sNewLine.GetUpperBound(0)) = "  FONT-WEIGHT: bold; /* Flag:Bold */"
                        Else
                            sNewLine(sNewLine.GetUpperBound(0)) = "  FONT-WEIGHT: normal; /* Flag:Bold */"
                        End If
                    Else
                        sNewLine(sNewLine.GetUpperBound(0)) = sLine
                    End If

                End While
            Catch ex As Exception
                Throw New Exception(ex.Message)
            Finally
                If Not oSR Is Nothing Then
                    oSR.Close()
                End If
            End Try

            'On inscrit le nouveau texte dans le fichier 
            sw = Nothing
            fs = Nothing
            Try
                fs = New FileStream(sPath & "xml_gallery.css", FileMode.Create)
                sw = New StreamWriter(fs, System.Text.Encoding.Default)
                For Each strLine As String In sNewLine
                    sw.WriteLine(strLine)
                Next
            Catch ex As Exception
                Throw New Exception(ex.Message)
            Finally
                If Not sw Is Nothing Then sw.Flush()
                If Not fs Is Nothing Then fs.Close()
                'Dévalidation des bouttons
                DisbledButton(False)
            End Try
        Catch ex As Exception
            ' Any error from the three read and write stages ends here. Files already rewritten
            ' keep their new content, and those not yet reached are unchanged.
            MessageBox.Show(ex.Message & Environment.NewLine & " (WriteFilesInfosFlag)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            'Dévalidation des bouttons
            DisbledButton(False)
        End Try
    End Sub

    '==============================================================================================
    'Name : ValideSourcesFiles()
    'Desc : Contrôle de l'existance des fichier sources
    'In   : sRepDest ->
    'Out  : 
    '==============================================================================================
    Private Function ValideSourcesFiles(ByVal sRepDest As String) As Boolean
        ' Returns True when xml_gallery.xml, xml_gallery.js and xml_gallery.css exist in sRepDest.
        ' File names are appended directly, so sRepDest must end with "\". Otherwise it asks the
        ' user; on OK, every top-level file of the application's SourcesFiles folder is copied,
        ' replacing files of the same name. Cancel or any exception returns False.
        Try
            'Contrôle de l'existance des fichier sources
            If Not File.Exists(sRepDest & "xml_gallery.xml") Or Not File.Exists(sRepDest & "xml_gallery.js") Or Not File.Exists(sRepDest & "xml_gallery.css") Then
                'Demande de réimportation
                Dim sMessage As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#25")
                ' The question is built from two translated lines, MsbBox#25 and MsbBox#26. The
                ' French fallback is used only when the first key is empty.
                If sMessage = "" Then
                    sMessage = "Les fichiers sources ne sont pas présents dans le répertoire de destination de la galerie. Ces fichiers sont nécessaires pour l'application de la mise en page." & Environment.NewLine & _
                   "Désirez-vous les importer?"
                Else
                    sMessage = sMessage & Environment.NewLine & cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#26")
                End If


                Dim iRes As Integer
                iRes = MessageBox.Show(sMessage, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                ' Any answer other than Cancel leads to the copy.
                If iRes = Windows.Forms.DialogResult.Cancel Then
                    Return False
                Else
                    'Copier les sources
                    Dim sSourceFilesArray As String() = Directory.GetFiles(System.AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles", "*.*", SearchOption.TopDirectoryOnly)
                    Dim sRepDestFile As String
                    For Each _Source As String In sSourceFilesArray
                        ' The file name is taken after the last separator of the source path and
                        ' appended to sRepDest.
                        sRepDestFile = sRepDest & _Source.Substring(_Source.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
                        File.Copy(_Source, sRepDestFile, True)
                    Next
                    Return True
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (ValideSourcesFiles)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    '==============================================================================================
    'Name : ConvertCode()
    'Desc : Formattage des chaines de caracteres spéciaux
    'In   : sPhrase ->
    '       bSetXml ->
    'Out  : 
    '==============================================================================================
    Private Function ConvertCode(ByVal sPhrase As String, ByVal bSetXml As Boolean) As String
        'Conversion de la chaine
        ConvertCode = sPhrase
        ' ConvertCode starts as sPhrase, so if any step fails, the text converted so far is
        ' returned.
        Try
            ' Paired with sCodeDest by index: sCodeSrc(i) and sCodeDest(i) are swapped with each
            ' other. Entries must be added or removed at the same index in both arrays.
            ' String.Replace compares ordinally, so Option Compare Text does not apply here.
            Dim sCodeSrc As String() = {"Ã¿", "Ã€", "Ã" & ChrW(&HA0), "Ã" & ChrW(&H81), "Ã¡", "Ã‚", "Ã¢", "Ãƒ", "Ã£", "Ã„", "Ã¤", "Ã…", "Ã¥", "Ã†", "Ã¦", "Ã‡", "Ã§", "Ãˆ", "Ã¨", "Ã‰", "Ã©", "ÃŠ", _
          "Ãª", "Ã‹", "Ã«", "ÃŒ", "Ã¬", "Ã" & ChrW(&H8D), "Ã" & ChrW(&HAD), "ÃŽ", "Ã®", "Ã" & ChrW(&H8F), "Ã¯", "Ã" & ChrW(&H90), "Ã°", "Ã‘", "Ã±", "Ã’", _
          "Ã²", "Ã" & ChrW(&H201C), "Ã³", "Ã" & ChrW(&H201D), "Ã´", "Ã•", "Ãµ", "Ã–", "Ã˜", "Ã¸", "Ã™", "Ã¹", "Ãš", "Ãº", "Ã›", _
          "Ã»", "Ãœ", "Ã¼", "Ã" & ChrW(&H9D), "Ã½", "Ãž", "Ã¾", "ÃŸ", "Ã¶"}
            Dim sCodeDest As String() = {"ÿ", "À", "à", "Á", "á", "Â", "â", "Ã", "ã", "Ä", "ä", "Å", "å", "Æ", "æ", "Ç", "ç", "È", "è", "É", "é", _
          "Ê", "ê", "Ë", "ë", "Ì", "ì", "Í", "í", "Î", "î", "Ï", "ï", "Ð", "ð", "Ñ", "ñ", _
          "Ò", "ò", "Ó", "ó", "Ô", "ô", "Õ", "õ", "Ö", "Ø", "ø", "Ù", "ù", "Ú", "ú", "Û", _
          "û", "Ü", "ü", "Ý", "ý", "Þ", "þ", "ß", "ö"}

            ' False is used when reading the files into the boxes, and turns each sCodeSrc entry
            ' into its sCodeDest entry. True is used when writing the boxes back, and does the
            ' reverse.
            If bSetXml = False Then
                For i As Integer = 0 To sCodeSrc.Length - 1
                    ' The pairs are applied in array order, each over the whole string, so one
                    ' pair's output can be matched by a later pair.
                    ConvertCode = ConvertCode.Replace(sCodeSrc(i), sCodeDest(i))
                Next
            Else
                ' "Ã" (index 7) leads every encoded pair, so it is encoded first and skipped in the
                ' loop; encoding it later would encode the pairs already written a second time.
                ConvertCode = ConvertCode.Replace(sCodeDest(7), sCodeSrc(7))
                For i As Integer = 0 To sCodeDest.Length - 1
                    If i <> 7 Then ConvertCode = ConvertCode.Replace(sCodeDest(i), sCodeSrc(i))
                Next
            End If
        Catch ex As Exception
            ' On error the message names this function, and the caller still gets a string.
            MessageBox.Show(ex.Message & Environment.NewLine & " (ConvertCode)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    '==============================================================================================
    'Name : RAZ() 
    'Desc : Remise à zéro des battons
    'In   : 
    'Out  : 
    '==============================================================================================
    Private Sub RAZ()
        ' Clears every text field and sets the four position boxes, so values from a former
        ' gallery cannot carry over into a read.
        Try
            TextBox_BackGroundImage.Text = ""
            ' These checked states are what the read keeps when the Background line does not name
            ' the word.
            CheckBox_Repeat.Checked = True
            CheckBox_Center.Checked = True
            CheckBox_Top.Checked = True
            CheckBox_Fixed.Checked = True
            ' Empty colour boxes make the writer keep the file's old colour lines, unless a read
            ' refills them.
            TextBox_BackColor.Text = ""
            TextBox_FontColor.Text = ""
            TextBox_TitleColor.Text = ""
            TextBox_LinkColor.Text = ""
            TextBox_Back.Text = ""
            TextBox_Next.Text = ""
            TextBox_Loading.Text = ""
            TextBox_ShowLargeImage.Text = ""
            TextBox_ShowSmallImage.Text = ""

            ' Only the background swatch is reset to white. CheckBox_Bold and the other swatches
            ' keep their values until the read sets them from their flags.
            PictureBox_BackColor.BackColor = Color.White
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (RAZ)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '==============================================================================================
    'Name : DisbledButton()
    'Desc : Activation / Desactivation du boutton applyer
    'In   : bBot ->
    '      
    'Out  : 
    '==============================================================================================
    Private Sub DisbledButton(ByVal bBot As Boolean)
        ' True disables and False enables the open, apply, default values and image browse
        ' buttons. The other buttons stay enabled.
        Me.Button_OpenConfig.Enabled = Not bBot
        Me.Button_Set.Enabled = Not bBot
        Me.Button_GetDefaultValue.Enabled = Not bBot
        Me.Button_Browse.Enabled = Not bBot
    End Sub

#End Region

End Class
