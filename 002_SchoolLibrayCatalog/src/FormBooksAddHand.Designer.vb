Partial Class FormBooksAddHand
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBooksAddHand))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanPrepare = New System.Windows.Forms.Panel()
        Me.TxBoxUchbnkTitle = New System.Windows.Forms.TextBox()
        Me.TxBoxAutor = New System.Windows.Forms.TextBox()
        Me.TxBoxWWW = New System.Windows.Forms.TextBox()
        Me.LblWWW = New System.Windows.Forms.Label()
        Me.TxBoxISBN = New System.Windows.Forms.TextBox()
        Me.LblCoverSelect = New System.Windows.Forms.Label()
        Me.LblISBN = New System.Windows.Forms.Label()
        Me.PicBoxCoverSelect = New System.Windows.Forms.PictureBox()
        Me.LblUchbnkTitle = New System.Windows.Forms.Label()
        Me.LblKlass = New System.Windows.Forms.Label()
        Me.LblNote = New System.Windows.Forms.Label()
        Me.LblPanPrepareName = New System.Windows.Forms.Label()
        Me.LblIzdatel = New System.Windows.Forms.Label()
        Me.LblAvtor = New System.Windows.Forms.Label()
        Me.LblPredmet = New System.Windows.Forms.Label()
        Me.LblPrdmtOblast = New System.Windows.Forms.Label()
        Me.TxBoxNote = New System.Windows.Forms.TextBox()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.BttOK = New System.Windows.Forms.Button()
        Me.CmbBoxPredmtOblast = New System.Windows.Forms.ComboBox()
        Me.CmbBoxPredmt = New System.Windows.Forms.ComboBox()
        Me.CmbBoxKlass = New System.Windows.Forms.ComboBox()
        Me.CmbBoxIzdat = New System.Windows.Forms.ComboBox()
        Me.PanRecAdd = New System.Windows.Forms.Panel()
        Me.TxBoxPredmt2 = New System.Windows.Forms.TextBox()
        Me.TxBoxPredmtOblast2 = New System.Windows.Forms.TextBox()
        Me.LblISBN2 = New System.Windows.Forms.Label()
        Me.LblPanRecAddName = New System.Windows.Forms.Label()
        Me.PicBoxCover2 = New System.Windows.Forms.PictureBox()
        Me.LblRecTitle = New System.Windows.Forms.Label()
        Me.LblRecKlass = New System.Windows.Forms.Label()
        Me.BttYesAdd = New System.Windows.Forms.Button()
        Me.TxBoxUchbn2 = New System.Windows.Forms.TextBox()
        Me.TxBoxNote2 = New System.Windows.Forms.TextBox()
        Me.TxBoxKlass2 = New System.Windows.Forms.TextBox()
        Me.LblRecNote = New System.Windows.Forms.Label()
        Me.TxBoxAutor2 = New System.Windows.Forms.TextBox()
        Me.LblRecPredmet = New System.Windows.Forms.Label()
        Me.TxBoxIzdat2 = New System.Windows.Forms.TextBox()
        Me.LblRecOblast = New System.Windows.Forms.Label()
        Me.LblRecIzdatel = New System.Windows.Forms.Label()
        Me.TxBoxWWW2 = New System.Windows.Forms.TextBox()
        Me.LblRecWWW = New System.Windows.Forms.Label()
        Me.LblRecAutor = New System.Windows.Forms.Label()
        Me.BttEdit = New System.Windows.Forms.Button()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PanSearchResult = New System.Windows.Forms.Panel()
        Me.LblSearchResultInfo = New System.Windows.Forms.Label()
        Me.DGV_BD = New System.Windows.Forms.DataGridView()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.LblPanSearchName = New System.Windows.Forms.Label()
        Me.PicBoxCoverSearch = New System.Windows.Forms.PictureBox()
        Me.BttCloseForm = New System.Windows.Forms.Button()
        Me.BttClosePanSearch = New System.Windows.Forms.Button()
        Me.PanSearchNote = New System.Windows.Forms.Panel()
        Me.PicBoxSearchProgress = New System.Windows.Forms.PictureBox()
        Me.LblSearchNote = New System.Windows.Forms.Label()
        Me.PanBookAdd = New System.Windows.Forms.Panel()
        Me.LblNewBookInfoISBN = New System.Windows.Forms.Label()
        Me.LblNewBookInfoNote = New System.Windows.Forms.Label()
        Me.LblNewBookInfoOblast = New System.Windows.Forms.Label()
        Me.LblNewBookInfoIzdat = New System.Windows.Forms.Label()
        Me.LblNewBookInfoKlass = New System.Windows.Forms.Label()
        Me.LblNewBookInfoWWW = New System.Windows.Forms.Label()
        Me.LblNewBookInfoAutor = New System.Windows.Forms.Label()
        Me.LblNewBookInfoPrdmt = New System.Windows.Forms.Label()
        Me.LblNewBookInfoTitle = New System.Windows.Forms.Label()
        Me.LblNewBookInfoISBNHdr = New System.Windows.Forms.Label()
        Me.LblNewBookInfoNoteHdr = New System.Windows.Forms.Label()
        Me.LblNewBookInfoOblastHdr = New System.Windows.Forms.Label()
        Me.LblNewBookInfoIzdatHdr = New System.Windows.Forms.Label()
        Me.LblNewBookInfoKlassHdr = New System.Windows.Forms.Label()
        Me.LblPanBookAddtInfo = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.LblPanBookAddName = New System.Windows.Forms.Label()
        Me.LblNewBookInfoWWWHdr = New System.Windows.Forms.Label()
        Me.LblNewBookInfoAutorHdr = New System.Windows.Forms.Label()
        Me.BttBookAdd = New System.Windows.Forms.Button()
        Me.LblNewBookInfoPrdmtHdr = New System.Windows.Forms.Label()
        Me.LblNewBookInfoTitleHdr = New System.Windows.Forms.Label()
        Me.PanBttClose.SuspendLayout()
        Me.PanPrepare.SuspendLayout()
        CType(Me.PicBoxCoverSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanRecAdd.SuspendLayout()
        CType(Me.PicBoxCover2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanSearchResult.SuspendLayout()
        CType(Me.DGV_BD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxCoverSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanSearchNote.SuspendLayout()
        CType(Me.PicBoxSearchProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBookAdd.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(933, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 0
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
        Me.BttClose.TabIndex = 0
        Me.BttClose.Text = "X"
        Me.BttClose.UseVisualStyleBackColor = False
        '
        'LblNameForm
        '
        Me.LblNameForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameForm.BackColor = System.Drawing.Color.LightSalmon
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(949, 21)
        Me.LblNameForm.TabIndex = 0
        Me.LblNameForm.Text = "Ручное добавление учебников"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanPrepare
        '
        Me.PanPrepare.BackColor = System.Drawing.Color.White
        Me.PanPrepare.Controls.Add(Me.TxBoxUchbnkTitle)
        Me.PanPrepare.Controls.Add(Me.TxBoxAutor)
        Me.PanPrepare.Controls.Add(Me.TxBoxWWW)
        Me.PanPrepare.Controls.Add(Me.LblWWW)
        Me.PanPrepare.Controls.Add(Me.TxBoxISBN)
        Me.PanPrepare.Controls.Add(Me.LblCoverSelect)
        Me.PanPrepare.Controls.Add(Me.LblISBN)
        Me.PanPrepare.Controls.Add(Me.PicBoxCoverSelect)
        Me.PanPrepare.Controls.Add(Me.LblUchbnkTitle)
        Me.PanPrepare.Controls.Add(Me.LblKlass)
        Me.PanPrepare.Controls.Add(Me.LblNote)
        Me.PanPrepare.Controls.Add(Me.LblPanPrepareName)
        Me.PanPrepare.Controls.Add(Me.LblIzdatel)
        Me.PanPrepare.Controls.Add(Me.LblAvtor)
        Me.PanPrepare.Controls.Add(Me.LblPredmet)
        Me.PanPrepare.Controls.Add(Me.LblPrdmtOblast)
        Me.PanPrepare.Controls.Add(Me.TxBoxNote)
        Me.PanPrepare.Controls.Add(Me.BttESC)
        Me.PanPrepare.Controls.Add(Me.BttOK)
        Me.PanPrepare.Controls.Add(Me.CmbBoxPredmtOblast)
        Me.PanPrepare.Controls.Add(Me.CmbBoxPredmt)
        Me.PanPrepare.Controls.Add(Me.CmbBoxKlass)
        Me.PanPrepare.Controls.Add(Me.CmbBoxIzdat)
        Me.PanPrepare.Location = New System.Drawing.Point(25, 75)
        Me.PanPrepare.MaximumSize = New System.Drawing.Size(952, 535)
        Me.PanPrepare.MinimumSize = New System.Drawing.Size(952, 535)
        Me.PanPrepare.Name = "PanPrepare"
        Me.PanPrepare.Size = New System.Drawing.Size(952, 535)
        Me.PanPrepare.TabIndex = 0
        '
        'TxBoxUchbnkTitle
        '
        Me.TxBoxUchbnkTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxBoxUchbnkTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxUchbnkTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxUchbnkTitle.Location = New System.Drawing.Point(30, 90)
        Me.TxBoxUchbnkTitle.MaxLength = 250
        Me.TxBoxUchbnkTitle.Name = "TxBoxUchbnkTitle"
        Me.TxBoxUchbnkTitle.Size = New System.Drawing.Size(655, 26)
        Me.TxBoxUchbnkTitle.TabIndex = 47
        '
        'TxBoxAutor
        '
        Me.TxBoxAutor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxBoxAutor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxAutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxAutor.Location = New System.Drawing.Point(30, 225)
        Me.TxBoxAutor.MaxLength = 250
        Me.TxBoxAutor.Name = "TxBoxAutor"
        Me.TxBoxAutor.Size = New System.Drawing.Size(655, 26)
        Me.TxBoxAutor.TabIndex = 4
        '
        'TxBoxWWW
        '
        Me.TxBoxWWW.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxBoxWWW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxWWW.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxWWW.Location = New System.Drawing.Point(30, 360)
        Me.TxBoxWWW.MaxLength = 250
        Me.TxBoxWWW.Name = "TxBoxWWW"
        Me.TxBoxWWW.Size = New System.Drawing.Size(655, 26)
        Me.TxBoxWWW.TabIndex = 6
        '
        'LblWWW
        '
        Me.LblWWW.AutoSize = True
        Me.LblWWW.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblWWW.ForeColor = System.Drawing.Color.DimGray
        Me.LblWWW.Location = New System.Drawing.Point(27, 337)
        Me.LblWWW.Name = "LblWWW"
        Me.LblWWW.Size = New System.Drawing.Size(304, 18)
        Me.LblWWW.TabIndex = 46
        Me.LblWWW.Text = "Адрес страницы учебника в сети Интернет"
        '
        'TxBoxISBN
        '
        Me.TxBoxISBN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxBoxISBN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxISBN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxISBN.Location = New System.Drawing.Point(710, 90)
        Me.TxBoxISBN.MaxLength = 30
        Me.TxBoxISBN.Name = "TxBoxISBN"
        Me.TxBoxISBN.Size = New System.Drawing.Size(210, 26)
        Me.TxBoxISBN.TabIndex = 8
        '
        'LblCoverSelect
        '
        Me.LblCoverSelect.AutoSize = True
        Me.LblCoverSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblCoverSelect.ForeColor = System.Drawing.Color.DimGray
        Me.LblCoverSelect.Location = New System.Drawing.Point(707, 140)
        Me.LblCoverSelect.Name = "LblCoverSelect"
        Me.LblCoverSelect.Size = New System.Drawing.Size(74, 18)
        Me.LblCoverSelect.TabIndex = 44
        Me.LblCoverSelect.Text = "Обложка"
        '
        'LblISBN
        '
        Me.LblISBN.AutoSize = True
        Me.LblISBN.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblISBN.ForeColor = System.Drawing.Color.DimGray
        Me.LblISBN.Location = New System.Drawing.Point(707, 70)
        Me.LblISBN.Name = "LblISBN"
        Me.LblISBN.Size = New System.Drawing.Size(42, 18)
        Me.LblISBN.TabIndex = 0
        Me.LblISBN.Text = "ISBN"
        '
        'PicBoxCoverSelect
        '
        Me.PicBoxCoverSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxCoverSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBoxCoverSelect.Image = My.Resources.Resource1.cover_select
        Me.PicBoxCoverSelect.Location = New System.Drawing.Point(710, 175)
        Me.PicBoxCoverSelect.Name = "PicBoxCoverSelect"
        Me.PicBoxCoverSelect.Size = New System.Drawing.Size(210, 270)
        Me.PicBoxCoverSelect.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxCoverSelect.TabIndex = 43
        Me.PicBoxCoverSelect.TabStop = False
        '
        'LblUchbnkTitle
        '
        Me.LblUchbnkTitle.AutoSize = True
        Me.LblUchbnkTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchbnkTitle.ForeColor = System.Drawing.Color.DimGray
        Me.LblUchbnkTitle.Location = New System.Drawing.Point(27, 70)
        Me.LblUchbnkTitle.Name = "LblUchbnkTitle"
        Me.LblUchbnkTitle.Size = New System.Drawing.Size(67, 18)
        Me.LblUchbnkTitle.TabIndex = 0
        Me.LblUchbnkTitle.Text = "Учебник"
        '
        'LblKlass
        '
        Me.LblKlass.AutoSize = True
        Me.LblKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlass.ForeColor = System.Drawing.Color.DimGray
        Me.LblKlass.Location = New System.Drawing.Point(587, 135)
        Me.LblKlass.Name = "LblKlass"
        Me.LblKlass.Size = New System.Drawing.Size(51, 18)
        Me.LblKlass.TabIndex = 0
        Me.LblKlass.Text = "Класс"
        '
        'LblNote
        '
        Me.LblNote.AutoSize = True
        Me.LblNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNote.ForeColor = System.Drawing.Color.DimGray
        Me.LblNote.Location = New System.Drawing.Point(27, 400)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.Size = New System.Drawing.Size(94, 18)
        Me.LblNote.TabIndex = 0
        Me.LblNote.Text = "Примечание"
        '
        'LblPanPrepareName
        '
        Me.LblPanPrepareName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPanPrepareName.Location = New System.Drawing.Point(20, 20)
        Me.LblPanPrepareName.Name = "LblPanPrepareName"
        Me.LblPanPrepareName.Size = New System.Drawing.Size(900, 25)
        Me.LblPanPrepareName.TabIndex = 0
        Me.LblPanPrepareName.Text = "Укажите необходимые данные о добавляемом учебнике"
        '
        'LblIzdatel
        '
        Me.LblIzdatel.AutoSize = True
        Me.LblIzdatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblIzdatel.ForeColor = System.Drawing.Color.DimGray
        Me.LblIzdatel.Location = New System.Drawing.Point(27, 270)
        Me.LblIzdatel.Name = "LblIzdatel"
        Me.LblIzdatel.Size = New System.Drawing.Size(76, 18)
        Me.LblIzdatel.TabIndex = 0
        Me.LblIzdatel.Text = "Издатель"
        '
        'LblAvtor
        '
        Me.LblAvtor.AutoSize = True
        Me.LblAvtor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblAvtor.ForeColor = System.Drawing.Color.DimGray
        Me.LblAvtor.Location = New System.Drawing.Point(27, 201)
        Me.LblAvtor.Name = "LblAvtor"
        Me.LblAvtor.Size = New System.Drawing.Size(70, 18)
        Me.LblAvtor.TabIndex = 0
        Me.LblAvtor.Text = "Автор(ы)"
        '
        'LblPredmet
        '
        Me.LblPredmet.AutoSize = True
        Me.LblPredmet.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPredmet.ForeColor = System.Drawing.Color.DimGray
        Me.LblPredmet.Location = New System.Drawing.Point(307, 135)
        Me.LblPredmet.Name = "LblPredmet"
        Me.LblPredmet.Size = New System.Drawing.Size(133, 18)
        Me.LblPredmet.TabIndex = 0
        Me.LblPredmet.Text = "Учебный предмет"
        '
        'LblPrdmtOblast
        '
        Me.LblPrdmtOblast.AutoSize = True
        Me.LblPrdmtOblast.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrdmtOblast.ForeColor = System.Drawing.Color.DimGray
        Me.LblPrdmtOblast.Location = New System.Drawing.Point(27, 135)
        Me.LblPrdmtOblast.Name = "LblPrdmtOblast"
        Me.LblPrdmtOblast.Size = New System.Drawing.Size(156, 18)
        Me.LblPrdmtOblast.TabIndex = 0
        Me.LblPrdmtOblast.Text = "Предметная область"
        '
        'TxBoxNote
        '
        Me.TxBoxNote.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxBoxNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxNote.Location = New System.Drawing.Point(30, 420)
        Me.TxBoxNote.MaxLength = 250
        Me.TxBoxNote.Name = "TxBoxNote"
        Me.TxBoxNote.Size = New System.Drawing.Size(655, 26)
        Me.TxBoxNote.TabIndex = 7
        '
        'BttESC
        '
        Me.BttESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttESC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttESC.Location = New System.Drawing.Point(695, 485)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(225, 30)
        Me.BttESC.TabIndex = 15
        Me.BttESC.Text = "ОТМЕНИТЬ"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'BttOK
        '
        Me.BttOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttOK.Location = New System.Drawing.Point(460, 485)
        Me.BttOK.Name = "BttOK"
        Me.BttOK.Size = New System.Drawing.Size(225, 30)
        Me.BttOK.TabIndex = 14
        Me.BttOK.Text = "ДОБАВИТЬ  УЧЕБНИК"
        Me.BttOK.UseVisualStyleBackColor = True
        '
        'CmbBoxPredmtOblast
        '
        Me.CmbBoxPredmtOblast.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbBoxPredmtOblast.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmbBoxPredmtOblast.DropDownHeight = 250
        Me.CmbBoxPredmtOblast.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBoxPredmtOblast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbBoxPredmtOblast.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxPredmtOblast.FormattingEnabled = True
        Me.CmbBoxPredmtOblast.IntegralHeight = False
        Me.CmbBoxPredmtOblast.ItemHeight = 20
        Me.CmbBoxPredmtOblast.Items.AddRange(New Object() {"Естественнонаучные предметы", "Искусство", "Математика и информатика", "Общественнонаучные предметы", "Обществознание и естествознание", "ОДНКР", "ОРКСЭ", "Технология", "Физическая культура, экология и ОБЖ", "Филология", "Черчение"})
        Me.CmbBoxPredmtOblast.Location = New System.Drawing.Point(30, 155)
        Me.CmbBoxPredmtOblast.MaxDropDownItems = 15
        Me.CmbBoxPredmtOblast.Name = "CmbBoxPredmtOblast"
        Me.CmbBoxPredmtOblast.Size = New System.Drawing.Size(270, 28)
        Me.CmbBoxPredmtOblast.TabIndex = 1
        '
        'CmbBoxPredmt
        '
        Me.CmbBoxPredmt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbBoxPredmt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmbBoxPredmt.DropDownHeight = 250
        Me.CmbBoxPredmt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBoxPredmt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbBoxPredmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxPredmt.FormattingEnabled = True
        Me.CmbBoxPredmt.IntegralHeight = False
        Me.CmbBoxPredmt.Location = New System.Drawing.Point(310, 155)
        Me.CmbBoxPredmt.MaxDropDownItems = 15
        Me.CmbBoxPredmt.Name = "CmbBoxPredmt"
        Me.CmbBoxPredmt.Size = New System.Drawing.Size(270, 28)
        Me.CmbBoxPredmt.TabIndex = 2
        '
        'CmbBoxKlass
        '
        Me.CmbBoxKlass.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbBoxKlass.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmbBoxKlass.DropDownHeight = 250
        Me.CmbBoxKlass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBoxKlass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbBoxKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxKlass.FormattingEnabled = True
        Me.CmbBoxKlass.IntegralHeight = False
        Me.CmbBoxKlass.Items.AddRange(New Object() {"*", "1", "1-2", "1-2-3-4", "2", "3", "3-4", "4", "4-5", "5", "5-6", "5-6-7", "5-6-7-8-9", "6", "6-7", "7", "7-8", "7-8-9", "8", "8-9", "9", "10", "10-11", "11", "12"})
        Me.CmbBoxKlass.Location = New System.Drawing.Point(590, 155)
        Me.CmbBoxKlass.MaxDropDownItems = 15
        Me.CmbBoxKlass.Name = "CmbBoxKlass"
        Me.CmbBoxKlass.Size = New System.Drawing.Size(95, 28)
        Me.CmbBoxKlass.TabIndex = 3
        '
        'CmbBoxIzdat
        '
        Me.CmbBoxIzdat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbBoxIzdat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmbBoxIzdat.DropDownHeight = 250
        Me.CmbBoxIzdat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbBoxIzdat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxIzdat.FormattingEnabled = True
        Me.CmbBoxIzdat.IntegralHeight = False
        Me.CmbBoxIzdat.Items.AddRange(New Object() {"Академия", "Академкнига", "Ассоциация XXI век", "АСТ", "Астрель", "Баласс", "БИНОМ. Лаборатория знаний", "ВИТА- ПРЕСС", "ГИЦ ВЛАДОС", "ГУП РБ БИ Китап имени Зайнаб Биишевой", "ГУП РТ Татарское книжное издательство", "ДРОФА", "ИКАР", "Институт развития национальной школы", "Интеллект-Центр", "ИПК «Грозненский рабочий»", "Иркутское книжное издательство «Символ»", "ИЦ ВЕНТАНА-ГРАФ", "Магариф-Вакыт", "Мнемозина", "Национальное книжное издательство «Бичик» РС (Я) им. С.А. Новгородова", "ОАО «Горно-Алтайская типография»", "Периодика", "Просвещение", "Развивающее обучение", "Русское слово", "СМИО Пресс", "СОТ", "Татармультфильм", "Титул", "Учебная литература", "Фонд творческой инициативы", "Хакасское книжное издательство", "Центр поддержки культурно-исторических традиций Отечества"})
        Me.CmbBoxIzdat.Location = New System.Drawing.Point(30, 290)
        Me.CmbBoxIzdat.MaxDropDownItems = 15
        Me.CmbBoxIzdat.Name = "CmbBoxIzdat"
        Me.CmbBoxIzdat.Size = New System.Drawing.Size(655, 28)
        Me.CmbBoxIzdat.TabIndex = 5
        '
        'PanRecAdd
        '
        Me.PanRecAdd.BackColor = System.Drawing.Color.White
        Me.PanRecAdd.Controls.Add(Me.TxBoxPredmt2)
        Me.PanRecAdd.Controls.Add(Me.TxBoxPredmtOblast2)
        Me.PanRecAdd.Controls.Add(Me.LblISBN2)
        Me.PanRecAdd.Controls.Add(Me.LblPanRecAddName)
        Me.PanRecAdd.Controls.Add(Me.PicBoxCover2)
        Me.PanRecAdd.Controls.Add(Me.LblRecTitle)
        Me.PanRecAdd.Controls.Add(Me.LblRecKlass)
        Me.PanRecAdd.Controls.Add(Me.BttYesAdd)
        Me.PanRecAdd.Controls.Add(Me.TxBoxUchbn2)
        Me.PanRecAdd.Controls.Add(Me.TxBoxNote2)
        Me.PanRecAdd.Controls.Add(Me.TxBoxKlass2)
        Me.PanRecAdd.Controls.Add(Me.LblRecNote)
        Me.PanRecAdd.Controls.Add(Me.TxBoxAutor2)
        Me.PanRecAdd.Controls.Add(Me.LblRecPredmet)
        Me.PanRecAdd.Controls.Add(Me.TxBoxIzdat2)
        Me.PanRecAdd.Controls.Add(Me.LblRecOblast)
        Me.PanRecAdd.Controls.Add(Me.LblRecIzdatel)
        Me.PanRecAdd.Controls.Add(Me.TxBoxWWW2)
        Me.PanRecAdd.Controls.Add(Me.LblRecWWW)
        Me.PanRecAdd.Controls.Add(Me.LblRecAutor)
        Me.PanRecAdd.Controls.Add(Me.BttEdit)
        Me.PanRecAdd.Enabled = False
        Me.PanRecAdd.Location = New System.Drawing.Point(25, 75)
        Me.PanRecAdd.MaximumSize = New System.Drawing.Size(952, 535)
        Me.PanRecAdd.MinimumSize = New System.Drawing.Size(952, 535)
        Me.PanRecAdd.Name = "PanRecAdd"
        Me.PanRecAdd.Size = New System.Drawing.Size(952, 535)
        Me.PanRecAdd.TabIndex = 89
        Me.PanRecAdd.Visible = False
        '
        'TxBoxPredmt2
        '
        Me.TxBoxPredmt2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxPredmt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxPredmt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxPredmt2.Location = New System.Drawing.Point(200, 290)
        Me.TxBoxPredmt2.MaxLength = 250
        Me.TxBoxPredmt2.Name = "TxBoxPredmt2"
        Me.TxBoxPredmt2.ReadOnly = True
        Me.TxBoxPredmt2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxPredmt2.TabIndex = 6
        Me.TxBoxPredmt2.TabStop = False
        '
        'TxBoxPredmtOblast2
        '
        Me.TxBoxPredmtOblast2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxPredmtOblast2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxPredmtOblast2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxPredmtOblast2.Location = New System.Drawing.Point(200, 250)
        Me.TxBoxPredmtOblast2.MaxLength = 250
        Me.TxBoxPredmtOblast2.Name = "TxBoxPredmtOblast2"
        Me.TxBoxPredmtOblast2.ReadOnly = True
        Me.TxBoxPredmtOblast2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxPredmtOblast2.TabIndex = 5
        Me.TxBoxPredmtOblast2.TabStop = False
        '
        'LblISBN2
        '
        Me.LblISBN2.AutoSize = True
        Me.LblISBN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblISBN2.Location = New System.Drawing.Point(690, 90)
        Me.LblISBN2.Name = "LblISBN2"
        Me.LblISBN2.Size = New System.Drawing.Size(150, 29)
        Me.LblISBN2.TabIndex = 8
        Me.LblISBN2.Text = "xxxx-xxx-xxxx"
        Me.LblISBN2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPanRecAddName
        '
        Me.LblPanRecAddName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPanRecAddName.Location = New System.Drawing.Point(20, 20)
        Me.LblPanRecAddName.Name = "LblPanRecAddName"
        Me.LblPanRecAddName.Size = New System.Drawing.Size(720, 25)
        Me.LblPanRecAddName.TabIndex = 46
        Me.LblPanRecAddName.Text = "Пожалуйста, проверьте правильность введенных данных о новом учебнике"
        '
        'PicBoxCover2
        '
        Me.PicBoxCover2.BackColor = System.Drawing.Color.White
        Me.PicBoxCover2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxCover2.Image = My.Resources.Resource1.no_cover
        Me.PicBoxCover2.Location = New System.Drawing.Point(695, 130)
        Me.PicBoxCover2.Name = "PicBoxCover2"
        Me.PicBoxCover2.Size = New System.Drawing.Size(230, 315)
        Me.PicBoxCover2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxCover2.TabIndex = 43
        Me.PicBoxCover2.TabStop = False
        '
        'LblRecTitle
        '
        Me.LblRecTitle.AutoSize = True
        Me.LblRecTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblRecTitle.ForeColor = System.Drawing.Color.DimGray
        Me.LblRecTitle.Location = New System.Drawing.Point(115, 141)
        Me.LblRecTitle.Name = "LblRecTitle"
        Me.LblRecTitle.Size = New System.Drawing.Size(74, 16)
        Me.LblRecTitle.TabIndex = 31
        Me.LblRecTitle.Text = "УЧЕБНИК"
        '
        'LblRecKlass
        '
        Me.LblRecKlass.AutoSize = True
        Me.LblRecKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblRecKlass.ForeColor = System.Drawing.Color.DimGray
        Me.LblRecKlass.Location = New System.Drawing.Point(137, 182)
        Me.LblRecKlass.Name = "LblRecKlass"
        Me.LblRecKlass.Size = New System.Drawing.Size(52, 16)
        Me.LblRecKlass.TabIndex = 32
        Me.LblRecKlass.Text = "КЛАСС"
        '
        'BttYesAdd
        '
        Me.BttYesAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttYesAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttYesAdd.Location = New System.Drawing.Point(695, 485)
        Me.BttYesAdd.Name = "BttYesAdd"
        Me.BttYesAdd.Size = New System.Drawing.Size(225, 30)
        Me.BttYesAdd.TabIndex = 1
        Me.BttYesAdd.Text = "ПРОДОЛЖИТЬ"
        Me.BttYesAdd.UseVisualStyleBackColor = True
        '
        'TxBoxUchbn2
        '
        Me.TxBoxUchbn2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxUchbn2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxUchbn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxUchbn2.Location = New System.Drawing.Point(200, 130)
        Me.TxBoxUchbn2.MaxLength = 250
        Me.TxBoxUchbn2.Name = "TxBoxUchbn2"
        Me.TxBoxUchbn2.ReadOnly = True
        Me.TxBoxUchbn2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxUchbn2.TabIndex = 2
        Me.TxBoxUchbn2.TabStop = False
        '
        'TxBoxNote2
        '
        Me.TxBoxNote2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxNote2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxNote2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxNote2.Location = New System.Drawing.Point(200, 419)
        Me.TxBoxNote2.MaxLength = 250
        Me.TxBoxNote2.Name = "TxBoxNote2"
        Me.TxBoxNote2.ReadOnly = True
        Me.TxBoxNote2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxNote2.TabIndex = 9
        Me.TxBoxNote2.TabStop = False
        '
        'TxBoxKlass2
        '
        Me.TxBoxKlass2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxKlass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxKlass2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxKlass2.Location = New System.Drawing.Point(200, 170)
        Me.TxBoxKlass2.MaxLength = 250
        Me.TxBoxKlass2.Name = "TxBoxKlass2"
        Me.TxBoxKlass2.ReadOnly = True
        Me.TxBoxKlass2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxKlass2.TabIndex = 3
        Me.TxBoxKlass2.TabStop = False
        '
        'LblRecNote
        '
        Me.LblRecNote.AutoSize = True
        Me.LblRecNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblRecNote.ForeColor = System.Drawing.Color.DimGray
        Me.LblRecNote.Location = New System.Drawing.Point(75, 429)
        Me.LblRecNote.Name = "LblRecNote"
        Me.LblRecNote.Size = New System.Drawing.Size(108, 16)
        Me.LblRecNote.TabIndex = 40
        Me.LblRecNote.Text = "ПРИМЕЧАНИЕ"
        '
        'TxBoxAutor2
        '
        Me.TxBoxAutor2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxAutor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxAutor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxAutor2.Location = New System.Drawing.Point(200, 210)
        Me.TxBoxAutor2.MaxLength = 250
        Me.TxBoxAutor2.Name = "TxBoxAutor2"
        Me.TxBoxAutor2.ReadOnly = True
        Me.TxBoxAutor2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxAutor2.TabIndex = 4
        Me.TxBoxAutor2.TabStop = False
        '
        'LblRecPredmet
        '
        Me.LblRecPredmet.AutoSize = True
        Me.LblRecPredmet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblRecPredmet.ForeColor = System.Drawing.Color.DimGray
        Me.LblRecPredmet.Location = New System.Drawing.Point(111, 300)
        Me.LblRecPredmet.Name = "LblRecPredmet"
        Me.LblRecPredmet.Size = New System.Drawing.Size(78, 16)
        Me.LblRecPredmet.TabIndex = 39
        Me.LblRecPredmet.Text = "ПРЕДМЕТ"
        '
        'TxBoxIzdat2
        '
        Me.TxBoxIzdat2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxIzdat2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxIzdat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxIzdat2.Location = New System.Drawing.Point(200, 330)
        Me.TxBoxIzdat2.MaxLength = 250
        Me.TxBoxIzdat2.Name = "TxBoxIzdat2"
        Me.TxBoxIzdat2.ReadOnly = True
        Me.TxBoxIzdat2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxIzdat2.TabIndex = 7
        Me.TxBoxIzdat2.TabStop = False
        '
        'LblRecOblast
        '
        Me.LblRecOblast.AutoSize = True
        Me.LblRecOblast.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblRecOblast.ForeColor = System.Drawing.Color.DimGray
        Me.LblRecOblast.Location = New System.Drawing.Point(54, 260)
        Me.LblRecOblast.Name = "LblRecOblast"
        Me.LblRecOblast.Size = New System.Drawing.Size(141, 16)
        Me.LblRecOblast.TabIndex = 38
        Me.LblRecOblast.Text = "ПРЕДМЕТНАЯ ОБЛ."
        '
        'LblRecIzdatel
        '
        Me.LblRecIzdatel.AutoSize = True
        Me.LblRecIzdatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblRecIzdatel.ForeColor = System.Drawing.Color.DimGray
        Me.LblRecIzdatel.Location = New System.Drawing.Point(69, 341)
        Me.LblRecIzdatel.Name = "LblRecIzdatel"
        Me.LblRecIzdatel.Size = New System.Drawing.Size(120, 16)
        Me.LblRecIzdatel.TabIndex = 34
        Me.LblRecIzdatel.Text = "ИЗДАТЕЛЬСТВО"
        '
        'TxBoxWWW2
        '
        Me.TxBoxWWW2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxWWW2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxWWW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxWWW2.Location = New System.Drawing.Point(200, 370)
        Me.TxBoxWWW2.MaxLength = 250
        Me.TxBoxWWW2.Name = "TxBoxWWW2"
        Me.TxBoxWWW2.ReadOnly = True
        Me.TxBoxWWW2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxWWW2.TabIndex = 8
        Me.TxBoxWWW2.TabStop = False
        '
        'LblRecWWW
        '
        Me.LblRecWWW.AutoSize = True
        Me.LblRecWWW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblRecWWW.ForeColor = System.Drawing.Color.DimGray
        Me.LblRecWWW.Location = New System.Drawing.Point(65, 377)
        Me.LblRecWWW.Name = "LblRecWWW"
        Me.LblRecWWW.Size = New System.Drawing.Size(124, 16)
        Me.LblRecWWW.TabIndex = 35
        Me.LblRecWWW.Text = "СТРАНИЦА WWW"
        '
        'LblRecAutor
        '
        Me.LblRecAutor.AutoSize = True
        Me.LblRecAutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblRecAutor.ForeColor = System.Drawing.Color.DimGray
        Me.LblRecAutor.Location = New System.Drawing.Point(118, 220)
        Me.LblRecAutor.Name = "LblRecAutor"
        Me.LblRecAutor.Size = New System.Drawing.Size(71, 16)
        Me.LblRecAutor.TabIndex = 33
        Me.LblRecAutor.Text = "АВТОР(ы)"
        '
        'BttEdit
        '
        Me.BttEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttEdit.Location = New System.Drawing.Point(460, 485)
        Me.BttEdit.Name = "BttEdit"
        Me.BttEdit.Size = New System.Drawing.Size(225, 30)
        Me.BttEdit.TabIndex = 0
        Me.BttEdit.Text = "ИСПРАВИТЬ"
        Me.BttEdit.UseVisualStyleBackColor = True
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.MaximumSize = New System.Drawing.Size(952, 585)
        Me.PanBackGround.MinimumSize = New System.Drawing.Size(952, 585)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(952, 585)
        Me.PanBackGround.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Файлы изображений (*.jpg)|*.jpg"
        Me.OpenFileDialog1.Title = "ВЫБРАТЬ ИЗОБРАЖЕНИЕ ОБЛОЖКИ УЧЕБНИКА"
        '
        'PanSearchResult
        '
        Me.PanSearchResult.BackColor = System.Drawing.Color.White
        Me.PanSearchResult.Controls.Add(Me.LblSearchResultInfo)
        Me.PanSearchResult.Controls.Add(Me.DGV_BD)
        Me.PanSearchResult.Controls.Add(Me.TextBox1)
        Me.PanSearchResult.Controls.Add(Me.TextBox2)
        Me.PanSearchResult.Controls.Add(Me.LblPanSearchName)
        Me.PanSearchResult.Controls.Add(Me.PicBoxCoverSearch)
        Me.PanSearchResult.Controls.Add(Me.BttCloseForm)
        Me.PanSearchResult.Controls.Add(Me.BttClosePanSearch)
        Me.PanSearchResult.Enabled = False
        Me.PanSearchResult.Location = New System.Drawing.Point(25, 75)
        Me.PanSearchResult.MaximumSize = New System.Drawing.Size(952, 535)
        Me.PanSearchResult.MinimumSize = New System.Drawing.Size(952, 535)
        Me.PanSearchResult.Name = "PanSearchResult"
        Me.PanSearchResult.Size = New System.Drawing.Size(952, 535)
        Me.PanSearchResult.TabIndex = 90
        Me.PanSearchResult.Visible = False
        '
        'LblSearchResultInfo
        '
        Me.LblSearchResultInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSearchResultInfo.Location = New System.Drawing.Point(25, 60)
        Me.LblSearchResultInfo.Name = "LblSearchResultInfo"
        Me.LblSearchResultInfo.Size = New System.Drawing.Size(905, 81)
        Me.LblSearchResultInfo.TabIndex = 50
        Me.LblSearchResultInfo.Text = resources.GetString("LblSearchResultInfo.Text")
        '
        'DGV_BD
        '
        Me.DGV_BD.AllowUserToAddRows = False
        Me.DGV_BD.AllowUserToDeleteRows = False
        Me.DGV_BD.AllowUserToResizeRows = False
        Me.DGV_BD.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_BD.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_BD.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_BD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_BD.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_BD.Location = New System.Drawing.Point(25, 175)
        Me.DGV_BD.Name = "DGV_BD"
        Me.DGV_BD.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_BD.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_BD.RowHeadersVisible = False
        DataGridViewCellStyle4.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_BD.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_BD.RowTemplate.Height = 26
        Me.DGV_BD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_BD.Size = New System.Drawing.Size(695, 270)
        Me.DGV_BD.TabIndex = 3
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(447, 600)
        Me.TextBox1.MaxLength = 250
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(233, 26)
        Me.TextBox1.TabIndex = 49
        Me.TextBox1.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(200, 600)
        Me.TextBox2.MaxLength = 250
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(238, 26)
        Me.TextBox2.TabIndex = 48
        Me.TextBox2.TabStop = False
        '
        'LblPanSearchName
        '
        Me.LblPanSearchName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPanSearchName.Location = New System.Drawing.Point(20, 20)
        Me.LblPanSearchName.Name = "LblPanSearchName"
        Me.LblPanSearchName.Size = New System.Drawing.Size(866, 25)
        Me.LblPanSearchName.TabIndex = 46
        Me.LblPanSearchName.Text = "Пожалуйста, проверьте - не присутствует ли уже данный учебник в списках программы"
        '
        'PicBoxCoverSearch
        '
        Me.PicBoxCoverSearch.BackColor = System.Drawing.Color.White
        Me.PicBoxCoverSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxCoverSearch.Image = My.Resources.Resource1.no_cover
        Me.PicBoxCoverSearch.Location = New System.Drawing.Point(735, 175)
        Me.PicBoxCoverSearch.Name = "PicBoxCoverSearch"
        Me.PicBoxCoverSearch.Size = New System.Drawing.Size(195, 270)
        Me.PicBoxCoverSearch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxCoverSearch.TabIndex = 43
        Me.PicBoxCoverSearch.TabStop = False
        '
        'BttCloseForm
        '
        Me.BttCloseForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttCloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttCloseForm.Location = New System.Drawing.Point(735, 485)
        Me.BttCloseForm.Name = "BttCloseForm"
        Me.BttCloseForm.Size = New System.Drawing.Size(195, 30)
        Me.BttCloseForm.TabIndex = 1
        Me.BttCloseForm.Text = "ПЕРЕЙТИ  к  ФПУ"
        Me.BttCloseForm.UseVisualStyleBackColor = True
        '
        'BttClosePanSearch
        '
        Me.BttClosePanSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttClosePanSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttClosePanSearch.Location = New System.Drawing.Point(525, 485)
        Me.BttClosePanSearch.Name = "BttClosePanSearch"
        Me.BttClosePanSearch.Size = New System.Drawing.Size(195, 30)
        Me.BttClosePanSearch.TabIndex = 0
        Me.BttClosePanSearch.Text = "ЗАКРЫТЬ  и  ПРОДОЛЖИТЬ"
        Me.BttClosePanSearch.UseVisualStyleBackColor = True
        '
        'PanSearchNote
        '
        Me.PanSearchNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanSearchNote.Controls.Add(Me.PicBoxSearchProgress)
        Me.PanSearchNote.Controls.Add(Me.LblSearchNote)
        Me.PanSearchNote.Enabled = False
        Me.PanSearchNote.Location = New System.Drawing.Point(300, 260)
        Me.PanSearchNote.Name = "PanSearchNote"
        Me.PanSearchNote.Size = New System.Drawing.Size(450, 120)
        Me.PanSearchNote.TabIndex = 91
        Me.PanSearchNote.Visible = False
        '
        'PicBoxSearchProgress
        '
        Me.PicBoxSearchProgress.Image = My.Resources.Resource1.waiting_transparent
        Me.PicBoxSearchProgress.Location = New System.Drawing.Point(375, 46)
        Me.PicBoxSearchProgress.Name = "PicBoxSearchProgress"
        Me.PicBoxSearchProgress.Size = New System.Drawing.Size(64, 64)
        Me.PicBoxSearchProgress.TabIndex = 1
        Me.PicBoxSearchProgress.TabStop = False
        '
        'LblSearchNote
        '
        Me.LblSearchNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSearchNote.Location = New System.Drawing.Point(20, 17)
        Me.LblSearchNote.Name = "LblSearchNote"
        Me.LblSearchNote.Size = New System.Drawing.Size(331, 59)
        Me.LblSearchNote.TabIndex = 0
        Me.LblSearchNote.Text = "Проверяем наличие добавляемого учебника в локальном перечне"
        '
        'PanBookAdd
        '
        Me.PanBookAdd.BackColor = System.Drawing.Color.White
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoISBN)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoNote)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoOblast)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoIzdat)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoKlass)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoWWW)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoAutor)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoPrdmt)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoTitle)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoISBNHdr)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoNoteHdr)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoOblastHdr)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoIzdatHdr)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoKlassHdr)
        Me.PanBookAdd.Controls.Add(Me.LblPanBookAddtInfo)
        Me.PanBookAdd.Controls.Add(Me.TextBox3)
        Me.PanBookAdd.Controls.Add(Me.TextBox4)
        Me.PanBookAdd.Controls.Add(Me.LblPanBookAddName)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoWWWHdr)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoAutorHdr)
        Me.PanBookAdd.Controls.Add(Me.BttBookAdd)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoPrdmtHdr)
        Me.PanBookAdd.Controls.Add(Me.LblNewBookInfoTitleHdr)
        Me.PanBookAdd.Enabled = False
        Me.PanBookAdd.Location = New System.Drawing.Point(25, 75)
        Me.PanBookAdd.MaximumSize = New System.Drawing.Size(952, 535)
        Me.PanBookAdd.MinimumSize = New System.Drawing.Size(952, 535)
        Me.PanBookAdd.Name = "PanBookAdd"
        Me.PanBookAdd.Size = New System.Drawing.Size(952, 535)
        Me.PanBookAdd.TabIndex = 92
        Me.PanBookAdd.Visible = False
        '
        'LblNewBookInfoISBN
        '
        Me.LblNewBookInfoISBN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoISBN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoISBN.Location = New System.Drawing.Point(290, 425)
        Me.LblNewBookInfoISBN.Name = "LblNewBookInfoISBN"
        Me.LblNewBookInfoISBN.Size = New System.Drawing.Size(590, 25)
        Me.LblNewBookInfoISBN.TabIndex = 57
        '
        'LblNewBookInfoNote
        '
        Me.LblNewBookInfoNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoNote.Location = New System.Drawing.Point(290, 390)
        Me.LblNewBookInfoNote.Name = "LblNewBookInfoNote"
        Me.LblNewBookInfoNote.Size = New System.Drawing.Size(590, 25)
        Me.LblNewBookInfoNote.TabIndex = 58
        '
        'LblNewBookInfoOblast
        '
        Me.LblNewBookInfoOblast.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoOblast.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoOblast.Location = New System.Drawing.Point(290, 250)
        Me.LblNewBookInfoOblast.Name = "LblNewBookInfoOblast"
        Me.LblNewBookInfoOblast.Size = New System.Drawing.Size(590, 25)
        Me.LblNewBookInfoOblast.TabIndex = 59
        '
        'LblNewBookInfoIzdat
        '
        Me.LblNewBookInfoIzdat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoIzdat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoIzdat.Location = New System.Drawing.Point(290, 320)
        Me.LblNewBookInfoIzdat.Name = "LblNewBookInfoIzdat"
        Me.LblNewBookInfoIzdat.Size = New System.Drawing.Size(590, 25)
        Me.LblNewBookInfoIzdat.TabIndex = 60
        '
        'LblNewBookInfoKlass
        '
        Me.LblNewBookInfoKlass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoKlass.Location = New System.Drawing.Point(290, 180)
        Me.LblNewBookInfoKlass.Name = "LblNewBookInfoKlass"
        Me.LblNewBookInfoKlass.Size = New System.Drawing.Size(590, 25)
        Me.LblNewBookInfoKlass.TabIndex = 61
        '
        'LblNewBookInfoWWW
        '
        Me.LblNewBookInfoWWW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoWWW.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoWWW.Location = New System.Drawing.Point(290, 355)
        Me.LblNewBookInfoWWW.Name = "LblNewBookInfoWWW"
        Me.LblNewBookInfoWWW.Size = New System.Drawing.Size(590, 25)
        Me.LblNewBookInfoWWW.TabIndex = 53
        '
        'LblNewBookInfoAutor
        '
        Me.LblNewBookInfoAutor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoAutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoAutor.Location = New System.Drawing.Point(290, 215)
        Me.LblNewBookInfoAutor.Name = "LblNewBookInfoAutor"
        Me.LblNewBookInfoAutor.Size = New System.Drawing.Size(590, 25)
        Me.LblNewBookInfoAutor.TabIndex = 54
        '
        'LblNewBookInfoPrdmt
        '
        Me.LblNewBookInfoPrdmt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoPrdmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoPrdmt.Location = New System.Drawing.Point(290, 285)
        Me.LblNewBookInfoPrdmt.Name = "LblNewBookInfoPrdmt"
        Me.LblNewBookInfoPrdmt.Size = New System.Drawing.Size(590, 25)
        Me.LblNewBookInfoPrdmt.TabIndex = 55
        '
        'LblNewBookInfoTitle
        '
        Me.LblNewBookInfoTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoTitle.Location = New System.Drawing.Point(290, 145)
        Me.LblNewBookInfoTitle.Name = "LblNewBookInfoTitle"
        Me.LblNewBookInfoTitle.Size = New System.Drawing.Size(590, 25)
        Me.LblNewBookInfoTitle.TabIndex = 56
        '
        'LblNewBookInfoISBNHdr
        '
        Me.LblNewBookInfoISBNHdr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoISBNHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoISBNHdr.Location = New System.Drawing.Point(75, 425)
        Me.LblNewBookInfoISBNHdr.Name = "LblNewBookInfoISBNHdr"
        Me.LblNewBookInfoISBNHdr.Size = New System.Drawing.Size(200, 25)
        Me.LblNewBookInfoISBNHdr.TabIndex = 52
        '
        'LblNewBookInfoNoteHdr
        '
        Me.LblNewBookInfoNoteHdr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoNoteHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoNoteHdr.Location = New System.Drawing.Point(75, 390)
        Me.LblNewBookInfoNoteHdr.Name = "LblNewBookInfoNoteHdr"
        Me.LblNewBookInfoNoteHdr.Size = New System.Drawing.Size(200, 25)
        Me.LblNewBookInfoNoteHdr.TabIndex = 52
        '
        'LblNewBookInfoOblastHdr
        '
        Me.LblNewBookInfoOblastHdr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoOblastHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoOblastHdr.Location = New System.Drawing.Point(75, 250)
        Me.LblNewBookInfoOblastHdr.Name = "LblNewBookInfoOblastHdr"
        Me.LblNewBookInfoOblastHdr.Size = New System.Drawing.Size(200, 25)
        Me.LblNewBookInfoOblastHdr.TabIndex = 52
        '
        'LblNewBookInfoIzdatHdr
        '
        Me.LblNewBookInfoIzdatHdr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoIzdatHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoIzdatHdr.Location = New System.Drawing.Point(75, 320)
        Me.LblNewBookInfoIzdatHdr.Name = "LblNewBookInfoIzdatHdr"
        Me.LblNewBookInfoIzdatHdr.Size = New System.Drawing.Size(200, 25)
        Me.LblNewBookInfoIzdatHdr.TabIndex = 52
        '
        'LblNewBookInfoKlassHdr
        '
        Me.LblNewBookInfoKlassHdr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoKlassHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoKlassHdr.Location = New System.Drawing.Point(75, 180)
        Me.LblNewBookInfoKlassHdr.Name = "LblNewBookInfoKlassHdr"
        Me.LblNewBookInfoKlassHdr.Size = New System.Drawing.Size(200, 25)
        Me.LblNewBookInfoKlassHdr.TabIndex = 52
        '
        'LblPanBookAddtInfo
        '
        Me.LblPanBookAddtInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPanBookAddtInfo.Location = New System.Drawing.Point(25, 60)
        Me.LblPanBookAddtInfo.Name = "LblPanBookAddtInfo"
        Me.LblPanBookAddtInfo.Size = New System.Drawing.Size(905, 60)
        Me.LblPanBookAddtInfo.TabIndex = 50
        Me.LblPanBookAddtInfo.Text = "В рабочей базе данных не обнаружено подходящих под условия запроса учебников." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Е" & _
    "ще раз проверьте вновь добавляемые сведения на предмет отсутствия оЧепятак и наж" & _
    "мите кнопку «ДОБАВИТЬ УЧЕБНИК»"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(447, 600)
        Me.TextBox3.MaxLength = 250
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(233, 26)
        Me.TextBox3.TabIndex = 49
        Me.TextBox3.TabStop = False
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(200, 600)
        Me.TextBox4.MaxLength = 250
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(238, 26)
        Me.TextBox4.TabIndex = 48
        Me.TextBox4.TabStop = False
        '
        'LblPanBookAddName
        '
        Me.LblPanBookAddName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPanBookAddName.Location = New System.Drawing.Point(20, 20)
        Me.LblPanBookAddName.Name = "LblPanBookAddName"
        Me.LblPanBookAddName.Size = New System.Drawing.Size(866, 25)
        Me.LblPanBookAddName.TabIndex = 46
        Me.LblPanBookAddName.Text = "Добавление нового учебника в локальный перечень программы"
        '
        'LblNewBookInfoWWWHdr
        '
        Me.LblNewBookInfoWWWHdr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoWWWHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoWWWHdr.Location = New System.Drawing.Point(75, 355)
        Me.LblNewBookInfoWWWHdr.Name = "LblNewBookInfoWWWHdr"
        Me.LblNewBookInfoWWWHdr.Size = New System.Drawing.Size(200, 25)
        Me.LblNewBookInfoWWWHdr.TabIndex = 51
        '
        'LblNewBookInfoAutorHdr
        '
        Me.LblNewBookInfoAutorHdr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoAutorHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoAutorHdr.Location = New System.Drawing.Point(75, 215)
        Me.LblNewBookInfoAutorHdr.Name = "LblNewBookInfoAutorHdr"
        Me.LblNewBookInfoAutorHdr.Size = New System.Drawing.Size(200, 25)
        Me.LblNewBookInfoAutorHdr.TabIndex = 51
        '
        'BttBookAdd
        '
        Me.BttBookAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttBookAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttBookAdd.Location = New System.Drawing.Point(735, 485)
        Me.BttBookAdd.Name = "BttBookAdd"
        Me.BttBookAdd.Size = New System.Drawing.Size(195, 30)
        Me.BttBookAdd.TabIndex = 0
        Me.BttBookAdd.Text = "ДОБАВИТЬ  УЧЕБНИК"
        Me.BttBookAdd.UseVisualStyleBackColor = True
        '
        'LblNewBookInfoPrdmtHdr
        '
        Me.LblNewBookInfoPrdmtHdr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoPrdmtHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoPrdmtHdr.Location = New System.Drawing.Point(75, 285)
        Me.LblNewBookInfoPrdmtHdr.Name = "LblNewBookInfoPrdmtHdr"
        Me.LblNewBookInfoPrdmtHdr.Size = New System.Drawing.Size(200, 25)
        Me.LblNewBookInfoPrdmtHdr.TabIndex = 51
        '
        'LblNewBookInfoTitleHdr
        '
        Me.LblNewBookInfoTitleHdr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNewBookInfoTitleHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNewBookInfoTitleHdr.Location = New System.Drawing.Point(75, 145)
        Me.LblNewBookInfoTitleHdr.Name = "LblNewBookInfoTitleHdr"
        Me.LblNewBookInfoTitleHdr.Size = New System.Drawing.Size(200, 25)
        Me.LblNewBookInfoTitleHdr.TabIndex = 51
        '
        'FormBooksAddHand
        '
        Me.AcceptButton = Me.BttOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttClose
        Me.ClientSize = New System.Drawing.Size(998, 633)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanSearchNote)
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanPrepare)
        Me.Controls.Add(Me.PanRecAdd)
        Me.Controls.Add(Me.PanSearchResult)
        Me.Controls.Add(Me.PanBookAdd)
        Me.Controls.Add(Me.PanBackGround)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1000, 635)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 635)
        Me.Name = "FormBooksAddHand"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBttClose.ResumeLayout(False)
        Me.PanPrepare.ResumeLayout(False)
        Me.PanPrepare.PerformLayout()
        CType(Me.PicBoxCoverSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanRecAdd.ResumeLayout(False)
        Me.PanRecAdd.PerformLayout()
        CType(Me.PicBoxCover2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanSearchResult.ResumeLayout(False)
        Me.PanSearchResult.PerformLayout()
        CType(Me.DGV_BD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxCoverSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanSearchNote.ResumeLayout(False)
        CType(Me.PicBoxSearchProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBookAdd.ResumeLayout(False)
        Me.PanBookAdd.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
