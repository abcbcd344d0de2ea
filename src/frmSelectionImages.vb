' Lets the user pick JPEG files from the source folder typed in frmMain.TextBox_RepSource and
' append them to frmMain's image list. On load, each *.jpg in that folder is drawn as a 75x75
' thumbnail into ListView_Image. DoEvents runs between files so the Stop button can set
' bStopExportProcess and end the loop early. The checked items are then copied to
' frmMain.ListView_Image with their size and last-write time, and the form clears itself and
' closes. Paths are built by joining the folder text and the file name directly, so the folder
' text must end with a path separator.
Option Compare Text
Option Explicit On

Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.IO

Public Class frmSelectionImages
    ''' <summary>
    ''' Set by the Stop button and checked once per image in the Load loop. The Load handler's
    ''' Finally resets it to False so the next load starts unstopped.
    ''' </summary>
    Private bStopExportProcess As Boolean = False

#Region "Methodes - Events"
    Private Sub frmSelectImages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Initialise la langue
            Language(Me)

            ' Initialise l'image de fond de l'interface
            Me.BackgroundImage = BG_Image
            ' Shows the form before the loop so thumbnails appear one by one while the files load.
            Me.Visible = True

            ' Met à jour l'interface
            Button_Stop.Visible = True
            ProgressBar1.Visible = True

            ' Actions that read the list stay off while it fills. The outer Finally turns them
            ' back on whether the loop ends, stops or fails.
            Button_SelectAll.Visible = False
            Button_View.Enabled = False
            Button_AddImages.Enabled = False

            ' Supprime toutes les images de la liste 
            ImageList1.Images.Clear()

            Dim oImage As Bitmap
            Dim oImageThumb As Bitmap
            Dim key As String
            Dim SourceGraphic As Graphics

            ' Only the top folder is searched. An empty folder gives an empty array, so Maximum
            ' becomes 0 and the loop does nothing.
            Dim sImagesList() As String = Directory.GetFiles(frmMain.TextBox_RepSource.Text, "*.jpg")

            With ProgressBar1
                .Value = 0
                ' The upper bound plus one is the file count, e.g. 12 files give a bound of 11 and
                ' a Maximum of 12, one step per image.
                .Maximum = sImagesList.GetUpperBound(0) + 1
            End With

            ' Associe la liste d'images à la source de données
            ListView_Image.LargeImageList = ImageList1

            ' DoEvents lets the form paint and take the focus before the first file is decoded.
            Button_Stop.Focus()
            Application.DoEvents()

            ' Initialise les variables
            Dim i As Integer = 0

            ' Ajoute toutes les images dans la liste (avec redimensionnement des images)
            For Each sImage As String In sImagesList
                ' Resetting these lets Finally dispose only what this file created, never objects
                ' already disposed on the previous pass.
                oImage = Nothing
                oImageThumb = Nothing
                SourceGraphic = Nothing
                Try
                    oImage = New Bitmap(sImage)

                    ' Redimensionne les images d'origine pour générer de petites images
                    oImageThumb = New Bitmap(75, 75)
                    SourceGraphic = Graphics.FromImage(oImageThumb)
                    SourceGraphic.InterpolationMode = InterpolationMode.HighQualityBicubic
                    ' The whole source is stretched to 75x75 without keeping its proportions, e.g.
                    ' 4000x3000 is squeezed to a square.
                    SourceGraphic.DrawImage(oImage, New Rectangle(0, 0, 75, 75), New Rectangle(0, 0, oImage.Width, oImage.Height), GraphicsUnit.Pixel)

                    ' Isole la clé (nom de fichier seul)
                    key = sImage.Substring(sImage.LastIndexOf("\") + 1)

                    ' Ajoute les images
                    ImageList1.Images.Add(New Bitmap(oImageThumb, ImageList1.ImageSize))
                    ' i follows the position of the bitmap just added to ImageList1, so each item
                    ' shows its own thumbnail. The item text is the bare file name taken after the
                    ' last backslash, e.g. "a.jpg" from "C:\Photos\a.jpg".
                    ListView_Image.Items.Add(key, i)

                    ' Incrémente la variable
                    i += 1

                    ' Gestion du processus (action utilsateur)
                    Application.DoEvents()
                    ' Exiting here still runs both Finally blocks, so the objects are disposed and
                    ' the buttons restored. Thumbnails already added stay in the list.
                    If bStopExportProcess = True Then Exit Sub

                    ' Incrément la barre de progression
                    ProgressBar1.Value += 1
                Catch ex As Exception
                    ' Only the message is passed on. The outer handler shows it once, and files
                    ' after the failing one are not loaded.
                    Throw New Exception(ex.Message)
                Finally
                    ' Libère les objets image
                    If Not (SourceGraphic Is Nothing) Then SourceGraphic.Dispose()
                    ' The ImageList holds its own resized copy made above, so the thumbnail can be
                    ' released here.
                    If Not (oImageThumb Is Nothing) Then oImageThumb.Dispose()
                    If Not (oImage Is Nothing) Then oImage.Dispose()
                End Try
            Next
        Catch ex As Exception
            Dim sMsg = ex.Message & System.Environment.NewLine & " (frmSelectImages_Load)"
            MessageBox.Show(sMsg, V_Error & " - " & My.Application.Info.AssemblyName & "  Version " _
                        & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Met à jour l'interface
            bStopExportProcess = False
            Button_Stop.Visible = False
            ProgressBar1.Visible = False

            Button_SelectAll.Visible = True
            Button_View.Enabled = True
            Button_AddImages.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the items on close empties the list.
    ''' </summary>
    Private Sub frmSelectImages_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Supprime toutes les images de la liste 
        ListView_Image.Items.Clear()
    End Sub

    ''' <summary>
    ''' Copies each checked item into frmMain.ListView_Image, reading each file from disk.
    ''' </summary>
    Private Sub Button_AddImages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_AddImages.Click
        Try
            Button_AddImages.Enabled = False
            Button_View.Enabled = False
            Button_SelectAll.Enabled = False

            Cursor = Cursors.WaitCursor

            Dim Item As New ListViewItem
            Dim i As Integer
            Dim img As Bitmap
            Dim dDate As Date
            Dim oFI As IO.FileInfo

            ' *** Valeurs de 0 à N-1 (selon la documentation MSDN)
            For i = 0 To ListView_Image.Items.Count - 1
                ' >>>> Ici on verifie si la case de la listview est cochée
                If ListView_Image.Items.Item(i).Checked = True Then
                    ' >> Création d'un nouvel item et ajout des sous items
                    Item = frmMain.ListView_Image.Items.Add(ListView_Image.Items.Item(i).Text)
                    ' Empty title, caption and keywords come first, so width, height, date, an
                    ' empty comment and the folder fill subitems 4 to 8.
                    Item.SubItems.Add("") ' Titre
                    Item.SubItems.Add("") ' Legende
                    Item.SubItems.Add("") ' Keywords

                    ' Info Source
                    img = New Bitmap(frmMain.TextBox_RepSource.Text & ListView_Image.Items.Item(i).Text)
                    Item.SubItems.Add(img.Size.Width.ToString)
                    Item.SubItems.Add(img.Size.Height.ToString)
                    img.Dispose()

                    oFI = My.Computer.FileSystem.GetFileInfo(frmMain.TextBox_RepSource.Text & "" & ListView_Image.Items.Item(i).Text)
                    dDate = oFI.LastWriteTime
                    ' The date and time are formatted with the current culture's short patterns.
                    Item.SubItems.Add(dDate.ToShortDateString & " " & dDate.ToShortTimeString)

                    ' Comm
                    Item.SubItems.Add("")
                    Item.SubItems.Add(frmMain.TextBox_RepSource.Text)
                End If
            Next
        Catch ex As Exception
            Dim sMsg = ex.Message & System.Environment.NewLine & " (Button_AddImages_Click)"
            MessageBox.Show(sMsg, V_Error & " - " & My.Application.Info.AssemblyName & "  Version " _
                        & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Button_AddImages.Enabled = True
            Button_View.Enabled = True
            Button_SelectAll.Enabled = True

            Cursor = Cursors.Default

            ' Supprime toutes les images de la liste 
            ListView_Image.Items.Clear()
            ' Finally clears and closes even after an error. Items copied before the failure
            ' remain in frmMain and the rest are dropped.
            Me.Close()
        End Try
    End Sub

    Private Sub Button_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SelectAll.Click
        Try
            Dim i As Integer
            ' Checks every row, so Add copies all loaded images.
            For i = 0 To ListView_Image.Items.Count - 1
                ListView_Image.Items.Item(i).Checked = True
            Next
        Catch ex As Exception
            Dim sMsg = ex.Message & System.Environment.NewLine & " (Button_SelectAll_Click)"
            MessageBox.Show(sMsg, V_Error & " - " & My.Application.Info.AssemblyName & "  Version " _
                        & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_Stop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Stop.Click
        bStopExportProcess = True
    End Sub

    Private Sub Button_View_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_View.Click
        Try
            ' The focused item, not the checked ones, decides which file is shown.
            If ListView_Image.FocusedItem Is Nothing Then
                ' The message comes from the translation INI file. The French text is used when
                ' the key returns an empty string.
                Dim sMsg As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#8")
                If sMsg = "" Then
                    sMsg = "Vous devez sélectionner un item dans la liste!"
                End If
                MessageBox.Show(sMsg, V_Warning & " - " & My.Application.Info.AssemblyName & "  Version " _
                        & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Else
                Cursor = Cursors.WaitCursor

                ' frmView is shown only if hidden, then activated so it comes to the front.
                If Not frmView.Visible Then
                    frmView.Show()
                End If
                frmView.Activate()

                frmView.ShowImage(frmMain.TextBox_RepSource.Text & ListView_Image.FocusedItem.Text, Nothing)
            End If
        Catch ex As Exception
            Dim sMsg = ex.Message & System.Environment.NewLine & " (Button_View_Click)"
            MessageBox.Show(sMsg, V_Error & " - " & My.Application.Info.AssemblyName & "  Version " _
                        & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Placed after the Try block, so the cursor is reset on both branches and after an error.
        Cursor = Cursors.Default
    End Sub

    Private Sub ListView_Image_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView_Image.MouseClick
        ' While the viewer is open, clicking an item shows that image straight away. Nothing
        ' happens when the viewer is closed.
        If frmView.Visible Then
            Button_View_Click(sender, e)
        End If
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Me.Close()
    End Sub
#End Region

End Class
