<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBooksEdit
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
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.BttOk = New System.Windows.Forms.Button()
        Me.LblBlitsHelp = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DGVCenaKolvo = New System.Windows.Forms.DataGridView()
        Me.TxBoxKolvo = New System.Windows.Forms.TextBox()
        Me.TxBoxSumm = New System.Windows.Forms.TextBox()
        Me.PicBoxCoversCenaKolvo = New System.Windows.Forms.PictureBox()
        Me.LblHdrKolvo = New System.Windows.Forms.Label()
        Me.LblHdrStoimost = New System.Windows.Forms.Label()
        Me.LblPanColor1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CmBoxKlass = New System.Windows.Forms.ComboBox()
        Me.LblHdrParallel = New System.Windows.Forms.Label()
        Me.CmBoxFPU = New System.Windows.Forms.ComboBox()
        Me.DGVProchee = New System.Windows.Forms.DataGridView()
        Me.TxBoxCatalogNum = New System.Windows.Forms.TextBox()
        Me.DtTime = New System.Windows.Forms.DateTimePicker()
        Me.TxBoxOsnovanieUcheta = New System.Windows.Forms.TextBox()
        Me.PicBoxCoversProchee = New System.Windows.Forms.PictureBox()
        Me.TxBoxActualnost = New System.Windows.Forms.TextBox()
        Me.TxBoxIzdan = New System.Windows.Forms.TextBox()
        Me.LblHdrIzdan = New System.Windows.Forms.Label()
        Me.LblHdrNumKatalog = New System.Windows.Forms.Label()
        Me.LblHdrFpuYesNo = New System.Windows.Forms.Label()
        Me.LblHdrUchet = New System.Windows.Forms.Label()
        Me.LblHdrKuplen = New System.Windows.Forms.Label()
        Me.LblHdrActual = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanBttClose.SuspendLayout()
        Me.PanBackGround.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DGVCenaKolvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxCoversCenaKolvo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DGVProchee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxCoversProchee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(934, 5)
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
        Me.LblNameForm.Size = New System.Drawing.Size(970, 21)
        Me.LblNameForm.TabIndex = 84
        Me.LblNameForm.Text = "Редактор карточек учебников"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.BttESC)
        Me.PanBackGround.Controls.Add(Me.BttOk)
        Me.PanBackGround.Controls.Add(Me.LblBlitsHelp)
        Me.PanBackGround.Controls.Add(Me.TabControl1)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(950, 650)
        Me.PanBackGround.TabIndex = 86
        '
        'BttESC
        '
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Location = New System.Drawing.Point(793, 610)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(150, 30)
        Me.BttESC.TabIndex = 16
        Me.BttESC.Text = "ОТМЕНА"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'BttOk
        '
        Me.BttOk.Location = New System.Drawing.Point(635, 610)
        Me.BttOk.Name = "BttOk"
        Me.BttOk.Size = New System.Drawing.Size(150, 30)
        Me.BttOk.TabIndex = 15
        Me.BttOk.Text = "ПРИМЕНИТЬ"
        Me.BttOk.UseVisualStyleBackColor = True
        '
        'LblBlitsHelp
        '
        Me.LblBlitsHelp.BackColor = System.Drawing.Color.White
        Me.LblBlitsHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblBlitsHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblBlitsHelp.Location = New System.Drawing.Point(6, 615)
        Me.LblBlitsHelp.Name = "LblBlitsHelp"
        Me.LblBlitsHelp.Size = New System.Drawing.Size(665, 20)
        Me.LblBlitsHelp.TabIndex = 14
        Me.LblBlitsHelp.Text = "БЛИЦ-СПРАВКА"
        Me.LblBlitsHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(5, 50)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(938, 551)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DGVCenaKolvo)
        Me.TabPage1.Controls.Add(Me.TxBoxKolvo)
        Me.TabPage1.Controls.Add(Me.TxBoxSumm)
        Me.TabPage1.Controls.Add(Me.PicBoxCoversCenaKolvo)
        Me.TabPage1.Controls.Add(Me.LblHdrKolvo)
        Me.TabPage1.Controls.Add(Me.LblHdrStoimost)
        Me.TabPage1.Controls.Add(Me.LblPanColor1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(930, 522)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Количество, Стоимость..."
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DGVCenaKolvo
        '
        Me.DGVCenaKolvo.AllowUserToAddRows = False
        Me.DGVCenaKolvo.AllowUserToDeleteRows = False
        Me.DGVCenaKolvo.AllowUserToOrderColumns = True
        Me.DGVCenaKolvo.AllowUserToResizeRows = False
        Me.DGVCenaKolvo.BackgroundColor = System.Drawing.Color.White
        Me.DGVCenaKolvo.ColumnHeadersHeight = 30
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVCenaKolvo.DefaultCellStyle = DataGridViewCellStyle1
        Me.DGVCenaKolvo.Location = New System.Drawing.Point(5, 5)
        Me.DGVCenaKolvo.MultiSelect = False
        Me.DGVCenaKolvo.Name = "DGVCenaKolvo"
        Me.DGVCenaKolvo.ReadOnly = True
        Me.DGVCenaKolvo.RowHeadersVisible = False
        Me.DGVCenaKolvo.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVCenaKolvo.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVCenaKolvo.RowTemplate.Height = 26
        Me.DGVCenaKolvo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVCenaKolvo.Size = New System.Drawing.Size(680, 510)
        Me.DGVCenaKolvo.TabIndex = 12
        '
        'TxBoxKolvo
        '
        Me.TxBoxKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxKolvo.Location = New System.Drawing.Point(695, 380)
        Me.TxBoxKolvo.MaxLength = 4
        Me.TxBoxKolvo.Name = "TxBoxKolvo"
        Me.TxBoxKolvo.Size = New System.Drawing.Size(229, 24)
        Me.TxBoxKolvo.TabIndex = 16
        '
        'TxBoxSumm
        '
        Me.TxBoxSumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxSumm.Location = New System.Drawing.Point(695, 320)
        Me.TxBoxSumm.MaxLength = 10
        Me.TxBoxSumm.Name = "TxBoxSumm"
        Me.TxBoxSumm.Size = New System.Drawing.Size(230, 24)
        Me.TxBoxSumm.TabIndex = 15
        '
        'PicBoxCoversCenaKolvo
        '
        Me.PicBoxCoversCenaKolvo.BackColor = System.Drawing.Color.White
        Me.PicBoxCoversCenaKolvo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxCoversCenaKolvo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBoxCoversCenaKolvo.Location = New System.Drawing.Point(695, 5)
        Me.PicBoxCoversCenaKolvo.Name = "PicBoxCoversCenaKolvo"
        Me.PicBoxCoversCenaKolvo.Size = New System.Drawing.Size(230, 290)
        Me.PicBoxCoversCenaKolvo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxCoversCenaKolvo.TabIndex = 17
        Me.PicBoxCoversCenaKolvo.TabStop = False
        '
        'LblHdrKolvo
        '
        Me.LblHdrKolvo.AutoSize = True
        Me.LblHdrKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrKolvo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHdrKolvo.Location = New System.Drawing.Point(692, 365)
        Me.LblHdrKolvo.Name = "LblHdrKolvo"
        Me.LblHdrKolvo.Size = New System.Drawing.Size(147, 16)
        Me.LblHdrKolvo.TabIndex = 14
        Me.LblHdrKolvo.Text = "Количество в партии"
        '
        'LblHdrStoimost
        '
        Me.LblHdrStoimost.AutoSize = True
        Me.LblHdrStoimost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrStoimost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHdrStoimost.Location = New System.Drawing.Point(692, 305)
        Me.LblHdrStoimost.Name = "LblHdrStoimost"
        Me.LblHdrStoimost.Size = New System.Drawing.Size(128, 16)
        Me.LblHdrStoimost.TabIndex = 13
        Me.LblHdrStoimost.Text = "Стоимость партии"
        '
        'LblPanColor1
        '
        Me.LblPanColor1.BackColor = System.Drawing.Color.Crimson
        Me.LblPanColor1.Location = New System.Drawing.Point(10, 8)
        Me.LblPanColor1.Name = "LblPanColor1"
        Me.LblPanColor1.Size = New System.Drawing.Size(680, 512)
        Me.LblPanColor1.TabIndex = 18
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CmBoxKlass)
        Me.TabPage2.Controls.Add(Me.LblHdrParallel)
        Me.TabPage2.Controls.Add(Me.CmBoxFPU)
        Me.TabPage2.Controls.Add(Me.DGVProchee)
        Me.TabPage2.Controls.Add(Me.TxBoxCatalogNum)
        Me.TabPage2.Controls.Add(Me.DtTime)
        Me.TabPage2.Controls.Add(Me.TxBoxOsnovanieUcheta)
        Me.TabPage2.Controls.Add(Me.PicBoxCoversProchee)
        Me.TabPage2.Controls.Add(Me.TxBoxActualnost)
        Me.TabPage2.Controls.Add(Me.TxBoxIzdan)
        Me.TabPage2.Controls.Add(Me.LblHdrIzdan)
        Me.TabPage2.Controls.Add(Me.LblHdrNumKatalog)
        Me.TabPage2.Controls.Add(Me.LblHdrFpuYesNo)
        Me.TabPage2.Controls.Add(Me.LblHdrUchet)
        Me.TabPage2.Controls.Add(Me.LblHdrKuplen)
        Me.TabPage2.Controls.Add(Me.LblHdrActual)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(930, 522)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Прочие сведения..."
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'CmBoxKlass
        '
        Me.CmBoxKlass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBoxKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBoxKlass.FormattingEnabled = True
        Me.CmBoxKlass.Items.AddRange(New Object() {"0", "1", "1-2", "1-2-3-4", "10", "10-11", "11", "2", "3", "3-4", "4", "4-5", "5", "5-6", "5-6-7", "5-6-7-8-9", "6", "6-7", "7", "7-8", "7-8-9", "8", "8-9", "9"})
        Me.CmBoxKlass.Location = New System.Drawing.Point(825, 440)
        Me.CmBoxKlass.MaxDropDownItems = 10
        Me.CmBoxKlass.Name = "CmBoxKlass"
        Me.CmBoxKlass.Size = New System.Drawing.Size(100, 24)
        Me.CmBoxKlass.TabIndex = 24
        '
        'LblHdrParallel
        '
        Me.LblHdrParallel.AutoSize = True
        Me.LblHdrParallel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrParallel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHdrParallel.Location = New System.Drawing.Point(822, 425)
        Me.LblHdrParallel.Name = "LblHdrParallel"
        Me.LblHdrParallel.Size = New System.Drawing.Size(81, 16)
        Me.LblHdrParallel.TabIndex = 28
        Me.LblHdrParallel.Text = "Параллель"
        '
        'CmBoxFPU
        '
        Me.CmBoxFPU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBoxFPU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBoxFPU.FormattingEnabled = True
        Me.CmBoxFPU.Items.AddRange(New Object() {"ДА", "НЕТ"})
        Me.CmBoxFPU.Location = New System.Drawing.Point(825, 320)
        Me.CmBoxFPU.Name = "CmBoxFPU"
        Me.CmBoxFPU.Size = New System.Drawing.Size(100, 24)
        Me.CmBoxFPU.TabIndex = 18
        '
        'DGVProchee
        '
        Me.DGVProchee.AllowUserToAddRows = False
        Me.DGVProchee.AllowUserToDeleteRows = False
        Me.DGVProchee.AllowUserToOrderColumns = True
        Me.DGVProchee.AllowUserToResizeRows = False
        Me.DGVProchee.BackgroundColor = System.Drawing.Color.White
        Me.DGVProchee.ColumnHeadersHeight = 30
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVProchee.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGVProchee.Location = New System.Drawing.Point(5, 5)
        Me.DGVProchee.MultiSelect = False
        Me.DGVProchee.Name = "DGVProchee"
        Me.DGVProchee.ReadOnly = True
        Me.DGVProchee.RowHeadersVisible = False
        Me.DGVProchee.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVProchee.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVProchee.RowTemplate.Height = 26
        Me.DGVProchee.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVProchee.Size = New System.Drawing.Size(680, 510)
        Me.DGVProchee.TabIndex = 14
        '
        'TxBoxCatalogNum
        '
        Me.TxBoxCatalogNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxCatalogNum.Location = New System.Drawing.Point(695, 440)
        Me.TxBoxCatalogNum.MaxLength = 30
        Me.TxBoxCatalogNum.Name = "TxBoxCatalogNum"
        Me.TxBoxCatalogNum.Size = New System.Drawing.Size(120, 24)
        Me.TxBoxCatalogNum.TabIndex = 23
        '
        'DtTime
        '
        Me.DtTime.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DtTime.CalendarMonthBackground = System.Drawing.Color.Gainsboro
        Me.DtTime.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DtTime.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DtTime.CalendarTrailingForeColor = System.Drawing.Color.DimGray
        Me.DtTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DtTime.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtTime.Location = New System.Drawing.Point(695, 380)
        Me.DtTime.MaxDate = New Date(2021, 5, 11, 0, 0, 0, 0)
        Me.DtTime.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.DtTime.Name = "DtTime"
        Me.DtTime.Size = New System.Drawing.Size(120, 24)
        Me.DtTime.TabIndex = 20
        Me.DtTime.Value = New Date(2019, 4, 23, 0, 0, 0, 0)
        '
        'TxBoxOsnovanieUcheta
        '
        Me.TxBoxOsnovanieUcheta.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxOsnovanieUcheta.Location = New System.Drawing.Point(695, 495)
        Me.TxBoxOsnovanieUcheta.MaxLength = 255
        Me.TxBoxOsnovanieUcheta.Name = "TxBoxOsnovanieUcheta"
        Me.TxBoxOsnovanieUcheta.Size = New System.Drawing.Size(230, 24)
        Me.TxBoxOsnovanieUcheta.TabIndex = 26
        '
        'PicBoxCoversProchee
        '
        Me.PicBoxCoversProchee.BackColor = System.Drawing.Color.White
        Me.PicBoxCoversProchee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxCoversProchee.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBoxCoversProchee.Location = New System.Drawing.Point(695, 5)
        Me.PicBoxCoversProchee.Name = "PicBoxCoversProchee"
        Me.PicBoxCoversProchee.Size = New System.Drawing.Size(230, 290)
        Me.PicBoxCoversProchee.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxCoversProchee.TabIndex = 27
        Me.PicBoxCoversProchee.TabStop = False
        '
        'TxBoxActualnost
        '
        Me.TxBoxActualnost.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxActualnost.Location = New System.Drawing.Point(825, 380)
        Me.TxBoxActualnost.MaxLength = 1
        Me.TxBoxActualnost.Name = "TxBoxActualnost"
        Me.TxBoxActualnost.Size = New System.Drawing.Size(100, 24)
        Me.TxBoxActualnost.TabIndex = 21
        '
        'TxBoxIzdan
        '
        Me.TxBoxIzdan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxIzdan.Location = New System.Drawing.Point(695, 320)
        Me.TxBoxIzdan.MaxLength = 4
        Me.TxBoxIzdan.Name = "TxBoxIzdan"
        Me.TxBoxIzdan.Size = New System.Drawing.Size(120, 24)
        Me.TxBoxIzdan.TabIndex = 16
        '
        'LblHdrIzdan
        '
        Me.LblHdrIzdan.AutoSize = True
        Me.LblHdrIzdan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrIzdan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHdrIzdan.Location = New System.Drawing.Point(692, 305)
        Me.LblHdrIzdan.Name = "LblHdrIzdan"
        Me.LblHdrIzdan.Size = New System.Drawing.Size(50, 16)
        Me.LblHdrIzdan.TabIndex = 13
        Me.LblHdrIzdan.Text = "Издан"
        '
        'LblHdrNumKatalog
        '
        Me.LblHdrNumKatalog.AutoSize = True
        Me.LblHdrNumKatalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrNumKatalog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHdrNumKatalog.Location = New System.Drawing.Point(692, 425)
        Me.LblHdrNumKatalog.Name = "LblHdrNumKatalog"
        Me.LblHdrNumKatalog.Size = New System.Drawing.Size(67, 16)
        Me.LblHdrNumKatalog.TabIndex = 25
        Me.LblHdrNumKatalog.Text = "Катал. №"
        '
        'LblHdrFpuYesNo
        '
        Me.LblHdrFpuYesNo.AutoSize = True
        Me.LblHdrFpuYesNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrFpuYesNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHdrFpuYesNo.Location = New System.Drawing.Point(822, 305)
        Me.LblHdrFpuYesNo.Name = "LblHdrFpuYesNo"
        Me.LblHdrFpuYesNo.Size = New System.Drawing.Size(49, 16)
        Me.LblHdrFpuYesNo.TabIndex = 15
        Me.LblHdrFpuYesNo.Text = "в ФПУ"
        '
        'LblHdrUchet
        '
        Me.LblHdrUchet.AutoSize = True
        Me.LblHdrUchet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrUchet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHdrUchet.Location = New System.Drawing.Point(692, 478)
        Me.LblHdrUchet.Name = "LblHdrUchet"
        Me.LblHdrUchet.Size = New System.Drawing.Size(126, 16)
        Me.LblHdrUchet.TabIndex = 22
        Me.LblHdrUchet.Text = "Основание  учета"
        '
        'LblHdrKuplen
        '
        Me.LblHdrKuplen.AutoSize = True
        Me.LblHdrKuplen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrKuplen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHdrKuplen.Location = New System.Drawing.Point(692, 365)
        Me.LblHdrKuplen.Name = "LblHdrKuplen"
        Me.LblHdrKuplen.Size = New System.Drawing.Size(89, 16)
        Me.LblHdrKuplen.TabIndex = 17
        Me.LblHdrKuplen.Text = "Приобретен"
        '
        'LblHdrActual
        '
        Me.LblHdrActual.AutoSize = True
        Me.LblHdrActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrActual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHdrActual.Location = New System.Drawing.Point(822, 365)
        Me.LblHdrActual.Name = "LblHdrActual"
        Me.LblHdrActual.Size = New System.Drawing.Size(84, 16)
        Me.LblHdrActual.TabIndex = 19
        Me.LblHdrActual.Text = "Срок экспл."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.DarkOrchid
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(680, 512)
        Me.Label1.TabIndex = 29
        '
        'FormBooksEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(998, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGround)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1000, 700)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 700)
        Me.Name = "FormBooksEdit"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBackGround.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.DGVCenaKolvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxCoversCenaKolvo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DGVProchee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxCoversProchee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents DGVCenaKolvo As System.Windows.Forms.DataGridView
    Friend WithEvents TxBoxKolvo As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxSumm As System.Windows.Forms.TextBox
    Friend WithEvents PicBoxCoversCenaKolvo As System.Windows.Forms.PictureBox
    Friend WithEvents LblHdrKolvo As System.Windows.Forms.Label
    Friend WithEvents LblHdrStoimost As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents BttOk As System.Windows.Forms.Button
    Friend WithEvents LblBlitsHelp As System.Windows.Forms.Label
    Friend WithEvents CmBoxKlass As System.Windows.Forms.ComboBox
    Friend WithEvents LblHdrParallel As System.Windows.Forms.Label
    Friend WithEvents CmBoxFPU As System.Windows.Forms.ComboBox
    Friend WithEvents DGVProchee As System.Windows.Forms.DataGridView
    Friend WithEvents TxBoxCatalogNum As System.Windows.Forms.TextBox
    Friend WithEvents DtTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxBoxOsnovanieUcheta As System.Windows.Forms.TextBox
    Friend WithEvents PicBoxCoversProchee As System.Windows.Forms.PictureBox
    Friend WithEvents TxBoxActualnost As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxIzdan As System.Windows.Forms.TextBox
    Friend WithEvents LblHdrIzdan As System.Windows.Forms.Label
    Friend WithEvents LblHdrNumKatalog As System.Windows.Forms.Label
    Friend WithEvents LblHdrFpuYesNo As System.Windows.Forms.Label
    Friend WithEvents LblHdrUchet As System.Windows.Forms.Label
    Friend WithEvents LblHdrKuplen As System.Windows.Forms.Label
    Friend WithEvents LblHdrActual As System.Windows.Forms.Label
    Friend WithEvents LblPanColor1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
