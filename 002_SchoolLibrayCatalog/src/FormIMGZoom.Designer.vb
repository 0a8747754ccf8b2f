<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormIMGZoom
    Inherits System.Windows.Forms.Form

    'Форма переопределяет метод Dispose для очистки списка компонентов.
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
        Me.PicBoxCOVER = New System.Windows.Forms.PictureBox()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttMeClose = New System.Windows.Forms.Button()
        Me.LblFormHeader = New System.Windows.Forms.Label()
        Me.BttImgEdit = New System.Windows.Forms.Button()
        Me.PanBttImgEdit = New System.Windows.Forms.Panel()
        Me.OpnFileDlg = New System.Windows.Forms.OpenFileDialog()
        Me.PicBoxCOVERNew = New System.Windows.Forms.PictureBox()
        CType(Me.PicBoxCOVER, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttClose.SuspendLayout()
        Me.PanBttImgEdit.SuspendLayout()
        CType(Me.PicBoxCOVERNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicBoxCOVER
        '
        Me.PicBoxCOVER.BackColor = System.Drawing.Color.White
        Me.PicBoxCOVER.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBoxCOVER.Location = New System.Drawing.Point(25, 25)
        Me.PicBoxCOVER.Name = "PicBoxCOVER"
        Me.PicBoxCOVER.Size = New System.Drawing.Size(450, 600)
        Me.PicBoxCOVER.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxCOVER.TabIndex = 0
        Me.PicBoxCOVER.TabStop = False
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttMeClose)
        Me.PanBttClose.Location = New System.Drawing.Point(433, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 6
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
        Me.LblFormHeader.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LblFormHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFormHeader.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblFormHeader.Location = New System.Drawing.Point(5, 37)
        Me.LblFormHeader.Name = "LblFormHeader"
        Me.LblFormHeader.Size = New System.Drawing.Size(455, 21)
        Me.LblFormHeader.TabIndex = 5
        Me.LblFormHeader.Text = "Увеличенное изображение обложки"
        '
        'BttImgEdit
        '
        Me.BttImgEdit.Location = New System.Drawing.Point(15, 5)
        Me.BttImgEdit.Name = "BttImgEdit"
        Me.BttImgEdit.Size = New System.Drawing.Size(200, 30)
        Me.BttImgEdit.TabIndex = 7
        Me.BttImgEdit.Text = "ЗАМЕНИТЬ  ОБЛОЖКУ"
        Me.BttImgEdit.UseVisualStyleBackColor = True
        '
        'PanBttImgEdit
        '
        Me.PanBttImgEdit.BackColor = System.Drawing.Color.SteelBlue
        Me.PanBttImgEdit.Controls.Add(Me.BttImgEdit)
        Me.PanBttImgEdit.Location = New System.Drawing.Point(260, 565)
        Me.PanBttImgEdit.Name = "PanBttImgEdit"
        Me.PanBttImgEdit.Size = New System.Drawing.Size(230, 40)
        Me.PanBttImgEdit.TabIndex = 8
        Me.PanBttImgEdit.Visible = False
        '
        'OpnFileDlg
        '
        Me.OpnFileDlg.Filter = "Файлы изображений (*.jpg)|*.jpg;*.bmp"
        Me.OpnFileDlg.Title = "ВЫБОР  ИЗОБРАЖЕНИЯ"
        '
        'PicBoxCOVERNew
        '
        Me.PicBoxCOVERNew.BackColor = System.Drawing.Color.White
        Me.PicBoxCOVERNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBoxCOVERNew.Location = New System.Drawing.Point(25, 25)
        Me.PicBoxCOVERNew.Name = "PicBoxCOVERNew"
        Me.PicBoxCOVERNew.Size = New System.Drawing.Size(450, 600)
        Me.PicBoxCOVERNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBoxCOVERNew.TabIndex = 9
        Me.PicBoxCOVERNew.TabStop = False
        Me.PicBoxCOVERNew.Visible = False
        '
        'FormIMGZoom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttMeClose
        Me.ClientSize = New System.Drawing.Size(498, 648)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttImgEdit)
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblFormHeader)
        Me.Controls.Add(Me.PicBoxCOVER)
        Me.Controls.Add(Me.PicBoxCOVERNew)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(500, 650)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(500, 650)
        Me.Name = "FormIMGZoom"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PicBoxCOVER, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBttImgEdit.ResumeLayout(False)
        CType(Me.PicBoxCOVERNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PicBoxCOVER As System.Windows.Forms.PictureBox
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttMeClose As System.Windows.Forms.Button
    Friend WithEvents LblFormHeader As System.Windows.Forms.Label
    Friend WithEvents BttImgEdit As System.Windows.Forms.Button
    Friend WithEvents PanBttImgEdit As System.Windows.Forms.Panel
    Friend WithEvents OpnFileDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PicBoxCOVERNew As System.Windows.Forms.PictureBox
End Class
