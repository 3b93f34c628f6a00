<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaskVideo
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.ButtonTrailerSprecher = New System.Windows.Forms.Button()
        Me.ButtonTrailer2006 = New System.Windows.Forms.Button()
        Me.ButtonTrailer2007 = New System.Windows.Forms.Button()
        Me.ButtonTrailer2008 = New System.Windows.Forms.Button()
        Me.ButtonTrailerRelease = New System.Windows.Forms.Button()
        Me.MaskVideoBackImage = New System.Windows.Forms.PictureBox()
        Me.ButtonUser = New System.Windows.Forms.Button()
        Me.VideoCode = New System.Windows.Forms.TextBox()
        Me.ButtonUserNext = New System.Windows.Forms.Button()
        Me.ButtonUserPrevious = New System.Windows.Forms.Button()
        Me.UserVideosFoundLabel = New System.Windows.Forms.Label()
        Me.FlashPlayer1 = New NehrimLauncher.FlashPlayer()
        CType(Me.MaskVideoBackImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonTrailerSprecher
        '
        Me.ButtonTrailerSprecher.BackColor = System.Drawing.Color.Transparent
        Me.ButtonTrailerSprecher.FlatAppearance.BorderSize = 0
        Me.ButtonTrailerSprecher.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ButtonTrailerSprecher.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTrailerSprecher.Font = New System.Drawing.Font("Tahoma Small Cap", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonTrailerSprecher.ForeColor = System.Drawing.Color.DarkOrange
        Me.ButtonTrailerSprecher.Location = New System.Drawing.Point(393, 192)
        Me.ButtonTrailerSprecher.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonTrailerSprecher.Name = "ButtonTrailerSprecher"
        Me.ButtonTrailerSprecher.Size = New System.Drawing.Size(192, 23)
        Me.ButtonTrailerSprecher.TabIndex = 68
        Me.ButtonTrailerSprecher.Text = "Sprechertrailer"
        Me.ButtonTrailerSprecher.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonTrailerSprecher.UseVisualStyleBackColor = False
        '
        'ButtonTrailer2006
        '
        Me.ButtonTrailer2006.BackColor = System.Drawing.Color.Transparent
        Me.ButtonTrailer2006.FlatAppearance.BorderSize = 0
        Me.ButtonTrailer2006.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ButtonTrailer2006.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTrailer2006.Font = New System.Drawing.Font("Tahoma Small Cap", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonTrailer2006.ForeColor = System.Drawing.Color.DarkOrange
        Me.ButtonTrailer2006.Location = New System.Drawing.Point(393, 163)
        Me.ButtonTrailer2006.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonTrailer2006.Name = "ButtonTrailer2006"
        Me.ButtonTrailer2006.Size = New System.Drawing.Size(192, 23)
        Me.ButtonTrailer2006.TabIndex = 65
        Me.ButtonTrailer2006.Text = "Trailer 2006"
        Me.ButtonTrailer2006.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonTrailer2006.UseVisualStyleBackColor = False
        '
        'ButtonTrailer2007
        '
        Me.ButtonTrailer2007.BackColor = System.Drawing.Color.Transparent
        Me.ButtonTrailer2007.FlatAppearance.BorderSize = 0
        Me.ButtonTrailer2007.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ButtonTrailer2007.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTrailer2007.Font = New System.Drawing.Font("Tahoma Small Cap", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonTrailer2007.ForeColor = System.Drawing.Color.DarkOrange
        Me.ButtonTrailer2007.Location = New System.Drawing.Point(393, 134)
        Me.ButtonTrailer2007.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonTrailer2007.Name = "ButtonTrailer2007"
        Me.ButtonTrailer2007.Size = New System.Drawing.Size(192, 23)
        Me.ButtonTrailer2007.TabIndex = 64
        Me.ButtonTrailer2007.Text = "Trailer 2007"
        Me.ButtonTrailer2007.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonTrailer2007.UseVisualStyleBackColor = False
        '
        'ButtonTrailer2008
        '
        Me.ButtonTrailer2008.BackColor = System.Drawing.Color.Transparent
        Me.ButtonTrailer2008.FlatAppearance.BorderSize = 0
        Me.ButtonTrailer2008.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ButtonTrailer2008.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTrailer2008.Font = New System.Drawing.Font("Tahoma Small Cap", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonTrailer2008.ForeColor = System.Drawing.Color.DarkOrange
        Me.ButtonTrailer2008.Location = New System.Drawing.Point(393, 106)
        Me.ButtonTrailer2008.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonTrailer2008.Name = "ButtonTrailer2008"
        Me.ButtonTrailer2008.Size = New System.Drawing.Size(192, 22)
        Me.ButtonTrailer2008.TabIndex = 63
        Me.ButtonTrailer2008.Text = "Trailer 2008"
        Me.ButtonTrailer2008.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonTrailer2008.UseVisualStyleBackColor = False
        '
        'ButtonTrailerRelease
        '
        Me.ButtonTrailerRelease.BackColor = System.Drawing.Color.Transparent
        Me.ButtonTrailerRelease.FlatAppearance.BorderSize = 0
        Me.ButtonTrailerRelease.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ButtonTrailerRelease.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTrailerRelease.Font = New System.Drawing.Font("Tahoma Small Cap", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonTrailerRelease.ForeColor = System.Drawing.Color.DarkOrange
        Me.ButtonTrailerRelease.Location = New System.Drawing.Point(393, 78)
        Me.ButtonTrailerRelease.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonTrailerRelease.Name = "ButtonTrailerRelease"
        Me.ButtonTrailerRelease.Size = New System.Drawing.Size(192, 22)
        Me.ButtonTrailerRelease.TabIndex = 62
        Me.ButtonTrailerRelease.Text = "Releasetrailer"
        Me.ButtonTrailerRelease.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonTrailerRelease.UseVisualStyleBackColor = False
        '
        'MaskVideoBackImage
        '
        Me.MaskVideoBackImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaskVideoBackImage.Image = Global.NehrimLauncher.My.Resources.Resources.NehrimLauncherBigImageMask01Black
        Me.MaskVideoBackImage.Location = New System.Drawing.Point(0, 0)
        Me.MaskVideoBackImage.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaskVideoBackImage.Name = "MaskVideoBackImage"
        Me.MaskVideoBackImage.Size = New System.Drawing.Size(595, 352)
        Me.MaskVideoBackImage.TabIndex = 62
        Me.MaskVideoBackImage.TabStop = False
        '
        'ButtonUser
        '
        Me.ButtonUser.BackColor = System.Drawing.Color.Transparent
        Me.ButtonUser.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonUser.FlatAppearance.BorderSize = 0
        Me.ButtonUser.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ButtonUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUser.Font = New System.Drawing.Font("Tahoma Small Cap", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonUser.ForeColor = System.Drawing.Color.Black
        Me.ButtonUser.Location = New System.Drawing.Point(393, 18)
        Me.ButtonUser.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonUser.Name = "ButtonUser"
        Me.ButtonUser.Size = New System.Drawing.Size(192, 23)
        Me.ButtonUser.TabIndex = 87
        Me.ButtonUser.Text = "Nutzervideos"
        Me.ButtonUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonUser.UseVisualStyleBackColor = False
        '
        'VideoCode
        '
        Me.VideoCode.BackColor = System.Drawing.Color.Black
        Me.VideoCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VideoCode.Location = New System.Drawing.Point(393, 59)
        Me.VideoCode.MaxLength = 11
        Me.VideoCode.Name = "VideoCode"
        Me.VideoCode.ReadOnly = True
        Me.VideoCode.Size = New System.Drawing.Size(107, 13)
        Me.VideoCode.TabIndex = 89
        Me.VideoCode.Text = "VideoCode"
        Me.VideoCode.WordWrap = False
        '
        'ButtonUserNext
        '
        Me.ButtonUserNext.BackColor = System.Drawing.Color.Transparent
        Me.ButtonUserNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonUserNext.Enabled = False
        Me.ButtonUserNext.FlatAppearance.BorderSize = 0
        Me.ButtonUserNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ButtonUserNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUserNext.Font = New System.Drawing.Font("Tahoma Small Cap", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUserNext.ForeColor = System.Drawing.Color.Black
        Me.ButtonUserNext.Location = New System.Drawing.Point(167, 18)
        Me.ButtonUserNext.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonUserNext.Name = "ButtonUserNext"
        Me.ButtonUserNext.Size = New System.Drawing.Size(217, 23)
        Me.ButtonUserNext.TabIndex = 90
        Me.ButtonUserNext.Text = "Nächstes Video"
        Me.ButtonUserNext.UseVisualStyleBackColor = False
        '
        'ButtonUserPrevious
        '
        Me.ButtonUserPrevious.BackColor = System.Drawing.Color.Transparent
        Me.ButtonUserPrevious.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonUserPrevious.Enabled = False
        Me.ButtonUserPrevious.FlatAppearance.BorderSize = 0
        Me.ButtonUserPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ButtonUserPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUserPrevious.Font = New System.Drawing.Font("Tahoma Small Cap", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUserPrevious.ForeColor = System.Drawing.Color.Black
        Me.ButtonUserPrevious.Location = New System.Drawing.Point(3, 18)
        Me.ButtonUserPrevious.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonUserPrevious.Name = "ButtonUserPrevious"
        Me.ButtonUserPrevious.Size = New System.Drawing.Size(160, 23)
        Me.ButtonUserPrevious.TabIndex = 92
        Me.ButtonUserPrevious.Text = "Vorheriges"
        Me.ButtonUserPrevious.UseVisualStyleBackColor = False
        '
        'UserVideosFoundLabel
        '
        Me.UserVideosFoundLabel.AutoSize = True
        Me.UserVideosFoundLabel.BackColor = System.Drawing.Color.Black
        Me.UserVideosFoundLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserVideosFoundLabel.ForeColor = System.Drawing.Color.Gray
        Me.UserVideosFoundLabel.Location = New System.Drawing.Point(391, 44)
        Me.UserVideosFoundLabel.Name = "UserVideosFoundLabel"
        Me.UserVideosFoundLabel.Size = New System.Drawing.Size(99, 12)
        Me.UserVideosFoundLabel.TabIndex = 93
        Me.UserVideosFoundLabel.Text = "(Keine Videos geladen)"
        '
        'FlashPlayer1
        '
        Me.FlashPlayer1.BackColor = System.Drawing.Color.Black
        Me.FlashPlayer1.ColorTo = System.Drawing.Color.Gray
        Me.FlashPlayer1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FlashPlayer1.Location = New System.Drawing.Point(3, 44)
        Me.FlashPlayer1.Name = "FlashPlayer1"
        Me.FlashPlayer1.ShowBorder = True
        Me.FlashPlayer1.Size = New System.Drawing.Size(381, 300)
        Me.FlashPlayer1.TabIndex = 86
        '
        'MaskVideo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.UserVideosFoundLabel)
        Me.Controls.Add(Me.ButtonUserPrevious)
        Me.Controls.Add(Me.ButtonUserNext)
        Me.Controls.Add(Me.VideoCode)
        Me.Controls.Add(Me.ButtonUser)
        Me.Controls.Add(Me.ButtonTrailerSprecher)
        Me.Controls.Add(Me.FlashPlayer1)
        Me.Controls.Add(Me.ButtonTrailer2006)
        Me.Controls.Add(Me.ButtonTrailerRelease)
        Me.Controls.Add(Me.ButtonTrailer2007)
        Me.Controls.Add(Me.ButtonTrailer2008)
        Me.Controls.Add(Me.MaskVideoBackImage)
        Me.Name = "MaskVideo"
        Me.Size = New System.Drawing.Size(595, 385)
        CType(Me.MaskVideoBackImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FlashPlayer1 As FlashPlayer
    Friend WithEvents ButtonTrailerSprecher As System.Windows.Forms.Button
    Friend WithEvents ButtonTrailer2006 As System.Windows.Forms.Button
    Friend WithEvents ButtonTrailer2007 As System.Windows.Forms.Button
    Friend WithEvents ButtonTrailer2008 As System.Windows.Forms.Button
    Friend WithEvents ButtonTrailerRelease As System.Windows.Forms.Button
    Friend WithEvents MaskVideoBackImage As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonUser As System.Windows.Forms.Button
    Friend WithEvents VideoCode As System.Windows.Forms.TextBox
    Friend WithEvents ButtonUserNext As System.Windows.Forms.Button
    Friend WithEvents ButtonUserPrevious As System.Windows.Forms.Button
    Friend WithEvents UserVideosFoundLabel As System.Windows.Forms.Label
End Class
