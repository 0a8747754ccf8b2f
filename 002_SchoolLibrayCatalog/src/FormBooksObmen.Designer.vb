<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBooksObmen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBooksObmen))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelImportExtSet = New System.Windows.Forms.Panel()
        Me.BttNoImport = New System.Windows.Forms.Button()
        Me.BttImportAccept = New System.Windows.Forms.Button()
        Me.LblHelpImport = New System.Windows.Forms.Label()
        Me.LblHelpHeaderImport = New System.Windows.Forms.Label()
        Me.DtTimStartRemindImport = New System.Windows.Forms.DateTimePicker()
        Me.NumUpDwnImport = New System.Windows.Forms.NumericUpDown()
        Me.LblStartDateReminder = New System.Windows.Forms.Label()
        Me.LblImportKolvo = New System.Windows.Forms.Label()
        Me.LblOrgDonorName = New System.Windows.Forms.Label()
        Me.TxtBoxOrgDonorName = New System.Windows.Forms.TextBox()
        Me.PanelImportExtSetShadow = New System.Windows.Forms.Panel()
        Me.DGVPerechen = New System.Windows.Forms.DataGridView()
        Me.GrpBoxImportSet = New System.Windows.Forms.GroupBox()
        Me.CbBoxPredmet = New System.Windows.Forms.ComboBox()
        Me.RBttImportSetSOO = New System.Windows.Forms.RadioButton()
        Me.RBttImportSetOOO = New System.Windows.Forms.RadioButton()
        Me.RBttImportSetNOO = New System.Windows.Forms.RadioButton()
        Me.PanelExportExtSet = New System.Windows.Forms.Panel()
        Me.LblExportHelpText = New System.Windows.Forms.Label()
        Me.LblExportHelpHeader = New System.Windows.Forms.Label()
        Me.DtTmPicExportDateReturn = New System.Windows.Forms.DateTimePicker()
        Me.NumUpDownExportKolvo = New System.Windows.Forms.NumericUpDown()
        Me.TxtBoxExportOU = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BttExportESC = New System.Windows.Forms.Button()
        Me.BttExportYES = New System.Windows.Forms.Button()
        Me.PanelExportExtSetShadow = New System.Windows.Forms.Panel()
        Me.DGVExport = New System.Windows.Forms.DataGridView()
        Me.BttOperationSelectExport = New System.Windows.Forms.Button()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.BttOtdat = New System.Windows.Forms.Button()
        Me.PanImport = New System.Windows.Forms.Panel()
        Me.BttPrinyat = New System.Windows.Forms.Button()
        Me.PanExport = New System.Windows.Forms.Panel()
        Me.BttOperationSelectImport = New System.Windows.Forms.Button()
        Me.BttESC2 = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttMeClose = New System.Windows.Forms.Button()
        Me.LblFormHeader = New System.Windows.Forms.Label()
        Me.PanelImportExtSet.SuspendLayout()
        CType(Me.NumUpDwnImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVPerechen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpBoxImportSet.SuspendLayout()
        Me.PanelExportExtSet.SuspendLayout()
        CType(Me.NumUpDownExportKolvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVExport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanImport.SuspendLayout()
        Me.PanExport.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelImportExtSet
        '
        Me.PanelImportExtSet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelImportExtSet.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.PanelImportExtSet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelImportExtSet.Controls.Add(Me.BttNoImport)
        Me.PanelImportExtSet.Controls.Add(Me.BttImportAccept)
        Me.PanelImportExtSet.Controls.Add(Me.LblHelpImport)
        Me.PanelImportExtSet.Controls.Add(Me.LblHelpHeaderImport)
        Me.PanelImportExtSet.Controls.Add(Me.DtTimStartRemindImport)
        Me.PanelImportExtSet.Controls.Add(Me.NumUpDwnImport)
        Me.PanelImportExtSet.Controls.Add(Me.LblStartDateReminder)
        Me.PanelImportExtSet.Controls.Add(Me.LblImportKolvo)
        Me.PanelImportExtSet.Controls.Add(Me.LblOrgDonorName)
        Me.PanelImportExtSet.Controls.Add(Me.TxtBoxOrgDonorName)
        Me.PanelImportExtSet.Enabled = False
        Me.PanelImportExtSet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PanelImportExtSet.Location = New System.Drawing.Point(660, 90)
        Me.PanelImportExtSet.Name = "PanelImportExtSet"
        Me.PanelImportExtSet.Size = New System.Drawing.Size(280, 500)
        Me.PanelImportExtSet.TabIndex = 2
        Me.PanelImportExtSet.Visible = False
        '
        'BttNoImport
        '
        Me.BttNoImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttNoImport.Location = New System.Drawing.Point(5, 220)
        Me.BttNoImport.Name = "BttNoImport"
        Me.BttNoImport.Size = New System.Drawing.Size(268, 30)
        Me.BttNoImport.TabIndex = 10
        Me.BttNoImport.Text = "ОТМЕНИТЬ  ОПЕРАЦИЮ"
        Me.BttNoImport.UseVisualStyleBackColor = True
        '
        'BttImportAccept
        '
        Me.BttImportAccept.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttImportAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttImportAccept.Location = New System.Drawing.Point(5, 185)
        Me.BttImportAccept.Name = "BttImportAccept"
        Me.BttImportAccept.Size = New System.Drawing.Size(268, 30)
        Me.BttImportAccept.TabIndex = 9
        Me.BttImportAccept.Text = "ПРИНЯТЬ  УЧЕБНИКИ"
        Me.BttImportAccept.UseVisualStyleBackColor = True
        '
        'LblHelpImport
        '
        Me.LblHelpImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelpImport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHelpImport.Location = New System.Drawing.Point(2, 310)
        Me.LblHelpImport.Name = "LblHelpImport"
        Me.LblHelpImport.Size = New System.Drawing.Size(271, 186)
        Me.LblHelpImport.TabIndex = 8
        Me.LblHelpImport.Text = resources.GetString("LblHelpImport.Text")
        '
        'LblHelpHeaderImport
        '
        Me.LblHelpHeaderImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHelpHeaderImport.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblHelpHeaderImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelpHeaderImport.Location = New System.Drawing.Point(5, 285)
        Me.LblHelpHeaderImport.Name = "LblHelpHeaderImport"
        Me.LblHelpHeaderImport.Size = New System.Drawing.Size(268, 21)
        Me.LblHelpHeaderImport.TabIndex = 7
        Me.LblHelpHeaderImport.Text = "БЛИЦ-СПРАВКА:"
        Me.LblHelpHeaderImport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtTimStartRemindImport
        '
        Me.DtTimStartRemindImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DtTimStartRemindImport.Location = New System.Drawing.Point(5, 140)
        Me.DtTimStartRemindImport.Name = "DtTimStartRemindImport"
        Me.DtTimStartRemindImport.Size = New System.Drawing.Size(268, 26)
        Me.DtTimStartRemindImport.TabIndex = 2
        '
        'NumUpDwnImport
        '
        Me.NumUpDwnImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumUpDwnImport.Location = New System.Drawing.Point(5, 85)
        Me.NumUpDwnImport.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumUpDwnImport.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDwnImport.Name = "NumUpDwnImport"
        Me.NumUpDwnImport.ReadOnly = True
        Me.NumUpDwnImport.Size = New System.Drawing.Size(268, 26)
        Me.NumUpDwnImport.TabIndex = 1
        Me.NumUpDwnImport.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumUpDwnImport.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblStartDateReminder
        '
        Me.LblStartDateReminder.AutoSize = True
        Me.LblStartDateReminder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblStartDateReminder.Location = New System.Drawing.Point(2, 120)
        Me.LblStartDateReminder.Name = "LblStartDateReminder"
        Me.LblStartDateReminder.Size = New System.Drawing.Size(183, 16)
        Me.LblStartDateReminder.TabIndex = 4
        Me.LblStartDateReminder.Text = "Дата начала напоминаний"
        '
        'LblImportKolvo
        '
        Me.LblImportKolvo.AutoSize = True
        Me.LblImportKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblImportKolvo.Location = New System.Drawing.Point(2, 65)
        Me.LblImportKolvo.Name = "LblImportKolvo"
        Me.LblImportKolvo.Size = New System.Drawing.Size(252, 16)
        Me.LblImportKolvo.TabIndex = 3
        Me.LblImportKolvo.Text = "Количество принимаемых учебников"
        '
        'LblOrgDonorName
        '
        Me.LblOrgDonorName.AutoSize = True
        Me.LblOrgDonorName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblOrgDonorName.Location = New System.Drawing.Point(2, 10)
        Me.LblOrgDonorName.Name = "LblOrgDonorName"
        Me.LblOrgDonorName.Size = New System.Drawing.Size(181, 16)
        Me.LblOrgDonorName.TabIndex = 2
        Me.LblOrgDonorName.Text = "Наименование ОУ-донора"
        '
        'TxtBoxOrgDonorName
        '
        Me.TxtBoxOrgDonorName.BackColor = System.Drawing.SystemColors.Window
        Me.TxtBoxOrgDonorName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxOrgDonorName.Location = New System.Drawing.Point(5, 30)
        Me.TxtBoxOrgDonorName.MaxLength = 250
        Me.TxtBoxOrgDonorName.Name = "TxtBoxOrgDonorName"
        Me.TxtBoxOrgDonorName.Size = New System.Drawing.Size(268, 26)
        Me.TxtBoxOrgDonorName.TabIndex = 0
        '
        'PanelImportExtSetShadow
        '
        Me.PanelImportExtSetShadow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelImportExtSetShadow.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PanelImportExtSetShadow.Enabled = False
        Me.PanelImportExtSetShadow.Location = New System.Drawing.Point(657, 93)
        Me.PanelImportExtSetShadow.Name = "PanelImportExtSetShadow"
        Me.PanelImportExtSetShadow.Size = New System.Drawing.Size(280, 499)
        Me.PanelImportExtSetShadow.TabIndex = 2
        Me.PanelImportExtSetShadow.Visible = False
        '
        'DGVPerechen
        '
        Me.DGVPerechen.AllowUserToAddRows = False
        Me.DGVPerechen.AllowUserToDeleteRows = False
        Me.DGVPerechen.AllowUserToOrderColumns = True
        Me.DGVPerechen.AllowUserToResizeRows = False
        Me.DGVPerechen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVPerechen.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVPerechen.BackgroundColor = System.Drawing.Color.White
        Me.DGVPerechen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPerechen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.DGVPerechen.ColumnHeadersHeight = 30
        Me.DGVPerechen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPerechen.DefaultCellStyle = DataGridViewCellStyle17
        Me.DGVPerechen.Location = New System.Drawing.Point(10, 90)
        Me.DGVPerechen.MultiSelect = False
        Me.DGVPerechen.Name = "DGVPerechen"
        Me.DGVPerechen.ReadOnly = True
        Me.DGVPerechen.RowHeadersVisible = False
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVPerechen.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.DGVPerechen.RowTemplate.Height = 26
        Me.DGVPerechen.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVPerechen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVPerechen.Size = New System.Drawing.Size(930, 505)
        Me.DGVPerechen.StandardTab = True
        Me.DGVPerechen.TabIndex = 1
        '
        'GrpBoxImportSet
        '
        Me.GrpBoxImportSet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpBoxImportSet.Controls.Add(Me.CbBoxPredmet)
        Me.GrpBoxImportSet.Controls.Add(Me.RBttImportSetSOO)
        Me.GrpBoxImportSet.Controls.Add(Me.RBttImportSetOOO)
        Me.GrpBoxImportSet.Controls.Add(Me.RBttImportSetNOO)
        Me.GrpBoxImportSet.ForeColor = System.Drawing.Color.Navy
        Me.GrpBoxImportSet.Location = New System.Drawing.Point(3, 38)
        Me.GrpBoxImportSet.Name = "GrpBoxImportSet"
        Me.GrpBoxImportSet.Size = New System.Drawing.Size(944, 45)
        Me.GrpBoxImportSet.TabIndex = 0
        Me.GrpBoxImportSet.TabStop = False
        '
        'CbBoxPredmet
        '
        Me.CbBoxPredmet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CbBoxPredmet.FormattingEnabled = True
        Me.CbBoxPredmet.Location = New System.Drawing.Point(190, 14)
        Me.CbBoxPredmet.Name = "CbBoxPredmet"
        Me.CbBoxPredmet.Size = New System.Drawing.Size(747, 24)
        Me.CbBoxPredmet.Sorted = True
        Me.CbBoxPredmet.TabIndex = 4
        '
        'RBttImportSetSOO
        '
        Me.RBttImportSetSOO.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttImportSetSOO.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RBttImportSetSOO.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttImportSetSOO.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttImportSetSOO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttImportSetSOO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttImportSetSOO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttImportSetSOO.Location = New System.Drawing.Point(123, 13)
        Me.RBttImportSetSOO.Name = "RBttImportSetSOO"
        Me.RBttImportSetSOO.Size = New System.Drawing.Size(50, 24)
        Me.RBttImportSetSOO.TabIndex = 3
        Me.RBttImportSetSOO.TabStop = True
        Me.RBttImportSetSOO.Text = "СОО"
        Me.RBttImportSetSOO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttImportSetSOO.UseVisualStyleBackColor = True
        '
        'RBttImportSetOOO
        '
        Me.RBttImportSetOOO.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttImportSetOOO.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RBttImportSetOOO.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttImportSetOOO.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttImportSetOOO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttImportSetOOO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttImportSetOOO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttImportSetOOO.Location = New System.Drawing.Point(67, 13)
        Me.RBttImportSetOOO.Name = "RBttImportSetOOO"
        Me.RBttImportSetOOO.Size = New System.Drawing.Size(50, 24)
        Me.RBttImportSetOOO.TabIndex = 2
        Me.RBttImportSetOOO.TabStop = True
        Me.RBttImportSetOOO.Text = "ООО"
        Me.RBttImportSetOOO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttImportSetOOO.UseVisualStyleBackColor = True
        '
        'RBttImportSetNOO
        '
        Me.RBttImportSetNOO.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBttImportSetNOO.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RBttImportSetNOO.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttImportSetNOO.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttImportSetNOO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RBttImportSetNOO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBttImportSetNOO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttImportSetNOO.Location = New System.Drawing.Point(11, 13)
        Me.RBttImportSetNOO.Name = "RBttImportSetNOO"
        Me.RBttImportSetNOO.Size = New System.Drawing.Size(50, 24)
        Me.RBttImportSetNOO.TabIndex = 1
        Me.RBttImportSetNOO.TabStop = True
        Me.RBttImportSetNOO.Text = "НОО"
        Me.RBttImportSetNOO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBttImportSetNOO.UseVisualStyleBackColor = True
        '
        'PanelExportExtSet
        '
        Me.PanelExportExtSet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelExportExtSet.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.PanelExportExtSet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelExportExtSet.Controls.Add(Me.LblExportHelpText)
        Me.PanelExportExtSet.Controls.Add(Me.LblExportHelpHeader)
        Me.PanelExportExtSet.Controls.Add(Me.DtTmPicExportDateReturn)
        Me.PanelExportExtSet.Controls.Add(Me.NumUpDownExportKolvo)
        Me.PanelExportExtSet.Controls.Add(Me.TxtBoxExportOU)
        Me.PanelExportExtSet.Controls.Add(Me.Label3)
        Me.PanelExportExtSet.Controls.Add(Me.Label2)
        Me.PanelExportExtSet.Controls.Add(Me.Label1)
        Me.PanelExportExtSet.Controls.Add(Me.BttExportESC)
        Me.PanelExportExtSet.Controls.Add(Me.BttExportYES)
        Me.PanelExportExtSet.Enabled = False
        Me.PanelExportExtSet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PanelExportExtSet.Location = New System.Drawing.Point(660, 90)
        Me.PanelExportExtSet.Name = "PanelExportExtSet"
        Me.PanelExportExtSet.Size = New System.Drawing.Size(280, 500)
        Me.PanelExportExtSet.TabIndex = 3
        Me.PanelExportExtSet.Visible = False
        '
        'LblExportHelpText
        '
        Me.LblExportHelpText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblExportHelpText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblExportHelpText.Location = New System.Drawing.Point(2, 310)
        Me.LblExportHelpText.Name = "LblExportHelpText"
        Me.LblExportHelpText.Size = New System.Drawing.Size(271, 186)
        Me.LblExportHelpText.TabIndex = 10
        Me.LblExportHelpText.Text = resources.GetString("LblExportHelpText.Text")
        '
        'LblExportHelpHeader
        '
        Me.LblExportHelpHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblExportHelpHeader.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblExportHelpHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblExportHelpHeader.Location = New System.Drawing.Point(5, 285)
        Me.LblExportHelpHeader.Name = "LblExportHelpHeader"
        Me.LblExportHelpHeader.Size = New System.Drawing.Size(268, 21)
        Me.LblExportHelpHeader.TabIndex = 9
        Me.LblExportHelpHeader.Text = "БЛИЦ-СПРАВКА:"
        Me.LblExportHelpHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DtTmPicExportDateReturn
        '
        Me.DtTmPicExportDateReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DtTmPicExportDateReturn.Location = New System.Drawing.Point(5, 140)
        Me.DtTmPicExportDateReturn.MaxDate = New Date(2025, 6, 30, 0, 0, 0, 0)
        Me.DtTmPicExportDateReturn.MinDate = New Date(2019, 4, 23, 0, 0, 0, 0)
        Me.DtTmPicExportDateReturn.Name = "DtTmPicExportDateReturn"
        Me.DtTmPicExportDateReturn.Size = New System.Drawing.Size(268, 26)
        Me.DtTmPicExportDateReturn.TabIndex = 7
        Me.DtTmPicExportDateReturn.Value = New Date(2019, 4, 23, 0, 0, 0, 0)
        '
        'NumUpDownExportKolvo
        '
        Me.NumUpDownExportKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumUpDownExportKolvo.Location = New System.Drawing.Point(5, 85)
        Me.NumUpDownExportKolvo.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumUpDownExportKolvo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDownExportKolvo.Name = "NumUpDownExportKolvo"
        Me.NumUpDownExportKolvo.ReadOnly = True
        Me.NumUpDownExportKolvo.Size = New System.Drawing.Size(268, 26)
        Me.NumUpDownExportKolvo.TabIndex = 6
        Me.NumUpDownExportKolvo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumUpDownExportKolvo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TxtBoxExportOU
        '
        Me.TxtBoxExportOU.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxExportOU.Location = New System.Drawing.Point(5, 30)
        Me.TxtBoxExportOU.MaxLength = 250
        Me.TxtBoxExportOU.Name = "TxtBoxExportOU"
        Me.TxtBoxExportOU.Size = New System.Drawing.Size(268, 26)
        Me.TxtBoxExportOU.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Дата возврата"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Количество учебников"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Куда отдаем учебники"
        '
        'BttExportESC
        '
        Me.BttExportESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttExportESC.Location = New System.Drawing.Point(5, 220)
        Me.BttExportESC.Name = "BttExportESC"
        Me.BttExportESC.Size = New System.Drawing.Size(268, 30)
        Me.BttExportESC.TabIndex = 1
        Me.BttExportESC.Text = "ОТМЕНИТЬ  ОПЕРАЦИЮ"
        Me.BttExportESC.UseVisualStyleBackColor = True
        '
        'BttExportYES
        '
        Me.BttExportYES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttExportYES.Location = New System.Drawing.Point(5, 185)
        Me.BttExportYES.Name = "BttExportYES"
        Me.BttExportYES.Size = New System.Drawing.Size(268, 30)
        Me.BttExportYES.TabIndex = 0
        Me.BttExportYES.Text = "ПЕРЕДАТЬ  УЧЕБНИКИ"
        Me.BttExportYES.UseVisualStyleBackColor = True
        '
        'PanelExportExtSetShadow
        '
        Me.PanelExportExtSetShadow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelExportExtSetShadow.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PanelExportExtSetShadow.Enabled = False
        Me.PanelExportExtSetShadow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PanelExportExtSetShadow.Location = New System.Drawing.Point(657, 93)
        Me.PanelExportExtSetShadow.Name = "PanelExportExtSetShadow"
        Me.PanelExportExtSetShadow.Size = New System.Drawing.Size(280, 500)
        Me.PanelExportExtSetShadow.TabIndex = 4
        Me.PanelExportExtSetShadow.Visible = False
        '
        'DGVExport
        '
        Me.DGVExport.AllowUserToAddRows = False
        Me.DGVExport.AllowUserToDeleteRows = False
        Me.DGVExport.AllowUserToResizeRows = False
        Me.DGVExport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVExport.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVExport.BackgroundColor = System.Drawing.Color.White
        Me.DGVExport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVExport.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DGVExport.ColumnHeadersHeight = 30
        Me.DGVExport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVExport.DefaultCellStyle = DataGridViewCellStyle14
        Me.DGVExport.Location = New System.Drawing.Point(10, 90)
        Me.DGVExport.MultiSelect = False
        Me.DGVExport.Name = "DGVExport"
        Me.DGVExport.ReadOnly = True
        Me.DGVExport.RowHeadersVisible = False
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVExport.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.DGVExport.RowTemplate.Height = 26
        Me.DGVExport.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVExport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVExport.Size = New System.Drawing.Size(930, 505)
        Me.DGVExport.StandardTab = True
        Me.DGVExport.TabIndex = 2
        '
        'BttOperationSelectExport
        '
        Me.BttOperationSelectExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttOperationSelectExport.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BttOperationSelectExport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Coral
        Me.BttOperationSelectExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BttOperationSelectExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttOperationSelectExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOperationSelectExport.Location = New System.Drawing.Point(10, 610)
        Me.BttOperationSelectExport.Name = "BttOperationSelectExport"
        Me.BttOperationSelectExport.Size = New System.Drawing.Size(200, 30)
        Me.BttOperationSelectExport.TabIndex = 31
        Me.BttOperationSelectExport.Text = "ПЕРЕДАТЬ в ФОНД"
        Me.BttOperationSelectExport.UseVisualStyleBackColor = False
        '
        'BttESC
        '
        Me.BttESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttESC.Location = New System.Drawing.Point(741, 610)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(200, 30)
        Me.BttESC.TabIndex = 32
        Me.BttESC.Text = "ВЫХОД"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'BttOtdat
        '
        Me.BttOtdat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttOtdat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOtdat.Location = New System.Drawing.Point(460, 610)
        Me.BttOtdat.Name = "BttOtdat"
        Me.BttOtdat.Size = New System.Drawing.Size(275, 30)
        Me.BttOtdat.TabIndex = 33
        Me.BttOtdat.Text = "ОФОРМИТЬ  ПЕРЕДАЧУ  УЧЕБНИКОВ"
        Me.BttOtdat.UseVisualStyleBackColor = True
        '
        'PanImport
        '
        Me.PanImport.BackColor = System.Drawing.Color.White
        Me.PanImport.Controls.Add(Me.BttESC)
        Me.PanImport.Controls.Add(Me.PanelImportExtSet)
        Me.PanImport.Controls.Add(Me.BttOperationSelectExport)
        Me.PanImport.Controls.Add(Me.PanelImportExtSetShadow)
        Me.PanImport.Controls.Add(Me.GrpBoxImportSet)
        Me.PanImport.Controls.Add(Me.BttPrinyat)
        Me.PanImport.Controls.Add(Me.DGVPerechen)
        Me.PanImport.Location = New System.Drawing.Point(25, 25)
        Me.PanImport.Name = "PanImport"
        Me.PanImport.Size = New System.Drawing.Size(950, 650)
        Me.PanImport.TabIndex = 34
        '
        'BttPrinyat
        '
        Me.BttPrinyat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttPrinyat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPrinyat.Location = New System.Drawing.Point(460, 610)
        Me.BttPrinyat.Name = "BttPrinyat"
        Me.BttPrinyat.Size = New System.Drawing.Size(275, 30)
        Me.BttPrinyat.TabIndex = 34
        Me.BttPrinyat.Text = "ОФОРМИТЬ ПОСТУПЛЕНИЕ УЧЕБНИКОВ"
        Me.BttPrinyat.UseVisualStyleBackColor = True
        '
        'PanExport
        '
        Me.PanExport.BackColor = System.Drawing.Color.White
        Me.PanExport.Controls.Add(Me.BttOperationSelectImport)
        Me.PanExport.Controls.Add(Me.BttESC2)
        Me.PanExport.Controls.Add(Me.PanelExportExtSet)
        Me.PanExport.Controls.Add(Me.PanelExportExtSetShadow)
        Me.PanExport.Controls.Add(Me.BttOtdat)
        Me.PanExport.Controls.Add(Me.DGVExport)
        Me.PanExport.Location = New System.Drawing.Point(25, 25)
        Me.PanExport.Name = "PanExport"
        Me.PanExport.Size = New System.Drawing.Size(950, 650)
        Me.PanExport.TabIndex = 35
        '
        'BttOperationSelectImport
        '
        Me.BttOperationSelectImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttOperationSelectImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BttOperationSelectImport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightGreen
        Me.BttOperationSelectImport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGreen
        Me.BttOperationSelectImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttOperationSelectImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOperationSelectImport.Location = New System.Drawing.Point(10, 610)
        Me.BttOperationSelectImport.Name = "BttOperationSelectImport"
        Me.BttOperationSelectImport.Size = New System.Drawing.Size(200, 30)
        Me.BttOperationSelectImport.TabIndex = 35
        Me.BttOperationSelectImport.Text = "ПРИНЯТЬ из ФОНДА"
        Me.BttOperationSelectImport.UseVisualStyleBackColor = False
        '
        'BttESC2
        '
        Me.BttESC2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttESC2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttESC2.Location = New System.Drawing.Point(741, 610)
        Me.BttESC2.Name = "BttESC2"
        Me.BttESC2.Size = New System.Drawing.Size(200, 30)
        Me.BttESC2.TabIndex = 34
        Me.BttESC2.Text = "ВЫХОД"
        Me.BttESC2.UseVisualStyleBackColor = True
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttMeClose)
        Me.PanBttClose.Location = New System.Drawing.Point(933, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 37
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
        Me.BttMeClose.TabIndex = 4
        Me.BttMeClose.Text = "X"
        Me.BttMeClose.UseVisualStyleBackColor = False
        '
        'LblFormHeader
        '
        Me.LblFormHeader.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LblFormHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFormHeader.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblFormHeader.Location = New System.Drawing.Point(5, 37)
        Me.LblFormHeader.Name = "LblFormHeader"
        Me.LblFormHeader.Size = New System.Drawing.Size(953, 21)
        Me.LblFormHeader.TabIndex = 36
        Me.LblFormHeader.Text = "Обменный фонд (локальный режим):"
        '
        'FormBooksObmen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(998, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblFormHeader)
        Me.Controls.Add(Me.PanImport)
        Me.Controls.Add(Me.PanExport)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(1000, 700)
        Me.MinimumSize = New System.Drawing.Size(1000, 700)
        Me.Name = "FormBooksObmen"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanelImportExtSet.ResumeLayout(False)
        Me.PanelImportExtSet.PerformLayout()
        CType(Me.NumUpDwnImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVPerechen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpBoxImportSet.ResumeLayout(False)
        Me.PanelExportExtSet.ResumeLayout(False)
        Me.PanelExportExtSet.PerformLayout()
        CType(Me.NumUpDownExportKolvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVExport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanImport.ResumeLayout(False)
        Me.PanExport.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BttOperationSelectExport As Button
    Friend WithEvents BttESC As Button
    Friend WithEvents BttOtdat As Button
    Friend WithEvents GrpBoxImportSet As GroupBox
    Friend WithEvents RBttImportSetSOO As RadioButton
    Friend WithEvents RBttImportSetOOO As RadioButton
    Friend WithEvents RBttImportSetNOO As RadioButton
    Friend WithEvents CbBoxPredmet As ComboBox
    Friend WithEvents DGVPerechen As DataGridView
    Friend WithEvents DGVExport As DataGridView
    Friend WithEvents PanelImportExtSet As Panel
    Friend WithEvents PanelImportExtSetShadow As Panel
    Friend WithEvents TxtBoxOrgDonorName As TextBox
    Friend WithEvents LblStartDateReminder As Label
    Friend WithEvents LblImportKolvo As Label
    Friend WithEvents LblOrgDonorName As Label
    Friend WithEvents DtTimStartRemindImport As DateTimePicker
    Friend WithEvents NumUpDwnImport As NumericUpDown
    Friend WithEvents LblHelpHeaderImport As Label
    Friend WithEvents LblHelpImport As Label
    Friend WithEvents BttImportAccept As Button
    Friend WithEvents BttNoImport As Button
    Friend WithEvents PanelExportExtSet As Panel
    Friend WithEvents PanelExportExtSetShadow As Panel
    Friend WithEvents BttExportESC As Button
    Friend WithEvents BttExportYES As Button
    Friend WithEvents TxtBoxExportOU As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents NumUpDownExportKolvo As NumericUpDown
    Friend WithEvents DtTmPicExportDateReturn As DateTimePicker
    Friend WithEvents LblExportHelpText As Label
    Friend WithEvents LblExportHelpHeader As Label
    Friend WithEvents PanImport As Panel
    Friend WithEvents PanExport As Panel
    Friend WithEvents BttPrinyat As Button
    Friend WithEvents PanBttClose As Panel
    Friend WithEvents BttMeClose As Button
    Friend WithEvents LblFormHeader As Label
    Friend WithEvents BttESC2 As Button
    Friend WithEvents BttOperationSelectImport As Button
End Class
