<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaskConnection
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
        Me.components = New System.ComponentModel.Container()
        Me.ServerBlackMask = New System.Windows.Forms.Panel()
        Me.ConnectionButtonServer3 = New System.Windows.Forms.Button()
        Me.ServerWahlLabel = New System.Windows.Forms.Label()
        Me.ConnectionServerNoteLabel = New System.Windows.Forms.Label()
        Me.ConnectionServerCheckBox = New System.Windows.Forms.CheckBox()
        Me.ConnectionButtonServer2 = New System.Windows.Forms.Button()
        Me.ConnectionButtonServer1 = New System.Windows.Forms.Button()
        Me.ConnectionServerTitle = New System.Windows.Forms.TextBox()
        Me.HeaderImageBlack = New System.Windows.Forms.PictureBox()
        Me.ConnectionTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ServerBlackMask.SuspendLayout()
        CType(Me.HeaderImageBlack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ServerBlackMask
        '
        Me.ServerBlackMask.BackColor = System.Drawing.Color.Black
        Me.ServerBlackMask.Controls.Add(Me.ConnectionButtonServer3)
        Me.ServerBlackMask.Controls.Add(Me.ServerWahlLabel)
        Me.ServerBlackMask.Controls.Add(Me.ConnectionServerNoteLabel)
        Me.ServerBlackMask.Controls.Add(Me.ConnectionServerCheckBox)
        Me.ServerBlackMask.Controls.Add(Me.ConnectionButtonServer2)
        Me.ServerBlackMask.Controls.Add(Me.ConnectionButtonServer1)
        Me.ServerBlackMask.Controls.Add(Me.ConnectionServerTitle)
        Me.ServerBlackMask.Location = New System.Drawing.Point(3, 3)
        Me.ServerBlackMask.Name = "ServerBlackMask"
        Me.ServerBlackMask.Size = New System.Drawing.Size(484, 215)
        Me.ServerBlackMask.TabIndex = 70
        '
        'ConnectionButtonServer3
        '
        Me.ConnectionButtonServer3.BackColor = System.Drawing.Color.Black
        Me.ConnectionButtonServer3.FlatAppearance.BorderSize = 0
        Me.ConnectionButtonServer3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ConnectionButtonServer3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ConnectionButtonServer3.Font = New System.Drawing.Font("Tahoma Small Cap", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectionButtonServer3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ConnectionButtonServer3.Location = New System.Drawing.Point(15, 116)
        Me.ConnectionButtonServer3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ConnectionButtonServer3.Name = "ConnectionButtonServer3"
        Me.ConnectionButtonServer3.Size = New System.Drawing.Size(467, 27)
        Me.ConnectionButtonServer3.TabIndex = 72
        Me.ConnectionButtonServer3.Text = "Server 3   -   Keine Verbindung"
        Me.ConnectionButtonServer3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ConnectionButtonServer3.UseVisualStyleBackColor = False
        '
        'ServerWahlLabel
        '
        Me.ServerWahlLabel.AutoSize = True
        Me.ServerWahlLabel.Enabled = False
        Me.ServerWahlLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ServerWahlLabel.Location = New System.Drawing.Point(244, 25)
        Me.ServerWahlLabel.Name = "ServerWahlLabel"
        Me.ServerWahlLabel.Size = New System.Drawing.Size(66, 13)
        Me.ServerWahlLabel.TabIndex = 71
        Me.ServerWahlLabel.Text = "Server Wahl"
        '
        'ConnectionServerNoteLabel
        '
        Me.ConnectionServerNoteLabel.AutoSize = True
        Me.ConnectionServerNoteLabel.BackColor = System.Drawing.Color.Black
        Me.ConnectionServerNoteLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectionServerNoteLabel.ForeColor = System.Drawing.Color.White
        Me.ConnectionServerNoteLabel.Location = New System.Drawing.Point(19, 194)
        Me.ConnectionServerNoteLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ConnectionServerNoteLabel.Name = "ConnectionServerNoteLabel"
        Me.ConnectionServerNoteLabel.Size = New System.Drawing.Size(420, 13)
        Me.ConnectionServerNoteLabel.TabIndex = 70
        Me.ConnectionServerNoteLabel.Text = "Hinweis: Bei einigen Firewall oder Netzeinstellungen kann keine Updateabfrage erf" & _
            "olgen."
        '
        'ConnectionServerCheckBox
        '
        Me.ConnectionServerCheckBox.AutoSize = True
        Me.ConnectionServerCheckBox.ForeColor = System.Drawing.Color.White
        Me.ConnectionServerCheckBox.Location = New System.Drawing.Point(22, 164)
        Me.ConnectionServerCheckBox.Name = "ConnectionServerCheckBox"
        Me.ConnectionServerCheckBox.Size = New System.Drawing.Size(181, 17)
        Me.ConnectionServerCheckBox.TabIndex = 68
        Me.ConnectionServerCheckBox.Text = "Server- u. Update-Suche inaktiv."
        Me.ConnectionServerCheckBox.UseVisualStyleBackColor = True
        '
        'ConnectionButtonServer2
        '
        Me.ConnectionButtonServer2.BackColor = System.Drawing.Color.Black
        Me.ConnectionButtonServer2.FlatAppearance.BorderSize = 0
        Me.ConnectionButtonServer2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ConnectionButtonServer2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ConnectionButtonServer2.Font = New System.Drawing.Font("Tahoma Small Cap", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectionButtonServer2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ConnectionButtonServer2.Location = New System.Drawing.Point(15, 89)
        Me.ConnectionButtonServer2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ConnectionButtonServer2.Name = "ConnectionButtonServer2"
        Me.ConnectionButtonServer2.Size = New System.Drawing.Size(467, 27)
        Me.ConnectionButtonServer2.TabIndex = 64
        Me.ConnectionButtonServer2.Text = "Server 2   -   Keine Verbindung"
        Me.ConnectionButtonServer2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ConnectionButtonServer2.UseVisualStyleBackColor = False
        '
        'ConnectionButtonServer1
        '
        Me.ConnectionButtonServer1.BackColor = System.Drawing.Color.Black
        Me.ConnectionButtonServer1.FlatAppearance.BorderSize = 0
        Me.ConnectionButtonServer1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ConnectionButtonServer1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ConnectionButtonServer1.Font = New System.Drawing.Font("Tahoma Small Cap", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectionButtonServer1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ConnectionButtonServer1.Location = New System.Drawing.Point(15, 60)
        Me.ConnectionButtonServer1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ConnectionButtonServer1.Name = "ConnectionButtonServer1"
        Me.ConnectionButtonServer1.Size = New System.Drawing.Size(467, 27)
        Me.ConnectionButtonServer1.TabIndex = 63
        Me.ConnectionButtonServer1.Text = "Server 1   -   Keine Verbindung"
        Me.ConnectionButtonServer1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ConnectionButtonServer1.UseVisualStyleBackColor = False
        '
        'ConnectionServerTitle
        '
        Me.ConnectionServerTitle.BackColor = System.Drawing.Color.Black
        Me.ConnectionServerTitle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ConnectionServerTitle.Enabled = False
        Me.ConnectionServerTitle.Font = New System.Drawing.Font("Tahoma Small Cap", 18.0!, System.Drawing.FontStyle.Bold)
        Me.ConnectionServerTitle.ForeColor = System.Drawing.Color.White
        Me.ConnectionServerTitle.Location = New System.Drawing.Point(32, 15)
        Me.ConnectionServerTitle.Multiline = True
        Me.ConnectionServerTitle.Name = "ConnectionServerTitle"
        Me.ConnectionServerTitle.ShortcutsEnabled = False
        Me.ConnectionServerTitle.Size = New System.Drawing.Size(195, 26)
        Me.ConnectionServerTitle.TabIndex = 67
        Me.ConnectionServerTitle.Text = "Server Status"
        Me.ConnectionServerTitle.WordWrap = False
        '
        'HeaderImageBlack
        '
        Me.HeaderImageBlack.BackColor = System.Drawing.Color.Transparent
        Me.HeaderImageBlack.Cursor = System.Windows.Forms.Cursors.Default
        Me.HeaderImageBlack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeaderImageBlack.Image = My.Resources.NehrimLauncherBigImageMask02Black
        Me.HeaderImageBlack.Location = New System.Drawing.Point(0, 0)
        Me.HeaderImageBlack.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HeaderImageBlack.Name = "HeaderImageBlack"
        Me.HeaderImageBlack.Size = New System.Drawing.Size(597, 352)
        Me.HeaderImageBlack.TabIndex = 71
        Me.HeaderImageBlack.TabStop = False
        '
        'ConnectionTimer
        '
        Me.ConnectionTimer.Interval = 1000
        '
        'MaskConnection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ServerBlackMask)
        Me.Controls.Add(Me.HeaderImageBlack)
        Me.Name = "MaskConnection"
        Me.Size = New System.Drawing.Size(597, 352)
        Me.ServerBlackMask.ResumeLayout(False)
        Me.ServerBlackMask.PerformLayout()
        CType(Me.HeaderImageBlack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ServerBlackMask As System.Windows.Forms.Panel
    Friend WithEvents ConnectionButtonServer3 As System.Windows.Forms.Button
    Friend WithEvents ServerWahlLabel As System.Windows.Forms.Label
    Friend WithEvents ConnectionServerNoteLabel As System.Windows.Forms.Label
    Friend WithEvents ConnectionServerCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ConnectionButtonServer2 As System.Windows.Forms.Button
    Friend WithEvents ConnectionButtonServer1 As System.Windows.Forms.Button
    Friend WithEvents ConnectionServerTitle As System.Windows.Forms.TextBox
    Friend WithEvents HeaderImageBlack As System.Windows.Forms.PictureBox
    Friend WithEvents ConnectionTimer As System.Windows.Forms.Timer

End Class
