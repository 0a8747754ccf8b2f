<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormNoteAlarm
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
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.BttNext = New System.Windows.Forms.Button()
        Me.LblTimeAlarm = New System.Windows.Forms.Label()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.TxtBoxPS = New System.Windows.Forms.TextBox()
        Me.TxtBoxBody = New System.Windows.Forms.TextBox()
        Me.TxtBoxHeader = New System.Windows.Forms.TextBox()
        Me.PicBoxClockAlarm = New System.Windows.Forms.PictureBox()
        Me.PanBttClose.SuspendLayout
        Me.PanBackGround.SuspendLayout
        CType(Me.PicBoxClockAlarm,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(518, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 62
        '
        'BttClose
        '
        Me.BttClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.BttClose.ForeColor = System.Drawing.Color.White
        Me.BttClose.Location = New System.Drawing.Point(5, 5)
        Me.BttClose.Name = "BttClose"
        Me.BttClose.Size = New System.Drawing.Size(50, 50)
        Me.BttClose.TabIndex = 1
        Me.BttClose.Text = "X"
        Me.BttClose.UseVisualStyleBackColor = false
        '
        'LblNameForm
        '
        Me.LblNameForm.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(545, 21)
        Me.LblNameForm.TabIndex = 63
        Me.LblNameForm.Text = "Персональная заметка с напоминанием..."
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.BttNext)
        Me.PanBackGround.Controls.Add(Me.LblTimeAlarm)
        Me.PanBackGround.Controls.Add(Me.BttESC)
        Me.PanBackGround.Controls.Add(Me.TxtBoxPS)
        Me.PanBackGround.Controls.Add(Me.TxtBoxBody)
        Me.PanBackGround.Controls.Add(Me.TxtBoxHeader)
        Me.PanBackGround.Controls.Add(Me.PicBoxClockAlarm)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(530, 410)
        Me.PanBackGround.TabIndex = 64
        '
        'BttNext
        '
        Me.BttNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BttNext.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.BttNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.BttNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.BttNext.Location = New System.Drawing.Point(175, 365)
        Me.BttNext.Name = "BttNext"
        Me.BttNext.Size = New System.Drawing.Size(160, 30)
        Me.BttNext.TabIndex = 9
        Me.BttNext.Text = "Следующая запись"
        Me.BttNext.UseVisualStyleBackColor = true
        '
        'LblTimeAlarm
        '
        Me.LblTimeAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 24!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.LblTimeAlarm.Location = New System.Drawing.Point(15, 60)
        Me.LblTimeAlarm.Name = "LblTimeAlarm"
        Me.LblTimeAlarm.Size = New System.Drawing.Size(366, 35)
        Me.LblTimeAlarm.TabIndex = 7
        Me.LblTimeAlarm.Text = "00.00.0000 00:00:00"
        '
        'BttESC
        '
        Me.BttESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.BttESC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.BttESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.BttESC.Location = New System.Drawing.Point(345, 365)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(160, 30)
        Me.BttESC.TabIndex = 6
        Me.BttESC.Text = "Выход"
        Me.BttESC.UseVisualStyleBackColor = true
        '
        'TxtBoxPS
        '
        Me.TxtBoxPS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtBoxPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.TxtBoxPS.ForeColor = System.Drawing.Color.DimGray
        Me.TxtBoxPS.Location = New System.Drawing.Point(25, 285)
        Me.TxtBoxPS.MaxLength = 150
        Me.TxtBoxPS.Multiline = true
        Me.TxtBoxPS.Name = "TxtBoxPS"
        Me.TxtBoxPS.Size = New System.Drawing.Size(480, 60)
        Me.TxtBoxPS.TabIndex = 2
        '
        'TxtBoxBody
        '
        Me.TxtBoxBody.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtBoxBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.TxtBoxBody.Location = New System.Drawing.Point(25, 180)
        Me.TxtBoxBody.MaxLength = 250
        Me.TxtBoxBody.Multiline = true
        Me.TxtBoxBody.Name = "TxtBoxBody"
        Me.TxtBoxBody.Size = New System.Drawing.Size(480, 100)
        Me.TxtBoxBody.TabIndex = 1
        '
        'TxtBoxHeader
        '
        Me.TxtBoxHeader.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtBoxHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204,Byte))
        Me.TxtBoxHeader.ForeColor = System.Drawing.Color.Navy
        Me.TxtBoxHeader.Location = New System.Drawing.Point(25, 115)
        Me.TxtBoxHeader.MaxLength = 50
        Me.TxtBoxHeader.Multiline = true
        Me.TxtBoxHeader.Name = "TxtBoxHeader"
        Me.TxtBoxHeader.Size = New System.Drawing.Size(480, 60)
        Me.TxtBoxHeader.TabIndex = 0
        Me.TxtBoxHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PicBoxClockAlarm
        '
        Me.PicBoxClockAlarm.Image = My.Resources.Resource1.chas57
        Me.PicBoxClockAlarm.Location = New System.Drawing.Point(455, 40)
        Me.PicBoxClockAlarm.Name = "PicBoxClockAlarm"
        Me.PicBoxClockAlarm.Size = New System.Drawing.Size(75, 75)
        Me.PicBoxClockAlarm.TabIndex = 8
        Me.PicBoxClockAlarm.TabStop = false
        '
        'FormNoteAlarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.BackgroundImage = My.Resources.Resource1.back_alarm
        Me.ClientSize = New System.Drawing.Size(583, 463)
        Me.ControlBox = false
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGround)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(585, 465)
        Me.MinimumSize = New System.Drawing.Size(585, 465)
        Me.Name = "FormNoteAlarm"
        Me.Opacity = 0.85R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = true
        Me.PanBttClose.ResumeLayout(false)
        Me.PanBackGround.ResumeLayout(false)
        Me.PanBackGround.PerformLayout
        CType(Me.PicBoxClockAlarm,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents TxtBoxPS As System.Windows.Forms.TextBox
    Friend WithEvents TxtBoxBody As System.Windows.Forms.TextBox
    Friend WithEvents TxtBoxHeader As System.Windows.Forms.TextBox
    Friend WithEvents LblTimeAlarm As System.Windows.Forms.Label
    Friend WithEvents PicBoxClockAlarm As System.Windows.Forms.PictureBox
    Friend WithEvents BttNext As System.Windows.Forms.Button
End Class
