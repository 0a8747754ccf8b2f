Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormNewYear))
        Me.LblLiter11s08 = New System.Windows.Forms.Label()
        Me.LblUchnKlv11s08 = New System.Windows.Forms.Label()
        Me.CmBxUchnKlv11s08 = New System.Windows.Forms.ComboBox()
        Me.CmBxPrepod11s08 = New System.Windows.Forms.ComboBox()
        Me.LblKlassNum11s08 = New System.Windows.Forms.Label()
        Me.RBtt11s08 = New System.Windows.Forms.RadioButton()
        Me.LblPrepod11s07 = New System.Windows.Forms.Label()
        Me.LblLiter11s07 = New System.Windows.Forms.Label()
        Me.LblUchnKlv11s07 = New System.Windows.Forms.Label()
        Me.CmBxUchnKlv11s07 = New System.Windows.Forms.ComboBox()
        Me.CmBxPrepod11s07 = New System.Windows.Forms.ComboBox()
        Me.LblKlassNum11s07 = New System.Windows.Forms.Label()
        Me.RBtt11s07 = New System.Windows.Forms.RadioButton()
        Me.LblSdvigProgressBar11 = New System.Windows.Forms.Label()
        Me.LblParallelHdr11 = New System.Windows.Forms.Label()
        Me.LblPrepod11s06 = New System.Windows.Forms.Label()
        Me.LblLiter11s06 = New System.Windows.Forms.Label()
        Me.LblUchnKlv11s06 = New System.Windows.Forms.Label()
        Me.CmBxUchnKlv11s06 = New System.Windows.Forms.ComboBox()
        Me.CmBxPrepod11s06 = New System.Windows.Forms.ComboBox()
        Me.LblKlassNum11s06 = New System.Windows.Forms.Label()
        Me.RBtt11s06 = New System.Windows.Forms.RadioButton()
        Me.LblUchnKlv11s05 = New System.Windows.Forms.Label()
        Me.CmBxUchnKlv11s05 = New System.Windows.Forms.ComboBox()
        Me.LblUchnKlv11s04 = New System.Windows.Forms.Label()
        Me.CmBxUchnKlv11s04 = New System.Windows.Forms.ComboBox()
        Me.LblUchnKlv11s03 = New System.Windows.Forms.Label()
        Me.CmBxUchnKlv11s03 = New System.Windows.Forms.ComboBox()
        Me.LblUchnKlv11s02 = New System.Windows.Forms.Label()
        Me.CmBxUchnKlv11s02 = New System.Windows.Forms.ComboBox()
        Me.LblUchnKlv11s01 = New System.Windows.Forms.Label()
        Me.CmBxUchnKlv11s01 = New System.Windows.Forms.ComboBox()
        Me.LblLiter11s05 = New System.Windows.Forms.Label()
        Me.LblLiter11s04 = New System.Windows.Forms.Label()
        Me.LblLiter11s03 = New System.Windows.Forms.Label()
        Me.LblLiter11s02 = New System.Windows.Forms.Label()
        Me.LblLiter11s01 = New System.Windows.Forms.Label()
        Me.CmBxPrepod11s05 = New System.Windows.Forms.ComboBox()
        Me.LblPrepod11s05 = New System.Windows.Forms.Label()
        Me.CmBxPrepod11s04 = New System.Windows.Forms.ComboBox()
        Me.LblPrepod11s04 = New System.Windows.Forms.Label()
        Me.CmBxPrepod11s03 = New System.Windows.Forms.ComboBox()
        Me.LblPrepod11s03 = New System.Windows.Forms.Label()
        Me.CmBxPrepod11s02 = New System.Windows.Forms.ComboBox()
        Me.LblPrepod11s02 = New System.Windows.Forms.Label()
        Me.CmBxPrepod11s01 = New System.Windows.Forms.ComboBox()
        Me.LblPrepod11s01 = New System.Windows.Forms.Label()
        Me.LblKlassNum11s05 = New System.Windows.Forms.Label()
        Me.LblKlassNum11s04 = New System.Windows.Forms.Label()
        Me.LblKlassNum11s03 = New System.Windows.Forms.Label()
        Me.LblKlassNum11s02 = New System.Windows.Forms.Label()
        Me.LblKlassNum11s01 = New System.Windows.Forms.Label()
        Me.RBtt11s05 = New System.Windows.Forms.RadioButton()
        Me.RBtt11s04 = New System.Windows.Forms.RadioButton()
        Me.RBtt11s03 = New System.Windows.Forms.RadioButton()
        Me.RBtt11s02 = New System.Windows.Forms.RadioButton()
        Me.RBtt11s01 = New System.Windows.Forms.RadioButton()
        Me.TP12 = New System.Windows.Forms.TabPage()
        Me.Pan12ElementsHide = New System.Windows.Forms.Panel()
        Me.Lbl12KlassyEnableInfo = New System.Windows.Forms.Label()
        Me.Btt12klassSetOpen = New System.Windows.Forms.Button()
        Me.ChkBox12klassSetOpen = New System.Windows.Forms.CheckBox()
        Me.Lbl12KlassyEnableHdr = New System.Windows.Forms.Label()
        Me.Lbl12KlassyEnableTxt = New System.Windows.Forms.Label()
        Me.CmBxPrepod12s05 = New System.Windows.Forms.ComboBox()
        Me.CmBxPrepod12s04 = New System.Windows.Forms.ComboBox()
        Me.CmBxPrepod12s03 = New System.Windows.Forms.ComboBox()
        Me.CmBxPrepod12s02 = New System.Windows.Forms.ComboBox()
        Me.CmBxPrepod12s01 = New System.Windows.Forms.ComboBox()
        Me.CmBxUchnKlv12s05 = New System.Windows.Forms.ComboBox()
        Me.CmBxUchnKlv12s04 = New System.Windows.Forms.ComboBox()
        Me.CmBxUchnKlv12s03 = New System.Windows.Forms.ComboBox()
        Me.CmBxUchnKlv12s02 = New System.Windows.Forms.ComboBox()
        Me.CmBxUchnKlv12s01 = New System.Windows.Forms.ComboBox()
        Me.RBtt12s05 = New System.Windows.Forms.RadioButton()
        Me.RBtt12s04 = New System.Windows.Forms.RadioButton()
        Me.RBtt12s03 = New System.Windows.Forms.RadioButton()
        Me.RBtt12s02 = New System.Windows.Forms.RadioButton()
        Me.RBtt12s01 = New System.Windows.Forms.RadioButton()
        Me.LblUchnKlv12s05 = New System.Windows.Forms.Label()
        Me.LblUchnKlv12s04 = New System.Windows.Forms.Label()
        Me.LblUchnKlv12s03 = New System.Windows.Forms.Label()
        Me.LblUchnKlv12s02 = New System.Windows.Forms.Label()
        Me.LblUchnKlv12s01 = New System.Windows.Forms.Label()
        Me.LblLiter12s05 = New System.Windows.Forms.Label()
        Me.LblLiter12s04 = New System.Windows.Forms.Label()
        Me.LblLiter12s03 = New System.Windows.Forms.Label()
        Me.LblLiter12s02 = New System.Windows.Forms.Label()
        Me.LblLiter12s01 = New System.Windows.Forms.Label()
        Me.LblPrepod12s05 = New System.Windows.Forms.Label()
        Me.LblPrepod12s04 = New System.Windows.Forms.Label()
        Me.LblPrepod12s03 = New System.Windows.Forms.Label()
        Me.LblPrepod12s02 = New System.Windows.Forms.Label()
        Me.LblPrepod12s01 = New System.Windows.Forms.Label()
        Me.LblKlassNum12s05 = New System.Windows.Forms.Label()
        Me.LblKlassNum12s04 = New System.Windows.Forms.Label()
        Me.LblKlassNum12s03 = New System.Windows.Forms.Label()
        Me.LblKlassNum12s02 = New System.Windows.Forms.Label()
        Me.LblKlassNum12s01 = New System.Windows.Forms.Label()
        Me.LblParallelHdr12 = New System.Windows.Forms.Label()
        Me.ProgBarCreateNewYear = New System.Windows.Forms.ProgressBar()
        Me.PanBttHlp = New System.Windows.Forms.Panel()
        Me.BttHelp = New System.Windows.Forms.Button()
        Me.PanHelp02 = New System.Windows.Forms.Panel()
        Me.LblHlp16 = New System.Windows.Forms.Label()
        Me.LblHlp17 = New System.Windows.Forms.Label()
        Me.LblHlp15 = New System.Windows.Forms.Label()
        Me.LblHlp14 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LblHlpMemoryTag02 = New System.Windows.Forms.Label()
        Me.LblHlp12 = New System.Windows.Forms.Label()
        Me.CmbBoxHlp08 = New System.Windows.Forms.ComboBox()
        Me.CmbBoxHlp07 = New System.Windows.Forms.ComboBox()
        Me.CmbBoxHlp06 = New System.Windows.Forms.ComboBox()
        Me.CmbBoxHlp05 = New System.Windows.Forms.ComboBox()
        Me.CmbBoxHlp04 = New System.Windows.Forms.ComboBox()
        Me.CmbBoxHlp03 = New System.Windows.Forms.ComboBox()
        Me.CmbBoxHlp02 = New System.Windows.Forms.ComboBox()
        Me.CmbBoxHlp01 = New System.Windows.Forms.ComboBox()
        Me.LblHlp11 = New System.Windows.Forms.Label()
        Me.LblHlp10 = New System.Windows.Forms.Label()
        Me.LblHlp09 = New System.Windows.Forms.Label()
        Me.RbttHlp04 = New System.Windows.Forms.RadioButton()
        Me.LblHlp08 = New System.Windows.Forms.Label()
        Me.LblHlp06 = New System.Windows.Forms.Label()
        Me.LblHlp04 = New System.Windows.Forms.Label()
        Me.LblHlp07 = New System.Windows.Forms.Label()
        Me.LblHlp05 = New System.Windows.Forms.Label()
        Me.LblHlp03 = New System.Windows.Forms.Label()
        Me.RbttHlp03 = New System.Windows.Forms.RadioButton()
        Me.RbttHlp02 = New System.Windows.Forms.RadioButton()
        Me.RbttHlp01 = New System.Windows.Forms.RadioButton()
        Me.LblHlp02 = New System.Windows.Forms.Label()
        Me.LblHlp13 = New System.Windows.Forms.Label()
        Me.LblHlp01 = New System.Windows.Forms.Label()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.PanHelp01 = New System.Windows.Forms.Panel()
        Me.LblHlp21 = New System.Windows.Forms.Label()
        Me.LblHlp20 = New System.Windows.Forms.Label()
        Me.LblHlpMemoryTag01 = New System.Windows.Forms.Label()
        Me.LblHlp19 = New System.Windows.Forms.Label()
        Me.LblHlp18 = New System.Windows.Forms.Label()
        Me.PanBttClose.SuspendLayout()
        Me.PanUchGod.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanClassy.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TP00.SuspendLayout()
        Me.Pan00ElementsHide.SuspendLayout()
        Me.TP01.SuspendLayout()
        Me.TP02.SuspendLayout()
        Me.TP03.SuspendLayout()
        Me.TP04.SuspendLayout()
        Me.TP05.SuspendLayout()
        Me.TP06.SuspendLayout()
        Me.TP07.SuspendLayout()
        Me.TP08.SuspendLayout()
        Me.TP09.SuspendLayout()
        Me.TP10.SuspendLayout()
        Me.TP11.SuspendLayout()
        Me.TP12.SuspendLayout()
        Me.Pan12ElementsHide.SuspendLayout()
        Me.PanBttHlp.SuspendLayout()
        Me.PanHelp02.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanHelp01.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBoxKlassy
        '
        Me.ListBoxKlassy.FormattingEnabled = True
        Me.ListBoxKlassy.Location = New System.Drawing.Point(140, 500)
        Me.ListBoxKlassy.Name = "ListBoxKlassy"
        Me.ListBoxKlassy.Size = New System.Drawing.Size(120, 290)
        Me.ListBoxKlassy.TabIndex = 7
        Me.ListBoxKlassy.TabStop = False
        '
        'ListBoxPrepody
        '
        Me.ListBoxPrepody.FormattingEnabled = True
        Me.ListBoxPrepody.Location = New System.Drawing.Point(360, 500)
        Me.ListBoxPrepody.Name = "ListBoxPrepody"
        Me.ListBoxPrepody.Size = New System.Drawing.Size(200, 290)
        Me.ListBoxPrepody.TabIndex = 8
        Me.ListBoxPrepody.TabStop = False
        '
        'ListBoxUchGod
        '
        Me.ListBoxUchGod.FormattingEnabled = True
        Me.ListBoxUchGod.Location = New System.Drawing.Point(5, 500)
        Me.ListBoxUchGod.Name = "ListBoxUchGod"
        Me.ListBoxUchGod.Size = New System.Drawing.Size(120, 290)
        Me.ListBoxUchGod.TabIndex = 7
        Me.ListBoxUchGod.TabStop = False
        '
        'ListBoxItemsPrepare
        '
        Me.ListBoxItemsPrepare.FormattingEnabled = True
        Me.ListBoxItemsPrepare.Location = New System.Drawing.Point(580, 500)
        Me.ListBoxItemsPrepare.Name = "ListBoxItemsPrepare"
        Me.ListBoxItemsPrepare.Size = New System.Drawing.Size(197, 277)
        Me.ListBoxItemsPrepare.Sorted = True
        Me.ListBoxItemsPrepare.TabIndex = 9
        Me.ListBoxItemsPrepare.TabStop = False
        '
        'ListBoxUchnKolvo
        '
        Me.ListBoxUchnKolvo.FormattingEnabled = True
        Me.ListBoxUchnKolvo.Location = New System.Drawing.Point(270, 500)
        Me.ListBoxUchnKolvo.Name = "ListBoxUchnKolvo"
        Me.ListBoxUchnKolvo.Size = New System.Drawing.Size(70, 290)
        Me.ListBoxUchnKolvo.TabIndex = 10
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttMeClose)
        Me.PanBttClose.Location = New System.Drawing.Point(933, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 12
        '
        'BttMeClose
        '
        Me.BttMeClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttMeClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttMeClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttMeClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttMeClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttMeClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMeClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttMeClose.ForeColor = System.Drawing.Color.White
        Me.BttMeClose.Location = New System.Drawing.Point(5, 5)
        Me.BttMeClose.Name = "BttMeClose"
        Me.BttMeClose.Size = New System.Drawing.Size(50, 50)
        Me.BttMeClose.TabIndex = 3
        Me.BttMeClose.TabStop = False
        Me.BttMeClose.Text = "X"
        Me.BttMeClose.UseVisualStyleBackColor = False
        '
        'LblFormHeader
        '
        Me.LblFormHeader.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblFormHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFormHeader.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblFormHeader.Location = New System.Drawing.Point(4, 37)
        Me.LblFormHeader.Name = "LblFormHeader"
        Me.LblFormHeader.Size = New System.Drawing.Size(961, 21)
        Me.LblFormHeader.TabIndex = 11
        Me.LblFormHeader.Text = "Формирование нового учебного года"
        '
        'PanBackGround
        '
        Me.PanBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(950, 420)
        Me.PanBackGround.TabIndex = 15
        '
        'PanUchGod
        '
        Me.PanUchGod.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanUchGod.BackColor = System.Drawing.Color.White
        Me.PanUchGod.Controls.Add(Me.LblEndUchGod)
        Me.PanUchGod.Controls.Add(Me.ProgBarYearDestroy)
        Me.PanUchGod.Controls.Add(Me.PictureBox1)
        Me.PanUchGod.Controls.Add(Me.LblUchGodSelected)
        Me.PanUchGod.Controls.Add(Me.ChBoxYearManual)
        Me.PanUchGod.Controls.Add(Me.CmbBoxYearSelect)
        Me.PanUchGod.Controls.Add(Me.LblNowYear)
        Me.PanUchGod.Controls.Add(Me.LblNowYearHdr)
        Me.PanUchGod.Controls.Add(Me.LblDateNow)
        Me.PanUchGod.Controls.Add(Me.BttSelectUchGod)
        Me.PanUchGod.Controls.Add(Me.BttDataReset)
        Me.PanUchGod.Controls.Add(Me.LblHelpDestroyHeader)
        Me.PanUchGod.Controls.Add(Me.BttExit)
        Me.PanUchGod.Controls.Add(Me.LblHelpDestroyedAllKlass)
        Me.PanUchGod.Controls.Add(Me.LblHelpCreateUchGod)
        Me.PanUchGod.Location = New System.Drawing.Point(25, 25)
        Me.PanUchGod.Name = "PanUchGod"
        Me.PanUchGod.Size = New System.Drawing.Size(950, 420)
        Me.PanUchGod.TabIndex = 16
        '
        'LblEndUchGod
        '
        Me.LblEndUchGod.AutoSize = True
        Me.LblEndUchGod.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblEndUchGod.Location = New System.Drawing.Point(316, 129)
        Me.LblEndUchGod.Name = "LblEndUchGod"
        Me.LblEndUchGod.Size = New System.Drawing.Size(0, 24)
        Me.LblEndUchGod.TabIndex = 35
        Me.LblEndUchGod.Visible = False
        '
        'ProgBarYearDestroy
        '
        Me.ProgBarYearDestroy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgBarYearDestroy.Location = New System.Drawing.Point(0, 415)
        Me.ProgBarYearDestroy.Name = "ProgBarYearDestroy"
        Me.ProgBarYearDestroy.Size = New System.Drawing.Size(950, 5)
        Me.ProgBarYearDestroy.TabIndex = 42
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resource1.Logo
        Me.PictureBox1.Location = New System.Drawing.Point(10, 180)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(290, 165)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 39
        Me.PictureBox1.TabStop = False
        '
        'LblUchGodSelected
        '
        Me.LblUchGodSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchGodSelected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblUchGodSelected.Location = New System.Drawing.Point(10, 380)
        Me.LblUchGodSelected.Name = "LblUchGodSelected"
        Me.LblUchGodSelected.Size = New System.Drawing.Size(333, 20)
        Me.LblUchGodSelected.TabIndex = 37
        Me.LblUchGodSelected.Text = "----------------------------------"
        Me.LblUchGodSelected.Visible = False
        '
        'ChBoxYearManual
        '
        Me.ChBoxYearManual.AutoSize = True
        Me.ChBoxYearManual.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChBoxYearManual.Location = New System.Drawing.Point(15, 129)
        Me.ChBoxYearManual.Name = "ChBoxYearManual"
        Me.ChBoxYearManual.Size = New System.Drawing.Size(186, 28)
        Me.ChBoxYearManual.TabIndex = 3
        Me.ChBoxYearManual.Text = "установить свой:"
        Me.ChBoxYearManual.UseVisualStyleBackColor = True
        '
        'CmbBoxYearSelect
        '
        Me.CmbBoxYearSelect.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbBoxYearSelect.Enabled = False
        Me.CmbBoxYearSelect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmbBoxYearSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxYearSelect.FormattingEnabled = True
        Me.CmbBoxYearSelect.Items.AddRange(New Object() {"2020", "2021", "2022", "2023"})
        Me.CmbBoxYearSelect.Location = New System.Drawing.Point(215, 125)
        Me.CmbBoxYearSelect.MaxLength = 4
        Me.CmbBoxYearSelect.Name = "CmbBoxYearSelect"
        Me.CmbBoxYearSelect.Size = New System.Drawing.Size(93, 32)
        Me.CmbBoxYearSelect.TabIndex = 4
        '
        'LblNowYear
        '
        Me.LblNowYear.AutoSize = True
        Me.LblNowYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNowYear.Location = New System.Drawing.Point(212, 94)
        Me.LblNowYear.Name = "LblNowYear"
        Me.LblNowYear.Size = New System.Drawing.Size(0, 24)
        Me.LblNowYear.TabIndex = 32
        '
        'LblNowYearHdr
        '
        Me.LblNowYearHdr.AutoSize = True
        Me.LblNowYearHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNowYearHdr.Location = New System.Drawing.Point(10, 94)
        Me.LblNowYearHdr.Name = "LblNowYearHdr"
        Me.LblNowYearHdr.Size = New System.Drawing.Size(190, 24)
        Me.LblNowYearHdr.TabIndex = 30
        Me.LblNowYearHdr.Text = "Учебный год (авто):"
        '
        'LblDateNow
        '
        Me.LblDateNow.AutoSize = True
        Me.LblDateNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblDateNow.Location = New System.Drawing.Point(10, 55)
        Me.LblDateNow.Name = "LblDateNow"
        Me.LblDateNow.Size = New System.Drawing.Size(107, 18)
        Me.LblDateNow.TabIndex = 28
        Me.LblDateNow.Text = "Текущая дата:"
        '
        'BttSelectUchGod
        '
        Me.BttSelectUchGod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSelectUchGod.Location = New System.Drawing.Point(700, 380)
        Me.BttSelectUchGod.Name = "BttSelectUchGod"
        Me.BttSelectUchGod.Size = New System.Drawing.Size(115, 25)
        Me.BttSelectUchGod.TabIndex = 1
        Me.BttSelectUchGod.TabStop = False
        Me.BttSelectUchGod.Text = "ВПЕРЕД"
        Me.BttSelectUchGod.UseVisualStyleBackColor = True
        '
        'BttDataReset
        '
        Me.BttDataReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttDataReset.Enabled = False
        Me.BttDataReset.Location = New System.Drawing.Point(580, 380)
        Me.BttDataReset.Name = "BttDataReset"
        Me.BttDataReset.Size = New System.Drawing.Size(235, 25)
        Me.BttDataReset.TabIndex = 1
        Me.BttDataReset.Text = "СБРОС  ДАННЫХ"
        Me.BttDataReset.UseVisualStyleBackColor = True
        Me.BttDataReset.Visible = False
        '
        'LblHelpDestroyHeader
        '
        Me.LblHelpDestroyHeader.AutoSize = True
        Me.LblHelpDestroyHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelpDestroyHeader.ForeColor = System.Drawing.Color.DarkRed
        Me.LblHelpDestroyHeader.Location = New System.Drawing.Point(345, 55)
        Me.LblHelpDestroyHeader.Name = "LblHelpDestroyHeader"
        Me.LblHelpDestroyHeader.Size = New System.Drawing.Size(161, 20)
        Me.LblHelpDestroyHeader.TabIndex = 38
        Me.LblHelpDestroyHeader.Text = "Предупреждение:"
        Me.LblHelpDestroyHeader.Visible = False
        '
        'BttExit
        '
        Me.BttExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttExit.Location = New System.Drawing.Point(825, 380)
        Me.BttExit.Name = "BttExit"
        Me.BttExit.Size = New System.Drawing.Size(115, 25)
        Me.BttExit.TabIndex = 2
        Me.BttExit.TabStop = False
        Me.BttExit.Text = "ВЫХОД"
        Me.BttExit.UseVisualStyleBackColor = True
        '
        'LblHelpDestroyedAllKlass
        '
        Me.LblHelpDestroyedAllKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelpDestroyedAllKlass.Location = New System.Drawing.Point(350, 55)
        Me.LblHelpDestroyedAllKlass.Name = "LblHelpDestroyedAllKlass"
        Me.LblHelpDestroyedAllKlass.Size = New System.Drawing.Size(570, 300)
        Me.LblHelpDestroyedAllKlass.TabIndex = 41
        Me.LblHelpDestroyedAllKlass.Text = resources.GetString("LblHelpDestroyedAllKlass.Text")
        '
        'LblHelpCreateUchGod
        '
        Me.LblHelpCreateUchGod.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelpCreateUchGod.Location = New System.Drawing.Point(350, 55)
        Me.LblHelpCreateUchGod.Name = "LblHelpCreateUchGod"
        Me.LblHelpCreateUchGod.Size = New System.Drawing.Size(570, 300)
        Me.LblHelpCreateUchGod.TabIndex = 44
        Me.LblHelpCreateUchGod.Text = resources.GetString("LblHelpCreateUchGod.Text")
        '
        'PanClassy
        '
        Me.PanClassy.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanClassy.BackColor = System.Drawing.Color.White
        Me.PanClassy.Controls.Add(Me.BttListLoad)
        Me.PanClassy.Controls.Add(Me.LblUchGodCreateInfo)
        Me.PanClassy.Controls.Add(Me.BttYES)
        Me.PanClassy.Controls.Add(Me.BttBack)
        Me.PanClassy.Controls.Add(Me.BttESC)
        Me.PanClassy.Controls.Add(Me.TabControl1)
        Me.PanClassy.Controls.Add(Me.ProgBarCreateNewYear)
        Me.PanClassy.Location = New System.Drawing.Point(25, 25)
        Me.PanClassy.Name = "PanClassy"
        Me.PanClassy.Size = New System.Drawing.Size(950, 420)
        Me.PanClassy.TabIndex = 17
        '
        'BttListLoad
        '
        Me.BttListLoad.Enabled = False
        Me.BttListLoad.Location = New System.Drawing.Point(400, 380)
        Me.BttListLoad.Name = "BttListLoad"
        Me.BttListLoad.Size = New System.Drawing.Size(150, 25)
        Me.BttListLoad.TabIndex = 4
        Me.BttListLoad.TabStop = False
        Me.BttListLoad.Text = "ИМПОРТ из ФАЙЛА"
        Me.BttListLoad.UseVisualStyleBackColor = True
        '
        'LblUchGodCreateInfo
        '
        Me.LblUchGodCreateInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblUchGodCreateInfo.AutoSize = True
        Me.LblUchGodCreateInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchGodCreateInfo.ForeColor = System.Drawing.Color.Green
        Me.LblUchGodCreateInfo.Location = New System.Drawing.Point(10, 380)
        Me.LblUchGodCreateInfo.Name = "LblUchGodCreateInfo"
        Me.LblUchGodCreateInfo.Size = New System.Drawing.Size(203, 18)
        Me.LblUchGodCreateInfo.TabIndex = 200
        Me.LblUchGodCreateInfo.Text = "ФОРМИРУЕМ КЛАССЫ на "
        '
        'BttYES
        '
        Me.BttYES.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttYES.Enabled = False
        Me.BttYES.Location = New System.Drawing.Point(700, 380)
        Me.BttYES.Name = "BttYES"
        Me.BttYES.Size = New System.Drawing.Size(115, 25)
        Me.BttYES.TabIndex = 6
        Me.BttYES.Text = "ПРИМЕНИТЬ"
        Me.BttYES.UseVisualStyleBackColor = True
        '
        'BttBack
        '
        Me.BttBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttBack.Location = New System.Drawing.Point(580, 380)
        Me.BttBack.Name = "BttBack"
        Me.BttBack.Size = New System.Drawing.Size(115, 25)
        Me.BttBack.TabIndex = 5
        Me.BttBack.Text = "НАЗАД"
        Me.BttBack.UseVisualStyleBackColor = True
        '
        'BttESC
        '
        Me.BttESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Location = New System.Drawing.Point(825, 380)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(115, 25)
        Me.BttESC.TabIndex = 7
        Me.BttESC.Text = "ВЫЙТИ"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TP00)
        Me.TabControl1.Controls.Add(Me.TP01)
        Me.TabControl1.Controls.Add(Me.TP02)
        Me.TabControl1.Controls.Add(Me.TP03)
        Me.TabControl1.Controls.Add(Me.TP04)
        Me.TabControl1.Controls.Add(Me.TP05)
        Me.TabControl1.Controls.Add(Me.TP06)
        Me.TabControl1.Controls.Add(Me.TP07)
        Me.TabControl1.Controls.Add(Me.TP08)
        Me.TabControl1.Controls.Add(Me.TP09)
        Me.TabControl1.Controls.Add(Me.TP10)
        Me.TabControl1.Controls.Add(Me.TP11)
        Me.TabControl1.Controls.Add(Me.TP12)
        Me.TabControl1.Location = New System.Drawing.Point(5, 50)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(940, 313)
        Me.TabControl1.TabIndex = 1
        '
        'TP00
        '
        Me.TP00.Controls.Add(Me.Pan00ElementsHide)
        Me.TP00.Controls.Add(Me.LblUchnKlv0s05)
        Me.TP00.Controls.Add(Me.CmBxUchnKlv0s05)
        Me.TP00.Controls.Add(Me.LblUchnKlv0s04)
        Me.TP00.Controls.Add(Me.CmBxUchnKlv0s04)
        Me.TP00.Controls.Add(Me.LblUchnKlv0s03)
        Me.TP00.Controls.Add(Me.CmBxUchnKlv0s03)
        Me.TP00.Controls.Add(Me.LblUchnKlv0s02)
        Me.TP00.Controls.Add(Me.CmBxUchnKlv0s02)
        Me.TP00.Controls.Add(Me.LblUchnKlv0s01)
        Me.TP00.Controls.Add(Me.CmBxUchnKlv0s01)
        Me.TP00.Controls.Add(Me.LblLiter0s05)
        Me.TP00.Controls.Add(Me.LblLiter0s04)
        Me.TP00.Controls.Add(Me.LblLiter0s03)
        Me.TP00.Controls.Add(Me.LblLiter0s02)
        Me.TP00.Controls.Add(Me.LblLiter0s01)
        Me.TP00.Controls.Add(Me.CmBxPrepod0s05)
        Me.TP00.Controls.Add(Me.LblPrepod0s05)
        Me.TP00.Controls.Add(Me.CmBxPrepod0s04)
        Me.TP00.Controls.Add(Me.LblPrepod0s04)
        Me.TP00.Controls.Add(Me.CmBxPrepod0s03)
        Me.TP00.Controls.Add(Me.LblPrepod0s03)
        Me.TP00.Controls.Add(Me.CmBxPrepod0s02)
        Me.TP00.Controls.Add(Me.LblPrepod0s02)
        Me.TP00.Controls.Add(Me.CmBxPrepod0s01)
        Me.TP00.Controls.Add(Me.LblPrepod0s01)
        Me.TP00.Controls.Add(Me.LblKlassNum0s05)
        Me.TP00.Controls.Add(Me.LblKlassNum0s04)
        Me.TP00.Controls.Add(Me.LblKlassNum0s03)
        Me.TP00.Controls.Add(Me.LblKlassNum0s02)
        Me.TP00.Controls.Add(Me.LblKlassNum0s01)
        Me.TP00.Controls.Add(Me.LblParallelHdr00)
        Me.TP00.Controls.Add(Me.RBtt0s05)
        Me.TP00.Controls.Add(Me.RBtt0s04)
        Me.TP00.Controls.Add(Me.RBtt0s03)
        Me.TP00.Controls.Add(Me.RBtt0s02)
        Me.TP00.Controls.Add(Me.RBtt0s01)
        Me.TP00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TP00.Location = New System.Drawing.Point(4, 22)
        Me.TP00.Name = "TP00"
        Me.TP00.Size = New System.Drawing.Size(932, 287)
        Me.TP00.TabIndex = 12
        Me.TP00.Text = "Подготовительные"
        Me.TP00.UseVisualStyleBackColor = True
        '
        'Pan00ElementsHide
        '
        Me.Pan00ElementsHide.BackColor = System.Drawing.Color.Bisque
        Me.Pan00ElementsHide.Controls.Add(Me.Lbl00KlassyEnableInfo)
        Me.Pan00ElementsHide.Controls.Add(Me.Btt00klassSetOpen)
        Me.Pan00ElementsHide.Controls.Add(Me.ChkBox00klassSetOpen)
        Me.Pan00ElementsHide.Controls.Add(Me.Lbl00KlassyEnableHdr)
        Me.Pan00ElementsHide.Controls.Add(Me.Lbl00KlassyEnableTxt)
        Me.Pan00ElementsHide.Location = New System.Drawing.Point(10, 20)
        Me.Pan00ElementsHide.Name = "Pan00ElementsHide"
        Me.Pan00ElementsHide.Size = New System.Drawing.Size(912, 250)
        Me.Pan00ElementsHide.TabIndex = 275
        Me.Pan00ElementsHide.Visible = False
        '
        'Lbl00KlassyEnableInfo
        '
        Me.Lbl00KlassyEnableInfo.AutoSize = True
        Me.Lbl00KlassyEnableInfo.BackColor = System.Drawing.Color.Transparent
        Me.Lbl00KlassyEnableInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lbl00KlassyEnableInfo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Lbl00KlassyEnableInfo.Location = New System.Drawing.Point(17, 195)
        Me.Lbl00KlassyEnableInfo.Name = "Lbl00KlassyEnableInfo"
        Me.Lbl00KlassyEnableInfo.Size = New System.Drawing.Size(612, 16)
        Me.Lbl00KlassyEnableInfo.TabIndex = 4
        Me.Lbl00KlassyEnableInfo.Text = "Для продолжения необходимо подтвердить наличие в Вашем ОУ подготовительных классо" & _
    "в"
        '
        'Btt00klassSetOpen
        '
        Me.Btt00klassSetOpen.BackColor = System.Drawing.Color.Transparent
        Me.Btt00klassSetOpen.Enabled = False
        Me.Btt00klassSetOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btt00klassSetOpen.Location = New System.Drawing.Point(750, 205)
        Me.Btt00klassSetOpen.Name = "Btt00klassSetOpen"
        Me.Btt00klassSetOpen.Size = New System.Drawing.Size(150, 30)
        Me.Btt00klassSetOpen.TabIndex = 9
        Me.Btt00klassSetOpen.Text = "Продолжить"
        Me.Btt00klassSetOpen.UseVisualStyleBackColor = False
        '
        'ChkBox00klassSetOpen
        '
        Me.ChkBox00klassSetOpen.AutoSize = True
        Me.ChkBox00klassSetOpen.BackColor = System.Drawing.Color.Transparent
        Me.ChkBox00klassSetOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox00klassSetOpen.Location = New System.Drawing.Point(20, 212)
        Me.ChkBox00klassSetOpen.Name = "ChkBox00klassSetOpen"
        Me.ChkBox00klassSetOpen.Size = New System.Drawing.Size(532, 22)
        Me.ChkBox00klassSetOpen.TabIndex = 8
        Me.ChkBox00klassSetOpen.Text = "В нашем образовательном учреждении есть подготовительные классы"
        Me.ChkBox00klassSetOpen.UseVisualStyleBackColor = False
        '
        'Lbl00KlassyEnableHdr
        '
        Me.Lbl00KlassyEnableHdr.AutoSize = True
        Me.Lbl00KlassyEnableHdr.BackColor = System.Drawing.Color.Transparent
        Me.Lbl00KlassyEnableHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lbl00KlassyEnableHdr.Location = New System.Drawing.Point(651, 10)
        Me.Lbl00KlassyEnableHdr.Name = "Lbl00KlassyEnableHdr"
        Me.Lbl00KlassyEnableHdr.Size = New System.Drawing.Size(258, 46)
        Me.Lbl00KlassyEnableHdr.TabIndex = 1
        Me.Lbl00KlassyEnableHdr.Text = "ВНИМАНИЕ!"
        '
        'Lbl00KlassyEnableTxt
        '
        Me.Lbl00KlassyEnableTxt.BackColor = System.Drawing.Color.Transparent
        Me.Lbl00KlassyEnableTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lbl00KlassyEnableTxt.Location = New System.Drawing.Point(125, 75)
        Me.Lbl00KlassyEnableTxt.Name = "Lbl00KlassyEnableTxt"
        Me.Lbl00KlassyEnableTxt.Size = New System.Drawing.Size(708, 75)
        Me.Lbl00KlassyEnableTxt.TabIndex = 0
        Me.Lbl00KlassyEnableTxt.Text = "НЕ ИЗМЕНЯЙТЕ настройки данной вкладки," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "если в Вашем ОУ нет подготовительных " & _
    "классов!"
        '
        'LblUchnKlv0s05
        '
        Me.LblUchnKlv0s05.AutoSize = True
        Me.LblUchnKlv0s05.Enabled = False
        Me.LblUchnKlv0s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv0s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv0s05.Name = "LblUchnKlv0s05"
        Me.LblUchnKlv0s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv0s05.TabIndex = 200
        Me.LblUchnKlv0s05.Text = "Учащихся"
        '
        'CmBxUchnKlv0s05
        '
        Me.CmBxUchnKlv0s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv0s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv0s05.Enabled = False
        Me.CmBxUchnKlv0s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv0s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv0s05.FormattingEnabled = True
        Me.CmBxUchnKlv0s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv0s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv0s05.Name = "CmBxUchnKlv0s05"
        Me.CmBxUchnKlv0s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv0s05.TabIndex = 20
        '
        'LblUchnKlv0s04
        '
        Me.LblUchnKlv0s04.AutoSize = True
        Me.LblUchnKlv0s04.Enabled = False
        Me.LblUchnKlv0s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv0s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv0s04.Name = "LblUchnKlv0s04"
        Me.LblUchnKlv0s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv0s04.TabIndex = 200
        Me.LblUchnKlv0s04.Text = "Учащихся"
        '
        'CmBxUchnKlv0s04
        '
        Me.CmBxUchnKlv0s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv0s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv0s04.Enabled = False
        Me.CmBxUchnKlv0s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv0s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv0s04.FormattingEnabled = True
        Me.CmBxUchnKlv0s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv0s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv0s04.Name = "CmBxUchnKlv0s04"
        Me.CmBxUchnKlv0s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv0s04.TabIndex = 18
        '
        'LblUchnKlv0s03
        '
        Me.LblUchnKlv0s03.AutoSize = True
        Me.LblUchnKlv0s03.Enabled = False
        Me.LblUchnKlv0s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv0s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv0s03.Name = "LblUchnKlv0s03"
        Me.LblUchnKlv0s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv0s03.TabIndex = 200
        Me.LblUchnKlv0s03.Text = "Учащихся"
        '
        'CmBxUchnKlv0s03
        '
        Me.CmBxUchnKlv0s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv0s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv0s03.Enabled = False
        Me.CmBxUchnKlv0s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv0s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv0s03.FormattingEnabled = True
        Me.CmBxUchnKlv0s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv0s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv0s03.Name = "CmBxUchnKlv0s03"
        Me.CmBxUchnKlv0s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv0s03.TabIndex = 16
        '
        'LblUchnKlv0s02
        '
        Me.LblUchnKlv0s02.AutoSize = True
        Me.LblUchnKlv0s02.Enabled = False
        Me.LblUchnKlv0s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv0s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv0s02.Name = "LblUchnKlv0s02"
        Me.LblUchnKlv0s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv0s02.TabIndex = 200
        Me.LblUchnKlv0s02.Text = "Учащихся"
        '
        'CmBxUchnKlv0s02
        '
        Me.CmBxUchnKlv0s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv0s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv0s02.Enabled = False
        Me.CmBxUchnKlv0s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv0s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv0s02.FormattingEnabled = True
        Me.CmBxUchnKlv0s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv0s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv0s02.Name = "CmBxUchnKlv0s02"
        Me.CmBxUchnKlv0s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv0s02.TabIndex = 14
        '
        'LblUchnKlv0s01
        '
        Me.LblUchnKlv0s01.AutoSize = True
        Me.LblUchnKlv0s01.Enabled = False
        Me.LblUchnKlv0s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv0s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv0s01.Name = "LblUchnKlv0s01"
        Me.LblUchnKlv0s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv0s01.TabIndex = 200
        Me.LblUchnKlv0s01.Text = "Учащихся"
        '
        'CmBxUchnKlv0s01
        '
        Me.CmBxUchnKlv0s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv0s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv0s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv0s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv0s01.FormattingEnabled = True
        Me.CmBxUchnKlv0s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv0s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv0s01.Name = "CmBxUchnKlv0s01"
        Me.CmBxUchnKlv0s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv0s01.TabIndex = 12
        '
        'LblLiter0s05
        '
        Me.LblLiter0s05.AutoSize = True
        Me.LblLiter0s05.Enabled = False
        Me.LblLiter0s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter0s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter0s05.Name = "LblLiter0s05"
        Me.LblLiter0s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter0s05.TabIndex = 200
        Me.LblLiter0s05.Text = "Д"
        '
        'LblLiter0s04
        '
        Me.LblLiter0s04.AutoSize = True
        Me.LblLiter0s04.Enabled = False
        Me.LblLiter0s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter0s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter0s04.Name = "LblLiter0s04"
        Me.LblLiter0s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter0s04.TabIndex = 200
        Me.LblLiter0s04.Text = "Г"
        '
        'LblLiter0s03
        '
        Me.LblLiter0s03.AutoSize = True
        Me.LblLiter0s03.Enabled = False
        Me.LblLiter0s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter0s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter0s03.Name = "LblLiter0s03"
        Me.LblLiter0s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter0s03.TabIndex = 200
        Me.LblLiter0s03.Text = "В"
        '
        'LblLiter0s02
        '
        Me.LblLiter0s02.AutoSize = True
        Me.LblLiter0s02.Enabled = False
        Me.LblLiter0s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter0s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter0s02.Name = "LblLiter0s02"
        Me.LblLiter0s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter0s02.TabIndex = 200
        Me.LblLiter0s02.Text = "Б"
        '
        'LblLiter0s01
        '
        Me.LblLiter0s01.AutoSize = True
        Me.LblLiter0s01.Enabled = False
        Me.LblLiter0s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter0s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter0s01.Name = "LblLiter0s01"
        Me.LblLiter0s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter0s01.TabIndex = 200
        Me.LblLiter0s01.Text = "А"
        '
        'CmBxPrepod0s05
        '
        Me.CmBxPrepod0s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod0s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod0s05.Enabled = False
        Me.CmBxPrepod0s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod0s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod0s05.FormattingEnabled = True
        Me.CmBxPrepod0s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod0s05.MaxLength = 100
    End Sub

End Class
