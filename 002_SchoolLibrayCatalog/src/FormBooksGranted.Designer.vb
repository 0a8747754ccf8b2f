Partial Class FormBooksGranted
    Inherits System.Windows.Forms.Form

    'ВНИМАНИЕ: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBooksGranted))
        Me.LabelSKLAD = New System.Windows.Forms.Label()
        Me.LabelIzdan = New System.Windows.Forms.Label()
        Me.LabelIzdatel = New System.Windows.Forms.Label()
        Me.LabelSKLADHeader = New System.Windows.Forms.Label()
        Me.LabelIzdanHeader = New System.Windows.Forms.Label()
        Me.LabelIzdatelHeader = New System.Windows.Forms.Label()
        Me.PicBoxCOVERmin = New System.Windows.Forms.PictureBox()
        Me.BttObmennikON = New System.Windows.Forms.Button()
        Me.LabelKlassUchKolvoHeader = New System.Windows.Forms.Label()
        Me.LabelKlassUchKolvo = New System.Windows.Forms.Label()
        Me.DGVGrantedBooks = New System.Windows.Forms.DataGridView()
        Me.LabelKlassHeader = New System.Windows.Forms.Label()
        Me.BttBack = New System.Windows.Forms.Button()
        Me.BttNOgrant = New System.Windows.Forms.Button()
        Me.BttGRANTED = New System.Windows.Forms.Button()
        Me.LabelPrepod = New System.Windows.Forms.Label()
        Me.LabelKlass = New System.Windows.Forms.Label()
        Me.FormBooksGrantedLabelPrepodHeader = New System.Windows.Forms.Label()
        Me.NumUpDwKolvo = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BttKolvo30 = New System.Windows.Forms.Button()
        Me.BttKolvo25 = New System.Windows.Forms.Button()
        Me.BttKolvo20 = New System.Windows.Forms.Button()
        Me.BttKolvo15 = New System.Windows.Forms.Button()
        Me.BttKolvo10 = New System.Windows.Forms.Button()
        Me.BttKolvo05 = New System.Windows.Forms.Button()
        Me.DGVKlassSelect = New System.Windows.Forms.DataGridView()
        Me.PicBoxPrepodPhoto = New System.Windows.Forms.PictureBox()
        Me.BttESC1 = New System.Windows.Forms.Button()
        Me.BttYES1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BttObmennikOFF = New System.Windows.Forms.Button()
        Me.LblKlassUchKolvoHeaderObmen = New System.Windows.Forms.Label()
        Me.LblSKLADObmen = New System.Windows.Forms.Label()
        Me.LblKlassUchKolvoObmen = New System.Windows.Forms.Label()
        Me.DGVGrantedObmen = New System.Windows.Forms.DataGridView()
        Me.LblKlassHeaderObmen = New System.Windows.Forms.Label()
        Me.BttBackObmen = New System.Windows.Forms.Button()
        Me.BttNOgrantObmen = New System.Windows.Forms.Button()
        Me.BttGRANTEDObmen = New System.Windows.Forms.Button()
        Me.LblPrepodObmen = New System.Windows.Forms.Label()
        Me.LblKlassObmen = New System.Windows.Forms.Label()
        Me.LblPrepodHeaderObmen = New System.Windows.Forms.Label()
        Me.NumUpDwKolvoObmen = New System.Windows.Forms.NumericUpDown()
        Me.LblIzdanObmen = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BttKolvoObmen30 = New System.Windows.Forms.Button()
        Me.BttKolvoObmen25 = New System.Windows.Forms.Button()
        Me.BttKolvoObmen20 = New System.Windows.Forms.Button()
        Me.BttKolvoObmen15 = New System.Windows.Forms.Button()
        Me.BttKolvoObmen10 = New System.Windows.Forms.Button()
        Me.BttKolvoObmen05 = New System.Windows.Forms.Button()
        Me.LbllIzdatelObmen = New System.Windows.Forms.Label()
        Me.PicBoxCOVERminObmen = New System.Windows.Forms.PictureBox()
        Me.LblSKLADHeaderObmen = New System.Windows.Forms.Label()
        Me.LblIzdatelHeaderObmen = New System.Windows.Forms.Label()
        Me.LblIzdanHeaderObmen = New System.Windows.Forms.Label()
        Me.GrBoxGRANTs = New System.Windows.Forms.Panel()
        Me.LabelKTLGHeader = New System.Windows.Forms.Label()
        Me.LabelKTLG = New System.Windows.Forms.Label()
        Me.GrBoxGrantObmen = New System.Windows.Forms.Panel()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.GrBoxKlassSelect = New System.Windows.Forms.Panel()
        CType(Me.PicBoxCOVERmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVGrantedBooks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDwKolvo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DGVKlassSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxPrepodPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVGrantedObmen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDwKolvoObmen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PicBoxCOVERminObmen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxGRANTs.SuspendLayout()
        Me.GrBoxGrantObmen.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.GrBoxKlassSelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelSKLAD
        '
        Me.LabelSKLAD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSKLAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.LabelSKLAD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelSKLAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelSKLAD.Location = New System.Drawing.Point(767, 422)
        Me.LabelSKLAD.Name = "LabelSKLAD"
        Me.LabelSKLAD.Size = New System.Drawing.Size(174, 25)
        Me.LabelSKLAD.TabIndex = 31
        Me.LabelSKLAD.Text = "ХХХХ"
        Me.LabelSKLAD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelIzdan
        '
        Me.LabelIzdan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelIzdan.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.LabelIzdan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIzdan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelIzdan.Location = New System.Drawing.Point(767, 330)
        Me.LabelIzdan.Name = "LabelIzdan"
        Me.LabelIzdan.Size = New System.Drawing.Size(174, 25)
        Me.LabelIzdan.TabIndex = 32
        Me.LabelIzdan.Text = "ХХХХ"
        Me.LabelIzdan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelIzdatel
        '
        Me.LabelIzdatel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelIzdatel.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.LabelIzdatel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelIzdatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelIzdatel.Location = New System.Drawing.Point(687, 280)
        Me.LabelIzdatel.Name = "LabelIzdatel"
        Me.LabelIzdatel.Size = New System.Drawing.Size(254, 35)
        Me.LabelIzdatel.TabIndex = 33
        Me.LabelIzdatel.Text = "Не выбрано..."
        '
        'LabelSKLADHeader
        '
        Me.LabelSKLADHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSKLADHeader.AutoSize = True
        Me.LabelSKLADHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelSKLADHeader.Location = New System.Drawing.Point(684, 432)
        Me.LabelSKLADHeader.Name = "LabelSKLADHeader"
        Me.LabelSKLADHeader.Size = New System.Drawing.Size(76, 15)
        Me.LabelSKLADHeader.TabIndex = 27
        Me.LabelSKLADHeader.Text = "НАЛИЧИЕ:"
        '
        'LabelIzdanHeader
        '
        Me.LabelIzdanHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelIzdanHeader.AutoSize = True
        Me.LabelIzdanHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelIzdanHeader.Location = New System.Drawing.Point(684, 340)
        Me.LabelIzdanHeader.Name = "LabelIzdanHeader"
        Me.LabelIzdanHeader.Size = New System.Drawing.Size(58, 15)
        Me.LabelIzdanHeader.TabIndex = 28
        Me.LabelIzdanHeader.Text = "ИЗДАН:"
        '
        'LabelIzdatelHeader
        '
        Me.LabelIzdatelHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelIzdatelHeader.AutoSize = True
        Me.LabelIzdatelHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelIzdatelHeader.Location = New System.Drawing.Point(684, 263)
        Me.LabelIzdatelHeader.Name = "LabelIzdatelHeader"
        Me.LabelIzdatelHeader.Size = New System.Drawing.Size(83, 15)
        Me.LabelIzdatelHeader.TabIndex = 29
        Me.LabelIzdatelHeader.Text = "ИЗДАТЕЛЬ:"
        '
        'PicBoxCOVERmin
        '
        Me.PicBoxCOVERmin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxCOVERmin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxCOVERmin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBoxCOVERmin.Location = New System.Drawing.Point(790, 50)
        Me.PicBoxCOVERmin.Name = "PicBoxCOVERmin"
        Me.PicBoxCOVERmin.Size = New System.Drawing.Size(150, 200)
        Me.PicBoxCOVERmin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxCOVERmin.TabIndex = 25
        Me.PicBoxCOVERmin.TabStop = False
        '
        'BttObmennikON
        '
        Me.BttObmennikON.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttObmennikON.Location = New System.Drawing.Point(10, 510)
        Me.BttObmennikON.Name = "BttObmennikON"
        Me.BttObmennikON.Size = New System.Drawing.Size(200, 30)
        Me.BttObmennikON.TabIndex = 8
        Me.BttObmennikON.Text = "ОБМЕННЫЙ ФОНД"
        Me.BttObmennikON.UseVisualStyleBackColor = True
        '
        'LabelKlassUchKolvoHeader
        '
        Me.LabelKlassUchKolvoHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelKlassUchKolvoHeader.AutoSize = True
        Me.LabelKlassUchKolvoHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelKlassUchKolvoHeader.Location = New System.Drawing.Point(683, 465)
        Me.LabelKlassUchKolvoHeader.Name = "LabelKlassUchKolvoHeader"
        Me.LabelKlassUchKolvoHeader.Size = New System.Drawing.Size(85, 20)
        Me.LabelKlassUchKolvoHeader.TabIndex = 44
        Me.LabelKlassUchKolvoHeader.Text = "Учеников:"
        '
        'LabelKlassUchKolvo
        '
        Me.LabelKlassUchKolvo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelKlassUchKolvo.BackColor = System.Drawing.Color.Transparent
        Me.LabelKlassUchKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelKlassUchKolvo.Location = New System.Drawing.Point(748, 451)
        Me.LabelKlassUchKolvo.Name = "LabelKlassUchKolvo"
        Me.LabelKlassUchKolvo.Size = New System.Drawing.Size(62, 38)
        Me.LabelKlassUchKolvo.TabIndex = 31
        Me.LabelKlassUchKolvo.Text = "25"
        Me.LabelKlassUchKolvo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DGVGrantedBooks
        '
        Me.DGVGrantedBooks.AllowUserToAddRows = False
        Me.DGVGrantedBooks.AllowUserToDeleteRows = False
        Me.DGVGrantedBooks.AllowUserToResizeRows = False
        Me.DGVGrantedBooks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVGrantedBooks.BackgroundColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVGrantedBooks.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVGrantedBooks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVGrantedBooks.DefaultCellStyle = DataGridViewCellStyle13
        Me.DGVGrantedBooks.Location = New System.Drawing.Point(10, 50)
        Me.DGVGrantedBooks.MultiSelect = False
        Me.DGVGrantedBooks.Name = "DGVGrantedBooks"
        Me.DGVGrantedBooks.ReadOnly = True
        Me.DGVGrantedBooks.RowHeadersVisible = False
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVGrantedBooks.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVGrantedBooks.RowTemplate.Height = 26
        Me.DGVGrantedBooks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVGrantedBooks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVGrantedBooks.Size = New System.Drawing.Size(665, 395)
        Me.DGVGrantedBooks.TabIndex = 0
        '
        'LabelKlassHeader
        '
        Me.LabelKlassHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelKlassHeader.AutoSize = True
        Me.LabelKlassHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelKlassHeader.Location = New System.Drawing.Point(825, 465)
        Me.LabelKlassHeader.Name = "LabelKlassHeader"
        Me.LabelKlassHeader.Size = New System.Drawing.Size(58, 20)
        Me.LabelKlassHeader.TabIndex = 42
        Me.LabelKlassHeader.Text = "Класс:"
        '
        'BttBack
        '
        Me.BttBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttBack.Location = New System.Drawing.Point(320, 510)
        Me.BttBack.Name = "BttBack"
        Me.BttBack.Size = New System.Drawing.Size(200, 30)
        Me.BttBack.TabIndex = 9
        Me.BttBack.Text = "НАЗАД"
        Me.BttBack.UseVisualStyleBackColor = True
        '
        'BttNOgrant
        '
        Me.BttNOgrant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttNOgrant.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttNOgrant.Location = New System.Drawing.Point(740, 510)
        Me.BttNOgrant.Name = "BttNOgrant"
        Me.BttNOgrant.Size = New System.Drawing.Size(200, 30)
        Me.BttNOgrant.TabIndex = 10
        Me.BttNOgrant.Text = "ВЫЙТИ"
        Me.BttNOgrant.UseVisualStyleBackColor = True
        '
        'BttGRANTED
        '
        Me.BttGRANTED.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttGRANTED.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttGRANTED.Location = New System.Drawing.Point(530, 510)
        Me.BttGRANTED.Name = "BttGRANTED"
        Me.BttGRANTED.Size = New System.Drawing.Size(200, 30)
        Me.BttGRANTED.TabIndex = 11
        Me.BttGRANTED.Text = "ВЫДАТЬ"
        Me.BttGRANTED.UseVisualStyleBackColor = True
        '
        'LabelPrepod
        '
        Me.LabelPrepod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelPrepod.BackColor = System.Drawing.Color.Transparent
        Me.LabelPrepod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPrepod.Location = New System.Drawing.Point(155, 465)
        Me.LabelPrepod.Name = "LabelPrepod"
        Me.LabelPrepod.Size = New System.Drawing.Size(520, 20)
        Me.LabelPrepod.TabIndex = 36
        Me.LabelPrepod.Text = "Не выбрано..."
        '
        'LabelKlass
        '
        Me.LabelKlass.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelKlass.BackColor = System.Drawing.Color.Transparent
        Me.LabelKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelKlass.Location = New System.Drawing.Point(879, 451)
        Me.LabelKlass.Name = "LabelKlass"
        Me.LabelKlass.Size = New System.Drawing.Size(62, 38)
        Me.LabelKlass.TabIndex = 31
        Me.LabelKlass.Text = "11A"
        Me.LabelKlass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormBooksGrantedLabelPrepodHeader
        '
        Me.FormBooksGrantedLabelPrepodHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FormBooksGrantedLabelPrepodHeader.AutoSize = True
        Me.FormBooksGrantedLabelPrepodHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBooksGrantedLabelPrepodHeader.Location = New System.Drawing.Point(7, 465)
        Me.FormBooksGrantedLabelPrepodHeader.Name = "FormBooksGrantedLabelPrepodHeader"
        Me.FormBooksGrantedLabelPrepodHeader.Size = New System.Drawing.Size(150, 20)
        Me.FormBooksGrantedLabelPrepodHeader.TabIndex = 30
        Me.FormBooksGrantedLabelPrepodHeader.Text = "Кл. Руководитель:"
        '
        'NumUpDwKolvo
        '
        Me.NumUpDwKolvo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumUpDwKolvo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumUpDwKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumUpDwKolvo.Location = New System.Drawing.Point(689, 50)
        Me.NumUpDwKolvo.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumUpDwKolvo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDwKolvo.Name = "NumUpDwKolvo"
        Me.NumUpDwKolvo.Size = New System.Drawing.Size(93, 31)
        Me.NumUpDwKolvo.TabIndex = 1
        Me.NumUpDwKolvo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumUpDwKolvo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.BttKolvo30)
        Me.GroupBox1.Controls.Add(Me.BttKolvo25)
        Me.GroupBox1.Controls.Add(Me.BttKolvo20)
        Me.GroupBox1.Controls.Add(Me.BttKolvo15)
        Me.GroupBox1.Controls.Add(Me.BttKolvo10)
        Me.GroupBox1.Controls.Add(Me.BttKolvo05)
        Me.GroupBox1.Location = New System.Drawing.Point(689, 84)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(93, 166)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'BttKolvo30
        '
        Me.BttKolvo30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvo30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BttKolvo30.Location = New System.Drawing.Point(9, 137)
        Me.BttKolvo30.Name = "BttKolvo30"
        Me.BttKolvo30.Size = New System.Drawing.Size(75, 23)
        Me.BttKolvo30.TabIndex = 7
        Me.BttKolvo30.Text = "30   шт."
        Me.BttKolvo30.UseVisualStyleBackColor = True
        '
        'BttKolvo25
        '
        Me.BttKolvo25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvo25.Location = New System.Drawing.Point(9, 112)
        Me.BttKolvo25.Name = "BttKolvo25"
        Me.BttKolvo25.Size = New System.Drawing.Size(75, 23)
        Me.BttKolvo25.TabIndex = 6
        Me.BttKolvo25.Text = "25   шт."
        Me.BttKolvo25.UseVisualStyleBackColor = True
        '
        'BttKolvo20
        '
        Me.BttKolvo20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvo20.Location = New System.Drawing.Point(9, 87)
        Me.BttKolvo20.Name = "BttKolvo20"
        Me.BttKolvo20.Size = New System.Drawing.Size(75, 23)
        Me.BttKolvo20.TabIndex = 5
        Me.BttKolvo20.Text = "20   шт."
        Me.BttKolvo20.UseVisualStyleBackColor = True
        '
        'BttKolvo15
        '
        Me.BttKolvo15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvo15.Location = New System.Drawing.Point(9, 62)
        Me.BttKolvo15.Name = "BttKolvo15"
        Me.BttKolvo15.Size = New System.Drawing.Size(75, 23)
        Me.BttKolvo15.TabIndex = 4
        Me.BttKolvo15.Text = "15   шт."
        Me.BttKolvo15.UseVisualStyleBackColor = True
        '
        'BttKolvo10
        '
        Me.BttKolvo10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvo10.Location = New System.Drawing.Point(9, 37)
        Me.BttKolvo10.Name = "BttKolvo10"
        Me.BttKolvo10.Size = New System.Drawing.Size(75, 23)
        Me.BttKolvo10.TabIndex = 3
        Me.BttKolvo10.Text = "10   шт."
        Me.BttKolvo10.UseVisualStyleBackColor = True
        '
        'BttKolvo05
        '
        Me.BttKolvo05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvo05.ForeColor = System.Drawing.Color.ForestGreen
        Me.BttKolvo05.Location = New System.Drawing.Point(9, 12)
        Me.BttKolvo05.Name = "BttKolvo05"
        Me.BttKolvo05.Size = New System.Drawing.Size(75, 23)
        Me.BttKolvo05.TabIndex = 2
        Me.BttKolvo05.Text = "05   шт."
        Me.BttKolvo05.UseVisualStyleBackColor = True
        '
        'DGVKlassSelect
        '
        Me.DGVKlassSelect.AllowUserToAddRows = False
        Me.DGVKlassSelect.AllowUserToDeleteRows = False
        Me.DGVKlassSelect.AllowUserToResizeColumns = False
        Me.DGVKlassSelect.AllowUserToResizeRows = False
        Me.DGVKlassSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVKlassSelect.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVKlassSelect.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DGVKlassSelect.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVKlassSelect.DefaultCellStyle = DataGridViewCellStyle10
        Me.DGVKlassSelect.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DGVKlassSelect.Location = New System.Drawing.Point(221, 50)
        Me.DGVKlassSelect.MultiSelect = False
        Me.DGVKlassSelect.Name = "DGVKlassSelect"
        Me.DGVKlassSelect.ReadOnly = True
        Me.DGVKlassSelect.RowHeadersVisible = False
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVKlassSelect.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DGVKlassSelect.RowTemplate.Height = 26
        Me.DGVKlassSelect.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVKlassSelect.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVKlassSelect.Size = New System.Drawing.Size(720, 450)
        Me.DGVKlassSelect.TabIndex = 2
        '
        'PicBoxPrepodPhoto
        '
        Me.PicBoxPrepodPhoto.BackColor = System.Drawing.SystemColors.Window
        Me.PicBoxPrepodPhoto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PicBoxPrepodPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxPrepodPhoto.Location = New System.Drawing.Point(10, 50)
        Me.PicBoxPrepodPhoto.Name = "PicBoxPrepodPhoto"
        Me.PicBoxPrepodPhoto.Size = New System.Drawing.Size(200, 270)
        Me.PicBoxPrepodPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxPrepodPhoto.TabIndex = 52
        Me.PicBoxPrepodPhoto.TabStop = False
        '
        'BttESC1
        '
        Me.BttESC1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttESC1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC1.Location = New System.Drawing.Point(740, 510)
        Me.BttESC1.Name = "BttESC1"
        Me.BttESC1.Size = New System.Drawing.Size(200, 30)
        Me.BttESC1.TabIndex = 1
        Me.BttESC1.Text = "ВЫЙТИ"
        Me.BttESC1.UseVisualStyleBackColor = True
        '
        'BttYES1
        '
        Me.BttYES1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttYES1.Location = New System.Drawing.Point(530, 510)
        Me.BttYES1.Name = "BttYES1"
        Me.BttYES1.Size = New System.Drawing.Size(200, 30)
        Me.BttYES1.TabIndex = 0
        Me.BttYES1.Text = "ПРОДОЛЖИТЬ"
        Me.BttYES1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(165, -115)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "vKlassGrand"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Enabled = False
        Me.Label2.Location = New System.Drawing.Point(6, -115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "vUchGodGrand"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(9, -75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "vImgPatchGrand"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(443, -115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "vKolvoGrand"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(255, -115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "vIDprepodaGrand"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Location = New System.Drawing.Point(372, -78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "vIDuchebnikaGrand"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Location = New System.Drawing.Point(375, -112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "ID препода"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Location = New System.Drawing.Point(258, -75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 13)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "ID учебника"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Enabled = False
        Me.Label11.Location = New System.Drawing.Point(518, -75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 13)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "Всего выдано"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(518, -115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "vDataVydachi"
        '
        'BttObmennikOFF
        '
        Me.BttObmennikOFF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttObmennikOFF.Location = New System.Drawing.Point(10, 510)
        Me.BttObmennikOFF.Name = "BttObmennikOFF"
        Me.BttObmennikOFF.Size = New System.Drawing.Size(200, 30)
        Me.BttObmennikOFF.TabIndex = 8
        Me.BttObmennikOFF.Text = "СОБСТВЕННЫЙ ФОНД"
        Me.BttObmennikOFF.UseVisualStyleBackColor = True
        '
        'LblKlassUchKolvoHeaderObmen
        '
        Me.LblKlassUchKolvoHeaderObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKlassUchKolvoHeaderObmen.AutoSize = True
        Me.LblKlassUchKolvoHeaderObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassUchKolvoHeaderObmen.Location = New System.Drawing.Point(683, 465)
        Me.LblKlassUchKolvoHeaderObmen.Name = "LblKlassUchKolvoHeaderObmen"
        Me.LblKlassUchKolvoHeaderObmen.Size = New System.Drawing.Size(85, 20)
        Me.LblKlassUchKolvoHeaderObmen.TabIndex = 44
        Me.LblKlassUchKolvoHeaderObmen.Text = "Учеников:"
        '
        'LblSKLADObmen
        '
        Me.LblSKLADObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSKLADObmen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.LblSKLADObmen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSKLADObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSKLADObmen.Location = New System.Drawing.Point(767, 422)
        Me.LblSKLADObmen.Name = "LblSKLADObmen"
        Me.LblSKLADObmen.Size = New System.Drawing.Size(174, 25)
        Me.LblSKLADObmen.TabIndex = 31
        Me.LblSKLADObmen.Text = "ХХХХ"
        Me.LblSKLADObmen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblKlassUchKolvoObmen
        '
        Me.LblKlassUchKolvoObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKlassUchKolvoObmen.BackColor = System.Drawing.Color.Transparent
        Me.LblKlassUchKolvoObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassUchKolvoObmen.Location = New System.Drawing.Point(748, 451)
        Me.LblKlassUchKolvoObmen.Name = "LblKlassUchKolvoObmen"
        Me.LblKlassUchKolvoObmen.Size = New System.Drawing.Size(62, 38)
        Me.LblKlassUchKolvoObmen.TabIndex = 31
        Me.LblKlassUchKolvoObmen.Text = "25"
        Me.LblKlassUchKolvoObmen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DGVGrantedObmen
        '
        Me.DGVGrantedObmen.AllowUserToAddRows = False
        Me.DGVGrantedObmen.AllowUserToDeleteRows = False
        Me.DGVGrantedObmen.AllowUserToResizeRows = False
        Me.DGVGrantedObmen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVGrantedObmen.BackgroundColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVGrantedObmen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGVGrantedObmen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVGrantedObmen.DefaultCellStyle = DataGridViewCellStyle7
        Me.DGVGrantedObmen.Location = New System.Drawing.Point(10, 50)
        Me.DGVGrantedObmen.MultiSelect = False
        Me.DGVGrantedObmen.Name = "DGVGrantedObmen"
        Me.DGVGrantedObmen.ReadOnly = True
        Me.DGVGrantedObmen.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVGrantedObmen.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVGrantedObmen.RowTemplate.Height = 26
        Me.DGVGrantedObmen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVGrantedObmen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVGrantedObmen.Size = New System.Drawing.Size(665, 395)
        Me.DGVGrantedObmen.TabIndex = 0
        '
        'LblKlassHeaderObmen
        '
        Me.LblKlassHeaderObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKlassHeaderObmen.AutoSize = True
        Me.LblKlassHeaderObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassHeaderObmen.Location = New System.Drawing.Point(825, 465)
        Me.LblKlassHeaderObmen.Name = "LblKlassHeaderObmen"
        Me.LblKlassHeaderObmen.Size = New System.Drawing.Size(58, 20)
        Me.LblKlassHeaderObmen.TabIndex = 42
        Me.LblKlassHeaderObmen.Text = "Класс:"
        '
        'BttBackObmen
        '
        Me.BttBackObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttBackObmen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttBackObmen.Location = New System.Drawing.Point(320, 510)
        Me.BttBackObmen.Name = "BttBackObmen"
        Me.BttBackObmen.Size = New System.Drawing.Size(200, 30)
        Me.BttBackObmen.TabIndex = 9
        Me.BttBackObmen.Text = "НАЗАД"
        Me.BttBackObmen.UseVisualStyleBackColor = True
        '
        'BttNOgrantObmen
        '
        Me.BttNOgrantObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttNOgrantObmen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttNOgrantObmen.Location = New System.Drawing.Point(740, 510)
        Me.BttNOgrantObmen.Name = "BttNOgrantObmen"
        Me.BttNOgrantObmen.Size = New System.Drawing.Size(200, 30)
        Me.BttNOgrantObmen.TabIndex = 10
        Me.BttNOgrantObmen.Text = "ВЫЙТИ"
        Me.BttNOgrantObmen.UseVisualStyleBackColor = True
        '
        'BttGRANTEDObmen
        '
        Me.BttGRANTEDObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttGRANTEDObmen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttGRANTEDObmen.Location = New System.Drawing.Point(530, 510)
        Me.BttGRANTEDObmen.Name = "BttGRANTEDObmen"
        Me.BttGRANTEDObmen.Size = New System.Drawing.Size(200, 30)
        Me.BttGRANTEDObmen.TabIndex = 11
        Me.BttGRANTEDObmen.Text = "ВЫДАТЬ"
        Me.BttGRANTEDObmen.UseVisualStyleBackColor = True
        '
        'LblPrepodObmen
        '
        Me.LblPrepodObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblPrepodObmen.BackColor = System.Drawing.Color.Transparent
        Me.LblPrepodObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepodObmen.Location = New System.Drawing.Point(155, 465)
        Me.LblPrepodObmen.Name = "LblPrepodObmen"
        Me.LblPrepodObmen.Size = New System.Drawing.Size(520, 20)
        Me.LblPrepodObmen.TabIndex = 36
        Me.LblPrepodObmen.Text = "Не выбрано..."
        '
        'LblKlassObmen
        '
        Me.LblKlassObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKlassObmen.BackColor = System.Drawing.Color.Transparent
        Me.LblKlassObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassObmen.Location = New System.Drawing.Point(879, 451)
        Me.LblKlassObmen.Name = "LblKlassObmen"
        Me.LblKlassObmen.Size = New System.Drawing.Size(62, 38)
        Me.LblKlassObmen.TabIndex = 31
        Me.LblKlassObmen.Text = "11A"
        Me.LblKlassObmen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPrepodHeaderObmen
        '
        Me.LblPrepodHeaderObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LblPrepodHeaderObmen.AutoSize = True
        Me.LblPrepodHeaderObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepodHeaderObmen.Location = New System.Drawing.Point(7, 465)
        Me.LblPrepodHeaderObmen.Name = "LblPrepodHeaderObmen"
        Me.LblPrepodHeaderObmen.Size = New System.Drawing.Size(150, 20)
        Me.LblPrepodHeaderObmen.TabIndex = 30
        Me.LblPrepodHeaderObmen.Text = "Кл. Руководитель:"
        '
        'NumUpDwKolvoObmen
        '
        Me.NumUpDwKolvoObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumUpDwKolvoObmen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumUpDwKolvoObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumUpDwKolvoObmen.Location = New System.Drawing.Point(689, 50)
        Me.NumUpDwKolvoObmen.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumUpDwKolvoObmen.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDwKolvoObmen.Name = "NumUpDwKolvoObmen"
        Me.NumUpDwKolvoObmen.Size = New System.Drawing.Size(93, 31)
        Me.NumUpDwKolvoObmen.TabIndex = 1
        Me.NumUpDwKolvoObmen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumUpDwKolvoObmen.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblIzdanObmen
        '
        Me.LblIzdanObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIzdanObmen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.LblIzdanObmen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblIzdanObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblIzdanObmen.Location = New System.Drawing.Point(767, 330)
        Me.LblIzdanObmen.Name = "LblIzdanObmen"
        Me.LblIzdanObmen.Size = New System.Drawing.Size(174, 25)
        Me.LblIzdanObmen.TabIndex = 32
        Me.LblIzdanObmen.Text = "ХХХХ"
        Me.LblIzdanObmen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.BttKolvoObmen30)
        Me.GroupBox2.Controls.Add(Me.BttKolvoObmen25)
        Me.GroupBox2.Controls.Add(Me.BttKolvoObmen20)
        Me.GroupBox2.Controls.Add(Me.BttKolvoObmen15)
        Me.GroupBox2.Controls.Add(Me.BttKolvoObmen10)
        Me.GroupBox2.Controls.Add(Me.BttKolvoObmen05)
        Me.GroupBox2.Location = New System.Drawing.Point(689, 84)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(93, 166)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        '
        'BttKolvoObmen30
        '
        Me.BttKolvoObmen30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvoObmen30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BttKolvoObmen30.Location = New System.Drawing.Point(9, 137)
        Me.BttKolvoObmen30.Name = "BttKolvoObmen30"
        Me.BttKolvoObmen30.Size = New System.Drawing.Size(75, 23)
        Me.BttKolvoObmen30.TabIndex = 7
        Me.BttKolvoObmen30.Text = "30   шт."
        Me.BttKolvoObmen30.UseVisualStyleBackColor = True
        '
        'BttKolvoObmen25
        '
        Me.BttKolvoObmen25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvoObmen25.Location = New System.Drawing.Point(9, 112)
        Me.BttKolvoObmen25.Name = "BttKolvoObmen25"
        Me.BttKolvoObmen25.Size = New System.Drawing.Size(75, 23)
        Me.BttKolvoObmen25.TabIndex = 6
        Me.BttKolvoObmen25.Text = "25   шт."
        Me.BttKolvoObmen25.UseVisualStyleBackColor = True
        '
        'BttKolvoObmen20
        '
        Me.BttKolvoObmen20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvoObmen20.Location = New System.Drawing.Point(9, 87)
        Me.BttKolvoObmen20.Name = "BttKolvoObmen20"
        Me.BttKolvoObmen20.Size = New System.Drawing.Size(75, 23)
        Me.BttKolvoObmen20.TabIndex = 5
        Me.BttKolvoObmen20.Text = "20   шт."
        Me.BttKolvoObmen20.UseVisualStyleBackColor = True
        '
        'BttKolvoObmen15
        '
        Me.BttKolvoObmen15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvoObmen15.Location = New System.Drawing.Point(9, 62)
        Me.BttKolvoObmen15.Name = "BttKolvoObmen15"
        Me.BttKolvoObmen15.Size = New System.Drawing.Size(75, 23)
        Me.BttKolvoObmen15.TabIndex = 4
        Me.BttKolvoObmen15.Text = "15   шт."
        Me.BttKolvoObmen15.UseVisualStyleBackColor = True
        '
        'BttKolvoObmen10
        '
        Me.BttKolvoObmen10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvoObmen10.Location = New System.Drawing.Point(9, 37)
        Me.BttKolvoObmen10.Name = "BttKolvoObmen10"
        Me.BttKolvoObmen10.Size = New System.Drawing.Size(75, 23)
        Me.BttKolvoObmen10.TabIndex = 3
        Me.BttKolvoObmen10.Text = "10   шт."
        Me.BttKolvoObmen10.UseVisualStyleBackColor = True
        '
        'BttKolvoObmen05
        '
        Me.BttKolvoObmen05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvoObmen05.ForeColor = System.Drawing.Color.ForestGreen
        Me.BttKolvoObmen05.Location = New System.Drawing.Point(9, 12)
        Me.BttKolvoObmen05.Name = "BttKolvoObmen05"
        Me.BttKolvoObmen05.Size = New System.Drawing.Size(75, 23)
        Me.BttKolvoObmen05.TabIndex = 2
        Me.BttKolvoObmen05.Text = "05   шт."
        Me.BttKolvoObmen05.UseVisualStyleBackColor = True
        '
        'LbllIzdatelObmen
        '
        Me.LbllIzdatelObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbllIzdatelObmen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.LbllIzdatelObmen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbllIzdatelObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LbllIzdatelObmen.Location = New System.Drawing.Point(687, 280)
        Me.LbllIzdatelObmen.Name = "LbllIzdatelObmen"
        Me.LbllIzdatelObmen.Size = New System.Drawing.Size(254, 35)
        Me.LbllIzdatelObmen.TabIndex = 33
        Me.LbllIzdatelObmen.Text = "Не выбрано..."
        '
        'PicBoxCOVERminObmen
        '
        Me.PicBoxCOVERminObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxCOVERminObmen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxCOVERminObmen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBoxCOVERminObmen.Location = New System.Drawing.Point(790, 50)
        Me.PicBoxCOVERminObmen.Name = "PicBoxCOVERminObmen"
        Me.PicBoxCOVERminObmen.Size = New System.Drawing.Size(150, 200)
        Me.PicBoxCOVERminObmen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxCOVERminObmen.TabIndex = 25
        Me.PicBoxCOVERminObmen.TabStop = False
        '
        'LblSKLADHeaderObmen
        '
        Me.LblSKLADHeaderObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSKLADHeaderObmen.AutoSize = True
        Me.LblSKLADHeaderObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSKLADHeaderObmen.Location = New System.Drawing.Point(684, 432)
        Me.LblSKLADHeaderObmen.Name = "LblSKLADHeaderObmen"
        Me.LblSKLADHeaderObmen.Size = New System.Drawing.Size(76, 15)
        Me.LblSKLADHeaderObmen.TabIndex = 27
        Me.LblSKLADHeaderObmen.Text = "НАЛИЧИЕ:"
        '
        'LblIzdatelHeaderObmen
        '
        Me.LblIzdatelHeaderObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIzdatelHeaderObmen.AutoSize = True
        Me.LblIzdatelHeaderObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblIzdatelHeaderObmen.Location = New System.Drawing.Point(684, 263)
        Me.LblIzdatelHeaderObmen.Name = "LblIzdatelHeaderObmen"
        Me.LblIzdatelHeaderObmen.Size = New System.Drawing.Size(83, 15)
        Me.LblIzdatelHeaderObmen.TabIndex = 29
        Me.LblIzdatelHeaderObmen.Text = "ИЗДАТЕЛЬ:"
        '
        'LblIzdanHeaderObmen
        '
        Me.LblIzdanHeaderObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIzdanHeaderObmen.AutoSize = True
        Me.LblIzdanHeaderObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblIzdanHeaderObmen.Location = New System.Drawing.Point(684, 340)
        Me.LblIzdanHeaderObmen.Name = "LblIzdanHeaderObmen"
        Me.LblIzdanHeaderObmen.Size = New System.Drawing.Size(58, 15)
        Me.LblIzdanHeaderObmen.TabIndex = 28
        Me.LblIzdanHeaderObmen.Text = "ИЗДАН:"
        '
        'GrBoxGRANTs
        '
        Me.GrBoxGRANTs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxGRANTs.BackColor = System.Drawing.Color.White
        Me.GrBoxGRANTs.Controls.Add(Me.LabelKTLGHeader)
        Me.GrBoxGRANTs.Controls.Add(Me.LabelKTLG)
        Me.GrBoxGRANTs.Controls.Add(Me.BttObmennikON)
        Me.GrBoxGRANTs.Controls.Add(Me.DGVGrantedBooks)
        Me.GrBoxGRANTs.Controls.Add(Me.LabelKlassUchKolvoHeader)
        Me.GrBoxGRANTs.Controls.Add(Me.LabelIzdanHeader)
        Me.GrBoxGRANTs.Controls.Add(Me.LabelSKLAD)
        Me.GrBoxGRANTs.Controls.Add(Me.LabelIzdatelHeader)
        Me.GrBoxGRANTs.Controls.Add(Me.LabelKlassUchKolvo)
        Me.GrBoxGRANTs.Controls.Add(Me.LabelSKLADHeader)
        Me.GrBoxGRANTs.Controls.Add(Me.PicBoxCOVERmin)
        Me.GrBoxGRANTs.Controls.Add(Me.LabelKlassHeader)
        Me.GrBoxGRANTs.Controls.Add(Me.LabelIzdatel)
        Me.GrBoxGRANTs.Controls.Add(Me.BttBack)
        Me.GrBoxGRANTs.Controls.Add(Me.GroupBox1)
        Me.GrBoxGRANTs.Controls.Add(Me.LabelIzdan)
        Me.GrBoxGRANTs.Controls.Add(Me.BttGRANTED)
        Me.GrBoxGRANTs.Controls.Add(Me.NumUpDwKolvo)
        Me.GrBoxGRANTs.Controls.Add(Me.LabelPrepod)
        Me.GrBoxGRANTs.Controls.Add(Me.FormBooksGrantedLabelPrepodHeader)
        Me.GrBoxGRANTs.Controls.Add(Me.LabelKlass)
        Me.GrBoxGRANTs.Controls.Add(Me.BttNOgrant)
        Me.GrBoxGRANTs.Enabled = False
        Me.GrBoxGRANTs.Location = New System.Drawing.Point(24, 25)
        Me.GrBoxGRANTs.Name = "GrBoxGRANTs"
        Me.GrBoxGRANTs.Size = New System.Drawing.Size(952, 550)
        Me.GrBoxGRANTs.TabIndex = 58
        Me.GrBoxGRANTs.Visible = False
        '
        'LabelKTLGHeader
        '
        Me.LabelKTLGHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelKTLGHeader.AutoSize = True
        Me.LabelKTLGHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelKTLGHeader.Location = New System.Drawing.Point(684, 388)
        Me.LabelKTLGHeader.Name = "LabelKTLGHeader"
        Me.LabelKTLGHeader.Size = New System.Drawing.Size(66, 15)
        Me.LabelKTLGHeader.TabIndex = 46
        Me.LabelKTLGHeader.Text = "КТЛЖ.№:"
        '
        'LabelKTLG
        '
        Me.LabelKTLG.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelKTLG.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.LabelKTLG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelKTLG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelKTLG.Location = New System.Drawing.Point(767, 378)
        Me.LabelKTLG.Name = "LabelKTLG"
        Me.LabelKTLG.Size = New System.Drawing.Size(174, 25)
        Me.LabelKTLG.TabIndex = 45
        Me.LabelKTLG.Text = "ХХХХ"
        Me.LabelKTLG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrBoxGrantObmen
        '
        Me.GrBoxGrantObmen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxGrantObmen.BackColor = System.Drawing.Color.White
        Me.GrBoxGrantObmen.Controls.Add(Me.BttObmennikOFF)
        Me.GrBoxGrantObmen.Controls.Add(Me.DGVGrantedObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.LblKlassUchKolvoHeaderObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.LblIzdanHeaderObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.LblSKLADObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.LblIzdatelHeaderObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.PicBoxCOVERminObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.LblKlassHeaderObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.LbllIzdatelObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.BttBackObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.GroupBox2)
        Me.GrBoxGrantObmen.Controls.Add(Me.LblIzdanObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.BttGRANTEDObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.NumUpDwKolvoObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.LblPrepodObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.LblPrepodHeaderObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.LblSKLADHeaderObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.LblKlassUchKolvoObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.LblKlassObmen)
        Me.GrBoxGrantObmen.Controls.Add(Me.BttNOgrantObmen)
        Me.GrBoxGrantObmen.Enabled = False
        Me.GrBoxGrantObmen.Location = New System.Drawing.Point(24, 25)
        Me.GrBoxGrantObmen.Name = "GrBoxGrantObmen"
        Me.GrBoxGrantObmen.Size = New System.Drawing.Size(952, 550)
        Me.GrBoxGrantObmen.TabIndex = 59
        Me.GrBoxGrantObmen.Visible = False
        '
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(900, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 94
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
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(934, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 92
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
        Me.BttClose.TabIndex = 1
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
        Me.LblNameForm.Size = New System.Drawing.Size(959, 21)
        Me.LblNameForm.TabIndex = 93
        Me.LblNameForm.Text = "Выдача учебников в классы: ВЫБОР КЛАССА"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrBoxKlassSelect
        '
        Me.GrBoxKlassSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBoxKlassSelect.BackColor = System.Drawing.Color.White
        Me.GrBoxKlassSelect.Controls.Add(Me.DGVKlassSelect)
        Me.GrBoxKlassSelect.Controls.Add(Me.PicBoxPrepodPhoto)
        Me.GrBoxKlassSelect.Controls.Add(Me.BttYES1)
        Me.GrBoxKlassSelect.Controls.Add(Me.BttESC1)
        Me.GrBoxKlassSelect.Enabled = False
        Me.GrBoxKlassSelect.Location = New System.Drawing.Point(24, 25)
        Me.GrBoxKlassSelect.Name = "GrBoxKlassSelect"
        Me.GrBoxKlassSelect.Size = New System.Drawing.Size(952, 550)
        Me.GrBoxKlassSelect.TabIndex = 95
        Me.GrBoxKlassSelect.Visible = False
        '
        'FormBooksGranted
        '
        Me.AcceptButton = Me.BttYES1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC1
        Me.ClientSize = New System.Drawing.Size(998, 598)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GrBoxGRANTs)
        Me.Controls.Add(Me.GrBoxGrantObmen)
        Me.Controls.Add(Me.GrBoxKlassSelect)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 600)
        Me.Name = "FormBooksGranted"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PicBoxCOVERmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVGrantedBooks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDwKolvo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DGVKlassSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxPrepodPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVGrantedObmen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDwKolvoObmen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PicBoxCOVERminObmen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxGRANTs.ResumeLayout(False)
        Me.GrBoxGRANTs.PerformLayout()
        Me.GrBoxGrantObmen.ResumeLayout(False)
        Me.GrBoxGrantObmen.PerformLayout()
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        Me.GrBoxKlassSelect.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
