' Batch-edits the title, description, date and location of the images listed in
' frmMain.ListView_Image, in one of two modes chosen by the radio buttons. In list mode,
' SetInfosListExpImg fills the four combo boxes with fixed actions, then EXIF, IPTC and GPS tag
' entries previewed from the focused image, and SetListImages applies the chosen actions to
' columns 1, 2, 3 and 7 of each row. In metadata mode, SetInfosListExpMeta lists target EXIF tags,
' and SetMetaTags writes those same columns into each image file and rewrites the file. The
' positions of the fixed entries are tested by index throughout the file. The flags bStop and
' bExit coordinate a running batch with the clicks that Application.DoEvents lets through, and
' Option Compare Text makes the = and <> string tests and Select Case here ignore case.
Option Compare Text

Class frmUpdateBatch
    ''' <summary>
    ''' Names the combo box whose "  -&gt; value" preview Timer_SetTag_Tick must strip: "Titre",
    ''' "Desc", "Date" or "Location". The SelectedIndexChanged handlers set it just before they
    ''' start the timer.
    ''' </summary>
    Private sSetComboBoxTag As String = "" 'Chaine contenant la valeur duTAG du ComboBox à updater
    ''' <summary>
    ''' Raised by Button_Stop and checked once per row by SetMetaTags and SetListImages; each run
    ''' resets it to False before its loop, so a stop press only ends the run in progress.
    ''' </summary>
    Private bStop As Boolean = False 'Si on click sur le bouton Stop
    ''' <summary>
    ''' True while a batch run is active; the radio Click handlers return at once while it is set,
    ''' so a click handled by a DoEvents call mid-run does not rebuild the combo lists the loop is
    ''' reading. Both runs reset it in their Finally blocks.
    ''' </summary>
    Private bExit As Boolean = False 'Si on sort du Radio.Click ou ComboBox

    'Load des infos pour la page d'exif
    Private Sub frmUpdateBatch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Ajuster la langue
        modGeneral.Language(Me)
        'Ajuster le background
        Me.BackgroundImage = modGeneral.BG_Image

        'Ajuster les données
        SetInfosListExpImg()

    End Sub

    ''' <summary>
    ''' Fills the combo boxes for list mode. The first entries of each box are fixed actions whose
    ''' positions other methods test by index: 0 keeps the value and 1 clears it. Title and
    ''' Description then have 2 for the file name and 3 for a typing prompt; Date has 2 for the file
    ''' date, 3 for the file date and time and 4 for a prompt; Location has 2 for a prompt. Tag
    ''' entries follow, each showing the focused image's current value.
    ''' </summary>
    Private Sub SetInfosListExpImg()
        'Définir les éléments et charger la liste à partir du premier items exploré
        Try
            '##################################################################
            'PARTIE STATIQUE (dans toutes les images)
            '##################################################################
            'Supprimer les éléments dans la liste
            ComboBox_Titre.Items.Clear()
            ComboBox_Desc.Items.Clear()
            ComboBox_Date.Items.Clear()
            ComboBox_Location.Items.Clear()

            ' Text is blanked separately from Items so that no earlier choice or typed value
            ' carries over into the rebuilt lists.
            ComboBox_Titre.Text = ""
            ComboBox_Desc.Text = ""
            ComboBox_Date.Text = ""
            ComboBox_Location.Text = ""


            'Liste de valeur static
            Dim sNo As String
            ' Each label is looked up in the translation file for V_Language under its key, with a
            ' French fallback when the lookup returns an empty string.
            sNo = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#27")
            If sNo = "" Then sNo = "Ne pas mettre à jour"

            Dim sDel As String
            sDel = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#28")
            If sDel = "" Then sDel = "Effacer les valeurs"

            Dim sFile As String
            sFile = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#29")
            If sFile = "" Then sFile = "Importer le nom du fichier"

            Dim sMetaTags As String
            sMetaTags = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#30")
            If sMetaTags = "" Then sMetaTags = "Importer un MetaData"

            Dim sTitre As String
            sTitre = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#31")
            If sTitre = "" Then sTitre = "Taper le titre"

            Dim sDesc As String
            sDesc = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#32")
            If sDesc = "" Then sDesc = "Taper le description"

            Dim sDate As String
            sDate = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#33")
            If sDate = "" Then sDate = "Taper le date"

            Dim sLocation As String
            sLocation = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#34")
            If sLocation = "" Then sLocation = "Taper les coordonnées (Latitude,Longitude)"

            Dim sImportFileDat As String
            sImportFileDat = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#35")
            If sImportFileDat = "" Then sImportFileDat = "Importer la date du fichier"
            Dim sImportFileDatTime As String
            sImportFileDatTime = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#36")
            If sImportFileDatTime = "" Then sImportFileDatTime = "Importer la date et heure du fichier"

            '####################
            'Titre
            '####################
            ComboBox_Titre.Items.Add(sNo)
            ' The order of these adds fixes the indexes: 0 = sNo, 1 = sDel, 2 = sFile, 3 = sTitre,
            ' which is what SetListImages and ComboBox_Titre_SelectedIndexChanged test.
            ComboBox_Titre.Items.Add(sDel)
            ComboBox_Titre.Items.Add(sFile)
            ComboBox_Titre.Items.Add(sTitre)

            '####################
            'Description
            '####################
            ComboBox_Desc.Items.Add(sNo)
            ' Same order as Title, so the Description prompt is also at index 3 and the tag
            ' entries start at 4.
            ComboBox_Desc.Items.Add(sDel)
            ComboBox_Desc.Items.Add(sFile)
            ComboBox_Desc.Items.Add(sDesc)

            '####################
            'Date
            '####################
            ComboBox_Date.Items.Add(sNo)
            ' Date has one more fixed entry than Title, so its prompt sDate lands at index 4 and
            ' its tag entries start at 5, which is why ComboBox_Date_SelectedIndexChanged tests 4.
            ComboBox_Date.Items.Add(sDel)
            ComboBox_Date.Items.Add(sImportFileDat)
            ComboBox_Date.Items.Add(sImportFileDatTime)
            ComboBox_Date.Items.Add(sDate)

            '####################
            'Location
            '####################
            ComboBox_Location.Items.Add(sNo)
            ' Location has only three fixed entries: its prompt sits at index 2 and its single tag
            ' entry at 3.
            ComboBox_Location.Items.Add(sDel)
            ComboBox_Location.Items.Add(sLocation)

            '####################
            'PARTIE DYNAMIQUE (Dans l'item courant)
            '####################
            'Chercher les METATAGs dans l'item courant
            With frmMain.ListView_Image
                ' The preview reads the focused row of the main list. Column 8 is joined to the
                ' file name with no separator added, so it must already end with one. With no
                ' focused row, FocusedItem is Nothing and the Catch below reports the error.
                Dim sFileToConvert As String
                sFileToConvert = .FocusedItem.SubItems(8).Text & .FocusedItem.Text

                'Lancer la lecture des exifs tag
                cMetaEXIF.ReadEXIF(sFileToConvert)
                ' ReadEXIF and ReadIPTC must run before the GetMetaTagValue calls below, because
                ' those calls take no file path and work from what these reads loaded.
                cMetaIPTC.ReadIPTC(sFileToConvert)

                ' Varaibles de descriptions des TAGs
                Dim TagValue_Out As String = ""
                Dim TagName_Out As String = ""
                Dim sDateTag As String = ""

                '##################################################################
                'EXIF TAGS
                '##################################################################
                Dim EXIFTagName() As String
                ' IDs and names are paired by position, so both arrays must keep the same length
                ' and order; the loop bound comes from the ID array alone.
                Dim EXIFTagID() As Integer = New Integer() {270, 269, 33432, 315, 271, 272, 305, 40091, 40092, 40093, 40095, 40094, 306, 36867}
                EXIFTagName = New String() {"[EXIF:Description]", "[EXIF:DocumentName]", "[EXIF:Copyright]", "[EXIF:Artist]", "[EXIF:Make]", "[EXIF:Model]", "[EXIF:Software]", "[EXIF:Title]", "[EXIF:Comment]", "[EXIF:Author]", "[EXIF:Subject]", "[EXIF:Keywords]", "[EXIF:ModifyDate]", "[EXIF:DateTimeOriginal]"}

                For i As Integer = 0 To EXIFTagID.GetUpperBound(0)
                    ' The outputs are reset before each call, so a tag missing from the image
                    ' shows as a bare name rather than the previous tag's value.
                    TagValue_Out = ""
                    TagName_Out = ""

                    modGeneral.GetMetaTagValue(EXIFTagID(i), TagValue_Out, TagName_Out, "EXIF")

                    ' Each entry is the bracketed name, plus two spaces, an arrow and the value
                    ' when there is one, e.g. "[EXIF:Title]  -> Sunset". The "-> " marker is what
                    ' the LostFocus handlers and Timer_SetTag_Tick look for when they cut the
                    ' preview off again.
                    ComboBox_Titre.Items.Add(EXIFTagName(i) & modGeneral.vbIIf(TagValue_Out <> "", "  -> " & TagValue_Out, ""))
                    ComboBox_Desc.Items.Add(EXIFTagName(i) & modGeneral.vbIIf(TagValue_Out <> "", "  -> " & TagValue_Out, ""))
                Next

                '##################################################################
                'IPTC TAGS
                '##################################################################
                Dim IPTCTagID() As Integer = New Integer() {122, 80, 85, 120, 15, 90, 116, 101, 110, 105, 5, 95, 115, 55}
                ' IPTC IDs and names are paired by position as for EXIF; these entries go only to
                ' the Title and Description boxes.
                Dim IPTCTagName() As String
                IPTCTagName = New String() {"[IPTC:Writer-Editor]", "[IPTC:By-line]", "[IPTC:By-lineTitle]", "[IPTC:Caption-Abstract]", "[IPTC:Category]", "[IPTC:City]", "[IPTC:CopyrightNotice]", "[IPTC:Country-PrimaryLocationName]", "[IPTC:Credit]", "[IPTC:Headline]", "[IPTC:ObjectName]", "[IPTC:Province-State]", "[IPTC:Source]", "[IPTC:DateCreated]"}

                For i As Integer = 0 To IPTCTagID.GetUpperBound(0)
                    TagValue_Out = ""
                    TagName_Out = ""

                    modGeneral.GetMetaTagValue(IPTCTagID(i), TagValue_Out, TagName_Out, "IPTC")

                    ComboBox_Titre.Items.Add(IPTCTagName(i) & modGeneral.vbIIf(TagValue_Out <> "", "  -> " & TagValue_Out, ""))
                    ComboBox_Desc.Items.Add(IPTCTagName(i) & modGeneral.vbIIf(TagValue_Out <> "", "  -> " & TagValue_Out, ""))
                Next

                '####################
                'Date
                '####################
                Dim TagDateID() As Integer = New Integer() {306, 36867, 55}
                ' Only these three date tags go into the Date box; 306 and 36867 repeat the last
                ' two EXIF IDs above.
                Dim TagDateName() As String
                TagDateName = New String() {"[EXIF:ModifyDate]", "[EXIF:DateTimeOriginal]", "[IPTC:DateCreated]"}

                For i As Integer = 0 To TagDateID.GetUpperBound(0)
                    TagValue_Out = ""
                    TagName_Out = ""
                    sDateTag = ""
                    modGeneral.GetMetaTagValue(TagDateID(i), TagValue_Out, TagName_Out, sDateTag)

                    ComboBox_Date.Items.Add(TagDateName(i) & modGeneral.vbIIf(TagValue_Out <> "", "  -> " & TagValue_Out, ""))
                Next

                '####################
                'Location
                '####################
                ComboBox_Location.Items.Add("[GPS:Location]" & modGeneral.vbIIf(V_MetaDataGPS.LocationValue <> "", "  -> " & V_MetaDataGPS.LocationValue, ""))

            End With

        Catch ex As Exception
            ' Any failure while building the lists, such as a missing focused row or a failed
            ' read, is shown with the method name appended. The entries already added are kept.
            MessageBox.Show(ex.Message & Environment.NewLine & " (SetInfosListExpImg)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the combo boxes for metadata mode with target tag names only, without fixed actions or
    ''' previews. SetMetaTags uses each box's SelectedIndex to pick a tag ID from arrays in the same
    ''' order. So the twelve Title and Description names must line up with the first twelve IDs of
    ''' its TagID, and the two date names with its TagDateID.
    ''' </summary>
    Private Sub SetInfosListExpMeta()
        'Définir les éléments de la liste pour la mise à jour des metatags
        Try
            '##################################################################
            'PARTIE STATIQUE (dans toutes les images)
            '##################################################################
            'Supprimer les éléments dans la liste
            ComboBox_Titre.Items.Clear()
            ' Both Items and Text are cleared, as in SetInfosListExpImg, so no list-mode entry or
            ' preview remains.
            ComboBox_Desc.Items.Clear()
            ComboBox_Date.Items.Clear()
            ComboBox_Location.Items.Clear()

            ComboBox_Titre.Text = ""
            ComboBox_Desc.Text = ""
            ComboBox_Date.Text = ""
            ComboBox_Location.Text = ""

            Dim TagNameTitre() As String = New String() {"[EXIF:Description]", "[EXIF:DocumentName]", "[EXIF:Copyright]", "[EXIF:Artist]", "[EXIF:Make]", "[EXIF:Model]", "[EXIF:Software]", "[EXIF:Title]", "[EXIF:Comment]", "[EXIF:Author]", "[EXIF:Subject]", "[EXIF:Keywords]"}

            For iTag As Integer = 0 To TagNameTitre.GetUpperBound(0)
                ' Title and Description receive the same names, so either box can target any of
                ' the twelve tags.
                ComboBox_Titre.Items.Add(TagNameTitre(iTag))
                ComboBox_Desc.Items.Add(TagNameTitre(iTag))
            Next

            '####################
            'Date
            '####################
            Dim TagNameDate() As String = New String() {"[EXIF:ModifyDate]", "[EXIF:DateTimeOriginal]"}

            For iTag As Integer = 0 To TagNameDate.GetUpperBound(0)
                ComboBox_Date.Items.Add(TagNameDate(iTag))
            Next

            '####################
            'Location
            '####################
            ComboBox_Location.Items.Add("[GPS:Location]")

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (SetInfosListExpMeta)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the mode: list mode only edits the rows of the main list, while metadata mode
    ''' writes the rows' current values into the files.
    ''' </summary>
    Private Sub Button_Set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Set.Click
        'Sauvegarder les infos dans la liste des items sélectionnés
        If RadioButton_MajImg.Checked Then
            SetListImages()
        Else
            SetMetaTags()
        End If
    End Sub

    ''' <summary>
    ''' Writes columns 1, 2, 3 and 7 of each processed row into its image file as the EXIF tags
    ''' chosen in the four boxes, then replaces the file with the re-saved bitmap. A box at -1 or an
    ''' empty cell leaves that tag untouched.
    ''' </summary>
    Private Sub SetMetaTags()
        'Sauvegarder les infos dans la metatags EXIF
        bExit = True
        ' Declared outside the Try so that the Finally block can dispose a bitmap left open by an
        ' exception partway through a file.
        Dim bCalcItem As Drawing.Bitmap = Nothing

        Dim sLonDir As String = ""

        Try
            With frmMain.ListView_Image

                Try
                    ' Controls that could start another run or switch mode are disabled and the
                    ' Stop button is shown; DoEvents lets these changes paint before the loop
                    ' starts.
                    Button_Set.Enabled = False
                    Button_Exit.Enabled = False
                    RadioButton_MajImg.Enabled = False
                    RadioButton_MajMeta.Enabled = False
                    Button_Stop.Visible = True
                    Application.DoEvents()

                    bStop = False

                    ' This bar counts rows from 1, so Maximum is the row count and Value is set to
                    ' idx1 + 1 inside the loop.
                    ProgressBar1.Maximum = .Items.Count
                    ProgressBar1.Value = 0


                    '##################################################################
                    ' Récuperation des tag Date
                    '##################################################################
                    Dim TagDateID() As Integer = New Integer() {306, 36867}
                    '##################################################################
                    ' Valeurs exif tag ID
                    '##################################################################
                    Dim TagID() As Integer = New Integer() {270, 269, 33432, 315, 271, 272, 305, 40091, 40092, 40093, 40095, 40094, 306, 36867}


                    ' TagID is indexed by the SelectedIndex of ComboBox_Titre and ComboBox_Desc,
                    ' and TagDateID by that of ComboBox_Date, following the order
                    ' SetInfosListExpMeta gave the entries. For example, choosing "[EXIF:Title]"
                    ' gives index 7 and therefore ID 40091.
                    For idx1 As Integer = 0 To .Items.Count - 1

                        'Sortir si stop est true
                        If bStop Then Exit For

                        'Progress
                        ProgressBar1.Value = idx1 + 1
                        ' DoEvents on each row lets a Stop click set bStop before the next
                        ' iteration checks it.
                        Application.DoEvents()

                        'Modifier que les items sélectionnés
                        If Not CheckBox_Selected.Checked Or .Items(idx1).Selected Then

                            'Chemin du fichier
                            Dim sFileToChange As String
                            ' A row is processed when CheckBox_Selected is off or the row is
                            ' selected; the path is folder column 8 joined to the file name.
                            sFileToChange = .Items(idx1).SubItems(8).Text & .Items(idx1).Text

                            'Lire l'image (Bitmap)
                            bCalcItem = New Drawing.Bitmap(sFileToChange)

                            '####################
                            'Titre
                            '####################
                            If ComboBox_Titre.SelectedIndex <> -1 And .Items(idx1).SubItems(1).Text <> "" Then
                                ' Title and Description write whatever text the row holds. Both
                                ' boxes index the same TagID array, so both can target the same
                                ' tag.
                                cMetaEXIF.SetMetaTagEXIF(TagID(ComboBox_Titre.SelectedIndex), .Items(idx1).SubItems(1).Text, bCalcItem)
                            End If

                            '####################
                            'Description
                            '####################
                            If ComboBox_Desc.SelectedIndex <> -1 And .Items(idx1).SubItems(2).Text <> "" Then
                                cMetaEXIF.SetMetaTagEXIF(TagID(ComboBox_Desc.SelectedIndex), .Items(idx1).SubItems(2).Text, bCalcItem)
                            End If

                            '####################
                            'Date
                            '####################
                            If ComboBox_Date.SelectedIndex <> -1 And .Items(idx1).SubItems(3).Text <> "" Then
                                ' Date uses TagDateID, which has only the two entries listed in
                                ' metadata mode.
                                cMetaEXIF.SetMetaTagEXIF(TagDateID(ComboBox_Date.SelectedIndex), .Items(idx1).SubItems(3).Text, bCalcItem)
                            End If

                            '####################
                            'Location
                            '####################
                            If ComboBox_Location.SelectedIndex <> -1 And .Items(idx1).SubItems(7).Text <> "" Then
                                'LocationValue
                                Dim sCord As String = .Items(idx1).SubItems(7).Text
                                ' Column 7 is expected as "latitude,longitude". The GPS tags are
                                ' written only when the split yields exactly two parts; anything
                                ' else skips them.
                                Dim sSplitCordTmp As String() = sCord.Split(","c)

                                'Trouver la latitude et longitude N/S/E/W
                                If sSplitCordTmp.GetUpperBound(0) = 1 Then
                                    ' The hemisphere references come from the leading sign:
                                    ' "45.5,-73.6" gives N for latitude and W for longitude. Each
                                    ' part is passed to SetMetaTagEXIF as it stands, sign
                                    ' included.
                                    If vbLeft(sSplitCordTmp(0), 1) = "-" Then
                                        sLonDir = "S"
                                    Else
                                        sLonDir = "N"
                                    End If
                                    cMetaEXIF.SetMetaTagEXIF(1, sLonDir, bCalcItem)   'GPSLatitudeRef
                                    cMetaEXIF.SetMetaTagEXIF(2, sSplitCordTmp(0), bCalcItem)   'GPSLatitude

                                    If vbLeft(sSplitCordTmp(1), 1) = "-" Then
                                        sLonDir = "W"
                                    Else
                                        sLonDir = "E"
                                    End If
                                    cMetaEXIF.SetMetaTagEXIF(3, sLonDir, bCalcItem)   'GPSLongitudeRef
                                    cMetaEXIF.SetMetaTagEXIF(4, sSplitCordTmp(1), bCalcItem)   'GPSLongitude

                                End If

                            End If

                            Application.DoEvents()

                            'Sauvegarder le fichier
                            bCalcItem.Save(sFileToChange & ".tmp")
                            ' The bitmap is disposed before the original is touched, because a
                            ' Bitmap built from a file keeps that file open, and the delete below
                            ' would fail while it is alive.
                            bCalcItem.Dispose()

                            Application.DoEvents()

                            ' The original is replaced in three steps: delete it, copy the .tmp to
                            ' the original name, delete the .tmp. A failure between the delete and
                            ' the copy leaves only the .tmp on disk, and the Catch then ends the
                            ' whole run.
                            System.IO.File.Delete(sFileToChange)
                            Application.DoEvents()
                            System.IO.File.Copy(sFileToChange & ".tmp", sFileToChange)
                            Application.DoEvents()
                            System.IO.File.Delete(sFileToChange & ".tmp")

                        End If

                        Application.DoEvents()
                    Next

                    'Mettre à jour la fenetre metatags
                    If frmMetaTags.Visible And frmMetaTags.TextBox_File.Text <> "" Then
                        ' If the metadata window is open on a file, it is re-read so that it shows
                        ' the rewritten tags.
                        frmMetaTags.ReadMetaTags(frmMetaTags.TextBox_File.Text)
                    End If

                Catch ex As Exception
                    ' An exception on any file stops the loop at that file, and the rows after it
                    ' are not processed.
                    MessageBox.Show(ex.Message & Environment.NewLine & " (SetMetaTags)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End With
        Finally
            ' Runs after the normal end and after errors alike: it disposes a bitmap still held,
            ' then restores the controls and clears bExit.
            If bCalcItem IsNot Nothing Then bCalcItem.Dispose()
            Button_Set.Enabled = True
            Button_Exit.Enabled = True
            RadioButton_MajImg.Enabled = True
            RadioButton_MajMeta.Enabled = True
            Button_Stop.Visible = False
            bExit = False
        End Try

    End Sub

    ''' <summary>
    ''' Updates columns 1, 2, 3 and 7 of each processed row in the main list from the four boxes,
    ''' without touching the files. For each box the order of tests decides the action: a bracketed
    ''' tag entry reads that tag from the row's file; otherwise come the clear entry, then the
    ''' file-name or file-date entries, then an "old==new" text replace; anything else is written as
    ''' a constant.
    ''' </summary>
    Private Sub SetListImages()
        'Sauvegarder les infos dans la liste des items sélectionnés
        Try
            ' bExit is set first so that radio clicks during the run are ignored; Finally clears
            ' it again, including after the character check exits.
            bExit = True
            Button_Set.Enabled = False
            Button_Exit.Enabled = False
            RadioButton_MajImg.Enabled = False
            RadioButton_MajMeta.Enabled = False
            Button_Stop.Visible = True
            Application.DoEvents()

            bStop = False

            '####################
            'Vérifier si on match pas un TAG ()
            '####################
            If vbInStr(1, ComboBox_Titre.Text, ">") > 0 Or vbInStr(1, ComboBox_Desc.Text, ">") > 0 Or vbInStr(1, ComboBox_Date.Text, ">") > 0 Or vbInStr(1, ComboBox_Titre.Text, "<") > 0 Or vbInStr(1, ComboBox_Desc.Text, "<") > 0 Or vbInStr(1, ComboBox_Date.Text, "<") > 0 Then
                ' Title, Description and Date may not contain < or >, which also catches a tag
                ' entry whose "  -> value" preview has not yet been stripped. Location is not
                ' checked. Exit Sub still runs the Finally, which re-enables the controls.
                Dim sGetString As String
                sGetString = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#34")
                If sGetString = "" Then sGetString = "Vous avez utilisé un caractère non permis!"
                MessageBox.Show(sGetString & " (<, >)", V_Warning & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            With frmMain.ListView_Image

                Dim sFileToChange As String

                Dim sSplitTagTxt() As String
                Dim sExifTag As String
                Dim sExifTagVal As String

                ' Here the bar counts from 0, so Maximum is the last index and Value is set to i.
                ProgressBar1.Maximum = .Items.Count - 1
                ProgressBar1.Value = 0

                For i As Integer = 0 To .Items.Count - 1

                    ' Each field below changes only when its box is not at index 0 and has text,
                    ' and one of these holds: CheckBox_Force is on, the cell is empty, or the box
                    ' is at index 1 (clear). Without Force, existing values are kept and only
                    ' blanks are filled.
                    Application.DoEvents()

                    'Sortir si stop est true
                    If bStop Then Exit For

                    'Progress
                    ProgressBar1.Value = i


                    'Modifier que les items sélectionnés
                    If Not CheckBox_Selected.Checked Or .Items(i).Selected Then

                        'Info de l'image avec ou non la description (Title)
                        sFileToChange = .Items(i).SubItems(8).Text & .Items(i).Text


                        '####################
                        'Initialiser les get correctements selon les normes EXIF ou IPTC
                        '####################
                        If vbLeft(ComboBox_Titre.Text, 1) = "[" Or vbLeft(ComboBox_Desc.Text, 1) = "[" Or vbLeft(ComboBox_Date.Text, 1) = "[" Or vbLeft(ComboBox_Location.Text, 1) = "[" Then
                            'Lancer la lecture des exifs tag
                            cMetaEXIF.ReadEXIF(sFileToChange)
                            ' The row's file is read only when some box holds a tag entry, since
                            ' only the tag branches need it; GetMetaTagValue is given no path and
                            ' works from what these reads loaded. The Location tag branch copies
                            ' V_MetaDataGPS.LocationValue instead, as the preview list does.
                            cMetaIPTC.ReadIPTC(sFileToChange)
                        End If


                        '####################
                        'Titre
                        '####################
                        If (CheckBox_Force.Checked Or .Items(i).SubItems(1).Text = "" Or ComboBox_Titre.SelectedIndex = 1) And ComboBox_Titre.Text <> "" And ComboBox_Titre.SelectedIndex <> 0 Then
                            'Obtenir la valeur Métatag
                            If vbLeft(ComboBox_Titre.Text, 1) = "[" And vbRight(ComboBox_Titre.Text, 1) = "]" Then

                                'Initialiser variable
                                sExifTag = vbMid(ComboBox_Titre.Text, 2, ComboBox_Titre.Text.Length - 2)

                                'Diviser le tag en deux pour obtenir le groupe et son ID
                                Dim sString As String
                                ' The brackets are removed by taking the middle length-2
                                ' characters, and the rest is split at the colon, so
                                ' "[EXIF:Title]" gives group "EXIF" and name "Title". For Title,
                                ' this branch also requires the closing "]".
                                sString = sExifTag
                                sSplitTagTxt = sString.Split(":"c)

                                ' The tag is looked up by name with -1 as the ID, unlike the
                                ' preview code, which passes numeric IDs. The result replaces the
                                ' cell even when it comes back empty.
                                sExifTagVal = ""

                                'Lire le tag dans l'image
                                modGeneral.GetMetaTagValue(-1, sExifTagVal, sSplitTagTxt(1), sSplitTagTxt(0))

                                'Sauvegarder la valeur
                                .Items(i).SubItems(1).Text = sExifTagVal

                            ElseIf ComboBox_Titre.SelectedIndex = 1 Then
                                ' Index 1 clears the cell. Index 2, just below, drops the last
                                ' four characters of the file name in column 0, so "IMG_01.jpg"
                                ' gives "IMG_01".
                                .Items(i).SubItems(1).Text = ""
                            ElseIf ComboBox_Titre.SelectedIndex = 2 Then
                                'Importer le nom du fichier
                                .Items(i).SubItems(1).Text = vbLeft(.Items(i).SubItems(0).Text, .Items(i).SubItems(0).Text.Length - 4)

                                'Remplacer une chaine de caractères
                            ElseIf vbInStr(1, ComboBox_Titre.Text, "==") > 0 Then

                                ' Text of the form "old==new" replaces every occurrence of old
                                ' with new in the current cell. For "abc==xyz" the marker starts
                                ' at 4, so the left 3 characters give "abc" and the right 8 - 4 -
                                ' 1 = 3 give "xyz". The LostFocus handler turns CheckBox_Force on
                                ' for such text; otherwise only empty cells, which hold nothing to
                                ' replace, would pass the update condition.
                                Dim sString1 As String = vbLeft(ComboBox_Titre.Text, vbInStr(1, ComboBox_Titre.Text, "==") - 1)
                                Dim sString2 As String = vbRight(ComboBox_Titre.Text, ComboBox_Titre.Text.Length - vbInStr(1, ComboBox_Titre.Text, "==") - 1)
                                .Items(i).SubItems(1).Text = .Items(i).SubItems(1).Text.Replace(sString1, sString2)

                            Else
                                'Valeur constante
                                .Items(i).SubItems(1).Text = ComboBox_Titre.Text
                            End If
                        End If

                        '####################
                        'Description
                        '####################
                        If (CheckBox_Force.Checked Or .Items(i).SubItems(2).Text = "" Or ComboBox_Desc.SelectedIndex = 1) And ComboBox_Desc.Text <> "" And ComboBox_Desc.SelectedIndex <> 0 Then
                            'Obtenir la valeur Métatag
                            If vbLeft(ComboBox_Desc.Text, 1) = "[" Then

                                'Initialiser variable
                                sExifTag = vbMid(ComboBox_Desc.Text, 2, ComboBox_Desc.Text.Length - 2)

                                'Diviser le tag en deux pour obtenir le groupe et son ID
                                Dim sString As String
                                ' Same tag parsing as for Title, but only the opening "[" is
                                ' tested.
                                sString = sExifTag
                                sSplitTagTxt = sString.Split(":"c)

                                sExifTagVal = ""

                                'Lire le tag dans l'image
                                modGeneral.GetMetaTagValue(-1, sExifTagVal, sSplitTagTxt(1), sSplitTagTxt(0))

                                'Sauvegarder la valeur
                                .Items(i).SubItems(2).Text = sExifTagVal

                            ElseIf ComboBox_Desc.SelectedIndex = 1 Then
                                ' As for Title: index 1 clears the cell and index 2 takes the file
                                ' name without its last four characters.
                                .Items(i).SubItems(2).Text = ""
                            ElseIf ComboBox_Desc.SelectedIndex = 2 Then
                                'Importer le nom du fichier
                                .Items(i).SubItems(2).Text = vbLeft(.Items(i).SubItems(0).Text, .Items(i).SubItems(0).Text.Length - 4)

                                'Remplacer une chaine de caractères
                            ElseIf vbInStr(1, ComboBox_Desc.Text, "==") > 0 Then

                                ' Same "old==new" split and replace as for Title, applied to the
                                ' description cell.
                                Dim sString1 As String = vbLeft(ComboBox_Desc.Text, vbInStr(1, ComboBox_Desc.Text, "==") - 1)
                                Dim sString2 As String = vbRight(ComboBox_Desc.Text, ComboBox_Desc.Text.Length - vbInStr(1, ComboBox_Desc.Text, "==") - 1)

                                .Items(i).SubItems(2).Text = .Items(i).SubItems(2).Text.Replace(sString1, sString2)

                            Else
                                'Valeur constante
                                .Items(i).SubItems(2).Text = ComboBox_Desc.Text
                            End If
                        End If

                        '####################
                        'Date
                        '####################
                        If (CheckBox_Force.Checked Or .Items(i).SubItems(3).Text = "" Or ComboBox_Date.SelectedIndex = 1) And ComboBox_Date.Text <> "" And ComboBox_Date.SelectedIndex <> 0 Then
                            'Obtenir la valeur Métatag
                            If vbLeft(ComboBox_Date.Text, 1) = "[" Then

                                'Initialiser variable
                                sExifTag = vbMid(ComboBox_Date.Text, 2, ComboBox_Date.Text.Length - 2)

                                'Diviser le tag en deux pour obtenir le groupe et son ID
                                Dim sString As String
                                sString = sExifTag
                                sSplitTagTxt = sString.Split(":"c)

                                sExifTagVal = ""

                                'Lire le tag dans l'image
                                modGeneral.GetMetaTagValue(-1, sExifTagVal, sSplitTagTxt(1), sSplitTagTxt(0))

                                'Sauvegarder la valeur
                                .Items(i).SubItems(3).Text = sExifTagVal

                            ElseIf ComboBox_Date.SelectedIndex = 1 Then
                                ' Index 1 clears the cell. Index 2 parses the file date in column
                                ' 6 with CDate and keeps only its date part, in the current
                                ' culture's short date format. Index 3 copies column 6 unchanged.
                                .Items(i).SubItems(3).Text = ""
                            ElseIf ComboBox_Date.SelectedIndex = 2 Then
                                'Importer la date du fichier
                                Dim oTmpDate As Date
                                ' CDate throws when column 6 cannot be read as a date, and the
                                ' Catch then ends the run.
                                oTmpDate = CDate(.Items(i).SubItems(6).Text)
                                .Items(i).SubItems(3).Text = oTmpDate.Date.ToShortDateString
                            ElseIf ComboBox_Date.SelectedIndex = 3 Then
                                'Importer la date et heure du fichier
                                .Items(i).SubItems(3).Text = .Items(i).SubItems(6).Text

                                'Remplacer une chaine de caractères
                            ElseIf vbInStr(1, ComboBox_Date.Text, "==") > 0 Then

                                ' Same "old==new" replace, applied to the date text as plain
                                ' characters.
                                Dim sString1 As String = vbLeft(ComboBox_Date.Text, vbInStr(1, ComboBox_Date.Text, "==") - 1)
                                Dim sString2 As String = vbRight(ComboBox_Date.Text, ComboBox_Date.Text.Length - vbInStr(1, ComboBox_Date.Text, "==") - 1)

                                .Items(i).SubItems(3).Text = .Items(i).SubItems(3).Text.Replace(sString1, sString2)

                            Else
                                'Valeur constante
                                .Items(i).SubItems(3).Text = ComboBox_Date.Text
                            End If
                        End If

                        '####################
                        'Location
                        '####################
                        If (CheckBox_Force.Checked Or .Items(i).SubItems(7).Text = "" Or ComboBox_Location.SelectedIndex = 1) And ComboBox_Location.Text <> "" And ComboBox_Location.SelectedIndex <> 0 Then
                            'Obtenir la valeur Métatag
                            If vbLeft(ComboBox_Location.Text, 1) = "[" Then

                                'Sauvegarder la valeur (MetaDataGPS)
                                .Items(i).SubItems(7).Text = modGeneral.V_MetaDataGPS.LocationValue

                            ElseIf ComboBox_Location.SelectedIndex = 1 Then
                                ' Location has no file-name entry: after clear come the replace
                                ' and then a constant, which SetMetaTags later expects as
                                ' "latitude,longitude".
                                .Items(i).SubItems(7).Text = ""
                                'Remplacer une chaine de caractères
                            ElseIf vbInStr(1, ComboBox_Location.Text, "==") > 0 Then

                                Dim sString1 As String = vbLeft(ComboBox_Location.Text, vbInStr(1, ComboBox_Location.Text, "==") - 1)
                                Dim sString2 As String = vbRight(ComboBox_Location.Text, ComboBox_Location.Text.Length - vbInStr(1, ComboBox_Location.Text, "==") - 1)

                                .Items(i).SubItems(7).Text = .Items(i).SubItems(7).Text.Replace(sString1, sString2)
                            Else
                                'Valeur constante
                                .Items(i).SubItems(7).Text = ComboBox_Location.Text
                            End If
                        End If
                    End If

                Next

            End With
        Catch ex As Exception
            ' A failure on any row ends the run; rows already updated keep their new values.
            MessageBox.Show(ex.Message & Environment.NewLine & " (SetListImages)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs also after the early Exit Sub, restoring the controls and clearing bExit.
            Button_Set.Enabled = True
            Button_Exit.Enabled = True
            RadioButton_MajImg.Enabled = True
            RadioButton_MajMeta.Enabled = True
            Button_Stop.Visible = False
            bExit = False
        End Try
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When focus leaves the box, the "  -&gt; value" preview is cut off so that only the tag name
    ''' stays. In "[EXIF:Title]  -&gt; Sunset" the arrow starts at character 15, and 15 - 3 = 12
    ''' characters remain, "[EXIF:Title]"; the 3 also removes the two spaces before the arrow.
    ''' </summary>
    Private Sub ComboBox_Titre_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Titre.LostFocus
        'Remove la lecture de l'info
        If vbInStr(1, ComboBox_Titre.Text, "-> ") > 0 Then
            ComboBox_Titre.Text = vbLeft(ComboBox_Titre.Text, vbInStr(1, ComboBox_Titre.Text, "-> ") - 3)
        End If
        'Forcer un remplacement
        If vbInStr(1, ComboBox_Titre.Text, "==") > 0 Then
            ' Text containing "==" is a replace request. Force is turned on because without it the
            ' update condition only lets empty cells through.
            CheckBox_Force.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' In list mode, choosing the prompt entry (index 3) clears the selection so that a value can
    ''' be typed. Choosing a tag entry (above 3) leaves the stripping of its preview to
    ''' Timer_SetTag_Tick, which runs after this handler has returned. In metadata mode the lists
    ''' have no previews, so nothing happens.
    ''' </summary>
    Private Sub ComboBox_Titre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Titre.SelectedIndexChanged
        If RadioButton_MajImg.Checked Then
            If ComboBox_Titre.SelectedIndex = 3 Then
                ComboBox_Titre.SelectedIndex = -1
            ElseIf ComboBox_Titre.SelectedIndex > 3 Then
                sSetComboBoxTag = "Titre"
                Timer_SetTag.Enabled = True
            End If
        End If
    End Sub

    Private Sub ComboBox_Desc_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Desc.LostFocus
        'Remove la lecture de l'info
        If vbInStr(1, ComboBox_Desc.Text, "-> ") > 0 Then
            ComboBox_Desc.Text = vbLeft(ComboBox_Desc.Text, vbInStr(1, ComboBox_Desc.Text, "-> ") - 3)
        End If
        'Forcer un remplacement
        If vbInStr(1, ComboBox_Desc.Text, "==") > 0 Then
            CheckBox_Force.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same as for Title: the prompt is index 3 and the tag entries start at 4.
    ''' </summary>
    Private Sub ComboBox_Desc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Desc.SelectedIndexChanged
        If RadioButton_MajImg.Checked Then
            If ComboBox_Desc.SelectedIndex = 3 Then
                ComboBox_Desc.SelectedIndex = -1
            ElseIf ComboBox_Desc.SelectedIndex > 3 Then
                sSetComboBoxTag = "Desc"
                Timer_SetTag.Enabled = True
            End If
        End If
    End Sub

    Private Sub ComboBox_Date_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Date.LostFocus
        'Remove la lecture de l'info
        If vbInStr(1, ComboBox_Date.Text, "-> ") > 0 Then
            ComboBox_Date.Text = vbLeft(ComboBox_Date.Text, vbInStr(1, ComboBox_Date.Text, "-> ") - 3)
        End If
        'Forcer un remplacement
        If vbInStr(1, ComboBox_Date.Text, "==") > 0 Then
            CheckBox_Force.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Date has an extra fixed entry, so the prompt is index 4 and the tags start at 5.
    ''' </summary>
    Private Sub ComboBox_Date_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Date.SelectedIndexChanged
        If RadioButton_MajImg.Checked Then
            If ComboBox_Date.SelectedIndex = 4 Then
                ComboBox_Date.SelectedIndex = -1
            ElseIf ComboBox_Date.SelectedIndex > 4 Then
                sSetComboBoxTag = "Date"
                Timer_SetTag.Enabled = True
            End If
        End If
    End Sub

    Private Sub ComboBox_Location_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Location.LostFocus
        'Remove la lecture de l'info
        If vbInStr(1, ComboBox_Location.Text, "-> ") > 0 Then
            ComboBox_Location.Text = vbLeft(ComboBox_Location.Text, vbInStr(1, ComboBox_Location.Text, "-> ") - 3)
        End If
        'Forcer un remplacement
        If vbInStr(1, ComboBox_Location.Text, "==") > 0 Then
            CheckBox_Force.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Location's prompt is index 2, and its single tag entry is index 3.
    ''' </summary>
    Private Sub ComboBox_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Location.SelectedIndexChanged
        If RadioButton_MajImg.Checked Then
            If ComboBox_Location.SelectedIndex = 2 Then
                ComboBox_Location.SelectedIndex = -1
            ElseIf ComboBox_Location.SelectedIndex > 2 Then
                sSetComboBoxTag = "Location"
                Timer_SetTag.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires only once per start: the timer disables itself first, then strips the preview from the
    ''' box named by sSetComboBoxTag, with the same cut as the LostFocus handlers.
    ''' </summary>
    Private Sub Timer_SetTag_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_SetTag.Tick
        Timer_SetTag.Enabled = False
        'Remove la lecture de l'info
        Select Case sSetComboBoxTag
            Case "Titre"
                If vbInStr(1, ComboBox_Titre.Text, "-> ") > 0 Then
                    ComboBox_Titre.Text = vbLeft(ComboBox_Titre.Text, vbInStr(1, ComboBox_Titre.Text, "-> ") - 3)
                End If
            Case "Desc"
                If vbInStr(1, ComboBox_Desc.Text, "-> ") > 0 Then
                    ComboBox_Desc.Text = vbLeft(ComboBox_Desc.Text, vbInStr(1, ComboBox_Desc.Text, "-> ") - 3)
                End If
            Case "Date"
                If vbInStr(1, ComboBox_Date.Text, "-> ") > 0 Then
                    ComboBox_Date.Text = vbLeft(ComboBox_Date.Text, vbInStr(1, ComboBox_Date.Text, "-> ") - 3)
                End If
            Case "Location"
                If vbInStr(1, ComboBox_Location.Text, "-> ") > 0 Then
                    ComboBox_Location.Text = vbLeft(ComboBox_Location.Text, vbInStr(1, ComboBox_Location.Text, "-> ") - 3)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Only sets the flag; the running loop sees it on its next row, after a DoEvents call has
    ''' delivered this click.
    ''' </summary>
    Private Sub Button_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Stop.Click
        'Stop l'exportation
        bStop = True
    End Sub

    ''' <summary>
    ''' Ignored during a run. Switching to metadata mode hides CheckBox_Force, which SetMetaTags
    ''' does not read, and rebuilds the lists, so the earlier choices in the boxes are lost.
    ''' </summary>
    Private Sub RadioButton_MajMeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_MajMeta.Click
        If bExit Then Exit Sub
        If RadioButton_MajMeta.Checked Then
            CheckBox_Force.Visible = False
            SetInfosListExpMeta()
        End If

    End Sub

    ''' <summary>
    ''' Switching back shows CheckBox_Force again and rebuilds the list-mode entries and previews
    ''' from the focused image.
    ''' </summary>
    Private Sub RadioButton_MajImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_MajImg.Click
        If bExit Then Exit Sub
        If RadioButton_MajImg.Checked Then

            CheckBox_Force.Visible = True
            SetInfosListExpImg()
        End If
    End Sub

    ''' <summary>
    ''' Opens the French manual page or the page for other languages with the default handler. Both
    ''' "Francais" and "Français" count as French, and under Option Compare Text the test ignores
    ''' case. A failure to start the handler is shown in a message box instead of being thrown.
    ''' </summary>
    Private Sub Button_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Help.Click
        Try

            'Lancer le manuel
            If V_Language <> "Francais" And V_Language <> "Français" Then
                Diagnostics.Process.Start("http://www.docs-site.example/manual.htm")
            Else
                Diagnostics.Process.Start("http://www.docs-site.example/manuel.htm")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Help_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
