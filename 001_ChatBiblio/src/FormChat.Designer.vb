Partial Class FormChat
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabCtrlMsgSystm As System.Windows.Forms.TabControl
    Friend WithEvents TabPageOpenDialog As System.Windows.Forms.TabPage
    Friend WithEvents TabPagePrivateDialog As System.Windows.Forms.TabPage
    Friend WithEvents TxtBoxAllDialogSrteam As System.Windows.Forms.TextBox
    Friend WithEvents BttAllDialogMsgGo As System.Windows.Forms.Button
    Friend WithEvents TxtBoxAllDialogMsg As System.Windows.Forms.TextBox
    Friend WithEvents TimerReadDialogs As System.Windows.Forms.Timer
    Friend WithEvents TabPageSettingDialog As System.Windows.Forms.TabPage
    Friend WithEvents LblMssgRunModeSet As System.Windows.Forms.Label
    Friend WithEvents ChkBoxSeeAutor As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxSeeOU As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxSeeTime As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxSeeData As System.Windows.Forms.CheckBox
    Friend WithEvents LblMssgViewListModeSet As System.Windows.Forms.Label
    Friend WithEvents BttSetOK As System.Windows.Forms.Button
    Friend WithEvents BttSetESC As System.Windows.Forms.Button
    Friend WithEvents RBttListColorSelect14 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttListColorSelect13 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttListColorSelect12 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttListColorSelect11 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttListColorSelect10 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttListColorSelect09 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttListColorSelect08 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttListColorSelect06 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttListColorSelect05 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttListColorSelect04 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttListColorSelect03 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttListColorSelect02 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttListColorSelect01 As System.Windows.Forms.RadioButton
    Friend WithEvents LblMssgListColorSet As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents NumMssgSeeSetKolvo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TimerBttMessageGOEnable As System.Windows.Forms.Timer
    Friend WithEvents BttPrvDialogMsgGo As System.Windows.Forms.Button
    Friend WithEvents TxtBoxPrvDialogMsg As System.Windows.Forms.TextBox
    Friend WithEvents TxtBoxPrvDialogSrteam As System.Windows.Forms.TextBox
    Friend WithEvents LblY As System.Windows.Forms.Label
    Friend WithEvents LblX As System.Windows.Forms.Label
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents LblMssgStopModeSet As System.Windows.Forms.Label
    Friend WithEvents ChkBoxStopModeSetTrayMinimize As System.Windows.Forms.CheckBox
    Friend WithEvents LblCounterAll As System.Windows.Forms.Label
    Friend WithEvents LblCounterPrivate As System.Windows.Forms.Label
End Class
