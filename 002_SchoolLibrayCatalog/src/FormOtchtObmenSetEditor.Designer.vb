<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOtchtObmenSetEditor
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
        Me.PanEditInternal = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BttAcceptCanged = New System.Windows.Forms.Button()
        Me.TxtBoxNote = New System.Windows.Forms.TextBox()
        Me.LblKlass = New System.Windows.Forms.Label()
        Me.LblAutor = New System.Windows.Forms.Label()
        Me.LblUchName = New System.Windows.Forms.Label()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.PanEditInternal.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanEditInternal
        '
        Me.PanEditInternal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanEditInternal.BackColor = System.Drawing.Color.White
        Me.PanEditInternal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanEditInternal.Controls.Add(Me.Label1)
        Me.PanEditInternal.Controls.Add(Me.BttAcceptCanged)
        Me.PanEditInternal.Controls.Add(Me.TxtBoxNote)
        Me.PanEditInternal.Controls.Add(Me.LblKlass)
        Me.PanEditInternal.Controls.Add(Me.LblAutor)
        Me.PanEditInternal.Controls.Add(Me.LblUchName)
        Me.PanEditInternal.Location = New System.Drawing.Point(25, 25)
        Me.PanEditInternal.Name = "PanEditInternal"
        Me.PanEditInternal.Size = New System.Drawing.Size(600, 300)
        Me.PanEditInternal.TabIndex = 103
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 115)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(565, 22)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "Примечание к партии:"
        '
        'BttAcceptCanged
        '
        Me.BttAcceptCanged.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAcceptCanged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttAcceptCanged.Location = New System.Drawing.Point(438, 253)
        Me.BttAcceptCanged.Name = "BttAcceptCanged"
        Me.BttAcceptCanged.Size = New System.Drawing.Size(140, 30)
        Me.BttAcceptCanged.TabIndex = 1
        Me.BttAcceptCanged.Text = "ПРИНЯТЬ"
        Me.BttAcceptCanged.UseVisualStyleBackColor = True
        '
        'TxtBoxNote
        '
        Me.TxtBoxNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBoxNote.BackColor = System.Drawing.Color.White
        Me.TxtBoxNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBoxNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxNote.Location = New System.Drawing.Point(20, 140)
        Me.TxtBoxNote.MaxLength = 499
        Me.TxtBoxNote.Multiline = True
        Me.TxtBoxNote.Name = "TxtBoxNote"
        Me.TxtBoxNote.Size = New System.Drawing.Size(558, 98)
        Me.TxtBoxNote.TabIndex = 0
        '
        'LblKlass
        '
        Me.LblKlass.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblKlass.BackColor = System.Drawing.SystemColors.Control
        Me.LblKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlass.Location = New System.Drawing.Point(479, 50)
        Me.LblKlass.Name = "LblKlass"
        Me.LblKlass.Size = New System.Drawing.Size(110, 32)
        Me.LblKlass.TabIndex = 100
        Me.LblKlass.Text = "5-6-7-8-9"
        Me.LblKlass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAutor
        '
        Me.LblAutor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAutor.BackColor = System.Drawing.Color.White
        Me.LblAutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblAutor.Location = New System.Drawing.Point(20, 84)
        Me.LblAutor.Name = "LblAutor"
        Me.LblAutor.Size = New System.Drawing.Size(569, 16)
        Me.LblAutor.TabIndex = 100
        Me.LblAutor.Text = "Авторы"
        '
        'LblUchName
        '
        Me.LblUchName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUchName.BackColor = System.Drawing.Color.White
        Me.LblUchName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchName.Location = New System.Drawing.Point(20, 55)
        Me.LblUchName.Name = "LblUchName"
        Me.LblUchName.Size = New System.Drawing.Size(446, 22)
        Me.LblUchName.TabIndex = 100
        Me.LblUchName.Text = "Учебник"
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
        Me.LblNameForm.Size = New System.Drawing.Size(622, 21)
        Me.LblNameForm.TabIndex = 104
        Me.LblNameForm.Text = "Обменный фонд: Примечание к учебнику"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(583, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 105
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
        'FormOtchtObmenSetEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(648, 348)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanEditInternal)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(650, 350)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(650, 350)
        Me.Name = "FormOtchtObmenSetEditor"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.PanEditInternal.ResumeLayout(False)
        Me.PanEditInternal.PerformLayout()
        Me.PanBttClose.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanEditInternal As System.Windows.Forms.Panel
    Friend WithEvents BttAcceptCanged As System.Windows.Forms.Button
    Friend WithEvents TxtBoxNote As System.Windows.Forms.TextBox
    Friend WithEvents LblKlass As System.Windows.Forms.Label
    Friend WithEvents LblAutor As System.Windows.Forms.Label
    Friend WithEvents LblUchName As System.Windows.Forms.Label
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
