<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormResSave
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormResSave))
        Me.SaveRes01Button = New System.Windows.Forms.Button
        Me.SaveRes02Button = New System.Windows.Forms.Button
        Me.SaveRes03Button = New System.Windows.Forms.Button
        Me.SaveRes01Note = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'SaveRes01Button
        '
        Me.SaveRes01Button.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.SaveRes01Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveRes01Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveRes01Button.ForeColor = System.Drawing.Color.White
        Me.SaveRes01Button.Image = My.Resources.Resources.ModDetailList
        Me.SaveRes01Button.Location = New System.Drawing.Point(12, 87)
        Me.SaveRes01Button.Name = "SaveRes01Button"
        Me.SaveRes01Button.Size = New System.Drawing.Size(223, 30)
        Me.SaveRes01Button.TabIndex = 0
        Me.SaveRes01Button.Text = "Erste Zeile"
        Me.SaveRes01Button.UseVisualStyleBackColor = True
        '
        'SaveRes02Button
        '
        Me.SaveRes02Button.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.SaveRes02Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveRes02Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveRes02Button.ForeColor = System.Drawing.Color.White
        Me.SaveRes02Button.Image = My.Resources.Resources.ModDetailList
        Me.SaveRes02Button.Location = New System.Drawing.Point(12, 123)
        Me.SaveRes02Button.Name = "SaveRes02Button"
        Me.SaveRes02Button.Size = New System.Drawing.Size(223, 30)
        Me.SaveRes02Button.TabIndex = 1
        Me.SaveRes02Button.Text = "Zweite Zeile"
        Me.SaveRes02Button.UseVisualStyleBackColor = True
        '
        'SaveRes03Button
        '
        Me.SaveRes03Button.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.SaveRes03Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveRes03Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveRes03Button.ForeColor = System.Drawing.Color.White
        Me.SaveRes03Button.Image = My.Resources.Resources.ModDetailList
        Me.SaveRes03Button.Location = New System.Drawing.Point(12, 159)
        Me.SaveRes03Button.Name = "SaveRes03Button"
        Me.SaveRes03Button.Size = New System.Drawing.Size(223, 30)
        Me.SaveRes03Button.TabIndex = 2
        Me.SaveRes03Button.Text = "Dritte Zeile"
        Me.SaveRes03Button.UseVisualStyleBackColor = True
        '
        'SaveRes01Note
        '
        Me.SaveRes01Note.FlatAppearance.BorderSize = 0
        Me.SaveRes01Note.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.SaveRes01Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveRes01Note.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveRes01Note.ForeColor = System.Drawing.Color.White
        Me.SaveRes01Note.Location = New System.Drawing.Point(12, 12)
        Me.SaveRes01Note.Name = "SaveRes01Note"
        Me.SaveRes01Note.Size = New System.Drawing.Size(223, 69)
        Me.SaveRes01Note.TabIndex = 6
        Me.SaveRes01Note.Text = "An welcher Stelle soll die Auflösung gespeichert werden?"
        Me.SaveRes01Note.UseVisualStyleBackColor = True
        '
        'FormResSave
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuPopup
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(246, 202)
        Me.Controls.Add(Me.SaveRes01Note)
        Me.Controls.Add(Me.SaveRes03Button)
        Me.Controls.Add(Me.SaveRes02Button)
        Me.Controls.Add(Me.SaveRes01Button)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormResSave"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormResSave"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SaveRes01Button As System.Windows.Forms.Button
    Friend WithEvents SaveRes02Button As System.Windows.Forms.Button
    Friend WithEvents SaveRes03Button As System.Windows.Forms.Button
    Friend WithEvents SaveRes01Note As System.Windows.Forms.Button
End Class
