' Shows one of three texts, chosen by flags on frmMain before opening: the bundled readme, the
' bundled changelog with a button for its online copy, or an ini editor with save and cancel
' buttons. Closing resets the flags and the optional buttons, and saving writes the box back to
' disk.
Imports System.IO

Public Class FormModUpload

    Private Sub FormModUpload_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If several flags are set, only the first one checked takes effect, in the order readme,
        ' changelog, ini.
        If frmMain.ButtonReadMeClicked = True Then
            Me.Text = "  " & frmMain.MsgButtonReadMe
            ButtonOnlineVersion.Visible = False

            FormReadTextBox.Text = My.Resources.Readme

        ElseIf frmMain.ButtonChangelogClicked = True Then
            Me.Text = "  " & frmMain.MsgButtonChangelog
            ButtonOnlineVersion.Visible = True
            ButtonOnlineVersion.Text = frmMain.MsgButtonChangelogOnline

            FormReadTextBox.Text = My.Resources.ChangelogNehrim

        ElseIf frmMain.ButtonINIClicked = True Then
            Me.Text = "  " & frmMain.MsgButtonIni

            FormReadSaveButton.Visible = True
            FormReadCancelButton.Visible = True

        End If
    End Sub

    Private Sub ButtonOnlineVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOnlineVersion.Click
        Process.Start(frmMain.web8)
    End Sub

    Private Sub FormReadCancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FormReadCancelButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clearing all three flags and hiding the optional buttons means the next opening shows only
    ''' what frmMain's newly set flag selects.
    ''' </summary>
    Private Sub FormModUpload_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FormReadSaveButton.Visible = False
        FormReadCancelButton.Visible = False
        ButtonOnlineVersion.Visible = False
        frmMain.ButtonReadMeClicked = False
        frmMain.ButtonChangelogClicked = False
        frmMain.ButtonINIClicked = False
    End Sub


    Private Sub FormReadSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormReadSaveButton.Click
        Dim writer As StreamWriter
        ' IniPath is joined directly with the file name, so it must already end with a directory
        ' separator; StreamWriter replaces any existing content.
        writer = New StreamWriter(frmMain.MaskSettingsMainForm.IniPath & "Oblivion.ini")
        writer.Write(FormReadTextBox.Text)
        writer.Close()
        ' Green bold marks the text as saved until the next click in the box restores black
        ' regular text.
        FormReadTextBox.ForeColor = Color.Green
        FormReadTextBox.Font = New System.Drawing.Font(FormReadTextBox.Font, System.Drawing.FontStyle.Bold)
    End Sub

    Private Sub FormReadTextBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormReadTextBox.Click
        FormReadTextBox.ForeColor = Color.Black
        FormReadTextBox.Font = New System.Drawing.Font(FormReadTextBox.Font, System.Drawing.FontStyle.Regular)
    End Sub

End Class
