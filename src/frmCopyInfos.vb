Option Compare Text

Public Class frmCopyInfos
#Region "Variable"
    ''' <summary>
    ''' True while the form's own code changes the controls; every change handler below exits at
    ''' once while it is set. It starts True so nothing reacts before Load has finished filling the
    ''' form.
    ''' </summary>
    Private bExit As Boolean = True
#End Region

    Private Sub frmCopyInfos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Set again before SetInfosList so the TextChanged and SelectedIndexChanged handlers
        ' ignore the text it writes; otherwise copying a typed title into TextBox_Titre would
        ' force the title into Txt mode.
        bExit = True

        Call Language(Me)

        Me.BackgroundImage = BG_Image

        'Composition de la listes des tags existants
        Call SetInfosList()

        ' Only from here on do user edits reach the handlers.
        bExit = False
    End Sub


#Region "Procedure"
    ''' <summary>
    ''' Builds the dialog's state from two sources: frmSetInfosImage's current choices, and the
    ''' metadata of the image focused in frmMain.ListView_Image. Any exception, such as there being
    ''' no focused item, ends the method with an error box, leaving the lists filled only up to the
    ''' failing step.
    ''' </summary>
    Private Sub SetInfosList()

        Try
            ' Lists are cleared first so a repeated call does not duplicate entries; each combo's
            ' Text is set below before any item exists, and the LostFocus check later compares it
            ' against the items added afterwards.
            ComboBox_Titre.Items.Clear()
            ComboBox_Desc.Items.Clear()
            ComboBox_Date.Items.Clear()
            ComboBox_Location.Items.Clear()

            Dim bCopy As Boolean = False
            ' bCopy is True only when none of the eight checkboxes is checked; only then does
            ' seeding from frmSetInfosImage also choose the mode, so checkboxes that are already
            ' set are not overridden.
            If CheckBox_TitreRef.Checked = False And CheckBox_TitreTxt.Checked = False And CheckBox_DescRef.Checked = False And CheckBox_DescTxt.Checked = False And CheckBox_DateRef.Checked = False And CheckBox_DateTxt.Checked = False And CheckBox_LocRef.Checked = False And CheckBox_LocTxt.Checked = False Then
                bCopy = True
            End If

            ' A selected item in frmSetInfosImage maps by its index into sTitleDescTag, and the
            ' name is wrapped in brackets, the form the list items use; with no selection, any
            ' typed text is taken as a literal instead.
            If frmSetInfosImage.ComboBox_Titre.SelectedIndex <> -1 Then
                ComboBox_Titre.Text = "[" & frmSetInfosImage.sTitleDescTag(frmSetInfosImage.ComboBox_Titre.SelectedIndex) & "]"
                If bCopy = True Then CheckBox_TitreRef.Checked = True

            Else
                If frmSetInfosImage.ComboBox_Titre.Text <> "" Then
                    TextBox_Titre.Text = frmSetInfosImage.ComboBox_Titre.Text
                    If bCopy = True Then CheckBox_TitreTxt.Checked = True
                End If
            End If

            ' Description follows the same rule as the title and uses the same sTitleDescTag
            ' array.
            If frmSetInfosImage.ComboBox_Desc.SelectedIndex <> -1 Then
                ComboBox_Desc.Text = "[" & frmSetInfosImage.sTitleDescTag(frmSetInfosImage.ComboBox_Desc.SelectedIndex) & "]"
                If bCopy = True Then CheckBox_DescRef.Checked = True
            Else
                If frmSetInfosImage.ComboBox_Desc.Text <> "" Then
                    TextBox_Desc.Text = frmSetInfosImage.ComboBox_Desc.Text
                    If bCopy = True Then CheckBox_DescTxt.Checked = True
                End If
            End If

            ' Dates follow the same rule but index into sDateTag.
            If frmSetInfosImage.ComboBox_Date.SelectedIndex <> -1 Then
                ComboBox_Date.Text = "[" & frmSetInfosImage.sDateTag(frmSetInfosImage.ComboBox_Date.SelectedIndex) & "]"
                If bCopy = True Then CheckBox_DateRef.Checked = True
            Else
                If frmSetInfosImage.ComboBox_Date.Text <> "" Then
                    TextBox_Date.Text = frmSetInfosImage.ComboBox_Date.Text
                    If bCopy = True Then CheckBox_DateTxt.Checked = True
                End If
            End If

            ' Any selected location, whatever its index, becomes the single [GPS:Location]
            ' reference.
            If frmSetInfosImage.ComboBox_Location.SelectedIndex <> -1 Then
                ComboBox_Location.Text = "[GPS:Location]"
                If bCopy = True Then CheckBox_LocRef.Checked = True
            Else
                If frmSetInfosImage.ComboBox_Location.Text <> "" Then
                    TextBox_Location.Text = frmSetInfosImage.ComboBox_Location.Text
                    If bCopy = True Then CheckBox_LocTxt.Checked = True
                End If
            End If

            ' Every checkbox whose field is still empty is unchecked, whether it was set just
            ' above or left from before, so no mode points at a missing value.
            If ComboBox_Titre.Text = "" Then
                CheckBox_TitreRef.Checked = False
            End If
            If TextBox_Titre.Text = "" Then
                CheckBox_TitreTxt.Checked = False
            End If
            If ComboBox_Desc.Text = "" Then
                CheckBox_DescRef.Checked = False
            End If
            If TextBox_Desc.Text = "" Then
                CheckBox_DescTxt.Checked = False
            End If
            If ComboBox_Date.Text = "" Then
                CheckBox_DateRef.Checked = False
            End If
            If TextBox_Date.Text = "" Then
                CheckBox_DateTxt.Checked = False
            End If
            If ComboBox_Location.Text = "" Then
                CheckBox_LocRef.Checked = False
            End If
            If TextBox_Location.Text = "" Then
                CheckBox_LocTxt.Checked = False
            End If

            ' The fixed file-based entries come first; they carry no "  -> value" suffix.
            ComboBox_Titre.Items.Add("FileName")
            ComboBox_Desc.Items.Add("FileName")

            ComboBox_Date.Items.Add("FileDate")
            ComboBox_Date.Items.Add("FileDateTime")

            With frmMain.ListView_Image.FocusedItem

            End With
            ' Full path of the focused image: the folder held in sub-item 8 joined directly to the
            ' item's text, so that column has to end with a separator. A Nothing FocusedItem
            ' throws here, and the Catch reports it.
            Dim sfile As String = frmMain.ListView_Image.FocusedItem.SubItems(8).Text & frmMain.ListView_Image.FocusedItem.Text

            ' The file is read for EXIF and then for IPTC before the loops below look up tags.
            cMetaEXIF.ReadEXIF(sfile)

            cMetaIPTC.ReadIPTC(sfile)


            Dim sTag As String = "" ' Contient le Nom du Tag non formater {Utilisation : cMeta.XXX("nom")}
            Dim sValue As String = "" ' Contient la Valeur du Tag
            Dim sTemp As String = ""

            'Type De Tags
            '1 x File Diesponible avec  le nom ou date
            '2 x Autres tags possible (Tags EXIF , IPT etc...)


            ' ------------------------- Type 2 (Exif)------------
            Dim EXIFTagID As Integer() = {270, 269, 33432, 315, 271, 272, 305, 40091, 40092,
                                40093, 40095, 40094, 306, 36867}
            ' Paired by index with EXIFTagID. Both arrays must keep the same length and order, or
            ' names and values get mismatched or the loop runs past the end of EXIFTagName.
            Dim EXIFTagName As String() = {"[EXIF:Description]", "[EXIF:DocumentName]", "[EXIF:Copyright]", "[EXIF:Artist]",
                                "[EXIF:Make]", "[EXIF:Model]", "[EXIF:Software]", "[EXIF:Title]", "[EXIF:Comment]",
                                "[EXIF:Author]", "[EXIF:Subject]", "[EXIF:Keywords]", "[EXIF:ModifyDate]",
                                "[EXIF:DateTimeOriginal]"}
            ' Each tag becomes one item in both the title and description lists, e.g.
            ' "[EXIF:Software]  -> abc" when a value was found and just "[EXIF:Software]" when
            ' not; the two spaces and "-> " are what the LostFocus handlers and Timer_SetTag later
            ' search for and strip.
            For i As Integer = 0 To EXIFTagID.GetUpperBound(0)
                ' Reset before each call so that a tag with no value does not show the previous
                ' tag's value.
                sValue = ""
                sTag = ""
                GetMetaTagValue(EXIFTagID(i), sValue, sTag, "EXIF")
                ComboBox_Titre.Items.Add(EXIFTagName(i) & vbIIf(sValue <> "", "  -> " & sValue, ""))
                ComboBox_Desc.Items.Add(EXIFTagName(i) & vbIIf(sValue <> "", "  -> " & sValue, ""))
            Next

            ' ------------ Type 3 (iptc) ------------
            Dim IPTCTagID As Integer() = {122, 80, 85, 120, 15, 90, 116, 101, 110, 105, 5, 95, 115, 55}
            ' Paired by index with IPTCTagID in the same way.
            Dim IPTCTagName As String() = {"[IPTC:Writer-Editor]", "[IPTC:By-line]", "[IPTC:By-lineTitle]", _
                                "[IPTC:Caption-Abstract]", "[IPTC:Category]", "[IPTC:City]", "[IPTC:CopyrightNotice]", _
                                "[IPTC:Country-PrimaryLocationName]", "[IPTC:Credit]", "[IPTC:Headline]", _
                                "[IPTC:ObjectName]", "[IPTC:Province-State]", "[IPTC:Source]", "[IPTC:DateCreated]"}

            ' IPTC tags go into the same two lists in the same format, after the EXIF ones.
            For i As Integer = 0 To IPTCTagID.GetUpperBound(0)
                sValue = ""
                sTag = ""
                GetMetaTagValue(IPTCTagID(i), sValue, sTag, "IPTC")
                ComboBox_Titre.Items.Add(IPTCTagName(i) & vbIIf(sValue <> "", "  -> " & sValue, ""))
                ComboBox_Desc.Items.Add(IPTCTagName(i) & vbIIf(sValue <> "", "  -> " & sValue, ""))
            Next

            'Ajout des Tags Date
            Dim TagDateID As Integer() = {306, 36867, 55}
            ' Paired by index with TagDateID in the same way.
            Dim TagDateName As String() = {"[EXIF:ModifyDate]", "[EXIF:DateTimeOriginal]", "[IPTC:DateCreated]"}
            ' The date list gets only these three date tags, after FileDate and FileDateTime,
            ' again as "name  -> value".
            For i As Integer = 0 To TagDateID.GetUpperBound(0)
                sValue = ""
                sTag = ""
                sTemp = ""
                GetMetaTagValue(TagDateID(i), sValue, sTag, sTemp)
                ComboBox_Date.Items.Add(TagDateName(i) & vbIIf(sValue <> "", "  -> " & sValue, ""))
            Next

            'Ajout des Tags Location
            ComboBox_Location.Items.Add("[GPS:Location]" & vbIIf(V_MetaDataGPS.LocationValue <> "", "  -> " & V_MetaDataGPS.LocationValue, ""))

        Catch ex As Exception
            ' The "(SetInfosListExpImg)" label shows where the error came from; the caption is the
            ' localized error word, the assembly name and the version.
            MessageBox.Show(ex.Message & Environment.NewLine & " (SetInfosListExpImg)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Lost Focus"
    ''' <summary>
    ''' Accepts only a tag name that is in the list. Any "  -&gt; value" suffix is cut off first:
    ''' "[EXIF:Make]  -&gt; abc" has "-&gt; " at position 14, so vbLeft keeps 14 - 3 = 11
    ''' characters, "[EXIF:Make]", dropping the two spaces. Each item is trimmed the same way and
    ''' compared under Option Compare Text, so case does not matter. If nothing matches, warning
    ''' MsgBox#38 is shown and the combo is emptied. Empty text is left alone.
    ''' </summary>
    Private Sub ComboBox_Titre_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Titre.LostFocus
        Try
            If ComboBox_Titre.Text <> "" Then
                If vbInStr(1, ComboBox_Titre.Text, "-> ") > 0 Then
                    ComboBox_Titre.Text = vbLeft(ComboBox_Titre.Text, vbInStr(1, ComboBox_Titre.Text, "-> ") - 3)
                End If
                Dim sList As String
                Dim bFind As Boolean = False
                'Test si le text existe dans la liste
                For ii As Integer = 0 To ComboBox_Titre.Items.Count - 1
                    sList = ComboBox_Titre.Items.Item(ii).ToString
                    If vbInStr(1, sList, "-> ") > 0 Then
                        sList = vbLeft(ComboBox_Titre.Items.Item(ii).ToString, vbInStr(1, ComboBox_Titre.Items.Item(ii).ToString, "-> ") - 3)
                    End If
                    If ComboBox_Titre.Text = sList Then
                        bFind = True
                        Exit For
                    End If
                Next

                If bFind = False Then

                    'Message d'attention
                    Dim Msg As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#38")
                    ' Falls back to the built-in French text when the language file has no
                    ' MsgBox#38 entry.
                    If Msg = "" Then Msg = "Vous devez spécifier un tag présent dans la liste!"
                    MessageBox.Show(Msg, V_Warning & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Once cleared, Button_CopyInfos treats the title reference as unset, even if
                    ' CheckBox_TitreRef stays checked.
                    ComboBox_Titre.Text = ""
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (ComboBox_Titre_LostFocus)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same check as ComboBox_Titre_LostFocus, applied to the description list.
    ''' </summary>
    Private Sub ComboBox_Desc_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Desc.LostFocus
        Try
            If ComboBox_Desc.Text <> "" Then
                If vbInStr(1, ComboBox_Desc.Text, "-> ") > 0 Then
                    ComboBox_Desc.Text = vbLeft(ComboBox_Desc.Text, vbInStr(1, ComboBox_Desc.Text, "-> ") - 3)
                End If
                Dim sList As String
                Dim bFind As Boolean = False
                'Test si le text existe dans la liste
                For ii As Integer = 0 To ComboBox_Desc.Items.Count - 1
                    sList = ComboBox_Desc.Items.Item(ii).ToString
                    If vbInStr(1, sList, "-> ") > 0 Then
                        sList = vbLeft(ComboBox_Desc.Items.Item(ii).ToString, vbInStr(1, ComboBox_Desc.Items.Item(ii).ToString, "-> ") - 3)
                    End If
                    If ComboBox_Desc.Text = sList Then
                        bFind = True
                        Exit For
                    End If
                Next

                If bFind = False Then
                    'Message d'attention
                    Dim Msg As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#38")
                    If Msg = "" Then Msg = "Vous devez spécifier un tag présent dans la liste!"
                    MessageBox.Show(Msg, V_Warning & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ComboBox_Desc.Text = ""
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (ComboBox_Desc_LostFocus)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same check for the date list; only FileDate, FileDateTime and the three date tags pass.
    ''' </summary>
    Private Sub ComboBox_Date_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Date.LostFocus
        Try
            If ComboBox_Date.Text <> "" Then
                If vbInStr(1, ComboBox_Date.Text, "-> ") > 0 Then
                    ComboBox_Date.Text = vbLeft(ComboBox_Date.Text, vbInStr(1, ComboBox_Date.Text, "-> ") - 3)
                End If
                Dim sList As String
                Dim bFind As Boolean = False
                'Test si le text existe dans la liste
                For ii As Integer = 0 To ComboBox_Date.Items.Count - 1
                    sList = ComboBox_Date.Items.Item(ii).ToString
                    If vbInStr(1, sList, "-> ") > 0 Then
                        sList = vbLeft(ComboBox_Date.Items.Item(ii).ToString, vbInStr(1, ComboBox_Date.Items.Item(ii).ToString, "-> ") - 3)
                    End If
                    If ComboBox_Date.Text = sList Then
                        bFind = True
                        Exit For
                    End If
                Next

                If bFind = False Then
                    'Message d'attention
                    Dim Msg As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#38")
                    If Msg = "" Then Msg = "Vous devez spécifier un tag présent dans la liste!"
                    MessageBox.Show(Msg, V_Warning & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ComboBox_Date.Text = ""
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (ComboBox_Date_LostFocus)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same check for the location list, whose only item, once SetInfosList completes, is
    ''' [GPS:Location].
    ''' </summary>
    Private Sub ComboBox_Location_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Location.LostFocus
        Try
            If ComboBox_Location.Text <> "" Then
                If vbInStr(1, ComboBox_Location.Text, "-> ") > 0 Then
                    ComboBox_Location.Text = vbLeft(ComboBox_Location.Text, vbInStr(1, ComboBox_Location.Text, "-> ") - 3)
                End If
                Dim sList As String
                Dim bFind As Boolean = False
                'Test si le text existe dans la liste
                For ii As Integer = 0 To ComboBox_Location.Items.Count - 1
                    sList = ComboBox_Location.Items.Item(ii).ToString
                    If vbInStr(1, sList, "-> ") > 0 Then
                        sList = vbLeft(ComboBox_Location.Items.Item(ii).ToString, vbInStr(1, ComboBox_Location.Items.Item(ii).ToString, "-> ") - 3)
                    End If
                    If ComboBox_Location.Text = sList Then
                        bFind = True
                        Exit For
                    End If
                Next

                If bFind = False Then
                    'Message d'attention
                    Dim Msg As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#38")
                    If Msg = "" Then Msg = "Vous devez spécifier un tag présent dans la liste!"
                    MessageBox.Show(Msg, V_Warning & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ComboBox_Location.Text = ""
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (ComboBox_Location_LostFocus)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Selected Index Changed"
    ''' <summary>
    ''' Picking an item switches the title to reference mode. The split of "name  -&gt; value" is
    ''' left to Timer_SetTag, which runs on a later tick after this handler returns, rather than
    ''' rewriting the combo's text inside its own selection event.
    ''' </summary>
    Private Sub ComboBox_Titre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Titre.SelectedIndexChanged
        If bExit = True Then Exit Sub
        CheckBox_TitreTxt.Checked = False
        CheckBox_TitreRef.Checked = True
        Timer_SetTag.Enabled = True

    End Sub

    ''' <summary>
    ''' Same as the title: reference mode, then the timer splits the text.
    ''' </summary>
    Private Sub ComboBox_Desc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Desc.SelectedIndexChanged
        If bExit = True Then Exit Sub
        CheckBox_DescTxt.Checked = False
        CheckBox_DescRef.Checked = True
        Timer_SetTag.Enabled = True

    End Sub

    ''' <summary>
    ''' Same as the title, for the date.
    ''' </summary>
    Private Sub ComboBox_Date_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Date.SelectedIndexChanged
        If bExit = True Then Exit Sub
        CheckBox_DateTxt.Checked = False
        CheckBox_DateRef.Checked = True
        Timer_SetTag.Enabled = True

    End Sub

    ''' <summary>
    ''' Same as the title, for the location.
    ''' </summary>
    Private Sub ComboBox_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Location.SelectedIndexChanged
        If bExit = True Then Exit Sub
        CheckBox_LocTxt.Checked = False
        CheckBox_LocRef.Checked = True
        Timer_SetTag.Enabled = True

    End Sub


#End Region


#Region "Checked"

    ''' <summary>
    ''' Click fires for user clicks, not for the Checked changes made in code, so unchecking the
    ''' partner box here does not cascade. Unchecking Txt leaves Ref as it is, so both boxes can end
    ''' up off, which Button_CopyInfos reads as nothing to copy for that field.
    ''' </summary>
    Private Sub CheckBox_TitreTxt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_TitreTxt.Click
        If bExit = True Then Exit Sub
        If CheckBox_TitreTxt.Checked = True Then
            CheckBox_TitreRef.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Same pairing for the description.
    ''' </summary>
    Private Sub CheckBox_DescTxt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_DescTxt.Click
        If bExit = True Then Exit Sub
        If CheckBox_DescTxt.Checked = True Then
            CheckBox_DescRef.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Same pairing for the date.
    ''' </summary>
    Private Sub CheckBox_DateTxt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_DateTxt.Click
        If bExit = True Then Exit Sub
        If CheckBox_DateTxt.Checked = True Then
            CheckBox_DateRef.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Same pairing for the location.
    ''' </summary>
    Private Sub CheckBox_LocTxt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_LocTxt.Click
        If bExit = True Then Exit Sub
        If CheckBox_LocTxt.Checked = True Then
            CheckBox_LocRef.Checked = False
        End If

    End Sub


    ''' <summary>
    ''' Mirror of the Txt handlers: checking the reference box turns off the literal one for the
    ''' same field.
    ''' </summary>
    Private Sub CheckBox_TitreRef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_TitreRef.Click
        If bExit = True Then Exit Sub
        If CheckBox_TitreRef.Checked = True Then
            CheckBox_TitreTxt.Checked = False
        End If

    End Sub

    Private Sub CheckBox_DescRef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_DescRef.Click
        If bExit = True Then Exit Sub
        If CheckBox_DescRef.Checked = True Then
            CheckBox_DescTxt.Checked = False
        End If
    End Sub

    Private Sub CheckBox_DateRef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_DateRef.Click
        If bExit = True Then Exit Sub
        If CheckBox_DateRef.Checked = True Then
            CheckBox_DateTxt.Checked = False
        End If

    End Sub

    Private Sub CheckBox_LocRef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_LocRef.Click
        If bExit = True Then Exit Sub
        If CheckBox_LocRef.Checked = True Then
            CheckBox_LocTxt.Checked = False
        End If

    End Sub
#End Region


#Region "Textchanged"


    ''' <summary>
    ''' Any typed change, even deleting all the text, puts the title into literal mode;
    ''' Button_CopyInfos then skips an empty box. bExit keeps SetInfosList and Timer_SetTag from
    ''' triggering this.
    ''' </summary>
    Private Sub TextBox_Titre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Titre.TextChanged
        If bExit = True Then Exit Sub

        CheckBox_TitreTxt.Checked = True
        CheckBox_TitreRef.Checked = False


    End Sub

    ''' <summary>
    ''' Same switch to literal mode for the description.
    ''' </summary>
    Private Sub TextBox_Desc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Desc.TextChanged
        If bExit = True Then Exit Sub
        CheckBox_DescTxt.Checked = True
        CheckBox_DescRef.Checked = False

    End Sub

    ''' <summary>
    ''' Same switch to literal mode for the date.
    ''' </summary>
    Private Sub TextBox_Date_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Date.TextChanged
        If bExit = True Then Exit Sub
        CheckBox_DateTxt.Checked = True
        CheckBox_DateRef.Checked = False

    End Sub

    ''' <summary>
    ''' Same switch to literal mode for the location.
    ''' </summary>
    Private Sub TextBox_Location_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Location.TextChanged
        If bExit = True Then Exit Sub
        CheckBox_LocTxt.Checked = True
        CheckBox_LocRef.Checked = False

    End Sub

#End Region

#Region "Timer"
    ''' <summary>
    ''' One-shot: the timer is disabled first so it runs once per selection. For every field whose
    ''' combo text holds "-&gt; ", the value part goes to the text box and the name stays in the
    ''' combo. With "[EXIF:Make]  -&gt; abc" (length 19, "-&gt; " at 14), vbRight takes 19 - 14 - 2
    ''' = 3 characters, "abc", and vbLeft keeps 11, "[EXIF:Make]".
    ''' </summary>
    Private Sub Timer_SetTag_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_SetTag.Tick
        Try

            Timer_SetTag.Enabled = False
            ' Set so that writing the text boxes below does not fire TextBox_*_TextChanged, which
            ' would flip the field from Ref to Txt mode just after the user chose a reference.
            bExit = True

            ' Fields without the marker, such as a plain FileName pick, keep their text box as it
            ' was.
            If vbInStr(1, ComboBox_Titre.Text, "-> ") > 0 Then
                TextBox_Titre.Text = vbRight(ComboBox_Titre.Text, ComboBox_Titre.Text.Length - vbInStr(1, ComboBox_Titre.Text, "-> ") - 2)
                ComboBox_Titre.Text = vbLeft(ComboBox_Titre.Text, vbInStr(1, ComboBox_Titre.Text, "-> ") - 3)
            End If

            If vbInStr(1, ComboBox_Desc.Text, "-> ") > 0 Then
                TextBox_Desc.Text = vbRight(ComboBox_Desc.Text, ComboBox_Desc.Text.Length - vbInStr(1, ComboBox_Desc.Text, "-> ") - 2)
                ComboBox_Desc.Text = vbLeft(ComboBox_Desc.Text, vbInStr(1, ComboBox_Desc.Text, "-> ") - 3)
            End If

            If vbInStr(1, ComboBox_Date.Text, "-> ") > 0 Then
                TextBox_Date.Text = vbRight(ComboBox_Date.Text, ComboBox_Date.Text.Length - vbInStr(1, ComboBox_Date.Text, "-> ") - 2)
                ComboBox_Date.Text = vbLeft(ComboBox_Date.Text, vbInStr(1, ComboBox_Date.Text, "-> ") - 3)
            End If

            If vbInStr(1, ComboBox_Location.Text, "-> ") > 0 Then
                TextBox_Location.Text = vbRight(ComboBox_Location.Text, ComboBox_Location.Text.Length - vbInStr(1, ComboBox_Location.Text, "-> ") - 2)
                ComboBox_Location.Text = vbLeft(ComboBox_Location.Text, vbInStr(1, ComboBox_Location.Text, "-> ") - 3)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Timer_SetTag_Tick)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Cleared in Finally so that an error here cannot leave every handler disabled.
            bExit = False
        End Try
    End Sub
#End Region
   
#Region "Button"
    ''' <summary>
    ''' Turns the dialog into the shared V_ variables. Per field, a checked Txt box with text wins:
    ''' the tag selection becomes "Copy" and the literal goes to V_ComboBox_*. Otherwise a checked
    ''' Ref box with a combo value stores the tag name without brackets, e.g. "[EXIF:Make]" becomes
    ''' "EXIF:Make", and V_ComboBox_* keeps its old value. Anything else stores an empty selection.
    ''' </summary>
    Private Sub Button_CopyInfos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_CopyInfos.Click
        Try
            ' The tooltip summary is rebuilt from scratch on each copy.
            V_SetToolTip = ""
            'Titre
            If CheckBox_TitreTxt.Checked = True And TextBox_Titre.Text <> "" Then
                V_TitleTagSelected = "Copy"
                V_ComboBox_Titre = TextBox_Titre.Text
                ' Each part is the label with its colons turned into "=", followed by the value,
                ' e.g. a label "Title:" and text "Trip" give "Title=Trip"; parts after the first
                ' are joined with ", ".
                V_SetToolTip &= Label_SetTitle.Text.Replace(":", "=") & V_ComboBox_Titre
            ElseIf CheckBox_TitreRef.Checked = True And ComboBox_Titre.Text <> "" Then
                V_TitleTagSelected = ComboBox_Titre.Text.Replace("[", "").Replace("]", "")
                ' Reference parts show the bracketed tag name as it appears in the combo.
                V_SetToolTip &= Label_SetTitle.Text.Replace(":", "=") & ComboBox_Titre.Text
            Else
                V_TitleTagSelected = ""
            End If

            'Description
            If CheckBox_DescTxt.Checked = True And TextBox_Desc.Text <> "" Then
                V_DescTagSelected = "Copy"
                V_ComboBox_Desc = TextBox_Desc.Text
                If V_SetToolTip <> "" Then V_SetToolTip &= ", "
                V_SetToolTip &= Label_SetDescription.Text.Replace(":", "=") & V_ComboBox_Desc

            ElseIf CheckBox_DescRef.Checked = True And ComboBox_Desc.Text <> "" Then
                V_DescTagSelected = ComboBox_Desc.Text.Replace("[", "").Replace("]", "")
                If V_SetToolTip <> "" Then V_SetToolTip &= ", "
                V_SetToolTip &= Label_SetDescription.Text.Replace(":", "=") & ComboBox_Desc.Text
            Else
                V_DescTagSelected = ""
            End If

            'Date
            If CheckBox_DateTxt.Checked = True And TextBox_Date.Text <> "" Then
                V_DateTimeTagSelected = "Copy"
                V_ComboBox_Date = TextBox_Date.Text
                If V_SetToolTip <> "" Then V_SetToolTip &= ", "
                V_SetToolTip &= Label_SetDate.Text.Replace(":", "=") & V_ComboBox_Date
            ElseIf CheckBox_DateRef.Checked = True And ComboBox_Date.Text <> "" Then
                V_DateTimeTagSelected = ComboBox_Date.Text.Replace("[", "").Replace("]", "")
                If V_SetToolTip <> "" Then V_SetToolTip &= ", "
                V_SetToolTip &= Label_SetDate.Text.Replace(":", "=") & ComboBox_Date.Text
            Else
                V_DateTimeTagSelected = ""
            End If

            'Location
            If CheckBox_LocTxt.Checked = True And TextBox_Location.Text <> "" Then
                V_LocationTagSelection = "Copy"
                V_ComboBox_Location = TextBox_Location.Text
                If V_SetToolTip <> "" Then V_SetToolTip &= ", "
                V_SetToolTip &= Label_SetLacation.Text.Replace(":", "=") & V_ComboBox_Location

            ElseIf CheckBox_LocRef.Checked = True And ComboBox_Location.Text <> "" Then
                V_LocationTagSelection = ComboBox_Location.Text.Replace("[", "").Replace("]", "")
                If V_SetToolTip <> "" Then V_SetToolTip &= ", "
                V_SetToolTip &= Label_SetLacation.Text.Replace(":", "=") & ComboBox_Location.Text
            Else
                V_LocationTagSelection = ""
            End If

            ' The summary is non-empty exactly when some field produced a selection, so only then
            ' is the paste button on frmSetInfosImage enabled; its tooltip puts the localized
            ' ToolTip#33 text and " -> " before the summary.
            If V_SetToolTip <> "" Then
                frmSetInfosImage.Button_PastInfos.Enabled = True
                frmSetInfosImage.ToolTip1.SetToolTip(frmSetInfosImage.Button_PastInfos, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#33") & " -> " & V_SetToolTip)
            Else
                frmSetInfosImage.Button_PastInfos.Enabled = False
                frmSetInfosImage.ToolTip1.SetToolTip(frmSetInfosImage.Button_PastInfos, "")
            End If

            ' Reached only after a successful copy; an exception shows the error and keeps the
            ' dialog open.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_CopyInfos_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Resets all four fields. bExit is False here, so clearing a text box or combo can fire its
    ''' change handler and check a box; because each text is cleared before its checkbox, the line
    ''' that follows unchecks whatever a handler set along the way.
    ''' </summary>
    Private Sub Button_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Clear.Click
        ComboBox_Titre.Text = ""
        CheckBox_TitreRef.Checked = False
        TextBox_Titre.Text = ""
        CheckBox_TitreTxt.Checked = False

        ComboBox_Desc.Text = ""
        CheckBox_DescRef.Checked = False
        TextBox_Desc.Text = ""
        CheckBox_DescTxt.Checked = False

        ComboBox_Date.Text = ""
        CheckBox_DateRef.Checked = False
        TextBox_Date.Text = ""
        CheckBox_DateTxt.Checked = False

        ComboBox_Location.Text = ""
        CheckBox_LocRef.Checked = False
        TextBox_Location.Text = ""
        CheckBox_LocTxt.Checked = False
    End Sub
#End Region


End Class
