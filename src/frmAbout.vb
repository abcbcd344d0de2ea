' Fills a language picker from the section names of Language.ini, and shows the main form's title
' and the product version. Picking a language updates the shared V_Language value, reapplies the
' interface texts through Language(), and saves the choice under the current user's registry.
' Errors in loading or in switching are shown in a message box that names the handler, and are not
' rethrown.
Option Compare Text

Public Class frmAbout

#Region "Initialisations"

    Private Sub frmAbout_Load(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.BackgroundImage = BG_Image

            Dim sIniFile As String = System.AppDomain.CurrentDomain.BaseDirectory + "\Language.ini"
            ' Each section of the language file becomes one choice in the list.
            Dim mySection As ArrayList = cInifile.GetAllSections(sIniFile)
            Dim sSection As String

            For Each sSection In mySection
                ComboBox_Language.Items.Add(sSection)
            Next

            ' If this text matches a listed section, the box may select it, which runs the
            ' selection handler below.
            ComboBox_Language.Text = V_Language

            Label_Title.Text = My.Forms.frmMain.Text
            Label_Version.Text = "Verion: " + Application.ProductVersion
            LinkLabel_Web.Text = "www.imagegallerytool.example"

        Catch Ex As Exception

            MessageBox.Show(Ex.Message + System.Environment.NewLine & " (frmAbout_Load)", _
            V_Error + " - " + My.Application.Info.AssemblyName + "  Version " + My.Application.Info.Version.ToString(), _
            MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

#End Region

#Region "Modifier la langue"

    Private Sub ComboBox_Language_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Language.SelectedIndexChanged
        Try

            ' V_Language must be set before Language() runs, so the texts are reloaded in the
            ' newly chosen language.
            V_Language = ComboBox_Language.Text

            Language()

            ' Saves the choice for the current user only.
            cRegistry.WriteRegistryKeyValue(Microsoft.Win32.Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "Language", _
             ComboBox_Language.Text, Microsoft.Win32.RegistryValueKind.String)

        Catch Ex As Exception

            MessageBox.Show(Ex.Message + System.Environment.NewLine & " (ComboBox_Language_SelectedIndexChanged)", _
            V_Error + " - " + My.Application.Info.AssemblyName + "  Version " + My.Application.Info.Version.ToString(), _
            MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Me.Close()
    End Sub

#End Region

#Region "Adresse web"

    Private Sub LinkLabel_Web_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_Web.LinkClicked
        ' Opens the site with the system's default handler for web addresses.
        System.Diagnostics.Process.Start("http://www.imagegallerytool.example")
    End Sub

#End Region


End Class
