<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindLocation
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFindLocation))
        Me.TextBox_Adresse = New System.Windows.Forms.TextBox()
        Me.Label_Titre = New System.Windows.Forms.Label()
        Me.TextBox_Location = New System.Windows.Forms.TextBox()
        Me.Button_Set = New System.Windows.Forms.Button()
        Me.Button_Find = New System.Windows.Forms.Button()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.TextBox_Result = New System.Windows.Forms.TextBox()
        Me.Label_Result = New System.Windows.Forms.Label()
        Me.Label_Location = New System.Windows.Forms.Label()
        Me.PictureBox_Map = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label_Find = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button_CheckGoogle = New System.Windows.Forms.Button()
        CType(Me.PictureBox_Map, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox_Adresse
        '
        Me.TextBox_Adresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Adresse.Location = New System.Drawing.Point(6, 76)
        Me.TextBox_Adresse.Name = "TextBox_Adresse"
        Me.TextBox_Adresse.Size = New System.Drawing.Size(328, 23)
        Me.TextBox_Adresse.TabIndex = 0
        '
        'Label_Titre
        '
        Me.Label_Titre.BackColor = System.Drawing.Color.Transparent
        Me.Label_Titre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Titre.ForeColor = System.Drawing.Color.Maroon
        Me.Label_Titre.Location = New System.Drawing.Point(12, 8)
        Me.Label_Titre.Name = "Label_Titre"
        Me.Label_Titre.Size = New System.Drawing.Size(322, 47)
        Me.Label_Titre.TabIndex = 1
        Me.Label_Titre.Text = "Cette fenêtre vous permet de trouver une localisation à partir d'une adresse"
        '
        'TextBox_Location
        '
        Me.TextBox_Location.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Location.Location = New System.Drawing.Point(6, 231)
        Me.TextBox_Location.Multiline = True
        Me.TextBox_Location.Name = "TextBox_Location"
        Me.TextBox_Location.ReadOnly = True
        Me.TextBox_Location.Size = New System.Drawing.Size(214, 21)
        Me.TextBox_Location.TabIndex = 2
        Me.TextBox_Location.TabStop = False
        '
        'Button_Set
        '
        Me.Button_Set.Image = Global.PhotoGalleryGenerator.My.Resources.Resources.Ok
        Me.Button_Set.Location = New System.Drawing.Point(284, 225)
        Me.Button_Set.Name = "Button_Set"
        Me.Button_Set.Size = New System.Drawing.Size(50, 30)
        Me.Button_Set.TabIndex = 3
        Me.Button_Set.UseVisualStyleBackColor = True
        Me.Button_Set.Visible = False
        '
        'Button_Find
        '
        Me.Button_Find.Image = CType(resources.GetObject("Button_Find.Image"), System.Drawing.Image)
        Me.Button_Find.Location = New System.Drawing.Point(340, 72)
        Me.Button_Find.Name = "Button_Find"
        Me.Button_Find.Size = New System.Drawing.Size(68, 30)
        Me.Button_Find.TabIndex = 1
        Me.Button_Find.UseVisualStyleBackColor = True
        '
        'Button_Exit
        '
        Me.Button_Exit.Image = Global.PhotoGalleryGenerator.My.Resources.Resources.Sortir
        Me.Button_Exit.Location = New System.Drawing.Point(351, 225)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(50, 30)
        Me.Button_Exit.TabIndex = 4
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'TextBox_Result
        '
        Me.TextBox_Result.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Result.Location = New System.Drawing.Point(6, 125)
        Me.TextBox_Result.Multiline = True
        Me.TextBox_Result.Name = "TextBox_Result"
        Me.TextBox_Result.ReadOnly = True
        Me.TextBox_Result.Size = New System.Drawing.Size(328, 74)
        Me.TextBox_Result.TabIndex = 26
        Me.TextBox_Result.TabStop = False
        '
        'Label_Result
        '
        Me.Label_Result.AutoSize = True
        Me.Label_Result.BackColor = System.Drawing.Color.Transparent
        Me.Label_Result.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Result.Location = New System.Drawing.Point(14, 105)
        Me.Label_Result.Name = "Label_Result"
        Me.Label_Result.Size = New System.Drawing.Size(192, 17)
        Me.Label_Result.TabIndex = 27
        Me.Label_Result.Text = "Résultat de la recherche:"
        '
        'Label_Location
        '
        Me.Label_Location.AutoSize = True
        Me.Label_Location.BackColor = System.Drawing.Color.Transparent
        Me.Label_Location.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Location.Location = New System.Drawing.Point(14, 211)
        Me.Label_Location.Name = "Label_Location"
        Me.Label_Location.Size = New System.Drawing.Size(101, 17)
        Me.Label_Location.TabIndex = 28
        Me.Label_Location.Text = "Coordonnée:"
        '
        'PictureBox_Map
        '
        Me.PictureBox_Map.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_Map.Image = CType(resources.GetObject("PictureBox_Map.Image"), System.Drawing.Image)
        Me.PictureBox_Map.Location = New System.Drawing.Point(340, 125)
        Me.PictureBox_Map.Name = "PictureBox_Map"
        Me.PictureBox_Map.Size = New System.Drawing.Size(40, 39)
        Me.PictureBox_Map.TabIndex = 29
        Me.PictureBox_Map.TabStop = False
        Me.PictureBox_Map.Visible = False
        '
        'Label_Find
        '
        Me.Label_Find.AutoSize = True
        Me.Label_Find.BackColor = System.Drawing.Color.Transparent
        Me.Label_Find.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Find.Location = New System.Drawing.Point(14, 56)
        Me.Label_Find.Name = "Label_Find"
        Me.Label_Find.Size = New System.Drawing.Size(268, 17)
        Me.Label_Find.TabIndex = 30
        Me.Label_Find.Text = "Indiquer une adresse de recherche:"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(340, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(68, 60)
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        '
        'Button_CheckGoogle
        '
        Me.Button_CheckGoogle.Image = CType(resources.GetObject("Button_CheckGoogle.Image"), System.Drawing.Image)
        Me.Button_CheckGoogle.Location = New System.Drawing.Point(226, 229)
        Me.Button_CheckGoogle.Name = "Button_CheckGoogle"
        Me.Button_CheckGoogle.Size = New System.Drawing.Size(30, 26)
        Me.Button_CheckGoogle.TabIndex = 2
        Me.Button_CheckGoogle.UseVisualStyleBackColor = True
        Me.Button_CheckGoogle.Visible = False
        '
        'frmFindLocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(413, 265)
        Me.Controls.Add(Me.Button_CheckGoogle)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label_Find)
        Me.Controls.Add(Me.PictureBox_Map)
        Me.Controls.Add(Me.Label_Location)
        Me.Controls.Add(Me.Label_Result)
        Me.Controls.Add(Me.TextBox_Result)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.Button_Find)
        Me.Controls.Add(Me.Button_Set)
        Me.Controls.Add(Me.TextBox_Location)
        Me.Controls.Add(Me.Label_Titre)
        Me.Controls.Add(Me.TextBox_Adresse)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFindLocation"
        Me.Text = "Recherche de coordonnée"
        CType(Me.PictureBox_Map, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_Adresse As System.Windows.Forms.TextBox
    Friend WithEvents Label_Titre As System.Windows.Forms.Label
    Friend WithEvents TextBox_Location As System.Windows.Forms.TextBox
    Friend WithEvents Button_Set As System.Windows.Forms.Button
    Friend WithEvents Button_Find As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents TextBox_Result As System.Windows.Forms.TextBox
    Friend WithEvents Label_Result As System.Windows.Forms.Label
    Friend WithEvents Label_Location As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Map As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label_Find As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button_CheckGoogle As System.Windows.Forms.Button
End Class
