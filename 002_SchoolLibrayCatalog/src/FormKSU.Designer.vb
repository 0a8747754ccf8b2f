<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKSU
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
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.TabContrl = New System.Windows.Forms.TabControl()
        Me.TbPage01 = New System.Windows.Forms.TabPage()
        Me.DgvIn = New System.Windows.Forms.DataGridView()
        Me.LblNoPostuplenie = New System.Windows.Forms.Label()
        Me.TbPage02 = New System.Windows.Forms.TabPage()
        Me.DgvOut = New System.Windows.Forms.DataGridView()
        Me.LblNoVybytie = New System.Windows.Forms.Label()
        Me.TbPage03 = New System.Windows.Forms.TabPage()
        Me.DgvItg = New System.Windows.Forms.DataGridView()
        Me.LblNoItog = New System.Windows.Forms.Label()
        Me.TbPage04 = New System.Windows.Forms.TabPage()
        Me.RGrid = New unvell.ReoGrid.ReoGridControl()
        Me.LblMssgNotFile = New System.Windows.Forms.Label()
        Me.BttFileSave = New System.Windows.Forms.Button()
        Me.BttFileOpen = New System.Windows.Forms.Button()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.PanBttPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        Me.PanBttClose.SuspendLayout()
        Me.PanBackGround.SuspendLayout()
        Me.TabContrl.SuspendLayout()
        Me.TbPage01.SuspendLayout()
        CType(Me.DgvIn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbPage02.SuspendLayout()
        CType(Me.DgvOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbPage03.SuspendLayout()
        CType(Me.DgvItg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbPage04.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.PanBttPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblNameForm
        '
        Me.LblNameForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameForm.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(6, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(909, 21)
        Me.LblNameForm.TabIndex = 87
        Me.LblNameForm.Text = "Книга суммарного учета библиотечного фонда: Поступление"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(883, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 86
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
        'PanBackGround
        '
        Me.PanBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.BttESC)
        Me.PanBackGround.Controls.Add(Me.TabContrl)
        Me.PanBackGround.Controls.Add(Me.BttFileSave)
        Me.PanBackGround.Controls.Add(Me.BttFileOpen)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(900, 550)
        Me.PanBackGround.TabIndex = 85
        '
        'BttESC
        '
        Me.BttESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Location = New System.Drawing.Point(689, 511)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(200, 30)
        Me.BttESC.TabIndex = 1
        Me.BttESC.Text = "ВЫЙТИ"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'TabContrl
        '
        Me.TabContrl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabContrl.Controls.Add(Me.TbPage01)
        Me.TabContrl.Controls.Add(Me.TbPage02)
        Me.TabContrl.Controls.Add(Me.TbPage03)
        Me.TabContrl.Controls.Add(Me.TbPage04)
        Me.TabContrl.Location = New System.Drawing.Point(10, 45)
        Me.TabContrl.Name = "TabContrl"
        Me.TabContrl.SelectedIndex = 0
        Me.TabContrl.Size = New System.Drawing.Size(880, 460)
        Me.TabContrl.TabIndex = 0
        '
        'TbPage01
        '
        Me.TbPage01.Controls.Add(Me.DgvIn)
        Me.TbPage01.Controls.Add(Me.LblNoPostuplenie)
        Me.TbPage01.Location = New System.Drawing.Point(4, 22)
        Me.TbPage01.Name = "TbPage01"
        Me.TbPage01.Padding = New System.Windows.Forms.Padding(3)
        Me.TbPage01.Size = New System.Drawing.Size(872, 434)
        Me.TbPage01.TabIndex = 0
        Me.TbPage01.Text = "=ПОСТУПЛЕНИЕ  УЧЕБНИКОВ="
        Me.TbPage01.UseVisualStyleBackColor = True
        '
        'DgvIn
        '
        Me.DgvIn.AllowUserToAddRows = False
        Me.DgvIn.AllowUserToDeleteRows = False
        Me.DgvIn.AllowUserToResizeRows = False
        Me.DgvIn.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvIn.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvIn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvIn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvIn.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgvIn.Location = New System.Drawing.Point(0, 0)
        Me.DgvIn.MultiSelect = False
        Me.DgvIn.Name = "DgvIn"
        Me.DgvIn.ReadOnly = True
        Me.DgvIn.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DgvIn.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DgvIn.RowTemplate.Height = 26
        Me.DgvIn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgvIn.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvIn.Size = New System.Drawing.Size(872, 434)
        Me.DgvIn.TabIndex = 1
        '
        'LblNoPostuplenie
        '
        Me.LblNoPostuplenie.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoPostuplenie.Location = New System.Drawing.Point(200, 200)
        Me.LblNoPostuplenie.Name = "LblNoPostuplenie"
        Me.LblNoPostuplenie.Size = New System.Drawing.Size(500, 30)
        Me.LblNoPostuplenie.TabIndex = 4
        Me.LblNoPostuplenie.Text = "Нет документов, поступивших в библиотечный фонд"
        '
        'TbPage02
        '
        Me.TbPage02.Controls.Add(Me.DgvOut)
        Me.TbPage02.Controls.Add(Me.LblNoVybytie)
        Me.TbPage02.Location = New System.Drawing.Point(4, 22)
        Me.TbPage02.Name = "TbPage02"
        Me.TbPage02.Padding = New System.Windows.Forms.Padding(3)
        Me.TbPage02.Size = New System.Drawing.Size(872, 434)
        Me.TbPage02.TabIndex = 1
        Me.TbPage02.Text = "=ВЫБЫТИЕ  УЧЕБНИКОВ="
        Me.TbPage02.UseVisualStyleBackColor = True
        '
        'DgvOut
        '
        Me.DgvOut.AllowUserToAddRows = False
        Me.DgvOut.AllowUserToDeleteRows = False
        Me.DgvOut.AllowUserToResizeRows = False
        Me.DgvOut.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvOut.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvOut.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DgvOut.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvOut.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgvOut.Location = New System.Drawing.Point(0, 0)
        Me.DgvOut.MultiSelect = False
        Me.DgvOut.Name = "DgvOut"
        Me.DgvOut.ReadOnly = True
        Me.DgvOut.RowHeadersVisible = False
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DgvOut.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DgvOut.RowTemplate.Height = 26
        Me.DgvOut.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgvOut.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvOut.Size = New System.Drawing.Size(872, 434)
        Me.DgvOut.TabIndex = 2
        '
        'LblNoVybytie
        '
        Me.LblNoVybytie.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoVybytie.Location = New System.Drawing.Point(200, 200)
        Me.LblNoVybytie.Name = "LblNoVybytie"
        Me.LblNoVybytie.Size = New System.Drawing.Size(500, 30)
        Me.LblNoVybytie.TabIndex = 3
        Me.LblNoVybytie.Text = "Нет документов, выбывших из библиотечного фонда"
        '
        'TbPage03
        '
        Me.TbPage03.Controls.Add(Me.DgvItg)
        Me.TbPage03.Controls.Add(Me.LblNoItog)
        Me.TbPage03.Location = New System.Drawing.Point(4, 22)
        Me.TbPage03.Name = "TbPage03"
        Me.TbPage03.Size = New System.Drawing.Size(872, 434)
        Me.TbPage03.TabIndex = 2
        Me.TbPage03.Text = "=ИТОГИ  УЧЕТА  ФОНДА  УЧЕБНИКОВ="
        Me.TbPage03.UseVisualStyleBackColor = True
        '
        'DgvItg
        '
        Me.DgvItg.AllowUserToAddRows = False
        Me.DgvItg.AllowUserToDeleteRows = False
        Me.DgvItg.AllowUserToResizeRows = False
        Me.DgvItg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvItg.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvItg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DgvItg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvItg.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgvItg.GridColor = System.Drawing.Color.White
        Me.DgvItg.Location = New System.Drawing.Point(0, 0)
        Me.DgvItg.MultiSelect = False
        Me.DgvItg.Name = "DgvItg"
        Me.DgvItg.ReadOnly = True
        Me.DgvItg.RowHeadersVisible = False
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DgvItg.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DgvItg.RowTemplate.Height = 26
        Me.DgvItg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DgvItg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvItg.Size = New System.Drawing.Size(872, 434)
        Me.DgvItg.TabIndex = 4
        '
        'LblNoItog
        '
        Me.LblNoItog.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoItog.Location = New System.Drawing.Point(200, 200)
        Me.LblNoItog.Name = "LblNoItog"
        Me.LblNoItog.Size = New System.Drawing.Size(500, 30)
        Me.LblNoItog.TabIndex = 5
        Me.LblNoItog.Text = "Нет документов для отображения в этом списке"
        '
        'TbPage04
        '
        Me.TbPage04.Controls.Add(Me.RGrid)
        Me.TbPage04.Controls.Add(Me.LblMssgNotFile)
        Me.TbPage04.Location = New System.Drawing.Point(4, 22)
        Me.TbPage04.Name = "TbPage04"
        Me.TbPage04.Size = New System.Drawing.Size(872, 434)
        Me.TbPage04.TabIndex = 3
        Me.TbPage04.Text = "=ПРОСМОТР  ДОКУМЕНТАЦИИ="
        Me.TbPage04.UseVisualStyleBackColor = True
        '
        'RGrid
        '
        Me.RGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RGrid.BackColor = System.Drawing.Color.White
        Me.RGrid.ColumnHeaderContextMenuStrip = Nothing
        Me.RGrid.LeadHeaderContextMenuStrip = Nothing
        Me.RGrid.Location = New System.Drawing.Point(0, 0)
        Me.RGrid.Name = "RGrid"
        Me.RGrid.RowHeaderContextMenuStrip = Nothing
        Me.RGrid.Script = Nothing
        Me.RGrid.SheetTabContextMenuStrip = Nothing
        Me.RGrid.SheetTabNewButtonVisible = True
        Me.RGrid.SheetTabVisible = True
        Me.RGrid.SheetTabWidth = 400
        Me.RGrid.ShowScrollEndSpacing = True
        Me.RGrid.Size = New System.Drawing.Size(872, 434)
        Me.RGrid.TabIndex = 12
        Me.RGrid.Text = "ReoGridControl1"
        '
        'LblMssgNotFile
        '
        Me.LblMssgNotFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMssgNotFile.AutoSize = True
        Me.LblMssgNotFile.BackColor = System.Drawing.SystemColors.Window
        Me.LblMssgNotFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMssgNotFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMssgNotFile.ForeColor = System.Drawing.Color.DarkRed
        Me.LblMssgNotFile.Location = New System.Drawing.Point(398, 396)
        Me.LblMssgNotFile.Name = "LblMssgNotFile"
        Me.LblMssgNotFile.Size = New System.Drawing.Size(451, 18)
        Me.LblMssgNotFile.TabIndex = 11
        Me.LblMssgNotFile.Text = "Выберите соответствующий  Excel-файл (*.xlsx) для просмотра"
        Me.LblMssgNotFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BttFileSave
        '
        Me.BttFileSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttFileSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttFileSave.Location = New System.Drawing.Point(10, 511)
        Me.BttFileSave.Name = "BttFileSave"
        Me.BttFileSave.Size = New System.Drawing.Size(300, 30)
        Me.BttFileSave.TabIndex = 2
        Me.BttFileSave.Text = "СОХРАНИТЬ  ТЕКУЩЕЕ  СОСТОЯНИЕ  В  ФАЙЛ"
        Me.BttFileSave.UseVisualStyleBackColor = True
        '
        'BttFileOpen
        '
        Me.BttFileOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttFileOpen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttFileOpen.Enabled = False
        Me.BttFileOpen.Location = New System.Drawing.Point(10, 511)
        Me.BttFileOpen.Name = "BttFileOpen"
        Me.BttFileOpen.Size = New System.Drawing.Size(300, 30)
        Me.BttFileOpen.TabIndex = 3
        Me.BttFileOpen.Text = "ОТКРЫТЬ  СОХРАНЕННЫЙ  ФАЙЛ  КНИГИ"
        Me.BttFileOpen.UseVisualStyleBackColor = True
        Me.BttFileOpen.Visible = False
        '
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(850, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 88
        '
        'BttWinState
        '
        Me.BttWinState.BackColor = System.Drawing.Color.Gainsboro
        Me.BttWinState.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttWinState.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttWinState.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttWinState.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttWinState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttWinState.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.[Bold], System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttWinState.ForeColor = System.Drawing.Color.White
        Me.BttWinState.Location = New System.Drawing.Point(5, 5)
        Me.BttWinState.Name = "BttWinState"
        Me.BttWinState.Size = New System.Drawing.Size(40, 40)
        Me.BttWinState.TabIndex = 1
        Me.BttWinState.Text = "//"
        Me.BttWinState.UseVisualStyleBackColor = False
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
        Me.OpenFileDialog.Title = "ОТКРЫТЬ ОТЧЕТ В ФОРМАТЕ EXCEL"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
        '
        'PanBttPrint
        '
        Me.PanBttPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttPrint.BackColor = System.Drawing.Color.Snow
        Me.PanBttPrint.Controls.Add(Me.BttPrint)
        Me.PanBttPrint.Location = New System.Drawing.Point(800, 25)
        Me.PanBttPrint.Name = "PanBttPrint"
        Me.PanBttPrint.Size = New System.Drawing.Size(40, 40)
        Me.PanBttPrint.TabIndex = 93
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
        'FormKSU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(948, 598)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.PanBttPrint)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGround)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(950, 600)
        Me.Name = "FormKSU"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBackGround.ResumeLayout(False)
        Me.TabContrl.ResumeLayout(False)
        Me.TbPage01.ResumeLayout(False)
        CType(Me.DgvIn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbPage02.ResumeLayout(False)
        CType(Me.DgvOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbPage03.ResumeLayout(False)
        CType(Me.DgvItg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbPage04.ResumeLayout(False)
        Me.TbPage04.PerformLayout()
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanBttPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents PanBttWinState As System.Windows.Forms.Panel
    Friend WithEvents BttWinState As System.Windows.Forms.Button
    Friend WithEvents TabContrl As System.Windows.Forms.TabControl
    Friend WithEvents TbPage01 As System.Windows.Forms.TabPage
    Friend WithEvents TbPage02 As System.Windows.Forms.TabPage
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents TbPage03 As System.Windows.Forms.TabPage
    Friend WithEvents BttFileSave As System.Windows.Forms.Button
    Friend WithEvents TbPage04 As System.Windows.Forms.TabPage
    Friend WithEvents DgvIn As System.Windows.Forms.DataGridView
    Friend WithEvents DgvOut As System.Windows.Forms.DataGridView
    Friend WithEvents BttFileOpen As System.Windows.Forms.Button
    Friend WithEvents LblMssgNotFile As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents DgvItg As System.Windows.Forms.DataGridView
    Friend WithEvents RGrid As unvell.ReoGrid.ReoGridControl
    Friend WithEvents LblNoPostuplenie As System.Windows.Forms.Label
    Friend WithEvents LblNoVybytie As System.Windows.Forms.Label
    Friend WithEvents LblNoItog As System.Windows.Forms.Label
    Friend WithEvents PanBttPrint As System.Windows.Forms.Panel
    Friend WithEvents BttPrint As System.Windows.Forms.Button
End Class
