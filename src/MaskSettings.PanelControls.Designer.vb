Partial Class MaskSettings
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents SettingsShadowSoftTreesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SettingsExtraLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsINIResetButton As System.Windows.Forms.Button
    Friend WithEvents SettingsExtraBloodCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SettingsTexturesLabel As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTextures As System.Windows.Forms.ComboBox
    Friend WithEvents SettingsResSaveButton As System.Windows.Forms.Button
    Friend WithEvents SettingsResCancelButton As System.Windows.Forms.Button
    Friend WithEvents SettingsTitleLabel As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents SettingsGrafikTab As System.Windows.Forms.TabPage
    Friend WithEvents SettingsCommonTab As System.Windows.Forms.TabPage
    Friend WithEvents SettingsOptimizeTab As System.Windows.Forms.TabPage
    Friend WithEvents SettingsExtraTab As System.Windows.Forms.TabPage
    Friend WithEvents SettingsAutoQualityButton05 As System.Windows.Forms.Button
    Friend WithEvents SettingsAutoQualityButton04 As System.Windows.Forms.Button
    Friend WithEvents SettingsAutoQualityButton03 As System.Windows.Forms.Button
    Friend WithEvents SettingsAutoQualityLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsAutoQualityButton02 As System.Windows.Forms.Button
    Friend WithEvents SettingsAutoQualityButton01 As System.Windows.Forms.Button
    Friend WithEvents SettingsOpenINIButton As System.Windows.Forms.Button
    Friend WithEvents SettingsShadowExTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents SettingsShadowInTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents SettingsShadowExCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SettingsShadowInCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SettingsSoundGameTab As System.Windows.Forms.TabPage
    Friend WithEvents SettingsShadowAmountLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsLocalSavePath As System.Windows.Forms.MaskedTextBox
    Friend WithEvents SettingsSavegameDirectoryLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsOBSECheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SettingsLocalSavePathAccept As System.Windows.Forms.Button
    Friend WithEvents SettingsLocalSavePathCancel As System.Windows.Forms.Button
    Friend WithEvents SettingsOpenINIDirectory As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SettingsOBSELabel As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents SettingsINIStandardDirectoryRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SettingsININehrimDirectoryRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SettingsINILocationLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsINIShowDirectory As System.Windows.Forms.Button

End Class
