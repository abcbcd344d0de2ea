<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetInfosList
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
        Me.Label_Title = New System.Windows.Forms.Label
        Me.TextBox_Titre = New System.Windows.Forms.TextBox
        Me.Label_Description = New System.Windows.Forms.Label
        Me.TextBox_Desc = New System.Windows.Forms.TextBox
        Me.Label_Year = New System.Windows.Forms.Label
        Me.TextBox_Year = New System.Windows.Forms.TextBox
        Me.CheckBox_ImpotDate = New System.Windows.Forms.CheckBox
        Me.CheckBox_Force = New System.Windows.Forms.CheckBox
        Me.Button_Set = New System.Windows.Forms.Button
        Me.Button_Exit = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label_Title
        '
        Me.Label_Title.AutoSize = True
        Me.Label_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label_Title.Location = New System.Drawing.Point(12, 15)
        Me.Label_Title.Name = "Label_Title"
        Me.Label_Title.Size = New System.Drawing.Size(36, 13)
        Me.Label_Title.TabIndex = 0
        Me.Label_Title.Text = "Titre:"
        '
        'TextBox_Titre
        '
        Me.TextBox_Titre.Location = New System.Drawing.Point(100, 12)
        Me.TextBox_Titre.Name = "TextBox_Titre"
        Me.TextBox_Titre.Size = New System.Drawing.Size(320, 20)
        Me.TextBox_Titre.TabIndex = 1
        '
        'Label_Description
        '
        Me.Label_Description.AutoSize = True
        Me.Label_Description.BackColor = System.Drawing.Color.Transparent
        Me.Label_Description.Location = New System.Drawing.Point(12, 41)
        Me.Label_Description.Name = "Label_Description"
        Me.Label_Description.Size = New System.Drawing.Size(63, 13)
        Me.Label_Description.TabIndex = 2
        Me.Label_Description.Text = "Description:"
        '
        'TextBox_Desc
        '
        Me.TextBox_Desc.Location = New System.Drawing.Point(100, 38)
        Me.TextBox_Desc.Name = "TextBox_Desc"
        Me.TextBox_Desc.Size = New System.Drawing.Size(320, 20)
        Me.TextBox_Desc.TabIndex = 3
        '
        'Label_Year
        '
        Me.Label_Year.AutoSize = True
        Me.Label_Year.BackColor = System.Drawing.Color.Transparent
        Me.Label_Year.Location = New System.Drawing.Point(12, 67)
        Me.Label_Year.Name = "Label_Year"
        Me.Label_Year.Size = New System.Drawing.Size(70, 13)
        Me.Label_Year.TabIndex = 4
        Me.Label_Year.Text = "Année / date:"
        '
        'TextBox_Year
        '
        Me.TextBox_Year.Location = New System.Drawing.Point(100, 64)
        Me.TextBox_Year.Name = "TextBox_Year"
        Me.TextBox_Year.Size = New System.Drawing.Size(150, 20)
        Me.TextBox_Year.TabIndex = 5
        '
        'CheckBox_ImpotDate
        '
        Me.CheckBox_ImpotDate.AutoSize = True
        Me.CheckBox_ImpotDate.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_ImpotDate.Location = New System.Drawing.Point(15, 92)
        Me.CheckBox_ImpotDate.Name = "CheckBox_ImpotDate"
        Me.CheckBox_ImpotDate.Size = New System.Drawing.Size(160, 17)
        Me.CheckBox_ImpotDate.TabIndex = 6
        Me.CheckBox_ImpotDate.Text = "Importer la date du fichier"
        Me.CheckBox_ImpotDate.UseVisualStyleBackColor = False
        '
        'CheckBox_Force
        '
        Me.CheckBox_Force.AutoSize = True
        Me.CheckBox_Force.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Force.Location = New System.Drawing.Point(15, 115)
        Me.CheckBox_Force.Name = "CheckBox_Force"
        Me.CheckBox_Force.Size = New System.Drawing.Size(250, 17)
        Me.CheckBox_Force.TabIndex = 7
        Me.CheckBox_Force.Text = "Forcer la mise à jour (remplacer les champs remplis)"
        Me.CheckBox_Force.UseVisualStyleBackColor = False
        '
        'Button_Set
        '
        Me.Button_Set.Image = My.Resources.Resources.Ok
        Me.Button_Set.Location = New System.Drawing.Point(278, 140)
        Me.Button_Set.Name = "Button_Set"
        Me.Button_Set.Size = New System.Drawing.Size(86, 30)
        Me.Button_Set.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.Button_Set, "Appliquer les modifications")
        Me.Button_Set.UseVisualStyleBackColor = True
        '
        'Button_Exit
        '
        Me.Button_Exit.Image = My.Resources.Resources.Sortir
        Me.Button_Exit.Location = New System.Drawing.Point(370, 140)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(50, 30)
        Me.Button_Exit.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.Button_Exit, "Sortir")
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'frmSetInfosList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 182)
        Me.Controls.Add(Me.Label_Title)
        Me.Controls.Add(Me.TextBox_Titre)
        Me.Controls.Add(Me.Label_Description)
        Me.Controls.Add(Me.TextBox_Desc)
        Me.Controls.Add(Me.Label_Year)
        Me.Controls.Add(Me.TextBox_Year)
        Me.Controls.Add(Me.CheckBox_ImpotDate)
        Me.Controls.Add(Me.CheckBox_Force)
        Me.Controls.Add(Me.Button_Set)
        Me.Controls.Add(Me.Button_Exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetInfosList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mise à jour des informations en lot"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Title As System.Windows.Forms.Label
    Friend WithEvents TextBox_Titre As System.Windows.Forms.TextBox
    Friend WithEvents Label_Description As System.Windows.Forms.Label
    Friend WithEvents TextBox_Desc As System.Windows.Forms.TextBox
    Friend WithEvents Label_Year As System.Windows.Forms.Label
    Friend WithEvents TextBox_Year As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_ImpotDate As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Force As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Set As System.Windows.Forms.Button
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
