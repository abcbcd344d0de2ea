Option Compare Text

Imports System
Imports System.Reflection
Imports System.ComponentModel
Imports System.Xml.XPath

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents DateFile As System.Windows.Forms.ColumnHeader

#Region "Load / Exit Event"
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any failure during loading is reported in a message box, and the form still opens with
        ' whatever settings were applied before the error.
        Try
            ' Only the major and minor version numbers go in the title. The full version appears
            ' in error captions.
            Me.Text = Me.Text & "  " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
            Me.BackgroundImage = BG_Image
            Me.Label_Etape.Text = "" 'Supprimer texte edt du designer: N'arrive pas a effacer label defini en designer, sert a refaire apparaitre tout de suite le texte apres un appel reussi (text filechange)

            '----------------- TRADUCTION
            Dim FirstBoot As String
            ' This path is set before Language() runs below.
            V_TraducIniPath = AppDomain.CurrentDomain.BaseDirectory & "\Language.ini"

            ' An empty value means no settings exist yet under HKCU for this application. The
            ' value name is used exactly as spelled here.
            FirstBoot = cRegistry.ReadRegistryKeyValue(Microsoft.Win32.Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "FirtBoot")
            ' Defaults must be created before GetRegistryConfig runs, so that the first start
            ' reads a complete configuration.
            If FirstBoot = "" Then
                FirstBoot = "1"
                CreateRegistryConfig()
            End If
            GetRegistryConfig(sender, e)

            '----------------- TRADUCTION
            Language()

            ' FirstBoot is "1" when it was just created above, or when the registry still holds
            ' "1". In either case the warning dialog is shown.
            If FirstBoot = "1" Then
                ' The main form is hidden while the modal warning is open and shown again once it
                ' closes.
                Me.Visible = False
                frmWarning.ShowDialog()
                Me.Visible = True
            End If

        Catch ex As Exception
            ' The method name is appended so the message shows where the error was raised.
            MessageBox.Show(ex.Message & Environment.NewLine & " (frmMain_Load)", V_Error & " - " & My.Application.Info.AssemblyName & "  " & "Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        Try
            ' Settings are written before the Ctrl check, so they are saved on both paths.
            SetRegistryConfig()

            ' Holding Ctrl while clicking Exit saves the settings but keeps the application open.
            ' Otherwise End stops the program at once, so form closing events never run and
            ' anything not saved by SetRegistryConfig is lost. Owned forms (message boxes under Mono)
            ' are disposed first, so no finalizer lays out this window once its fonts are gone.
            If (Control.ModifierKeys And Keys.Control) = 0 Then
                For Each owned As Form In Me.OwnedForms : owned.Dispose() : Next
                End
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (Button_Exit_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  " & "Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
