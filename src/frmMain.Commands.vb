' Handles the main form's commands: saving the image list, stopping an export, opening the
' selection, layout, viewer and about forms, and opening the generated gallery, along with input
' validation, locking of controls and loading of settings from an INI file. Every user message is
' first looked up with cInifile.GetKeyName under the current V_Language and a key such as
' "MsbBox#15", and the built-in French text is used only when that lookup returns an empty string.
' Saving calls SaveIniFileInfos first and then appends an "[Images]" section to the same file, so
' one file holds both the settings and the list. Long operations are wrapped in
' DisbledButton(True) and DisbledButton(False). Option Compare Text makes string comparisons such
' as the language test and the empty-text checks ignore case.
Option Compare Text

Imports System.IO
Imports System.Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Declarations "

#End Region


#Region " Events "

    ''' <summary>
    ''' Writes the settings and the image list to a single text file chosen by the user. The order
    ''' matters: any existing file is deleted, SaveIniFileInfos writes the settings, and then a
    ''' stream in Append mode adds the list after them. Each ListView row becomes one line, with the
    ''' item text followed by every sub-item and ";" between them, so a row "a.jpg" with sub-items
    ''' "x" and "y" across three columns is written as "a.jpg;x;y".
    ''' </summary>
    Private Sub Button_SaveListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SaveListe.Click
        '#############################################################################
        ' Sauvegarde de la liste en fichier texte
        '#############################################################################
        Dim FIC As System.IO.StreamWriter
        Dim FS As System.IO.FileStream
        Dim sFichierSortie As System.String
        Dim I, J As Integer
        Dim S_List As String

        Try
            ' afficher la fenetre permettant de selectioner le fichier de sauvegarde.

            Dim objSFD As New SaveFileDialog

            ' The dialog opens in the destination folder currently typed in the form.
            objSFD.InitialDirectory = TextBox_RepDest.Text
            objSFD.Filter = "Fichier txt (*.txt)|*.txt"
            objSFD.FilterIndex = 2
            ' RestoreDirectory puts the process's current directory back after the dialog closes,
            ' so browsing here does not change relative paths for the rest of the program.
            objSFD.RestoreDirectory = True

            ' When the dialog is cancelled nothing is written; the outer Finally still runs and
            ' re-enables the controls.
            If objSFD.ShowDialog() = DialogResult.OK Then
                ' recuperer le nom du fichier sélectioner.
                sFichierSortie = objSFD.FileName

                ' si le fichier existe deja alors le supprimer :
                If System.IO.File.Exists(sFichierSortie) Then
                    ' The stream below appends rather than truncates, so removing the old file
                    ' keeps a previous list from staying in front of the new content.
                    System.IO.File.Delete(sFichierSortie)
                End If
                ' Save config infos in ini file
                SaveIniFileInfos(sFichierSortie)
                ' avec le fichier sélectioner le créer pour pouvoir y écrire a nouveau

                FIC = Nothing
                Try
                    ' Controls stay locked while the list is written; the outer Finally unlocks
                    ' them on both success and error.
                    Call DisbledButton(True)

                    ' Append mode creates the file if it is missing and starts writing at its end,
                    ' which keeps whatever SaveIniFileInfos has just put there.
                    FS = New IO.FileStream(objSFD.FileName, IO.FileMode.Append)

                    ' The text uses the system default encoding, so file names that contain
                    ' accents are written in that encoding.
                    FIC = New IO.StreamWriter(FS, System.Text.Encoding.Default)
                    ' The empty line separates the new "[Images]" section from the content that
                    ' comes before it.
                    FIC.WriteLine("")
                    FIC.WriteLine("[Images]")
                    For I = 0 To ListView_Image.Items.Count - 1
                        S_List = ListView_Image.Items(I).Text
                        For J = 1 To ListView_Image.Columns.Count - 1
                            S_List = S_List & ";" & ListView_Image.Items(I).SubItems(J).Text
                        Next
                        FIC.WriteLine(S_List)
                    Next
                Catch ex As Exception
                    ' An error here stops the list partway; the Finally below still flushes and
                    ' closes what was written, so the file can hold a partial list.
                    MessageBox.Show(ex.Message & Environment.NewLine & " (Button_SaveListe_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' Et ayant fini, on copie le contenu du tampon sur le fichier
                    If FIC IsNot Nothing Then
                        ' Flush and then Close push the buffered lines to disk; closing the
                        ' StreamWriter also closes the FileStream FS beneath it.
                        FIC.Flush()
                        FIC.Close()
                    End If
                End Try
            End If
        Catch ex As Exception
            ' The outer handler catches failures that happen before writing starts, such as in the
            ' dialog, the delete or SaveIniFileInfos.
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_SaveListe_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Call DisbledButton(False)
        End Try

    End Sub

    ''' <summary>
    ''' Only sets the shared flag bStopExportProcess to True; nothing is stopped directly here, and
    ''' the generation code acts on the flag where it reads it.
    ''' </summary>
    Private Sub Button_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Stop.Click
        '#############################################################################
        ' Table de transition : Bouton Stop
        '#############################################################################
        ' arreter l'execution du processus de la generation des miniatures.
        bStopExportProcess = True
    End Sub

    ''' <summary>
    ''' The modal selection form opens only once a destination folder is set. In either case the
    ''' counter label is then rebuilt from ListView_Image.Items.Count plus the part of its current
    ''' text after the first space, using vbInStr and vbRight, so the item count is refreshed after
    ''' the dialog.
    ''' </summary>
    Private Sub Button_LoadSelectedImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_LoadSelectedImages.Click
        '#############################################################################
        ' Table de transition : Bouton Add images
        '#############################################################################

        ' Déclarations 
#Region " Déclaration "
        Dim sMsg As String
#End Region
        ' Verifier si le repertoire de destination est bien defini.
        If TextBox_RepDest.Text = "" Then
            ' A translated message is used when the translation file has key "MsbBox#15";
            ' otherwise the French text below is used.
            sMsg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#15")
            If sMsg = "" Then
                sMsg = "Vous devez spécifier un répertoire destination avant de continuer!"
            End If
            MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' Afficher le formulaire de selection des images.
            frmSelectImages.ShowDialog()
        End If

        ' MAJ compteur
        Label_Cnt.Text = ListView_Image.Items.Count & " " & vbRight(Label_Cnt.Text, Label_Cnt.Text.Length - vbInStr(1, Label_Cnt.Text, " "))

    End Sub

    ''' <summary>
    ''' Opens the image viewer on the focused list item. When no item has focus and the list is not
    ''' empty, the first item is selected, focused and scrolled into view so that FocusedItem is set
    ''' for the call below. An empty list shows a warning and leaves the method.
    ''' </summary>
    Private Sub Button_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_View.Click
        '#############################################################################
        ' Table de transition : Bouton View
        '#############################################################################

        ' declarations 
#Region " Declarations "
        Dim sMsg As String
#End Region
        Try

            If ListView_Image.FocusedItem Is Nothing Then
                If ListView_Image.Items.Count > 0 Then
                    ' Donne le focus au Listview controls.
                    ListView_Image.Focus()

                    ' Dans le cas ou aucun item n'est selectionné,
                    ' selectionner le premier item
                    ListView_Image.Items(0).Selected = False
                    ' Setting Focused as well as Selected is needed because the image path below
                    ' is read from FocusedItem, not from the selection.
                    ListView_Image.Items(0).Selected = True
                    ListView_Image.Items(0).Focused = True

                    ' S'assurer que l'item est visible
                    ListView_Image.Items(0).EnsureVisible()

                Else
                    ' Si la liste est vide ... pas la peine de continuer !
                    '----------------------------------------------------------------------
                    sMsg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#8")
                    If sMsg = "" Then
                        sMsg = "Vous devez sélectionner un item dans la liste!"
                    End If
                    MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' An empty list leaves the method before frmView is touched.
                    Exit Sub
                End If
            End If


            ' The viewer is shown without a dialog, and only when it is hidden, so an open viewer
            ' is reused and Activate then brings it to the front.
            If frmView.Visible = False Then
                frmView.Show()
            End If
            ' The path is built from sub-item 7 followed directly by the item text, with no
            ' separator added between them, so column 7 must hold the folder ending in a
            ' separator.
            frmView.Activate()

            ' ouvrir la fenetre de visualisation de l'image selectioner dans la liste.
            frmView.ShowImage(ListView_Image.FocusedItem.SubItems(7).Text & ListView_Image.FocusedItem.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_View_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the generated gallery file in Internet Explorer. Two files are checked in the
    ''' destination folder: "xml_gallery.xml", which must exist, and then "&lt;gallery
    ''' name&gt;.xml". TextBox_RepDest.Text is joined directly to the file names, so it must end
    ''' with a separator for these checks to find the files.
    ''' </summary>
    Public Sub Button_ViewGallery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ViewGallery.Click
        '#############################################################################
        ' Table de transition :  Button_ViewGallery 
        '#############################################################################

        ' Visualiser la galleries des images generée en xml.
#Region " Declarations "
        Dim sMsg As String
#End Region
        Try

            ' si le fichier xml_gallery.xml n'est pas présent dans le Destination on affiche un message a l'attention de l'utilisateur 
            If Not System.IO.File.Exists(TextBox_RepDest.Text & "xml_gallery.xml") Then
                sMsg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#11")
                If sMsg = "" Then
                    sMsg = "Le fichier source " & TextBox_RepDest.Text & "xml_gallery.xml n'est pas présent dans le répertoire source! L'exécution du fichier XML ne sera pas passible!"
                Else
                    ' The translated message comes in two parts, "MsbBox#11" and "MsbBox#12", with
                    ' the missing file's path placed between them.
                    sMsg = sMsg & " " & TextBox_RepDest.Text & "xml_gallery.xml " & cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#12")
                End If
                MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The gallery file is passed as the argument to iexplore.exe, so that browser has to
            ' be installed for the file to open.
            If System.IO.File.Exists(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml") Then
                ' si le fichier de la galerie existe alors on l'ouvre.
                System.Diagnostics.Process.Start("iexplore.exe", (TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml").Replace("\", IO.Path.DirectorySeparatorChar))
            Else
                ' This message is also split in two parts, "MsbBox#13" and "MsbBox#14", around the
                ' expected gallery path.
                sMsg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#13")
                If sMsg = "" Then
                    sMsg = "Le fichier " & TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml n'a pas été généré!"
                Else
                    sMsg = sMsg & " " & TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml" & cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#14")
                End If
                MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_ViewGallery_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Applies a preset image size. Indexes 0, 1 and 2 set 640x480, 800x600 and 1024x768, switch on
    ''' height mode and lock both size boxes. Index 3 is the custom size: only the box that matches
    ''' the chosen radio button can be edited. Any other index, including -1, changes nothing.
    ''' </summary>
    Private Sub ComboBox_Size_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Size.SelectedIndexChanged
        '#############################################################################
        '   Choix de la dimantion des minaitures 
        '#############################################################################
        Try
            If ComboBox_Size.SelectedIndex = 0 Then
                TextBox_ImageSizeWidth.Text = "640"
                TextBox_ImageSizeHeight.Text = "480"
                RadioButton_GetHeight.Checked = True
                TextBox_ImageSizeWidth.Enabled = False
                TextBox_ImageSizeHeight.Enabled = False

            ElseIf ComboBox_Size.SelectedIndex = 1 Then
                RadioButton_GetHeight.Checked = True
                TextBox_ImageSizeWidth.Text = "800"
                TextBox_ImageSizeHeight.Text = "600"
                TextBox_ImageSizeWidth.Enabled = False
                TextBox_ImageSizeHeight.Enabled = False

            ElseIf ComboBox_Size.SelectedIndex = 2 Then
                RadioButton_GetHeight.Checked = True
                TextBox_ImageSizeWidth.Text = "1024"
                TextBox_ImageSizeHeight.Text = "768"
                TextBox_ImageSizeWidth.Enabled = False
                TextBox_ImageSizeHeight.Enabled = False

            ElseIf ComboBox_Size.SelectedIndex = 3 Then

                ' For a custom size the enabled box follows the radio button; in width mode only
                ' the width box can be edited.
                If RadioButton_GetHeight.Checked = True Then
                    TextBox_ImageSizeHeight.Enabled = True
                    TextBox_ImageSizeWidth.Enabled = False
                Else
                    TextBox_ImageSizeWidth.Enabled = True
                    TextBox_ImageSizeHeight.Enabled = False
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (ComboBox_Size_SelectedIndexChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The layout form is modal and needs a destination folder, so a warning is shown and the
    ''' method exits when TextBox_RepDest is empty.
    ''' </summary>
    Private Sub Button_Layout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Layout.Click
        Dim sMsg As String

        ' Verifier si le repertoire de destination est bien defini.
        If TextBox_RepDest.Text = "" Then
            sMsg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#15")
            If sMsg = "" Then
                sMsg = "Vous devez spécifier un répertoire destination avant de continuer!"
            End If
            MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Afficher le formulaire de personnalisation du layout.
        frmLayout.ShowDialog()
    End Sub

    Private Sub Button_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Help.Click
        Try
            ' Any language other than French opens the English manual. Both spellings, with and
            ' without the cedilla, count as French, and Option Compare Text also ignores case
            ' here.
            If V_Language <> "Francais" And V_Language <> "Français" Then
                System.Diagnostics.Process.Start("http://help.example/manual.htm")
            Else
                System.Diagnostics.Process.Start("http://help.example/manuel.htm")
            End If
        Catch ex As Exception
            ' Process.Start with an address opens the default handler, and a failure such as
            ' having no browser is shown as an error message.
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Help_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The about box is shown without a dialog, so the main form stays usable while it is open.
    ''' </summary>
    Private Sub Button_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_About.Click

        ' A propos 
        frmAbout.Show()

    End Sub
#End Region


#Region " Private functions "

    ''' <summary>
    ''' Returns True only when every check passes. The checks run in a fixed order: the list has
    ''' images, a title is set, a destination is set, the destination folder exists, a gallery name
    ''' is set, and the sizes are filled in. The first check that fails shows its message, moves
    ''' focus to the field concerned and returns False.
    ''' </summary>
    Private Overloads Function Validation() As Boolean
        '#############################################################################
        ' Validation
        '#############################################################################
        Dim sMsg As String


        Try
            ' Setting the result to False first means that every Exit Function below, and the
            ' error handler, returns False.
            Validation = False

            ' Verifier si la liste contient les images, et que l'utilisateur ne l'a pas oublié!
            If ListView_Image.Items.Count = 0 Then
                sMsg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#16")
                If sMsg = "" Then
                    sMsg = "Vous devez importer les images avant de lancer la génération!"
                End If
                MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Button_LoadImage.Focus()
                Exit Function
            End If

            ' Verifier si le titre a ete defini.
            If TextBox_Titre.Text = "" Then
                sMsg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#17")
                If sMsg = "" Then
                    sMsg = "Vous devez indiquer un titre!"
                End If
                MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TextBox_Titre.Focus()
                Exit Function
            End If

            ' Verifier si le repertoire de destination est bien defini.
            If TextBox_RepDest.Text = "" Then
                sMsg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#18")
                If sMsg = "" Then
                    sMsg = "Vous devez indiquer un répertoire de destination!"
                End If
                MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TextBox_RepDest.Focus()
                Exit Function
            End If

            ' Verifier si le repertoire de destination existe.
            If Not System.IO.Directory.Exists(TextBox_RepDest.Text) Then
                sMsg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#19")
                If sMsg = "" Then
                    sMsg = "Le répertoire de destination n'est pas valide!"
                End If
                MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TextBox_RepDest.Focus()
                Exit Function
            End If

            ' Verifier si le nom de galerie a ete defini.
            If TextBox_GalleryName.Text = "" Then
                sMsg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#20")
                If sMsg = "" Then
                    sMsg = "Vous devez indiquer un nom de galerie!"
                End If
                MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TextBox_GalleryName.Focus()
                Exit Function
            End If

            ' Verifier si les dimensions reservées aux images ont été bien spécifiées. The height
            ' box is used in height mode, and for portrait pictures when their size is detected.
            If TextBox_ImageSizeWidth.Text = "" Or (TextBox_ImageSizeHeight.Text = "" And (RadioButton_GetHeight.Checked Or CheckBox_DetectPictureSize.Checked)) Then
                ' The width box is always required. The height box is required only in height mode
                ' or when picture-size detection is on, so in width mode with detection off an
                ' empty height still passes.
                sMsg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#21")
                If sMsg = "" Then
                    sMsg = "Vous devez indiquer les dimensions!"""
                End If
                MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TextBox_ImageSizeWidth.Focus()
                Exit Function
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Validation)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' An unexpected error counts as a failed validation, because the result was set to
            ' False at the start.
            Exit Function
        End Try

        ' The result becomes True only when no check has exited early.
        Validation = True
    End Function

    ''' <summary>
    ''' DisbledButton(True) disables the list and the editing, loading, saving, run and browse
    ''' buttons, and DisbledButton(False) enables them again. Button_Stop is not in this set, so it
    ''' stays usable during a long run.
    ''' </summary>
    Private Sub DisbledButton(ByVal bValue As Boolean)


        ' With On Error Resume Next, a failing assignment does not stop the rest of the controls
        ' from being toggled.
        On Error Resume Next

        Me.ListView_Image.Enabled = Not (bValue)

        Me.Button_LoadImage.Enabled = Not (bValue)


        Me.Button_LoadSelectedImages.Enabled = Not (bValue)

        Me.Button_Remove.Enabled = Not (bValue)

        Me.Button_RAZ.Enabled = Not (bValue)

        Me.Button_Up.Enabled = Not (bValue)


        Me.Button_Dwn.Enabled = Not (bValue)

        Me.Button_SetDate.Enabled = Not (bValue)

        Me.Button_Edit.Enabled = Not (bValue)

        Me.Button_OpenList.Enabled = Not (bValue)


        Me.Button_SaveListe.Enabled = Not (bValue)

        Me.Button_Run.Enabled = Not (bValue)


        Me.Button_BrowseSource.Enabled = Not (bValue)

        Me.Button_BrowseDest.Enabled = Not (bValue)
    End Sub
#End Region

#Region " I/O Fonctions "

    ' this functino is taking the properties of the current file from the ini file in input..
    Private Sub GetIniFileInfos(ByVal sIniPath As String, ByVal sender As Object, ByVal e As EventArgs)
        ' Fills the form from an INI file: the language from section "Setting", and the title,
        ' folders, gallery name, flags and sizes from "Config". A flag counts as checked only when
        ' its value is exactly "1". The caller's sender and e are passed on to the size
        ' TextChanged handlers at the end.
        Dim sValue As String

        Try

            ' traduction de l'interface
            modGeneral.V_Language = modGeneral.cInifile.GetKeyName(sIniPath, "Setting", "Language")

            ' titre 
            Me.TextBox_Titre.Text = modGeneral.cInifile.GetKeyName(sIniPath, "Config", "Title")

            '  Source 
            Me.TextBox_RepSource.Text = modGeneral.cInifile.GetKeyName(sIniPath, "Config", "DirectorySource")

            '  Destination 
            Me.TextBox_RepDest.Text = modGeneral.cInifile.GetKeyName(sIniPath, "Config", "DirectoryDest")

            ' NOM de la GALERIE.
            Me.TextBox_GalleryName.Text = modGeneral.cInifile.GetKeyName(sIniPath, "Config", "GalleryName")

            ' AddSources 
            ' Si le repertoire source existe on copie les images originales
            Dim bAddSources As String = modGeneral.cInifile.GetKeyName(sIniPath, "Config", "AddSources")
            ' Any value other than "1", including an empty or missing one, leaves the box
            ' unchecked.
            If bAddSources = "1" Then
                Me.CheckBox_AddSources.Checked = True
            Else
                Me.CheckBox_AddSources.Checked = False
            End If

            ' TAILLE VIGNETTE: Combox
            ' Taille des images generées.
            Dim sImageSizeIndex As String = modGeneral.cInifile.GetKeyName(sIniPath, "Config", "ImageSizeIndex")
            ' Setting SelectedIndex can raise ComboBox_Size_SelectedIndexChanged, which may apply
            ' a preset. An empty or non-numeric value makes CType throw, and the catch then skips
            ' every setting read after this point.
            Me.ComboBox_Size.SelectedIndex = CType(sImageSizeIndex, Integer)


            ' Set date of the source file..
            Dim bSetDateEqualSource As String = modGeneral.cInifile.GetKeyName(sIniPath, "Config", "SetDateSource")
            If bSetDateEqualSource = "1" Then
                Me.CheckBox_SetDateSource.Checked = True
            Else
                Me.CheckBox_SetDateSource.Checked = False
            End If

            ' imageSize.
            ' Taille des images Height/Width.
            Dim bSetHeight As String = modGeneral.cInifile.GetKeyName(sIniPath, "Config", "SizeSet")
            ' SizeSet is read after the preset index, so its radio choice replaces the height mode
            ' that a preset may have set. "h" and "H" both mean height mode; any other value,
            ' including empty, means width mode.
            If bSetHeight.ToUpper = "H" Then
                Me.RadioButton_GetHeight.Checked = True
                Me.TextBox_ImageSizeHeight.Text = modGeneral.cInifile.GetKeyName(sIniPath, "Config", "ImageSize")
            Else
                Me.RadioButton_GetWidth.Checked = True
                ' The single ImageSize value goes only into the box for the chosen mode, and the
                ' other box keeps its current text.
                Me.TextBox_ImageSizeWidth.Text = modGeneral.cInifile.GetKeyName(sIniPath, "Config", "ImageSize")
            End If

            ' Detection des dimentions Width et height a la ration des images. 
            sValue = modGeneral.cInifile.GetKeyName(sIniPath, "Config", "SetVSize")
            If sValue = "1" Then
                Me.CheckBox_DetectPictureSize.Checked = True
            Else
                Me.CheckBox_DetectPictureSize.Checked = False
            End If


            ' The TextChanged handlers are called directly so that their logic runs on the loaded
            ' values even when a text did not change.
            Call Me.TextBox_ImageSizeWidth_TextChanged(sender, e)
            Call Me.TextBox_ImageSizeHeight_TextChanged(sender, e)

            ' Without a "SourcesFiles" folder next to the application, the AddSources option is
            ' unchecked and hidden, overriding the value read from the file.
            If Not (System.IO.Directory.Exists(AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles")) Then
                ' redefinir la valeur par default sur "False". 
                CheckBox_AddSources.Checked = False
                CheckBox_AddSources.Visible = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (GetIniFileInfos)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

End Class
