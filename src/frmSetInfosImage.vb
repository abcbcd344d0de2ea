' Lets the user edit the title, description and date of one picture row in frmMain's
' ListView_Image, with the row index held as text in TextBox_ImageIndex. Button_Set writes the
' three text boxes into subitems 1 to 3, but refuses input containing &, < or >. Previous and Next
' compare the boxes with the row and offer to save through Button_Set_Click, stopping if the save
' did not take. They then move the list selection one row and call frmMain.Button_Edit_Click. A
' double click on the picture loads the file named by subitem 7 plus the item text, scales it to a
' 400-wide or 300-high copy and shows it in frmView.
Option Compare Text
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Runtime.InteropServices
Public Class frmSetInfosImage

    ''' <summary>
    ''' With the window's own Left, Top, Width and Height passed in, the SetWindowPos calls below
    ''' only change its z-order and keep it shown.
    ''' </summary>
    Private Const SWP_SHOWWINDOW As Int32 = &H40
    ''' <summary>
    ''' In Win32, hWndInsertAfter of -1 means HWND_TOPMOST and -2 means HWND_NOTOPMOST; both values
    ''' are used by Previous and Next.
    ''' </summary>
    Private Declare Auto Function SetWindowPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal x As Int32, ByVal y As Int32, ByVal cx As Int32, ByVal cy As Int32, ByVal flags As Int32) As Boolean

    Private Sub frmPicture_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Initialise l'image de fond du Form
        Me.BackgroundImage = BG_Image
    End Sub

    ''' <summary>
    ''' Also called directly by Previous and Next. It returns nothing, so those callers detect a
    ''' refused save by comparing the row with the text boxes afterwards.
    ''' </summary>
    Private Sub Button_Set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Set.Click
        Dim errMsg As String
        Dim MessageTemp As String
        Dim TableMsg As String()

        ' A hit in any of the nine tests rejects the whole save. A non-numeric or out-of-range
        ' TextBox_ImageIndex throws before any subitem is written, and lands in the Catch.
        Try

            'Vérifie que les champs ne contiennent pas d'information non valide
            If vbInStr(1, TextBox_Titre.Text, "&") > 0 Or _
               vbInStr(1, TextBox_Desc.Text, "&") > 0 Or _
               vbInStr(1, TextBox_Date.Text, "&") > 0 Or _
               vbInStr(1, TextBox_Titre.Text, ">") > 0 Or _
               vbInStr(1, TextBox_Desc.Text, ">") > 0 Or _
               vbInStr(1, TextBox_Date.Text, ">") > 0 Or _
               vbInStr(1, TextBox_Titre.Text, "<") > 0 Or _
               vbInStr(1, TextBox_Desc.Text, "<") > 0 Or _
               vbInStr(1, TextBox_Date.Text, "<") > 0 Then

                ' Each message is looked up under its key in the translation file for V_Language,
                ' and an empty result falls back to the French literal.
                MessageTemp = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#34")
                If MessageTemp = "" Then
                    MessageTemp = "Vous avez utilisé un caractère non permis!"
                End If

                ' The forbidden characters are appended after the translated text, so they show in
                ' every language.
                errMsg = MessageTemp & " (&, <, >)"
                TableMsg = {V_Warning, " - ", My.Application.Info.AssemblyName, "  Version ", My.Application.Info.Version.ToString}
                MessageBox.Show(errMsg, String.Concat(TableMsg), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Leaving here keeps the row unchanged, which is how Previous and Next know the
                ' save was refused.
                Exit Sub
            End If

            'Modifie les informations dans le Listview
            frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(1).Text = TextBox_Titre.Text
            ' Subitem 1 holds the title, 2 the description and 3 the date; the index text is
            ' converted again for each line.
            frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(2).Text = TextBox_Desc.Text
            frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(3).Text = TextBox_Date.Text

        Catch ex As Exception
            errMsg = ex.Message & Environment.NewLine & " (Button_Set_Click)"
            TableMsg = {V_Error, " - ", My.Application.Info.AssemblyName, "  Version ", My.Application.Info.Version.ToString}
            MessageBox.Show(errMsg, String.Concat(TableMsg), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' The path is Label_Path.Text and Label_Name.Text joined with nothing between them, so the
    ''' folder text must already end with a separator.
    ''' </summary>
    Private Sub Button_ImportFileDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ImportFileDate.Click
        Dim errMsg As String
        Dim TableMsg As String()
        Dim ImpDate As DateTime

        Try
            'Lecture du fichier dans le répertoire source
            Dim fInfo As FileInfo = My.Computer.FileSystem.GetFileInfo(Label_Path.Text & Label_Name.Text)

            'Récupère la date d'écriture du fichier
            ImpDate = fInfo.LastWriteTime

            ' ToLongDateString follows the current culture. The text only reaches the ListView
            ' after Set, and until then Previous and Next see it as an unsaved change.
            TextBox_Date.Text = ImpDate.ToLongDateString

        Catch ex As Exception
            errMsg = ex.Message & Environment.NewLine & " (Button_ImportFileDate_Click)"
            TableMsg = {V_Error, " - ", My.Application.Info.AssemblyName, "  Version ", My.Application.Info.Version.ToString}
            MessageBox.Show(errMsg, String.Concat(TableMsg), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Closes without the unsaved-edit prompt that Previous and Next show, so edits not applied
    ''' with Set stay only in the text boxes.
    ''' </summary>
    Private Sub Button_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Me.Close()
    End Sub

    Private Sub Button_Previous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Previous.Click
        Dim errMsg As String
        Dim MessageTemp As String
        Dim TableMsg As String()
        Dim ResultMsg As Integer
        Dim nIndex As Integer

        ' Equals compares with case, which Option Compare Text would ignore, so an edit that only
        ' changes letter case is still seen as a change.
        Try
            'Vérifie si des modifications ont été faite avant de changer d'image
            'ou de fermer la feuille
            If frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(1).Text.Equals(TextBox_Titre.Text) And _
               frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(2).Text.Equals(TextBox_Desc.Text) And _
               frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(3).Text.Equals(TextBox_Date.Text) Then

                'Pas de modification faite donc
            Else    'des modifications ont été faites, demande si on doit les enregistrer
                MessageTemp = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#31")

                If MessageTemp = "" Then
                    MessageTemp = "Désirez-vous enregistrer les modifications?"
                End If

                errMsg = MessageTemp
                TableMsg = {V_Warning, " -", My.Application.Info.AssemblyName, "  Version ", My.Application.Info.Version.ToString}
                ' MessageBox.Show returns a DialogResult, kept here as an Integer and compared
                ' with DialogResult.OK.
                ResultMsg = MessageBox.Show(errMsg, String.Concat(TableMsg), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)

                ' Cancel only skips saving; the move to the other picture still happens below. A
                ' save refused for a forbidden character keeps this picture, so the edits are not
                ' lost.
                If ResultMsg = Windows.Forms.DialogResult.OK Then   'Modifications doivent être faites
                    Button_Set_Click(sender, e)
                    ' If any field still differs after Button_Set_Click, Exit Try jumps past the
                    ' move to End Try, and the sub ends without an error message.
                    If Not frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(1).Text.Equals(TextBox_Titre.Text) Or _
                       Not frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(2).Text.Equals(TextBox_Desc.Text) Or _
                       Not frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(3).Text.Equals(TextBox_Date.Text) Then Exit Try
                End If
            End If

            ' Read again after a possible save; row 0 is the first picture.
            nIndex = CInt(TextBox_ImageIndex.Text)
            ' For example, nIndex 3 deselects row 3 and selects row 2; nIndex 0 shows the
            ' first-record warning instead.
            If nIndex > 0 Then

                ' Makes this form topmost while frmMain's list takes focus, so it stays above
                ' frmMain; the call with -2 at the end restores normal stacking.
                SetWindowPos(Me.Handle, New IntPtr(-1), Me.Left, Me.Top, Me.Width, Me.Height, SWP_SHOWWINDOW)
                frmMain.ListView_Image.Focus()
                ' The old row is deselected before the new one is selected, so the list does not
                ' keep both rows selected.
                frmMain.ListView_Image.Items(nIndex).Selected = False
                frmMain.ListView_Image.Items(nIndex - 1).Selected = True
                frmMain.ListView_Image.Items(nIndex - 1).Focused = True
                frmMain.ListView_Image.Items(nIndex - 1).EnsureVisible()
                ' Lets the list handle its pending selection and focus messages before
                ' frmMain.Button_Edit_Click runs with the new row selected.
                Application.DoEvents()
                frmMain.Button_Edit_Click(sender, e)
                Me.Focus()
                SetWindowPos(Me.Handle, New IntPtr(-2), Me.Left, Me.Top, Me.Width, Me.Height, SWP_SHOWWINDOW)
            Else
                ' Reached at the first row; nothing is moved and the dialog only warns.
                MessageTemp = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#27")
                If MessageTemp = "" Then
                    MessageTemp = "Vous avez atteint le premier enregistrement de la liste des images!"
                End If

                errMsg = MessageTemp
                TableMsg = {V_Warning, " - ", My.Application.Info.AssemblyName, "  Version ", My.Application.Info.Version.ToString}
                MessageBox.Show(errMsg, String.Concat(TableMsg), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            errMsg = ex.Message & Environment.NewLine & " (Button_Previous_Click)"
            TableMsg = {V_Error, " - ", My.Application.Info.AssemblyName, "  Version ", My.Application.Info.Version.ToString}
            MessageBox.Show(errMsg, String.Concat(TableMsg), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as Button_Previous_Click, but it moves one row down and stops at the last row.
    ''' </summary>
    Private Sub Button_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Next.Click
        Dim errMsg As String
        Dim MessageTemp As String
        Dim TableMsg As String()
        Dim ResultMsg As Integer
        Dim nIndex As Integer

        Try
            'Vérifie si des modifications ont été faite avant de changer d'image
            'ou de fermer la feuille
            If frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(1).Text.Equals(TextBox_Titre.Text) And _
               frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(2).Text.Equals(TextBox_Desc.Text) And _
               frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(3).Text.Equals(TextBox_Date.Text) Then

                'Pas de modification faite donc
            Else    'des modifications ont été faites, demande si on doit les enregistrer
                MessageTemp = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#31")

                If MessageTemp = "" Then
                    MessageTemp = "Désirez-vous enregistrer les modifications?"
                End If

                errMsg = MessageTemp
                TableMsg = {V_Warning, " -", My.Application.Info.AssemblyName, "  Version ", My.Application.Info.Version.ToString}
                ResultMsg = MessageBox.Show(errMsg, String.Concat(TableMsg), MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)

                If ResultMsg = Windows.Forms.DialogResult.OK Then   'Modifications doivent être faites
                    Button_Set_Click(sender, e)
                    If Not frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(1).Text.Equals(TextBox_Titre.Text) Or _
                       Not frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(2).Text.Equals(TextBox_Desc.Text) Or _
                       Not frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(3).Text.Equals(TextBox_Date.Text) Then Exit Try
                End If
            End If

            nIndex = CInt(TextBox_ImageIndex.Text)
            ' With 5 items, nIndex 3 passes (3 < 4) and moves to row 4, while nIndex 4 shows the
            ' last-record warning. With an empty list the earlier Items lookup throws first and is
            ' caught.
            If nIndex < frmMain.ListView_Image.Items.Count - 1 Then

                SetWindowPos(Me.Handle, New IntPtr(-1), Me.Left, Me.Top, Me.Width, Me.Height, SWP_SHOWWINDOW)
                frmMain.ListView_Image.Focus()
                frmMain.ListView_Image.Items(nIndex).Selected = False
                frmMain.ListView_Image.Items(nIndex + 1).Selected = True
                frmMain.ListView_Image.Items(nIndex + 1).Focused = True
                frmMain.ListView_Image.Items(nIndex + 1).EnsureVisible()
                Application.DoEvents()
                frmMain.Button_Edit_Click(sender, e)
                Me.Focus()
                SetWindowPos(Me.Handle, New IntPtr(-2), Me.Left, Me.Top, Me.Width, Me.Height, SWP_SHOWWINDOW)
            Else
                MessageTemp = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#28")
                If MessageTemp = "" Then
                    MessageTemp = "Vous avez atteint le dernier enregistrement de la liste des images!"
                End If

                errMsg = MessageTemp
                TableMsg = {V_Warning, " - ", My.Application.Info.AssemblyName, "  Version ", My.Application.Info.Version.ToString}
                MessageBox.Show(errMsg, String.Concat(TableMsg), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            errMsg = ex.Message & Environment.NewLine & " (Button_Next_Click)"
            TableMsg = {V_Error, " - ", My.Application.Info.AssemblyName, "  Version ", My.Application.Info.Version.ToString}
            MessageBox.Show(errMsg, String.Concat(TableMsg), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub PictureBox_Photo_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox_Photo.MouseDoubleClick
        ' Declared before the Try so the Graphics can be disposed after End Try, whether or not
        ' drawing failed.
        Dim grDst As Graphics = Nothing
            Dim errMsg As String
            Dim TableMsg As String()

            Try
                'Affiche l'image en couleur sur le form
                Me.Cursor = Cursors.WaitCursor

                ' frmView is shown only if hidden, then activated in both cases so it comes to the
                ' front.
                If frmView.Visible = False Then
                    frmView.Show()
                End If

                frmView.Activate()

                'Affiche l'image redimensionnée
                Dim FinalImagePath As String
                ' Subitem 7 holds the folder and the item text the file name, joined directly.
                FinalImagePath = frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).SubItems(7).Text & _
                                 frmMain.ListView_Image.Items(CInt(TextBox_ImageIndex.Text)).Text
                ' Backslashes are replaced with the platform's separator; on Windows this leaves
                ' the path unchanged.
                Dim bitSrc As Bitmap = New Bitmap(FinalImagePath.Replace("\", IO.Path.DirectorySeparatorChar))

                Dim nWidthOriginal As Integer = bitSrc.Size.Width
                Dim nHeightOriginal As Integer = bitSrc.Size.Height
                Dim nWidth As Integer = 0
                Dim nHeight As Integer = 0


                ' Landscape fits to 400 wide: 1600x1200 gives 400x300. Portrait and square fit to
                ' 300 high: 1000x1500 gives 200x300. The / is floating-point division, and CType
                ' rounds the result to an Integer.
                If nWidthOriginal > nHeightOriginal Then
                    nWidth = 400
                    nHeight = CType(nWidth * nHeightOriginal / nWidthOriginal, Integer)
                Else
                    nHeight = 300
                    nWidth = CType(nHeight * nWidthOriginal / nHeightOriginal, Integer)
                End If

                Dim bitDst As Bitmap = New Bitmap(nWidth, nHeight)

                grDst = Graphics.FromImage(bitDst)
                grDst.InterpolationMode = InterpolationMode.HighQualityBicubic
                ' Draws the whole source rectangle into the target size, using bicubic
                ' interpolation for the downscale.
                grDst.DrawImage(bitSrc, New Rectangle(0, 0, nWidth, nHeight), New Rectangle(0, 0, bitSrc.Width, bitSrc.Height), GraphicsUnit.Pixel)
                ' Disposing the source releases the image file it was loaded from; only the scaled
                ' copy is kept.
                bitSrc.Dispose()
                frmView.PictureBox_Photo.Image = bitDst
                ' Lets frmView paint the new image before the cursor is reset.
                Application.DoEvents()

            Catch ex As Exception
                errMsg = ex.Message & Environment.NewLine & " (PictureBox_Photo_MouseDoubleClick)"
                TableMsg = {V_Error, " - ", My.Application.Info.AssemblyName, "  Version ", My.Application.Info.Version.ToString}
                MessageBox.Show(errMsg, String.Concat(TableMsg), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        If grDst IsNot Nothing Then grDst.Dispose()

        ' This line is outside the Try block, so the wait cursor is reset even
        ' after an error.
        Me.Cursor = Cursors.Default
    End Sub

End Class
