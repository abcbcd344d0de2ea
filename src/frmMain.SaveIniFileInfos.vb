' Writes the form's current settings to the INI file at sIniPath through cInifile.SetKeyName, one
' key per call: the language goes under "Setting", and the title, source and destination
' directories, gallery name, check-box flags and image size go under "Config". Check boxes are
' stored as "1" or "0". ImageSizeIndex is the combo's SelectedIndex as text, so it is "-1" when
' nothing is selected. SizeSet is "H" or "W" depending on RadioButton_GetHeight, and ImageSize
' takes only the matching height or width text box. The first exception stops the remaining writes
' and leaves earlier keys written, and it is shown in an error box rather than rethrown.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Sauvegarde les infos du projet dans le fichier Ini
    Private Sub SaveIniFileInfos(ByVal sIniPath As String)
        Try
            '*** --- LANGUE
            cInifile.SetKeyName(sIniPath, "Setting", "Language", V_Language)

            '*** --- Paramètres utilisateur 
            Call cInifile.SetKeyName(sIniPath, "Config", "Title", TextBox_Titre.Text)
            Call cInifile.SetKeyName(sIniPath, "Config", "DirectorySource", TextBox_RepSource.Text)
            Call cInifile.SetKeyName(sIniPath, "Config", "DirectoryDest", TextBox_RepDest.Text)
            Call cInifile.SetKeyName(sIniPath, "Config", "GalleryName", TextBox_GalleryName.Text)
            If CheckBox_AddSources.Checked = True Then Call cInifile.SetKeyName(sIniPath, "Config", "AddSources", "1") Else Call cInifile.SetKeyName(sIniPath, "Config", "AddSources", "0")
            If CheckBox_SetDateSource.Checked = True Then Call cInifile.SetKeyName(sIniPath, "Config", "SetDateSource", "1") Else Call cInifile.SetKeyName(sIniPath, "Config", "SetDateSource", "0")
            Call cInifile.SetKeyName(sIniPath, "Config", "ImageSizeIndex", CStr(ComboBox_Size.SelectedIndex))
            If RadioButton_GetHeight.Checked = True Then
                Call cInifile.SetKeyName(sIniPath, "Config", "SizeSet", "H")
                Call cInifile.SetKeyName(sIniPath, "Config", "ImageSize", TextBox_ImageSizeHeight.Text)
            Else
                Call cInifile.SetKeyName(sIniPath, "Config", "SizeSet", "W")
                Call cInifile.SetKeyName(sIniPath, "Config", "ImageSize", TextBox_ImageSizeWidth.Text)
            End If
            If CheckBox_DetectPictureSize.Checked = True Then Call cInifile.SetKeyName(sIniPath, "Config", "SetVSize", "1") Else Call cInifile.SetKeyName(sIniPath, "Config", "SetVSize", "0")
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (SaveIniFileInfos)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
