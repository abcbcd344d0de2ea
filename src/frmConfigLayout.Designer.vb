Partial Class frmConfigLayout
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigLayout))
        Me.Label_Image = New System.Windows.Forms.Label
        Me.TextBox_BackGroundImage = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button_BrowseDest = New System.Windows.Forms.Button
        Me.Label_RepDest = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ComboBox_Profil = New System.Windows.Forms.ComboBox
        Me.Label_Pattern = New System.Windows.Forms.Label
        Me.TextBox_RepDest = New System.Windows.Forms.TextBox
        Me.GroupBox_Font = New System.Windows.Forms.GroupBox
        Me.PictureBox_ColorLink = New System.Windows.Forms.PictureBox
        Me.PictureBox_ColorCnt = New System.Windows.Forms.PictureBox
        Me.PictureBox_ColorDate = New System.Windows.Forms.PictureBox
        Me.PictureBox_ColorPhDesc = New System.Windows.Forms.PictureBox
        Me.PictureBox_ColorPhTitle = New System.Windows.Forms.PictureBox
        Me.PictureBox_ColorGTitle = New System.Windows.Forms.PictureBox
        Me.Button_GetColorDate = New System.Windows.Forms.Button
        Me.Button_GetColorCnt = New System.Windows.Forms.Button
        Me.TextBox_FontSizeCnt = New System.Windows.Forms.TextBox
        Me.TextBox_FontNameCnt = New System.Windows.Forms.TextBox
        Me.Button_SetFontCnt = New System.Windows.Forms.Button
        Me.Label_FontNameCnt = New System.Windows.Forms.Label
        Me.TextBox_FontSizeDate = New System.Windows.Forms.TextBox
        Me.TextBox_FontNameDate = New System.Windows.Forms.TextBox
        Me.Button_SetFontDate = New System.Windows.Forms.Button
        Me.Label_FontNameDate = New System.Windows.Forms.Label
        Me.Button_GetColorLink = New System.Windows.Forms.Button
        Me.TextBox_FontSizeLink = New System.Windows.Forms.TextBox
        Me.TextBox_FontNameLink = New System.Windows.Forms.TextBox
        Me.Button_SetFontLink = New System.Windows.Forms.Button
        Me.Label_FontNameLink = New System.Windows.Forms.Label
        Me.Button_GetColorPhDesc = New System.Windows.Forms.Button
        Me.Button_GetColorGTitle = New System.Windows.Forms.Button
        Me.Button_GetColorPhTitle = New System.Windows.Forms.Button
        Me.TextBox_FontSizePhDesc = New System.Windows.Forms.TextBox
        Me.TextBox_FontNamePhDesc = New System.Windows.Forms.TextBox
        Me.Button_SetFontPhDesc = New System.Windows.Forms.Button
        Me.Label_FontNamePhDesc = New System.Windows.Forms.Label
        Me.TextBox_FontSizePhTitle = New System.Windows.Forms.TextBox
        Me.TextBox_FontNamePhTitle = New System.Windows.Forms.TextBox
        Me.Button_SetFontPhTitle = New System.Windows.Forms.Button
        Me.Label_FontNamePhTitle = New System.Windows.Forms.Label
        Me.TextBox_FontSizeGTitle = New System.Windows.Forms.TextBox
        Me.TextBox_FontNameGTitle = New System.Windows.Forms.TextBox
        Me.Button_SetFontGTitle = New System.Windows.Forms.Button
        Me.Label_FontNameGTitle = New System.Windows.Forms.Label
        Me.Button_SetDefaultValue = New System.Windows.Forms.Button
        Me.GroupBox_BackGround = New System.Windows.Forms.GroupBox
        Me.PictureBox_BackColor = New System.Windows.Forms.PictureBox
        Me.Button_GetColorBack = New System.Windows.Forms.Button
        Me.Label_BackColor = New System.Windows.Forms.Label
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
        Me.Button_Set = New System.Windows.Forms.Button
        Me.Button_OpenConfig = New System.Windows.Forms.Button
        Me.Button_Open = New System.Windows.Forms.Button
        Me.Button_ViewGallery = New System.Windows.Forms.Button
        Me.Button_GetDefaultValue = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Exit = New System.Windows.Forms.Button
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.Button_Help = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox_Font.SuspendLayout()
        CType(Me.PictureBox_ColorLink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_ColorCnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_ColorDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_ColorPhDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_ColorPhTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_ColorGTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_BackGround.SuspendLayout()
        CType(Me.PictureBox_BackColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Text.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_Image
        '
        Me.Label_Image.AutoSize = True
        Me.Label_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Image.ForeColor = System.Drawing.Color.Black
        Me.Label_Image.Location = New System.Drawing.Point(6, 22)
        Me.Label_Image.Name = "Label_Image"
        Me.Label_Image.Size = New System.Drawing.Size(45, 13)
        Me.Label_Image.TabIndex = 2
        Me.Label_Image.Text = "Image:"
        '
        'TextBox_BackGroundImage
        '
        Me.TextBox_BackGroundImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BackGroundImage.Location = New System.Drawing.Point(57, 19)
        Me.TextBox_BackGroundImage.Name = "TextBox_BackGroundImage"
        Me.TextBox_BackGroundImage.Size = New System.Drawing.Size(433, 20)
        Me.TextBox_BackGroundImage.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Button_BrowseDest)
        Me.GroupBox1.Controls.Add(Me.Label_RepDest)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox_RepDest)
        Me.GroupBox1.Controls.Add(Me.GroupBox_Font)
        Me.GroupBox1.Controls.Add(Me.Button_SetDefaultValue)
        Me.GroupBox1.Controls.Add(Me.GroupBox_BackGround)
        Me.GroupBox1.Controls.Add(Me.GroupBox_Text)
        Me.GroupBox1.Controls.Add(Me.Button_Set)
        Me.GroupBox1.Controls.Add(Me.Button_OpenConfig)
        Me.GroupBox1.Controls.Add(Me.Button_Open)
        Me.GroupBox1.Controls.Add(Me.Button_ViewGallery)
        Me.GroupBox1.Controls.Add(Me.Button_GetDefaultValue)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(712, 381)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Button_BrowseDest
        '
        Me.Button_BrowseDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_BrowseDest.Location = New System.Drawing.Point(660, 348)
        Me.Button_BrowseDest.Name = "Button_BrowseDest"
        Me.Button_BrowseDest.Size = New System.Drawing.Size(29, 22)
        Me.Button_BrowseDest.TabIndex = 39
        Me.Button_BrowseDest.Text = "..."
        Me.ToolTip1.SetToolTip(Me.Button_BrowseDest, "Parcourir")
        Me.Button_BrowseDest.UseVisualStyleBackColor = True
        '
        'Label_RepDest
        '
        Me.Label_RepDest.AutoSize = True
        Me.Label_RepDest.BackColor = System.Drawing.Color.Transparent
        Me.Label_RepDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RepDest.Location = New System.Drawing.Point(19, 353)
        Me.Label_RepDest.Name = "Label_RepDest"
        Me.Label_RepDest.Size = New System.Drawing.Size(136, 13)
        Me.Label_RepDest.TabIndex = 21
        Me.Label_RepDest.Text = "Répertoire destination:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox_Profil)
        Me.GroupBox3.Controls.Add(Me.Label_Pattern)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox3.Location = New System.Drawing.Point(553, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(145, 73)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        '
        'ComboBox_Profil
        '
        Me.ComboBox_Profil.FormattingEnabled = True
        Me.ComboBox_Profil.Location = New System.Drawing.Point(8, 41)
        Me.ComboBox_Profil.Name = "ComboBox_Profil"
        Me.ComboBox_Profil.Size = New System.Drawing.Size(128, 21)
        Me.ComboBox_Profil.Sorted = True
        Me.ComboBox_Profil.TabIndex = 9
        '
        'Label_Pattern
        '
        Me.Label_Pattern.AutoSize = True
        Me.Label_Pattern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Pattern.ForeColor = System.Drawing.Color.Black
        Me.Label_Pattern.Location = New System.Drawing.Point(5, 17)
        Me.Label_Pattern.Name = "Label_Pattern"
        Me.Label_Pattern.Size = New System.Drawing.Size(58, 13)
        Me.Label_Pattern.TabIndex = 25
        Me.Label_Pattern.Text = "Modèles:"
        '
        'TextBox_RepDest
        '
        Me.TextBox_RepDest.Location = New System.Drawing.Point(163, 350)
        Me.TextBox_RepDest.Name = "TextBox_RepDest"
        Me.TextBox_RepDest.Size = New System.Drawing.Size(491, 20)
        Me.TextBox_RepDest.TabIndex = 38
        '
        'GroupBox_Font
        '
        Me.GroupBox_Font.Controls.Add(Me.PictureBox_ColorLink)
        Me.GroupBox_Font.Controls.Add(Me.PictureBox_ColorCnt)
        Me.GroupBox_Font.Controls.Add(Me.PictureBox_ColorDate)
        Me.GroupBox_Font.Controls.Add(Me.PictureBox_ColorPhDesc)
        Me.GroupBox_Font.Controls.Add(Me.PictureBox_ColorPhTitle)
        Me.GroupBox_Font.Controls.Add(Me.PictureBox_ColorGTitle)
        Me.GroupBox_Font.Controls.Add(Me.Button_GetColorDate)
        Me.GroupBox_Font.Controls.Add(Me.Button_GetColorCnt)
        Me.GroupBox_Font.Controls.Add(Me.TextBox_FontSizeCnt)
        Me.GroupBox_Font.Controls.Add(Me.TextBox_FontNameCnt)
        Me.GroupBox_Font.Controls.Add(Me.Button_SetFontCnt)
        Me.GroupBox_Font.Controls.Add(Me.Label_FontNameCnt)
        Me.GroupBox_Font.Controls.Add(Me.TextBox_FontSizeDate)
        Me.GroupBox_Font.Controls.Add(Me.TextBox_FontNameDate)
        Me.GroupBox_Font.Controls.Add(Me.Button_SetFontDate)
        Me.GroupBox_Font.Controls.Add(Me.Label_FontNameDate)
        Me.GroupBox_Font.Controls.Add(Me.Button_GetColorLink)
        Me.GroupBox_Font.Controls.Add(Me.TextBox_FontSizeLink)
        Me.GroupBox_Font.Controls.Add(Me.TextBox_FontNameLink)
        Me.GroupBox_Font.Controls.Add(Me.Button_SetFontLink)
        Me.GroupBox_Font.Controls.Add(Me.Label_FontNameLink)
        Me.GroupBox_Font.Controls.Add(Me.Button_GetColorPhDesc)
        Me.GroupBox_Font.Controls.Add(Me.Button_GetColorGTitle)
        Me.GroupBox_Font.Controls.Add(Me.Button_GetColorPhTitle)
        Me.GroupBox_Font.Controls.Add(Me.TextBox_FontSizePhDesc)
        Me.GroupBox_Font.Controls.Add(Me.TextBox_FontNamePhDesc)
        Me.GroupBox_Font.Controls.Add(Me.Button_SetFontPhDesc)
        Me.GroupBox_Font.Controls.Add(Me.Label_FontNamePhDesc)
        Me.GroupBox_Font.Controls.Add(Me.TextBox_FontSizePhTitle)
        Me.GroupBox_Font.Controls.Add(Me.TextBox_FontNamePhTitle)
        Me.GroupBox_Font.Controls.Add(Me.Button_SetFontPhTitle)
        Me.GroupBox_Font.Controls.Add(Me.Label_FontNamePhTitle)
        Me.GroupBox_Font.Controls.Add(Me.TextBox_FontSizeGTitle)
        Me.GroupBox_Font.Controls.Add(Me.TextBox_FontNameGTitle)
        Me.GroupBox_Font.Controls.Add(Me.Button_SetFontGTitle)
        Me.GroupBox_Font.Controls.Add(Me.Label_FontNameGTitle)
        Me.GroupBox_Font.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Font.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox_Font.Location = New System.Drawing.Point(16, 98)
        Me.GroupBox_Font.Name = "GroupBox_Font"
        Me.GroupBox_Font.Size = New System.Drawing.Size(682, 106)
        Me.GroupBox_Font.TabIndex = 10
        Me.GroupBox_Font.TabStop = False
        Me.GroupBox_Font.Text = "Police"
        '
        'PictureBox_ColorLink
        '
        Me.PictureBox_ColorLink.BackColor = System.Drawing.Color.White
        Me.PictureBox_ColorLink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_ColorLink.Location = New System.Drawing.Point(607, 75)
        Me.PictureBox_ColorLink.Name = "PictureBox_ColorLink"
        Me.PictureBox_ColorLink.Size = New System.Drawing.Size(13, 23)
        Me.PictureBox_ColorLink.TabIndex = 112
        Me.PictureBox_ColorLink.TabStop = False
        '
        'PictureBox_ColorCnt
        '
        Me.PictureBox_ColorCnt.BackColor = System.Drawing.Color.White
        Me.PictureBox_ColorCnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_ColorCnt.Location = New System.Drawing.Point(607, 46)
        Me.PictureBox_ColorCnt.Name = "PictureBox_ColorCnt"
        Me.PictureBox_ColorCnt.Size = New System.Drawing.Size(13, 23)
        Me.PictureBox_ColorCnt.TabIndex = 111
        Me.PictureBox_ColorCnt.TabStop = False
        '
        'PictureBox_ColorDate
        '
        Me.PictureBox_ColorDate.BackColor = System.Drawing.Color.White
        Me.PictureBox_ColorDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_ColorDate.Location = New System.Drawing.Point(607, 17)
        Me.PictureBox_ColorDate.Name = "PictureBox_ColorDate"
        Me.PictureBox_ColorDate.Size = New System.Drawing.Size(13, 23)
        Me.PictureBox_ColorDate.TabIndex = 110
        Me.PictureBox_ColorDate.TabStop = False
        '
        'PictureBox_ColorPhDesc
        '
        Me.PictureBox_ColorPhDesc.BackColor = System.Drawing.Color.White
        Me.PictureBox_ColorPhDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_ColorPhDesc.Location = New System.Drawing.Point(268, 75)
        Me.PictureBox_ColorPhDesc.Name = "PictureBox_ColorPhDesc"
        Me.PictureBox_ColorPhDesc.Size = New System.Drawing.Size(13, 23)
        Me.PictureBox_ColorPhDesc.TabIndex = 109
        Me.PictureBox_ColorPhDesc.TabStop = False
        '
        'PictureBox_ColorPhTitle
        '
        Me.PictureBox_ColorPhTitle.BackColor = System.Drawing.Color.White
        Me.PictureBox_ColorPhTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_ColorPhTitle.Location = New System.Drawing.Point(268, 46)
        Me.PictureBox_ColorPhTitle.Name = "PictureBox_ColorPhTitle"
        Me.PictureBox_ColorPhTitle.Size = New System.Drawing.Size(13, 23)
        Me.PictureBox_ColorPhTitle.TabIndex = 108
        Me.PictureBox_ColorPhTitle.TabStop = False
        '
        'PictureBox_ColorGTitle
        '
        Me.PictureBox_ColorGTitle.BackColor = System.Drawing.Color.White
        Me.PictureBox_ColorGTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_ColorGTitle.Location = New System.Drawing.Point(268, 17)
        Me.PictureBox_ColorGTitle.Name = "PictureBox_ColorGTitle"
        Me.PictureBox_ColorGTitle.Size = New System.Drawing.Size(13, 23)
        Me.PictureBox_ColorGTitle.TabIndex = 107
        Me.PictureBox_ColorGTitle.TabStop = False
        '
        'Button_GetColorDate
        '
        Me.Button_GetColorDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetColorDate.Image = My.Resources.Resources.Color
        Me.Button_GetColorDate.Location = New System.Drawing.Point(650, 16)
        Me.Button_GetColorDate.Name = "Button_GetColorDate"
        Me.Button_GetColorDate.Size = New System.Drawing.Size(27, 23)
        Me.Button_GetColorDate.TabIndex = 24
        Me.Button_GetColorDate.UseVisualStyleBackColor = True
        '
        'Button_GetColorCnt
        '
        Me.Button_GetColorCnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetColorCnt.Image = My.Resources.Resources.Color
        Me.Button_GetColorCnt.Location = New System.Drawing.Point(650, 45)
        Me.Button_GetColorCnt.Name = "Button_GetColorCnt"
        Me.Button_GetColorCnt.Size = New System.Drawing.Size(27, 23)
        Me.Button_GetColorCnt.TabIndex = 26
        Me.Button_GetColorCnt.UseVisualStyleBackColor = True
        '
        'TextBox_FontSizeCnt
        '
        Me.TextBox_FontSizeCnt.BackColor = System.Drawing.Color.White
        Me.TextBox_FontSizeCnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FontSizeCnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontSizeCnt.Location = New System.Drawing.Point(582, 46)
        Me.TextBox_FontSizeCnt.Name = "TextBox_FontSizeCnt"
        Me.TextBox_FontSizeCnt.ReadOnly = True
        Me.TextBox_FontSizeCnt.Size = New System.Drawing.Size(23, 23)
        Me.TextBox_FontSizeCnt.TabIndex = 106
        Me.TextBox_FontSizeCnt.TabStop = False
        Me.TextBox_FontSizeCnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FontNameCnt
        '
        Me.TextBox_FontNameCnt.BackColor = System.Drawing.Color.White
        Me.TextBox_FontNameCnt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FontNameCnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontNameCnt.Location = New System.Drawing.Point(436, 46)
        Me.TextBox_FontNameCnt.Name = "TextBox_FontNameCnt"
        Me.TextBox_FontNameCnt.ReadOnly = True
        Me.TextBox_FontNameCnt.Size = New System.Drawing.Size(144, 23)
        Me.TextBox_FontNameCnt.TabIndex = 103
        Me.TextBox_FontNameCnt.TabStop = False
        '
        'Button_SetFontCnt
        '
        Me.Button_SetFontCnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetFontCnt.Location = New System.Drawing.Point(623, 45)
        Me.Button_SetFontCnt.Name = "Button_SetFontCnt"
        Me.Button_SetFontCnt.Size = New System.Drawing.Size(27, 23)
        Me.Button_SetFontCnt.TabIndex = 25
        Me.Button_SetFontCnt.Text = "A"
        Me.Button_SetFontCnt.UseVisualStyleBackColor = True
        '
        'Label_FontNameCnt
        '
        Me.Label_FontNameCnt.AutoSize = True
        Me.Label_FontNameCnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FontNameCnt.ForeColor = System.Drawing.Color.Black
        Me.Label_FontNameCnt.Location = New System.Drawing.Point(346, 52)
        Me.Label_FontNameCnt.Name = "Label_FontNameCnt"
        Me.Label_FontNameCnt.Size = New System.Drawing.Size(64, 13)
        Me.Label_FontNameCnt.TabIndex = 105
        Me.Label_FontNameCnt.Text = "Compteur:"
        '
        'TextBox_FontSizeDate
        '
        Me.TextBox_FontSizeDate.BackColor = System.Drawing.Color.White
        Me.TextBox_FontSizeDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FontSizeDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontSizeDate.Location = New System.Drawing.Point(582, 17)
        Me.TextBox_FontSizeDate.Name = "TextBox_FontSizeDate"
        Me.TextBox_FontSizeDate.ReadOnly = True
        Me.TextBox_FontSizeDate.Size = New System.Drawing.Size(23, 23)
        Me.TextBox_FontSizeDate.TabIndex = 101
        Me.TextBox_FontSizeDate.TabStop = False
        Me.TextBox_FontSizeDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FontNameDate
        '
        Me.TextBox_FontNameDate.BackColor = System.Drawing.Color.White
        Me.TextBox_FontNameDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FontNameDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontNameDate.Location = New System.Drawing.Point(436, 17)
        Me.TextBox_FontNameDate.Name = "TextBox_FontNameDate"
        Me.TextBox_FontNameDate.ReadOnly = True
        Me.TextBox_FontNameDate.Size = New System.Drawing.Size(144, 23)
        Me.TextBox_FontNameDate.TabIndex = 98
        Me.TextBox_FontNameDate.TabStop = False
        '
        'Button_SetFontDate
        '
        Me.Button_SetFontDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetFontDate.Location = New System.Drawing.Point(623, 16)
        Me.Button_SetFontDate.Name = "Button_SetFontDate"
        Me.Button_SetFontDate.Size = New System.Drawing.Size(27, 23)
        Me.Button_SetFontDate.TabIndex = 23
        Me.Button_SetFontDate.Text = "A"
        Me.Button_SetFontDate.UseVisualStyleBackColor = True
        '
        'Label_FontNameDate
        '
        Me.Label_FontNameDate.AutoSize = True
        Me.Label_FontNameDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FontNameDate.ForeColor = System.Drawing.Color.Black
        Me.Label_FontNameDate.Location = New System.Drawing.Point(346, 22)
        Me.Label_FontNameDate.Name = "Label_FontNameDate"
        Me.Label_FontNameDate.Size = New System.Drawing.Size(38, 13)
        Me.Label_FontNameDate.TabIndex = 100
        Me.Label_FontNameDate.Text = "Date:"
        '
        'Button_GetColorLink
        '
        Me.Button_GetColorLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetColorLink.Image = My.Resources.Resources.Color
        Me.Button_GetColorLink.Location = New System.Drawing.Point(650, 75)
        Me.Button_GetColorLink.Name = "Button_GetColorLink"
        Me.Button_GetColorLink.Size = New System.Drawing.Size(27, 23)
        Me.Button_GetColorLink.TabIndex = 22
        Me.Button_GetColorLink.UseVisualStyleBackColor = True
        '
        'TextBox_FontSizeLink
        '
        Me.TextBox_FontSizeLink.BackColor = System.Drawing.Color.White
        Me.TextBox_FontSizeLink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FontSizeLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontSizeLink.Location = New System.Drawing.Point(582, 75)
        Me.TextBox_FontSizeLink.Name = "TextBox_FontSizeLink"
        Me.TextBox_FontSizeLink.ReadOnly = True
        Me.TextBox_FontSizeLink.Size = New System.Drawing.Size(23, 23)
        Me.TextBox_FontSizeLink.TabIndex = 95
        Me.TextBox_FontSizeLink.TabStop = False
        Me.TextBox_FontSizeLink.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FontNameLink
        '
        Me.TextBox_FontNameLink.BackColor = System.Drawing.Color.White
        Me.TextBox_FontNameLink.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FontNameLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontNameLink.Location = New System.Drawing.Point(436, 75)
        Me.TextBox_FontNameLink.Name = "TextBox_FontNameLink"
        Me.TextBox_FontNameLink.ReadOnly = True
        Me.TextBox_FontNameLink.Size = New System.Drawing.Size(144, 23)
        Me.TextBox_FontNameLink.TabIndex = 92
        Me.TextBox_FontNameLink.TabStop = False
        '
        'Button_SetFontLink
        '
        Me.Button_SetFontLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetFontLink.Location = New System.Drawing.Point(623, 75)
        Me.Button_SetFontLink.Name = "Button_SetFontLink"
        Me.Button_SetFontLink.Size = New System.Drawing.Size(27, 23)
        Me.Button_SetFontLink.TabIndex = 21
        Me.Button_SetFontLink.Text = "A"
        Me.Button_SetFontLink.UseVisualStyleBackColor = True
        '
        'Label_FontNameLink
        '
        Me.Label_FontNameLink.AutoSize = True
        Me.Label_FontNameLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FontNameLink.ForeColor = System.Drawing.Color.Black
        Me.Label_FontNameLink.Location = New System.Drawing.Point(346, 80)
        Me.Label_FontNameLink.Name = "Label_FontNameLink"
        Me.Label_FontNameLink.Size = New System.Drawing.Size(35, 13)
        Me.Label_FontNameLink.TabIndex = 94
        Me.Label_FontNameLink.Text = "Lien:"
        '
        'Button_GetColorPhDesc
        '
        Me.Button_GetColorPhDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetColorPhDesc.Image = My.Resources.Resources.Color
        Me.Button_GetColorPhDesc.Location = New System.Drawing.Point(311, 75)
        Me.Button_GetColorPhDesc.Name = "Button_GetColorPhDesc"
        Me.Button_GetColorPhDesc.Size = New System.Drawing.Size(27, 23)
        Me.Button_GetColorPhDesc.TabIndex = 20
        Me.Button_GetColorPhDesc.UseVisualStyleBackColor = True
        '
        'Button_GetColorGTitle
        '
        Me.Button_GetColorGTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetColorGTitle.Image = My.Resources.Resources.Color
        Me.Button_GetColorGTitle.Location = New System.Drawing.Point(311, 16)
        Me.Button_GetColorGTitle.Name = "Button_GetColorGTitle"
        Me.Button_GetColorGTitle.Size = New System.Drawing.Size(27, 23)
        Me.Button_GetColorGTitle.TabIndex = 12
        Me.Button_GetColorGTitle.UseVisualStyleBackColor = True
        '
        'Button_GetColorPhTitle
        '
        Me.Button_GetColorPhTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetColorPhTitle.Image = My.Resources.Resources.Color
        Me.Button_GetColorPhTitle.Location = New System.Drawing.Point(311, 45)
        Me.Button_GetColorPhTitle.Name = "Button_GetColorPhTitle"
        Me.Button_GetColorPhTitle.Size = New System.Drawing.Size(27, 23)
        Me.Button_GetColorPhTitle.TabIndex = 16
        Me.Button_GetColorPhTitle.UseVisualStyleBackColor = True
        '
        'TextBox_FontSizePhDesc
        '
        Me.TextBox_FontSizePhDesc.BackColor = System.Drawing.Color.White
        Me.TextBox_FontSizePhDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FontSizePhDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontSizePhDesc.Location = New System.Drawing.Point(243, 75)
        Me.TextBox_FontSizePhDesc.Name = "TextBox_FontSizePhDesc"
        Me.TextBox_FontSizePhDesc.ReadOnly = True
        Me.TextBox_FontSizePhDesc.Size = New System.Drawing.Size(23, 23)
        Me.TextBox_FontSizePhDesc.TabIndex = 62
        Me.TextBox_FontSizePhDesc.TabStop = False
        Me.TextBox_FontSizePhDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FontNamePhDesc
        '
        Me.TextBox_FontNamePhDesc.BackColor = System.Drawing.Color.White
        Me.TextBox_FontNamePhDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FontNamePhDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontNamePhDesc.Location = New System.Drawing.Point(98, 75)
        Me.TextBox_FontNamePhDesc.Name = "TextBox_FontNamePhDesc"
        Me.TextBox_FontNamePhDesc.ReadOnly = True
        Me.TextBox_FontNamePhDesc.Size = New System.Drawing.Size(143, 23)
        Me.TextBox_FontNamePhDesc.TabIndex = 59
        Me.TextBox_FontNamePhDesc.TabStop = False
        '
        'Button_SetFontPhDesc
        '
        Me.Button_SetFontPhDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetFontPhDesc.Location = New System.Drawing.Point(284, 75)
        Me.Button_SetFontPhDesc.Name = "Button_SetFontPhDesc"
        Me.Button_SetFontPhDesc.Size = New System.Drawing.Size(27, 23)
        Me.Button_SetFontPhDesc.TabIndex = 19
        Me.Button_SetFontPhDesc.Text = "A"
        Me.Button_SetFontPhDesc.UseVisualStyleBackColor = True
        '
        'Label_FontNamePhDesc
        '
        Me.Label_FontNamePhDesc.AutoSize = True
        Me.Label_FontNamePhDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FontNamePhDesc.ForeColor = System.Drawing.Color.Black
        Me.Label_FontNamePhDesc.Location = New System.Drawing.Point(6, 80)
        Me.Label_FontNamePhDesc.Name = "Label_FontNamePhDesc"
        Me.Label_FontNamePhDesc.Size = New System.Drawing.Size(77, 13)
        Me.Label_FontNamePhDesc.TabIndex = 61
        Me.Label_FontNamePhDesc.Text = "Photo Desc:"
        '
        'TextBox_FontSizePhTitle
        '
        Me.TextBox_FontSizePhTitle.BackColor = System.Drawing.Color.White
        Me.TextBox_FontSizePhTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FontSizePhTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontSizePhTitle.Location = New System.Drawing.Point(243, 46)
        Me.TextBox_FontSizePhTitle.Name = "TextBox_FontSizePhTitle"
        Me.TextBox_FontSizePhTitle.ReadOnly = True
        Me.TextBox_FontSizePhTitle.Size = New System.Drawing.Size(23, 23)
        Me.TextBox_FontSizePhTitle.TabIndex = 58
        Me.TextBox_FontSizePhTitle.TabStop = False
        Me.TextBox_FontSizePhTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FontNamePhTitle
        '
        Me.TextBox_FontNamePhTitle.BackColor = System.Drawing.Color.White
        Me.TextBox_FontNamePhTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FontNamePhTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontNamePhTitle.Location = New System.Drawing.Point(98, 46)
        Me.TextBox_FontNamePhTitle.Name = "TextBox_FontNamePhTitle"
        Me.TextBox_FontNamePhTitle.ReadOnly = True
        Me.TextBox_FontNamePhTitle.Size = New System.Drawing.Size(143, 23)
        Me.TextBox_FontNamePhTitle.TabIndex = 55
        Me.TextBox_FontNamePhTitle.TabStop = False
        '
        'Button_SetFontPhTitle
        '
        Me.Button_SetFontPhTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetFontPhTitle.Location = New System.Drawing.Point(284, 45)
        Me.Button_SetFontPhTitle.Name = "Button_SetFontPhTitle"
        Me.Button_SetFontPhTitle.Size = New System.Drawing.Size(27, 23)
        Me.Button_SetFontPhTitle.TabIndex = 15
        Me.Button_SetFontPhTitle.Text = "A"
        Me.Button_SetFontPhTitle.UseVisualStyleBackColor = True
        '
        'Label_FontNamePhTitle
        '
        Me.Label_FontNamePhTitle.AutoSize = True
        Me.Label_FontNamePhTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FontNamePhTitle.ForeColor = System.Drawing.Color.Black
        Me.Label_FontNamePhTitle.Location = New System.Drawing.Point(6, 52)
        Me.Label_FontNamePhTitle.Name = "Label_FontNamePhTitle"
        Me.Label_FontNamePhTitle.Size = New System.Drawing.Size(73, 13)
        Me.Label_FontNamePhTitle.TabIndex = 57
        Me.Label_FontNamePhTitle.Text = "Photo Title:"
        '
        'TextBox_FontSizeGTitle
        '
        Me.TextBox_FontSizeGTitle.BackColor = System.Drawing.Color.White
        Me.TextBox_FontSizeGTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FontSizeGTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontSizeGTitle.Location = New System.Drawing.Point(243, 17)
        Me.TextBox_FontSizeGTitle.Name = "TextBox_FontSizeGTitle"
        Me.TextBox_FontSizeGTitle.ReadOnly = True
        Me.TextBox_FontSizeGTitle.Size = New System.Drawing.Size(23, 23)
        Me.TextBox_FontSizeGTitle.TabIndex = 54
        Me.TextBox_FontSizeGTitle.TabStop = False
        Me.TextBox_FontSizeGTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_FontNameGTitle
        '
        Me.TextBox_FontNameGTitle.BackColor = System.Drawing.Color.White
        Me.TextBox_FontNameGTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_FontNameGTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_FontNameGTitle.Location = New System.Drawing.Point(98, 17)
        Me.TextBox_FontNameGTitle.Name = "TextBox_FontNameGTitle"
        Me.TextBox_FontNameGTitle.ReadOnly = True
        Me.TextBox_FontNameGTitle.Size = New System.Drawing.Size(143, 23)
        Me.TextBox_FontNameGTitle.TabIndex = 52
        Me.TextBox_FontNameGTitle.TabStop = False
        '
        'Button_SetFontGTitle
        '
        Me.Button_SetFontGTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_SetFontGTitle.Location = New System.Drawing.Point(283, 16)
        Me.Button_SetFontGTitle.Name = "Button_SetFontGTitle"
        Me.Button_SetFontGTitle.Size = New System.Drawing.Size(27, 23)
        Me.Button_SetFontGTitle.TabIndex = 11
        Me.Button_SetFontGTitle.Text = "A"
        Me.Button_SetFontGTitle.UseVisualStyleBackColor = True
        '
        'Label_FontNameGTitle
        '
        Me.Label_FontNameGTitle.AutoSize = True
        Me.Label_FontNameGTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_FontNameGTitle.ForeColor = System.Drawing.Color.Black
        Me.Label_FontNameGTitle.Location = New System.Drawing.Point(6, 22)
        Me.Label_FontNameGTitle.Name = "Label_FontNameGTitle"
        Me.Label_FontNameGTitle.Size = New System.Drawing.Size(83, 13)
        Me.Label_FontNameGTitle.TabIndex = 53
        Me.Label_FontNameGTitle.Text = "Gallery Title: "
        '
        'Button_SetDefaultValue
        '
        Me.Button_SetDefaultValue.Location = New System.Drawing.Point(155, 314)
        Me.Button_SetDefaultValue.Name = "Button_SetDefaultValue"
        Me.Button_SetDefaultValue.Size = New System.Drawing.Size(193, 29)
        Me.Button_SetDefaultValue.TabIndex = 33
        Me.Button_SetDefaultValue.Text = "Enregistrer comme valeus par défaut"
        Me.Button_SetDefaultValue.UseVisualStyleBackColor = True
        '
        'GroupBox_BackGround
        '
        Me.GroupBox_BackGround.Controls.Add(Me.PictureBox_BackColor)
        Me.GroupBox_BackGround.Controls.Add(Me.Button_GetColorBack)
        Me.GroupBox_BackGround.Controls.Add(Me.Label_BackColor)
        Me.GroupBox_BackGround.Controls.Add(Me.TextBox_BackGroundImage)
        Me.GroupBox_BackGround.Controls.Add(Me.Label_Image)
        Me.GroupBox_BackGround.Controls.Add(Me.CheckBox_Repeat)
        Me.GroupBox_BackGround.Controls.Add(Me.CheckBox_Center)
        Me.GroupBox_BackGround.Controls.Add(Me.CheckBox_Top)
        Me.GroupBox_BackGround.Controls.Add(Me.Button_Browse)
        Me.GroupBox_BackGround.Controls.Add(Me.CheckBox_Fixed)
        Me.GroupBox_BackGround.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_BackGround.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox_BackGround.Location = New System.Drawing.Point(16, 19)
        Me.GroupBox_BackGround.Name = "GroupBox_BackGround"
        Me.GroupBox_BackGround.Size = New System.Drawing.Size(531, 73)
        Me.GroupBox_BackGround.TabIndex = 0
        Me.GroupBox_BackGround.TabStop = False
        Me.GroupBox_BackGround.Text = "Fond"
        '
        'PictureBox_BackColor
        '
        Me.PictureBox_BackColor.BackColor = System.Drawing.Color.White
        Me.PictureBox_BackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_BackColor.Location = New System.Drawing.Point(457, 45)
        Me.PictureBox_BackColor.Name = "PictureBox_BackColor"
        Me.PictureBox_BackColor.Size = New System.Drawing.Size(33, 20)
        Me.PictureBox_BackColor.TabIndex = 20
        Me.PictureBox_BackColor.TabStop = False
        '
        'Button_GetColorBack
        '
        Me.Button_GetColorBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetColorBack.Image = My.Resources.Resources.Color
        Me.Button_GetColorBack.Location = New System.Drawing.Point(496, 43)
        Me.Button_GetColorBack.Name = "Button_GetColorBack"
        Me.Button_GetColorBack.Size = New System.Drawing.Size(29, 23)
        Me.Button_GetColorBack.TabIndex = 7
        Me.Button_GetColorBack.UseVisualStyleBackColor = True
        '
        'Label_BackColor
        '
        Me.Label_BackColor.AutoSize = True
        Me.Label_BackColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_BackColor.ForeColor = System.Drawing.Color.Black
        Me.Label_BackColor.Location = New System.Drawing.Point(397, 48)
        Me.Label_BackColor.Name = "Label_BackColor"
        Me.Label_BackColor.Size = New System.Drawing.Size(54, 13)
        Me.Label_BackColor.TabIndex = 7
        Me.Label_BackColor.Text = "Couleur:"
        '
        'CheckBox_Repeat
        '
        Me.CheckBox_Repeat.AutoSize = True
        Me.CheckBox_Repeat.Checked = True
        Me.CheckBox_Repeat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Repeat.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Repeat.Location = New System.Drawing.Point(57, 47)
        Me.CheckBox_Repeat.Name = "CheckBox_Repeat"
        Me.CheckBox_Repeat.Size = New System.Drawing.Size(71, 17)
        Me.CheckBox_Repeat.TabIndex = 3
        Me.CheckBox_Repeat.Text = "Répéter"
        Me.CheckBox_Repeat.UseVisualStyleBackColor = True
        '
        'CheckBox_Center
        '
        Me.CheckBox_Center.AutoSize = True
        Me.CheckBox_Center.Checked = True
        Me.CheckBox_Center.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Center.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Center.Location = New System.Drawing.Point(139, 47)
        Me.CheckBox_Center.Name = "CheckBox_Center"
        Me.CheckBox_Center.Size = New System.Drawing.Size(67, 17)
        Me.CheckBox_Center.TabIndex = 4
        Me.CheckBox_Center.Text = "Centrer"
        Me.CheckBox_Center.UseVisualStyleBackColor = True
        '
        'CheckBox_Top
        '
        Me.CheckBox_Top.AutoSize = True
        Me.CheckBox_Top.Checked = True
        Me.CheckBox_Top.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Top.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_Top.Location = New System.Drawing.Point(218, 47)
        Me.CheckBox_Top.Name = "CheckBox_Top"
        Me.CheckBox_Top.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox_Top.TabIndex = 5
        Me.CheckBox_Top.Text = "Haut"
        Me.CheckBox_Top.UseVisualStyleBackColor = True
        '
        'Button_Browse
        '
        Me.Button_Browse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Browse.Location = New System.Drawing.Point(496, 17)
        Me.Button_Browse.Name = "Button_Browse"
        Me.Button_Browse.Size = New System.Drawing.Size(29, 22)
        Me.Button_Browse.TabIndex = 2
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
        Me.CheckBox_Fixed.Location = New System.Drawing.Point(277, 47)
        Me.CheckBox_Fixed.Name = "CheckBox_Fixed"
        Me.CheckBox_Fixed.Size = New System.Drawing.Size(49, 17)
        Me.CheckBox_Fixed.TabIndex = 6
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
        Me.GroupBox_Text.Location = New System.Drawing.Point(16, 210)
        Me.GroupBox_Text.Name = "GroupBox_Text"
        Me.GroupBox_Text.Size = New System.Drawing.Size(682, 98)
        Me.GroupBox_Text.TabIndex = 27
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
        Me.TextBox_Back.Location = New System.Drawing.Point(98, 13)
        Me.TextBox_Back.Name = "TextBox_Back"
        Me.TextBox_Back.Size = New System.Drawing.Size(240, 20)
        Me.TextBox_Back.TabIndex = 27
        '
        'Label_Next
        '
        Me.Label_Next.AutoSize = True
        Me.Label_Next.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Next.ForeColor = System.Drawing.Color.Black
        Me.Label_Next.Location = New System.Drawing.Point(346, 16)
        Me.Label_Next.Name = "Label_Next"
        Me.Label_Next.Size = New System.Drawing.Size(54, 13)
        Me.Label_Next.TabIndex = 10
        Me.Label_Next.Text = "Suivant:"
        '
        'TextBox_Next
        '
        Me.TextBox_Next.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Next.Location = New System.Drawing.Point(436, 13)
        Me.TextBox_Next.Name = "TextBox_Next"
        Me.TextBox_Next.Size = New System.Drawing.Size(237, 20)
        Me.TextBox_Next.TabIndex = 28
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
        Me.TextBox_Loading.Location = New System.Drawing.Point(98, 65)
        Me.TextBox_Loading.Name = "TextBox_Loading"
        Me.TextBox_Loading.Size = New System.Drawing.Size(240, 20)
        Me.TextBox_Loading.TabIndex = 31
        '
        'TextBox_ShowSmallImage
        '
        Me.TextBox_ShowSmallImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ShowSmallImage.Location = New System.Drawing.Point(436, 39)
        Me.TextBox_ShowSmallImage.Name = "TextBox_ShowSmallImage"
        Me.TextBox_ShowSmallImage.Size = New System.Drawing.Size(237, 20)
        Me.TextBox_ShowSmallImage.TabIndex = 30
        '
        'Label_BigImage
        '
        Me.Label_BigImage.AutoSize = True
        Me.Label_BigImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_BigImage.ForeColor = System.Drawing.Color.Black
        Me.Label_BigImage.Location = New System.Drawing.Point(6, 42)
        Me.Label_BigImage.Name = "Label_BigImage"
        Me.Label_BigImage.Size = New System.Drawing.Size(89, 13)
        Me.Label_BigImage.TabIndex = 14
        Me.Label_BigImage.Text = "Grande image:"
        '
        'TextBox_ShowLargeImage
        '
        Me.TextBox_ShowLargeImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ShowLargeImage.Location = New System.Drawing.Point(98, 39)
        Me.TextBox_ShowLargeImage.Name = "TextBox_ShowLargeImage"
        Me.TextBox_ShowLargeImage.Size = New System.Drawing.Size(240, 20)
        Me.TextBox_ShowLargeImage.TabIndex = 29
        '
        'Label_SmallImage
        '
        Me.Label_SmallImage.AutoSize = True
        Me.Label_SmallImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SmallImage.ForeColor = System.Drawing.Color.Black
        Me.Label_SmallImage.Location = New System.Drawing.Point(346, 42)
        Me.Label_SmallImage.Name = "Label_SmallImage"
        Me.Label_SmallImage.Size = New System.Drawing.Size(81, 13)
        Me.Label_SmallImage.TabIndex = 16
        Me.Label_SmallImage.Text = "Petite image:"
        '
        'Button_Set
        '
        Me.Button_Set.Image = My.Resources.Resources.Ok
        Me.Button_Set.Location = New System.Drawing.Point(629, 313)
        Me.Button_Set.Name = "Button_Set"
        Me.Button_Set.Size = New System.Drawing.Size(60, 29)
        Me.Button_Set.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.Button_Set, "Appliquer")
        Me.Button_Set.UseVisualStyleBackColor = True
        '
        'Button_OpenConfig
        '
        Me.Button_OpenConfig.Image = My.Resources.Resources.RefreshGreen
        Me.Button_OpenConfig.Location = New System.Drawing.Point(514, 312)
        Me.Button_OpenConfig.Name = "Button_OpenConfig"
        Me.Button_OpenConfig.Size = New System.Drawing.Size(45, 30)
        Me.Button_OpenConfig.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.Button_OpenConfig, "Rafraichir")
        Me.Button_OpenConfig.UseVisualStyleBackColor = True
        '
        'Button_Open
        '
        Me.Button_Open.Image = CType(resources.GetObject("Button_Open.Image"), System.Drawing.Image)
        Me.Button_Open.Location = New System.Drawing.Point(463, 312)
        Me.Button_Open.Name = "Button_Open"
        Me.Button_Open.Size = New System.Drawing.Size(45, 30)
        Me.Button_Open.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.Button_Open, "Importer d'une autre galerie")
        Me.Button_Open.UseVisualStyleBackColor = True
        '
        'Button_ViewGallery
        '
        Me.Button_ViewGallery.Image = My.Resources.Resources.Lunette
        Me.Button_ViewGallery.Location = New System.Drawing.Point(565, 312)
        Me.Button_ViewGallery.Name = "Button_ViewGallery"
        Me.Button_ViewGallery.Size = New System.Drawing.Size(45, 30)
        Me.Button_ViewGallery.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.Button_ViewGallery, "Visualiser la galerie")
        Me.Button_ViewGallery.UseVisualStyleBackColor = True
        '
        'Button_GetDefaultValue
        '
        Me.Button_GetDefaultValue.Location = New System.Drawing.Point(23, 314)
        Me.Button_GetDefaultValue.Name = "Button_GetDefaultValue"
        Me.Button_GetDefaultValue.Size = New System.Drawing.Size(124, 29)
        Me.Button_GetDefaultValue.TabIndex = 32
        Me.Button_GetDefaultValue.Text = "Lire valeus par défaut"
        Me.Button_GetDefaultValue.UseVisualStyleBackColor = True
        '
        'Button_Exit
        '
        Me.Button_Exit.Image = My.Resources.Resources.Sortir
        Me.Button_Exit.Location = New System.Drawing.Point(651, 392)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(50, 30)
        Me.Button_Exit.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.Button_Exit, "Sortir")
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'FontDialog1
        '
        Me.FontDialog1.ShowEffects = False
        '
        'Button_Help
        '
        Me.Button_Help.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Help.Image = My.Resources.Resources.Help
        Me.Button_Help.Location = New System.Drawing.Point(28, 395)
        Me.Button_Help.Name = "Button_Help"
        Me.Button_Help.Size = New System.Drawing.Size(25, 25)
        Me.Button_Help.TabIndex = 56
        Me.Button_Help.UseVisualStyleBackColor = True
        '
        'frmConfigLayout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 424)
        Me.Controls.Add(Me.Button_Help)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmConfigLayout"
        Me.Text = "Mise en page"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox_Font.ResumeLayout(False)
        Me.GroupBox_Font.PerformLayout()
        CType(Me.PictureBox_ColorLink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_ColorCnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_ColorDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_ColorPhDesc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_ColorPhTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_ColorGTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_BackGround.ResumeLayout(False)
        Me.GroupBox_BackGround.PerformLayout()
        CType(Me.PictureBox_BackColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Text.ResumeLayout(False)
        Me.GroupBox_Text.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
