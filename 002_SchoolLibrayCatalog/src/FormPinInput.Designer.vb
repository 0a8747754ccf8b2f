<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPinInput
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
        Me.LblInfoText = New System.Windows.Forms.Label()
        Me.TxtBoxPinInput = New System.Windows.Forms.TextBox()
        Me.BttPINaccept = New System.Windows.Forms.Button()
        Me.PanBackGround.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.LblInfoText)
        Me.PanBackGround.Controls.Add(Me.TxtBoxPinInput)
        Me.PanBackGround.Location = New System.Drawing.Point(20, 20)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(410, 160)
        Me.PanBackGround.TabIndex = 1
        '
        'LblInfoText
        '
        Me.LblInfoText.AutoSize = True
        Me.LblInfoText.ForeColor = System.Drawing.Color.DarkGray
        Me.LblInfoText.Location = New System.Drawing.Point(119, 137)
        Me.LblInfoText.Name = "LblInfoText"
        Me.LblInfoText.Size = New System.Drawing.Size(279, 13)
        Me.LblInfoText.TabIndex = 2
        Me.LblInfoText.Text = "Введите предоставленный пинкод и нажмите «Enter»"
        '
        'TxtBoxPinInput
        '
        Me.TxtBoxPinInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBoxPinInput.Location = New System.Drawing.Point(60, 60)
        Me.TxtBoxPinInput.MaxLength = 15
        Me.TxtBoxPinInput.Name = "TxtBoxPinInput"
        Me.TxtBoxPinInput.Size = New System.Drawing.Size(290, 40)
        Me.TxtBoxPinInput.TabIndex = 1
        Me.TxtBoxPinInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtBoxPinInput.UseSystemPasswordChar = True
        '
        'BttPINaccept
        '
        Me.BttPINaccept.Location = New System.Drawing.Point(355, 227)
        Me.BttPINaccept.Name = "BttPINaccept"
        Me.BttPINaccept.Size = New System.Drawing.Size(75, 23)
        Me.BttPINaccept.TabIndex = 0
        Me.BttPINaccept.TabStop = False
        Me.BttPINaccept.Text = "- - - - - - -"
        Me.BttPINaccept.UseVisualStyleBackColor = True
        '
        'FormPinInput
        '
        Me.AcceptButton = Me.BttPINaccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(450, 200)
        Me.ControlBox = False
        Me.Controls.Add(Me.BttPINaccept)
        Me.Controls.Add(Me.PanBackGround)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(450, 200)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(450, 200)
        Me.Name = "FormPinInput"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.PanBackGround.ResumeLayout(False)
        Me.PanBackGround.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents TxtBoxPinInput As System.Windows.Forms.TextBox
    Friend WithEvents BttPINaccept As System.Windows.Forms.Button
    Friend WithEvents LblInfoText As System.Windows.Forms.Label
End Class
