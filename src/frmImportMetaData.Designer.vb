Option Compare Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportMetaData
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportMetaData))
        Me.CheckBox_Selected = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Force = New System.Windows.Forms.CheckBox()
        Me.Button_Set = New System.Windows.Forms.Button()
        Me.CheckBox_Clear = New System.Windows.Forms.CheckBox()
        Me.Button_Exit = New System.Windows.Forms.Button()
        Me.Button_Stop = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label_Message = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CheckBox_Selected
        '
        Me.CheckBox_Selected.AutoSize = True
        Me.CheckBox_Selected.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Selected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Selected.Location = New System.Drawing.Point(12, 108)
        Me.CheckBox_Selected.Name = "CheckBox_Selected"
        Me.CheckBox_Selected.Size = New System.Drawing.Size(298, 17)
        Me.CheckBox_Selected.TabIndex = 22
        Me.CheckBox_Selected.Text = "Importer pour les items sélectionnés uniquement"
        Me.CheckBox_Selected.UseVisualStyleBackColor = False
        '
        'CheckBox_Force
        '
        Me.CheckBox_Force.AutoSize = True
        Me.CheckBox_Force.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Force.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Force.Location = New System.Drawing.Point(12, 85)
        Me.CheckBox_Force.Name = "CheckBox_Force"
        Me.CheckBox_Force.Size = New System.Drawing.Size(193, 17)
        Me.CheckBox_Force.TabIndex = 21
        Me.CheckBox_Force.Text = "Écraser les valeurs non vides"
        Me.CheckBox_Force.UseVisualStyleBackColor = False
        '
        'Button_Set
        '
        Me.Button_Set.Image = My.Resources.Resources.Ok
        Me.Button_Set.Location = New System.Drawing.Point(114, 156)
        Me.Button_Set.Name = "Button_Set"
        Me.Button_Set.Size = New System.Drawing.Size(86, 29)
        Me.Button_Set.TabIndex = 23
        Me.Button_Set.UseVisualStyleBackColor = True
        '
        'CheckBox_Clear
        '
        Me.CheckBox_Clear.AutoSize = True
        Me.CheckBox_Clear.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox_Clear.Location = New System.Drawing.Point(12, 62)
        Me.CheckBox_Clear.Name = "CheckBox_Clear"
        Me.CheckBox_Clear.Size = New System.Drawing.Size(232, 17)
        Me.CheckBox_Clear.TabIndex = 24
        Me.CheckBox_Clear.Text = "Effacer la valeur quand non spécifié"
        Me.CheckBox_Clear.UseVisualStyleBackColor = False
        '
        'Button_Exit
        '
        Me.Button_Exit.Image = My.Resources.Resources.Sortir
        Me.Button_Exit.Location = New System.Drawing.Point(219, 156)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(86, 29)
        Me.Button_Exit.TabIndex = 25
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_Stop
        '
        Me.Button_Stop.Image = My.Resources.Resources.Stop1
        Me.Button_Stop.Location = New System.Drawing.Point(280, 127)
        Me.Button_Stop.Name = "Button_Stop"
        Me.Button_Stop.Size = New System.Drawing.Size(25, 25)
        Me.Button_Stop.TabIndex = 30
        Me.Button_Stop.UseVisualStyleBackColor = True
        Me.Button_Stop.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(28, 136)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(246, 10)
        Me.ProgressBar1.TabIndex = 31
        Me.ProgressBar1.Visible = False
        '
        'Label_Message
        '
        Me.Label_Message.BackColor = System.Drawing.Color.Transparent
        Me.Label_Message.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Message.ForeColor = System.Drawing.Color.DarkRed
        Me.Label_Message.Location = New System.Drawing.Point(9, 9)
        Me.Label_Message.Name = "Label_Message"
        Me.Label_Message.Size = New System.Drawing.Size(301, 44)
        Me.Label_Message.TabIndex = 32
        Me.Label_Message.Text = "Permets d'importer les informations spécifiées dans les images présentes dans la " & _
    "liste"
        '
        'frmImportMetaData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 192)
        Me.Controls.Add(Me.Label_Message)
        Me.Controls.Add(Me.Button_Stop)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Button_Exit)
        Me.Controls.Add(Me.CheckBox_Clear)
        Me.Controls.Add(Me.Button_Set)
        Me.Controls.Add(Me.CheckBox_Selected)
        Me.Controls.Add(Me.CheckBox_Force)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmImportMetaData"
        Me.Text = " Importation images MetaData (Tags)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox_Selected As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Force As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Set As System.Windows.Forms.Button
    Friend WithEvents CheckBox_Clear As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents Button_Stop As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label_Message As System.Windows.Forms.Label
End Class
