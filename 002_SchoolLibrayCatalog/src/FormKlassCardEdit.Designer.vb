<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKlassCardEdit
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormKlassCardEdit))
        Me.PicBoxPrepodPhoto = New System.Windows.Forms.PictureBox()
        Me.BttKlassSelect = New System.Windows.Forms.Button()
        Me.BttESC1 = New System.Windows.Forms.Button()
        Me.PictureBoxPrepodPhoto2 = New System.Windows.Forms.PictureBox()
        Me.LabelSelectedKlass = New System.Windows.Forms.Label()
        Me.FormKlassCardEditLabelNewPrepod = New System.Windows.Forms.Label()
        Me.FormKlassCardEditLabelPodotchotPrepoda = New System.Windows.Forms.Label()
        Me.DGV_NewPrepod = New System.Windows.Forms.DataGridView()
        Me.DGV_Uchebnik = New System.Windows.Forms.DataGridView()
        Me.BttBack = New System.Windows.Forms.Button()
        Me.BttAccept = New System.Windows.Forms.Button()
        Me.BttESC2 = New System.Windows.Forms.Button()
        Me.PanCardData = New System.Windows.Forms.Panel()
        Me.PictureBoxNewPrepodPhoto = New System.Windows.Forms.PictureBox()
        Me.PanKlassSelect = New System.Windows.Forms.Panel()
        Me.PanObuchKlvBack = New System.Windows.Forms.Panel()
        Me.PanObuchKlv = New System.Windows.Forms.Panel()
        Me.NumUpDownObuchKlv = New System.Windows.Forms.NumericUpDown()
        Me.BttObuchKlvEsc = New System.Windows.Forms.Button()
        Me.BttObuchKlvOk = New System.Windows.Forms.Button()
        Me.BttObuchKlvEdit = New System.Windows.Forms.Button()
        Me.LblPhotoHeader = New System.Windows.Forms.Label()
        Me.LblUchGodVal = New System.Windows.Forms.Label()
        Me.DGV_Klassy = New System.Windows.Forms.DataGridView()
        Me.LblUchGodHeader = New System.Windows.Forms.Label()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanHelp = New System.Windows.Forms.Panel()
        Me.PicBoxHlp2 = New System.Windows.Forms.PictureBox()
        Me.PicBoxHlp1 = New System.Windows.Forms.PictureBox()
        Me.LblHlpHdr02 = New System.Windows.Forms.Label()
        Me.LblHlpHdr01 = New System.Windows.Forms.Label()
        Me.LblHelp02 = New System.Windows.Forms.Label()
        Me.LblHelp01 = New System.Windows.Forms.Label()
        Me.LblHlpMemoryTag = New System.Windows.Forms.Label()
        Me.PanBttHlp = New System.Windows.Forms.Panel()
        Me.BttHelp = New System.Windows.Forms.Button()
        Me.LblKlassName = New System.Windows.Forms.Label()
        CType(Me.PicBoxPrepodPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPrepodPhoto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_NewPrepod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Uchebnik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanCardData.SuspendLayout()
        CType(Me.PictureBoxNewPrepodPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanKlassSelect.SuspendLayout()
        Me.PanObuchKlvBack.SuspendLayout()
        Me.PanObuchKlv.SuspendLayout()
        CType(Me.NumUpDownObuchKlv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_Klassy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttClose.SuspendLayout()
        Me.PanHelp.SuspendLayout()
        CType(Me.PicBoxHlp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxHlp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttHlp.SuspendLayout()
        Me.SuspendLayout()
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
        Me.BttKlassSelect.Location = New System.Drawing.Point(555, 550)
        Me.BttKlassSelect.Name = "BttKlassSelect"
        Me.BttKlassSelect.Size = New System.Drawing.Size(190, 30)
        Me.BttKlassSelect.TabIndex = 0
        Me.BttKlassSelect.Text = "ВЫБРАТЬ"
        Me.BttKlassSelect.UseVisualStyleBackColor = True
        '
        'BttESC1
        '
        Me.BttESC1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC1.Location = New System.Drawing.Point(750, 550)
        Me.BttESC1.Name = "BttESC1"
        Me.BttESC1.Size = New System.Drawing.Size(190, 30)
        Me.BttESC1.TabIndex = 0
        Me.BttESC1.Text = "ВЫЙТИ"
        Me.BttESC1.UseVisualStyleBackColor = True
        '
        'PictureBoxPrepodPhoto2
        '
        Me.PictureBoxPrepodPhoto2.BackgroundImage = My.Resources.Resource1._28
        Me.PictureBoxPrepodPhoto2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxPrepodPhoto2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxPrepodPhoto2.Location = New System.Drawing.Point(10, 60)
        Me.PictureBoxPrepodPhoto2.Name = "PictureBoxPrepodPhoto2"
        Me.PictureBoxPrepodPhoto2.Size = New System.Drawing.Size(145, 215)
        Me.PictureBoxPrepodPhoto2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPrepodPhoto2.TabIndex = 28
        Me.PictureBoxPrepodPhoto2.TabStop = False
        '
        'LabelSelectedKlass
        '
        Me.LabelSelectedKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelSelectedKlass.Location = New System.Drawing.Point(95, 250)
        Me.LabelSelectedKlass.Name = "LabelSelectedKlass"
        Me.LabelSelectedKlass.Size = New System.Drawing.Size(55, 23)
        Me.LabelSelectedKlass.TabIndex = 69
        Me.LabelSelectedKlass.Text = "10A"
        Me.LabelSelectedKlass.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormKlassCardEditLabelNewPrepod
        '
        Me.FormKlassCardEditLabelNewPrepod.AutoSize = True
        Me.FormKlassCardEditLabelNewPrepod.BackColor = System.Drawing.Color.Transparent
        Me.FormKlassCardEditLabelNewPrepod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormKlassCardEditLabelNewPrepod.Location = New System.Drawing.Point(680, 290)
        Me.FormKlassCardEditLabelNewPrepod.Name = "FormKlassCardEditLabelNewPrepod"
        Me.FormKlassCardEditLabelNewPrepod.Size = New System.Drawing.Size(265, 16)
        Me.FormKlassCardEditLabelNewPrepod.TabIndex = 34
        Me.FormKlassCardEditLabelNewPrepod.Text = "Выбор нового классного руководителя"
        '
        'FormKlassCardEditLabelPodotchotPrepoda
        '
        Me.FormKlassCardEditLabelPodotchotPrepoda.AutoSize = True
        Me.FormKlassCardEditLabelPodotchotPrepoda.BackColor = System.Drawing.Color.Transparent
        Me.FormKlassCardEditLabelPodotchotPrepoda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormKlassCardEditLabelPodotchotPrepoda.Location = New System.Drawing.Point(540, 40)
        Me.FormKlassCardEditLabelPodotchotPrepoda.Name = "FormKlassCardEditLabelPodotchotPrepoda"
        Me.FormKlassCardEditLabelPodotchotPrepoda.Size = New System.Drawing.Size(405, 16)
        Me.FormKlassCardEditLabelPodotchotPrepoda.TabIndex = 34
        Me.FormKlassCardEditLabelPodotchotPrepoda.Text = "Учебники, состоящие на подотчете классного руководителя"
        '
        'DGV_NewPrepod
        '
        Me.DGV_NewPrepod.AllowUserToAddRows = False
        Me.DGV_NewPrepod.AllowUserToDeleteRows = False
        Me.DGV_NewPrepod.AllowUserToResizeRows = False
        Me.DGV_NewPrepod.BackgroundColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_NewPrepod.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGV_NewPrepod.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_NewPrepod.Location = New System.Drawing.Point(169, 310)
        Me.DGV_NewPrepod.MultiSelect = False
        Me.DGV_NewPrepod.Name = "DGV_NewPrepod"
        Me.DGV_NewPrepod.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_NewPrepod.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGV_NewPrepod.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_NewPrepod.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_NewPrepod.RowTemplate.Height = 26
        Me.DGV_NewPrepod.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_NewPrepod.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_NewPrepod.Size = New System.Drawing.Size(771, 215)
        Me.DGV_NewPrepod.TabIndex = 33
        Me.DGV_NewPrepod.TabStop = False
        '
        'DGV_Uchebnik
        '
        Me.DGV_Uchebnik.AllowUserToAddRows = False
        Me.DGV_Uchebnik.AllowUserToDeleteRows = False
        Me.DGV_Uchebnik.AllowUserToResizeRows = False
        Me.DGV_Uchebnik.BackgroundColor = System.Drawing.SystemColors.ControlLight
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Uchebnik.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DGV_Uchebnik.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_Uchebnik.DefaultCellStyle = DataGridViewCellStyle3
        Me.DGV_Uchebnik.Location = New System.Drawing.Point(169, 60)
        Me.DGV_Uchebnik.MultiSelect = False
        Me.DGV_Uchebnik.Name = "DGV_Uchebnik"
        Me.DGV_Uchebnik.ReadOnly = True
        Me.DGV_Uchebnik.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_Uchebnik.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGV_Uchebnik.RowTemplate.Height = 26
        Me.DGV_Uchebnik.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Uchebnik.Size = New System.Drawing.Size(771, 215)
        Me.DGV_Uchebnik.TabIndex = 33
        Me.DGV_Uchebnik.TabStop = False
        '
        'BttBack
        '
        Me.BttBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttBack.Location = New System.Drawing.Point(568, 550)
        Me.BttBack.Name = "BttBack"
        Me.BttBack.Size = New System.Drawing.Size(120, 30)
        Me.BttBack.TabIndex = 1
        Me.BttBack.Text = "НАЗАД"
        Me.BttBack.UseVisualStyleBackColor = True
        '
        'BttAccept
        '
        Me.BttAccept.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttAccept.Location = New System.Drawing.Point(694, 550)
        Me.BttAccept.Name = "BttAccept"
        Me.BttAccept.Size = New System.Drawing.Size(120, 30)
        Me.BttAccept.TabIndex = 2
        Me.BttAccept.Text = "ПРИНЯТЬ"
        Me.BttAccept.UseVisualStyleBackColor = True
        '
        'BttESC2
        '
        Me.BttESC2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC2.Location = New System.Drawing.Point(820, 550)
        Me.BttESC2.Name = "BttESC2"
        Me.BttESC2.Size = New System.Drawing.Size(120, 30)
        Me.BttESC2.TabIndex = 3
        Me.BttESC2.Text = "ВЫЙТИ"
        Me.BttESC2.UseVisualStyleBackColor = True
        '
        'PanCardData
        '
        Me.PanCardData.BackColor = System.Drawing.Color.White
        Me.PanCardData.Controls.Add(Me.LabelSelectedKlass)
        Me.PanCardData.Controls.Add(Me.PictureBoxPrepodPhoto2)
        Me.PanCardData.Controls.Add(Me.FormKlassCardEditLabelNewPrepod)
        Me.PanCardData.Controls.Add(Me.BttESC2)
        Me.PanCardData.Controls.Add(Me.BttAccept)
        Me.PanCardData.Controls.Add(Me.DGV_NewPrepod)
        Me.PanCardData.Controls.Add(Me.BttBack)
        Me.PanCardData.Controls.Add(Me.DGV_Uchebnik)
        Me.PanCardData.Controls.Add(Me.PictureBoxNewPrepodPhoto)
        Me.PanCardData.Controls.Add(Me.FormKlassCardEditLabelPodotchotPrepoda)
        Me.PanCardData.Location = New System.Drawing.Point(25, 25)
        Me.PanCardData.MaximumSize = New System.Drawing.Size(950, 575)
        Me.PanCardData.MinimumSize = New System.Drawing.Size(950, 600)
        Me.PanCardData.Name = "PanCardData"
        Me.PanCardData.Size = New System.Drawing.Size(950, 600)
        Me.PanCardData.TabIndex = 68
        Me.PanCardData.Visible = False
        '
        'PictureBoxNewPrepodPhoto
        '
        Me.PictureBoxNewPrepodPhoto.BackgroundImage = My.Resources.Resource1._28
        Me.PictureBoxNewPrepodPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxNewPrepodPhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxNewPrepodPhoto.Location = New System.Drawing.Point(10, 310)
        Me.PictureBoxNewPrepodPhoto.Name = "PictureBoxNewPrepodPhoto"
        Me.PictureBoxNewPrepodPhoto.Size = New System.Drawing.Size(145, 215)
        Me.PictureBoxNewPrepodPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxNewPrepodPhoto.TabIndex = 27
        Me.PictureBoxNewPrepodPhoto.TabStop = False
        '
        'PanKlassSelect
        '
        Me.PanKlassSelect.BackColor = System.Drawing.Color.White
        Me.PanKlassSelect.Controls.Add(Me.PanObuchKlvBack)
        Me.PanKlassSelect.Controls.Add(Me.BttObuchKlvEdit)
        Me.PanKlassSelect.Controls.Add(Me.LblPhotoHeader)
        Me.PanKlassSelect.Controls.Add(Me.LblUchGodVal)
        Me.PanKlassSelect.Controls.Add(Me.DGV_Klassy)
        Me.PanKlassSelect.Controls.Add(Me.PicBoxPrepodPhoto)
        Me.PanKlassSelect.Controls.Add(Me.BttKlassSelect)
        Me.PanKlassSelect.Controls.Add(Me.BttESC1)
        Me.PanKlassSelect.Controls.Add(Me.LblUchGodHeader)
        Me.PanKlassSelect.Location = New System.Drawing.Point(25, 25)
        Me.PanKlassSelect.MaximumSize = New System.Drawing.Size(950, 575)
        Me.PanKlassSelect.MinimumSize = New System.Drawing.Size(950, 600)
        Me.PanKlassSelect.Name = "PanKlassSelect"
        Me.PanKlassSelect.Size = New System.Drawing.Size(950, 600)
        Me.PanKlassSelect.TabIndex = 69
        Me.PanKlassSelect.Visible = False
        '
        'PanObuchKlvBack
        '
        Me.PanObuchKlvBack.BackColor = System.Drawing.Color.RoyalBlue
        Me.PanObuchKlvBack.Controls.Add(Me.PanObuchKlv)
        Me.PanObuchKlvBack.Enabled = False
        Me.PanObuchKlvBack.Location = New System.Drawing.Point(240, 240)
        Me.PanObuchKlvBack.Name = "PanObuchKlvBack"
        Me.PanObuchKlvBack.Size = New System.Drawing.Size(330, 160)
        Me.PanObuchKlvBack.TabIndex = 0
        Me.PanObuchKlvBack.Visible = False
        '
        'PanObuchKlv
        '
        Me.PanObuchKlv.BackColor = System.Drawing.Color.White
        Me.PanObuchKlv.Controls.Add(Me.LblKlassName)
        Me.PanObuchKlv.Controls.Add(Me.NumUpDownObuchKlv)
        Me.PanObuchKlv.Controls.Add(Me.BttObuchKlvEsc)
        Me.PanObuchKlv.Controls.Add(Me.BttObuchKlvOk)
        Me.PanObuchKlv.Enabled = False
        Me.PanObuchKlv.Location = New System.Drawing.Point(15, 15)
        Me.PanObuchKlv.Name = "PanObuchKlv"
        Me.PanObuchKlv.Size = New System.Drawing.Size(300, 130)
        Me.PanObuchKlv.TabIndex = 0
        Me.PanObuchKlv.Visible = False
        '
        'NumUpDownObuchKlv
        '
        Me.NumUpDownObuchKlv.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumUpDownObuchKlv.Location = New System.Drawing.Point(180, 20)
        Me.NumUpDownObuchKlv.Maximum = New Decimal(New Integer() {39, 0, 0, 0})
        Me.NumUpDownObuchKlv.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumUpDownObuchKlv.Name = "NumUpDownObuchKlv"
        Me.NumUpDownObuchKlv.Size = New System.Drawing.Size(100, 38)
        Me.NumUpDownObuchKlv.TabIndex = 0
        Me.NumUpDownObuchKlv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumUpDownObuchKlv.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'BttObuchKlvEsc
        '
        Me.BttObuchKlvEsc.Location = New System.Drawing.Point(180, 85)
        Me.BttObuchKlvEsc.Name = "BttObuchKlvEsc"
        Me.BttObuchKlvEsc.Size = New System.Drawing.Size(100, 30)
        Me.BttObuchKlvEsc.TabIndex = 0
        Me.BttObuchKlvEsc.Text = "ОТМЕНА"
        Me.BttObuchKlvEsc.UseVisualStyleBackColor = True
        '
        'BttObuchKlvOk
        '
        Me.BttObuchKlvOk.Enabled = False
        Me.BttObuchKlvOk.Location = New System.Drawing.Point(65, 85)
        Me.BttObuchKlvOk.Name = "BttObuchKlvOk"
        Me.BttObuchKlvOk.Size = New System.Drawing.Size(100, 30)
        Me.BttObuchKlvOk.TabIndex = 0
        Me.BttObuchKlvOk.Text = "ПРИНЯТЬ"
        Me.BttObuchKlvOk.UseVisualStyleBackColor = True
        '
        'BttObuchKlvEdit
        '
        Me.BttObuchKlvEdit.Location = New System.Drawing.Point(10, 350)
        Me.BttObuchKlvEdit.Name = "BttObuchKlvEdit"
        Me.BttObuchKlvEdit.Size = New System.Drawing.Size(180, 50)
        Me.BttObuchKlvEdit.TabIndex = 0
        Me.BttObuchKlvEdit.Text = "ИЗМЕНИТЬ  КОЛИЧЕСТВО  ОБУЧАЮЩИХСЯ"
        Me.BttObuchKlvEdit.UseVisualStyleBackColor = True
        '
        'LblPhotoHeader
        '
        Me.LblPhotoHeader.AutoSize = True
        Me.LblPhotoHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPhotoHeader.Location = New System.Drawing.Point(6, 290)
        Me.LblPhotoHeader.Name = "LblPhotoHeader"
        Me.LblPhotoHeader.Size = New System.Drawing.Size(148, 15)
        Me.LblPhotoHeader.TabIndex = 0
        Me.LblPhotoHeader.Text = "Классный руководитель"
        '
        'LblUchGodVal
        '
        Me.LblUchGodVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchGodVal.ForeColor = System.Drawing.Color.DimGray
        Me.LblUchGodVal.Location = New System.Drawing.Point(10, 480)
        Me.LblUchGodVal.Name = "LblUchGodVal"
        Me.LblUchGodVal.Size = New System.Drawing.Size(180, 29)
        Me.LblUchGodVal.TabIndex = 0
        Me.LblUchGodVal.Text = "ХХХХ-ХХХХ"
        '
        'DGV_Klassy
        '
        Me.DGV_Klassy.AllowUserToAddRows = False
        Me.DGV_Klassy.AllowUserToDeleteRows = False
        Me.DGV_Klassy.AllowUserToResizeRows = False
        Me.DGV_Klassy.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV_Klassy.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGV_Klassy.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_Klassy.Location = New System.Drawing.Point(207, 46)
        Me.DGV_Klassy.MultiSelect = False
        Me.DGV_Klassy.Name = "DGV_Klassy"
        Me.DGV_Klassy.ReadOnly = True
        Me.DGV_Klassy.RowHeadersVisible = False
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV_Klassy.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DGV_Klassy.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV_Klassy.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_Klassy.Size = New System.Drawing.Size(733, 480)
        Me.DGV_Klassy.TabIndex = 0
        '
        'LblUchGodHeader
        '
        Me.LblUchGodHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchGodHeader.ForeColor = System.Drawing.Color.Gray
        Me.LblUchGodHeader.Location = New System.Drawing.Point(10, 505)
        Me.LblUchGodHeader.Name = "LblUchGodHeader"
        Me.LblUchGodHeader.Size = New System.Drawing.Size(180, 23)
        Me.LblUchGodHeader.TabIndex = 0
        Me.LblUchGodHeader.Text = "учебный период"
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(931, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 70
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
        Me.BttClose.TabIndex = 0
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
        Me.LblNameForm.TabIndex = 71
        Me.LblNameForm.Text = "Редактор карточек классов"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanHelp
        '
        Me.PanHelp.BackColor = System.Drawing.Color.White
        Me.PanHelp.Controls.Add(Me.PicBoxHlp2)
        Me.PanHelp.Controls.Add(Me.PicBoxHlp1)
        Me.PanHelp.Controls.Add(Me.LblHlpHdr02)
        Me.PanHelp.Controls.Add(Me.LblHlpHdr01)
        Me.PanHelp.Controls.Add(Me.LblHelp02)
        Me.PanHelp.Controls.Add(Me.LblHelp01)
        Me.PanHelp.Controls.Add(Me.LblHlpMemoryTag)
        Me.PanHelp.Enabled = False
        Me.PanHelp.Location = New System.Drawing.Point(25, 25)
        Me.PanHelp.MaximumSize = New System.Drawing.Size(950, 575)
        Me.PanHelp.MinimumSize = New System.Drawing.Size(950, 600)
        Me.PanHelp.Name = "PanHelp"
        Me.PanHelp.Size = New System.Drawing.Size(950, 600)
        Me.PanHelp.TabIndex = 72
        Me.PanHelp.Visible = False
        '
        'PicBoxHlp2
        '
        Me.PicBoxHlp2.Image = CType(resources.GetObject("PicBoxHlp2.Image"), System.Drawing.Image)
        Me.PicBoxHlp2.Location = New System.Drawing.Point(505, 115)
        Me.PicBoxHlp2.Name = "PicBoxHlp2"
        Me.PicBoxHlp2.Size = New System.Drawing.Size(320, 100)
        Me.PicBoxHlp2.TabIndex = 207
        Me.PicBoxHlp2.TabStop = False
        '
        'PicBoxHlp1
        '
        Me.PicBoxHlp1.Image = CType(resources.GetObject("PicBoxHlp1.Image"), System.Drawing.Image)
        Me.PicBoxHlp1.Location = New System.Drawing.Point(30, 115)
        Me.PicBoxHlp1.Name = "PicBoxHlp1"
        Me.PicBoxHlp1.Size = New System.Drawing.Size(320, 100)
        Me.PicBoxHlp1.TabIndex = 206
        Me.PicBoxHlp1.TabStop = False
        '
        'LblHlpHdr02
        '
        Me.LblHlpHdr02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpHdr02.Location = New System.Drawing.Point(500, 70)
        Me.LblHlpHdr02.Name = "LblHlpHdr02"
        Me.LblHlpHdr02.Size = New System.Drawing.Size(410, 25)
        Me.LblHlpHdr02.TabIndex = 205
        Me.LblHlpHdr02.Text = "Корректировка численности учеников"
        '
        'LblHlpHdr01
        '
        Me.LblHlpHdr01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpHdr01.Location = New System.Drawing.Point(25, 70)
        Me.LblHlpHdr01.Name = "LblHlpHdr01"
        Me.LblHlpHdr01.Size = New System.Drawing.Size(410, 25)
        Me.LblHlpHdr01.TabIndex = 204
        Me.LblHlpHdr01.Text = "Смена классного руководителя"
        '
        'LblHelp02
        '
        Me.LblHelp02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelp02.Location = New System.Drawing.Point(499, 230)
        Me.LblHelp02.Name = "LblHelp02"
        Me.LblHelp02.Size = New System.Drawing.Size(430, 280)
        Me.LblHelp02.TabIndex = 203
        Me.LblHelp02.Text = resources.GetString("LblHelp02.Text")
        '
        'LblHelp01
        '
        Me.LblHelp01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelp01.Location = New System.Drawing.Point(25, 230)
        Me.LblHelp01.Name = "LblHelp01"
        Me.LblHelp01.Size = New System.Drawing.Size(430, 280)
        Me.LblHelp01.TabIndex = 202
        Me.LblHelp01.Text = resources.GetString("LblHelp01.Text")
        '
        'LblHlpMemoryTag
        '
        Me.LblHlpMemoryTag.AutoSize = True
        Me.LblHlpMemoryTag.Enabled = False
        Me.LblHlpMemoryTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpMemoryTag.ForeColor = System.Drawing.Color.Maroon
        Me.LblHlpMemoryTag.Location = New System.Drawing.Point(50, 540)
        Me.LblHlpMemoryTag.Name = "LblHlpMemoryTag"
        Me.LblHlpMemoryTag.Size = New System.Drawing.Size(830, 25)
        Me.LblHlpMemoryTag.TabIndex = 201
        Me.LblHlpMemoryTag.Text = "Панель справочной информации. Должна оставаться выше всех панелей формы"
        Me.LblHlpMemoryTag.Visible = False
        '
        'PanBttHlp
        '
        Me.PanBttHlp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttHlp.BackColor = System.Drawing.Color.Snow
        Me.PanBttHlp.Controls.Add(Me.BttHelp)
        Me.PanBttHlp.Location = New System.Drawing.Point(902, 20)
        Me.PanBttHlp.Name = "PanBttHlp"
        Me.PanBttHlp.Size = New System.Drawing.Size(50, 50)
        Me.PanBttHlp.TabIndex = 109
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
        Me.BttHelp.TabIndex = 0
        Me.BttHelp.Text = "?"
        Me.BttHelp.UseVisualStyleBackColor = False
        '
        'LblKlassName
        '
        Me.LblKlassName.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassName.Location = New System.Drawing.Point(16, 22)
        Me.LblKlassName.Name = "LblKlassName"
        Me.LblKlassName.Size = New System.Drawing.Size(149, 36)
        Me.LblKlassName.TabIndex = 1
        Me.LblKlassName.Text = "Класс"
        '
        'FormKlassCardEdit
        '
        Me.AcceptButton = Me.BttKlassSelect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC1
        Me.ClientSize = New System.Drawing.Size(998, 648)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttHlp)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanHelp)
        Me.Controls.Add(Me.PanKlassSelect)
        Me.Controls.Add(Me.PanCardData)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1000, 650)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 650)
        Me.Name = "FormKlassCardEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PicBoxPrepodPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPrepodPhoto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_NewPrepod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Uchebnik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanCardData.ResumeLayout(False)
        Me.PanCardData.PerformLayout()
        CType(Me.PictureBoxNewPrepodPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanKlassSelect.ResumeLayout(False)
        Me.PanKlassSelect.PerformLayout()
        Me.PanObuchKlvBack.ResumeLayout(False)
        Me.PanObuchKlv.ResumeLayout(False)
        CType(Me.NumUpDownObuchKlv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_Klassy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttClose.ResumeLayout(False)
        Me.PanHelp.ResumeLayout(False)
        Me.PanHelp.PerformLayout()
        CType(Me.PicBoxHlp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxHlp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttHlp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PicBoxPrepodPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents BttKlassSelect As System.Windows.Forms.Button
    Friend WithEvents BttESC1 As System.Windows.Forms.Button
    Friend WithEvents PictureBoxPrepodPhoto2 As System.Windows.Forms.PictureBox
    Friend WithEvents BttAccept As System.Windows.Forms.Button
    Friend WithEvents BttESC2 As System.Windows.Forms.Button
    Friend WithEvents BttBack As System.Windows.Forms.Button
    Friend WithEvents DGV_Uchebnik As System.Windows.Forms.DataGridView
    Friend WithEvents FormKlassCardEditLabelPodotchotPrepoda As System.Windows.Forms.Label
    Friend WithEvents FormKlassCardEditLabelNewPrepod As System.Windows.Forms.Label
    Friend WithEvents DGV_NewPrepod As System.Windows.Forms.DataGridView
    Friend WithEvents LabelSelectedKlass As System.Windows.Forms.Label
    Friend WithEvents PanCardData As System.Windows.Forms.Panel
    Friend WithEvents PanKlassSelect As System.Windows.Forms.Panel
    Friend WithEvents DGV_Klassy As System.Windows.Forms.DataGridView
    Friend WithEvents LblUchGodVal As System.Windows.Forms.Label
    Friend WithEvents LblUchGodHeader As System.Windows.Forms.Label
    Friend WithEvents LblPhotoHeader As System.Windows.Forms.Label
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PictureBoxNewPrepodPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents BttObuchKlvEdit As System.Windows.Forms.Button
    Friend WithEvents PanHelp As System.Windows.Forms.Panel
    Friend WithEvents PanBttHlp As System.Windows.Forms.Panel
    Friend WithEvents BttHelp As System.Windows.Forms.Button
    Friend WithEvents LblHlpMemoryTag As System.Windows.Forms.Label
    Friend WithEvents LblHelp01 As System.Windows.Forms.Label
    Friend WithEvents LblHlpHdr02 As System.Windows.Forms.Label
    Friend WithEvents LblHlpHdr01 As System.Windows.Forms.Label
    Friend WithEvents LblHelp02 As System.Windows.Forms.Label
    Friend WithEvents PicBoxHlp2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBoxHlp1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanObuchKlvBack As System.Windows.Forms.Panel
    Friend WithEvents PanObuchKlv As System.Windows.Forms.Panel
    Friend WithEvents BttObuchKlvEsc As System.Windows.Forms.Button
    Friend WithEvents BttObuchKlvOk As System.Windows.Forms.Button
    Friend WithEvents NumUpDownObuchKlv As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblKlassName As System.Windows.Forms.Label
End Class
