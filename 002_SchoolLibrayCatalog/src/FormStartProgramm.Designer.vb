<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStartProgramm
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
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBarLoader = New System.Windows.Forms.ProgressBar()
        Me.PicBox = New System.Windows.Forms.PictureBox()
        Me.LblHdrMode = New System.Windows.Forms.Label()
        CType(Me.PicBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'ProgressBarLoader
        '
        Me.ProgressBarLoader.Location = New System.Drawing.Point(0, 377)
        Me.ProgressBarLoader.Name = "ProgressBarLoader"
        Me.ProgressBarLoader.Size = New System.Drawing.Size(700, 3)
        Me.ProgressBarLoader.TabIndex = 0
        '
        'PicBox
        '
        Me.PicBox.BackColor = System.Drawing.Color.Transparent
        Me.PicBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PicBox.Image = My.Resources.Resource1.Logo
        Me.PicBox.Location = New System.Drawing.Point(0, 0)
        Me.PicBox.Name = "PicBox"
        Me.PicBox.Size = New System.Drawing.Size(700, 380)
        Me.PicBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBox.TabIndex = 1
        Me.PicBox.TabStop = False
        '
        'LblHdrMode
        '
        Me.LblHdrMode.BackColor = System.Drawing.Color.Gainsboro
        Me.LblHdrMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrMode.ForeColor = System.Drawing.Color.SlateBlue
        Me.LblHdrMode.Location = New System.Drawing.Point(475, 10)
        Me.LblHdrMode.Name = "LblHdrMode"
        Me.LblHdrMode.Size = New System.Drawing.Size(215, 23)
        Me.LblHdrMode.TabIndex = 3
        Me.LblHdrMode.Text = "Модуль подготовки отчетов"
        Me.LblHdrMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormStartProgramm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(700, 380)
        Me.Controls.Add(Me.LblHdrMode)
        Me.Controls.Add(Me.ProgressBarLoader)
        Me.Controls.Add(Me.PicBox)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormStartProgramm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PicBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBarLoader As System.Windows.Forms.ProgressBar
    Friend WithEvents PicBox As System.Windows.Forms.PictureBox
    Friend WithEvents LblHdrMode As System.Windows.Forms.Label

End Class
