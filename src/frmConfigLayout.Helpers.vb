' Helper routines for the layout configuration form. ConvertCode rewrites text between
' two-character sequences and accented letters, with bSetXml choosing the direction. RAZ resets
' the form's fields and DisbledButton switches its action buttons. Both font routines write the
' shared oFontStyle field: SetFontStyleFromDialog starts from Regular, while SetoFontStyle
' combines a style name with the value already stored. Option Compare Text makes string =
' comparisons in this file ignore case.
Option Compare Text

Partial Public Class frmConfigLayout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each aEncoded entry is swapped for the aDecoded entry at the same index, so the two arrays
    ''' must stay index-aligned and equal in length. With bSetXml False the text is decoded: for
    ''' example, "Ã©t" becomes "ét" through index 20. With True, accented letters are encoded.
    ''' String.Replace compares ordinally, so Option Compare Text does not make these replacements
    ''' case-insensitive.
    ''' </summary>
    Private Function ConvertCode(ByVal sPhrase As String, ByVal bSetXml As Boolean) As String
        Dim sResult As String = sPhrase
        Dim aEncoded() As String
        Dim aDecoded() As String
        Dim i As Integer
        Dim j As Integer
        Try
            aEncoded = New String() {"Ã¿", "Ã€", "Ã" & ChrW(&HA0), "Ã" & ChrW(&H81), "Ã¡", "Ã‚", "Ã¢", "Ãƒ", "Ã£", "Ã„", _
                                     "Ã¤", "Ã…", "Ã¥", "Ã†", "Ã¦", "Ã‡", "Ã§", "Ãˆ", "Ã¨", "Ã‰", _
                                     "Ã©", "ÃŠ", "Ãª", "Ã‹", "Ã«", "ÃŒ", "Ã¬", "Ã" & ChrW(&H8D), "Ã" & ChrW(&HAD), "ÃŽ", _
                                     "Ã®", "Ã" & ChrW(&H8F), "Ã¯", "Ã" & ChrW(&H90), "Ã°", "Ã‘", "Ã±", "Ã’", "Ã²", "Ã" & ChrW(&H201C), _
                                     "Ã³", "Ã" & ChrW(&H201D), "Ã´", "Ã•", "Ãµ", "Ã–", "Ã˜", "Ã¸", "Ã™", "Ã¹", _
                                     "Ãš", "Ãº", "Ã›", "Ã»", "Ãœ", "Ã¼", "Ã" & ChrW(&H9D), "Ã½", "Ãž", "Ã¾", _
                                     "ÃŸ", "Ã¶"}
            aDecoded = New String() {"ÿ", "À", "à", "Á", "á", "Â", "â", "Ã", "ã", "Ä", _
                                     "ä", "Å", "å", "Æ", "æ", "Ç", "ç", "È", "è", "É", _
                                     "é", "Ê", "ê", "Ë", "ë", "Ì", "ì", "Í", "í", "Î", _
                                     "î", "Ï", "ï", "Ð", "ð", "Ñ", "ñ", "Ò", "ò", "Ó", _
                                     "ó", "Ô", "ô", "Õ", "õ", "Ö", "Ø", "ø", "Ù", "ù", _
                                     "Ú", "ú", "Û", "û", "Ü", "ü", "Ý", "ý", "Þ", "þ", _
                                     "ß", "ö"}
            If Not bSetXml Then
                For i = 0 To aEncoded.Length - 1
                    sResult = sResult.Replace(aEncoded(i), aDecoded(i))
                Next
            Else
                ' "Ã" (index 7) leads every encoded pair, so it is encoded first and skipped in the
                ' loop; encoding it later would encode the pairs already written a second time.
                sResult = sResult.Replace(aDecoded(7), aEncoded(7))
                For j = 0 To aDecoded.Length - 1
                    If j <> 7 Then sResult = sResult.Replace(aDecoded(j), aEncoded(j))
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (ConvertCode)", modGeneral.V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' After an exception this still returns sResult, which holds every replacement finished
        ' before the failure rather than the original phrase.
        Return sResult
    End Function

    ' -----------------------------------------------------
    '   SET INITIAL VALUES
    ' -----------------------------------------------------
    Private Sub RAZ()
        ' Empties the profile box and every text field, checks all four background checkboxes and
        ' sets the colour swatch to white, putting the form back to its default values.
        Try
            ComboBox_Profil.Text = ""
            TextBox_BackGroundImage.Text = ""
            CheckBox_Repeat.Checked = True
            CheckBox_Center.Checked = True
            CheckBox_Top.Checked = True
            CheckBox_Fixed.Checked = True
            TextBox_FontNameGTitle.Text = ""
            TextBox_FontSizeGTitle.Text = ""
            TextBox_FontNamePhTitle.Text = ""
            TextBox_FontSizePhTitle.Text = ""
            TextBox_FontNamePhDesc.Text = ""
            TextBox_FontSizePhDesc.Text = ""
            TextBox_FontNameDate.Text = ""
            TextBox_FontSizeDate.Text = ""
            TextBox_FontNameCnt.Text = ""
            TextBox_FontSizeCnt.Text = ""
            TextBox_FontNameLink.Text = ""
            TextBox_FontSizeLink.Text = ""
            TextBox_Back.Text = ""
            TextBox_Next.Text = ""
            TextBox_Loading.Text = ""
            TextBox_ShowLargeImage.Text = ""
            TextBox_ShowSmallImage.Text = ""
            PictureBox_BackColor.BackColor = Color.White
        Catch ex As Exception
            MessageBox.Show(ex.Message & Environment.NewLine & " (RAZ)", modGeneral.V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString(), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' True disables the four action buttons and False enables them again.
    ''' </summary>
    Private Sub DisbledButton(ByVal bBot As Boolean)
        Button_OpenConfig.Enabled = Not bBot
        Button_Set.Enabled = Not bBot
        Button_GetDefaultValue.Enabled = Not bBot
        Button_Browse.Enabled = Not bBot
    End Sub

    ''' <summary>
    ''' Rebuilds oFontStyle from the dialog's chosen font, keeping only Bold and Italic. Other flags
    ''' such as Underline are lost because the value starts from Regular.
    ''' </summary>
    Private Sub SetFontStyleFromDialog()
        oFontStyle = FontStyle.Regular
        If FontDialog1.Font.Bold And FontDialog1.Font.Italic Then
            oFontStyle = FontStyle.Bold Or FontStyle.Italic
        ElseIf FontDialog1.Font.Bold Then
            oFontStyle = FontStyle.Bold
        ElseIf FontDialog1.Font.Italic Then
            oFontStyle = FontStyle.Italic
        End If
    End Sub

    ''' <summary>
    ''' Adds one style name to the current oFontStyle, and any other name leaves it unchanged.
    ''' Starting from Regular, "bold" gives Bold and then "italic" gives Bold Or Italic. A further
    ''' "bold" then gives plain Bold, because the combined value equals neither Bold nor Italic
    ''' alone.
    ''' </summary>
    Private Sub SetoFontStyle(ByVal sStyle As String)
        If sStyle.ToLower() = "italic" Then
            If oFontStyle = FontStyle.Bold Then
                oFontStyle = FontStyle.Bold Or FontStyle.Italic
            Else
                oFontStyle = FontStyle.Italic
            End If
        ElseIf sStyle.ToLower() = "bold" Then
            If oFontStyle = FontStyle.Italic Then
                oFontStyle = FontStyle.Bold Or FontStyle.Italic
            Else
                oFontStyle = FontStyle.Bold
            End If
        End If
    End Sub

End Class
