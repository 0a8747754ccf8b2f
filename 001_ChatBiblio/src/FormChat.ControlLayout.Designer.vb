Partial Public Class FormChat
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormChat))
        Me.TabCtrlMsgSystm = New System.Windows.Forms.TabControl()
        Me.TabPageOpenDialog = New System.Windows.Forms.TabPage()
        Me.LblY = New System.Windows.Forms.Label()
        Me.LblX = New System.Windows.Forms.Label()
        Me.TxtBoxAllDialogMsg = New System.Windows.Forms.TextBox()
        Me.TxtBoxAllDialogSrteam = New System.Windows.Forms.TextBox()
        Me.BttAllDialogMsgGo = New System.Windows.Forms.Button()
        Me.LblCounterAll = New System.Windows.Forms.Label()
        Me.BttWindowWitdh = New System.Windows.Forms.Button()
        Me.BttFontSizeNormalOpnDlg = New System.Windows.Forms.Button()
        Me.BttFontSizeUpOpnDlg = New System.Windows.Forms.Button()
        Me.BttFontSizeDownOpnDlg = New System.Windows.Forms.Button()
        Me.TabPagePrivateDialog = New System.Windows.Forms.TabPage()
        Me.BttPrivateWindowWitdh = New System.Windows.Forms.Button()
        Me.BttFontSizeNormalPrivateDlg = New System.Windows.Forms.Button()
        Me.BttFontSizeUpPrivateDlg = New System.Windows.Forms.Button()
        Me.BttFontSizeDownPrivateDlg = New System.Windows.Forms.Button()
        Me.BttPrvDialogMsgGo = New System.Windows.Forms.Button()
        Me.TxtBoxPrvDialogMsg = New System.Windows.Forms.TextBox()
        Me.TxtBoxPrvDialogSrteam = New System.Windows.Forms.TextBox()
        Me.LblCounterPrivate = New System.Windows.Forms.Label()
        Me.TabPageWhoIsOnLine = New System.Windows.Forms.TabPage()
        Me.BttWhoIsOnLine = New System.Windows.Forms.Button()
        Me.BttWindowWitdhWhoIs = New System.Windows.Forms.Button()
        Me.BttFontSizeNormalWhoIs = New System.Windows.Forms.Button()
        Me.BttFontSizeUpWhoIs = New System.Windows.Forms.Button()
        Me.BttFontSizeDownWhoIs = New System.Windows.Forms.Button()
        Me.TxtBoxWhoIsOnLine = New System.Windows.Forms.TextBox()
        Me.TabPageSettingDialog = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RBttListColorSelect07 = New System.Windows.Forms.RadioButton()
        Me.LblMssgListColorSet = New System.Windows.Forms.Label()
        Me.RBttListColorSelect01 = New System.Windows.Forms.RadioButton()
        Me.RBttListColorSelect02 = New System.Windows.Forms.RadioButton()
        Me.RBttListColorSelect03 = New System.Windows.Forms.RadioButton()
        Me.RBttListColorSelect04 = New System.Windows.Forms.RadioButton()
        Me.RBttListColorSelect14 = New System.Windows.Forms.RadioButton()
        Me.RBttListColorSelect05 = New System.Windows.Forms.RadioButton()
        Me.RBttListColorSelect13 = New System.Windows.Forms.RadioButton()
        Me.RBttListColorSelect06 = New System.Windows.Forms.RadioButton()
        Me.RBttListColorSelect12 = New System.Windows.Forms.RadioButton()
        Me.RBttListColorSelect08 = New System.Windows.Forms.RadioButton()
        Me.RBttListColorSelect11 = New System.Windows.Forms.RadioButton()
        Me.RBttListColorSelect09 = New System.Windows.Forms.RadioButton()
        Me.RBttListColorSelect10 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ChkBoxInboxTrayBlink = New System.Windows.Forms.CheckBox()
        Me.ChkBoxInboxAudioPlay = New System.Windows.Forms.CheckBox()
        Me.ChkBoxInboxTrayOpen = New System.Windows.Forms.CheckBox()
        Me.LblMssgInboxModeSet = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LblMssgStopModeSet = New System.Windows.Forms.Label()
        Me.ChkBoxStopModeSetTrayMinimize = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblMssgViewListModeSet = New System.Windows.Forms.Label()
        Me.ChkBoxSeeData = New System.Windows.Forms.CheckBox()
        Me.NumMssgSeeSetKolvo = New System.Windows.Forms.NumericUpDown()
        Me.ChkBoxSeeTime = New System.Windows.Forms.CheckBox()
        Me.ChkBoxSeeOU = New System.Windows.Forms.CheckBox()
        Me.ChkBoxSeeAutor = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ChkBoxRunModeSetAuto = New System.Windows.Forms.CheckBox()
        Me.LblMssgRunModeSet = New System.Windows.Forms.Label()
        Me.ChkBoxRunModeSetTrayMinimize = New System.Windows.Forms.CheckBox()
        Me.BttSetESC = New System.Windows.Forms.Button()
        Me.BttSetOK = New System.Windows.Forms.Button()
        Me.TimerReadDialogs = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBttMessageGOEnable = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.BttESC = New System.Windows.Forms.Button()
        Me.TimerBlinkIncoming = New System.Windows.Forms.Timer(Me.components)
        Me.TabCtrlMsgSystm.SuspendLayout()
        Me.TabPageOpenDialog.SuspendLayout()
        Me.TabPagePrivateDialog.SuspendLayout()
        Me.TabPageWhoIsOnLine.SuspendLayout()
        Me.TabPageSettingDialog.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.NumMssgSeeSetKolvo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabCtrlMsgSystm
        '
        Me.TabCtrlMsgSystm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabCtrlMsgSystm.Controls.Add(Me.TabPageOpenDialog)
        Me.TabCtrlMsgSystm.Controls.Add(Me.TabPagePrivateDialog)
        Me.TabCtrlMsgSystm.Controls.Add(Me.TabPageWhoIsOnLine)
        Me.TabCtrlMsgSystm.Controls.Add(Me.TabPageSettingDialog)
        Me.TabCtrlMsgSystm.Location = New System.Drawing.Point(0, 2)
        Me.TabCtrlMsgSystm.Name = "TabControlMessageSystem"
        Me.TabCtrlMsgSystm.SelectedIndex = 0
        Me.TabCtrlMsgSystm.Size = New System.Drawing.Size(286, 540)
        Me.TabCtrlMsgSystm.TabIndex = 0
        '
        'TabPageOpenDialog
        '
        Me.TabPageOpenDialog.BackColor = System.Drawing.Color.AliceBlue
        Me.TabPageOpenDialog.Controls.Add(Me.LblY)
        Me.TabPageOpenDialog.Controls.Add(Me.LblX)
        Me.TabPageOpenDialog.Controls.Add(Me.TxtBoxAllDialogMsg)
        Me.TabPageOpenDialog.Controls.Add(Me.TxtBoxAllDialogSrteam)
        Me.TabPageOpenDialog.Controls.Add(Me.BttAllDialogMsgGo)
        Me.TabPageOpenDialog.Controls.Add(Me.LblCounterAll)
        Me.TabPageOpenDialog.Controls.Add(Me.BttWindowWitdh)
        Me.TabPageOpenDialog.Controls.Add(Me.BttFontSizeNormalOpnDlg)
        Me.TabPageOpenDialog.Controls.Add(Me.BttFontSizeUpOpnDlg)
        Me.TabPageOpenDialog.Controls.Add(Me.BttFontSizeDownOpnDlg)
        Me.TabPageOpenDialog.Location = New System.Drawing.Point(4, 22)
        Me.TabPageOpenDialog.Name = "TabPageOpenDialog"
        Me.TabPageOpenDialog.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageOpenDialog.Size = New System.Drawing.Size(278, 514)
        Me.TabPageOpenDialog.TabIndex = 0
        Me.TabPageOpenDialog.Text = "Общий чат"
        '
        'LblY
        '
        Me.LblY.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblY.AutoSize = True
        Me.LblY.Enabled = False
        Me.LblY.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblY.Location = New System.Drawing.Point(197, 353)
        Me.LblY.Name = "LblY"
        Me.LblY.Size = New System.Drawing.Size(53, 20)
        Me.LblY.TabIndex = 8
        Me.LblY.Text = "Ось Y"
        Me.LblY.Visible = False
        '
        'LblX
        '
        Me.LblX.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblX.AutoSize = True
        Me.LblX.Enabled = False
        Me.LblX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblX.Location = New System.Drawing.Point(132, 353)
        Me.LblX.Name = "LblX"
        Me.LblX.Size = New System.Drawing.Size(53, 20)
        Me.LblX.TabIndex = 7
        Me.LblX.Text = "Ось X"
        Me.LblX.Visible = False
        '
        'TxtBoxAllDialogMsg
        '
        Me.TxtBoxAllDialogMsg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBoxAllDialogMsg.BackColor = System.Drawing.Color.White
        Me.TxtBoxAllDialogMsg.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxAllDialogMsg.Location = New System.Drawing.Point(4, 389)
        Me.TxtBoxAllDialogMsg.MaxLength = 1000
        Me.TxtBoxAllDialogMsg.Multiline = True
        Me.TxtBoxAllDialogMsg.Name = "TxtBoxAllDialogMsg"
        Me.TxtBoxAllDialogMsg.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TxtBoxAllDialogMsg.Size = New System.Drawing.Size(270, 90)
        Me.TxtBoxAllDialogMsg.TabIndex = 0
        '
        'TxtBoxAllDialogSrteam
        '
        Me.TxtBoxAllDialogSrteam.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBoxAllDialogSrteam.BackColor = System.Drawing.Color.White
        Me.TxtBoxAllDialogSrteam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxAllDialogSrteam.Location = New System.Drawing.Point(4, 4)
        Me.TxtBoxAllDialogSrteam.Multiline = True
        Me.TxtBoxAllDialogSrteam.Name = "TxtBoxAllDialogSrteam"
        Me.TxtBoxAllDialogSrteam.ReadOnly = True
        Me.TxtBoxAllDialogSrteam.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtBoxAllDialogSrteam.Size = New System.Drawing.Size(270, 380)
        Me.TxtBoxAllDialogSrteam.TabIndex = 5
        Me.TxtBoxAllDialogSrteam.Text = vbCrLf & "Добро пожаловать в систему внутренних сообщений программы" & vbCrLf & "Школьная БИБЛИОТЕКА (учебники)"
        '
        'BttAllDialogMsgGo
        '
        Me.BttAllDialogMsgGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAllDialogMsgGo.Location = New System.Drawing.Point(185, 484)
        Me.BttAllDialogMsgGo.Name = "BttAllDialogMsgGo"
        Me.BttAllDialogMsgGo.Size = New System.Drawing.Size(90, 25)
        Me.BttAllDialogMsgGo.TabIndex = 3
        Me.BttAllDialogMsgGo.Text = "ОТПРАВИТЬ"
        Me.BttAllDialogMsgGo.UseVisualStyleBackColor = True
        '
        'LblCounterAll
        '
        Me.LblCounterAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblCounterAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblCounterAll.Location = New System.Drawing.Point(0, 479)
        Me.LblCounterAll.Name = "LblCounterAll"
        Me.LblCounterAll.Size = New System.Drawing.Size(50, 20)
        Me.LblCounterAll.TabIndex = 9
        Me.LblCounterAll.Text = "1000"
        Me.LblCounterAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCounterAll.Visible = False
        '
        'BttWindowWitdh
        '
        Me.BttWindowWitdh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttWindowWitdh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttWindowWitdh.Location = New System.Drawing.Point(145, 484)
        Me.BttWindowWitdh.Name = "BttWindowWitdh"
        Me.BttWindowWitdh.Size = New System.Drawing.Size(35, 25)
        Me.BttWindowWitdh.TabIndex = 6
        Me.BttWindowWitdh.Text = "< >"
        Me.BttWindowWitdh.UseVisualStyleBackColor = True
        '
        'BttFontSizeNormalOpnDlg
        '
        Me.BttFontSizeNormalOpnDlg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttFontSizeNormalOpnDlg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttFontSizeNormalOpnDlg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttFontSizeNormalOpnDlg.ForeColor = System.Drawing.Color.Green
        Me.BttFontSizeNormalOpnDlg.Location = New System.Drawing.Point(90, 484)
        Me.BttFontSizeNormalOpnDlg.Name = "BttFontSizeNormalOpnDlg"
        Me.BttFontSizeNormalOpnDlg.Size = New System.Drawing.Size(25, 25)
        Me.BttFontSizeNormalOpnDlg.TabIndex = 2
        Me.BttFontSizeNormalOpnDlg.Text = "0"
        Me.BttFontSizeNormalOpnDlg.UseVisualStyleBackColor = True
        '
        'BttFontSizeUpOpnDlg
        '
        Me.BttFontSizeUpOpnDlg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttFontSizeUpOpnDlg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttFontSizeUpOpnDlg.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttFontSizeUpOpnDlg.Image = My.Resources.Resource1.zoom_in16
        Me.BttFontSizeUpOpnDlg.Location = New System.Drawing.Point(115, 484)
        Me.BttFontSizeUpOpnDlg.Name = "BttFontSizeUpOpnDlg"
        Me.BttFontSizeUpOpnDlg.Size = New System.Drawing.Size(25, 25)
        Me.BttFontSizeUpOpnDlg.TabIndex = 2
        Me.BttFontSizeUpOpnDlg.UseVisualStyleBackColor = True
        '
        'BttFontSizeDownOpnDlg
        '
        Me.BttFontSizeDownOpnDlg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttFontSizeDownOpnDlg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttFontSizeDownOpnDlg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttFontSizeDownOpnDlg.Image = My.Resources.Resource1.zoom_out16
        Me.BttFontSizeDownOpnDlg.Location = New System.Drawing.Point(65, 484)
        Me.BttFontSizeDownOpnDlg.Name = "BttFontSizeDownOpnDlg"
        Me.BttFontSizeDownOpnDlg.Size = New System.Drawing.Size(25, 25)
        Me.BttFontSizeDownOpnDlg.TabIndex = 1
        Me.BttFontSizeDownOpnDlg.UseVisualStyleBackColor = True
        '
        'TabPagePrivateDialog
        '
        Me.TabPagePrivateDialog.BackColor = System.Drawing.Color.Thistle
        Me.TabPagePrivateDialog.Controls.Add(Me.BttPrivateWindowWitdh)
        Me.TabPagePrivateDialog.Controls.Add(Me.BttFontSizeNormalPrivateDlg)
        Me.TabPagePrivateDialog.Controls.Add(Me.BttFontSizeUpPrivateDlg)
        Me.TabPagePrivateDialog.Controls.Add(Me.BttFontSizeDownPrivateDlg)
        Me.TabPagePrivateDialog.Controls.Add(Me.BttPrvDialogMsgGo)
        Me.TabPagePrivateDialog.Controls.Add(Me.TxtBoxPrvDialogMsg)
        Me.TabPagePrivateDialog.Controls.Add(Me.TxtBoxPrvDialogSrteam)
        Me.TabPagePrivateDialog.Controls.Add(Me.LblCounterPrivate)
        Me.TabPagePrivateDialog.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePrivateDialog.Name = "TabPagePrivateDialog"
        Me.TabPagePrivateDialog.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePrivateDialog.Size = New System.Drawing.Size(278, 514)
        Me.TabPagePrivateDialog.TabIndex = 1
        Me.TabPagePrivateDialog.Text = "Уведомления"
        '
        'BttPrivateWindowWitdh
        '
        Me.BttPrivateWindowWitdh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttPrivateWindowWitdh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPrivateWindowWitdh.Location = New System.Drawing.Point(145, 484)
        Me.BttPrivateWindowWitdh.Name = "BttPrivateWindowWitdh"
        Me.BttPrivateWindowWitdh.Size = New System.Drawing.Size(35, 25)
        Me.BttPrivateWindowWitdh.TabIndex = 5
        Me.BttPrivateWindowWitdh.Text = "< >"
        Me.BttPrivateWindowWitdh.UseVisualStyleBackColor = True
        '
        'BttFontSizeNormalPrivateDlg
        '
        Me.BttFontSizeNormalPrivateDlg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttFontSizeNormalPrivateDlg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttFontSizeNormalPrivateDlg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttFontSizeNormalPrivateDlg.ForeColor = System.Drawing.Color.Green
        Me.BttFontSizeNormalPrivateDlg.Location = New System.Drawing.Point(90, 484)
        Me.BttFontSizeNormalPrivateDlg.Name = "BttFontSizeNormalPrivateDlg"
        Me.BttFontSizeNormalPrivateDlg.Size = New System.Drawing.Size(25, 25)
        Me.BttFontSizeNormalPrivateDlg.TabIndex = 3
        Me.BttFontSizeNormalPrivateDlg.Text = "0"
        Me.BttFontSizeNormalPrivateDlg.UseVisualStyleBackColor = True
        '
        'BttFontSizeUpPrivateDlg
        '
        Me.BttFontSizeUpPrivateDlg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttFontSizeUpPrivateDlg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttFontSizeUpPrivateDlg.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttFontSizeUpPrivateDlg.Image = My.Resources.Resource1.zoom_in16
        Me.BttFontSizeUpPrivateDlg.Location = New System.Drawing.Point(115, 484)
        Me.BttFontSizeUpPrivateDlg.Name = "BttFontSizeUpPrivateDlg"
        Me.BttFontSizeUpPrivateDlg.Size = New System.Drawing.Size(25, 25)
        Me.BttFontSizeUpPrivateDlg.TabIndex = 4
        Me.BttFontSizeUpPrivateDlg.UseVisualStyleBackColor = True
        '
        'BttFontSizeDownPrivateDlg
        '
        Me.BttFontSizeDownPrivateDlg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttFontSizeDownPrivateDlg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttFontSizeDownPrivateDlg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttFontSizeDownPrivateDlg.Image = My.Resources.Resource1.zoom_out16
        Me.BttFontSizeDownPrivateDlg.Location = New System.Drawing.Point(65, 484)
        Me.BttFontSizeDownPrivateDlg.Name = "BttFontSizeDownPrivateDlg"
        Me.BttFontSizeDownPrivateDlg.Size = New System.Drawing.Size(25, 25)
        Me.BttFontSizeDownPrivateDlg.TabIndex = 2
        Me.BttFontSizeDownPrivateDlg.UseVisualStyleBackColor = True
        '
        'BttPrvDialogMsgGo
        '
        Me.BttPrvDialogMsgGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttPrvDialogMsgGo.Location = New System.Drawing.Point(185, 484)
        Me.BttPrvDialogMsgGo.Name = "BttPrvDialogMsgGo"
        Me.BttPrvDialogMsgGo.Size = New System.Drawing.Size(90, 25)
        Me.BttPrvDialogMsgGo.TabIndex = 6
        Me.BttPrvDialogMsgGo.Text = "ОТПРАВИТЬ"
        Me.BttPrvDialogMsgGo.UseVisualStyleBackColor = True
        '
        'TxtBoxPrvDialogMsg
        '
        Me.TxtBoxPrvDialogMsg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBoxPrvDialogMsg.BackColor = System.Drawing.Color.White
        Me.TxtBoxPrvDialogMsg.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxPrvDialogMsg.Location = New System.Drawing.Point(4, 389)
        Me.TxtBoxPrvDialogMsg.MaxLength = 1000
        Me.TxtBoxPrvDialogMsg.Multiline = True
        Me.TxtBoxPrvDialogMsg.Name = "TxtBoxPrvDialogMsg"
        Me.TxtBoxPrvDialogMsg.Size = New System.Drawing.Size(270, 90)
        Me.TxtBoxPrvDialogMsg.TabIndex = 1
        '
        'TxtBoxPrvDialogSrteam
        '
        Me.TxtBoxPrvDialogSrteam.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBoxPrvDialogSrteam.BackColor = System.Drawing.Color.White
        Me.TxtBoxPrvDialogSrteam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxPrvDialogSrteam.Location = New System.Drawing.Point(4, 4)
        Me.TxtBoxPrvDialogSrteam.Multiline = True
        Me.TxtBoxPrvDialogSrteam.Name = "TxtBoxPrvDialogSrteam"
        Me.TxtBoxPrvDialogSrteam.ReadOnly = True
        Me.TxtBoxPrvDialogSrteam.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtBoxPrvDialogSrteam.Size = New System.Drawing.Size(270, 380)
        Me.TxtBoxPrvDialogSrteam.TabIndex = 0
        '
        'LblCounterPrivate
        '
        Me.LblCounterPrivate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblCounterPrivate.Location = New System.Drawing.Point(0, 480)
        Me.LblCounterPrivate.Name = "LblCounterPrivate"
        Me.LblCounterPrivate.Size = New System.Drawing.Size(50, 20)
        Me.LblCounterPrivate.TabIndex = 13
        Me.LblCounterPrivate.Text = "1000"
        Me.LblCounterPrivate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCounterPrivate.Visible = False
        '
        'TabPageWhoIsOnLine
        '
        Me.TabPageWhoIsOnLine.Controls.Add(Me.BttWhoIsOnLine)
        Me.TabPageWhoIsOnLine.Controls.Add(Me.BttWindowWitdhWhoIs)
        Me.TabPageWhoIsOnLine.Controls.Add(Me.BttFontSizeNormalWhoIs)
        Me.TabPageWhoIsOnLine.Controls.Add(Me.BttFontSizeUpWhoIs)
        Me.TabPageWhoIsOnLine.Controls.Add(Me.BttFontSizeDownWhoIs)
        Me.TabPageWhoIsOnLine.Controls.Add(Me.TxtBoxWhoIsOnLine)
        Me.TabPageWhoIsOnLine.Location = New System.Drawing.Point(4, 22)
        Me.TabPageWhoIsOnLine.Name = "TabPageWhoIsOnLine"
        Me.TabPageWhoIsOnLine.Size = New System.Drawing.Size(278, 514)
        Me.TabPageWhoIsOnLine.TabIndex = 3
        Me.TabPageWhoIsOnLine.Text = "Есть кто?"
        Me.TabPageWhoIsOnLine.UseVisualStyleBackColor = True
        '
        'BttWhoIsOnLine
        '
        Me.BttWhoIsOnLine.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttWhoIsOnLine.Location = New System.Drawing.Point(185, 484)
        Me.BttWhoIsOnLine.Name = "BttWhoIsOnLine"
        Me.BttWhoIsOnLine.Size = New System.Drawing.Size(90, 25)
        Me.BttWhoIsOnLine.TabIndex = 11
        Me.BttWhoIsOnLine.Text = "ОБНОВИТЬ"
        Me.BttWhoIsOnLine.UseVisualStyleBackColor = True
        '
        'BttWindowWitdhWhoIs
        '
        Me.BttWindowWitdhWhoIs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttWindowWitdhWhoIs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttWindowWitdhWhoIs.Location = New System.Drawing.Point(145, 484)
        Me.BttWindowWitdhWhoIs.Name = "BttWindowWitdhWhoIs"
        Me.BttWindowWitdhWhoIs.Size = New System.Drawing.Size(35, 25)
        Me.BttWindowWitdhWhoIs.TabIndex = 10
        Me.BttWindowWitdhWhoIs.Text = "< >"
        Me.BttWindowWitdhWhoIs.UseVisualStyleBackColor = True
        '
        'BttFontSizeNormalWhoIs
        '
        Me.BttFontSizeNormalWhoIs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttFontSizeNormalWhoIs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttFontSizeNormalWhoIs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttFontSizeNormalWhoIs.ForeColor = System.Drawing.Color.Green
        Me.BttFontSizeNormalWhoIs.Location = New System.Drawing.Point(90, 484)
        Me.BttFontSizeNormalWhoIs.Name = "BttFontSizeNormalWhoIs"
        Me.BttFontSizeNormalWhoIs.Size = New System.Drawing.Size(25, 25)
        Me.BttFontSizeNormalWhoIs.TabIndex = 8
        Me.BttFontSizeNormalWhoIs.Text = "0"
        Me.BttFontSizeNormalWhoIs.UseVisualStyleBackColor = True
        '
        'BttFontSizeUpWhoIs
        '
        Me.BttFontSizeUpWhoIs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttFontSizeUpWhoIs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttFontSizeUpWhoIs.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttFontSizeUpWhoIs.Image = My.Resources.Resource1.zoom_in16
        Me.BttFontSizeUpWhoIs.Location = New System.Drawing.Point(115, 484)
        Me.BttFontSizeUpWhoIs.Name = "BttFontSizeUpWhoIs"
        Me.BttFontSizeUpWhoIs.Size = New System.Drawing.Size(25, 25)
        Me.BttFontSizeUpWhoIs.TabIndex = 9
        Me.BttFontSizeUpWhoIs.UseVisualStyleBackColor = True
        '
        'BttFontSizeDownWhoIs
        '
        Me.BttFontSizeDownWhoIs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttFontSizeDownWhoIs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttFontSizeDownWhoIs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttFontSizeDownWhoIs.Image = My.Resources.Resource1.zoom_out16
        Me.BttFontSizeDownWhoIs.Location = New System.Drawing.Point(65, 484)
        Me.BttFontSizeDownWhoIs.Name = "BttFontSizeDownWhoIs"
        Me.BttFontSizeDownWhoIs.Size = New System.Drawing.Size(25, 25)
        Me.BttFontSizeDownWhoIs.TabIndex = 7
        Me.BttFontSizeDownWhoIs.UseVisualStyleBackColor = True
        '
        'TxtBoxWhoIsOnLine
        '
        Me.TxtBoxWhoIsOnLine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBoxWhoIsOnLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxWhoIsOnLine.Location = New System.Drawing.Point(4, 4)
        Me.TxtBoxWhoIsOnLine.MaxLength = 25000
        Me.TxtBoxWhoIsOnLine.Multiline = True
        Me.TxtBoxWhoIsOnLine.Name = "TxtBoxWhoIsOnLine"
        Me.TxtBoxWhoIsOnLine.ReadOnly = True
        Me.TxtBoxWhoIsOnLine.Size = New System.Drawing.Size(270, 475)
        Me.TxtBoxWhoIsOnLine.TabIndex = 0
        Me.TxtBoxWhoIsOnLine.WordWrap = False
        '
        'TabPageSettingDialog
        '
        Me.TabPageSettingDialog.Controls.Add(Me.Panel5)
        Me.TabPageSettingDialog.Controls.Add(Me.Panel4)
        Me.TabPageSettingDialog.Controls.Add(Me.Panel3)
        Me.TabPageSettingDialog.Controls.Add(Me.Panel2)
        Me.TabPageSettingDialog.Controls.Add(Me.Panel1)
        Me.TabPageSettingDialog.Controls.Add(Me.BttSetESC)
        Me.TabPageSettingDialog.Controls.Add(Me.BttSetOK)
        Me.TabPageSettingDialog.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSettingDialog.Name = "TabPageSettingDialog"
        Me.TabPageSettingDialog.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSettingDialog.Size = New System.Drawing.Size(278, 514)
        Me.TabPageSettingDialog.TabIndex = 2
        Me.TabPageSettingDialog.Text = "Настроить"
        Me.TabPageSettingDialog.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect07)
        Me.Panel5.Controls.Add(Me.LblMssgListColorSet)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect01)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect02)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect03)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect04)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect14)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect05)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect13)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect06)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect12)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect08)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect11)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect09)
        Me.Panel5.Controls.Add(Me.RBttListColorSelect10)
        Me.Panel5.Location = New System.Drawing.Point(5, 389)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(265, 75)
        Me.Panel5.TabIndex = 12
        '
        'RBttListColorSelect07
        '
        Me.RBttListColorSelect07.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect07.BackColor = System.Drawing.Color.Khaki
        Me.RBttListColorSelect07.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect07.Location = New System.Drawing.Point(220, 25)
        Me.RBttListColorSelect07.Name = "RBttListColorSelect07"
        Me.RBttListColorSelect07.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect07.TabIndex = 18
        Me.RBttListColorSelect07.TabStop = True
        Me.RBttListColorSelect07.UseVisualStyleBackColor = False
        '
        'LblMssgListColorSet
        '
        Me.LblMssgListColorSet.AutoSize = True
        Me.LblMssgListColorSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMssgListColorSet.ForeColor = System.Drawing.Color.Navy
        Me.LblMssgListColorSet.Location = New System.Drawing.Point(3, 5)
        Me.LblMssgListColorSet.Name = "LblMssgListColorSet"
        Me.LblMssgListColorSet.Size = New System.Drawing.Size(184, 16)
        Me.LblMssgListColorSet.TabIndex = 5
        Me.LblMssgListColorSet.Text = "Цвет фона основного окна"
        '
        'RBttListColorSelect01
        '
        Me.RBttListColorSelect01.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect01.BackColor = System.Drawing.Color.White
        Me.RBttListColorSelect01.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect01.Location = New System.Drawing.Point(10, 25)
        Me.RBttListColorSelect01.Name = "RBttListColorSelect01"
        Me.RBttListColorSelect01.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect01.TabIndex = 12
        Me.RBttListColorSelect01.TabStop = True
        Me.RBttListColorSelect01.UseVisualStyleBackColor = False
        '
        'RBttListColorSelect02
        '
        Me.RBttListColorSelect02.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect02.BackColor = System.Drawing.Color.Gainsboro
        Me.RBttListColorSelect02.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect02.Location = New System.Drawing.Point(45, 25)
        Me.RBttListColorSelect02.Name = "RBttListColorSelect02"
        Me.RBttListColorSelect02.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect02.TabIndex = 13
        Me.RBttListColorSelect02.TabStop = True
        Me.RBttListColorSelect02.UseVisualStyleBackColor = False
        '
        'RBttListColorSelect03
        '
        Me.RBttListColorSelect03.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect03.BackColor = System.Drawing.Color.Silver
        Me.RBttListColorSelect03.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect03.Location = New System.Drawing.Point(80, 25)
        Me.RBttListColorSelect03.Name = "RBttListColorSelect03"
        Me.RBttListColorSelect03.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect03.TabIndex = 14
        Me.RBttListColorSelect03.TabStop = True
        Me.RBttListColorSelect03.UseVisualStyleBackColor = False
        '
        'RBttListColorSelect04
        '
        Me.RBttListColorSelect04.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect04.BackColor = System.Drawing.Color.NavajoWhite
        Me.RBttListColorSelect04.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect04.Location = New System.Drawing.Point(115, 25)
        Me.RBttListColorSelect04.Name = "RBttListColorSelect04"
        Me.RBttListColorSelect04.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect04.TabIndex = 15
        Me.RBttListColorSelect04.TabStop = True
        Me.RBttListColorSelect04.UseVisualStyleBackColor = False
        '
        'RBttListColorSelect14
        '
        Me.RBttListColorSelect14.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect14.BackColor = System.Drawing.Color.Pink
        Me.RBttListColorSelect14.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect14.Location = New System.Drawing.Point(220, 50)
        Me.RBttListColorSelect14.Name = "RBttListColorSelect14"
        Me.RBttListColorSelect14.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect14.TabIndex = 25
        Me.RBttListColorSelect14.TabStop = True
        Me.RBttListColorSelect14.UseVisualStyleBackColor = False
        '
        'RBttListColorSelect05
        '
        Me.RBttListColorSelect05.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect05.BackColor = System.Drawing.Color.SandyBrown
        Me.RBttListColorSelect05.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect05.Location = New System.Drawing.Point(150, 25)
        Me.RBttListColorSelect05.Name = "RBttListColorSelect05"
        Me.RBttListColorSelect05.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect05.TabIndex = 16
        Me.RBttListColorSelect05.TabStop = True
        Me.RBttListColorSelect05.UseVisualStyleBackColor = False
        '
        'RBttListColorSelect13
        '
        Me.RBttListColorSelect13.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect13.BackColor = System.Drawing.Color.MediumPurple
        Me.RBttListColorSelect13.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect13.Location = New System.Drawing.Point(185, 50)
        Me.RBttListColorSelect13.Name = "RBttListColorSelect13"
        Me.RBttListColorSelect13.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect13.TabIndex = 24
        Me.RBttListColorSelect13.TabStop = True
        Me.RBttListColorSelect13.UseVisualStyleBackColor = False
        '
        'RBttListColorSelect06
        '
        Me.RBttListColorSelect06.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect06.BackColor = System.Drawing.Color.LemonChiffon
        Me.RBttListColorSelect06.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect06.Location = New System.Drawing.Point(185, 25)
        Me.RBttListColorSelect06.Name = "RBttListColorSelect06"
        Me.RBttListColorSelect06.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect06.TabIndex = 17
        Me.RBttListColorSelect06.TabStop = True
        Me.RBttListColorSelect06.UseVisualStyleBackColor = False
        '
        'RBttListColorSelect12
        '
        Me.RBttListColorSelect12.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect12.BackColor = System.Drawing.Color.CornflowerBlue
        Me.RBttListColorSelect12.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect12.Location = New System.Drawing.Point(150, 50)
        Me.RBttListColorSelect12.Name = "RBttListColorSelect12"
        Me.RBttListColorSelect12.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect12.TabIndex = 23
        Me.RBttListColorSelect12.TabStop = True
        Me.RBttListColorSelect12.UseVisualStyleBackColor = False
        '
        'RBttListColorSelect08
        '
        Me.RBttListColorSelect08.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect08.BackColor = System.Drawing.Color.PaleGreen
        Me.RBttListColorSelect08.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect08.Location = New System.Drawing.Point(10, 50)
        Me.RBttListColorSelect08.Name = "RBttListColorSelect08"
        Me.RBttListColorSelect08.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect08.TabIndex = 19
        Me.RBttListColorSelect08.TabStop = True
        Me.RBttListColorSelect08.UseVisualStyleBackColor = False
        '
        'RBttListColorSelect11
        '
        Me.RBttListColorSelect11.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect11.BackColor = System.Drawing.Color.MediumTurquoise
        Me.RBttListColorSelect11.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect11.Location = New System.Drawing.Point(115, 50)
        Me.RBttListColorSelect11.Name = "RBttListColorSelect11"
        Me.RBttListColorSelect11.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect11.TabIndex = 22
        Me.RBttListColorSelect11.TabStop = True
        Me.RBttListColorSelect11.UseVisualStyleBackColor = False
        '
        'RBttListColorSelect09
        '
        Me.RBttListColorSelect09.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect09.BackColor = System.Drawing.Color.Green
        Me.RBttListColorSelect09.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect09.Location = New System.Drawing.Point(44, 50)
        Me.RBttListColorSelect09.Name = "RBttListColorSelect09"
        Me.RBttListColorSelect09.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect09.TabIndex = 20
        Me.RBttListColorSelect09.TabStop = True
        Me.RBttListColorSelect09.UseVisualStyleBackColor = False
        '
        'RBttListColorSelect10
        '
        Me.RBttListColorSelect10.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttListColorSelect10.BackColor = System.Drawing.Color.PaleTurquoise
        Me.RBttListColorSelect10.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.RBttListColorSelect10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttListColorSelect10.Location = New System.Drawing.Point(80, 50)
        Me.RBttListColorSelect10.Name = "RBttListColorSelect10"
        Me.RBttListColorSelect10.Size = New System.Drawing.Size(30, 20)
        Me.RBttListColorSelect10.TabIndex = 21
        Me.RBttListColorSelect10.TabStop = True
        Me.RBttListColorSelect10.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ChkBoxInboxTrayBlink)
        Me.Panel4.Controls.Add(Me.ChkBoxInboxAudioPlay)
        Me.Panel4.Controls.Add(Me.ChkBoxInboxTrayOpen)
        Me.Panel4.Controls.Add(Me.LblMssgInboxModeSet)
        Me.Panel4.Location = New System.Drawing.Point(5, 85)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(265, 85)
        Me.Panel4.TabIndex = 11
        '
        'ChkBoxInboxTrayBlink
        '
        Me.ChkBoxInboxTrayBlink.AutoSize = True
        Me.ChkBoxInboxTrayBlink.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxInboxTrayBlink.Location = New System.Drawing.Point(10, 65)
        Me.ChkBoxInboxTrayBlink.Name = "ChkBoxInboxTrayBlink"
        Me.ChkBoxInboxTrayBlink.Size = New System.Drawing.Size(243, 19)
        Me.ChkBoxInboxTrayBlink.TabIndex = 5
        Me.ChkBoxInboxTrayBlink.Text = "Мигать в лотке при получении новых"
        Me.ChkBoxInboxTrayBlink.UseVisualStyleBackColor = True
        '
        'ChkBoxInboxAudioPlay
        '
        Me.ChkBoxInboxAudioPlay.AutoSize = True
        Me.ChkBoxInboxAudioPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxInboxAudioPlay.Location = New System.Drawing.Point(10, 45)
        Me.ChkBoxInboxAudioPlay.Name = "ChkBoxInboxAudioPlay"
        Me.ChkBoxInboxAudioPlay.Size = New System.Drawing.Size(229, 19)
        Me.ChkBoxInboxAudioPlay.TabIndex = 4
        Me.ChkBoxInboxAudioPlay.Text = "Звуковое уведомление о входящих"
        Me.ChkBoxInboxAudioPlay.UseVisualStyleBackColor = True
        '
        'ChkBoxInboxTrayOpen
        '
        Me.ChkBoxInboxTrayOpen.AutoSize = True
        Me.ChkBoxInboxTrayOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxInboxTrayOpen.Location = New System.Drawing.Point(10, 25)
        Me.ChkBoxInboxTrayOpen.Name = "ChkBoxInboxTrayOpen"
        Me.ChkBoxInboxTrayOpen.Size = New System.Drawing.Size(242, 19)
        Me.ChkBoxInboxTrayOpen.TabIndex = 3
        Me.ChkBoxInboxTrayOpen.Text = "Разворачивать при получении новых"
        Me.ChkBoxInboxTrayOpen.UseVisualStyleBackColor = True
        '
        'LblMssgInboxModeSet
        '
        Me.LblMssgInboxModeSet.AutoSize = True
        Me.LblMssgInboxModeSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMssgInboxModeSet.ForeColor = System.Drawing.Color.Navy
        Me.LblMssgInboxModeSet.Location = New System.Drawing.Point(3, 5)
        Me.LblMssgInboxModeSet.Name = "LblMssgInboxModeSet"
        Me.LblMssgInboxModeSet.Size = New System.Drawing.Size(242, 16)
        Me.LblMssgInboxModeSet.TabIndex = 1
        Me.LblMssgInboxModeSet.Text = "Режим получения новых сообщений"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblMssgStopModeSet)
        Me.Panel3.Controls.Add(Me.ChkBoxStopModeSetTrayMinimize)
        Me.Panel3.Location = New System.Drawing.Point(5, 185)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(265, 45)
        Me.Panel3.TabIndex = 11
        '
        'LblMssgStopModeSet
        '
        Me.LblMssgStopModeSet.AutoSize = True
        Me.LblMssgStopModeSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMssgStopModeSet.ForeColor = System.Drawing.Color.Navy
        Me.LblMssgStopModeSet.Location = New System.Drawing.Point(3, 5)
        Me.LblMssgStopModeSet.Name = "LblMssgStopModeSet"
        Me.LblMssgStopModeSet.Size = New System.Drawing.Size(256, 16)
        Me.LblMssgStopModeSet.TabIndex = 9
        Me.LblMssgStopModeSet.Text = "Режим остановки системы сообщений"
        '
        'ChkBoxStopModeSetTrayMinimize
        '
        Me.ChkBoxStopModeSetTrayMinimize.AutoSize = True
        Me.ChkBoxStopModeSetTrayMinimize.Checked = True
        Me.ChkBoxStopModeSetTrayMinimize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxStopModeSetTrayMinimize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxStopModeSetTrayMinimize.Location = New System.Drawing.Point(10, 25)
        Me.ChkBoxStopModeSetTrayMinimize.Name = "ChkBoxStopModeSetTrayMinimize"
        Me.ChkBoxStopModeSetTrayMinimize.Size = New System.Drawing.Size(249, 19)
        Me.ChkBoxStopModeSetTrayMinimize.TabIndex = 6
        Me.ChkBoxStopModeSetTrayMinimize.Text = "Сворачивать в трей вместо закрытия"
        Me.ChkBoxStopModeSetTrayMinimize.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.LblMssgViewListModeSet)
        Me.Panel2.Controls.Add(Me.ChkBoxSeeData)
        Me.Panel2.Controls.Add(Me.NumMssgSeeSetKolvo)
        Me.Panel2.Controls.Add(Me.ChkBoxSeeTime)
        Me.Panel2.Controls.Add(Me.ChkBoxSeeOU)
        Me.Panel2.Controls.Add(Me.ChkBoxSeeAutor)
        Me.Panel2.Location = New System.Drawing.Point(5, 245)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(265, 130)
        Me.Panel2.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(50, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(195, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Количество сообщений в списке"
        '
        'LblMssgViewListModeSet
        '
        Me.LblMssgViewListModeSet.AutoSize = True
        Me.LblMssgViewListModeSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMssgViewListModeSet.ForeColor = System.Drawing.Color.Navy
        Me.LblMssgViewListModeSet.Location = New System.Drawing.Point(3, 5)
        Me.LblMssgViewListModeSet.Name = "LblMssgViewListModeSet"
        Me.LblMssgViewListModeSet.Size = New System.Drawing.Size(156, 16)
        Me.LblMssgViewListModeSet.TabIndex = 0
        Me.LblMssgViewListModeSet.Text = "Вид списка сообщений"
        '
        'ChkBoxSeeData
        '
        Me.ChkBoxSeeData.AutoSize = True
        Me.ChkBoxSeeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxSeeData.Location = New System.Drawing.Point(10, 25)
        Me.ChkBoxSeeData.Name = "ChkBoxListModeSeeData"
        Me.ChkBoxSeeData.Size = New System.Drawing.Size(196, 19)
        Me.ChkBoxSeeData.TabIndex = 7
        Me.ChkBoxSeeData.Text = "Отображать дату сообщений"
        Me.ChkBoxSeeData.UseVisualStyleBackColor = True
        '
        'NumMssgSeeSetKolvo
        '
        Me.NumMssgSeeSetKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumMssgSeeSetKolvo.Location = New System.Drawing.Point(10, 106)
        Me.NumMssgSeeSetKolvo.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumMssgSeeSetKolvo.Name = "NumMssgSeeSetKolvo"
        Me.NumMssgSeeSetKolvo.ReadOnly = True
        Me.NumMssgSeeSetKolvo.Size = New System.Drawing.Size(37, 21)
        Me.NumMssgSeeSetKolvo.TabIndex = 11
        Me.NumMssgSeeSetKolvo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumMssgSeeSetKolvo.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'ChkBoxSeeTime
        '
        Me.ChkBoxSeeTime.AutoSize = True
        Me.ChkBoxSeeTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxSeeTime.Location = New System.Drawing.Point(10, 45)
        Me.ChkBoxSeeTime.Name = "ChkBoxListModeSeeTime"
        Me.ChkBoxSeeTime.Size = New System.Drawing.Size(140, 19)
        Me.ChkBoxSeeTime.TabIndex = 8
        Me.ChkBoxSeeTime.Text = "Отображать время"
        Me.ChkBoxSeeTime.UseVisualStyleBackColor = True
        '
        'ChkBoxSeeOU
        '
        Me.ChkBoxSeeOU.AutoSize = True
        Me.ChkBoxSeeOU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxSeeOU.Location = New System.Drawing.Point(10, 65)
        Me.ChkBoxSeeOU.Name = "ChkBoxListModeSeeOU"
        Me.ChkBoxSeeOU.Size = New System.Drawing.Size(172, 19)
        Me.ChkBoxSeeOU.TabIndex = 9
        Me.ChkBoxSeeOU.Text = "Отображать ОУ авторов"
        Me.ChkBoxSeeOU.UseVisualStyleBackColor = True
        '
        'ChkBoxSeeAutor
        '
        Me.ChkBoxSeeAutor.AutoSize = True
        Me.ChkBoxSeeAutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxSeeAutor.Location = New System.Drawing.Point(10, 85)
        Me.ChkBoxSeeAutor.Name = "ChkBoxListModeSeeAutor"
        Me.ChkBoxSeeAutor.Size = New System.Drawing.Size(192, 19)
        Me.ChkBoxSeeAutor.TabIndex = 10
        Me.ChkBoxSeeAutor.Text = "Отображать имена авторов"
        Me.ChkBoxSeeAutor.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ChkBoxRunModeSetAuto)
        Me.Panel1.Controls.Add(Me.LblMssgRunModeSet)
        Me.Panel1.Controls.Add(Me.ChkBoxRunModeSetTrayMinimize)
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(265, 65)
        Me.Panel1.TabIndex = 7
        '
        'ChkBoxRunModeSetAuto
        '
        Me.ChkBoxRunModeSetAuto.AutoSize = True
        Me.ChkBoxRunModeSetAuto.Checked = True
        Me.ChkBoxRunModeSetAuto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxRunModeSetAuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxRunModeSetAuto.Location = New System.Drawing.Point(10, 25)
        Me.ChkBoxRunModeSetAuto.Name = "ChkBoxRunModeSetAuto"
        Me.ChkBoxRunModeSetAuto.Size = New System.Drawing.Size(243, 19)
        Me.ChkBoxRunModeSetAuto.TabIndex = 1
        Me.ChkBoxRunModeSetAuto.Text = "Вместе со Школьной БИБЛИОТЕКОЙ"
        Me.ChkBoxRunModeSetAuto.UseVisualStyleBackColor = True
        '
        'LblMssgRunModeSet
        '
        Me.LblMssgRunModeSet.AutoSize = True
        Me.LblMssgRunModeSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMssgRunModeSet.ForeColor = System.Drawing.Color.Navy
        Me.LblMssgRunModeSet.Location = New System.Drawing.Point(3, 5)
        Me.LblMssgRunModeSet.Name = "LblMssgRunModeSet"
        Me.LblMssgRunModeSet.Size = New System.Drawing.Size(241, 16)
        Me.LblMssgRunModeSet.TabIndex = 0
        Me.LblMssgRunModeSet.Text = "Режим запуска системы сообщений"
        '
        'ChkBoxRunModeSetTrayMinimize
        '
        Me.ChkBoxRunModeSetTrayMinimize.AutoSize = True
        Me.ChkBoxRunModeSetTrayMinimize.Checked = True
        Me.ChkBoxRunModeSetTrayMinimize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxRunModeSetTrayMinimize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxRunModeSetTrayMinimize.Location = New System.Drawing.Point(10, 45)
        Me.ChkBoxRunModeSetTrayMinimize.Name = "ChkBoxRunModeSetTrayMinimize"
        Me.ChkBoxRunModeSetTrayMinimize.Size = New System.Drawing.Size(215, 19)
        Me.ChkBoxRunModeSetTrayMinimize.TabIndex = 2
        Me.ChkBoxRunModeSetTrayMinimize.Text = "Сворачивать в трей при запуске"
        Me.ChkBoxRunModeSetTrayMinimize.UseVisualStyleBackColor = True
        '
        'BttSetESC
        '
        Me.BttSetESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSetESC.Enabled = False
        Me.BttSetESC.Location = New System.Drawing.Point(86, 484)
        Me.BttSetESC.Name = "BttSetESC"
        Me.BttSetESC.Size = New System.Drawing.Size(90, 25)
        Me.BttSetESC.TabIndex = 26
        Me.BttSetESC.Text = "ОТМЕНА"
        Me.BttSetESC.UseVisualStyleBackColor = True
        '
        'BttSetOK
        '
        Me.BttSetOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSetOK.Enabled = False
        Me.BttSetOK.Location = New System.Drawing.Point(182, 484)
        Me.BttSetOK.Name = "BttSetOK"
        Me.BttSetOK.Size = New System.Drawing.Size(90, 25)
        Me.BttSetOK.TabIndex = 27
        Me.BttSetOK.Text = "OK"
        Me.BttSetOK.UseVisualStyleBackColor = True
        '
        'TimerReadDialogs
        '
        Me.TimerReadDialogs.Interval = 1000
        '
        'TimerBttMessageGOEnable
        '
        Me.TimerBttMessageGOEnable.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Школьная БИБЛИОТЕКА: Сообщения"
        Me.NotifyIcon1.Visible = True
        '
        'BttESC
        '
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Location = New System.Drawing.Point(-50, -50)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(75, 23)
        Me.BttESC.TabIndex = 6
        Me.BttESC.Text = "MeClose"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'FormChat
        '
        Me.AcceptButton = Me.BttAllDialogMsgGo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(284, 542)
        Me.Controls.Add(Me.TabCtrlMsgSystm)
        Me.Controls.Add(Me.BttESC)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(300, 580)
        Me.Name = "FormChat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "СИСТЕМА СООБЩЕНИЙ"
        Me.TabCtrlMsgSystm.ResumeLayout(False)
        Me.TabPageOpenDialog.ResumeLayout(False)
        Me.TabPageOpenDialog.PerformLayout()
        Me.TabPagePrivateDialog.ResumeLayout(False)
        Me.TabPagePrivateDialog.PerformLayout()
        Me.TabPageWhoIsOnLine.ResumeLayout(False)
        Me.TabPageWhoIsOnLine.PerformLayout()
        Me.TabPageSettingDialog.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.NumMssgSeeSetKolvo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    ' объявления

End Class
