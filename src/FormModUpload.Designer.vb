<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormModUpload
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormModUpload))
        Me.FormReadTextBox = New System.Windows.Forms.RichTextBox
        Me.ButtonOnlineVersion = New System.Windows.Forms.Button
        Me.FormReadCancelButton = New System.Windows.Forms.Button
        Me.FormReadSaveButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'FormReadTextBox
        '
        Me.FormReadTextBox.AcceptsTab = True
        Me.FormReadTextBox.Location = New System.Drawing.Point(12, 12)
        Me.FormReadTextBox.Name = "FormReadTextBox"
        Me.FormReadTextBox.Size = New System.Drawing.Size(633, 463)
        Me.FormReadTextBox.TabIndex = 70
        Me.FormReadTextBox.Text = ""
        '
        'ButtonOnlineVersion
        '
        Me.ButtonOnlineVersion.BackColor = System.Drawing.Color.Transparent
        Me.ButtonOnlineVersion.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.ButtonOnlineVersion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.ButtonOnlineVersion.Font = New System.Drawing.Font("Tahoma Small Cap", 12.75!, System.Drawing.FontStyle.Bold)
        Me.ButtonOnlineVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButtonOnlineVersion.Location = New System.Drawing.Point(483, 481)
        Me.ButtonOnlineVersion.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ButtonOnlineVersion.Name = "ButtonOnlineVersion"
        Me.ButtonOnlineVersion.Size = New System.Drawing.Size(162, 27)
        Me.ButtonOnlineVersion.TabIndex = 71
        Me.ButtonOnlineVersion.Text = "Online-Version"
        Me.ButtonOnlineVersion.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ButtonOnlineVersion.UseVisualStyleBackColor = False
        Me.ButtonOnlineVersion.Visible = False
        '
        'FormReadCancelButton
        '
        Me.FormReadCancelButton.BackColor = System.Drawing.SystemColors.Control
        Me.FormReadCancelButton.FlatAppearance.BorderSize = 0
        Me.FormReadCancelButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.FormReadCancelButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FormReadCancelButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormReadCancelButton.Image = My.Resources.Resources.Cancel
        Me.FormReadCancelButton.Location = New System.Drawing.Point(445, 481)
        Me.FormReadCancelButton.Name = "FormReadCancelButton"
        Me.FormReadCancelButton.Size = New System.Drawing.Size(21, 21)
        Me.FormReadCancelButton.TabIndex = 159
        Me.FormReadCancelButton.UseVisualStyleBackColor = False
        Me.FormReadCancelButton.Visible = False
        '
        'FormReadSaveButton
        '
        Me.FormReadSaveButton.BackColor = System.Drawing.SystemColors.Control
        Me.FormReadSaveButton.FlatAppearance.BorderSize = 0
        Me.FormReadSaveButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.FormReadSaveButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FormReadSaveButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormReadSaveButton.Image = My.Resources.Resources.Save
        Me.FormReadSaveButton.Location = New System.Drawing.Point(419, 481)
        Me.FormReadSaveButton.Name = "FormReadSaveButton"
        Me.FormReadSaveButton.Size = New System.Drawing.Size(21, 21)
        Me.FormReadSaveButton.TabIndex = 158
        Me.FormReadSaveButton.UseVisualStyleBackColor = False
        Me.FormReadSaveButton.Visible = False
        '
        'FormModUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.ClientSize = New System.Drawing.Size(660, 520)
        Me.Controls.Add(Me.FormReadCancelButton)
        Me.Controls.Add(Me.FormReadSaveButton)
        Me.Controls.Add(Me.ButtonOnlineVersion)
        Me.Controls.Add(Me.FormReadTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormModUpload"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "WindowName"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormReadTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents ButtonOnlineVersion As System.Windows.Forms.Button
    Friend WithEvents FormReadCancelButton As System.Windows.Forms.Button
    Friend WithEvents FormReadSaveButton As System.Windows.Forms.Button
End Class
