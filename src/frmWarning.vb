' Shows a licence notice in English or French, lets the user switch language, and either continues
' or ends the program. On load, the language combo is filled from the sections of Language.ini in
' the application folder and preset to V_Language. If that value matches a listed item,
' SelectedIndexChanged runs too, so V_Language, Language() and the notice text all stay in step
' with the combo. The language choice and the stop-warning checkbox are both saved as string
' values under the same HKEY_CURRENT_USER key. Option Compare Text makes every = and <> string
' test in this file case-insensitive.
Option Compare Text

Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32

Public Class frmWarning

    Private Sub frmWarning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Keeps the caption set in the designer and appends the running product version after
            ' two spaces.
            Me.Text = Me.Text & "  " & Application.ProductVersion

            Me.BackgroundImage = BG_Image

            ' Each section name in this ini file becomes one language choice, so adding a section
            ' adds an entry to the combo.
            Dim cIniPath As String = System.AppDomain.CurrentDomain.BaseDirectory & "\Language.ini"
            Dim cAllSections As ArrayList
            cAllSections = cInifile.GetAllSections(cIniPath)
            Dim cSection As String
            For Each cSection In cAllSections
                Call ComboBox_Language.Items.Add(cSection)
            Next

            ' Assigning text that matches an item selects it and raises SelectedIndexChanged,
            ' which reruns Language() and saves the choice to the registry again.
            ComboBox_Language.Text = V_Language

            ' Called directly so the notice is filled even when the preset language matches no
            ' combo item and the change event never fires.
            Call SetWarningInfos()

        Catch ex As Exception
            ' Any failure while loading is only reported in a message box, and the form still
            ' opens, possibly with an empty list or text.
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (frmWarning_Load)", V_Error & " (frmWarning_Load) - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub ComboBox_Language_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Language.SelectedIndexChanged
        Try
            ' V_Language must be updated before the two calls below, because SetWarningInfos
            ' chooses its text from this variable.
            V_Language = ComboBox_Language.Text

            Call Language()

            ' The text is refreshed first, and the choice is persisted only after that. If the
            ' registry write throws, the new language is already shown but is not saved.
            Call SetWarningInfos()

            'write in registry
            Call cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "Language", ComboBox_Language.Text, RegistryValueKind.String)

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (ComboBox_Language_SelectedIndexChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub Button_Web_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Web.Click
        ' Process.Start hands the address to the shell, which opens it in the default browser.
        Call System.Diagnostics.Process.Start("http://www.softwaremaker.example")

    End Sub

    Private Sub Button_Yes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Yes.Click
        ' Accepting only closes this dialog. The process keeps running.
        Me.Close()
    End Sub

    ''' <summary>
    ''' End stops the whole process immediately, so the other forms' closing events do not get a
    ''' chance to run.
    ''' </summary>
    Private Sub Button_No_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_No.Click
        End
    End Sub

    Private Sub CheckBox_StopWarning_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_StopWarning.CheckedChanged
        Try
            Dim cIniPath As String = System.AppDomain.CurrentDomain.BaseDirectory & "\" & System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & ".ini"
            ' Checked stores "0" and unchecked stores "1" in the FirtBoot value, as a string
            ' rather than a number. The value name is used exactly as spelled, so anything reading
            ' it must use the same spelling.
            If CheckBox_StopWarning.Checked = True Then
                Call cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "FirtBoot", "0", RegistryValueKind.String)
            Else
                Call cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "FirtBoot", "1", RegistryValueKind.String)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (CheckBox_StopWarning_CheckedChanged)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the full notice in one of two hard-coded languages and replaces the text box contents
    ''' with it.
    ''' </summary>
    Private Sub SetWarningInfos()
        Try
            Dim cText As String = ""
            ' Only the two French spellings select French, and because of Option Compare Text,
            ' "FRANCAIS" matches too. Any other value, including "English" or an empty string,
            ' falls through to the English text.
            If V_Language <> "Francais" And V_Language <> "Français" Then
                cText = "LICENCE AGREEMENT WITH 'Images Gallery Generator'" & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "Please read this agreement carefully before using this software." & System.Environment.NewLine & _
                        "Installing or using this software means that you have read and accept the present licence agreement." & System.Environment.NewLine & _
                        "If you do not accept the clauses of this agreement, quit and uninstall the software." & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "COPYRIGHT AND USE AGREEMENT" & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "The use of this software is free." & System.Environment.NewLine & _
                        "You cannot distribute or sell this program." & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "WARRANTY" & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "There is no warranty and we do not pretend that the SOFTWARE will respect the users expectations, that it will not stop functioning or that this SOFTWARE is bug free." & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "RESPONSIBILITY" & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "The software is supplied 'as is', without any warranty." & System.Environment.NewLine & _
                        "No law suit can be filed against us and we will not be held responsible for any problem or damage caused by the installation or use of this product." & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "OTHER RIGHTS" & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "The user of this software is responsible for the respect of copyrights of any file he uses with this software." & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "I accept the licence agreement and wish to use the software." & System.Environment.NewLine & _
                        "I refuse the licence agreement and wish to quit."
            Else
                ' The French text is a separate literal, so any change to the clauses must be made
                ' in both branches to keep them equivalent.
                cText = "CONTRAT DE LICENCE DE 'Générateur de galerie d'images'" & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "Veuillez lire le présent Contrat avant d'utiliser ce logiciel." & System.Environment.NewLine & _
                        "En installant ou en utilisant ce logiciel, vous acceptez d'être lié par les modalités de cette licence." & System.Environment.NewLine & _
                        "Si vous n'êtes pas en accord avec ces modalités, veuillez cesser l'utilisation immédiatement." & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "DROITS D'AUTEUR ET RESTRICTIONS QUANT À L'UTILISATION" & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "L'utilisation de ce produit est gratuite." & System.Environment.NewLine & _
                        "Vous ne devez en aucun cas faire la distribution ou la revente de ce produit." & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "ABSENCE DE GARANTIE" & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "Nous n'offrons aucune garantie et ne prétendons aucunement que les fonctions du LOGICIEL respecteront les exigences de l'utilisateur, ou que l'exploitation du LOGICIEL ne sera pas interrompue ou ne comportera pas d'erreur." & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "LIMITE DE RESPONSABILITÉ" & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "Le logiciel est fourni Tel Quel, sans aucune garantie. Aucun recours ne pourra être intenté." & System.Environment.NewLine & _
                        "Nous ne serons en aucun cas, responsable des dommages qui pourraient être occasionnés suite à l'installation ou l'utilisation de ce produit." & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "DROIT D'AUTEUR" & System.Environment.NewLine & _
                        "" & System.Environment.NewLine & _
                        "J'accepte le contrat de licence et désire utilisé ce logiciel." & System.Environment.NewLine & _
                        "Je refuse le contrat de licence et désire quitté l'application."
            End If
            ' Assigning replaces the previous text instead of appending to it, so repeated
            ' language switches leave exactly one notice.
            TextBox_Infos.Text = cText

        Catch ex As Exception
            ' Errors are shown with the method name in the message. The text box keeps whatever it
            ' held before.
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (SetWarningInfos)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

End Class
