' Holds the application's shared state and helpers: translated captions for several forms, saved
' user settings, and string functions that copy classic VB behaviour. Language fills the captions
' of the default form instances from the section named by V_Language in the translation file at
' V_TraducIniPath, so both values must be set before it runs. The settings live under one HKCU
' key: CreateRegistryConfig writes the defaults, GetRegistryConfig loads them into frmMain, and
' SetRegistryConfig writes frmMain's values back under the same names. Option Compare Text makes
' every = and <> string test in this file case-insensitive.
Option Compare Text

Imports Microsoft.Win32
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Drawing
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Every member is public at module level, so any form can use these fields and helpers without
''' qualifying them.
''' </summary>
Module modGeneral

    Public Const V_WebURL As String = "www.photogallerygenerator.example"
    ''' <summary>
    ''' The thumbnail sizes are stored as text, so code that needs them as numbers must convert them
    ''' first.
    ''' </summary>
    Public Const V_ThumbSizeWidth As String = "160"
    Public Const V_ThumbSizeHeight As String = "120"

    ''' <summary>
    ''' Language changes no caption unless this names an existing file.
    ''' </summary>
    Public V_TraducIniPath As String = ""
    ''' <summary>
    ''' This is the section name used for every lookup in Language. GetRegistryConfig loads it from
    ''' the "Language" value and SetRegistryConfig saves it there.
    ''' </summary>
    Public V_Language As String = ""
    ''' <summary>
    ''' The three message-box words are filled by Language and fall back to built-in text when the
    ''' file gives an empty entry. V_Error begins every error title in this module.
    ''' </summary>
    Public V_Warning As String = ""
    Public V_Error As String = ""
    Public V_Information As String = ""
    ''' <summary>
    ''' Reading this field's initializer touches frmBackImages' default instance when the module is
    ''' first used.
    ''' </summary>
    Public BG_Image As Image = frmBackImages.PictureBox_LeatherBlue.Image
    ''' <summary>
    ''' A single INI reader and a single registry helper are shared by all routines here.
    ''' </summary>
    Public cInifile As New clsInifile
    Public cRegistry As New clsRegistry

#Region "Traduction"
    '-----------------------------------------------------------------------------------------------
    Sub Language(Optional ByVal oForm As Form = Nothing)
        Try
            ' If the file is missing, the forms keep their designer text and V_Warning, V_Error
            ' and V_Information keep their earlier values.
            If File.Exists(V_TraducIniPath) Then

                ' Each entry is checked for an empty result right away, so the message titles
                ' always have text once the file exists.
                V_Warning = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#1")
                If V_Warning = "" Then V_Warning = "Attention"
                V_Error = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#2")
                If V_Error = "" Then V_Error = "Erreur"
                V_Information = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#3")
                If V_Information = "" Then V_Information = "Information"

                '--------------------------------------------------------------------------------
                '  FRMMAIN
                '--------------------------------------------------------------------------------

                With frmMain
                    ' Ph#1 is also used for frmAbout's title label and frmWarning's caption, so
                    ' editing that entry changes all three.
                    .Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#1")

                    .GroupBox_Galerie.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#4")
                    ' The colon is added here, so translation entries for labels hold only the
                    ' bare word.
                    .Label_Name.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#2") & ":"
                    .Label_Title.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#5") & ":"
                    .CheckBox_SetDateSource.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#3")
                    .CheckBox_AddSources.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#4")
                    .ToolTip1.SetToolTip(.Button_ViewGallery, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#1"))

                    .GroupBox_Dimensions.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#6")
                    .Label_Image.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#7") & ":"
                    .Label_L1.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#9") & ":"
                    .Label_H1.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#10") & ":"
                    .RadioButton_GetWidth.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#5")
                    .RadioButton_GetHeight.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#6")
                    .CheckBox_DetectPictureSize.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#7")

                    .GroupBox_Images.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#7")
                    ' The count is always reset to "0 " plus the lowercased image word. Running
                    ' Language again after images are listed overwrites the real count.
                    .Label_Cnt.Text = "0 " & cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#7").ToLower
                    ' Columns are addressed by index 0 to 6, so ListView_Image needs at least
                    ' seven columns. With fewer, Item throws, the Catch shows the error, and none
                    ' of the later forms is translated.
                    .ListView_Image.Columns.Item(0).Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#11")
                    .ListView_Image.Columns.Item(1).Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#12")
                    .ListView_Image.Columns.Item(2).Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#13")
                    .ListView_Image.Columns.Item(3).Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#14")
                    ' Word#9 and Word#10 are reused from the dimension labels, with a period added
                    ' to make short column headers.
                    .ListView_Image.Columns.Item(4).Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#9") & "."
                    .ListView_Image.Columns.Item(5).Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#10") & "."
                    .ListView_Image.Columns.Item(6).Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#34")

                    .Label_RepSource.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#8") & ":"
                    .ToolTip1.SetToolTip(.Button_BrowseSource, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#2"))
                    .ToolTip1.SetToolTip(.Button_LoadImage, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#3"))
                    .ToolTip1.SetToolTip(.Button_LoadSelectedImages, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#4"))
                    .ToolTip1.SetToolTip(.Button_Remove, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#5"))
                    .ToolTip1.SetToolTip(.Button_RAZ, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#6"))
                    .ToolTip1.SetToolTip(.Button_Up, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#7"))
                    .ToolTip1.SetToolTip(.Button_Dwn, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#8"))
                    .ToolTip1.SetToolTip(.Button_SetDate, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#9"))
                    ' This tooltip joins two entries with a space, so each entry should hold half
                    ' of the sentence.
                    .ToolTip1.SetToolTip(.Button_View, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#10") & " " & cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#23"))
                    .ToolTip1.SetToolTip(.Button_Edit, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#11"))
                    .ToolTip1.SetToolTip(.Button_OpenList, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#12"))
                    .ToolTip1.SetToolTip(.Button_SaveListe, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#13"))
                    .ToolTip1.SetToolTip(.Button_Run, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#14"))
                    .ToolTip1.SetToolTip(.Button_Stop, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#15"))

                    .Label_RepDest.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#9") & ":"
                    ' ToolTip#2 is the shared tooltip for every browse button, on this form and on
                    ' frmLayout.
                    .ToolTip1.SetToolTip(.Button_BrowseDest, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#2"))
                    .ToolTip1.SetToolTip(.Button_Layout, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#16"))
                    .ToolTip1.SetToolTip(.Button_Exit, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#17"))

                End With

                '--------------------------------------------------------------------------------
                '   SET LAYOUT
                '--------------------------------------------------------------------------------
                With frmLayout
                    ' frmLayout gets the same destination label and browse tooltip keys as
                    ' frmMain, so one translation covers both.
                    .Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#17")
                    .GroupBox_BackGround.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#18")
                    .Label_Image.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#20") & ":"
                    .ToolTip1.SetToolTip(.Button_Browse, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#2"))
                    .CheckBox_Repeat.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#21")
                    .CheckBox_Center.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#22")
                    .CheckBox_Top.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#23")
                    .CheckBox_Fixed.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#24")
                    .Label_Pattern.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#37") & ":"
                    .CheckBox_Bold.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#20")

                    .GroupBox_Color.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#25")
                    .Label_Back.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#26") & ":"
                    .Label_Font.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#27") & ":"
                    .Label_Title.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#28") & ":"
                    .Label_Link.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#29") & ":"
                    .GroupBox_Text.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#30")
                    .Label_Previous.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#31") & ":"
                    .Label_Next.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#32") & ":"
                    .Label_Loading.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#33") & ":"

                    .Label_BigImage.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#14") & ":"
                    .Label_SmallImage.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#15") & ":"
                    .Button_GetDefaultValue.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#16")
                    .Button_SetDefaultValue.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#21")
                    .ToolTip1.SetToolTip(.Button_Open, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#27"))
                    .ToolTip1.SetToolTip(.Button_OpenConfig, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#29"))
                    .ToolTip1.SetToolTip(.Button_ViewGallery, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#28"))
                    .ToolTip1.SetToolTip(.Button_Set, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#30"))

                    .Label_RepDest.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#9") & ":"
                    .ToolTip1.SetToolTip(.Button_BrowseDest, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#2"))
                    .ToolTip1.SetToolTip(.Button_Exit, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#32"))
                End With
                '--------------------------------------------------------------------------------
                '  SET INFOS IMAGE 
                '--------------------------------------------------------------------------------
                With frmSetInfosImage

                    ' This form's own caption is never set here; only its labels and tooltips are
                    ' translated. Word#34 labels both the file date and the editable date.
                    .Label_ImgName.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#11") & ":"
                    .Label_ImgPath.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#16") & ":"
                    .Label_ImgSize.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#6") & ":"
                    .Label_ImgDate.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#34") & ":"
                    .Label_SetTitle.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#28") & ":"
                    .Label_SetDescription.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#17") & ":"
                    .Label_SetDate.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#34") & ":"
                    .ToolTip1.SetToolTip(.PictureBox_Photo, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#31"))
                    .ToolTip1.SetToolTip(.Button_ImportFileDate, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#18"))
                    .ToolTip1.SetToolTip(.Button_Set, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#19"))
                    .ToolTip1.SetToolTip(.Button_Previous, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#20"))
                    .ToolTip1.SetToolTip(.Button_Next, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#21"))
                    ' The exit tooltip reads a Word# key rather than a ToolTip# key.
                    .ToolTip1.SetToolTip(.Button_Exit, cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#18"))
                End With
                '--------------------------------------------------------------------------------
                '  SELECT IMAGES
                '--------------------------------------------------------------------------------
                With frmSelectImages
                    ' Stop and View reuse frmMain's ToolTip#15 and ToolTip#10, without the extra
                    ' ToolTip#23 text that frmMain appends to View.
                    .Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#19")
                    .ToolTip1.SetToolTip(.Button_SelectAll, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#22"))
                    .ToolTip1.SetToolTip(.Button_Stop, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#15"))
                    .ToolTip1.SetToolTip(.Button_View, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#10"))
                    .ToolTip1.SetToolTip(.Button_AddImages, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#24"))
                End With

                '--------------------------------------------------------------------------------
                '  SET INFOS LIST
                '--------------------------------------------------------------------------------
                With frmSetInfosList
                    ' The exit tooltip shares ToolTip#32 with frmLayout's exit button.
                    .Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#12")
                    .Label_Title.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#5") & ":"
                    .Label_Description.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#17") & ":"
                    .Label_Year.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#19") & ":"
                    .CheckBox_ImpotDate.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#10")
                    .CheckBox_Force.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#11")
                    .ToolTip1.SetToolTip(.Button_Set, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#26"))
                    .ToolTip1.SetToolTip(.Button_Exit, cInifile.GetKeyName(V_TraducIniPath, V_Language, "ToolTip#32"))


                End With
                '--------------------------------------------------------------------------------
                '  VIEW
                '--------------------------------------------------------------------------------
                With frmView
                    ' The viewer caption uses the same Word#20 entry as frmLayout's image label.
                    .Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#20")
                End With
                '--------------------------------------------------------------------------------
                '  ABOUT
                '--------------------------------------------------------------------------------
                With frmAbout
                    ' The About caption uses Word#3, the same entry that supplies V_Information.
                    .Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#3")
                    .Label_Title.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#1")
                    .Label_Langue.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#36") & ":"

                End With
                '--------------------------------------------------------------------------------
                '  WARNING 
                '--------------------------------------------------------------------------------
                With frmWarning
                    ' frmWarning takes the application title entry as its caption, like frmMain.
                    .Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#1")
                    .Label_Langue.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Word#36") & ":"
                    .Button_Web.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#22")
                    .Button_No.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#23")
                    .Button_Yes.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#24")
                    .CheckBox_StopWarning.Text = cInifile.GetKeyName(V_TraducIniPath, V_Language, "Ph#25")
                End With
            End If

        Catch ex As Exception
            ' An exception stops all remaining assignments, so the forms after the failing line
            ' keep their previous text. The title uses whatever V_Error held at that moment.
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (Language)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region 'traduction
#Region "Registry"
    '* -----------------------------------------------------------------------------------------------
    Sub CreateRegistryConfig()
        Try
            ' The version is taken from Application.ProductVersion.
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "Version", Application.ProductVersion, RegistryValueKind.String)
            ' The value name is spelled FirtBoot; code that reads it must use exactly this name.
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "FirtBoot", "1", RegistryValueKind.String)
            ' This becomes V_Language on the next GetRegistryConfig, so it must match a section
            ' name in the translation file for Language to find any captions.
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "Language", "Francais", RegistryValueKind.String)

            ' The text fields start empty, so frmMain's title, folder and gallery boxes load
            ' blank.
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "Title", "", RegistryValueKind.String)

            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "DirectorySource", "", RegistryValueKind.String)
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "DirectoryDest", "", RegistryValueKind.String)
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "GalleryName", "", RegistryValueKind.String)

            ' "1" means checked; GetRegistryConfig treats any other value as unchecked.
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "AddSources", "1", RegistryValueKind.String)
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "SetDateSource", "1", RegistryValueKind.String)
            ' At load, "1" becomes ComboBox_Size.SelectedIndex 1, so the combo box needs at least
            ' two items.
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "ImageSizeIndex", "1", RegistryValueKind.String)
            ' H pairs ImageSize with the height box, so this default restores 600 as the height.
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "SizeSet", "H", RegistryValueKind.String)
            ' "1" makes GetRegistryConfig check CheckBox_DetectPictureSize.
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "SetVSize", "1", RegistryValueKind.String)
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "ImageSize", "600", RegistryValueKind.String)

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (CreateIniFile)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '* -----------------------------------------------------------------------------------------------
    Sub GetRegistryConfig(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Captions follow this language only when Language runs after this assignment.
            V_Language = cRegistry.ReadRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "Language")
            frmMain.TextBox_Titre.Text = cRegistry.ReadRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "Title")
            frmMain.TextBox_RepSource.Text = cRegistry.ReadRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "DirectorySource")
            frmMain.TextBox_RepDest.Text = cRegistry.ReadRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "DirectoryDest")
            frmMain.TextBox_GalleryName.Text = cRegistry.ReadRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "GalleryName")


            Dim V_AddSources As String = cRegistry.ReadRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "AddSources")
            ' Any stored value other than "1", including an empty one, unchecks the box.
            If V_AddSources = "1" Then
                frmMain.CheckBox_AddSources.Checked = True
            Else
                frmMain.CheckBox_AddSources.Checked = False
            End If

            Dim V_ImageSizeIndex As String = cRegistry.ReadRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "ImageSizeIndex")
            ' CInt("1") gives index 1. A saved "-1" clears the selection. A number beyond the item
            ' count makes SelectedIndex throw, which stops the rest of the load.
            frmMain.ComboBox_Size.SelectedIndex = CInt(V_ImageSizeIndex)

            Dim V_SetDateSource As String = cRegistry.ReadRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "SetDateSource")
            If V_SetDateSource = "1" Then
                frmMain.CheckBox_SetDateSource.Checked = True
            Else
                frmMain.CheckBox_SetDateSource.Checked = False
            End If

            Dim V_SizeSet As String = cRegistry.ReadRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "SizeSet")
            ' "H" in either case selects height and anything else selects width. ImageSize goes
            ' only into the chosen box, and the other box keeps its current text. For example,
            ' SizeSet "W" with ImageSize "800" checks the width button and puts 800 in the width
            ' box.
            If V_SizeSet.ToUpper = "H" Then
                frmMain.RadioButton_GetHeight.Checked = True
                frmMain.TextBox_ImageSizeHeight.Text = cRegistry.ReadRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "ImageSize")
            Else
                frmMain.RadioButton_GetWidth.Checked = True
                frmMain.TextBox_ImageSizeWidth.Text = cRegistry.ReadRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "ImageSize")
            End If

            Dim V_SetVSize As String = cRegistry.ReadRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "SetVSize")
            If V_SetVSize = "1" Then
                frmMain.CheckBox_DetectPictureSize.Checked = True
            Else
                frmMain.CheckBox_DetectPictureSize.Checked = False
            End If

            ' Both handlers are called directly because assigning a Text that equals the current
            ' text raises no TextChanged. This way they always see the loaded values, and both
            ' boxes are processed whichever radio button was restored.
            frmMain.TextBox_ImageSizeWidth_TextChanged(sender, e)
            frmMain.TextBox_ImageSizeHeight_TextChanged(sender, e)

            ' If the application folder has no SourcesFiles subfolder, the stored AddSources
            ' choice is overridden and the option is hidden. BaseDirectory is joined without a
            ' separator, which relies on its trailing backslash.
            If Not Directory.Exists(AppDomain.CurrentDomain.BaseDirectory & "SourcesFiles") Then
                frmMain.CheckBox_AddSources.Checked = False
                frmMain.CheckBox_AddSources.Visible = False
            End If

        Catch ex As Exception

            ' The text in parentheses is the only thing in the message that identifies which
            ' routine failed.
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (GetIniFileInfos)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '* -----------------------------------------------------------------------------------------------
    Sub SetRegistryConfig()
        Try
            ' The language is saved from V_Language, not from a control, so a language change must
            ' update V_Language before this runs.
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "Language", V_Language, RegistryValueKind.String)
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "Title", frmMain.TextBox_Titre.Text, RegistryValueKind.String)
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "DirectorySource", frmMain.TextBox_RepSource.Text, RegistryValueKind.String)
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "DirectoryDest", frmMain.TextBox_RepDest.Text, RegistryValueKind.String)
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "GalleryName", frmMain.TextBox_GalleryName.Text, RegistryValueKind.String)
            ' Check boxes are saved as "1" or "0", which are the values GetRegistryConfig tests.
            If frmMain.CheckBox_AddSources.Checked = True Then
                cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "AddSources", "1", RegistryValueKind.String)
            Else
                cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "AddSources", "0", RegistryValueKind.String)
            End If
            If frmMain.CheckBox_SetDateSource.Checked = True Then
                cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "SetDateSource", "1", RegistryValueKind.String)
            Else
                cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "SetDateSource", "0", RegistryValueKind.String)
            End If

            ' With nothing selected this writes "-1", which the next load turns back into no
            ' selection.
            cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "ImageSizeIndex", CStr(frmMain.ComboBox_Size.SelectedIndex), RegistryValueKind.String)

            ' Only the size matching the checked radio button is saved; the other box's value is
            ' not stored.
            If frmMain.RadioButton_GetHeight.Checked = True Then
                cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "SizeSet", "H", RegistryValueKind.String)
                cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "ImageSize", frmMain.TextBox_ImageSizeHeight.Text, RegistryValueKind.String)
            Else
                cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "SizeSet", "W", RegistryValueKind.String)
                cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "ImageSize", frmMain.TextBox_ImageSizeWidth.Text, RegistryValueKind.String)
            End If

            If frmMain.CheckBox_DetectPictureSize.Checked = True Then
                cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "SetVSize", "1", RegistryValueKind.String)
            Else
                cRegistry.WriteRegistryKeyValue(Registry.CurrentUser, "SOFTWARE\Photo Gallery Generator", "SetVSize", "0", RegistryValueKind.String)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & System.Environment.NewLine & " (SaveIniFileInfos)", V_Error & " - " & My.Application.Info.AssemblyName & "  Version " & My.Application.Info.Version.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region 'registry
#Region "VB6 Fonction"

    '---------------------------------------------------------------------------
    Public Function vbChr(ByVal iValue As Integer) As String
        ' Treats iValue as one byte in the Encoding.Default code page and returns the first
        ' decoded character, so vbChr(65) gives "A". Values above 127 depend on that code page.
        ' Outside 0 to 255, CByte throws and the result is "".
        Try
            vbChr = Encoding.Default.GetChars(New Byte() {CByte(iValue), 0})(0).ToString
        Catch ex As Exception
            vbChr = ""
        End Try
    End Function
    '---------------------------------------------------------------------------
    Public Function vbAsc(ByVal sValue As String) As String
        Try
            ' Returns the first byte of the encoded string as decimal text rather than as a
            ' number, so vbAsc("A") gives "65". A character that encodes to several bytes yields
            ' only its first byte. An empty string makes the index throw and gives "".
            vbAsc = Encoding.Default.GetBytes(sValue)(0).ToString
        Catch ex As Exception
            vbAsc = ""
        End Try
    End Function
    '---------------------------------------------------------------------------
    Public Function vbVal(ByVal sValue As String) As Double
        Try
            ' The pattern is anchored at the start and takes digits and spaces, then an optional
            ' decimal point followed by at least one digit or space. "12 3.5abc" matches "12 3.5",
            ' which loses its spaces to give 123.5. ".5" gives 0.5 and "3." gives 3. Text starting
            ' with a sign or a letter matches nothing and gives 0.
            Dim M As Match = Regex.Match(sValue, "^[\d\s]*(\.[\d\s]+|[\d\s]*)")

            If M.Value <> "" Then
                ' InvariantCulture keeps "." as the decimal separator in every locale. Input made
                ' only of spaces leaves an empty string here, which Convert rejects, and the Catch
                ' returns 0.
                Return Convert.ToDouble(Regex.Replace(M.Value, "\s+", ""), Globalization.CultureInfo.InvariantCulture)
            Else
                Return 0
            End If
        Catch ex As Exception
            vbVal = 0
        End Try
    End Function
    '---------------------------------------------------------------------------
    Public Function vbIIf(Of T)(ByVal expression As Boolean, ByVal truePart As T, ByVal falsePart As T) As T
        If expression Then Return truePart
        Return falsePart
    End Function
    '---------------------------------------------------------------------------
    Public Function vbLeft(ByVal sValue As String, ByVal iLenth As Integer) As String
        Try
            If sValue.Length < iLenth Then iLenth = sValue.Length
            vbLeft = sValue.Substring(0, iLenth)
        Catch ex As Exception
            vbLeft = ""
        End Try
    End Function
    '---------------------------------------------------------------------------
    Public Function vbRight(ByVal sValue As String, ByVal iLenth As Integer) As String
        Try
            If sValue.Length < iLenth Then iLenth = sValue.Length
            vbRight = sValue.Substring(sValue.Length - iLenth)
        Catch ex As Exception
            vbRight = ""
        End Try
    End Function
    '---------------------------------------------------------------------------
    Public Function vbMid(ByVal sValue As String, ByVal iStart As Integer, ByVal iLenth As Integer) As String
        Try
            If sValue.Length < iStart Then vbMid = "" : Exit Function

            If sValue.Length < iStart + iLenth Then iLenth = sValue.Length - iStart + 1
            vbMid = sValue.Substring(iStart - 1, iLenth)
        Catch ex As Exception
            vbMid = ""
        End Try
    End Function
    '---------------------------------------------------------------------------
    Public Function vbInStr(ByVal iStart As Integer, ByVal sValue As String, ByVal sString As String) As Integer
        Try
            vbInStr = sValue.IndexOf(sString, iStart - 1, StringComparison.CurrentCultureIgnoreCase) + 1
        Catch ex As Exception
            vbInStr = 0
        End Try
    End Function
    '---------------------------------------------------------------------------
    Public Function vbInStrRev(ByVal sValue As String, ByVal sString As String) As Integer
        Try
            vbInStrRev = 0
            For iLoop As Integer = sValue.Length - 1 To 0 Step -1
                vbInStrRev = sValue.IndexOf(sString, iLoop, StringComparison.CurrentCultureIgnoreCase) + 1
                If vbInStrRev <> 0 Then Exit For
            Next
        Catch ex As Exception
            vbInStrRev = 0
        End Try
    End Function
#End Region 'vb6 fonction
End Module
