<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectImages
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectImages))
        Me.ListView_Image = New System.Windows.Forms.ListView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Button_View = New System.Windows.Forms.Button()
        Me.Button_Stop = New System.Windows.Forms.Button()
        Me.Button_SelectAll = New System.Windows.Forms.Button()
        Me.Button_AddImages = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'ListView_Image
        '
        Me.ListView_Image.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView_Image.CheckBoxes = True
        Me.ListView_Image.Location = New System.Drawing.Point(12, 12)
        Me.ListView_Image.MultiSelect = False
        Me.ListView_Image.Name = "ListView_Image"
        Me.ListView_Image.Size = New System.Drawing.Size(659, 374)
        Me.ListView_Image.TabIndex = 2
        Me.ListView_Image.UseCompatibleStateImageBehavior = False
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.Image = My.Resources.Resources.Sortir
        Me.Button_Exit.Location = New System.Drawing.Point(621, 394)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(50, 30)
        Me.Button_Exit.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.Button_Exit, "Sortir")
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_View
        '
        Me.Button_View.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_View.Enabled = False
        Me.Button_View.Image = My.Resources.Resources.Lunette
        Me.Button_View.Location = New System.Drawing.Point(475, 394)
        Me.Button_View.Name = "Button_View"
        Me.Button_View.Size = New System.Drawing.Size(38, 30)
        Me.Button_View.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Button_View, "Visualiser l'image sélectionnée")
        Me.Button_View.UseVisualStyleBackColor = True
        '
        'Button_Stop
        '
        Me.Button_Stop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Stop.Image = My.Resources.Resources.Stop1
        Me.Button_Stop.Location = New System.Drawing.Point(424, 400)
        Me.Button_Stop.Name = "Button_Stop"
        Me.Button_Stop.Size = New System.Drawing.Size(25, 25)
        Me.Button_Stop.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Button_Stop, "Arrêter le processus")
        Me.Button_Stop.UseVisualStyleBackColor = True
        '
        'Button_SelectAll
        '
        Me.Button_SelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_SelectAll.Image = My.Resources.Resources.Oui
        Me.Button_SelectAll.Location = New System.Drawing.Point(12, 392)
        Me.Button_SelectAll.Name = "Button_SelectAll"
        Me.Button_SelectAll.Size = New System.Drawing.Size(20, 20)
        Me.Button_SelectAll.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Button_SelectAll, "Sélectionner tout")
        Me.Button_SelectAll.UseVisualStyleBackColor = True
        Me.Button_SelectAll.Visible = False
        '
        'Button_AddImages
        '
        Me.Button_AddImages.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_AddImages.Enabled = False
        Me.Button_AddImages.Image = My.Resources.Resources.Ok
        Me.Button_AddImages.Location = New System.Drawing.Point(535, 394)
        Me.Button_AddImages.Name = "Button_AddImages"
        Me.Button_AddImages.Size = New System.Drawing.Size(65, 30)
        Me.Button_AddImages.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button_AddImages, "Importer les images sélectionnées")
        Me.Button_AddImages.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(75, 75)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 414)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(406, 10)
        Me.ProgressBar1.TabIndex = 21
        Me.ProgressBar1.Visible = False
        '
        'frmSelectImages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(683, 431)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Button_View)
        Me.Controls.Add(Me.Button_Stop)
        Me.Controls.Add(Me.Button_SelectAll)
        Me.Controls.Add(Me.Button_AddImages)
        Me.Controls.Add(Me.ListView_Image)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSelectImages"
        Me.Text = "Sélection d'images"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListView_Image As System.Windows.Forms.ListView
    Friend WithEvents Button_AddImages As System.Windows.Forms.Button
    Friend WithEvents Button_SelectAll As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button_Stop As System.Windows.Forms.Button
    Friend WithEvents Button_View As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
End Class
