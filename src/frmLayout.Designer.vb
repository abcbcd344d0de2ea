Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLayout
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLayout))
        Me.Label_Image = New System.Windows.Forms.Label
        Me.TextBox_BackGroundImage = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button_SetDefaultValue = New System.Windows.Forms.Button
        Me.CheckBox_Bold = New System.Windows.Forms.CheckBox
        Me.Label_Pattern = New System.Windows.Forms.Label
        Me.ComboBox_Profil = New System.Windows.Forms.ComboBox
        Me.GroupBox_BackGround = New System.Windows.Forms.GroupBox
        Me.CheckBox_Repeat = New System.Windows.Forms.CheckBox
        Me.CheckBox_Center = New System.Windows.Forms.CheckBox
        Me.CheckBox_Top = New System.Windows.Forms.CheckBox
        Me.Button_Browse = New System.Windows.Forms.Button
        Me.CheckBox_Fixed = New System.Windows.Forms.CheckBox
        Me.GroupBox_Text = New System.Windows.Forms.GroupBox
        Me.Label_Previous = New System.Windows.Forms.Label
        Me.TextBox_Back = New System.Windows.Forms.TextBox
        Me.Label_Next = New System.Windows.Forms.Label
        Me.TextBox_Next = New System.Windows.Forms.TextBox
        Me.Label_Loading = New System.Windows.Forms.Label
        Me.TextBox_Loading = New System.Windows.Forms.TextBox
        Me.TextBox_ShowSmallImage = New System.Windows.Forms.TextBox
        Me.Label_BigImage = New System.Windows.Forms.Label
        Me.TextBox_ShowLargeImage = New System.Windows.Forms.TextBox
        Me.Label_SmallImage = New System.Windows.Forms.Label
        Me.GroupBox_Color = New System.Windows.Forms.GroupBox
        Me.PictureBox_TitleColor = New System.Windows.Forms.PictureBox
        Me.Label_Back = New System.Windows.Forms.Label
        Me.Button_GetTitleColor = New System.Windows.Forms.Button
        Me.TextBox_BackColor = New System.Windows.Forms.TextBox
        Me.TextBox_TitleColor = New System.Windows.Forms.TextBox
        Me.Button_GetColorBack = New System.Windows.Forms.Button
        Me.Label_Title = New System.Windows.Forms.Label
        Me.PictureBox_BackColor = New System.Windows.Forms.PictureBox
        Me.PictureBox_LinkColor = New System.Windows.Forms.PictureBox
        Me.Label_Font = New System.Windows.Forms.Label
        Me.Button_GetLinkColor = New System.Windows.Forms.Button
        Me.TextBox_FontColor = New System.Windows.Forms.TextBox
        Me.TextBox_LinkColor = New System.Windows.Forms.TextBox
        Me.Button_GetColorFont = New System.Windows.Forms.Button
        Me.Label_Link = New System.Windows.Forms.Label
        Me.PictureBox_FontColor = New System.Windows.Forms.PictureBox
        Me.Button_Open = New System.Windows.Forms.Button
        Me.Button_ViewGallery = New System.Windows.Forms.Button
        Me.Button_OpenConfig = New System.Windows.Forms.Button
        Me.Button_GetDefaultValue = New System.Windows.Forms.Button
        Me.Button_Set = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Exit = New System.Windows.Forms.Button
        Me.Button_BrowseDest = New System.Windows.Forms.Button
        Me.Label_RepDest = New System.Windows.Forms.Label
        Me.TextBox_RepDest = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox_BackGround.SuspendLayout()
        Me.GroupBox_Text.SuspendLayout()
        Me.GroupBox_Color.SuspendLayout()
        CType(Me.PictureBox_TitleColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_BackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_LinkColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_FontColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_Image
        '
        Me.Label_Image.AutoSize = True
        Me.Label_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Image.ForeColor = System.Drawing.Color.Black
        Me.Label_Image.Location = New System.Drawing.Point(16, 22)
        Me.Label_Image.Name = "Label_Image"
        Me.Label_Image.Size = New System.Drawing.Size(45, 13)
        Me.Label_Image.TabIndex = 2
        Me.Label_Image.Text = "Image:"
        '
        'TextBox_BackGroundImage
        '
        Me.TextBox_BackGroundImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BackGroundImage.Location = New System.Drawing.Point(80, 19)
        Me.TextBox_BackGroundImage.Name = "TextBox_BackGroundImage"
        Me.TextBox_BackGroundImage.Size = New System.Drawing.Size(425, 20)
        Me.TextBox_BackGroundImage.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Button_SetDefaultValue)
        Me.GroupBox1.Controls.Add(Me.CheckBox_Bold)
        Me.GroupBox1.Controls.Add(Me.Label_Pattern)
        Me.GroupBox1.Controls.Add(Me.ComboBox_Profil)
        Me.GroupBox1.Controls.Add(Me.GroupBox_BackGround)
        Me.GroupBox1.Controls.Add(Me.GroupBox_Text)
        Me.GroupBox1.Controls.Add(Me.GroupBox_Color)
        Me.GroupBox1.Controls.Add(Me.Button_Open)
        Me.GroupBox1.Controls.Add(Me.Button_ViewGallery)
        Me.GroupBox1.Controls.Add(Me.Button_OpenConfig)
        Me.GroupBox1.Controls.Add(Me.Button_GetDefaultValue)
        Me.GroupBox1.Controls.Add(Me.Button_Set)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(595, 418)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Button_SetDefaultValue
        '
        Me.Button_SetDefaultValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_SetDefaultValue.Location = New System.Drawing.Point(148, 381)
        Me.Button_SetDefaultValue.Name = "Button_SetDefaultValue"
        Me.Button_SetDefaultValue.Size = New System.Drawing.Size(193, 29)
        Me.Button_SetDefaultValue.TabIndex = 20
        Me.Button_SetDefaultValue.Text = "Enregistrer comme valeus par défaut"
        Me.Button_SetDefaultValue.UseVisualStyleBackColor = True
        '
        'CheckBox_Bold
        '
        Me.CheckBox_Bold.AutoSize = True
        Me.CheckBox_Bold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Bold.Location = New System.Drawing.Point(361, 170)
        Me.CheckBox_Bold.Name = "CheckBox_Bold"
        Me.CheckBox_Bold.Size = New System.Drawing.Size(109, 17)
        Me.CheckBox_Bold.TabIndex = 4
        Me.CheckBox_Bold.Text = "Police en Gras"
        Me.CheckBox_Bold.UseVisualStyleBackColor = True
        '
        'Label_Pattern
        '
        Me.Label_Pattern.AutoSize = True
        Me.Label_Pattern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Pattern.Location = New System.Drawing.Point(358, 128)
        Me.Label_Pattern.Name = "Label_Pattern"
        Me.Label_Pattern.Size = New System.Drawing.Size(58, 13)
        Me.Label_Pattern.TabIndex = 25
        Me.Label_Pattern.Text = "Modèles:"
        '
        'ComboBox_Profil
        '
        Me.ComboBox_Profil.FormattingEnabled = True
        Me.ComboBox_Profil.Location = New System.Drawing.Point(429, 125)
        Me.ComboBox_Profil.Name = "ComboBox_Profil"
        Me.ComboBox_Profil.Size = New System.Drawing.Size(131, 21)
        Me.ComboBox_Profil.Sorted = True
        Me.ComboBox_Profil.TabIndex = 3
        '
        'GroupBox_BackGround
        '
        Me.GroupBox_BackGround.Controls.Add(Me.TextBox_BackGroundImage)
        Me.GroupBox_BackGround.Controls.Add(Me.Label_Image)
        Me.GroupBox_BackGround.Controls.Add(Me.CheckBox_Repeat)
        Me.GroupBox_BackGround.Controls.Add(Me.CheckBox_Center)
        Me.GroupBox_BackGround.Controls.Add(Me.CheckBox_Top)
        Me.GroupBox_BackGround.Controls.Add(Me.Button_Browse)
        Me.GroupBox_BackGround.Controls.Add(Me.CheckBox_Fixed)
        Me.GroupBox_BackGround.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_BackGround.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox_BackGround.Location = New System.Drawing.Point(22, 19)
        Me.GroupBox_BackGround.Name = "GroupBox_BackGround"
        Me.GroupBox_BackGround.Size = New System.Drawing.Size(558, 73)
        Me.GroupBox_BackGround.TabIndex = 1
        Me.GroupBox_BackGround.TabStop = False
        Me.GroupBox_BackGround.Text = "Image de fond"
        '
        'CheckBox_Repeat
        '
        Me.CheckBox_Repeat.AutoSize = True
        Me.CheckBox_Repeat.Checked = True
        Me.CheckBox_Repeat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Repeat.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Repeat.Location = New System.Drawing.Point(125, 45)
        Me.CheckBox_Repeat.Name = "CheckBox_Repeat"
        Me.CheckBox_Repeat.Size = New System.Drawing.Size(71, 17)
        Me.CheckBox_Repeat.TabIndex = 2
        Me.CheckBox_Repeat.Text = "Répéter"
        Me.CheckBox_Repeat.UseVisualStyleBackColor = True
        '
        'CheckBox_Center
        '
        Me.CheckBox_Center.AutoSize = True
        Me.CheckBox_Center.Checked = True
        Me.CheckBox_Center.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Center.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Center.Location = New System.Drawing.Point(207, 45)
        Me.CheckBox_Center.Name = "CheckBox_Center"
        Me.CheckBox_Center.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox_Center.TabIndex = 3
        Me.CheckBox_Center.Text = "Centrer"
        Me.CheckBox_Center.UseVisualStyleBackColor = True
        '
        'CheckBox_Top
        '
        Me.CheckBox_Top.AutoSize = True
        Me.CheckBox_Top.Checked = True
        Me.CheckBox_Top.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Top.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Top.Location = New System.Drawing.Point(286, 45)
        Me.CheckBox_Top.Name = "CheckBox_Top"
        Me.CheckBox_Top.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox_Top.TabIndex = 4
        Me.CheckBox_Top.Text = "Haut"
        Me.CheckBox_Top.UseVisualStyleBackColor = True
        '
        'Button_Browse
        '
        Me.Button_Browse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Browse.Location = New System.Drawing.Point(515, 19)
        Me.Button_Browse.Name = "Button_Browse"
        Me.Button_Browse.Size = New System.Drawing.Size(29, 22)
        Me.Button_Browse.TabIndex = 1
        Me.Button_Browse.Text = "..."
        Me.ToolTip1.SetToolTip(Me.Button_Browse, "Parcourir")
        Me.Button_Browse.UseVisualStyleBackColor = True
        '
        'CheckBox_Fixed
        '
        Me.CheckBox_Fixed.AutoSize = True
        Me.CheckBox_Fixed.Checked = True
        Me.CheckBox_Fixed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Fixed.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Fixed.Location = New System.Drawing.Point(349, 45)
        Me.CheckBox_Fixed.Name = "CheckBox_Fixed"
        Me.CheckBox_Fixed.Size = New System.Drawing.Size(49, 17)
        Me.CheckBox_Fixed.TabIndex = 5
        Me.CheckBox_Fixed.Text = "Fixe"
        Me.CheckBox_Fixed.UseVisualStyleBackColor = True
        '
        'GroupBox_Text
        '
        Me.GroupBox_Text.Controls.Add(Me.Label_Previous)
        Me.GroupBox_Text.Controls.Add(Me.TextBox_Back)
        Me.GroupBox_Text.Controls.Add(Me.Label_Next)
        Me.GroupBox_Text.Controls.Add(Me.TextBox_Next)
        Me.GroupBox_Text.Controls.Add(Me.Label_Loading)
        Me.GroupBox_Text.Controls.Add(Me.TextBox_Loading)
        Me.GroupBox_Text.Controls.Add(Me.TextBox_ShowSmallImage)
        Me.GroupBox_Text.Controls.Add(Me.Label_BigImage)
        Me.GroupBox_Text.Controls.Add(Me.TextBox_ShowLargeImage)
        Me.GroupBox_Text.Controls.Add(Me.Label_SmallImage)
        Me.GroupBox_Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Text.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox_Text.Location = New System.Drawing.Point(22, 224)
        Me.GroupBox_Text.Name = "GroupBox_Text"
        Me.GroupBox_Text.Size = New System.Drawing.Size(558, 148)
        Me.GroupBox_Text.TabIndex = 5
        Me.GroupBox_Text.TabStop = False
        Me.GroupBox_Text.Text = "Texte"
        '
        'Label_Previous
        '
        Me.Label_Previous.AutoSize = True
        Me.Label_Previous.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Previous.ForeColor = System.Drawing.Color.Black
        Me.Label_Previous.Location = New System.Drawing.Point(6, 16)
        Me.Label_Previous.Name = "Label_Previous"
        Me.Label_Previous.Size = New System.Drawing.Size(69, 13)
        Me.Label_Previous.TabIndex = 8
        Me.Label_Previous.Text = "Précédant:"
        '
        'TextBox_Back
        '
        Me.TextBox_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Back.Location = New System.Drawing.Point(132, 13)
        Me.TextBox_Back.Name = "TextBox_Back"
        Me.TextBox_Back.Size = New System.Drawing.Size(412, 20)
        Me.TextBox_Back.TabIndex = 14
        '
        'Label_Next
        '
        Me.Label_Next.AutoSize = True
        Me.Label_Next.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next.ForeColor = System.Drawing.Color.Black
        Me.Label_Next.Location = New System.Drawing.Point(6, 42)
        Me.Label_Next.Name = "Label_Next"
        Me.Label_Next.Size = New System.Drawing.Size(54, 13)
        Me.Label_Next.TabIndex = 10
        Me.Label_Next.Text = "Suivant:"
        '
        'TextBox_Next
        '
        Me.TextBox_Next.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Next.Location = New System.Drawing.Point(132, 39)
        Me.TextBox_Next.Name = "TextBox_Next"
        Me.TextBox_Next.Size = New System.Drawing.Size(412, 20)
        Me.TextBox_Next.TabIndex = 15
        '
        'Label_Loading
        '
        Me.Label_Loading.AutoSize = True
        Me.Label_Loading.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Loading.ForeColor = System.Drawing.Color.Black
        Me.Label_Loading.Location = New System.Drawing.Point(6, 68)
        Me.Label_Loading.Name = "Label_Loading"
        Me.Label_Loading.Size = New System.Drawing.Size(78, 13)
        Me.Label_Loading.TabIndex = 12
        Me.Label_Loading.Text = "Chargement:"
        '
        'TextBox_Loading
        '
        Me.TextBox_Loading.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Loading.Location = New System.Drawing.Point(132, 65)
        Me.TextBox_Loading.Name = "TextBox_Loading"
        Me.TextBox_Loading.Size = New System.Drawing.Size(412, 20)
        Me.TextBox_Loading.TabIndex = 16
        '
        'TextBox_ShowSmallImage
        '
        Me.TextBox_ShowSmallImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ShowSmallImage.Location = New System.Drawing.Point(132, 117)
        Me.TextBox_ShowSmallImage.Name = "TextBox_ShowSmallImage"
        Me.TextBox_ShowSmallImage.Size = New System.Drawing.Size(412, 20)
        Me.TextBox_ShowSmallImage.TabIndex = 18
        '
        'Label_BigImage
        '
        Me.Label_BigImage.AutoSize = True
        Me.Label_BigImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_BigImage.ForeColor = System.Drawing.Color.Black
        Me.Label_BigImage.Location = New System.Drawing.Point(6, 94)
        Me.Label_BigImage.Name = "Label_BigImage"
        Me.Label_BigImage.Size = New System.Drawing.Size(89, 13)
        Me.Label_BigImage.TabIndex = 14
        Me.Label_BigImage.Text = "Grande image:"
        '
        'TextBox_ShowLargeImage
        '
        Me.TextBox_ShowLargeImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ShowLargeImage.Location = New System.Drawing.Point(132, 91)
        Me.TextBox_ShowLargeImage.Name = "TextBox_ShowLargeImage"
        Me.TextBox_ShowLargeImage.Size = New System.Drawing.Size(412, 20)
        Me.TextBox_ShowLargeImage.TabIndex = 17
        '
        'Label_SmallImage
        '
        Me.Label_SmallImage.AutoSize = True
        Me.Label_SmallImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SmallImage.ForeColor = System.Drawing.Color.Black
        Me.Label_SmallImage.Location = New System.Drawing.Point(6, 120)
        Me.Label_SmallImage.Name = "Label_SmallImage"
        Me.Label_SmallImage.Size = New System.Drawing.Size(81, 13)
        Me.Label_SmallImage.TabIndex = 16
        Me.Label_SmallImage.Text = "Petite image:"
        '
        'GroupBox_Color
        '
        Me.GroupBox_Color.Controls.Add(Me.PictureBox_TitleColor)
        Me.GroupBox_Color.Controls.Add(Me.Label_Back)
        Me.GroupBox_Color.Controls.Add(Me.Button_GetTitleColor)
        Me.GroupBox_Color.Controls.Add(Me.TextBox_BackColor)
        Me.GroupBox_Color.Controls.Add(Me.TextBox_TitleColor)
        Me.GroupBox_Color.Controls.Add(Me.Button_GetColorBack)
        Me.GroupBox_Color.Controls.Add(Me.Label_Title)
        Me.GroupBox_Color.Controls.Add(Me.PictureBox_BackColor)
        Me.GroupBox_Color.Controls.Add(Me.PictureBox_LinkColor)
        Me.GroupBox_Color.Controls.Add(Me.Label_Font)
        Me.GroupBox_Color.Controls.Add(Me.Button_GetLinkColor)
        Me.GroupBox_Color.Controls.Add(Me.TextBox_FontColor)
        Me.GroupBox_Color.Controls.Add(Me.TextBox_LinkColor)
        Me.GroupBox_Color.Controls.Add(Me.Button_GetColorFont)
        Me.GroupBox_Color.Controls.Add(Me.Label_Link)
        Me.GroupBox_Color.Controls.Add(Me.PictureBox_FontColor)
        Me.GroupBox_Color.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Color.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox_Color.Location = New System.Drawing.Point(22, 98)
        Me.GroupBox_Color.Name = "GroupBox_Color"
        Me.GroupBox_Color.Size = New System.Drawing.Size(317, 120)
        Me.GroupBox_Color.TabIndex = 2
        Me.GroupBox_Color.TabStop = False
        Me.GroupBox_Color.Text = "Couleur"
        '
        'PictureBox_TitleColor
        '
        Me.PictureBox_TitleColor.BackColor = System.Drawing.Color.White
        Me.PictureBox_TitleColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_TitleColor.Location = New System.Drawing.Point(204, 67)
        Me.PictureBox_TitleColor.Name = "PictureBox_TitleColor"
        Me.PictureBox_TitleColor.Size = New System.Drawing.Size(33, 20)
        Me.PictureBox_TitleColor.TabIndex = 38
        Me.PictureBox_TitleColor.TabStop = False
        '
        'Label_Back
        '
        Me.Label_Back.AutoSize = True
        Me.Label_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Back.ForeColor = System.Drawing.Color.Black
        Me.Label_Back.Location = New System.Drawing.Point(16, 18)
        Me.Label_Back.Name = "Label_Back"
        Me.Label_Back.Size = New System.Drawing.Size(39, 13)
        Me.Label_Back.TabIndex = 18
        Me.Label_Back.Text = "Fond:"
        '
        'Button_GetTitleColor
        '
        Me.Button_GetTitleColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetTitleColor.Location = New System.Drawing.Point(253, 67)
        Me.Button_GetTitleColor.Name = "Button_GetTitleColor"
        Me.Button_GetTitleColor.Size = New System.Drawing.Size(29, 22)
        Me.Button_GetTitleColor.TabIndex = 11
        Me.Button_GetTitleColor.Text = "..."
        Me.Button_GetTitleColor.UseVisualStyleBackColor = True
        '
        'TextBox_BackColor
        '
        Me.TextBox_BackColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BackColor.Location = New System.Drawing.Point(107, 15)
        Me.TextBox_BackColor.Name = "TextBox_BackColor"
        Me.TextBox_BackColor.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_BackColor.TabIndex = 6
        '
        'TextBox_TitleColor
        '
        Me.TextBox_TitleColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_TitleColor.Location = New System.Drawing.Point(107, 67)
        Me.TextBox_TitleColor.Name = "TextBox_TitleColor"
        Me.TextBox_TitleColor.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_TitleColor.TabIndex = 10
        '
        'Button_GetColorBack
        '
        Me.Button_GetColorBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetColorBack.Location = New System.Drawing.Point(253, 15)
        Me.Button_GetColorBack.Name = "Button_GetColorBack"
        Me.Button_GetColorBack.Size = New System.Drawing.Size(29, 22)
        Me.Button_GetColorBack.TabIndex = 7
        Me.Button_GetColorBack.Text = "..."
        Me.Button_GetColorBack.UseVisualStyleBackColor = True
        '
        'Label_Title
        '
        Me.Label_Title.AutoSize = True
        Me.Label_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Title.ForeColor = System.Drawing.Color.Black
        Me.Label_Title.Location = New System.Drawing.Point(16, 68)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.Size = New System.Drawing.Size(37, 13)
        Me.Label_Title.TabIndex = 36
        Me.Label_Title.Text = "Titre:"
        '
        'PictureBox_BackColor
        '
        Me.PictureBox_BackColor.BackColor = System.Drawing.Color.White
        Me.PictureBox_BackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_BackColor.Location = New System.Drawing.Point(204, 15)
        Me.PictureBox_BackColor.Name = "PictureBox_BackColor"
        Me.PictureBox_BackColor.Size = New System.Drawing.Size(33, 20)
        Me.PictureBox_BackColor.TabIndex = 20
        Me.PictureBox_BackColor.TabStop = False
        '
        'PictureBox_LinkColor
        '
        Me.PictureBox_LinkColor.BackColor = System.Drawing.Color.White
        Me.PictureBox_LinkColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_LinkColor.Location = New System.Drawing.Point(204, 93)
        Me.PictureBox_LinkColor.Name = "PictureBox_LinkColor"
        Me.PictureBox_LinkColor.Size = New System.Drawing.Size(33, 20)
        Me.PictureBox_LinkColor.TabIndex = 34
        Me.PictureBox_LinkColor.TabStop = False
        '
        'Label_Font
        '
        Me.Label_Font.AutoSize = True
        Me.Label_Font.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Font.ForeColor = System.Drawing.Color.Black
        Me.Label_Font.Location = New System.Drawing.Point(16, 44)
        Me.Label_Font.Name = "Label_Font"
        Me.Label_Font.Size = New System.Drawing.Size(46, 13)
        Me.Label_Font.TabIndex = 28
        Me.Label_Font.Text = "Police:"
        '
        'Button_GetLinkColor
        '
        Me.Button_GetLinkColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetLinkColor.Location = New System.Drawing.Point(253, 93)
        Me.Button_GetLinkColor.Name = "Button_GetLinkColor"
        Me.Button_GetLinkColor.Size = New System.Drawing.Size(29, 22)
        Me.Button_GetLinkColor.TabIndex = 13
        Me.Button_GetLinkColor.Text = "..."
        Me.Button_GetLinkColor.UseVisualStyleBackColor = True
        '
        'TextBox_FontColor
        '
        Me.TextBox_FontColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontColor.Location = New System.Drawing.Point(107, 41)
        Me.TextBox_FontColor.Name = "TextBox_FontColor"
        Me.TextBox_FontColor.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_FontColor.TabIndex = 8
        '
        'TextBox_LinkColor
        '
        Me.TextBox_LinkColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_LinkColor.Location = New System.Drawing.Point(107, 93)
        Me.TextBox_LinkColor.Name = "TextBox_LinkColor"
        Me.TextBox_LinkColor.Size = New System.Drawing.Size(82, 20)
        Me.TextBox_LinkColor.TabIndex = 12
        '
        'Button_GetColorFont
        '
        Me.Button_GetColorFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetColorFont.Location = New System.Drawing.Point(253, 41)
        Me.Button_GetColorFont.Name = "Button_GetColorFont"
        Me.Button_GetColorFont.Size = New System.Drawing.Size(29, 22)
        Me.Button_GetColorFont.TabIndex = 9
        Me.Button_GetColorFont.Text = "..."
        Me.Button_GetColorFont.UseVisualStyleBackColor = True
        '
        'Label_Link
        '
        Me.Label_Link.AutoSize = True
        Me.Label_Link.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Link.ForeColor = System.Drawing.Color.Black
        Me.Label_Link.Location = New System.Drawing.Point(16, 94)
        Me.Label_Link.Name = "Label_Link"
        Me.Label_Link.Size = New System.Drawing.Size(35, 13)
        Me.Label_Link.TabIndex = 32
        Me.Label_Link.Text = "Lien:"
        '
        'PictureBox_FontColor
        '
        Me.PictureBox_FontColor.BackColor = System.Drawing.Color.White
        Me.PictureBox_FontColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_FontColor.Location = New System.Drawing.Point(204, 41)
        Me.PictureBox_FontColor.Name = "PictureBox_FontColor"
        Me.PictureBox_FontColor.Size = New System.Drawing.Size(33, 20)
        Me.PictureBox_FontColor.TabIndex = 30
        Me.PictureBox_FontColor.TabStop = False
        '
        'Button_Open
        '
        Me.Button_Open.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Open.Image = CType(resources.GetObject("Button_Open.Image"), System.Drawing.Image)
        Me.Button_Open.Location = New System.Drawing.Point(354, 380)
        Me.Button_Open.Name = "Button_Open"
        Me.Button_Open.Size = New System.Drawing.Size(45, 30)
        Me.Button_Open.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.Button_Open, "Importer d'une autre galerie")
        Me.Button_Open.UseVisualStyleBackColor = True
        '
        'Button_ViewGallery
        '
        Me.Button_ViewGallery.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_ViewGallery.Image = My.Resources.Resources.Lunette
        Me.Button_ViewGallery.Location = New System.Drawing.Point(456, 380)
        Me.Button_ViewGallery.Name = "Button_ViewGallery"
        Me.Button_ViewGallery.Size = New System.Drawing.Size(45, 30)
        Me.Button_ViewGallery.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.Button_ViewGallery, "Visualiser la galerie")
        Me.Button_ViewGallery.UseVisualStyleBackColor = True
        '
        'Button_OpenConfig
        '
        Me.Button_OpenConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_OpenConfig.Image = My.Resources.Resources.RefreshGreen
        Me.Button_OpenConfig.Location = New System.Drawing.Point(405, 380)
        Me.Button_OpenConfig.Name = "Button_OpenConfig"
        Me.Button_OpenConfig.Size = New System.Drawing.Size(45, 30)
        Me.Button_OpenConfig.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.Button_OpenConfig, "Rafraichir")
        Me.Button_OpenConfig.UseVisualStyleBackColor = True
        '
        'Button_GetDefaultValue
        '
        Me.Button_GetDefaultValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_GetDefaultValue.Location = New System.Drawing.Point(16, 381)
        Me.Button_GetDefaultValue.Name = "Button_GetDefaultValue"
        Me.Button_GetDefaultValue.Size = New System.Drawing.Size(124, 29)
        Me.Button_GetDefaultValue.TabIndex = 19
        Me.Button_GetDefaultValue.Text = "Lire valeus par défaut"
        Me.Button_GetDefaultValue.UseVisualStyleBackColor = True
        '
        'Button_Set
        '
        Me.Button_Set.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Set.Image = My.Resources.Resources.Ok
        Me.Button_Set.Location = New System.Drawing.Point(520, 381)
        Me.Button_Set.Name = "Button_Set"
        Me.Button_Set.Size = New System.Drawing.Size(60, 29)
        Me.Button_Set.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.Button_Set, "Appliquer")
        Me.Button_Set.UseVisualStyleBackColor = True
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.Image = My.Resources.Resources.Sortir
        Me.Button_Exit.Location = New System.Drawing.Point(557, 469)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(50, 30)
        Me.Button_Exit.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.Button_Exit, "Sortir")
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_BrowseDest
        '
        Me.Button_BrowseDest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_BrowseDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_BrowseDest.Location = New System.Drawing.Point(578, 441)
        Me.Button_BrowseDest.Name = "Button_BrowseDest"
        Me.Button_BrowseDest.Size = New System.Drawing.Size(29, 22)
        Me.Button_BrowseDest.TabIndex = 26
        Me.Button_BrowseDest.Text = "..."
        Me.ToolTip1.SetToolTip(Me.Button_BrowseDest, "Parcourir")
        Me.Button_BrowseDest.UseVisualStyleBackColor = True
        '
        'Label_RepDest
        '
        Me.Label_RepDest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_RepDest.AutoSize = True
        Me.Label_RepDest.BackColor = System.Drawing.Color.Transparent
        Me.Label_RepDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RepDest.Location = New System.Drawing.Point(16, 446)
        Me.Label_RepDest.Name = "Label_RepDest"
        Me.Label_RepDest.Size = New System.Drawing.Size(136, 13)
        Me.Label_RepDest.TabIndex = 21
        Me.Label_RepDest.Text = "Répertoire destination:"
        '
        'TextBox_RepDest
        '
        Me.TextBox_RepDest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox_RepDest.Location = New System.Drawing.Point(160, 443)
        Me.TextBox_RepDest.Name = "TextBox_RepDest"
        Me.TextBox_RepDest.Size = New System.Drawing.Size(412, 20)
        Me.TextBox_RepDest.TabIndex = 25
        '
        'frmLayout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 503)
        Me.Controls.Add(Me.Button_BrowseDest)
        Me.Controls.Add(Me.Label_RepDest)
        Me.Controls.Add(Me.TextBox_RepDest)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmLayout"
        Me.Text = "Mise en page"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox_BackGround.ResumeLayout(False)
        Me.GroupBox_BackGround.PerformLayout()
        Me.GroupBox_Text.ResumeLayout(False)
        Me.GroupBox_Text.PerformLayout()
        Me.GroupBox_Color.ResumeLayout(False)
        Me.GroupBox_Color.PerformLayout()
        CType(Me.PictureBox_TitleColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_BackColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_LinkColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_FontColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Image As System.Windows.Forms.Label
    Friend WithEvents TextBox_BackGroundImage As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Loading As System.Windows.Forms.TextBox
    Friend WithEvents Label_Loading As System.Windows.Forms.Label
    Friend WithEvents TextBox_Next As System.Windows.Forms.TextBox
    Friend WithEvents Label_Next As System.Windows.Forms.Label
    Friend WithEvents TextBox_Back As System.Windows.Forms.TextBox
    Friend WithEvents Label_Previous As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Top As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Center As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Repeat As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_ShowSmallImage As System.Windows.Forms.TextBox
    Friend WithEvents Label_SmallImage As System.Windows.Forms.Label
    Friend WithEvents TextBox_ShowLargeImage As System.Windows.Forms.TextBox
    Friend WithEvents Label_BigImage As System.Windows.Forms.Label
    Friend WithEvents Button_Browse As System.Windows.Forms.Button
    Friend WithEvents Button_Set As System.Windows.Forms.Button
    Friend WithEvents TextBox_BackColor As System.Windows.Forms.TextBox
    Friend WithEvents Label_Back As System.Windows.Forms.Label
    Friend WithEvents Button_GetDefaultValue As System.Windows.Forms.Button
    Friend WithEvents Button_OpenConfig As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents Button_GetColorBack As System.Windows.Forms.Button
    Friend WithEvents PictureBox_BackColor As System.Windows.Forms.PictureBox
    Friend WithEvents Button_BrowseDest As System.Windows.Forms.Button
    Friend WithEvents Label_RepDest As System.Windows.Forms.Label
    Friend WithEvents TextBox_RepDest As System.Windows.Forms.TextBox
    Friend WithEvents Button_ViewGallery As System.Windows.Forms.Button
    Friend WithEvents Button_Open As System.Windows.Forms.Button
    Friend WithEvents PictureBox_FontColor As System.Windows.Forms.PictureBox
    Friend WithEvents Button_GetColorFont As System.Windows.Forms.Button
    Friend WithEvents TextBox_FontColor As System.Windows.Forms.TextBox
    Friend WithEvents Label_Font As System.Windows.Forms.Label
    Friend WithEvents PictureBox_LinkColor As System.Windows.Forms.PictureBox
    Friend WithEvents Button_GetLinkColor As System.Windows.Forms.Button
    Friend WithEvents TextBox_LinkColor As System.Windows.Forms.TextBox
    Friend WithEvents Label_Link As System.Windows.Forms.Label
    Friend WithEvents PictureBox_TitleColor As System.Windows.Forms.PictureBox
    Friend WithEvents Button_GetTitleColor As System.Windows.Forms.Button
    Friend WithEvents TextBox_TitleColor As System.Windows.Forms.TextBox
    Friend WithEvents Label_Title As System.Windows.Forms.Label
    Friend WithEvents GroupBox_BackGround As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_Text As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_Color As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_Fixed As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_Profil As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Pattern As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Bold As System.Windows.Forms.CheckBox
    Friend WithEvents Button_SetDefaultValue As System.Windows.Forms.Button
End Class
