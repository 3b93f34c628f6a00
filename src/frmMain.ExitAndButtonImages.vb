' Drives the look and the exit path of the main launcher window. Six buttons (ButtonStartNehrim,
' ButtonPluginData, ButtonUpdate, ButtonSettings, ButtonUninstall, ButtonExitLauncher) each sit in
' front of a paired PictureBox. Each button's EnabledChanged, MouseEnter, MouseDown, MouseUp and
' MouseLeave handlers swap that PictureBox's background image. They also set the button's text
' color: Brown on hover, White while pressed and Black otherwise. The close and minimize image
' buttons swap between normal and hover art the same way. The exit button and the close button
' both call ReadyForExit, which disposes the form's myWebClientCL and the form and then ends the
' program, the same steps the Closing handler runs.
Imports System.Net

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Wired to ButtonExitLauncher.Click despite its name. AudioPlayMode.Background makes Play
    ''' return at once rather than waiting for the sound to finish, so ReadyForExit runs straight
    ''' after the sound starts.
    ''' </summary>
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExitLauncher.Click
        My.Computer.Audio.Play(My.Resources.SoundDataFiles01, AudioPlayMode.Background)
        ReadyForExit()

    End Sub

    ''' <summary>
    ''' Runs on every close of the form, including the system menu or Alt+F4, which do not pass
    ''' through ReadyForExit. It does the same disposal and End, so the program stops however the
    ''' window is closed.
    ''' </summary>
    Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        myWebClientCL.Dispose()
        Me.Dispose()
        End
    End Sub

    ''' <summary>
    ''' Shared exit path for the exit button and the X button. End stops the whole application
    ''' immediately, so no statement placed after a call to this method will run.
    ''' </summary>
    Sub ReadyForExit()
        myWebClientCL.Dispose()
        Me.Dispose()
        End
    End Sub


    ''' <summary>
    ''' The PictureBox behind the button carries the visible background. Disabling the button shows
    ''' the inactive art and re-enabling restores the normal art. If the button is disabled while
    ''' hovered or pressed, this replaces the hover or pressed art. ForeColor is not touched here,
    ''' so it keeps whatever the last mouse handler set.
    ''' </summary>
    Private Sub ButtonStartNehrim_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonStartNehrim.EnabledChanged

        If ButtonStartNehrim.Enabled = False Then
            ButtonStartNehrimPicBox.Image = My.Resources.LauncherButtonBackgroundInactive
            ButtonStartNehrimPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            ButtonStartNehrimPicBox.Image = My.Resources.LauncherButtonBackground
            ButtonStartNehrimPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' Hover state. StretchImage is reapplied so each art size fills the PictureBox.
    ''' </summary>
    Private Sub ButtonStartNehrim_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonStartNehrim.MouseEnter
        ButtonStartNehrimPicBox.Image = My.Resources.LauncherButtonBackgroundOver
        ButtonStartNehrimPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonStartNehrim.ForeColor = Color.Brown
    End Sub

    ''' <summary>
    ''' Pressed state uses the shared clicked art and white text.
    ''' </summary>
    Private Sub ButtonStartNehrim_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonStartNehrim.MouseDown
        ButtonStartNehrimPicBox.Image = My.Resources.LauncherButtonBackgroundClicked
        ButtonStartNehrimPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonStartNehrim.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Releasing the mouse goes back to the normal art, not the hover art, even when the pointer is
    ''' still over the button. Hover art returns only after the pointer leaves and enters again.
    ''' </summary>
    Private Sub ButtonStartNehrim_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonStartNehrim.MouseUp
        ButtonStartNehrimPicBox.Image = My.Resources.LauncherButtonBackground
        ButtonStartNehrimPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonStartNehrim.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' SizeMode is not set here; it relies on StretchImage having been set earlier on this
    ''' PictureBox, since the property keeps its last value.
    ''' </summary>
    Private Sub ButtonStartNehrim_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonStartNehrim.MouseLeave
        ButtonStartNehrimPicBox.Image = My.Resources.LauncherButtonBackground
        ButtonStartNehrim.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Same enabled/disabled background swap as the other launcher buttons. The plugin button's own
    ''' icon is not changed here, only in the mouse handlers.
    ''' </summary>
    Private Sub ButtonPluginData_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPluginData.EnabledChanged

        If ButtonPluginData.Enabled = False Then
            ButtonPluginDataPicBox.Image = My.Resources.LauncherButtonBackgroundInactive
            ButtonPluginDataPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            ButtonPluginDataPicBox.Image = My.Resources.LauncherButtonBackground
            ButtonPluginDataPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other buttons, this one also swaps its own Image icon in step with the
    ''' background. For example, hover gives ModIconOver, press gives ModIconClicked, and release or
    ''' leave gives ModIcon.
    ''' </summary>
    Private Sub ButtonPluginData_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPluginData.MouseEnter
        ButtonPluginDataPicBox.Image = My.Resources.LauncherButtonBackgroundOver
        ButtonPluginDataPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonPluginData.ForeColor = Color.Brown
        ButtonPluginData.Image = My.Resources.ModIconOver
    End Sub

    ''' <summary>
    ''' Pressed state: clicked background, white text and clicked icon together.
    ''' </summary>
    Private Sub ButtonPluginData_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonPluginData.MouseDown
        ButtonPluginDataPicBox.Image = My.Resources.LauncherButtonBackgroundClicked
        ButtonPluginDataPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonPluginData.ForeColor = Color.White
        ButtonPluginData.Image = My.Resources.ModIconClicked
    End Sub

    ''' <summary>
    ''' Release restores the normal background, black text and normal icon.
    ''' </summary>
    Private Sub ButtonPluginData_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonPluginData.MouseUp
        ButtonPluginDataPicBox.Image = My.Resources.LauncherButtonBackground
        ButtonPluginDataPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonPluginData.ForeColor = Color.Black
        ButtonPluginData.Image = My.Resources.ModIcon
    End Sub

    ''' <summary>
    ''' Leaving restores background, text color and icon, but leaves SizeMode as previously set.
    ''' </summary>
    Private Sub ButtonPluginData_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPluginData.MouseLeave
        ButtonPluginDataPicBox.Image = My.Resources.LauncherButtonBackground
        ButtonPluginData.ForeColor = Color.Black
        ButtonPluginData.Image = My.Resources.ModIcon
    End Sub

    ''' <summary>
    ''' The update button has its own normal and hover backgrounds (LauncherButtonBackgroundUpdate
    ''' and its Over form). It shares only the inactive and clicked art with the other buttons.
    ''' </summary>
    Private Sub ButtonUpdate_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonUpdate.EnabledChanged

        If ButtonUpdate.Enabled = False Then
            ButtonUpdatePicBox.Image = My.Resources.LauncherButtonBackgroundInactive
            ButtonUpdatePicBox.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            ButtonUpdatePicBox.Image = My.Resources.LauncherButtonBackgroundUpdate
            ButtonUpdatePicBox.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' Hover uses the update-specific hover art rather than the shared
    ''' LauncherButtonBackgroundOver.
    ''' </summary>
    Private Sub ButtonUpdate_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonUpdate.MouseEnter
        ButtonUpdatePicBox.Image = My.Resources.LauncherButtonBackgroundUpdateOver
        ButtonUpdatePicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonUpdate.ForeColor = Color.Brown
    End Sub

    ''' <summary>
    ''' Pressed state uses the shared clicked art, so the update button looks like the others only
    ''' while pressed.
    ''' </summary>
    Private Sub ButtonUpdate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonUpdate.MouseDown
        ButtonUpdatePicBox.Image = My.Resources.LauncherButtonBackgroundClicked
        ButtonUpdatePicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonUpdate.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Release returns to the update-specific normal art, not the shared LauncherButtonBackground.
    ''' </summary>
    Private Sub ButtonUpdate_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonUpdate.MouseUp
        ButtonUpdatePicBox.Image = My.Resources.LauncherButtonBackgroundUpdate
        ButtonUpdatePicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonUpdate.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Leaving also restores the update-specific normal art and black text.
    ''' </summary>
    Private Sub ButtonUpdate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonUpdate.MouseLeave
        ButtonUpdatePicBox.Image = My.Resources.LauncherButtonBackgroundUpdate
        ButtonUpdate.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Settings button follows the shared pattern: inactive art when disabled, normal art when
    ''' enabled.
    ''' </summary>
    Private Sub ButtonSettings_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSettings.EnabledChanged

        If ButtonSettings.Enabled = False Then
            ButtonSettingsPicBox.Image = My.Resources.LauncherButtonBackgroundInactive
            ButtonSettingsPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            ButtonSettingsPicBox.Image = My.Resources.LauncherButtonBackground
            ButtonSettingsPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' Hover state for the settings button: shared hover art and brown text.
    ''' </summary>
    Private Sub ButtonSettings_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSettings.MouseEnter
        ButtonSettingsPicBox.Image = My.Resources.LauncherButtonBackgroundOver
        ButtonSettingsPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSettings.ForeColor = Color.Brown
    End Sub

    ''' <summary>
    ''' Pressed state for the settings button.
    ''' </summary>
    Private Sub ButtonSettings_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonSettings.MouseDown
        ButtonSettingsPicBox.Image = My.Resources.LauncherButtonBackgroundClicked
        ButtonSettingsPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSettings.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Release returns the settings button to normal art and black text.
    ''' </summary>
    Private Sub ButtonSettings_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonSettings.MouseUp
        ButtonSettingsPicBox.Image = My.Resources.LauncherButtonBackground
        ButtonSettingsPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonSettings.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Leaving restores normal art and black text.
    ''' </summary>
    Private Sub ButtonSettings_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSettings.MouseLeave
        ButtonSettingsPicBox.Image = My.Resources.LauncherButtonBackground
        ButtonSettings.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Uninstall button follows the same shared enabled/disabled art swap.
    ''' </summary>
    Private Sub ButtonUninstall_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonUninstall.EnabledChanged

        If ButtonUninstall.Enabled = False Then
            ButtonUninstallPicBox.Image = My.Resources.LauncherButtonBackgroundInactive
            ButtonUninstallPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            ButtonUninstallPicBox.Image = My.Resources.LauncherButtonBackground
            ButtonUninstallPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' Hover state for the uninstall button.
    ''' </summary>
    Private Sub ButtonUninstall_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonUninstall.MouseEnter
        ButtonUninstallPicBox.Image = My.Resources.LauncherButtonBackgroundOver
        ButtonUninstallPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonUninstall.ForeColor = Color.Brown
    End Sub

    ''' <summary>
    ''' Pressed state for the uninstall button.
    ''' </summary>
    Private Sub ButtonUninstall_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonUninstall.MouseDown
        ButtonUninstallPicBox.Image = My.Resources.LauncherButtonBackgroundClicked
        ButtonUninstallPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonUninstall.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Release returns the uninstall button to normal art.
    ''' </summary>
    Private Sub ButtonUninstall_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonUninstall.MouseUp
        ButtonUninstallPicBox.Image = My.Resources.LauncherButtonBackground
        ButtonUninstallPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonUninstall.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Leaving restores normal art and black text.
    ''' </summary>
    Private Sub ButtonUninstall_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonUninstall.MouseLeave
        ButtonUninstallPicBox.Image = My.Resources.LauncherButtonBackground
        ButtonUninstall.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' The exit button's background follows the same enabled/disabled rule. Its click is handled by
    ''' ButtonClose_Click.
    ''' </summary>
    Private Sub ButtonExitLauncher_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonExitLauncher.EnabledChanged
        If ButtonExitLauncher.Enabled = False Then
            ButtonExitLauncherPicBox.Image = My.Resources.LauncherButtonBackgroundInactive
            ButtonExitLauncherPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            ButtonExitLauncherPicBox.Image = My.Resources.LauncherButtonBackground
            ButtonExitLauncherPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        End If
    End Sub

    ''' <summary>
    ''' Hover state for the exit button.
    ''' </summary>
    Private Sub ButtonExitLauncher_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonExitLauncher.MouseEnter
        ButtonExitLauncherPicBox.Image = My.Resources.LauncherButtonBackgroundOver
        ButtonExitLauncherPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonExitLauncher.ForeColor = Color.Brown
    End Sub

    ''' <summary>
    ''' Pressed state for the exit button. MouseDown fires before Click, so the pressed art is set
    ''' before ButtonClose_Click runs.
    ''' </summary>
    Private Sub ButtonExitLauncher_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonExitLauncher.MouseDown
        ButtonExitLauncherPicBox.Image = My.Resources.LauncherButtonBackgroundClicked
        ButtonExitLauncherPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonExitLauncher.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Release restores the normal art. Because ReadyForExit ends the program during Click, this
    ''' may never be seen on a completed click.
    ''' </summary>
    Private Sub ButtonExitLauncher_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonExitLauncher.MouseUp
        ButtonExitLauncherPicBox.Image = My.Resources.LauncherButtonBackground
        ButtonExitLauncherPicBox.SizeMode = PictureBoxSizeMode.StretchImage
        ButtonExitLauncher.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Leaving restores normal art and black text.
    ''' </summary>
    Private Sub ButtonExitLauncher_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonExitLauncher.MouseLeave
        ButtonExitLauncherPicBox.Image = My.Resources.LauncherButtonBackground
        ButtonExitLauncher.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' The hover image is set again before exiting, so the button shows its hover art up to the
    ''' moment ReadyForExit ends the program.
    ''' </summary>
    Private Sub ButtonXClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXClose.Click
        ButtonXClose.Image = My.Resources.CloseButtonXOver
        ReadyForExit()
    End Sub


    ''' <summary>
    ''' The close button has no separate pressed art, only normal and hover images.
    ''' </summary>
    Private Sub ButtonXClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonXClose.MouseEnter
        ButtonXClose.Image = My.Resources.CloseButtonXOver
    End Sub

    Private Sub ButtonXClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonXClose.MouseLeave
        ButtonXClose.Image = My.Resources.CloseButtonX
    End Sub

    ''' <summary>
    ''' The button keeps its hover image when the window minimizes. It returns to MinimizeButton
    ''' only when MouseLeave fires.
    ''' </summary>
    Private Sub ButtonMinimized_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMinimized.Click
        ButtonMinimized.Image = My.Resources.MinimizeButtonOver
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Hover art for the minimize button.
    ''' </summary>
    Private Sub ButtonMinimized_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMinimized.MouseEnter
        ButtonMinimized.Image = My.Resources.MinimizeButtonOver
    End Sub

    ''' <summary>
    ''' Normal art for the minimize button.
    ''' </summary>
    Private Sub ButtonMinimized_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMinimized.MouseLeave
        ButtonMinimized.Image = My.Resources.MinimizeButton
    End Sub

    ''' <summary>
    ''' Subscribes to UpdateSymbol's MouseMove with an empty body, so moving the pointer over it
    ''' changes nothing here.
    ''' </summary>
    Private Sub UpdateSymbol_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UpdateSymbol.MouseMove
    End Sub

    ''' <summary>
    ''' Delegate type for a parameterless function that returns Object.
    ''' </summary>
    Private Delegate Function refreshGUIDel() As Object

End Class
