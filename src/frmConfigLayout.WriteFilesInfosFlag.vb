' Rewrites three gallery template files in an output folder, xml_gallery.xml, xml_gallery.js and
' xml_gallery.css, so that their marked lines carry the layout chosen on the form.
' WriteFilesInfosFlag first calls ValideSourcesFiles, which offers to copy the template set from
' the application's SourcesFiles folder when any of the three is missing, and stops if that
' returns False. Each file is then read whole into a string array. Every line holding a known flag
' marker is rebuilt from the form's text boxes, check boxes and color boxes, and the array is
' written back over the file. Rebuilt lines end with their own marker, so a later run finds and
' replaces the same lines again.
Option Compare Text
Option Explicit On

Imports System.IO

Partial Public Class frmConfigLayout
  Inherits System.Windows.Forms.Form

  '------------------------------------------------------------------------------
  ' Procedure : WriteFilesInfosFlag
  ' Usage : WriteFilesInfosFlag("C:\...")
  ' Purpose : Write values and styles in documents from files infos (.xml, .js, .css)
  '------------------------------------------------------------------------------
  Private Sub WriteFilesInfosFlag(ByVal sPath As String)
    ' sPath is joined to file names with no separator added, so it must end with one:
    ' "C:\Gallery\" gives "C:\Gallery\xml_gallery.xml". The outer Finally re-enables the buttons
    ' on every exit from this block, including the early exit just below.
    Try
      ' False means the user cancelled the import or the copy failed, and then nothing is read or
      ' written.
      If ValideSourcesFiles(sPath) = False Then Exit Sub
      ' Each file's write block also re-enables the buttons in its Finally, so they are on again
      ' once the .xml is written, before the .js and .css are processed.
      Call DisbledButton(True)
      ' Lines starts with one unset slot, and the check on Lines(0) in each read loop uses that
      ' slot to tell the first line from later ones. For an empty file the slot stays unset, and
      ' the write loop outputs it as one empty line.
      Dim Lines(0) As String
      Dim ts As String = String.Empty
      Dim sFile As String
      Dim sSr As System.IO.StreamReader = Nothing
      Dim sSw As System.IO.StreamWriter = Nothing
      Dim fsWrite As FileStream
      '--------------------------- File xml_gallery.xml --------------------------------
      Try
        sFile = sPath & "xml_gallery.xml"
        ' Reading and writing both use Encoding.Default, so unflagged lines are written back in
        ' the encoding they were decoded with.
        sSr = New System.IO.StreamReader(sFile, System.Text.Encoding.Default)
        ' Peek returns -1 at the end of the stream, so the loop runs until every line has been
        ' read.
        Do While sSr.Peek() >= 0
          ts = sSr.ReadLine
          ' The array grows once slot 0 is set, so each line read, blank ones included, gets its
          ' own slot at the upper bound. The slot starts as the line read, so a flagged line whose
          ' text box is empty is kept as it was, flag included.
          If Lines(0) IsNot Nothing Then ReDim Preserve Lines(Lines.GetUpperBound(0) + 1)
          Lines(Lines.GetUpperBound(0)) = ts
          ' Each test looks for the full marker anywhere in the line, and the first matching
          ' branch wins. A line that matches none is kept unchanged.
          If vbInStr(1, ts, "<!-- Flag:Background -->") > 0 Then
            '-- backgroundcolor, backgroundimage, backgroundrepeat, backgroundattachment, backgroundposition --
            Dim sBgImg As String = ""
            Dim sBgPos As String = ""
            Dim icol As Integer
            Dim sBgCols As String
            ' With an empty image text box there is no url() part and no position words, so the
            ' rule carries only the color.
            If TextBox_BackGroundImage.Text <> "" Then
              ' A text starting with "#" is treated as an image held only in MyPictureBox. That
              ' image is saved as xml_background.jpg in the output folder, and the text box is set
              ' to that path so the url() below names the saved file. The picture box is disposed
              ' after the save attempt whether or not it succeeded.
              If vbLeft(TextBox_BackGroundImage.Text, 1) = "#" Then
                Try
                  TextBox_BackGroundImage.Text = sPath & "xml_background.jpg"
                  MyPictureBox.Image.Save(TextBox_BackGroundImage.Text, System.Drawing.Imaging.ImageFormat.Jpeg)
                Catch ex As Exception
                  Throw New Exception(ex.Message)
                Finally
                  If MyPictureBox IsNot Nothing Then MyPictureBox.Dispose()
                End Try
                ' Only the file name after the last backslash goes into url(), since the image
                ' sits beside xml_gallery.xml: "C:\img\bg.png" gives " url('bg.png')". Text
                ' without a backslash is used whole, because LastIndexOf returns -1.
                sBgImg = " url('" & TextBox_BackGroundImage.Text.Substring(TextBox_BackGroundImage.Text.LastIndexOf("\") + 1) & "')"
              Else
                sBgImg = " url('" & TextBox_BackGroundImage.Text.Substring(TextBox_BackGroundImage.Text.LastIndexOf("\") + 1) & "')"
                ' An image picked from elsewhere is copied into the output folder under its own
                ' name, but only when no file of that name is there yet. An existing file of that
                ' name is left as it is.
                Dim sRepBackgroundDest As String = sPath & TextBox_BackGroundImage.Text.Substring(TextBox_BackGroundImage.Text.LastIndexOf("\") + 1)
                If System.IO.File.Exists(sRepBackgroundDest) = False Then System.IO.File.Copy(TextBox_BackGroundImage.Text, sRepBackgroundDest, True)
              End If
              ' Position words follow the url in the order repeat, center, top, fixed. For
              ' example, Repeat unchecked with Center and Fixed checked gives " no-repeat center
              ' fixed".
              If CheckBox_Repeat.Checked Then
                sBgPos = sBgPos & " repeat"
              Else
                sBgPos = sBgPos & " no-repeat"
              End If
              If CheckBox_Center.Checked Then sBgPos = sBgPos & " center"
              If CheckBox_Top.Checked Then sBgPos = sBgPos & " top"
              If CheckBox_Fixed.Checked Then sBgPos = sBgPos & " fixed"
            End If
            ' The background color comes from the picture box's BackColor on every match, whether
            ' or not an image is set.
            With PictureBox_BackColor
              icol = .BackColor.ToArgb
            End With
            ' ToArgb puts alpha in the top byte, so opaque blue, &HFF0000FF, gives Hex "FF0000FF".
            ' Keeping the six rightmost digits leaves "0000FF", the RRGGBB form CSS reads, and
            ' sBgCols becomes " #0000FF".
            sBgCols = Hex(icol)
            sBgCols = vbRight(sBgCols, 6)
            sBgCols = " #" & sBgCols
            If sBgImg <> "" Or sBgCols <> "" Then
              ' For blue, bg.png, no-repeat and center, the line becomes "body { background:
              ' #0000FF url('bg.png') no-repeat center; }" followed by the marker.
              Lines(Lines.GetUpperBound(0)) = "            body { background:" & sBgCols & sBgImg & sBgPos & "; } <!-- Flag:Background -->"
            Else
              Lines(Lines.GetUpperBound(0)) = "            <!-- Flag:Background -->"
            End If
          ElseIf vbInStr(1, ts, "<!-- Flag:Previous -->") > 0 Then
            ' The Previous and Next lines are rebuilt on every match, even with an empty text box.
            ' The box text, passed through ConvertCode, becomes the arrow image's alt text.
            Lines(Lines.GetUpperBound(0)) = vbTab & "               onmouseout='buttonHeldDown=false;'><img src=""xml_Left.gif"" alt=""" & ConvertCode(TextBox_Back.Text, True) & """ /></a> <!-- Flag:Previous -->"
          ElseIf vbInStr(1, ts, "<!-- Flag:Next -->") > 0 Then
            Lines(Lines.GetUpperBound(0)) = vbTab & "               onmouseout='buttonHeldDown=false;'><img src=""xml_right.gif"" alt=""" & ConvertCode(TextBox_Next.Text, True) & """ /></a> <!-- Flag:Next -->"
          ElseIf vbInStr(1, ts, "<!-- Flag:Wait -->") > 0 Then
            ' The Wait and ShowLarge lines are replaced only when their text box has text;
            ' otherwise the slot keeps the line as read.
            If TextBox_Loading.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "            <span id=""title"">" & ConvertCode(TextBox_Loading.Text, True) & "</span> <!-- flag:Wait -->"
          ElseIf vbInStr(1, ts, "<!-- Flag:ShowLarge -->") > 0 Then
            If TextBox_ShowLargeImage.Text <> "" Then Lines(Lines.GetUpperBound(0)) = vbTab & vbTab & "  <a class=""link"" id=""ToggleThumbnailsLink"" onclick='ToggleThumbnailPanel();'>" & TextBox_ShowLargeImage.Text & "</a> <!-- Flag:ShowLarge -->"
          Else
            Lines(Lines.GetUpperBound(0)) = ts
          End If
        Loop
      Catch ex As Exception
        ' Only the message is kept in the new exception. The outer Catch shows it with the
        ' procedure name, and the files after this one are not processed.
        Throw New Exception(ex.Message)
      Finally
        ' The reader is closed before the write below, which releases the file so it can be
        ' reopened with FileMode.Create.
        If sSr IsNot Nothing Then sSr.Close()
      End Try
      sSw = Nothing
      fsWrite = Nothing
      Try
        ' FileMode.Create truncates the existing file, so the whole array, changed and unchanged
        ' lines alike, is written back with a line break after each.
        fsWrite = New FileStream(sPath & "xml_gallery.xml", FileMode.Create)
        sSw = New System.IO.StreamWriter(fsWrite, System.Text.Encoding.Default)
        Dim sLine As String
        For Each sLine In Lines
          sSw.WriteLine(sLine)
        Next
      Catch ex As Exception
        Throw New Exception(ex.Message)
      Finally
        ' The writer is flushed before the FileStream is closed, because closing the stream alone
        ' would leave the writer's buffered text unwritten.
        If sSw IsNot Nothing Then sSw.Flush()
        If fsWrite IsNot Nothing Then fsWrite.Close()
        Call DisbledButton(False)
      End Try
      '--------------------------- File xml_gallery.js --------------------------------
      ReDim Lines(0)
      ' Lines was reset just above to one unset slot, so this file's lines start again at index 0
      ' instead of following the .xml lines.
      Try
        sFile = sPath & "xml_gallery.js"
        sSr = New System.IO.StreamReader(sFile, System.Text.Encoding.Default)
        ' This loop and the .css loop follow the same read, replace and write steps as the .xml,
        ' with their markers written as script or CSS comments.
        Do While sSr.Peek() >= 0
          ts = sSr.ReadLine
          If Lines(0) IsNot Nothing Then ReDim Preserve Lines(Lines.GetUpperBound(0) + 1)
          Lines(Lines.GetUpperBound(0)) = ts
          If vbInStr(1, ts, "// Flag:Wait") > 0 Then
            ' The loading text is placed between double quotes in the script, with its backslashes
            ' and double quotes escaped.
            If TextBox_Loading.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  title.innerHTML =""" & ConvertCode(TextBox_Loading.Text, True).Replace("\", "\\").Replace("""", "\""") & """; // Flag:Wait"
          ElseIf vbInStr(1, ts, "// Flag:ShowLarge") > 0 Then
            ' The ShowLarge and ShowSmall lines each assign the toggle link's innerHTML, and each
            ' is replaced only when its text box has text.
            If TextBox_ShowLargeImage.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "    ToggleThumbnailsLink.innerHTML = """ & ConvertCode(TextBox_ShowLargeImage.Text, True) & """; // Flag:ShowLarge"
          ElseIf vbInStr(1, ts, "// Flag:ShowSmall") > 0 Then
            If TextBox_ShowSmallImage.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "    ToggleThumbnailsLink.innerHTML = """ & ConvertCode(TextBox_ShowSmallImage.Text, True) & """; // Flag:ShowSmall"
          Else
            Lines(Lines.GetUpperBound(0)) = ts
          End If
        Loop
      Catch ex As Exception
        Throw New Exception(ex.Message)
      Finally
        If sSr IsNot Nothing Then sSr.Close()
      End Try
      sSw = Nothing
      fsWrite = Nothing
      Try
        ' As for the .xml, the file is truncated and every collected line is written back in
        ' order.
        fsWrite = New FileStream(sPath & "xml_gallery.js", FileMode.Create)
        sSw = New System.IO.StreamWriter(fsWrite, System.Text.Encoding.Default)
        Dim sLine As String
        For Each sLine In Lines
          sSw.WriteLine(sLine)
        Next
      Catch ex As Exception
        Throw New Exception(ex.Message)
      Finally
        If sSw IsNot Nothing Then sSw.Flush()
        If fsWrite IsNot Nothing Then fsWrite.Close()
        Call DisbledButton(False)
      End Try
      '--------------------------- File xml_gallery.css --------------------------------
      ReDim Lines(0)
      Try
        sFile = sPath & "xml_gallery.css"
        sSr = New System.IO.StreamReader(sFile, System.Text.Encoding.Default)
        ' Each text group (title, date, description, count, link, gallery title) has five flagged
        ' lines: size, font family, weight, style and color.
        Do While sSr.Peek() >= 0
          ts = sSr.ReadLine
          If Lines(0) IsNot Nothing Then ReDim Preserve Lines(Lines.GetUpperBound(0) + 1)
          Lines(Lines.GetUpperBound(0)) = ts
          If vbInStr(1, ts, "/* Flag:TitleSize */") > 0 Then
            ' Sizes are written in pixels: "12" in the box gives "FONT-SIZE: 12px;". The box text
            ' is inserted as typed, so it is expected to be a number.
            If TextBox_FontSizePhTitle.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  FONT-SIZE: " & TextBox_FontSizePhTitle.Text & "px; /* Flag:TitleSize */"
          ElseIf vbInStr(1, ts, "/* Flag:TitleFont */") > 0 Then
            ' sans-serif follows the chosen family as a fallback: "Arial" gives "FONT-FAMILY:
            ' Arial, sans-serif;".
            If TextBox_FontNamePhTitle.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  FONT-FAMILY: " & TextBox_FontNamePhTitle.Text & ", sans-serif; /* Flag:TitleFont */"
          ElseIf vbInStr(1, ts, "/* Flag:TitleBold */") > 0 Then
            ' Weight and style come from the Font of the font-name text box itself, and are
            ' written only when that box has text. For a bold, non-italic font, TitleBold gets
            ' "bold" and TitleStyle gets "normal".
            If TextBox_FontNamePhTitle.Text <> "" Then
              Dim sb As String = "normal"
              If TextBox_FontNamePhTitle.Font.Bold = True Then sb = "bold"
              Lines(Lines.GetUpperBound(0)) = "  FONT-WEIGHT: " & sb & "; /* Flag:TitleBold */"
            End If
          ElseIf vbInStr(1, ts, "/* Flag:TitleStyle */") > 0 Then
            If TextBox_FontNamePhTitle.Text <> "" Then
              Dim sb As String = "normal"
              If TextBox_FontNamePhTitle.Font.Italic = True Then sb = "italic"
              Lines(Lines.GetUpperBound(0)) = "  FONT-STYLE: " & sb & "; /* Flag:TitleStyle */"
            End If
          ElseIf vbInStr(1, ts, "/* Flag:TitleColor */") > 0 Then
            ' Unlike the other properties, color lines are rewritten on every match. The value
            ' comes from the picture box's BackColor, reduced to six hex digits as for the
            ' background.
            Dim icol As Integer
            With PictureBox_ColorPhTitle
              icol = .BackColor.ToArgb
            End With
            Dim scol As String = Hex(icol)
            scol = vbRight(scol, 6)
            Lines(Lines.GetUpperBound(0)) = "  COLOR: #" & scol & ";    /* Flag:TitleColor */"
          ElseIf vbInStr(1, ts, "/* Flag:DateSize */") > 0 Then
            If TextBox_FontSizeDate.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  FONT-SIZE: " & TextBox_FontSizeDate.Text & "px; /* Flag:DateSize */"
          ElseIf vbInStr(1, ts, "/* Flag:DateFont */") > 0 Then
            If TextBox_FontNameDate.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  FONT-FAMILY: " & TextBox_FontNameDate.Text & ", sans-serif; /* Flag:DateFont */"
          ElseIf vbInStr(1, ts, "/* Flag:DateBold */") > 0 Then
            If TextBox_FontNameDate.Text <> "" Then
              Dim sb As String = "normal"
              If TextBox_FontNameDate.Font.Bold = True Then sb = "bold"
              Lines(Lines.GetUpperBound(0)) = "  FONT-WEIGHT: " & sb & "; /* Flag:DateBold */"
            End If
          ElseIf vbInStr(1, ts, "/* Flag:DateStyle */") > 0 Then
            If TextBox_FontNameDate.Text <> "" Then
              Dim sb As String = "normal"
              If TextBox_FontNameDate.Font.Italic = True Then sb = "italic"
              Lines(Lines.GetUpperBound(0)) = "  FONT-STYLE: " & sb & "; /* Flag:DateStyle */"
            End If
          ElseIf vbInStr(1, ts, "/* Flag:DateColor */") > 0 Then
            ' The date, description, count, link and gallery-title branches repeat the title
            ' pattern, each reading its own text boxes and picture box.
            Dim icol As Integer
            With PictureBox_ColorDate
              icol = .BackColor.ToArgb
            End With
            Dim scol As String = Hex(icol)
            scol = vbRight(scol, 6)
            Lines(Lines.GetUpperBound(0)) = "  COLOR: #" & scol & ";    /* Flag:DateColor */"
          ElseIf vbInStr(1, ts, "/* Flag:DescriptionSize */") > 0 Then
            If TextBox_FontSizePhDesc.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  FONT-SIZE: " & TextBox_FontSizePhDesc.Text & "px; /* Flag:DescriptionSize */"
          ElseIf vbInStr(1, ts, "/* Flag:DescriptionFont */") > 0 Then
            If TextBox_FontNamePhDesc.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  FONT-FAMILY: " & TextBox_FontNamePhDesc.Text & ", sans-serif; /* Flag:DescriptionFont */"
          ElseIf vbInStr(1, ts, "/* Flag:DescriptionBold */") > 0 Then
            If TextBox_FontNamePhDesc.Text <> "" Then
              Dim sb As String = "normal"
              If TextBox_FontNamePhDesc.Font.Bold = True Then sb = "bold"
              Lines(Lines.GetUpperBound(0)) = "  FONT-WEIGHT: " & sb & "; /* Flag:DescriptionBold */"
            End If
          ElseIf vbInStr(1, ts, "/* Flag:DescriptionStyle */") > 0 Then
            If TextBox_FontNamePhDesc.Text <> "" Then
              Dim sb As String = "normal"
              If TextBox_FontNamePhDesc.Font.Italic = True Then sb = "italic"
              Lines(Lines.GetUpperBound(0)) = "  FONT-STYLE: " & sb & "; /* Flag:DescriptionStyle */"
            End If
          ElseIf vbInStr(1, ts, "/* Flag:DescriptionColor */") > 0 Then
            Dim icol As Integer
            With PictureBox_ColorPhDesc
              icol = .BackColor.ToArgb
            End With
            Dim scol As String = Hex(icol)
            scol = vbRight(scol, 6)
            Lines(Lines.GetUpperBound(0)) = "  COLOR: #" & scol & ";    /* Flag:DescriptionColor */"
          ElseIf vbInStr(1, ts, "/* Flag:CountSize */") > 0 Then
            If TextBox_FontSizeCnt.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  FONT-SIZE: " & TextBox_FontSizeCnt.Text & "px; /* Flag:CountSize */"
          ElseIf vbInStr(1, ts, "/* Flag:CountFont */") > 0 Then
            If TextBox_FontNameCnt.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  FONT-FAMILY: " & TextBox_FontNameCnt.Text & ", sans-serif; /* Flag:CountFont */"
          ElseIf vbInStr(1, ts, "/* Flag:CountBold */") > 0 Then
            If TextBox_FontNameCnt.Text <> "" Then
              Dim sb As String = "normal"
              If TextBox_FontNameCnt.Font.Bold = True Then sb = "bold"
              Lines(Lines.GetUpperBound(0)) = "  FONT-WEIGHT: " & sb & "; /* Flag:CountBold */"
            End If
          ElseIf vbInStr(1, ts, "/* Flag:CountStyle */") > 0 Then
            If TextBox_FontNameCnt.Text <> "" Then
              Dim sb As String = "normal"
              If TextBox_FontNameCnt.Font.Italic = True Then sb = "italic"
              Lines(Lines.GetUpperBound(0)) = "  FONT-STYLE: " & sb & "; /* Flag:CountStyle */"
            End If
          ElseIf vbInStr(1, ts, "/* Flag:CountColor */") > 0 Then
            Dim icol As Integer
            With PictureBox_ColorCnt
              icol = .BackColor.ToArgb
            End With
            Dim scol As String = Hex(icol)
            scol = vbRight(scol, 6)
            Lines(Lines.GetUpperBound(0)) = "  COLOR: #" & scol & ";    /* Flag:CountColor */"
          ElseIf vbInStr(1, ts, "/* Flag:LinkSize */") > 0 Then
            If TextBox_FontSizeLink.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  FONT-SIZE: " & TextBox_FontSizeLink.Text & "px; /* Flag:LinkSize */"
          ElseIf vbInStr(1, ts, "/* Flag:LinkFont */") > 0 Then
            If TextBox_FontNameLink.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  FONT-FAMILY: " & TextBox_FontNameLink.Text & ", sans-serif; /* Flag:LinkFont */"
          ElseIf vbInStr(1, ts, "/* Flag:LinkBold */") > 0 Then
            If TextBox_FontNameLink.Text <> "" Then
              Dim sb As String = "normal"
              If TextBox_FontNameLink.Font.Bold = True Then sb = "bold"
              Lines(Lines.GetUpperBound(0)) = "  FONT-WEIGHT: " & sb & "; /* Flag:LinkBold */"
            End If
          ElseIf vbInStr(1, ts, "/* Flag:LinkStyle */") > 0 Then
            If TextBox_FontNameLink.Text <> "" Then
              Dim sb As String = "normal"
              If TextBox_FontNameLink.Font.Italic = True Then sb = "italic"
              Lines(Lines.GetUpperBound(0)) = "  FONT-STYLE: " & sb & "; /* Flag:LinkStyle */"
            End If
          ElseIf vbInStr(1, ts, "/* Flag:LinkColor */") > 0 Then
            Dim icol As Integer
            With PictureBox_ColorLink
              icol = .BackColor.ToArgb
            End With
            Dim scol As String = Hex(icol)
            scol = vbRight(scol, 6)
            Lines(Lines.GetUpperBound(0)) = "  COLOR: #" & scol & ";    /* Flag:LinkColor */"
          ElseIf vbInStr(1, ts, "/* Flag:GalleryTitleSize */") > 0 Then
            If TextBox_FontSizeGTitle.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  FONT-SIZE: " & TextBox_FontSizeGTitle.Text & "px; /* Flag:GalleryTitleSize */"
          ElseIf vbInStr(1, ts, "/* Flag:GalleryTitleFont */") > 0 Then
            If TextBox_FontNameGTitle.Text <> "" Then Lines(Lines.GetUpperBound(0)) = "  FONT-FAMILY: " & TextBox_FontNameGTitle.Text & ", sans-serif; /* Flag:GalleryTitleFont */"
          ElseIf vbInStr(1, ts, "/* Flag:GalleryTitleBold */") > 0 Then
            If TextBox_FontNameGTitle.Text <> "" Then
              Dim sb As String = "normal"
              If TextBox_FontNameGTitle.Font.Bold = True Then sb = "bold"
              Lines(Lines.GetUpperBound(0)) = "  FONT-WEIGHT: " & sb & "; /* Flag:GalleryTitleBold */"
            End If
          ElseIf vbInStr(1, ts, "/* Flag:GalleryTitleStyle */") > 0 Then
            If TextBox_FontNameGTitle.Text <> "" Then
              Dim sb As String = "normal"
              If TextBox_FontNameGTitle.Font.Italic = True Then sb = "italic"
              Lines(Lines.GetUpperBound(0)) = "  FONT-STYLE: " & sb & "; /* Flag:GalleryTitleStyle */"
            End If
          ElseIf vbInStr(1, ts, "/* Flag:GalleryTitleColor */") > 0 Then
            Dim icol As Integer
            With PictureBox_ColorGTitle
              icol = .BackColor.ToArgb
            End With
            Dim scol As String = Hex(icol)
            scol = vbRight(scol, 6)
            Lines(Lines.GetUpperBound(0)) = "  COLOR: #" & scol & ";    /* Flag:GalleryTitleColor */"
          Else
            Lines(Lines.GetUpperBound(0)) = ts
          End If
        Loop
      Catch ex As Exception
        ' As for the other files, only the message travels to the outer Catch.
        Throw New Exception(ex.Message)
      Finally
        If sSr IsNot Nothing Then sSr.Close()
      End Try
      sSw = Nothing
      fsWrite = Nothing
      Try
        fsWrite = New FileStream(sPath & "xml_gallery.css", FileMode.Create)
        sSw = New System.IO.StreamWriter(fsWrite, System.Text.Encoding.Default)
        Dim sLine As String
        For Each sLine In Lines
          sSw.WriteLine(sLine)
        Next
      Catch ex As Exception
        Throw New Exception(ex.Message)
      Finally
        If sSw IsNot Nothing Then sSw.Flush()
        If fsWrite IsNot Nothing Then fsWrite.Close()
        ' After the last file, the buttons are re-enabled here and once more in the outer Finally.
        Call DisbledButton(False)
      End Try
    Catch ex As Exception
      ' The procedure name is appended to the message, and the caption joins V_Error with the
      ' assembly name and version.
      MessageBox.Show(ex.Message & Environment.NewLine & " (WriteFilesInfosFlag)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      DisbledButton(False)
    End Try
  End Sub

  '------------------------------------------------------------------------------
  ' Procedure : ValideSourcesFiles
  ' Usage : ValideSourcesFiles(sPath)
  ' Purpose : Make sure that the files sources is present.
  ' Returns : True or False
  '------------------------------------------------------------------------------
  Private Function ValideSourcesFiles(ByVal sRepDest As String) As Boolean
    ' sRepDest must end with a path separator, since file names are appended to it directly.
    Try
      ' The template files are imported when the .xml, the .js or the .css is missing from the
      ' output folder.
      If System.IO.File.Exists(sRepDest & "xml_gallery.xml") = False _
      Or System.IO.File.Exists(sRepDest & "xml_gallery.js") = False _
      Or System.IO.File.Exists(sRepDest & "xml_gallery.css") = False Then
        ' The prompt is read with cInifile.GetKeyName from V_TraducIniPath for V_Language under
        ' MsgBox#25. An empty result falls back to the built-in French text; otherwise the text
        ' from MsgBox#26 is appended on a new line.
        Dim sMessage As String = cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#25")
        If sMessage = "" Then
          sMessage = "Les fichiers sources ne sont pas présents dans le répertoire de destination de la galerie. Ces fichiers sont nécessaires pour l'application de la mise en page." & _
                        Environment.NewLine & _
                        "Désirez-vous les importer?"
        Else
          sMessage = sMessage & Environment.NewLine & cInifile.GetKeyName(V_TraducIniPath, V_Language, "MsgBox#26")
        End If
        Dim DemandeMsg As DialogResult = MessageBox.Show(sMessage, V_Warning & " -" & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        ' Cancel returns False, so the caller writes nothing; OK goes on to the copy.
        If DemandeMsg = Windows.Forms.DialogResult.Cancel Then
          ValideSourcesFiles = False
          Exit Function
        End If
        ' Every file at the top level of the SourcesFiles folder beside the application is copied,
        ' not only the three checked above. Each copy overwrites a file of the same name in the
        ' output folder, including any of the three that were already present.
        Dim files As String() = Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles", "*.*", SearchOption.TopDirectoryOnly)
        Dim sPathDest As String = ""
        For Each strSourcesFileName As String In files
          ' The destination name is the source's file name after its last backslash, joined to
          ' sRepDest.
          sPathDest = sRepDest & strSourcesFileName.Substring(strSourcesFileName.LastIndexOf("\") + 1)
          System.IO.File.Copy(strSourcesFileName, sPathDest, True)
        Next
        ValideSourcesFiles = True
      Else
        ' All three files are present, so there is no prompt and nothing is copied.
        ValideSourcesFiles = True
      End If
    Catch ex As Exception
      ' A failure, such as a missing SourcesFiles folder or a destination file that cannot be
      ' overwritten, returns False after its message box, so WriteFilesInfosFlag stops.
      ValideSourcesFiles = False
      MessageBox.Show(ex.Message & Environment.NewLine & " (ValideSourcesFiles)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Function
End Class
