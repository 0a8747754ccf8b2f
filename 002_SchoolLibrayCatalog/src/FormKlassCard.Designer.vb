<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKlassCard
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormKlassCard))
        Me.DGV_KlassSelect = New System.Windows.Forms.DataGridView()
        Me.PicBoxPrepodPhoto = New System.Windows.Forms.PictureBox()
        Me.BttKlassSelect = New System.Windows.Forms.Button()
        Me.BttESC1 = New System.Windows.Forms.Button()
        Me.LblUchGodVal = New System.Windows.Forms.Label()
        Me.LblUchGodHeader = New System.Windows.Forms.Label()
        Me.GrBoxBooksReturn = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BttBooksReturnAccept = New System.Windows.Forms.Button()
        Me.BttBooksReturnCancel = New System.Windows.Forms.Button()
        Me.NumUpDownReturn = New System.Windows.Forms.NumericUpDown()
        Me.RdBttReturnSelect = New System.Windows.Forms.RadioButton()
        Me.RdBttReturnAll = New System.Windows.Forms.RadioButton()
        Me.GrBoxBooksReturnShadow = New System.Windows.Forms.Panel()
        Me.BttBooksReturn = New System.Windows.Forms.Button()
        Me.PicBoxPrepodPhoto2 = New System.Windows.Forms.PictureBox()
        Me.PicBoxCOVERmin = New System.Windows.Forms.PictureBox()
        Me.BttBack = New System.Windows.Forms.Button()
        Me.BttESC2 = New System.Windows.Forms.Button()
        Me.RTxBoxUchebINFO = New System.Windows.Forms.RichTextBox()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStripKlass = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CntxtMenuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMenuCopyRowsAndHdr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanBackGround3 = New System.Windows.Forms.Panel()
        Me.GrBoxKlassSelect = New System.Windows.Forms.Panel()
        Me.LblPhotoHeader = New System.Windows.Forms.Label()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.GrBoxCardData = New System.Windows.Forms.Panel()
        Me.ChkBoxReturnAll = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LblPhotoHeader2 = New System.Windows.Forms.Label()
        Me.PanPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        CType(Me.DGV_KlassSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxPrepodPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBoxBooksReturn.SuspendLayout()
        CType(Me.NumUpDownReturn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxPrepodPhoto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxCOVERmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripKlass.SuspendLayout()
        Me.GrBoxKlassSelect.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.GrBoxCardData.SuspendLayout()
        Me.PanPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV_KlassSelect
        '
        Me.DGV_KlassSelect.AllowUserToAddRows = False
        Me.DGV_KlassSelect.AllowUserToDeleteRows = False
        Me.DGV_KlassSelect.AllowUserToResizeColumns = False
        Me.DGV_KlassSelect.AllowUserToResizeRows = False
        Me.DGV_KlassSelect.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_KlassSelect.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_KlassSelect.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_KlassSelect.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_KlassSelect.Location = New System.Drawing.Point(200, 50)
        Me.DGV_KlassSelect.MultiSelect = False
        Me.DGV_KlassSelect.Name = "DGV_KlassSelect"
        Me.DGV_KlassSelect.ReadOnly = True
        Me.DGV_KlassSelect.RowHeadersVisible = False
        Me.DGV_KlassSelect.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_KlassSelect.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_KlassSelect.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_KlassSelect.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_KlassSelect.Size = New System.Drawing.Size(740, 460)
        Me.DGV_KlassSelect.TabIndex = 52
        Me.DGV_KlassSelect.TabStop = False
        '
        'PicBoxPrepodPhoto
        '
        Me.PicBoxPrepodPhoto.BackColor = System.Drawing.SystemColors.Window
        Me.PicBoxPrepodPhoto.BackgroundImage = My.Resources.Resource1._28
        Me.PicBoxPrepodPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxPrepodPhoto.Location = New System.Drawing.Point(10, 50)
        Me.PicBoxPrepodPhoto.Name = "PicBoxPrepodPhoto"
        Me.PicBoxPrepodPhoto.Size = New System.Drawing.Size(180, 240)
        Me.PicBoxPrepodPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxPrepodPhoto.TabIndex = 50
        Me.PicBoxPrepodPhoto.TabStop = False
        '
        'BttKlassSelect
        '
        Me.BttKlassSelect.Location = New System.Drawing.Point(555, 535)
        Me.BttKlassSelect.Name = "BttKlassSelect"
        Me.BttKlassSelect.Size = New System.Drawing.Size(190, 28)
        Me.BttKlassSelect.TabIndex = 5
        Me.BttKlassSelect.Text = "ВЫБРАТЬ"
        Me.BttKlassSelect.UseVisualStyleBackColor = True
        '
        'BttESC1
        '
        Me.BttESC1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC1.Location = New System.Drawing.Point(750, 535)
        Me.BttESC1.Name = "BttESC1"
        Me.BttESC1.Size = New System.Drawing.Size(190, 28)
        Me.BttESC1.TabIndex = 6
        Me.BttESC1.Text = "ВЫЙТИ"
        Me.BttESC1.UseVisualStyleBackColor = True
        '
        'LblUchGodVal
        '
        Me.LblUchGodVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchGodVal.ForeColor = System.Drawing.Color.DimGray
        Me.LblUchGodVal.Location = New System.Drawing.Point(10, 465)
        Me.LblUchGodVal.Name = "LblUchGodVal"
        Me.LblUchGodVal.Size = New System.Drawing.Size(180, 29)
        Me.LblUchGodVal.TabIndex = 53
        Me.LblUchGodVal.Text = "ХХХХ-ХХХХ"
        '
        'LblUchGodHeader
        '
        Me.LblUchGodHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchGodHeader.ForeColor = System.Drawing.Color.Gray
        Me.LblUchGodHeader.Location = New System.Drawing.Point(10, 490)
        Me.LblUchGodHeader.Name = "LblUchGodHeader"
        Me.LblUchGodHeader.Size = New System.Drawing.Size(180, 23)
        Me.LblUchGodHeader.TabIndex = 54
        Me.LblUchGodHeader.Text = "учебный период"
        '
        'GrBoxBooksReturn
        '
        Me.GrBoxBooksReturn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GrBoxBooksReturn.Controls.Add(Me.Label2)
        Me.GrBoxBooksReturn.Controls.Add(Me.BttBooksReturnAccept)
        Me.GrBoxBooksReturn.Controls.Add(Me.BttBooksReturnCancel)
        Me.GrBoxBooksReturn.Controls.Add(Me.NumUpDownReturn)
        Me.GrBoxBooksReturn.Controls.Add(Me.RdBttReturnSelect)
        Me.GrBoxBooksReturn.Controls.Add(Me.RdBttReturnAll)
        Me.GrBoxBooksReturn.Enabled = False
        Me.GrBoxBooksReturn.Location = New System.Drawing.Point(347, 124)
        Me.GrBoxBooksReturn.Name = "GrBoxBooksReturn"
        Me.GrBoxBooksReturn.Size = New System.Drawing.Size(350, 200)
        Me.GrBoxBooksReturn.TabIndex = 54
        Me.GrBoxBooksReturn.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(41, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(277, 20)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Укажите количество учебников"
        '
        'BttBooksReturnAccept
        '
        Me.BttBooksReturnAccept.Enabled = False
        Me.BttBooksReturnAccept.Location = New System.Drawing.Point(80, 165)
        Me.BttBooksReturnAccept.Name = "BttBooksReturnAccept"
        Me.BttBooksReturnAccept.Size = New System.Drawing.Size(129, 29)
        Me.BttBooksReturnAccept.TabIndex = 9
        Me.BttBooksReturnAccept.Text = "ВЕРНУТЬ"
        Me.BttBooksReturnAccept.UseVisualStyleBackColor = True
        '
        'BttBooksReturnCancel
        '
        Me.BttBooksReturnCancel.Enabled = False
        Me.BttBooksReturnCancel.Location = New System.Drawing.Point(215, 165)
        Me.BttBooksReturnCancel.Name = "BttBooksReturnCancel"
        Me.BttBooksReturnCancel.Size = New System.Drawing.Size(129, 29)
        Me.BttBooksReturnCancel.TabIndex = 8
        Me.BttBooksReturnCancel.Text = "ОТМЕНИТЬ"
        Me.BttBooksReturnCancel.UseVisualStyleBackColor = True
        '
        'NumUpDownReturn
        '
        Me.NumUpDownReturn.Enabled = False
        Me.NumUpDownReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumUpDownReturn.Location = New System.Drawing.Point(81, 106)
        Me.NumUpDownReturn.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumUpDownReturn.Name = "NumUpDownReturn"
        Me.NumUpDownReturn.Size = New System.Drawing.Size(200, 29)
        Me.NumUpDownReturn.TabIndex = 7
        '
        'RdBttReturnSelect
        '
        Me.RdBttReturnSelect.AutoSize = True
        Me.RdBttReturnSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RdBttReturnSelect.Location = New System.Drawing.Point(81, 78)
        Me.RdBttReturnSelect.Name = "RdBttReturnSelect"
        Me.RdBttReturnSelect.Size = New System.Drawing.Size(207, 22)
        Me.RdBttReturnSelect.TabIndex = 6
        Me.RdBttReturnSelect.Text = "УКАЗАТЬ  КОЛИЧЕСТВО"
        Me.RdBttReturnSelect.UseVisualStyleBackColor = True
        '
        'RdBttReturnAll
        '
        Me.RdBttReturnAll.AutoSize = True
        Me.RdBttReturnAll.Checked = True
        Me.RdBttReturnAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RdBttReturnAll.Location = New System.Drawing.Point(81, 50)
        Me.RdBttReturnAll.Name = "RdBttReturnAll"
        Me.RdBttReturnAll.Size = New System.Drawing.Size(173, 22)
        Me.RdBttReturnAll.TabIndex = 5
        Me.RdBttReturnAll.TabStop = True
        Me.RdBttReturnAll.Text = "ПОЛНЫЙ  ВОЗВРАТ"
        Me.RdBttReturnAll.UseVisualStyleBackColor = True
        '
        'GrBoxBooksReturnShadow
        '
        Me.GrBoxBooksReturnShadow.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.GrBoxBooksReturnShadow.Enabled = False
        Me.GrBoxBooksReturnShadow.Location = New System.Drawing.Point(352, 129)
        Me.GrBoxBooksReturnShadow.Name = "GrBoxBooksReturnShadow"
        Me.GrBoxBooksReturnShadow.Size = New System.Drawing.Size(350, 200)
        Me.GrBoxBooksReturnShadow.TabIndex = 54
        Me.GrBoxBooksReturnShadow.Visible = False
        '
        'BttBooksReturn
        '
        Me.BttBooksReturn.BackColor = System.Drawing.Color.LightSkyBlue
        Me.BttBooksReturn.Enabled = False
        Me.BttBooksReturn.Location = New System.Drawing.Point(10, 535)
        Me.BttBooksReturn.Name = "BttBooksReturn"
        Me.BttBooksReturn.Size = New System.Drawing.Size(135, 28)
        Me.BttBooksReturn.TabIndex = 34
        Me.BttBooksReturn.Text = "ВОЗВРАТ"
        Me.BttBooksReturn.UseVisualStyleBackColor = False
        '
        'PicBoxPrepodPhoto2
        '
        Me.PicBoxPrepodPhoto2.BackgroundImage = My.Resources.Resource1._28
        Me.PicBoxPrepodPhoto2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxPrepodPhoto2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBoxPrepodPhoto2.Location = New System.Drawing.Point(10, 50)
        Me.PicBoxPrepodPhoto2.Name = "PicBoxPrepodPhoto2"
        Me.PicBoxPrepodPhoto2.Size = New System.Drawing.Size(135, 190)
        Me.PicBoxPrepodPhoto2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxPrepodPhoto2.TabIndex = 28
        Me.PicBoxPrepodPhoto2.TabStop = False
        '
        'PicBoxCOVERmin
        '
        Me.PicBoxCOVERmin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxCOVERmin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBoxCOVERmin.Location = New System.Drawing.Point(9, 320)
        Me.PicBoxCOVERmin.Name = "PicBoxCOVERmin"
        Me.PicBoxCOVERmin.Size = New System.Drawing.Size(135, 190)
        Me.PicBoxCOVERmin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxCOVERmin.TabIndex = 27
        Me.PicBoxCOVERmin.TabStop = False
        '
        'BttBack
        '
        Me.BttBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttBack.Enabled = False
        Me.BttBack.Location = New System.Drawing.Point(555, 535)
        Me.BttBack.Name = "BttBack"
        Me.BttBack.Size = New System.Drawing.Size(190, 28)
        Me.BttBack.TabIndex = 6
        Me.BttBack.Text = "НАЗАД"
        Me.BttBack.UseVisualStyleBackColor = True
        '
        'BttESC2
        '
        Me.BttESC2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC2.Enabled = False
        Me.BttESC2.Location = New System.Drawing.Point(750, 535)
        Me.BttESC2.Name = "BttESC2"
        Me.BttESC2.Size = New System.Drawing.Size(190, 28)
        Me.BttESC2.TabIndex = 6
        Me.BttESC2.Text = "ВЫЙТИ"
        Me.BttESC2.UseVisualStyleBackColor = True
        '
        'RTxBoxUchebINFO
        '
        Me.RTxBoxUchebINFO.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RTxBoxUchebINFO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RTxBoxUchebINFO.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RTxBoxUchebINFO.Location = New System.Drawing.Point(156, 419)
        Me.RTxBoxUchebINFO.MaxLength = 1000
        Me.RTxBoxUchebINFO.Name = "RTxBoxUchebINFO"
        Me.RTxBoxUchebINFO.ReadOnly = True
        Me.RTxBoxUchebINFO.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RTxBoxUchebINFO.Size = New System.Drawing.Size(783, 90)
        Me.RTxBoxUchebINFO.TabIndex = 29
        Me.RTxBoxUchebINFO.TabStop = False
        Me.RTxBoxUchebINFO.Text = ""
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToResizeRows = False
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.ContextMenuStrip = Me.ContextMenuStripKlass
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV.Location = New System.Drawing.Point(155, 50)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV.RowTemplate.Height = 26
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(785, 355)
        Me.DGV.TabIndex = 7
        '
        'ContextMenuStripKlass
        '
        Me.ContextMenuStripKlass.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtMenuCopy, Me.CntxtMenuCopyRowsAndHdr, Me.ToolStripMenuItem2, Me.CntxtMenuExit})
        Me.ContextMenuStripKlass.Name = "ContextMenuStrip"
        Me.ContextMenuStripKlass.Size = New System.Drawing.Size(223, 92)
        '
        'CntxtMenuCopy
        '
        Me.CntxtMenuCopy.Name = "CntxtMenuCopy"
        Me.CntxtMenuCopy.Size = New System.Drawing.Size(222, 22)
        Me.CntxtMenuCopy.Text = "Копировать строки"
        '
        'CntxtMenuCopyRowsAndHdr
        '
        Me.CntxtMenuCopyRowsAndHdr.Name = "CntxtMenuCopyRowsAndHdr"
        Me.CntxtMenuCopyRowsAndHdr.Size = New System.Drawing.Size(222, 22)
        Me.CntxtMenuCopyRowsAndHdr.Text = "Копировать с заголовками"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem2.Text = "-----------------------"
        '
        'CntxtMenuExit
        '
        Me.CntxtMenuExit.Name = "CntxtMenuExit"
        Me.CntxtMenuExit.Size = New System.Drawing.Size(222, 22)
        Me.CntxtMenuExit.Text = "Выход"
        '
        'PanBackGround3
        '
        Me.PanBackGround3.BackColor = System.Drawing.Color.Black
        Me.PanBackGround3.Location = New System.Drawing.Point(155, 418)
        Me.PanBackGround3.Name = "PanBackGround3"
        Me.PanBackGround3.Size = New System.Drawing.Size(785, 92)
        Me.PanBackGround3.TabIndex = 57
        '
        'GrBoxKlassSelect
        '
        Me.GrBoxKlassSelect.BackColor = System.Drawing.Color.White
        Me.GrBoxKlassSelect.Controls.Add(Me.DGV_KlassSelect)
        Me.GrBoxKlassSelect.Controls.Add(Me.PicBoxPrepodPhoto)
        Me.GrBoxKlassSelect.Controls.Add(Me.BttKlassSelect)
        Me.GrBoxKlassSelect.Controls.Add(Me.BttESC1)
        Me.GrBoxKlassSelect.Controls.Add(Me.LblUchGodVal)
        Me.GrBoxKlassSelect.Controls.Add(Me.LblPhotoHeader)
        Me.GrBoxKlassSelect.Controls.Add(Me.LblUchGodHeader)
        Me.GrBoxKlassSelect.Enabled = False
        Me.GrBoxKlassSelect.Location = New System.Drawing.Point(24, 25)
        Me.GrBoxKlassSelect.MaximumSize = New System.Drawing.Size(950, 575)
        Me.GrBoxKlassSelect.MinimumSize = New System.Drawing.Size(950, 575)
        Me.GrBoxKlassSelect.Name = "GrBoxKlassSelect"
        Me.GrBoxKlassSelect.Size = New System.Drawing.Size(950, 575)
        Me.GrBoxKlassSelect.TabIndex = 54
        Me.GrBoxKlassSelect.Visible = False
        '
        'LblPhotoHeader
        '
        Me.LblPhotoHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPhotoHeader.Location = New System.Drawing.Point(6, 290)
        Me.LblPhotoHeader.Name = "LblPhotoHeader"
        Me.LblPhotoHeader.Size = New System.Drawing.Size(184, 47)
        Me.LblPhotoHeader.TabIndex = 55
        Me.LblPhotoHeader.Text = "Классный руководитель"
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(931, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 55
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
        Me.LblNameForm.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(948, 21)
        Me.LblNameForm.TabIndex = 56
        Me.LblNameForm.Text = "Картотека классов (просмотр, возврат)"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrBoxCardData
        '
        Me.GrBoxCardData.BackColor = System.Drawing.Color.White
        Me.GrBoxCardData.Controls.Add(Me.ChkBoxReturnAll)
        Me.GrBoxCardData.Controls.Add(Me.Label3)
        Me.GrBoxCardData.Controls.Add(Me.LblPhotoHeader2)
        Me.GrBoxCardData.Controls.Add(Me.GrBoxBooksReturn)
        Me.GrBoxCardData.Controls.Add(Me.GrBoxBooksReturnShadow)
        Me.GrBoxCardData.Controls.Add(Me.BttBooksReturn)
        Me.GrBoxCardData.Controls.Add(Me.PicBoxPrepodPhoto2)
        Me.GrBoxCardData.Controls.Add(Me.PicBoxCOVERmin)
        Me.GrBoxCardData.Controls.Add(Me.BttBack)
        Me.GrBoxCardData.Controls.Add(Me.DGV)
        Me.GrBoxCardData.Controls.Add(Me.BttESC2)
        Me.GrBoxCardData.Controls.Add(Me.RTxBoxUchebINFO)
        Me.GrBoxCardData.Controls.Add(Me.PanBackGround3)
        Me.GrBoxCardData.Enabled = False
        Me.GrBoxCardData.Location = New System.Drawing.Point(24, 25)
        Me.GrBoxCardData.MaximumSize = New System.Drawing.Size(950, 575)
        Me.GrBoxCardData.MinimumSize = New System.Drawing.Size(950, 575)
        Me.GrBoxCardData.Name = "GrBoxCardData"
        Me.GrBoxCardData.Size = New System.Drawing.Size(950, 575)
        Me.GrBoxCardData.TabIndex = 57
        Me.GrBoxCardData.Visible = False
        '
        'ChkBoxReturnAll
        '
        Me.ChkBoxReturnAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxReturnAll.ForeColor = System.Drawing.Color.DimGray
        Me.ChkBoxReturnAll.Location = New System.Drawing.Point(155, 539)
        Me.ChkBoxReturnAll.Name = "ChkBoxReturnAll"
        Me.ChkBoxReturnAll.Size = New System.Drawing.Size(278, 23)
        Me.ChkBoxReturnAll.TabIndex = 60
        Me.ChkBoxReturnAll.Text = "Вернуть все учебники на склад"
        Me.ChkBoxReturnAll.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 303)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 15)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Учебник"
        '
        'LblPhotoHeader2
        '
        Me.LblPhotoHeader2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPhotoHeader2.Location = New System.Drawing.Point(6, 240)
        Me.LblPhotoHeader2.Name = "LblPhotoHeader2"
        Me.LblPhotoHeader2.Size = New System.Drawing.Size(138, 38)
        Me.LblPhotoHeader2.TabIndex = 58
        Me.LblPhotoHeader2.Text = "Кл. руководитель"
        '
        'PanPrint
        '
        Me.PanPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPrint.BackColor = System.Drawing.Color.Snow
        Me.PanPrint.Controls.Add(Me.BttPrint)
        Me.PanPrint.Enabled = False
        Me.PanPrint.Location = New System.Drawing.Point(875, 25)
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
        'FormKlassCard
        '
        Me.AcceptButton = Me.BttKlassSelect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC1
        Me.ClientSize = New System.Drawing.Size(996, 623)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanPrint)
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.GrBoxKlassSelect)
        Me.Controls.Add(Me.GrBoxCardData)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(998, 625)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(998, 625)
        Me.Name = "FormKlassCard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DGV_KlassSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxPrepodPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBoxBooksReturn.ResumeLayout(False)
        Me.GrBoxBooksReturn.PerformLayout()
        CType(Me.NumUpDownReturn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxPrepodPhoto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxCOVERmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripKlass.ResumeLayout(False)
        Me.GrBoxKlassSelect.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        Me.GrBoxCardData.ResumeLayout(False)
        Me.GrBoxCardData.PerformLayout()
        Me.PanPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BttKlassSelect As System.Windows.Forms.Button
    Friend WithEvents BttESC1 As System.Windows.Forms.Button
    Friend WithEvents PicBoxPrepodPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents BttESC2 As System.Windows.Forms.Button
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents BttBack As System.Windows.Forms.Button
    Friend WithEvents PicBoxCOVERmin As System.Windows.Forms.PictureBox
    Friend WithEvents RTxBoxUchebINFO As System.Windows.Forms.RichTextBox
    Friend WithEvents PicBoxPrepodPhoto2 As System.Windows.Forms.PictureBox
    Friend WithEvents BttBooksReturn As System.Windows.Forms.Button
    Friend WithEvents GrBoxBooksReturn As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BttBooksReturnAccept As System.Windows.Forms.Button
    Friend WithEvents BttBooksReturnCancel As System.Windows.Forms.Button
    Friend WithEvents NumUpDownReturn As System.Windows.Forms.NumericUpDown
    Friend WithEvents RdBttReturnSelect As System.Windows.Forms.RadioButton
    Friend WithEvents RdBttReturnAll As System.Windows.Forms.RadioButton
    Friend WithEvents GrBoxBooksReturnShadow As System.Windows.Forms.Panel
    Friend WithEvents GrBoxKlassSelect As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents DGV_KlassSelect As System.Windows.Forms.DataGridView
    Friend WithEvents LblUchGodHeader As System.Windows.Forms.Label
    Friend WithEvents LblUchGodVal As System.Windows.Forms.Label
    Friend WithEvents PanBackGround3 As System.Windows.Forms.Panel
    Friend WithEvents LblPhotoHeader As System.Windows.Forms.Label
    Friend WithEvents GrBoxCardData As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LblPhotoHeader2 As System.Windows.Forms.Label
    Friend WithEvents ChkBoxReturnAll As System.Windows.Forms.CheckBox
    Friend WithEvents PanPrint As System.Windows.Forms.Panel
    Friend WithEvents BttPrint As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStripKlass As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CntxtMenuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMenuCopyRowsAndHdr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMenuExit As System.Windows.Forms.ToolStripMenuItem
End Class
