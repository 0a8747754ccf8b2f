Partial Class FormGeneral
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGeneral))
        'mnuAbonementUchenik
        '
        Me.mnuAbonementUchenik.Image = CType(resources.GetObject("mnuAbonementUchenik.Image"), System.Drawing.Image)
        Me.mnuAbonementUchenik.Name = "mnuAbonementUchenik"
        Me.mnuAbonementUchenik.Size = New System.Drawing.Size(241, 22)
        Me.mnuAbonementUchenik.Text = "Обучающиеся"
        '
        'mnuMenuInfo
        '
        Me.mnuMenuInfo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDolghniki, Me.ToolStripSeparator2, Me.mnuOpenShortDB, Me.mnuOpenExistDB, Me.mnuSeparator1, Me.mnuKSU, Me.mnuPostuplenie, Me.mnuPotrebnost, Me.mnuOtchtObespech, Me.mnuObmen, Me.mnuSpisanie, Me.mnuSeparator16, Me.mnuSeeExcellFile, Me.mnuSeeServFile, Me.ToolStripSeparator11, Me.mnuObespechOtherOU, Me.mnuPotrebnostOtherOU})
        Me.mnuMenuInfo.Name = "mnuMenuInfo"
        Me.mnuMenuInfo.Size = New System.Drawing.Size(93, 20)
        Me.mnuMenuInfo.Text = "&Информация"
        '
        'mnuDolghniki
        '
        Me.mnuDolghniki.Image = CType(resources.GetObject("mnuDolghniki.Image"), System.Drawing.Image)
        Me.mnuDolghniki.Name = "mnuDolghniki"
        Me.mnuDolghniki.Size = New System.Drawing.Size(256, 22)
        Me.mnuDolghniki.Text = "Сведения о ДОЛЖНИКАХ"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(253, 6)
        '
        'mnuOpenShortDB
        '
        Me.mnuOpenShortDB.Image = CType(resources.GetObject("mnuOpenShortDB.Image"), System.Drawing.Image)
        Me.mnuOpenShortDB.Name = "mnuOpenShortDB"
        Me.mnuOpenShortDB.Size = New System.Drawing.Size(256, 22)
        Me.mnuOpenShortDB.Text = "Краткие сведения о фонде"
        '
        'mnuOpenExistDB
        '
        Me.mnuOpenExistDB.Image = CType(resources.GetObject("mnuOpenExistDB.Image"), System.Drawing.Image)
        Me.mnuOpenExistDB.Name = "mnuOpenExistDB"
        Me.mnuOpenExistDB.Size = New System.Drawing.Size(256, 22)
        Me.mnuOpenExistDB.Text = "Подробные сведения о фонде"
        '
        'mnuSeparator1
        '
        Me.mnuSeparator1.Name = "mnuSeparator1"
        Me.mnuSeparator1.Size = New System.Drawing.Size(253, 6)
        '
        'mnuKSU
        '
        Me.mnuKSU.Image = CType(resources.GetObject("mnuKSU.Image"), System.Drawing.Image)
        Me.mnuKSU.Name = "mnuKSU"
        Me.mnuKSU.Size = New System.Drawing.Size(256, 22)
        Me.mnuKSU.Text = "Книга суммарного учета"
        '
        'mnuPostuplenie
        '
        Me.mnuPostuplenie.Image = CType(resources.GetObject("mnuPostuplenie.Image"), System.Drawing.Image)
        Me.mnuPostuplenie.Name = "mnuPostuplenie"
        Me.mnuPostuplenie.Size = New System.Drawing.Size(256, 22)
        Me.mnuPostuplenie.Text = "Поступление учебников"
        '
        'mnuPotrebnost
        '
        Me.mnuPotrebnost.Image = CType(resources.GetObject("mnuPotrebnost.Image"), System.Drawing.Image)
        Me.mnuPotrebnost.Name = "mnuPotrebnost"
        Me.mnuPotrebnost.Size = New System.Drawing.Size(256, 22)
        Me.mnuPotrebnost.Text = "Общая потребность"
        '
        'mnuOtchtObespech
        '
        Me.mnuOtchtObespech.Image = CType(resources.GetObject("mnuOtchtObespech.Image"), System.Drawing.Image)
        Me.mnuOtchtObespech.Name = "mnuOtchtObespech"
        Me.mnuOtchtObespech.Size = New System.Drawing.Size(256, 22)
        Me.mnuOtchtObespech.Text = "Книгообеспеченность"
        '
        'mnuObmen
        '
        Me.mnuObmen.Image = CType(resources.GetObject("mnuObmen.Image"), System.Drawing.Image)
        Me.mnuObmen.Name = "mnuObmen"
        Me.mnuObmen.Size = New System.Drawing.Size(256, 22)
        Me.mnuObmen.Text = "Обменный фонд"
        '
        'mnuSpisanie
        '
        Me.mnuSpisanie.Image = CType(resources.GetObject("mnuSpisanie.Image"), System.Drawing.Image)
        Me.mnuSpisanie.Name = "mnuSpisanie"
        Me.mnuSpisanie.Size = New System.Drawing.Size(256, 22)
        Me.mnuSpisanie.Text = "Списание (сводка)"
        '
        'mnuSeparator16
        '
        Me.mnuSeparator16.Name = "mnuSeparator16"
        Me.mnuSeparator16.Size = New System.Drawing.Size(253, 6)
        '
        'mnuSeeExcellFile
        '
        Me.mnuSeeExcellFile.Image = CType(resources.GetObject("mnuSeeExcellFile.Image"), System.Drawing.Image)
        Me.mnuSeeExcellFile.Name = "mnuSeeExcellFile"
        Me.mnuSeeExcellFile.Size = New System.Drawing.Size(256, 22)
        Me.mnuSeeExcellFile.Text = "Просмотр локальных отчетов"
        '
        'mnuSeeServFile
        '
        Me.mnuSeeServFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSeeServFilePotrbnst, Me.mnuSeeServFileObspchnst})
        Me.mnuSeeServFile.Image = CType(resources.GetObject("mnuSeeServFile.Image"), System.Drawing.Image)
        Me.mnuSeeServFile.Name = "mnuSeeServFile"
        Me.mnuSeeServFile.Size = New System.Drawing.Size(256, 22)
        Me.mnuSeeServFile.Text = "Просмотр выгруженных отчетов"
        '
        'mnuSeeServFilePotrbnst
        '
        Me.mnuSeeServFilePotrbnst.Name = "mnuSeeServFilePotrbnst"
        Me.mnuSeeServFilePotrbnst.Size = New System.Drawing.Size(166, 22)
        Me.mnuSeeServFilePotrbnst.Text = "Потребность"
        '
        'mnuSeeServFileObspchnst
        '
        Me.mnuSeeServFileObspchnst.Name = "mnuSeeServFileObspchnst"
        Me.mnuSeeServFileObspchnst.Size = New System.Drawing.Size(166, 22)
        Me.mnuSeeServFileObspchnst.Text = "Обеспеченность"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(253, 6)
        '
        'mnuObespechOtherOU
        '
        Me.mnuObespechOtherOU.Enabled = False
        Me.mnuObespechOtherOU.Image = CType(resources.GetObject("mnuObespechOtherOU.Image"), System.Drawing.Image)
        Me.mnuObespechOtherOU.Name = "mnuObespechOtherOU"
        Me.mnuObespechOtherOU.Size = New System.Drawing.Size(256, 22)
        Me.mnuObespechOtherOU.Text = "Книгообеспеченность ВСЕ ОУ"
        '
        'mnuPotrebnostOtherOU
        '
        Me.mnuPotrebnostOtherOU.Enabled = False
        Me.mnuPotrebnostOtherOU.Image = CType(resources.GetObject("mnuPotrebnostOtherOU.Image"), System.Drawing.Image)
        Me.mnuPotrebnostOtherOU.Name = "mnuPotrebnostOtherOU"
        Me.mnuPotrebnostOtherOU.Size = New System.Drawing.Size(256, 22)
        Me.mnuPotrebnostOtherOU.Text = "Общая потребность ВСЕ ОУ"
        '
        'mnuMenuWindow
        '
        Me.mnuMenuWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPageInform, Me.mnuMyNotes, Me.mnuBlackRec, Me.ToolStripSeparator4, Me.mnuDolgReminder, Me.ToolStripSeparator3, Me.mnuChat})
        Me.mnuMenuWindow.Name = "mnuMenuWindow"
        Me.mnuMenuWindow.Size = New System.Drawing.Size(48, 20)
        Me.mnuMenuWindow.Text = "&Окно"
        '
        'mnuPageInform
        '
        Me.mnuPageInform.Image = CType(resources.GetObject("mnuPageInform.Image"), System.Drawing.Image)
        Me.mnuPageInform.Name = "mnuPageInform"
        Me.mnuPageInform.Size = New System.Drawing.Size(190, 22)
        Me.mnuPageInform.Text = "Уведомления"
        '
        'mnuMyNotes
        '
        Me.mnuMyNotes.Image = CType(resources.GetObject("mnuMyNotes.Image"), System.Drawing.Image)
        Me.mnuMyNotes.Name = "mnuMyNotes"
        Me.mnuMyNotes.Size = New System.Drawing.Size(190, 22)
        Me.mnuMyNotes.Text = "Мои заметки"
        '
        'mnuBlackRec
        '
        Me.mnuBlackRec.Image = CType(resources.GetObject("mnuBlackRec.Image"), System.Drawing.Image)
        Me.mnuBlackRec.Name = "mnuBlackRec"
        Me.mnuBlackRec.Size = New System.Drawing.Size(190, 22)
        Me.mnuBlackRec.Text = "Черновики сеанса"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(187, 6)
        '
        'mnuDolgReminder
        '
        Me.mnuDolgReminder.Image = CType(resources.GetObject("mnuDolgReminder.Image"), System.Drawing.Image)
        Me.mnuDolgReminder.Name = "mnuDolgReminder"
        Me.mnuDolgReminder.Size = New System.Drawing.Size(190, 22)
        Me.mnuDolgReminder.Text = "Задолженности - все"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(187, 6)
        '
        'mnuChat
        '
        Me.mnuChat.Image = CType(resources.GetObject("mnuChat.Image"), System.Drawing.Image)
        Me.mnuChat.Name = "mnuChat"
        Me.mnuChat.Size = New System.Drawing.Size(190, 22)
        Me.mnuChat.Text = "Система сообщений"
        '
        'СканерToolStripMenuItem
        '
        Me.СканерToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.РаботатьСоСканеромToolStripMenuItem, Me.РаботатьБезСканераToolStripMenuItem, Me.НастройкаСканераToolStripMenuItem, Me.ТестСканераToolStripMenuItem})
        Me.СканерToolStripMenuItem.Name = "СканерToolStripMenuItem"
        Me.СканерToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.СканерToolStripMenuItem.Text = "Сканер"
        '
        'РаботатьСоСканеромToolStripMenuItem
        '
        Me.РаботатьСоСканеромToolStripMenuItem.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.barcodeuse16
        Me.РаботатьСоСканеромToolStripMenuItem.Name = "РаботатьСоСканеромToolStripMenuItem"
        Me.РаботатьСоСканеромToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.РаботатьСоСканеромToolStripMenuItem.Text = "Работать со сканером"
        '
        'РаботатьБезСканераToolStripMenuItem
        '
        Me.РаботатьБезСканераToolStripMenuItem.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.barcodenouse16
        Me.РаботатьБезСканераToolStripMenuItem.Name = "РаботатьБезСканераToolStripMenuItem"
        Me.РаботатьБезСканераToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.РаботатьБезСканераToolStripMenuItem.Text = "Работать без сканера"
        '
        'НастройкаСканераToolStripMenuItem
        '
        Me.НастройкаСканераToolStripMenuItem.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.barcodeset16
        Me.НастройкаСканераToolStripMenuItem.Name = "НастройкаСканераToolStripMenuItem"
        Me.НастройкаСканераToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.НастройкаСканераToolStripMenuItem.Text = "Настройка сканера"
        '
        'ТестСканераToolStripMenuItem
        '
        Me.ТестСканераToolStripMenuItem.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.barcodetest16
        Me.ТестСканераToolStripMenuItem.Name = "ТестСканераToolStripMenuItem"
        Me.ТестСканераToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ТестСканераToolStripMenuItem.Text = "Тест сканера"
        '
        'mnuMenuHelp
        '
        Me.mnuMenuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHotHelp, Me.mnuInstruction, Me.ToolStripSeparator6, Me.mnuSuggestion, Me.mnuReportError, Me.ToolStripSeparator5, Me.mnuUpdate, Me.mnuVersionInfo, Me.ToolStripSeparator8, Me.mnuLicenziya, Me.mnuAbout})
        Me.mnuMenuHelp.Name = "mnuMenuHelp"
        Me.mnuMenuHelp.Size = New System.Drawing.Size(65, 20)
        Me.mnuMenuHelp.Text = "&Справка"
        '
        'mnuHotHelp
        '
        Me.mnuHotHelp.Image = CType(resources.GetObject("mnuHotHelp.Image"), System.Drawing.Image)
        Me.mnuHotHelp.Name = "mnuHotHelp"
        Me.mnuHotHelp.Size = New System.Drawing.Size(204, 22)
        Me.mnuHotHelp.Text = "Быстрая справка"
        '
        'mnuInstruction
        '
        Me.mnuInstruction.Image = CType(resources.GetObject("mnuInstruction.Image"), System.Drawing.Image)
        Me.mnuInstruction.Name = "mnuInstruction"
        Me.mnuInstruction.Size = New System.Drawing.Size(204, 22)
        Me.mnuInstruction.Text = "Краткий учебный курс"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(201, 6)
        '
        'mnuSuggestion
        '
        Me.mnuSuggestion.Image = CType(resources.GetObject("mnuSuggestion.Image"), System.Drawing.Image)
        Me.mnuSuggestion.Name = "mnuSuggestion"
        Me.mnuSuggestion.Size = New System.Drawing.Size(204, 22)
        Me.mnuSuggestion.Text = "Внести предложение"
        '
        'mnuReportError
        '
        Me.mnuReportError.Image = CType(resources.GetObject("mnuReportError.Image"), System.Drawing.Image)
        Me.mnuReportError.Name = "mnuReportError"
        Me.mnuReportError.Size = New System.Drawing.Size(204, 22)
        Me.mnuReportError.Text = "Сообщить об ошибке"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(201, 6)
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Image = CType(resources.GetObject("mnuUpdate.Image"), System.Drawing.Image)
        Me.mnuUpdate.Name = "mnuUpdate"
        Me.mnuUpdate.Size = New System.Drawing.Size(204, 22)
        Me.mnuUpdate.Text = "Проверить обновления"
        '
        'mnuVersionInfo
        '
        Me.mnuVersionInfo.Image = CType(resources.GetObject("mnuVersionInfo.Image"), System.Drawing.Image)
        Me.mnuVersionInfo.Name = "mnuVersionInfo"
        Me.mnuVersionInfo.Size = New System.Drawing.Size(204, 22)
        Me.mnuVersionInfo.Text = "Сведения о версии"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(201, 6)
        '
        'mnuLicenziya
        '
        Me.mnuLicenziya.Image = CType(resources.GetObject("mnuLicenziya.Image"), System.Drawing.Image)
        Me.mnuLicenziya.Name = "mnuLicenziya"
        Me.mnuLicenziya.Size = New System.Drawing.Size(204, 22)
        Me.mnuLicenziya.Text = "Сведения о лицензии"
        '
        'mnuAbout
        '
        Me.mnuAbout.Image = CType(resources.GetObject("mnuAbout.Image"), System.Drawing.Image)
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(204, 22)
        Me.mnuAbout.Text = "О программе"
        '
        'mnuSeparator5
        '
        Me.mnuSeparator5.Name = "mnuSeparator5"
        Me.mnuSeparator5.Size = New System.Drawing.Size(6, 6)
        '
        'mnuSeparator12
        '
        Me.mnuSeparator12.Name = "mnuSeparator12"
        Me.mnuSeparator12.Size = New System.Drawing.Size(6, 6)
        '
        'TimerPinBlock
        '
        Me.TimerPinBlock.Interval = 1000
        '
        'TPanSmallSdw
        '
        Me.TPanSmallSdw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TPanSmallSdw.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TPanSmallSdw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TPanSmallSdw.Controls.Add(Me.TPanSmall)
        Me.TPanSmallSdw.Enabled = False
        Me.TPanSmallSdw.Location = New System.Drawing.Point(1, 25)
        Me.TPanSmallSdw.Name = "TPanSmallSdw"
        Me.TPanSmallSdw.Size = New System.Drawing.Size(1081, 40)
        Me.TPanSmallSdw.TabIndex = 4
        Me.TPanSmallSdw.Visible = False
        '
        'TPanSmall
        '
        Me.TPanSmall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TPanSmall.BackColor = System.Drawing.Color.White
        Me.TPanSmall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TPanSmall.Controls.Add(Me.BttBlackRec32)
        Me.TPanSmall.Controls.Add(Me.BttMnuOtchtObespech32)
        Me.TPanSmall.Controls.Add(Me.BttMnuSpisanie32)
        Me.TPanSmall.Controls.Add(Me.BttMnuDolgInfo32)
        Me.TPanSmall.Controls.Add(Me.BttMnuOtchety32)
        Me.TPanSmall.Controls.Add(Me.BttMnuPostuplenie32)
        Me.TPanSmall.Controls.Add(Me.BttMnuPotrebnost32)
        Me.TPanSmall.Controls.Add(Me.BttMnuObmen32)
        Me.TPanSmall.Controls.Add(Me.BttMnuSelectionBooks32)
        Me.TPanSmall.Controls.Add(Me.BttMnuOpenListBookCard32)
        Me.TPanSmall.Controls.Add(Me.BttMnuBookGranted32)
        Me.TPanSmall.Controls.Add(Me.BttMnuCreateBookCard32)
        Me.TPanSmall.Controls.Add(Me.BttMnuSeeShortDB32)
        Me.TPanSmall.Controls.Add(Me.BttMnuSeeExistDB32)
        Me.TPanSmall.Controls.Add(Me.BttMnuEditKlassCard32)
        Me.TPanSmall.Controls.Add(Me.BttMnuOpenKlassCard32)
        Me.TPanSmall.Controls.Add(Me.BttMnuCreateNewUchYear32)
        Me.TPanSmall.Controls.Add(Me.BttMnuDestroyUchYear32)
        Me.TPanSmall.Controls.Add(Me.BttMnuEditPhotoPrepod32)
        Me.TPanSmall.Controls.Add(Me.BttMnuRemoveOnePrepod32)
        Me.TPanSmall.Controls.Add(Me.BttMnuAddOnePrepod32)
        Me.TPanSmall.Controls.Add(Me.BttMnuEditListPrepod32)
        Me.TPanSmall.Controls.Add(Me.BttMnuSaveFile32)
        Me.TPanSmall.Controls.Add(Me.BttMnuOpenFile32)
        Me.TPanSmall.Controls.Add(Me.ShapeContainer1)
        Me.TPanSmall.Location = New System.Drawing.Point(-1, -2)
        Me.TPanSmall.Name = "TPanSmall"
        Me.TPanSmall.Size = New System.Drawing.Size(1081, 40)
        Me.TPanSmall.TabIndex = 5
        '
        'BttBlackRec32
        '
        Me.BttBlackRec32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttBlackRec32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlackRec32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttBlackRec32.FlatAppearance.BorderSize = 0
        Me.BttBlackRec32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttBlackRec32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlackRec32.Image = CType(resources.GetObject("BttBlackRec32.Image"), System.Drawing.Image)
        Me.BttBlackRec32.Location = New System.Drawing.Point(1045, 3)
        Me.BttBlackRec32.Name = "BttBlackRec32"
        Me.BttBlackRec32.Size = New System.Drawing.Size(33, 33)
        Me.BttBlackRec32.TabIndex = 3
        Me.BttBlackRec32.TabStop = False
        Me.BttBlackRec32.UseVisualStyleBackColor = True
        '
        'BttMnuOtchtObespech32
        '
        Me.BttMnuOtchtObespech32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuOtchtObespech32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOtchtObespech32.FlatAppearance.BorderSize = 0
        Me.BttMnuOtchtObespech32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOtchtObespech32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuOtchtObespech32.Image = CType(resources.GetObject("BttMnuOtchtObespech32.Image"), System.Drawing.Image)
        Me.BttMnuOtchtObespech32.Location = New System.Drawing.Point(801, 3)
        Me.BttMnuOtchtObespech32.Name = "BttMnuOtchtObespech32"
        Me.BttMnuOtchtObespech32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuOtchtObespech32.TabIndex = 2
        Me.BttMnuOtchtObespech32.UseVisualStyleBackColor = True
        '
        'BttMnuSpisanie32
        '
        Me.BttMnuSpisanie32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuSpisanie32.BackColor = System.Drawing.Color.Transparent
        Me.BttMnuSpisanie32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuSpisanie32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSpisanie32.FlatAppearance.BorderSize = 0
        Me.BttMnuSpisanie32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSpisanie32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuSpisanie32.Image = CType(resources.GetObject("BttMnuSpisanie32.Image"), System.Drawing.Image)
        Me.BttMnuSpisanie32.Location = New System.Drawing.Point(693, 3)
        Me.BttMnuSpisanie32.Name = "BttMnuSpisanie32"
        Me.BttMnuSpisanie32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuSpisanie32.TabIndex = 0
        Me.BttMnuSpisanie32.TabStop = False
        Me.BttMnuSpisanie32.UseVisualStyleBackColor = False
        '
        'BttMnuDolgInfo32
        '
        Me.BttMnuDolgInfo32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuDolgInfo32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuDolgInfo32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuDolgInfo32.FlatAppearance.BorderSize = 0
        Me.BttMnuDolgInfo32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuDolgInfo32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuDolgInfo32.Image = CType(resources.GetObject("BttMnuDolgInfo32.Image"), System.Drawing.Image)
        Me.BttMnuDolgInfo32.Location = New System.Drawing.Point(621, 3)
        Me.BttMnuDolgInfo32.Name = "BttMnuDolgInfo32"
        Me.BttMnuDolgInfo32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuDolgInfo32.TabIndex = 0
        Me.BttMnuDolgInfo32.TabStop = False
        Me.BttMnuDolgInfo32.UseVisualStyleBackColor = True
        '
        'BttMnuOtchety32
        '
        Me.BttMnuOtchety32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuOtchety32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuOtchety32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOtchety32.FlatAppearance.BorderSize = 0
        Me.BttMnuOtchety32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOtchety32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuOtchety32.Image = CType(resources.GetObject("BttMnuOtchety32.Image"), System.Drawing.Image)
        Me.BttMnuOtchety32.Location = New System.Drawing.Point(837, 3)
        Me.BttMnuOtchety32.Name = "BttMnuOtchety32"
        Me.BttMnuOtchety32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuOtchety32.TabIndex = 0
        Me.BttMnuOtchety32.TabStop = False
        Me.BttMnuOtchety32.UseVisualStyleBackColor = True
        '
        'BttMnuPostuplenie32
        '
        Me.BttMnuPostuplenie32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuPostuplenie32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuPostuplenie32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuPostuplenie32.FlatAppearance.BorderSize = 0
        Me.BttMnuPostuplenie32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuPostuplenie32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuPostuplenie32.Image = CType(resources.GetObject("BttMnuPostuplenie32.Image"), System.Drawing.Image)
        Me.BttMnuPostuplenie32.Location = New System.Drawing.Point(657, 3)
        Me.BttMnuPostuplenie32.Name = "BttMnuPostuplenie32"
        Me.BttMnuPostuplenie32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuPostuplenie32.TabIndex = 0
        Me.BttMnuPostuplenie32.TabStop = False
        Me.BttMnuPostuplenie32.UseVisualStyleBackColor = True
        '
        'BttMnuPotrebnost32
        '
        Me.BttMnuPotrebnost32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuPotrebnost32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuPotrebnost32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuPotrebnost32.FlatAppearance.BorderSize = 0
        Me.BttMnuPotrebnost32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuPotrebnost32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuPotrebnost32.Image = CType(resources.GetObject("BttMnuPotrebnost32.Image"), System.Drawing.Image)
        Me.BttMnuPotrebnost32.Location = New System.Drawing.Point(765, 3)
        Me.BttMnuPotrebnost32.Name = "BttMnuPotrebnost32"
        Me.BttMnuPotrebnost32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuPotrebnost32.TabIndex = 0
        Me.BttMnuPotrebnost32.TabStop = False
        Me.BttMnuPotrebnost32.UseVisualStyleBackColor = True
        '
        'BttMnuObmen32
        '
        Me.BttMnuObmen32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuObmen32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuObmen32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuObmen32.FlatAppearance.BorderSize = 0
        Me.BttMnuObmen32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuObmen32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuObmen32.Image = CType(resources.GetObject("BttMnuObmen32.Image"), System.Drawing.Image)
        Me.BttMnuObmen32.Location = New System.Drawing.Point(729, 3)
        Me.BttMnuObmen32.Name = "BttMnuObmen32"
        Me.BttMnuObmen32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuObmen32.TabIndex = 0
        Me.BttMnuObmen32.TabStop = False
        Me.BttMnuObmen32.UseVisualStyleBackColor = True
        '
        'BttMnuSelectionBooks32
        '
        Me.BttMnuSelectionBooks32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuSelectionBooks32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuSelectionBooks32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSelectionBooks32.FlatAppearance.BorderSize = 0
        Me.BttMnuSelectionBooks32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSelectionBooks32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuSelectionBooks32.Image = CType(resources.GetObject("BttMnuSelectionBooks32.Image"), System.Drawing.Image)
        Me.BttMnuSelectionBooks32.Location = New System.Drawing.Point(576, 3)
        Me.BttMnuSelectionBooks32.Name = "BttMnuSelectionBooks32"
        Me.BttMnuSelectionBooks32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuSelectionBooks32.TabIndex = 0
        Me.BttMnuSelectionBooks32.TabStop = False
        Me.BttMnuSelectionBooks32.UseVisualStyleBackColor = True
        '
        'BttMnuOpenListBookCard32
        '
        Me.BttMnuOpenListBookCard32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuOpenListBookCard32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuOpenListBookCard32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOpenListBookCard32.FlatAppearance.BorderSize = 0
        Me.BttMnuOpenListBookCard32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOpenListBookCard32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuOpenListBookCard32.Image = CType(resources.GetObject("BttMnuOpenListBookCard32.Image"), System.Drawing.Image)
        Me.BttMnuOpenListBookCard32.Location = New System.Drawing.Point(504, 3)
        Me.BttMnuOpenListBookCard32.Name = "BttMnuOpenListBookCard32"
        Me.BttMnuOpenListBookCard32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuOpenListBookCard32.TabIndex = 0
        Me.BttMnuOpenListBookCard32.TabStop = False
        Me.BttMnuOpenListBookCard32.UseVisualStyleBackColor = True
        '
        'BttMnuBookGranted32
        '
        Me.BttMnuBookGranted32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuBookGranted32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuBookGranted32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuBookGranted32.FlatAppearance.BorderSize = 0
        Me.BttMnuBookGranted32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuBookGranted32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuBookGranted32.Image = CType(resources.GetObject("BttMnuBookGranted32.Image"), System.Drawing.Image)
        Me.BttMnuBookGranted32.Location = New System.Drawing.Point(540, 3)
        Me.BttMnuBookGranted32.Name = "BttMnuBookGranted32"
        Me.BttMnuBookGranted32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuBookGranted32.TabIndex = 0
        Me.BttMnuBookGranted32.TabStop = False
        Me.BttMnuBookGranted32.UseVisualStyleBackColor = True
        '
        'BttMnuCreateBookCard32
        '
        Me.BttMnuCreateBookCard32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuCreateBookCard32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuCreateBookCard32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuCreateBookCard32.FlatAppearance.BorderSize = 0
        Me.BttMnuCreateBookCard32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuCreateBookCard32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuCreateBookCard32.Image = CType(resources.GetObject("BttMnuCreateBookCard32.Image"), System.Drawing.Image)
        Me.BttMnuCreateBookCard32.Location = New System.Drawing.Point(468, 3)
        Me.BttMnuCreateBookCard32.Name = "BttMnuCreateBookCard32"
        Me.BttMnuCreateBookCard32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuCreateBookCard32.TabIndex = 0
        Me.BttMnuCreateBookCard32.TabStop = False
        Me.BttMnuCreateBookCard32.UseVisualStyleBackColor = True
        '
        'BttMnuSeeShortDB32
        '
        Me.BttMnuSeeShortDB32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuSeeShortDB32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuSeeShortDB32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSeeShortDB32.FlatAppearance.BorderSize = 0
        Me.BttMnuSeeShortDB32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSeeShortDB32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuSeeShortDB32.Image = CType(resources.GetObject("BttMnuSeeShortDB32.Image"), System.Drawing.Image)
        Me.BttMnuSeeShortDB32.Location = New System.Drawing.Point(432, 3)
        Me.BttMnuSeeShortDB32.Name = "BttMnuSeeShortDB32"
        Me.BttMnuSeeShortDB32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuSeeShortDB32.TabIndex = 0
        Me.BttMnuSeeShortDB32.TabStop = False
        Me.BttMnuSeeShortDB32.UseVisualStyleBackColor = True
        '
        'BttMnuSeeExistDB32
        '
        Me.BttMnuSeeExistDB32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuSeeExistDB32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuSeeExistDB32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSeeExistDB32.FlatAppearance.BorderSize = 0
        Me.BttMnuSeeExistDB32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSeeExistDB32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuSeeExistDB32.Image = CType(resources.GetObject("BttMnuSeeExistDB32.Image"), System.Drawing.Image)
        Me.BttMnuSeeExistDB32.Location = New System.Drawing.Point(396, 3)
        Me.BttMnuSeeExistDB32.Name = "BttMnuSeeExistDB32"
        Me.BttMnuSeeExistDB32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuSeeExistDB32.TabIndex = 0
        Me.BttMnuSeeExistDB32.TabStop = False
        Me.BttMnuSeeExistDB32.UseVisualStyleBackColor = True
        '
        'BttMnuEditKlassCard32
        '
        Me.BttMnuEditKlassCard32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuEditKlassCard32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuEditKlassCard32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuEditKlassCard32.FlatAppearance.BorderSize = 0
        Me.BttMnuEditKlassCard32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuEditKlassCard32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuEditKlassCard32.Image = CType(resources.GetObject("BttMnuEditKlassCard32.Image"), System.Drawing.Image)
        Me.BttMnuEditKlassCard32.Location = New System.Drawing.Point(347, 3)
        Me.BttMnuEditKlassCard32.Name = "BttMnuEditKlassCard32"
        Me.BttMnuEditKlassCard32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuEditKlassCard32.TabIndex = 0
        Me.BttMnuEditKlassCard32.TabStop = False
        Me.BttMnuEditKlassCard32.UseVisualStyleBackColor = True
        '
        'BttMnuOpenKlassCard32
        '
        Me.BttMnuOpenKlassCard32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuOpenKlassCard32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuOpenKlassCard32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOpenKlassCard32.FlatAppearance.BorderSize = 0
        Me.BttMnuOpenKlassCard32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOpenKlassCard32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuOpenKlassCard32.Image = CType(resources.GetObject("BttMnuOpenKlassCard32.Image"), System.Drawing.Image)
        Me.BttMnuOpenKlassCard32.Location = New System.Drawing.Point(311, 3)
        Me.BttMnuOpenKlassCard32.Name = "BttMnuOpenKlassCard32"
        Me.BttMnuOpenKlassCard32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuOpenKlassCard32.TabIndex = 0
        Me.BttMnuOpenKlassCard32.TabStop = False
        Me.BttMnuOpenKlassCard32.UseVisualStyleBackColor = True
        '
        'BttMnuCreateNewUchYear32
        '
        Me.BttMnuCreateNewUchYear32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuCreateNewUchYear32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuCreateNewUchYear32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuCreateNewUchYear32.FlatAppearance.BorderSize = 0
        Me.BttMnuCreateNewUchYear32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuCreateNewUchYear32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuCreateNewUchYear32.Image = CType(resources.GetObject("BttMnuCreateNewUchYear32.Image"), System.Drawing.Image)
        Me.BttMnuCreateNewUchYear32.Location = New System.Drawing.Point(239, 3)
        Me.BttMnuCreateNewUchYear32.Name = "BttMnuCreateNewUchYear32"
        Me.BttMnuCreateNewUchYear32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuCreateNewUchYear32.TabIndex = 0
        Me.BttMnuCreateNewUchYear32.TabStop = False
        Me.BttMnuCreateNewUchYear32.UseVisualStyleBackColor = True
        '
        'BttMnuDestroyUchYear32
        '
        Me.BttMnuDestroyUchYear32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuDestroyUchYear32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuDestroyUchYear32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuDestroyUchYear32.FlatAppearance.BorderSize = 0
        Me.BttMnuDestroyUchYear32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuDestroyUchYear32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuDestroyUchYear32.Image = CType(resources.GetObject("BttMnuDestroyUchYear32.Image"), System.Drawing.Image)
        Me.BttMnuDestroyUchYear32.Location = New System.Drawing.Point(275, 3)
        Me.BttMnuDestroyUchYear32.Name = "BttMnuDestroyUchYear32"
        Me.BttMnuDestroyUchYear32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuDestroyUchYear32.TabIndex = 0
        Me.BttMnuDestroyUchYear32.TabStop = False
        Me.BttMnuDestroyUchYear32.UseVisualStyleBackColor = True
        '
        'BttMnuEditPhotoPrepod32
        '
        Me.BttMnuEditPhotoPrepod32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuEditPhotoPrepod32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuEditPhotoPrepod32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuEditPhotoPrepod32.FlatAppearance.BorderSize = 0
        Me.BttMnuEditPhotoPrepod32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuEditPhotoPrepod32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuEditPhotoPrepod32.Image = CType(resources.GetObject("BttMnuEditPhotoPrepod32.Image"), System.Drawing.Image)
        Me.BttMnuEditPhotoPrepod32.Location = New System.Drawing.Point(193, 3)
        Me.BttMnuEditPhotoPrepod32.Name = "BttMnuEditPhotoPrepod32"
        Me.BttMnuEditPhotoPrepod32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuEditPhotoPrepod32.TabIndex = 0
        Me.BttMnuEditPhotoPrepod32.TabStop = False
        Me.BttMnuEditPhotoPrepod32.UseVisualStyleBackColor = True
        '
        'BttMnuRemoveOnePrepod32
        '
        Me.BttMnuRemoveOnePrepod32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuRemoveOnePrepod32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuRemoveOnePrepod32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuRemoveOnePrepod32.FlatAppearance.BorderSize = 0
        Me.BttMnuRemoveOnePrepod32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuRemoveOnePrepod32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuRemoveOnePrepod32.Image = CType(resources.GetObject("BttMnuRemoveOnePrepod32.Image"), System.Drawing.Image)
        Me.BttMnuRemoveOnePrepod32.Location = New System.Drawing.Point(157, 3)
        Me.BttMnuRemoveOnePrepod32.Name = "BttMnuRemoveOnePrepod32"
        Me.BttMnuRemoveOnePrepod32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuRemoveOnePrepod32.TabIndex = 0
        Me.BttMnuRemoveOnePrepod32.TabStop = False
        Me.BttMnuRemoveOnePrepod32.UseVisualStyleBackColor = True
        '
        'BttMnuAddOnePrepod32
        '
        Me.BttMnuAddOnePrepod32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuAddOnePrepod32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuAddOnePrepod32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuAddOnePrepod32.FlatAppearance.BorderSize = 0
        Me.BttMnuAddOnePrepod32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuAddOnePrepod32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuAddOnePrepod32.Image = CType(resources.GetObject("BttMnuAddOnePrepod32.Image"), System.Drawing.Image)
        Me.BttMnuAddOnePrepod32.Location = New System.Drawing.Point(121, 3)
        Me.BttMnuAddOnePrepod32.Name = "BttMnuAddOnePrepod32"
        Me.BttMnuAddOnePrepod32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuAddOnePrepod32.TabIndex = 0
        Me.BttMnuAddOnePrepod32.TabStop = False
        Me.BttMnuAddOnePrepod32.UseVisualStyleBackColor = True
        '
        'BttMnuEditListPrepod32
        '
        Me.BttMnuEditListPrepod32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuEditListPrepod32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuEditListPrepod32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuEditListPrepod32.FlatAppearance.BorderSize = 0
        Me.BttMnuEditListPrepod32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuEditListPrepod32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuEditListPrepod32.Image = CType(resources.GetObject("BttMnuEditListPrepod32.Image"), System.Drawing.Image)
        Me.BttMnuEditListPrepod32.Location = New System.Drawing.Point(85, 3)
        Me.BttMnuEditListPrepod32.Name = "BttMnuEditListPrepod32"
        Me.BttMnuEditListPrepod32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuEditListPrepod32.TabIndex = 0
        Me.BttMnuEditListPrepod32.TabStop = False
        Me.BttMnuEditListPrepod32.UseVisualStyleBackColor = True
        '
        'BttMnuSaveFile32
        '
        Me.BttMnuSaveFile32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuSaveFile32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuSaveFile32.Enabled = False
        Me.BttMnuSaveFile32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSaveFile32.FlatAppearance.BorderSize = 0
        Me.BttMnuSaveFile32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSaveFile32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuSaveFile32.Image = CType(resources.GetObject("BttMnuSaveFile32.Image"), System.Drawing.Image)
        Me.BttMnuSaveFile32.Location = New System.Drawing.Point(38, 3)
        Me.BttMnuSaveFile32.Name = "BttMnuSaveFile32"
        Me.BttMnuSaveFile32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuSaveFile32.TabIndex = 0
        Me.BttMnuSaveFile32.TabStop = False
        Me.BttMnuSaveFile32.UseVisualStyleBackColor = True
        '
        'BttMnuOpenFile32
        '
        Me.BttMnuOpenFile32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuOpenFile32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuOpenFile32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOpenFile32.FlatAppearance.BorderSize = 0
        Me.BttMnuOpenFile32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOpenFile32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuOpenFile32.Image = CType(resources.GetObject("BttMnuOpenFile32.Image"), System.Drawing.Image)
        Me.BttMnuOpenFile32.Location = New System.Drawing.Point(2, 3)
        Me.BttMnuOpenFile32.Name = "BttMnuOpenFile32"
        Me.BttMnuOpenFile32.Size = New System.Drawing.Size(33, 33)
        Me.BttMnuOpenFile32.TabIndex = 0
        Me.BttMnuOpenFile32.TabStop = False
        Me.BttMnuOpenFile32.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape10, Me.LineShape9, Me.LineShape8, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1079, 38)
        Me.ShapeContainer1.TabIndex = 1
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape10
        '
        Me.LineShape10.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 875
        Me.LineShape10.X2 = 875
        Me.LineShape10.Y1 = 3
        Me.LineShape10.Y2 = 36
        '
        'LineShape9
        '
        Me.LineShape9.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 872
        Me.LineShape9.X2 = 872
        Me.LineShape9.Y1 = 3
        Me.LineShape9.Y2 = 36
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 615
        Me.LineShape8.X2 = 615
        Me.LineShape8.Y1 = 3
        Me.LineShape8.Y2 = 36
        '
        'LineShape7
        '
        Me.LineShape7.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 612
        Me.LineShape7.X2 = 612
        Me.LineShape7.Y1 = 3
        Me.LineShape7.Y2 = 36
        '
        'LineShape6
        '
        Me.LineShape6.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 390
        Me.LineShape6.X2 = 390
        Me.LineShape6.Y1 = 3
        Me.LineShape6.Y2 = 36
        '
        'LineShape5
        '
        Me.LineShape5.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 387
        Me.LineShape5.X2 = 387
        Me.LineShape5.Y1 = 3
        Me.LineShape5.Y2 = 36
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 235
        Me.LineShape4.X2 = 235
        Me.LineShape4.Y1 = 3
        Me.LineShape4.Y2 = 36
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 232
        Me.LineShape3.X2 = 232
        Me.LineShape3.Y1 = 3
        Me.LineShape3.Y2 = 36
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 80
        Me.LineShape2.X2 = 80
        Me.LineShape2.Y1 = 3
        Me.LineShape2.Y2 = 36
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 77
        Me.LineShape1.X2 = 77
        Me.LineShape1.Y1 = 3
        Me.LineShape1.Y2 = 36
        '
        'TPanLargeSdw
        '
        Me.TPanLargeSdw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TPanLargeSdw.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.TPanLargeSdw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TPanLargeSdw.Controls.Add(Me.TPanLarge)
        Me.TPanLargeSdw.Enabled = False
        Me.TPanLargeSdw.Location = New System.Drawing.Point(1, 25)
        Me.TPanLargeSdw.Name = "TPanLargeSdw"
        Me.TPanLargeSdw.Size = New System.Drawing.Size(1081, 60)
        Me.TPanLargeSdw.TabIndex = 4
        Me.TPanLargeSdw.Visible = False
        '
        'TPanLarge
        '
        Me.TPanLarge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TPanLarge.BackColor = System.Drawing.Color.White
        Me.TPanLarge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TPanLarge.Controls.Add(Me.BttBlackRec48)
        Me.TPanLarge.Controls.Add(Me.BttMnuOtchtObespech48)
        Me.TPanLarge.Controls.Add(Me.BttMnuSpisanie48)
        Me.TPanLarge.Controls.Add(Me.BttMnuDolgInfo48)
        Me.TPanLarge.Controls.Add(Me.BttMnuOtchety48)
        Me.TPanLarge.Controls.Add(Me.BttMnuPostuplenie48)
        Me.TPanLarge.Controls.Add(Me.BttMnuPotrebnost48)
        Me.TPanLarge.Controls.Add(Me.BttMnuObmen48)
        Me.TPanLarge.Controls.Add(Me.BttMnuSelectionBooks48)
        Me.TPanLarge.Controls.Add(Me.BttMnuOpenListBookCard48)
        Me.TPanLarge.Controls.Add(Me.BttMnuBookGranted48)
        Me.TPanLarge.Controls.Add(Me.BttMnuCreateBookCard48)
        Me.TPanLarge.Controls.Add(Me.BttMnuSeeShortDB48)
        Me.TPanLarge.Controls.Add(Me.BttMnuSeeExistDB48)
        Me.TPanLarge.Controls.Add(Me.BttMnuEditKlassCard48)
        Me.TPanLarge.Controls.Add(Me.BttMnuOpenKlassCard48)
        Me.TPanLarge.Controls.Add(Me.BttMnuCreateNewUchYear48)
        Me.TPanLarge.Controls.Add(Me.BttMnuDestroyUchYear48)
        Me.TPanLarge.Controls.Add(Me.BttMnuEditPhotoPrepod48)
        Me.TPanLarge.Controls.Add(Me.BttMnuRemoveOnePrepod48)
        Me.TPanLarge.Controls.Add(Me.BttMnuAddOnePrepod48)
        Me.TPanLarge.Controls.Add(Me.BttMnuEditListPrepod48)
        Me.TPanLarge.Controls.Add(Me.BttMnuSaveFile48)
        Me.TPanLarge.Controls.Add(Me.BttMnuOpenFile48)
        Me.TPanLarge.Controls.Add(Me.ShapeContainer2)
        Me.TPanLarge.Location = New System.Drawing.Point(-1, -2)
        Me.TPanLarge.Name = "TPanLarge"
        Me.TPanLarge.Size = New System.Drawing.Size(1081, 60)
        Me.TPanLarge.TabIndex = 5
        '
        'BttBlackRec48
        '
        Me.BttBlackRec48.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    End Sub

End Class
