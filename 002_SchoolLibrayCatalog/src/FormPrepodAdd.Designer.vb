<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrepodAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrepodAdd))
        Me.ButtonAddAccept = New System.Windows.Forms.Button()
        Me.BttAddCancel = New System.Windows.Forms.Button()
        Me.TxBoxFIO = New System.Windows.Forms.TextBox()
        Me.TxBoxKABINET = New System.Windows.Forms.TextBox()
        Me.TxBoxPHOTO = New System.Windows.Forms.TextBox()
        Me.LabelFIO = New System.Windows.Forms.Label()
        Me.LabelKABINET = New System.Windows.Forms.Label()
        Me.LabelPhotoSelect = New System.Windows.Forms.Label()
        Me.BttPhotoSelect = New System.Windows.Forms.Button()
        Me.LabelPrepodKolvo = New System.Windows.Forms.Label()
        Me.OFDPhotoSelect = New System.Windows.Forms.OpenFileDialog()
        Me.PanelNewNamePhoto = New System.Windows.Forms.Panel()
        Me.BttNewNamePhotoOk = New System.Windows.Forms.Button()
        Me.ButtonNewNamePhotoCancel = New System.Windows.Forms.Button()
        Me.LabelNewNamePhotoFile = New System.Windows.Forms.Label()
        Me.TxBoxNewNamePhoto = New System.Windows.Forms.TextBox()
        Me.PanelNewNamePhotoShadow = New System.Windows.Forms.Panel()
        Me.GrBoxPrepodAdd = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PicBoxPrepodPhoto = New System.Windows.Forms.PictureBox()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanelNewNamePhoto.SuspendLayout()
        Me.GrBoxPrepodAdd.SuspendLayout()
        CType(Me.PicBoxPrepodPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttClose.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonAddAccept
        '
        Me.ButtonAddAccept.Enabled = False
        Me.ButtonAddAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ButtonAddAccept.Location = New System.Drawing.Point(340, 306)
        Me.ButtonAddAccept.Name = "ButtonAddAccept"
        Me.ButtonAddAccept.Size = New System.Drawing.Size(130, 30)
        Me.ButtonAddAccept.TabIndex = 5
        Me.ButtonAddAccept.Text = "ДОБАВИТЬ"
        Me.ButtonAddAccept.UseVisualStyleBackColor = True
        '
        'BttAddCancel
        '
        Me.BttAddCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttAddCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttAddCancel.Location = New System.Drawing.Point(480, 306)
        Me.BttAddCancel.Name = "BttAddCancel"
        Me.BttAddCancel.Size = New System.Drawing.Size(130, 30)
        Me.BttAddCancel.TabIndex = 4
        Me.BttAddCancel.Text = "ОТМЕНА"
        Me.BttAddCancel.UseVisualStyleBackColor = True
        '
        'TxBoxFIO
        '
        Me.TxBoxFIO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxFIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxFIO.Location = New System.Drawing.Point(181, 176)
        Me.TxBoxFIO.MaxLength = 100
        Me.TxBoxFIO.Name = "TxBoxFIO"
        Me.TxBoxFIO.Size = New System.Drawing.Size(429, 24)
        Me.TxBoxFIO.TabIndex = 0
        '
        'TxBoxKABINET
        '
        Me.TxBoxKABINET.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxKABINET.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxKABINET.Location = New System.Drawing.Point(516, 236)
        Me.TxBoxKABINET.MaxLength = 5
        Me.TxBoxKABINET.Name = "TxBoxKABINET"
        Me.TxBoxKABINET.Size = New System.Drawing.Size(94, 24)
        Me.TxBoxKABINET.TabIndex = 2
        Me.TxBoxKABINET.Text = "- - -"
        '
        'TxBoxPHOTO
        '
        Me.TxBoxPHOTO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxPHOTO.Enabled = False
        Me.TxBoxPHOTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxPHOTO.Location = New System.Drawing.Point(181, 236)
        Me.TxBoxPHOTO.MaxLength = 255
        Me.TxBoxPHOTO.Name = "TxBoxPHOTO"
        Me.TxBoxPHOTO.ReadOnly = True
        Me.TxBoxPHOTO.Size = New System.Drawing.Size(320, 24)
        Me.TxBoxPHOTO.TabIndex = 1
        '
        'LabelFIO
        '
        Me.LabelFIO.AutoSize = True
        Me.LabelFIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelFIO.Location = New System.Drawing.Point(178, 151)
        Me.LabelFIO.Name = "LabelFIO"
        Me.LabelFIO.Size = New System.Drawing.Size(178, 18)
        Me.LabelFIO.TabIndex = 5
        Me.LabelFIO.Text = "Фамилия Имя Отчество"
        '
        'LabelKABINET
        '
        Me.LabelKABINET.AutoSize = True
        Me.LabelKABINET.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelKABINET.Location = New System.Drawing.Point(513, 211)
        Me.LabelKABINET.Name = "LabelKABINET"
        Me.LabelKABINET.Size = New System.Drawing.Size(66, 18)
        Me.LabelKABINET.TabIndex = 6
        Me.LabelKABINET.Text = "Кабинет"
        '
        'LabelPhotoSelect
        '
        Me.LabelPhotoSelect.AutoSize = True
        Me.LabelPhotoSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPhotoSelect.Location = New System.Drawing.Point(178, 211)
        Me.LabelPhotoSelect.Name = "LabelPhotoSelect"
        Me.LabelPhotoSelect.Size = New System.Drawing.Size(129, 18)
        Me.LabelPhotoSelect.TabIndex = 7
        Me.LabelPhotoSelect.Text = "Выбранное фото"
        '
        'BttPhotoSelect
        '
        Me.BttPhotoSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPhotoSelect.Location = New System.Drawing.Point(9, 306)
        Me.BttPhotoSelect.Name = "BttPhotoSelect"
        Me.BttPhotoSelect.Size = New System.Drawing.Size(154, 30)
        Me.BttPhotoSelect.TabIndex = 3
        Me.BttPhotoSelect.Text = "ВЫБРАТЬ ФОТО"
        Me.BttPhotoSelect.UseVisualStyleBackColor = True
        '
        'LabelPrepodKolvo
        '
        Me.LabelPrepodKolvo.AutoSize = True
        Me.LabelPrepodKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelPrepodKolvo.Location = New System.Drawing.Point(327, 42)
        Me.LabelPrepodKolvo.Name = "LabelPrepodKolvo"
        Me.LabelPrepodKolvo.Size = New System.Drawing.Size(52, 24)
        Me.LabelPrepodKolvo.TabIndex = 11
        Me.LabelPrepodKolvo.Text = "XXX"
        Me.LabelPrepodKolvo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OFDPhotoSelect
        '
        Me.OFDPhotoSelect.Filter = "Файлы изображений (*.jpg, *.png)|*.jpg; *.png"
        Me.OFDPhotoSelect.Title = "ВЫБРАТЬ ПОРТРЕТ ПРЕПОДАВАТЕЛЯ"
        '
        'PanelNewNamePhoto
        '
        Me.PanelNewNamePhoto.BackColor = System.Drawing.SystemColors.Control
        Me.PanelNewNamePhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelNewNamePhoto.Controls.Add(Me.BttNewNamePhotoOk)
        Me.PanelNewNamePhoto.Controls.Add(Me.ButtonNewNamePhotoCancel)
        Me.PanelNewNamePhoto.Controls.Add(Me.LabelNewNamePhotoFile)
        Me.PanelNewNamePhoto.Controls.Add(Me.TxBoxNewNamePhoto)
        Me.PanelNewNamePhoto.Enabled = False
        Me.PanelNewNamePhoto.Location = New System.Drawing.Point(143, 110)
        Me.PanelNewNamePhoto.Name = "PanelNewNamePhoto"
        Me.PanelNewNamePhoto.Size = New System.Drawing.Size(366, 185)
        Me.PanelNewNamePhoto.TabIndex = 12
        Me.PanelNewNamePhoto.Visible = False
        '
        'BttNewNamePhotoOk
        '
        Me.BttNewNamePhotoOk.Location = New System.Drawing.Point(250, 145)
        Me.BttNewNamePhotoOk.Name = "BttNewNamePhotoOk"
        Me.BttNewNamePhotoOk.Size = New System.Drawing.Size(104, 33)
        Me.BttNewNamePhotoOk.TabIndex = 2
        Me.BttNewNamePhotoOk.Text = "ПРИМЕНИТЬ"
        Me.BttNewNamePhotoOk.UseVisualStyleBackColor = True
        '
        'ButtonNewNamePhotoCancel
        '
        Me.ButtonNewNamePhotoCancel.Location = New System.Drawing.Point(140, 145)
        Me.ButtonNewNamePhotoCancel.Name = "ButtonNewNamePhotoCancel"
        Me.ButtonNewNamePhotoCancel.Size = New System.Drawing.Size(104, 33)
        Me.ButtonNewNamePhotoCancel.TabIndex = 2
        Me.ButtonNewNamePhotoCancel.Text = "ОТМЕНИТЬ"
        Me.ButtonNewNamePhotoCancel.UseVisualStyleBackColor = True
        '
        'LabelNewNamePhotoFile
        '
        Me.LabelNewNamePhotoFile.AutoSize = True
        Me.LabelNewNamePhotoFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelNewNamePhotoFile.Location = New System.Drawing.Point(24, 29)
        Me.LabelNewNamePhotoFile.Name = "LabelNewNamePhotoFile"
        Me.LabelNewNamePhotoFile.Size = New System.Drawing.Size(260, 36)
        Me.LabelNewNamePhotoFile.TabIndex = 1
        Me.LabelNewNamePhotoFile.Text = "Укажите произвольное дополнение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "к имени выбранного файла"
        '
        'TxBoxNewNamePhoto
        '
        Me.TxBoxNewNamePhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxNewNamePhoto.Location = New System.Drawing.Point(55, 91)
        Me.TxBoxNewNamePhoto.Name = "TxBoxNewNamePhoto"
        Me.TxBoxNewNamePhoto.Size = New System.Drawing.Size(261, 24)
        Me.TxBoxNewNamePhoto.TabIndex = 0
        '
        'PanelNewNamePhotoShadow
        '
        Me.PanelNewNamePhotoShadow.BackColor = System.Drawing.Color.DimGray
        Me.PanelNewNamePhotoShadow.Enabled = False
        Me.PanelNewNamePhotoShadow.Location = New System.Drawing.Point(146, 113)
        Me.PanelNewNamePhotoShadow.Name = "PanelNewNamePhotoShadow"
        Me.PanelNewNamePhotoShadow.Size = New System.Drawing.Size(366, 186)
        Me.PanelNewNamePhotoShadow.TabIndex = 13
        Me.PanelNewNamePhotoShadow.Visible = False
        '
        'GrBoxPrepodAdd
        '
        Me.GrBoxPrepodAdd.BackColor = System.Drawing.Color.White
        Me.GrBoxPrepodAdd.Controls.Add(Me.Label2)
        Me.GrBoxPrepodAdd.Controls.Add(Me.Label1)
        Me.GrBoxPrepodAdd.Controls.Add(Me.PicBoxPrepodPhoto)
        Me.GrBoxPrepodAdd.Controls.Add(Me.LabelFIO)
        Me.GrBoxPrepodAdd.Controls.Add(Me.ButtonAddAccept)
        Me.GrBoxPrepodAdd.Controls.Add(Me.LabelPrepodKolvo)
        Me.GrBoxPrepodAdd.Controls.Add(Me.BttAddCancel)
        Me.GrBoxPrepodAdd.Controls.Add(Me.TxBoxFIO)
        Me.GrBoxPrepodAdd.Controls.Add(Me.BttPhotoSelect)
        Me.GrBoxPrepodAdd.Controls.Add(Me.TxBoxKABINET)
        Me.GrBoxPrepodAdd.Controls.Add(Me.LabelPhotoSelect)
        Me.GrBoxPrepodAdd.Controls.Add(Me.TxBoxPHOTO)
        Me.GrBoxPrepodAdd.Controls.Add(Me.LabelKABINET)
        Me.GrBoxPrepodAdd.Location = New System.Drawing.Point(24, 25)
        Me.GrBoxPrepodAdd.Name = "GrBoxPrepodAdd"
        Me.GrBoxPrepodAdd.Size = New System.Drawing.Size(622, 350)
        Me.GrBoxPrepodAdd.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(374, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(244, 24)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "преподавателей в списке"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(177, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 25)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Добавляем:"
        '
        'PicBoxPrepodPhoto
        '
        Me.PicBoxPrepodPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxPrepodPhoto.Location = New System.Drawing.Point(10, 50)
        Me.PicBoxPrepodPhoto.Name = "PicBoxPrepodPhoto"
        Me.PicBoxPrepodPhoto.Size = New System.Drawing.Size(152, 210)
        Me.PicBoxPrepodPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxPrepodPhoto.TabIndex = 14
        Me.PicBoxPrepodPhoto.TabStop = False
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(603, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 15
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
        Me.LblNameForm.Location = New System.Drawing.Point(4, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(621, 21)
        Me.LblNameForm.TabIndex = 16
        Me.LblNameForm.Text = "Добавить одного преподавателя"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormPrepodAdd
        '
        Me.AcceptButton = Me.ButtonAddAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttAddCancel
        Me.ClientSize = New System.Drawing.Size(668, 398)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanelNewNamePhoto)
        Me.Controls.Add(Me.PanelNewNamePhotoShadow)
        Me.Controls.Add(Me.GrBoxPrepodAdd)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(670, 400)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(670, 400)
        Me.Name = "FormPrepodAdd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanelNewNamePhoto.ResumeLayout(False)
        Me.PanelNewNamePhoto.PerformLayout()
        Me.GrBoxPrepodAdd.ResumeLayout(False)
        Me.GrBoxPrepodAdd.PerformLayout()
        CType(Me.PicBoxPrepodPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttClose.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonAddAccept As System.Windows.Forms.Button
    Friend WithEvents BttAddCancel As System.Windows.Forms.Button
    Friend WithEvents TxBoxFIO As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxKABINET As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxPHOTO As System.Windows.Forms.TextBox
    Friend WithEvents LabelFIO As System.Windows.Forms.Label
    Friend WithEvents LabelKABINET As System.Windows.Forms.Label
    Friend WithEvents LabelPhotoSelect As System.Windows.Forms.Label
    Friend WithEvents BttPhotoSelect As System.Windows.Forms.Button
    Friend WithEvents LabelPrepodKolvo As System.Windows.Forms.Label
    Friend WithEvents OFDPhotoSelect As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PanelNewNamePhoto As System.Windows.Forms.Panel
    Friend WithEvents BttNewNamePhotoOk As System.Windows.Forms.Button
    Friend WithEvents ButtonNewNamePhotoCancel As System.Windows.Forms.Button
    Friend WithEvents LabelNewNamePhotoFile As System.Windows.Forms.Label
    Friend WithEvents TxBoxNewNamePhoto As System.Windows.Forms.TextBox
    Friend WithEvents PanelNewNamePhotoShadow As System.Windows.Forms.Panel
    Friend WithEvents GrBoxPrepodAdd As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PicBoxPrepodPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
