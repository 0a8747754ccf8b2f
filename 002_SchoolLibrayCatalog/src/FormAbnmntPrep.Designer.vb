<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAbnmntPrep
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
        Me.BttESC = New System.Windows.Forms.Button()
        Me.BttPrepodSelect = New System.Windows.Forms.Button()
        Me.PicBoxPrepodSelect = New System.Windows.Forms.PictureBox()
        Me.DGVPrepodSelect = New System.Windows.Forms.DataGridView()
        Me.BttPersonalCard = New System.Windows.Forms.Button()
        Me.LblSkladInfo = New System.Windows.Forms.Label()
        Me.LblSkladHeader = New System.Windows.Forms.Label()
        Me.DtTimPickUchebReturn = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BttBackSpace = New System.Windows.Forms.Button()
        Me.NUpDwnUchebGrant = New System.Windows.Forms.NumericUpDown()
        Me.PicBoxUchebGrant = New System.Windows.Forms.PictureBox()
        Me.DGVUchebGrant = New System.Windows.Forms.DataGridView()
        Me.PanPersonalCard = New System.Windows.Forms.Panel()
        Me.PanPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        Me.PanKolvoBack = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BttKolvoClose = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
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
        Me.PanBookGrant = New System.Windows.Forms.Panel()
        Me.BttEndGod = New System.Windows.Forms.Button()
        Me.BttUchebGrant = New System.Windows.Forms.Button()
        Me.BttBack = New System.Windows.Forms.Button()
        Me.PanPrepodSelect = New System.Windows.Forms.Panel()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        CType(Me.PicBoxPrepodSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVPrepodSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUpDwnUchebGrant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxUchebGrant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVUchebGrant, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanPersonalCard.SuspendLayout()
        Me.PanPrint.SuspendLayout()
        Me.PanKolvoBack.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanKolvo.SuspendLayout()
        CType(Me.NUpDwnKolvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVPersonalCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBookGrant.SuspendLayout()
        Me.PanPrepodSelect.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BttESC
        '
        Me.BttESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttESC.Location = New System.Drawing.Point(768, 560)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(173, 30)
        Me.BttESC.TabIndex = 3
        Me.BttESC.Text = "ВЫЙТИ"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'BttPrepodSelect
        '
        Me.BttPrepodSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttPrepodSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPrepodSelect.Location = New System.Drawing.Point(768, 525)
        Me.BttPrepodSelect.Name = "BttPrepodSelect"
        Me.BttPrepodSelect.Size = New System.Drawing.Size(173, 30)
        Me.BttPrepodSelect.TabIndex = 2
        Me.BttPrepodSelect.Text = "ВЫБРАТЬ  УЧИТЕЛЯ"
        Me.BttPrepodSelect.UseVisualStyleBackColor = True
        '
        'PicBoxPrepodSelect
        '
        Me.PicBoxPrepodSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxPrepodSelect.BackColor = System.Drawing.Color.White
        Me.PicBoxPrepodSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicBoxPrepodSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxPrepodSelect.Location = New System.Drawing.Point(768, 50)
        Me.PicBoxPrepodSelect.Name = "PicBoxPrepodSelect"
        Me.PicBoxPrepodSelect.Size = New System.Drawing.Size(173, 240)
        Me.PicBoxPrepodSelect.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxPrepodSelect.TabIndex = 1
        Me.PicBoxPrepodSelect.TabStop = False
        '
        'DGVPrepodSelect
        '
        Me.DGVPrepodSelect.AllowUserToAddRows = False
        Me.DGVPrepodSelect.AllowUserToDeleteRows = False
        Me.DGVPrepodSelect.AllowUserToResizeRows = False
        Me.DGVPrepodSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVPrepodSelect.BackgroundColor = System.Drawing.Color.White
        Me.DGVPrepodSelect.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPrepodSelect.DefaultCellStyle = DataGridViewCellStyle1
        Me.DGVPrepodSelect.Location = New System.Drawing.Point(10, 50)
        Me.DGVPrepodSelect.MultiSelect = False
        Me.DGVPrepodSelect.Name = "DGVPrepodSelect"
        Me.DGVPrepodSelect.ReadOnly = True
        Me.DGVPrepodSelect.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVPrepodSelect.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVPrepodSelect.RowTemplate.Height = 26
        Me.DGVPrepodSelect.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVPrepodSelect.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVPrepodSelect.Size = New System.Drawing.Size(749, 540)
        Me.DGVPrepodSelect.StandardTab = True
        Me.DGVPrepodSelect.TabIndex = 0
        '
        'BttPersonalCard
        '
        Me.BttPersonalCard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttPersonalCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPersonalCard.Location = New System.Drawing.Point(768, 525)
        Me.BttPersonalCard.Name = "BttPersonalCard"
        Me.BttPersonalCard.Size = New System.Drawing.Size(173, 30)
        Me.BttPersonalCard.TabIndex = 14
        Me.BttPersonalCard.Text = "КАРТОЧКА  УЧИТЕЛЯ"
        Me.BttPersonalCard.UseVisualStyleBackColor = True
        '
        'LblSkladInfo
        '
        Me.LblSkladInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSkladInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSkladInfo.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblSkladInfo.Location = New System.Drawing.Point(885, 307)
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
        Me.LblSkladHeader.Location = New System.Drawing.Point(765, 310)
        Me.LblSkladHeader.Name = "LblSkladHeader"
        Me.LblSkladHeader.Size = New System.Drawing.Size(122, 18)
        Me.LblSkladHeader.TabIndex = 12
        Me.LblSkladHeader.Text = "Доступно (экз.):"
        '
        'DtTimPickUchebReturn
        '
        Me.DtTimPickUchebReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DtTimPickUchebReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DtTimPickUchebReturn.Location = New System.Drawing.Point(768, 439)
        Me.DtTimPickUchebReturn.Name = "DtTimPickUchebReturn"
        Me.DtTimPickUchebReturn.Size = New System.Drawing.Size(173, 26)
        Me.DtTimPickUchebReturn.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(765, 419)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Возврат:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(765, 345)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Количество экземпляров:"
        '
        'BttBackSpace
        '
        Me.BttBackSpace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttBackSpace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttBackSpace.Location = New System.Drawing.Point(535, 633)
        Me.BttBackSpace.Name = "BttBackSpace"
        Me.BttBackSpace.Size = New System.Drawing.Size(180, 30)
        Me.BttBackSpace.TabIndex = 7
        Me.BttBackSpace.Text = "НАЗАД"
        Me.BttBackSpace.UseVisualStyleBackColor = True
        '
        'NUpDwnUchebGrant
        '
        Me.NUpDwnUchebGrant.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NUpDwnUchebGrant.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NUpDwnUchebGrant.Location = New System.Drawing.Point(768, 365)
        Me.NUpDwnUchebGrant.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUpDwnUchebGrant.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUpDwnUchebGrant.Name = "NUpDwnUchebGrant"
        Me.NUpDwnUchebGrant.ReadOnly = True
        Me.NUpDwnUchebGrant.Size = New System.Drawing.Size(173, 26)
        Me.NUpDwnUchebGrant.TabIndex = 6
        Me.NUpDwnUchebGrant.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUpDwnUchebGrant.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PicBoxUchebGrant
        '
        Me.PicBoxUchebGrant.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxUchebGrant.BackColor = System.Drawing.Color.White
        Me.PicBoxUchebGrant.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicBoxUchebGrant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxUchebGrant.Location = New System.Drawing.Point(768, 50)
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
        Me.DGVUchebGrant.BackgroundColor = System.Drawing.Color.White
        Me.DGVUchebGrant.ColumnHeadersHeight = 4
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVUchebGrant.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGVUchebGrant.Location = New System.Drawing.Point(10, 50)
        Me.DGVUchebGrant.MultiSelect = False
        Me.DGVUchebGrant.Name = "DGVUchebGrant"
        Me.DGVUchebGrant.ReadOnly = True
        Me.DGVUchebGrant.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVUchebGrant.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVUchebGrant.RowTemplate.Height = 26
        Me.DGVUchebGrant.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVUchebGrant.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVUchebGrant.Size = New System.Drawing.Size(749, 540)
        Me.DGVUchebGrant.StandardTab = True
        Me.DGVUchebGrant.TabIndex = 3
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
        Me.PanPersonalCard.Location = New System.Drawing.Point(100, 120)
        Me.PanPersonalCard.Name = "PanPersonalCard"
        Me.PanPersonalCard.Size = New System.Drawing.Size(800, 430)
        Me.PanPersonalCard.TabIndex = 18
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
        Me.PanKolvoBack.Controls.Add(Me.Panel3)
        Me.PanKolvoBack.Controls.Add(Me.Label3)
        Me.PanKolvoBack.Controls.Add(Me.PanKolvo)
        Me.PanKolvoBack.Enabled = False
        Me.PanKolvoBack.Location = New System.Drawing.Point(425, 150)
        Me.PanKolvoBack.Name = "PanKolvoBack"
        Me.PanKolvoBack.Size = New System.Drawing.Size(360, 230)
        Me.PanKolvoBack.TabIndex = 4
        Me.PanKolvoBack.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.Snow
        Me.Panel3.Controls.Add(Me.BttKolvoClose)
        Me.Panel3.Location = New System.Drawing.Point(305, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(50, 50)
        Me.Panel3.TabIndex = 94
        '
        'BttKolvoClose
        '
        Me.BttKolvoClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttKolvoClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttKolvoClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttKolvoClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttKolvoClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttKolvoClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttKolvoClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttKolvoClose.ForeColor = System.Drawing.Color.White
        Me.BttKolvoClose.Location = New System.Drawing.Point(5, 5)
        Me.BttKolvoClose.Name = "BttKolvoClose"
        Me.BttKolvoClose.Size = New System.Drawing.Size(40, 40)
        Me.BttKolvoClose.TabIndex = 1
        Me.BttKolvoClose.Text = "X"
        Me.BttKolvoClose.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(5, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(332, 21)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "Укажите количество экземпляров:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.LblFIO.Location = New System.Drawing.Point(309, 11)
        Me.LblFIO.Name = "LblFIO"
        Me.LblFIO.Size = New System.Drawing.Size(487, 25)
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
        Me.LblFIOHeader.Text = "Персональная карточка педагога:"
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
        Me.DGVPersonalCard.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPersonalCard.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVPersonalCard.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPersonalCard.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGVPersonalCard.Location = New System.Drawing.Point(5, 45)
        Me.DGVPersonalCard.MultiSelect = False
        Me.DGVPersonalCard.Name = "DGVPersonalCard"
        Me.DGVPersonalCard.ReadOnly = True
        Me.DGVPersonalCard.RowHeadersVisible = False
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVPersonalCard.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DGVPersonalCard.RowTemplate.Height = 26
        Me.DGVPersonalCard.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVPersonalCard.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVPersonalCard.Size = New System.Drawing.Size(790, 345)
        Me.DGVPersonalCard.TabIndex = 0
        '
        'PanBookGrant
        '
        Me.PanBookGrant.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBookGrant.BackColor = System.Drawing.Color.White
        Me.PanBookGrant.Controls.Add(Me.BttEndGod)
        Me.PanBookGrant.Controls.Add(Me.BttUchebGrant)
        Me.PanBookGrant.Controls.Add(Me.BttBack)
        Me.PanBookGrant.Controls.Add(Me.BttPersonalCard)
        Me.PanBookGrant.Controls.Add(Me.DGVUchebGrant)
        Me.PanBookGrant.Controls.Add(Me.PicBoxUchebGrant)
        Me.PanBookGrant.Controls.Add(Me.LblSkladHeader)
        Me.PanBookGrant.Controls.Add(Me.DtTimPickUchebReturn)
        Me.PanBookGrant.Controls.Add(Me.NUpDwnUchebGrant)
        Me.PanBookGrant.Controls.Add(Me.Label2)
        Me.PanBookGrant.Controls.Add(Me.BttBackSpace)
        Me.PanBookGrant.Controls.Add(Me.Label1)
        Me.PanBookGrant.Controls.Add(Me.LblSkladInfo)
        Me.PanBookGrant.Location = New System.Drawing.Point(24, 25)
        Me.PanBookGrant.Name = "PanBookGrant"
        Me.PanBookGrant.Size = New System.Drawing.Size(952, 600)
        Me.PanBookGrant.TabIndex = 19
        '
        'BttEndGod
        '
        Me.BttEndGod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttEndGod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttEndGod.Location = New System.Drawing.Point(855, 415)
        Me.BttEndGod.Name = "BttEndGod"
        Me.BttEndGod.Size = New System.Drawing.Size(86, 21)
        Me.BttEndGod.TabIndex = 17
        Me.BttEndGod.Text = "31 мая"
        Me.BttEndGod.UseVisualStyleBackColor = True
        '
        'BttUchebGrant
        '
        Me.BttUchebGrant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttUchebGrant.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUchebGrant.Location = New System.Drawing.Point(768, 490)
        Me.BttUchebGrant.Name = "BttUchebGrant"
        Me.BttUchebGrant.Size = New System.Drawing.Size(173, 30)
        Me.BttUchebGrant.TabIndex = 16
        Me.BttUchebGrant.Text = "ВЫДАТЬ УЧЕБНИК"
        Me.BttUchebGrant.UseVisualStyleBackColor = True
        '
        'BttBack
        '
        Me.BttBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttBack.Location = New System.Drawing.Point(768, 560)
        Me.BttBack.Name = "BttBack"
        Me.BttBack.Size = New System.Drawing.Size(173, 30)
        Me.BttBack.TabIndex = 15
        Me.BttBack.Text = "НАЗАД"
        Me.BttBack.UseVisualStyleBackColor = True
        '
        'PanPrepodSelect
        '
        Me.PanPrepodSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPrepodSelect.BackColor = System.Drawing.Color.White
        Me.PanPrepodSelect.Controls.Add(Me.BttESC)
        Me.PanPrepodSelect.Controls.Add(Me.BttPrepodSelect)
        Me.PanPrepodSelect.Controls.Add(Me.DGVPrepodSelect)
        Me.PanPrepodSelect.Controls.Add(Me.PicBoxPrepodSelect)
        Me.PanPrepodSelect.Location = New System.Drawing.Point(24, 25)
        Me.PanPrepodSelect.Name = "PanPrepodSelect"
        Me.PanPrepodSelect.Size = New System.Drawing.Size(952, 600)
        Me.PanPrepodSelect.TabIndex = 20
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
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Snow
        Me.Panel2.Controls.Add(Me.BttClose)
        Me.Panel2.Location = New System.Drawing.Point(933, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(60, 60)
        Me.Panel2.TabIndex = 92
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
        Me.LblNameForm.Text = "Абонемент: преподаватели"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormAbnmntPrep
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(998, 648)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanPersonalCard)
        Me.Controls.Add(Me.PanPrepodSelect)
        Me.Controls.Add(Me.PanBookGrant)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MinimumSize = New System.Drawing.Size(1000, 650)
        Me.Name = "FormAbnmntPrep"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PicBoxPrepodSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVPrepodSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUpDwnUchebGrant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxUchebGrant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVUchebGrant, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanPersonalCard.ResumeLayout(False)
        Me.PanPrint.ResumeLayout(False)
        Me.PanKolvoBack.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PanKolvo.ResumeLayout(False)
        CType(Me.NUpDwnKolvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVPersonalCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBookGrant.ResumeLayout(False)
        Me.PanBookGrant.PerformLayout()
        Me.PanPrepodSelect.ResumeLayout(False)
        Me.PanBttWinState.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DGVPrepodSelect As System.Windows.Forms.DataGridView
    Friend WithEvents BttPrepodSelect As System.Windows.Forms.Button
    Friend WithEvents PicBoxUchebGrant As System.Windows.Forms.PictureBox
    Friend WithEvents DGVUchebGrant As System.Windows.Forms.DataGridView
    Friend WithEvents NUpDwnUchebGrant As System.Windows.Forms.NumericUpDown
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents BttBackSpace As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DtTimPickUchebReturn As System.Windows.Forms.DateTimePicker
    Friend WithEvents PicBoxPrepodSelect As System.Windows.Forms.PictureBox
    Friend WithEvents LblSkladInfo As System.Windows.Forms.Label
    Friend WithEvents LblSkladHeader As System.Windows.Forms.Label
    Friend WithEvents BttPersonalCard As System.Windows.Forms.Button
    Friend WithEvents PanPersonalCard As System.Windows.Forms.Panel
    Friend WithEvents LblFIO As System.Windows.Forms.Label
    Friend WithEvents LblFIOHeader As System.Windows.Forms.Label
    Friend WithEvents BttUchebReturn As System.Windows.Forms.Button
    Friend WithEvents BttPersonalCardExit As System.Windows.Forms.Button
    Friend WithEvents DGVPersonalCard As System.Windows.Forms.DataGridView
    Friend WithEvents PanBookGrant As System.Windows.Forms.Panel
    Friend WithEvents PanPrepodSelect As System.Windows.Forms.Panel
    Friend WithEvents PanBttWinState As System.Windows.Forms.Panel
    Friend WithEvents BttWinState As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents BttBack As System.Windows.Forms.Button
    Friend WithEvents BttUchebGrant As System.Windows.Forms.Button
    Friend WithEvents PanKolvoBack As System.Windows.Forms.Panel
    Friend WithEvents PanKolvo As System.Windows.Forms.Panel
    Friend WithEvents BttKolvoYes As System.Windows.Forms.Button
    Friend WithEvents BttKolvoNo As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BttKolvoClose As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NUpDwnKolvo As System.Windows.Forms.NumericUpDown
    Friend WithEvents BttKolvoAll As System.Windows.Forms.Button
    Friend WithEvents BttEndGod As System.Windows.Forms.Button
    Friend WithEvents PanPrint As System.Windows.Forms.Panel
    Friend WithEvents BttPrint As System.Windows.Forms.Button
End Class
