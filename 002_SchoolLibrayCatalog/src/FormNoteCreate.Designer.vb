<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormNoteCreate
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
        Me.DTPicer = New System.Windows.Forms.DateTimePicker()
        Me.ChkBoxNotes = New System.Windows.Forms.CheckBox()
        Me.BttAccept = New System.Windows.Forms.Button()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.LblPsHdr = New System.Windows.Forms.Label()
        Me.LblBodyHdr = New System.Windows.Forms.Label()
        Me.LblHdrHdr = New System.Windows.Forms.Label()
        Me.TxtBoxPS = New System.Windows.Forms.TextBox()
        Me.TxtBoxBody = New System.Windows.Forms.TextBox()
        Me.TxtBoxHeader = New System.Windows.Forms.TextBox()
        Me.PanBttClose.SuspendLayout()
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
        Me.PanBttClose.TabIndex = 60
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
        Me.LblNameForm.TabIndex = 61
        Me.LblNameForm.Text = "Создание новой личной заметки (напоминания)"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.DTPicer)
        Me.PanBackGround.Controls.Add(Me.ChkBoxNotes)
        Me.PanBackGround.Controls.Add(Me.BttAccept)
        Me.PanBackGround.Controls.Add(Me.BttESC)
        Me.PanBackGround.Controls.Add(Me.LblPsHdr)
        Me.PanBackGround.Controls.Add(Me.LblBodyHdr)
        Me.PanBackGround.Controls.Add(Me.LblHdrHdr)
        Me.PanBackGround.Controls.Add(Me.TxtBoxPS)
        Me.PanBackGround.Controls.Add(Me.TxtBoxBody)
        Me.PanBackGround.Controls.Add(Me.TxtBoxHeader)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.MaximumSize = New System.Drawing.Size(680, 500)
        Me.PanBackGround.MinimumSize = New System.Drawing.Size(680, 500)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(680, 500)
        Me.PanBackGround.TabIndex = 59
        '
        'DTPicer
        '
        Me.DTPicer.Enabled = False
        Me.DTPicer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DTPicer.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPicer.Location = New System.Drawing.Point(25, 60)
        Me.DTPicer.MaxDate = New Date(2025, 12, 31, 0, 0, 0, 0)
        Me.DTPicer.MinDate = New Date(2019, 4, 23, 0, 0, 0, 0)
        Me.DTPicer.Name = "DTPicer"
        Me.DTPicer.Size = New System.Drawing.Size(234, 26)
        Me.DTPicer.TabIndex = 8
        '
        'ChkBoxNotes
        '
        Me.ChkBoxNotes.AutoSize = True
        Me.ChkBoxNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxNotes.ForeColor = System.Drawing.Color.DimGray
        Me.ChkBoxNotes.Location = New System.Drawing.Point(289, 60)
        Me.ChkBoxNotes.Name = "ChkBoxNotes"
        Me.ChkBoxNotes.Size = New System.Drawing.Size(210, 24)
        Me.ChkBoxNotes.TabIndex = 7
        Me.ChkBoxNotes.Text = "Включить напоминание"
        Me.ChkBoxNotes.UseVisualStyleBackColor = True
        '
        'BttAccept
        '
        Me.BttAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAccept.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.BttAccept.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BttAccept.Location = New System.Drawing.Point(349, 455)
        Me.BttAccept.Name = "BttAccept"
        Me.BttAccept.Size = New System.Drawing.Size(150, 30)
        Me.BttAccept.TabIndex = 6
        Me.BttAccept.Text = "СОЗДАТЬ"
        Me.BttAccept.UseVisualStyleBackColor = True
        '
        'BttESC
        '
        Me.BttESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.BttESC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BttESC.Location = New System.Drawing.Point(505, 455)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(150, 30)
        Me.BttESC.TabIndex = 6
        Me.BttESC.Text = "ОТМЕНИТЬ"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'LblPsHdr
        '
        Me.LblPsHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPsHdr.ForeColor = System.Drawing.Color.DimGray
        Me.LblPsHdr.Location = New System.Drawing.Point(25, 340)
        Me.LblPsHdr.Name = "LblPsHdr"
        Me.LblPsHdr.Size = New System.Drawing.Size(630, 25)
        Me.LblPsHdr.TabIndex = 5
        Me.LblPsHdr.Text = "Дополнительные сведения (150)"
        Me.LblPsHdr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblBodyHdr
        '
        Me.LblBodyHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblBodyHdr.ForeColor = System.Drawing.Color.DimGray
        Me.LblBodyHdr.Location = New System.Drawing.Point(25, 185)
        Me.LblBodyHdr.Name = "LblBodyHdr"
        Me.LblBodyHdr.Size = New System.Drawing.Size(630, 25)
        Me.LblBodyHdr.TabIndex = 4
        Me.LblBodyHdr.Text = "Текст заметки (250)"
        Me.LblBodyHdr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblHdrHdr
        '
        Me.LblHdrHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrHdr.ForeColor = System.Drawing.Color.DimGray
        Me.LblHdrHdr.Location = New System.Drawing.Point(25, 110)
        Me.LblHdrHdr.Name = "LblHdrHdr"
        Me.LblHdrHdr.Size = New System.Drawing.Size(630, 25)
        Me.LblHdrHdr.TabIndex = 3
        Me.LblHdrHdr.Text = "Заголовок новой заметки (50)"
        Me.LblHdrHdr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtBoxPS
        '
        Me.TxtBoxPS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBoxPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxPS.Location = New System.Drawing.Point(25, 370)
        Me.TxtBoxPS.MaxLength = 150
        Me.TxtBoxPS.Multiline = True
        Me.TxtBoxPS.Name = "TxtBoxPS"
        Me.TxtBoxPS.Size = New System.Drawing.Size(630, 60)
        Me.TxtBoxPS.TabIndex = 2
        '
        'TxtBoxBody
        '
        Me.TxtBoxBody.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBoxBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxBody.Location = New System.Drawing.Point(25, 215)
        Me.TxtBoxBody.MaxLength = 250
        Me.TxtBoxBody.Multiline = True
        Me.TxtBoxBody.Name = "TxtBoxBody"
        Me.TxtBoxBody.Size = New System.Drawing.Size(630, 110)
        Me.TxtBoxBody.TabIndex = 1
        '
        'TxtBoxHeader
        '
        Me.TxtBoxHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBoxHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxHeader.Location = New System.Drawing.Point(25, 140)
        Me.TxtBoxHeader.MaxLength = 50
        Me.TxtBoxHeader.Name = "TxtBoxHeader"
        Me.TxtBoxHeader.Size = New System.Drawing.Size(630, 29)
        Me.TxtBoxHeader.TabIndex = 0
        '
        'FormNoteCreate
        '
        Me.AcceptButton = Me.BttAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(728, 548)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGround)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(730, 550)
        Me.MinimumSize = New System.Drawing.Size(730, 550)
        Me.Name = "FormNoteCreate"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBackGround.ResumeLayout(False)
        Me.PanBackGround.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents TxtBoxPS As System.Windows.Forms.TextBox
    Friend WithEvents TxtBoxBody As System.Windows.Forms.TextBox
    Friend WithEvents TxtBoxHeader As System.Windows.Forms.TextBox
    Friend WithEvents LblPsHdr As System.Windows.Forms.Label
    Friend WithEvents LblBodyHdr As System.Windows.Forms.Label
    Friend WithEvents LblHdrHdr As System.Windows.Forms.Label
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents BttAccept As System.Windows.Forms.Button
    Friend WithEvents DTPicer As System.Windows.Forms.DateTimePicker
    Friend WithEvents ChkBoxNotes As System.Windows.Forms.CheckBox
End Class
