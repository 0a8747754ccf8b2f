<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFPUHelp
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
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PicBoxMoreInfo = New System.Windows.Forms.PictureBox()
        Me.PicBoxBooksAddFromList = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PicBoxCancelSet = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.PanBttClose.SuspendLayout()
        CType(Me.PicBoxMoreInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxBooksAddFromList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxCancelSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBackGround.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(663, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 57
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
        Me.LblNameForm.Size = New System.Drawing.Size(684, 21)
        Me.LblNameForm.TabIndex = 58
        Me.LblNameForm.Text = "Быстрая справка по использованию ФПУ"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.Location = New System.Drawing.Point(100, 230)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(541, 44)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Предоставляет возможность ознакомиться с более подробной информацией" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "о выбранном в списке учебнике, непоср" & _
            "едственно с сайта издательства."
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.Location = New System.Drawing.Point(100, 310)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(541, 54)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Осуществляет вызов формы создания карточки учебника для оформления вновь приобрете" & _
            "нных партий учебников." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PicBoxMoreInfo
        '
        Me.PicBoxMoreInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicBoxMoreInfo.Image = My.Resources.Resource1.about32
        Me.PicBoxMoreInfo.Location = New System.Drawing.Point(35, 210)
        Me.PicBoxMoreInfo.Name = "PicBoxMoreInfo"
        Me.PicBoxMoreInfo.Size = New System.Drawing.Size(32, 32)
        Me.PicBoxMoreInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxMoreInfo.TabIndex = 14
        Me.PicBoxMoreInfo.TabStop = False
        '
        'PicBoxBooksAddFromList
        '
        Me.PicBoxBooksAddFromList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicBoxBooksAddFromList.Image = My.Resources.Resource1.addBLUE32
        Me.PicBoxBooksAddFromList.Location = New System.Drawing.Point(35, 290)
        Me.PicBoxBooksAddFromList.Name = "PicBoxBooksAddFromList"
        Me.PicBoxBooksAddFromList.Size = New System.Drawing.Size(32, 32)
        Me.PicBoxBooksAddFromList.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxBooksAddFromList.TabIndex = 15
        Me.PicBoxBooksAddFromList.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(100, 206)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(360, 23)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Дополнительные сведения об учебнике"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.Location = New System.Drawing.Point(100, 286)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(543, 23)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Добавление выбранного учебника в библиотечный фонд"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(232, 466)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(440, 20)
        Me.LinkLabel1.TabIndex = 29
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Более подробно читайте в справочном сопровождении Каталога"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PicBoxCancelSet
        '
        Me.PicBoxCancelSet.Image = My.Resources.Resource1.exit40
        Me.PicBoxCancelSet.Location = New System.Drawing.Point(35, 140)
        Me.PicBoxCancelSet.Name = "PicBoxCancelSet"
        Me.PicBoxCancelSet.Size = New System.Drawing.Size(32, 32)
        Me.PicBoxCancelSet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxCancelSet.TabIndex = 31
        Me.PicBoxCancelSet.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(100, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(541, 36)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Сброс всех установок на панели управления выборкой учебников к установкам, принят" & _
            "ым по умолчанию."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(100, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(314, 23)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Сбросить настройки поиска"
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.Label1)
        Me.PanBackGround.Controls.Add(Me.Label2)
        Me.PanBackGround.Controls.Add(Me.PicBoxCancelSet)
        Me.PanBackGround.Controls.Add(Me.LinkLabel1)
        Me.PanBackGround.Controls.Add(Me.Label7)
        Me.PanBackGround.Controls.Add(Me.Label6)
        Me.PanBackGround.Controls.Add(Me.PicBoxBooksAddFromList)
        Me.PanBackGround.Controls.Add(Me.PicBoxMoreInfo)
        Me.PanBackGround.Controls.Add(Me.Label11)
        Me.PanBackGround.Controls.Add(Me.Label10)
        Me.PanBackGround.Location = New System.Drawing.Point(24, 25)
        Me.PanBackGround.MaximumSize = New System.Drawing.Size(682, 500)
        Me.PanBackGround.MinimumSize = New System.Drawing.Size(682, 500)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(682, 500)
        Me.PanBackGround.TabIndex = 0
        '
        'FormFPUHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttClose
        Me.ClientSize = New System.Drawing.Size(728, 548)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGround)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(730, 550)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(730, 550)
        Me.Name = "FormFPUHelp"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBttClose.ResumeLayout(False)
        CType(Me.PicBoxMoreInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxBooksAddFromList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxCancelSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBackGround.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PicBoxMoreInfo As System.Windows.Forms.PictureBox
    Friend WithEvents PicBoxBooksAddFromList As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents PicBoxCancelSet As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
End Class
