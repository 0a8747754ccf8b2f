<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFPU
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
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFPU))
        Me.RBttSelectLevelSOO = New System.Windows.Forms.RadioButton()
        Me.BttBrowserON = New System.Windows.Forms.Button()
        Me.BttBooksAdd = New System.Windows.Forms.Button()
        Me.BttSearchSetCancel = New System.Windows.Forms.Button()
        Me.RBttSelectLevelAll = New System.Windows.Forms.RadioButton()
        Me.RBttSelectLevelNOO = New System.Windows.Forms.RadioButton()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.PanSearchSet = New System.Windows.Forms.Panel()
        Me.ChkBoxFPUNo = New System.Windows.Forms.CheckBox()
        Me.ChkBoxFPUYes = New System.Windows.Forms.CheckBox()
        Me.GroupBoxPredmety = New System.Windows.Forms.GroupBox()
        Me.ChkBoxPredmet = New System.Windows.Forms.CheckBox()
        Me.DGV_Predmet = New System.Windows.Forms.DataGridView()
        Me.GroupBoxOblast = New System.Windows.Forms.GroupBox()
        Me.ChkBoxOblast = New System.Windows.Forms.CheckBox()
        Me.DGV_Oblast = New System.Windows.Forms.DataGridView()
        Me.GroupBoxPerechenType = New System.Windows.Forms.GroupBox()
        Me.RbttFPUType3 = New System.Windows.Forms.RadioButton()
        Me.RbttFPUType2 = New System.Windows.Forms.RadioButton()
        Me.RbttFPUTypeAll = New System.Windows.Forms.RadioButton()
        Me.RbttFPUType1 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxLevelSelect = New System.Windows.Forms.GroupBox()
        Me.RBttSelectLevelOOO = New System.Windows.Forms.RadioButton()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.LblHeaderResult = New System.Windows.Forms.Label()
        Me.PanBttPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        Me.PanBttHlp = New System.Windows.Forms.Panel()
        Me.BttHelp = New System.Windows.Forms.Button()
        Me.PanBackGround.SuspendLayout()
        Me.PanSearchSet.SuspendLayout()
        Me.GroupBoxPredmety.SuspendLayout()
        CType(Me.DGV_Predmet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxOblast.SuspendLayout()
        CType(Me.DGV_Oblast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPerechenType.SuspendLayout()
        Me.GroupBoxLevelSelect.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttClose.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.PanBttPrint.SuspendLayout()
        Me.PanBttHlp.SuspendLayout()
        Me.SuspendLayout()
        '
        'RBttSelectLevelSOO
        '
        Me.RBttSelectLevelSOO.AutoSize = True
        Me.RBttSelectLevelSOO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSelectLevelSOO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSelectLevelSOO.Location = New System.Drawing.Point(5, 62)
        Me.RBttSelectLevelSOO.Name = "RBttSelectLevelSOO"
        Me.RBttSelectLevelSOO.Size = New System.Drawing.Size(55, 20)
        Me.RBttSelectLevelSOO.TabIndex = 0
        Me.RBttSelectLevelSOO.Text = "СОО"
        Me.RBttSelectLevelSOO.UseVisualStyleBackColor = True
        '
        'BttBrowserON
        '
        Me.BttBrowserON.BackColor = System.Drawing.Color.Transparent
        Me.BttBrowserON.BackgroundImage = My.Resources.Resource1.about32
        Me.BttBrowserON.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttBrowserON.Location = New System.Drawing.Point(913, 53)
        Me.BttBrowserON.Name = "BttBrowserON"
        Me.BttBrowserON.Size = New System.Drawing.Size(32, 32)
        Me.BttBrowserON.TabIndex = 15
        Me.BttBrowserON.UseVisualStyleBackColor = False
        '
        'BttBooksAdd
        '
        Me.BttBooksAdd.BackColor = System.Drawing.Color.Transparent
        Me.BttBooksAdd.BackgroundImage = My.Resources.Resource1.addBLUE32
        Me.BttBooksAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttBooksAdd.Location = New System.Drawing.Point(875, 53)
        Me.BttBooksAdd.Name = "BttBooksAdd"
        Me.BttBooksAdd.Size = New System.Drawing.Size(32, 32)
        Me.BttBooksAdd.TabIndex = 16
        Me.BttBooksAdd.UseVisualStyleBackColor = False
        '
        'BttSearchSetCancel
        '
        Me.BttSearchSetCancel.BackColor = System.Drawing.Color.Transparent
        Me.BttSearchSetCancel.BackgroundImage = My.Resources.Resource1.exit40
        Me.BttSearchSetCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BttSearchSetCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttSearchSetCancel.Location = New System.Drawing.Point(837, 53)
        Me.BttSearchSetCancel.Name = "BttSearchSetCancel"
        Me.BttSearchSetCancel.Size = New System.Drawing.Size(32, 32)
        Me.BttSearchSetCancel.TabIndex = 8
        Me.BttSearchSetCancel.UseVisualStyleBackColor = False
        '
        'RBttSelectLevelAll
        '
        Me.RBttSelectLevelAll.AutoSize = True
        Me.RBttSelectLevelAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSelectLevelAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSelectLevelAll.Location = New System.Drawing.Point(5, 83)
        Me.RBttSelectLevelAll.Name = "RBttSelectLevelAll"
        Me.RBttSelectLevelAll.Size = New System.Drawing.Size(55, 20)
        Me.RBttSelectLevelAll.TabIndex = 0
        Me.RBttSelectLevelAll.Text = "ВСЕ"
        Me.RBttSelectLevelAll.UseVisualStyleBackColor = True
        '
        'RBttSelectLevelNOO
        '
        Me.RBttSelectLevelNOO.AutoSize = True
        Me.RBttSelectLevelNOO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSelectLevelNOO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSelectLevelNOO.Location = New System.Drawing.Point(5, 20)
        Me.RBttSelectLevelNOO.Name = "RBttSelectLevelNOO"
        Me.RBttSelectLevelNOO.Size = New System.Drawing.Size(56, 20)
        Me.RBttSelectLevelNOO.TabIndex = 0
        Me.RBttSelectLevelNOO.Text = "НОО"
        Me.RBttSelectLevelNOO.UseVisualStyleBackColor = True
        '
        'PanBackGround
        '
        Me.PanBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.PanSearchSet)
        Me.PanBackGround.Controls.Add(Me.DGV)
        Me.PanBackGround.Controls.Add(Me.Label1)
        Me.PanBackGround.Location = New System.Drawing.Point(24, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(978, 650)
        Me.PanBackGround.TabIndex = 77
        '
        'PanSearchSet
        '
        Me.PanSearchSet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanSearchSet.BackgroundImage = My.Resources.Resource1.perechen_mnu1
        Me.PanSearchSet.Controls.Add(Me.ChkBoxFPUNo)
        Me.PanSearchSet.Controls.Add(Me.BttBrowserON)
        Me.PanSearchSet.Controls.Add(Me.ChkBoxFPUYes)
        Me.PanSearchSet.Controls.Add(Me.BttBooksAdd)
        Me.PanSearchSet.Controls.Add(Me.BttSearchSetCancel)
        Me.PanSearchSet.Controls.Add(Me.GroupBoxPredmety)
        Me.PanSearchSet.Controls.Add(Me.GroupBoxOblast)
        Me.PanSearchSet.Controls.Add(Me.GroupBoxPerechenType)
        Me.PanSearchSet.Controls.Add(Me.GroupBoxLevelSelect)
        Me.PanSearchSet.Location = New System.Drawing.Point(10, 50)
        Me.PanSearchSet.Name = "PanSearchSet"
        Me.PanSearchSet.Size = New System.Drawing.Size(958, 125)
        Me.PanSearchSet.TabIndex = 0
        '
        'ChkBoxFPUNo
        '
        Me.ChkBoxFPUNo.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBoxFPUNo.Image = My.Resources.Resource1.perechenNo
        Me.ChkBoxFPUNo.Location = New System.Drawing.Point(893, 14)
        Me.ChkBoxFPUNo.Name = "ChkBoxFPUNo"
        Me.ChkBoxFPUNo.Size = New System.Drawing.Size(52, 33)
        Me.ChkBoxFPUNo.TabIndex = 80
        Me.ChkBoxFPUNo.UseVisualStyleBackColor = True
        '
        'ChkBoxFPUYes
        '
        Me.ChkBoxFPUYes.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBoxFPUYes.Image = My.Resources.Resource1.perechenYes
        Me.ChkBoxFPUYes.Location = New System.Drawing.Point(837, 14)
        Me.ChkBoxFPUYes.Name = "ChkBoxFPUYes"
        Me.ChkBoxFPUYes.Size = New System.Drawing.Size(52, 33)
        Me.ChkBoxFPUYes.TabIndex = 79
        Me.ChkBoxFPUYes.UseVisualStyleBackColor = True
        '
        'GroupBoxPredmety
        '
        Me.GroupBoxPredmety.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxPredmety.Controls.Add(Me.ChkBoxPredmet)
        Me.GroupBoxPredmety.Controls.Add(Me.DGV_Predmet)
        Me.GroupBoxPredmety.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBoxPredmety.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxPredmety.Location = New System.Drawing.Point(581, 8)
        Me.GroupBoxPredmety.Name = "GroupBoxPredmety"
        Me.GroupBoxPredmety.Size = New System.Drawing.Size(250, 110)
        Me.GroupBoxPredmety.TabIndex = 7
        Me.GroupBoxPredmety.TabStop = False
        Me.GroupBoxPredmety.Text = "Учебный предмет"
        '
        'ChkBoxPredmet
        '
        Me.ChkBoxPredmet.AutoSize = True
        Me.ChkBoxPredmet.Location = New System.Drawing.Point(234, 10)
        Me.ChkBoxPredmet.Name = "ChkBoxPredmet"
        Me.ChkBoxPredmet.Size = New System.Drawing.Size(15, 14)
        Me.ChkBoxPredmet.TabIndex = 18
        Me.ChkBoxPredmet.UseVisualStyleBackColor = True
        '
        'DGV_Predmet
        '
        Me.DGV_Predmet.AllowUserToAddRows = False
        Me.DGV_Predmet.AllowUserToDeleteRows = False
        Me.DGV_Predmet.AllowUserToResizeColumns = False
        Me.DGV_Predmet.AllowUserToResizeRows = False
        Me.DGV_Predmet.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Predmet.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DGV_Predmet.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DGV_Predmet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGV_Predmet.ColumnHeadersVisible = False
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Predmet.DefaultCellStyle = DataGridViewCellStyle46
        Me.DGV_Predmet.Enabled = False
        Me.DGV_Predmet.GridColor = System.Drawing.Color.Gainsboro
        Me.DGV_Predmet.Location = New System.Drawing.Point(5, 16)
        Me.DGV_Predmet.MultiSelect = False
        Me.DGV_Predmet.Name = "DGV_Predmet"
        Me.DGV_Predmet.ReadOnly = True
        Me.DGV_Predmet.RowHeadersVisible = False
        DataGridViewCellStyle47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_Predmet.RowsDefaultCellStyle = DataGridViewCellStyle47
        Me.DGV_Predmet.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Predmet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Predmet.Size = New System.Drawing.Size(240, 90)
        Me.DGV_Predmet.TabIndex = 19
        '
        'GroupBoxOblast
        '
        Me.GroupBoxOblast.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxOblast.Controls.Add(Me.ChkBoxOblast)
        Me.GroupBoxOblast.Controls.Add(Me.DGV_Oblast)
        Me.GroupBoxOblast.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBoxOblast.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxOblast.Location = New System.Drawing.Point(325, 8)
        Me.GroupBoxOblast.Name = "GroupBoxOblast"
        Me.GroupBoxOblast.Size = New System.Drawing.Size(250, 110)
        Me.GroupBoxOblast.TabIndex = 7
        Me.GroupBoxOblast.TabStop = False
        Me.GroupBoxOblast.Text = "Предметная область"
        '
        'ChkBoxOblast
        '
        Me.ChkBoxOblast.AutoSize = True
        Me.ChkBoxOblast.Location = New System.Drawing.Point(234, 10)
        Me.ChkBoxOblast.Name = "ChkBoxOblast"
        Me.ChkBoxOblast.Size = New System.Drawing.Size(15, 14)
        Me.ChkBoxOblast.TabIndex = 9
        Me.ChkBoxOblast.UseVisualStyleBackColor = True
        '
        'DGV_Oblast
        '
        Me.DGV_Oblast.AllowUserToAddRows = False
        Me.DGV_Oblast.AllowUserToDeleteRows = False
        Me.DGV_Oblast.AllowUserToResizeColumns = False
        Me.DGV_Oblast.AllowUserToResizeRows = False
        Me.DGV_Oblast.BackgroundColor = System.Drawing.Color.White
        Me.DGV_Oblast.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DGV_Oblast.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DGV_Oblast.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGV_Oblast.ColumnHeadersVisible = False
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle48.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Oblast.DefaultCellStyle = DataGridViewCellStyle48
        Me.DGV_Oblast.Enabled = False
        Me.DGV_Oblast.GridColor = System.Drawing.Color.Gainsboro
        Me.DGV_Oblast.Location = New System.Drawing.Point(5, 16)
        Me.DGV_Oblast.MultiSelect = False
        Me.DGV_Oblast.Name = "DGV_Oblast"
        Me.DGV_Oblast.ReadOnly = True
        Me.DGV_Oblast.RowHeadersVisible = False
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_Oblast.RowsDefaultCellStyle = DataGridViewCellStyle49
        Me.DGV_Oblast.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Oblast.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Oblast.Size = New System.Drawing.Size(240, 90)
        Me.DGV_Oblast.TabIndex = 10
        '
        'GroupBoxPerechenType
        '
        Me.GroupBoxPerechenType.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxPerechenType.Controls.Add(Me.RbttFPUType3)
        Me.GroupBoxPerechenType.Controls.Add(Me.RbttFPUType2)
        Me.GroupBoxPerechenType.Controls.Add(Me.RbttFPUTypeAll)
        Me.GroupBoxPerechenType.Controls.Add(Me.RbttFPUType1)
        Me.GroupBoxPerechenType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBoxPerechenType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxPerechenType.Location = New System.Drawing.Point(91, 8)
        Me.GroupBoxPerechenType.Name = "GroupBoxPerechenType"
        Me.GroupBoxPerechenType.Size = New System.Drawing.Size(228, 110)
        Me.GroupBoxPerechenType.TabIndex = 6
        Me.GroupBoxPerechenType.TabStop = False
        Me.GroupBoxPerechenType.Text = "Категории учебников"
        '
        'RbttFPUType3
        '
        Me.RbttFPUType3.AutoSize = True
        Me.RbttFPUType3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttFPUType3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbttFPUType3.Location = New System.Drawing.Point(5, 62)
        Me.RbttFPUType3.Name = "RbttFPUType3"
        Me.RbttFPUType3.Size = New System.Drawing.Size(209, 20)
        Me.RbttFPUType3.TabIndex = 10
        Me.RbttFPUType3.Text = "Региональные особенности"
        Me.RbttFPUType3.UseVisualStyleBackColor = True
        '
        'RbttFPUType2
        '
        Me.RbttFPUType2.AutoSize = True
        Me.RbttFPUType2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttFPUType2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbttFPUType2.Location = New System.Drawing.Point(5, 41)
        Me.RbttFPUType2.Name = "RbttFPUType2"
        Me.RbttFPUType2.Size = New System.Drawing.Size(207, 20)
        Me.RbttFPUType2.TabIndex = 9
        Me.RbttFPUType2.Text = "Формируемая участниками"
        Me.RbttFPUType2.UseVisualStyleBackColor = True
        '
        'RbttFPUTypeAll
        '
        Me.RbttFPUTypeAll.AutoSize = True
        Me.RbttFPUTypeAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttFPUTypeAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbttFPUTypeAll.Location = New System.Drawing.Point(5, 83)
        Me.RbttFPUTypeAll.Name = "RbttFPUTypeAll"
        Me.RbttFPUTypeAll.Size = New System.Drawing.Size(187, 20)
        Me.RbttFPUTypeAll.TabIndex = 8
        Me.RbttFPUTypeAll.Text = "Показать ВСЕ учебники"
        Me.RbttFPUTypeAll.UseVisualStyleBackColor = True
        '
        'RbttFPUType1
        '
        Me.RbttFPUType1.AutoSize = True
        Me.RbttFPUType1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttFPUType1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RbttFPUType1.Location = New System.Drawing.Point(5, 20)
        Me.RbttFPUType1.Name = "RbttFPUType1"
        Me.RbttFPUType1.Size = New System.Drawing.Size(206, 20)
        Me.RbttFPUType1.TabIndex = 8
        Me.RbttFPUType1.Text = "Рекомендованые учебники"
        Me.RbttFPUType1.UseVisualStyleBackColor = True
        '
        'GroupBoxLevelSelect
        '
        Me.GroupBoxLevelSelect.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxLevelSelect.Controls.Add(Me.RBttSelectLevelSOO)
        Me.GroupBoxLevelSelect.Controls.Add(Me.RBttSelectLevelOOO)
        Me.GroupBoxLevelSelect.Controls.Add(Me.RBttSelectLevelAll)
        Me.GroupBoxLevelSelect.Controls.Add(Me.RBttSelectLevelNOO)
        Me.GroupBoxLevelSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBoxLevelSelect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBoxLevelSelect.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxLevelSelect.Name = "GroupBoxLevelSelect"
        Me.GroupBoxLevelSelect.Size = New System.Drawing.Size(77, 110)
        Me.GroupBoxLevelSelect.TabIndex = 5
        Me.GroupBoxLevelSelect.TabStop = False
        Me.GroupBoxLevelSelect.Text = "Ступень"
        '
        'RBttSelectLevelOOO
        '
        Me.RBttSelectLevelOOO.AutoSize = True
        Me.RBttSelectLevelOOO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBttSelectLevelOOO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBttSelectLevelOOO.Location = New System.Drawing.Point(5, 41)
        Me.RBttSelectLevelOOO.Name = "RBttSelectLevelOOO"
        Me.RBttSelectLevelOOO.Size = New System.Drawing.Size(56, 20)
        Me.RBttSelectLevelOOO.TabIndex = 0
        Me.RBttSelectLevelOOO.Text = "ООО"
        Me.RBttSelectLevelOOO.UseVisualStyleBackColor = True
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToResizeRows = False
        DataGridViewCellStyle50.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle50.ForeColor = System.Drawing.SystemColors.InfoText
        Me.DGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle50
        Me.DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle51
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle52.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle52.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle52.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle52
        Me.DGV.GridColor = System.Drawing.SystemColors.ControlLight
        Me.DGV.Location = New System.Drawing.Point(10, 174)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle53.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle53.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle53.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle53
        Me.DGV.RowTemplate.Height = 26
        Me.DGV.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(958, 467)
        Me.DGV.TabIndex = 77
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 277)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(937, 89)
        Me.Label1.TabIndex = 78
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
        Me.LblNameForm.Size = New System.Drawing.Size(966, 21)
        Me.LblNameForm.TabIndex = 79
        Me.LblNameForm.Text = "Федеральный перечень учебников - состоящие в ФПУ"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(957, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 78
        '
        'BttWinState
        '
        Me.BttWinState.BackColor = System.Drawing.Color.Gainsboro
        Me.BttWinState.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttWinState.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttWinState.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttWinState.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttWinState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttWinState.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttWinState.ForeColor = System.Drawing.Color.White
        Me.BttWinState.Location = New System.Drawing.Point(5, 5)
        Me.BttWinState.Name = "BttWinState"
        Me.BttWinState.Size = New System.Drawing.Size(40, 40)
        Me.BttWinState.TabIndex = 1
        Me.BttWinState.Text = "//"
        Me.BttWinState.UseVisualStyleBackColor = False
        '
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(925, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 80
        '
        'LblHeaderResult
        '
        Me.LblHeaderResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHeaderResult.ForeColor = System.Drawing.Color.LightSalmon
        Me.LblHeaderResult.Location = New System.Drawing.Point(20, 3)
        Me.LblHeaderResult.Name = "LblHeaderResult"
        Me.LblHeaderResult.Size = New System.Drawing.Size(225, 21)
        Me.LblHeaderResult.TabIndex = 81
        Me.LblHeaderResult.Text = "Отображено записей:  0"
        Me.LblHeaderResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBttPrint
        '
        Me.PanBttPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttPrint.BackColor = System.Drawing.Color.Snow
        Me.PanBttPrint.Controls.Add(Me.BttPrint)
        Me.PanBttPrint.Location = New System.Drawing.Point(840, 25)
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
        'PanBttHlp
        '
        Me.PanBttHlp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttHlp.BackColor = System.Drawing.Color.Snow
        Me.PanBttHlp.Controls.Add(Me.BttHelp)
        Me.PanBttHlp.Location = New System.Drawing.Point(890, 15)
        Me.PanBttHlp.Name = "PanBttHlp"
        Me.PanBttHlp.Size = New System.Drawing.Size(50, 50)
        Me.PanBttHlp.TabIndex = 127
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
        'FormFPU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttClose
        Me.ClientSize = New System.Drawing.Size(1022, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.PanBttHlp)
        Me.Controls.Add(Me.PanBttPrint)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.LblHeaderResult)
        Me.Controls.Add(Me.PanBackGround)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MinimumSize = New System.Drawing.Size(1024, 700)
        Me.Name = "FormFPU"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBackGround.ResumeLayout(False)
        Me.PanSearchSet.ResumeLayout(False)
        Me.GroupBoxPredmety.ResumeLayout(False)
        Me.GroupBoxPredmety.PerformLayout()
        CType(Me.DGV_Predmet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxOblast.ResumeLayout(False)
        Me.GroupBoxOblast.PerformLayout()
        CType(Me.DGV_Oblast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPerechenType.ResumeLayout(False)
        Me.GroupBoxPerechenType.PerformLayout()
        Me.GroupBoxLevelSelect.ResumeLayout(False)
        Me.GroupBoxLevelSelect.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanBttPrint.ResumeLayout(False)
        Me.PanBttHlp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RBttSelectLevelSOO As System.Windows.Forms.RadioButton
    Friend WithEvents BttBrowserON As System.Windows.Forms.Button
    Friend WithEvents BttBooksAdd As System.Windows.Forms.Button
    Friend WithEvents BttSearchSetCancel As System.Windows.Forms.Button
    Friend WithEvents RBttSelectLevelAll As System.Windows.Forms.RadioButton
    Friend WithEvents RBttSelectLevelNOO As System.Windows.Forms.RadioButton
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents PanSearchSet As System.Windows.Forms.Panel
    Friend WithEvents GroupBoxPredmety As System.Windows.Forms.GroupBox
    Friend WithEvents ChkBoxPredmet As System.Windows.Forms.CheckBox
    Friend WithEvents DGV_Predmet As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBoxOblast As System.Windows.Forms.GroupBox
    Friend WithEvents ChkBoxOblast As System.Windows.Forms.CheckBox
    Friend WithEvents DGV_Oblast As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBoxPerechenType As System.Windows.Forms.GroupBox
    Friend WithEvents RbttFPUType3 As System.Windows.Forms.RadioButton
    Friend WithEvents RbttFPUType2 As System.Windows.Forms.RadioButton
    Friend WithEvents RbttFPUTypeAll As System.Windows.Forms.RadioButton
    Friend WithEvents RbttFPUType1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxLevelSelect As System.Windows.Forms.GroupBox
    Friend WithEvents RBttSelectLevelOOO As System.Windows.Forms.RadioButton
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttWinState As System.Windows.Forms.Button
    Friend WithEvents PanBttWinState As System.Windows.Forms.Panel
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents LblHeaderResult As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ChkBoxFPUNo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxFPUYes As System.Windows.Forms.CheckBox
    Friend WithEvents PanBttPrint As System.Windows.Forms.Panel
    Friend WithEvents BttPrint As System.Windows.Forms.Button
    Friend WithEvents PanBttHlp As System.Windows.Forms.Panel
    Friend WithEvents BttHelp As System.Windows.Forms.Button
End Class
