''' <summary>
''' Offers three save buttons, labelled with texts from frmMain, and records in public flags which
''' button was pressed. Each click sets its flag, calls SelectedLine on the settings form while that
''' flag is set, and then disposes this form.
''' </summary>
Public Class FormResSave
    Public SaveRes01ButtonClicked As String
    Public SaveRes02ButtonClicked As String
    Public SaveRes03ButtonClicked As String

    Private Sub FormResSave_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SaveRes01Note.Text = frmMain.MsgSettingsResSaveNote
        SaveRes01Button.Text = frmMain.MsgSettingsResSaveButton01
        SaveRes02Button.Text = frmMain.MsgSettingsResSaveButton02
        SaveRes03Button.Text = frmMain.MsgSettingsResSaveButton03


        ' The flags are strings, so these numbers are stored as "0", and a click stores "1".
        SaveRes01ButtonClicked = 0
        SaveRes02ButtonClicked = 0
        SaveRes03ButtonClicked = 0


    End Sub

    Private Sub SaveRes01Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveRes01Button.Click
        SaveRes01ButtonClicked = 1
        frmMain.MaskSettingsMainForm.SelectedLine()

        Me.Dispose()
    End Sub


    Private Sub SaveRes02Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveRes02Button.Click
        SaveRes02ButtonClicked = 1
        frmMain.MaskSettingsMainForm.SelectedLine()

        Me.Dispose()
    End Sub

    Private Sub SaveRes03Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveRes03Button.Click
        SaveRes03ButtonClicked = 1
        frmMain.MaskSettingsMainForm.SelectedLine()

        Me.Dispose()
    End Sub
End Class
