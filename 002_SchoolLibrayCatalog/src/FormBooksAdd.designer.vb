<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBooksAdd
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBooksAdd))
        Me.BttOK = New System.Windows.Forms.Button()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.TxBoxDocs = New System.Windows.Forms.TextBox()
        Me.FormAddBooksLabel2 = New System.Windows.Forms.Label()
        Me.FormAddBooksLabel3 = New System.Windows.Forms.Label()
        Me.FormAddBooksLabel11 = New System.Windows.Forms.Label()
        Me.FormAddBooksLabel4 = New System.Windows.Forms.Label()
        Me.FormAddBooksLabel6 = New System.Windows.Forms.Label()
        Me.FormAddBooksLabel7 = New System.Windows.Forms.Label()
        Me.FormAddBooksLabel10 = New System.Windows.Forms.Label()
        Me.FormAddBooksLabel8 = New System.Windows.Forms.Label()
        Me.FormAddBooksLabel9 = New System.Windows.Forms.Label()
        Me.LblInfo1 = New System.Windows.Forms.Label()
        Me.TxBoxLifeTime = New System.Windows.Forms.TextBox()
        Me.TxBoxKolvo = New System.Windows.Forms.TextBox()
        Me.TxBoxPrice = New System.Windows.Forms.TextBox()
        Me.TxBoxIzdat = New System.Windows.Forms.TextBox()
        Me.TxBoxAutor = New System.Windows.Forms.TextBox()
        Me.FormAddBooksLabelPredmet = New System.Windows.Forms.Label()
        Me.FormAddBooksLabelOblast = New System.Windows.Forms.Label()
        Me.TxBoxPredmet = New System.Windows.Forms.TextBox()
        Me.TxBoxOblast = New System.Windows.Forms.TextBox()
        Me.TxBoxKlass = New System.Windows.Forms.TextBox()
        Me.DtTimPicker = New System.Windows.Forms.DateTimePicker()
        Me.CmBoxYearPublish = New System.Windows.Forms.ComboBox()
        Me.FormAddBooksLabel5 = New System.Windows.Forms.Label()
        Me.TxBoxUchbn2 = New System.Windows.Forms.TextBox()
        Me.TxBoxKlass2 = New System.Windows.Forms.TextBox()
        Me.TxBoxAutor2 = New System.Windows.Forms.TextBox()
        Me.TxBoxIzdat2 = New System.Windows.Forms.TextBox()
        Me.TxBoxIzdan2 = New System.Windows.Forms.TextBox()
        Me.TxBoxKuplen2 = New System.Windows.Forms.TextBox()
        Me.TxBoxSumm2 = New System.Windows.Forms.TextBox()
        Me.TxBoxKolvo2 = New System.Windows.Forms.TextBox()
        Me.TxBoxActual2 = New System.Windows.Forms.TextBox()
        Me.TxBoxDocs2 = New System.Windows.Forms.TextBox()
        Me.PicBoxCover2 = New System.Windows.Forms.PictureBox()
        Me.LabelPerchenYES = New System.Windows.Forms.Label()
        Me.BttEdit = New System.Windows.Forms.Button()
        Me.BttYesAdd = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LabelPerchenNO = New System.Windows.Forms.Label()
        Me.GrBoxPrepare = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxBoxKatalog = New System.Windows.Forms.TextBox()
        Me.LblISBN = New System.Windows.Forms.Label()
        Me.PicBoxCover1 = New System.Windows.Forms.PictureBox()
        Me.TxBoxUchbnk = New System.Windows.Forms.TextBox()
        Me.LblSizeUp = New System.Windows.Forms.Label()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.GrBoxWrite = New System.Windows.Forms.Panel()
        Me.LblKatalog = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        CType(Me.PicBoxCover2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxPrepare.SuspendLayout()
        CType(Me.PicBoxCover1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttClose.SuspendLayout()
        Me.GrBoxWrite.SuspendLayout()
        Me.SuspendLayout()
        '
        'BttOK
        '
        Me.BttOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttOK.Location = New System.Drawing.Point(460, 485)
        Me.BttOK.Name = "BttOK"
        Me.BttOK.Size = New System.Drawing.Size(225, 30)
        Me.BttOK.TabIndex = 7
        Me.BttOK.Text = "Добавить запись"
        Me.BttOK.UseVisualStyleBackColor = True
        '
        'BttESC
        '
        Me.BttESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttESC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttESC.Location = New System.Drawing.Point(695, 485)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(225, 30)
        Me.BttESC.TabIndex = 8
        Me.BttESC.Text = "Отменить"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'TxBoxDocs
        '
        Me.TxBoxDocs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxDocs.Location = New System.Drawing.Point(30, 400)
        Me.TxBoxDocs.MaxLength = 250
        Me.TxBoxDocs.Name = "TxBoxDocs"
        Me.TxBoxDocs.Size = New System.Drawing.Size(655, 26)
        Me.TxBoxDocs.TabIndex = 6
        '
        'FormAddBooksLabel2
        '
        Me.FormAddBooksLabel2.AutoSize = True
        Me.FormAddBooksLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAddBooksLabel2.ForeColor = System.Drawing.Color.DimGray
        Me.FormAddBooksLabel2.Location = New System.Drawing.Point(27, 70)
        Me.FormAddBooksLabel2.Name = "FormAddBooksLabel2"
        Me.FormAddBooksLabel2.Size = New System.Drawing.Size(67, 18)
        Me.FormAddBooksLabel2.TabIndex = 21
        Me.FormAddBooksLabel2.Text = "Учебник"
        '
        'FormAddBooksLabel3
        '
        Me.FormAddBooksLabel3.AutoSize = True
        Me.FormAddBooksLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAddBooksLabel3.ForeColor = System.Drawing.Color.DimGray
        Me.FormAddBooksLabel3.Location = New System.Drawing.Point(587, 135)
        Me.FormAddBooksLabel3.Name = "FormAddBooksLabel3"
        Me.FormAddBooksLabel3.Size = New System.Drawing.Size(51, 18)
        Me.FormAddBooksLabel3.TabIndex = 22
        Me.FormAddBooksLabel3.Text = "Класс"
        '
        'FormAddBooksLabel11
        '
        Me.FormAddBooksLabel11.AutoSize = True
        Me.FormAddBooksLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAddBooksLabel11.ForeColor = System.Drawing.Color.DimGray
        Me.FormAddBooksLabel11.Location = New System.Drawing.Point(27, 375)
        Me.FormAddBooksLabel11.Name = "FormAddBooksLabel11"
        Me.FormAddBooksLabel11.Size = New System.Drawing.Size(127, 18)
        Me.FormAddBooksLabel11.TabIndex = 30
        Me.FormAddBooksLabel11.Text = "Основание учета"
        '
        'FormAddBooksLabel4
        '
        Me.FormAddBooksLabel4.AutoSize = True
        Me.FormAddBooksLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAddBooksLabel4.ForeColor = System.Drawing.Color.DimGray
        Me.FormAddBooksLabel4.Location = New System.Drawing.Point(27, 195)
        Me.FormAddBooksLabel4.Name = "FormAddBooksLabel4"
        Me.FormAddBooksLabel4.Size = New System.Drawing.Size(70, 18)
        Me.FormAddBooksLabel4.TabIndex = 23
        Me.FormAddBooksLabel4.Text = "Автор(ы)"
        '
        'FormAddBooksLabel6
        '
        Me.FormAddBooksLabel6.AutoSize = True
        Me.FormAddBooksLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAddBooksLabel6.ForeColor = System.Drawing.Color.DimGray
        Me.FormAddBooksLabel6.Location = New System.Drawing.Point(384, 255)
        Me.FormAddBooksLabel6.Name = "FormAddBooksLabel6"
        Me.FormAddBooksLabel6.Size = New System.Drawing.Size(96, 18)
        Me.FormAddBooksLabel6.TabIndex = 25
        Me.FormAddBooksLabel6.Text = "Год издания"
        '
        'FormAddBooksLabel7
        '
        Me.FormAddBooksLabel7.AutoSize = True
        Me.FormAddBooksLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAddBooksLabel7.ForeColor = System.Drawing.Color.DimGray
        Me.FormAddBooksLabel7.Location = New System.Drawing.Point(495, 255)
        Me.FormAddBooksLabel7.Name = "FormAddBooksLabel7"
        Me.FormAddBooksLabel7.Size = New System.Drawing.Size(58, 18)
        Me.FormAddBooksLabel7.TabIndex = 26
        Me.FormAddBooksLabel7.Text = "Куплен"
        '
        'FormAddBooksLabel10
        '
        Me.FormAddBooksLabel10.AutoSize = True
        Me.FormAddBooksLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAddBooksLabel10.ForeColor = System.Drawing.Color.DimGray
        Me.FormAddBooksLabel10.Location = New System.Drawing.Point(349, 315)
        Me.FormAddBooksLabel10.Name = "FormAddBooksLabel10"
        Me.FormAddBooksLabel10.Size = New System.Drawing.Size(112, 18)
        Me.FormAddBooksLabel10.TabIndex = 29
        Me.FormAddBooksLabel10.Text = "Срок годности"
        '
        'FormAddBooksLabel8
        '
        Me.FormAddBooksLabel8.AutoSize = True
        Me.FormAddBooksLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAddBooksLabel8.ForeColor = System.Drawing.Color.DimGray
        Me.FormAddBooksLabel8.Location = New System.Drawing.Point(27, 315)
        Me.FormAddBooksLabel8.Name = "FormAddBooksLabel8"
        Me.FormAddBooksLabel8.Size = New System.Drawing.Size(56, 18)
        Me.FormAddBooksLabel8.TabIndex = 27
        Me.FormAddBooksLabel8.Text = "Сумма"
        '
        'FormAddBooksLabel9
        '
        Me.FormAddBooksLabel9.AutoSize = True
        Me.FormAddBooksLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAddBooksLabel9.ForeColor = System.Drawing.Color.DimGray
        Me.FormAddBooksLabel9.Location = New System.Drawing.Point(188, 315)
        Me.FormAddBooksLabel9.Name = "FormAddBooksLabel9"
        Me.FormAddBooksLabel9.Size = New System.Drawing.Size(92, 18)
        Me.FormAddBooksLabel9.TabIndex = 28
        Me.FormAddBooksLabel9.Text = "Количество"
        '
        'LblInfo1
        '
        Me.LblInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfo1.Location = New System.Drawing.Point(20, 25)
        Me.LblInfo1.Name = "LblInfo1"
        Me.LblInfo1.Size = New System.Drawing.Size(669, 20)
        Me.LblInfo1.TabIndex = 33
        Me.LblInfo1.Text = "Введите необходимые данные о поступившем на баланс библиотеки учебнике."
        '
        'TxBoxLifeTime
        '
        Me.TxBoxLifeTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxLifeTime.Location = New System.Drawing.Point(352, 340)
        Me.TxBoxLifeTime.MaxLength = 1
        Me.TxBoxLifeTime.Name = "TxBoxLifeTime"
        Me.TxBoxLifeTime.Size = New System.Drawing.Size(150, 26)
        Me.TxBoxLifeTime.TabIndex = 4
        Me.TxBoxLifeTime.Text = "0"
        Me.TxBoxLifeTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxBoxKolvo
        '
        Me.TxBoxKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxKolvo.Location = New System.Drawing.Point(191, 340)
        Me.TxBoxKolvo.MaxLength = 4
        Me.TxBoxKolvo.Name = "TxBoxKolvo"
        Me.TxBoxKolvo.Size = New System.Drawing.Size(150, 26)
        Me.TxBoxKolvo.TabIndex = 3
        '
        'TxBoxPrice
        '
        Me.TxBoxPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxPrice.Location = New System.Drawing.Point(30, 340)
        Me.TxBoxPrice.MaxLength = 9
        Me.TxBoxPrice.Name = "TxBoxPrice"
        Me.TxBoxPrice.Size = New System.Drawing.Size(150, 26)
        Me.TxBoxPrice.TabIndex = 2
        '
        'TxBoxIzdat
        '
        Me.TxBoxIzdat.BackColor = System.Drawing.Color.White
        Me.TxBoxIzdat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxIzdat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxIzdat.Location = New System.Drawing.Point(30, 280)
        Me.TxBoxIzdat.MaxLength = 255
        Me.TxBoxIzdat.Name = "TxBoxIzdat"
        Me.TxBoxIzdat.ReadOnly = True
        Me.TxBoxIzdat.Size = New System.Drawing.Size(345, 26)
        Me.TxBoxIzdat.TabIndex = 38
        Me.TxBoxIzdat.TabStop = False
        '
        'TxBoxAutor
        '
        Me.TxBoxAutor.BackColor = System.Drawing.Color.White
        Me.TxBoxAutor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxAutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxAutor.Location = New System.Drawing.Point(30, 220)
        Me.TxBoxAutor.MaxLength = 255
        Me.TxBoxAutor.Name = "TxBoxAutor"
        Me.TxBoxAutor.ReadOnly = True
        Me.TxBoxAutor.Size = New System.Drawing.Size(655, 26)
        Me.TxBoxAutor.TabIndex = 37
        Me.TxBoxAutor.TabStop = False
        '
        'FormAddBooksLabelPredmet
        '
        Me.FormAddBooksLabelPredmet.AutoSize = True
        Me.FormAddBooksLabelPredmet.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAddBooksLabelPredmet.ForeColor = System.Drawing.Color.DimGray
        Me.FormAddBooksLabelPredmet.Location = New System.Drawing.Point(307, 135)
        Me.FormAddBooksLabelPredmet.Name = "FormAddBooksLabelPredmet"
        Me.FormAddBooksLabelPredmet.Size = New System.Drawing.Size(133, 18)
        Me.FormAddBooksLabelPredmet.TabIndex = 36
        Me.FormAddBooksLabelPredmet.Text = "Учебный предмет"
        '
        'FormAddBooksLabelOblast
        '
        Me.FormAddBooksLabelOblast.AutoSize = True
        Me.FormAddBooksLabelOblast.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAddBooksLabelOblast.ForeColor = System.Drawing.Color.DimGray
        Me.FormAddBooksLabelOblast.Location = New System.Drawing.Point(27, 135)
        Me.FormAddBooksLabelOblast.Name = "FormAddBooksLabelOblast"
        Me.FormAddBooksLabelOblast.Size = New System.Drawing.Size(156, 18)
        Me.FormAddBooksLabelOblast.TabIndex = 35
        Me.FormAddBooksLabelOblast.Text = "Предметная область"
        '
        'TxBoxPredmet
        '
        Me.TxBoxPredmet.BackColor = System.Drawing.Color.White
        Me.TxBoxPredmet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxPredmet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxPredmet.Location = New System.Drawing.Point(310, 155)
        Me.TxBoxPredmet.MaxLength = 100
        Me.TxBoxPredmet.Name = "TxBoxPredmet"
        Me.TxBoxPredmet.ReadOnly = True
        Me.TxBoxPredmet.Size = New System.Drawing.Size(270, 26)
        Me.TxBoxPredmet.TabIndex = 34
        Me.TxBoxPredmet.TabStop = False
        '
        'TxBoxOblast
        '
        Me.TxBoxOblast.BackColor = System.Drawing.Color.White
        Me.TxBoxOblast.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxOblast.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxOblast.Location = New System.Drawing.Point(30, 155)
        Me.TxBoxOblast.MaxLength = 100
        Me.TxBoxOblast.Name = "TxBoxOblast"
        Me.TxBoxOblast.ReadOnly = True
        Me.TxBoxOblast.Size = New System.Drawing.Size(270, 26)
        Me.TxBoxOblast.TabIndex = 33
        Me.TxBoxOblast.TabStop = False
        '
        'TxBoxKlass
        '
        Me.TxBoxKlass.BackColor = System.Drawing.Color.White
        Me.TxBoxKlass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxKlass.Location = New System.Drawing.Point(590, 155)
        Me.TxBoxKlass.MaxLength = 16
        Me.TxBoxKlass.Name = "TxBoxKlass"
        Me.TxBoxKlass.ReadOnly = True
        Me.TxBoxKlass.Size = New System.Drawing.Size(95, 26)
        Me.TxBoxKlass.TabIndex = 1
        Me.TxBoxKlass.TabStop = False
        '
        'DtTimPicker
        '
        Me.DtTimPicker.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DtTimPicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtTimPicker.Location = New System.Drawing.Point(500, 280)
        Me.DtTimPicker.MaxDate = New Date(2025, 12, 31, 0, 0, 0, 0)
        Me.DtTimPicker.MinDate = New Date(2008, 1, 1, 0, 0, 0, 0)
        Me.DtTimPicker.Name = "DtTimPicker"
        Me.DtTimPicker.Size = New System.Drawing.Size(185, 26)
        Me.DtTimPicker.TabIndex = 1
        Me.DtTimPicker.Value = New Date(2019, 6, 25, 0, 0, 0, 0)
        '
        'CmBoxYearPublish
        '
        Me.CmBoxYearPublish.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmBoxYearPublish.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBoxYearPublish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBoxYearPublish.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBoxYearPublish.FormattingEnabled = True
        Me.CmBoxYearPublish.Items.AddRange(New Object() {"2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021"})
        Me.CmBoxYearPublish.Location = New System.Drawing.Point(385, 280)
        Me.CmBoxYearPublish.Name = "CmBoxYearPublish"
        Me.CmBoxYearPublish.Size = New System.Drawing.Size(105, 28)
        Me.CmBoxYearPublish.TabIndex = 0
        '
        'FormAddBooksLabel5
        '
        Me.FormAddBooksLabel5.AutoSize = True
        Me.FormAddBooksLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAddBooksLabel5.ForeColor = System.Drawing.Color.DimGray
        Me.FormAddBooksLabel5.Location = New System.Drawing.Point(27, 255)
        Me.FormAddBooksLabel5.Name = "FormAddBooksLabel5"
        Me.FormAddBooksLabel5.Size = New System.Drawing.Size(76, 18)
        Me.FormAddBooksLabel5.TabIndex = 24
        Me.FormAddBooksLabel5.Text = "Издатель"
        '
        'TxBoxUchbn2
        '
        Me.TxBoxUchbn2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxUchbn2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxUchbn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxUchbn2.Location = New System.Drawing.Point(200, 95)
        Me.TxBoxUchbn2.MaxLength = 250
        Me.TxBoxUchbn2.Name = "TxBoxUchbn2"
        Me.TxBoxUchbn2.ReadOnly = True
        Me.TxBoxUchbn2.Size = New System.Drawing.Size(722, 26)
        Me.TxBoxUchbn2.TabIndex = 34
        Me.TxBoxUchbn2.TabStop = False
        '
        'TxBoxKlass2
        '
        Me.TxBoxKlass2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxKlass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxKlass2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxKlass2.Location = New System.Drawing.Point(200, 131)
        Me.TxBoxKlass2.MaxLength = 250
        Me.TxBoxKlass2.Name = "TxBoxKlass2"
        Me.TxBoxKlass2.ReadOnly = True
        Me.TxBoxKlass2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxKlass2.TabIndex = 34
        Me.TxBoxKlass2.TabStop = False
        '
        'TxBoxAutor2
        '
        Me.TxBoxAutor2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxAutor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxAutor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxAutor2.Location = New System.Drawing.Point(200, 167)
        Me.TxBoxAutor2.MaxLength = 250
        Me.TxBoxAutor2.Name = "TxBoxAutor2"
        Me.TxBoxAutor2.ReadOnly = True
        Me.TxBoxAutor2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxAutor2.TabIndex = 34
        Me.TxBoxAutor2.TabStop = False
        '
        'TxBoxIzdat2
        '
        Me.TxBoxIzdat2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxIzdat2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxIzdat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxIzdat2.Location = New System.Drawing.Point(200, 203)
        Me.TxBoxIzdat2.MaxLength = 250
        Me.TxBoxIzdat2.Name = "TxBoxIzdat2"
        Me.TxBoxIzdat2.ReadOnly = True
        Me.TxBoxIzdat2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxIzdat2.TabIndex = 34
        Me.TxBoxIzdat2.TabStop = False
        '
        'TxBoxIzdan2
        '
        Me.TxBoxIzdan2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxIzdan2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxIzdan2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxIzdan2.Location = New System.Drawing.Point(200, 239)
        Me.TxBoxIzdan2.MaxLength = 250
        Me.TxBoxIzdan2.Name = "TxBoxIzdan2"
        Me.TxBoxIzdan2.ReadOnly = True
        Me.TxBoxIzdan2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxIzdan2.TabIndex = 34
        Me.TxBoxIzdan2.TabStop = False
        '
        'TxBoxKuplen2
        '
        Me.TxBoxKuplen2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxKuplen2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxKuplen2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxKuplen2.Location = New System.Drawing.Point(200, 275)
        Me.TxBoxKuplen2.MaxLength = 250
        Me.TxBoxKuplen2.Name = "TxBoxKuplen2"
        Me.TxBoxKuplen2.ReadOnly = True
        Me.TxBoxKuplen2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxKuplen2.TabIndex = 34
        Me.TxBoxKuplen2.TabStop = False
        '
        'TxBoxSumm2
        '
        Me.TxBoxSumm2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxSumm2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxSumm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxSumm2.Location = New System.Drawing.Point(200, 311)
        Me.TxBoxSumm2.MaxLength = 250
        Me.TxBoxSumm2.Name = "TxBoxSumm2"
        Me.TxBoxSumm2.ReadOnly = True
        Me.TxBoxSumm2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxSumm2.TabIndex = 34
        Me.TxBoxSumm2.TabStop = False
        '
        'TxBoxKolvo2
        '
        Me.TxBoxKolvo2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxKolvo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxKolvo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxKolvo2.Location = New System.Drawing.Point(200, 347)
        Me.TxBoxKolvo2.MaxLength = 250
        Me.TxBoxKolvo2.Name = "TxBoxKolvo2"
        Me.TxBoxKolvo2.ReadOnly = True
        Me.TxBoxKolvo2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxKolvo2.TabIndex = 34
        Me.TxBoxKolvo2.TabStop = False
        '
        'TxBoxActual2
        '
        Me.TxBoxActual2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxActual2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxActual2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxActual2.Location = New System.Drawing.Point(200, 383)
        Me.TxBoxActual2.MaxLength = 250
        Me.TxBoxActual2.Name = "TxBoxActual2"
        Me.TxBoxActual2.ReadOnly = True
        Me.TxBoxActual2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxActual2.TabIndex = 34
        Me.TxBoxActual2.TabStop = False
        '
        'TxBoxDocs2
        '
        Me.TxBoxDocs2.BackColor = System.Drawing.SystemColors.Window
        Me.TxBoxDocs2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxDocs2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxDocs2.Location = New System.Drawing.Point(200, 419)
        Me.TxBoxDocs2.MaxLength = 250
        Me.TxBoxDocs2.Name = "TxBoxDocs2"
        Me.TxBoxDocs2.ReadOnly = True
        Me.TxBoxDocs2.Size = New System.Drawing.Size(480, 26)
        Me.TxBoxDocs2.TabIndex = 34
        Me.TxBoxDocs2.TabStop = False
        '
        'PicBoxCover2
        '
        Me.PicBoxCover2.BackColor = System.Drawing.Color.White
        Me.PicBoxCover2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxCover2.Location = New System.Drawing.Point(691, 131)
        Me.PicBoxCover2.Name = "PicBoxCover2"
        Me.PicBoxCover2.Size = New System.Drawing.Size(231, 314)
        Me.PicBoxCover2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxCover2.TabIndex = 43
        Me.PicBoxCover2.TabStop = False
        '
        'LabelPerchenYES
        '
        Me.LabelPerchenYES.AutoSize = True
        Me.LabelPerchenYES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPerchenYES.Location = New System.Drawing.Point(30, 495)
        Me.LabelPerchenYES.Name = "LabelPerchenYES"
        Me.LabelPerchenYES.Size = New System.Drawing.Size(229, 16)
        Me.LabelPerchenYES.TabIndex = 44
        Me.LabelPerchenYES.Text = "УЧЕБНИК СОСТОИТ В ПЕРЕЧНЕ"
        Me.LabelPerchenYES.Visible = False
        '
        'BttEdit
        '
        Me.BttEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttEdit.Location = New System.Drawing.Point(695, 485)
        Me.BttEdit.Name = "BttEdit"
        Me.BttEdit.Size = New System.Drawing.Size(225, 30)
        Me.BttEdit.TabIndex = 0
        Me.BttEdit.Text = "ИСПРАВИТЬ"
        Me.BttEdit.UseVisualStyleBackColor = True
        '
        'BttYesAdd
        '
        Me.BttYesAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttYesAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttYesAdd.Location = New System.Drawing.Point(460, 485)
        Me.BttYesAdd.Name = "BttYesAdd"
        Me.BttYesAdd.Size = New System.Drawing.Size(225, 30)
        Me.BttYesAdd.TabIndex = 1
        Me.BttYesAdd.Text = "ПОДТВЕРДИТЬ"
        Me.BttYesAdd.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(132, 321)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 16)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "СУММА"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(77, 285)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "ДАТА ПОКУПКИ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(54, 357)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 16)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "КОЛИЧЕСТВО ЭКЗ."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(85, 249)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "ГОД ИЗДАНИЯ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(118, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 16)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "АВТОР(ы)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(69, 214)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 16)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "ИЗДАТЕЛЬСТВО"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(31, 393)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(158, 16)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "СРОК ЭКСПЛУАТАЦИИ"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(43, 430)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 16)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "ОСНОВАНИЕ УЧЕТА"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(115, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 16)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "УЧЕБНИК"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(137, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 16)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "КЛАСС"
        '
        'LabelPerchenNO
        '
        Me.LabelPerchenNO.AutoSize = True
        Me.LabelPerchenNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPerchenNO.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelPerchenNO.Location = New System.Drawing.Point(30, 495)
        Me.LabelPerchenNO.Name = "LabelPerchenNO"
        Me.LabelPerchenNO.Size = New System.Drawing.Size(249, 16)
        Me.LabelPerchenNO.TabIndex = 45
        Me.LabelPerchenNO.Text = "УЧЕБНИК ИСКЛЮЧЕН ИЗ ПЕРЕЧНЯ"
        Me.LabelPerchenNO.Visible = False
        '
        'GrBoxPrepare
        '
        Me.GrBoxPrepare.BackColor = System.Drawing.Color.White
        Me.GrBoxPrepare.Controls.Add(Me.Label12)
        Me.GrBoxPrepare.Controls.Add(Me.TxBoxKatalog)
        Me.GrBoxPrepare.Controls.Add(Me.LblISBN)
        Me.GrBoxPrepare.Controls.Add(Me.PicBoxCover1)
        Me.GrBoxPrepare.Controls.Add(Me.TxBoxUchbnk)
        Me.GrBoxPrepare.Controls.Add(Me.FormAddBooksLabel2)
        Me.GrBoxPrepare.Controls.Add(Me.TxBoxLifeTime)
        Me.GrBoxPrepare.Controls.Add(Me.FormAddBooksLabel3)
        Me.GrBoxPrepare.Controls.Add(Me.TxBoxKolvo)
        Me.GrBoxPrepare.Controls.Add(Me.FormAddBooksLabel11)
        Me.GrBoxPrepare.Controls.Add(Me.LblInfo1)
        Me.GrBoxPrepare.Controls.Add(Me.TxBoxPrice)
        Me.GrBoxPrepare.Controls.Add(Me.FormAddBooksLabel10)
        Me.GrBoxPrepare.Controls.Add(Me.TxBoxIzdat)
        Me.GrBoxPrepare.Controls.Add(Me.FormAddBooksLabel5)
        Me.GrBoxPrepare.Controls.Add(Me.TxBoxAutor)
        Me.GrBoxPrepare.Controls.Add(Me.FormAddBooksLabel4)
        Me.GrBoxPrepare.Controls.Add(Me.FormAddBooksLabelPredmet)
        Me.GrBoxPrepare.Controls.Add(Me.FormAddBooksLabel6)
        Me.GrBoxPrepare.Controls.Add(Me.FormAddBooksLabelOblast)
        Me.GrBoxPrepare.Controls.Add(Me.FormAddBooksLabel9)
        Me.GrBoxPrepare.Controls.Add(Me.TxBoxPredmet)
        Me.GrBoxPrepare.Controls.Add(Me.FormAddBooksLabel7)
        Me.GrBoxPrepare.Controls.Add(Me.TxBoxOblast)
        Me.GrBoxPrepare.Controls.Add(Me.FormAddBooksLabel8)
        Me.GrBoxPrepare.Controls.Add(Me.TxBoxDocs)
        Me.GrBoxPrepare.Controls.Add(Me.TxBoxKlass)
        Me.GrBoxPrepare.Controls.Add(Me.CmBoxYearPublish)
        Me.GrBoxPrepare.Controls.Add(Me.DtTimPicker)
        Me.GrBoxPrepare.Controls.Add(Me.BttESC)
        Me.GrBoxPrepare.Controls.Add(Me.BttOK)
        Me.GrBoxPrepare.Controls.Add(Me.LblSizeUp)
        Me.GrBoxPrepare.Location = New System.Drawing.Point(25, 75)
        Me.GrBoxPrepare.MaximumSize = New System.Drawing.Size(952, 535)
        Me.GrBoxPrepare.MinimumSize = New System.Drawing.Size(952, 535)
        Me.GrBoxPrepare.Name = "GrBoxPrepare"
        Me.GrBoxPrepare.Size = New System.Drawing.Size(952, 535)
        Me.GrBoxPrepare.TabIndex = 46
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(510, 315)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 18)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Каталожный №"
        '
        'TxBoxKatalog
        '
        Me.TxBoxKatalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxKatalog.Location = New System.Drawing.Point(513, 340)
        Me.TxBoxKatalog.MaxLength = 30
        Me.TxBoxKatalog.Name = "TxBoxKatalog"
        Me.TxBoxKatalog.Size = New System.Drawing.Size(172, 26)
        Me.TxBoxKatalog.TabIndex = 5
        '
        'LblISBN
        '
        Me.LblISBN.AutoSize = True
        Me.LblISBN.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblISBN.Location = New System.Drawing.Point(775, 46)
        Me.LblISBN.Name = "LblISBN"
        Me.LblISBN.Size = New System.Drawing.Size(147, 25)
        Me.LblISBN.TabIndex = 44
        Me.LblISBN.Text = "xxxx-xxx-xxxx"
        Me.LblISBN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PicBoxCover1
        '
        Me.PicBoxCover1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxCover1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBoxCover1.Location = New System.Drawing.Point(710, 155)
        Me.PicBoxCover1.Name = "PicBoxCover1"
        Me.PicBoxCover1.Size = New System.Drawing.Size(210, 270)
        Me.PicBoxCover1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxCover1.TabIndex = 43
        Me.PicBoxCover1.TabStop = False
        '
        'TxBoxUchbnk
        '
        Me.TxBoxUchbnk.BackColor = System.Drawing.Color.White
        Me.TxBoxUchbnk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxUchbnk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxUchbnk.Location = New System.Drawing.Point(30, 95)
        Me.TxBoxUchbnk.MaxLength = 255
        Me.TxBoxUchbnk.Name = "TxBoxUchbnk"
        Me.TxBoxUchbnk.ReadOnly = True
        Me.TxBoxUchbnk.Size = New System.Drawing.Size(892, 26)
        Me.TxBoxUchbnk.TabIndex = 42
        Me.TxBoxUchbnk.TabStop = False
        '
        'LblSizeUp
        '
        Me.LblSizeUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSizeUp.ForeColor = System.Drawing.Color.Coral
        Me.LblSizeUp.Location = New System.Drawing.Point(710, 131)
        Me.LblSizeUp.Name = "LblSizeUp"
        Me.LblSizeUp.Size = New System.Drawing.Size(210, 27)
        Me.LblSizeUp.TabIndex = 47
        Me.LblSizeUp.Text = "Нажмите для увеличения"
        Me.LblSizeUp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblSizeUp.Visible = False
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
        Me.LblNameForm.Size = New System.Drawing.Size(949, 21)
        Me.LblNameForm.TabIndex = 82
        Me.LblNameForm.Text = "Создание карточки партии учебников"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(933, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 81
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
        'GrBoxWrite
        '
        Me.GrBoxWrite.BackColor = System.Drawing.Color.White
        Me.GrBoxWrite.Controls.Add(Me.LblKatalog)
        Me.GrBoxWrite.Controls.Add(Me.Label11)
        Me.GrBoxWrite.Controls.Add(Me.PicBoxCover2)
        Me.GrBoxWrite.Controls.Add(Me.Label9)
        Me.GrBoxWrite.Controls.Add(Me.LabelPerchenYES)
        Me.GrBoxWrite.Controls.Add(Me.LabelPerchenNO)
        Me.GrBoxWrite.Controls.Add(Me.BttEdit)
        Me.GrBoxWrite.Controls.Add(Me.Label10)
        Me.GrBoxWrite.Controls.Add(Me.BttYesAdd)
        Me.GrBoxWrite.Controls.Add(Me.TxBoxUchbn2)
        Me.GrBoxWrite.Controls.Add(Me.TxBoxDocs2)
        Me.GrBoxWrite.Controls.Add(Me.TxBoxKlass2)
        Me.GrBoxWrite.Controls.Add(Me.Label1)
        Me.GrBoxWrite.Controls.Add(Me.Label8)
        Me.GrBoxWrite.Controls.Add(Me.TxBoxActual2)
        Me.GrBoxWrite.Controls.Add(Me.TxBoxAutor2)
        Me.GrBoxWrite.Controls.Add(Me.Label2)
        Me.GrBoxWrite.Controls.Add(Me.Label7)
        Me.GrBoxWrite.Controls.Add(Me.TxBoxKolvo2)
        Me.GrBoxWrite.Controls.Add(Me.TxBoxIzdat2)
        Me.GrBoxWrite.Controls.Add(Me.Label3)
        Me.GrBoxWrite.Controls.Add(Me.Label6)
        Me.GrBoxWrite.Controls.Add(Me.TxBoxSumm2)
        Me.GrBoxWrite.Controls.Add(Me.TxBoxIzdan2)
        Me.GrBoxWrite.Controls.Add(Me.Label4)
        Me.GrBoxWrite.Controls.Add(Me.Label5)
        Me.GrBoxWrite.Controls.Add(Me.TxBoxKuplen2)
        Me.GrBoxWrite.Location = New System.Drawing.Point(25, 75)
        Me.GrBoxWrite.MaximumSize = New System.Drawing.Size(952, 535)
        Me.GrBoxWrite.MinimumSize = New System.Drawing.Size(952, 535)
        Me.GrBoxWrite.Name = "GrBoxWrite"
        Me.GrBoxWrite.Size = New System.Drawing.Size(952, 535)
        Me.GrBoxWrite.TabIndex = 84
        '
        'LblKatalog
        '
        Me.LblKatalog.AutoSize = True
        Me.LblKatalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKatalog.Location = New System.Drawing.Point(775, 46)
        Me.LblKatalog.Name = "LblKatalog"
        Me.LblKatalog.Size = New System.Drawing.Size(147, 25)
        Me.LblKatalog.TabIndex = 47
        Me.LblKatalog.Text = "xxxx-xxx-xxxx"
        Me.LblKatalog.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.Location = New System.Drawing.Point(20, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(669, 20)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Пожалуйста, проверьте правильность введенных данных о новом учебнике."
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.MaximumSize = New System.Drawing.Size(952, 585)
        Me.PanBackGround.MinimumSize = New System.Drawing.Size(952, 585)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(952, 585)
        Me.PanBackGround.TabIndex = 85
        '
        'FormBooksAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttClose
        Me.ClientSize = New System.Drawing.Size(998, 633)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.GrBoxPrepare)
        Me.Controls.Add(Me.GrBoxWrite)
        Me.Controls.Add(Me.PanBackGround)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1000, 635)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 635)
        Me.Name = "FormBooksAdd"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PicBoxCover2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxPrepare.ResumeLayout(False)
        Me.GrBoxPrepare.PerformLayout()
        CType(Me.PicBoxCover1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttClose.ResumeLayout(False)
        Me.GrBoxWrite.ResumeLayout(False)
        Me.GrBoxWrite.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents TxBoxDocs As System.Windows.Forms.TextBox
    Friend WithEvents FormAddBooksLabel2 As System.Windows.Forms.Label
    Friend WithEvents FormAddBooksLabel3 As System.Windows.Forms.Label
    Friend WithEvents FormAddBooksLabel11 As System.Windows.Forms.Label
    Friend WithEvents FormAddBooksLabel4 As System.Windows.Forms.Label
    Friend WithEvents FormAddBooksLabel6 As System.Windows.Forms.Label
    Friend WithEvents FormAddBooksLabel7 As System.Windows.Forms.Label
    Friend WithEvents FormAddBooksLabel10 As System.Windows.Forms.Label
    Friend WithEvents FormAddBooksLabel8 As System.Windows.Forms.Label
    Friend WithEvents FormAddBooksLabel9 As System.Windows.Forms.Label
    Friend WithEvents LblInfo1 As System.Windows.Forms.Label
    Friend WithEvents FormAddBooksLabel5 As System.Windows.Forms.Label
    Friend WithEvents CmBoxYearPublish As System.Windows.Forms.ComboBox
    Friend WithEvents BttOK As System.Windows.Forms.Button
    Friend WithEvents TxBoxUchbn2 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxKlass2 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxAutor2 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxIzdat2 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxIzdan2 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxKuplen2 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxSumm2 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxKolvo2 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxActual2 As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxDocs2 As System.Windows.Forms.TextBox
    Friend WithEvents DtTimPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BttEdit As System.Windows.Forms.Button
    Friend WithEvents BttYesAdd As System.Windows.Forms.Button
    Friend WithEvents PicBoxCover2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelPerchenNO As System.Windows.Forms.Label
    Friend WithEvents LabelPerchenYES As System.Windows.Forms.Label
    Friend WithEvents TxBoxKlass As System.Windows.Forms.TextBox
    Friend WithEvents FormAddBooksLabelPredmet As System.Windows.Forms.Label
    Friend WithEvents FormAddBooksLabelOblast As System.Windows.Forms.Label
    Friend WithEvents TxBoxPredmet As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxOblast As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxIzdat As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxAutor As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxLifeTime As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxKolvo As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxPrice As System.Windows.Forms.TextBox
    Friend WithEvents GrBoxPrepare As System.Windows.Forms.Panel
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents GrBoxWrite As System.Windows.Forms.Panel
    Friend WithEvents TxBoxUchbnk As System.Windows.Forms.TextBox
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents PicBoxCover1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxBoxKatalog As System.Windows.Forms.TextBox
    Friend WithEvents LblISBN As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LblKatalog As System.Windows.Forms.Label
    Friend WithEvents LblSizeUp As System.Windows.Forms.Label
End Class
