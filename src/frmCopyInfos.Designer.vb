<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopyInfos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCopyInfos))
        Me.Label_SetLacation = New System.Windows.Forms.Label
        Me.Label_SetTitle = New System.Windows.Forms.Label
        Me.Label_SetDescription = New System.Windows.Forms.Label
        Me.Label_SetDate = New System.Windows.Forms.Label
        Me.TextBox_Titre = New System.Windows.Forms.TextBox
        Me.TextBox_Desc = New System.Windows.Forms.TextBox
        Me.TextBox_Date = New System.Windows.Forms.TextBox
        Me.TextBox_Location = New System.Windows.Forms.TextBox
        Me.CheckBox_TitreTxt = New System.Windows.Forms.CheckBox
        Me.CheckBox_DescTxt = New System.Windows.Forms.CheckBox
        Me.CheckBox_DateTxt = New System.Windows.Forms.CheckBox
        Me.CheckBox_LocTxt = New System.Windows.Forms.CheckBox
        Me.CheckBox_LocRef = New System.Windows.Forms.CheckBox
        Me.CheckBox_DateRef = New System.Windows.Forms.CheckBox
        Me.CheckBox_DescRef = New System.Windows.Forms.CheckBox
        Me.CheckBox_TitreRef = New System.Windows.Forms.CheckBox
        Me.Label_CopyText = New System.Windows.Forms.Label
        Me.Label_CopyRef = New System.Windows.Forms.Label
        Me.Button_CopyInfos = New System.Windows.Forms.Button
        Me.ComboBox_Location = New System.Windows.Forms.ComboBox
        Me.ComboBox_Date = New System.Windows.Forms.ComboBox
        Me.ComboBox_Desc = New System.Windows.Forms.ComboBox
        Me.ComboBox_Titre = New System.Windows.Forms.ComboBox
        Me.Timer_SetTag = New System.Windows.Forms.Timer(Me.components)
        Me.Button_Clear = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label_SetLacation
        '
        Me.Label_SetLacation.AutoSize = True
        Me.Label_SetLacation.BackColor = System.Drawing.Color.Transparent
        Me.Label_SetLacation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SetLacation.Location = New System.Drawing.Point(20, 118)
        Me.Label_SetLacation.Name = "Label_SetLacation"
        Me.Label_SetLacation.Size = New System.Drawing.Size(60, 13)
        Me.Label_SetLacation.TabIndex = 11
        Me.Label_SetLacation.Text = "Location:"
        '
        'Label_SetTitle
        '
        Me.Label_SetTitle.AutoSize = True
        Me.Label_SetTitle.BackColor = System.Drawing.Color.Transparent
        Me.Label_SetTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SetTitle.Location = New System.Drawing.Point(20, 37)
        Me.Label_SetTitle.Name = "Label_SetTitle"
        Me.Label_SetTitle.Size = New System.Drawing.Size(37, 13)
        Me.Label_SetTitle.TabIndex = 8
        Me.Label_SetTitle.Text = "Titre:"
        '
        'Label_SetDescription
        '
        Me.Label_SetDescription.AutoSize = True
        Me.Label_SetDescription.BackColor = System.Drawing.Color.Transparent
        Me.Label_SetDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SetDescription.Location = New System.Drawing.Point(20, 64)
        Me.Label_SetDescription.Name = "Label_SetDescription"
        Me.Label_SetDescription.Size = New System.Drawing.Size(75, 13)
        Me.Label_SetDescription.TabIndex = 9
        Me.Label_SetDescription.Text = "Description:"
        '
        'Label_SetDate
        '
        Me.Label_SetDate.AutoSize = True
        Me.Label_SetDate.BackColor = System.Drawing.Color.Transparent
        Me.Label_SetDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SetDate.Location = New System.Drawing.Point(20, 92)
        Me.Label_SetDate.Name = "Label_SetDate"
        Me.Label_SetDate.Size = New System.Drawing.Size(38, 13)
        Me.Label_SetDate.TabIndex = 10
        Me.Label_SetDate.Text = "Date:"
        '
        'TextBox_Titre
        '
        Me.TextBox_Titre.Location = New System.Drawing.Point(129, 34)
        Me.TextBox_Titre.Name = "TextBox_Titre"
        Me.TextBox_Titre.Size = New System.Drawing.Size(252, 20)
        Me.TextBox_Titre.TabIndex = 1
        '
        'TextBox_Desc
        '
        Me.TextBox_Desc.Location = New System.Drawing.Point(129, 61)
        Me.TextBox_Desc.Name = "TextBox_Desc"
        Me.TextBox_Desc.Size = New System.Drawing.Size(252, 20)
        Me.TextBox_Desc.TabIndex = 5
        '
        'TextBox_Date
        '
        Me.TextBox_Date.Location = New System.Drawing.Point(129, 89)
        Me.TextBox_Date.Name = "TextBox_Date"
        Me.TextBox_Date.Size = New System.Drawing.Size(252, 20)
        Me.TextBox_Date.TabIndex = 9
        '
        'TextBox_Location
        '
        Me.TextBox_Location.Location = New System.Drawing.Point(129, 115)
        Me.TextBox_Location.Name = "TextBox_Location"
        Me.TextBox_Location.Size = New System.Drawing.Size(252, 20)
        Me.TextBox_Location.TabIndex = 13
        '
        'CheckBox_TitreTxt
        '
        Me.CheckBox_TitreTxt.AutoSize = True
        Me.CheckBox_TitreTxt.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_TitreTxt.Location = New System.Drawing.Point(108, 37)
        Me.CheckBox_TitreTxt.Name = "CheckBox_TitreTxt"
        Me.CheckBox_TitreTxt.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_TitreTxt.TabIndex = 2
        Me.CheckBox_TitreTxt.UseVisualStyleBackColor = False
        '
        'CheckBox_DescTxt
        '
        Me.CheckBox_DescTxt.AutoSize = True
        Me.CheckBox_DescTxt.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_DescTxt.Location = New System.Drawing.Point(108, 64)
        Me.CheckBox_DescTxt.Name = "CheckBox_DescTxt"
        Me.CheckBox_DescTxt.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_DescTxt.TabIndex = 6
        Me.CheckBox_DescTxt.UseVisualStyleBackColor = False
        '
        'CheckBox_DateTxt
        '
        Me.CheckBox_DateTxt.AutoSize = True
        Me.CheckBox_DateTxt.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_DateTxt.Location = New System.Drawing.Point(108, 92)
        Me.CheckBox_DateTxt.Name = "CheckBox_DateTxt"
        Me.CheckBox_DateTxt.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_DateTxt.TabIndex = 10
        Me.CheckBox_DateTxt.UseVisualStyleBackColor = False
        '
        'CheckBox_LocTxt
        '
        Me.CheckBox_LocTxt.AutoSize = True
        Me.CheckBox_LocTxt.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_LocTxt.Location = New System.Drawing.Point(108, 118)
        Me.CheckBox_LocTxt.Name = "CheckBox_LocTxt"
        Me.CheckBox_LocTxt.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_LocTxt.TabIndex = 14
        Me.CheckBox_LocTxt.UseVisualStyleBackColor = False
        '
        'CheckBox_LocRef
        '
        Me.CheckBox_LocRef.AutoSize = True
        Me.CheckBox_LocRef.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_LocRef.Location = New System.Drawing.Point(394, 118)
        Me.CheckBox_LocRef.Name = "CheckBox_LocRef"
        Me.CheckBox_LocRef.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_LocRef.TabIndex = 16
        Me.CheckBox_LocRef.UseVisualStyleBackColor = False
        '
        'CheckBox_DateRef
        '
        Me.CheckBox_DateRef.AutoSize = True
        Me.CheckBox_DateRef.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_DateRef.Location = New System.Drawing.Point(394, 92)
        Me.CheckBox_DateRef.Name = "CheckBox_DateRef"
        Me.CheckBox_DateRef.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_DateRef.TabIndex = 12
        Me.CheckBox_DateRef.UseVisualStyleBackColor = False
        '
        'CheckBox_DescRef
        '
        Me.CheckBox_DescRef.AutoSize = True
        Me.CheckBox_DescRef.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_DescRef.Location = New System.Drawing.Point(394, 64)
        Me.CheckBox_DescRef.Name = "CheckBox_DescRef"
        Me.CheckBox_DescRef.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_DescRef.TabIndex = 8
        Me.CheckBox_DescRef.UseVisualStyleBackColor = False
        '
        'CheckBox_TitreRef
        '
        Me.CheckBox_TitreRef.AutoSize = True
        Me.CheckBox_TitreRef.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox_TitreRef.Location = New System.Drawing.Point(394, 37)
        Me.CheckBox_TitreRef.Name = "CheckBox_TitreRef"
        Me.CheckBox_TitreRef.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox_TitreRef.TabIndex = 4
        Me.CheckBox_TitreRef.UseVisualStyleBackColor = False
        '
        'Label_CopyText
        '
        Me.Label_CopyText.AutoSize = True
        Me.Label_CopyText.BackColor = System.Drawing.Color.Transparent
        Me.Label_CopyText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CopyText.Location = New System.Drawing.Point(105, 9)
        Me.Label_CopyText.Name = "Label_CopyText"
        Me.Label_CopyText.Size = New System.Drawing.Size(68, 13)
        Me.Label_CopyText.TabIndex = 28
        Me.Label_CopyText.Text = "Copie Text"
        '
        'Label_CopyRef
        '
        Me.Label_CopyRef.AutoSize = True
        Me.Label_CopyRef.BackColor = System.Drawing.Color.Transparent
        Me.Label_CopyRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CopyRef.Location = New System.Drawing.Point(391, 9)
        Me.Label_CopyRef.Name = "Label_CopyRef"
        Me.Label_CopyRef.Size = New System.Drawing.Size(102, 13)
        Me.Label_CopyRef.TabIndex = 29
        Me.Label_CopyRef.Text = "Copie Référence"
        '
        'Button_CopyInfos
        '
        Me.Button_CopyInfos.Image = CType(resources.GetObject("Button_CopyInfos.Image"), System.Drawing.Image)
        Me.Button_CopyInfos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button_CopyInfos.Location = New System.Drawing.Point(535, 143)
        Me.Button_CopyInfos.Name = "Button_CopyInfos"
        Me.Button_CopyInfos.Size = New System.Drawing.Size(89, 35)
        Me.Button_CopyInfos.TabIndex = 0
        Me.Button_CopyInfos.Text = "Copy"
        Me.Button_CopyInfos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_CopyInfos.UseVisualStyleBackColor = True
        '
        'ComboBox_Location
        '
        Me.ComboBox_Location.FormattingEnabled = True
        Me.ComboBox_Location.Location = New System.Drawing.Point(415, 115)
        Me.ComboBox_Location.Name = "ComboBox_Location"
        Me.ComboBox_Location.Size = New System.Drawing.Size(252, 21)
        Me.ComboBox_Location.TabIndex = 15
        '
        'ComboBox_Date
        '
        Me.ComboBox_Date.FormattingEnabled = True
        Me.ComboBox_Date.Location = New System.Drawing.Point(416, 88)
        Me.ComboBox_Date.Name = "ComboBox_Date"
        Me.ComboBox_Date.Size = New System.Drawing.Size(252, 21)
        Me.ComboBox_Date.TabIndex = 11
        '
        'ComboBox_Desc
        '
        Me.ComboBox_Desc.FormattingEnabled = True
        Me.ComboBox_Desc.Location = New System.Drawing.Point(415, 61)
        Me.ComboBox_Desc.Name = "ComboBox_Desc"
        Me.ComboBox_Desc.Size = New System.Drawing.Size(252, 21)
        Me.ComboBox_Desc.TabIndex = 7
        '
        'ComboBox_Titre
        '
        Me.ComboBox_Titre.FormattingEnabled = True
        Me.ComboBox_Titre.Location = New System.Drawing.Point(416, 34)
        Me.ComboBox_Titre.Name = "ComboBox_Titre"
        Me.ComboBox_Titre.Size = New System.Drawing.Size(252, 21)
        Me.ComboBox_Titre.TabIndex = 3
        '
        'Timer_SetTag
        '
        Me.Timer_SetTag.Interval = 50
        '
        'Button_Clear
        '
        Me.Button_Clear.Image = CType(resources.GetObject("Button_Clear.Image"), System.Drawing.Image)
        Me.Button_Clear.Location = New System.Drawing.Point(23, 153)
        Me.Button_Clear.Name = "Button_Clear"
        Me.Button_Clear.Size = New System.Drawing.Size(45, 25)
        Me.Button_Clear.TabIndex = 30
        Me.Button_Clear.UseVisualStyleBackColor = True
        '
        'frmCopyInfos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(679, 184)
        Me.Controls.Add(Me.Button_Clear)
        Me.Controls.Add(Me.ComboBox_Location)
        Me.Controls.Add(Me.ComboBox_Date)
        Me.Controls.Add(Me.ComboBox_Desc)
        Me.Controls.Add(Me.ComboBox_Titre)
        Me.Controls.Add(Me.Button_CopyInfos)
        Me.Controls.Add(Me.Label_CopyRef)
        Me.Controls.Add(Me.Label_CopyText)
        Me.Controls.Add(Me.CheckBox_LocRef)
        Me.Controls.Add(Me.CheckBox_DateRef)
        Me.Controls.Add(Me.CheckBox_DescRef)
        Me.Controls.Add(Me.CheckBox_TitreRef)
        Me.Controls.Add(Me.CheckBox_LocTxt)
        Me.Controls.Add(Me.CheckBox_DateTxt)
        Me.Controls.Add(Me.CheckBox_DescTxt)
        Me.Controls.Add(Me.CheckBox_TitreTxt)
        Me.Controls.Add(Me.TextBox_Location)
        Me.Controls.Add(Me.TextBox_Date)
        Me.Controls.Add(Me.TextBox_Desc)
        Me.Controls.Add(Me.TextBox_Titre)
        Me.Controls.Add(Me.Label_SetLacation)
        Me.Controls.Add(Me.Label_SetTitle)
        Me.Controls.Add(Me.Label_SetDescription)
        Me.Controls.Add(Me.Label_SetDate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCopyInfos"
        Me.Text = "Copie avancée"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_SetLacation As System.Windows.Forms.Label
    Friend WithEvents Label_SetTitle As System.Windows.Forms.Label
    Friend WithEvents Label_SetDescription As System.Windows.Forms.Label
    Friend WithEvents Label_SetDate As System.Windows.Forms.Label
    Friend WithEvents TextBox_Titre As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Desc As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Date As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Location As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_TitreTxt As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_DescTxt As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_DateTxt As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LocTxt As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_LocRef As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_DateRef As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_DescRef As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_TitreRef As System.Windows.Forms.CheckBox
    Friend WithEvents Label_CopyText As System.Windows.Forms.Label
    Friend WithEvents Label_CopyRef As System.Windows.Forms.Label
    Friend WithEvents Button_CopyInfos As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Location As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Date As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Desc As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Titre As System.Windows.Forms.ComboBox
    Friend WithEvents Timer_SetTag As System.Windows.Forms.Timer
    Friend WithEvents Button_Clear As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
