' Writes one shared set of metadata values into the image files listed on the main form. The Set
' button walks the main form's image list and picks either every item or only the selected ones.
' For each pick it builds the file path and hands it to ImportEXIF. ImportEXIF reads the tag texts
' from the meta tags form, applies them to a loaded bitmap through cMetaEXIF, and replaces the
' file on disk. The Stop button raises a shared flag that the loop checks on each pass.
Option Compare Text
Imports PhotoGalleryGenerator.modGeneral
Public Class frmImportMetaData

    ''' <summary>
    ''' Set by the Stop button, reset at the start of every run, and read at the top of each loop
    ''' pass.
    ''' </summary>
    Private bStop As Boolean = False

    Private Sub frmImportMetaData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Language(Me)
        Me.BackgroundImage = BG_Image
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Me.Close()
    End Sub

    Private Sub Button_Set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Set.Click
        Try
            Dim i As Integer
            Dim sFileName As String
            bStop = False
            ' The bar runs up to the item count and its value is i + 1, so with 4 items the last
            ' pass shows 4 of 4. An empty list skips the loop.
            Me.ProgressBar1.Maximum = frmMain.ListView_Image.Items.Count
            Me.ProgressBar1.Visible = True
            Me.Button_Stop.Visible = True
            Me.Button_Set.Enabled = False
            Me.Button_Exit.Enabled = False
            For i = 0 To frmMain.ListView_Image.Items.Count - 1
                If bStop Then Exit For
                Me.ProgressBar1.Value = i + 1
                ' Pumping messages here is what lets a Stop click reach bStop while the loop runs.
                Application.DoEvents()
                ' With the checkbox cleared, every item is processed. With it set, only the
                ' selected items are.
                If Me.CheckBox_Selected.Checked = False Or frmMain.ListView_Image.Items(i).Selected = True Then
                    ' The text of sub-item 8 is put in front of the item text to form the full
                    ' file path.
                    sFileName = frmMain.ListView_Image.Items(i).SubItems(8).Text & frmMain.ListView_Image.Items(i).Text
                    Call Me.ImportEXIF(sFileName)
                End If
                Application.DoEvents()
            Next i
        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (Button_Set_Click)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Button_Set.Enabled = True
            Me.Button_Exit.Enabled = True
            Me.ProgressBar1.Visible = False
            Me.Button_Stop.Visible = False
        End Try
        ' The form closes after every run, whether the run finished, was stopped or failed.
        Me.Close()
    End Sub

    Private Sub Button_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Stop.Click
        bStop = True
    End Sub

    Public Sub ImportEXIF(ByVal sfileName As String)
        Dim oBitmap As Bitmap = Nothing
        Try
            oBitmap = New Bitmap(sfileName)
            Call cMetaEXIF.ImportSetTagEXIF(&H10E, frmMetaTags.TextBox_ExifDescription.Text, oBitmap) 'Description de l'image
            Call cMetaEXIF.ImportSetTagEXIF(&H10F, frmMetaTags.TextBox_ExifMake.Text, oBitmap) 'Marque de l'appareil
            Call cMetaEXIF.ImportSetTagEXIF(&H110, frmMetaTags.TextBox_ExifModel.Text, oBitmap) 'Modèle de l'appareil
            Call cMetaEXIF.ImportSetTagEXIF(&H131, frmMetaTags.TextBox_ExifSoftware.Text, oBitmap) 'Logiciel
            Call cMetaEXIF.ImportSetTagEXIF(&H132, frmMetaTags.TextBox_ExifModifyDate.Text, oBitmap) 'Date et Heure de la modification
            Call cMetaEXIF.ImportSetTagEXIF(&H13B, frmMetaTags.TextBox_ExifArtist.Text, oBitmap) 'Artist
            Call cMetaEXIF.ImportSetTagEXIF(&H8298, frmMetaTags.TextBox_ExifCopyright.Text, oBitmap) 'Droit d'auteur
            Call cMetaEXIF.ImportSetTagEXIF(&H9003, frmMetaTags.TextBox_ExifDateTimeOriginal.Text, oBitmap) 'Pris le 
            Call cMetaEXIF.ImportSetTagEXIF(&H9C9B, frmMetaTags.TextBox_MTitle.Text, oBitmap) 'Titre
            Call cMetaEXIF.ImportSetTagEXIF(&H9C9C, frmMetaTags.TextBox_MComments.Text, oBitmap) 'Commentaire
            Call cMetaEXIF.ImportSetTagEXIF(&H9C9D, frmMetaTags.TextBox_MAuthor.Text, oBitmap) 'Auteur
            Call cMetaEXIF.ImportSetTagEXIF(&H9C9E, frmMetaTags.TextBox_MKeywords.Text, oBitmap) 'Mots-clés
            Call cMetaEXIF.ImportSetTagEXIF(&H9C9F, frmMetaTags.TextBox_MSubject.Text, oBitmap) 'Sujet
            Application.DoEvents()
            ' The bitmap keeps its source file open, so it is saved to a side file and disposed
            ' before the original is deleted and replaced by a copy.
            oBitmap.Save(sfileName & ".tmp")
            oBitmap.Dispose()
            Application.DoEvents()
            System.IO.File.Delete(sfileName)
            Application.DoEvents()
            System.IO.File.Copy(sfileName & ".tmp", sfileName)
            Application.DoEvents()
            System.IO.File.Delete(sfileName & ".tmp")
        Catch ex As Exception
            ' Errors are reported and handled per file, so the calling loop moves on to the next
            ' file.
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (ImportEXIF)", My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If oBitmap IsNot Nothing Then oBitmap.Dispose()
        End Try
    End Sub

End Class
