Partial Class FormPreference
    Inherits System.Windows.Forms.Form

    'ПРИМЕЧАНИЕ. следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPreference))
        Me.BttOK = New System.Windows.Forms.Button()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.BttSetDefault = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.BttBiblioCardEdit = New System.Windows.Forms.Button()
        Me.LblBlitsSvedeniyaOU = New System.Windows.Forms.Label()
        Me.TxBoxShortNameOU = New System.Windows.Forms.TextBox()
        Me.TxBoxBossDolgnost = New System.Windows.Forms.TextBox()
        Me.TxBoxBiblioZavPhone = New System.Windows.Forms.TextBox()
        Me.TxBoxSiteOU = New System.Windows.Forms.TextBox()
        Me.TxBoxBiblioZavEmail = New System.Windows.Forms.TextBox()
        Me.TxBoxEmailOU = New System.Windows.Forms.TextBox()
        Me.TxBoxBiblioZavFIO = New System.Windows.Forms.TextBox()
        Me.TxBoxPhoneSecretar = New System.Windows.Forms.TextBox()
        Me.TxBoxBossFIO = New System.Windows.Forms.TextBox()
        Me.TxBoxBossKontakty = New System.Windows.Forms.TextBox()
        Me.TxBoxFullNameOU = New System.Windows.Forms.TextBox()
        Me.LblBossDolgnost = New System.Windows.Forms.Label()
        Me.LblBiblioZavPhone = New System.Windows.Forms.Label()
        Me.LblSiteOU = New System.Windows.Forms.Label()
        Me.LblBiblioZavEmail = New System.Windows.Forms.Label()
        Me.LblEmailOU = New System.Windows.Forms.Label()
        Me.LblBiblioZavFIO = New System.Windows.Forms.Label()
        Me.LblPhoneSecretar = New System.Windows.Forms.Label()
        Me.LblBossFIO = New System.Windows.Forms.Label()
        Me.LblBossKontakty = New System.Windows.Forms.Label()
        Me.LblShortNameOU = New System.Windows.Forms.Label()
        Me.LblFullNameOU = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GrBoxKorpusKolvo = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxBoxKorpKlv04 = New System.Windows.Forms.TextBox()
        Me.TxBoxKorpKlv03 = New System.Windows.Forms.TextBox()
        Me.TxBoxKorpKlv02 = New System.Windows.Forms.TextBox()
        Me.TxBoxKorpKlv01 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RBttKrpsKlv04 = New System.Windows.Forms.RadioButton()
        Me.RBttKrpsKlv03 = New System.Windows.Forms.RadioButton()
        Me.RBttKrpsKlv02 = New System.Windows.Forms.RadioButton()
        Me.RBttKrpsKlv01 = New System.Windows.Forms.RadioButton()
        Me.GrBoxLiteryKlassov = New System.Windows.Forms.GroupBox()
        Me.LblBlitsLiterInfo02 = New System.Windows.Forms.Label()
        Me.LblBlitsLiterInfo01 = New System.Windows.Forms.Label()
        Me.RBttLiteryNoLine = New System.Windows.Forms.RadioButton()
        Me.RBttLiteryLine = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GrBoxMsgPrgrm = New System.Windows.Forms.GroupBox()
        Me.ChkBoxMsgPrgrm = New System.Windows.Forms.CheckBox()
        Me.RBttMsgPrgrm10 = New System.Windows.Forms.RadioButton()
        Me.RBttMsgPrgrm5 = New System.Windows.Forms.RadioButton()
        Me.RBttMsgPrgrm3 = New System.Windows.Forms.RadioButton()
        Me.GrBoxTimNoteAlarm = New System.Windows.Forms.GroupBox()
        Me.ChkBoxTimNoteAlarmOld = New System.Windows.Forms.CheckBox()
        Me.ChkBoxTimNoteAlarm = New System.Windows.Forms.CheckBox()
        Me.RBttTimNoteAlarm1 = New System.Windows.Forms.RadioButton()
        Me.RBttTimNoteAlarm3 = New System.Windows.Forms.RadioButton()
        Me.RBttTimNoteAlarm5 = New System.Windows.Forms.RadioButton()
        Me.GrBoxMsgCity = New System.Windows.Forms.GroupBox()
        Me.ChkBoxMsgCity = New System.Windows.Forms.CheckBox()
        Me.RBttMsgCity10 = New System.Windows.Forms.RadioButton()
        Me.RBttMsgCity5 = New System.Windows.Forms.RadioButton()
        Me.RBttMsgCity3 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxSetReminder = New System.Windows.Forms.GroupBox()
        Me.ChkBoxReminderOff = New System.Windows.Forms.CheckBox()
        Me.ChkBoxReminderWeekly = New System.Windows.Forms.CheckBox()
        Me.ChkBoxReminderDate = New System.Windows.Forms.CheckBox()
        Me.ChkBoxReminderStartProg = New System.Windows.Forms.CheckBox()
        Me.GrBoxReminderDate = New System.Windows.Forms.GroupBox()
        Me.LblReminderDate = New System.Windows.Forms.Label()
        Me.RBttOneMoon = New System.Windows.Forms.RadioButton()
        Me.RBttOneWeekly = New System.Windows.Forms.RadioButton()
        Me.GrBoxReminderWeekly = New System.Windows.Forms.GroupBox()
        Me.RBttWeklyDaySB = New System.Windows.Forms.RadioButton()
        Me.RBttWeklyDayPT = New System.Windows.Forms.RadioButton()
        Me.RBttWeklyDayCh = New System.Windows.Forms.RadioButton()
        Me.RBttWeklyDaySR = New System.Windows.Forms.RadioButton()
        Me.RBttWeklyDayVT = New System.Windows.Forms.RadioButton()
        Me.RBttWeklyDayPN = New System.Windows.Forms.RadioButton()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GrBoxPrefEditAccess = New System.Windows.Forms.GroupBox()
        Me.RBttPrefEditIm = New System.Windows.Forms.RadioButton()
        Me.RBttPrefEditAll = New System.Windows.Forms.RadioButton()
        Me.LblBlitsSettingAccess = New System.Windows.Forms.Label()
        Me.FormPrefLabel4 = New System.Windows.Forms.Label()
        Me.FormPrefLabel3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBttModeAccess = New System.Windows.Forms.RadioButton()
        Me.ChkBoxDtbEditAll = New System.Windows.Forms.CheckBox()
        Me.LblBlitsDataAccess = New System.Windows.Forms.Label()
        Me.RBttUserPinShow = New System.Windows.Forms.CheckBox()
        Me.RBttPinUseYes = New System.Windows.Forms.RadioButton()
        Me.RBttPinUseNo = New System.Windows.Forms.RadioButton()
        Me.TextBoxPIN = New System.Windows.Forms.TextBox()
        Me.TabPref = New System.Windows.Forms.TabControl()
        Me.TabPage0 = New System.Windows.Forms.TabPage()
        Me.GrBoxSrvCnnct = New System.Windows.Forms.GroupBox()
        Me.RBttSrvCnctNo = New System.Windows.Forms.RadioButton()
        Me.RBttSrvCnctYes = New System.Windows.Forms.RadioButton()
        Me.GrBoxSetUpdateSearch = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RdBttAutoUpdateOFF = New System.Windows.Forms.RadioButton()
        Me.RdBttAutoUpdateON = New System.Windows.Forms.RadioButton()
        Me.GrBoxLogging = New System.Windows.Forms.GroupBox()
        Me.ChkBoxMaxFileDir = New System.Windows.Forms.CheckBox()
        Me.ChkBoxLogDirClear = New System.Windows.Forms.CheckBox()
        Me.ChkBoxLogOnOff = New System.Windows.Forms.CheckBox()
        Me.GrBoxDirClear = New System.Windows.Forms.GroupBox()
        Me.RBttLogClrMoon = New System.Windows.Forms.RadioButton()
        Me.RBttLogClrWeek = New System.Windows.Forms.RadioButton()
        Me.RBttLogClrDay = New System.Windows.Forms.RadioButton()
        Me.GrBoxMaxFileDir = New System.Windows.Forms.GroupBox()
        Me.RBttLogMax100 = New System.Windows.Forms.RadioButton()
        Me.RBttLogMax50 = New System.Windows.Forms.RadioButton()
        Me.RBttLogMax10 = New System.Windows.Forms.RadioButton()
        Me.RBttLogMax05 = New System.Windows.Forms.RadioButton()
        Me.RBttLogMax03 = New System.Windows.Forms.RadioButton()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GrBoxKorpusKolvo.SuspendLayout()
        Me.GrBoxLiteryKlassov.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GrBoxMsgPrgrm.SuspendLayout()
        Me.GrBoxTimNoteAlarm.SuspendLayout()
        Me.GrBoxMsgCity.SuspendLayout()
        Me.GroupBoxSetReminder.SuspendLayout()
        Me.GrBoxReminderDate.SuspendLayout()
        Me.GrBoxReminderWeekly.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GrBoxPrefEditAccess.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPref.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        Me.GrBoxSrvCnnct.SuspendLayout()
        Me.GrBoxSetUpdateSearch.SuspendLayout()
        Me.GrBoxLogging.SuspendLayout()
        Me.GrBoxDirClear.SuspendLayout()
        Me.GrBoxMaxFileDir.SuspendLayout()
        Me.SuspendLayout()
        '
        'BttOK
        '
        Me.BttOK.Location = New System.Drawing.Point(561, 399)
        Me.BttOK.Name = "BttOK"
        Me.BttOK.Size = New System.Drawing.Size(136, 23)
        Me.BttOK.TabIndex = 2
        Me.BttOK.Text = "ОК"
        Me.BttOK.UseVisualStyleBackColor = True
        '
        'BttESC
        '
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Location = New System.Drawing.Point(703, 399)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(136, 23)
        Me.BttESC.TabIndex = 3
        Me.BttESC.Text = "ОТМЕНА"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'BttSetDefault
        '
        Me.BttSetDefault.Location = New System.Drawing.Point(10, 398)
        Me.BttSetDefault.Name = "BttSetDefault"
        Me.BttSetDefault.Size = New System.Drawing.Size(239, 23)
        Me.BttSetDefault.TabIndex = 1
        Me.BttSetDefault.TabStop = False
        Me.BttSetDefault.Text = "Вернуть настройки по умолчанию"
        Me.BttSetDefault.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.BttBiblioCardEdit)
        Me.TabPage3.Controls.Add(Me.LblBlitsSvedeniyaOU)
        Me.TabPage3.Controls.Add(Me.TxBoxShortNameOU)
        Me.TabPage3.Controls.Add(Me.TxBoxBossDolgnost)
        Me.TabPage3.Controls.Add(Me.TxBoxBiblioZavPhone)
        Me.TabPage3.Controls.Add(Me.TxBoxSiteOU)
        Me.TabPage3.Controls.Add(Me.TxBoxBiblioZavEmail)
        Me.TabPage3.Controls.Add(Me.TxBoxEmailOU)
        Me.TabPage3.Controls.Add(Me.TxBoxBiblioZavFIO)
        Me.TabPage3.Controls.Add(Me.TxBoxPhoneSecretar)
        Me.TabPage3.Controls.Add(Me.TxBoxBossFIO)
        Me.TabPage3.Controls.Add(Me.TxBoxBossKontakty)
        Me.TabPage3.Controls.Add(Me.TxBoxFullNameOU)
        Me.TabPage3.Controls.Add(Me.LblBossDolgnost)
        Me.TabPage3.Controls.Add(Me.LblBiblioZavPhone)
        Me.TabPage3.Controls.Add(Me.LblSiteOU)
        Me.TabPage3.Controls.Add(Me.LblBiblioZavEmail)
        Me.TabPage3.Controls.Add(Me.LblEmailOU)
        Me.TabPage3.Controls.Add(Me.LblBiblioZavFIO)
        Me.TabPage3.Controls.Add(Me.LblPhoneSecretar)
        Me.TabPage3.Controls.Add(Me.LblBossFIO)
        Me.TabPage3.Controls.Add(Me.LblBossKontakty)
        Me.TabPage3.Controls.Add(Me.LblShortNameOU)
        Me.TabPage3.Controls.Add(Me.LblFullNameOU)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(833, 352)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "ОБЩИЕ СВЕДЕНИЯ"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'BttBiblioCardEdit
        '
        Me.BttBiblioCardEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttBiblioCardEdit.Location = New System.Drawing.Point(585, 240)
        Me.BttBiblioCardEdit.Name = "BttBiblioCardEdit"
        Me.BttBiblioCardEdit.Size = New System.Drawing.Size(237, 25)
        Me.BttBiblioCardEdit.TabIndex = 201
        Me.BttBiblioCardEdit.Text = "Исправить данные на сервере"
        Me.BttBiblioCardEdit.UseVisualStyleBackColor = True
        '
        'LblBlitsSvedeniyaOU
        '
        Me.LblBlitsSvedeniyaOU.BackColor = System.Drawing.Color.Lavender
        Me.LblBlitsSvedeniyaOU.ForeColor = System.Drawing.Color.DimGray
        Me.LblBlitsSvedeniyaOU.Location = New System.Drawing.Point(4, 276)
        Me.LblBlitsSvedeniyaOU.Name = "LblBlitsSvedeniyaOU"
        Me.LblBlitsSvedeniyaOU.Size = New System.Drawing.Size(826, 74)
        Me.LblBlitsSvedeniyaOU.TabIndex = 200
        Me.LblBlitsSvedeniyaOU.Text = resources.GetString("LblBlitsSvedeniyaOU.Text")
        '
        'TxBoxShortNameOU
        '
        Me.TxBoxShortNameOU.Location = New System.Drawing.Point(585, 30)
        Me.TxBoxShortNameOU.MaxLength = 30
        Me.TxBoxShortNameOU.Name = "TxBoxShortNameOU"
        Me.TxBoxShortNameOU.Size = New System.Drawing.Size(237, 20)
        Me.TxBoxShortNameOU.TabIndex = 1
        '
        'TxBoxBossDolgnost
        '
        Me.TxBoxBossDolgnost.Location = New System.Drawing.Point(360, 140)
        Me.TxBoxBossDolgnost.MaxLength = 50
        Me.TxBoxBossDolgnost.Name = "TxBoxBossDolgnost"
        Me.TxBoxBossDolgnost.Size = New System.Drawing.Size(215, 20)
        Me.TxBoxBossDolgnost.TabIndex = 6
        '
        'TxBoxBiblioZavPhone
        '
        Me.TxBoxBiblioZavPhone.Location = New System.Drawing.Point(585, 195)
        Me.TxBoxBiblioZavPhone.MaxLength = 20
        Me.TxBoxBiblioZavPhone.Name = "TxBoxBiblioZavPhone"
        Me.TxBoxBiblioZavPhone.Size = New System.Drawing.Size(237, 20)
        Me.TxBoxBiblioZavPhone.TabIndex = 10
        '
        'TxBoxSiteOU
        '
        Me.TxBoxSiteOU.Location = New System.Drawing.Point(585, 85)
        Me.TxBoxSiteOU.MaxLength = 50
        Me.TxBoxSiteOU.Name = "TxBoxSiteOU"
        Me.TxBoxSiteOU.Size = New System.Drawing.Size(237, 20)
        Me.TxBoxSiteOU.TabIndex = 4
        '
        'TxBoxBiblioZavEmail
        '
        Me.TxBoxBiblioZavEmail.Location = New System.Drawing.Point(360, 195)
        Me.TxBoxBiblioZavEmail.MaxLength = 50
        Me.TxBoxBiblioZavEmail.Name = "TxBoxBiblioZavEmail"
        Me.TxBoxBiblioZavEmail.Size = New System.Drawing.Size(215, 20)
        Me.TxBoxBiblioZavEmail.TabIndex = 9
        '
        'TxBoxEmailOU
        '
        Me.TxBoxEmailOU.Location = New System.Drawing.Point(285, 85)
        Me.TxBoxEmailOU.MaxLength = 50
        Me.TxBoxEmailOU.Name = "TxBoxEmailOU"
        Me.TxBoxEmailOU.Size = New System.Drawing.Size(290, 20)
        Me.TxBoxEmailOU.TabIndex = 3
        '
        'TxBoxBiblioZavFIO
        '
        Me.TxBoxBiblioZavFIO.Location = New System.Drawing.Point(10, 195)
        Me.TxBoxBiblioZavFIO.MaxLength = 100
        Me.TxBoxBiblioZavFIO.Name = "TxBoxBiblioZavFIO"
        Me.TxBoxBiblioZavFIO.Size = New System.Drawing.Size(340, 20)
        Me.TxBoxBiblioZavFIO.TabIndex = 8
        '
        'TxBoxPhoneSecretar
        '
        Me.TxBoxPhoneSecretar.Location = New System.Drawing.Point(10, 85)
        Me.TxBoxPhoneSecretar.MaxLength = 20
        Me.TxBoxPhoneSecretar.Name = "TxBoxPhoneSecretar"
        Me.TxBoxPhoneSecretar.Size = New System.Drawing.Size(265, 20)
        Me.TxBoxPhoneSecretar.TabIndex = 2
        '
        'TxBoxBossFIO
        '
        Me.TxBoxBossFIO.Location = New System.Drawing.Point(10, 140)
        Me.TxBoxBossFIO.MaxLength = 100
        Me.TxBoxBossFIO.Name = "TxBoxBossFIO"
        Me.TxBoxBossFIO.Size = New System.Drawing.Size(340, 20)
        Me.TxBoxBossFIO.TabIndex = 5
        '
        'TxBoxBossKontakty
        '
        Me.TxBoxBossKontakty.Location = New System.Drawing.Point(585, 140)
        Me.TxBoxBossKontakty.MaxLength = 100
        Me.TxBoxBossKontakty.Name = "TxBoxBossKontakty"
        Me.TxBoxBossKontakty.Size = New System.Drawing.Size(237, 20)
        Me.TxBoxBossKontakty.TabIndex = 7
        '
        'TxBoxFullNameOU
        '
        Me.TxBoxFullNameOU.Location = New System.Drawing.Point(10, 30)
        Me.TxBoxFullNameOU.MaxLength = 255
        Me.TxBoxFullNameOU.Name = "TxBoxFullNameOU"
        Me.TxBoxFullNameOU.ReadOnly = True
        Me.TxBoxFullNameOU.Size = New System.Drawing.Size(565, 20)
        Me.TxBoxFullNameOU.TabIndex = 0
        '
        'LblBossDolgnost
        '
        Me.LblBossDolgnost.AutoSize = True
        Me.LblBossDolgnost.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblBossDolgnost.Location = New System.Drawing.Point(357, 124)
        Me.LblBossDolgnost.Name = "LblBossDolgnost"
        Me.LblBossDolgnost.Size = New System.Drawing.Size(138, 13)
        Me.LblBossDolgnost.TabIndex = 200
        Me.LblBossDolgnost.Text = "Должность руководителя"
        '
        'LblBiblioZavPhone
        '
        Me.LblBiblioZavPhone.AutoSize = True
        Me.LblBiblioZavPhone.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblBiblioZavPhone.Location = New System.Drawing.Point(583, 179)
        Me.LblBiblioZavPhone.Name = "LblBiblioZavPhone"
        Me.LblBiblioZavPhone.Size = New System.Drawing.Size(192, 13)
        Me.LblBiblioZavPhone.TabIndex = 200
        Me.LblBiblioZavPhone.Text = "Телефон заведующего библиотекой"
        '
        'LblSiteOU
        '
        Me.LblSiteOU.AutoSize = True
        Me.LblSiteOU.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblSiteOU.Location = New System.Drawing.Point(583, 69)
        Me.LblSiteOU.Name = "LblSiteOU"
        Me.LblSiteOU.Size = New System.Drawing.Size(94, 13)
        Me.LblSiteOU.TabIndex = 200
        Me.LblSiteOU.Text = "Сайт учреждения"
        '
        'LblBiblioZavEmail
        '
        Me.LblBiblioZavEmail.AutoSize = True
        Me.LblBiblioZavEmail.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblBiblioZavEmail.Location = New System.Drawing.Point(357, 179)
        Me.LblBiblioZavEmail.Name = "LblBiblioZavEmail"
        Me.LblBiblioZavEmail.Size = New System.Drawing.Size(175, 13)
        Me.LblBiblioZavEmail.TabIndex = 200
        Me.LblBiblioZavEmail.Text = "E-mail заведующего библиотекой"
        '
        'LblEmailOU
        '
        Me.LblEmailOU.AutoSize = True
        Me.LblEmailOU.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblEmailOU.Location = New System.Drawing.Point(282, 69)
        Me.LblEmailOU.Name = "LblEmailOU"
        Me.LblEmailOU.Size = New System.Drawing.Size(98, 13)
        Me.LblEmailOU.TabIndex = 200
        Me.LblEmailOU.Text = "E-mail учреждения"
        '
        'LblBiblioZavFIO
        '
        Me.LblBiblioZavFIO.AutoSize = True
        Me.LblBiblioZavFIO.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblBiblioZavFIO.Location = New System.Drawing.Point(7, 179)
        Me.LblBiblioZavFIO.Name = "LblBiblioZavFIO"
        Me.LblBiblioZavFIO.Size = New System.Drawing.Size(186, 13)
        Me.LblBiblioZavFIO.TabIndex = 200
        Me.LblBiblioZavFIO.Text = "Ф.И.О.  заведующего библиотекой"
        '
        'LblPhoneSecretar
        '
        Me.LblPhoneSecretar.AutoSize = True
        Me.LblPhoneSecretar.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblPhoneSecretar.Location = New System.Drawing.Point(7, 69)
        Me.LblPhoneSecretar.Name = "LblPhoneSecretar"
        Me.LblPhoneSecretar.Size = New System.Drawing.Size(168, 13)
        Me.LblPhoneSecretar.TabIndex = 200
        Me.LblPhoneSecretar.Text = "Телефон приемной учреждения"
        '
        'LblBossFIO
        '
        Me.LblBossFIO.AutoSize = True
        Me.LblBossFIO.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblBossFIO.Location = New System.Drawing.Point(7, 124)
        Me.LblBossFIO.Name = "LblBossFIO"
        Me.LblBossFIO.Size = New System.Drawing.Size(116, 13)
        Me.LblBossFIO.TabIndex = 200
        Me.LblBossFIO.Text = "Ф.И.О. руководителя"
        '
        'LblBossKontakty
        '
        Me.LblBossKontakty.AutoSize = True
        Me.LblBossKontakty.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblBossKontakty.Location = New System.Drawing.Point(583, 124)
        Me.LblBossKontakty.Name = "LblBossKontakty"
        Me.LblBossKontakty.Size = New System.Drawing.Size(129, 13)
        Me.LblBossKontakty.TabIndex = 200
        Me.LblBossKontakty.Text = "Контакты руководителя"
        '
        'LblShortNameOU
        '
        Me.LblShortNameOU.AutoSize = True
        Me.LblShortNameOU.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblShortNameOU.Location = New System.Drawing.Point(583, 14)
        Me.LblShortNameOU.Name = "LblShortNameOU"
        Me.LblShortNameOU.Size = New System.Drawing.Size(217, 13)
        Me.LblShortNameOU.TabIndex = 200
        Me.LblShortNameOU.Text = "Сокращенное наименование учреждения"
        '
        'LblFullNameOU
        '
        Me.LblFullNameOU.AutoSize = True
        Me.LblFullNameOU.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblFullNameOU.Location = New System.Drawing.Point(7, 14)
        Me.LblFullNameOU.Name = "LblFullNameOU"
        Me.LblFullNameOU.Size = New System.Drawing.Size(185, 13)
        Me.LblFullNameOU.TabIndex = 200
        Me.LblFullNameOU.Text = "Полное наименование учреждения"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GrBoxKorpusKolvo)
        Me.TabPage2.Controls.Add(Me.GrBoxLiteryKlassov)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBoxSetReminder)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(833, 352)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "РАБОЧАЯ СРЕДА"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GrBoxKorpusKolvo
        '
        Me.GrBoxKorpusKolvo.Controls.Add(Me.Label2)
        Me.GrBoxKorpusKolvo.Controls.Add(Me.TxBoxKorpKlv04)
        Me.GrBoxKorpusKolvo.Controls.Add(Me.TxBoxKorpKlv03)
        Me.GrBoxKorpusKolvo.Controls.Add(Me.TxBoxKorpKlv02)
        Me.GrBoxKorpusKolvo.Controls.Add(Me.TxBoxKorpKlv01)
        Me.GrBoxKorpusKolvo.Controls.Add(Me.Label1)
        Me.GrBoxKorpusKolvo.Controls.Add(Me.RBttKrpsKlv04)
        Me.GrBoxKorpusKolvo.Controls.Add(Me.RBttKrpsKlv03)
        Me.GrBoxKorpusKolvo.Controls.Add(Me.RBttKrpsKlv02)
        Me.GrBoxKorpusKolvo.Controls.Add(Me.RBttKrpsKlv01)
        Me.GrBoxKorpusKolvo.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxKorpusKolvo.Location = New System.Drawing.Point(6, 230)
        Me.GrBoxKorpusKolvo.Name = "GrBoxKorpusKolvo"
        Me.GrBoxKorpusKolvo.Size = New System.Drawing.Size(406, 119)
        Me.GrBoxKorpusKolvo.TabIndex = 23
        Me.GrBoxKorpusKolvo.TabStop = False
        Me.GrBoxKorpusKolvo.Text = "КОЛИЧЕСТВО  КНИГОХРАНИЛИЩ  В  ОУ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(26, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(282, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Идентификаторы мест расположения книгохранилищ"
        '
        'TxBoxKorpKlv04
        '
        Me.TxBoxKorpKlv04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxKorpKlv04.Location = New System.Drawing.Point(280, 68)
        Me.TxBoxKorpKlv04.MaxLength = 5
        Me.TxBoxKorpKlv04.Name = "TxBoxKorpKlv04"
        Me.TxBoxKorpKlv04.Size = New System.Drawing.Size(50, 20)
        Me.TxBoxKorpKlv04.TabIndex = 8
        Me.TxBoxKorpKlv04.Text = "корп4"
        Me.TxBoxKorpKlv04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxBoxKorpKlv04.WordWrap = False
        '
        'TxBoxKorpKlv03
        '
        Me.TxBoxKorpKlv03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxKorpKlv03.Location = New System.Drawing.Point(190, 68)
        Me.TxBoxKorpKlv03.MaxLength = 5
        Me.TxBoxKorpKlv03.Name = "TxBoxKorpKlv03"
        Me.TxBoxKorpKlv03.Size = New System.Drawing.Size(50, 20)
        Me.TxBoxKorpKlv03.TabIndex = 7
        Me.TxBoxKorpKlv03.Text = "корп3"
        Me.TxBoxKorpKlv03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxBoxKorpKlv03.WordWrap = False
        '
        'TxBoxKorpKlv02
        '
        Me.TxBoxKorpKlv02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxKorpKlv02.Location = New System.Drawing.Point(100, 68)
        Me.TxBoxKorpKlv02.MaxLength = 5
        Me.TxBoxKorpKlv02.Name = "TxBoxKorpKlv02"
        Me.TxBoxKorpKlv02.Size = New System.Drawing.Size(50, 20)
        Me.TxBoxKorpKlv02.TabIndex = 6
        Me.TxBoxKorpKlv02.Text = "корп2"
        Me.TxBoxKorpKlv02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxBoxKorpKlv02.WordWrap = False
        '
        'TxBoxKorpKlv01
        '
        Me.TxBoxKorpKlv01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxKorpKlv01.Location = New System.Drawing.Point(10, 68)
        Me.TxBoxKorpKlv01.MaxLength = 5
        Me.TxBoxKorpKlv01.Name = "TxBoxKorpKlv01"
        Me.TxBoxKorpKlv01.Size = New System.Drawing.Size(50, 20)
        Me.TxBoxKorpKlv01.TabIndex = 5
        Me.TxBoxKorpKlv01.Text = "корп1"
        Me.TxBoxKorpKlv01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxBoxKorpKlv01.WordWrap = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(26, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(308, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Укажите количество книгохранилищ в Вашей организации"
        '
        'RBttKrpsKlv04
        '
        Me.RBttKrpsKlv04.AutoSize = True
        Me.RBttKrpsKlv04.ForeColor = System.Drawing.Color.DarkBlue
        Me.RBttKrpsKlv04.Location = New System.Drawing.Point(280, 20)
        Me.RBttKrpsKlv04.Name = "RBttKrpsKlv04"
        Me.RBttKrpsKlv04.Size = New System.Drawing.Size(61, 17)
        Me.RBttKrpsKlv04.TabIndex = 3
        Me.RBttKrpsKlv04.TabStop = True
        Me.RBttKrpsKlv04.Text = "четыре"
        Me.RBttKrpsKlv04.UseVisualStyleBackColor = True
        '
        'RBttKrpsKlv03
        '
        Me.RBttKrpsKlv03.AutoSize = True
        Me.RBttKrpsKlv03.ForeColor = System.Drawing.Color.DarkBlue
        Me.RBttKrpsKlv03.Location = New System.Drawing.Point(190, 20)
        Me.RBttKrpsKlv03.Name = "RBttKrpsKlv03"
        Me.RBttKrpsKlv03.Size = New System.Drawing.Size(42, 17)
        Me.RBttKrpsKlv03.TabIndex = 2
        Me.RBttKrpsKlv03.TabStop = True
        Me.RBttKrpsKlv03.Text = "три"
        Me.RBttKrpsKlv03.UseVisualStyleBackColor = True
        '
        'RBttKrpsKlv02
        '
        Me.RBttKrpsKlv02.AutoSize = True
        Me.RBttKrpsKlv02.ForeColor = System.Drawing.Color.DarkBlue
        Me.RBttKrpsKlv02.Location = New System.Drawing.Point(100, 20)
        Me.RBttKrpsKlv02.Name = "RBttKrpsKlv02"
        Me.RBttKrpsKlv02.Size = New System.Drawing.Size(43, 17)
        Me.RBttKrpsKlv02.TabIndex = 1
        Me.RBttKrpsKlv02.TabStop = True
        Me.RBttKrpsKlv02.Text = "два"
        Me.RBttKrpsKlv02.UseVisualStyleBackColor = True
        '
        'RBttKrpsKlv01
        '
        Me.RBttKrpsKlv01.AutoSize = True
        Me.RBttKrpsKlv01.ForeColor = System.Drawing.Color.DarkBlue
        Me.RBttKrpsKlv01.Location = New System.Drawing.Point(10, 20)
        Me.RBttKrpsKlv01.Name = "RBttKrpsKlv01"
        Me.RBttKrpsKlv01.Size = New System.Drawing.Size(49, 17)
        Me.RBttKrpsKlv01.TabIndex = 0
        Me.RBttKrpsKlv01.TabStop = True
        Me.RBttKrpsKlv01.Text = "одно"
        Me.RBttKrpsKlv01.UseVisualStyleBackColor = True
        '
        'GrBoxLiteryKlassov
        '
        Me.GrBoxLiteryKlassov.Controls.Add(Me.LblBlitsLiterInfo02)
        Me.GrBoxLiteryKlassov.Controls.Add(Me.LblBlitsLiterInfo01)
        Me.GrBoxLiteryKlassov.Controls.Add(Me.RBttLiteryNoLine)
        Me.GrBoxLiteryKlassov.Controls.Add(Me.RBttLiteryLine)
        Me.GrBoxLiteryKlassov.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxLiteryKlassov.Location = New System.Drawing.Point(420, 230)
        Me.GrBoxLiteryKlassov.Name = "GrBoxLiteryKlassov"
        Me.GrBoxLiteryKlassov.Size = New System.Drawing.Size(406, 119)
        Me.GrBoxLiteryKlassov.TabIndex = 22
        Me.GrBoxLiteryKlassov.TabStop = False
        Me.GrBoxLiteryKlassov.Text = "ЛИТЕРАЦИЯ  НА  ПАРАЛЛЕЛЯХ"
        '
        'LblBlitsLiterInfo02
        '
        Me.LblBlitsLiterInfo02.AutoSize = True
        Me.LblBlitsLiterInfo02.ForeColor = System.Drawing.Color.DimGray
        Me.LblBlitsLiterInfo02.Location = New System.Drawing.Point(26, 90)
        Me.LblBlitsLiterInfo02.Name = "LblBlitsLiterInfo02"
        Me.LblBlitsLiterInfo02.Size = New System.Drawing.Size(344, 13)
        Me.LblBlitsLiterInfo02.TabIndex = 3
        Me.LblBlitsLiterInfo02.Text = "Допустимо использовать литеры в порядке, установленном в ОУ"
        '
        'LblBlitsLiterInfo01
        '
        Me.LblBlitsLiterInfo01.AutoSize = True
        Me.LblBlitsLiterInfo01.ForeColor = System.Drawing.Color.DimGray
        Me.LblBlitsLiterInfo01.Location = New System.Drawing.Point(26, 40)
        Me.LblBlitsLiterInfo01.Name = "LblBlitsLiterInfo01"
        Me.LblBlitsLiterInfo01.Size = New System.Drawing.Size(332, 13)
        Me.LblBlitsLiterInfo01.TabIndex = 2
        Me.LblBlitsLiterInfo01.Text = "Программно установленные литеры: А, Б, В, Г, Д, Е, Ж, З, И, К."
        '
        'RBttLiteryNoLine
        '
        Me.RBttLiteryNoLine.AutoSize = True
        Me.RBttLiteryNoLine.ForeColor = System.Drawing.Color.DarkBlue
        Me.RBttLiteryNoLine.Location = New System.Drawing.Point(10, 70)
        Me.RBttLiteryNoLine.Name = "RBttLiteryNoLine"
        Me.RBttLiteryNoLine.Size = New System.Drawing.Size(285, 17)
        Me.RBttLiteryNoLine.TabIndex = 1
        Me.RBttLiteryNoLine.TabStop = True
        Me.RBttLiteryNoLine.Text = "НЕ линейное (произвольное) использование литер"
        Me.RBttLiteryNoLine.UseVisualStyleBackColor = True
        '
        'RBttLiteryLine
        '
        Me.RBttLiteryLine.AutoSize = True
        Me.RBttLiteryLine.ForeColor = System.Drawing.Color.DarkBlue
        Me.RBttLiteryLine.Location = New System.Drawing.Point(10, 20)
        Me.RBttLiteryLine.Name = "RBttLiteryLine"
        Me.RBttLiteryLine.Size = New System.Drawing.Size(300, 17)
        Me.RBttLiteryLine.TabIndex = 0
        Me.RBttLiteryLine.TabStop = True
        Me.RBttLiteryLine.Text = "Линейное использование литер в нумерации классов"
        Me.RBttLiteryLine.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GrBoxMsgPrgrm)
        Me.GroupBox4.Controls.Add(Me.GrBoxTimNoteAlarm)
        Me.GroupBox4.Controls.Add(Me.GrBoxMsgCity)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox4.Location = New System.Drawing.Point(420, 17)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(406, 200)
        Me.GroupBox4.TabIndex = 21
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ИНТЕРВАЛЫ  ИНФОПАНЕЛИ"
        '
        'GrBoxMsgPrgrm
        '
        Me.GrBoxMsgPrgrm.Controls.Add(Me.ChkBoxMsgPrgrm)
        Me.GrBoxMsgPrgrm.Controls.Add(Me.RBttMsgPrgrm10)
        Me.GrBoxMsgPrgrm.Controls.Add(Me.RBttMsgPrgrm5)
        Me.GrBoxMsgPrgrm.Controls.Add(Me.RBttMsgPrgrm3)
        Me.GrBoxMsgPrgrm.ForeColor = System.Drawing.Color.DarkBlue
        Me.GrBoxMsgPrgrm.Location = New System.Drawing.Point(3, 95)
        Me.GrBoxMsgPrgrm.Name = "GrBoxMsgPrgrm"
        Me.GrBoxMsgPrgrm.Size = New System.Drawing.Size(400, 45)
        Me.GrBoxMsgPrgrm.TabIndex = 5
        Me.GrBoxMsgPrgrm.TabStop = False
        Me.GrBoxMsgPrgrm.Text = "Проверка общепрограммных уведомлений на сервере"
        '
        'ChkBoxMsgPrgrm
        '
        Me.ChkBoxMsgPrgrm.AutoSize = True
        Me.ChkBoxMsgPrgrm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ChkBoxMsgPrgrm.Location = New System.Drawing.Point(7, 20)
        Me.ChkBoxMsgPrgrm.Name = "ChkBoxMsgPrgrm"
        Me.ChkBoxMsgPrgrm.Size = New System.Drawing.Size(145, 17)
        Me.ChkBoxMsgPrgrm.TabIndex = 19
        Me.ChkBoxMsgPrgrm.Text = "При запуске и каждые:"
        Me.ChkBoxMsgPrgrm.UseVisualStyleBackColor = True
        '
        'RBttMsgPrgrm10
        '
        Me.RBttMsgPrgrm10.AutoSize = True
        Me.RBttMsgPrgrm10.Enabled = False
        Me.RBttMsgPrgrm10.ForeColor = System.Drawing.Color.DimGray
        Me.RBttMsgPrgrm10.Location = New System.Drawing.Point(340, 19)
        Me.RBttMsgPrgrm10.Name = "RBttMsgPrgrm10"
        Me.RBttMsgPrgrm10.Size = New System.Drawing.Size(60, 17)
        Me.RBttMsgPrgrm10.TabIndex = 6
        Me.RBttMsgPrgrm10.TabStop = True
        Me.RBttMsgPrgrm10.Text = "10 мин"
        Me.RBttMsgPrgrm10.UseVisualStyleBackColor = True
        '
        'RBttMsgPrgrm5
        '
        Me.RBttMsgPrgrm5.AutoSize = True
        Me.RBttMsgPrgrm5.Enabled = False
        Me.RBttMsgPrgrm5.ForeColor = System.Drawing.Color.DimGray
        Me.RBttMsgPrgrm5.Location = New System.Drawing.Point(260, 19)
        Me.RBttMsgPrgrm5.Name = "RBttMsgPrgrm5"
        Me.RBttMsgPrgrm5.Size = New System.Drawing.Size(54, 17)
        Me.RBttMsgPrgrm5.TabIndex = 7
        Me.RBttMsgPrgrm5.TabStop = True
        Me.RBttMsgPrgrm5.Text = "5 мин"
        Me.RBttMsgPrgrm5.UseVisualStyleBackColor = True
        '
        'RBttMsgPrgrm3
        '
        Me.RBttMsgPrgrm3.AutoSize = True
        Me.RBttMsgPrgrm3.Enabled = False
        Me.RBttMsgPrgrm3.ForeColor = System.Drawing.Color.DimGray
        Me.RBttMsgPrgrm3.Location = New System.Drawing.Point(175, 19)
        Me.RBttMsgPrgrm3.Name = "RBttMsgPrgrm3"
        Me.RBttMsgPrgrm3.Size = New System.Drawing.Size(54, 17)
        Me.RBttMsgPrgrm3.TabIndex = 8
        Me.RBttMsgPrgrm3.TabStop = True
        Me.RBttMsgPrgrm3.Text = "3 мин"
        Me.RBttMsgPrgrm3.UseVisualStyleBackColor = True
        '
        'GrBoxTimNoteAlarm
        '
        Me.GrBoxTimNoteAlarm.Controls.Add(Me.ChkBoxTimNoteAlarmOld)
        Me.GrBoxTimNoteAlarm.Controls.Add(Me.ChkBoxTimNoteAlarm)
        Me.GrBoxTimNoteAlarm.Controls.Add(Me.RBttTimNoteAlarm1)
        Me.GrBoxTimNoteAlarm.Controls.Add(Me.RBttTimNoteAlarm3)
        Me.GrBoxTimNoteAlarm.Controls.Add(Me.RBttTimNoteAlarm5)
        Me.GrBoxTimNoteAlarm.ForeColor = System.Drawing.Color.DarkBlue
        Me.GrBoxTimNoteAlarm.Location = New System.Drawing.Point(3, 19)
        Me.GrBoxTimNoteAlarm.Name = "GrBoxTimNoteAlarm"
        Me.GrBoxTimNoteAlarm.Size = New System.Drawing.Size(400, 60)
        Me.GrBoxTimNoteAlarm.TabIndex = 10
        Me.GrBoxTimNoteAlarm.TabStop = False
        Me.GrBoxTimNoteAlarm.Text = "Напоминания о персональных заметках (точность таймера)"
        '
        'ChkBoxTimNoteAlarmOld
        '
        Me.ChkBoxTimNoteAlarmOld.AutoSize = True
        Me.ChkBoxTimNoteAlarmOld.Enabled = False
        Me.ChkBoxTimNoteAlarmOld.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ChkBoxTimNoteAlarmOld.Location = New System.Drawing.Point(7, 40)
        Me.ChkBoxTimNoteAlarmOld.Name = "ChkBoxTimNoteAlarmOld"
        Me.ChkBoxTimNoteAlarmOld.Size = New System.Drawing.Size(337, 17)
        Me.ChkBoxTimNoteAlarmOld.TabIndex = 18
        Me.ChkBoxTimNoteAlarmOld.Text = "Сообщать о просроченных напоминаниях (свыше двух часов)"
        Me.ChkBoxTimNoteAlarmOld.UseVisualStyleBackColor = True
        '
        'ChkBoxTimNoteAlarm
        '
        Me.ChkBoxTimNoteAlarm.AutoSize = True
        Me.ChkBoxTimNoteAlarm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ChkBoxTimNoteAlarm.Location = New System.Drawing.Point(7, 20)
        Me.ChkBoxTimNoteAlarm.Name = "ChkBoxTimNoteAlarm"
        Me.ChkBoxTimNoteAlarm.Size = New System.Drawing.Size(145, 17)
        Me.ChkBoxTimNoteAlarm.TabIndex = 17
        Me.ChkBoxTimNoteAlarm.Text = "При запуске и каждые:"
        Me.ChkBoxTimNoteAlarm.UseVisualStyleBackColor = True
        '
        'RBttTimNoteAlarm1
        '
        Me.RBttTimNoteAlarm1.AutoSize = True
        Me.RBttTimNoteAlarm1.Enabled = False
        Me.RBttTimNoteAlarm1.ForeColor = System.Drawing.Color.DimGray
        Me.RBttTimNoteAlarm1.Location = New System.Drawing.Point(175, 19)
        Me.RBttTimNoteAlarm1.Name = "RBttTimNoteAlarm1"
        Me.RBttTimNoteAlarm1.Size = New System.Drawing.Size(54, 17)
        Me.RBttTimNoteAlarm1.TabIndex = 16
        Me.RBttTimNoteAlarm1.TabStop = True
        Me.RBttTimNoteAlarm1.Text = "1 мин"
        Me.RBttTimNoteAlarm1.UseVisualStyleBackColor = True
        '
        'RBttTimNoteAlarm3
        '
        Me.RBttTimNoteAlarm3.AutoSize = True
        Me.RBttTimNoteAlarm3.Enabled = False
        Me.RBttTimNoteAlarm3.ForeColor = System.Drawing.Color.DimGray
        Me.RBttTimNoteAlarm3.Location = New System.Drawing.Point(260, 19)
        Me.RBttTimNoteAlarm3.Name = "RBttTimNoteAlarm3"
        Me.RBttTimNoteAlarm3.Size = New System.Drawing.Size(54, 17)
        Me.RBttTimNoteAlarm3.TabIndex = 15
        Me.RBttTimNoteAlarm3.TabStop = True
        Me.RBttTimNoteAlarm3.Text = "3 мин"
        Me.RBttTimNoteAlarm3.UseVisualStyleBackColor = True
        '
        'RBttTimNoteAlarm5
        '
        Me.RBttTimNoteAlarm5.AutoSize = True
        Me.RBttTimNoteAlarm5.Enabled = False
        Me.RBttTimNoteAlarm5.ForeColor = System.Drawing.Color.DimGray
        Me.RBttTimNoteAlarm5.Location = New System.Drawing.Point(340, 19)
        Me.RBttTimNoteAlarm5.Name = "RBttTimNoteAlarm5"
        Me.RBttTimNoteAlarm5.Size = New System.Drawing.Size(54, 17)
        Me.RBttTimNoteAlarm5.TabIndex = 14
        Me.RBttTimNoteAlarm5.TabStop = True
        Me.RBttTimNoteAlarm5.Text = "5 мин"
        Me.RBttTimNoteAlarm5.UseVisualStyleBackColor = True
        '
        'GrBoxMsgCity
        '
        Me.GrBoxMsgCity.Controls.Add(Me.ChkBoxMsgCity)
        Me.GrBoxMsgCity.Controls.Add(Me.RBttMsgCity10)
        Me.GrBoxMsgCity.Controls.Add(Me.RBttMsgCity5)
        Me.GrBoxMsgCity.Controls.Add(Me.RBttMsgCity3)
        Me.GrBoxMsgCity.ForeColor = System.Drawing.Color.DarkBlue
        Me.GrBoxMsgCity.Location = New System.Drawing.Point(3, 155)
        Me.GrBoxMsgCity.Name = "GrBoxMsgCity"
        Me.GrBoxMsgCity.Size = New System.Drawing.Size(400, 40)
        Me.GrBoxMsgCity.TabIndex = 203
        Me.GrBoxMsgCity.TabStop = False
        Me.GrBoxMsgCity.Text = "Проверка местных уведомлений на сервере"
        '
        'ChkBoxMsgCity
        '
        Me.ChkBoxMsgCity.AutoSize = True
        Me.ChkBoxMsgCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ChkBoxMsgCity.Location = New System.Drawing.Point(7, 20)
        Me.ChkBoxMsgCity.Name = "ChkBoxMsgCity"
        Me.ChkBoxMsgCity.Size = New System.Drawing.Size(145, 17)
        Me.ChkBoxMsgCity.TabIndex = 18
        Me.ChkBoxMsgCity.Text = "При запуске и каждые:"
        Me.ChkBoxMsgCity.UseVisualStyleBackColor = True
        '
        'RBttMsgCity10
        '
        Me.RBttMsgCity10.AutoSize = True
        Me.RBttMsgCity10.Enabled = False
        Me.RBttMsgCity10.ForeColor = System.Drawing.Color.DimGray
        Me.RBttMsgCity10.Location = New System.Drawing.Point(340, 19)
        Me.RBttMsgCity10.Name = "RBttMsgCity10"
        Me.RBttMsgCity10.Size = New System.Drawing.Size(60, 17)
        Me.RBttMsgCity10.TabIndex = 6
        Me.RBttMsgCity10.TabStop = True
        Me.RBttMsgCity10.Text = "10 мин"
        Me.RBttMsgCity10.UseVisualStyleBackColor = True
        '
        'RBttMsgCity5
        '
        Me.RBttMsgCity5.AutoSize = True
        Me.RBttMsgCity5.Enabled = False
        Me.RBttMsgCity5.ForeColor = System.Drawing.Color.DimGray
        Me.RBttMsgCity5.Location = New System.Drawing.Point(260, 19)
        Me.RBttMsgCity5.Name = "RBttMsgCity5"
        Me.RBttMsgCity5.Size = New System.Drawing.Size(54, 17)
        Me.RBttMsgCity5.TabIndex = 7
        Me.RBttMsgCity5.TabStop = True
        Me.RBttMsgCity5.Text = "5 мин"
        Me.RBttMsgCity5.UseVisualStyleBackColor = True
        '
        'RBttMsgCity3
        '
        Me.RBttMsgCity3.AutoSize = True
        Me.RBttMsgCity3.Enabled = False
        Me.RBttMsgCity3.ForeColor = System.Drawing.Color.DimGray
        Me.RBttMsgCity3.Location = New System.Drawing.Point(175, 19)
        Me.RBttMsgCity3.Name = "RBttMsgCity3"
        Me.RBttMsgCity3.Size = New System.Drawing.Size(54, 17)
        Me.RBttMsgCity3.TabIndex = 8
        Me.RBttMsgCity3.TabStop = True
        Me.RBttMsgCity3.Text = "3 мин"
        Me.RBttMsgCity3.UseVisualStyleBackColor = True
        '
        'GroupBoxSetReminder
        '
        Me.GroupBoxSetReminder.Controls.Add(Me.ChkBoxReminderOff)
        Me.GroupBoxSetReminder.Controls.Add(Me.ChkBoxReminderWeekly)
        Me.GroupBoxSetReminder.Controls.Add(Me.ChkBoxReminderDate)
        Me.GroupBoxSetReminder.Controls.Add(Me.ChkBoxReminderStartProg)
        Me.GroupBoxSetReminder.Controls.Add(Me.GrBoxReminderDate)
        Me.GroupBoxSetReminder.Controls.Add(Me.GrBoxReminderWeekly)
        Me.GroupBoxSetReminder.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBoxSetReminder.Location = New System.Drawing.Point(6, 17)
        Me.GroupBoxSetReminder.Name = "GroupBoxSetReminder"
        Me.GroupBoxSetReminder.Size = New System.Drawing.Size(406, 200)
        Me.GroupBoxSetReminder.TabIndex = 0
        Me.GroupBoxSetReminder.TabStop = False
        Me.GroupBoxSetReminder.Text = "НАПОМИНАНИЯ  О  ЗАДОЛЖЕННОСТЯХ"
        '
        'ChkBoxReminderOff
        '
        Me.ChkBoxReminderOff.AutoSize = True
        Me.ChkBoxReminderOff.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxReminderOff.Location = New System.Drawing.Point(10, 180)
        Me.ChkBoxReminderOff.Name = "ChkBoxReminderOff"
        Me.ChkBoxReminderOff.Size = New System.Drawing.Size(234, 17)
        Me.ChkBoxReminderOff.TabIndex = 14
        Me.ChkBoxReminderOff.Text = "Отключить функционал автооповещений"
        Me.ChkBoxReminderOff.UseVisualStyleBackColor = True
        '
        'ChkBoxReminderWeekly
        '
        Me.ChkBoxReminderWeekly.AutoSize = True
        Me.ChkBoxReminderWeekly.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxReminderWeekly.Location = New System.Drawing.Point(10, 115)
        Me.ChkBoxReminderWeekly.Name = "ChkBoxReminderWeekly"
        Me.ChkBoxReminderWeekly.Size = New System.Drawing.Size(211, 17)
        Me.ChkBoxReminderWeekly.TabIndex = 9
        Me.ChkBoxReminderWeekly.Text = "При каждом запуске в день недели:"
        Me.ChkBoxReminderWeekly.UseVisualStyleBackColor = True
        '
        'ChkBoxReminderDate
        '
        Me.ChkBoxReminderDate.AutoSize = True
        Me.ChkBoxReminderDate.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxReminderDate.Location = New System.Drawing.Point(10, 55)
        Me.ChkBoxReminderDate.Name = "ChkBoxReminderDate"
        Me.ChkBoxReminderDate.Size = New System.Drawing.Size(82, 17)
        Me.ChkBoxReminderDate.TabIndex = 4
        Me.ChkBoxReminderDate.Text = "Один раз в"
        Me.ChkBoxReminderDate.UseVisualStyleBackColor = True
        '
        'ChkBoxReminderStartProg
        '
        Me.ChkBoxReminderStartProg.AutoSize = True
        Me.ChkBoxReminderStartProg.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxReminderStartProg.Location = New System.Drawing.Point(10, 20)
        Me.ChkBoxReminderStartProg.Name = "ChkBoxReminderStartProg"
        Me.ChkBoxReminderStartProg.Size = New System.Drawing.Size(367, 17)
        Me.ChkBoxReminderStartProg.TabIndex = 0
        Me.ChkBoxReminderStartProg.Text = "При наличии задолженностей напоминать с каждым запуском ПО"
        Me.ChkBoxReminderStartProg.UseVisualStyleBackColor = True
        '
        'GrBoxReminderDate
        '
        Me.GrBoxReminderDate.Controls.Add(Me.LblReminderDate)
        Me.GrBoxReminderDate.Controls.Add(Me.RBttOneMoon)
        Me.GrBoxReminderDate.Controls.Add(Me.RBttOneWeekly)
        Me.GrBoxReminderDate.Enabled = False
        Me.GrBoxReminderDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GrBoxReminderDate.Location = New System.Drawing.Point(3, 68)
        Me.GrBoxReminderDate.Name = "GrBoxReminderDate"
        Me.GrBoxReminderDate.Size = New System.Drawing.Size(400, 30)
        Me.GrBoxReminderDate.TabIndex = 5
        Me.GrBoxReminderDate.TabStop = False
        '
        'LblReminderDate
        '
        Me.LblReminderDate.AutoSize = True
        Me.LblReminderDate.Location = New System.Drawing.Point(230, 11)
        Me.LblReminderDate.Name = "LblReminderDate"
        Me.LblReminderDate.Size = New System.Drawing.Size(60, 13)
        Me.LblReminderDate.TabIndex = 200
        Me.LblReminderDate.Text = "начиная с "
        '
        'RBttOneMoon
        '
        Me.RBttOneMoon.AutoSize = True
        Me.RBttOneMoon.Location = New System.Drawing.Point(10, 9)
        Me.RBttOneMoon.Name = "RBttOneMoon"
        Me.RBttOneMoon.Size = New System.Drawing.Size(58, 17)
        Me.RBttOneMoon.TabIndex = 6
        Me.RBttOneMoon.TabStop = True
        Me.RBttOneMoon.Text = "Месяц"
        Me.RBttOneMoon.UseVisualStyleBackColor = True
        '
        'RBttOneWeekly
        '
        Me.RBttOneWeekly.AutoSize = True
        Me.RBttOneWeekly.Location = New System.Drawing.Point(110, 9)
        Me.RBttOneWeekly.Name = "RBttOneWeekly"
        Me.RBttOneWeekly.Size = New System.Drawing.Size(65, 17)
        Me.RBttOneWeekly.TabIndex = 7
        Me.RBttOneWeekly.TabStop = True
        Me.RBttOneWeekly.Text = "Неделю"
        Me.RBttOneWeekly.UseVisualStyleBackColor = True
        '
        'GrBoxReminderWeekly
        '
        Me.GrBoxReminderWeekly.Controls.Add(Me.RBttWeklyDaySB)
        Me.GrBoxReminderWeekly.Controls.Add(Me.RBttWeklyDayPT)
        Me.GrBoxReminderWeekly.Controls.Add(Me.RBttWeklyDayCh)
        Me.GrBoxReminderWeekly.Controls.Add(Me.RBttWeklyDaySR)
        Me.GrBoxReminderWeekly.Controls.Add(Me.RBttWeklyDayVT)
        Me.GrBoxReminderWeekly.Controls.Add(Me.RBttWeklyDayPN)
        Me.GrBoxReminderWeekly.Enabled = False
        Me.GrBoxReminderWeekly.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GrBoxReminderWeekly.Location = New System.Drawing.Point(3, 128)
        Me.GrBoxReminderWeekly.Name = "GrBoxReminderWeekly"
        Me.GrBoxReminderWeekly.Size = New System.Drawing.Size(400, 30)
        Me.GrBoxReminderWeekly.TabIndex = 10
        Me.GrBoxReminderWeekly.TabStop = False
        '
        'RBttWeklyDaySB
        '
        Me.RBttWeklyDaySB.AutoSize = True
        Me.RBttWeklyDaySB.Location = New System.Drawing.Point(335, 8)
        Me.RBttWeklyDaySB.Name = "RBttWeklyDaySB"
        Me.RBttWeklyDaySB.Size = New System.Drawing.Size(38, 17)
        Me.RBttWeklyDaySB.TabIndex = 16
        Me.RBttWeklyDaySB.TabStop = True
        Me.RBttWeklyDaySB.Text = "Сб"
        Me.RBttWeklyDaySB.UseVisualStyleBackColor = True
        '
        'RBttWeklyDayPT
        '
        Me.RBttWeklyDayPT.AutoSize = True
        Me.RBttWeklyDayPT.Location = New System.Drawing.Point(270, 9)
        Me.RBttWeklyDayPT.Name = "RBttWeklyDayPT"
        Me.RBttWeklyDayPT.Size = New System.Drawing.Size(38, 17)
        Me.RBttWeklyDayPT.TabIndex = 15
        Me.RBttWeklyDayPT.TabStop = True
        Me.RBttWeklyDayPT.Text = "Пт"
        Me.RBttWeklyDayPT.UseVisualStyleBackColor = True
        '
        'RBttWeklyDayCh
        '
        Me.RBttWeklyDayCh.AutoSize = True
        Me.RBttWeklyDayCh.Location = New System.Drawing.Point(205, 9)
        Me.RBttWeklyDayCh.Name = "RBttWeklyDayCh"
        Me.RBttWeklyDayCh.Size = New System.Drawing.Size(38, 17)
        Me.RBttWeklyDayCh.TabIndex = 14
        Me.RBttWeklyDayCh.TabStop = True
        Me.RBttWeklyDayCh.Text = "Чт"
        Me.RBttWeklyDayCh.UseVisualStyleBackColor = True
        '
        'RBttWeklyDaySR
        '
        Me.RBttWeklyDaySR.AutoSize = True
        Me.RBttWeklyDaySR.Location = New System.Drawing.Point(140, 9)
        Me.RBttWeklyDaySR.Name = "RBttWeklyDaySR"
        Me.RBttWeklyDaySR.Size = New System.Drawing.Size(38, 17)
        Me.RBttWeklyDaySR.TabIndex = 13
        Me.RBttWeklyDaySR.TabStop = True
        Me.RBttWeklyDaySR.Text = "Ср"
        Me.RBttWeklyDaySR.UseVisualStyleBackColor = True
        '
        'RBttWeklyDayVT
        '
        Me.RBttWeklyDayVT.AutoSize = True
        Me.RBttWeklyDayVT.Location = New System.Drawing.Point(75, 9)
        Me.RBttWeklyDayVT.Name = "RBttWeklyDayVT"
        Me.RBttWeklyDayVT.Size = New System.Drawing.Size(37, 17)
        Me.RBttWeklyDayVT.TabIndex = 12
        Me.RBttWeklyDayVT.TabStop = True
        Me.RBttWeklyDayVT.Text = "Вт"
        Me.RBttWeklyDayVT.UseVisualStyleBackColor = True
        '
        'RBttWeklyDayPN
        '
        Me.RBttWeklyDayPN.AutoSize = True
        Me.RBttWeklyDayPN.Location = New System.Drawing.Point(10, 9)
        Me.RBttWeklyDayPN.Name = "RBttWeklyDayPN"
        Me.RBttWeklyDayPN.Size = New System.Drawing.Size(39, 17)
        Me.RBttWeklyDayPN.TabIndex = 11
        Me.RBttWeklyDayPN.TabStop = True
        Me.RBttWeklyDayPN.Text = "Пн"
        Me.RBttWeklyDayPN.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GrBoxPrefEditAccess)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(833, 352)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ЗАЩИТА ДАННЫХ"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GrBoxPrefEditAccess
        '
        Me.GrBoxPrefEditAccess.Controls.Add(Me.RBttPrefEditIm)
        Me.GrBoxPrefEditAccess.Controls.Add(Me.RBttPrefEditAll)
        Me.GrBoxPrefEditAccess.Controls.Add(Me.LblBlitsSettingAccess)
        Me.GrBoxPrefEditAccess.Controls.Add(Me.FormPrefLabel4)
        Me.GrBoxPrefEditAccess.Controls.Add(Me.FormPrefLabel3)
        Me.GrBoxPrefEditAccess.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxPrefEditAccess.Location = New System.Drawing.Point(420, 17)
        Me.GrBoxPrefEditAccess.Name = "GrBoxPrefEditAccess"
        Me.GrBoxPrefEditAccess.Size = New System.Drawing.Size(406, 332)
        Me.GrBoxPrefEditAccess.TabIndex = 1
        Me.GrBoxPrefEditAccess.TabStop = False
        Me.GrBoxPrefEditAccess.Text = "ДОСТУП к НАСТРОЙКАМ"
        '
        'RBttPrefEditIm
        '
        Me.RBttPrefEditIm.AutoSize = True
        Me.RBttPrefEditIm.ForeColor = System.Drawing.Color.DarkBlue
        Me.RBttPrefEditIm.Location = New System.Drawing.Point(10, 55)
        Me.RBttPrefEditIm.Name = "RBttPrefEditIm"
        Me.RBttPrefEditIm.Size = New System.Drawing.Size(297, 17)
        Me.RBttPrefEditIm.TabIndex = 8
        Me.RBttPrefEditIm.Text = "Редактировать настройки программы могу только я!"
        Me.RBttPrefEditIm.UseVisualStyleBackColor = True
        '
        'RBttPrefEditAll
        '
        Me.RBttPrefEditAll.AutoSize = True
        Me.RBttPrefEditAll.ForeColor = System.Drawing.Color.DarkBlue
        Me.RBttPrefEditAll.Location = New System.Drawing.Point(10, 20)
        Me.RBttPrefEditAll.Name = "RBttPrefEditAll"
        Me.RBttPrefEditAll.Size = New System.Drawing.Size(347, 17)
        Me.RBttPrefEditAll.TabIndex = 7
        Me.RBttPrefEditAll.Text = "Редактировать настройки программы могут все пользователи"
        Me.RBttPrefEditAll.UseVisualStyleBackColor = True
        '
        'LblBlitsSettingAccess
        '
        Me.LblBlitsSettingAccess.BackColor = System.Drawing.Color.Lavender
        Me.LblBlitsSettingAccess.ForeColor = System.Drawing.Color.DimGray
        Me.LblBlitsSettingAccess.Location = New System.Drawing.Point(4, 236)
        Me.LblBlitsSettingAccess.Name = "LblBlitsSettingAccess"
        Me.LblBlitsSettingAccess.Size = New System.Drawing.Size(401, 91)
        Me.LblBlitsSettingAccess.TabIndex = 200
        Me.LblBlitsSettingAccess.Text = resources.GetString("LblBlitsSettingAccess.Text")
        '
        'FormPrefLabel4
        '
        Me.FormPrefLabel4.AutoSize = True
        Me.FormPrefLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormPrefLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormPrefLabel4.Location = New System.Drawing.Point(9, 125)
        Me.FormPrefLabel4.Name = "FormPrefLabel4"
        Me.FormPrefLabel4.Size = New System.Drawing.Size(226, 29)
        Me.FormPrefLabel4.TabIndex = 200
        Me.FormPrefLabel4.Text = "ДОСТУПНО ВСЕМ"
        Me.FormPrefLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormPrefLabel3
        '
        Me.FormPrefLabel3.AutoSize = True
        Me.FormPrefLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormPrefLabel3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormPrefLabel3.Location = New System.Drawing.Point(9, 100)
        Me.FormPrefLabel3.Name = "FormPrefLabel3"
        Me.FormPrefLabel3.Size = New System.Drawing.Size(120, 18)
        Me.FormPrefLabel3.TabIndex = 199
        Me.FormPrefLabel3.Text = "СОСТОЯНИЕ:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBttModeAccess)
        Me.GroupBox1.Controls.Add(Me.ChkBoxDtbEditAll)
        Me.GroupBox1.Controls.Add(Me.LblBlitsDataAccess)
        Me.GroupBox1.Controls.Add(Me.RBttUserPinShow)
        Me.GroupBox1.Controls.Add(Me.RBttPinUseYes)
        Me.GroupBox1.Controls.Add(Me.RBttPinUseNo)
        Me.GroupBox1.Controls.Add(Me.TextBoxPIN)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Location = New System.Drawing.Point(6, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(406, 332)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ДОСТУП к ДАННЫМ"
        '
        'RBttModeAccess
        '
        Me.RBttModeAccess.AutoSize = True
        Me.RBttModeAccess.ForeColor = System.Drawing.Color.DarkBlue
        Me.RBttModeAccess.Location = New System.Drawing.Point(10, 115)
        Me.RBttModeAccess.Name = "RBttModeAccess"
        Me.RBttModeAccess.Size = New System.Drawing.Size(244, 17)
        Me.RBttModeAccess.TabIndex = 201
        Me.RBttModeAccess.Text = "Использовать пароль для входа в систему"
        Me.RBttModeAccess.UseVisualStyleBackColor = True
        '
        'ChkBoxDtbEditAll
        '
        Me.ChkBoxDtbEditAll.AutoSize = True
        Me.ChkBoxDtbEditAll.Enabled = False
        Me.ChkBoxDtbEditAll.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ChkBoxDtbEditAll.Location = New System.Drawing.Point(30, 45)
        Me.ChkBoxDtbEditAll.Name = "ChkBoxDtbEditAll"
        Me.ChkBoxDtbEditAll.Size = New System.Drawing.Size(366, 17)
        Me.ChkBoxDtbEditAll.TabIndex = 4
        Me.ChkBoxDtbEditAll.Text = "Редактировать содержимое базы данных могут все пользователи"
        Me.ChkBoxDtbEditAll.UseVisualStyleBackColor = True
        '
        'LblBlitsDataAccess
        '
        Me.LblBlitsDataAccess.BackColor = System.Drawing.Color.Lavender
        Me.LblBlitsDataAccess.ForeColor = System.Drawing.Color.DimGray
        Me.LblBlitsDataAccess.Location = New System.Drawing.Point(4, 236)
        Me.LblBlitsDataAccess.Name = "LblBlitsDataAccess"
        Me.LblBlitsDataAccess.Size = New System.Drawing.Size(398, 91)
        Me.LblBlitsDataAccess.TabIndex = 200
        Me.LblBlitsDataAccess.Text = resources.GetString("LblBlitsDataAccess.Text")
        '
        'RBttUserPinShow
        '
        Me.RBttUserPinShow.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttUserPinShow.Enabled = False
        Me.RBttUserPinShow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RBttUserPinShow.Location = New System.Drawing.Point(265, 210)
        Me.RBttUserPinShow.Name = "RBttUserPinShow"
        Me.RBttUserPinShow.Size = New System.Drawing.Size(137, 23)
        Me.RBttUserPinShow.TabIndex = 3
        Me.RBttUserPinShow.Text = "Отображать символы"
        Me.RBttUserPinShow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttUserPinShow.UseVisualStyleBackColor = True
        '
        'RBttPinUseYes
        '
        Me.RBttPinUseYes.AutoSize = True
        Me.RBttPinUseYes.ForeColor = System.Drawing.Color.DarkBlue
        Me.RBttPinUseYes.Location = New System.Drawing.Point(10, 85)
        Me.RBttPinUseYes.Name = "RBttPinUseYes"
        Me.RBttPinUseYes.Size = New System.Drawing.Size(350, 17)
        Me.RBttPinUseYes.TabIndex = 1
        Me.RBttPinUseYes.Text = "Использовать ПИН-код и для просмотра и для редактирования"
        Me.RBttPinUseYes.UseVisualStyleBackColor = True
        '
        'RBttPinUseNo
        '
        Me.RBttPinUseNo.AutoSize = True
        Me.RBttPinUseNo.ForeColor = System.Drawing.Color.DarkBlue
        Me.RBttPinUseNo.Location = New System.Drawing.Point(10, 20)
        Me.RBttPinUseNo.Name = "RBttPinUseNo"
        Me.RBttPinUseNo.Size = New System.Drawing.Size(368, 17)
        Me.RBttPinUseNo.TabIndex = 0
        Me.RBttPinUseNo.Text = "Просматривать содержимое базы данных могут все пользователи"
        Me.RBttPinUseNo.UseVisualStyleBackColor = True
        '
        'TextBoxPIN
        '
        Me.TextBoxPIN.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxPIN.Enabled = False
        Me.TextBoxPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 32.0!)
        Me.TextBoxPIN.Location = New System.Drawing.Point(5, 150)
        Me.TextBoxPIN.MaxLength = 5
        Me.TextBoxPIN.Name = "TextBoxPIN"
        Me.TextBoxPIN.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPIN.Size = New System.Drawing.Size(396, 56)
        Me.TextBoxPIN.TabIndex = 2
        Me.TextBoxPIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPref
        '
        Me.TabPref.Controls.Add(Me.TabPage0)
        Me.TabPref.Controls.Add(Me.TabPage1)
        Me.TabPref.Controls.Add(Me.TabPage2)
        Me.TabPref.Controls.Add(Me.TabPage3)
        Me.TabPref.ItemSize = New System.Drawing.Size(165, 20)
        Me.TabPref.Location = New System.Drawing.Point(4, 12)
        Me.TabPref.Name = "TabPref"
        Me.TabPref.SelectedIndex = 0
        Me.TabPref.Size = New System.Drawing.Size(841, 380)
        Me.TabPref.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabPref.TabIndex = 0
        '
        'TabPage0
        '
        Me.TabPage0.Controls.Add(Me.GrBoxSrvCnnct)
        Me.TabPage0.Controls.Add(Me.GrBoxSetUpdateSearch)
        Me.TabPage0.Controls.Add(Me.GrBoxLogging)
        Me.TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.Size = New System.Drawing.Size(833, 352)
        Me.TabPage0.TabIndex = 5
        Me.TabPage0.Text = "СИСТЕМА"
        Me.TabPage0.UseVisualStyleBackColor = True
        '
        'GrBoxSrvCnnct
        '
        Me.GrBoxSrvCnnct.Controls.Add(Me.RBttSrvCnctNo)
        Me.GrBoxSrvCnnct.Controls.Add(Me.RBttSrvCnctYes)
        Me.GrBoxSrvCnnct.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxSrvCnnct.Location = New System.Drawing.Point(6, 249)
        Me.GrBoxSrvCnnct.Name = "GrBoxSrvCnnct"
        Me.GrBoxSrvCnnct.Size = New System.Drawing.Size(406, 100)
        Me.GrBoxSrvCnnct.TabIndex = 19
        Me.GrBoxSrvCnnct.TabStop = False
        Me.GrBoxSrvCnnct.Text = "ПОДКЛЮЧЕНИЕ К КОЛЛЕКТИВНОМУ СЕРВЕРУ"
        '
        'RBttSrvCnctNo
        '
        Me.RBttSrvCnctNo.AutoSize = True
        Me.RBttSrvCnctNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RBttSrvCnctNo.Location = New System.Drawing.Point(23, 60)
        Me.RBttSrvCnctNo.Name = "RBttSrvCnctNo"
        Me.RBttSrvCnctNo.Size = New System.Drawing.Size(282, 17)
        Me.RBttSrvCnctNo.TabIndex = 8
        Me.RBttSrvCnctNo.Text = "Выполнить отключение от коллективного сервера"
        Me.RBttSrvCnctNo.UseVisualStyleBackColor = True
        '
        'RBttSrvCnctYes
        '
        Me.RBttSrvCnctYes.AutoSize = True
        Me.RBttSrvCnctYes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RBttSrvCnctYes.Location = New System.Drawing.Point(23, 30)
        Me.RBttSrvCnctYes.Name = "RBttSrvCnctYes"
        Me.RBttSrvCnctYes.Size = New System.Drawing.Size(360, 17)
        Me.RBttSrvCnctYes.TabIndex = 7
        Me.RBttSrvCnctYes.Text = "Подключаться к коллективному серверу при запуске программы"
        Me.RBttSrvCnctYes.UseVisualStyleBackColor = True
        '
        'GrBoxSetUpdateSearch
        '
        Me.GrBoxSetUpdateSearch.Controls.Add(Me.Label5)
        Me.GrBoxSetUpdateSearch.Controls.Add(Me.Label4)
        Me.GrBoxSetUpdateSearch.Controls.Add(Me.RdBttAutoUpdateOFF)
        Me.GrBoxSetUpdateSearch.Controls.Add(Me.RdBttAutoUpdateON)
        Me.GrBoxSetUpdateSearch.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxSetUpdateSearch.Location = New System.Drawing.Point(420, 17)
        Me.GrBoxSetUpdateSearch.Name = "GrBoxSetUpdateSearch"
        Me.GrBoxSetUpdateSearch.Size = New System.Drawing.Size(406, 332)
        Me.GrBoxSetUpdateSearch.TabIndex = 18
        Me.GrBoxSetUpdateSearch.TabStop = False
        Me.GrBoxSetUpdateSearch.Text = "ПРОВЕРКА  ОБНОВЛЕНИЙ"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(26, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(366, 49)
        Me.Label5.TabIndex = 203
        Me.Label5.Text = "Ручной режим можно выбрать, если Ваше соединение с сетью Интернет не стабильно и " & _
    "периодически обрывается (в остальных случаях не рекомендуем выбирать данный реж" & _
    "им)..."
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(26, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(366, 35)
        Me.Label4.TabIndex = 202
        Me.Label4.Text = "В связи с тем, что компоненты программы активно обновляются - не рекомендуем пере" & _
    "ключать данную установку в ручной режим!"
        '
        'RdBttAutoUpdateOFF
        '
        Me.RdBttAutoUpdateOFF.AutoSize = True
        Me.RdBttAutoUpdateOFF.ForeColor = System.Drawing.Color.DarkBlue
        Me.RdBttAutoUpdateOFF.Location = New System.Drawing.Point(10, 80)
        Me.RdBttAutoUpdateOFF.Name = "RdBttAutoUpdateOFF"
        Me.RdBttAutoUpdateOFF.Size = New System.Drawing.Size(342, 17)
        Me.RdBttAutoUpdateOFF.TabIndex = 19
        Me.RdBttAutoUpdateOFF.Text = "Проверять наличие обновлений по требованию Пользователя"
        Me.RdBttAutoUpdateOFF.UseVisualStyleBackColor = True
        '
        'RdBttAutoUpdateON
        '
        Me.RdBttAutoUpdateON.AutoSize = True
        Me.RdBttAutoUpdateON.ForeColor = System.Drawing.Color.DarkBlue
        Me.RdBttAutoUpdateON.Location = New System.Drawing.Point(10, 20)
        Me.RdBttAutoUpdateON.Name = "RdBttAutoUpdateON"
        Me.RdBttAutoUpdateON.Size = New System.Drawing.Size(352, 17)
        Me.RdBttAutoUpdateON.TabIndex = 18
        Me.RdBttAutoUpdateON.Text = "Проверять обновление программы и ФПУ при каждом запуске"
        Me.RdBttAutoUpdateON.UseVisualStyleBackColor = True
        '
        'GrBoxLogging
        '
        Me.GrBoxLogging.Controls.Add(Me.ChkBoxMaxFileDir)
        Me.GrBoxLogging.Controls.Add(Me.ChkBoxLogDirClear)
        Me.GrBoxLogging.Controls.Add(Me.ChkBoxLogOnOff)
        Me.GrBoxLogging.Controls.Add(Me.GrBoxDirClear)
        Me.GrBoxLogging.Controls.Add(Me.GrBoxMaxFileDir)
        Me.GrBoxLogging.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxLogging.Location = New System.Drawing.Point(6, 17)
        Me.GrBoxLogging.Name = "GrBoxLogging"
        Me.GrBoxLogging.Size = New System.Drawing.Size(406, 205)
        Me.GrBoxLogging.TabIndex = 1
        Me.GrBoxLogging.TabStop = False
        Me.GrBoxLogging.Text = "ВЕДЕНИЕ ПОЛЬЗОВАТЕЛЬСКОГО ЛОГ-ФАЙЛА"
        '
        'ChkBoxMaxFileDir
        '
        Me.ChkBoxMaxFileDir.AutoSize = True
        Me.ChkBoxMaxFileDir.Enabled = False
        Me.ChkBoxMaxFileDir.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxMaxFileDir.Location = New System.Drawing.Point(10, 140)
        Me.ChkBoxMaxFileDir.Name = "ChkBoxMaxFileDir"
        Me.ChkBoxMaxFileDir.Size = New System.Drawing.Size(323, 17)
        Me.ChkBoxMaxFileDir.TabIndex = 9
        Me.ChkBoxMaxFileDir.Text = "Максимальное количество хранимых лог-файлов в папке:"
        Me.ChkBoxMaxFileDir.UseVisualStyleBackColor = True
        '
        'ChkBoxLogDirClear
        '
        Me.ChkBoxLogDirClear.AutoSize = True
        Me.ChkBoxLogDirClear.Enabled = False
        Me.ChkBoxLogDirClear.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxLogDirClear.Location = New System.Drawing.Point(10, 70)
        Me.ChkBoxLogDirClear.Name = "ChkBoxLogDirClear"
        Me.ChkBoxLogDirClear.Size = New System.Drawing.Size(224, 17)
        Me.ChkBoxLogDirClear.TabIndex = 4
        Me.ChkBoxLogDirClear.Text = "Очищать папку лог-файлов один раз в:"
        Me.ChkBoxLogDirClear.UseVisualStyleBackColor = True
        '
        'ChkBoxLogOnOff
        '
        Me.ChkBoxLogOnOff.AutoSize = True
        Me.ChkBoxLogOnOff.ForeColor = System.Drawing.Color.DarkBlue
        Me.ChkBoxLogOnOff.Location = New System.Drawing.Point(10, 20)
        Me.ChkBoxLogOnOff.Name = "ChkBoxLogOnOff"
        Me.ChkBoxLogOnOff.Size = New System.Drawing.Size(351, 17)
        Me.ChkBoxLogOnOff.TabIndex = 0
        Me.ChkBoxLogOnOff.Text = "Включить автоматическое ведение лог-файла (рекомендуется)."
        Me.ChkBoxLogOnOff.UseVisualStyleBackColor = True
        '
        'GrBoxDirClear
        '
        Me.GrBoxDirClear.Controls.Add(Me.RBttLogClrMoon)
        Me.GrBoxDirClear.Controls.Add(Me.RBttLogClrWeek)
        Me.GrBoxDirClear.Controls.Add(Me.RBttLogClrDay)
        Me.GrBoxDirClear.Enabled = False
        Me.GrBoxDirClear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GrBoxDirClear.Location = New System.Drawing.Point(3, 85)
        Me.GrBoxDirClear.Name = "GrBoxDirClear"
        Me.GrBoxDirClear.Size = New System.Drawing.Size(400, 30)
        Me.GrBoxDirClear.TabIndex = 5
        Me.GrBoxDirClear.TabStop = False
        '
        'RBttLogClrMoon
        '
        Me.RBttLogClrMoon.AutoSize = True
        Me.RBttLogClrMoon.Location = New System.Drawing.Point(20, 9)
        Me.RBttLogClrMoon.Name = "RBttLogClrMoon"
        Me.RBttLogClrMoon.Size = New System.Drawing.Size(58, 17)
        Me.RBttLogClrMoon.TabIndex = 6
        Me.RBttLogClrMoon.TabStop = True
        Me.RBttLogClrMoon.Text = "Месяц"
        Me.RBttLogClrMoon.UseVisualStyleBackColor = True
        '
        'RBttLogClrWeek
        '
        Me.RBttLogClrWeek.AutoSize = True
        Me.RBttLogClrWeek.Location = New System.Drawing.Point(165, 9)
        Me.RBttLogClrWeek.Name = "RBttLogClrWeek"
        Me.RBttLogClrWeek.Size = New System.Drawing.Size(65, 17)
        Me.RBttLogClrWeek.TabIndex = 7
        Me.RBttLogClrWeek.TabStop = True
        Me.RBttLogClrWeek.Text = "Неделю"
        Me.RBttLogClrWeek.UseVisualStyleBackColor = True
        '
        'RBttLogClrDay
        '
        Me.RBttLogClrDay.AutoSize = True
        Me.RBttLogClrDay.Location = New System.Drawing.Point(320, 9)
        Me.RBttLogClrDay.Name = "RBttLogClrDay"
        Me.RBttLogClrDay.Size = New System.Drawing.Size(52, 17)
        Me.RBttLogClrDay.TabIndex = 8
        Me.RBttLogClrDay.TabStop = True
        Me.RBttLogClrDay.Text = "День"
        Me.RBttLogClrDay.UseVisualStyleBackColor = True
        '
        'GrBoxMaxFileDir
        '
        Me.GrBoxMaxFileDir.Controls.Add(Me.RBttLogMax100)
        Me.GrBoxMaxFileDir.Controls.Add(Me.RBttLogMax50)
        Me.GrBoxMaxFileDir.Controls.Add(Me.RBttLogMax10)
        Me.GrBoxMaxFileDir.Controls.Add(Me.RBttLogMax05)
        Me.GrBoxMaxFileDir.Controls.Add(Me.RBttLogMax03)
        Me.GrBoxMaxFileDir.Enabled = False
        Me.GrBoxMaxFileDir.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GrBoxMaxFileDir.Location = New System.Drawing.Point(3, 155)
        Me.GrBoxMaxFileDir.Name = "GrBoxMaxFileDir"
        Me.GrBoxMaxFileDir.Size = New System.Drawing.Size(400, 30)
        Me.GrBoxMaxFileDir.TabIndex = 10
        Me.GrBoxMaxFileDir.TabStop = False
        '
        'RBttLogMax100
        '
        Me.RBttLogMax100.AutoSize = True
        Me.RBttLogMax100.Location = New System.Drawing.Point(320, 9)
        Me.RBttLogMax100.Name = "RBttLogMax100"
        Me.RBttLogMax100.Size = New System.Drawing.Size(43, 17)
        Me.RBttLogMax100.TabIndex = 16
        Me.RBttLogMax100.TabStop = True
        Me.RBttLogMax100.Text = "100"
        Me.RBttLogMax100.UseVisualStyleBackColor = True
        '
        'RBttLogMax50
        '
        Me.RBttLogMax50.AutoSize = True
        Me.RBttLogMax50.Location = New System.Drawing.Point(237, 9)
        Me.RBttLogMax50.Name = "RBttLogMax50"
        Me.RBttLogMax50.Size = New System.Drawing.Size(37, 17)
        Me.RBttLogMax50.TabIndex = 14
        Me.RBttLogMax50.TabStop = True
        Me.RBttLogMax50.Text = "50"
        Me.RBttLogMax50.UseVisualStyleBackColor = True
        '
        'RBttLogMax10
        '
        Me.RBttLogMax10.AutoSize = True
        Me.RBttLogMax10.Location = New System.Drawing.Point(165, 9)
        Me.RBttLogMax10.Name = "RBttLogMax10"
        Me.RBttLogMax10.Size = New System.Drawing.Size(37, 17)
        Me.RBttLogMax10.TabIndex = 13
        Me.RBttLogMax10.TabStop = True
        Me.RBttLogMax10.Text = "10"
        Me.RBttLogMax10.UseVisualStyleBackColor = True
        '
        'RBttLogMax05
        '
        Me.RBttLogMax05.AutoSize = True
        Me.RBttLogMax05.Location = New System.Drawing.Point(92, 9)
        Me.RBttLogMax05.Name = "RBttLogMax05"
        Me.RBttLogMax05.Size = New System.Drawing.Size(31, 17)
        Me.RBttLogMax05.TabIndex = 12
        Me.RBttLogMax05.TabStop = True
        Me.RBttLogMax05.Text = "5"
        Me.RBttLogMax05.UseVisualStyleBackColor = True
        '
        'RBttLogMax03
        '
        Me.RBttLogMax03.AutoSize = True
        Me.RBttLogMax03.Location = New System.Drawing.Point(20, 9)
        Me.RBttLogMax03.Name = "RBttLogMax03"
        Me.RBttLogMax03.Size = New System.Drawing.Size(31, 17)
        Me.RBttLogMax03.TabIndex = 11
        Me.RBttLogMax03.TabStop = True
        Me.RBttLogMax03.Text = "3"
        Me.RBttLogMax03.UseVisualStyleBackColor = True
        '
        'FormPreference
        '
        Me.AcceptButton = Me.BttOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(849, 427)
        Me.Controls.Add(Me.BttSetDefault)
        Me.Controls.Add(Me.BttESC)
        Me.Controls.Add(Me.BttOK)
        Me.Controls.Add(Me.TabPref)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(865, 465)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(865, 465)
        Me.Name = "FormPreference"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "НАСТРОЙКИ и ПАРАМЕТРЫ"
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GrBoxKorpusKolvo.ResumeLayout(False)
        Me.GrBoxKorpusKolvo.PerformLayout()
        Me.GrBoxLiteryKlassov.ResumeLayout(False)
        Me.GrBoxLiteryKlassov.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GrBoxMsgPrgrm.ResumeLayout(False)
        Me.GrBoxMsgPrgrm.PerformLayout()
        Me.GrBoxTimNoteAlarm.ResumeLayout(False)
        Me.GrBoxTimNoteAlarm.PerformLayout()
        Me.GrBoxMsgCity.ResumeLayout(False)
        Me.GrBoxMsgCity.PerformLayout()
        Me.GroupBoxSetReminder.ResumeLayout(False)
        Me.GroupBoxSetReminder.PerformLayout()
        Me.GrBoxReminderDate.ResumeLayout(False)
        Me.GrBoxReminderDate.PerformLayout()
        Me.GrBoxReminderWeekly.ResumeLayout(False)
        Me.GrBoxReminderWeekly.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GrBoxPrefEditAccess.ResumeLayout(False)
        Me.GrBoxPrefEditAccess.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPref.ResumeLayout(False)
        Me.TabPage0.ResumeLayout(False)
        Me.GrBoxSrvCnnct.ResumeLayout(False)
        Me.GrBoxSrvCnnct.PerformLayout()
        Me.GrBoxSetUpdateSearch.ResumeLayout(False)
        Me.GrBoxSetUpdateSearch.PerformLayout()
        Me.GrBoxLogging.ResumeLayout(False)
        Me.GrBoxLogging.PerformLayout()
        Me.GrBoxDirClear.ResumeLayout(False)
        Me.GrBoxDirClear.PerformLayout()
        Me.GrBoxMaxFileDir.ResumeLayout(False)
        Me.GrBoxMaxFileDir.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
