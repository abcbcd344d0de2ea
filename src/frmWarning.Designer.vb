<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWarning
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode de suppression pour nettoyer la liste des composants.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWarning))
        Me.TextBox_Infos = New System.Windows.Forms.TextBox
        Me.Label_Langue = New System.Windows.Forms.Label
        Me.ComboBox_Language = New System.Windows.Forms.ComboBox
        Me.CheckBox_StopWarning = New System.Windows.Forms.CheckBox
        Me.Button_No = New System.Windows.Forms.Button
        Me.Button_Yes = New System.Windows.Forms.Button
        Me.Button_Web = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TextBox_Infos
        '
        Me.TextBox_Infos.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox_Infos.Location = New System.Drawing.Point(15, 12)
        Me.TextBox_Infos.Multiline = True
        Me.TextBox_Infos.Name = "TextBox_Infos"
        Me.TextBox_Infos.ReadOnly = True
        Me.TextBox_Infos.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_Infos.Size = New System.Drawing.Size(422, 251)
        Me.TextBox_Infos.TabIndex = 5
        '
        'Label_Langue
        '
        Me.Label_Langue.AutoSize = True
        Me.Label_Langue.BackColor = System.Drawing.Color.Transparent
        Me.Label_Langue.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Langue.Location = New System.Drawing.Point(23, 278)
        Me.Label_Langue.Name = "Label_Langue"
        Me.Label_Langue.Size = New System.Drawing.Size(67, 17)
        Me.Label_Langue.TabIndex = 4
        Me.Label_Langue.Text = "Langue:"
        '
        'ComboBox_Language
        '
        Me.ComboBox_Language.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Language.FormattingEnabled = True
        Me.ComboBox_Language.Location = New System.Drawing.Point(114, 275)
        Me.ComboBox_Language.Name = "ComboBox_Language"
        Me.ComboBox_Language.Size = New System.Drawing.Size(224, 24)
        Me.ComboBox_Language.TabIndex = 3
        '
        'CheckBox_StopWarning
        '
        Me.CheckBox_StopWarning.AutoSize = True
        Me.CheckBox_StopWarning.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_StopWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_StopWarning.Location = New System.Drawing.Point(15, 353)
        Me.CheckBox_StopWarning.Name = "CheckBox_StopWarning"
        Me.CheckBox_StopWarning.Size = New System.Drawing.Size(193, 17)
        Me.CheckBox_StopWarning.TabIndex = 6
        Me.CheckBox_StopWarning.Text = "Ne plus afficher cette fenêtre"
        Me.CheckBox_StopWarning.UseVisualStyleBackColor = False
        '
        'Button_No
        '
        Me.Button_No.Location = New System.Drawing.Point(159, 313)
        Me.Button_No.Name = "Button_No"
        Me.Button_No.Size = New System.Drawing.Size(135, 30)
        Me.Button_No.TabIndex = 7
        Me.Button_No.Text = "Pas d'accord"
        Me.Button_No.UseVisualStyleBackColor = True
        '
        'Button_Yes
        '
        Me.Button_Yes.Location = New System.Drawing.Point(303, 313)
        Me.Button_Yes.Name = "Button_Yes"
        Me.Button_Yes.Size = New System.Drawing.Size(135, 30)
        Me.Button_Yes.TabIndex = 8
        Me.Button_Yes.Text = "Je suis d'accord"
        Me.Button_Yes.UseVisualStyleBackColor = True
        '
        'Button_Web
        '
        Me.Button_Web.Location = New System.Drawing.Point(15, 313)
        Me.Button_Web.Name = "Button_Web"
        Me.Button_Web.Size = New System.Drawing.Size(135, 30)
        Me.Button_Web.TabIndex = 9
        Me.Button_Web.Text = "Visiter notre site Web"
        Me.Button_Web.UseVisualStyleBackColor = True
        '
        'frmWarning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 382)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button_Web)
        Me.Controls.Add(Me.Button_Yes)
        Me.Controls.Add(Me.Button_No)
        Me.Controls.Add(Me.CheckBox_StopWarning)
        Me.Controls.Add(Me.TextBox_Infos)
        Me.Controls.Add(Me.Label_Langue)
        Me.Controls.Add(Me.ComboBox_Language)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWarning"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmWarning"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_Infos As System.Windows.Forms.TextBox
    Friend WithEvents Label_Langue As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Language As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_StopWarning As System.Windows.Forms.CheckBox
    Friend WithEvents Button_No As System.Windows.Forms.Button
    Friend WithEvents Button_Yes As System.Windows.Forms.Button
    Friend WithEvents Button_Web As System.Windows.Forms.Button
End Class
