' Lists the JPEG files of frmMain's source directory as 75x75 thumbnails and copies the checked
' ones as rows into frmMain.ListView_Image. Load fills ImageList1 and ListView_Image in step, with
' a running counter tying each item to its image index. The Stop button and the load loop share
' bStopExportProcess, and Application.DoEvents inside the loop lets the click be handled mid-load.
' Button_View and a list click open the selected image in frmView. Option Compare Text makes = and
' Like string comparisons case-insensitive.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer Off

Public Class frmSelectImages
    'VARIABLES LOCALES
    Dim bStopExportProcess As Boolean = False
    '------------------------------------------------------------------------------------------------------------------------------------------
    'INITIALISE LA LISTE DES IMAGES
    '------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub frmSelectImages_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.BackgroundImage = BG_Image
            ' The form is shown before the loop so thumbnails and progress appear while loading.
            Me.Visible = True
            Me.Button_Stop.Visible = True
            Me.ProgressBar1.Visible = True
            ' These buttons stay unusable during the load and are restored in the Finally block,
            ' including after Stop or an error.
            Me.Button_SelectAll.Visible = False
            Me.Button_View.Enabled = False
            Me.Button_AddImages.Enabled = False
            Me.ImageList1.Images.Clear()
            ' Keeps only names ending in ".jpg", ignoring case: "A.JPG" is kept, and "b.jpeg" and
            ' "c.png" are dropped. A missing directory throws here, and the outer Catch reports
            ' it.
            Dim ImagesFileList() As String = System.IO.Directory.GetFiles(frmMain.TextBox_RepSource.Text, "*.*").Where(Function(f) f.EndsWith(".jpg", StringComparison.OrdinalIgnoreCase)).ToArray()
            Me.ProgressBar1.Value = 0
            ' The upper bound plus one equals the file count, and an empty list gives -1 + 1 = 0.
            Me.ProgressBar1.Maximum = ImagesFileList.GetUpperBound(0) + 1
            Me.ListView_Image.LargeImageList = ImageList1
            Me.Button_Stop.Focus()
            ' Lets the form paint and the Stop button take focus before the long loop starts.
            Application.DoEvents()
            ' Index of the next image in ImageList1. It only rises after both the image and its
            ' list item are added, so item n always shows image n.
            Dim t As Integer = 0
            For Each ImageFile As String In ImagesFileList
                '*** Initialise
                Dim bm As Bitmap = Nothing
                Dim thumb As Bitmap = Nothing
                Dim g As Graphics = Nothing
                Try
                    ' On Windows the separator is "\", so this Replace changes nothing there.
                    bm = New Bitmap(ImageFile.Replace("\", IO.Path.DirectorySeparatorChar))
                    thumb = New Bitmap(75, 75)
                    g = Graphics.FromImage(thumb)
                    g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
                    ' The whole source is stretched into 75x75 without keeping proportions, so a
                    ' 4000x3000 photo is squeezed horizontally.
                    g.DrawImage(bm, New Rectangle(0, 0, 75, 75), New Rectangle(0, 0, bm.Width, bm.Height), GraphicsUnit.Pixel)
                    Dim sPictureName As String = ImageFile.Substring(ImageFile.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
                    ' Copies and rescales the thumbnail to the image list's size, so disposing
                    ' thumb in Finally does not affect the stored image.
                    ImageList1.Images.Add(New Bitmap(thumb, ImageList1.ImageSize))
                    ListView_Image.Items.Add(sPictureName, t)
                    t += 1
                    Application.DoEvents()
                    ' Returning here still runs both Finally blocks, so the bitmaps are disposed
                    ' and the buttons restored. Thumbnails loaded so far stay listed.
                    If Me.bStopExportProcess = True Then Exit Sub
                    Me.ProgressBar1.Value += 1
                Catch ex As Exception
                    ' Only the message is kept. The outer Catch shows it, and the loop stops at
                    ' the first unreadable file.
                    Throw New Exception(ex.Message)
                Finally
                    If Not g Is Nothing Then g.Dispose()
                    If Not thumb Is Nothing Then thumb.Dispose()
                    If Not bm Is Nothing Then bm.Dispose()
                End Try
            Next ImageFile
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (frmSelectImages_Load)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.bStopExportProcess = False
            Me.Button_Stop.Visible = False
            Me.ProgressBar1.Visible = False
            Me.Button_SelectAll.Visible = True
            Me.Button_View.Enabled = True
            Me.Button_AddImages.Enabled = True
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------
    'QUAND ON FERME LE FORMULAIRE, VIDE LA LISTE DES IMAGES
    '------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub frmSelectImages_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Only the items are cleared here, and ImageList1 is emptied at the next Load.
        ListView_Image.Items.Clear()
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------
    'IMPORTER DANS LA LISTE DES IMAGES (frmMain.ListView_Image) LES ITEMS SELECTIONNES
    '------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Button_AddImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AddImages.Click
        Try
            Button_AddImages.Enabled = False
            Button_View.Enabled = False
            Button_SelectAll.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            Dim lineitem As New ListViewItem()
            For t As Integer = 0 To (ListView_Image.Items.Count - 1)
                If ListView_Image.Items.Item(t).Checked = True Then
                    ' Sub-items are added in a fixed order (name, version, category, description,
                    ' width, height, modification date, source). frmMain's columns rely on this
                    ' order.
                    lineitem = frmMain.ListView_Image.Items.Add(ListView_Image.Items.Item(t).Text)
                    lineitem.SubItems.Add("") 'Version
                    lineitem.SubItems.Add("") 'Catégorie
                    lineitem.SubItems.Add("") 'Description
                    ' The path is the source text box joined directly to the file name, so the
                    ' text box must end with a separator, as in "C:\Photos\" & "a.jpg". The bitmap
                    ' is opened only to read its size and is disposed right after.
                    Dim bm As New Bitmap((frmMain.TextBox_RepSource.Text & ListView_Image.Items.Item(t).Text).Replace("\", IO.Path.DirectorySeparatorChar))
                    lineitem.SubItems.Add(bm.Size.Width.ToString)  'Largeur
                    lineitem.SubItems.Add(bm.Size.Height.ToString)  'Hauteur
                    bm.Dispose()
                    Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(frmMain.TextBox_RepSource.Text & "" & ListView_Image.Items.Item(t).Text)
                    Dim Date_Modification As Date = fi.LastWriteTime
                    ' Uses the current culture's short date and time formats.
                    lineitem.SubItems.Add(Date_Modification.ToShortDateString & " " & Date_Modification.ToShortTimeString)  'Date de modification
                    lineitem.SubItems.Add(frmMain.TextBox_RepSource.Text)  'Source
                End If
            Next
        Catch ex As Exception
            ' An error stops the loop, but rows already added to frmMain stay there.
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_AddImages_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Button_AddImages.Enabled = True
            Button_View.Enabled = True
            Button_SelectAll.Enabled = True
            Me.Cursor = Cursors.Default
            ' Runs whether or not the import succeeded, so the dialog always clears its list and
            ' closes after Add.
            ListView_Image.Items.Clear()
            Me.Close()
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------
    'SELECTIONNE TOUS LES ITEMS DE LA LISTE
    '------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Button_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SelectAll.Click
        Try
            For t As Integer = 0 To (ListView_Image.Items.Count - 1)
                ListView_Image.Items.Item(t).Checked = True
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_SelectAll_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------
    'ABANDONNE L'ACTION EN COURS
    '------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Button_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Stop.Click
        ' This only takes effect because the Load loop calls DoEvents, which lets this click be
        ' processed.
        Me.bStopExportProcess = True
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------
    'FAIT APPARAITRE LA FENETRE DE VISUALISATION DE L'IMAGE ACTUELLEMENT SELECTIONNER
    '------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Button_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_View.Click
        Try
            ' With no focused item, Exit Try skips to the cursor reset below.
            If ListView_Image.FocusedItem Is Nothing = True Then 'Aucun item n'est sélectionné
                ' Reads the message from the translation INI under the current language's section,
                ' and uses the French text when the key is empty or missing.
                Dim sMsbText As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#8")
                If sMsbText = "" Then sMsbText = "Vous devez sélectionner un item dans la liste!"
                MessageBox.Show(sMsbText, V_Warning & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Try
            End If
            Me.Cursor = Cursors.WaitCursor
            ' Uses frmView's default instance, showing it only if it is hidden and then bringing
            ' it to the front.
            If frmView.Visible = False Then frmView.Show()
            frmView.Activate()
            ' Same path rule as in the import: the source text must end with a separator.
            frmView.ShowImage(frmMain.TextBox_RepSource.Text & ListView_Image.FocusedItem.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_View_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Placed outside the Try so the cursor is reset after an error and after Exit Try alike.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ListView_Image_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView_Image.MouseClick
        ' While the viewer is open, each list click shows the newly focused image in it. When the
        ' viewer is closed, clicks do nothing extra.
        If frmView.Visible = True Then Call Button_View_Click(sender, e)
    End Sub
    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        ' Closing raises FormClosed, which clears the list items.
        Me.Close()
    End Sub
End Class
