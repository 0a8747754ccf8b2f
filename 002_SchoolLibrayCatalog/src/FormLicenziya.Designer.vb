<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLicenziya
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
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.PanWarningSrok1 = New System.Windows.Forms.Panel()
        Me.PanWarningSrok2 = New System.Windows.Forms.Panel()
        Me.LinkLblAddrrs02 = New System.Windows.Forms.LinkLabel()
        Me.LinkLblAddrrs01 = New System.Windows.Forms.LinkLabel()
        Me.LblWarningHdr = New System.Windows.Forms.Label()
        Me.LblWarningMsg = New System.Windows.Forms.Label()
        Me.BttCloseMsgWarning = New System.Windows.Forms.Button()
        Me.LblLicKeyActual = New System.Windows.Forms.Label()
        Me.BttLicKeyInfo = New System.Windows.Forms.Button()
        Me.LblSrokInfo = New System.Windows.Forms.Label()
        Me.TxBoxSrv = New System.Windows.Forms.TextBox()
        Me.TxBoxLicPeriod = New System.Windows.Forms.TextBox()
        Me.TxBoxDateCreate = New System.Windows.Forms.TextBox()
        Me.TxBoxNameOU = New System.Windows.Forms.TextBox()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.LblSrv = New System.Windows.Forms.Label()
        Me.LblLicPeriod = New System.Windows.Forms.Label()
        Me.LblDateCreate = New System.Windows.Forms.Label()
        Me.LblNameOU = New System.Windows.Forms.Label()
        Me.LblSrokDayDiff = New System.Windows.Forms.Label()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBackGround.SuspendLayout()
        Me.PanWarningSrok1.SuspendLayout()
        Me.PanWarningSrok2.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.PanWarningSrok1)
        Me.PanBackGround.Controls.Add(Me.LblLicKeyActual)
        Me.PanBackGround.Controls.Add(Me.BttLicKeyInfo)
        Me.PanBackGround.Controls.Add(Me.LblSrokInfo)
        Me.PanBackGround.Controls.Add(Me.TxBoxSrv)
        Me.PanBackGround.Controls.Add(Me.TxBoxLicPeriod)
        Me.PanBackGround.Controls.Add(Me.TxBoxDateCreate)
        Me.PanBackGround.Controls.Add(Me.TxBoxNameOU)
        Me.PanBackGround.Controls.Add(Me.BttESC)
        Me.PanBackGround.Controls.Add(Me.LblSrv)
        Me.PanBackGround.Controls.Add(Me.LblLicPeriod)
        Me.PanBackGround.Controls.Add(Me.LblDateCreate)
        Me.PanBackGround.Controls.Add(Me.LblNameOU)
        Me.PanBackGround.Controls.Add(Me.LblSrokDayDiff)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(700, 400)
        Me.PanBackGround.TabIndex = 0
        '
        'PanWarningSrok1
        '
        Me.PanWarningSrok1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanWarningSrok1.BackColor = System.Drawing.Color.PeachPuff
        Me.PanWarningSrok1.Controls.Add(Me.PanWarningSrok2)
        Me.PanWarningSrok1.Enabled = False
        Me.PanWarningSrok1.Location = New System.Drawing.Point(25, 55)
        Me.PanWarningSrok1.Name = "PanWarningSrok1"
        Me.PanWarningSrok1.Size = New System.Drawing.Size(650, 320)
        Me.PanWarningSrok1.TabIndex = 24
        Me.PanWarningSrok1.Visible = False
        '
        'PanWarningSrok2
        '
        Me.PanWarningSrok2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanWarningSrok2.BackColor = System.Drawing.Color.Linen
        Me.PanWarningSrok2.Controls.Add(Me.LinkLblAddrrs02)
        Me.PanWarningSrok2.Controls.Add(Me.LinkLblAddrrs01)
        Me.PanWarningSrok2.Controls.Add(Me.LblWarningHdr)
        Me.PanWarningSrok2.Controls.Add(Me.LblWarningMsg)
        Me.PanWarningSrok2.Controls.Add(Me.BttCloseMsgWarning)
        Me.PanWarningSrok2.Location = New System.Drawing.Point(20, 20)
        Me.PanWarningSrok2.Name = "PanWarningSrok2"
        Me.PanWarningSrok2.Size = New System.Drawing.Size(610, 280)
        Me.PanWarningSrok2.TabIndex = 24
        '
        'LinkLblAddrrs02
        '
        Me.LinkLblAddrrs02.AutoSize = True
        Me.LinkLblAddrrs02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LinkLblAddrrs02.Location = New System.Drawing.Point(170, 245)
        Me.LinkLblAddrrs02.Name = "LinkLblAddrrs02"
        Me.LinkLblAddrrs02.Size = New System.Drawing.Size(178, 20)
        Me.LinkLblAddrrs02.TabIndex = 10
        Me.LinkLblAddrrs02.TabStop = True
        Me.LinkLblAddrrs02.Text = "Скачать бланк заявки"
        Me.LinkLblAddrrs02.Visible = False
        '
        'LinkLblAddrrs01
        '
        Me.LinkLblAddrrs01.AutoSize = True
        Me.LinkLblAddrrs01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LinkLblAddrrs01.Location = New System.Drawing.Point(15, 245)
        Me.LinkLblAddrrs01.Name = "LinkLblAddrrs01"
        Me.LinkLblAddrrs01.Size = New System.Drawing.Size(148, 20)
        Me.LinkLblAddrrs01.TabIndex = 9
        Me.LinkLblAddrrs01.TabStop = True
        Me.LinkLblAddrrs01.Text = "Узнать стоимость"
        Me.LinkLblAddrrs01.Visible = False
        '
        'LblWarningHdr
        '
        Me.LblWarningHdr.AutoSize = True
        Me.LblWarningHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblWarningHdr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblWarningHdr.Location = New System.Drawing.Point(15, 15)
        Me.LblWarningHdr.Name = "LblWarningHdr"
        Me.LblWarningHdr.Size = New System.Drawing.Size(216, 24)
        Me.LblWarningHdr.TabIndex = 7
        Me.LblWarningHdr.Text = "Обратите внимание!"
        '
        'LblWarningMsg
        '
        Me.LblWarningMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblWarningMsg.Location = New System.Drawing.Point(20, 55)
        Me.LblWarningMsg.Name = "LblWarningMsg"
        Me.LblWarningMsg.Size = New System.Drawing.Size(565, 170)
        Me.LblWarningMsg.TabIndex = 0
        '
        'BttCloseMsgWarning
        '
        Me.BttCloseMsgWarning.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttCloseMsgWarning.Location = New System.Drawing.Point(385, 240)
        Me.BttCloseMsgWarning.Name = "BttCloseMsgWarning"
        Me.BttCloseMsgWarning.Size = New System.Drawing.Size(200, 25)
        Me.BttCloseMsgWarning.TabIndex = 2
        Me.BttCloseMsgWarning.Text = "ПОНЯТНО"
        Me.BttCloseMsgWarning.UseVisualStyleBackColor = True
        '
        'LblLicKeyActual
        '
        Me.LblLicKeyActual.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLicKeyActual.Location = New System.Drawing.Point(395, 285)
        Me.LblLicKeyActual.Name = "LblLicKeyActual"
        Me.LblLicKeyActual.Size = New System.Drawing.Size(280, 25)
        Me.LblLicKeyActual.TabIndex = 13
        Me.LblLicKeyActual.Text = "Ключ лицензии актуален"
        Me.LblLicKeyActual.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'BttLicKeyInfo
        '
        Me.BttLicKeyInfo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttLicKeyInfo.Enabled = False
        Me.BttLicKeyInfo.Location = New System.Drawing.Point(30, 345)
        Me.BttLicKeyInfo.Name = "BttLicKeyInfo"
        Me.BttLicKeyInfo.Size = New System.Drawing.Size(200, 30)
        Me.BttLicKeyInfo.TabIndex = 3
        Me.BttLicKeyInfo.Text = "ПРОДЛЕНИЕ ЛИЦЕНЗИИ"
        Me.BttLicKeyInfo.UseVisualStyleBackColor = True
        '
        'LblSrokInfo
        '
        Me.LblSrokInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSrokInfo.Location = New System.Drawing.Point(25, 285)
        Me.LblSrokInfo.Name = "LblSrokInfo"
        Me.LblSrokInfo.Size = New System.Drawing.Size(285, 25)
        Me.LblSrokInfo.TabIndex = 10
        Me.LblSrokInfo.Text = "Дней до истечения лицензии:"
        Me.LblSrokInfo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TxBoxSrv
        '
        Me.TxBoxSrv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxBoxSrv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxBoxSrv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxSrv.ForeColor = System.Drawing.Color.DimGray
        Me.TxBoxSrv.Location = New System.Drawing.Point(30, 245)
        Me.TxBoxSrv.MaxLength = 250
        Me.TxBoxSrv.Name = "TxBoxSrv"
        Me.TxBoxSrv.Size = New System.Drawing.Size(640, 19)
        Me.TxBoxSrv.TabIndex = 9
        Me.TxBoxSrv.Text = "Нет данных"
        Me.TxBoxSrv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxBoxLicPeriod
        '
        Me.TxBoxLicPeriod.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxBoxLicPeriod.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxBoxLicPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxLicPeriod.ForeColor = System.Drawing.Color.DimGray
        Me.TxBoxLicPeriod.Location = New System.Drawing.Point(28, 190)
        Me.TxBoxLicPeriod.MaxLength = 250
        Me.TxBoxLicPeriod.Name = "TxBoxLicPeriod"
        Me.TxBoxLicPeriod.Size = New System.Drawing.Size(642, 19)
        Me.TxBoxLicPeriod.TabIndex = 8
        Me.TxBoxLicPeriod.Text = "Нет данных"
        Me.TxBoxLicPeriod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxBoxDateCreate
        '
        Me.TxBoxDateCreate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxBoxDateCreate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxBoxDateCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxDateCreate.ForeColor = System.Drawing.Color.DimGray
        Me.TxBoxDateCreate.Location = New System.Drawing.Point(30, 135)
        Me.TxBoxDateCreate.MaxLength = 250
        Me.TxBoxDateCreate.Name = "TxBoxDateCreate"
        Me.TxBoxDateCreate.Size = New System.Drawing.Size(640, 19)
        Me.TxBoxDateCreate.TabIndex = 7
        Me.TxBoxDateCreate.Text = "Нет данных"
        Me.TxBoxDateCreate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxBoxNameOU
        '
        Me.TxBoxNameOU.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxBoxNameOU.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxBoxNameOU.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxNameOU.ForeColor = System.Drawing.Color.DimGray
        Me.TxBoxNameOU.Location = New System.Drawing.Point(30, 80)
        Me.TxBoxNameOU.MaxLength = 250
        Me.TxBoxNameOU.Name = "TxBoxNameOU"
        Me.TxBoxNameOU.Size = New System.Drawing.Size(640, 19)
        Me.TxBoxNameOU.TabIndex = 6
        Me.TxBoxNameOU.Text = "Нет данных"
        Me.TxBoxNameOU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BttESC
        '
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Location = New System.Drawing.Point(470, 345)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(200, 30)
        Me.BttESC.TabIndex = 4
        Me.BttESC.Text = "ВЫХОД"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'LblSrv
        '
        Me.LblSrv.AutoSize = True
        Me.LblSrv.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSrv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblSrv.Location = New System.Drawing.Point(25, 220)
        Me.LblSrv.Name = "LblSrv"
        Me.LblSrv.Size = New System.Drawing.Size(222, 18)
        Me.LblSrv.TabIndex = 4
        Me.LblSrv.Text = "Основной сервер обновлений:"
        '
        'LblLicPeriod
        '
        Me.LblLicPeriod.AutoSize = True
        Me.LblLicPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLicPeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblLicPeriod.Location = New System.Drawing.Point(25, 165)
        Me.LblLicPeriod.Name = "LblLicPeriod"
        Me.LblLicPeriod.Size = New System.Drawing.Size(439, 18)
        Me.LblLicPeriod.TabIndex = 2
        Me.LblLicPeriod.Text = "Дата активации / Срок действия ключа с момента активации:"
        '
        'LblDateCreate
        '
        Me.LblDateCreate.AutoSize = True
        Me.LblDateCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblDateCreate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDateCreate.Location = New System.Drawing.Point(25, 110)
        Me.LblDateCreate.Name = "LblDateCreate"
        Me.LblDateCreate.Size = New System.Drawing.Size(460, 18)
        Me.LblDateCreate.TabIndex = 1
        Me.LblDateCreate.Text = "Дата генерации нового ключа (дата продления существующего):"
        '
        'LblNameOU
        '
        Me.LblNameOU.AutoSize = True
        Me.LblNameOU.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameOU.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblNameOU.Location = New System.Drawing.Point(25, 55)
        Me.LblNameOU.Name = "LblNameOU"
        Me.LblNameOU.Size = New System.Drawing.Size(318, 18)
        Me.LblNameOU.TabIndex = 0
        Me.LblNameOU.Text = "Полное наименование владельца лицензии:"
        '
        'LblSrokDayDiff
        '
        Me.LblSrokDayDiff.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSrokDayDiff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblSrokDayDiff.Location = New System.Drawing.Point(286, 280)
        Me.LblSrokDayDiff.Name = "LblSrokDayDiff"
        Me.LblSrokDayDiff.Size = New System.Drawing.Size(96, 30)
        Me.LblSrokDayDiff.TabIndex = 11
        Me.LblSrokDayDiff.Text = "0000"
        Me.LblSrokDayDiff.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(683, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 101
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
        Me.LblNameForm.Size = New System.Drawing.Size(731, 21)
        Me.LblNameForm.TabIndex = 100
        Me.LblNameForm.Text = "Сведения о лицензии"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormLicenziya
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(748, 448)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGround)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(750, 450)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(750, 450)
        Me.Name = "FormLicenziya"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBackGround.ResumeLayout(False)
        Me.PanBackGround.PerformLayout()
        Me.PanWarningSrok1.ResumeLayout(False)
        Me.PanWarningSrok2.ResumeLayout(False)
        Me.PanWarningSrok2.PerformLayout()
        Me.PanBttClose.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents LblSrv As System.Windows.Forms.Label
    Friend WithEvents LblLicPeriod As System.Windows.Forms.Label
    Friend WithEvents LblDateCreate As System.Windows.Forms.Label
    Friend WithEvents LblNameOU As System.Windows.Forms.Label
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents TxBoxNameOU As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxSrv As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxLicPeriod As System.Windows.Forms.TextBox
    Friend WithEvents TxBoxDateCreate As System.Windows.Forms.TextBox
    Friend WithEvents LblSrokInfo As System.Windows.Forms.Label
    Friend WithEvents LblSrokDayDiff As System.Windows.Forms.Label
    Friend WithEvents BttLicKeyInfo As System.Windows.Forms.Button
    Friend WithEvents LblLicKeyActual As System.Windows.Forms.Label
    Friend WithEvents PanWarningSrok1 As System.Windows.Forms.Panel
    Friend WithEvents PanWarningSrok2 As System.Windows.Forms.Panel
    Friend WithEvents LblWarningHdr As System.Windows.Forms.Label
    Friend WithEvents LblWarningMsg As System.Windows.Forms.Label
    Friend WithEvents BttCloseMsgWarning As System.Windows.Forms.Button
    Friend WithEvents LinkLblAddrrs02 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLblAddrrs01 As System.Windows.Forms.LinkLabel
End Class
