<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPassRequest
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
        Me.PanBorder = New System.Windows.Forms.Panel()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanActive = New System.Windows.Forms.Panel()
        Me.LblBlocked = New System.Windows.Forms.Label()
        Me.BttAccept = New System.Windows.Forms.Button()
        Me.TextBoxPass = New System.Windows.Forms.TextBox()
        Me.LblIntro = New System.Windows.Forms.Label()
        Me.PanBorder.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.PanActive.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanBorder
        '
        Me.PanBorder.BackColor = System.Drawing.Color.Gainsboro
        Me.PanBorder.Controls.Add(Me.PanBttClose)
        Me.PanBorder.Controls.Add(Me.LblNameForm)
        Me.PanBorder.Controls.Add(Me.PanActive)
        Me.PanBorder.Location = New System.Drawing.Point(250, 150)
        Me.PanBorder.Name = "PanBorder"
        Me.PanBorder.Size = New System.Drawing.Size(500, 300)
        Me.PanBorder.TabIndex = 0
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(435, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 16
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
        Me.LblNameForm.BackColor = System.Drawing.Color.Coral
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(467, 21)
        Me.LblNameForm.TabIndex = 17
        Me.LblNameForm.Text = "Вход в программу защищен паролем"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanActive
        '
        Me.PanActive.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanActive.BackColor = System.Drawing.Color.White
        Me.PanActive.Controls.Add(Me.LblBlocked)
        Me.PanActive.Controls.Add(Me.BttAccept)
        Me.PanActive.Controls.Add(Me.TextBoxPass)
        Me.PanActive.Controls.Add(Me.LblIntro)
        Me.PanActive.Location = New System.Drawing.Point(25, 25)
        Me.PanActive.Name = "PanActive"
        Me.PanActive.Size = New System.Drawing.Size(450, 250)
        Me.PanActive.TabIndex = 1
        '
        'LblBlocked
        '
        Me.LblBlocked.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblBlocked.ForeColor = System.Drawing.Color.Maroon
        Me.LblBlocked.Location = New System.Drawing.Point(10, 55)
        Me.LblBlocked.Name = "LblBlocked"
        Me.LblBlocked.Size = New System.Drawing.Size(430, 175)
        Me.LblBlocked.TabIndex = 5
        Me.LblBlocked.Text = "Предпринято пять неудачных попыток" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ожидание 15 секунд до разблок" & _
            "ировки"
        Me.LblBlocked.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblBlocked.Visible = False
        '
        'BttAccept
        '
        Me.BttAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttAccept.Enabled = False
        Me.BttAccept.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.BttAccept.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.BttAccept.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttAccept.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttAccept.Location = New System.Drawing.Point(247, 200)
        Me.BttAccept.Name = "BttAccept"
        Me.BttAccept.Size = New System.Drawing.Size(175, 30)
        Me.BttAccept.TabIndex = 4
        Me.BttAccept.Text = "Ok"
        Me.BttAccept.UseVisualStyleBackColor = True
        '
        'TextBoxPass
        '
        Me.TextBoxPass.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPass.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPass.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 32.0!)
        Me.TextBoxPass.Location = New System.Drawing.Point(28, 110)
        Me.TextBoxPass.MaxLength = 5
        Me.TextBoxPass.Name = "TextBoxPass"
        Me.TextBoxPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPass.Size = New System.Drawing.Size(394, 56)
        Me.TextBoxPass.TabIndex = 3
        Me.TextBoxPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblIntro
        '
        Me.LblIntro.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIntro.AutoSize = True
        Me.LblIntro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblIntro.Location = New System.Drawing.Point(25, 70)
        Me.LblIntro.Name = "LblIntro"
        Me.LblIntro.Size = New System.Drawing.Size(222, 20)
        Me.LblIntro.TabIndex = 0
        Me.LblIntro.Text = "Введите пароль для входа:"
        '
        'FormPassRequest
        '
        Me.AcceptButton = Me.BttAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.BttClose
        Me.ClientSize = New System.Drawing.Size(998, 598)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBorder)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPassRequest"
        Me.Opacity = 0.7R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanBorder.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        Me.PanActive.ResumeLayout(False)
        Me.PanActive.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanBorder As System.Windows.Forms.Panel
    Friend WithEvents PanActive As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents LblIntro As System.Windows.Forms.Label
    Friend WithEvents TextBoxPass As System.Windows.Forms.TextBox
    Friend WithEvents BttAccept As System.Windows.Forms.Button
    Friend WithEvents LblBlocked As System.Windows.Forms.Label
End Class
