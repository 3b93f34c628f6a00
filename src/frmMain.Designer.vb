Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ButtonForum As System.Windows.Forms.Button
    Friend WithEvents ButtonNews As System.Windows.Forms.Button
    Friend WithEvents ButtonReadMe As System.Windows.Forms.Button
    Friend WithEvents ButtonChangeLog As System.Windows.Forms.Button
    Friend WithEvents ButtonURL As System.Windows.Forms.Button
    Friend WithEvents ButtonExitLauncher As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonUpdate As System.Windows.Forms.Button
    Friend WithEvents ButtonUninstall As System.Windows.Forms.Button
    Friend WithEvents ButtonStartNehrim As System.Windows.Forms.Button
    Friend WithEvents LabelShowPercent As System.Windows.Forms.Label
    Friend WithEvents ButtonPluginData As System.Windows.Forms.Button
    Friend WithEvents ButtonCNext As System.Windows.Forms.Button
    Friend WithEvents LCPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LCPicTimer As System.Windows.Forms.Timer
    Friend WithEvents CountDownLabel As System.Windows.Forms.Label
    Friend WithEvents ButtonVideos As System.Windows.Forms.Button
    Friend WithEvents ButtonXClose As System.Windows.Forms.Button
    Friend WithEvents NehrimVersionLabel As System.Windows.Forms.Label
    Friend WithEvents NehrimLauncherMainLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonMinimized As System.Windows.Forms.Button
    Friend WithEvents ButtonUpdateManual As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents UpdateDetails As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonMods As System.Windows.Forms.Button
    Friend WithEvents CheckboxSpieldateien As System.Windows.Forms.CheckedListBox
    Friend WithEvents ButtonPluginDataAccecpt As System.Windows.Forms.Button
    Friend WithEvents ButtonListDown As System.Windows.Forms.Button
    Friend WithEvents ButtonListUp As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ListIndex As System.Windows.Forms.Button
    Friend WithEvents HeaderImage As System.Windows.Forms.PictureBox
    Friend WithEvents ModAwardLink As System.Windows.Forms.LinkLabel
    Friend WithEvents ModAwardPanel As System.Windows.Forms.Panel
    Friend WithEvents UpdateChanges As System.Windows.Forms.Button
    Friend WithEvents UpdateMask As System.Windows.Forms.PictureBox
    Friend WithEvents UpdateNote As System.Windows.Forms.Button
End Class
