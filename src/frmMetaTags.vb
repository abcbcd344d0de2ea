' Lets the user view and edit the metadata of a JPEG file. ReadMetaTags clears the form and has
' cMetaEXIF and cMetaIPTC read the file. FillInfoEXIF and FillInfoIPTC then walk the shared
' V_MetaData array by tag group, add rows to the list, and pass each value to SetOngletEXIF or
' SetOngletIPTC, which place it in an edit box by tag ID. Saving goes the other way: the EXIF and
' GPS boxes are written into a Bitmap through cMetaEXIF, the image replaces the file, and the file
' is read again. Option Compare Text makes every string "=" and "<>" here case-insensitive,
' including the tag group, row text and language tests.
Option Compare Text

Imports System.IO

Friend Class frmMetaTags
    ''' <summary>
    ''' Records this form as the last one focused in the shared V_FormLastFocus, so other code can
    ''' tell which form was active.
    ''' </summary>
    Private Sub frmMetaTags_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        V_FormLastFocus = "frmMetaTags"
    End Sub

    Private Sub frmMetaTags_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Language(Me)

        Me.BackgroundImage = BG_Image

        ' Removes the third tab page (index 2) every time the form loads, so its controls never
        ' appear to the user.
        Me.TabControl1.Controls.Remove(Me.TabControl1.TabPages.Item(2))
    End Sub

    ''' <summary>
    ''' Clears the list and every edit box before filling, because several IPTC fields append to
    ''' their box and would otherwise pile up across reads. Each fill runs right after its own
    ''' reader. The checkboxes choose which groups are listed.
    ''' </summary>
    Sub ReadMetaTags(ByVal sFileName As String)
        Try
            ClearAll()

            TextBox_File.Text = sFileName

            ' FillInfoEXIF reads V_MetaData, so the EXIF read must come first.
            cMetaEXIF.ReadEXIF(sFileName)

            If CheckBox_All.Checked = True Then
                FillInfoEXIF(True, True, True)
            Else
                FillInfoEXIF(CheckBox_EXIF.Checked, CheckBox_MS.Checked, CheckBox_GPS.Checked)
            End If

            cMetaIPTC.ReadIPTC(sFileName)

            ' When neither IPTC nor All is checked, FillInfoIPTC is not called at all, so the IPTC
            ' boxes stay blank after this read. The checkbox handlers instead call it with False,
            ' which still fills the boxes.
            If CheckBox_IPTC.Checked = True Or CheckBox_All.Checked = True Then FillInfoIPTC()

            ' Save and View are enabled only after a read that got this far. The Catch path
            ' disables View, and DesabledObject then keeps Save off.
            Button_Save.Enabled = True

            Button_View.Enabled = True

        Catch ex As Exception
            Button_View.Enabled = False
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (ReadIPTC)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Disables the action buttons while the dialog is open and the file is read, and always
    ''' re-enables them in Finally.
    ''' </summary>
    Private Sub Button_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Open.Click
        Try
            DesabledObject(True)

            ' Static, so the folder of the last opened file is kept between clicks on this form
            ' instance and used as the next starting folder.
            Static sInitialDirectory As String = ""

            Dim dlgOpen As New OpenFileDialog

            If sInitialDirectory <> "" Then
                dlgOpen.InitialDirectory = sInitialDirectory
            Else
                ' With no earlier folder, the start folder is derived from the system directory
                ' through vbLeft with 3.
                dlgOpen.InitialDirectory = vbLeft(System.Environment.SystemDirectory, 3)
            End If
            dlgOpen.Filter = "Image Jpg|*.jpg"
            dlgOpen.FilterIndex = 1
            dlgOpen.RestoreDirectory = True

            If dlgOpen.ShowDialog() = DialogResult.OK Then
                Dim sFileName As String = dlgOpen.FileName
                sInitialDirectory = Path.GetDirectoryName(sFileName)
                ReadMetaTags(sFileName)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (Button_Open_Click)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DesabledObject(False)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the edit boxes into the file, then reuses the Refresh handler to read the file again,
    ''' so the list shows what was actually stored.
    ''' </summary>
    Private Sub Button_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Save.Click
        Try
            DesabledObject(True)

            SaveMetaTagEXIF(TextBox_File.Text)

            Button_Refresh_Click(sender, e)

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (Button_Save_Click)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DesabledObject(False)
        End Try
    End Sub

    ''' <summary>
    ''' With a file already loaded it reads that file again. With an empty path it falls back to the
    ''' Open dialog.
    ''' </summary>
    Private Sub Button_Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Refresh.Click
        Try
            If TextBox_File.Text <> "" Then
                DesabledObject(True)
                ReadMetaTags(TextBox_File.Text)
                DesabledObject(False)
            Else
                Button_Open_Click(sender, e)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (Button_Refresh_Click)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_View.Click
        frmView.Show()
        ' Passes a path and no image, which makes frmView load the file itself. The thumbnail
        ' double-click uses the opposite pair.
        frmView.ShowImage(TextBox_File.Text, Nothing)
        frmView.Activate()
    End Sub

    Private Sub Button_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Import.Click
        ' Shown modally, so this form waits until the import dialog closes.
        frmImportMetaData.ShowDialog()
    End Sub

    Private Sub Button_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Clear.Click
        ClearAll()
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Makes three passes over V_MetaData, for EXIF, MS-EXIF and GPS-EXIF, so rows come out grouped
    ''' under their header rows in that order whatever the array order. Each flag only controls
    ''' whether that group's header and rows are listed. The edit boxes are filled for every group
    ''' either way, which matters because saving writes from those boxes. For example, with only GPS
    ''' checked, the EXIF boxes still hold their values and are not saved blank.
    ''' </summary>
    Sub FillInfoEXIF(Optional ByVal bExif As Boolean = True, Optional ByVal bMS As Boolean = True, Optional ByVal bGPS As Boolean = True)
        Dim tmpItem As ListViewItem
        Try
            ' If nothing has been read yet, V_MetaData is Nothing and the method leaves without
            ' adding even the header rows.
            If V_MetaData Is Nothing Then Exit Sub

            If bExif = True Then
                tmpItem = ListView_MetaTags.Items.Add("[EXIF]")
                tmpItem.BackColor = Color.LightGreen
            End If


            For i As Integer = 0 To V_MetaData.GetUpperBound(0)

                If V_MetaData(i).TagGroup = "EXIF" Then
                    If bExif = True Then
                        ' Each row holds the name as its text, then the value and the ID as
                        ' sub-items 1 and 2. The double-click handler relies on this layout.
                        tmpItem = ListView_MetaTags.Items.Add(V_MetaData(i).TagName)
                        tmpItem.SubItems.Add(V_MetaData(i).TagValue)
                        tmpItem.SubItems.Add(CStr(V_MetaData(i).TagID))
                    End If
                    ' Called outside the bExif check, so the box is filled even when the group is
                    ' hidden.
                    SetOngletEXIF(V_MetaData(i).TagID, V_MetaData(i).TagValue)
                End If
            Next

            '---- Affichage Microsoft EXIF
            If bMS = True Then
                tmpItem = ListView_MetaTags.Items.Add("[Microsoft]")
                tmpItem.BackColor = Color.LightGreen
            End If


            For i As Integer = 0 To V_MetaData.GetUpperBound(0)
                If V_MetaData(i).TagGroup = "MS-EXIF" Then
                    If bMS = True Then
                        tmpItem = ListView_MetaTags.Items.Add(V_MetaData(i).TagName)
                        tmpItem.SubItems.Add(V_MetaData(i).TagValue)
                        tmpItem.SubItems.Add(CStr(V_MetaData(i).TagID))
                    End If
                    SetOngletEXIF(V_MetaData(i).TagID, V_MetaData(i).TagValue)
                End If
            Next

            '---- GPS EXIF
            If bGPS = True Then
                tmpItem = ListView_MetaTags.Items.Add("[GPS]")
                tmpItem.BackColor = Color.LightGreen
            End If

            For i As Integer = 0 To V_MetaData.GetUpperBound(0)
                If V_MetaData(i).TagGroup = "GPS-EXIF" Then
                    If bGPS = True Then
                        tmpItem = ListView_MetaTags.Items.Add(V_MetaData(i).TagName)
                        tmpItem.SubItems.Add(V_MetaData(i).TagValue)
                        tmpItem.SubItems.Add(CStr(V_MetaData(i).TagID))
                    End If
                    SetOngletEXIF(V_MetaData(i).TagID, V_MetaData(i).TagValue)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (FillInfoEXIF)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a tag ID to its edit box, using the same IDs that SaveMetaTagEXIF writes back. EXIF
    ''' values are trimmed here, unlike the IPTC values. IDs that are not listed are ignored.
    ''' </summary>
    Private Sub SetOngletEXIF(ByVal iTagId As Integer, ByVal sTagValue As String)
        Try
            Select Case iTagId
                Case 269
                    TextBox_DocumentName.Text = sTagValue.Trim

                Case 271
                    TextBox_ExifMake.Text = sTagValue.Trim

                Case 272
                    TextBox_ExifModel.Text = sTagValue.Trim

                Case 305
                    TextBox_ExifSoftware.Text = sTagValue.Trim

                Case 306
                    TextBox_ExifModifyDate.Text = sTagValue.Trim

                Case 270
                    TextBox_ExifDescription.Text = sTagValue.Trim

                Case 315
                    TextBox_ExifArtist.Text = sTagValue.Trim

                Case 33432
                    TextBox_ExifCopyright.Text = sTagValue.Trim

                Case 36867
                    TextBox_ExifDateTimeOriginal.Text = sTagValue.Trim

                Case 40091
                    TextBox_MTitle.Text = sTagValue.Trim

                Case 40092
                    TextBox_MComments.Text = sTagValue.Trim

                Case 40093
                    TextBox_MAuthor.Text = sTagValue.Trim

                Case 40095
                    TextBox_MSubject.Text = sTagValue.Trim

                Case 40094
                    TextBox_MKeywords.Text = sTagValue.Trim

                ' For IDs 2 and 4 the raw sTagValue is ignored. The boxes take the latitude and
                ' longitude already held in V_MetaDataGPS, which SaveMetaTagEXIF later compares
                ' against the box text.
                Case 2
                    TextBox_Latitude.Text = V_MetaDataGPS.LatitudeValue

                Case 4
                    TextBox_Longitude.Text = V_MetaDataGPS.LongitudeValue
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (SetOngletEXIF)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' bIPTC = True lists the IPTC rows. The edit fields are filled either way.
    ''' </summary>
    Private Sub FillInfoIPTC(Optional ByVal bIPTC As Boolean = True)
        Try
            If V_MetaData Is Nothing Then Exit Sub

            Dim tmpItem As ListViewItem = Nothing

            ' tmpItem stays Nothing when IPTC rows are not listed, but SetOngletIPTC still fills
            ' the edit boxes below.
            If bIPTC = True Then
                tmpItem = ListView_MetaTags.Items.Add("[IPTC]")
                tmpItem.BackColor = Color.LightGreen
            End If

            For i As Integer = 0 To V_MetaData.GetUpperBound(0)
                If V_MetaData(i).TagGroup = "IPTC" Then
                    If bIPTC = True Then
                        tmpItem = ListView_MetaTags.Items.Add(V_MetaData(i).TagName)
                        tmpItem.SubItems.Add(V_MetaData(i).TagValue)
                        tmpItem.SubItems.Add(CStr(V_MetaData(i).TagID))
                    End If
                    SetOngletIPTC(V_MetaData(i).TagID, V_MetaData(i).TagValue)
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (FillInfoIPTC)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Maps IPTC dataset numbers to edit boxes, with the value used untrimmed. Most cases overwrite
    ''' their box, so the last matching row wins. The exceptions are 122, 80 and 85, which append,
    ''' and 25, which builds a list. ClearAll must run before a refill for this reason.
    ''' </summary>
    Private Sub SetOngletIPTC(ByVal iTagId As Integer, ByVal sTagValue As String)
        Try
            Select Case iTagId
                Case 105
                    TextBox_IptcHeadline.Text = sTagValue

                Case 116
                    TextBox_IptcCopyRight.Text = sTagValue

                Case 120
                    TextBox_IptcCaption.Text = sTagValue

                Case 122
                    ' Repeated tags pile up with a trailing separator. For example, two rows "Ann"
                    ' and "Bob" give "Ann;Bob;".
                    TextBox_IptcCaptionWriter.Text &= sTagValue & ";"

                Case 25
                    ' Keywords are placed one per line, with a newline only between entries and
                    ' none at the end. For example, "sea" then "sun" gives "sea", newline, "sun".
                    If TextBox_IptcKeywords.Text <> "" Then TextBox_IptcKeywords.Text &= Environment.NewLine
                    TextBox_IptcKeywords.Text &= sTagValue

                Case 15
                    TextBox_IptcCategories.Text = sTagValue

                Case 10
                    ' The value, converted by vbVal, minus one becomes the list index. A value
                    ' that converts to 3 selects index 2, the third entry. A value outside the
                    ' list's range throws, and the Catch below reports it.
                    TextBox_IptcUrgence.SelectedIndex = CInt(vbVal(sTagValue) - 1)

                Case 80
                    TextBox_IptcByLine.Text &= sTagValue & ";"

                Case 85
                    TextBox_IptcByLineTitle.Text &= sTagValue & ";"

                Case 110
                    TextBox_IptcCredits.Text = sTagValue

                Case 115
                    TextBox_IptcSource.Text = sTagValue

                Case 5
                    TextBox_IptcName.Text = sTagValue

                ' CDate parses the text with the current culture's rules, so the same text can
                ' give a different date on another machine. Text it cannot parse throws into the
                ' Catch below.
                Case 55
                    Dim dtDate As Date
                    dtDate = CDate(sTagValue)
                    Dim sDay As String = CStr(dtDate.Day)

                    ' Day and month are padded to two digits and the year is not. For example, 5
                    ' March 2009 becomes "2009-03-05".
                    If sDay.Length = 1 Then sDay = "0" & sDay

                    dtDate = CDate(sTagValue)
                    Dim sMonth As String = CStr(dtDate.Month)
                    If sMonth.Length = 1 Then sMonth = "0" & sMonth

                    dtDate = CDate(sTagValue)
                    Dim sYear As String = CStr(dtDate.Year)

                    TextBox_IptcDate.Text = sYear & "-" & sMonth & "-" & sDay

                Case 90
                    TextBox_IptcCity.Text = sTagValue

                Case 95
                    TextBox_IptcProvince.Text = sTagValue

                Case 101
                    TextBox_IptcCountry.Text = sTagValue
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (SetOngletIPTC)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the file as a Bitmap, sets the tags on it through cMetaEXIF, then saves. The GPS
    ''' reference and value tags are written only when they differ from what V_MetaDataGPS held at
    ''' read time. Every other tag is written each time, even when its box is empty.
    ''' </summary>
    Sub SaveMetaTagEXIF(ByVal sfileName As String)
        Dim oImage As Bitmap = Nothing
        Dim sRef As String = ""
        Try
            ' The Bitmap keeps the source file open for as long as it lives, so it cannot be saved
            ' back over that same path.
            oImage = New Bitmap(sfileName)

            '---- GPS

            '--- Latitude
            If vbLeft(TextBox_Latitude.Text, 1) = "-" Then
                sRef = "S"
            Else
                sRef = "N"
            End If

            ' The hemisphere comes from the sign of the box text. "-45.5" gives "S", while any
            ' other text, including an empty box, gives "N". The reference is stored under tag 1
            ' and the value under tag 2.
            If V_MetaDataGPS.LatitudeRef <> sRef Then
                cMetaEXIF.SetMetaTagEXIF(1, sRef, oImage)
            End If

            If V_MetaDataGPS.LatitudeValue <> TextBox_Latitude.Text Then
                cMetaEXIF.SetMetaTagEXIF(2, TextBox_Latitude.Text, oImage)
            End If

            '--- Longitude
            If vbLeft(TextBox_Longitude.Text, 1) = "-" Then
                sRef = "W"
            Else
                sRef = "E"
            End If

            ' The same sign rule applies to longitude: a leading "-" gives "W" and anything else
            ' gives "E". The reference goes to tag 3 and the value to tag 4.
            If V_MetaDataGPS.LongitudeRef <> sRef Then
                cMetaEXIF.SetMetaTagEXIF(3, sRef, oImage)
            End If

            If V_MetaDataGPS.LongitudeValue <> TextBox_Longitude.Text Then
                cMetaEXIF.SetMetaTagEXIF(4, TextBox_Longitude.Text, oImage)
            End If

            '---- DocumentName
            cMetaEXIF.SetMetaTagEXIF(269, TextBox_DocumentName.Text, oImage)

            '---- Description
            cMetaEXIF.SetMetaTagEXIF(270, TextBox_ExifDescription.Text, oImage)

            '---- Make
            cMetaEXIF.SetMetaTagEXIF(271, TextBox_ExifMake.Text, oImage)

            '---- Model
            cMetaEXIF.SetMetaTagEXIF(272, TextBox_ExifModel.Text, oImage)

            '---- Software
            cMetaEXIF.SetMetaTagEXIF(305, TextBox_ExifSoftware.Text, oImage)

            '---- ModifyDate
            cMetaEXIF.SetMetaTagEXIF(306, TextBox_ExifModifyDate.Text, oImage)

            '---- Artist
            cMetaEXIF.SetMetaTagEXIF(315, TextBox_ExifArtist.Text, oImage)

            '---- Copyright
            cMetaEXIF.SetMetaTagEXIF(33432, TextBox_ExifCopyright.Text, oImage)

            '---- OriginalDate
            cMetaEXIF.SetMetaTagEXIF(36867, TextBox_ExifDateTimeOriginal.Text, oImage)

            '---- MS-Title
            cMetaEXIF.SetMetaTagEXIF(40091, TextBox_MTitle.Text, oImage)

            '---- MS-Comments
            cMetaEXIF.SetMetaTagEXIF(40092, TextBox_MComments.Text, oImage)

            '---- MS-Author
            cMetaEXIF.SetMetaTagEXIF(40093, TextBox_MAuthor.Text, oImage)

            '---- MS-Keywords
            cMetaEXIF.SetMetaTagEXIF(40094, TextBox_MKeywords.Text, oImage)

            '---- MS-Subject
            cMetaEXIF.SetMetaTagEXIF(40095, TextBox_MSubject.Text, oImage)


            System.Windows.Forms.Application.DoEvents()

            ' Saves the edited image to a side file first, then releases the Bitmap so the
            ' original file can be deleted.
            oImage.Save(sfileName & ".tmp")
            oImage.Dispose()

            System.Windows.Forms.Application.DoEvents()

            ' The original is deleted and the side file copied into its place. The side file is
            ' then removed, leaving only the original path.
            File.Delete(sfileName)

            System.Windows.Forms.Application.DoEvents()

            File.Copy(sfileName & ".tmp", sfileName)

            System.Windows.Forms.Application.DoEvents()

            File.Delete(sfileName & ".tmp")

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (SaveMetaTagEXIF)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on the error path too, releasing the file handle. Disposing again after the
            ' earlier Dispose has no further effect.
            If Not oImage Is Nothing Then oImage.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' A double-click on the thumbnail row opens the embedded thumbnail from cMetaEXIF in the
    ''' viewer. Any other data row shows its name, value and ID, read from sub-items 1 and 2.
    ''' </summary>
    Private Sub ListView_MetaTags_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView_MetaTags.DoubleClick
        Dim sValue As String
        Try
            ' Because of Option Compare Text, this match ignores letter case.
            If ListView_MetaTags.FocusedItem.Text = "ThumbnailData Bitmap Present" Then
                If Not cMetaEXIF.ImageThumbnail Is Nothing Then
                    frmView.Show()
                    frmView.ShowImage("", cMetaEXIF.ImageThumbnail)
                    frmView.Activate()
                End If
            ElseIf ListView_MetaTags.FocusedItem.SubItems.Count > 2 Then
                ' SubItems(2) is the ID column, which has width 0. Group header rows have no
                ' sub-items and show nothing.
                sValue = "Tag Name  = " & ListView_MetaTags.FocusedItem.Text & System.Environment.NewLine & "Tag Value  = " & ListView_MetaTags.FocusedItem.SubItems(1).Text & System.Environment.NewLine & "Tag ID       = " & ListView_MetaTags.FocusedItem.SubItems(2).Text
                MessageBox.Show(sValue, " MetaData Tag info.", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (ListView_MetaTags_DoubleClick)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the form and lists every group again from the V_MetaData already in memory, without
    ''' reading the file again. All and the single-group boxes are kept mutually exclusive by
    ''' unchecking the four group boxes.
    ''' </summary>
    Private Sub CheckBox_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_All.Click
        Try
            ClearAll()

            FillInfoEXIF(True, True, True)
            FillInfoIPTC()

            ' Set after the fill, so the box stays checked even when the click would have toggled
            ' it off.
            CheckBox_All.Checked = True
            CheckBox_EXIF.Checked = False
            CheckBox_MS.Checked = False
            CheckBox_GPS.Checked = False
            CheckBox_IPTC.Checked = False

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (CheckBox_All_Click)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the four group checkboxes. It checks their states after the click, and
    ''' rebuilds the list from memory, not from the file.
    ''' </summary>
    Private Sub CheckBox_Meta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_MS.Click, CheckBox_IPTC.Click, CheckBox_GPS.Click, CheckBox_EXIF.Click
        Try
            ClearAll()

            ' Checking all four, or unchecking the last one, both fall back to the All view. This
            ' way the list is never empty and All never sits checked together with a group box.
            If CheckBox_EXIF.Checked = True And CheckBox_MS.Checked = True And CheckBox_GPS.Checked = True And CheckBox_IPTC.Checked = True Then
                CheckBox_All.Checked = True
                CheckBox_EXIF.Checked = False
                CheckBox_MS.Checked = False
                CheckBox_GPS.Checked = False
                CheckBox_IPTC.Checked = False
                FillInfoEXIF(True, True, True)
                FillInfoIPTC()
            ElseIf CheckBox_EXIF.Checked = False And CheckBox_MS.Checked = False And CheckBox_GPS.Checked = False And CheckBox_IPTC.Checked = False Then
                CheckBox_All.Checked = True
                CheckBox_EXIF.Checked = False
                CheckBox_MS.Checked = False
                CheckBox_GPS.Checked = False
                CheckBox_IPTC.Checked = False
                FillInfoEXIF(True, True, True)
                FillInfoIPTC()
            Else
                CheckBox_All.Checked = False
                ' Only the checked groups are listed. FillInfoIPTC with False still fills the IPTC
                ' edit boxes.
                FillInfoEXIF(CheckBox_EXIF.Checked, CheckBox_MS.Checked, CheckBox_GPS.Checked)
                FillInfoIPTC(CheckBox_IPTC.Checked)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (ReadIPTC)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The argument is inverted: True disables the buttons and False enables them. Next, Previous,
    ''' View and Help are not touched. Save comes back only with View, which ReadMetaTags enables
    ''' after a read that worked.
    ''' </summary>
    Private Sub DesabledObject(ByVal bValue As Boolean)
        ' Save is enabled only when View is also enabled. For example, after a failed read View is
        ' False, so re-enabling leaves Save off.
        bValue = Not bValue
        Button_Refresh.Enabled = bValue
        Button_Open.Enabled = bValue
        Button_Save.Enabled = bValue And Button_View.Enabled
        Button_Exit.Enabled = bValue
    End Sub

    ''' <summary>
    ''' Empties the list and every edit box, and sets the urgency list to no selection with index
    ''' -1. The checkbox handlers and ReadMetaTags rely on this before refilling.
    ''' </summary>
    Sub ClearAll()
        Try
            ListView_MetaTags.Items.Clear()

            '--- EXIF
            TextBox_ExifDescription.Text = ""
            TextBox_ExifModifyDate.Text = ""
            TextBox_ExifCopyright.Text = ""
            TextBox_ExifArtist.Text = ""
            TextBox_ExifMake.Text = ""
            TextBox_ExifModel.Text = ""
            TextBox_ExifSoftware.Text = ""

            '--- Microsoft
            TextBox_MTitle.Text = ""
            TextBox_MAuthor.Text = ""
            TextBox_MKeywords.Text = ""
            TextBox_MSubject.Text = ""
            TextBox_MComments.Text = ""
            TextBox_Latitude.Text = ""
            TextBox_Longitude.Text = ""

            '--- IPTC Informations
            TextBox_IptcUrgence.SelectedIndex = -1
            TextBox_IptcHeadline.Text = ""
            TextBox_IptcCopyRight.Text = ""
            TextBox_IptcCaption.Text = ""
            TextBox_IptcCaptionWriter.Text = ""
            TextBox_IptcKeywords.Text = ""
            TextBox_IptcCategories.Text = ""
            TextBox_IptcByLine.Text = ""
            TextBox_IptcByLineTitle.Text = ""
            TextBox_IptcCredits.Text = ""
            TextBox_IptcSource.Text = ""
            TextBox_IptcName.Text = ""
            TextBox_IptcDate.Text = ""
            TextBox_IptcCity.Text = ""
            TextBox_IptcProvince.Text = ""
            TextBox_IptcCountry.Text = ""

            '--- Other
            TextBox_ExifDateTimeOriginal.Text = ""
            TextBox_DocumentName.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (ClearAll)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_ImporteFileName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ImporteFileName.Click
        Try
            ' Copies the file name without folder or extension into the document name box. For
            ' example, a path ending in "beach.jpg" gives "beach". If the path cannot be parsed,
            ' the box is cleared instead.
            TextBox_DocumentName.Text = Path.GetFileNameWithoutExtension(TextBox_File.Text)
        Catch ex As Exception
            TextBox_DocumentName.Text = ""
        End Try
    End Sub

    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        ' Moving between images is left to frmMain.
        frmMain.SelectNextImg()
    End Sub

    Private Sub Button_Previous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Previous.Click
        frmMain.SelectPreviousImg()
    End Sub

    Private Sub Button_GetLacation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetLacation.Click
        ' Shown without waiting, so this form stays usable while the location form is open.
        frmFindLocation.Show()
        frmFindLocation.Activate()
    End Sub

    Private Sub Button_CheckGoogle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_CheckGoogle.Click
        Try
            ' Opens a map web page in the default browser, passing the box texts as
            ' "latitude,longitude". Both boxes must be non-empty.
            If TextBox_Latitude.Text <> "" And TextBox_Longitude.Text <> "" Then
                System.Diagnostics.Process.Start("http://maps.google.ca/maps?f=d&source=s_d&saddr=" & TextBox_Latitude.Text & "," & TextBox_Longitude.Text)
            Else
                Dim sMessage As String
                ' The warning text comes from the translation file for the current language. The
                ' built-in French text is used when that key gives an empty string.
                sMessage = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#36")
                If sMessage = "" Then sMessage = "Vous devez indiquer une coordonnée!"
                MessageBox.Show(sMessage, My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (Button_CheckGoogle_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Help.Click
        Try
            ' Both spellings, with and without the cedilla, open the French manual, and any other
            ' language opens the English one. Case does not matter here because of Option Compare
            ' Text.
            If V_Language <> "Francais" And V_Language <> "Français" Then
                System.Diagnostics.Process.Start("http://www.imagetools.example/manual.htm")
            Else
                System.Diagnostics.Process.Start("http://www.imagetools.example/manuel.htm")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (Button_Help_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
