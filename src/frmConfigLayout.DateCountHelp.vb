' Handles the colour, font and help buttons of the layout configuration form. The colour and font
' handlers seed a shared dialog from a control's current look, show it, and on OK store the choice
' back in that control, so the controls themselves hold the settings. Every handler catches its
' own exceptions and reports them in a message box instead of letting them escape. Text comparison
' is set here, so the language check in the help handler ignores case.
Option Compare Text
Option Explicit On
Imports System.Drawing.Printing

Partial Public Class frmConfigLayout
    Inherits System.Windows.Forms.Form

#Region "Select Colors - Select Fonts"
    '==============================================
    '                                               
    ' Couleurs et choix des polices de caractères 
    '                                               
    '==============================================

    ' Choix de la couleur de la marge comprenant la date 

    Private Sub Button_GetColorDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetColorDate.Click
        Try

            ' Seeding the dialog with the current margin colour makes it open on that colour, and
            ' Cancel leaves the picture box unchanged.
            ColorDialog1.Color = PictureBox_ColorDate.BackColor

            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                PictureBox_ColorDate.BackColor = ColorDialog1.Color
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (Button_GetColorFont_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Si erreur alors exit du sub
        End Try
    End Sub

    ' Dimension et Choix de la police du dossier contenant la galerie de photos

    Private Sub Button_SetFontCnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetFontCnt.Click
        Try

            ' CInt throws on an empty or non-numeric size box, and that error goes to the Catch
            ' below before the dialog opens.
            FontDialog1.Font = New Font(TextBox_FontNameCnt.Font.Name, CInt(TextBox_FontSizeCnt.Text), TextBox_FontNameCnt.Font.Style)

            If FontDialog1.ShowDialog = DialogResult.OK Then
                TextBox_FontNameCnt.Text = FontDialog1.Font.Name
                ' CInt rounds the chosen size to a whole number using banker's rounding, so 12.5
                ' becomes 12 and 12.75 becomes 13.
                TextBox_FontSizeCnt.Text = CInt(FontDialog1.Font.Size)

                ' This call comes before the preview font below, which reads oFontStyle, so keep
                ' it in this order.
                SetFontStyleFromDialog()

                ' The name box previews the chosen face and style at a fixed size of 10, while the
                ' size box keeps the real size.
                TextBox_FontNameCnt.Font = New Font(FontDialog1.Font.Name, 10, oFontStyle)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & " (frmKaraokeCfg_Button_GetFont_Click)", "Erreur - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' Choix de la couleur de la marge comprenant le dossier contenant la galerie de photos

    Private Sub Button_GetColorCnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_GetColorCnt.Click
        Try

            ColorDialog1.Color = PictureBox_ColorCnt.BackColor

            If ColorDialog1.ShowDialog() = DialogResult.OK Then
                PictureBox_ColorCnt.BackColor = ColorDialog1.Color
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (Button_GetColorFont_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Si erreur alors exit du sub
        End Try
    End Sub
#End Region

#Region "Help"
    '================================================
    '
    ' Aide en ligne sur le WEB
    '
    '================================================

    Private Sub Button_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Help.Click
        Try

            ' Under Option Compare Text, a value such as "FRANCAIS" also matches, with or without
            ' the accent.
            If V_Language = "Francais" Or V_Language = "Français" Then

                ' Process.Start hands the page to the system's default handler, and if it fails,
                ' the Catch reports the error.
                System.Diagnostics.Process.Start("http://www.gallery-help.example/manuel.htm")

            Else

                System.Diagnostics.Process.Start("http://www.gallery-help.example/manual.htm")

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (Button_Help_Click)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Si erreur alors exit du sub
        End Try
    End Sub

#End Region

End Class
