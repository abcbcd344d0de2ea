' These are the main form's handlers for building and editing the image list. The load button
' reads every .jpg file in the top level of the source folder and appends one row per file: name,
' three empty columns, width, height, modified date and folder. The click handlers rely on that
' layout when they join column 7 and the row text into a path for frmView. So the source and
' destination handlers keep a trailing backslash on both folder boxes, and Option Compare Text
' makes the = and <> string tests in this file ignore case. bStopExportProcess is read inside the
' loading loop and cleared when loading ends.
Option Compare Text

Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows are appended and the list is never cleared here, so loading the same folder twice lists
    ''' each file twice. Every exit path, including the Exit Sub for an empty folder box, passes
    ''' through the outer Finally. That Finally restores the buttons, hides Stop and clears the stop
    ''' flag.
    ''' </summary>
    Private Sub Button_LoadImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_LoadImage.Click
        Try

            If TextBox_RepSource.Text = "" Then
                ' The warning text is read from the language ini file under key "MsbBox#4"; the
                ' French literal is used only when that lookup returns an empty string.
                Dim sMsg As String =  cInifile.GetKeyName(V_TraducIniPath,V_Language,"MsbBox#4")
                If sMsg = "" Then
                    sMsg = "Vous devez spécifier un répertoire source avant de continuer!"
                End If
                MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                Exit Sub
            End If

            ' The controls are changed before the folder scan so that Stop is the control left for
            ' the user during the loop; the Finally block undoes all three changes.
            DisbledButton(True)
            Button_Stop.Visible = True
            Button_Stop.Focus()
            ' DoEvents lets the form repaint the Stop button before the blocking directory read
            ' starts.
            System.Windows.Forms.Application.DoEvents()


            'on liste les fichiers jpg disponible dans le répertoire source
            Dim jpgFileEntries As String() = Directory.GetFiles(TextBox_RepSource.Text, "*.*", SearchOption.TopDirectoryOnly).Where(Function(f) f.EndsWith(".jpg", StringComparison.OrdinalIgnoreCase)).ToArray()


            ProgressBar1.Value = 0
            ' GetUpperBound(0) + 1 equals the file count: 12 files give upper bound 11 and Maximum
            ' 12, and an empty array gives -1 and Maximum 0.
            ProgressBar1.Maximum = jpgFileEntries.GetUpperBound(0) + 1
            Dim ListviewItem As New ListViewItem
            'Parcourons la Liste 
            For Each fileName As String In jpgFileEntries
                'ListView
                Dim sImageName As String = fileName.Substring(fileName.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
                ' Items.Add returns the new row. The three empty sub-items push width and height
                ' to indexes 4 and 5, the date to 6 and the folder to 7, which the mouse handlers
                ' read. The name is the text after the last separator: "C:\pics\a.JPG" gives
                ' "a.JPG".
                ListviewItem = ListView_Image.Items.Add(sImageName)
                ListviewItem.SubItems.Add("")
                ListviewItem.SubItems.Add("")
                ListviewItem.SubItems.Add("")

                Dim oBitmap As Bitmap = Nothing
                ' If the file cannot be opened as a bitmap, width and height are left empty, so
                ' that row's date and folder still sit at indexes 6 and 7.
                Try
                    ' The whole image is decoded only to read its size. The Finally below disposes
                    ' it, so the file is not held open once its row is filled.
                    oBitmap = New Bitmap(fileName.Replace("\", IO.Path.DirectorySeparatorChar))
                    ListviewItem.SubItems.Add(oBitmap.Size.Width.ToString)
                    ListviewItem.SubItems.Add(oBitmap.Size.Height.ToString)

                Catch ex As Exception
                    ' A file that fails to open shows its own error box and the loop goes on, so a
                    ' folder with several bad files shows one box per file.
                    MessageBox.Show(ex.Message() & System.Environment.NewLine & " (Button_LoadImage_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ListviewItem.SubItems.Add("")
                    ListviewItem.SubItems.Add("")

                Finally
                    If Not (oBitmap Is Nothing) Then
                        oBitmap.Dispose()
                    End If
                End Try

                ' The date is the file's last write time, formatted with the current culture's
                ' short date and short time joined by a space.
                Dim fi As FileInfo = My.Computer.FileSystem.GetFileInfo(fileName)
                Dim Date_Modification As Date = fi.LastWriteTime
                ListviewItem.SubItems.Add(Date_Modification.ToShortDateString() & " " & Date_Modification.ToShortTimeString())
                ' The box text is stored as it stands, and the viewer prefixes it to the file
                ' name. A folder without a trailing backslash would produce a path with the
                ' separator missing.
                ListviewItem.SubItems.Add(TextBox_RepSource.Text)
                ' The number in front of the label is replaced by the row count, and the rest of
                ' the label's current text, such as the word set by Button_RAZ_Click, is carried
                ' over.
                Label_Cnt.Text = ListView_Image.Items.Count & " " & vbRight(Label_Cnt.Text, Label_Cnt.Text.Length - vbInStr(1, Label_Cnt.Text, " "))

                ' The check comes after the row is added, so the picture being read when Stop is
                ' pressed stays in the list. DoEvents lets the Stop click be handled.
                Application.DoEvents()
                If bStopExportProcess Then
                    Exit For
                End If

                ' After a stop the loop exits before this line, so the bar stays one short of the
                ' row just added. Otherwise it reaches exactly Maximum, one step per file.
                ProgressBar1.Value += 1

            Next
            ' The label is set again after the loop so it is also refreshed when no file was found
            ' and the loop body never ran.
            Label_Cnt.Text = ListView_Image.Items.Count & " " & vbRight(Label_Cnt.Text, Label_Cnt.Text.Length - vbInStr(1, Label_Cnt.Text, " "))

            ' Items.Count covers the whole list and not only this load. A folder with no .jpg
            ' files gives no warning when earlier rows are still listed.
            If ListView_Image.Items.Count = 0 Then
                Dim sMsg As String =  cInifile.GetKeyName(V_TraducIniPath,V_Language,"MsbBox#5")
                If sMsg = "" Then
                    sMsg = "Aucune image JPG à importer dans le répertoire source spécifié!"
                End If
                MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            ' Errors from the directory read, such as a folder that does not exist, land here, and
            ' no rows are added.
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (Button_LoadImage_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DisbledButton(False)
            Button_Stop.Visible = False
            bStopExportProcess = False
        End Try
    End Sub


    ''' <summary>
    ''' ch and bAsc are Static, so they keep the last sorted column and direction between clicks.
    ''' The first click on any column sorts descending, a second click on the same column switches
    ''' to ascending, and a third returns to descending. Clicking another column starts over with
    ''' descending.
    ''' </summary>
    Private Sub ListView_Image_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView_Image.ColumnClick
        Try
            Dim lv As ListView = ListView_Image
            Static ch As ColumnHeader

            ' Get the clicked column.
            Dim column As ColumnHeader = lv.Columns(e.Column)
            Static bAsc As Boolean = False
            ' Set the sort direction.
            Dim sort_order As SortOrder

            If ch Is Nothing Then
                ' This is a new column for sorting. Use Descending.
                bAsc = False
                sort_order = SortOrder.Descending
            Else
                ' This column has been sorted before.
                ' See if it's this column.
                If column.Equals(ch) Then
                    ' This is the same column. Reverse the sort order.
                    If bAsc = False Then
                        bAsc = True
                        sort_order = SortOrder.Ascending
                    Else
                        bAsc = False
                        sort_order = SortOrder.Descending
                    End If
                Else
                    ' This is a new column for sorting. Use Descending.
                    bAsc = False
                    sort_order = SortOrder.Descending
                End If
            End If

            ' Save the new sort column.
            ch = column

            ' Sort the list view.
            lv.ListViewItemSorter = New clsListViewComparer(e.Column, sort_order)
            ' A new comparer is created for each click with the column index and the chosen order,
            ' then applied with Sort.
            lv.Sort()

        Catch ex As Exception
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (ListView_Image_ColumnClick)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' On Error Resume Next skips any failing statement, for instance when no row has the focus.
    ''' The path passed to the viewer is the folder in column 7 followed by the file name.
    ''' </summary>
    Private Sub ListView_Image_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView_Image.MouseClick
        On Error Resume Next
        If frmSetInfosImage.Visible Then
            ' The click is passed on to Button_Edit_Click only while frmSetInfosImage is open.
            Button_Edit_Click(sender, e)
        End If
        If frmView.Visible Then
            frmView.ShowImage(ListView_Image.FocusedItem.SubItems(7).Text & ListView_Image.FocusedItem.Text)
        End If

    End Sub

    ''' <summary>
    ''' Unlike a single click, a double click opens frmView when it is hidden and brings it to the
    ''' front before showing the image.
    ''' </summary>
    Private Sub ListView_Image_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView_Image.MouseDoubleClick
        On Error Resume Next
        If frmSetInfosImage.Visible Then
            Button_Edit_Click(sender, e)
        End If
        If Not frmView.Visible Then
            frmView.Show()
        End If
        frmView.Activate()
        frmView.ShowImage(ListView_Image.FocusedItem.SubItems(7).Text & ListView_Image.FocusedItem.Text)

    End Sub

    Sub TextBox_ImageSizeWidth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_ImageSizeWidth.TextChanged
        ' When GetHeight is checked this handler stops, and the height handler does the same when
        ' GetWidth is checked. So the text set below does not start a loop between the two
        ' handlers.
        If RadioButton_GetHeight.Checked Or TextBox_ImageSizeWidth.Text = "" Then
            Exit Sub
        End If
        Try
            ' The height is kept at three quarters of the width. 800 gives 600, and CInt rounds
            ' halves to even, so 1002 gives 751.5 then 752 while 1006 gives 754.5 then 754. Text
            ' that is not a number shows an error box on each keystroke.
            TextBox_ImageSizeHeight.Text = CInt(CInt(TextBox_ImageSizeWidth.Text) * 3 / 4)
        Catch ex As Exception
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (TextBox_ImageSizeWidth_TextChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Sub TextBox_ImageSizeHeight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_ImageSizeHeight.TextChanged
        If RadioButton_GetWidth.Checked Or TextBox_ImageSizeHeight.Text = "" Then
            Exit Sub
        End If
        Try
            ' The reverse ratio: 600 gives 800, and 500 gives 666.67, rounded to 667.
            TextBox_ImageSizeWidth.Text = CInt(CInt(TextBox_ImageSizeHeight.Text) * 4 / 3)
        Catch ex As Exception
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (TextBox_ImageSizeHeight_TextChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TextBox_RepSource_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_RepSource.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter opens Explorer on the folder typed in the box.
                System.Diagnostics.Process.Start("explorer.exe", TextBox_RepSource.Text.Replace("\", IO.Path.DirectorySeparatorChar))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (TextBox_RepSource_KeyDown)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TextBox_RepSource_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox_RepSource.LostFocus
        Try
            If TextBox_RepSource.Text <> "" Then
                ' A trailing backslash is added so the folder can be joined directly to a file
                ' name. With Option Compare Text the test ignores case, which does not matter for
                ' a single backslash.
                If vbRight(TextBox_RepSource.Text, 1) <> "\" Then
                    TextBox_RepSource.Text &= "\"
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (TextBox_RepSource_LostFocus)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TextBox_RepDest_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox_RepDest.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Diagnostics.Process.Start("explorer.exe", TextBox_RepDest.Text.Replace("\", IO.Path.DirectorySeparatorChar))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (TextBox_RepDest_KeyDown)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TextBox_RepDest_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox_RepDest.LostFocus
        Try
            If TextBox_RepDest.Text <> "" Then
                If vbRight(TextBox_RepDest.Text, 1) <> "\" Then
                    TextBox_RepDest.Text &= "\"
                End If
                ' The layout form gets the normalised path only while it is open; it is not
                ' updated if it opens later.
                If frmLayout.Visible Then
                    frmLayout.TextBox_RepDest.Text = TextBox_RepDest.Text
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (TextBox_RepDest_LostFocus)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub Button_BrowseSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_BrowseSource.Click
        Try
            Dim foldbrowse As New FolderBrowserDialog
            With foldbrowse
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = TextBox_RepSource.Text
                .Description = "Sélectionner le répertoire source de vos images"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    TextBox_RepSource.Text = .SelectedPath
                    ' The dialog returns a folder without a trailing backslash, except for a drive
                    ' root such as "C:\". This check keeps the root from getting a second one.
                    If vbRight(TextBox_RepSource.Text, 1) <> "\" Then
                        TextBox_RepSource.Text &= "\"
                    End If

                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (Button_BrowseSource_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_BrowseDest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_BrowseDest.Click
        Try
            Dim foldbrowse As New FolderBrowserDialog
            With foldbrowse
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = TextBox_RepDest.Text
                .Description = "Sélectionner le destination de votre galerie"
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    TextBox_RepDest.Text = .SelectedPath
                    If vbRight(TextBox_RepDest.Text, 1) <> "\" Then
                        TextBox_RepDest.Text &= "\"
                    End If
                    ' As with typed input, an open frmLayout receives the chosen destination.
                    If frmLayout.Visible Then
                        frmLayout.TextBox_RepDest.Text = TextBox_RepDest.Text
                    End If
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (Button_BrowseDest_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub Button_RAZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_RAZ.Click
        Try
            ListView_Image.Items.Clear()

            If frmSetInfosImage.Visible Then
                frmSetInfosImage.Close()
            End If

            ' Resetting the label to "0 images" also supplies the word that the count updates
            ' elsewhere carry over after the number.
            Label_Cnt.Text = "0 images"

        Catch ex As Exception
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (Button_RAZ_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub Button_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Remove.Click
        Try
            If ListView_Image.Items.Count = 0 Then
                Exit Sub
            End If
            If frmSetInfosImage.Visible Then
                frmSetInfosImage.Close()
            End If

            Dim i As Integer
            ' The upper bound of a For loop is evaluated only once. The test below therefore ends
            ' the loop when removals have left fewer rows than that bound.
            For i = 0 To ListView_Image.Items.Count - 1

                If i > ListView_Image.Items.Count - 1 Then
                    Exit Sub
                End If

                ' Each selected row gets its own confirmation. The ini text, when present, is
                ' followed by the file name.
                If ListView_Image.Items.Item(i).Selected = True Then
                    Dim sMsg As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#6")
                    If sMsg = "" Then
                        sMsg = "Voulez-vous vraiment supprimer " & ListView_Image.Items.Item(i).Text
                    Else
                        sMsg &= " " & ListView_Image.Items.Item(i).Text
                    End If

                    Dim rep As DialogResult = MessageBox.Show(sMsg, V_Warning, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If rep <> Windows.Forms.DialogResult.Yes Then
                        ' Any answer other than Yes stops the whole pass, and later selected rows
                        ' are kept.
                        Exit For
                    End If
                    ListView_Image.Items.RemoveAt(i)
                    ' After RemoveAt the following rows shift down one index. Setting i to -1
                    ' makes Next restart the scan at 0. With 5 rows and rows 1 and 3 selected, row
                    ' 1 goes, the scan restarts, the old row 3 is found at 2 and removed, and the
                    ' loop ends when i reaches 3 with only 3 rows left.
                    i = -1
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (Button_Remove_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This runs in Finally, so the count is refreshed even after the Exit Sub inside the
            ' loop.
            Label_Cnt.Text = ListView_Image.Items.Count & " " & vbRight(Label_Cnt.Text, Label_Cnt.Text.Length - vbInStr(1, Label_Cnt.Text, " "))
        End Try
    End Sub


    ''' <summary>
    ''' One handler serves both radio buttons, so switching runs it twice, once for each button's
    ''' change, with the same result. Only the box of the chosen dimension is enabled, and the
    ''' size-detection checkbox is hidden while GetHeight is checked.
    ''' </summary>
    Private Sub RadioButton_GetHeight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_GetWidth.CheckedChanged, RadioButton_GetHeight.CheckedChanged
        Try
            If RadioButton_GetHeight.Checked Then
                CheckBox_DetectPictureSize.Visible = False
            Else
                CheckBox_DetectPictureSize.Visible = True
            End If
            If RadioButton_GetWidth.Checked Then
                TextBox_ImageSizeHeight.Enabled = False
                TextBox_ImageSizeWidth.Enabled = True
            Else
                TextBox_ImageSizeHeight.Enabled = True
                TextBox_ImageSizeWidth.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message() & System.Environment.NewLine & " (RadioButton_GetHeight_CheckedChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_SetDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetDate.Click
        ' The dialog is modal, so the main form waits until it is closed.
        frmSetInfosList.ShowDialog()
    End Sub


End Class
