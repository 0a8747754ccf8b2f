<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBooksCard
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBooksCard))
        Me.BttAbnmtKlss = New System.Windows.Forms.Button()
        Me.DGVKlass = New System.Windows.Forms.DataGridView()
        Me.PicBoxCOVERmin = New System.Windows.Forms.PictureBox()
        Me.BttADDBooks = New System.Windows.Forms.Button()
        Me.BttDELBooks = New System.Windows.Forms.Button()
        Me.BttNotifSet = New System.Windows.Forms.Button()
        Me.DGVUchbnkSelect = New System.Windows.Forms.DataGridView()
        Me.BttExit = New System.Windows.Forms.Button()
        Me.TextBoxPredmet = New System.Windows.Forms.TextBox()
        Me.TextBoxKlass = New System.Windows.Forms.TextBox()
        Me.TextBoxAvtor = New System.Windows.Forms.TextBox()
        Me.TextBoxIzdatel = New System.Windows.Forms.TextBox()
        Me.TextBoxDataIzdaniya = New System.Windows.Forms.TextBox()
        Me.TextBoxDataSpisaniya = New System.Windows.Forms.TextBox()
        Me.TextBoxPrichina = New System.Windows.Forms.TextBox()
        Me.TextBoxUchebnikID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.BttAbnmtPrepd = New System.Windows.Forms.Button()
        Me.BttAbnmtUchnk = New System.Windows.Forms.Button()
        Me.DGVPrepod = New System.Windows.Forms.DataGridView()
        Me.DGVUchenik = New System.Windows.Forms.DataGridView()
        Me.DGVSpisano = New System.Windows.Forms.DataGridView()
        Me.DGVObmen = New System.Windows.Forms.DataGridView()
        Me.DGVDolg = New System.Windows.Forms.DataGridView()
        Me.BttDgvKlassy = New System.Windows.Forms.Button()
        Me.BttDgvPrepd = New System.Windows.Forms.Button()
        Me.BttDgvUchnk = New System.Windows.Forms.Button()
        Me.BttDgvSpisano = New System.Windows.Forms.Button()
        Me.BttDgvObmen = New System.Windows.Forms.Button()
        Me.BttDgvDolg = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.PanPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        CType(Me.DGVKlass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxCOVERmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVUchbnkSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBackGround.SuspendLayout()
        CType(Me.DGVPrepod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVUchenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVSpisano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVObmen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVDolg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttClose.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.PanPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'BttAbnmtKlss
        '
        Me.BttAbnmtKlss.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttAbnmtKlss.Location = New System.Drawing.Point(9, 515)
        Me.BttAbnmtKlss.Name = "BttAbnmtKlss"
        Me.BttAbnmtKlss.Size = New System.Drawing.Size(137, 25)
        Me.BttAbnmtKlss.TabIndex = 31
        Me.BttAbnmtKlss.Text = "ВЫДАТЬ В КЛАССЫ"
        Me.BttAbnmtKlss.UseVisualStyleBackColor = True
        '
        'DGVKlass
        '
        Me.DGVKlass.AllowUserToAddRows = False
        Me.DGVKlass.AllowUserToDeleteRows = False
        Me.DGVKlass.AllowUserToResizeRows = False
        Me.DGVKlass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVKlass.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVKlass.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVKlass.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVKlass.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVKlass.Location = New System.Drawing.Point(155, 355)
        Me.DGVKlass.Name = "DGVKlass"
        Me.DGVKlass.ReadOnly = True
        Me.DGVKlass.RowHeadersVisible = False
        Me.DGVKlass.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVKlass.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVKlass.RowTemplate.Height = 26
        Me.DGVKlass.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVKlass.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVKlass.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVKlass.Size = New System.Drawing.Size(783, 245)
        Me.DGVKlass.TabIndex = 30
        '
        'PicBoxCOVERmin
        '
        Me.PicBoxCOVERmin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxCOVERmin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBoxCOVERmin.Location = New System.Drawing.Point(10, 50)
        Me.PicBoxCOVERmin.Name = "PicBoxCOVERmin"
        Me.PicBoxCOVERmin.Size = New System.Drawing.Size(135, 185)
        Me.PicBoxCOVERmin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxCOVERmin.TabIndex = 29
        Me.PicBoxCOVERmin.TabStop = False
        '
        'BttADDBooks
        '
        Me.BttADDBooks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttADDBooks.Location = New System.Drawing.Point(9, 255)
        Me.BttADDBooks.Name = "BttADDBooks"
        Me.BttADDBooks.Size = New System.Drawing.Size(137, 25)
        Me.BttADDBooks.TabIndex = 5
        Me.BttADDBooks.TabStop = False
        Me.BttADDBooks.Text = "ДОБАВИТЬ УЧЕБНИК"
        Me.BttADDBooks.UseVisualStyleBackColor = True
        '
        'BttDELBooks
        '
        Me.BttDELBooks.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttDELBooks.Location = New System.Drawing.Point(9, 285)
        Me.BttDELBooks.Name = "BttDELBooks"
        Me.BttDELBooks.Size = New System.Drawing.Size(137, 25)
        Me.BttDELBooks.TabIndex = 4
        Me.BttDELBooks.Text = "СПИСАТЬ УЧЕБНИК"
        Me.BttDELBooks.UseVisualStyleBackColor = True
        '
        'BttNotifSet
        '
        Me.BttNotifSet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttNotifSet.Location = New System.Drawing.Point(9, 315)
        Me.BttNotifSet.Name = "BttNotifSet"
        Me.BttNotifSet.Size = New System.Drawing.Size(137, 25)
        Me.BttNotifSet.TabIndex = 4
        Me.BttNotifSet.Text = "НАПОМИНАНИЯ"
        Me.BttNotifSet.UseVisualStyleBackColor = True
        '
        'DGVUchbnkSelect
        '
        Me.DGVUchbnkSelect.AllowUserToAddRows = False
        Me.DGVUchbnkSelect.AllowUserToDeleteRows = False
        Me.DGVUchbnkSelect.AllowUserToResizeRows = False
        Me.DGVUchbnkSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVUchbnkSelect.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVUchbnkSelect.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVUchbnkSelect.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVUchbnkSelect.Location = New System.Drawing.Point(155, 50)
        Me.DGVUchbnkSelect.MultiSelect = False
        Me.DGVUchbnkSelect.Name = "DGVUchbnkSelect"
        Me.DGVUchbnkSelect.ReadOnly = True
        Me.DGVUchbnkSelect.RowHeadersVisible = False
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVUchbnkSelect.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVUchbnkSelect.RowTemplate.Height = 26
        Me.DGVUchbnkSelect.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVUchbnkSelect.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVUchbnkSelect.Size = New System.Drawing.Size(783, 290)
        Me.DGVUchbnkSelect.TabIndex = 32
        '
        'BttExit
        '
        Me.BttExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttExit.Location = New System.Drawing.Point(738, 610)
        Me.BttExit.Name = "BttExit"
        Me.BttExit.Size = New System.Drawing.Size(200, 30)
        Me.BttExit.TabIndex = 0
        Me.BttExit.Text = "ВЫХОД"
        Me.BttExit.UseVisualStyleBackColor = True
        '
        'TextBoxPredmet
        '
        Me.TextBoxPredmet.Enabled = False
        Me.TextBoxPredmet.Location = New System.Drawing.Point(125, -52)
        Me.TextBoxPredmet.MaxLength = 250
        Me.TextBoxPredmet.Name = "TextBoxPredmet"
        Me.TextBoxPredmet.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxPredmet.TabIndex = 2
        Me.TextBoxPredmet.TabStop = False
        '
        'TextBoxKlass
        '
        Me.TextBoxKlass.Enabled = False
        Me.TextBoxKlass.Location = New System.Drawing.Point(227, -52)
        Me.TextBoxKlass.MaxLength = 15
        Me.TextBoxKlass.Name = "TextBoxKlass"
        Me.TextBoxKlass.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxKlass.TabIndex = 3
        Me.TextBoxKlass.TabStop = False
        '
        'TextBoxAvtor
        '
        Me.TextBoxAvtor.Enabled = False
        Me.TextBoxAvtor.Location = New System.Drawing.Point(329, -52)
        Me.TextBoxAvtor.MaxLength = 150
        Me.TextBoxAvtor.Name = "TextBoxAvtor"
        Me.TextBoxAvtor.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxAvtor.TabIndex = 4
        Me.TextBoxAvtor.TabStop = False
        '
        'TextBoxIzdatel
        '
        Me.TextBoxIzdatel.Enabled = False
        Me.TextBoxIzdatel.Location = New System.Drawing.Point(431, -52)
        Me.TextBoxIzdatel.MaxLength = 150
        Me.TextBoxIzdatel.Name = "TextBoxIzdatel"
        Me.TextBoxIzdatel.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxIzdatel.TabIndex = 5
        Me.TextBoxIzdatel.TabStop = False
        '
        'TextBoxDataIzdaniya
        '
        Me.TextBoxDataIzdaniya.Enabled = False
        Me.TextBoxDataIzdaniya.Location = New System.Drawing.Point(533, -52)
        Me.TextBoxDataIzdaniya.MaxLength = 4
        Me.TextBoxDataIzdaniya.Name = "TextBoxDataIzdaniya"
        Me.TextBoxDataIzdaniya.Size = New System.Drawing.Size(97, 20)
        Me.TextBoxDataIzdaniya.TabIndex = 6
        Me.TextBoxDataIzdaniya.TabStop = False
        '
        'TextBoxDataSpisaniya
        '
        Me.TextBoxDataSpisaniya.Enabled = False
        Me.TextBoxDataSpisaniya.Location = New System.Drawing.Point(636, -52)
        Me.TextBoxDataSpisaniya.MaxLength = 10
        Me.TextBoxDataSpisaniya.Name = "TextBoxDataSpisaniya"
        Me.TextBoxDataSpisaniya.Size = New System.Drawing.Size(97, 20)
        Me.TextBoxDataSpisaniya.TabIndex = 6
        Me.TextBoxDataSpisaniya.TabStop = False
        '
        'TextBoxPrichina
        '
        Me.TextBoxPrichina.Enabled = False
        Me.TextBoxPrichina.Location = New System.Drawing.Point(739, -52)
        Me.TextBoxPrichina.MaxLength = 255
        Me.TextBoxPrichina.Name = "TextBoxPrichina"
        Me.TextBoxPrichina.Size = New System.Drawing.Size(97, 20)
        Me.TextBoxPrichina.TabIndex = 6
        Me.TextBoxPrichina.TabStop = False
        '
        'TextBoxUchebnikID
        '
        Me.TextBoxUchebnikID.Enabled = False
        Me.TextBoxUchebnikID.Location = New System.Drawing.Point(23, -52)
        Me.TextBoxUchebnikID.MaxLength = 150
        Me.TextBoxUchebnikID.Name = "TextBoxUchebnikID"
        Me.TextBoxUchebnikID.Size = New System.Drawing.Size(96, 20)
        Me.TextBoxUchebnikID.TabIndex = 2
        Me.TextBoxUchebnikID.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, -71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "UchebnikID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(122, -71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Predmet"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(224, -71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Klass"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(326, -71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Avtor"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(428, -71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Izdatel"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(530, -71)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "DataIzdaniya"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(633, -71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "DataSpisaniya"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(736, -71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Prichina"
        '
        'PanBackGround
        '
        Me.PanBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.BttAbnmtPrepd)
        Me.PanBackGround.Controls.Add(Me.BttAbnmtUchnk)
        Me.PanBackGround.Controls.Add(Me.BttAbnmtKlss)
        Me.PanBackGround.Controls.Add(Me.PicBoxCOVERmin)
        Me.PanBackGround.Controls.Add(Me.DGVUchbnkSelect)
        Me.PanBackGround.Controls.Add(Me.BttNotifSet)
        Me.PanBackGround.Controls.Add(Me.BttADDBooks)
        Me.PanBackGround.Controls.Add(Me.BttDELBooks)
        Me.PanBackGround.Controls.Add(Me.BttExit)
        Me.PanBackGround.Controls.Add(Me.DGVKlass)
        Me.PanBackGround.Controls.Add(Me.DGVPrepod)
        Me.PanBackGround.Controls.Add(Me.DGVUchenik)
        Me.PanBackGround.Controls.Add(Me.DGVSpisano)
        Me.PanBackGround.Controls.Add(Me.DGVObmen)
        Me.PanBackGround.Controls.Add(Me.DGVDolg)
        Me.PanBackGround.Controls.Add(Me.BttDgvKlassy)
        Me.PanBackGround.Controls.Add(Me.BttDgvPrepd)
        Me.PanBackGround.Controls.Add(Me.BttDgvUchnk)
        Me.PanBackGround.Controls.Add(Me.BttDgvSpisano)
        Me.PanBackGround.Controls.Add(Me.BttDgvObmen)
        Me.PanBackGround.Controls.Add(Me.BttDgvDolg)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(950, 650)
        Me.PanBackGround.TabIndex = 8
        '
        'BttAbnmtPrepd
        '
        Me.BttAbnmtPrepd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttAbnmtPrepd.Location = New System.Drawing.Point(9, 575)
        Me.BttAbnmtPrepd.Name = "BttAbnmtPrepd"
        Me.BttAbnmtPrepd.Size = New System.Drawing.Size(137, 25)
        Me.BttAbnmtPrepd.TabIndex = 291
        Me.BttAbnmtPrepd.Text = "ВЫДАТЬ УЧИТЕЛЮ"
        Me.BttAbnmtPrepd.UseVisualStyleBackColor = True
        '
        'BttAbnmtUchnk
        '
        Me.BttAbnmtUchnk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttAbnmtUchnk.Location = New System.Drawing.Point(9, 545)
        Me.BttAbnmtUchnk.Name = "BttAbnmtUchnk"
        Me.BttAbnmtUchnk.Size = New System.Drawing.Size(137, 25)
        Me.BttAbnmtUchnk.TabIndex = 290
        Me.BttAbnmtUchnk.Text = "ВЫДАТЬ УЧЕНИКУ"
        Me.BttAbnmtUchnk.UseVisualStyleBackColor = True
        '
        'DGVPrepod
        '
        Me.DGVPrepod.AllowUserToAddRows = False
        Me.DGVPrepod.AllowUserToDeleteRows = False
        Me.DGVPrepod.AllowUserToResizeRows = False
        Me.DGVPrepod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVPrepod.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPrepod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGVPrepod.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPrepod.DefaultCellStyle = DataGridViewCellStyle7
        Me.DGVPrepod.Location = New System.Drawing.Point(155, 355)
        Me.DGVPrepod.Name = "DGVPrepod"
        Me.DGVPrepod.ReadOnly = True
        Me.DGVPrepod.RowHeadersVisible = False
        Me.DGVPrepod.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVPrepod.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DGVPrepod.RowTemplate.Height = 26
        Me.DGVPrepod.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPrepod.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVPrepod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVPrepod.Size = New System.Drawing.Size(783, 245)
        Me.DGVPrepod.TabIndex = 288
        '
        'DGVUchenik
        '
        Me.DGVUchenik.AllowUserToAddRows = False
        Me.DGVUchenik.AllowUserToDeleteRows = False
        Me.DGVUchenik.AllowUserToResizeRows = False
        Me.DGVUchenik.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVUchenik.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVUchenik.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DGVUchenik.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVUchenik.DefaultCellStyle = DataGridViewCellStyle10
        Me.DGVUchenik.Location = New System.Drawing.Point(155, 355)
        Me.DGVUchenik.Name = "DGVUchenik"
        Me.DGVUchenik.ReadOnly = True
        Me.DGVUchenik.RowHeadersVisible = False
        Me.DGVUchenik.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVUchenik.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DGVUchenik.RowTemplate.Height = 26
        Me.DGVUchenik.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVUchenik.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVUchenik.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVUchenik.Size = New System.Drawing.Size(783, 245)
        Me.DGVUchenik.TabIndex = 289
        '
        'DGVSpisano
        '
        Me.DGVSpisano.AllowUserToAddRows = False
        Me.DGVSpisano.AllowUserToDeleteRows = False
        Me.DGVSpisano.AllowUserToResizeRows = False
        Me.DGVSpisano.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVSpisano.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSpisano.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DGVSpisano.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSpisano.DefaultCellStyle = DataGridViewCellStyle13
        Me.DGVSpisano.Location = New System.Drawing.Point(155, 355)
        Me.DGVSpisano.Name = "DGVSpisano"
        Me.DGVSpisano.ReadOnly = True
        Me.DGVSpisano.RowHeadersVisible = False
        Me.DGVSpisano.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVSpisano.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.DGVSpisano.RowTemplate.Height = 26
        Me.DGVSpisano.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSpisano.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVSpisano.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVSpisano.Size = New System.Drawing.Size(783, 245)
        Me.DGVSpisano.TabIndex = 295
        '
        'DGVObmen
        '
        Me.DGVObmen.AllowUserToAddRows = False
        Me.DGVObmen.AllowUserToDeleteRows = False
        Me.DGVObmen.AllowUserToResizeRows = False
        Me.DGVObmen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVObmen.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVObmen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DGVObmen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVObmen.DefaultCellStyle = DataGridViewCellStyle16
        Me.DGVObmen.Location = New System.Drawing.Point(155, 355)
        Me.DGVObmen.Name = "DGVObmen"
        Me.DGVObmen.ReadOnly = True
        Me.DGVObmen.RowHeadersVisible = False
        Me.DGVObmen.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVObmen.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.DGVObmen.RowTemplate.Height = 26
        Me.DGVObmen.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVObmen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVObmen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVObmen.Size = New System.Drawing.Size(783, 245)
        Me.DGVObmen.TabIndex = 294
        '
        'DGVDolg
        '
        Me.DGVDolg.AllowUserToAddRows = False
        Me.DGVDolg.AllowUserToDeleteRows = False
        Me.DGVDolg.AllowUserToResizeRows = False
        Me.DGVDolg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVDolg.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVDolg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DGVDolg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVDolg.DefaultCellStyle = DataGridViewCellStyle19
        Me.DGVDolg.Location = New System.Drawing.Point(155, 355)
        Me.DGVDolg.Name = "DGVDolg"
        Me.DGVDolg.ReadOnly = True
        Me.DGVDolg.RowHeadersVisible = False
        Me.DGVDolg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVDolg.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.DGVDolg.RowTemplate.Height = 26
        Me.DGVDolg.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVDolg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVDolg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVDolg.Size = New System.Drawing.Size(783, 245)
        Me.DGVDolg.TabIndex = 297
        '
        'BttDgvKlassy
        '
        Me.BttDgvKlassy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttDgvKlassy.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.BttDgvKlassy.Enabled = False
        Me.BttDgvKlassy.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BttDgvKlassy.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvKlassy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvKlassy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvKlassy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttDgvKlassy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDgvKlassy.Location = New System.Drawing.Point(60, 355)
        Me.BttDgvKlassy.Name = "BttDgvKlassy"
        Me.BttDgvKlassy.Size = New System.Drawing.Size(100, 25)
        Me.BttDgvKlassy.TabIndex = 33
        Me.BttDgvKlassy.Text = "КЛАССЫ"
        Me.BttDgvKlassy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BttDgvKlassy.UseVisualStyleBackColor = False
        '
        'BttDgvPrepd
        '
        Me.BttDgvPrepd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttDgvPrepd.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.BttDgvPrepd.Enabled = False
        Me.BttDgvPrepd.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BttDgvPrepd.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvPrepd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvPrepd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvPrepd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttDgvPrepd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDgvPrepd.Location = New System.Drawing.Point(65, 379)
        Me.BttDgvPrepd.Name = "BttDgvPrepd"
        Me.BttDgvPrepd.Size = New System.Drawing.Size(100, 25)
        Me.BttDgvPrepd.TabIndex = 34
        Me.BttDgvPrepd.Text = "УЧИТЕЛЯ"
        Me.BttDgvPrepd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BttDgvPrepd.UseVisualStyleBackColor = False
        '
        'BttDgvUchnk
        '
        Me.BttDgvUchnk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttDgvUchnk.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.BttDgvUchnk.Enabled = False
        Me.BttDgvUchnk.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BttDgvUchnk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvUchnk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvUchnk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvUchnk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttDgvUchnk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDgvUchnk.Location = New System.Drawing.Point(65, 403)
        Me.BttDgvUchnk.Name = "BttDgvUchnk"
        Me.BttDgvUchnk.Size = New System.Drawing.Size(100, 25)
        Me.BttDgvUchnk.TabIndex = 35
        Me.BttDgvUchnk.Text = "УЧЕНИКИ"
        Me.BttDgvUchnk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BttDgvUchnk.UseVisualStyleBackColor = False
        '
        'BttDgvSpisano
        '
        Me.BttDgvSpisano.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttDgvSpisano.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.BttDgvSpisano.Enabled = False
        Me.BttDgvSpisano.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BttDgvSpisano.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvSpisano.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvSpisano.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvSpisano.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttDgvSpisano.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDgvSpisano.Location = New System.Drawing.Point(65, 427)
        Me.BttDgvSpisano.Name = "BttDgvSpisano"
        Me.BttDgvSpisano.Size = New System.Drawing.Size(100, 25)
        Me.BttDgvSpisano.TabIndex = 292
        Me.BttDgvSpisano.Text = "СПИСАНО"
        Me.BttDgvSpisano.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BttDgvSpisano.UseVisualStyleBackColor = False
        '
        'BttDgvObmen
        '
        Me.BttDgvObmen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttDgvObmen.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.BttDgvObmen.Enabled = False
        Me.BttDgvObmen.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BttDgvObmen.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvObmen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvObmen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvObmen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttDgvObmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDgvObmen.Location = New System.Drawing.Point(65, 451)
        Me.BttDgvObmen.Name = "BttDgvObmen"
        Me.BttDgvObmen.Size = New System.Drawing.Size(100, 25)
        Me.BttDgvObmen.TabIndex = 293
        Me.BttDgvObmen.Text = "В ОБМЕНЕ"
        Me.BttDgvObmen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BttDgvObmen.UseVisualStyleBackColor = False
        '
        'BttDgvDolg
        '
        Me.BttDgvDolg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttDgvDolg.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.BttDgvDolg.Enabled = False
        Me.BttDgvDolg.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.BttDgvDolg.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvDolg.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvDolg.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttDgvDolg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttDgvDolg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDgvDolg.Location = New System.Drawing.Point(65, 475)
        Me.BttDgvDolg.Name = "BttDgvDolg"
        Me.BttDgvDolg.Size = New System.Drawing.Size(100, 25)
        Me.BttDgvDolg.TabIndex = 296
        Me.BttDgvDolg.Text = "ДОЛГИ (кл)"
        Me.BttDgvDolg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BttDgvDolg.UseVisualStyleBackColor = False
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(933, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 83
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
        Me.LblNameForm.TabIndex = 84
        Me.LblNameForm.Text = "Картотека учебников"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(900, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 91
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
        'PanPrint
        '
        Me.PanPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPrint.BackColor = System.Drawing.Color.Snow
        Me.PanPrint.Controls.Add(Me.BttPrint)
        Me.PanPrint.Location = New System.Drawing.Point(850, 25)
        Me.PanPrint.Name = "PanPrint"
        Me.PanPrint.Size = New System.Drawing.Size(40, 40)
        Me.PanPrint.TabIndex = 94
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
        Me.BttPrint.Image = CType(resources.GetObject("BttPrint.Image"), System.Drawing.Image)
        Me.BttPrint.Location = New System.Drawing.Point(5, 5)
        Me.BttPrint.Name = "BttPrint"
        Me.BttPrint.Size = New System.Drawing.Size(30, 30)
        Me.BttPrint.TabIndex = 1
        Me.BttPrint.UseVisualStyleBackColor = False
        '
        'FormBooksCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttClose
        Me.ClientSize = New System.Drawing.Size(998, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanPrint)
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxIzdatel)
        Me.Controls.Add(Me.TextBoxPrichina)
        Me.Controls.Add(Me.TextBoxDataSpisaniya)
        Me.Controls.Add(Me.TextBoxDataIzdaniya)
        Me.Controls.Add(Me.TextBoxAvtor)
        Me.Controls.Add(Me.TextBoxKlass)
        Me.Controls.Add(Me.TextBoxUchebnikID)
        Me.Controls.Add(Me.TextBoxPredmet)
        Me.Controls.Add(Me.PanBackGround)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 700)
        Me.Name = "FormBooksCard"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DGVKlass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxCOVERmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVUchbnkSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBackGround.ResumeLayout(False)
        CType(Me.DGVPrepod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVUchenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVSpisano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVObmen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVDolg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanPrint.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BttExit As System.Windows.Forms.Button
    Friend WithEvents BttNotifSet As System.Windows.Forms.Button
    Friend WithEvents BttADDBooks As System.Windows.Forms.Button
    Friend WithEvents PicBoxCOVERmin As System.Windows.Forms.PictureBox
    Friend WithEvents BttDELBooks As System.Windows.Forms.Button
    Friend WithEvents DGVKlass As System.Windows.Forms.DataGridView
    Friend WithEvents TextBoxPredmet As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxKlass As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAvtor As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxIzdatel As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDataIzdaniya As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDataSpisaniya As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPrichina As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxUchebnikID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BttAbnmtKlss As System.Windows.Forms.Button
    Friend WithEvents DGVUchbnkSelect As System.Windows.Forms.DataGridView
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PanBttWinState As System.Windows.Forms.Panel
    Friend WithEvents BttWinState As System.Windows.Forms.Button
    Friend WithEvents BttDgvUchnk As System.Windows.Forms.Button
    Friend WithEvents BttDgvPrepd As System.Windows.Forms.Button
    Friend WithEvents BttDgvKlassy As System.Windows.Forms.Button
    Friend WithEvents DGVPrepod As System.Windows.Forms.DataGridView
    Friend WithEvents DGVUchenik As System.Windows.Forms.DataGridView
    Friend WithEvents BttAbnmtPrepd As System.Windows.Forms.Button
    Friend WithEvents BttAbnmtUchnk As System.Windows.Forms.Button
    Friend WithEvents BttDgvSpisano As System.Windows.Forms.Button
    Friend WithEvents BttDgvObmen As System.Windows.Forms.Button
    Friend WithEvents DGVSpisano As System.Windows.Forms.DataGridView
    Friend WithEvents DGVObmen As System.Windows.Forms.DataGridView
    Friend WithEvents BttDgvDolg As System.Windows.Forms.Button
    Friend WithEvents DGVDolg As System.Windows.Forms.DataGridView
    Friend WithEvents PanPrint As System.Windows.Forms.Panel
    Friend WithEvents BttPrint As System.Windows.Forms.Button
End Class
