Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle doit être modifiée à l'aide du Concepteur Windows Form
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Label_Title = New System.Windows.Forms.Label
        Me.TextBox_Titre = New System.Windows.Forms.TextBox
        Me.TextBox_GalleryName = New System.Windows.Forms.TextBox
        Me.Label_Name = New System.Windows.Forms.Label
        Me.TextBox_ImageSizeWidth = New System.Windows.Forms.TextBox
        Me.Label_Image = New System.Windows.Forms.Label
        Me.TextBox_ImageSizeHeight = New System.Windows.Forms.TextBox
        Me.Label_H1 = New System.Windows.Forms.Label
        Me.ListView_Image = New System.Windows.Forms.ListView
        Me.NameFile = New System.Windows.Forms.ColumnHeader
        Me.Title = New System.Windows.Forms.ColumnHeader
        Me.Description = New System.Windows.Forms.ColumnHeader
        Me.gDate = New System.Windows.Forms.ColumnHeader
        Me.WSize = New System.Windows.Forms.ColumnHeader
        Me.HSize = New System.Windows.Forms.ColumnHeader
        Me.DateFile = New System.Windows.Forms.ColumnHeader
        Me.Dir = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox_Galerie = New System.Windows.Forms.GroupBox
        Me.CheckBox_SetDateSource = New System.Windows.Forms.CheckBox
        Me.Button_ViewGallery = New System.Windows.Forms.Button
        Me.CheckBox_AddSources = New System.Windows.Forms.CheckBox
        Me.GroupBox_Dimensions = New System.Windows.Forms.GroupBox
        Me.ComboBox_Size = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label_L1 = New System.Windows.Forms.Label
        Me.RadioButton_GetWidth = New System.Windows.Forms.RadioButton
        Me.RadioButton_GetHeight = New System.Windows.Forms.RadioButton
        Me.CheckBox_DetectPictureSize = New System.Windows.Forms.CheckBox
        Me.Button_BrowseDest = New System.Windows.Forms.Button
        Me.Label_RepDest = New System.Windows.Forms.Label
        Me.TextBox_RepDest = New System.Windows.Forms.TextBox
        Me.Button_BrowseSource = New System.Windows.Forms.Button
        Me.Label_RepSource = New System.Windows.Forms.Label
        Me.TextBox_RepSource = New System.Windows.Forms.TextBox
        Me.GroupBox_Images = New System.Windows.Forms.GroupBox
        Me.Button_Stop = New System.Windows.Forms.Button
        Me.Button_View = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label_Etape = New System.Windows.Forms.Label
        Me.Button_LoadSelectedImages = New System.Windows.Forms.Button
        Me.Button_SaveListe = New System.Windows.Forms.Button
        Me.Button_OpenList = New System.Windows.Forms.Button
        Me.Label_Cnt = New System.Windows.Forms.Label
        Me.Button_Edit = New System.Windows.Forms.Button
        Me.Button_SetDate = New System.Windows.Forms.Button
        Me.Button_Dwn = New System.Windows.Forms.Button
        Me.Button_Up = New System.Windows.Forms.Button
        Me.Button_RAZ = New System.Windows.Forms.Button
        Me.Button_Remove = New System.Windows.Forms.Button
        Me.Button_LoadImage = New System.Windows.Forms.Button
        Me.Button_Run = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Layout = New System.Windows.Forms.Button
        Me.Button_Exit = New System.Windows.Forms.Button
        Me.Button_Help = New System.Windows.Forms.Button
        Me.Button_About = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox_Galerie.SuspendLayout()
        Me.GroupBox_Dimensions.SuspendLayout()
        Me.GroupBox_Images.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_Title
        '
        Me.Label_Title.AutoSize = True
        Me.Label_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Title.ForeColor = System.Drawing.Color.Black
        Me.Label_Title.Location = New System.Drawing.Point(10, 48)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.Size = New System.Drawing.Size(37, 13)
        Me.Label_Title.TabIndex = 0
        Me.Label_Title.Text = "Titre:"
        '
        'TextBox_Titre
        '
        Me.TextBox_Titre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Titre.Location = New System.Drawing.Point(57, 45)
        Me.TextBox_Titre.Name = "TextBox_Titre"
        Me.TextBox_Titre.Size = New System.Drawing.Size(353, 20)
        Me.TextBox_Titre.TabIndex = 2
        '
        'TextBox_GalleryName
        '
        Me.TextBox_GalleryName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_GalleryName.Location = New System.Drawing.Point(126, 19)
        Me.TextBox_GalleryName.Name = "TextBox_GalleryName"
        Me.TextBox_GalleryName.Size = New System.Drawing.Size(250, 20)
        Me.TextBox_GalleryName.TabIndex = 0
        '
        'Label_Name
        '
        Me.Label_Name.AutoSize = True
        Me.Label_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Name.ForeColor = System.Drawing.Color.Black
        Me.Label_Name.Location = New System.Drawing.Point(10, 22)
        Me.Label_Name.Name = "Label_Name"
        Me.Label_Name.Size = New System.Drawing.Size(110, 13)
        Me.Label_Name.TabIndex = 2
        Me.Label_Name.Text = "Nom de la galerie:"
        '
        'TextBox_ImageSizeWidth
        '
        Me.TextBox_ImageSizeWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ImageSizeWidth.Location = New System.Drawing.Point(118, 46)
        Me.TextBox_ImageSizeWidth.Name = "TextBox_ImageSizeWidth"
        Me.TextBox_ImageSizeWidth.Size = New System.Drawing.Size(47, 20)
        Me.TextBox_ImageSizeWidth.TabIndex = 0
        '
        'Label_Image
        '
        Me.Label_Image.AutoSize = True
        Me.Label_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Image.ForeColor = System.Drawing.Color.Black
        Me.Label_Image.Location = New System.Drawing.Point(10, 23)
        Me.Label_Image.Name = "Label_Image"
        Me.Label_Image.Size = New System.Drawing.Size(51, 13)
        Me.Label_Image.TabIndex = 4
        Me.Label_Image.Text = "Images:"
        '
        'TextBox_ImageSizeHeight
        '
        Me.TextBox_ImageSizeHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ImageSizeHeight.Location = New System.Drawing.Point(235, 46)
        Me.TextBox_ImageSizeHeight.Name = "TextBox_ImageSizeHeight"
        Me.TextBox_ImageSizeHeight.Size = New System.Drawing.Size(47, 20)
        Me.TextBox_ImageSizeHeight.TabIndex = 1
        '
        'Label_H1
        '
        Me.Label_H1.AutoSize = True
        Me.Label_H1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_H1.ForeColor = System.Drawing.Color.Black
        Me.Label_H1.Location = New System.Drawing.Point(210, 49)
        Me.Label_H1.Name = "Label_H1"
        Me.Label_H1.Size = New System.Drawing.Size(20, 13)
        Me.Label_H1.TabIndex = 10
        Me.Label_H1.Text = "H:"
        '
        'ListView_Image
        '
        Me.ListView_Image.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView_Image.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameFile, Me.Title, Me.Description, Me.gDate, Me.WSize, Me.HSize, Me.DateFile, Me.Dir})
        Me.ListView_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Image.FullRowSelect = True
        Me.ListView_Image.GridLines = True
        Me.ListView_Image.HideSelection = False
        Me.ListView_Image.Location = New System.Drawing.Point(11, 19)
        Me.ListView_Image.Name = "ListView_Image"
        Me.ListView_Image.Size = New System.Drawing.Size(736, 249)
        Me.ListView_Image.TabIndex = 0
        Me.ListView_Image.UseCompatibleStateImageBehavior = False
        Me.ListView_Image.View = System.Windows.Forms.View.Details
        '
        'NameFile
        '
        Me.NameFile.Text = "Nom"
        Me.NameFile.Width = 155
        '
        'Title
        '
        Me.Title.Text = "G. Titre"
        Me.Title.Width = 150
        '
        'Description
        '
        Me.Description.Text = "G. Description"
        Me.Description.Width = 120
        '
        'gDate
        '
        Me.gDate.Text = "G. Date"
        Me.gDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.gDate.Width = 80
        '
        'WSize
        '
        Me.WSize.Text = "L."
        Me.WSize.Width = 45
        '
        'HSize
        '
        Me.HSize.Text = "H."
        Me.HSize.Width = 45
        '
        'DateFile
        '
        Me.DateFile.Text = "Date"
        Me.DateFile.Width = 105
        '
        'Dir
        '
        Me.Dir.Text = "Répertoire"
        Me.Dir.Width = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GroupBox_Galerie)
        Me.GroupBox1.Controls.Add(Me.GroupBox_Dimensions)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(759, 143)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox_Galerie
        '
        Me.GroupBox_Galerie.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox_Galerie.Controls.Add(Me.CheckBox_SetDateSource)
        Me.GroupBox_Galerie.Controls.Add(Me.TextBox_GalleryName)
        Me.GroupBox_Galerie.Controls.Add(Me.Button_ViewGallery)
        Me.GroupBox_Galerie.Controls.Add(Me.Label_Name)
        Me.GroupBox_Galerie.Controls.Add(Me.CheckBox_AddSources)
        Me.GroupBox_Galerie.Controls.Add(Me.TextBox_Titre)
        Me.GroupBox_Galerie.Controls.Add(Me.Label_Title)
        Me.GroupBox_Galerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Galerie.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox_Galerie.Location = New System.Drawing.Point(11, 14)
        Me.GroupBox_Galerie.Name = "GroupBox_Galerie"
        Me.GroupBox_Galerie.Size = New System.Drawing.Size(421, 123)
        Me.GroupBox_Galerie.TabIndex = 1
        Me.GroupBox_Galerie.TabStop = False
        Me.GroupBox_Galerie.Text = "Galerie"
        '
        'CheckBox_SetDateSource
        '
        Me.CheckBox_SetDateSource.AutoSize = True
        Me.CheckBox_SetDateSource.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_SetDateSource.Location = New System.Drawing.Point(13, 74)
        Me.CheckBox_SetDateSource.Name = "CheckBox_SetDateSource"
        Me.CheckBox_SetDateSource.Size = New System.Drawing.Size(363, 17)
        Me.CheckBox_SetDateSource.TabIndex = 3
        Me.CheckBox_SetDateSource.Text = "Conserver la date des fichiers sources lors de la génération"
        Me.CheckBox_SetDateSource.UseVisualStyleBackColor = True
        '
        'Button_ViewGallery
        '
        Me.Button_ViewGallery.Image = My.Resources.Resources.Lunette
        Me.Button_ViewGallery.Location = New System.Drawing.Point(382, 16)
        Me.Button_ViewGallery.Name = "Button_ViewGallery"
        Me.Button_ViewGallery.Size = New System.Drawing.Size(28, 25)
        Me.Button_ViewGallery.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button_ViewGallery, "Visualiser la galerie")
        Me.Button_ViewGallery.UseVisualStyleBackColor = True
        '
        'CheckBox_AddSources
        '
        Me.CheckBox_AddSources.AutoSize = True
        Me.CheckBox_AddSources.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_AddSources.Location = New System.Drawing.Point(13, 97)
        Me.CheckBox_AddSources.Name = "CheckBox_AddSources"
        Me.CheckBox_AddSources.Size = New System.Drawing.Size(342, 17)
        Me.CheckBox_AddSources.TabIndex = 4
        Me.CheckBox_AddSources.Text = "Ajouter les fichiers sources d'exécution, si non présents"
        Me.CheckBox_AddSources.UseVisualStyleBackColor = True
        '
        'GroupBox_Dimensions
        '
        Me.GroupBox_Dimensions.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox_Dimensions.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_Dimensions.Controls.Add(Me.ComboBox_Size)
        Me.GroupBox_Dimensions.Controls.Add(Me.Label1)
        Me.GroupBox_Dimensions.Controls.Add(Me.Label_L1)
        Me.GroupBox_Dimensions.Controls.Add(Me.RadioButton_GetWidth)
        Me.GroupBox_Dimensions.Controls.Add(Me.RadioButton_GetHeight)
        Me.GroupBox_Dimensions.Controls.Add(Me.TextBox_ImageSizeWidth)
        Me.GroupBox_Dimensions.Controls.Add(Me.CheckBox_DetectPictureSize)
        Me.GroupBox_Dimensions.Controls.Add(Me.TextBox_ImageSizeHeight)
        Me.GroupBox_Dimensions.Controls.Add(Me.Label_H1)
        Me.GroupBox_Dimensions.Controls.Add(Me.Label_Image)
        Me.GroupBox_Dimensions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Dimensions.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox_Dimensions.Location = New System.Drawing.Point(438, 16)
        Me.GroupBox_Dimensions.Name = "GroupBox_Dimensions"
        Me.GroupBox_Dimensions.Size = New System.Drawing.Size(309, 121)
        Me.GroupBox_Dimensions.TabIndex = 2
        Me.GroupBox_Dimensions.TabStop = False
        Me.GroupBox_Dimensions.Text = "Dimensions"
        '
        'ComboBox_Size
        '
        Me.ComboBox_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Size.FormattingEnabled = True
        Me.ComboBox_Size.Items.AddRange(New Object() {"640 X 480", "800 X 600", "1024 X 768", "Manuelle"})
        Me.ComboBox_Size.Location = New System.Drawing.Point(96, 20)
        Me.ComboBox_Size.Name = "ComboBox_Size"
        Me.ComboBox_Size.Size = New System.Drawing.Size(186, 21)
        Me.ComboBox_Size.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(182, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "X"
        '
        'Label_L1
        '
        Me.Label_L1.AutoSize = True
        Me.Label_L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_L1.ForeColor = System.Drawing.Color.Black
        Me.Label_L1.Location = New System.Drawing.Point(94, 49)
        Me.Label_L1.Name = "Label_L1"
        Me.Label_L1.Size = New System.Drawing.Size(18, 13)
        Me.Label_L1.TabIndex = 27
        Me.Label_L1.Text = "L:"
        '
        'RadioButton_GetWidth
        '
        Me.RadioButton_GetWidth.AutoSize = True
        Me.RadioButton_GetWidth.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_GetWidth.Location = New System.Drawing.Point(13, 72)
        Me.RadioButton_GetWidth.Name = "RadioButton_GetWidth"
        Me.RadioButton_GetWidth.Size = New System.Drawing.Size(132, 17)
        Me.RadioButton_GetWidth.TabIndex = 4
        Me.RadioButton_GetWidth.Text = "Spécifier la largeur"
        Me.RadioButton_GetWidth.UseVisualStyleBackColor = True
        '
        'RadioButton_GetHeight
        '
        Me.RadioButton_GetHeight.AutoSize = True
        Me.RadioButton_GetHeight.Checked = True
        Me.RadioButton_GetHeight.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_GetHeight.Location = New System.Drawing.Point(153, 71)
        Me.RadioButton_GetHeight.Name = "RadioButton_GetHeight"
        Me.RadioButton_GetHeight.Size = New System.Drawing.Size(136, 17)
        Me.RadioButton_GetHeight.TabIndex = 5
        Me.RadioButton_GetHeight.TabStop = True
        Me.RadioButton_GetHeight.Text = "Spécifier la hauteur"
        Me.RadioButton_GetHeight.UseVisualStyleBackColor = True
        '
        'CheckBox_DetectPictureSize
        '
        Me.CheckBox_DetectPictureSize.AutoSize = True
        Me.CheckBox_DetectPictureSize.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_DetectPictureSize.Location = New System.Drawing.Point(13, 95)
        Me.CheckBox_DetectPictureSize.Name = "CheckBox_DetectPictureSize"
        Me.CheckBox_DetectPictureSize.Size = New System.Drawing.Size(246, 17)
        Me.CheckBox_DetectPictureSize.TabIndex = 6
        Me.CheckBox_DetectPictureSize.Text = "Ajuster la hauteur des images verticale"
        Me.CheckBox_DetectPictureSize.UseVisualStyleBackColor = True
        '
        'Button_BrowseDest
        '
        Me.Button_BrowseDest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_BrowseDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_BrowseDest.Location = New System.Drawing.Point(574, 555)
        Me.Button_BrowseDest.Name = "Button_BrowseDest"
        Me.Button_BrowseDest.Size = New System.Drawing.Size(29, 22)
        Me.Button_BrowseDest.TabIndex = 5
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
        Me.Label_RepDest.Location = New System.Drawing.Point(15, 559)
        Me.Label_RepDest.Name = "Label_RepDest"
        Me.Label_RepDest.Size = New System.Drawing.Size(138, 13)
        Me.Label_RepDest.TabIndex = 18
        Me.Label_RepDest.Text = "Répertoire Destination:"
        '
        'TextBox_RepDest
        '
        Me.TextBox_RepDest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_RepDest.Location = New System.Drawing.Point(156, 556)
        Me.TextBox_RepDest.Name = "TextBox_RepDest"
        Me.TextBox_RepDest.Size = New System.Drawing.Size(412, 20)
        Me.TextBox_RepDest.TabIndex = 4
        '
        'Button_BrowseSource
        '
        Me.Button_BrowseSource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_BrowseSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_BrowseSource.Location = New System.Drawing.Point(618, 273)
        Me.Button_BrowseSource.Name = "Button_BrowseSource"
        Me.Button_BrowseSource.Size = New System.Drawing.Size(29, 22)
        Me.Button_BrowseSource.TabIndex = 2
        Me.Button_BrowseSource.Text = "..."
        Me.ToolTip1.SetToolTip(Me.Button_BrowseSource, "Parcourir")
        Me.Button_BrowseSource.UseVisualStyleBackColor = True
        '
        'Label_RepSource
        '
        Me.Label_RepSource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_RepSource.AutoSize = True
        Me.Label_RepSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RepSource.ForeColor = System.Drawing.Color.Black
        Me.Label_RepSource.Location = New System.Drawing.Point(21, 277)
        Me.Label_RepSource.Name = "Label_RepSource"
        Me.Label_RepSource.Size = New System.Drawing.Size(114, 13)
        Me.Label_RepSource.TabIndex = 16
        Me.Label_RepSource.Text = "Répertoire Source:"
        '
        'TextBox_RepSource
        '
        Me.TextBox_RepSource.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_RepSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_RepSource.Location = New System.Drawing.Point(141, 274)
        Me.TextBox_RepSource.Name = "TextBox_RepSource"
        Me.TextBox_RepSource.Size = New System.Drawing.Size(468, 20)
        Me.TextBox_RepSource.TabIndex = 1
        '
        'GroupBox_Images
        '
        Me.GroupBox_Images.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox_Images.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_Images.Controls.Add(Me.Button_Stop)
        Me.GroupBox_Images.Controls.Add(Me.Button_View)
        Me.GroupBox_Images.Controls.Add(Me.ProgressBar1)
        Me.GroupBox_Images.Controls.Add(Me.Label_Etape)
        Me.GroupBox_Images.Controls.Add(Me.Button_LoadSelectedImages)
        Me.GroupBox_Images.Controls.Add(Me.Button_SaveListe)
        Me.GroupBox_Images.Controls.Add(Me.Button_OpenList)
        Me.GroupBox_Images.Controls.Add(Me.Label_Cnt)
        Me.GroupBox_Images.Controls.Add(Me.Button_Edit)
        Me.GroupBox_Images.Controls.Add(Me.Button_SetDate)
        Me.GroupBox_Images.Controls.Add(Me.Button_Dwn)
        Me.GroupBox_Images.Controls.Add(Me.Button_Up)
        Me.GroupBox_Images.Controls.Add(Me.Button_RAZ)
        Me.GroupBox_Images.Controls.Add(Me.Button_Remove)
        Me.GroupBox_Images.Controls.Add(Me.Button_BrowseSource)
        Me.GroupBox_Images.Controls.Add(Me.ListView_Image)
        Me.GroupBox_Images.Controls.Add(Me.Button_LoadImage)
        Me.GroupBox_Images.Controls.Add(Me.TextBox_RepSource)
        Me.GroupBox_Images.Controls.Add(Me.Label_RepSource)
        Me.GroupBox_Images.Controls.Add(Me.Button_Run)
        Me.GroupBox_Images.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Images.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox_Images.Location = New System.Drawing.Point(15, 177)
        Me.GroupBox_Images.Name = "GroupBox_Images"
        Me.GroupBox_Images.Size = New System.Drawing.Size(760, 368)
        Me.GroupBox_Images.TabIndex = 3
        Me.GroupBox_Images.TabStop = False
        Me.GroupBox_Images.Text = "Images"
        '
        'Button_Stop
        '
        Me.Button_Stop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Stop.Image = My.Resources.Resources.Stop1
        Me.Button_Stop.Location = New System.Drawing.Point(724, 336)
        Me.Button_Stop.Name = "Button_Stop"
        Me.Button_Stop.Size = New System.Drawing.Size(25, 25)
        Me.Button_Stop.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.Button_Stop, "Arrêter le processus")
        Me.Button_Stop.UseVisualStyleBackColor = True
        Me.Button_Stop.Visible = False
        '
        'Button_View
        '
        Me.Button_View.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_View.Image = My.Resources.Resources.Lunette
        Me.Button_View.Location = New System.Drawing.Point(412, 303)
        Me.Button_View.Name = "Button_View"
        Me.Button_View.Size = New System.Drawing.Size(45, 30)
        Me.Button_View.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.Button_View, "Visualiser l'image sélectionnée (Double clique dans la liste)")
        Me.Button_View.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(35, 349)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(685, 10)
        Me.ProgressBar1.TabIndex = 29
        '
        'Label_Etape
        '
        Me.Label_Etape.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_Etape.AutoSize = True
        Me.Label_Etape.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Etape.ForeColor = System.Drawing.Color.Black
        Me.Label_Etape.Location = New System.Drawing.Point(33, 334)
        Me.Label_Etape.Name = "Label_Etape"
        Me.Label_Etape.Size = New System.Drawing.Size(35, 13)
        Me.Label_Etape.TabIndex = 21
        Me.Label_Etape.Text = "Étape"
        '
        'Button_LoadSelectedImages
        '
        Me.Button_LoadSelectedImages.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_LoadSelectedImages.Image = My.Resources.Resources.Browse
        Me.Button_LoadSelectedImages.Location = New System.Drawing.Point(65, 303)
        Me.Button_LoadSelectedImages.Name = "Button_LoadSelectedImages"
        Me.Button_LoadSelectedImages.Size = New System.Drawing.Size(45, 30)
        Me.Button_LoadSelectedImages.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Button_LoadSelectedImages, "Sélectionner les images à importer du répertoire source")
        Me.Button_LoadSelectedImages.UseVisualStyleBackColor = True
        '
        'Button_SaveListe
        '
        Me.Button_SaveListe.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_SaveListe.Image = My.Resources.Resources.Save
        Me.Button_SaveListe.Location = New System.Drawing.Point(585, 303)
        Me.Button_SaveListe.Name = "Button_SaveListe"
        Me.Button_SaveListe.Size = New System.Drawing.Size(45, 30)
        Me.Button_SaveListe.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.Button_SaveListe, "Enregistrer fichier d'exportation")
        Me.Button_SaveListe.UseVisualStyleBackColor = True
        '
        'Button_OpenList
        '
        Me.Button_OpenList.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_OpenList.Image = CType(resources.GetObject("Button_OpenList.Image"), System.Drawing.Image)
        Me.Button_OpenList.Location = New System.Drawing.Point(534, 303)
        Me.Button_OpenList.Name = "Button_OpenList"
        Me.Button_OpenList.Size = New System.Drawing.Size(45, 30)
        Me.Button_OpenList.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.Button_OpenList, "Ouvrir fichier d'exportation")
        Me.Button_OpenList.UseVisualStyleBackColor = True
        '
        'Label_Cnt
        '
        Me.Label_Cnt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_Cnt.AutoSize = True
        Me.Label_Cnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Cnt.ForeColor = System.Drawing.Color.Black
        Me.Label_Cnt.Location = New System.Drawing.Point(680, 276)
        Me.Label_Cnt.Name = "Label_Cnt"
        Me.Label_Cnt.Size = New System.Drawing.Size(57, 13)
        Me.Label_Cnt.TabIndex = 23
        Me.Label_Cnt.Text = "0 images"
        Me.Label_Cnt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button_Edit
        '
        Me.Button_Edit.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Edit.Image = My.Resources.Resources.Loupe
        Me.Button_Edit.Location = New System.Drawing.Point(463, 303)
        Me.Button_Edit.Name = "Button_Edit"
        Me.Button_Edit.Size = New System.Drawing.Size(45, 30)
        Me.Button_Edit.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.Button_Edit, "Modifier informations de l'image")
        Me.Button_Edit.UseVisualStyleBackColor = True
        '
        'Button_SetDate
        '
        Me.Button_SetDate.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_SetDate.Image = My.Resources.Resources.Work
        Me.Button_SetDate.Location = New System.Drawing.Point(349, 303)
        Me.Button_SetDate.Name = "Button_SetDate"
        Me.Button_SetDate.Size = New System.Drawing.Size(45, 30)
        Me.Button_SetDate.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.Button_SetDate, "Mise à jour des informations en lot")
        Me.Button_SetDate.UseVisualStyleBackColor = True
        '
        'Button_Dwn
        '
        Me.Button_Dwn.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Dwn.Image = My.Resources.Resources.Dwn
        Me.Button_Dwn.Location = New System.Drawing.Point(288, 303)
        Me.Button_Dwn.Name = "Button_Dwn"
        Me.Button_Dwn.Size = New System.Drawing.Size(45, 30)
        Me.Button_Dwn.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.Button_Dwn, "Déplacer la sélection ver le bas")
        Me.Button_Dwn.UseVisualStyleBackColor = True
        '
        'Button_Up
        '
        Me.Button_Up.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Up.Image = My.Resources.Resources.Up
        Me.Button_Up.Location = New System.Drawing.Point(237, 303)
        Me.Button_Up.Name = "Button_Up"
        Me.Button_Up.Size = New System.Drawing.Size(45, 30)
        Me.Button_Up.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Button_Up, "Déplacer la sélection ver le haut")
        Me.Button_Up.UseVisualStyleBackColor = True
        '
        'Button_RAZ
        '
        Me.Button_RAZ.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_RAZ.Image = My.Resources.Resources.SuppAll
        Me.Button_RAZ.Location = New System.Drawing.Point(177, 303)
        Me.Button_RAZ.Name = "Button_RAZ"
        Me.Button_RAZ.Size = New System.Drawing.Size(45, 30)
        Me.Button_RAZ.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Button_RAZ, "Supprimer tous")
        Me.Button_RAZ.UseVisualStyleBackColor = True
        '
        'Button_Remove
        '
        Me.Button_Remove.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Remove.Image = My.Resources.Resources.Supp
        Me.Button_Remove.Location = New System.Drawing.Point(126, 303)
        Me.Button_Remove.Name = "Button_Remove"
        Me.Button_Remove.Size = New System.Drawing.Size(45, 30)
        Me.Button_Remove.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Button_Remove, "Supprimer les sélections")
        Me.Button_Remove.UseVisualStyleBackColor = True
        '
        'Button_LoadImage
        '
        Me.Button_LoadImage.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_LoadImage.Image = My.Resources.Resources.OpenImg
        Me.Button_LoadImage.Location = New System.Drawing.Point(14, 303)
        Me.Button_LoadImage.Name = "Button_LoadImage"
        Me.Button_LoadImage.Size = New System.Drawing.Size(45, 30)
        Me.Button_LoadImage.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Button_LoadImage, "Importer les images du répertoire source")
        Me.Button_LoadImage.UseVisualStyleBackColor = True
        '
        'Button_Run
        '
        Me.Button_Run.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Run.Image = My.Resources.Resources.Run
        Me.Button_Run.Location = New System.Drawing.Point(655, 303)
        Me.Button_Run.Name = "Button_Run"
        Me.Button_Run.Size = New System.Drawing.Size(94, 30)
        Me.Button_Run.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.Button_Run, "Générer")
        Me.Button_Run.UseVisualStyleBackColor = True
        '
        'Button_Layout
        '
        Me.Button_Layout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Layout.Image = My.Resources.Resources.Livre
        Me.Button_Layout.Location = New System.Drawing.Point(626, 551)
        Me.Button_Layout.Name = "Button_Layout"
        Me.Button_Layout.Size = New System.Drawing.Size(45, 30)
        Me.Button_Layout.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Button_Layout, "Éditer la Mise en page")
        Me.Button_Layout.UseVisualStyleBackColor = True
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.Image = CType(resources.GetObject("Button_Exit.Image"), System.Drawing.Image)
        Me.Button_Exit.Location = New System.Drawing.Point(729, 551)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(45, 30)
        Me.Button_Exit.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.Button_Exit, "Quitter et enregistrer les paramètres")
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_Help
        '
        Me.Button_Help.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Help.Image = My.Resources.Resources.Help
        Me.Button_Help.Location = New System.Drawing.Point(717, 5)
        Me.Button_Help.Name = "Button_Help"
        Me.Button_Help.Size = New System.Drawing.Size(25, 25)
        Me.Button_Help.TabIndex = 51
        Me.Button_Help.UseVisualStyleBackColor = True
        '
        'Button_About
        '
        Me.Button_About.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_About.Image = My.Resources.Resources.Int
        Me.Button_About.Location = New System.Drawing.Point(748, 5)
        Me.Button_About.Name = "Button_About"
        Me.Button_About.Size = New System.Drawing.Size(25, 25)
        Me.Button_About.TabIndex = 52
        Me.Button_About.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(791, 586)
        Me.Controls.Add(Me.Button_Layout)
        Me.Controls.Add(Me.Button_Help)
        Me.Controls.Add(Me.Button_About)
        Me.Controls.Add(Me.GroupBox_Images)
        Me.Controls.Add(Me.Button_BrowseDest)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label_RepDest)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.TextBox_RepDest)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox_Galerie.ResumeLayout(False)
        Me.GroupBox_Galerie.PerformLayout()
        Me.GroupBox_Dimensions.ResumeLayout(False)
        Me.GroupBox_Dimensions.PerformLayout()
        Me.GroupBox_Images.ResumeLayout(False)
        Me.GroupBox_Images.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
