<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMetaTags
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMetaTags))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.CheckBox_MS = New System.Windows.Forms.CheckBox
        Me.CheckBox_IPTC = New System.Windows.Forms.CheckBox
        Me.CheckBox_GPS = New System.Windows.Forms.CheckBox
        Me.CheckBox_EXIF = New System.Windows.Forms.CheckBox
        Me.CheckBox_All = New System.Windows.Forms.CheckBox
        Me.ListView_MetaTags = New System.Windows.Forms.ListView
        Me.Column_Name = New System.Windows.Forms.ColumnHeader
        Me.Column_Value = New System.Windows.Forms.ColumnHeader
        Me.Column_ID = New System.Windows.Forms.ColumnHeader
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button_CheckGoogle = New System.Windows.Forms.Button
        Me.Button_GetLacation = New System.Windows.Forms.Button
        Me.TextBox_Longitude = New System.Windows.Forms.TextBox
        Me.Label_Longitude = New System.Windows.Forms.Label
        Me.Label_Latitude = New System.Windows.Forms.Label
        Me.TextBox_Latitude = New System.Windows.Forms.TextBox
        Me.Button_ImporteFileName = New System.Windows.Forms.Button
        Me.TextBox_DocumentName = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button_Clear = New System.Windows.Forms.Button
        Me.Button_Import = New System.Windows.Forms.Button
        Me.TextBox_ExifCopyright = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox_ExifDateTimeOriginal = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox_MComments = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox_MSubject = New System.Windows.Forms.TextBox
        Me.TextBox_MKeywords = New System.Windows.Forms.TextBox
        Me.TextBox_MAuthor = New System.Windows.Forms.TextBox
        Me.TextBox_MTitle = New System.Windows.Forms.TextBox
        Me.TextBox_ExifSoftware = New System.Windows.Forms.TextBox
        Me.TextBox_ExifDescription = New System.Windows.Forms.TextBox
        Me.Label_TextBox_MDateOriginal = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox_ExifModel = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox_ExifMake = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox_ExifModifyDate = New System.Windows.Forms.TextBox
        Me.TextBox_ExifArtist = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button_Save = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label_Headline = New System.Windows.Forms.Label
        Me.TextBox_IptcHeadline = New System.Windows.Forms.TextBox
        Me.TextBox_IptcCopyRight = New System.Windows.Forms.TextBox
        Me.TextBox_IptcCaption = New System.Windows.Forms.TextBox
        Me.TextBox_IptcCaptionWriter = New System.Windows.Forms.TextBox
        Me.TextBox_IptcCategories = New System.Windows.Forms.TextBox
        Me.TextBox_IptcByLine = New System.Windows.Forms.TextBox
        Me.TextBox_IptcByLineTitle = New System.Windows.Forms.TextBox
        Me.TextBox_IptcCredits = New System.Windows.Forms.TextBox
        Me.TextBox_IptcSource = New System.Windows.Forms.TextBox
        Me.TextBox_IptcName = New System.Windows.Forms.TextBox
        Me.TextBox_IptcCity = New System.Windows.Forms.TextBox
        Me.TextBox_IptcProvince = New System.Windows.Forms.TextBox
        Me.TextBox_IptcCountry = New System.Windows.Forms.TextBox
        Me.TextBox_IptcKeywords = New System.Windows.Forms.TextBox
        Me.TextBox_IptcDate = New System.Windows.Forms.TextBox
        Me.Label_Copyright = New System.Windows.Forms.Label
        Me.Label_Caption = New System.Windows.Forms.Label
        Me.Label_CaptionWriter = New System.Windows.Forms.Label
        Me.Label_Categories = New System.Windows.Forms.Label
        Me.Label_ByLine = New System.Windows.Forms.Label
        Me.Label_ByLineTitle = New System.Windows.Forms.Label
        Me.Label_Credits = New System.Windows.Forms.Label
        Me.Label_Source = New System.Windows.Forms.Label
        Me.Label_ObjectName = New System.Windows.Forms.Label
        Me.Label_City = New System.Windows.Forms.Label
        Me.Label_Province = New System.Windows.Forms.Label
        Me.Label_Country = New System.Windows.Forms.Label
        Me.Label_Keywords = New System.Windows.Forms.Label
        Me.Label_Urgence = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox_IptcUrgence = New System.Windows.Forms.ComboBox
        Me.Label_File = New System.Windows.Forms.Label
        Me.TextBox_File = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_Next = New System.Windows.Forms.Button
        Me.Button_Previous = New System.Windows.Forms.Button
        Me.Button_View = New System.Windows.Forms.Button
        Me.Button_Open = New System.Windows.Forms.Button
        Me.Button_Refresh = New System.Windows.Forms.Button
        Me.Button_Exit = New System.Windows.Forms.Button
        Me.Button_Help = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(475, 540)
        Me.TabControl1.TabIndex = 42
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBox_MS)
        Me.TabPage1.Controls.Add(Me.CheckBox_IPTC)
        Me.TabPage1.Controls.Add(Me.CheckBox_GPS)
        Me.TabPage1.Controls.Add(Me.CheckBox_EXIF)
        Me.TabPage1.Controls.Add(Me.CheckBox_All)
        Me.TabPage1.Controls.Add(Me.ListView_MetaTags)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(467, 514)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Meta-Tags"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CheckBox_MS
        '
        Me.CheckBox_MS.AutoSize = True
        Me.CheckBox_MS.Location = New System.Drawing.Point(277, 5)
        Me.CheckBox_MS.Name = "CheckBox_MS"
        Me.CheckBox_MS.Size = New System.Drawing.Size(44, 17)
        Me.CheckBox_MS.TabIndex = 5
        Me.CheckBox_MS.Text = "MS"
        Me.CheckBox_MS.UseVisualStyleBackColor = True
        '
        'CheckBox_IPTC
        '
        Me.CheckBox_IPTC.AutoSize = True
        Me.CheckBox_IPTC.Location = New System.Drawing.Point(384, 5)
        Me.CheckBox_IPTC.Name = "CheckBox_IPTC"
        Me.CheckBox_IPTC.Size = New System.Drawing.Size(54, 17)
        Me.CheckBox_IPTC.TabIndex = 4
        Me.CheckBox_IPTC.Text = "IPTC"
        Me.CheckBox_IPTC.UseVisualStyleBackColor = True
        '
        'CheckBox_GPS
        '
        Me.CheckBox_GPS.AutoSize = True
        Me.CheckBox_GPS.Location = New System.Drawing.Point(327, 5)
        Me.CheckBox_GPS.Name = "CheckBox_GPS"
        Me.CheckBox_GPS.Size = New System.Drawing.Size(51, 17)
        Me.CheckBox_GPS.TabIndex = 3
        Me.CheckBox_GPS.Text = "GPS"
        Me.CheckBox_GPS.UseVisualStyleBackColor = True
        '
        'CheckBox_EXIF
        '
        Me.CheckBox_EXIF.AutoSize = True
        Me.CheckBox_EXIF.Location = New System.Drawing.Point(220, 5)
        Me.CheckBox_EXIF.Name = "CheckBox_EXIF"
        Me.CheckBox_EXIF.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox_EXIF.TabIndex = 2
        Me.CheckBox_EXIF.Text = "EXIF"
        Me.CheckBox_EXIF.UseVisualStyleBackColor = True
        '
        'CheckBox_All
        '
        Me.CheckBox_All.AutoSize = True
        Me.CheckBox_All.Checked = True
        Me.CheckBox_All.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_All.Location = New System.Drawing.Point(160, 5)
        Me.CheckBox_All.Name = "CheckBox_All"
        Me.CheckBox_All.Size = New System.Drawing.Size(54, 17)
        Me.CheckBox_All.TabIndex = 1
        Me.CheckBox_All.Text = "Tous"
        Me.CheckBox_All.UseVisualStyleBackColor = True
        '
        'ListView_MetaTags
        '
        Me.ListView_MetaTags.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListView_MetaTags.BackColor = System.Drawing.SystemColors.Window
        Me.ListView_MetaTags.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Column_Name, Me.Column_Value, Me.Column_ID})
        Me.ListView_MetaTags.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_MetaTags.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListView_MetaTags.FullRowSelect = True
        Me.ListView_MetaTags.GridLines = True
        Me.ListView_MetaTags.HideSelection = False
        Me.ListView_MetaTags.LabelWrap = False
        Me.ListView_MetaTags.Location = New System.Drawing.Point(17, 26)
        Me.ListView_MetaTags.Name = "ListView_MetaTags"
        Me.ListView_MetaTags.Size = New System.Drawing.Size(432, 474)
        Me.ListView_MetaTags.TabIndex = 0
        Me.ListView_MetaTags.UseCompatibleStateImageBehavior = False
        Me.ListView_MetaTags.View = System.Windows.Forms.View.Details
        '
        'Column_Name
        '
        Me.Column_Name.Text = "Nom"
        Me.Column_Name.Width = 162
        '
        'Column_Value
        '
        Me.Column_Value.Text = "Valeur"
        Me.Column_Value.Width = 240
        '
        'Column_ID
        '
        Me.Column_ID.Text = "ID"
        Me.Column_ID.Width = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Button_ImporteFileName)
        Me.TabPage2.Controls.Add(Me.TextBox_DocumentName)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Button_Clear)
        Me.TabPage2.Controls.Add(Me.Button_Import)
        Me.TabPage2.Controls.Add(Me.TextBox_ExifCopyright)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.TextBox_ExifDateTimeOriginal)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.TextBox_ExifSoftware)
        Me.TabPage2.Controls.Add(Me.TextBox_ExifDescription)
        Me.TabPage2.Controls.Add(Me.Label_TextBox_MDateOriginal)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.TextBox_ExifModel)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.TextBox_ExifMake)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.TextBox_ExifModifyDate)
        Me.TabPage2.Controls.Add(Me.TextBox_ExifArtist)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Button_Save)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(467, 514)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "EXIF"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button_CheckGoogle)
        Me.GroupBox2.Controls.Add(Me.Button_GetLacation)
        Me.GroupBox2.Controls.Add(Me.TextBox_Longitude)
        Me.GroupBox2.Controls.Add(Me.Label_Longitude)
        Me.GroupBox2.Controls.Add(Me.Label_Latitude)
        Me.GroupBox2.Controls.Add(Me.TextBox_Latitude)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 434)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(448, 43)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GPS"
        '
        'Button_CheckGoogle
        '
        Me.Button_CheckGoogle.Image = CType(resources.GetObject("Button_CheckGoogle.Image"), System.Drawing.Image)
        Me.Button_CheckGoogle.Location = New System.Drawing.Point(409, 11)
        Me.Button_CheckGoogle.Name = "Button_CheckGoogle"
        Me.Button_CheckGoogle.Size = New System.Drawing.Size(30, 26)
        Me.Button_CheckGoogle.TabIndex = 20
        Me.Button_CheckGoogle.UseVisualStyleBackColor = True
        '
        'Button_GetLacation
        '
        Me.Button_GetLacation.Image = CType(resources.GetObject("Button_GetLacation.Image"), System.Drawing.Image)
        Me.Button_GetLacation.Location = New System.Drawing.Point(373, 11)
        Me.Button_GetLacation.Name = "Button_GetLacation"
        Me.Button_GetLacation.Size = New System.Drawing.Size(30, 26)
        Me.Button_GetLacation.TabIndex = 19
        Me.Button_GetLacation.UseVisualStyleBackColor = True
        '
        'TextBox_Longitude
        '
        Me.TextBox_Longitude.AcceptsReturn = True
        Me.TextBox_Longitude.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_Longitude.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_Longitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Longitude.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_Longitude.Location = New System.Drawing.Point(255, 15)
        Me.TextBox_Longitude.MaxLength = 0
        Me.TextBox_Longitude.Name = "TextBox_Longitude"
        Me.TextBox_Longitude.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_Longitude.Size = New System.Drawing.Size(102, 20)
        Me.TextBox_Longitude.TabIndex = 18
        '
        'Label_Longitude
        '
        Me.Label_Longitude.AutoSize = True
        Me.Label_Longitude.BackColor = System.Drawing.Color.Transparent
        Me.Label_Longitude.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Longitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Longitude.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Longitude.Location = New System.Drawing.Point(195, 18)
        Me.Label_Longitude.Name = "Label_Longitude"
        Me.Label_Longitude.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Longitude.Size = New System.Drawing.Size(57, 13)
        Me.Label_Longitude.TabIndex = 62
        Me.Label_Longitude.Text = "Longitude:"
        '
        'Label_Latitude
        '
        Me.Label_Latitude.AutoSize = True
        Me.Label_Latitude.BackColor = System.Drawing.Color.Transparent
        Me.Label_Latitude.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Latitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Latitude.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Latitude.Location = New System.Drawing.Point(15, 18)
        Me.Label_Latitude.Name = "Label_Latitude"
        Me.Label_Latitude.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Latitude.Size = New System.Drawing.Size(51, 13)
        Me.Label_Latitude.TabIndex = 61
        Me.Label_Latitude.Text = " Latitude:"
        '
        'TextBox_Latitude
        '
        Me.TextBox_Latitude.AcceptsReturn = True
        Me.TextBox_Latitude.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_Latitude.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_Latitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Latitude.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_Latitude.Location = New System.Drawing.Point(86, 15)
        Me.TextBox_Latitude.MaxLength = 0
        Me.TextBox_Latitude.Name = "TextBox_Latitude"
        Me.TextBox_Latitude.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_Latitude.Size = New System.Drawing.Size(102, 20)
        Me.TextBox_Latitude.TabIndex = 17
        '
        'Button_ImporteFileName
        '
        Me.Button_ImporteFileName.Location = New System.Drawing.Point(426, 198)
        Me.Button_ImporteFileName.Name = "Button_ImporteFileName"
        Me.Button_ImporteFileName.Size = New System.Drawing.Size(22, 22)
        Me.Button_ImporteFileName.TabIndex = 8
        Me.Button_ImporteFileName.Text = "<"
        Me.Button_ImporteFileName.UseVisualStyleBackColor = True
        '
        'TextBox_DocumentName
        '
        Me.TextBox_DocumentName.AcceptsReturn = True
        Me.TextBox_DocumentName.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_DocumentName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_DocumentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_DocumentName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_DocumentName.Location = New System.Drawing.Point(95, 200)
        Me.TextBox_DocumentName.MaxLength = 0
        Me.TextBox_DocumentName.Name = "TextBox_DocumentName"
        Me.TextBox_DocumentName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_DocumentName.Size = New System.Drawing.Size(325, 20)
        Me.TextBox_DocumentName.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(6, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(90, 13)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Document Name:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Button_Clear
        '
        Me.Button_Clear.Image = CType(resources.GetObject("Button_Clear.Image"), System.Drawing.Image)
        Me.Button_Clear.Location = New System.Drawing.Point(26, 483)
        Me.Button_Clear.Name = "Button_Clear"
        Me.Button_Clear.Size = New System.Drawing.Size(45, 25)
        Me.Button_Clear.TabIndex = 21
        Me.Button_Clear.UseVisualStyleBackColor = True
        '
        'Button_Import
        '
        Me.Button_Import.Image = My.Resources.Resources.Work
        Me.Button_Import.Location = New System.Drawing.Point(343, 483)
        Me.Button_Import.Name = "Button_Import"
        Me.Button_Import.Size = New System.Drawing.Size(45, 25)
        Me.Button_Import.TabIndex = 22
        Me.Button_Import.UseVisualStyleBackColor = True
        '
        'TextBox_ExifCopyright
        '
        Me.TextBox_ExifCopyright.AcceptsReturn = True
        Me.TextBox_ExifCopyright.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_ExifCopyright.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_ExifCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ExifCopyright.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_ExifCopyright.Location = New System.Drawing.Point(95, 122)
        Me.TextBox_ExifCopyright.MaxLength = 0
        Me.TextBox_ExifCopyright.Name = "TextBox_ExifCopyright"
        Me.TextBox_ExifCopyright.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_ExifCopyright.Size = New System.Drawing.Size(353, 20)
        Me.TextBox_ExifCopyright.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(6, 125)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Copyright:"
        '
        'TextBox_ExifDateTimeOriginal
        '
        Me.TextBox_ExifDateTimeOriginal.AcceptsReturn = True
        Me.TextBox_ExifDateTimeOriginal.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_ExifDateTimeOriginal.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_ExifDateTimeOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ExifDateTimeOriginal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_ExifDateTimeOriginal.Location = New System.Drawing.Point(95, 174)
        Me.TextBox_ExifDateTimeOriginal.MaxLength = 0
        Me.TextBox_ExifDateTimeOriginal.Name = "TextBox_ExifDateTimeOriginal"
        Me.TextBox_ExifDateTimeOriginal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_ExifDateTimeOriginal.Size = New System.Drawing.Size(353, 20)
        Me.TextBox_ExifDateTimeOriginal.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(6, 229)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "Description:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox_MComments)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox_MSubject)
        Me.GroupBox1.Controls.Add(Me.TextBox_MKeywords)
        Me.GroupBox1.Controls.Add(Me.TextBox_MAuthor)
        Me.GroupBox1.Controls.Add(Me.TextBox_MTitle)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 263)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(450, 165)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Microsoft"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Comments:"
        '
        'TextBox_MComments
        '
        Me.TextBox_MComments.AcceptsReturn = True
        Me.TextBox_MComments.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_MComments.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_MComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_MComments.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_MComments.Location = New System.Drawing.Point(85, 123)
        Me.TextBox_MComments.MaxLength = 0
        Me.TextBox_MComments.Multiline = True
        Me.TextBox_MComments.Name = "TextBox_MComments"
        Me.TextBox_MComments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_MComments.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_MComments.Size = New System.Drawing.Size(353, 33)
        Me.TextBox_MComments.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(13, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "Subject:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(13, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Keyworks:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(13, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Author:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(13, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "Title:"
        '
        'TextBox_MSubject
        '
        Me.TextBox_MSubject.AcceptsReturn = True
        Me.TextBox_MSubject.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_MSubject.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_MSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_MSubject.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_MSubject.Location = New System.Drawing.Point(85, 97)
        Me.TextBox_MSubject.MaxLength = 0
        Me.TextBox_MSubject.Name = "TextBox_MSubject"
        Me.TextBox_MSubject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_MSubject.Size = New System.Drawing.Size(353, 20)
        Me.TextBox_MSubject.TabIndex = 14
        '
        'TextBox_MKeywords
        '
        Me.TextBox_MKeywords.AcceptsReturn = True
        Me.TextBox_MKeywords.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_MKeywords.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_MKeywords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_MKeywords.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_MKeywords.Location = New System.Drawing.Point(85, 71)
        Me.TextBox_MKeywords.MaxLength = 0
        Me.TextBox_MKeywords.Name = "TextBox_MKeywords"
        Me.TextBox_MKeywords.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_MKeywords.Size = New System.Drawing.Size(353, 20)
        Me.TextBox_MKeywords.TabIndex = 13
        '
        'TextBox_MAuthor
        '
        Me.TextBox_MAuthor.AcceptsReturn = True
        Me.TextBox_MAuthor.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_MAuthor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_MAuthor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_MAuthor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_MAuthor.Location = New System.Drawing.Point(85, 45)
        Me.TextBox_MAuthor.MaxLength = 0
        Me.TextBox_MAuthor.Name = "TextBox_MAuthor"
        Me.TextBox_MAuthor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_MAuthor.Size = New System.Drawing.Size(353, 20)
        Me.TextBox_MAuthor.TabIndex = 12
        '
        'TextBox_MTitle
        '
        Me.TextBox_MTitle.AcceptsReturn = True
        Me.TextBox_MTitle.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_MTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_MTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_MTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_MTitle.Location = New System.Drawing.Point(85, 19)
        Me.TextBox_MTitle.MaxLength = 0
        Me.TextBox_MTitle.Name = "TextBox_MTitle"
        Me.TextBox_MTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_MTitle.Size = New System.Drawing.Size(353, 20)
        Me.TextBox_MTitle.TabIndex = 11
        '
        'TextBox_ExifSoftware
        '
        Me.TextBox_ExifSoftware.AcceptsReturn = True
        Me.TextBox_ExifSoftware.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_ExifSoftware.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_ExifSoftware.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ExifSoftware.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_ExifSoftware.Location = New System.Drawing.Point(95, 96)
        Me.TextBox_ExifSoftware.MaxLength = 0
        Me.TextBox_ExifSoftware.Name = "TextBox_ExifSoftware"
        Me.TextBox_ExifSoftware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_ExifSoftware.Size = New System.Drawing.Size(353, 20)
        Me.TextBox_ExifSoftware.TabIndex = 3
        '
        'TextBox_ExifDescription
        '
        Me.TextBox_ExifDescription.AcceptsReturn = True
        Me.TextBox_ExifDescription.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_ExifDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_ExifDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ExifDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_ExifDescription.Location = New System.Drawing.Point(95, 226)
        Me.TextBox_ExifDescription.MaxLength = 0
        Me.TextBox_ExifDescription.Multiline = True
        Me.TextBox_ExifDescription.Name = "TextBox_ExifDescription"
        Me.TextBox_ExifDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_ExifDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_ExifDescription.Size = New System.Drawing.Size(353, 33)
        Me.TextBox_ExifDescription.TabIndex = 9
        '
        'Label_TextBox_MDateOriginal
        '
        Me.Label_TextBox_MDateOriginal.AutoSize = True
        Me.Label_TextBox_MDateOriginal.BackColor = System.Drawing.Color.Transparent
        Me.Label_TextBox_MDateOriginal.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_TextBox_MDateOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TextBox_MDateOriginal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_TextBox_MDateOriginal.Location = New System.Drawing.Point(6, 177)
        Me.Label_TextBox_MDateOriginal.Name = "Label_TextBox_MDateOriginal"
        Me.Label_TextBox_MDateOriginal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_TextBox_MDateOriginal.Size = New System.Drawing.Size(71, 13)
        Me.Label_TextBox_MDateOriginal.TabIndex = 55
        Me.Label_TextBox_MDateOriginal.Text = "Date Original:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(7, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(33, 13)
        Me.Label17.TabIndex = 54
        Me.Label17.Text = "Artist:"
        '
        'TextBox_ExifModel
        '
        Me.TextBox_ExifModel.AcceptsReturn = True
        Me.TextBox_ExifModel.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_ExifModel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_ExifModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ExifModel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_ExifModel.Location = New System.Drawing.Point(95, 67)
        Me.TextBox_ExifModel.MaxLength = 0
        Me.TextBox_ExifModel.Name = "TextBox_ExifModel"
        Me.TextBox_ExifModel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_ExifModel.Size = New System.Drawing.Size(353, 20)
        Me.TextBox_ExifModel.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(7, 99)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(52, 13)
        Me.Label16.TabIndex = 52
        Me.Label16.Text = "Software:"
        '
        'TextBox_ExifMake
        '
        Me.TextBox_ExifMake.AcceptsReturn = True
        Me.TextBox_ExifMake.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_ExifMake.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_ExifMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ExifMake.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_ExifMake.Location = New System.Drawing.Point(95, 41)
        Me.TextBox_ExifMake.MaxLength = 0
        Me.TextBox_ExifMake.Name = "TextBox_ExifMake"
        Me.TextBox_ExifMake.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_ExifMake.Size = New System.Drawing.Size(353, 20)
        Me.TextBox_ExifMake.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(7, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(39, 13)
        Me.Label14.TabIndex = 50
        Me.Label14.Text = "Model:"
        '
        'TextBox_ExifModifyDate
        '
        Me.TextBox_ExifModifyDate.AcceptsReturn = True
        Me.TextBox_ExifModifyDate.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_ExifModifyDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_ExifModifyDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ExifModifyDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_ExifModifyDate.Location = New System.Drawing.Point(95, 148)
        Me.TextBox_ExifModifyDate.MaxLength = 0
        Me.TextBox_ExifModifyDate.Name = "TextBox_ExifModifyDate"
        Me.TextBox_ExifModifyDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_ExifModifyDate.Size = New System.Drawing.Size(353, 20)
        Me.TextBox_ExifModifyDate.TabIndex = 5
        '
        'TextBox_ExifArtist
        '
        Me.TextBox_ExifArtist.AcceptsReturn = True
        Me.TextBox_ExifArtist.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_ExifArtist.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_ExifArtist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ExifArtist.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_ExifArtist.Location = New System.Drawing.Point(95, 15)
        Me.TextBox_ExifArtist.MaxLength = 0
        Me.TextBox_ExifArtist.Name = "TextBox_ExifArtist"
        Me.TextBox_ExifArtist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_ExifArtist.Size = New System.Drawing.Size(353, 20)
        Me.TextBox_ExifArtist.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(6, 151)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(67, 13)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "Date Modify:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(7, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Make:"
        '
        'Button_Save
        '
        Me.Button_Save.Enabled = False
        Me.Button_Save.Image = CType(resources.GetObject("Button_Save.Image"), System.Drawing.Image)
        Me.Button_Save.Location = New System.Drawing.Point(403, 483)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(45, 25)
        Me.Button_Save.TabIndex = 23
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label_Headline)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcHeadline)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcCopyRight)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcCaption)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcCaptionWriter)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcCategories)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcByLine)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcByLineTitle)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcCredits)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcSource)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcName)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcCity)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcProvince)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcCountry)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcKeywords)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcDate)
        Me.TabPage3.Controls.Add(Me.Label_Copyright)
        Me.TabPage3.Controls.Add(Me.Label_Caption)
        Me.TabPage3.Controls.Add(Me.Label_CaptionWriter)
        Me.TabPage3.Controls.Add(Me.Label_Categories)
        Me.TabPage3.Controls.Add(Me.Label_ByLine)
        Me.TabPage3.Controls.Add(Me.Label_ByLineTitle)
        Me.TabPage3.Controls.Add(Me.Label_Credits)
        Me.TabPage3.Controls.Add(Me.Label_Source)
        Me.TabPage3.Controls.Add(Me.Label_ObjectName)
        Me.TabPage3.Controls.Add(Me.Label_City)
        Me.TabPage3.Controls.Add(Me.Label_Province)
        Me.TabPage3.Controls.Add(Me.Label_Country)
        Me.TabPage3.Controls.Add(Me.Label_Keywords)
        Me.TabPage3.Controls.Add(Me.Label_Urgence)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.TextBox_IptcUrgence)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(467, 514)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "IPTC"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label_Headline
        '
        Me.Label_Headline.AutoSize = True
        Me.Label_Headline.BackColor = System.Drawing.Color.Transparent
        Me.Label_Headline.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Headline.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Headline.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Headline.Location = New System.Drawing.Point(21, 16)
        Me.Label_Headline.Name = "Label_Headline"
        Me.Label_Headline.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Headline.Size = New System.Drawing.Size(52, 13)
        Me.Label_Headline.TabIndex = 139
        Me.Label_Headline.Text = "Headline:"
        '
        'TextBox_IptcHeadline
        '
        Me.TextBox_IptcHeadline.AcceptsReturn = True
        Me.TextBox_IptcHeadline.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcHeadline.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcHeadline.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcHeadline.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcHeadline.Location = New System.Drawing.Point(105, 16)
        Me.TextBox_IptcHeadline.MaxLength = 0
        Me.TextBox_IptcHeadline.Name = "TextBox_IptcHeadline"
        Me.TextBox_IptcHeadline.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcHeadline.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcHeadline.TabIndex = 1
        '
        'TextBox_IptcCopyRight
        '
        Me.TextBox_IptcCopyRight.AcceptsReturn = True
        Me.TextBox_IptcCopyRight.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcCopyRight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcCopyRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcCopyRight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcCopyRight.Location = New System.Drawing.Point(105, 390)
        Me.TextBox_IptcCopyRight.MaxLength = 0
        Me.TextBox_IptcCopyRight.Name = "TextBox_IptcCopyRight"
        Me.TextBox_IptcCopyRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcCopyRight.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcCopyRight.TabIndex = 16
        '
        'TextBox_IptcCaption
        '
        Me.TextBox_IptcCaption.AcceptsReturn = True
        Me.TextBox_IptcCaption.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcCaption.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcCaption.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcCaption.Location = New System.Drawing.Point(105, 42)
        Me.TextBox_IptcCaption.MaxLength = 0
        Me.TextBox_IptcCaption.Name = "TextBox_IptcCaption"
        Me.TextBox_IptcCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcCaption.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcCaption.TabIndex = 2
        '
        'TextBox_IptcCaptionWriter
        '
        Me.TextBox_IptcCaptionWriter.AcceptsReturn = True
        Me.TextBox_IptcCaptionWriter.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcCaptionWriter.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcCaptionWriter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcCaptionWriter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcCaptionWriter.Location = New System.Drawing.Point(105, 69)
        Me.TextBox_IptcCaptionWriter.MaxLength = 0
        Me.TextBox_IptcCaptionWriter.Name = "TextBox_IptcCaptionWriter"
        Me.TextBox_IptcCaptionWriter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcCaptionWriter.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcCaptionWriter.TabIndex = 3
        '
        'TextBox_IptcCategories
        '
        Me.TextBox_IptcCategories.AcceptsReturn = True
        Me.TextBox_IptcCategories.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcCategories.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcCategories.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcCategories.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcCategories.Location = New System.Drawing.Point(105, 96)
        Me.TextBox_IptcCategories.MaxLength = 0
        Me.TextBox_IptcCategories.Name = "TextBox_IptcCategories"
        Me.TextBox_IptcCategories.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcCategories.Size = New System.Drawing.Size(157, 20)
        Me.TextBox_IptcCategories.TabIndex = 4
        '
        'TextBox_IptcByLine
        '
        Me.TextBox_IptcByLine.AcceptsReturn = True
        Me.TextBox_IptcByLine.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcByLine.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcByLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcByLine.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcByLine.Location = New System.Drawing.Point(105, 123)
        Me.TextBox_IptcByLine.MaxLength = 0
        Me.TextBox_IptcByLine.Name = "TextBox_IptcByLine"
        Me.TextBox_IptcByLine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcByLine.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcByLine.TabIndex = 6
        '
        'TextBox_IptcByLineTitle
        '
        Me.TextBox_IptcByLineTitle.AcceptsReturn = True
        Me.TextBox_IptcByLineTitle.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcByLineTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcByLineTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcByLineTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcByLineTitle.Location = New System.Drawing.Point(105, 150)
        Me.TextBox_IptcByLineTitle.MaxLength = 0
        Me.TextBox_IptcByLineTitle.Name = "TextBox_IptcByLineTitle"
        Me.TextBox_IptcByLineTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcByLineTitle.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcByLineTitle.TabIndex = 7
        '
        'TextBox_IptcCredits
        '
        Me.TextBox_IptcCredits.AcceptsReturn = True
        Me.TextBox_IptcCredits.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcCredits.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcCredits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcCredits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcCredits.Location = New System.Drawing.Point(105, 174)
        Me.TextBox_IptcCredits.MaxLength = 0
        Me.TextBox_IptcCredits.Name = "TextBox_IptcCredits"
        Me.TextBox_IptcCredits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcCredits.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcCredits.TabIndex = 8
        '
        'TextBox_IptcSource
        '
        Me.TextBox_IptcSource.AcceptsReturn = True
        Me.TextBox_IptcSource.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcSource.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcSource.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcSource.Location = New System.Drawing.Point(105, 198)
        Me.TextBox_IptcSource.MaxLength = 0
        Me.TextBox_IptcSource.Name = "TextBox_IptcSource"
        Me.TextBox_IptcSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcSource.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcSource.TabIndex = 9
        '
        'TextBox_IptcName
        '
        Me.TextBox_IptcName.AcceptsReturn = True
        Me.TextBox_IptcName.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcName.Location = New System.Drawing.Point(105, 225)
        Me.TextBox_IptcName.MaxLength = 0
        Me.TextBox_IptcName.Name = "TextBox_IptcName"
        Me.TextBox_IptcName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcName.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcName.TabIndex = 10
        '
        'TextBox_IptcCity
        '
        Me.TextBox_IptcCity.AcceptsReturn = True
        Me.TextBox_IptcCity.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcCity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcCity.Location = New System.Drawing.Point(105, 277)
        Me.TextBox_IptcCity.MaxLength = 0
        Me.TextBox_IptcCity.Name = "TextBox_IptcCity"
        Me.TextBox_IptcCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcCity.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcCity.TabIndex = 12
        '
        'TextBox_IptcProvince
        '
        Me.TextBox_IptcProvince.AcceptsReturn = True
        Me.TextBox_IptcProvince.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcProvince.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcProvince.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcProvince.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcProvince.Location = New System.Drawing.Point(105, 301)
        Me.TextBox_IptcProvince.MaxLength = 0
        Me.TextBox_IptcProvince.Name = "TextBox_IptcProvince"
        Me.TextBox_IptcProvince.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcProvince.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcProvince.TabIndex = 13
        '
        'TextBox_IptcCountry
        '
        Me.TextBox_IptcCountry.AcceptsReturn = True
        Me.TextBox_IptcCountry.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcCountry.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcCountry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcCountry.Location = New System.Drawing.Point(105, 325)
        Me.TextBox_IptcCountry.MaxLength = 0
        Me.TextBox_IptcCountry.Name = "TextBox_IptcCountry"
        Me.TextBox_IptcCountry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcCountry.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcCountry.TabIndex = 14
        '
        'TextBox_IptcKeywords
        '
        Me.TextBox_IptcKeywords.AcceptsReturn = True
        Me.TextBox_IptcKeywords.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcKeywords.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcKeywords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcKeywords.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcKeywords.Location = New System.Drawing.Point(105, 349)
        Me.TextBox_IptcKeywords.MaxLength = 0
        Me.TextBox_IptcKeywords.Multiline = True
        Me.TextBox_IptcKeywords.Name = "TextBox_IptcKeywords"
        Me.TextBox_IptcKeywords.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcKeywords.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_IptcKeywords.Size = New System.Drawing.Size(340, 35)
        Me.TextBox_IptcKeywords.TabIndex = 15
        '
        'TextBox_IptcDate
        '
        Me.TextBox_IptcDate.AcceptsReturn = True
        Me.TextBox_IptcDate.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox_IptcDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcDate.Location = New System.Drawing.Point(105, 251)
        Me.TextBox_IptcDate.MaxLength = 0
        Me.TextBox_IptcDate.Name = "TextBox_IptcDate"
        Me.TextBox_IptcDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcDate.Size = New System.Drawing.Size(340, 20)
        Me.TextBox_IptcDate.TabIndex = 11
        '
        'Label_Copyright
        '
        Me.Label_Copyright.AutoSize = True
        Me.Label_Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Label_Copyright.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Copyright.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Copyright.Location = New System.Drawing.Point(21, 393)
        Me.Label_Copyright.Name = "Label_Copyright"
        Me.Label_Copyright.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Copyright.Size = New System.Drawing.Size(54, 13)
        Me.Label_Copyright.TabIndex = 124
        Me.Label_Copyright.Text = "Copyright:"
        '
        'Label_Caption
        '
        Me.Label_Caption.AutoSize = True
        Me.Label_Caption.BackColor = System.Drawing.Color.Transparent
        Me.Label_Caption.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Caption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Caption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Caption.Location = New System.Drawing.Point(21, 42)
        Me.Label_Caption.Name = "Label_Caption"
        Me.Label_Caption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Caption.Size = New System.Drawing.Size(46, 13)
        Me.Label_Caption.TabIndex = 125
        Me.Label_Caption.Text = "Caption:"
        '
        'Label_CaptionWriter
        '
        Me.Label_CaptionWriter.AutoSize = True
        Me.Label_CaptionWriter.BackColor = System.Drawing.Color.Transparent
        Me.Label_CaptionWriter.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_CaptionWriter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CaptionWriter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_CaptionWriter.Location = New System.Drawing.Point(21, 69)
        Me.Label_CaptionWriter.Name = "Label_CaptionWriter"
        Me.Label_CaptionWriter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_CaptionWriter.Size = New System.Drawing.Size(68, 13)
        Me.Label_CaptionWriter.TabIndex = 126
        Me.Label_CaptionWriter.Text = "Writer Editor:"
        '
        'Label_Categories
        '
        Me.Label_Categories.AutoSize = True
        Me.Label_Categories.BackColor = System.Drawing.Color.Transparent
        Me.Label_Categories.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Categories.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Categories.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Categories.Location = New System.Drawing.Point(21, 96)
        Me.Label_Categories.Name = "Label_Categories"
        Me.Label_Categories.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Categories.Size = New System.Drawing.Size(60, 13)
        Me.Label_Categories.TabIndex = 127
        Me.Label_Categories.Text = "Categories:"
        '
        'Label_ByLine
        '
        Me.Label_ByLine.AutoSize = True
        Me.Label_ByLine.BackColor = System.Drawing.Color.Transparent
        Me.Label_ByLine.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ByLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ByLine.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_ByLine.Location = New System.Drawing.Point(21, 123)
        Me.Label_ByLine.Name = "Label_ByLine"
        Me.Label_ByLine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ByLine.Size = New System.Drawing.Size(42, 13)
        Me.Label_ByLine.TabIndex = 128
        Me.Label_ByLine.Text = "ByLine:"
        '
        'Label_ByLineTitle
        '
        Me.Label_ByLineTitle.AutoSize = True
        Me.Label_ByLineTitle.BackColor = System.Drawing.Color.Transparent
        Me.Label_ByLineTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ByLineTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ByLineTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_ByLineTitle.Location = New System.Drawing.Point(21, 150)
        Me.Label_ByLineTitle.Name = "Label_ByLineTitle"
        Me.Label_ByLineTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ByLineTitle.Size = New System.Drawing.Size(65, 13)
        Me.Label_ByLineTitle.TabIndex = 129
        Me.Label_ByLineTitle.Text = "ByLine Title:"
        '
        'Label_Credits
        '
        Me.Label_Credits.AutoSize = True
        Me.Label_Credits.BackColor = System.Drawing.Color.Transparent
        Me.Label_Credits.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Credits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Credits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Credits.Location = New System.Drawing.Point(21, 174)
        Me.Label_Credits.Name = "Label_Credits"
        Me.Label_Credits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Credits.Size = New System.Drawing.Size(42, 13)
        Me.Label_Credits.TabIndex = 130
        Me.Label_Credits.Text = "Credits:"
        '
        'Label_Source
        '
        Me.Label_Source.AutoSize = True
        Me.Label_Source.BackColor = System.Drawing.Color.Transparent
        Me.Label_Source.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Source.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Source.Location = New System.Drawing.Point(21, 198)
        Me.Label_Source.Name = "Label_Source"
        Me.Label_Source.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Source.Size = New System.Drawing.Size(44, 13)
        Me.Label_Source.TabIndex = 131
        Me.Label_Source.Text = "Source:"
        '
        'Label_ObjectName
        '
        Me.Label_ObjectName.AutoSize = True
        Me.Label_ObjectName.BackColor = System.Drawing.Color.Transparent
        Me.Label_ObjectName.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_ObjectName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_ObjectName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_ObjectName.Location = New System.Drawing.Point(21, 225)
        Me.Label_ObjectName.Name = "Label_ObjectName"
        Me.Label_ObjectName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_ObjectName.Size = New System.Drawing.Size(72, 13)
        Me.Label_ObjectName.TabIndex = 132
        Me.Label_ObjectName.Text = "Object Name:"
        '
        'Label_City
        '
        Me.Label_City.AutoSize = True
        Me.Label_City.BackColor = System.Drawing.Color.Transparent
        Me.Label_City.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_City.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_City.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_City.Location = New System.Drawing.Point(21, 280)
        Me.Label_City.Name = "Label_City"
        Me.Label_City.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_City.Size = New System.Drawing.Size(27, 13)
        Me.Label_City.TabIndex = 133
        Me.Label_City.Text = "City:"
        '
        'Label_Province
        '
        Me.Label_Province.AutoSize = True
        Me.Label_Province.BackColor = System.Drawing.Color.Transparent
        Me.Label_Province.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Province.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Province.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Province.Location = New System.Drawing.Point(21, 304)
        Me.Label_Province.Name = "Label_Province"
        Me.Label_Province.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Province.Size = New System.Drawing.Size(35, 13)
        Me.Label_Province.TabIndex = 134
        Me.Label_Province.Text = "State:"
        '
        'Label_Country
        '
        Me.Label_Country.AutoSize = True
        Me.Label_Country.BackColor = System.Drawing.Color.Transparent
        Me.Label_Country.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Country.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Country.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Country.Location = New System.Drawing.Point(21, 328)
        Me.Label_Country.Name = "Label_Country"
        Me.Label_Country.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Country.Size = New System.Drawing.Size(46, 13)
        Me.Label_Country.TabIndex = 135
        Me.Label_Country.Text = "Country:"
        '
        'Label_Keywords
        '
        Me.Label_Keywords.AutoSize = True
        Me.Label_Keywords.BackColor = System.Drawing.Color.Transparent
        Me.Label_Keywords.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Keywords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Keywords.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Keywords.Location = New System.Drawing.Point(21, 352)
        Me.Label_Keywords.Name = "Label_Keywords"
        Me.Label_Keywords.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Keywords.Size = New System.Drawing.Size(56, 13)
        Me.Label_Keywords.TabIndex = 136
        Me.Label_Keywords.Text = "Keywords:"
        '
        'Label_Urgence
        '
        Me.Label_Urgence.AutoSize = True
        Me.Label_Urgence.BackColor = System.Drawing.Color.Transparent
        Me.Label_Urgence.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Urgence.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Urgence.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_Urgence.Location = New System.Drawing.Point(283, 99)
        Me.Label_Urgence.Name = "Label_Urgence"
        Me.Label_Urgence.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Urgence.Size = New System.Drawing.Size(41, 13)
        Me.Label_Urgence.TabIndex = 137
        Me.Label_Urgence.Text = "Priority:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(21, 254)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(33, 13)
        Me.Label15.TabIndex = 138
        Me.Label15.Text = "Date:"
        '
        'TextBox_IptcUrgence
        '
        Me.TextBox_IptcUrgence.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_IptcUrgence.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_IptcUrgence.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_IptcUrgence.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox_IptcUrgence.Items.AddRange(New Object() {"1 : High", "2", "3", "4", "5", "6 : Normal", "7", "8 : Low"})
        Me.TextBox_IptcUrgence.Location = New System.Drawing.Point(333, 96)
        Me.TextBox_IptcUrgence.Name = "TextBox_IptcUrgence"
        Me.TextBox_IptcUrgence.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox_IptcUrgence.Size = New System.Drawing.Size(112, 21)
        Me.TextBox_IptcUrgence.TabIndex = 5
        '
        'Label_File
        '
        Me.Label_File.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_File.AutoSize = True
        Me.Label_File.BackColor = System.Drawing.Color.Transparent
        Me.Label_File.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_File.Location = New System.Drawing.Point(24, 553)
        Me.Label_File.Name = "Label_File"
        Me.Label_File.Size = New System.Drawing.Size(49, 13)
        Me.Label_File.TabIndex = 50
        Me.Label_File.Text = "Fichier:"
        '
        'TextBox_File
        '
        Me.TextBox_File.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_File.BackColor = System.Drawing.Color.White
        Me.TextBox_File.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_File.Location = New System.Drawing.Point(79, 551)
        Me.TextBox_File.Name = "TextBox_File"
        Me.TextBox_File.ReadOnly = True
        Me.TextBox_File.Size = New System.Drawing.Size(375, 20)
        Me.TextBox_File.TabIndex = 49
        Me.TextBox_File.TabStop = False
        '
        'Button_Next
        '
        Me.Button_Next.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Next.Image = My.Resources.Resources.FlecheDroite
        Me.Button_Next.Location = New System.Drawing.Point(260, 577)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(50, 30)
        Me.Button_Next.TabIndex = 105
        Me.ToolTip1.SetToolTip(Me.Button_Next, "Sélectionner l'image suivante")
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'Button_Previous
        '
        Me.Button_Previous.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Previous.Image = My.Resources.Resources.FlecheGauche
        Me.Button_Previous.Location = New System.Drawing.Point(204, 577)
        Me.Button_Previous.Name = "Button_Previous"
        Me.Button_Previous.Size = New System.Drawing.Size(50, 30)
        Me.Button_Previous.TabIndex = 104
        Me.ToolTip1.SetToolTip(Me.Button_Previous, "Sélectionner l'image précédente")
        Me.Button_Previous.UseVisualStyleBackColor = True
        '
        'Button_View
        '
        Me.Button_View.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_View.Enabled = False
        Me.Button_View.Image = CType(resources.GetObject("Button_View.Image"), System.Drawing.Image)
        Me.Button_View.Location = New System.Drawing.Point(460, 551)
        Me.Button_View.Name = "Button_View"
        Me.Button_View.Size = New System.Drawing.Size(27, 20)
        Me.Button_View.TabIndex = 100
        Me.Button_View.UseVisualStyleBackColor = True
        '
        'Button_Open
        '
        Me.Button_Open.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Open.Image = CType(resources.GetObject("Button_Open.Image"), System.Drawing.Image)
        Me.Button_Open.Location = New System.Drawing.Point(123, 577)
        Me.Button_Open.Name = "Button_Open"
        Me.Button_Open.Size = New System.Drawing.Size(45, 30)
        Me.Button_Open.TabIndex = 102
        Me.Button_Open.UseVisualStyleBackColor = True
        '
        'Button_Refresh
        '
        Me.Button_Refresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Refresh.Image = CType(resources.GetObject("Button_Refresh.Image"), System.Drawing.Image)
        Me.Button_Refresh.Location = New System.Drawing.Point(76, 577)
        Me.Button_Refresh.Name = "Button_Refresh"
        Me.Button_Refresh.Size = New System.Drawing.Size(45, 30)
        Me.Button_Refresh.TabIndex = 101
        Me.Button_Refresh.UseVisualStyleBackColor = True
        '
        'Button_Exit
        '
        Me.Button_Exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Exit.Image = CType(resources.GetObject("Button_Exit.Image"), System.Drawing.Image)
        Me.Button_Exit.Location = New System.Drawing.Point(433, 577)
        Me.Button_Exit.Name = "Button_Exit"
        Me.Button_Exit.Size = New System.Drawing.Size(50, 30)
        Me.Button_Exit.TabIndex = 103
        Me.Button_Exit.UseVisualStyleBackColor = True
        '
        'Button_Help
        '
        Me.Button_Help.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Help.Image = My.Resources.Resources.Help
        Me.Button_Help.Location = New System.Drawing.Point(12, 580)
        Me.Button_Help.Name = "Button_Help"
        Me.Button_Help.Size = New System.Drawing.Size(25, 25)
        Me.Button_Help.TabIndex = 106
        Me.Button_Help.UseVisualStyleBackColor = True
        '
        'frmMetaTags
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(499, 613)
        Me.Controls.Add(Me.Button_Help)
        Me.Controls.Add(Me.Button_Next)
        Me.Controls.Add(Me.Button_Previous)
        Me.Controls.Add(Me.Button_View)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button_Open)
        Me.Controls.Add(Me.Button_Refresh)
        Me.Controls.Add(Me.Label_File)
        Me.Controls.Add(Me.TextBox_File)
        Me.Controls.Add(Me.Button_Exit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMetaTags"
        Me.Text = "MetaData (Tags)"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents ListView_MetaTags As System.Windows.Forms.ListView
    Public WithEvents Column_Name As System.Windows.Forms.ColumnHeader
    Public WithEvents Column_Value As System.Windows.Forms.ColumnHeader
    Public WithEvents TextBox_ExifDescription As System.Windows.Forms.TextBox
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Button_Open As System.Windows.Forms.Button
    Friend WithEvents Button_Refresh As System.Windows.Forms.Button
    Friend WithEvents Label_File As System.Windows.Forms.Label
    Friend WithEvents TextBox_File As System.Windows.Forms.TextBox
    Friend WithEvents Button_Exit As System.Windows.Forms.Button
    Friend WithEvents Column_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents Label_Headline As System.Windows.Forms.Label
    Public WithEvents TextBox_IptcHeadline As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcCopyRight As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcCaption As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcCaptionWriter As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcCategories As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcByLine As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcByLineTitle As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcCredits As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcSource As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcName As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcCity As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcProvince As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcCountry As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcKeywords As System.Windows.Forms.TextBox
    Public WithEvents TextBox_IptcDate As System.Windows.Forms.TextBox
    Public WithEvents Label_Copyright As System.Windows.Forms.Label
    Public WithEvents Label_Caption As System.Windows.Forms.Label
    Public WithEvents Label_CaptionWriter As System.Windows.Forms.Label
    Public WithEvents Label_Categories As System.Windows.Forms.Label
    Public WithEvents Label_ByLine As System.Windows.Forms.Label
    Public WithEvents Label_ByLineTitle As System.Windows.Forms.Label
    Public WithEvents Label_Credits As System.Windows.Forms.Label
    Public WithEvents Label_Source As System.Windows.Forms.Label
    Public WithEvents Label_ObjectName As System.Windows.Forms.Label
    Public WithEvents Label_City As System.Windows.Forms.Label
    Public WithEvents Label_Province As System.Windows.Forms.Label
    Public WithEvents Label_Country As System.Windows.Forms.Label
    Public WithEvents Label_Keywords As System.Windows.Forms.Label
    Public WithEvents Label_Urgence As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents TextBox_IptcUrgence As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents TextBox_ExifModifyDate As System.Windows.Forms.TextBox
    Public WithEvents TextBox_ExifArtist As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents TextBox_ExifSoftware As System.Windows.Forms.TextBox
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents TextBox_ExifModel As System.Windows.Forms.TextBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents TextBox_ExifMake As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents TextBox_MComments As System.Windows.Forms.TextBox
    Public WithEvents Label_TextBox_MDateOriginal As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents TextBox_MSubject As System.Windows.Forms.TextBox
    Public WithEvents TextBox_MKeywords As System.Windows.Forms.TextBox
    Public WithEvents TextBox_MAuthor As System.Windows.Forms.TextBox
    Public WithEvents TextBox_MTitle As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button_View As System.Windows.Forms.Button
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents TextBox_ExifDateTimeOriginal As System.Windows.Forms.TextBox
    Public WithEvents TextBox_ExifCopyright As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button_Import As System.Windows.Forms.Button
    Friend WithEvents Button_Clear As System.Windows.Forms.Button
    Friend WithEvents CheckBox_IPTC As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_GPS As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_EXIF As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_All As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_MS As System.Windows.Forms.CheckBox
    Public WithEvents TextBox_DocumentName As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button_ImporteFileName As System.Windows.Forms.Button
    Friend WithEvents Button_Next As System.Windows.Forms.Button
    Friend WithEvents Button_Previous As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents Label_Latitude As System.Windows.Forms.Label
    Public WithEvents TextBox_Latitude As System.Windows.Forms.TextBox
    Public WithEvents TextBox_Longitude As System.Windows.Forms.TextBox
    Public WithEvents Label_Longitude As System.Windows.Forms.Label
    Friend WithEvents Button_GetLacation As System.Windows.Forms.Button
    Friend WithEvents Button_CheckGoogle As System.Windows.Forms.Button
    Friend WithEvents Button_Help As System.Windows.Forms.Button
End Class
