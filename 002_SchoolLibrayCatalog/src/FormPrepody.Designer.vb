<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrepody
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrepody))
        Me.PanelNewNamePhoto = New System.Windows.Forms.Panel()
        Me.BttNewNamePhotoFileOk = New System.Windows.Forms.Button()
        Me.BttNewNamePhotoFileCancel = New System.Windows.Forms.Button()
        Me.LabelNewNamePhotoFile = New System.Windows.Forms.Label()
        Me.TxBoxNewNamePhoto = New System.Windows.Forms.TextBox()
        Me.PanelNewNamePhotoShadow = New System.Windows.Forms.Panel()
        Me.GrBoxPrepodAdd = New System.Windows.Forms.GroupBox()
        Me.BttClosePanEdit = New System.Windows.Forms.Button()
        Me.BttPhotoSelect = New System.Windows.Forms.Button()
        Me.LblPhotoPatch = New System.Windows.Forms.Label()
        Me.LblKabinet = New System.Windows.Forms.Label()
        Me.LblFIO = New System.Windows.Forms.Label()
        Me.TxBoxKabinet = New System.Windows.Forms.TextBox()
        Me.TxBoxFIO = New System.Windows.Forms.TextBox()
        Me.TxBoxPHOTO = New System.Windows.Forms.TextBox()
        Me.BttAcceptChangeListPrepod = New System.Windows.Forms.Button()
        Me.BttCloseEditor = New System.Windows.Forms.Button()
        Me.BttDelPrepod = New System.Windows.Forms.Button()
        Me.BttAddNewPrepod = New System.Windows.Forms.Button()
        Me.PicBoxPrepodPhoto = New System.Windows.Forms.PictureBox()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.OFDSelectPortret = New System.Windows.Forms.OpenFileDialog()
        Me.BttEditPrepod = New System.Windows.Forms.Button()
        Me.GrBoxPrepodAddShadow = New System.Windows.Forms.GroupBox()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.LblPhotoNo = New System.Windows.Forms.Label()
        Me.BttListLoad = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.OFDListLoad = New System.Windows.Forms.OpenFileDialog()
        Me.DGVListLoad = New System.Windows.Forms.DataGridView()
        Me.PanHelp = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LblHlp02 = New System.Windows.Forms.Label()
        Me.LblHlp13 = New System.Windows.Forms.Label()
        Me.LblHlp01 = New System.Windows.Forms.Label()
        Me.LblHlpMemoryTag = New System.Windows.Forms.Label()
        Me.LblHlp14 = New System.Windows.Forms.Label()
        Me.PanBttHlp = New System.Windows.Forms.Panel()
        Me.BttHelp = New System.Windows.Forms.Button()
        Me.ContextMenuStripPrepods = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CntxtMenuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMenuCopyRowsAndHdr = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CntxtMenuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelNewNamePhoto.SuspendLayout()
        Me.GrBoxPrepodAdd.SuspendLayout()
        CType(Me.PicBoxPrepodPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBackGround.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        CType(Me.DGVListLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanHelp.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttHlp.SuspendLayout()
        Me.ContextMenuStripPrepods.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelNewNamePhoto
        '
        Me.PanelNewNamePhoto.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PanelNewNamePhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNewNamePhoto.Controls.Add(Me.BttNewNamePhotoFileOk)
        Me.PanelNewNamePhoto.Controls.Add(Me.BttNewNamePhotoFileCancel)
        Me.PanelNewNamePhoto.Controls.Add(Me.LabelNewNamePhotoFile)
        Me.PanelNewNamePhoto.Controls.Add(Me.TxBoxNewNamePhoto)
        Me.PanelNewNamePhoto.Enabled = False
        Me.PanelNewNamePhoto.Location = New System.Drawing.Point(290, 177)
        Me.PanelNewNamePhoto.Name = "PanelNewNamePhoto"
        Me.PanelNewNamePhoto.Size = New System.Drawing.Size(314, 171)
        Me.PanelNewNamePhoto.TabIndex = 12
        Me.PanelNewNamePhoto.Visible = False
        '
        'BttNewNamePhotoFileOk
        '
        Me.BttNewNamePhotoFileOk.Location = New System.Drawing.Point(208, 126)
        Me.BttNewNamePhotoFileOk.Name = "BttNewNamePhotoFileOk"
        Me.BttNewNamePhotoFileOk.Size = New System.Drawing.Size(89, 29)
        Me.BttNewNamePhotoFileOk.TabIndex = 8
        Me.BttNewNamePhotoFileOk.Text = "ПРИМЕНИТЬ"
        Me.BttNewNamePhotoFileOk.UseVisualStyleBackColor = True
        '
        'BttNewNamePhotoFileCancel
        '
        Me.BttNewNamePhotoFileCancel.Location = New System.Drawing.Point(113, 126)
        Me.BttNewNamePhotoFileCancel.Name = "BttNewNamePhotoFileCancel"
        Me.BttNewNamePhotoFileCancel.Size = New System.Drawing.Size(89, 29)
        Me.BttNewNamePhotoFileCancel.TabIndex = 7
        Me.BttNewNamePhotoFileCancel.Text = "ОТМЕНИТЬ"
        Me.BttNewNamePhotoFileCancel.UseVisualStyleBackColor = True
        '
        'LabelNewNamePhotoFile
        '
        Me.LabelNewNamePhotoFile.AutoSize = True
        Me.LabelNewNamePhotoFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelNewNamePhotoFile.Location = New System.Drawing.Point(21, 24)
        Me.LabelNewNamePhotoFile.Name = "LabelNewNamePhotoFile"
        Me.LabelNewNamePhotoFile.Size = New System.Drawing.Size(260, 36)
        Me.LabelNewNamePhotoFile.TabIndex = 1
        Me.LabelNewNamePhotoFile.Text = "Укажите произвольное дополнение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "к имени выбранного файла"
        '
        'TxBoxNewNamePhoto
        '
        Me.TxBoxNewNamePhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxNewNamePhoto.Location = New System.Drawing.Point(47, 78)
        Me.TxBoxNewNamePhoto.MaxLength = 10
        Me.TxBoxNewNamePhoto.Name = "TxBoxNewNamePhoto"
        Me.TxBoxNewNamePhoto.Size = New System.Drawing.Size(224, 24)
        Me.TxBoxNewNamePhoto.TabIndex = 6
        '
        'PanelNewNamePhotoShadow
        '
        Me.PanelNewNamePhotoShadow.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PanelNewNamePhotoShadow.Enabled = False
        Me.PanelNewNamePhotoShadow.Location = New System.Drawing.Point(293, 181)
        Me.PanelNewNamePhotoShadow.Name = "PanelNewNamePhotoShadow"
        Me.PanelNewNamePhotoShadow.Size = New System.Drawing.Size(314, 171)
        Me.PanelNewNamePhotoShadow.TabIndex = 13
        Me.PanelNewNamePhotoShadow.Visible = False
        '
        'GrBoxPrepodAdd
        '
        Me.GrBoxPrepodAdd.Controls.Add(Me.BttClosePanEdit)
        Me.GrBoxPrepodAdd.Controls.Add(Me.BttPhotoSelect)
        Me.GrBoxPrepodAdd.Controls.Add(Me.LblPhotoPatch)
        Me.GrBoxPrepodAdd.Controls.Add(Me.LblKabinet)
        Me.GrBoxPrepodAdd.Controls.Add(Me.LblFIO)
        Me.GrBoxPrepodAdd.Controls.Add(Me.TxBoxKabinet)
        Me.GrBoxPrepodAdd.Controls.Add(Me.TxBoxFIO)
        Me.GrBoxPrepodAdd.Controls.Add(Me.TxBoxPHOTO)
        Me.GrBoxPrepodAdd.Controls.Add(Me.BttAcceptChangeListPrepod)
        Me.GrBoxPrepodAdd.Enabled = False
        Me.GrBoxPrepodAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GrBoxPrepodAdd.ForeColor = System.Drawing.Color.Maroon
        Me.GrBoxPrepodAdd.Location = New System.Drawing.Point(3, 485)
        Me.GrBoxPrepodAdd.Name = "GrBoxPrepodAdd"
        Me.GrBoxPrepodAdd.Size = New System.Drawing.Size(893, 155)
        Me.GrBoxPrepodAdd.TabIndex = 10
        Me.GrBoxPrepodAdd.TabStop = False
        Me.GrBoxPrepodAdd.Text = "ДОБАВЛЕНИЕ НОВОГО ПРЕПОДАВАТЕЛЯ"
        '
        'BttClosePanEdit
        '
        Me.BttClosePanEdit.Location = New System.Drawing.Point(5, 124)
        Me.BttClosePanEdit.Name = "BttClosePanEdit"
        Me.BttClosePanEdit.Size = New System.Drawing.Size(350, 25)
        Me.BttClosePanEdit.TabIndex = 9
        Me.BttClosePanEdit.Text = "ЗАКРЫТЬ РЕДАКТОР"
        Me.BttClosePanEdit.UseVisualStyleBackColor = True
        '
        'BttPhotoSelect
        '
        Me.BttPhotoSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttPhotoSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttPhotoSelect.Location = New System.Drawing.Point(729, 67)
        Me.BttPhotoSelect.Name = "BttPhotoSelect"
        Me.BttPhotoSelect.Size = New System.Drawing.Size(160, 26)
        Me.BttPhotoSelect.TabIndex = 8
        Me.BttPhotoSelect.Text = "Изменить ФОТО"
        Me.BttPhotoSelect.UseVisualStyleBackColor = True
        '
        'LblPhotoPatch
        '
        Me.LblPhotoPatch.AutoSize = True
        Me.LblPhotoPatch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPhotoPatch.Location = New System.Drawing.Point(261, 73)
        Me.LblPhotoPatch.Name = "LblPhotoPatch"
        Me.LblPhotoPatch.Size = New System.Drawing.Size(48, 16)
        Me.LblPhotoPatch.TabIndex = 4
        Me.LblPhotoPatch.Text = "ФОТО"
        '
        'LblKabinet
        '
        Me.LblKabinet.AutoSize = True
        Me.LblKabinet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblKabinet.Location = New System.Drawing.Point(6, 73)
        Me.LblKabinet.Name = "LblKabinet"
        Me.LblKabinet.Size = New System.Drawing.Size(181, 16)
        Me.LblKabinet.TabIndex = 4
        Me.LblKabinet.Text = "Номер рабочего кабинета"
        '
        'LblFIO
        '
        Me.LblFIO.AutoSize = True
        Me.LblFIO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFIO.Location = New System.Drawing.Point(6, 36)
        Me.LblFIO.Name = "LblFIO"
        Me.LblFIO.Size = New System.Drawing.Size(266, 16)
        Me.LblFIO.TabIndex = 4
        Me.LblFIO.Text = "Фамилия, Имя, Отчество (ПОЛНОСТЬЮ)"
        '
        'TxBoxKabinet
        '
        Me.TxBoxKabinet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxKabinet.Location = New System.Drawing.Point(193, 67)
        Me.TxBoxKabinet.MaxLength = 5
        Me.TxBoxKabinet.Name = "TxBoxKabinet"
        Me.TxBoxKabinet.Size = New System.Drawing.Size(53, 26)
        Me.TxBoxKabinet.TabIndex = 6
        Me.TxBoxKabinet.Text = "- - -"
        '
        'TxBoxFIO
        '
        Me.TxBoxFIO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TxBoxFIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxFIO.Location = New System.Drawing.Point(320, 30)
        Me.TxBoxFIO.MaxLength = 100
        Me.TxBoxFIO.Name = "TxBoxFIO"
        Me.TxBoxFIO.Size = New System.Drawing.Size(569, 26)
        Me.TxBoxFIO.TabIndex = 5
        '
        'TxBoxPHOTO
        '
        Me.TxBoxPHOTO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TxBoxPHOTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxPHOTO.Location = New System.Drawing.Point(320, 67)
        Me.TxBoxPHOTO.MaxLength = 250
        Me.TxBoxPHOTO.Name = "TxBoxPHOTO"
        Me.TxBoxPHOTO.ReadOnly = True
        Me.TxBoxPHOTO.Size = New System.Drawing.Size(400, 26)
        Me.TxBoxPHOTO.TabIndex = 7
        '
        'BttAcceptChangeListPrepod
        '
        Me.BttAcceptChangeListPrepod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAcceptChangeListPrepod.Enabled = False
        Me.BttAcceptChangeListPrepod.Location = New System.Drawing.Point(539, 124)
        Me.BttAcceptChangeListPrepod.Name = "BttAcceptChangeListPrepod"
        Me.BttAcceptChangeListPrepod.Size = New System.Drawing.Size(350, 25)
        Me.BttAcceptChangeListPrepod.TabIndex = 10
        Me.BttAcceptChangeListPrepod.Text = "СОХРАНИТЬ ДАННЫЕ"
        Me.BttAcceptChangeListPrepod.UseVisualStyleBackColor = True
        '
        'BttCloseEditor
        '
        Me.BttCloseEditor.Location = New System.Drawing.Point(669, 436)
        Me.BttCloseEditor.Name = "BttCloseEditor"
        Me.BttCloseEditor.Size = New System.Drawing.Size(223, 30)
        Me.BttCloseEditor.TabIndex = 5
        Me.BttCloseEditor.Text = "ВЫЙТИ из РЕДАКТОРА"
        Me.BttCloseEditor.UseVisualStyleBackColor = True
        '
        'BttDelPrepod
        '
        Me.BttDelPrepod.Enabled = False
        Me.BttDelPrepod.Location = New System.Drawing.Point(669, 400)
        Me.BttDelPrepod.Name = "BttDelPrepod"
        Me.BttDelPrepod.Size = New System.Drawing.Size(223, 30)
        Me.BttDelPrepod.TabIndex = 3
        Me.BttDelPrepod.Text = "УДАЛИТЬ"
        Me.BttDelPrepod.UseVisualStyleBackColor = True
        Me.BttDelPrepod.Visible = False
        '
        'BttAddNewPrepod
        '
        Me.BttAddNewPrepod.Location = New System.Drawing.Point(669, 364)
        Me.BttAddNewPrepod.Name = "BttAddNewPrepod"
        Me.BttAddNewPrepod.Size = New System.Drawing.Size(106, 30)
        Me.BttAddNewPrepod.TabIndex = 2
        Me.BttAddNewPrepod.Text = "ДОБАВИТЬ"
        Me.BttAddNewPrepod.UseVisualStyleBackColor = True
        '
        'PicBoxPrepodPhoto
        '
        Me.PicBoxPrepodPhoto.BackColor = System.Drawing.Color.White
        Me.PicBoxPrepodPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxPrepodPhoto.ErrorImage = Nothing
        Me.PicBoxPrepodPhoto.InitialImage = Nothing
        Me.PicBoxPrepodPhoto.Location = New System.Drawing.Point(670, 50)
        Me.PicBoxPrepodPhoto.Name = "PicBoxPrepodPhoto"
        Me.PicBoxPrepodPhoto.Size = New System.Drawing.Size(220, 305)
        Me.PicBoxPrepodPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxPrepodPhoto.TabIndex = 8
        Me.PicBoxPrepodPhoto.TabStop = False
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToResizeRows = False
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle10
        Me.DGV.Location = New System.Drawing.Point(7, 50)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DGV.RowTemplate.Height = 26
        Me.DGV.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.ShowCellErrors = False
        Me.DGV.ShowRowErrors = False
        Me.DGV.Size = New System.Drawing.Size(650, 415)
        Me.DGV.TabIndex = 0
        Me.DGV.TabStop = False
        '
        'OFDSelectPortret
        '
        Me.OFDSelectPortret.Filter = "Файлы изображений|*.jpg;*.png"
        Me.OFDSelectPortret.Title = "ФОТО ПРЕПОДАВАТЕЛЯ"
        '
        'BttEditPrepod
        '
        Me.BttEditPrepod.Enabled = False
        Me.BttEditPrepod.Location = New System.Drawing.Point(786, 364)
        Me.BttEditPrepod.Name = "BttEditPrepod"
        Me.BttEditPrepod.Size = New System.Drawing.Size(106, 30)
        Me.BttEditPrepod.TabIndex = 3
        Me.BttEditPrepod.Text = "ИСПРАВИТЬ"
        Me.BttEditPrepod.UseVisualStyleBackColor = True
        '
        'GrBoxPrepodAddShadow
        '
        Me.GrBoxPrepodAddShadow.BackColor = System.Drawing.Color.DimGray
        Me.GrBoxPrepodAddShadow.Location = New System.Drawing.Point(5, 481)
        Me.GrBoxPrepodAddShadow.Name = "GrBoxPrepodAddShadow"
        Me.GrBoxPrepodAddShadow.Size = New System.Drawing.Size(891, 155)
        Me.GrBoxPrepodAddShadow.TabIndex = 27
        Me.GrBoxPrepodAddShadow.TabStop = False
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.LblPhotoNo)
        Me.PanBackGround.Controls.Add(Me.PanelNewNamePhoto)
        Me.PanBackGround.Controls.Add(Me.PanelNewNamePhotoShadow)
        Me.PanBackGround.Controls.Add(Me.GrBoxPrepodAdd)
        Me.PanBackGround.Controls.Add(Me.GrBoxPrepodAddShadow)
        Me.PanBackGround.Controls.Add(Me.DGV)
        Me.PanBackGround.Controls.Add(Me.PicBoxPrepodPhoto)
        Me.PanBackGround.Controls.Add(Me.BttAddNewPrepod)
        Me.PanBackGround.Controls.Add(Me.BttEditPrepod)
        Me.PanBackGround.Controls.Add(Me.BttCloseEditor)
        Me.PanBackGround.Controls.Add(Me.BttListLoad)
        Me.PanBackGround.Controls.Add(Me.BttDelPrepod)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.MaximumSize = New System.Drawing.Size(900, 480)
        Me.PanBackGround.MinimumSize = New System.Drawing.Size(900, 480)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(900, 480)
        Me.PanBackGround.TabIndex = 28
        '
        'LblPhotoNo
        '
        Me.LblPhotoNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 17.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPhotoNo.Location = New System.Drawing.Point(687, 125)
        Me.LblPhotoNo.Name = "LblPhotoNo"
        Me.LblPhotoNo.Size = New System.Drawing.Size(190, 140)
        Me.LblPhotoNo.TabIndex = 28
        Me.LblPhotoNo.Text = "Нет ни одного преподавателя в базе данных"
        Me.LblPhotoNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblPhotoNo.Visible = False
        '
        'BttListLoad
        '
        Me.BttListLoad.Enabled = False
        Me.BttListLoad.Location = New System.Drawing.Point(669, 400)
        Me.BttListLoad.Name = "BttListLoad"
        Me.BttListLoad.Size = New System.Drawing.Size(223, 30)
        Me.BttListLoad.TabIndex = 4
        Me.BttListLoad.Text = "ИМПОРТ  из  ФАЙЛА"
        Me.BttListLoad.UseVisualStyleBackColor = True
        Me.BttListLoad.Visible = False
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(883, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 29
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
        Me.LblNameForm.Size = New System.Drawing.Size(912, 21)
        Me.LblNameForm.TabIndex = 30
        Me.LblNameForm.Text = "Редактор списка преподавателей"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OFDListLoad
        '
        Me.OFDListLoad.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
        Me.OFDListLoad.Title = "ОТКРЫТЬ ФАЙЛ В ФОРМАТЕ EXCEL"
        '
        'DGVListLoad
        '
        Me.DGVListLoad.AllowUserToAddRows = False
        Me.DGVListLoad.AllowUserToDeleteRows = False
        Me.DGVListLoad.AllowUserToResizeRows = False
        Me.DGVListLoad.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.DGVListLoad.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DGVListLoad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVListLoad.Enabled = False
        Me.DGVListLoad.Location = New System.Drawing.Point(113, 130)
        Me.DGVListLoad.MultiSelect = False
        Me.DGVListLoad.Name = "DGVListLoad"
        Me.DGVListLoad.ReadOnly = True
        Me.DGVListLoad.RowHeadersVisible = False
        Me.DGVListLoad.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGVListLoad.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVListLoad.ShowCellErrors = False
        Me.DGVListLoad.ShowRowErrors = False
        Me.DGVListLoad.Size = New System.Drawing.Size(351, 335)
        Me.DGVListLoad.TabIndex = 200
        Me.DGVListLoad.TabStop = False
        Me.DGVListLoad.Visible = False
        '
        'PanHelp
        '
        Me.PanHelp.BackColor = System.Drawing.Color.White
        Me.PanHelp.Controls.Add(Me.PictureBox2)
        Me.PanHelp.Controls.Add(Me.LblHlp02)
        Me.PanHelp.Controls.Add(Me.LblHlp13)
        Me.PanHelp.Controls.Add(Me.LblHlp01)
        Me.PanHelp.Controls.Add(Me.LblHlpMemoryTag)
        Me.PanHelp.Controls.Add(Me.LblHlp14)
        Me.PanHelp.Enabled = False
        Me.PanHelp.Location = New System.Drawing.Point(25, 25)
        Me.PanHelp.MaximumSize = New System.Drawing.Size(900, 480)
        Me.PanHelp.MinimumSize = New System.Drawing.Size(900, 480)
        Me.PanHelp.Name = "PanHelp"
        Me.PanHelp.Size = New System.Drawing.Size(900, 480)
        Me.PanHelp.TabIndex = 200
        Me.PanHelp.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resource1.prepod_list
        Me.PictureBox2.Location = New System.Drawing.Point(465, 170)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(425, 120)
        Me.PictureBox2.TabIndex = 228
        Me.PictureBox2.TabStop = False
        '
        'LblHlp02
        '
        Me.LblHlp02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp02.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp02.Location = New System.Drawing.Point(7, 85)
        Me.LblHlp02.Name = "LblHlp02"
        Me.LblHlp02.Size = New System.Drawing.Size(425, 365)
        Me.LblHlp02.TabIndex = 227
        Me.LblHlp02.Text = resources.GetString("LblHlp02.Text")
        '
        'LblHlp13
        '
        Me.LblHlp13.AutoSize = True
        Me.LblHlp13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp13.Location = New System.Drawing.Point(460, 50)
        Me.LblHlp13.Name = "LblHlp13"
        Me.LblHlp13.Size = New System.Drawing.Size(358, 25)
        Me.LblHlp13.TabIndex = 226
        Me.LblHlp13.Text = "Импортирование списка из файла"
        '
        'LblHlp01
        '
        Me.LblHlp01.AutoSize = True
        Me.LblHlp01.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp01.Location = New System.Drawing.Point(5, 50)
        Me.LblHlp01.Name = "LblHlp01"
        Me.LblHlp01.Size = New System.Drawing.Size(441, 25)
        Me.LblHlp01.TabIndex = 225
        Me.LblHlp01.Text = "Редактирование списка учителей вручную"
        '
        'LblHlpMemoryTag
        '
        Me.LblHlpMemoryTag.AutoSize = True
        Me.LblHlpMemoryTag.Enabled = False
        Me.LblHlpMemoryTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpMemoryTag.ForeColor = System.Drawing.Color.Maroon
        Me.LblHlpMemoryTag.Location = New System.Drawing.Point(15, 450)
        Me.LblHlpMemoryTag.Name = "LblHlpMemoryTag"
        Me.LblHlpMemoryTag.Size = New System.Drawing.Size(830, 25)
        Me.LblHlpMemoryTag.TabIndex = 1
        Me.LblHlpMemoryTag.Text = "Панель справочной информации. Должна оставаться выше всех панелей формы"
        Me.LblHlpMemoryTag.Visible = False
        '
        'LblHlp14
        '
        Me.LblHlp14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp14.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp14.Location = New System.Drawing.Point(465, 85)
        Me.LblHlp14.Name = "LblHlp14"
        Me.LblHlp14.Size = New System.Drawing.Size(425, 365)
        Me.LblHlp14.TabIndex = 229
        Me.LblHlp14.Text = resources.GetString("LblHlp14.Text")
        '
        'PanBttHlp
        '
        Me.PanBttHlp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttHlp.BackColor = System.Drawing.Color.Snow
        Me.PanBttHlp.Controls.Add(Me.BttHelp)
        Me.PanBttHlp.Location = New System.Drawing.Point(850, 20)
        Me.PanBttHlp.Name = "PanBttHlp"
        Me.PanBttHlp.Size = New System.Drawing.Size(50, 50)
        Me.PanBttHlp.TabIndex = 201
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
        'ContextMenuStripPrepods
        '
        Me.ContextMenuStripPrepods.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CntxtMenuCopy, Me.CntxtMenuCopyRowsAndHdr, Me.ToolStripMenuItem2, Me.CntxtMenuExit})
        Me.ContextMenuStripPrepods.Name = "ContextMenuStrip"
        Me.ContextMenuStripPrepods.Size = New System.Drawing.Size(223, 92)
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
        'FormPrepody
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(948, 528)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttHlp)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanHelp)
        Me.Controls.Add(Me.PanBackGround)
        Me.Controls.Add(Me.DGVListLoad)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(950, 530)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(950, 530)
        Me.Name = "FormPrepody"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanelNewNamePhoto.ResumeLayout(False)
        Me.PanelNewNamePhoto.PerformLayout()
        Me.GrBoxPrepodAdd.ResumeLayout(False)
        Me.GrBoxPrepodAdd.PerformLayout()
        CType(Me.PicBoxPrepodPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBackGround.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        CType(Me.DGVListLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanHelp.ResumeLayout(False)
        Me.PanHelp.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttHlp.ResumeLayout(False)
        Me.ContextMenuStripPrepods.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelNewNamePhoto As System.Windows.Forms.Panel
    Friend WithEvents BttNewNamePhotoFileOk As System.Windows.Forms.Button
    Friend WithEvents BttNewNamePhotoFileCancel As System.Windows.Forms.Button
    Friend WithEvents LabelNewNamePhotoFile As System.Windows.Forms.Label
    Friend WithEvents TxBoxNewNamePhoto As System.Windows.Forms.TextBox
    Friend WithEvents PanelNewNamePhotoShadow As System.Windows.Forms.Panel
    Friend WithEvents GrBoxPrepodAdd As System.Windows.Forms.GroupBox
    Friend WithEvents BttCloseEditor As System.Windows.Forms.Button
    Friend WithEvents BttDelPrepod As System.Windows.Forms.Button
    Friend WithEvents BttAddNewPrepod As System.Windows.Forms.Button
    Friend WithEvents BttPhotoSelect As System.Windows.Forms.Button
    Friend WithEvents LblPhotoPatch As System.Windows.Forms.Label
    Friend WithEvents LblKabinet As System.Windows.Forms.Label
    Friend WithEvents LblFIO As System.Windows.Forms.Label
    Friend WithEvents TxBoxKabinet As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxFIO As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxPHOTO As System.Windows.Forms.TextBox
    Friend WithEvents BttAcceptChangeListPrepod As System.Windows.Forms.Button
    Friend WithEvents PicBoxPrepodPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents OFDSelectPortret As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BttClosePanEdit As System.Windows.Forms.Button
    Friend WithEvents BttEditPrepod As System.Windows.Forms.Button
    Friend WithEvents GrBoxPrepodAddShadow As System.Windows.Forms.GroupBox
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents LblPhotoNo As System.Windows.Forms.Label
    Friend WithEvents BttListLoad As System.Windows.Forms.Button
    Friend WithEvents OFDListLoad As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DGVListLoad As System.Windows.Forms.DataGridView
    Friend WithEvents PanHelp As System.Windows.Forms.Panel
    Friend WithEvents PanBttHlp As System.Windows.Forms.Panel
    Friend WithEvents BttHelp As System.Windows.Forms.Button
    Friend WithEvents LblHlpMemoryTag As System.Windows.Forms.Label
    Friend WithEvents LblHlp14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblHlp02 As System.Windows.Forms.Label
    Friend WithEvents LblHlp13 As System.Windows.Forms.Label
    Friend WithEvents LblHlp01 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStripPrepods As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CntxtMenuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMenuCopyRowsAndHdr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntxtMenuExit As System.Windows.Forms.ToolStripMenuItem
End Class
