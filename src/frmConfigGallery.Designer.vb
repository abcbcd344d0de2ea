<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigGallery
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox_Galerie As System.Windows.Forms.GroupBox

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigGallery))
        Me.GroupBox_Galerie = New System.Windows.Forms.GroupBox
        Me.CheckBox_ImportExif = New System.Windows.Forms.CheckBox
        Me.CheckBox_ImportDate = New System.Windows.Forms.CheckBox
        Me.CheckBox_AddSources = New System.Windows.Forms.CheckBox
        Me.CheckBox_AddFullSize = New System.Windows.Forms.CheckBox
        Me.GroupBox_Dimensions = New System.Windows.Forms.GroupBox
        Me.ComboBox_Size = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label_L1 = New System.Windows.Forms.Label
        Me.RadioButton_GetWidth = New System.Windows.Forms.RadioButton
        Me.RadioButton_GetHeight = New System.Windows.Forms.RadioButton
        Me.TextBox_ImageSizeWidth = New System.Windows.Forms.TextBox
        Me.CheckBox_DetectPictureSize = New System.Windows.Forms.CheckBox
        Me.TextBox_ImageSizeHeight = New System.Windows.Forms.TextBox
        Me.Label_H1 = New System.Windows.Forms.Label
        Me.Label_Image = New System.Windows.Forms.Label
        Me.GroupBox_FullSize = New System.Windows.Forms.GroupBox
        Me.RadioButton_UseImgGallery = New System.Windows.Forms.RadioButton
        Me.GroupBox_FullSizeDim = New System.Windows.Forms.GroupBox
        Me.RadioButton_GetHeightFS = New System.Windows.Forms.RadioButton
        Me.Label_ImageFS = New System.Windows.Forms.Label
        Me.Label_H1FS = New System.Windows.Forms.Label
        Me.ComboBox_SizeFS = New System.Windows.Forms.ComboBox
        Me.TextBox_ImageSizeHeightFS = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox_ImageSizeWidthFS = New System.Windows.Forms.TextBox
        Me.Label_L1FS = New System.Windows.Forms.Label
        Me.RadioButton_GetWidthFS = New System.Windows.Forms.RadioButton
        Me.RadioButton_UseImgSrc = New System.Windows.Forms.RadioButton
        Me.RadioButton_SetFullSize = New System.Windows.Forms.RadioButton
        Me.Button_Exit = New System.Windows.Forms.Button
        Me.Button_Help = New System.Windows.Forms.Button
        Me.GroupBox_Galerie.SuspendLayout()
        Me.GroupBox_Dimensions.SuspendLayout()
        Me.GroupBox_FullSize.SuspendLayout()
        Me.GroupBox_FullSizeDim.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_Galerie
        '
        Me.GroupBox_Galerie.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_Galerie.Controls.Add(Me.CheckBox_ImportExif)
        Me.GroupBox_Galerie.Controls.Add(Me.CheckBox_ImportDate)
        Me.GroupBox_Galerie.Controls.Add(Me.CheckBox_AddSources)
        Me.GroupBox_Galerie.Controls.Add(Me.CheckBox_AddFullSize)
        Me.GroupBox_Galerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_Galerie.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox_Galerie.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox_Galerie.Name = "GroupBox_Galerie"
        Me.GroupBox_Galerie.Size = New System.Drawing.Size(472, 101)
        Me.GroupBox_Galerie.TabIndex = 0
        Me.GroupBox_Galerie.TabStop = False
        Me.GroupBox_Galerie.Text = "Galerie"
        '
        'CheckBox_ImportExif
        '
        Me.CheckBox_ImportExif.AutoSize = True
        Me.CheckBox_ImportExif.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_ImportExif.Location = New System.Drawing.Point(13, 38)
        Me.CheckBox_ImportExif.Name = "CheckBox_ImportExif"
        Me.CheckBox_ImportExif.Size = New System.Drawing.Size(332, 17)
        Me.CheckBox_ImportExif.TabIndex = 2
        Me.CheckBox_ImportExif.Text = "Importer les metadata tags (EXIF) des fichiers sources"
        Me.CheckBox_ImportExif.UseVisualStyleBackColor = True
        '
        'CheckBox_ImportDate
        '
        Me.CheckBox_ImportDate.AutoSize = True
        Me.CheckBox_ImportDate.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_ImportDate.Location = New System.Drawing.Point(13, 19)
        Me.CheckBox_ImportDate.Name = "CheckBox_ImportDate"
        Me.CheckBox_ImportDate.Size = New System.Drawing.Size(232, 17)
        Me.CheckBox_ImportDate.TabIndex = 1
        Me.CheckBox_ImportDate.Text = "Importer la date des fichiers sources"
        Me.CheckBox_ImportDate.UseVisualStyleBackColor = True
        '
        'CheckBox_AddSources
        '
        Me.CheckBox_AddSources.AutoSize = True
        Me.CheckBox_AddSources.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_AddSources.Location = New System.Drawing.Point(13, 58)
        Me.CheckBox_AddSources.Name = "CheckBox_AddSources"
        Me.CheckBox_AddSources.Size = New System.Drawing.Size(395, 17)
        Me.CheckBox_AddSources.TabIndex = 3
        Me.CheckBox_AddSources.Text = "Ajouter les fichiers nécessaires à la visualisation, si non présents"
        Me.CheckBox_AddSources.UseVisualStyleBackColor = True
        '
        'CheckBox_AddFullSize
        '
        Me.CheckBox_AddFullSize.AutoSize = True
        Me.CheckBox_AddFullSize.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_AddFullSize.Location = New System.Drawing.Point(13, 78)
        Me.CheckBox_AddFullSize.Name = "CheckBox_AddFullSize"
        Me.CheckBox_AddFullSize.Size = New System.Drawing.Size(349, 17)
        Me.CheckBox_AddFullSize.TabIndex = 4
        Me.CheckBox_AddFullSize.Text = "Activer l'ajout d'un lien vers une images plaine résolution"
        Me.CheckBox_AddFullSize.UseVisualStyleBackColor = True
        '
        'GroupBox_Dimensions
        '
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
        Me.GroupBox_Dimensions.Location = New System.Drawing.Point(12, 119)
        Me.GroupBox_Dimensions.Name = "GroupBox_Dimensions"
        Me.GroupBox_Dimensions.Size = New System.Drawing.Size(472, 94)
        Me.GroupBox_Dimensions.TabIndex = 5
        Me.GroupBox_Dimensions.TabStop = False
        Me.GroupBox_Dimensions.Text = "Dimensions images"
        '
        'ComboBox_Size
        '
        Me.ComboBox_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Size.FormattingEnabled = True
        Me.ComboBox_Size.Items.AddRange(New Object() {"640 X 480", "800 X 600", "1024 X 768", "Manuelle"})
        Me.ComboBox_Size.Location = New System.Drawing.Point(82, 20)
        Me.ComboBox_Size.Name = "ComboBox_Size"
        Me.ComboBox_Size.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox_Size.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(352, 24)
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
        Me.Label_L1.Location = New System.Drawing.Point(264, 24)
        Me.Label_L1.Name = "Label_L1"
        Me.Label_L1.Size = New System.Drawing.Size(18, 13)
        Me.Label_L1.TabIndex = 27
        Me.Label_L1.Text = "L:"
        '
        'RadioButton_GetWidth
        '
        Me.RadioButton_GetWidth.AutoSize = True
        Me.RadioButton_GetWidth.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_GetWidth.Location = New System.Drawing.Point(13, 47)
        Me.RadioButton_GetWidth.Name = "RadioButton_GetWidth"
        Me.RadioButton_GetWidth.Size = New System.Drawing.Size(132, 17)
        Me.RadioButton_GetWidth.TabIndex = 9
        Me.RadioButton_GetWidth.Text = "Spécifier la largeur"
        Me.RadioButton_GetWidth.UseVisualStyleBackColor = True
        '
        'RadioButton_GetHeight
        '
        Me.RadioButton_GetHeight.AutoSize = True
        Me.RadioButton_GetHeight.Checked = True
        Me.RadioButton_GetHeight.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_GetHeight.Location = New System.Drawing.Point(153, 46)
        Me.RadioButton_GetHeight.Name = "RadioButton_GetHeight"
        Me.RadioButton_GetHeight.Size = New System.Drawing.Size(136, 17)
        Me.RadioButton_GetHeight.TabIndex = 10
        Me.RadioButton_GetHeight.TabStop = True
        Me.RadioButton_GetHeight.Text = "Spécifier la hauteur"
        Me.RadioButton_GetHeight.UseVisualStyleBackColor = True
        '
        'TextBox_ImageSizeWidth
        '
        Me.TextBox_ImageSizeWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ImageSizeWidth.Location = New System.Drawing.Point(288, 21)
        Me.TextBox_ImageSizeWidth.Name = "TextBox_ImageSizeWidth"
        Me.TextBox_ImageSizeWidth.Size = New System.Drawing.Size(47, 20)
        Me.TextBox_ImageSizeWidth.TabIndex = 7
        '
        'CheckBox_DetectPictureSize
        '
        Me.CheckBox_DetectPictureSize.AutoSize = True
        Me.CheckBox_DetectPictureSize.ForeColor = System.Drawing.Color.Black
        Me.CheckBox_DetectPictureSize.Location = New System.Drawing.Point(13, 68)
        Me.CheckBox_DetectPictureSize.Name = "CheckBox_DetectPictureSize"
        Me.CheckBox_DetectPictureSize.Size = New System.Drawing.Size(246, 17)
        Me.CheckBox_DetectPictureSize.TabIndex = 11
        Me.CheckBox_DetectPictureSize.Text = "Ajuster la hauteur des images verticale"
        Me.CheckBox_DetectPictureSize.UseVisualStyleBackColor = True
        '
        'TextBox_ImageSizeHeight
        '
        Me.TextBox_ImageSizeHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ImageSizeHeight.Location = New System.Drawing.Point(405, 21)
        Me.TextBox_ImageSizeHeight.Name = "TextBox_ImageSizeHeight"
        Me.TextBox_ImageSizeHeight.Size = New System.Drawing.Size(47, 20)
        Me.TextBox_ImageSizeHeight.TabIndex = 8
        '
        'Label_H1
        '
        Me.Label_H1.AutoSize = True
        Me.Label_H1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_H1.ForeColor = System.Drawing.Color.Black
        Me.Label_H1.Location = New System.Drawing.Point(380, 24)
        Me.Label_H1.Name = "Label_H1"
        Me.Label_H1.Size = New System.Drawing.Size(20, 13)
        Me.Label_H1.TabIndex = 10
        Me.Label_H1.Text = "H:"
        '
        'Label_Image
        '
        Me.Label_Image.AutoSize = True
        Me.Label_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Image.ForeColor = System.Drawing.Color.Black
        Me.Label_Image.Location = New System.Drawing.Point(19, 24)
        Me.Label_Image.Name = "Label_Image"
        Me.Label_Image.Size = New System.Drawing.Size(51, 13)
        Me.Label_Image.TabIndex = 4
        Me.Label_Image.Text = "Images:"
        '
        'GroupBox_FullSize
        '
        Me.GroupBox_FullSize.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_FullSize.Controls.Add(Me.RadioButton_UseImgGallery)
        Me.GroupBox_FullSize.Controls.Add(Me.GroupBox_FullSizeDim)
        Me.GroupBox_FullSize.Controls.Add(Me.RadioButton_UseImgSrc)
        Me.GroupBox_FullSize.Controls.Add(Me.RadioButton_SetFullSize)
        Me.GroupBox_FullSize.Enabled = False
        Me.GroupBox_FullSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_FullSize.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox_FullSize.Location = New System.Drawing.Point(12, 219)
        Me.GroupBox_FullSize.Name = "GroupBox_FullSize"
        Me.GroupBox_FullSize.Size = New System.Drawing.Size(472, 163)
        Me.GroupBox_FullSize.TabIndex = 54
        Me.GroupBox_FullSize.TabStop = False
        Me.GroupBox_FullSize.Text = "Image plaine résolution"
        '
        'RadioButton_UseImgGallery
        '
        Me.RadioButton_UseImgGallery.AutoSize = True
        Me.RadioButton_UseImgGallery.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_UseImgGallery.Location = New System.Drawing.Point(13, 39)
        Me.RadioButton_UseImgGallery.Name = "RadioButton_UseImgGallery"
        Me.RadioButton_UseImgGallery.Size = New System.Drawing.Size(372, 17)
        Me.RadioButton_UseImgGallery.TabIndex = 13
        Me.RadioButton_UseImgGallery.Text = "Utiliser les image de la galerie comme image pleine résolution"
        Me.RadioButton_UseImgGallery.UseVisualStyleBackColor = True
        '
        'GroupBox_FullSizeDim
        '
        Me.GroupBox_FullSizeDim.Controls.Add(Me.RadioButton_GetHeightFS)
        Me.GroupBox_FullSizeDim.Controls.Add(Me.Label_ImageFS)
        Me.GroupBox_FullSizeDim.Controls.Add(Me.Label_H1FS)
        Me.GroupBox_FullSizeDim.Controls.Add(Me.ComboBox_SizeFS)
        Me.GroupBox_FullSizeDim.Controls.Add(Me.TextBox_ImageSizeHeightFS)
        Me.GroupBox_FullSizeDim.Controls.Add(Me.Label2)
        Me.GroupBox_FullSizeDim.Controls.Add(Me.TextBox_ImageSizeWidthFS)
        Me.GroupBox_FullSizeDim.Controls.Add(Me.Label_L1FS)
        Me.GroupBox_FullSizeDim.Controls.Add(Me.RadioButton_GetWidthFS)
        Me.GroupBox_FullSizeDim.Location = New System.Drawing.Point(7, 83)
        Me.GroupBox_FullSizeDim.Name = "GroupBox_FullSizeDim"
        Me.GroupBox_FullSizeDim.Size = New System.Drawing.Size(459, 74)
        Me.GroupBox_FullSizeDim.TabIndex = 15
        Me.GroupBox_FullSizeDim.TabStop = False
        '
        'RadioButton_GetHeightFS
        '
        Me.RadioButton_GetHeightFS.AutoSize = True
        Me.RadioButton_GetHeightFS.Checked = True
        Me.RadioButton_GetHeightFS.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_GetHeightFS.Location = New System.Drawing.Point(147, 43)
        Me.RadioButton_GetHeightFS.Name = "RadioButton_GetHeightFS"
        Me.RadioButton_GetHeightFS.Size = New System.Drawing.Size(136, 17)
        Me.RadioButton_GetHeightFS.TabIndex = 20
        Me.RadioButton_GetHeightFS.TabStop = True
        Me.RadioButton_GetHeightFS.Text = "Spécifier la hauteur"
        Me.RadioButton_GetHeightFS.UseVisualStyleBackColor = True
        '
        'Label_ImageFS
        '
        Me.Label_ImageFS.AutoSize = True
        Me.Label_ImageFS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ImageFS.ForeColor = System.Drawing.Color.Black
        Me.Label_ImageFS.Location = New System.Drawing.Point(13, 20)
        Me.Label_ImageFS.Name = "Label_ImageFS"
        Me.Label_ImageFS.Size = New System.Drawing.Size(51, 13)
        Me.Label_ImageFS.TabIndex = 4
        Me.Label_ImageFS.Text = "Images:"
        '
        'Label_H1FS
        '
        Me.Label_H1FS.AutoSize = True
        Me.Label_H1FS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_H1FS.ForeColor = System.Drawing.Color.Black
        Me.Label_H1FS.Location = New System.Drawing.Point(374, 20)
        Me.Label_H1FS.Name = "Label_H1FS"
        Me.Label_H1FS.Size = New System.Drawing.Size(20, 13)
        Me.Label_H1FS.TabIndex = 10
        Me.Label_H1FS.Text = "H:"
        '
        'ComboBox_SizeFS
        '
        Me.ComboBox_SizeFS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_SizeFS.FormattingEnabled = True
        Me.ComboBox_SizeFS.Items.AddRange(New Object() {"640 X 480", "800 X 600", "1024 X 768", "Manuelle"})
        Me.ComboBox_SizeFS.Location = New System.Drawing.Point(76, 16)
        Me.ComboBox_SizeFS.Name = "ComboBox_SizeFS"
        Me.ComboBox_SizeFS.Size = New System.Drawing.Size(135, 21)
        Me.ComboBox_SizeFS.TabIndex = 16
        '
        'TextBox_ImageSizeHeightFS
        '
        Me.TextBox_ImageSizeHeightFS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ImageSizeHeightFS.Location = New System.Drawing.Point(399, 17)
        Me.TextBox_ImageSizeHeightFS.Name = "TextBox_ImageSizeHeightFS"
        Me.TextBox_ImageSizeHeightFS.Size = New System.Drawing.Size(47, 20)
        Me.TextBox_ImageSizeHeightFS.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(346, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "X"
        '
        'TextBox_ImageSizeWidthFS
        '
        Me.TextBox_ImageSizeWidthFS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ImageSizeWidthFS.Location = New System.Drawing.Point(282, 17)
        Me.TextBox_ImageSizeWidthFS.Name = "TextBox_ImageSizeWidthFS"
        Me.TextBox_ImageSizeWidthFS.Size = New System.Drawing.Size(47, 20)
        Me.TextBox_ImageSizeWidthFS.TabIndex = 17
        '
        'Label_L1FS
        '
        Me.Label_L1FS.AutoSize = True
        Me.Label_L1FS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_L1FS.ForeColor = System.Drawing.Color.Black
        Me.Label_L1FS.Location = New System.Drawing.Point(258, 20)
        Me.Label_L1FS.Name = "Label_L1FS"
        Me.Label_L1FS.Size = New System.Drawing.Size(18, 13)
        Me.Label_L1FS.TabIndex = 27
        Me.Label_L1FS.Text = "L:"
        '
        'RadioButton_GetWidthFS
        '
        Me.RadioButton_GetWidthFS.AutoSize = True
        Me.RadioButton_GetWidthFS.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_GetWidthFS.Location = New System.Drawing.Point(7, 43)
        Me.RadioButton_GetWidthFS.Name = "RadioButton_GetWidthFS"
        Me.RadioButton_GetWidthFS.Size = New System.Drawing.Size(132, 17)
        Me.RadioButton_GetWidthFS.TabIndex = 19
        Me.RadioButton_GetWidthFS.Text = "Spécifier la largeur"
        Me.RadioButton_GetWidthFS.UseVisualStyleBackColor = True
        '
        'RadioButton_UseImgSrc
        '
        Me.RadioButton_UseImgSrc.AutoSize = True
        Me.RadioButton_UseImgSrc.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_UseImgSrc.Location = New System.Drawing.Point(13, 19)
        Me.RadioButton_UseImgSrc.Name = "RadioButton_UseImgSrc"
        Me.RadioButton_UseImgSrc.Size = New System.Drawing.Size(343, 17)
        Me.RadioButton_UseImgSrc.TabIndex = 12
        Me.RadioButton_UseImgSrc.Text = "Copier les images source comme image plaine résolution"
        Me.RadioButton_UseImgSrc.UseVisualStyleBackColor = True
        '
        'RadioButton_SetFullSize
        '
        Me.RadioButton_SetFullSize.AutoSize = True
        Me.RadioButton_SetFullSize.Checked = True
        Me.RadioButton_SetFullSize.ForeColor = System.Drawing.Color.Black
        Me.RadioButton_SetFullSize.Location = New System.Drawing.Point(13, 60)
        Me.RadioButton_SetFullSize.Name = "RadioButton_SetFullSize"
        Me.RadioButton_SetFullSize.Size = New System.Drawing.Size(236, 17)
        Me.RadioButton_SetFullSize.TabIndex = 14
        Me.RadioButton_SetFullSize.TabStop = True
        Me.RadioButton_SetFullSize.Text = "Générer les images plaines résolution"
        Me.RadioButton_SetFullSize.UseVisualStyleBackColor = True
        '
        'Button_Exit
        '
        Me.Button_Exit.Image = CType(resources.GetObject("Button_Exit.Image"), System.Drawing.Image)
        Me.Button_Exit.Location = New System.Drawing.Point(419, 388)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(45, 30)
        Me.Button_Exit.TabIndex = 50
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_Help
        '
        Me.Button_Help.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Help.Image = My.Resources.Resources.Help
        Me.Button_Help.Location = New System.Drawing.Point(19, 391)
        Me.Button_Help.Name = "Button_Help"
        Me.Button_Help.Size = New System.Drawing.Size(25, 25)
        Me.Button_Help.TabIndex = 55
        Me.Button_Help.UseVisualStyleBackColor = True
        '
        'frmConfigGallery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 424)
        Me.Controls.Add(Me.Button_Help)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.GroupBox_FullSize)
        Me.Controls.Add(Me.GroupBox_Galerie)
        Me.Controls.Add(Me.GroupBox_Dimensions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmConfigGallery"
        Me.Text = "Galerie configuration"
        Me.GroupBox_Galerie.ResumeLayout(False)
        Me.GroupBox_Galerie.PerformLayout()
        Me.GroupBox_Dimensions.ResumeLayout(False)
        Me.GroupBox_Dimensions.PerformLayout()
        Me.GroupBox_FullSize.ResumeLayout(False)
        Me.GroupBox_FullSize.PerformLayout()
        Me.GroupBox_FullSizeDim.ResumeLayout(False)
        Me.GroupBox_FullSizeDim.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBox_ImportDate As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_Dimensions As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_Size As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label_L1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton_GetWidth As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_GetHeight As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox_ImageSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_DetectPictureSize As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_ImageSizeHeight As System.Windows.Forms.TextBox
    Friend WithEvents Label_H1 As System.Windows.Forms.Label
    Friend WithEvents Label_Image As System.Windows.Forms.Label
    Friend WithEvents CheckBox_ImportExif As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_FullSize As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox_SizeFS As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label_L1FS As System.Windows.Forms.Label
    Friend WithEvents RadioButton_GetWidthFS As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_GetHeightFS As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox_ImageSizeWidthFS As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_AddFullSize As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_ImageSizeHeightFS As System.Windows.Forms.TextBox
    Friend WithEvents Label_H1FS As System.Windows.Forms.Label
    Friend WithEvents Label_ImageFS As System.Windows.Forms.Label
    Friend WithEvents RadioButton_UseImgSrc As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_SetFullSize As System.Windows.Forms.RadioButton
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents GroupBox_FullSizeDim As System.Windows.Forms.GroupBox
    Public WithEvents CheckBox_AddSources As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton_UseImgGallery As System.Windows.Forms.RadioButton
    Friend WithEvents Button_Help As System.Windows.Forms.Button
End Class
