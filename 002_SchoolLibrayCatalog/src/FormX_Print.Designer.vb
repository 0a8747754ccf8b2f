<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormX_Print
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormX_Print))
        Me.PanPrintData = New System.Windows.Forms.Panel()
        Me.DGV_Print = New System.Windows.Forms.DataGridView()
        Me.PanSearchSet = New System.Windows.Forms.Panel()
        Me.BttDelCols = New System.Windows.Forms.Button()
        Me.BttDelRow = New System.Windows.Forms.Button()
        Me.BttFontSet = New System.Windows.Forms.Button()
        Me.TxBoxColontitul = New System.Windows.Forms.TextBox()
        Me.BttPrintSet = New System.Windows.Forms.Button()
        Me.BttPrintSee = New System.Windows.Forms.Button()
        Me.BttPrintGo = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblFormHeader = New System.Windows.Forms.Label()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.PanFontSetBack = New System.Windows.Forms.Panel()
        Me.LblFontHdr = New System.Windows.Forms.Label()
        Me.PanFontSet = New System.Windows.Forms.Panel()
        Me.NumUpDwnHeightRowDGV = New System.Windows.Forms.NumericUpDown()
        Me.LblFontName = New System.Windows.Forms.Label()
        Me.LblFontSize = New System.Windows.Forms.Label()
        Me.RBttFontSize14 = New System.Windows.Forms.RadioButton()
        Me.RBttFontSize7 = New System.Windows.Forms.RadioButton()
        Me.RBttFontSize11 = New System.Windows.Forms.RadioButton()
        Me.RBttFontSize12 = New System.Windows.Forms.RadioButton()
        Me.RBttFontSize10 = New System.Windows.Forms.RadioButton()
        Me.RBttFontSize9 = New System.Windows.Forms.RadioButton()
        Me.RBttFontSize8 = New System.Windows.Forms.RadioButton()
        Me.RBttFontSize6 = New System.Windows.Forms.RadioButton()
        Me.CmbBoxFontName = New System.Windows.Forms.ComboBox()
        Me.BttFontSetEsc = New System.Windows.Forms.Button()
        Me.BttFontSetOk = New System.Windows.Forms.Button()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanBttHlp = New System.Windows.Forms.Panel()
        Me.BttHelp = New System.Windows.Forms.Button()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.PanHelp = New System.Windows.Forms.Panel()
        Me.PanOffHelp = New System.Windows.Forms.Panel()
        Me.LblBlock6 = New System.Windows.Forms.Label()
        Me.LblBlock5 = New System.Windows.Forms.Label()
        Me.LblBlock4 = New System.Windows.Forms.Label()
        Me.LblBlock3 = New System.Windows.Forms.Label()
        Me.ListBoxColsIndex = New System.Windows.Forms.ListBox()
        Me.LblPODSKAZKA = New System.Windows.Forms.Label()
        Me.LblHlpDelCol = New System.Windows.Forms.Label()
        Me.LblHelpColDel = New System.Windows.Forms.Label()
        Me.LblHelpRowDel = New System.Windows.Forms.Label()
        Me.LblHelpFntSet = New System.Windows.Forms.Label()
        Me.LblHelpPrtrSet = New System.Windows.Forms.Label()
        Me.LblHelpPrtrLens = New System.Windows.Forms.Label()
        Me.LblHelpPrntr = New System.Windows.Forms.Label()
        Me.LblHlpDelRow = New System.Windows.Forms.Label()
        Me.LblHlpSetFont = New System.Windows.Forms.Label()
        Me.LblHlpSetPrnt = New System.Windows.Forms.Label()
        Me.LblHlpSeePrnt = New System.Windows.Forms.Label()
        Me.LblHlpPrntr = New System.Windows.Forms.Label()
        Me.PanDelColBack = New System.Windows.Forms.Panel()
        Me.LblDelColHdr = New System.Windows.Forms.Label()
        Me.PanDelCol = New System.Windows.Forms.Panel()
        Me.LblColName = New System.Windows.Forms.Label()
        Me.CmbBoxColsName = New System.Windows.Forms.ComboBox()
        Me.BttDelColsEsc = New System.Windows.Forms.Button()
        Me.BttDelColsOk = New System.Windows.Forms.Button()
        Me.PanPrintData.SuspendLayout()
        CType(Me.DGV_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanSearchSet.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.PanFontSetBack.SuspendLayout()
        Me.PanFontSet.SuspendLayout()
        CType(Me.NumUpDwnHeightRowDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttHlp.SuspendLayout()
        Me.PanHelp.SuspendLayout()
        Me.PanOffHelp.SuspendLayout()
        Me.PanDelColBack.SuspendLayout()
        Me.PanDelCol.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanPrintData
        '
        Me.PanPrintData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanPrintData.BackColor = System.Drawing.Color.White
        Me.PanPrintData.Controls.Add(Me.DGV_Print)
        Me.PanPrintData.Controls.Add(Me.PanSearchSet)
        Me.PanPrintData.Location = New System.Drawing.Point(25, 25)
        Me.PanPrintData.Name = "PanPrintData"
        Me.PanPrintData.Size = New System.Drawing.Size(900, 600)
        Me.PanPrintData.TabIndex = 88
        '
        'DGV_Print
        '
        Me.DGV_Print.AllowUserToAddRows = False
        Me.DGV_Print.AllowUserToDeleteRows = False
        Me.DGV_Print.AllowUserToResizeRows = False
        Me.DGV_Print.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV_Print.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Print.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_Print.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Print.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Print.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGV_Print.Location = New System.Drawing.Point(10, 150)
        Me.DGV_Print.Name = "DGV_Print"
        Me.DGV_Print.RowHeadersVisible = False
        DataGridViewCellStyle7.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_Print.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DGV_Print.RowTemplate.Height = 26
        Me.DGV_Print.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Print.Size = New System.Drawing.Size(880, 440)
        Me.DGV_Print.TabIndex = 0
        '
        'PanSearchSet
        '
        Me.PanSearchSet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanSearchSet.BackgroundImage = Global.SchoolLibrayCatalog.My.Resources.Resource1.perechen_mnu1
        Me.PanSearchSet.Controls.Add(Me.BttDelCols)
        Me.PanSearchSet.Controls.Add(Me.BttDelRow)
        Me.PanSearchSet.Controls.Add(Me.BttFontSet)
        Me.PanSearchSet.Controls.Add(Me.TxBoxColontitul)
        Me.PanSearchSet.Controls.Add(Me.BttPrintSet)
        Me.PanSearchSet.Controls.Add(Me.BttPrintSee)
        Me.PanSearchSet.Controls.Add(Me.BttPrintGo)
        Me.PanSearchSet.Location = New System.Drawing.Point(10, 50)
        Me.PanSearchSet.Name = "PanSearchSet"
        Me.PanSearchSet.Size = New System.Drawing.Size(880, 90)
        Me.PanSearchSet.TabIndex = 81
        '
        'BttDelCols
        '
        Me.BttDelCols.BackColor = System.Drawing.Color.LightSkyBlue
        Me.BttDelCols.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttDelCols.FlatAppearance.CheckedBackColor = System.Drawing.Color.SkyBlue
        Me.BttDelCols.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.BttDelCols.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.BttDelCols.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttDelCols.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDelCols.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.del_column_48
        Me.BttDelCols.Location = New System.Drawing.Point(410, 10)
        Me.BttDelCols.Name = "BttDelCols"
        Me.BttDelCols.Size = New System.Drawing.Size(70, 70)
        Me.BttDelCols.TabIndex = 15
        Me.BttDelCols.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.BttDelCols, "УДАЛЕНИЕ   ВЫБРАННЫХ   КОЛОНОК")
        Me.BttDelCols.UseVisualStyleBackColor = False
        '
        'BttDelRow
        '
        Me.BttDelRow.BackColor = System.Drawing.Color.LightSkyBlue
        Me.BttDelRow.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttDelRow.FlatAppearance.CheckedBackColor = System.Drawing.Color.SkyBlue
        Me.BttDelRow.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.BttDelRow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.BttDelRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttDelRow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDelRow.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.del_row_48
        Me.BttDelRow.Location = New System.Drawing.Point(330, 10)
        Me.BttDelRow.Name = "BttDelRow"
        Me.BttDelRow.Size = New System.Drawing.Size(70, 70)
        Me.BttDelRow.TabIndex = 14
        Me.BttDelRow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.BttDelRow, "УДАЛЕНИЕ   ВЫБРАННЫХ   СТРОК")
        Me.BttDelRow.UseVisualStyleBackColor = False
        '
        'BttFontSet
        '
        Me.BttFontSet.BackColor = System.Drawing.Color.LightSkyBlue
        Me.BttFontSet.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttFontSet.FlatAppearance.CheckedBackColor = System.Drawing.Color.SkyBlue
        Me.BttFontSet.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.BttFontSet.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.BttFontSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttFontSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttFontSet.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.font_set
        Me.BttFontSet.Location = New System.Drawing.Point(250, 10)
        Me.BttFontSet.Name = "BttFontSet"
        Me.BttFontSet.Size = New System.Drawing.Size(70, 70)
        Me.BttFontSet.TabIndex = 13
        Me.BttFontSet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.BttFontSet, "НАСТРОЙКА   ШРИФТА")
        Me.BttFontSet.UseVisualStyleBackColor = False
        '
        'TxBoxColontitul
        '
        Me.TxBoxColontitul.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxBoxColontitul.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxColontitul.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxColontitul.Location = New System.Drawing.Point(490, 10)
        Me.TxBoxColontitul.MaxLength = 500
        Me.TxBoxColontitul.Multiline = True
        Me.TxBoxColontitul.Name = "TxBoxColontitul"
        Me.TxBoxColontitul.Size = New System.Drawing.Size(380, 70)
        Me.TxBoxColontitul.TabIndex = 12
        Me.TxBoxColontitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BttPrintSet
        '
        Me.BttPrintSet.BackColor = System.Drawing.Color.LightSkyBlue
        Me.BttPrintSet.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttPrintSet.FlatAppearance.CheckedBackColor = System.Drawing.Color.SkyBlue
        Me.BttPrintSet.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.BttPrintSet.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.BttPrintSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttPrintSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPrintSet.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.print_set48
        Me.BttPrintSet.Location = New System.Drawing.Point(171, 10)
        Me.BttPrintSet.Name = "BttPrintSet"
        Me.BttPrintSet.Size = New System.Drawing.Size(70, 70)
        Me.BttPrintSet.TabIndex = 11
        Me.BttPrintSet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.BttPrintSet, "НАСТРОЙКА   ПЕЧАТИ")
        Me.BttPrintSet.UseVisualStyleBackColor = False
        '
        'BttPrintSee
        '
        Me.BttPrintSee.BackColor = System.Drawing.Color.LightSkyBlue
        Me.BttPrintSee.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttPrintSee.FlatAppearance.CheckedBackColor = System.Drawing.Color.SkyBlue
        Me.BttPrintSee.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.BttPrintSee.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.BttPrintSee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttPrintSee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPrintSee.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.print_preview48
        Me.BttPrintSee.Location = New System.Drawing.Point(91, 10)
        Me.BttPrintSee.Name = "BttPrintSee"
        Me.BttPrintSee.Size = New System.Drawing.Size(70, 70)
        Me.BttPrintSee.TabIndex = 7
        Me.BttPrintSee.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.BttPrintSee, "ПРЕДВАРИТЕЛЬНЫЙ   ПРОСМОТР")
        Me.BttPrintSee.UseVisualStyleBackColor = False
        '
        'BttPrintGo
        '
        Me.BttPrintGo.BackColor = System.Drawing.Color.LightSkyBlue
        Me.BttPrintGo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttPrintGo.FlatAppearance.CheckedBackColor = System.Drawing.Color.SkyBlue
        Me.BttPrintGo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.CornflowerBlue
        Me.BttPrintGo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.BttPrintGo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttPrintGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPrintGo.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.print48
        Me.BttPrintGo.Location = New System.Drawing.Point(11, 10)
        Me.BttPrintGo.Name = "BttPrintGo"
        Me.BttPrintGo.Size = New System.Drawing.Size(70, 70)
        Me.BttPrintGo.TabIndex = 6
        Me.BttPrintGo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.BttPrintGo, "ПЕЧАТЬ")
        Me.BttPrintGo.UseVisualStyleBackColor = False
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(883, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 91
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
        Me.BttClose.TabIndex = 100
        Me.BttClose.Text = "X"
        Me.BttClose.UseVisualStyleBackColor = False
        '
        'LblFormHeader
        '
        Me.LblFormHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFormHeader.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblFormHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFormHeader.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblFormHeader.Location = New System.Drawing.Point(5, 37)
        Me.LblFormHeader.Name = "LblFormHeader"
        Me.LblFormHeader.Size = New System.Drawing.Size(920, 21)
        Me.LblFormHeader.TabIndex = 92
        Me.LblFormHeader.Text = "Заголовок документа идущего на печать"
        Me.LblFormHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(850, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 93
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
        Me.BttWinState.TabIndex = 2
        Me.BttWinState.Text = "//"
        Me.BttWinState.UseVisualStyleBackColor = False
        '
        'PanFontSetBack
        '
        Me.PanFontSetBack.BackColor = System.Drawing.Color.Gainsboro
        Me.PanFontSetBack.Controls.Add(Me.LblFontHdr)
        Me.PanFontSetBack.Controls.Add(Me.PanFontSet)
        Me.PanFontSetBack.Enabled = False
        Me.PanFontSetBack.Location = New System.Drawing.Point(325, 125)
        Me.PanFontSetBack.Name = "PanFontSetBack"
        Me.PanFontSetBack.Size = New System.Drawing.Size(430, 300)
        Me.PanFontSetBack.TabIndex = 94
        Me.PanFontSetBack.Visible = False
        '
        'LblFontHdr
        '
        Me.LblFontHdr.AutoSize = True
        Me.LblFontHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFontHdr.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LblFontHdr.Location = New System.Drawing.Point(5, 5)
        Me.LblFontHdr.Name = "LblFontHdr"
        Me.LblFontHdr.Size = New System.Drawing.Size(69, 20)
        Me.LblFontHdr.TabIndex = 1
        Me.LblFontHdr.Text = "Шрифт"
        '
        'PanFontSet
        '
        Me.PanFontSet.BackColor = System.Drawing.Color.White
        Me.PanFontSet.Controls.Add(Me.NumUpDwnHeightRowDGV)
        Me.PanFontSet.Controls.Add(Me.LblFontName)
        Me.PanFontSet.Controls.Add(Me.LblFontSize)
        Me.PanFontSet.Controls.Add(Me.RBttFontSize14)
        Me.PanFontSet.Controls.Add(Me.RBttFontSize7)
        Me.PanFontSet.Controls.Add(Me.RBttFontSize11)
        Me.PanFontSet.Controls.Add(Me.RBttFontSize12)
        Me.PanFontSet.Controls.Add(Me.RBttFontSize10)
        Me.PanFontSet.Controls.Add(Me.RBttFontSize9)
        Me.PanFontSet.Controls.Add(Me.RBttFontSize8)
        Me.PanFontSet.Controls.Add(Me.RBttFontSize6)
        Me.PanFontSet.Controls.Add(Me.CmbBoxFontName)
        Me.PanFontSet.Controls.Add(Me.BttFontSetEsc)
        Me.PanFontSet.Controls.Add(Me.BttFontSetOk)
        Me.PanFontSet.Location = New System.Drawing.Point(10, 30)
        Me.PanFontSet.Name = "PanFontSet"
        Me.PanFontSet.Size = New System.Drawing.Size(410, 260)
        Me.PanFontSet.TabIndex = 0
        '
        'NumUpDwnHeightRowDGV
        '
        Me.NumUpDwnHeightRowDGV.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumUpDwnHeightRowDGV.Location = New System.Drawing.Point(10, 215)
        Me.NumUpDwnHeightRowDGV.Name = "NumUpDwnHeightRowDGV"
        Me.NumUpDwnHeightRowDGV.ReadOnly = True
        Me.NumUpDwnHeightRowDGV.Size = New System.Drawing.Size(65, 35)
        Me.NumUpDwnHeightRowDGV.TabIndex = 13
        Me.NumUpDwnHeightRowDGV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumUpDwnHeightRowDGV.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'LblFontName
        '
        Me.LblFontName.AutoSize = True
        Me.LblFontName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFontName.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LblFontName.Location = New System.Drawing.Point(10, 15)
        Me.LblFontName.Name = "LblFontName"
        Me.LblFontName.Size = New System.Drawing.Size(189, 18)
        Me.LblFontName.TabIndex = 12
        Me.LblFontName.Text = "Наименование шрифта"
        '
        'LblFontSize
        '
        Me.LblFontSize.AutoSize = True
        Me.LblFontSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFontSize.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LblFontSize.Location = New System.Drawing.Point(270, 15)
        Me.LblFontSize.Name = "LblFontSize"
        Me.LblFontSize.Size = New System.Drawing.Size(67, 18)
        Me.LblFontSize.TabIndex = 11
        Me.LblFontSize.Text = "Размер"
        '
        'RBttFontSize14
        '
        Me.RBttFontSize14.AutoSize = True
        Me.RBttFontSize14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFontSize14.Location = New System.Drawing.Point(350, 180)
        Me.RBttFontSize14.Name = "RBttFontSize14"
        Me.RBttFontSize14.Size = New System.Drawing.Size(57, 20)
        Me.RBttFontSize14.TabIndex = 10
        Me.RBttFontSize14.TabStop = True
        Me.RBttFontSize14.Text = "14 px"
        Me.RBttFontSize14.UseVisualStyleBackColor = True
        '
        'RBttFontSize7
        '
        Me.RBttFontSize7.AutoSize = True
        Me.RBttFontSize7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFontSize7.Location = New System.Drawing.Point(350, 45)
        Me.RBttFontSize7.Name = "RBttFontSize7"
        Me.RBttFontSize7.Size = New System.Drawing.Size(50, 20)
        Me.RBttFontSize7.TabIndex = 9
        Me.RBttFontSize7.TabStop = True
        Me.RBttFontSize7.Text = "7 px"
        Me.RBttFontSize7.UseVisualStyleBackColor = True
        '
        'RBttFontSize11
        '
        Me.RBttFontSize11.AutoSize = True
        Me.RBttFontSize11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFontSize11.Location = New System.Drawing.Point(350, 135)
        Me.RBttFontSize11.Name = "RBttFontSize11"
        Me.RBttFontSize11.Size = New System.Drawing.Size(57, 20)
        Me.RBttFontSize11.TabIndex = 8
        Me.RBttFontSize11.TabStop = True
        Me.RBttFontSize11.Text = "11 px"
        Me.RBttFontSize11.UseVisualStyleBackColor = True
        '
        'RBttFontSize12
        '
        Me.RBttFontSize12.AutoSize = True
        Me.RBttFontSize12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFontSize12.Location = New System.Drawing.Point(275, 180)
        Me.RBttFontSize12.Name = "RBttFontSize12"
        Me.RBttFontSize12.Size = New System.Drawing.Size(57, 20)
        Me.RBttFontSize12.TabIndex = 7
        Me.RBttFontSize12.TabStop = True
        Me.RBttFontSize12.Text = "12 px"
        Me.RBttFontSize12.UseVisualStyleBackColor = True
        '
        'RBttFontSize10
        '
        Me.RBttFontSize10.AutoSize = True
        Me.RBttFontSize10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFontSize10.Location = New System.Drawing.Point(275, 135)
        Me.RBttFontSize10.Name = "RBttFontSize10"
        Me.RBttFontSize10.Size = New System.Drawing.Size(57, 20)
        Me.RBttFontSize10.TabIndex = 6
        Me.RBttFontSize10.TabStop = True
        Me.RBttFontSize10.Text = "10 px"
        Me.RBttFontSize10.UseVisualStyleBackColor = True
        '
        'RBttFontSize9
        '
        Me.RBttFontSize9.AutoSize = True
        Me.RBttFontSize9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFontSize9.Location = New System.Drawing.Point(350, 90)
        Me.RBttFontSize9.Name = "RBttFontSize9"
        Me.RBttFontSize9.Size = New System.Drawing.Size(50, 20)
        Me.RBttFontSize9.TabIndex = 5
        Me.RBttFontSize9.TabStop = True
        Me.RBttFontSize9.Text = "9 px"
        Me.RBttFontSize9.UseVisualStyleBackColor = True
        '
        'RBttFontSize8
        '
        Me.RBttFontSize8.AutoSize = True
        Me.RBttFontSize8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFontSize8.Location = New System.Drawing.Point(275, 90)
        Me.RBttFontSize8.Name = "RBttFontSize8"
        Me.RBttFontSize8.Size = New System.Drawing.Size(50, 20)
        Me.RBttFontSize8.TabIndex = 4
        Me.RBttFontSize8.TabStop = True
        Me.RBttFontSize8.Text = "8 px"
        Me.RBttFontSize8.UseVisualStyleBackColor = True
        '
        'RBttFontSize6
        '
        Me.RBttFontSize6.AutoSize = True
        Me.RBttFontSize6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttFontSize6.Location = New System.Drawing.Point(275, 45)
        Me.RBttFontSize6.Name = "RBttFontSize6"
        Me.RBttFontSize6.Size = New System.Drawing.Size(50, 20)
        Me.RBttFontSize6.TabIndex = 3
        Me.RBttFontSize6.TabStop = True
        Me.RBttFontSize6.Text = "6 px"
        Me.RBttFontSize6.UseVisualStyleBackColor = True
        '
        'CmbBoxFontName
        '
        Me.CmbBoxFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.CmbBoxFontName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxFontName.FormattingEnabled = True
        Me.CmbBoxFontName.Items.AddRange(New Object() {"Arial", "Arial Narrow", "Calibri", "Courier New", "Lucida Fax", "Microsoft Sans Serif", "Tahoma", "Times New Roman"})
        Me.CmbBoxFontName.Location = New System.Drawing.Point(10, 40)
        Me.CmbBoxFontName.Name = "CmbBoxFontName"
        Me.CmbBoxFontName.Size = New System.Drawing.Size(250, 170)
        Me.CmbBoxFontName.TabIndex = 2
        '
        'BttFontSetEsc
        '
        Me.BttFontSetEsc.Location = New System.Drawing.Point(275, 220)
        Me.BttFontSetEsc.Name = "BttFontSetEsc"
        Me.BttFontSetEsc.Size = New System.Drawing.Size(125, 30)
        Me.BttFontSetEsc.TabIndex = 1
        Me.BttFontSetEsc.Text = "ОТМЕНА"
        Me.BttFontSetEsc.UseVisualStyleBackColor = True
        '
        'BttFontSetOk
        '
        Me.BttFontSetOk.Location = New System.Drawing.Point(144, 220)
        Me.BttFontSetOk.Name = "BttFontSetOk"
        Me.BttFontSetOk.Size = New System.Drawing.Size(125, 30)
        Me.BttFontSetOk.TabIndex = 0
        Me.BttFontSetOk.Text = "ПРИНЯТЬ"
        Me.BttFontSetOk.UseVisualStyleBackColor = True
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.EnableMetric = True
        Me.PageSetupDialog1.ShowNetwork = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.ShowIcon = False
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PanBttHlp
        '
        Me.PanBttHlp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttHlp.BackColor = System.Drawing.Color.Snow
        Me.PanBttHlp.Controls.Add(Me.BttHelp)
        Me.PanBttHlp.Location = New System.Drawing.Point(815, 10)
        Me.PanBttHlp.Name = "PanBttHlp"
        Me.PanBttHlp.Size = New System.Drawing.Size(50, 50)
        Me.PanBttHlp.TabIndex = 95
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
        Me.BttHelp.TabIndex = 4
        Me.BttHelp.Text = "?"
        Me.BttHelp.UseVisualStyleBackColor = False
        '
        'PanBackGround
        '
        Me.PanBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(900, 600)
        Me.PanBackGround.TabIndex = 96
        '
        'PanHelp
        '
        Me.PanHelp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanHelp.BackColor = System.Drawing.Color.White
        Me.PanHelp.Controls.Add(Me.PanOffHelp)
        Me.PanHelp.Controls.Add(Me.LblHlpDelCol)
        Me.PanHelp.Controls.Add(Me.LblHelpColDel)
        Me.PanHelp.Controls.Add(Me.LblHelpRowDel)
        Me.PanHelp.Controls.Add(Me.LblHelpFntSet)
        Me.PanHelp.Controls.Add(Me.LblHelpPrtrSet)
        Me.PanHelp.Controls.Add(Me.LblHelpPrtrLens)
        Me.PanHelp.Controls.Add(Me.LblHelpPrntr)
        Me.PanHelp.Controls.Add(Me.LblHlpDelRow)
        Me.PanHelp.Controls.Add(Me.LblHlpSetFont)
        Me.PanHelp.Controls.Add(Me.LblHlpSetPrnt)
        Me.PanHelp.Controls.Add(Me.LblHlpSeePrnt)
        Me.PanHelp.Controls.Add(Me.LblHlpPrntr)
        Me.PanHelp.Enabled = False
        Me.PanHelp.Location = New System.Drawing.Point(24, 24)
        Me.PanHelp.Name = "PanHelp"
        Me.PanHelp.Size = New System.Drawing.Size(900, 600)
        Me.PanHelp.TabIndex = 97
        Me.PanHelp.Visible = False
        '
        'PanOffHelp
        '
        Me.PanOffHelp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanOffHelp.BackColor = System.Drawing.Color.White
        Me.PanOffHelp.Controls.Add(Me.LblBlock6)
        Me.PanOffHelp.Controls.Add(Me.LblBlock5)
        Me.PanOffHelp.Controls.Add(Me.LblBlock4)
        Me.PanOffHelp.Controls.Add(Me.LblBlock3)
        Me.PanOffHelp.Controls.Add(Me.ListBoxColsIndex)
        Me.PanOffHelp.Controls.Add(Me.LblPODSKAZKA)
        Me.PanOffHelp.Location = New System.Drawing.Point(15, 50)
        Me.PanOffHelp.Name = "PanOffHelp"
        Me.PanOffHelp.Size = New System.Drawing.Size(870, 540)
        Me.PanOffHelp.TabIndex = 97
        '
        'LblBlock6
        '
        Me.LblBlock6.Enabled = False
        Me.LblBlock6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblBlock6.Location = New System.Drawing.Point(20, 490)
        Me.LblBlock6.Name = "LblBlock6"
        Me.LblBlock6.Size = New System.Drawing.Size(766, 23)
        Me.LblBlock6.TabIndex = 5
        Me.LblBlock6.Text = "block6:    Количество учебников переданных в обменник"
        Me.LblBlock6.Visible = False
        '
        'LblBlock5
        '
        Me.LblBlock5.Enabled = False
        Me.LblBlock5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblBlock5.Location = New System.Drawing.Point(20, 460)
        Me.LblBlock5.Name = "LblBlock5"
        Me.LblBlock5.Size = New System.Drawing.Size(766, 23)
        Me.LblBlock5.TabIndex = 4
        Me.LblBlock5.Text = "block5:    Количество списанных экземпляров в данной партии и причина с" & _
            "писания"
        Me.LblBlock5.Visible = False
        '
        'LblBlock4
        '
        Me.LblBlock4.Enabled = False
        Me.LblBlock4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblBlock4.Location = New System.Drawing.Point(20, 430)
        Me.LblBlock4.Name = "LblBlock4"
        Me.LblBlock4.Size = New System.Drawing.Size(766, 23)
        Me.LblBlock4.TabIndex = 3
        Me.LblBlock4.Text = "block4:    Место нахождения всех экземпляров (классы, абонемент, задолже" & _
            "нности)"
        Me.LblBlock4.Visible = False
        '
        'LblBlock3
        '
        Me.LblBlock3.Enabled = False
        Me.LblBlock3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblBlock3.Location = New System.Drawing.Point(20, 400)
        Me.LblBlock3.Name = "LblBlock3"
        Me.LblBlock3.Size = New System.Drawing.Size(766, 23)
        Me.LblBlock3.TabIndex = 2
        Me.LblBlock3.Text = "block3:    Дата приобретения / Колво в партии / Выдано в ОУ / На складе"
        Me.LblBlock3.Visible = False
        '
        'ListBoxColsIndex
        '
        Me.ListBoxColsIndex.FormattingEnabled = True
        Me.ListBoxColsIndex.Location = New System.Drawing.Point(800, 350)
        Me.ListBoxColsIndex.Name = "ListBoxColsIndex"
        Me.ListBoxColsIndex.Size = New System.Drawing.Size(50, 160)
        Me.ListBoxColsIndex.TabIndex = 1
        Me.ListBoxColsIndex.Visible = False
        '
        'LblPODSKAZKA
        '
        Me.LblPODSKAZKA.AutoSize = True
        Me.LblPODSKAZKA.Enabled = False
        Me.LblPODSKAZKA.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPODSKAZKA.Location = New System.Drawing.Point(20, 15)
        Me.LblPODSKAZKA.Name = "LblPODSKAZKA"
        Me.LblPODSKAZKA.Size = New System.Drawing.Size(664, 18)
        Me.LblPODSKAZKA.TabIndex = 0
        Me.LblPODSKAZKA.Text = "Эта панель справки должна быть выше всех BringToFront(), а эта метка скрыта Visib" & _
            "le = False"
        Me.LblPODSKAZKA.Visible = False
        '
        'LblHlpDelCol
        '
        Me.LblHlpDelCol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHlpDelCol.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpDelCol.Location = New System.Drawing.Point(115, 509)
        Me.LblHlpDelCol.Name = "LblHlpDelCol"
        Me.LblHlpDelCol.Size = New System.Drawing.Size(755, 74)
        Me.LblHlpDelCol.TabIndex = 104
        Me.LblHlpDelCol.Text = resources.GetString("LblHlpDelCol.Text")
        '
        'LblHelpColDel
        '
        Me.LblHelpColDel.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblHelpColDel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHelpColDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblHelpColDel.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.del_column_48
        Me.LblHelpColDel.Location = New System.Drawing.Point(25, 510)
        Me.LblHelpColDel.Name = "LblHelpColDel"
        Me.LblHelpColDel.Size = New System.Drawing.Size(70, 70)
        Me.LblHelpColDel.TabIndex = 103
        '
        'LblHelpRowDel
        '
        Me.LblHelpRowDel.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblHelpRowDel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHelpRowDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblHelpRowDel.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.del_row_48
        Me.LblHelpRowDel.Location = New System.Drawing.Point(25, 420)
        Me.LblHelpRowDel.Name = "LblHelpRowDel"
        Me.LblHelpRowDel.Size = New System.Drawing.Size(70, 70)
        Me.LblHelpRowDel.TabIndex = 102
        '
        'LblHelpFntSet
        '
        Me.LblHelpFntSet.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblHelpFntSet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHelpFntSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblHelpFntSet.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.font_set
        Me.LblHelpFntSet.Location = New System.Drawing.Point(25, 330)
        Me.LblHelpFntSet.Name = "LblHelpFntSet"
        Me.LblHelpFntSet.Size = New System.Drawing.Size(70, 70)
        Me.LblHelpFntSet.TabIndex = 101
        '
        'LblHelpPrtrSet
        '
        Me.LblHelpPrtrSet.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblHelpPrtrSet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHelpPrtrSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblHelpPrtrSet.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.print_set48
        Me.LblHelpPrtrSet.Location = New System.Drawing.Point(25, 240)
        Me.LblHelpPrtrSet.Name = "LblHelpPrtrSet"
        Me.LblHelpPrtrSet.Size = New System.Drawing.Size(70, 70)
        Me.LblHelpPrtrSet.TabIndex = 100
        '
        'LblHelpPrtrLens
        '
        Me.LblHelpPrtrLens.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblHelpPrtrLens.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHelpPrtrLens.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblHelpPrtrLens.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.print_preview48
        Me.LblHelpPrtrLens.Location = New System.Drawing.Point(25, 150)
        Me.LblHelpPrtrLens.Name = "LblHelpPrtrLens"
        Me.LblHelpPrtrLens.Size = New System.Drawing.Size(70, 70)
        Me.LblHelpPrtrLens.TabIndex = 99
        '
        'LblHelpPrntr
        '
        Me.LblHelpPrntr.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblHelpPrntr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblHelpPrntr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblHelpPrntr.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.print48
        Me.LblHelpPrntr.Location = New System.Drawing.Point(25, 60)
        Me.LblHelpPrntr.Name = "LblHelpPrntr"
        Me.LblHelpPrntr.Size = New System.Drawing.Size(70, 70)
        Me.LblHelpPrntr.TabIndex = 98
        '
        'LblHlpDelRow
        '
        Me.LblHlpDelRow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHlpDelRow.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpDelRow.Location = New System.Drawing.Point(115, 419)
        Me.LblHlpDelRow.Name = "LblHlpDelRow"
        Me.LblHlpDelRow.Size = New System.Drawing.Size(755, 74)
        Me.LblHlpDelRow.TabIndex = 24
        Me.LblHlpDelRow.Text = resources.GetString("LblHlpDelRow.Text")
        '
        'LblHlpSetFont
        '
        Me.LblHlpSetFont.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHlpSetFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpSetFont.Location = New System.Drawing.Point(115, 329)
        Me.LblHlpSetFont.Name = "LblHlpSetFont"
        Me.LblHlpSetFont.Size = New System.Drawing.Size(755, 74)
        Me.LblHlpSetFont.TabIndex = 23
        Me.LblHlpSetFont.Text = resources.GetString("LblHlpSetFont.Text")
        '
        'LblHlpSetPrnt
        '
        Me.LblHlpSetPrnt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHlpSetPrnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpSetPrnt.Location = New System.Drawing.Point(115, 239)
        Me.LblHlpSetPrnt.Name = "LblHlpSetPrnt"
        Me.LblHlpSetPrnt.Size = New System.Drawing.Size(755, 74)
        Me.LblHlpSetPrnt.TabIndex = 22
        Me.LblHlpSetPrnt.Text = resources.GetString("LblHlpSetPrnt.Text")
        '
        'LblHlpSeePrnt
        '
        Me.LblHlpSeePrnt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHlpSeePrnt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpSeePrnt.Location = New System.Drawing.Point(115, 149)
        Me.LblHlpSeePrnt.Name = "LblHlpSeePrnt"
        Me.LblHlpSeePrnt.Size = New System.Drawing.Size(755, 74)
        Me.LblHlpSeePrnt.TabIndex = 21
        Me.LblHlpSeePrnt.Text = resources.GetString("LblHlpSeePrnt.Text")
        '
        'LblHlpPrntr
        '
        Me.LblHlpPrntr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHlpPrntr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpPrntr.Location = New System.Drawing.Point(115, 59)
        Me.LblHlpPrntr.Name = "LblHlpPrntr"
        Me.LblHlpPrntr.Size = New System.Drawing.Size(755, 74)
        Me.LblHlpPrntr.TabIndex = 20
        Me.LblHlpPrntr.Text = resources.GetString("LblHlpPrntr.Text")
        '
        'PanDelColBack
        '
        Me.PanDelColBack.BackColor = System.Drawing.Color.Gainsboro
        Me.PanDelColBack.Controls.Add(Me.LblDelColHdr)
        Me.PanDelColBack.Controls.Add(Me.PanDelCol)
        Me.PanDelColBack.Enabled = False
        Me.PanDelColBack.Location = New System.Drawing.Point(485, 125)
        Me.PanDelColBack.Name = "PanDelColBack"
        Me.PanDelColBack.Size = New System.Drawing.Size(340, 300)
        Me.PanDelColBack.TabIndex = 98
        Me.PanDelColBack.Visible = False
        '
        'LblDelColHdr
        '
        Me.LblDelColHdr.AutoSize = True
        Me.LblDelColHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblDelColHdr.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LblDelColHdr.Location = New System.Drawing.Point(5, 5)
        Me.LblDelColHdr.Name = "LblDelColHdr"
        Me.LblDelColHdr.Size = New System.Drawing.Size(167, 20)
        Me.LblDelColHdr.TabIndex = 1
        Me.LblDelColHdr.Text = "Удаление колонок"
        '
        'PanDelCol
        '
        Me.PanDelCol.BackColor = System.Drawing.Color.White
        Me.PanDelCol.Controls.Add(Me.LblColName)
        Me.PanDelCol.Controls.Add(Me.CmbBoxColsName)
        Me.PanDelCol.Controls.Add(Me.BttDelColsEsc)
        Me.PanDelCol.Controls.Add(Me.BttDelColsOk)
        Me.PanDelCol.Location = New System.Drawing.Point(10, 30)
        Me.PanDelCol.Name = "PanDelCol"
        Me.PanDelCol.Size = New System.Drawing.Size(320, 260)
        Me.PanDelCol.TabIndex = 0
        '
        'LblColName
        '
        Me.LblColName.AutoSize = True
        Me.LblColName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblColName.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LblColName.Location = New System.Drawing.Point(10, 15)
        Me.LblColName.Name = "LblColName"
        Me.LblColName.Size = New System.Drawing.Size(195, 18)
        Me.LblColName.TabIndex = 12
        Me.LblColName.Text = "Наименования колонок"
        '
        'CmbBoxColsName
        '
        Me.CmbBoxColsName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.CmbBoxColsName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxColsName.FormattingEnabled = True
        Me.CmbBoxColsName.Location = New System.Drawing.Point(10, 40)
        Me.CmbBoxColsName.Name = "CmbBoxColsName"
        Me.CmbBoxColsName.Size = New System.Drawing.Size(300, 170)
        Me.CmbBoxColsName.TabIndex = 2
        '
        'BttDelColsEsc
        '
        Me.BttDelColsEsc.Location = New System.Drawing.Point(186, 220)
        Me.BttDelColsEsc.Name = "BttDelColsEsc"
        Me.BttDelColsEsc.Size = New System.Drawing.Size(125, 30)
        Me.BttDelColsEsc.TabIndex = 1
        Me.BttDelColsEsc.Text = "ОТМЕНА"
        Me.BttDelColsEsc.UseVisualStyleBackColor = True
        '
        'BttDelColsOk
        '
        Me.BttDelColsOk.Location = New System.Drawing.Point(55, 220)
        Me.BttDelColsOk.Name = "BttDelColsOk"
        Me.BttDelColsOk.Size = New System.Drawing.Size(125, 30)
        Me.BttDelColsOk.TabIndex = 0
        Me.BttDelColsOk.Text = "УДАЛИТЬ"
        Me.BttDelColsOk.UseVisualStyleBackColor = True
        '
        'FormX_Print
        '
        Me.AcceptButton = Me.BttPrintGo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttClose
        Me.ClientSize = New System.Drawing.Size(948, 648)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanDelColBack)
        Me.Controls.Add(Me.PanFontSetBack)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.PanBttHlp)
        Me.Controls.Add(Me.LblFormHeader)
        Me.Controls.Add(Me.PanPrintData)
        Me.Controls.Add(Me.PanBackGround)
        Me.Controls.Add(Me.PanHelp)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(850, 650)
        Me.Name = "FormX_Print"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.PanPrintData.ResumeLayout(False)
        CType(Me.DGV_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanSearchSet.ResumeLayout(False)
        Me.PanSearchSet.PerformLayout()
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanFontSetBack.ResumeLayout(False)
        Me.PanFontSetBack.PerformLayout()
        Me.PanFontSet.ResumeLayout(False)
        Me.PanFontSet.PerformLayout()
        CType(Me.NumUpDwnHeightRowDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttHlp.ResumeLayout(False)
        Me.PanHelp.ResumeLayout(False)
        Me.PanOffHelp.ResumeLayout(False)
        Me.PanOffHelp.PerformLayout()
        Me.PanDelColBack.ResumeLayout(False)
        Me.PanDelColBack.PerformLayout()
        Me.PanDelCol.ResumeLayout(False)
        Me.PanDelCol.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanPrintData As System.Windows.Forms.Panel
    Friend WithEvents DGV_Print As System.Windows.Forms.DataGridView
    Friend WithEvents PanSearchSet As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblFormHeader As System.Windows.Forms.Label
    Friend WithEvents BttPrintSet As System.Windows.Forms.Button
    Friend WithEvents BttPrintSee As System.Windows.Forms.Button
    Friend WithEvents BttPrintGo As System.Windows.Forms.Button
    Friend WithEvents TxBoxColontitul As System.Windows.Forms.TextBox
    Friend WithEvents BttFontSet As System.Windows.Forms.Button
    Friend WithEvents PanBttWinState As System.Windows.Forms.Panel
    Friend WithEvents BttWinState As System.Windows.Forms.Button
    Friend WithEvents PanFontSetBack As System.Windows.Forms.Panel
    Friend WithEvents PanFontSet As System.Windows.Forms.Panel
    Friend WithEvents BttFontSetEsc As System.Windows.Forms.Button
    Friend WithEvents BttFontSetOk As System.Windows.Forms.Button
    Friend WithEvents CmbBoxFontName As System.Windows.Forms.ComboBox
    Friend WithEvents RBttFontSize12 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttFontSize10 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttFontSize9 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttFontSize8 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttFontSize6 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttFontSize11 As System.Windows.Forms.RadioButton
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents RBttFontSize7 As System.Windows.Forms.RadioButton
    Friend WithEvents RBttFontSize14 As System.Windows.Forms.RadioButton
    Friend WithEvents LblFontHdr As System.Windows.Forms.Label
    Friend WithEvents LblFontSize As System.Windows.Forms.Label
    Friend WithEvents LblFontName As System.Windows.Forms.Label
    Friend WithEvents BttDelRow As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PanBttHlp As System.Windows.Forms.Panel
    Friend WithEvents BttHelp As System.Windows.Forms.Button
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents PanHelp As System.Windows.Forms.Panel
    Friend WithEvents LblHlpPrntr As System.Windows.Forms.Label
    Friend WithEvents LblHlpDelRow As System.Windows.Forms.Label
    Friend WithEvents LblHlpSetFont As System.Windows.Forms.Label
    Friend WithEvents LblHlpSetPrnt As System.Windows.Forms.Label
    Friend WithEvents LblHlpSeePrnt As System.Windows.Forms.Label
    Friend WithEvents PanOffHelp As System.Windows.Forms.Panel
    Friend WithEvents LblPODSKAZKA As System.Windows.Forms.Label
    Friend WithEvents BttDelCols As System.Windows.Forms.Button
    Friend WithEvents PanDelColBack As System.Windows.Forms.Panel
    Friend WithEvents LblDelColHdr As System.Windows.Forms.Label
    Friend WithEvents PanDelCol As System.Windows.Forms.Panel
    Friend WithEvents LblColName As System.Windows.Forms.Label
    Friend WithEvents CmbBoxColsName As System.Windows.Forms.ComboBox
    Friend WithEvents BttDelColsEsc As System.Windows.Forms.Button
    Friend WithEvents BttDelColsOk As System.Windows.Forms.Button
    Friend WithEvents ListBoxColsIndex As System.Windows.Forms.ListBox
    Friend WithEvents LblHlpDelCol As System.Windows.Forms.Label
    Friend WithEvents LblHelpColDel As System.Windows.Forms.Label
    Friend WithEvents LblHelpRowDel As System.Windows.Forms.Label
    Friend WithEvents LblHelpFntSet As System.Windows.Forms.Label
    Friend WithEvents LblHelpPrtrSet As System.Windows.Forms.Label
    Friend WithEvents LblHelpPrtrLens As System.Windows.Forms.Label
    Friend WithEvents LblHelpPrntr As System.Windows.Forms.Label
    Friend WithEvents LblBlock3 As System.Windows.Forms.Label
    Friend WithEvents LblBlock4 As System.Windows.Forms.Label
    Friend WithEvents LblBlock5 As System.Windows.Forms.Label
    Friend WithEvents NumUpDwnHeightRowDGV As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblBlock6 As System.Windows.Forms.Label
End Class
