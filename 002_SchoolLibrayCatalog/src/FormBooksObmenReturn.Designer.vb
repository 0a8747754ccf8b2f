<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBooksObmenReturn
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBooksObmenReturn))
        Me.PanExpReturn = New System.Windows.Forms.Panel()
        Me.BttSeeImport = New System.Windows.Forms.Button()
        Me.DGVSeeExport = New System.Windows.Forms.DataGridView()
        Me.PanImpReturn = New System.Windows.Forms.Panel()
        Me.BttSeeExport = New System.Windows.Forms.Button()
        Me.DGVSeeImport = New System.Windows.Forms.DataGridView()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttMeClose = New System.Windows.Forms.Button()
        Me.LblFormHeader = New System.Windows.Forms.Label()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.LblModeInfo = New System.Windows.Forms.Label()
        Me.BttReturn = New System.Windows.Forms.Button()
        Me.PanBttHlp = New System.Windows.Forms.Panel()
        Me.BttHelp = New System.Windows.Forms.Button()
        Me.PanHelp = New System.Windows.Forms.Panel()
        Me.LblHelp1 = New System.Windows.Forms.Label()
        Me.LblHelp3 = New System.Windows.Forms.Label()
        Me.LblHelp2 = New System.Windows.Forms.Label()
        Me.LblHelpHdr2 = New System.Windows.Forms.Label()
        Me.LblHelpHdr1 = New System.Windows.Forms.Label()
        Me.PanBttPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        Me.PanExpReturn.SuspendLayout()
        CType(Me.DGVSeeExport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanImpReturn.SuspendLayout()
        CType(Me.DGVSeeImport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttClose.SuspendLayout()
        Me.PanBttHlp.SuspendLayout()
        Me.PanHelp.SuspendLayout()
        Me.PanBttPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanExpReturn
        '
        Me.PanExpReturn.BackColor = System.Drawing.Color.White
        Me.PanExpReturn.Controls.Add(Me.BttSeeImport)
        Me.PanExpReturn.Controls.Add(Me.DGVSeeExport)
        Me.PanExpReturn.Location = New System.Drawing.Point(25, 25)
        Me.PanExpReturn.Name = "PanExpReturn"
        Me.PanExpReturn.Size = New System.Drawing.Size(950, 650)
        Me.PanExpReturn.TabIndex = 0
        '
        'BttSeeImport
        '
        Me.BttSeeImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttSeeImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BttSeeImport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightCoral
        Me.BttSeeImport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BttSeeImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttSeeImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSeeImport.Location = New System.Drawing.Point(10, 610)
        Me.BttSeeImport.Name = "BttSeeImport"
        Me.BttSeeImport.Size = New System.Drawing.Size(200, 30)
        Me.BttSeeImport.TabIndex = 42
        Me.BttSeeImport.Text = "ВЕРНУТЬ  В ФОНД  ЧУЖИЕ"
        Me.BttSeeImport.UseVisualStyleBackColor = False
        '
        'DGVSeeExport
        '
        Me.DGVSeeExport.AllowUserToAddRows = False
        Me.DGVSeeExport.AllowUserToDeleteRows = False
        Me.DGVSeeExport.AllowUserToResizeRows = False
        Me.DGVSeeExport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVSeeExport.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVSeeExport.BackgroundColor = System.Drawing.Color.White
        Me.DGVSeeExport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSeeExport.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVSeeExport.ColumnHeadersHeight = 30
        Me.DGVSeeExport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSeeExport.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVSeeExport.Location = New System.Drawing.Point(10, 80)
        Me.DGVSeeExport.MultiSelect = False
        Me.DGVSeeExport.Name = "DGVSeeExport"
        Me.DGVSeeExport.ReadOnly = True
        Me.DGVSeeExport.RowHeadersVisible = False
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVSeeExport.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVSeeExport.RowTemplate.Height = 26
        Me.DGVSeeExport.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVSeeExport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVSeeExport.Size = New System.Drawing.Size(930, 520)
        Me.DGVSeeExport.StandardTab = True
        Me.DGVSeeExport.TabIndex = 43
        '
        'PanImpReturn
        '
        Me.PanImpReturn.BackColor = System.Drawing.Color.White
        Me.PanImpReturn.Controls.Add(Me.BttSeeExport)
        Me.PanImpReturn.Controls.Add(Me.DGVSeeImport)
        Me.PanImpReturn.Location = New System.Drawing.Point(25, 25)
        Me.PanImpReturn.Name = "PanImpReturn"
        Me.PanImpReturn.Size = New System.Drawing.Size(950, 650)
        Me.PanImpReturn.TabIndex = 1
        '
        'BttSeeExport
        '
        Me.BttSeeExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttSeeExport.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BttSeeExport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightGreen
        Me.BttSeeExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGreen
        Me.BttSeeExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttSeeExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttSeeExport.Location = New System.Drawing.Point(10, 610)
        Me.BttSeeExport.Name = "BttSeeExport"
        Me.BttSeeExport.Size = New System.Drawing.Size(200, 30)
        Me.BttSeeExport.TabIndex = 38
        Me.BttSeeExport.Text = "ВЕРНУТЬ  ИЗ ФОНДА  СВОИ"
        Me.BttSeeExport.UseVisualStyleBackColor = False
        '
        'DGVSeeImport
        '
        Me.DGVSeeImport.AllowUserToAddRows = False
        Me.DGVSeeImport.AllowUserToDeleteRows = False
        Me.DGVSeeImport.AllowUserToResizeRows = False
        Me.DGVSeeImport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVSeeImport.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVSeeImport.BackgroundColor = System.Drawing.Color.White
        Me.DGVSeeImport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSeeImport.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVSeeImport.ColumnHeadersHeight = 30
        Me.DGVSeeImport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSeeImport.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGVSeeImport.Location = New System.Drawing.Point(10, 80)
        Me.DGVSeeImport.MultiSelect = False
        Me.DGVSeeImport.Name = "DGVSeeImport"
        Me.DGVSeeImport.ReadOnly = True
        Me.DGVSeeImport.RowHeadersVisible = False
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVSeeImport.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DGVSeeImport.RowTemplate.Height = 26
        Me.DGVSeeImport.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVSeeImport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVSeeImport.Size = New System.Drawing.Size(930, 520)
        Me.DGVSeeImport.StandardTab = True
        Me.DGVSeeImport.TabIndex = 39
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttMeClose)
        Me.PanBttClose.Location = New System.Drawing.Point(933, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 39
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
        Me.LblFormHeader.TabIndex = 38
        Me.LblFormHeader.Text = "Возврат учебников"
        '
        'BttESC
        '
        Me.BttESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttESC.Location = New System.Drawing.Point(765, 635)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(200, 30)
        Me.BttESC.TabIndex = 42
        Me.BttESC.Text = "ВЫХОД"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'LblModeInfo
        '
        Me.LblModeInfo.BackColor = System.Drawing.Color.White
        Me.LblModeInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblModeInfo.Location = New System.Drawing.Point(30, 70)
        Me.LblModeInfo.Name = "LblModeInfo"
        Me.LblModeInfo.Size = New System.Drawing.Size(930, 25)
        Me.LblModeInfo.TabIndex = 43
        Me.LblModeInfo.Text = "Режим возврата (все, по одному, свои, чужие)"
        '
        'BttReturn
        '
        Me.BttReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttReturn.Location = New System.Drawing.Point(480, 635)
        Me.BttReturn.Name = "BttReturn"
        Me.BttReturn.Size = New System.Drawing.Size(275, 30)
        Me.BttReturn.TabIndex = 44
        Me.BttReturn.Text = "ОФОРМИТЬ  ВОЗВРАТ  УЧЕБНИКОВ"
        Me.BttReturn.UseVisualStyleBackColor = True
        '
        'PanBttHlp
        '
        Me.PanBttHlp.BackColor = System.Drawing.Color.Snow
        Me.PanBttHlp.Controls.Add(Me.BttHelp)
        Me.PanBttHlp.Location = New System.Drawing.Point(900, 20)
        Me.PanBttHlp.Name = "PanBttHlp"
        Me.PanBttHlp.Size = New System.Drawing.Size(50, 50)
        Me.PanBttHlp.TabIndex = 45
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
        'PanHelp
        '
        Me.PanHelp.BackColor = System.Drawing.Color.White
        Me.PanHelp.Controls.Add(Me.LblHelp1)
        Me.PanHelp.Controls.Add(Me.LblHelp3)
        Me.PanHelp.Controls.Add(Me.LblHelp2)
        Me.PanHelp.Controls.Add(Me.LblHelpHdr2)
        Me.PanHelp.Controls.Add(Me.LblHelpHdr1)
        Me.PanHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.PanHelp.Location = New System.Drawing.Point(25, 25)
        Me.PanHelp.Name = "PanHelp"
        Me.PanHelp.Size = New System.Drawing.Size(950, 650)
        Me.PanHelp.TabIndex = 46
        Me.PanHelp.Visible = False
        '
        'LblHelp1
        '
        Me.LblHelp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelp1.Location = New System.Drawing.Point(60, 130)
        Me.LblHelp1.Name = "LblHelp1"
        Me.LblHelp1.Size = New System.Drawing.Size(850, 61)
        Me.LblHelp1.TabIndex = 6
        Me.LblHelp1.Text = "Используя ручной режим (поштучный возврат) Вы сможете самостоятельно выбрать возр" & _
            "ащаемые учебники," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Автоматический режим вернет все учебники" & _
            ", доступные в настоящий момент для возврата."
        '
        'LblHelp3
        '
        Me.LblHelp3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelp3.Location = New System.Drawing.Point(60, 470)
        Me.LblHelp3.Name = "LblHelp3"
        Me.LblHelp3.Size = New System.Drawing.Size(850, 60)
        Me.LblHelp3.TabIndex = 5
        Me.LblHelp3.Text = resources.GetString("LblHelp3.Text")
        '
        'LblHelp2
        '
        Me.LblHelp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelp2.Location = New System.Drawing.Point(60, 310)
        Me.LblHelp2.Name = "LblHelp2"
        Me.LblHelp2.Size = New System.Drawing.Size(850, 61)
        Me.LblHelp2.TabIndex = 3
        Me.LblHelp2.Text = "В таблице отображаются все учебники, переданные во временное пользование сторонн" & _
            "им ОУ;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "После оформления возврата информация о данной операции буд" & _
            "ет сохранена для статистической отчетности."
        '
        'LblHelpHdr2
        '
        Me.LblHelpHdr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelpHdr2.ForeColor = System.Drawing.Color.Navy
        Me.LblHelpHdr2.Location = New System.Drawing.Point(35, 420)
        Me.LblHelpHdr2.Name = "LblHelpHdr2"
        Me.LblHelpHdr2.Size = New System.Drawing.Size(850, 25)
        Me.LblHelpHdr2.TabIndex = 2
        Me.LblHelpHdr2.Text = "Возврат чужих учебников в обменный фонд"
        '
        'LblHelpHdr1
        '
        Me.LblHelpHdr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelpHdr1.ForeColor = System.Drawing.Color.Navy
        Me.LblHelpHdr1.Location = New System.Drawing.Point(35, 260)
        Me.LblHelpHdr1.Name = "LblHelpHdr1"
        Me.LblHelpHdr1.Size = New System.Drawing.Size(850, 25)
        Me.LblHelpHdr1.TabIndex = 1
        Me.LblHelpHdr1.Text = "Возврат своих учебников из обменного фонда"
        '
        'PanBttPrint
        '
        Me.PanBttPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttPrint.BackColor = System.Drawing.Color.Snow
        Me.PanBttPrint.Controls.Add(Me.BttPrint)
        Me.PanBttPrint.Location = New System.Drawing.Point(850, 25)
        Me.PanBttPrint.Name = "PanBttPrint"
        Me.PanBttPrint.Size = New System.Drawing.Size(40, 40)
        Me.PanBttPrint.TabIndex = 94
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
        'FormBooksObmenReturn
        '
        Me.AcceptButton = Me.BttReturn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(998, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttPrint)
        Me.Controls.Add(Me.PanBttHlp)
        Me.Controls.Add(Me.BttReturn)
        Me.Controls.Add(Me.LblModeInfo)
        Me.Controls.Add(Me.BttESC)
        Me.Controls.Add(Me.LblFormHeader)
        Me.Controls.Add(Me.PanHelp)
        Me.Controls.Add(Me.PanImpReturn)
        Me.Controls.Add(Me.PanExpReturn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(1000, 700)
        Me.MinimumSize = New System.Drawing.Size(1000, 700)
        Me.Name = "FormBooksObmenReturn"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanExpReturn.ResumeLayout(False)
        CType(Me.DGVSeeExport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanImpReturn.ResumeLayout(False)
        CType(Me.DGVSeeImport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBttHlp.ResumeLayout(False)
        Me.PanHelp.ResumeLayout(False)
        Me.PanBttPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanExpReturn As System.Windows.Forms.Panel
    Friend WithEvents PanImpReturn As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttMeClose As System.Windows.Forms.Button
    Friend WithEvents LblFormHeader As System.Windows.Forms.Label
    Friend WithEvents BttSeeExport As System.Windows.Forms.Button
    Friend WithEvents DGVSeeExport As System.Windows.Forms.DataGridView
    Friend WithEvents BttSeeImport As System.Windows.Forms.Button
    Friend WithEvents DGVSeeImport As System.Windows.Forms.DataGridView
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents LblModeInfo As System.Windows.Forms.Label
    Friend WithEvents BttReturn As System.Windows.Forms.Button
    Friend WithEvents PanBttHlp As System.Windows.Forms.Panel
    Friend WithEvents BttHelp As System.Windows.Forms.Button
    Friend WithEvents PanHelp As System.Windows.Forms.Panel
    Friend WithEvents LblHelp3 As System.Windows.Forms.Label
    Friend WithEvents LblHelp2 As System.Windows.Forms.Label
    Friend WithEvents LblHelpHdr2 As System.Windows.Forms.Label
    Friend WithEvents LblHelpHdr1 As System.Windows.Forms.Label
    Friend WithEvents LblHelp1 As System.Windows.Forms.Label
    Friend WithEvents PanBttPrint As System.Windows.Forms.Panel
    Friend WithEvents BttPrint As System.Windows.Forms.Button
End Class
