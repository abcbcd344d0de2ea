Option Compare Text

''' <summary>
''' Batch update of the main list: title (column 1), description (2) and year or file date (3).
''' A cell that already holds text changes only when Force is checked.
''' </summary>
Public Class frmSetInfosList

    Private Sub frmSetInfosList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Initialise l'image de fond du Form
        Me.BackgroundImage = BG_Image
    End Sub

    Private Sub Button_Set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Set.Click
        Try
            'Vérifie que les champs ne contiennent pas d'information non valide (le XML de la galerie est écrit tel quel)
            For Each sText As String In New String() {TextBox_Titre.Text, TextBox_Desc.Text, TextBox_Year.Text}
                If vbInStr(1, sText, "&") > 0 Or vbInStr(1, sText, "<") > 0 Or vbInStr(1, sText, ">") > 0 Then
                    Dim sMsg As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsbBox#34")
                    If sMsg = "" Then sMsg = "Vous avez utilisé un caractère non permis!"
                    MessageBox.Show(sMsg & " (&, <, >)", V_Warning & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Next

            For Each oItem As ListViewItem In frmMain.ListView_Image.Items
                'Titre
                If TextBox_Titre.Text <> "" And (CheckBox_Force.Checked Or oItem.SubItems(1).Text = "") Then oItem.SubItems(1).Text = TextBox_Titre.Text
                'Description
                If TextBox_Desc.Text <> "" And (CheckBox_Force.Checked Or oItem.SubItems(2).Text = "") Then oItem.SubItems(2).Text = TextBox_Desc.Text
                'Date: celle du fichier (colonne 6) ou l'année saisie
                If CheckBox_Force.Checked Or oItem.SubItems(3).Text = "" Then
                    If CheckBox_ImpotDate.Checked Then
                        oItem.SubItems(3).Text = oItem.SubItems(6).Text
                    ElseIf TextBox_Year.Text <> "" Then
                        oItem.SubItems(3).Text = TextBox_Year.Text
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Set_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Me.Close()
    End Sub

End Class
