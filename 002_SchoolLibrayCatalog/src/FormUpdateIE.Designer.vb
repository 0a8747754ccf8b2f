<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUpdateIE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormUpdateIE))
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttMeClose = New System.Windows.Forms.Button()
        Me.LblFormHeader = New System.Windows.Forms.Label()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.Lbl02 = New System.Windows.Forms.Label()
        Me.PicBox1 = New System.Windows.Forms.PictureBox()
        Me.Btt2 = New System.Windows.Forms.Button()
        Me.BttHelp = New System.Windows.Forms.Button()
        Me.Lbl01 = New System.Windows.Forms.Label()
        Me.PanBttClose.SuspendLayout()
        Me.PanBackGround.SuspendLayout()
        CType(Me.PicBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttMeClose)
        Me.PanBttClose.Location = New System.Drawing.Point(583, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 10
        '
        'BttMeClose
        '
        Me.BttMeClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttMeClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        Me.LblFormHeader.BackColor = System.Drawing.Color.Coral
        Me.LblFormHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFormHeader.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblFormHeader.Location = New System.Drawing.Point(5, 37)
        Me.LblFormHeader.Name = "LblFormHeader"
        Me.LblFormHeader.Size = New System.Drawing.Size(600, 21)
        Me.LblFormHeader.TabIndex = 9
        Me.LblFormHeader.Text = "Обновите Internet Explorer"
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.Lbl02)
        Me.PanBackGround.Controls.Add(Me.PicBox1)
        Me.PanBackGround.Controls.Add(Me.Btt2)
        Me.PanBackGround.Controls.Add(Me.BttHelp)
        Me.PanBackGround.Controls.Add(Me.Lbl01)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.MaximumSize = New System.Drawing.Size(600, 350)
        Me.PanBackGround.MinimumSize = New System.Drawing.Size(600, 350)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(600, 350)
        Me.PanBackGround.TabIndex = 11
        '
        'Lbl02
        '
        Me.Lbl02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lbl02.Location = New System.Drawing.Point(22, 190)
        Me.Lbl02.Name = "Lbl02"
        Me.Lbl02.Size = New System.Drawing.Size(560, 95)
        Me.Lbl02.TabIndex = 3
        Me.Lbl02.Text = resources.GetString("Lbl02.Text")
        '
        'PicBox1
        '
        Me.PicBox1.Image = My.Resources.Resource1.Logo
        Me.PicBox1.Location = New System.Drawing.Point(25, 65)
        Me.PicBox1.Name = "PicBox1"
        Me.PicBox1.Size = New System.Drawing.Size(185, 110)
        Me.PicBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBox1.TabIndex = 2
        Me.PicBox1.TabStop = False
        '
        'Btt2
        '
        Me.Btt2.Location = New System.Drawing.Point(410, 300)
        Me.Btt2.Name = "Btt2"
        Me.Btt2.Size = New System.Drawing.Size(170, 30)
        Me.Btt2.TabIndex = 1
        Me.Btt2.Text = "НАПОМНИТЬ ПОЗЖЕ"
        Me.Btt2.UseVisualStyleBackColor = True
        '
        'BttHelp
        '
        Me.BttHelp.Location = New System.Drawing.Point(225, 300)
        Me.BttHelp.Name = "BttHelp"
        Me.BttHelp.Size = New System.Drawing.Size(170, 30)
        Me.BttHelp.TabIndex = 1
        Me.BttHelp.Text = "ПОМОЩЬ по УСТАНОВКЕ"
        Me.BttHelp.UseVisualStyleBackColor = True
        '
        'Lbl01
        '
        Me.Lbl01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lbl01.Location = New System.Drawing.Point(215, 65)
        Me.Lbl01.Name = "Lbl01"
        Me.Lbl01.Size = New System.Drawing.Size(382, 110)
        Me.Lbl01.TabIndex = 0
        Me.Lbl01.Text = resources.GetString("Lbl01.Text")
        '
        'FormUpdateIE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(648, 398)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblFormHeader)
        Me.Controls.Add(Me.PanBackGround)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(650, 400)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(650, 400)
        Me.Name = "FormUpdateIE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBackGround.ResumeLayout(False)
        CType(Me.PicBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttMeClose As System.Windows.Forms.Button
    Friend WithEvents LblFormHeader As System.Windows.Forms.Label
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents Lbl01 As System.Windows.Forms.Label
    Friend WithEvents Btt2 As System.Windows.Forms.Button
    Friend WithEvents BttHelp As System.Windows.Forms.Button
    Friend WithEvents PicBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl02 As System.Windows.Forms.Label
End Class
