<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetInfosImage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetInfosImage))
        Me.Label_SetTitle = New System.Windows.Forms.Label
        Me.TextBox_Titre = New System.Windows.Forms.TextBox
        Me.TextBox_Desc = New System.Windows.Forms.TextBox
        Me.Label_SetDescription = New System.Windows.Forms.Label
        Me.TextBox_Date = New System.Windows.Forms.TextBox
        Me.Label_SetDate = New System.Windows.Forms.Label
        Me.Label_Name = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button_ImportFileDate = New System.Windows.Forms.Button
        Me.Button_Set = New System.Windows.Forms.Button
        Me.TextBox_ImageIndex = New System.Windows.Forms.TextBox
        Me.Label_Path = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Next = New System.Windows.Forms.Button
        Me.Button_Previous = New System.Windows.Forms.Button
        Me.Button_Exit = New System.Windows.Forms.Button
        Me.PictureBox_Photo = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label_Date = New System.Windows.Forms.Label
        Me.Label_ImgDate = New System.Windows.Forms.Label
        Me.Label_ImgSize = New System.Windows.Forms.Label
        Me.Label_ImgPath = New System.Windows.Forms.Label
        Me.Label_ImgName = New System.Windows.Forms.Label
        Me.Label_Size = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox_Photo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_SetTitle
        '
        Me.Label_SetTitle.AutoSize = True
        Me.Label_SetTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SetTitle.Location = New System.Drawing.Point(11, 24)
        Me.Label_SetTitle.Name = "Label_SetTitle"
        Me.Label_SetTitle.Size = New System.Drawing.Size(37, 13)
        Me.Label_SetTitle.TabIndex = 1
        Me.Label_SetTitle.Text = "Titre:"
        '
        'TextBox_Titre
        '
        Me.TextBox_Titre.Location = New System.Drawing.Point(92, 19)
        Me.TextBox_Titre.Name = "TextBox_Titre"
        Me.TextBox_Titre.Size = New System.Drawing.Size(400, 20)
        Me.TextBox_Titre.TabIndex = 0
        '
        'TextBox_Desc
        '
        Me.TextBox_Desc.Location = New System.Drawing.Point(92, 45)
        Me.TextBox_Desc.Name = "TextBox_Desc"
        Me.TextBox_Desc.Size = New System.Drawing.Size(400, 20)
        Me.TextBox_Desc.TabIndex = 1
        '
        'Label_SetDescription
        '
        Me.Label_SetDescription.AutoSize = True
        Me.Label_SetDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SetDescription.Location = New System.Drawing.Point(11, 50)
        Me.Label_SetDescription.Name = "Label_SetDescription"
        Me.Label_SetDescription.Size = New System.Drawing.Size(75, 13)
        Me.Label_SetDescription.TabIndex = 3
        Me.Label_SetDescription.Text = "Description:"
        '
        'TextBox_Date
        '
        Me.TextBox_Date.Location = New System.Drawing.Point(92, 72)
        Me.TextBox_Date.Name = "TextBox_Date"
        Me.TextBox_Date.Size = New System.Drawing.Size(199, 20)
        Me.TextBox_Date.TabIndex = 2
        '
        'Label_SetDate
        '
        Me.Label_SetDate.AutoSize = True
        Me.Label_SetDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SetDate.Location = New System.Drawing.Point(11, 74)
        Me.Label_SetDate.Name = "Label_SetDate"
        Me.Label_SetDate.Size = New System.Drawing.Size(38, 13)
        Me.Label_SetDate.TabIndex = 5
        Me.Label_SetDate.Text = "Date:"
        '
        'Label_Name
        '
        Me.Label_Name.AutoSize = True
        Me.Label_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Name.Location = New System.Drawing.Point(105, 16)
        Me.Label_Name.Name = "Label_Name"
        Me.Label_Name.Size = New System.Drawing.Size(32, 13)
        Me.Label_Name.TabIndex = 9
        Me.Label_Name.Text = "Nom"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Button_ImportFileDate)
        Me.GroupBox1.Controls.Add(Me.Button_Set)
        Me.GroupBox1.Controls.Add(Me.Label_SetTitle)
        Me.GroupBox1.Controls.Add(Me.TextBox_Titre)
        Me.GroupBox1.Controls.Add(Me.Label_SetDescription)
        Me.GroupBox1.Controls.Add(Me.TextBox_Date)
        Me.GroupBox1.Controls.Add(Me.TextBox_Desc)
        Me.GroupBox1.Controls.Add(Me.Label_SetDate)
        Me.GroupBox1.Location = New System.Drawing.Point(226, 94)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(507, 108)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'Button_ImportFileDate
        '
        Me.Button_ImportFileDate.Image = My.Resources.Resources.Calendrier
        Me.Button_ImportFileDate.Location = New System.Drawing.Point(297, 68)
        Me.Button_ImportFileDate.Name = "Button_ImportFileDate"
        Me.Button_ImportFileDate.Size = New System.Drawing.Size(32, 27)
        Me.Button_ImportFileDate.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Button_ImportFileDate, "Importer la date du fichier")
        Me.Button_ImportFileDate.UseVisualStyleBackColor = True
        '
        'Button_Set
        '
        Me.Button_Set.Image = My.Resources.Resources.Ok
        Me.Button_Set.Location = New System.Drawing.Point(406, 68)
        Me.Button_Set.Name = "Button_Set"
        Me.Button_Set.Size = New System.Drawing.Size(86, 30)
        Me.Button_Set.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Button_Set, "Appliquer les modifications")
        Me.Button_Set.UseVisualStyleBackColor = True
        '
        'TextBox_ImageIndex
        '
        Me.TextBox_ImageIndex.Location = New System.Drawing.Point(421, 178)
        Me.TextBox_ImageIndex.Name = "TextBox_ImageIndex"
        Me.TextBox_ImageIndex.Size = New System.Drawing.Size(61, 20)
        Me.TextBox_ImageIndex.TabIndex = 16
        Me.TextBox_ImageIndex.Visible = False
        '
        'Label_Path
        '
        Me.Label_Path.AutoSize = True
        Me.Label_Path.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Path.Location = New System.Drawing.Point(105, 39)
        Me.Label_Path.Name = "Label_Path"
        Me.Label_Path.Size = New System.Drawing.Size(48, 13)
        Me.Label_Path.TabIndex = 11
        Me.Label_Path.Text = "Chemin"
        '
        'Button_Next
        '
        Me.Button_Next.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Next.Image = My.Resources.Resources.FlecheDroite
        Me.Button_Next.Location = New System.Drawing.Point(599, 208)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(50, 30)
        Me.Button_Next.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Button_Next, "Sélectionner l'image suivante")
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'Button_Previous
        '
        Me.Button_Previous.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Previous.Image = My.Resources.Resources.FlecheGauche
        Me.Button_Previous.Location = New System.Drawing.Point(543, 208)
        Me.Button_Previous.Name = "Button_Previous"
        Me.Button_Previous.Size = New System.Drawing.Size(50, 30)
        Me.Button_Previous.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Button_Previous, "Sélectionner l'image précédente")
        Me.Button_Previous.UseVisualStyleBackColor = True
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.Image = My.Resources.Resources.Sortir
        Me.Button_Exit.Location = New System.Drawing.Point(668, 208)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(50, 30)
        Me.Button_Exit.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.Button_Exit, "Sortir")
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'PictureBox_Photo
        '
        Me.PictureBox_Photo.BackColor = System.Drawing.Color.Black
        Me.PictureBox_Photo.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox_Photo.Name = "PictureBox_Photo"
        Me.PictureBox_Photo.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox_Photo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_Photo.TabIndex = 0
        Me.PictureBox_Photo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox_Photo, "Double clique pour visualiser l'image")
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label_Date)
        Me.GroupBox2.Controls.Add(Me.Label_ImgDate)
        Me.GroupBox2.Controls.Add(Me.Label_ImgSize)
        Me.GroupBox2.Controls.Add(Me.Label_ImgPath)
        Me.GroupBox2.Controls.Add(Me.Label_ImgName)
        Me.GroupBox2.Controls.Add(Me.Label_Size)
        Me.GroupBox2.Controls.Add(Me.Label_Name)
        Me.GroupBox2.Controls.Add(Me.Label_Path)
        Me.GroupBox2.Location = New System.Drawing.Point(224, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(509, 86)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        '
        'Label_Date
        '
        Me.Label_Date.AutoSize = True
        Me.Label_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Date.Location = New System.Drawing.Point(316, 60)
        Me.Label_Date.Name = "Label_Date"
        Me.Label_Date.Size = New System.Drawing.Size(34, 13)
        Me.Label_Date.TabIndex = 17
        Me.Label_Date.Text = "Date"
        '
        'Label_ImgDate
        '
        Me.Label_ImgDate.AutoSize = True
        Me.Label_ImgDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ImgDate.Location = New System.Drawing.Point(273, 60)
        Me.Label_ImgDate.Name = "Label_ImgDate"
        Me.Label_ImgDate.Size = New System.Drawing.Size(38, 13)
        Me.Label_ImgDate.TabIndex = 16
        Me.Label_ImgDate.Text = "Date:"
        '
        'Label_ImgSize
        '
        Me.Label_ImgSize.AutoSize = True
        Me.Label_ImgSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ImgSize.Location = New System.Drawing.Point(13, 60)
        Me.Label_ImgSize.Name = "Label_ImgSize"
        Me.Label_ImgSize.Size = New System.Drawing.Size(75, 13)
        Me.Label_ImgSize.TabIndex = 15
        Me.Label_ImgSize.Text = "Dimensions:"
        '
        'Label_ImgPath
        '
        Me.Label_ImgPath.AutoSize = True
        Me.Label_ImgPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ImgPath.Location = New System.Drawing.Point(13, 39)
        Me.Label_ImgPath.Name = "Label_ImgPath"
        Me.Label_ImgPath.Size = New System.Drawing.Size(86, 13)
        Me.Label_ImgPath.TabIndex = 14
        Me.Label_ImgPath.Text = "Emplacement:"
        '
        'Label_ImgName
        '
        Me.Label_ImgName.AutoSize = True
        Me.Label_ImgName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ImgName.Location = New System.Drawing.Point(13, 16)
        Me.Label_ImgName.Name = "Label_ImgName"
        Me.Label_ImgName.Size = New System.Drawing.Size(36, 13)
        Me.Label_ImgName.TabIndex = 13
        Me.Label_ImgName.Text = "Nom:"
        '
        'Label_Size
        '
        Me.Label_Size.AutoSize = True
        Me.Label_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Size.Location = New System.Drawing.Point(105, 60)
        Me.Label_Size.Name = "Label_Size"
        Me.Label_Size.Size = New System.Drawing.Size(65, 13)
        Me.Label_Size.TabIndex = 12
        Me.Label_Size.Text = "Dimension"
        '
        'frmPicture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 241)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button_Next)
        Me.Controls.Add(Me.Button_Previous)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.TextBox_ImageIndex)
        Me.Controls.Add(Me.PictureBox_Photo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPicture"
        Me.Text = "Image Description"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox_Photo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox_Photo As System.Windows.Forms.PictureBox
    Friend WithEvents Label_SetTitle As System.Windows.Forms.Label
    Friend WithEvents TextBox_Titre As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Desc As System.Windows.Forms.TextBox
    Friend WithEvents Label_SetDescription As System.Windows.Forms.Label
    Friend WithEvents TextBox_Date As System.Windows.Forms.TextBox
    Friend WithEvents Label_SetDate As System.Windows.Forms.Label
    Friend WithEvents Label_Name As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Set As System.Windows.Forms.Button
    Friend WithEvents TextBox_ImageIndex As System.Windows.Forms.TextBox
    Friend WithEvents Button_ImportFileDate As System.Windows.Forms.Button
    Friend WithEvents Label_Path As System.Windows.Forms.Label
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button_Next As System.Windows.Forms.Button
    Friend WithEvents Button_Previous As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Date As System.Windows.Forms.Label
    Friend WithEvents Label_ImgDate As System.Windows.Forms.Label
    Friend WithEvents Label_ImgSize As System.Windows.Forms.Label
    Friend WithEvents Label_ImgPath As System.Windows.Forms.Label
    Friend WithEvents Label_ImgName As System.Windows.Forms.Label
    Friend WithEvents Label_Size As System.Windows.Forms.Label
End Class
