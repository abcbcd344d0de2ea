' Loads the current gallery layout back into this settings form by scanning three generated files
' in one folder, xml_gallery.xml, xml_gallery.js and xml_gallery.css, for marker comments that
' contain "Flag:". The files are read line by line in that order, and each line with a known
' marker has its value cut out between fixed delimiters and written to a text box, check box,
' colour picture box or preview font. In the CSS, font styles are built up in the form field
' oFontStyle across the lines of one group and reset when the group changes. A failure stops the
' remaining reads and is reported in one message box, and every exit path ends with the
' button-state call that undoes the one made at entry. Option Compare Text makes the plain string
' comparisons here ignore case.
Option Compare Text
Imports System.IO
Partial Public Class frmConfigLayout
    Inherits System.Windows.Forms.Form

#Region "Read settings file"

    ''' <summary>
    ''' sePath is joined to the file names with no separator added, so it must already end with one.
    ''' The three files are read one after another in a fixed order. An exception in one of them
    ''' skips the later files and keeps whatever fields were already filled, and it is shown in a
    ''' message box instead of reaching the caller.
    ''' </summary>
    Private Sub ReadFilesInfosFlag(ByVal sePath As String)
        Try
            ' Called with True here and with False in the Finally blocks, so the False call is
            ' made whether the reads succeed or throw.
            DisbledButton(True)
            RAZ()
            Dim sFilePathName As String
            Dim sTampon As String
            Dim reader As StreamReader = Nothing
            Dim ideb As Integer, ifin As Integer
            Dim sFontName As String = "" 'used to find font name
            '******************************************
            'Read configuration params file 
            '******************************************
            '  <!-- Flag:Background --><style>body {background-image: url("photos/b3.jpg");background-attachment: fixed;background-color: #198065;background-repeat: repeat-x;background-position: top;}</style>
            '1 - Background image --> TextBox_BackGroundImage
            '2 - CheckBox_Repeat  --> repeat
            '3 - CheckBox_Center --> center
            '4 - CheckBox_Top --> top
            '5 - CheckBox_Fixed --> fixed
            '6 - PictureBox_BackColor
            '<!-- Flag:Previous --><img style="margin: 7px; cursor:pointer" src="xml_gallery.png" alt="BACK To Gallery List" onclick="javascript:history.back(); return false;" />
            ' --> TextBox_Back
            '<!-- Flag:Next --><img style="margin: 7px; cursor:pointer" src="xml_gallery.png" alt="NEXT Photo" />
            ' --> TextBox_Next
            '<!-- Flag:Wait --><span>Loading ... </span><img src="xml_gallery.gif" alt="cours" />
            ' --> TextBox_Loading
            'affichage du chemin et du nom de fichier 
            sFilePathName = sePath & "xml_gallery.xml"
            sTampon = String.Empty
            ' Reset so that, if the constructor below throws, the Finally finds Nothing and has no
            ' reader to close.
            reader = Nothing
            'Initialisations
            ideb = 0
            ifin = 0
            Try
                ' A missing or unreadable file throws here. The Catch below rethrows it, and the
                ' method then ends with a message box.
                reader = New StreamReader(sFilePathName, System.Text.Encoding.Default)

                'Read XML block to find flags
                Do While reader.Peek() >= 0
                    ' Each line is tested on its own, so a marker and the value it governs must
                    ' sit on the same line. A file with no markers leaves every field untouched.
                    sTampon = reader.ReadLine()
                    ' The positions from vbInStr are used as 1-based, with 0 meaning not found.
                    ' The ideb > 0 tests and the offset arithmetic below depend on this.
                    If vbInStr(1, sTampon, "<!-- Flag:Background -->") > 0 Then
                        ' These tests use the lower-cased line, so they match whatever case the
                        ' file uses. The leading space keeps " repeat" from matching the property
                        ' name background-repeat, where a dash comes first. In "background-repeat:
                        ' repeat-x;" the space after the colon gives a match.
                        If vbInStr(1, sTampon.ToLower.Trim, " repeat") > 0 Then CheckBox_Repeat.Checked = True
                        ' Tested after " repeat", so a line holding no-repeat ends with the box
                        ' cleared. "no-repeat" has a dash before "repeat", so it never sets the
                        ' box through the test above.
                        If vbInStr(1, sTampon.ToLower.Trim, "no-repeat") > 0 Then CheckBox_Repeat.Checked = False
                        ' Center, Top and Fixed are only ever set to True here, so a keyword
                        ' missing from the line leaves its box in whatever state it had before the
                        ' loop.
                        If vbInStr(1, sTampon.ToLower.Trim, " center") > 0 Then CheckBox_Center.Checked = True
                        If vbInStr(1, sTampon.ToLower.Trim, " top") > 0 Then CheckBox_Top.Checked = True
                        If vbInStr(1, sTampon.ToLower.Trim, " fixed") > 0 Then CheckBox_Fixed.Checked = True

                        'Background image
                        ideb = vbInStr(1, sTampon, "url('")
                        ' Only the single-quoted url('...') form is recognised; a double-quoted
                        ' URL leaves the text box as it was.
                        If ideb > 0 Then
                            ' 5 is the length of url(' so ideb lands on the first character of the
                            ' path.
                            ideb = ideb + 5
                            ifin = vbInStr(ideb, sTampon, "')")
                            ' For url('photos/b3.jpg') the slice from ideb up to the closing ') is
                            ' photos/b3.jpg. The path shown is the text of frmMain.TextBox_RepDest
                            ' joined directly in front of it.
                            TextBox_BackGroundImage.Text = frmMain.TextBox_RepDest.Text & vbMid(sTampon, ideb, ifin - ideb)
                        End If
                        ' Search for the background color pattern in the existing string 
                        ideb = vbInStr(1, sTampon, "#")
                        ' The first # on the line is taken as the colour, so any # that comes
                        ' earlier on the line would be read instead.
                        If ideb > 0 Then
                            ' For #198065 the six characters after the sign are 198065, and
                            ' FromHtml receives #198065. A value that is not valid hex makes
                            ' FromHtml throw, which ends the read through the Catch.
                            Dim SubString As String = vbMid(sTampon, ideb + 1, 6)
                            PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#" & SubString)
                        End If

                    ElseIf vbInStr(1, sTampon, "<!-- Flag:Previous -->") > 0 Then
                        ' alt= is 4 characters and the value opens with a quote, so +5 lands on
                        ' the first character of the text. For alt="NEXT Photo" the slice up to
                        ' the next Chr(34) is NEXT Photo.
                        ideb = vbInStr(1, sTampon, "alt=") + 5
                        ifin = vbInStr(ideb, sTampon, Chr(34)) 'Chr(34) = "
                        TextBox_Back.Text = Me.ConvertCode((vbMid(sTampon, ideb, ifin - ideb)), False)
                    ElseIf vbInStr(1, sTampon, "<!-- Flag:Next -->") > 0 Then
                        ' Same slicing as the Previous marker. Only the text box that receives the
                        ' value differs.
                        ideb = vbInStr(1, sTampon, "alt=") + 5
                        ifin = vbInStr(ideb, sTampon, Chr(34)) 'Chr(34) = "
                        TextBox_Next.Text = Me.ConvertCode((vbMid(sTampon, ideb, ifin - ideb)), False)
                    ElseIf vbInStr(1, sTampon, "<!-- Flag:Wait -->") > 0 Then
                        ' The text starts after the ">" that closes the span, since the flag
                        ' comment before it has a ">" of its own.
                        ideb = vbInStr(vbInStr(1, sTampon, "<span"), sTampon, ">") + 1
                        ' For <span>Loading ... </span>, ideb is just past the > of <span> and
                        ' ifin is the < of </span>. The result is Loading ... with its trailing
                        ' space kept.
                        ifin = vbInStr(ideb, sTampon, "<")
                        TextBox_Loading.Text = Me.ConvertCode((vbMid(sTampon, ideb, ifin - ideb)), False)
                    End If
                Loop

            Catch ex As Exception
                ' Only the message is carried on to the outer Catch, and the JS and CSS files are
                ' not read after a failure here.
                Throw New Exception(ex.Message)
            Finally
                If reader IsNot Nothing Then reader.Close()
                ' Runs for this first file only; the JS and CSS blocks rely on the outer Finally
                ' for the same call.
                DisbledButton(False)
            End Try

            '******************************************
            'Read Javascript file --> Flags
            '******************************************
            '  // Flag:ShowLarge
            '1 - TextBox_ShowLargeImage  --> // Show large image
            '  // Flag:ShowSmall
            '2 - TextBox_ShowSmallImage  --> // Show small image
            '  // Flag:UrlBrowser

            'affichage du chemin et du nom de fichier 
            sFilePathName = sePath & "xml_gallery.js"
            sTampon = String.Empty
            ' Clears the reference to the previous file's closed reader, so a failure to open this
            ' file leaves the Finally nothing to close.
            reader = Nothing
            'Initialisations
            ideb = 0
            ifin = 0
            Try
                reader = New StreamReader(sFilePathName, System.Text.Encoding.Default)

                'Read JS block to find links
                Do While reader.Peek() >= 0
                    sTampon = reader.ReadLine()
                    If vbInStr(1, sTampon, "// Flag:ShowLarge") > 0 Then
                        ' An equals sign, a space and a quote make 3 characters, so +3 is the
                        ' first character inside the quotes. For x = "Show large image"; //
                        ' Flag:ShowLarge the slice is Show large image. The value must be the
                        ' first = " on the line.
                        ideb = vbInStr(1, sTampon, "= " & Chr(34)) + 3
                        ifin = vbInStr(ideb, sTampon, Chr(34))
                        TextBox_ShowLargeImage.Text = Me.ConvertCode((vbMid(sTampon, ideb, ifin - ideb)), False)
                    ElseIf vbInStr(1, sTampon, "// Flag:ShowSmall") > 0 Then
                        ' Same pattern as ShowLarge: the value is the first quoted string after =
                        ' " on the line.
                        ideb = vbInStr(1, sTampon, "= " & Chr(34)) + 3
                        ifin = vbInStr(ideb, sTampon, Chr(34))
                        TextBox_ShowSmallImage.Text = Me.ConvertCode((vbMid(sTampon, ideb, ifin - ideb)), False)

                    ElseIf vbInStr(1, sTampon, "// Flag:UrlBrowser") > 0 Then
                    End If
                Loop

            Catch ex As Exception
                ' As in the XML block, only the message reaches the outer Catch, and the CSS file
                ' is then not read.
                Throw New Exception(ex.Message)
            Finally
                If reader IsNot Nothing Then reader.Close()
            End Try
            '******************************************
            'Read CssStyle file --> Flags
            '******************************************
            'Flag:
            '  /* Flag:TitleSize */
            '1 - TextBox_FontSizePhTitle --> /* Flag:TitleSize */
            '  /* Flag:TitleFont */
            '2 - TextBox_FontNamePhTitle --> /* Flag:TitleFont */
            '  /* Flag:TitleColor */
            '3 - PictureBox_ColorPhTitle --> /* Flag:TitleColor */
            'Flag:
            '  /* Flag:DateSize */
            '4 - TextBox_FontSizeDate  --> /* Flag:DateSize */
            '  /* Flag:DateFont */
            '5 - TextBox_FontNameDate --> /* Flag:DateFont */
            '  /* Flag:DateColor  */
            '6 - PictureBox_ColorDate  --> /* Flag:DateColor  */
            'Flag:
            '  /* Flag:DescriptionSize */
            '7 - TextBox_FontSizePhDesc    --> /* Flag:DescriptionSize */
            '  /* Flag:DescriptionFont */
            '8 - TextBox_FontNamePhDesc --> /* Flag:DescriptionFont */
            '  /* Flag:DescriptionColor */
            '9 - PictureBox_ColorPhDesc --> /* Flag:DescriptionColor */
            'Flag:
            '  /* Flag:CountSize */
            '10 - TextBox_FontSizeCnt --> /* Flag:CountSize */
            '  /* Flag:CountFont */
            '11 - TextBox_FontNameCnt --> /* Flag:CountFont */
            '  /* Flag:CountColor */
            '12 - PictureBox_ColorCnt --> /* Flag:CountColor */
            'Flag:
            '  /* Flag:LinkSize */
            '13 - TextBox_FontSizeLink --> /* Flag:LinkSize */
            '  /* Flag:LinkFont */
            '14 - TextBox_FontNameLink --> /* Flag:LinkFont */
            '  /* Flag:LinkColor */
            '15 - PictureBox_ColorLink --> /* Flag:LinkColor */
            'Flag:
            '  /* Flag:GalleryTitleSize */
            '16 - TextBox_FontSizeGTitle --> /* Flag:GalleryTitleSize */
            '  /* Flag:GalleryTitleFont */
            '17 - TextBox_FontNameGTitle --> /* Flag:GalleryTitleFont */
            '  /* Flag:GalleryTitleColor */
            '18 - PictureBox_ColorGTitle  --> /* Flag:GalleryTitleColor */

            'specify css file 
            sFilePathName = sePath & "xml_gallery.css"
            sTampon = String.Empty
            ' Clears the reference to the JS file's closed reader, so a failure to open the CSS
            ' file leaves the Finally nothing to close.
            reader = Nothing
            'Initialisations
            ideb = 0
            ifin = 0
            Try
                reader = New StreamReader(sFilePathName, System.Text.Encoding.Default)
                'Read CSS block to find links
                Do While reader.Peek() >= 0
                    sTampon = reader.ReadLine()
                    ' Every marker line, whatever its group, passes through this step before the
                    ' group tests below.
                    ideb = vbInStr(1, sTampon, "/* Flag:")
                    If ideb > 0 Then
                        ideb = ideb + 3 '"/* Fla"
                        ' The nine characters from ideb are Flag: plus the first four letters of
                        ' the name. That is enough to tell the groups apart: Flag:Titl, Flag:Date,
                        ' Flag:Desc, Flag:Coun, Flag:Link and Flag:Gall.
                        ifin = ideb + 9 'limit = "/* Flag:" or "/* Flag:D" or "/* Flag:C" or "/* Flag:L" or "/* Flag:G" ...
                        Dim OldFontName As String = vbMid(sTampon, ideb, ifin - ideb).Trim
                        ' OldFontName holds this group key. When it differs from the key of the
                        ' previous marker line, oFontStyle goes back to Regular, so bold or italic
                        ' from one group does not carry into the next. This depends on each
                        ' group's markers coming one after another without another group's markers
                        ' between them. sFontName starts empty, so the first marker always resets,
                        ' and the <> test ignores case under Option Compare Text.
                        If OldFontName <> sFontName Then
                            oFontStyle = FontStyle.Regular
                            sFontName = OldFontName
                        End If
                    End If

                    If vbInStr(1, sTampon, "/* Flag:TitleSize */") > 0 Then
                        ' The search key is upper case, so a lower-case font-size: in the file is
                        ' found only if vbInStr ignores case. 10 is the length of FONT-SIZE:, so
                        ' for font-size: 14px; the slice up to px; is " 14 ", which is trimmed to
                        ' 14.
                        ideb = vbInStr(1, sTampon, "FONT-SIZE:") + 10 '"font-size:" = 10 characters
                        ifin = vbInStr(ideb, sTampon, "px;")
                        TextBox_FontSizePhTitle.Text = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                    ElseIf vbInStr(1, sTampon, "/* Flag:TitleFont */") > 0 Then
                        ' 12 is the length of FONT-FAMILY:, and the name runs to the first comma.
                        ' For font-family: Verdana, Arial, sans-serif; the box gets Verdana.
                        ideb = vbInStr(1, sTampon, "FONT-FAMILY:") + 12 '"font-family:" = 12 characters
                        ifin = vbInStr(ideb, sTampon, ",")
                        TextBox_FontNamePhTitle.Text = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        ' The two-argument Font constructor gives a regular style, so this line
                        ' drops any bold or italic already set for the group. The Bold and Style
                        ' markers must come after the Font marker for their style to show.
                        TextBox_FontNamePhTitle.Font = New Font(TextBox_FontNamePhTitle.Text, TextBox_FontNamePhTitle.Font.Size)
                    ElseIf vbInStr(1, sTampon, "/* Flag:TitleBold */") > 0 Then
                        ' 12 is the length of FONT-WEIGHT:, and the value runs to the next
                        ' semicolon, so font-weight: bold; yields bold.
                        ideb = vbInStr(1, sTampon, "FONT-WEIGHT:") + 12 '"font-weight:" = 12 characters
                        ifin = vbInStr(ideb, sTampon, ";")
                        Dim sPhTitleWeight As String = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        SetoFontStyle(sPhTitleWeight)
                        ' The preview font is rebuilt from its current name and size, using
                        ' oFontStyle as it stands after SetoFontStyle. That value still holds what
                        ' earlier lines of the same group set.
                        TextBox_FontNamePhTitle.Font = New Font(TextBox_FontNamePhTitle.Font.Name, TextBox_FontNamePhTitle.Font.Size, oFontStyle)
                    ElseIf vbInStr(1, sTampon, "/* Flag:TitleStyle */") > 0 Then
                        ' 11 is the length of FONT-STYLE:, so font-style: italic; yields italic.
                        ideb = vbInStr(1, sTampon, "FONT-STYLE:") + 11 '"font-style:" = 11 characters
                        ifin = vbInStr(ideb, sTampon, ";")
                        Dim sPhTitleStyle As String = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        SetoFontStyle(sPhTitleStyle)
                        TextBox_FontNamePhTitle.Font = New Font(TextBox_FontNamePhTitle.Font.Name, TextBox_FontNamePhTitle.Font.Size, oFontStyle)
                    ElseIf vbInStr(1, sTampon, "/* Flag:TitleColor */") > 0 Then
                        ' Search for the background color pattern in the existing string */
                        ideb = vbInStr(1, sTampon, "#")
                        ' Same six-character colour read as the background colour in the XML file;
                        ' the first # on the line is used.
                        If ideb > 0 Then
                            Dim SubString As String = vbMid(sTampon, ideb + 1, 6)
                            PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#" & SubString)
                        End If
                    End If

                    ' The Date group repeats the Title parsing step for step, with its own
                    ' controls, and shares the same oFontStyle reset by group key.
                    If vbInStr(1, sTampon, "/* Flag:DateSize */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-SIZE:") + 10 '"font-size:" = 10 characters
                        ifin = vbInStr(ideb, sTampon, "px;")
                        TextBox_FontSizeDate.Text = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                    ElseIf vbInStr(1, sTampon, "/* Flag:DateFont */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-FAMILY:") + 12 '"font-family:" = 12 characters
                        ifin = vbInStr(ideb, sTampon, ",")
                        TextBox_FontNameDate.Text = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        TextBox_FontNameDate.Font = New Font(TextBox_FontNameDate.Text, TextBox_FontNameDate.Font.Size)
                    ElseIf vbInStr(1, sTampon, "/* Flag:DateBold */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-WEIGHT:") + 12 '"font-weight:" = 12 characters
                        ifin = vbInStr(ideb, sTampon, ";")
                        Dim sDateWeight As String = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        SetoFontStyle(sDateWeight)
                        TextBox_FontNameDate.Font = New Font(TextBox_FontNameDate.Font.Name, TextBox_FontNameDate.Font.Size, oFontStyle)
                    ElseIf vbInStr(1, sTampon, "/* Flag:DateStyle */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-STYLE:") + 11 '"font-style:" = 11 characters
                        ifin = vbInStr(ideb, sTampon, ";")
                        Dim sDateStyle As String = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        SetoFontStyle(sDateStyle)
                        TextBox_FontNameDate.Font = New Font(TextBox_FontNameDate.Font.Name, TextBox_FontNameDate.Font.Size, oFontStyle)
                    ElseIf vbInStr(1, sTampon, "/* Flag:DateColor */") > 0 Then
                        ' Search for the background color pattern in the existing string */
                        ideb = vbInStr(1, sTampon, "#")
                        If ideb > 0 Then
                            Dim SubString As String = vbMid(sTampon, ideb + 1, 6)
                            PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#" & SubString)
                        End If
                    End If

                    If vbInStr(1, sTampon, "/* Flag:DescriptionSize */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-SIZE:") + 10 '"font-size:" = 10 characters
                        ifin = vbInStr(ideb, sTampon, "px;")
                        TextBox_FontSizePhDesc.Text = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                    ElseIf vbInStr(1, sTampon, "/* Flag:DescriptionFont */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-FAMILY:") + 12 '"font-family:" = 12 characters
                        ifin = vbInStr(ideb, sTampon, ",")
                        TextBox_FontNamePhDesc.Text = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        TextBox_FontNamePhDesc.Font = New Font(TextBox_FontNamePhDesc.Text, TextBox_FontNamePhDesc.Font.Size)
                    ElseIf vbInStr(1, sTampon, "/* Flag:DescriptionBold */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-WEIGHT:") + 12 '"font-weight:" = 12 characters
                        ifin = vbInStr(ideb, sTampon, ";")
                        Dim sPhDescWeight As String = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        SetoFontStyle(sPhDescWeight)
                        TextBox_FontNamePhDesc.Font = New Font(TextBox_FontNamePhDesc.Font.Name, TextBox_FontNamePhDesc.Font.Size, oFontStyle)
                    ElseIf vbInStr(1, sTampon, "/* Flag:DescriptionStyle */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-STYLE:") + 11 '"font-style:" = 11 characters
                        ifin = vbInStr(ideb, sTampon, ";")
                        Dim sPhDescStyle As String = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        SetoFontStyle(sPhDescStyle)
                        TextBox_FontNamePhDesc.Font = New Font(TextBox_FontNamePhDesc.Font.Name, TextBox_FontNamePhDesc.Font.Size, oFontStyle)
                    ElseIf vbInStr(1, sTampon, "/* Flag:DescriptionColor */") > 0 Then
                        ' Search for the background color pattern in the existing string */
                        ideb = vbInStr(1, sTampon, "#")
                        If ideb > 0 Then
                            Dim SubString As String = vbMid(sTampon, ideb + 1, 6)
                            PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#" & SubString)
                        End If
                    End If

                    If vbInStr(1, sTampon, "/* Flag:CountSize */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-SIZE:") + 10 '"font-size:" = 10 characters
                        ifin = vbInStr(ideb, sTampon, "px;")
                        TextBox_FontSizeCnt.Text = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                    ElseIf vbInStr(1, sTampon, "/* Flag:CountFont */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-FAMILY:") + 12 '"font-family:" = 12 characters
                        ifin = vbInStr(ideb, sTampon, ",")
                        TextBox_FontNameCnt.Text = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        TextBox_FontNameCnt.Font = New Font(TextBox_FontNameCnt.Text, TextBox_FontNameCnt.Font.Size)
                    ElseIf vbInStr(1, sTampon, "/* Flag:CountBold */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-WEIGHT:") + 12 '"font-weight:" = 12 characters
                        ifin = vbInStr(ideb, sTampon, ";")
                        Dim sCntWeight As String = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        SetoFontStyle(sCntWeight)
                        TextBox_FontNameCnt.Font = New Font(TextBox_FontNameCnt.Font.Name, TextBox_FontNameCnt.Font.Size, oFontStyle)
                    ElseIf vbInStr(1, sTampon, "/* Flag:CountStyle */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-STYLE:") + 11 '"font-style:" = 11 characters
                        ifin = vbInStr(ideb, sTampon, ";")
                        Dim sCntStyle As String = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        SetoFontStyle(sCntStyle)
                        TextBox_FontNameCnt.Font = New Font(TextBox_FontNameCnt.Font.Name, TextBox_FontNameCnt.Font.Size, oFontStyle)
                    ElseIf vbInStr(1, sTampon, "/* Flag:CountColor */") > 0 Then
                        ' Search for the background color pattern in the existing string */
                        ideb = vbInStr(1, sTampon, "#")
                        If ideb > 0 Then
                            Dim SubString As String = vbMid(sTampon, ideb + 1, 6)
                            PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#" & SubString)
                        End If
                    End If

                    If vbInStr(1, sTampon, "/* Flag:LinkSize */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-SIZE:") + 10 '"font-size:" = 10 characters
                        ifin = vbInStr(ideb, sTampon, "px;")
                        TextBox_FontSizeLink.Text = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                    ElseIf vbInStr(1, sTampon, "/* Flag:LinkFont */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-FAMILY:") + 12 '"font-family:" = 12 characters
                        ifin = vbInStr(ideb, sTampon, ",")
                        TextBox_FontNameLink.Text = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        TextBox_FontNameLink.Font = New Font(TextBox_FontNameLink.Text, TextBox_FontNameLink.Font.Size)
                    ElseIf vbInStr(1, sTampon, "/* Flag:LinkBold */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-WEIGHT:") + 12 '"font-weight:" = 12 characters
                        ifin = vbInStr(ideb, sTampon, ";")
                        Dim sLinkWeight As String = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        SetoFontStyle(sLinkWeight)
                        TextBox_FontNameLink.Font = New Font(TextBox_FontNameLink.Font.Name, TextBox_FontNameLink.Font.Size, oFontStyle)
                    ElseIf vbInStr(1, sTampon, "/* Flag:LinkStyle */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-STYLE:") + 11 '"font-style:" = 11 characters
                        ifin = vbInStr(ideb, sTampon, ";")
                        Dim sLinkStyle As String = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        SetoFontStyle(sLinkStyle)
                        TextBox_FontNameLink.Font = New Font(TextBox_FontNameLink.Font.Name, TextBox_FontNameLink.Font.Size, oFontStyle)
                    ElseIf vbInStr(1, sTampon, "/* Flag:LinkColor */") > 0 Then
                        ' Search for the background color pattern in the existing string */
                        ideb = vbInStr(1, sTampon, "#")
                        If ideb > 0 Then
                            Dim SubString As String = vbMid(sTampon, ideb + 1, 6)
                            PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#" & SubString)
                        End If
                    End If

                    ' Last group. Its Flag:Gall key keeps it apart from the Title group for the
                    ' oFontStyle reset, even though both names contain Title.
                    If vbInStr(1, sTampon, "/* Flag:GalleryTitleSize */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-SIZE:") + 10 '"font-size:" = 10 characters
                        ifin = vbInStr(ideb, sTampon, "px;")
                        TextBox_FontSizeGTitle.Text = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                    ElseIf vbInStr(1, sTampon, "/* Flag:GalleryTitleFont */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-FAMILY:") + 12 '"font-family:" = 12 characters
                        ifin = vbInStr(ideb, sTampon, ",")
                        TextBox_FontNameGTitle.Text = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        TextBox_FontNameGTitle.Font = New Font(TextBox_FontNameGTitle.Text, TextBox_FontNameGTitle.Font.Size)
                    ElseIf vbInStr(1, sTampon, "/* Flag:GalleryTitleBold */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-WEIGHT:") + 12 '"font-weight:" = 12 characters
                        ifin = vbInStr(ideb, sTampon, ";")
                        Dim sGtitleWeight As String = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        SetoFontStyle(sGtitleWeight)
                        TextBox_FontNameGTitle.Font = New Font(TextBox_FontNameGTitle.Font.Name, TextBox_FontNameGTitle.Font.Size, oFontStyle)
                    ElseIf vbInStr(1, sTampon, "/* Flag:GalleryTitleStyle */") > 0 Then
                        ideb = vbInStr(1, sTampon, "FONT-STYLE:") + 11 '"font-style:" = 11 characters
                        ifin = vbInStr(ideb, sTampon, ";")
                        Dim sGtitleStyle As String = (vbMid(sTampon, ideb, ifin - ideb)).Trim
                        SetoFontStyle(sGtitleStyle)
                        TextBox_FontNameGTitle.Font = New Font(TextBox_FontNameGTitle.Font.Name, TextBox_FontNameGTitle.Font.Size, oFontStyle)
                    ElseIf vbInStr(1, sTampon, "/* Flag:GalleryTitleColor */") > 0 Then
                        ' Search for the background color pattern in the existing string */
                        ideb = vbInStr(1, sTampon, "#")
                        If ideb > 0 Then
                            Dim SubString As String = vbMid(sTampon, ideb + 1, 6)
                            PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#" & SubString)
                        End If
                    End If

                Loop

            Catch ex As Exception
                ' A failure here affects only the CSS fields not yet reached; values already read
                ' from the XML and JS files stay on the form.
                Throw New Exception(ex.Message)
            Finally
                If reader IsNot Nothing Then reader.Close()
            End Try
        Catch ex As Exception
            ' The method name is appended so the message box shows where the error arose, since
            ' the rethrown exceptions carry only the original message.
            Dim sMessage As String = ex.Message & Environment.NewLine & " (ReadFilesInfosFlag)"
            ' The title combines V_Error with the assembly name and version taken from
            ' My.Application.Info.
            Dim sTitle As String = V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString
            MessageBox.Show(sMessage, sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on success and on error, so the method always ends with a DisbledButton(False)
            ' call, even when the XML block already made one.
            DisbledButton(False)
        End Try
    End Sub

#End Region

End Class
