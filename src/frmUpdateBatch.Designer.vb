<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdateBatch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdateBatch))
        Me.Label_Year = New System.Windows.Forms.Label
        Me.CheckBox_Force = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Exit = New System.Windows.Forms.Button
        Me.Button_Set = New System.Windows.Forms.Button
        Me.Label_Title = New System.Windows.Forms.Label
        Me.Label_Description = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComboBox_Location = New System.Windows.Forms.ComboBox
        Me.ComboBox_Date = New System.Windows.Forms.ComboBox
        Me.ComboBox_Desc = New System.Windows.Forms.ComboBox
        Me.ComboBox_Titre = New System.Windows.Forms.ComboBox
        Me.Label_Lacation = New System.Windows.Forms.Label
        Me.CheckBox_Selected = New System.Windows.Forms.CheckBox
        Me.Timer_SetTag = New System.Windows.Forms.Timer(Me.components)
        Me.Button_Stop = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.RadioButton_MajImg = New System.Windows.Forms.RadioButton
        Me.RadioButton_MajMeta = New System.Windows.Forms.RadioButton
        Me.Button_Help = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label_Year
        '
        Me.Label_Year.AutoSize = True
        Me.Label_Year.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Year.Location = New System.Drawing.Point(20, 77)
        Me.Label_Year.Name = "Label_Year"
        Me.Label_Year.Size = New System.Drawing.Size(38, 13)
        Me.Label_Year.TabIndex = 16
        Me.Label_Year.Text = "Date:"
        '
        'CheckBox_Force
        '
        Me.CheckBox_Force.AutoSize = True
        Me.CheckBox_Force.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Force.Location = New System.Drawing.Point(20, 159)
        Me.CheckBox_Force.Name = "CheckBox_Force"
        Me.CheckBox_Force.Size = New System.Drawing.Size(193, 17)
        Me.CheckBox_Force.TabIndex = 5
        Me.CheckBox_Force.Text = "Écraser les valeurs non vides"
        Me.ToolTip1.SetToolTip(Me.CheckBox_Force, "Pour exclure un champ, inscrire * comme valeur")
        Me.CheckBox_Force.UseVisualStyleBackColor = True
        '
        'Button_Exit
        '
        Me.Button_Exit.Image = My.Resources.Resources.Sortir
        Me.Button_Exit.Location = New System.Drawing.Point(460, 248)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(50, 30)
        Me.Button_Exit.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.Button_Exit, "Sortir")
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_Set
        '
        Me.Button_Set.Image = My.Resources.Resources.Ok
        Me.Button_Set.Location = New System.Drawing.Point(264, 249)
        Me.Button_Set.Name = "Button_Set"
        Me.Button_Set.Size = New System.Drawing.Size(86, 29)
        Me.Button_Set.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.Button_Set, "Lancer la mise à jour")
        Me.Button_Set.UseVisualStyleBackColor = True
        '
        'Label_Title
        '
        Me.Label_Title.AutoSize = True
        Me.Label_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Title.Location = New System.Drawing.Point(20, 27)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.Size = New System.Drawing.Size(37, 13)
        Me.Label_Title.TabIndex = 6
        Me.Label_Title.Text = "Titre:"
        '
        'Label_Description
        '
        Me.Label_Description.AutoSize = True
        Me.Label_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Description.Location = New System.Drawing.Point(20, 53)
        Me.Label_Description.Name = "Label_Description"
        Me.Label_Description.Size = New System.Drawing.Size(75, 13)
        Me.Label_Description.TabIndex = 7
        Me.Label_Description.Text = "Description:"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.ComboBox_Location)
        Me.GroupBox2.Controls.Add(Me.ComboBox_Date)
        Me.GroupBox2.Controls.Add(Me.ComboBox_Desc)
        Me.GroupBox2.Controls.Add(Me.ComboBox_Titre)
        Me.GroupBox2.Controls.Add(Me.Label_Lacation)
        Me.GroupBox2.Controls.Add(Me.CheckBox_Selected)
        Me.GroupBox2.Controls.Add(Me.Label_Year)
        Me.GroupBox2.Controls.Add(Me.Label_Title)
        Me.GroupBox2.Controls.Add(Me.CheckBox_Force)
        Me.GroupBox2.Controls.Add(Me.Label_Description)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 33)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(526, 182)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'ComboBox_Location
        '
        Me.ComboBox_Location.FormattingEnabled = True
        Me.ComboBox_Location.Location = New System.Drawing.Point(100, 100)
        Me.ComboBox_Location.Name = "ComboBox_Location"
        Me.ComboBox_Location.Size = New System.Drawing.Size(400, 21)
        Me.ComboBox_Location.TabIndex = 3
        '
        'ComboBox_Date
        '
        Me.ComboBox_Date.FormattingEnabled = True
        Me.ComboBox_Date.Location = New System.Drawing.Point(101, 73)
        Me.ComboBox_Date.Name = "ComboBox_Date"
        Me.ComboBox_Date.Size = New System.Drawing.Size(400, 21)
        Me.ComboBox_Date.TabIndex = 2
        '
        'ComboBox_Desc
        '
        Me.ComboBox_Desc.FormattingEnabled = True
        Me.ComboBox_Desc.Location = New System.Drawing.Point(100, 46)
        Me.ComboBox_Desc.Name = "ComboBox_Desc"
        Me.ComboBox_Desc.Size = New System.Drawing.Size(401, 21)
        Me.ComboBox_Desc.TabIndex = 1
        '
        'ComboBox_Titre
        '
        Me.ComboBox_Titre.FormattingEnabled = True
        Me.ComboBox_Titre.Location = New System.Drawing.Point(101, 19)
        Me.ComboBox_Titre.Name = "ComboBox_Titre"
        Me.ComboBox_Titre.Size = New System.Drawing.Size(401, 21)
        Me.ComboBox_Titre.TabIndex = 0
        '
        'Label_Lacation
        '
        Me.Label_Lacation.AutoSize = True
        Me.Label_Lacation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Lacation.Location = New System.Drawing.Point(20, 103)
        Me.Label_Lacation.Name = "Label_Lacation"
        Me.Label_Lacation.Size = New System.Drawing.Size(60, 13)
        Me.Label_Lacation.TabIndex = 23
        Me.Label_Lacation.Text = "Location:"
        '
        'CheckBox_Selected
        '
        Me.CheckBox_Selected.AutoSize = True
        Me.CheckBox_Selected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Selected.Location = New System.Drawing.Point(20, 136)
        Me.CheckBox_Selected.Name = "CheckBox_Selected"
        Me.CheckBox_Selected.Size = New System.Drawing.Size(298, 17)
        Me.CheckBox_Selected.TabIndex = 4
        Me.CheckBox_Selected.Text = "Importer pour les items sélectionnés uniquement"
        Me.CheckBox_Selected.UseVisualStyleBackColor = True
        '
        'Timer_SetTag
        '
        Me.Timer_SetTag.Interval = 50
        '
        'Button_Stop
        '
        Me.Button_Stop.Image = My.Resources.Resources.Stop1
        Me.Button_Stop.Location = New System.Drawing.Point(515, 221)
        Me.Button_Stop.Name = "Button_Stop"
        Me.Button_Stop.Size = New System.Drawing.Size(25, 25)
        Me.Button_Stop.TabIndex = 6
        Me.Button_Stop.UseVisualStyleBackColor = True
        Me.Button_Stop.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(35, 226)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(475, 11)
        Me.ProgressBar1.TabIndex = 33
        '
        'RadioButton_MajImg
        '
        Me.RadioButton_MajImg.AutoSize = True
        Me.RadioButton_MajImg.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton_MajImg.Checked = True
        Me.RadioButton_MajImg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_MajImg.Location = New System.Drawing.Point(26, 10)
        Me.RadioButton_MajImg.Name = "RadioButton_MajImg"
        Me.RadioButton_MajImg.Size = New System.Drawing.Size(199, 17)
        Me.RadioButton_MajImg.TabIndex = 34
        Me.RadioButton_MajImg.TabStop = True
        Me.RadioButton_MajImg.Text = "Mise à jour de la liste d'images"
        Me.RadioButton_MajImg.UseVisualStyleBackColor = False
        '
        'RadioButton_MajMeta
        '
        Me.RadioButton_MajMeta.AutoSize = True
        Me.RadioButton_MajMeta.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton_MajMeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton_MajMeta.Location = New System.Drawing.Point(289, 10)
        Me.RadioButton_MajMeta.Name = "RadioButton_MajMeta"
        Me.RadioButton_MajMeta.Size = New System.Drawing.Size(206, 17)
        Me.RadioButton_MajMeta.TabIndex = 35
        Me.RadioButton_MajMeta.Text = "Mise à jour des Meta-Tags EXIF"
        Me.RadioButton_MajMeta.UseVisualStyleBackColor = False
        '
        'Button_Help
        '
        Me.Button_Help.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Help.Image = My.Resources.Resources.Help
        Me.Button_Help.Location = New System.Drawing.Point(26, 251)
        Me.Button_Help.Name = "Button_Help"
        Me.Button_Help.Size = New System.Drawing.Size(25, 25)
        Me.Button_Help.TabIndex = 52
        Me.Button_Help.UseVisualStyleBackColor = True
        '
        'frmUpdateBatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 284)
        Me.Controls.Add(Me.Button_Help)
        Me.Controls.Add(Me.RadioButton_MajMeta)
        Me.Controls.Add(Me.RadioButton_MajImg)
        Me.Controls.Add(Me.Button_Stop)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button_Set)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdateBatch"
        Me.Text = "Mise à jour en lot"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_Set As System.Windows.Forms.Button
    Friend WithEvents Label_Year As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Force As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label_Title As System.Windows.Forms.Label
    Friend WithEvents Label_Description As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents CheckBox_Selected As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Lacation As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Titre As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Desc As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Date As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Location As System.Windows.Forms.ComboBox
    Friend WithEvents Timer_SetTag As System.Windows.Forms.Timer
    Friend WithEvents Button_Stop As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents RadioButton_MajImg As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_MajMeta As System.Windows.Forms.RadioButton
    Friend WithEvents Button_Help As System.Windows.Forms.Button
End Class
