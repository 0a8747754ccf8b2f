Partial Class FormAbnmntUchn
    Inherits System.Windows.Forms.Form

    'примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAbnmntUchn))
        Me.BttPersonalCard = New System.Windows.Forms.Button()
        Me.LblSkladInfo = New System.Windows.Forms.Label()
        Me.LblSkladHeader = New System.Windows.Forms.Label()
        Me.DtTimPickUchebReturn = New System.Windows.Forms.DateTimePicker()
        Me.LblReturnDateHeader = New System.Windows.Forms.Label()
        Me.LblkolvoHeader = New System.Windows.Forms.Label()
        Me.BttBackSpace = New System.Windows.Forms.Button()
        Me.NumUpDownUchebGrant = New System.Windows.Forms.NumericUpDown()
        Me.BttUchebGrant = New System.Windows.Forms.Button()
        Me.PicBoxUchebGrant = New System.Windows.Forms.PictureBox()
        Me.DGVUchebGrant = New System.Windows.Forms.DataGridView()
        Me.BttDelUchenik = New System.Windows.Forms.Button()
        Me.PanAddNewUchenik = New System.Windows.Forms.Panel()
        Me.LblNewNoteHeader = New System.Windows.Forms.Label()
        Me.TxtBoxDopInfo = New System.Windows.Forms.TextBox()
        Me.CmbBoxLitera = New System.Windows.Forms.ComboBox()
        Me.CmbBoxKlass = New System.Windows.Forms.ComboBox()
        Me.TxtBoxFIO = New System.Windows.Forms.TextBox()
        Me.LblNewKlassHeader = New System.Windows.Forms.Label()
        Me.LblNewFioHeader = New System.Windows.Forms.Label()
        Me.LblNewUchenikHeader = New System.Windows.Forms.Label()
        Me.BttAddUchenikNO = New System.Windows.Forms.Button()
        Me.BttAddUchenikYES = New System.Windows.Forms.Button()
        Me.BttAddNewUchenik = New System.Windows.Forms.Button()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.BttUchenikSelect = New System.Windows.Forms.Button()
        Me.DGVUchenikSelect = New System.Windows.Forms.DataGridView()
        Me.PanPersonalCard = New System.Windows.Forms.Panel()
        Me.PanPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        Me.PanKolvoBack = New System.Windows.Forms.Panel()
        Me.LblPanReturnHdr = New System.Windows.Forms.Label()
        Me.PanKolvo = New System.Windows.Forms.Panel()
        Me.BttKolvoAll = New System.Windows.Forms.Button()
        Me.NUpDwnKolvo = New System.Windows.Forms.NumericUpDown()
        Me.BttKolvoYes = New System.Windows.Forms.Button()
        Me.BttKolvoNo = New System.Windows.Forms.Button()
        Me.LblFIO = New System.Windows.Forms.Label()
        Me.LblFIOHeader = New System.Windows.Forms.Label()
        Me.BttUchebReturn = New System.Windows.Forms.Button()
        Me.BttPersonalCardExit = New System.Windows.Forms.Button()
        Me.DGVPersonalCard = New System.Windows.Forms.DataGridView()
        Me.PanBookGranted = New System.Windows.Forms.Panel()
        Me.BttEndGod = New System.Windows.Forms.Button()
        Me.PanUchenikSelect = New System.Windows.Forms.Panel()
        Me.BttGoNextKlass = New System.Windows.Forms.Button()
        Me.BttListExport = New System.Windows.Forms.Button()
        Me.BttEditUchenik = New System.Windows.Forms.Button()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.PanClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanHelp = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblHlp11 = New System.Windows.Forms.Label()
        Me.LblHlp10 = New System.Windows.Forms.Label()
        Me.BttHlp04 = New System.Windows.Forms.Button()
        Me.BttHlp01 = New System.Windows.Forms.Button()
        Me.BttHlp03 = New System.Windows.Forms.Button()
        Me.BttHlp02 = New System.Windows.Forms.Button()
        Me.LblHlp09 = New System.Windows.Forms.Label()
        Me.LblHlp08 = New System.Windows.Forms.Label()
        Me.LblHlp07 = New System.Windows.Forms.Label()
        Me.LblHlp02 = New System.Windows.Forms.Label()
        Me.LblHlp05 = New System.Windows.Forms.Label()
        Me.LblHlp06 = New System.Windows.Forms.Label()
        Me.LblHlp04 = New System.Windows.Forms.Label()
        Me.LblHlp03 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LblHlpMemoryTag = New System.Windows.Forms.Label()
        Me.LblHlp01 = New System.Windows.Forms.Label()
        Me.PanBttHlp = New System.Windows.Forms.Panel()
        Me.BttHelp = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.PanBakGround = New System.Windows.Forms.Panel()
        CType(Me.NumUpDownUchebGrant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxUchebGrant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVUchebGrant, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanAddNewUchenik.SuspendLayout()
        CType(Me.DGVUchenikSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanPersonalCard.SuspendLayout()
        Me.PanPrint.SuspendLayout()
        Me.PanKolvoBack.SuspendLayout()
        Me.PanKolvo.SuspendLayout()
        CType(Me.NUpDwnKolvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVPersonalCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBookGranted.SuspendLayout()
        Me.PanUchenikSelect.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.PanClose.SuspendLayout()
        Me.PanHelp.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttHlp.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BttPersonalCard
        '
        Me.BttPersonalCard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttPersonalCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPersonalCard.Location = New System.Drawing.Point(765, 525)
        Me.BttPersonalCard.Name = "BttPersonalCard"
        Me.BttPersonalCard.Size = New System.Drawing.Size(173, 30)
        Me.BttPersonalCard.TabIndex = 14
        Me.BttPersonalCard.Text = "КАРТОЧКА  УЧЕНИКА"
        Me.BttPersonalCard.UseVisualStyleBackColor = True
        '
        'LblSkladInfo
        '
        Me.LblSkladInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSkladInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSkladInfo.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblSkladInfo.Location = New System.Drawing.Point(882, 307)
        Me.LblSkladInfo.Name = "LblSkladInfo"
        Me.LblSkladInfo.Size = New System.Drawing.Size(59, 23)
        Me.LblSkladInfo.TabIndex = 13
        Me.LblSkladInfo.Text = "000"
        Me.LblSkladInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSkladHeader
        '
        Me.LblSkladHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSkladHeader.AutoSize = True
        Me.LblSkladHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSkladHeader.ForeColor = System.Drawing.Color.Navy
        Me.LblSkladHeader.Location = New System.Drawing.Point(762, 310)
        Me.LblSkladHeader.Name = "LblSkladHeader"
        Me.LblSkladHeader.Size = New System.Drawing.Size(122, 18)
        Me.LblSkladHeader.TabIndex = 12
        Me.LblSkladHeader.Text = "Доступно (экз.):"
        '
        'DtTimPickUchebReturn
        '
        Me.DtTimPickUchebReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DtTimPickUchebReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DtTimPickUchebReturn.Location = New System.Drawing.Point(765, 439)
        Me.DtTimPickUchebReturn.Name = "DtTimPickUchebReturn"
        Me.DtTimPickUchebReturn.Size = New System.Drawing.Size(173, 26)
        Me.DtTimPickUchebReturn.TabIndex = 10
        '
        'LblReturnDateHeader
        '
        Me.LblReturnDateHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblReturnDateHeader.AutoSize = True
        Me.LblReturnDateHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblReturnDateHeader.ForeColor = System.Drawing.Color.Navy
        Me.LblReturnDateHeader.Location = New System.Drawing.Point(762, 419)
        Me.LblReturnDateHeader.Name = "LblReturnDateHeader"
        Me.LblReturnDateHeader.Size = New System.Drawing.Size(67, 16)
        Me.LblReturnDateHeader.TabIndex = 9
        Me.LblReturnDateHeader.Text = "Возврат:"
        '
        'LblkolvoHeader
        '
        Me.LblkolvoHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblkolvoHeader.AutoSize = True
        Me.LblkolvoHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblkolvoHeader.ForeColor = System.Drawing.Color.Navy
        Me.LblkolvoHeader.Location = New System.Drawing.Point(762, 345)
        Me.LblkolvoHeader.Name = "LblkolvoHeader"
        Me.LblkolvoHeader.Size = New System.Drawing.Size(179, 16)
        Me.LblkolvoHeader.TabIndex = 8
        Me.LblkolvoHeader.Text = "Количество экземпляров:"
        '
        'BttBackSpace
        '
        Me.BttBackSpace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttBackSpace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttBackSpace.Location = New System.Drawing.Point(765, 560)
        Me.BttBackSpace.Name = "BttBackSpace"
        Me.BttBackSpace.Size = New System.Drawing.Size(173, 30)
        Me.BttBackSpace.TabIndex = 7
        Me.BttBackSpace.Text = "НАЗАД"
        Me.BttBackSpace.UseVisualStyleBackColor = True
        '
        'NumUpDownUchebGrant
        '
        Me.NumUpDownUchebGrant.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumUpDownUchebGrant.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumUpDownUchebGrant.Location = New System.Drawing.Point(765, 365)
        Me.NumUpDownUchebGrant.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumUpDownUchebGrant.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDownUchebGrant.Name = "NumUpDownUchebGrant"
        Me.NumUpDownUchebGrant.ReadOnly = True
        Me.NumUpDownUchebGrant.Size = New System.Drawing.Size(173, 26)
        Me.NumUpDownUchebGrant.TabIndex = 6
        Me.NumUpDownUchebGrant.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumUpDownUchebGrant.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'BttUchebGrant
        '
        Me.BttUchebGrant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchebGrant.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchebGrant.Location = New System.Drawing.Point(765, 490)
        Me.BttUchebGrant.Name = "BttUchebGrant"
        Me.BttUchebGrant.Size = New System.Drawing.Size(173, 30)
        Me.BttUchebGrant.TabIndex = 5
        Me.BttUchebGrant.Text = "ВЫДАТЬ  УЧЕБНИК"
        Me.BttUchebGrant.UseVisualStyleBackColor = True
        '
        'PicBoxUchebGrant
        '
        Me.PicBoxUchebGrant.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxUchebGrant.BackColor = System.Drawing.Color.White
        Me.PicBoxUchebGrant.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicBoxUchebGrant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxUchebGrant.Location = New System.Drawing.Point(765, 50)
        Me.PicBoxUchebGrant.Name = "PicBoxUchebGrant"
        Me.PicBoxUchebGrant.Size = New System.Drawing.Size(173, 250)
        Me.PicBoxUchebGrant.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxUchebGrant.TabIndex = 4
        Me.PicBoxUchebGrant.TabStop = False
        '
        'DGVUchebGrant
        '
        Me.DGVUchebGrant.AllowUserToAddRows = False
        Me.DGVUchebGrant.AllowUserToDeleteRows = False
        Me.DGVUchebGrant.AllowUserToResizeRows = False
        Me.DGVUchebGrant.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVUchebGrant.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVUchebGrant.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVUchebGrant.DefaultCellStyle = DataGridViewCellStyle17
        Me.DGVUchebGrant.Location = New System.Drawing.Point(10, 50)
        Me.DGVUchebGrant.MultiSelect = False
        Me.DGVUchebGrant.Name = "DGVUchebGrant"
        Me.DGVUchebGrant.ReadOnly = True
        Me.DGVUchebGrant.RowHeadersVisible = False
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVUchebGrant.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.DGVUchebGrant.RowTemplate.Height = 26
        Me.DGVUchebGrant.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVUchebGrant.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVUchebGrant.Size = New System.Drawing.Size(745, 540)
        Me.DGVUchebGrant.StandardTab = True
        Me.DGVUchebGrant.TabIndex = 3
        '
        'BttDelUchenik
        '
        Me.BttDelUchenik.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttDelUchenik.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDelUchenik.Location = New System.Drawing.Point(706, 443)
        Me.BttDelUchenik.Name = "BttDelUchenik"
        Me.BttDelUchenik.Size = New System.Drawing.Size(235, 25)
        Me.BttDelUchenik.TabIndex = 10
        Me.BttDelUchenik.Text = "УДАЛИТЬ   УЧЕНИКА"
        Me.BttDelUchenik.UseVisualStyleBackColor = True
        '
        'PanAddNewUchenik
        '
        Me.PanAddNewUchenik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAddNewUchenik.BackColor = System.Drawing.Color.White
        Me.PanAddNewUchenik.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanAddNewUchenik.Controls.Add(Me.LblNewNoteHeader)
        Me.PanAddNewUchenik.Controls.Add(Me.TxtBoxDopInfo)
        Me.PanAddNewUchenik.Controls.Add(Me.CmbBoxLitera)
        Me.PanAddNewUchenik.Controls.Add(Me.CmbBoxKlass)
        Me.PanAddNewUchenik.Controls.Add(Me.TxtBoxFIO)
        Me.PanAddNewUchenik.Controls.Add(Me.LblNewKlassHeader)
        Me.PanAddNewUchenik.Controls.Add(Me.LblNewFioHeader)
        Me.PanAddNewUchenik.Controls.Add(Me.LblNewUchenikHeader)
        Me.PanAddNewUchenik.Controls.Add(Me.BttAddUchenikNO)
        Me.PanAddNewUchenik.Controls.Add(Me.BttAddUchenikYES)
        Me.PanAddNewUchenik.Enabled = False
        Me.PanAddNewUchenik.Location = New System.Drawing.Point(708, 50)
        Me.PanAddNewUchenik.Name = "PanAddNewUchenik"
        Me.PanAddNewUchenik.Size = New System.Drawing.Size(232, 283)
        Me.PanAddNewUchenik.TabIndex = 5
        '
        'LblNewNoteHeader
        '
        Me.LblNewNoteHeader.AutoSize = True
        Me.LblNewNoteHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewNoteHeader.Location = New System.Drawing.Point(1, 155)
        Me.LblNewNoteHeader.Name = "LblNewNoteHeader"
        Me.LblNewNoteHeader.Size = New System.Drawing.Size(199, 18)
        Me.LblNewNoteHeader.TabIndex = 11
        Me.LblNewNoteHeader.Text = "Дополнительные сведения"
        '
        'TxtBoxDopInfo
        '
        Me.TxtBoxDopInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TxtBoxDopInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBoxDopInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxDopInfo.Location = New System.Drawing.Point(6, 175)
        Me.TxtBoxDopInfo.MaxLength = 250
        Me.TxtBoxDopInfo.Multiline = True
        Me.TxtBoxDopInfo.Name = "TxtBoxDopInfo"
        Me.TxtBoxDopInfo.Size = New System.Drawing.Size(217, 68)
        Me.TxtBoxDopInfo.TabIndex = 4
        '
        'CmbBoxLitera
        '
        Me.CmbBoxLitera.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxLitera.FormattingEnabled = True
        Me.CmbBoxLitera.Items.AddRange(New Object() {"А", "Б", "В", "Г", "Д", "Е", "Ж", "З", "И", "К"})
        Me.CmbBoxLitera.Location = New System.Drawing.Point(118, 115)
        Me.CmbBoxLitera.Name = "CmbBoxLitera"
        Me.CmbBoxLitera.Size = New System.Drawing.Size(105, 28)
        Me.CmbBoxLitera.TabIndex = 3
        Me.CmbBoxLitera.Text = "А"
        '
        'CmbBoxKlass
        '
        Me.CmbBoxKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxKlass.FormattingEnabled = True
        Me.CmbBoxKlass.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.CmbBoxKlass.Location = New System.Drawing.Point(6, 115)
        Me.CmbBoxKlass.Name = "CmbBoxKlass"
        Me.CmbBoxKlass.Size = New System.Drawing.Size(105, 28)
        Me.CmbBoxKlass.TabIndex = 2
        Me.CmbBoxKlass.Text = "1"
        '
        'TxtBoxFIO
        '
        Me.TxtBoxFIO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBoxFIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxFIO.Location = New System.Drawing.Point(6, 55)
        Me.TxtBoxFIO.MaxLength = 100
        Me.TxtBoxFIO.Name = "TxtBoxFIO"
        Me.TxtBoxFIO.Size = New System.Drawing.Size(217, 26)
        Me.TxtBoxFIO.TabIndex = 1
        '
        'LblNewKlassHeader
        '
        Me.LblNewKlassHeader.AutoSize = True
        Me.LblNewKlassHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewKlassHeader.Location = New System.Drawing.Point(1, 95)
        Me.LblNewKlassHeader.Name = "LblNewKlassHeader"
        Me.LblNewKlassHeader.Size = New System.Drawing.Size(51, 18)
        Me.LblNewKlassHeader.TabIndex = 9
        Me.LblNewKlassHeader.Text = "Класс"
        '
        'LblNewFioHeader
        '
        Me.LblNewFioHeader.AutoSize = True
        Me.LblNewFioHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewFioHeader.Location = New System.Drawing.Point(1, 35)
        Me.LblNewFioHeader.Name = "LblNewFioHeader"
        Me.LblNewFioHeader.Size = New System.Drawing.Size(186, 18)
        Me.LblNewFioHeader.TabIndex = 8
        Me.LblNewFioHeader.Text = "Фамилия, Имя, Отчество"
        '
        'LblNewUchenikHeader
        '
        Me.LblNewUchenikHeader.AutoSize = True
        Me.LblNewUchenikHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewUchenikHeader.ForeColor = System.Drawing.Color.Gray
        Me.LblNewUchenikHeader.Location = New System.Drawing.Point(2, 5)
        Me.LblNewUchenikHeader.Name = "LblNewUchenikHeader"
        Me.LblNewUchenikHeader.Size = New System.Drawing.Size(197, 24)
        Me.LblNewUchenikHeader.TabIndex = 7
        Me.LblNewUchenikHeader.Text = "Добавление ученика"
        '
        'BttAddUchenikNO
        '
        Me.BttAddUchenikNO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttAddUchenikNO.Location = New System.Drawing.Point(5, 253)
        Me.BttAddUchenikNO.Name = "BttAddUchenikNO"
        Me.BttAddUchenikNO.Size = New System.Drawing.Size(105, 23)
        Me.BttAddUchenikNO.TabIndex = 5
        Me.BttAddUchenikNO.Text = "ОТМЕНА"
        Me.BttAddUchenikNO.UseVisualStyleBackColor = True
        Me.BttAddUchenikNO.Visible = False
        '
        'BttAddUchenikYES
        '
        Me.BttAddUchenikYES.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttAddUchenikYES.Location = New System.Drawing.Point(119, 253)
        Me.BttAddUchenikYES.Name = "BttAddUchenikYES"
        Me.BttAddUchenikYES.Size = New System.Drawing.Size(105, 23)
        Me.BttAddUchenikYES.TabIndex = 6
        Me.BttAddUchenikYES.Text = "ПРИМЕНИТЬ"
        Me.BttAddUchenikYES.UseVisualStyleBackColor = True
        Me.BttAddUchenikYES.Visible = False
        '
        'BttAddNewUchenik
        '
        Me.BttAddNewUchenik.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAddNewUchenik.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttAddNewUchenik.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttAddNewUchenik.Location = New System.Drawing.Point(706, 381)
        Me.BttAddNewUchenik.Name = "BttAddNewUchenik"
        Me.BttAddNewUchenik.Size = New System.Drawing.Size(235, 25)
        Me.BttAddNewUchenik.TabIndex = 8
        Me.BttAddNewUchenik.Text = "ДОБАВИТЬ УЧЕНИКА"
        Me.BttAddNewUchenik.UseVisualStyleBackColor = True
        '
        'BttESC
        '
        Me.BttESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttESC.Location = New System.Drawing.Point(706, 566)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(235, 25)
        Me.BttESC.TabIndex = 13
        Me.BttESC.Text = "ВЫЙТИ"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'BttUchenikSelect
        '
        Me.BttUchenikSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchenikSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchenikSelect.Location = New System.Drawing.Point(706, 350)
        Me.BttUchenikSelect.Name = "BttUchenikSelect"
        Me.BttUchenikSelect.Size = New System.Drawing.Size(235, 25)
        Me.BttUchenikSelect.TabIndex = 7
        Me.BttUchenikSelect.Text = "ВЫБРАТЬ   УЧЕНИКА"
        Me.BttUchenikSelect.UseVisualStyleBackColor = True
        '
        'DGVUchenikSelect
        '
        Me.DGVUchenikSelect.AllowUserToAddRows = False
        Me.DGVUchenikSelect.AllowUserToDeleteRows = False
        Me.DGVUchenikSelect.AllowUserToResizeRows = False
        Me.DGVUchenikSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVUchenikSelect.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVUchenikSelect.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVUchenikSelect.DefaultCellStyle = DataGridViewCellStyle19
        Me.DGVUchenikSelect.Location = New System.Drawing.Point(10, 50)
        Me.DGVUchenikSelect.MultiSelect = False
        Me.DGVUchenikSelect.Name = "DGVUchenikSelect"
        Me.DGVUchenikSelect.ReadOnly = True
        Me.DGVUchenikSelect.RowHeadersVisible = False
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVUchenikSelect.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.DGVUchenikSelect.RowTemplate.Height = 26
        Me.DGVUchenikSelect.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVUchenikSelect.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVUchenikSelect.Size = New System.Drawing.Size(690, 540)
        Me.DGVUchenikSelect.StandardTab = True
        Me.DGVUchenikSelect.TabIndex = 0
        '
        'PanPersonalCard
        '
        Me.PanPersonalCard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPersonalCard.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PanPersonalCard.Controls.Add(Me.PanPrint)
        Me.PanPersonalCard.Controls.Add(Me.PanKolvoBack)
        Me.PanPersonalCard.Controls.Add(Me.LblFIO)
        Me.PanPersonalCard.Controls.Add(Me.LblFIOHeader)
        Me.PanPersonalCard.Controls.Add(Me.BttUchebReturn)
        Me.PanPersonalCard.Controls.Add(Me.BttPersonalCardExit)
        Me.PanPersonalCard.Controls.Add(Me.DGVPersonalCard)
        Me.PanPersonalCard.Enabled = False
        Me.PanPersonalCard.Location = New System.Drawing.Point(100, 120)
        Me.PanPersonalCard.Name = "PanPersonalCard"
        Me.PanPersonalCard.Size = New System.Drawing.Size(800, 430)
        Me.PanPersonalCard.TabIndex = 17
        Me.PanPersonalCard.Visible = False
        '
        'PanPrint
        '
        Me.PanPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanPrint.BackColor = System.Drawing.Color.RoyalBlue
        Me.PanPrint.Controls.Add(Me.BttPrint)
        Me.PanPrint.Location = New System.Drawing.Point(10, 380)
        Me.PanPrint.Name = "PanPrint"
        Me.PanPrint.Size = New System.Drawing.Size(40, 40)
        Me.PanPrint.TabIndex = 93
        '
        'BttPrint
        '
        Me.BttPrint.BackColor = System.Drawing.Color.Gainsboro
        Me.BttPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttPrint.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPrint.ForeColor = System.Drawing.Color.White
        Me.BttPrint.Image = My.Resources.Resource1.print24
        Me.BttPrint.Location = New System.Drawing.Point(5, 5)
        Me.BttPrint.Name = "BttPrint"
        Me.BttPrint.Size = New System.Drawing.Size(30, 30)
        Me.BttPrint.TabIndex = 3
        Me.BttPrint.UseVisualStyleBackColor = False
        '
        'PanKolvoBack
        '
        Me.PanKolvoBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanKolvoBack.BackColor = System.Drawing.Color.Gainsboro
        Me.PanKolvoBack.Controls.Add(Me.LblPanReturnHdr)
        Me.PanKolvoBack.Controls.Add(Me.PanKolvo)
        Me.PanKolvoBack.Enabled = False
        Me.PanKolvoBack.Location = New System.Drawing.Point(425, 150)
        Me.PanKolvoBack.Name = "PanKolvoBack"
        Me.PanKolvoBack.Size = New System.Drawing.Size(360, 230)
        Me.PanKolvoBack.TabIndex = 5
        Me.PanKolvoBack.Visible = False
        '
        'LblPanReturnHdr
        '
        Me.LblPanReturnHdr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPanReturnHdr.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblPanReturnHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPanReturnHdr.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblPanReturnHdr.Location = New System.Drawing.Point(5, 28)
        Me.LblPanReturnHdr.Name = "LblPanReturnHdr"
        Me.LblPanReturnHdr.Size = New System.Drawing.Size(332, 21)
        Me.LblPanReturnHdr.TabIndex = 95
        Me.LblPanReturnHdr.Text = "Укажите количество экземпляров:"
        Me.LblPanReturnHdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanKolvo
        '
        Me.PanKolvo.BackColor = System.Drawing.Color.White
        Me.PanKolvo.Controls.Add(Me.BttKolvoAll)
        Me.PanKolvo.Controls.Add(Me.NUpDwnKolvo)
        Me.PanKolvo.Controls.Add(Me.BttKolvoYes)
        Me.PanKolvo.Controls.Add(Me.BttKolvoNo)
        Me.PanKolvo.Location = New System.Drawing.Point(20, 20)
        Me.PanKolvo.Name = "PanKolvo"
        Me.PanKolvo.Size = New System.Drawing.Size(320, 190)
        Me.PanKolvo.TabIndex = 0
        '
        'BttKolvoAll
        '
        Me.BttKolvoAll.Location = New System.Drawing.Point(234, 79)
        Me.BttKolvoAll.Name = "BttKolvoAll"
        Me.BttKolvoAll.Size = New System.Drawing.Size(66, 40)
        Me.BttKolvoAll.TabIndex = 5
        Me.BttKolvoAll.Text = "ВСЕ"
        Me.BttKolvoAll.UseVisualStyleBackColor = True
        '
        'NUpDwnKolvo
        '
        Me.NUpDwnKolvo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUpDwnKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NUpDwnKolvo.Location = New System.Drawing.Point(20, 80)
        Me.NUpDwnKolvo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDwnKolvo.Name = "NUpDwnKolvo"
        Me.NUpDwnKolvo.ReadOnly = True
        Me.NUpDwnKolvo.Size = New System.Drawing.Size(205, 38)
        Me.NUpDwnKolvo.TabIndex = 4
        Me.NUpDwnKolvo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDwnKolvo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'BttKolvoYes
        '
        Me.BttKolvoYes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttKolvoYes.Location = New System.Drawing.Point(20, 150)
        Me.BttKolvoYes.Name = "BttKolvoYes"
        Me.BttKolvoYes.Size = New System.Drawing.Size(135, 26)
        Me.BttKolvoYes.TabIndex = 2
        Me.BttKolvoYes.Text = "ВЕРНУТЬ"
        Me.BttKolvoYes.UseVisualStyleBackColor = True
        '
        'BttKolvoNo
        '
        Me.BttKolvoNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttKolvoNo.Location = New System.Drawing.Point(165, 150)
        Me.BttKolvoNo.Name = "BttKolvoNo"
        Me.BttKolvoNo.Size = New System.Drawing.Size(135, 26)
        Me.BttKolvoNo.TabIndex = 3
        Me.BttKolvoNo.Text = "ОТМЕНА"
        Me.BttKolvoNo.UseVisualStyleBackColor = True
        '
        'LblFIO
        '
        Me.LblFIO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFIO.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblFIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFIO.ForeColor = System.Drawing.Color.Blue
        Me.LblFIO.Location = New System.Drawing.Point(306, 11)
        Me.LblFIO.Name = "LblFIO"
        Me.LblFIO.Size = New System.Drawing.Size(490, 25)
        Me.LblFIO.TabIndex = 3
        Me.LblFIO.Text = "ФИО"
        Me.LblFIO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFIOHeader
        '
        Me.LblFIOHeader.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblFIOHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFIOHeader.ForeColor = System.Drawing.Color.Blue
        Me.LblFIOHeader.Location = New System.Drawing.Point(4, 11)
        Me.LblFIOHeader.Name = "LblFIOHeader"
        Me.LblFIOHeader.Size = New System.Drawing.Size(314, 25)
        Me.LblFIOHeader.TabIndex = 2
        Me.LblFIOHeader.Text = "Персональная карточка ученика:"
        Me.LblFIOHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BttUchebReturn
        '
        Me.BttUchebReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchebReturn.Location = New System.Drawing.Point(400, 397)
        Me.BttUchebReturn.Name = "BttUchebReturn"
        Me.BttUchebReturn.Size = New System.Drawing.Size(196, 26)
        Me.BttUchebReturn.TabIndex = 1
        Me.BttUchebReturn.Text = "ВОЗВРАТ"
        Me.BttUchebReturn.UseVisualStyleBackColor = True
        '
        'BttPersonalCardExit
        '
        Me.BttPersonalCardExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttPersonalCardExit.Location = New System.Drawing.Point(600, 397)
        Me.BttPersonalCardExit.Name = "BttPersonalCardExit"
        Me.BttPersonalCardExit.Size = New System.Drawing.Size(196, 26)
        Me.BttPersonalCardExit.TabIndex = 1
        Me.BttPersonalCardExit.Text = "ВЫЙТИ"
        Me.BttPersonalCardExit.UseVisualStyleBackColor = True
        '
        'DGVPersonalCard
        '
        Me.DGVPersonalCard.AllowUserToAddRows = False
        Me.DGVPersonalCard.AllowUserToDeleteRows = False
        Me.DGVPersonalCard.AllowUserToResizeRows = False
        Me.DGVPersonalCard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVPersonalCard.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVPersonalCard.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPersonalCard.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.DGVPersonalCard.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPersonalCard.DefaultCellStyle = DataGridViewCellStyle22
        Me.DGVPersonalCard.Location = New System.Drawing.Point(5, 45)
        Me.DGVPersonalCard.MultiSelect = False
        Me.DGVPersonalCard.Name = "DGVPersonalCard"
        Me.DGVPersonalCard.ReadOnly = True
        Me.DGVPersonalCard.RowHeadersVisible = False
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVPersonalCard.RowsDefaultCellStyle = DataGridViewCellStyle23
        Me.DGVPersonalCard.RowTemplate.Height = 26
        Me.DGVPersonalCard.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVPersonalCard.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVPersonalCard.Size = New System.Drawing.Size(790, 345)
        Me.DGVPersonalCard.TabIndex = 0
        '
        'PanBookGranted
        '
        Me.PanBookGranted.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBookGranted.BackColor = System.Drawing.Color.White
        Me.PanBookGranted.Controls.Add(Me.BttEndGod)
        Me.PanBookGranted.Controls.Add(Me.BttPersonalCard)
        Me.PanBookGranted.Controls.Add(Me.DGVUchebGrant)
        Me.PanBookGranted.Controls.Add(Me.PicBoxUchebGrant)
        Me.PanBookGranted.Controls.Add(Me.LblSkladHeader)
        Me.PanBookGranted.Controls.Add(Me.BttUchebGrant)
        Me.PanBookGranted.Controls.Add(Me.DtTimPickUchebReturn)
        Me.PanBookGranted.Controls.Add(Me.LblReturnDateHeader)
        Me.PanBookGranted.Controls.Add(Me.BttBackSpace)
        Me.PanBookGranted.Controls.Add(Me.NumUpDownUchebGrant)
        Me.PanBookGranted.Controls.Add(Me.LblkolvoHeader)
        Me.PanBookGranted.Controls.Add(Me.LblSkladInfo)
        Me.PanBookGranted.Enabled = False
        Me.PanBookGranted.Location = New System.Drawing.Point(25, 25)
        Me.PanBookGranted.Name = "PanBookGranted"
        Me.PanBookGranted.Size = New System.Drawing.Size(950, 600)
        Me.PanBookGranted.TabIndex = 18
        Me.PanBookGranted.Visible = False
        '
        'BttEndGod
        '
        Me.BttEndGod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttEndGod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttEndGod.Location = New System.Drawing.Point(852, 415)
        Me.BttEndGod.Name = "BttEndGod"
        Me.BttEndGod.Size = New System.Drawing.Size(86, 21)
        Me.BttEndGod.TabIndex = 18
        Me.BttEndGod.Text = "31 мая"
        Me.BttEndGod.UseVisualStyleBackColor = True
        '
        'PanUchenikSelect
        '
        Me.PanUchenikSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanUchenikSelect.BackColor = System.Drawing.Color.White
        Me.PanUchenikSelect.Controls.Add(Me.BttGoNextKlass)
        Me.PanUchenikSelect.Controls.Add(Me.BttListExport)
        Me.PanUchenikSelect.Controls.Add(Me.BttDelUchenik)
        Me.PanUchenikSelect.Controls.Add(Me.DGVUchenikSelect)
        Me.PanUchenikSelect.Controls.Add(Me.PanAddNewUchenik)
        Me.PanUchenikSelect.Controls.Add(Me.BttUchenikSelect)
        Me.PanUchenikSelect.Controls.Add(Me.BttAddNewUchenik)
        Me.PanUchenikSelect.Controls.Add(Me.BttESC)
        Me.PanUchenikSelect.Controls.Add(Me.BttEditUchenik)
        Me.PanUchenikSelect.Location = New System.Drawing.Point(25, 25)
        Me.PanUchenikSelect.Name = "PanUchenikSelect"
        Me.PanUchenikSelect.Size = New System.Drawing.Size(950, 600)
        Me.PanUchenikSelect.TabIndex = 200
        '
        'BttGoNextKlass
        '
        Me.BttGoNextKlass.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttGoNextKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttGoNextKlass.Location = New System.Drawing.Point(706, 490)
        Me.BttGoNextKlass.Name = "BttGoNextKlass"
        Me.BttGoNextKlass.Size = New System.Drawing.Size(235, 25)
        Me.BttGoNextKlass.TabIndex = 11
        Me.BttGoNextKlass.Text = "ПЕРЕХОД  В  СЛЕДУЮЩИЙ  КЛАСС"
        Me.BttGoNextKlass.UseVisualStyleBackColor = True
        '
        'BttListExport
        '
        Me.BttListExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttListExport.Enabled = False
        Me.BttListExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttListExport.Location = New System.Drawing.Point(706, 535)
        Me.BttListExport.Name = "BttListExport"
        Me.BttListExport.Size = New System.Drawing.Size(235, 25)
        Me.BttListExport.TabIndex = 12
        Me.BttListExport.Text = "ИМПОРТ  из  ФАЙЛА"
        Me.BttListExport.UseVisualStyleBackColor = True
        '
        'BttEditUchenik
        '
        Me.BttEditUchenik.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttEditUchenik.Location = New System.Drawing.Point(706, 412)
        Me.BttEditUchenik.Name = "BttEditUchenik"
        Me.BttEditUchenik.Size = New System.Drawing.Size(235, 25)
        Me.BttEditUchenik.TabIndex = 9
        Me.BttEditUchenik.Text = "ИСПРАВИТЬ   ДАННЫЕ"
        Me.BttEditUchenik.UseVisualStyleBackColor = True
        '
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(900, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 97
        '
        'BttWinState
        '
        Me.BttWinState.BackColor = System.Drawing.Color.Gainsboro
        Me.BttWinState.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttWinState.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttWinState.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttWinState.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttWinState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttWinState.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttWinState.ForeColor = System.Drawing.Color.White
        Me.BttWinState.Location = New System.Drawing.Point(5, 5)
        Me.BttWinState.Name = "BttWinState"
        Me.BttWinState.Size = New System.Drawing.Size(40, 40)
        Me.BttWinState.TabIndex = 1
        Me.BttWinState.Text = "//"
        Me.BttWinState.UseVisualStyleBackColor = False
        '
        'PanClose
        '
        Me.PanClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanClose.BackColor = System.Drawing.Color.Snow
        Me.PanClose.Controls.Add(Me.BttClose)
        Me.PanClose.Location = New System.Drawing.Point(933, 5)
        Me.PanClose.Name = "PanClose"
        Me.PanClose.Size = New System.Drawing.Size(60, 60)
        Me.PanClose.TabIndex = 95
        '
        'BttClose
        '
        Me.BttClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClose.ForeColor = System.Drawing.Color.White
        Me.BttClose.Location = New System.Drawing.Point(5, 5)
        Me.BttClose.Name = "BttClose"
        Me.BttClose.Size = New System.Drawing.Size(50, 50)
        Me.BttClose.TabIndex = 15
        Me.BttClose.Text = "X"
        Me.BttClose.UseVisualStyleBackColor = False
        '
        'LblNameForm
        '
        Me.LblNameForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameForm.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(927, 21)
        Me.LblNameForm.TabIndex = 96
        Me.LblNameForm.Text = "Абонемент: ученики"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanHelp
        '
        Me.PanHelp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanHelp.BackColor = System.Drawing.Color.White
        Me.PanHelp.Controls.Add(Me.Label1)
        Me.PanHelp.Controls.Add(Me.LblHlp11)
        Me.PanHelp.Controls.Add(Me.LblHlp10)
        Me.PanHelp.Controls.Add(Me.BttHlp04)
        Me.PanHelp.Controls.Add(Me.BttHlp01)
        Me.PanHelp.Controls.Add(Me.BttHlp03)
        Me.PanHelp.Controls.Add(Me.BttHlp02)
        Me.PanHelp.Controls.Add(Me.LblHlp09)
        Me.PanHelp.Controls.Add(Me.LblHlp08)
        Me.PanHelp.Controls.Add(Me.LblHlp07)
        Me.PanHelp.Controls.Add(Me.LblHlp02)
        Me.PanHelp.Controls.Add(Me.LblHlp05)
        Me.PanHelp.Controls.Add(Me.LblHlp06)
        Me.PanHelp.Controls.Add(Me.LblHlp04)
        Me.PanHelp.Controls.Add(Me.LblHlp03)
        Me.PanHelp.Controls.Add(Me.PictureBox2)
        Me.PanHelp.Controls.Add(Me.LblHlpMemoryTag)
        Me.PanHelp.Controls.Add(Me.LblHlp01)
        Me.PanHelp.Enabled = False
        Me.PanHelp.Location = New System.Drawing.Point(25, 25)
        Me.PanHelp.Name = "PanHelp"
        Me.PanHelp.Size = New System.Drawing.Size(950, 600)
        Me.PanHelp.TabIndex = 0
        Me.PanHelp.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(485, 450)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(450, 70)
        Me.Label1.TabIndex = 245
        Me.Label1.Text = "Не забывайте использовать резервное копирование базы данных перед всеми серьезными " & _
    "изменениями."
        '
        'LblHlp11
        '
        Me.LblHlp11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp11.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp11.Location = New System.Drawing.Point(485, 350)
        Me.LblHlp11.Name = "LblHlp11"
        Me.LblHlp11.Size = New System.Drawing.Size(450, 40)
        Me.LblHlp11.TabIndex = 244
        Me.LblHlp11.Text = "Используйте кнопку «ПЕРЕХОД  В  СЛЕДУЮЩИЙ  КЛАСС» для перемещения учеников на след" & _
    "ующую параллель."
        '
        'LblHlp10
        '
        Me.LblHlp10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp10.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp10.Location = New System.Drawing.Point(485, 225)
        Me.LblHlp10.Name = "LblHlp10"
        Me.LblHlp10.Size = New System.Drawing.Size(453, 121)
        Me.LblHlp10.TabIndex = 243
        Me.LblHlp10.Text = resources.GetString("LblHlp10.Text")
        '
        'BttHlp04
        '
        Me.BttHlp04.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttHlp04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttHlp04.Location = New System.Drawing.Point(720, 175)
        Me.BttHlp04.Name = "BttHlp04"
        Me.BttHlp04.Size = New System.Drawing.Size(215, 25)
        Me.BttHlp04.TabIndex = 242
        Me.BttHlp04.Text = "УДАЛИТЬ   УЧЕНИКА"
        Me.BttHlp04.UseVisualStyleBackColor = True
        '
        'BttHlp01
        '
        Me.BttHlp01.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttHlp01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttHlp01.Location = New System.Drawing.Point(495, 140)
        Me.BttHlp01.Name = "BttHlp01"
        Me.BttHlp01.Size = New System.Drawing.Size(215, 25)
        Me.BttHlp01.TabIndex = 239
        Me.BttHlp01.Text = "ВЫБРАТЬ   УЧЕНИКА"
        Me.BttHlp01.UseVisualStyleBackColor = True
        '
        'BttHlp03
        '
        Me.BttHlp03.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttHlp03.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttHlp03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttHlp03.Location = New System.Drawing.Point(495, 175)
        Me.BttHlp03.Name = "BttHlp03"
        Me.BttHlp03.Size = New System.Drawing.Size(215, 25)
        Me.BttHlp03.TabIndex = 240
        Me.BttHlp03.Text = "ДОБАВИТЬ УЧЕНИКА"
        Me.BttHlp03.UseVisualStyleBackColor = True
        '
        'BttHlp02
        '
        Me.BttHlp02.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttHlp02.Location = New System.Drawing.Point(720, 140)
        Me.BttHlp02.Name = "BttHlp02"
        Me.BttHlp02.Size = New System.Drawing.Size(215, 25)
        Me.BttHlp02.TabIndex = 241
        Me.BttHlp02.Text = "ИСПРАВИТЬ   ДАННЫЕ"
        Me.BttHlp02.UseVisualStyleBackColor = True
        '
        'LblHlp09
        '
        Me.LblHlp09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp09.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp09.Location = New System.Drawing.Point(485, 90)
        Me.LblHlp09.Name = "LblHlp09"
        Me.LblHlp09.Size = New System.Drawing.Size(450, 40)
        Me.LblHlp09.TabIndex = 237
        Me.LblHlp09.Text = "Используйте следующие кнопки для редактирования списка обучающихся в ручном режим" & _
    "е:"
        '
        'LblHlp08
        '
        Me.LblHlp08.AutoSize = True
        Me.LblHlp08.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp08.Location = New System.Drawing.Point(480, 50)
        Me.LblHlp08.Name = "LblHlp08"
        Me.LblHlp08.Size = New System.Drawing.Size(376, 25)
        Me.LblHlp08.TabIndex = 238
        Me.LblHlp08.Text = "Ручная работа со списком учеников"
        '
        'LblHlp07
        '
        Me.LblHlp07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp07.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp07.Location = New System.Drawing.Point(15, 465)
        Me.LblHlp07.Name = "LblHlp07"
        Me.LblHlp07.Size = New System.Drawing.Size(430, 100)
        Me.LblHlp07.TabIndex = 236
        Me.LblHlp07.Text = "ОБРАТИТЕ ВНИМАНИЕ:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Автоматический импорт данных не пропустит полных тезок в од" & _
    "инаковых классах." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Добавьте обучающихся с одинаковыми именами в одном классе, в ручном режим" & _
    "е, после завершения импорта."
        '
        'LblHlp02
        '
        Me.LblHlp02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp02.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp02.Location = New System.Drawing.Point(15, 90)
        Me.LblHlp02.Name = "LblHlp02"
        Me.LblHlp02.Size = New System.Drawing.Size(430, 40)
        Me.LblHlp02.TabIndex = 235
        Me.LblHlp02.Text = "Импорт сведений об учениках возможен только при отсутствии ранее введенной информа" & _
    "ции."
        '
        'LblHlp05
        '
        Me.LblHlp05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp05.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp05.Location = New System.Drawing.Point(15, 368)
        Me.LblHlp05.Name = "LblHlp05"
        Me.LblHlp05.Size = New System.Drawing.Size(425, 20)
        Me.LblHlp05.TabIndex = 234
        Me.LblHlp05.Text = "Не используйте пробелы в колонке классов"
        '
        'LblHlp06
        '
        Me.LblHlp06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp06.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp06.Location = New System.Drawing.Point(15, 397)
        Me.LblHlp06.Name = "LblHlp06"
        Me.LblHlp06.Size = New System.Drawing.Size(430, 63)
        Me.LblHlp06.TabIndex = 233
        Me.LblHlp06.Text = "Сохраните результирующий файл на рабочий стол и нажмите кнопку «Импортировать из " & _
    "файла» в данной форме"
        '
        'LblHlp04
        '
        Me.LblHlp04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp04.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp04.Location = New System.Drawing.Point(15, 320)
        Me.LblHlp04.Name = "LblHlp04"
        Me.LblHlp04.Size = New System.Drawing.Size(430, 45)
        Me.LblHlp04.TabIndex = 232
        Me.LblHlp04.Text = "Таблица должна содержать две колонки с заголовками:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "«ФИО учеников» и «классы». Заголовки обязательны!"
        '
        'LblHlp03
        '
        Me.LblHlp03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp03.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp03.Location = New System.Drawing.Point(15, 140)
        Me.LblHlp03.Name = "LblHlp03"
        Me.LblHlp03.Size = New System.Drawing.Size(430, 40)
        Me.LblHlp03.TabIndex = 200
        Me.LblHlp03.Text = "Запросите у завуча (/секретаря) список обучающихся. Из этих данных в Excel 2007 - " & _
    "2020 сформируйте таблицу вида:"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resource1.uchenik_list
        Me.PictureBox2.Location = New System.Drawing.Point(20, 195)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(425, 110)
        Me.PictureBox2.TabIndex = 230
        Me.PictureBox2.TabStop = False
        '
        'LblHlpMemoryTag
        '
        Me.LblHlpMemoryTag.AutoSize = True
        Me.LblHlpMemoryTag.Enabled = False
        Me.LblHlpMemoryTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpMemoryTag.ForeColor = System.Drawing.Color.Maroon
        Me.LblHlpMemoryTag.Location = New System.Drawing.Point(10, 565)
        Me.LblHlpMemoryTag.Name = "LblHlpMemoryTag"
        Me.LblHlpMemoryTag.Size = New System.Drawing.Size(830, 25)
        Me.LblHlpMemoryTag.TabIndex = 200
        Me.LblHlpMemoryTag.Text = "Панель справочной информации. Должна оставаться выше всех панелей формы"
        Me.LblHlpMemoryTag.Visible = False
        '
        'LblHlp01
        '
        Me.LblHlp01.AutoSize = True
        Me.LblHlp01.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp01.Location = New System.Drawing.Point(10, 50)
        Me.LblHlp01.Name = "LblHlp01"
        Me.LblHlp01.Size = New System.Drawing.Size(456, 25)
        Me.LblHlp01.TabIndex = 229
        Me.LblHlp01.Text = "Импортирование списка учеников из файла"
        '
        'PanBttHlp
        '
        Me.PanBttHlp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttHlp.BackColor = System.Drawing.Color.Snow
        Me.PanBttHlp.Controls.Add(Me.BttHelp)
        Me.PanBttHlp.Location = New System.Drawing.Point(900, 20)
        Me.PanBttHlp.Name = "PanBttHlp"
        Me.PanBttHlp.Size = New System.Drawing.Size(50, 50)
        Me.PanBttHlp.TabIndex = 108
        '
        'BttHelp
        '
        Me.BttHelp.BackColor = System.Drawing.Color.Gainsboro
        Me.BttHelp.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttHelp.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttHelp.Font = New System.Drawing.Font("Century", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttHelp.ForeColor = System.Drawing.Color.White
        Me.BttHelp.Location = New System.Drawing.Point(5, 5)
        Me.BttHelp.Name = "BttHelp"
        Me.BttHelp.Size = New System.Drawing.Size(40, 40)
        Me.BttHelp.TabIndex = 14
        Me.BttHelp.Text = "?"
        Me.BttHelp.UseVisualStyleBackColor = False
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
        Me.OpenFileDialog.Title = "ОТКРЫТЬ ФАЙЛ В ФОРМАТЕ EXCEL"
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToResizeColumns = False
        Me.DGV.AllowUserToResizeRows = False
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.ColumnHeadersVisible = False
        Me.DGV.Enabled = False
        Me.DGV.Location = New System.Drawing.Point(200, 200)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGV.Size = New System.Drawing.Size(450, 300)
        Me.DGV.TabIndex = 200
        Me.DGV.TabStop = False
        Me.DGV.Visible = False
        '
        'PanBakGround
        '
        Me.PanBakGround.BackColor = System.Drawing.Color.White
        Me.PanBakGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBakGround.Name = "PanBakGround"
        Me.PanBakGround.Size = New System.Drawing.Size(950, 600)
        Me.PanBakGround.TabIndex = 200
        '
        'FormAbnmntUchn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(998, 648)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanClose)
        Me.Controls.Add(Me.PanBttHlp)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanHelp)
        Me.Controls.Add(Me.PanPersonalCard)
        Me.Controls.Add(Me.PanUchenikSelect)
        Me.Controls.Add(Me.PanBookGranted)
        Me.Controls.Add(Me.PanBakGround)
        Me.Controls.Add(Me.DGV)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 650)
        Me.Name = "FormAbnmntUchn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.NumUpDownUchebGrant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxUchebGrant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVUchebGrant, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanAddNewUchenik.ResumeLayout(False)
        Me.PanAddNewUchenik.PerformLayout()
        CType(Me.DGVUchenikSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanPersonalCard.ResumeLayout(False)
        Me.PanPrint.ResumeLayout(False)
        Me.PanKolvoBack.ResumeLayout(False)
        Me.PanKolvo.ResumeLayout(False)
        CType(Me.NUpDwnKolvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVPersonalCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBookGranted.ResumeLayout(False)
        Me.PanBookGranted.PerformLayout()
        Me.PanUchenikSelect.ResumeLayout(False)
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanClose.ResumeLayout(False)
        Me.PanHelp.ResumeLayout(False)
        Me.PanHelp.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttHlp.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
