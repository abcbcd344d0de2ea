Option Compare Text

Imports System.Xml.XPath
Imports System.ComponentModel

Partial Public Class frmConfigLayout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every layout field from the preset named in ComboBox_Profil. Each Case writes the same
    ''' set of controls, so a chosen preset replaces the earlier choice field by field instead of
    ''' merging with it. Text that matches no Case leaves every field as it was.
    ''' </summary>
    Private Sub ComboBox_Profil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Profil.SelectedIndexChanged
        ' If any assignment throws, the fields set before it keep their new values and the rest
        ' keep their old ones. The form can then show a mix of two presets.
        Try


            ' Option Compare Text makes these matches ignore case, so "black" and "BLACK" reach
            ' the same branch. Apart from case, the text has to match the combo item exactly,
            ' including "Classic Wite".
            Select Case ComboBox_Profil.Text
                ' Select Case tests ComboBox_Profil.Text against the Case labels from top to
                ' bottom and runs only the first one that matches. A later label equal to an
                ' earlier one apart from case would therefore never be reached. Because Text is
                ' read rather than SelectedIndex, reordering the combo items does not change which
                ' preset a given item applies.
                Case "Classic Wite"
                    ' An empty background text goes with MyPictureBox = Nothing below. Together
                    ' they mean this preset has no background image.
                    TextBox_BackGroundImage.Text = ""
                    ' Every preset checks these placement boxes, whatever the user had ticked
                    ' before.
                    CheckBox_Repeat.Checked = True
                    ' Setting Checked to True on a box that was unticked raises its CheckedChanged
                    ' event before the next line runs. Any handler of that event sees the other
                    ' placement boxes still in their earlier state. A box that was already ticked
                    ' raises nothing.
                    CheckBox_Center.Checked = True
                    ' The four placement assignments do not depend on one another, so after the
                    ' last one all four boxes are ticked whatever order they are written in. Only
                    ' event handlers, if there are any, could observe that order.
                    CheckBox_Top.Checked = True
                    ' Once all four boxes are ticked, presets with and without an image leave the
                    ' placement in the same state. Only TextBox_BackGroundImage and MyPictureBox
                    ' tell the two kinds apart.
                    CheckBox_Fixed.Checked = True
                    ' Cleared so that no image from a previous preset stays attached to the
                    ' layout.
                    MyPictureBox = Nothing
                    ' FromHtml reads "#RRGGBB" as three hexadecimal pairs, so "#FFFFFF" gives red,
                    ' green and blue of 255 each.
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#FFFFFF")

                    ' Only the text of the name box changes here. The font the box is drawn in is
                    ' set separately by the next statement.
                    TextBox_FontNameGTitle.Text = "Arial"
                    ' The new Font takes its family from the box's current Font, not from the
                    ' "Arial" just written to Text, so the box keeps drawing in whatever family it
                    ' already had. It is always drawn bold at 10 points, and the size field set
                    ' next does not change how this box is drawn.
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    ' Sizes are stored as text. Every preset uses 20 for the gallery title, 18 for
                    ' photo titles and the Cnt field, and 14 for descriptions, dates and links.
                    TextBox_FontSizeGTitle.Text = "20"
                    ' "#800000" is red 128, green 0, blue 0.
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#800000")

                    ' Each of the six text parts (GTitle, PhTitle, PhDesc, Date, Cnt and Link) is
                    ' written in the same four steps: name text, drawing font, size text and
                    ' colour swatch. A part or step left out of one Case would keep the previous
                    ' preset's value whenever that Case is chosen.
                    TextBox_FontNamePhTitle.Text = "Arial"
                    ' If the box's current family has no bold style, the Font constructor throws.
                    ' The Catch block then shows the error, and every field after this point keeps
                    ' the value from the earlier preset.
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    ' The size is only text, and nothing in this handler checks that it parses as
                    ' a number. A Case edited to hold a non-numeric size would be accepted here
                    ' without complaint.
                    TextBox_FontSizePhTitle.Text = "18"
                    ' "#400000" is red 64, green 0, blue 0. The light presets use it for all photo
                    ' text (PhTitle, PhDesc, Date and Cnt), so those parts share one colour.
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#400000")


                    ' Every preset writes "Arial" into all six name boxes, so choosing any preset
                    ' replaces a family the user had typed into any of them.
                    TextBox_FontNamePhDesc.Text = "Arial"
                    ' Font.Name is read before the new Font is assigned, so the family passed in
                    ' is the one the box already had. A value typed into Text never reaches the
                    ' drawing font through this line.
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    ' With "14", the description is 6 below the gallery title's "20" and 4 below
                    ' the photo title's "18". Every preset uses these same steps.
                    TextBox_FontSizePhDesc.Text = "14"
                    ' The colour lives only in the swatch's BackColor. Unlike the name and size,
                    ' no text box holds it, so the swatch itself carries the value this preset
                    ' leaves behind.
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#400000")

                    ' The Date group takes the same name, size and colour as the description. In
                    ' this preset Date and PhDesc therefore end up identical in every field this
                    ' handler sets.
                    TextBox_FontNameDate.Text = "Arial"
                    ' Each box receives its own New Drawing.Font, so assigning a different font to
                    ' one part later leaves the Font object of every other box untouched.
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    ' Date shares "14" with the description and the link. Among the photo details,
                    ' only Cnt is raised to "18".
                    TextBox_FontSizeDate.Text = "14"
                    ' This is the third use of "#400000" in this Case. PhTitle, PhDesc, Date and
                    ' Cnt all get it, so changing this preset's photo colour means editing four
                    ' assignments.
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#400000")


                    ' The Cnt group is written in the same four steps as the other parts, with the
                    ' same family name and drawing font.
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    ' Cnt takes the photo-title size of 18, not the 14 used for the other photo
                    ' details.
                    TextBox_FontSizeCnt.Text = "18"
                    ' With "#400000" again, Cnt has the same colour as the other photo details
                    ' even though its size matches the photo title.
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#400000")

                    ' Link is the sixth and last text part. Once its colour is set, the Case has
                    ' written every field that a preset covers, and control leaves the Select.
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    ' "14" is the smallest of the three sizes the presets use. Links share it with
                    ' the description and the date.
                    TextBox_FontSizeLink.Text = "14"
                    ' In every preset the link colour differs from the colour of the other text.
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#0000A0")


                ' Same empty background as Classic Wite, but the text colours are light against
                ' the "#000000" background.
                Case "Black"
                    ' Black and Classic Wite are the only Cases that write an empty marker. Every
                    ' other Case writes "#" followed by its own Case label, such as "#Brick" for
                    ' Brick.
                    TextBox_BackGroundImage.Text = ""
                    ' From the placement boxes through the drawing fonts and sizes, Black repeats
                    ' Classic Wite statement for statement. The two presets differ only in the
                    ' background and text colours.
                    CheckBox_Repeat.Checked = True
                    CheckBox_Center.Checked = True
                    CheckBox_Top.Checked = True
                    CheckBox_Fixed.Checked = True
                    ' As for Classic Wite, no image is attached.
                    MyPictureBox = Nothing
                    ' "#000000" is red, green and blue of 0 each, the other end of the scale from
                    ' the "#FFFFFF" that Classic Wite uses.
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#000000")

                    ' The name and drawing-font steps are the same as in Classic Wite, so
                    ' switching between these two presets leaves the drawing fonts of all six
                    ' boxes unchanged.
                    TextBox_FontNameGTitle.Text = "Arial"
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    ' The gallery title keeps size "20" here as well. Every preset writes the same
                    ' six sizes, so a switch from one preset to another leaves every size field as
                    ' it was; only the background, image and colours vary.
                    TextBox_FontSizeGTitle.Text = "20"
                    ' "#FFFF80" is red 255, green 255, blue 128.
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#FFFF80")
                    '--------------------------------------------------------
                    'Font Image for Photo Title
                    TextBox_FontNamePhTitle.Text = "Arial"
                    ' Drawing font for the photo title. As everywhere, it is rebuilt at 10 bold
                    ' from the box's present family, whatever the preset.
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhTitle.Text = "18"
                    ' "#FFFFFF" gives 255 for red, green and blue. Black uses it for all four
                    ' photo parts, the same value that Classic Wite uses for its background.
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#FFFFFF")

                    ' The description in Black takes the usual name and size, and the same white
                    ' as the photo title.
                    TextBox_FontNamePhDesc.Text = "Arial"
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhDesc.Text = "14"
                    ' This is the same white as the photo title above. In Black the four photo
                    ' parts share one colour, just as they share "#400000" in the light presets.
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#FFFFFF")

                    TextBox_FontNameDate.Text = "Arial"
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeDate.Text = "14"
                    ' The date is also white, the third of the four photo parts set to "#FFFFFF"
                    ' in this Case.
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#FFFFFF")


                    ' Cnt in Black is white at "18", so it differs from the photo title in no
                    ' field this handler sets.
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeCnt.Text = "18"
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#FFFFFF")

                    ' Link is the only text part of Black not drawn in white. Its colour is the
                    ' last assignment of the Case.
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeLink.Text = "14"
                    ' "#80FFFF" is red 128, green 255, blue 255. Black, Heart and Jeans are the
                    ' three presets that use it for links.
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#80FFFF")

                ' From here on, each image preset pairs a marker text starting with "#" in
                ' TextBox_BackGroundImage with a PictureBox from frmBackImages. When a preset is
                ' added or renamed, both have to be changed together.
                Case "Brick"
                    ' This is the marker text. The image itself is carried by MyPictureBox below.
                    TextBox_BackGroundImage.Text = "#Brick"
                    ' Brick ticks the placement boxes exactly as the no-image presets do, so
                    ' adding an image changes no placement setting.
                    CheckBox_Repeat.Checked = True
                    CheckBox_Center.Checked = True
                    CheckBox_Top.Checked = True
                    CheckBox_Fixed.Checked = True
                    ' Points at the control held on frmBackImages, which has to exist under this
                    ' name.
                    MyPictureBox = frmBackImages.PictureBox_Brick
                    ' Image presets still set a background colour next to the image.
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#E1E5E8")
                    '--------------------------------------------------------
                    'Font Image for GalerieTitle
                    TextBox_FontNameGTitle.Text = "Arial"
                    ' The background set just above, "#E1E5E8", is red 225, green 229, blue 232.
                    ' Everything from here to the end of Brick, sizes and colours included, is
                    ' identical to Classic Wite, so the two presets differ only in the marker,
                    ' MyPictureBox and the background colour.
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeGTitle.Text = "20"
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#800000")
                    '--------------------------------------------------------
                    'Font Image for Photo Title
                    TextBox_FontNamePhTitle.Text = "Arial"
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhTitle.Text = "18"
                    ' The photo title colour "#400000" is the same as Classic Wite's, and it
                    ' recurs for the description, date and Cnt below.
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Description
                    TextBox_FontNamePhDesc.Text = "Arial"
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhDesc.Text = "14"
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Date
                    TextBox_FontNameDate.Text = "Arial"
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeDate.Text = "14"
                    ' The date colour matches the other photo parts, as in every preset.
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Cotation
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeCnt.Text = "18"
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Default Slink Name Link
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeLink.Text = "14"
                    ' "#0000A0" is red 0, green 0, blue 160. Every preset whose photo text is
                    ' "#400000" uses it for links: Classic Wite, Brick, Paws, Feather, Rock,
                    ' Paint, Smiley, Baby and Smile.
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#0000A0")
                ' Paws, Feather, Rock, Paint, Smiley, Baby and Smile differ from Brick only in the
                ' marker, the picture and the background colour. Their text sizes and colours are
                ' the same as Brick's and Classic Wite's.
                Case "Paws"
                    ' "#Paws" is "#" plus the Case label, and the control read below is
                    ' PictureBox_Paws. The same pairing holds for every image preset except
                    ' Leather.
                    TextBox_BackGroundImage.Text = "#Paws"
                    CheckBox_Repeat.Checked = True
                    CheckBox_Center.Checked = True
                    CheckBox_Top.Checked = True
                    CheckBox_Fixed.Checked = True
                    ' This replaces whatever an earlier preset had put in MyPictureBox. Choosing
                    ' Classic Wite or Black afterwards sets it back to Nothing, and choosing
                    ' another image preset points it at that preset's own control.
                    MyPictureBox = frmBackImages.PictureBox_Paws
                    ' "#DBDBDB" is red, green and blue of 219 each, a grey.
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#DBDBDB")
                    '--------------------------------------------------------
                    'Font Image for GalerieTitle
                    TextBox_FontNameGTitle.Text = "Arial"
                    ' From here to the end of the Case, Paws copies Brick's text settings line for
                    ' line.
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeGTitle.Text = "20"
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#800000")
                    '--------------------------------------------------------
                    'Font Image for Photo Title
                    TextBox_FontNamePhTitle.Text = "Arial"
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhTitle.Text = "18"
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Description
                    TextBox_FontNamePhDesc.Text = "Arial"
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhDesc.Text = "14"
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Date
                    TextBox_FontNameDate.Text = "Arial"
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeDate.Text = "14"
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Cotation
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeCnt.Text = "18"
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Default Slink Name Link
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeLink.Text = "14"
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#0000A0")
                ' Feather follows the Paws pattern, with marker "#Feather", control
                ' PictureBox_Feather and a background colour of its own.
                Case "Feather"
                    TextBox_BackGroundImage.Text = "#Feather"
                    CheckBox_Repeat.Checked = True
                    CheckBox_Center.Checked = True
                    CheckBox_Top.Checked = True
                    CheckBox_Fixed.Checked = True
                    MyPictureBox = frmBackImages.PictureBox_Feather
                    ' "#BE9CAC" is red 190, green 156, blue 172.
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#BE9CAC")
                    '--------------------------------------------------------
                    'Font Image for GalerieTitle
                    TextBox_FontNameGTitle.Text = "Arial"
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeGTitle.Text = "20"
                    ' The gallery title is "#800000", as in Brick and Paws.
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#800000")
                    '--------------------------------------------------------
                    'Font Image for Photo Title
                    TextBox_FontNamePhTitle.Text = "Arial"
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhTitle.Text = "18"
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Description
                    TextBox_FontNamePhDesc.Text = "Arial"
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhDesc.Text = "14"
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Date
                    TextBox_FontNameDate.Text = "Arial"
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeDate.Text = "14"
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Cotation
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeCnt.Text = "18"
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Default Slink Name Link
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeLink.Text = "14"
                    ' The link colour is "#0000A0", like every other preset whose photo text is
                    ' "#400000".
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#0000A0")
                ' Rock is another preset on Brick's pattern. Only its marker, control and
                ' background colour are its own.
                Case "Rock"
                    TextBox_BackGroundImage.Text = "#Rock"
                    CheckBox_Repeat.Checked = True
                    CheckBox_Center.Checked = True
                    CheckBox_Top.Checked = True
                    CheckBox_Fixed.Checked = True
                    MyPictureBox = frmBackImages.PictureBox_Rock
                    ' "#DFC5D6" is red 223, green 197, blue 214.
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#DFC5D6")
                    '--------------------------------------------------------
                    'Font Image for GalerieTitle
                    TextBox_FontNameGTitle.Text = "Arial"
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeGTitle.Text = "20"
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#800000")
                    '--------------------------------------------------------
                    'Font Image for Photo Title
                    TextBox_FontNamePhTitle.Text = "Arial"
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhTitle.Text = "18"
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Description
                    TextBox_FontNamePhDesc.Text = "Arial"
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhDesc.Text = "14"
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Date
                    TextBox_FontNameDate.Text = "Arial"
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeDate.Text = "14"
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Cotation
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeCnt.Text = "18"
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Default Slink Name Link
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeLink.Text = "14"
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#0000A0")
                ' Paint is on Brick's pattern too, with its own marker, control and background
                ' colour.
                Case "Paint"
                    TextBox_BackGroundImage.Text = "#Paint"
                    CheckBox_Repeat.Checked = True
                    CheckBox_Center.Checked = True
                    CheckBox_Top.Checked = True
                    CheckBox_Fixed.Checked = True
                    MyPictureBox = frmBackImages.PictureBox_Paint
                    ' "#C5A8D6" is red 197, green 168, blue 214. Compared with Rock's "#DFC5D6",
                    ' it has less red and green and the same blue.
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#C5A8D6")
                    '--------------------------------------------------------
                    'Font Image for GalerieTitle
                    TextBox_FontNameGTitle.Text = "Arial"
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeGTitle.Text = "20"
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#800000")
                    '--------------------------------------------------------
                    'Font Image for Photo Title
                    TextBox_FontNamePhTitle.Text = "Arial"
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhTitle.Text = "18"
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Description
                    TextBox_FontNamePhDesc.Text = "Arial"
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhDesc.Text = "14"
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Date
                    TextBox_FontNameDate.Text = "Arial"
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeDate.Text = "14"
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Cotation
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeCnt.Text = "18"
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Default Slink Name Link
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeLink.Text = "14"
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#0000A0")
                ' Among the image presets, Leather is the only one whose text colours come from
                ' neither the Brick scheme nor the Heart and Jeans scheme. Copying another image
                ' Case over it would change its colours.
                Case "Leather"
                    ' The marker "#Leather" follows the rule of "#" plus the Case label, even
                    ' though the control read below does not.
                    TextBox_BackGroundImage.Text = "#Leather"
                    CheckBox_Repeat.Checked = True
                    CheckBox_Center.Checked = True
                    CheckBox_Top.Checked = True
                    CheckBox_Fixed.Checked = True
                    ' The control name differs from the marker "#Leather". Keep this pairing as
                    ' written when either one changes.
                    MyPictureBox = frmBackImages.PictureBox_LeatherBrun
                    ' "#E0A062" is red 224, green 160, blue 98.
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#E0A062")
                    '--------------------------------------------------------
                    'Font Image for GalerieTitle
                    TextBox_FontNameGTitle.Text = "Arial"
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    ' Size "20", as in all other presets. The "#400000" set next is the photo-text
                    ' colour of the Brick scheme, used here for the gallery title instead.
                    TextBox_FontSizeGTitle.Text = "20"
                    ' Leather sets the gallery title to "#400000", the photo text below to
                    ' "#00FF80" and the links to "#004040".
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Title
                    TextBox_FontNamePhTitle.Text = "Arial"
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhTitle.Text = "18"
                    ' "#00FF80" is red 0, green 255, blue 128. This preset uses it for PhTitle,
                    ' PhDesc, Date and Cnt.
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#00FF80")
                    '--------------------------------------------------------
                    'Font Image for Photo Description
                    TextBox_FontNamePhDesc.Text = "Arial"
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhDesc.Text = "14"
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#00FF80")
                    '--------------------------------------------------------
                    'Font Image for Photo Date
                    TextBox_FontNameDate.Text = "Arial"
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeDate.Text = "14"
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#00FF80")
                    '--------------------------------------------------------
                    'Font Image for Photo Cotation
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeCnt.Text = "18"
                    ' This is the fourth and last photo part set to "#00FF80" in Leather.
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#00FF80")
                    '--------------------------------------------------------
                    'Font Image for Default Slink Name Link
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeLink.Text = "14"
                    ' "#004040" is red 0, green 64, blue 64, a link colour that no other preset
                    ' uses.
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#004040")

                ' Smiley's label differs from Smile's only by the final "y". Under Option Compare
                ' Text a Case still has to match the whole text, so choosing "Smile" never runs
                ' this Case. The two presets also keep separate markers and controls.
                Case "Smiley"
                    TextBox_BackGroundImage.Text = "#Smiley"
                    CheckBox_Repeat.Checked = True
                    CheckBox_Center.Checked = True
                    CheckBox_Top.Checked = True
                    CheckBox_Fixed.Checked = True
                    MyPictureBox = frmBackImages.PictureBox_Smiley
                    ' "#FEFF99" is red 254, green 255, blue 153.
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#FEFF99")
                    '--------------------------------------------------------
                    'Font Image for GalerieTitle
                    TextBox_FontNameGTitle.Text = "Arial"
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeGTitle.Text = "20"
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#800000")
                    '--------------------------------------------------------
                    'Font Image for Photo Title
                    TextBox_FontNamePhTitle.Text = "Arial"
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhTitle.Text = "18"
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Description
                    TextBox_FontNamePhDesc.Text = "Arial"
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhDesc.Text = "14"
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Date
                    TextBox_FontNameDate.Text = "Arial"
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeDate.Text = "14"
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Cotation
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeCnt.Text = "18"
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Default Slink Name Link
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeLink.Text = "14"
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#0000A0")

                ' Baby is on Brick's pattern, with its own marker, control and background colour.
                Case "Baby"
                    TextBox_BackGroundImage.Text = "#Baby"
                    CheckBox_Repeat.Checked = True
                    CheckBox_Center.Checked = True
                    CheckBox_Top.Checked = True
                    CheckBox_Fixed.Checked = True
                    MyPictureBox = frmBackImages.PictureBox_Baby
                    ' "#D5D5FF" is red 213, green 213, blue 255.
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#D5D5FF")
                    '--------------------------------------------------------
                    'Font Image for GalerieTitle
                    TextBox_FontNameGTitle.Text = "Arial"
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeGTitle.Text = "20"
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#800000")
                    '--------------------------------------------------------
                    'Font Image for Photo Title
                    TextBox_FontNamePhTitle.Text = "Arial"
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhTitle.Text = "18"
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Description
                    TextBox_FontNamePhDesc.Text = "Arial"
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhDesc.Text = "14"
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Date
                    TextBox_FontNameDate.Text = "Arial"
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeDate.Text = "14"
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Cotation
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeCnt.Text = "18"
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Default Slink Name Link
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeLink.Text = "14"
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#0000A0")

                ' Heart and Jeans share one text scheme: "#FFFF00" for the gallery title,
                ' "#FFFF80" for all photo text and "#80FFFF" for links.
                Case "Heart"
                    ' The marker "#Heart" and the control PictureBox_Heart follow the usual
                    ' pairing.
                    TextBox_BackGroundImage.Text = "#Heart"
                    CheckBox_Repeat.Checked = True
                    CheckBox_Center.Checked = True
                    CheckBox_Top.Checked = True
                    CheckBox_Fixed.Checked = True
                    MyPictureBox = frmBackImages.PictureBox_Heart
                    ' "#4D77A9" is red 77, green 119, blue 169.
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#4D77A9")
                    '--------------------------------------------------------
                    'Font Image for GalerieTitle
                    TextBox_FontNameGTitle.Text = "Arial"
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeGTitle.Text = "20"
                    ' "#FFFF00" is red 255, green 255, blue 0.
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#FFFF00")
                    '--------------------------------------------------------
                    'Font Image for Photo Title
                    TextBox_FontNamePhTitle.Text = "Arial"
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhTitle.Text = "18"
                    ' "#FFFF80" is red 255, green 255, blue 128, the same value Black uses for its
                    ' gallery title. Heart uses it for all four photo parts.
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#FFFF80")
                    '--------------------------------------------------------
                    'Font Image for Photo Description
                    TextBox_FontNamePhDesc.Text = "Arial"
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhDesc.Text = "14"
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#FFFF80")
                    '--------------------------------------------------------
                    'Font Image for Photo Date
                    TextBox_FontNameDate.Text = "Arial"
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeDate.Text = "14"
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#FFFF80")
                    '--------------------------------------------------------
                    'Font Image for Photo Cotation
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeCnt.Text = "18"
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#FFFF80")
                    '--------------------------------------------------------
                    'Font Image for Default Slink Name Link
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeLink.Text = "14"
                    ' The link colour "#80FFFF" is shared with Black and Jeans.
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#80FFFF")
                ' Smile uses the same white background colour as Classic Wite, but adds an image.
                Case "Smile"
                    ' "#Smile" and PictureBox_Smile are kept apart from Smiley's "#Smiley" and
                    ' PictureBox_Smiley, so the two presets never share an image.
                    TextBox_BackGroundImage.Text = "#Smile"
                    CheckBox_Repeat.Checked = True
                    CheckBox_Center.Checked = True
                    CheckBox_Top.Checked = True
                    CheckBox_Fixed.Checked = True
                    MyPictureBox = frmBackImages.PictureBox_Smile
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#FFFFFF")
                    '--------------------------------------------------------
                    'Font Image for GalerieTitle
                    TextBox_FontNameGTitle.Text = "Arial"
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeGTitle.Text = "20"
                    ' From here on, Smile's text settings match Brick's. Smile and Classic Wite
                    ' therefore differ only in the marker and MyPictureBox.
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#800000")
                    '--------------------------------------------------------
                    'Font Image for Photo Title
                    TextBox_FontNamePhTitle.Text = "Arial"
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhTitle.Text = "18"
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Description
                    TextBox_FontNamePhDesc.Text = "Arial"
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhDesc.Text = "14"
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Date
                    TextBox_FontNameDate.Text = "Arial"
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeDate.Text = "14"
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Photo Cotation
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeCnt.Text = "18"
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#400000")
                    '--------------------------------------------------------
                    'Font Image for Default Slink Name Link
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeLink.Text = "14"
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#0000A0")

                ' Jeans repeats Heart's text scheme with its own marker, its own control and a
                ' different blue background.
                Case "Jeans"
                    TextBox_BackGroundImage.Text = "#Jeans"
                    CheckBox_Repeat.Checked = True
                    CheckBox_Center.Checked = True
                    CheckBox_Top.Checked = True
                    CheckBox_Fixed.Checked = True
                    MyPictureBox = frmBackImages.PictureBox_Jeans
                    ' "#6B84BD" is red 107, green 132, blue 189.
                    PictureBox_BackColor.BackColor = ColorTranslator.FromHtml("#6B84BD")
                    '--------------------------------------------------------
                    'Font Image for GalerieTitle
                    TextBox_FontNameGTitle.Text = "Arial"
                    TextBox_FontNameGTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameGTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeGTitle.Text = "20"
                    ' "#FFFF00", as for Heart's gallery title.
                    PictureBox_ColorGTitle.BackColor = ColorTranslator.FromHtml("#FFFF00")
                    '--------------------------------------------------------
                    'Font Image for Photo Title
                    TextBox_FontNamePhTitle.Text = "Arial"
                    TextBox_FontNamePhTitle.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhTitle.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhTitle.Text = "18"
                    ' "#FFFF80" for all four photo parts, as in Heart.
                    PictureBox_ColorPhTitle.BackColor = ColorTranslator.FromHtml("#FFFF80")
                    '--------------------------------------------------------
                    'Font Image for Photo Description
                    TextBox_FontNamePhDesc.Text = "Arial"
                    TextBox_FontNamePhDesc.Font = _
                        New Drawing.Font( _
                            TextBox_FontNamePhDesc.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizePhDesc.Text = "14"
                    PictureBox_ColorPhDesc.BackColor = ColorTranslator.FromHtml("#FFFF80")
                    '--------------------------------------------------------
                    'Font Image for Photo Date
                    TextBox_FontNameDate.Text = "Arial"
                    TextBox_FontNameDate.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameDate.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeDate.Text = "14"
                    PictureBox_ColorDate.BackColor = ColorTranslator.FromHtml("#FFFF80")
                    '--------------------------------------------------------
                    'Font Image for Photo Cotation
                    TextBox_FontNameCnt.Text = "Arial"
                    TextBox_FontNameCnt.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameCnt.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeCnt.Text = "18"
                    PictureBox_ColorCnt.BackColor = ColorTranslator.FromHtml("#FFFF80")
                    '--------------------------------------------------------
                    'Font Image for Default Slink Name Link
                    TextBox_FontNameLink.Text = "Arial"
                    TextBox_FontNameLink.Font = _
                        New Drawing.Font( _
                            TextBox_FontNameLink.Font.Name, _
                            10, _
                            FontStyle.Bold)
                    TextBox_FontSizeLink.Text = "14"
                    ' This is the last statement of the last Case. After it, control leaves the
                    ' Select and skips the Catch, so no message is shown for a preset that is
                    ' applied in full.
                    PictureBox_ColorLink.BackColor = ColorTranslator.FromHtml("#80FFFF")

            End Select

        Catch ex As Exception
            ' Handlers of events raised by the setters above run inside the Try, so their
            ' exceptions also arrive here. For example, an exception whose Message is "X" gives
            ' Msg as "X", then a line break, then " (ComboBox_Profil_SelectedIndexChanged)" with
            ' its leading space, which shows on two lines.
            Dim Msg As String
            ' The handler name is added so the message shows where the error came from.
            Msg = ex.Message & Environment.NewLine & " (ComboBox_Profil_SelectedIndexChanged)"
            ' MessageBox.Show is modal and offers only OK, so the handler ends once the user
            ' closes the box. The title joins V_Error with the assembly name and its version.
            MessageBox.Show(Msg, _
                            "" & V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString(), _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


End Class
