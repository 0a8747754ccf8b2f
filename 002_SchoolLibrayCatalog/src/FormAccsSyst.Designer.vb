<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAccsSyst
    Inherits System.Windows.Forms.Form

    'Form переопределяет dispose для очистки списка компонентов.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAccsSyst))
        Me.ВttEsc = New System.Windows.Forms.Button()
        Me.BttOk = New System.Windows.Forms.Button()
        Me.TxBoxPIN = New System.Windows.Forms.TextBox()
        Me.FormAccsSystLabel3 = New System.Windows.Forms.Label()
        Me.FormAccsSystLabel2 = New System.Windows.Forms.Label()
        Me.FormAccsSystLabel1 = New System.Windows.Forms.Label()
        Me.FormAccsSystPictureBox = New System.Windows.Forms.PictureBox()
        Me.PanBackGrnd = New System.Windows.Forms.Panel()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        CType(Me.FormAccsSystPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBackGrnd.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.SuspendLayout()
        '
        'ВttEsc
        '
        Me.ВttEsc.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ВttEsc.Location = New System.Drawing.Point(395, 235)
        Me.ВttEsc.Name = "ВttEsc"
        Me.ВttEsc.Size = New System.Drawing.Size(105, 25)
        Me.ВttEsc.TabIndex = 9
        Me.ВttEsc.Text = "ОТМЕНИТЬ"
        Me.ВttEsc.UseVisualStyleBackColor = True
        '
        'BttOk
        '
        Me.BttOk.Location = New System.Drawing.Point(280, 235)
        Me.BttOk.Name = "BttOk"
        Me.BttOk.Size = New System.Drawing.Size(105, 25)
        Me.BttOk.TabIndex = 8
        Me.BttOk.Text = "ПРИНЯТЬ"
        Me.BttOk.UseVisualStyleBackColor = True
        '
        'TxBoxPIN
        '
        Me.TxBoxPIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxBoxPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxPIN.Location = New System.Drawing.Point(210, 165)
        Me.TxBoxPIN.MaxLength = 5
        Me.TxBoxPIN.Name = "TxBoxPIN"
        Me.TxBoxPIN.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxBoxPIN.Size = New System.Drawing.Size(260, 38)
        Me.TxBoxPIN.TabIndex = 6
        Me.TxBoxPIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormAccsSystLabel3
        '
        Me.FormAccsSystLabel3.AutoSize = True
        Me.FormAccsSystLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAccsSystLabel3.ForeColor = System.Drawing.Color.Gray
        Me.FormAccsSystLabel3.Location = New System.Drawing.Point(195, 140)
        Me.FormAccsSystLabel3.Name = "FormAccsSystLabel3"
        Me.FormAccsSystLabel3.Size = New System.Drawing.Size(291, 16)
        Me.FormAccsSystLabel3.TabIndex = 12
        Me.FormAccsSystLabel3.Text = "Введите ПИН-код, указанный в настройках"
        '
        'FormAccsSystLabel2
        '
        Me.FormAccsSystLabel2.AutoSize = True
        Me.FormAccsSystLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAccsSystLabel2.Location = New System.Drawing.Point(205, 105)
        Me.FormAccsSystLabel2.Name = "FormAccsSystLabel2"
        Me.FormAccsSystLabel2.Size = New System.Drawing.Size(271, 24)
        Me.FormAccsSystLabel2.TabIndex = 11
        Me.FormAccsSystLabel2.Text = "ЗАПРЕЩЕН ВЛАДЕЛЬЦЕМ"
        '
        'FormAccsSystLabel1
        '
        Me.FormAccsSystLabel1.AutoSize = True
        Me.FormAccsSystLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormAccsSystLabel1.Location = New System.Drawing.Point(195, 55)
        Me.FormAccsSystLabel1.Name = "FormAccsSystLabel1"
        Me.FormAccsSystLabel1.Size = New System.Drawing.Size(292, 40)
        Me.FormAccsSystLabel1.TabIndex = 10
        Me.FormAccsSystLabel1.Text = "Доступ к просмотру содержимого БД" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "и к основным настройкам программы"
        '
        'FormAccsSystPictureBox
        '
        Me.FormAccsSystPictureBox.Image = CType(resources.GetObject("FormAccsSystPictureBox.Image"), System.Drawing.Image)
        Me.FormAccsSystPictureBox.Location = New System.Drawing.Point(10, 55)
        Me.FormAccsSystPictureBox.Name = "FormAccsSystPictureBox"
        Me.FormAccsSystPictureBox.Size = New System.Drawing.Size(160, 206)
        Me.FormAccsSystPictureBox.TabIndex = 7
        Me.FormAccsSystPictureBox.TabStop = False
        '
        'PanBackGrnd
        '
        Me.PanBackGrnd.BackColor = System.Drawing.Color.White
        Me.PanBackGrnd.Controls.Add(Me.FormAccsSystPictureBox)
        Me.PanBackGrnd.Controls.Add(Me.ВttEsc)
        Me.PanBackGrnd.Controls.Add(Me.FormAccsSystLabel1)
        Me.PanBackGrnd.Controls.Add(Me.BttOk)
        Me.PanBackGrnd.Controls.Add(Me.FormAccsSystLabel2)
        Me.PanBackGrnd.Controls.Add(Me.TxBoxPIN)
        Me.PanBackGrnd.Controls.Add(Me.FormAccsSystLabel3)
        Me.PanBackGrnd.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGrnd.Name = "PanBackGrnd"
        Me.PanBackGrnd.Size = New System.Drawing.Size(510, 270)
        Me.PanBackGrnd.TabIndex = 13
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(493, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 14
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
        Me.LblNameForm.TabIndex = 15
        Me.LblNameForm.Text = "Доступ к защищенным функциям"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormAccsSyst
        '
        Me.AcceptButton = Me.BttOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.ВttEsc
        Me.ClientSize = New System.Drawing.Size(558, 318)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGrnd)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(560, 320)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(560, 320)
        Me.Name = "FormAccsSyst"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.FormAccsSystPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBackGrnd.ResumeLayout(False)
        Me.PanBackGrnd.PerformLayout()
        Me.PanBttClose.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ВttEsc As System.Windows.Forms.Button
    Friend WithEvents BttOk As System.Windows.Forms.Button
    Friend WithEvents TxBoxPIN As System.Windows.Forms.TextBox
    Friend WithEvents FormAccsSystLabel3 As System.Windows.Forms.Label
    Friend WithEvents FormAccsSystLabel2 As System.Windows.Forms.Label
    Friend WithEvents FormAccsSystLabel1 As System.Windows.Forms.Label
    Friend WithEvents FormAccsSystPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PanBackGrnd As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label

End Class
