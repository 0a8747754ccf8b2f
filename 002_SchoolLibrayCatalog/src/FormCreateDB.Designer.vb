<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCreateDB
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
        Me.PanStart = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LblInfo3 = New System.Windows.Forms.Label()
        Me.LblInfo4 = New System.Windows.Forms.Label()
        Me.LblInfo2 = New System.Windows.Forms.Label()
        Me.LblInfo1 = New System.Windows.Forms.Label()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttMeClose = New System.Windows.Forms.Button()
        Me.LblFormHeader = New System.Windows.Forms.Label()
        Me.OpenFileBD = New System.Windows.Forms.OpenFileDialog()
        Me.PanFinish = New System.Windows.Forms.Panel()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.LblInfo5 = New System.Windows.Forms.Label()
        Me.Lbl6 = New System.Windows.Forms.Label()
        Me.TimerConnectDB = New System.Windows.Forms.Timer(Me.components)
        Me.LblCountDown = New System.Windows.Forms.Label()
        Me.LblNoConnctInfo = New System.Windows.Forms.Label()
        Me.LblVersionInfo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanStart.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.PanFinish.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanStart
        '
        Me.PanStart.BackColor = System.Drawing.Color.White
        Me.PanStart.Controls.Add(Me.LblNoConnctInfo)
        Me.PanStart.Controls.Add(Me.LblCountDown)
        Me.PanStart.Controls.Add(Me.ProgressBar1)
        Me.PanStart.Controls.Add(Me.LblInfo3)
        Me.PanStart.Controls.Add(Me.LblInfo4)
        Me.PanStart.Controls.Add(Me.LblInfo2)
        Me.PanStart.Controls.Add(Me.LblInfo1)
        Me.PanStart.Location = New System.Drawing.Point(25, 25)
        Me.PanStart.Name = "PanStart"
        Me.PanStart.Size = New System.Drawing.Size(650, 250)
        Me.PanStart.TabIndex = 1
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(25, 175)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(605, 15)
        Me.ProgressBar1.TabIndex = 1
        Me.ProgressBar1.Visible = False
        '
        'LblInfo3
        '
        Me.LblInfo3.AutoSize = True
        Me.LblInfo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfo3.Location = New System.Drawing.Point(25, 155)
        Me.LblInfo3.Name = "LblInfo3"
        Me.LblInfo3.Size = New System.Drawing.Size(479, 18)
        Me.LblInfo3.TabIndex = 0
        Me.LblInfo3.Text = "Заполняем локальную версию Федерального перечня учебников..."
        Me.LblInfo3.Visible = False
        '
        'LblInfo4
        '
        Me.LblInfo4.AutoSize = True
        Me.LblInfo4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfo4.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblInfo4.Location = New System.Drawing.Point(473, 199)
        Me.LblInfo4.Name = "LblInfo4"
        Me.LblInfo4.Size = New System.Drawing.Size(158, 16)
        Me.LblInfo4.TabIndex = 0
        Me.LblInfo4.Text = "Выполнено успешно"
        Me.LblInfo4.Visible = False
        '
        'LblInfo2
        '
        Me.LblInfo2.AutoSize = True
        Me.LblInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfo2.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblInfo2.Location = New System.Drawing.Point(473, 92)
        Me.LblInfo2.Name = "LblInfo2"
        Me.LblInfo2.Size = New System.Drawing.Size(158, 16)
        Me.LblInfo2.TabIndex = 0
        Me.LblInfo2.Text = "Выполнено успешно"
        Me.LblInfo2.Visible = False
        '
        'LblInfo1
        '
        Me.LblInfo1.AutoSize = True
        Me.LblInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfo1.Location = New System.Drawing.Point(25, 65)
        Me.LblInfo1.Name = "LblInfo1"
        Me.LblInfo1.Size = New System.Drawing.Size(387, 18)
        Me.LblInfo1.TabIndex = 0
        Me.LblInfo1.Text = "Подготавливается к работе локальная база данных..."
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttMeClose)
        Me.PanBttClose.Enabled = False
        Me.PanBttClose.Location = New System.Drawing.Point(633, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 4
        '
        'BttMeClose
        '
        Me.BttMeClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttMeClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttMeClose.Enabled = False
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
        Me.LblFormHeader.Location = New System.Drawing.Point(4, 37)
        Me.LblFormHeader.Name = "LblFormHeader"
        Me.LblFormHeader.Size = New System.Drawing.Size(646, 21)
        Me.LblFormHeader.TabIndex = 0
        Me.LblFormHeader.Text = "Подготовка базы данных и заполнение локального ФПУ"
        '
        'OpenFileBD
        '
        Me.OpenFileBD.Filter = "Резервные копии базы данных|*.slfr"
        '
        'PanFinish
        '
        Me.PanFinish.BackColor = System.Drawing.Color.White
        Me.PanFinish.Controls.Add(Me.Label1)
        Me.PanFinish.Controls.Add(Me.LblVersionInfo)
        Me.PanFinish.Controls.Add(Me.BttESC)
        Me.PanFinish.Controls.Add(Me.LblInfo5)
        Me.PanFinish.Controls.Add(Me.Lbl6)
        Me.PanFinish.Enabled = False
        Me.PanFinish.Location = New System.Drawing.Point(25, 25)
        Me.PanFinish.Name = "PanFinish"
        Me.PanFinish.Size = New System.Drawing.Size(650, 250)
        Me.PanFinish.TabIndex = 5
        Me.PanFinish.Visible = False
        '
        'BttESC
        '
        Me.BttESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttESC.Location = New System.Drawing.Point(430, 205)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(200, 30)
        Me.BttESC.TabIndex = 2
        Me.BttESC.Text = "ПРОДОЛЖИТЬ"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'LblInfo5
        '
        Me.LblInfo5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblInfo5.Location = New System.Drawing.Point(25, 65)
        Me.LblInfo5.Name = "LblInfo5"
        Me.LblInfo5.Size = New System.Drawing.Size(600, 27)
        Me.LblInfo5.TabIndex = 1
        Me.LblInfo5.Text = "Локальная база данных успешно подготовлена к работе."
        '
        'Lbl6
        '
        Me.Lbl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lbl6.ForeColor = System.Drawing.Color.Gray
        Me.Lbl6.Location = New System.Drawing.Point(25, 160)
        Me.Lbl6.Name = "Lbl6"
        Me.Lbl6.Size = New System.Drawing.Size(605, 33)
        Me.Lbl6.TabIndex = 3
        Me.Lbl6.Text = "Чтобы приступить к работе с программой 'Школьная БИБЛИОТЕКА (учбн)' нажмите 'ПРОД" & _
    "ОЛЖИТЬ'"
        Me.Lbl6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TimerConnectDB
        '
        Me.TimerConnectDB.Interval = 1000
        '
        'LblCountDown
        '
        Me.LblCountDown.AutoSize = True
        Me.LblCountDown.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblCountDown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCountDown.Enabled = False
        Me.LblCountDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblCountDown.ForeColor = System.Drawing.Color.DimGray
        Me.LblCountDown.Location = New System.Drawing.Point(25, 215)
        Me.LblCountDown.Name = "LblCountDown"
        Me.LblCountDown.Size = New System.Drawing.Size(32, 26)
        Me.LblCountDown.TabIndex = 2
        Me.LblCountDown.Text = "30"
        Me.LblCountDown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCountDown.Visible = False
        '
        'LblNoConnctInfo
        '
        Me.LblNoConnctInfo.AutoSize = True
        Me.LblNoConnctInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoConnctInfo.Location = New System.Drawing.Point(6, 121)
        Me.LblNoConnctInfo.Name = "LblNoConnctInfo"
        Me.LblNoConnctInfo.Size = New System.Drawing.Size(642, 24)
        Me.LblNoConnctInfo.TabIndex = 3
        Me.LblNoConnctInfo.Text = "Ожидаем завершения технических работ на коллективном сервере..."
        Me.LblNoConnctInfo.Visible = False
        '
        'LblVersionInfo
        '
        Me.LblVersionInfo.AutoSize = True
        Me.LblVersionInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersionInfo.ForeColor = System.Drawing.Color.Blue
        Me.LblVersionInfo.Location = New System.Drawing.Point(25, 100)
        Me.LblVersionInfo.Name = "LblVersionInfo"
        Me.LblVersionInfo.Size = New System.Drawing.Size(269, 24)
        Me.LblVersionInfo.TabIndex = 4
        Me.LblVersionInfo.Text = "Версия загруженного ФПУ - "
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(25, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(600, 25)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Не забудьте скачать пакет изображений обложек, для повышения комфорта в работе"
        '
        'FormCreateDB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(698, 298)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblFormHeader)
        Me.Controls.Add(Me.PanStart)
        Me.Controls.Add(Me.PanFinish)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(700, 300)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(700, 300)
        Me.Name = "FormCreateDB"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanStart.ResumeLayout(False)
        Me.PanStart.PerformLayout()
        Me.PanBttClose.ResumeLayout(False)
        Me.PanFinish.ResumeLayout(False)
        Me.PanFinish.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanStart As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents LblFormHeader As System.Windows.Forms.Label
    Friend WithEvents LblInfo1 As System.Windows.Forms.Label
    Friend WithEvents LblInfo3 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents LblInfo2 As System.Windows.Forms.Label
    Friend WithEvents LblInfo4 As System.Windows.Forms.Label
    Friend WithEvents OpenFileBD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BttMeClose As System.Windows.Forms.Button
    Friend WithEvents PanFinish As System.Windows.Forms.Panel
    Friend WithEvents LblInfo5 As System.Windows.Forms.Label
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents Lbl6 As System.Windows.Forms.Label
    Friend WithEvents TimerConnectDB As System.Windows.Forms.Timer
    Friend WithEvents LblCountDown As System.Windows.Forms.Label
    Friend WithEvents LblNoConnctInfo As System.Windows.Forms.Label
    Friend WithEvents LblVersionInfo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
