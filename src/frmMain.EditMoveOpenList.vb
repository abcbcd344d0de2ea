' Lets the user open a gallery list, reorder its rows and open the selected image in the
' frmSetInfosImage editor. Every handler reads and writes the ListView_Image columns by position:
' 0 file name, 1 title, 2 description, 3 date, 4 width, 5 height, 6 file timestamp, 7 folder path.
' Button_OpenList_Click fills these columns from a TXT or XML list, the Up and Down handlers swap
' their texts between adjacent rows, and Button_Edit_Click rebuilds the file path from columns 7
' and 0. Option Compare Text makes every = and <> string comparison here case-insensitive.
Option Compare Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Opens the focused row in the editor form and shows a thumbnail whose longest side is 200
    ''' pixels. The source Bitmap is disposed in Finally, while the thumbnail is handed to the
    ''' PictureBox and disposed the next time an image replaces it.
    ''' </summary>
    Sub Button_Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Edit.Click
        Dim MyImage, CloneImage As System.Drawing.Bitmap
        Try
            Dim ImageFilename As String
            ' With no focused row, the first row is focused and the method goes on to edit it. An
            ' empty list gives a warning instead.
            If Me.ListView_Image.FocusedItem Is Nothing Then
                If Me.ListView_Image.Items.Count > 0 Then
                    Me.ListView_Image.Focus()
                    ' The selection is cleared before it is set, so the item ends up selected and
                    ' focused whatever its state was before.
                    Me.ListView_Image.Items(0).Selected = False
                    Me.ListView_Image.Items(0).Selected = True
                    Me.ListView_Image.Items(0).Focused = True
                    Me.ListView_Image.Items(0).EnsureVisible()
                Else
                    Dim msg As String
                    msg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#8")
                    If msg = "" Then msg = "Vous devez sélectionner un item dans la liste!"
                    MessageBox.Show(msg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Exit Try still runs the Finally block, and the cursor is reset at the end of
                    ' the method as usual.
                    Exit Try
                End If
            End If
            ' Column 7 holds the folder with its trailing separator, so folder and file name join
            ' by plain concatenation.
            ImageFilename = Me.ListView_Image.FocusedItem.SubItems(7).Text & Me.ListView_Image.FocusedItem.Text
            If System.IO.File.Exists(ImageFilename) = False Then
                Dim NewImageFilename, msg As String
                ' When the stored path no longer exists, the file name after the last backslash is
                ' looked up in the current source folder. If it is found there, column 7 is
                ' updated so later edits use the new folder.
                NewImageFilename = ImageFilename.Substring(ImageFilename.LastIndexOf("\") + 1)
                If System.IO.File.Exists(Me.TextBox_RepSource.Text & NewImageFilename) = False Then
                    msg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#33")
                    If msg = "" Then msg = "Fichier non Présent!"
                    Throw New Exception(msg & Environment.NewLine & ImageFilename)
                Else
                    ImageFilename = Me.TextBox_RepSource.Text & NewImageFilename
                    Me.ListView_Image.FocusedItem.SubItems(7).Text = Me.TextBox_RepSource.Text
                End If
            End If
            Me.Cursor = Cursors.WaitCursor
            ' The editor is shown if it is hidden. It is only brought to the front when the Edit
            ' button itself has focus.
            If frmSetInfosImage.Visible = False Then frmSetInfosImage.Show()
            If Me.Button_Edit.Focused Then
                frmSetInfosImage.Activate()
            End If
            ' Backslashes are turned into the platform's separator so the same stored path also
            ' opens where the separator differs.
            MyImage = New Bitmap(ImageFilename.Replace("\", IO.Path.DirectorySeparatorChar))
            Dim origHeight, origWidth, DestHeight, DestWidth As Integer
            origWidth = MyImage.Size.Width
            origHeight = MyImage.Size.Height
            DestHeight = 0
            DestWidth = 0
            ' The aspect ratio is kept. For 800x600 the width becomes 200 and the height becomes
            ' CInt(200*600/800) = 150. For 600x800 the height is 200 and the width is 150. A
            ' square image takes the Else branch and becomes 200x200.
            If origWidth > origHeight Then
                DestWidth = 200
                DestHeight = CInt(((DestWidth) * origHeight) / origWidth)
            Else
                DestHeight = 200
                DestWidth = CInt(((DestHeight) * origWidth) / origHeight)
            End If
            CloneImage = New Bitmap(DestWidth, DestHeight)

            Dim g As Graphics = Nothing
            Try
                g = Graphics.FromImage(CloneImage)
                g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                ' The whole source image is drawn into the thumbnail with bicubic resampling. A
                ' drawing error is reported, but the empty thumbnail is still shown.
                g.DrawImage(MyImage, New Rectangle(0, 0, DestWidth, DestHeight), New Rectangle(0, 0, MyImage.Width, MyImage.Height), System.Drawing.GraphicsUnit.Pixel)
            Catch ex As Exception
                MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Edit_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If Not (g Is Nothing) Then g.Dispose()
            End Try

            frmSetInfosImage.TextBox_ImageIndex.Text = Me.ListView_Image.FocusedItem.Index
            frmSetInfosImage.Label_Name.Text = Me.ListView_Image.FocusedItem.Text
            frmSetInfosImage.Label_Path.Text = Me.ListView_Image.FocusedItem.SubItems(7).Text
            frmSetInfosImage.Label_Size.Text = Me.ListView_Image.FocusedItem.SubItems(4).Text & " X " & Me.ListView_Image.FocusedItem.SubItems(5).Text
            frmSetInfosImage.Label_Date.Text = Me.ListView_Image.FocusedItem.SubItems(6).Text
            ' The old picture is disposed before it is replaced, so repeated edits do not keep
            ' earlier thumbnails in memory.
            If frmSetInfosImage.PictureBox_Photo.Image IsNot Nothing Then frmSetInfosImage.PictureBox_Photo.Image.Dispose()
            frmSetInfosImage.PictureBox_Photo.Image = CloneImage
            frmSetInfosImage.TextBox_Titre.Text = Me.ListView_Image.FocusedItem.SubItems(1).Text
            frmSetInfosImage.TextBox_Desc.Text = Me.ListView_Image.FocusedItem.SubItems(2).Text
            frmSetInfosImage.TextBox_Date.Text = Me.ListView_Image.FocusedItem.SubItems(3).Text
            ' Lets pending paint messages run so the editor shows the new values before the
            ' handler returns.
            Application.DoEvents()
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Edit_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Not (MyImage Is Nothing) Then MyImage.Dispose()
        End Try
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Moves the focused row up one place by swapping the texts of every column with the row above,
    ''' rather than moving ListViewItem objects. Selection and focus then follow the moved row.
    ''' </summary>
    Private Sub Button_Up_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Up.Click
        Try
            ' The buffer holds indexes 0 to 7, which matches the eight columns; a list with more
            ' columns would overflow it.
            Dim TempLig(7) As String
            If Me.ListView_Image.Items.Count = 0 Then Exit Sub
            ' The first row cannot move up. With no focused row, FocusedItem is Nothing, the
            ' exception is caught, and the user is told to select an item.
            If Me.ListView_Image.FocusedItem.Index = 0 Then Exit Sub
            Dim CurIndLig, i As Integer
            CurIndLig = Me.ListView_Image.FocusedItem.Index
            TempLig(0) = Me.ListView_Image.Items(CurIndLig).Text
            For i = 1 To Me.ListView_Image.Columns.Count - 1
                TempLig(i) = Me.ListView_Image.Items(CurIndLig).SubItems(i).Text
            Next
            ' A three-step swap: the current row is saved in TempLig, the row above is copied into
            ' it, and the saved texts are written into the row above.
            Me.ListView_Image.Items(CurIndLig).Text = Me.ListView_Image.Items(CurIndLig - 1).Text
            For i = 1 To Me.ListView_Image.Columns.Count - 1
                Me.ListView_Image.Items(CurIndLig).SubItems(i).Text = Me.ListView_Image.Items(CurIndLig - 1).SubItems(i).Text
            Next
            Me.ListView_Image.Items(CurIndLig - 1).Text = TempLig(0)
            For i = 1 To Me.ListView_Image.Columns.Count - 1
                Me.ListView_Image.Items(CurIndLig - 1).SubItems(i).Text = TempLig(i)
            Next

            ' Moves selection and focus to the row's new position so that repeated clicks keep
            ' moving the same row.
            Me.ListView_Image.Items(CurIndLig).Selected = False
            Me.ListView_Image.Items(CurIndLig - 1).Selected = True
            Me.ListView_Image.Items(CurIndLig - 1).Focused = True
            Me.ListView_Image.Items(CurIndLig - 1).EnsureVisible()
        Catch ex As Exception
            ' Any failure in the swap, most often having no focused row, is reported as a missing
            ' selection. The message comes from the current language with a French fallback.
            Dim msg As String
            msg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#8")
            If msg = "" Then msg = "Vous devez sélectionner un item dans la liste"
            MessageBox.Show(msg, V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of Button_Up_Click: swaps the focused row's column texts with the row below, then
    ''' moves selection and focus down.
    ''' </summary>
    Private Sub Button_Dwn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Dwn.Click
        Try
            Dim TempLig(7) As String
            If Me.ListView_Image.Items.Count = 0 Then Exit Sub
            ' The last row cannot move down. The empty-list check comes first because
            ' FocusedItem.Index is used here.
            If Me.ListView_Image.FocusedItem.Index = Me.ListView_Image.Items.Count - 1 Then Exit Sub
            Dim CurIndLig, i As Integer

            CurIndLig = Me.ListView_Image.FocusedItem.Index
            TempLig(0) = Me.ListView_Image.Items(CurIndLig).Text
            For i = 1 To Me.ListView_Image.Columns.Count - 1
                TempLig(i) = Me.ListView_Image.Items(CurIndLig).SubItems(i).Text
            Next
            Me.ListView_Image.Items(CurIndLig).Text = Me.ListView_Image.Items(CurIndLig + 1).Text
            For i = 1 To Me.ListView_Image.Columns.Count - 1
                Me.ListView_Image.Items(CurIndLig).SubItems(i).Text = Me.ListView_Image.Items(CurIndLig + 1).SubItems(i).Text
            Next
            Me.ListView_Image.Items(CurIndLig + 1).Text = TempLig(0)
            For i = 1 To Me.ListView_Image.Columns.Count - 1
                Me.ListView_Image.Items(CurIndLig + 1).SubItems(i).Text = TempLig(i)
            Next
            Me.ListView_Image.Items(CurIndLig).Selected = False
            Me.ListView_Image.Items(CurIndLig + 1).Selected = True
            Me.ListView_Image.Items(CurIndLig + 1).Focused = True
            Me.ListView_Image.Items(CurIndLig + 1).EnsureVisible()
        Catch ex As Exception
            Dim msg As String
            msg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#8")
            If msg = "" Then msg = "Vous devez sélectionner un item dans la liste"
            MessageBox.Show(msg, V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Imports an image list into ListView_Image from either a TXT or an XML gallery file,
    ''' optionally clearing the current list first. For XML it also sets the gallery title, folder,
    ''' source and destination folders and may offer to adjust the target resolution. The Finally
    ''' block always re-enables the buttons and refreshes the item counter, even after Cancel or an
    ''' error.
    ''' </summary>
    Private Sub Button_OpenList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_OpenList.Click
        Try
            If Me.ListView_Image.Items.Count > 0 Then
                Dim msg As String
                msg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#9")
                If msg = "" Then msg = "Désirez-vous effacer la liste avant l'importation?"
                Dim response As Integer = MessageBox.Show(msg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                ' Yes clears the list before the import, No appends the imported rows to the
                ' existing ones, and Cancel stops before the file dialog opens.
                If response = DialogResult.Cancel Then Exit Sub
                If response = DialogResult.Yes Then Me.ListView_Image.Items.Clear()
            End If
            'il n'y a pas de "sync" possible si on fait une importation de TXT , car il manque les données XML
            Dim FileOpen As New OpenFileDialog
            FileOpen.InitialDirectory = Me.TextBox_RepDest.Text
            FileOpen.Filter = "Fichier TXT, XML (*.txt, *.xml)|*.txt;*.xml"
            FileOpen.FilterIndex = 2
            FileOpen.RestoreDirectory = True
            Dim FileName, line As String
            If FileOpen.ShowDialog() = DialogResult.OK Then
                FileName = FileOpen.FileName
                ' Only a name ending in txt, compared case-insensitively, goes down the TXT route;
                ' every other chosen file is parsed as XML.
                If vbRight(FileName.ToLower, 3) = "txt" Then
                    'following code is for the import of TXT files!! (converted in the last version)
                    'Legacy code for future use, we keep it for a while
                    GetIniFileInfos(FileName, sender, e)

                    ' Buttons are disabled while the file is read; the outer Finally enables them
                    ' again.
                    line = ""
                    Dim file As System.IO.StreamReader = Nothing
                    Dim FoundImgSection As Boolean = False
                    Try
                        DisbledButton(True)
                        file = New System.IO.StreamReader(FileName, System.Text.Encoding.Default)
                        While file.Peek() >= 0
                            line = file.ReadLine()

                            ' Lines are ignored until a [images] header line is seen. After that,
                            ' each non-empty line other than the header becomes one row.
                            If line.ToLower = "[images]" Then FoundImgSection = True
                            If FoundImgSection = True And line <> "" And line.ToLower.Trim <> "[images]" Then
                                ' Fields are separated by semicolons: the first is the item text
                                ' and the rest become sub-items in order. A line with fewer fields
                                ' gives a row with fewer columns.
                                Dim MyArr() As String = line.Split(";"c)
                                Dim ListImgItem As System.Windows.Forms.ListViewItem = Me.ListView_Image.Items.Add(MyArr(0))
                                For i As Integer = 1 To MyArr.GetUpperBound(0)
                                    ListImgItem.SubItems.Add(MyArr(i))
                                Next i
                            End If
                        End While
                    Catch ex As Exception
                        MessageBox.Show(ex.Message & Environment.NewLine & " (Button_OpenList_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        If Not (file Is Nothing) Then file.Close()
                    End Try
                    'Code for legacy TXT import ends here
                Else
                    'here is code for the import of XML files - the actual file format!!
                    Dim strDTDFilePath As String = FileName.Substring(0, FileName.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1) & "xml_gallery.dtd"
                    ' Makes sure xml_gallery.dtd is beside the gallery file before it is loaded,
                    ' copying it from the application's SourcesFiles folder when it is missing. An
                    ' existing copy is never overwritten.
                    If System.IO.File.Exists(strDTDFilePath) = False Then
                        Dim strSourceFilePath As String = System.AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles\xml_gallery.dtd"
                        If System.IO.File.Exists(strSourceFilePath) Then
                            System.IO.File.Copy(strSourceFilePath, strDTDFilePath)
                        End If
                    End If
                    Dim xmldoc As New Xml.XmlDocument()
                    ' A missing galleryName or folderName element makes SelectSingleNode return
                    ' Nothing, so InnerText throws and the outer Catch reports the error.
                    xmldoc.Load(FileName)
                    Dim GalleryName As String = xmldoc.SelectSingleNode("/gallery/galleryName").InnerText
                    Me.TextBox_Titre.Text = GalleryName
                    Dim FolderName As String = xmldoc.SelectSingleNode("/gallery/folderName").InnerText
                    Me.TextBox_GalleryName.Text = FolderName
                    Dim strTmpWidth As String = ""
                    Dim strTmpHeight As String = ""
                    Dim strTmpPhysicalWidth As String = ""
                    Dim strTmpPhysicalHeight As String = ""
                    Dim strTmpWidth2 As String = ""
                    Dim strTmpHeight2 As String = ""
                    ' Each image element adds one row whose sub-items are appended in column
                    ' order: title, description, date, width, height, file timestamp, folder.
                    Dim xmlnList As System.Xml.XmlNodeList = xmldoc.SelectNodes("/gallery/images/image")
                    For Each image As System.Xml.XmlNode In xmlnList
                        Dim strFilename As String = image.SelectSingleNode("filename").InnerText
                        Dim lsvImageitem As Windows.Forms.ListViewItem = Me.ListView_Image.Items.Add(strFilename)
                        lsvImageitem.SubItems.Add(image.SelectSingleNode("title").InnerText)
                        lsvImageitem.SubItems.Add(image.SelectSingleNode("description").InnerText)
                        Dim strImageDate As String = image.SelectSingleNode("date").InnerText
                        ' An empty date or "00" gives an empty date column.
                        If strImageDate <> "" And strImageDate <> "00" Then
                            ' The date's InnerText joins its child texts, so year 2005 with month
                            ' 3 reads "20053" (length 5) and with month 12 reads "200512" (length
                            ' 6). In that case the children are read again to build "2005-3", or
                            ' just "2005" when the month is "0".
                            If strImageDate.Length = 5 Or strImageDate.Length = 6 Then
                                Try
                                    Dim strYear As String = image.SelectSingleNode("date/year").InnerText
                                    If strYear <> "0" Then
                                        Dim strMonth As String = image.SelectSingleNode("date/month").InnerText
                                        If strMonth <> "0" Then
                                            lsvImageitem.SubItems.Add(strYear & "-" & strMonth)
                                        Else
                                            lsvImageitem.SubItems.Add(strYear)
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' If year or month is missing, SelectSingleNode returns
                                    ' Nothing, and the raw date text is stored instead.
                                    lsvImageitem.SubItems.Add(strImageDate)
                                End Try
                            Else
                                lsvImageitem.SubItems.Add(strImageDate)
                            End If
                        Else
                            lsvImageitem.SubItems.Add("")
                        End If
                        ' The physical width and height go into columns 4 and 5 unchanged, as
                        ' text.
                        Dim strPhysicalWidth As String = image.SelectSingleNode("physical/width").InnerText
                        Dim strPhysicalHeight As String = image.SelectSingleNode("physical/height").InnerText
                        lsvImageitem.SubItems.Add(strPhysicalWidth)
                        lsvImageitem.SubItems.Add(strPhysicalHeight)

                        ' Works out a shared dimension across the list. The first image's size is
                        ' remembered; the first later image with the same height sets
                        ' strTmpHeight, or else one with the same width sets strTmpWidth. After
                        ' that, the search stops. Example: 800x600 then 640x600 gives a shared
                        ' height of 600.
                        If strTmpWidth = "" And strTmpHeight = "" Then
                            If strTmpPhysicalWidth = "" Then
                                strTmpPhysicalWidth = strPhysicalWidth
                                strTmpPhysicalHeight = strPhysicalHeight
                            Else
                                If strTmpPhysicalHeight = strPhysicalHeight Then
                                    strTmpHeight = strPhysicalHeight
                                ElseIf strTmpPhysicalWidth = strPhysicalWidth Then
                                    strTmpWidth = strPhysicalWidth
                                End If
                            End If
                        End If

                        'Try To get image Size
                        Dim RepSource As String = FileName.Substring(0, FileName.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1) & FolderName & "\thumbnails\"
                        Dim MyTumpImage As System.Drawing.Bitmap = Nothing
                        Try
                            If strTmpWidth2 = "" And strTmpHeight2 = "" Then
                                If (strTmpWidth <> "" Or strTmpHeight <> "") AndAlso IO.File.Exists(RepSource & strFilename) Then
                                    MyTumpImage = New Bitmap((RepSource & strFilename).Replace("\", IO.Path.DirectorySeparatorChar))
                                    strTmpWidth2 = MyTumpImage.Size.Width
                                    strTmpHeight2 = MyTumpImage.Size.Height
                                End If
                            End If
                        Catch ex As Exception
                        Finally
                            If Not (MyTumpImage Is Nothing) Then MyTumpImage.Dispose()
                        End Try

                        ' Images are expected in the folderName\images\ folder beside the XML
                        ' file; that folder becomes the source folder and the XML's folder becomes
                        ' the destination.
                        RepSource = FileName.Substring(0, FileName.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1) & FolderName & "\images\"
                        'Set file path (used on some of next calculations)
                        If Me.TextBox_RepSource.Text <> RepSource Then
                            Me.TextBox_RepSource.Text = RepSource
                            Me.TextBox_RepDest.Text = FileName.Substring(0, FileName.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
                        End If
                        'Set Date of file
                        Dim finfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(RepSource & strFilename)
                        ' The file timestamp is filled in only when the image file exists at the
                        ' derived path; otherwise it stays empty.
                        If System.IO.File.Exists(RepSource & strFilename) = True Then
                            Dim strDate As DateTime = finfo.LastWriteTime
                            lsvImageitem.SubItems.Add(strDate.ToShortDateString & " " & strDate.ToShortTimeString)
                        Else
                            lsvImageitem.SubItems.Add("")
                        End If
                        ' Column 7 stores the images folder that Button_Edit_Click joins with the
                        ' file name.
                        lsvImageitem.SubItems.Add(RepSource)
                        finfo = Nothing
                    Next
                    ' If a shared width was found and differs from the configured width, the user
                    ' may switch to width mode and adopt it. Otherwise a shared height that
                    ' differs leads to the same offer for height mode. Width is checked first, and
                    ' only one offer is made.
                    If strTmpWidth <> "" And strTmpWidth <> Me.TextBox_ImageSizeWidth.Text Then
                        Dim msg As String
                        msg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#10")
                        If msg = "" Then msg = "La résolution des fichiers importés semble différente de celle spécifiée! Désirez-vous ajuster la résolution?"
                        Dim response As Integer = MessageBox.Show(msg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If response = DialogResult.Yes Then
                            Me.RadioButton_GetWidth.Checked = True
                            Me.TextBox_ImageSizeWidth.Text = strTmpWidth
                        End If
                    ElseIf strTmpHeight <> "" And strTmpHeight <> Me.TextBox_ImageSizeHeight.Text Then
                        Dim msg As String
                        msg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#10")
                        If msg = "" Then msg = "La résolution des fichiers importés semble différente de celle spécifiée! Désirez-vous ajuster la résolution?"
                        Dim response As Integer = MessageBox.Show(msg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If response = DialogResult.Yes Then
                            Me.RadioButton_GetHeight.Checked = True
                            Me.TextBox_ImageSizeHeight.Text = strTmpHeight
                            ' Height mode also selects the last entry of the size combo box.
                            Me.ComboBox_Size.SelectedIndex = Me.ComboBox_Size.Items.Count - 1
                        End If
                    End If
                    'End of code for XML import
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_OpenList_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every exit path, including Cancel and errors, so the buttons disabled during
            ' a TXT import never stay disabled.
            DisbledButton(False)
            ' Rewrites the counter label with the current item count and keeps the text after its
            ' first space, so "12 images" becomes "15 images" once the list holds 15 rows.
            Me.Label_Cnt.Text = Me.ListView_Image.Items.Count & " " & vbRight(Me.Label_Cnt.Text, Me.Label_Cnt.Text.Length - vbInStr(1, Me.Label_Cnt.Text, " "))
        End Try
    End Sub

End Class
