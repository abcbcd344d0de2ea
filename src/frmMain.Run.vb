' Builds a web photo gallery from the images listed in ListView_Image when Run is clicked. Each
' image is resized into an images folder and a thumbnails folder, an XML index is written beside
' the gallery folder, and support files can be copied next to it. An existing gallery folder and
' XML index are first renamed to .tmp backups, which the outer Catch puts back if a later step
' throws and which are deleted once the run succeeds. The list view is both input and shared
' state: its folder column may be repointed to the source folder, and its width and height columns
' are overwritten with the resized sizes, which the XML step reads back. Option Compare Text makes
' the string comparisons here case-insensitive.
Option Compare Text

Imports System.IO
Imports System.Xml
Imports System.Drawing.Drawing2D

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Member"

    Private ColumnHeaderExtra As System.Windows.Forms.ColumnHeader

#End Region

#Region "Event"

    ''' <summary>
    ''' Runs the whole export on the UI thread. Nothing on disk changes until Validation passes and,
    ''' for an existing gallery, until the user confirms.
    ''' </summary>
    Private Sub Button_Run_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Run.Click

        Dim bmpTemp As System.Drawing.Bitmap = Nothing
        Dim ofstr As FileStream
        Dim sw As StreamWriter = Nothing
        Dim iMsgBox As Integer
        Dim sDirDest As String = Nothing
        Dim sMsg As String = Nothing
        Dim sSourcePath As String = Nothing
        Dim sDirFilter As String = Nothing

        Try

            ' Exit Try runs the Finally and then falls through to EndRun, so a failed validation
            ' only resets the buttons.
            If Not Validation() Then Exit Try

            DisbledButton(True)
            Button_Stop.Visible = True

            ' The maximum counts one step per image, one for the folder setup, one for the XML
            ' index, and one more when source files are copied. For example, 10 images with
            ' sources gives 13.
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = ListView_Image.Items.Count + 2 'Plus deux étape
            If CheckBox_AddSources.Checked Then ProgressBar1.Maximum += 1

            Label_Etape.Text = "Création du répertoire destination"
            If Directory.Exists(TextBox_RepDest.Text & TextBox_GalleryName.Text) Then 'Rep Existe

                'Msgbox si existe
                sMsg = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#1")
                ' The confirmation text comes from the translation ini file. An empty first key is
                ' taken to mean there is no translation, and the whole French text is used instead
                ' of the three translated parts.
                If sMsg = "" Then
                    sMsg = "Le répertoire destination de la galerie est présent, si vous continuer, ce répertoire et sont contenu sera supprimé!" & Environment.NewLine & Environment.NewLine & _
                           "Une copie sera créée sous """ & TextBox_GalleryName.Text & ".tmp""" & Environment.NewLine & _
                           "Cette copie sera restaurée en cas d'erreur OU effacée à la fin de l'opération si complétée avec succès!"
                Else
                    sMsg = sMsg & Environment.NewLine & Environment.NewLine & _
                           cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#2") & " """ & TextBox_GalleryName.Text & ".tmp""" & Environment.NewLine & _
                           cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#3")
                End If
                iMsgBox = MessageBox.Show(sMsg, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                ' Cancel leaves the existing gallery untouched, because no backup has been made
                ' yet.
                If iMsgBox = Windows.Forms.DialogResult.Cancel Then Exit Try

                'tenter de renomer le rep en supprimant la vielle copie s'il y a lieu
                Try
                    ' An older .tmp backup is deleted first because the rename would fail on an
                    ' existing name. RenameDirectory takes only the new name, not a path. The
                    ' renamed folder stays readable during the loop and can be restored on
                    ' failure.
                    sDirDest = TextBox_RepDest.Text & TextBox_GalleryName.Text & ".tmp"
                    If Directory.Exists(sDirDest) Then Directory.Delete(sDirDest, True)
                    My.Computer.FileSystem.RenameDirectory(TextBox_RepDest.Text & TextBox_GalleryName.Text, TextBox_GalleryName.Text & ".tmp")
                Catch ex As Exception
                    ' A failed rename jumps straight to EndRun rather than to the outer Catch,
                    ' because nothing has been moved yet and there is nothing to restore.
                    MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Run_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    GoTo EndRun
                End Try

            End If

            'Effacer la version Temp du repertoire
            If Directory.Exists(TextBox_RepDest.Text & TextBox_GalleryName.Text) Then
                ' Anything still at the gallery path is removed so that the structure below is
                ' built from empty.
                Try
                    Directory.Delete(TextBox_RepDest.Text & TextBox_GalleryName.Text, True)
                Catch ex As Exception
                    MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Run_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    GoTo EndRun
                End Try
            End If

            'Effacer la version Temp du Fichier XML
            If File.Exists(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml") Then
                Try
                    ' The previous XML index is kept as ".xml.tmp" so the outer Catch can put it
                    ' back. An older backup is removed first because the rename throws if the
                    ' target name already exists.
                    If File.Exists(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml.tmp") Then File.Delete(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml.tmp")
                    My.Computer.FileSystem.RenameFile(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml", TextBox_GalleryName.Text & ".xml.tmp")
                    File.Delete(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml")
                Catch ex As Exception
                    Throw New System.Exception(ex.Message)
                End Try
            End If

            'Créer la structure de rep
            Try
                ' These wrappers rethrow only the message and drop the original exception type.
                ' The outer Catch then shows that message after restoring the backups.
                Directory.CreateDirectory(TextBox_RepDest.Text & TextBox_GalleryName.Text)
                Directory.CreateDirectory(TextBox_RepDest.Text & TextBox_GalleryName.Text & "\images")
                Directory.CreateDirectory(TextBox_RepDest.Text & TextBox_GalleryName.Text & "\thumbnails")
            Catch ex As Exception
                Throw New System.Exception(ex.Message)
            End Try

            ProgressBar1.Value += 1
            ' Stop is honoured only between steps. It goes through the outer Catch, which puts
            ' the .tmp backups back in place of the partial gallery, with no error box.
            If bStopExportProcess Then Throw New OperationCanceledException

            ' For each row, the original is read once, written twice (full size and thumbnail),
            ' and the row is updated before progress moves on.
            For i As Integer = 0 To ListView_Image.Items.Count - 1

                Label_Etape.Text = "Création " & ListView_Image.Items(i).Text & "  (" & i + 1 & " sur " & ListView_Image.Items.Count & ")"
                ' DoEvents lets the label repaint and lets queued UI events, such as a Stop click,
                ' run inside this loop.
                Application.DoEvents()

                'Test adresse
                sDirDest = ListView_Image.Items(i).SubItems(7).Text & ListView_Image.Items(i).Text
                sDirFilter = sDirDest.Substring(0, sDirDest.LastIndexOf("\") + 1).ToLower
                sSourcePath = TextBox_RepDest.Text & TextBox_GalleryName.Text & "\"
                sSourcePath = sSourcePath.ToLower
                If vbLeft(sDirFilter, sSourcePath.Length) = sSourcePath Then
                    sDirDest = TextBox_RepDest.Text & TextBox_GalleryName.Text & ".tmp" & "\images\" & ListView_Image.Items(i).Text
                End If

                ' A missing file falls back to the source folder. If that path was the one already
                ' tried, or the fallback is missing too, the run fails with the localized "file
                ' missing" text and the paths involved.
                If Not File.Exists(sDirDest) Then
                    If TextBox_RepSource.Text & ListView_Image.Items(i).Text <> sDirDest Then

                        sDirDest = TextBox_RepSource.Text & ListView_Image.Items(i).Text

                        If Not File.Exists(sDirDest) Then

                            Dim sMsgLog As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#33")
                            If sMsgLog = "" Then sMsgLog = "Fichier non Présent!"
                            Throw New System.Exception(sMsgLog & Environment.NewLine & ListView_Image.Items(i).SubItems(7).Text & ListView_Image.Items(i).Text & Environment.NewLine & sDirDest)

                        End If

                        ' The row's folder column is repointed to the source folder, where the
                        ' file was actually found.
                        ListView_Image.Items(i).SubItems(7).Text = TextBox_RepSource.Text

                    Else

                        Dim sMsgLog As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#33")
                        If sMsgLog = "" Then sMsgLog = "Fichier non Présent!"
                        Throw New System.Exception(sMsgLog & Environment.NewLine & ListView_Image.Items(i).SubItems(7).Text & ListView_Image.Items(i).Text)

                    End If
                End If

                'Tiré grandeur originalle
                Dim iOriginalWidth As Integer
                Dim iOriginalHeight As Integer
                ' Backslashes become the platform separator before loading. bmpTemp holds the
                ' original for both outputs and is disposed at the end of each pass.
                bmpTemp = New Bitmap(sDirDest.Replace("\", IO.Path.DirectorySeparatorChar))
                iOriginalWidth = bmpTemp.Size.Width
                iOriginalHeight = bmpTemp.Size.Height

                'Ajuster la nouvelle grandeur de limage en fonction du ratio Height/Width
                '  // Ratio = Width / Height 	

                Dim newImageHeight As Integer = 0
                Dim newImageWidth As Integer = 0

                ' Fixed height applies when the height option is chosen, or when the width option
                ' is chosen with auto-detect on a portrait picture. Otherwise a landscape picture
                ' gets the fixed width, and anything else (square, or portrait without
                ' auto-detect) uses the width box as its height. The other side keeps the ratio,
                ' and CInt rounds to nearest, ties to even. Example: 3000x2000 at width 800 gives
                ' 800x533, and 2000x3000 without auto-detect gives 533x800.
                If RadioButton_GetHeight.Checked Or (RadioButton_GetWidth.Checked And CheckBox_DetectPictureSize.Checked And iOriginalWidth < iOriginalHeight) Then
                    'Hauteur fixe (changer seulement si ajustement automatique et porait portrait)
                    newImageHeight = CInt(TextBox_ImageSizeHeight.Text) 'La hauteur du fichier que l'on veux foutre dans la bdd
                    newImageWidth = CInt((newImageHeight * iOriginalWidth) / iOriginalHeight) ' Width = (desireHeight * OriginalWidth) /  OriginalHeight
                ElseIf iOriginalWidth > iOriginalHeight Then 'Largeur Fixe
                    newImageWidth = CInt(TextBox_ImageSizeWidth.Text) 'La largeur du fichier que l'on veux foutre dans la bdd
                    newImageHeight = CInt((newImageWidth * iOriginalHeight) / iOriginalWidth) ' Height = (desireWidth * OriginalHeight) /  OriginalWidth
                Else 'Largeur Fixe
                    newImageHeight = CInt(TextBox_ImageSizeWidth.Text) 'La largeur du fichier que l'on veux foutre dans la bdd
                    newImageWidth = CInt((newImageHeight * iOriginalWidth) / iOriginalHeight) ' Width = (desireHeight * OriginalWidth) /  OriginalHeight
                End If

                ' g and objBitmap are disposed in the Finally even when drawing or saving fails,
                ' and the error is rethrown with its message only.
                Dim objBitmap As New Bitmap(newImageWidth, newImageHeight)
                Dim g As Graphics = Graphics.FromImage(objBitmap)

                Try

                    g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    g.DrawImage(bmpTemp, New Rectangle(0, 0, newImageWidth, newImageHeight), New Rectangle(0, 0, bmpTemp.Width, bmpTemp.Height), GraphicsUnit.Pixel)
                    ' The output is always JPEG-encoded, whatever the file name's extension, and
                    ' keeps that name in the gallery images folder.
                    objBitmap.Save((TextBox_RepDest.Text & TextBox_GalleryName.Text & "\images\" & ListView_Image.Items(i).Text).Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)

                Catch ex As Exception
                    Throw New System.Exception(ex.Message)
                Finally
                    If g IsNot Nothing Then g.Dispose()
                    If objBitmap IsNot Nothing Then objBitmap.Dispose()
                End Try

                'Mise a jour de la grandeur
                ListView_Image.Items(i).SubItems(4).Text = newImageWidth
                ListView_Image.Items(i).SubItems(5).Text = newImageHeight

                'Ajuster daterite
                If CheckBox_SetDateSource.Checked And ListView_Image.Items(i).SubItems(6).Text <> "" Then
                    ' CDate parses the date column with the current culture. Only the full-size
                    ' image gets this date, not the thumbnail.
                    System.IO.File.SetLastWriteTime(TextBox_RepDest.Text & TextBox_GalleryName.Text & "\images\" & ListView_Image.Items(i).Text, CDate(ListView_Image.Items(i).SubItems(6).Text))
                End If

                'Tiré grandeur originalle
                If RadioButton_GetHeight.Checked Or (RadioButton_GetWidth.Checked And CheckBox_DetectPictureSize.Checked And iOriginalWidth < iOriginalHeight) Then
                    'Hauteur fixe (changer seulement si ajustement automatique et porait portrait)
                    newImageHeight = CInt(V_ThumbSizeHeight) 'La hauteur du fichier que l'on veux foutre dans la bdd
                    newImageWidth = CInt((newImageHeight * iOriginalWidth) / iOriginalHeight) ' Width = (desireHeight * OriginalWidth) /  OriginalHeight
                ElseIf iOriginalWidth > iOriginalHeight Then 'Largeur Fixe
                    newImageWidth = CInt(V_ThumbSizeWidth) 'La largeur du fichier que l'on veux foutre dans la bdd
                    newImageHeight = CInt((newImageWidth * iOriginalHeight) / iOriginalWidth) ' Height = (desireWidth * OriginalHeight) /  OriginalWidth
                Else 'Largeur Fixe
                    newImageHeight = CInt(V_ThumbSizeWidth) 'La largeur du fichier que l'on veux foutre dans la bdd
                    newImageWidth = CInt((newImageHeight * iOriginalWidth) / iOriginalHeight) ' Width = (desireHeight * OriginalWidth) /  OriginalHeight
                End If

                ' The thumbnail size above uses the same orientation rule, still tested on the
                ' original size and the same option buttons, with V_ThumbSizeHeight and
                ' V_ThumbSizeWidth as targets. It is drawn from the original bitmap, not from the
                ' resized one.
                Dim objBitmapTn As New Bitmap(newImageWidth, newImageHeight)

                Try

                    ' g is reassigned to a new Graphics here, after the one for the full-size
                    ' image was disposed.
                    g = Graphics.FromImage(objBitmapTn)
                    g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    g.DrawImage(bmpTemp, New Rectangle(0, 0, newImageWidth, newImageHeight), New Rectangle(0, 0, bmpTemp.Width, bmpTemp.Height), GraphicsUnit.Pixel)
                    objBitmapTn.Save((TextBox_RepDest.Text & TextBox_GalleryName.Text & "\thumbnails\" & ListView_Image.Items(i).Text).Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Jpeg)

                Catch ex As Exception
                    Throw New System.Exception(ex.Message)
                Finally
                    If g IsNot Nothing Then g.Dispose()
                    If objBitmapTn IsNot Nothing Then objBitmapTn.Dispose()
                End Try

                'Effacer le bitmap Temp
                bmpTemp.Dispose()

                ' A stop request is seen only after both files for this image have been written.
                ProgressBar1.Value += 1
                If bStopExportProcess Then Throw New OperationCanceledException

            Next

            Try

                ' This block's Catch rewraps every error, including a cancel, as a plain
                ' Exception. The outer Catch therefore relies on bStopExportProcess, not the
                ' exception type, to stay silent.
                Label_Etape.Text = "Création de " & TextBox_GalleryName.Text & ".xml"
                Application.DoEvents()

                ' The index is written beside the gallery folder, not inside it, in the system's
                ' default ANSI code page, which its first line declares.
                ofstr = New FileStream(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml", FileMode.Create)
                sw = New StreamWriter(ofstr, System.Text.Encoding.Default)

                ' The encoding name in the declaration is read from the writer, so it matches the
                ' bytes that follow.
                sw.WriteLine("<?xml version=""1.0"" encoding=""" & sw.Encoding.WebName & """?>")
                sw.WriteLine("<!DOCTYPE gallery SYSTEM ""xml_gallery.dtd"">")
                sw.WriteLine("<?xml-stylesheet type=""text/xsl"" href=""xml_gallery.xml""?>")
                sw.WriteLine("")
                sw.WriteLine("<gallery>")
                sw.WriteLine("")
                ' Text fields go inside CDATA sections, so markup characters in titles and
                ' descriptions are written without escaping.
                sw.WriteLine("<galleryName><![CDATA[" & TextBox_Titre.Text & "]]></galleryName>")
                sw.WriteLine("<folderName><![CDATA[" & TextBox_GalleryName.Text & "]]></folderName>")
                sw.WriteLine("")
                sw.WriteLine("<images>")
                sw.WriteLine("")

                Dim iFic As Integer
                Dim sFicWidth As String
                Dim sFicHeight As String
                Dim iOriginalWidth As Integer
                Dim iOriginalHeight As Integer

                For iFic = 0 To ListView_Image.Items.Count - 1

                    sw.WriteLine("<image>")
                    sw.WriteLine("<filename><![CDATA[" & ListView_Image.Items(iFic).Text & "]]></filename>")
                    sw.WriteLine("<title><![CDATA[" & ListView_Image.Items(iFic).SubItems(1).Text & "]]></title>")
                    sw.WriteLine("<description><![CDATA[" & ListView_Image.Items(iFic).SubItems(2).Text & "]]></description>")
                    sw.WriteLine("<date><![CDATA[" & ListView_Image.Items(iFic).SubItems(3).Text & "]]></date>")

                    'Tiré grandeur originalle
                    sFicWidth = ""
                    sFicHeight = ""
                    ' The size is recomputed from the resized values in columns 4 and 5 using the
                    ' same rule, which gives back the saved size. Example: 800x533 is landscape,
                    ' so width 800 and height 800*533/800 = 533.
                    iOriginalWidth = CInt(ListView_Image.Items(iFic).SubItems(4).Text)
                    iOriginalHeight = CInt(ListView_Image.Items(iFic).SubItems(5).Text)

                    If RadioButton_GetHeight.Checked Or (RadioButton_GetWidth.Checked And CheckBox_DetectPictureSize.Checked And iOriginalWidth < iOriginalHeight) Then
                        'Hauteur fixe (changer seulement si ajustememnt automatique et porait portrait)
                        sFicHeight = TextBox_ImageSizeHeight.Text
                        sFicWidth = CInt((CInt(sFicHeight) * iOriginalWidth) / iOriginalHeight)
                    ElseIf iOriginalWidth > iOriginalHeight Then 'Largeur Fixe
                        sFicWidth = TextBox_ImageSizeWidth.Text
                        sFicHeight = CInt((CInt(sFicWidth) * iOriginalHeight) / iOriginalWidth)
                    Else 'Hauteur Fixe
                        sFicHeight = TextBox_ImageSizeWidth.Text
                        sFicWidth = CInt((CInt(sFicHeight) * iOriginalWidth) / iOriginalHeight)
                    End If

                    sw.WriteLine("<physical>")
                    sw.WriteLine("<width>" & sFicWidth & "</width>")
                    sw.WriteLine("<height>" & sFicHeight & "</height>")
                    sw.WriteLine("</physical>")
                    sw.WriteLine("</image>")
                    sw.WriteLine("")

                Next

                sw.WriteLine("</images>")
                sw.WriteLine("")
                sw.WriteLine("</gallery>")

                ProgressBar1.Value += 1
                ' On a stop here the index is complete but still open. The Finally closes it
                ' before the outer Catch deletes or replaces it.
                If bStopExportProcess Then Throw New OperationCanceledException


                'Ajouter les fichier CSS / XSL


                'Pour ajouter le xsl et le Css
                If CheckBox_AddSources.Checked Then

                    Label_Etape.Text = "Ajout des fichier sources"
                    Application.DoEvents()

                    ' Files from the SourcesFiles folder next to the executable go into the
                    ' destination folder, beside the index that names xml_gallery.xml and
                    ' xml_gallery.dtd without a path. A missing SourcesFiles folder makes GetFiles
                    ' throw, which triggers the restore.
                    Dim aSourceFil As String() = Directory.GetFiles(System.AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles", "*.*", SearchOption.TopDirectoryOnly)
                    Dim sMaj = ""

                    Dim sFile As String
                    Dim sRepDestFile As String

                    For Each sFile In aSourceFil

                        ' The destination name is the part after the last platform separator.
                        sRepDestFile = TextBox_RepDest.Text & sFile.Substring(sFile.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
                        ' sMaj stays empty, so a file already in the destination is kept and
                        ' only missing ones are copied.
                        If Not File.Exists(sRepDestFile) Or sMaj = "y" Then 'Le fichier ne porte pas à confusion on le copie
                            File.Copy(sFile, sRepDestFile, True)
                        ElseIf sMaj = "" Then

                        End If

                    Next

                    ProgressBar1.Value += 1
                    If bStopExportProcess Then Throw New OperationCanceledException

                End If

                'Effacer la version Temp du repertoire
                Try
                    ' On success the backups are removed. Errors are ignored because the new
                    ' gallery is already complete, and a leftover .tmp folder is deleted when the
                    ' next run over the same gallery starts.
                    sDirDest = TextBox_RepDest.Text & TextBox_GalleryName.Text & ".tmp"
                    If Directory.Exists(sDirDest) Then Directory.Delete(sDirDest, True)
                    If File.Exists(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml.tmp") Then File.Delete(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml.tmp")
                Catch ex As Exception
                End Try

                Label_Etape.Text = "Complété..."
                Application.DoEvents()

            Catch ex As Exception
                Throw New System.Exception(ex.Message)
            Finally
                ' The writer is flushed and closed before the outer Catch runs, so the index file
                ' is not held open while the restore deletes or renames it.
                If Not (sw Is Nothing) Then sw.Flush()
                If Not (sw Is Nothing) Then sw.Close()
            End Try


        Catch ex As Exception

            'Restaurer rep et fichier s'il y a lieu

            Try

                ' Only what was backed up is restored. If the gallery folder or XML file did not
                ' exist before the run, there is no .tmp and the partial output stays on disk.
                ' Restore errors are swallowed so the original error is still reported.
                If Directory.Exists(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".tmp") Then

                    'Effacer le rep si present
                    If Directory.Exists(TextBox_RepDest.Text & TextBox_GalleryName.Text) Then Directory.Delete(TextBox_RepDest.Text & TextBox_GalleryName.Text, True)
                    'Renommer au non original
                    My.Computer.FileSystem.RenameDirectory(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".tmp", TextBox_GalleryName.Text)

                End If

                If File.Exists(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml.tmp") Then

                    'Effacer le fichier si present
                    If File.Exists(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml") Then File.Delete(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml")
                    'Renommer au non original
                    My.Computer.FileSystem.RenameFile(TextBox_RepDest.Text & TextBox_GalleryName.Text & ".xml.tmp", TextBox_GalleryName.Text & ".xml")

                End If
            Catch ex2 As Exception
            End Try

            ' A cancelled run restores silently, and any other failure shows the message passed up
            ' from the step that failed.
            If Not bStopExportProcess Then MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Run_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            ' bmpTemp is already disposed after each completed image. This covers a failure while
            ' an original is still open.
            If Not (bmpTemp Is Nothing) Then bmpTemp.Dispose()

        End Try

' Reached after success, cancel, failure, Exit Try and the GoTo jumps. The buttons come back and
' the stop flag is cleared for the next run.
EndRun:
        DisbledButton(False)
        Button_Stop.Visible = False
        bStopExportProcess = False

    End Sub

#End Region

End Class
