<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAccsSet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAccsSet))
        Me.FormAccsSetPictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FormAccsSetLabel1 = New System.Windows.Forms.Label()
        Me.FormAccsSetLabel2 = New System.Windows.Forms.Label()
        Me.FormAccsSetLabel3 = New System.Windows.Forms.Label()
        Me.TxBoxPin = New System.Windows.Forms.TextBox()
        Me.BttPinOk = New System.Windows.Forms.Button()
        Me.BttPinEsc = New System.Windows.Forms.Button()
        Me.PanBackGrnd = New System.Windows.Forms.Panel()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        CType(Me.FormAccsSetPictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBackGrnd.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.SuspendLayout()
        '
        'FormAccsSetPictureBox1
        '
        Me.FormAccsSetPictureBox1.Image = CType(resources.GetObject("FormAccsSetPictureBox1.Image"), System.Drawing.Image)
        Me.FormAccsSetPictureBox1.Location = New System.Drawing.Point(10, 50)
        Me.FormAccsSetPictureBox1.Name = "FormAccsSetPictureBox1"
        Me.FormAccsSetPictureBox1.Size = New System.Drawing.Size(160, 206)
        Me.FormAccsSetPictureBox1.TabIndex = 0
        Me.FormAccsSetPictureBox1.TabStop = False
        '
        'FormAccsSetLabel1
        '
        Me.FormAccsSetLabel1.AutoSize = True
        Me.FormAccsSetLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAccsSetLabel1.Location = New System.Drawing.Point(195, 55)
        Me.FormAccsSetLabel1.Name = "FormAccsSetLabel1"
        Me.FormAccsSetLabel1.Size = New System.Drawing.Size(258, 20)
        Me.FormAccsSetLabel1.TabIndex = 3
        Me.FormAccsSetLabel1.Text = "Доступ к настройкам программы"
        '
        'FormAccsSetLabel2
        '
        Me.FormAccsSetLabel2.AutoSize = True
        Me.FormAccsSetLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAccsSetLabel2.Location = New System.Drawing.Point(205, 85)
        Me.FormAccsSetLabel2.Name = "FormAccsSetLabel2"
        Me.FormAccsSetLabel2.Size = New System.Drawing.Size(271, 24)
        Me.FormAccsSetLabel2.TabIndex = 4
        Me.FormAccsSetLabel2.Text = "ЗАПРЕЩЕН ВЛАДЕЛЬЦЕМ"
        '
        'FormAccsSetLabel3
        '
        Me.FormAccsSetLabel3.AutoSize = True
        Me.FormAccsSetLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAccsSetLabel3.ForeColor = System.Drawing.Color.Gray
        Me.FormAccsSetLabel3.Location = New System.Drawing.Point(195, 140)
        Me.FormAccsSetLabel3.Name = "FormAccsSetLabel3"
        Me.FormAccsSetLabel3.Size = New System.Drawing.Size(291, 16)
        Me.FormAccsSetLabel3.TabIndex = 5
        Me.FormAccsSetLabel3.Text = "Введите ПИН-код, указанный в настройках"
        '
        'TxBoxPin
        '
        Me.TxBoxPin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxBoxPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxPin.Location = New System.Drawing.Point(210, 165)
        Me.TxBoxPin.MaxLength = 5
        Me.TxBoxPin.Name = "TxBoxPin"
        Me.TxBoxPin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxBoxPin.Size = New System.Drawing.Size(260, 38)
        Me.TxBoxPin.TabIndex = 0
        Me.TxBoxPin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BttPinOk
        '
        Me.BttPinOk.Location = New System.Drawing.Point(280, 245)
        Me.BttPinOk.Name = "BttPinOk"
        Me.BttPinOk.Size = New System.Drawing.Size(105, 25)
        Me.BttPinOk.TabIndex = 1
        Me.BttPinOk.Text = "ПРИНЯТЬ"
        Me.BttPinOk.UseVisualStyleBackColor = True
        '
        'BttPinEsc
        '
        Me.BttPinEsc.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttPinEsc.Location = New System.Drawing.Point(395, 245)
        Me.BttPinEsc.Name = "BttPinEsc"
        Me.BttPinEsc.Size = New System.Drawing.Size(105, 25)
        Me.BttPinEsc.TabIndex = 2
        Me.BttPinEsc.Text = "ОТМЕНИТЬ"
        Me.BttPinEsc.UseVisualStyleBackColor = True
        '
        'PanBackGrnd
        '
        Me.PanBackGrnd.BackColor = System.Drawing.Color.White
        Me.PanBackGrnd.Controls.Add(Me.BttPinEsc)
        Me.PanBackGrnd.Controls.Add(Me.FormAccsSetPictureBox1)
        Me.PanBackGrnd.Controls.Add(Me.BttPinOk)
        Me.PanBackGrnd.Controls.Add(Me.TxBoxPin)
        Me.PanBackGrnd.Controls.Add(Me.FormAccsSetLabel1)
        Me.PanBackGrnd.Controls.Add(Me.FormAccsSetLabel3)
        Me.PanBackGrnd.Controls.Add(Me.FormAccsSetLabel2)
        Me.PanBackGrnd.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGrnd.Name = "PanBackGrnd"
        Me.PanBackGrnd.Size = New System.Drawing.Size(510, 280)
        Me.PanBackGrnd.TabIndex = 6
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(493, 5)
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
        Me.LblNameForm.Location = New System.Drawing.Point(4, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(515, 21)
        Me.LblNameForm.TabIndex = 17
        Me.LblNameForm.Text = "Доступ к редактированию настроек программы"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormAccsSet
        '
        Me.AcceptButton = Me.BttPinOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttPinEsc
        Me.ClientSize = New System.Drawing.Size(558, 328)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGrnd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(560, 330)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(560, 330)
        Me.Name = "FormAccsSet"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.FormAccsSetPictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBackGrnd.ResumeLayout(False)
        Me.PanBackGrnd.PerformLayout()
        Me.PanBttClose.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAccsSetPictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FormAccsSetLabel1 As System.Windows.Forms.Label
    Friend WithEvents FormAccsSetLabel2 As System.Windows.Forms.Label
    Friend WithEvents FormAccsSetLabel3 As System.Windows.Forms.Label
    Friend WithEvents TxBoxPin As System.Windows.Forms.TextBox
    Friend WithEvents BttPinOk As System.Windows.Forms.Button
    Friend WithEvents BttPinEsc As System.Windows.Forms.Button
    Friend WithEvents PanBackGrnd As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
End Class
