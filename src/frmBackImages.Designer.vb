Option Compare Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackImages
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackImages))
        Me.PictureBox_Jeans = New System.Windows.Forms.PictureBox
        Me.PictureBox_Smile = New System.Windows.Forms.PictureBox
        Me.PictureBox_Heart = New System.Windows.Forms.PictureBox
        Me.PictureBox_Baby = New System.Windows.Forms.PictureBox
        Me.PictureBox_Smiley = New System.Windows.Forms.PictureBox
        Me.PictureBox_LeatherBrun = New System.Windows.Forms.PictureBox
        Me.PictureBox_LeatherBlue = New System.Windows.Forms.PictureBox
        Me.PictureBox_Rock = New System.Windows.Forms.PictureBox
        Me.PictureBox_Paint = New System.Windows.Forms.PictureBox
        Me.PictureBox_Feather = New System.Windows.Forms.PictureBox
        Me.PictureBox_Paws = New System.Windows.Forms.PictureBox
        Me.PictureBox_Brick = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox_Jeans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Smile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Heart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Baby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Smiley, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_LeatherBrun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_LeatherBlue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Rock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Paint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Feather, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Paws, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Brick, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox_Jeans
        '
        Me.PictureBox_Jeans.Image = My.Resources.Resources.BR_Jeans
        Me.PictureBox_Jeans.Location = New System.Drawing.Point(261, 254)
        Me.PictureBox_Jeans.Name = "PictureBox_Jeans"
        Me.PictureBox_Jeans.Size = New System.Drawing.Size(94, 105)
        Me.PictureBox_Jeans.TabIndex = 11
        Me.PictureBox_Jeans.TabStop = False
        '
        'PictureBox_Smile
        '
        Me.PictureBox_Smile.Image = My.Resources.Resources.BG_Smile
        Me.PictureBox_Smile.Location = New System.Drawing.Point(145, 253)
        Me.PictureBox_Smile.Name = "PictureBox_Smile"
        Me.PictureBox_Smile.Size = New System.Drawing.Size(94, 105)
        Me.PictureBox_Smile.TabIndex = 10
        Me.PictureBox_Smile.TabStop = False
        '
        'PictureBox_Heart
        '
        Me.PictureBox_Heart.Image = My.Resources.Resources.BG_Heart
        Me.PictureBox_Heart.Location = New System.Drawing.Point(21, 253)
        Me.PictureBox_Heart.Name = "PictureBox_Heart"
        Me.PictureBox_Heart.Size = New System.Drawing.Size(94, 105)
        Me.PictureBox_Heart.TabIndex = 9
        Me.PictureBox_Heart.TabStop = False
        '
        'PictureBox_Baby
        '
        Me.PictureBox_Baby.Image = My.Resources.Resources.BG_Baby
        Me.PictureBox_Baby.Location = New System.Drawing.Point(469, 143)
        Me.PictureBox_Baby.Name = "PictureBox_Baby"
        Me.PictureBox_Baby.Size = New System.Drawing.Size(106, 105)
        Me.PictureBox_Baby.TabIndex = 8
        Me.PictureBox_Baby.TabStop = False
        '
        'PictureBox_Smiley
        '
        Me.PictureBox_Smiley.Image = My.Resources.Resources.BG_Smiley
        Me.PictureBox_Smiley.Location = New System.Drawing.Point(357, 143)
        Me.PictureBox_Smiley.Name = "PictureBox_Smiley"
        Me.PictureBox_Smiley.Size = New System.Drawing.Size(106, 105)
        Me.PictureBox_Smiley.TabIndex = 7
        Me.PictureBox_Smiley.TabStop = False
        '
        'PictureBox_LeatherBrun
        '
        Me.PictureBox_LeatherBrun.Image = My.Resources.Resources.BG_LeatherBrun
        Me.PictureBox_LeatherBrun.Location = New System.Drawing.Point(245, 143)
        Me.PictureBox_LeatherBrun.Name = "PictureBox_LeatherBrun"
        Me.PictureBox_LeatherBrun.Size = New System.Drawing.Size(106, 105)
        Me.PictureBox_LeatherBrun.TabIndex = 6
        Me.PictureBox_LeatherBrun.TabStop = False
        '
        'PictureBox_LeatherBlue
        '
        Me.PictureBox_LeatherBlue.Image = My.Resources.Resources.BG_LeatherBlue
        Me.PictureBox_LeatherBlue.Location = New System.Drawing.Point(133, 143)
        Me.PictureBox_LeatherBlue.Name = "PictureBox_LeatherBlue"
        Me.PictureBox_LeatherBlue.Size = New System.Drawing.Size(106, 105)
        Me.PictureBox_LeatherBlue.TabIndex = 5
        Me.PictureBox_LeatherBlue.TabStop = False
        '
        'PictureBox_Rock
        '
        Me.PictureBox_Rock.Image = My.Resources.Resources.BG_Rock
        Me.PictureBox_Rock.Location = New System.Drawing.Point(12, 143)
        Me.PictureBox_Rock.Name = "PictureBox_Rock"
        Me.PictureBox_Rock.Size = New System.Drawing.Size(115, 87)
        Me.PictureBox_Rock.TabIndex = 4
        Me.PictureBox_Rock.TabStop = False
        '
        'PictureBox_Paint
        '
        Me.PictureBox_Paint.Image = My.Resources.Resources.BG_Paint
        Me.PictureBox_Paint.Location = New System.Drawing.Point(393, 6)
        Me.PictureBox_Paint.Name = "PictureBox_Paint"
        Me.PictureBox_Paint.Size = New System.Drawing.Size(106, 105)
        Me.PictureBox_Paint.TabIndex = 3
        Me.PictureBox_Paint.TabStop = False
        '
        'PictureBox_Feather
        '
        Me.PictureBox_Feather.Image = CType(resources.GetObject("PictureBox_Feather.Image"), System.Drawing.Image)
        Me.PictureBox_Feather.Location = New System.Drawing.Point(261, 6)
        Me.PictureBox_Feather.Name = "PictureBox_Feather"
        Me.PictureBox_Feather.Size = New System.Drawing.Size(126, 91)
        Me.PictureBox_Feather.TabIndex = 2
        Me.PictureBox_Feather.TabStop = False
        '
        'PictureBox_Paws
        '
        Me.PictureBox_Paws.Image = CType(resources.GetObject("PictureBox_Paws.Image"), System.Drawing.Image)
        Me.PictureBox_Paws.Location = New System.Drawing.Point(133, 6)
        Me.PictureBox_Paws.Name = "PictureBox_Paws"
        Me.PictureBox_Paws.Size = New System.Drawing.Size(122, 122)
        Me.PictureBox_Paws.TabIndex = 1
        Me.PictureBox_Paws.TabStop = False
        '
        'PictureBox_Brick
        '
        Me.PictureBox_Brick.Image = CType(resources.GetObject("PictureBox_Brick.Image"), System.Drawing.Image)
        Me.PictureBox_Brick.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox_Brick.Name = "PictureBox_Brick"
        Me.PictureBox_Brick.Size = New System.Drawing.Size(115, 116)
        Me.PictureBox_Brick.TabIndex = 0
        Me.PictureBox_Brick.TabStop = False
        '
        'frmBackImages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 370)
        Me.Controls.Add(Me.PictureBox_Jeans)
        Me.Controls.Add(Me.PictureBox_Smile)
        Me.Controls.Add(Me.PictureBox_Heart)
        Me.Controls.Add(Me.PictureBox_Baby)
        Me.Controls.Add(Me.PictureBox_Smiley)
        Me.Controls.Add(Me.PictureBox_LeatherBrun)
        Me.Controls.Add(Me.PictureBox_LeatherBlue)
        Me.Controls.Add(Me.PictureBox_Rock)
        Me.Controls.Add(Me.PictureBox_Paint)
        Me.Controls.Add(Me.PictureBox_Feather)
        Me.Controls.Add(Me.PictureBox_Paws)
        Me.Controls.Add(Me.PictureBox_Brick)
        Me.Name = "frmBackImages"
        Me.Text = "frmBackImages"
        CType(Me.PictureBox_Jeans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Smile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Heart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Baby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Smiley, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_LeatherBrun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_LeatherBlue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Rock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Paint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Feather, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Paws, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Brick, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox_Brick As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Paws As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Feather As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Paint As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Rock As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_LeatherBlue As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_LeatherBrun As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Smiley As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Baby As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Heart As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Smile As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_Jeans As System.Windows.Forms.PictureBox
End Class
