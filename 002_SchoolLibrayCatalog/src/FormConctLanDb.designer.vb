<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConctLanDb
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
        Me.LblNameWindow = New System.Windows.Forms.Label()
        Me.PanConnect = New System.Windows.Forms.Panel()
        Me.LblTipsCnnct = New System.Windows.Forms.Label()
        Me.BttOpenFileDialog = New System.Windows.Forms.Button()
        Me.PicBoxDbCnnct = New System.Windows.Forms.PictureBox()
        Me.TxBoxDbPathCnnct = New System.Windows.Forms.TextBox()
        Me.BttESC1 = New System.Windows.Forms.Button()
        Me.BttCnnctOk = New System.Windows.Forms.Button()
        Me.LblHdrCnnct = New System.Windows.Forms.Label()
        Me.DialogSelectFileDB = New System.Windows.Forms.OpenFileDialog()
        Me.DialogSelectFolderDB = New System.Windows.Forms.FolderBrowserDialog()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.LblFormInfo = New System.Windows.Forms.Label()
        Me.PicBoxFormInfo = New System.Windows.Forms.PictureBox()
        Me.PanCreate = New System.Windows.Forms.Panel()
        Me.LblTipsCreate = New System.Windows.Forms.Label()
        Me.BttOpenFolderDialog = New System.Windows.Forms.Button()
        Me.PicBoxDbCreate = New System.Windows.Forms.PictureBox()
        Me.TxBoxDbPathCreate = New System.Windows.Forms.TextBox()
        Me.BttESC2 = New System.Windows.Forms.Button()
        Me.BttCreateOk = New System.Windows.Forms.Button()
        Me.LblHdrCreate = New System.Windows.Forms.Label()
        Me.PanBttHlp = New System.Windows.Forms.Panel()
        Me.BttHelp = New System.Windows.Forms.Button()
        Me.PanHelp = New System.Windows.Forms.Panel()
        Me.LblHelpText = New System.Windows.Forms.Label()
        Me.PanBttClose.SuspendLayout()
        Me.PanConnect.SuspendLayout()
        CType(Me.PicBoxDbCnnct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBackGround.SuspendLayout()
        CType(Me.PicBoxFormInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanCreate.SuspendLayout()
        CType(Me.PicBoxDbCreate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttHlp.SuspendLayout()
        Me.PanHelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(533, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 102
        '
        'BttClose
        '
        Me.BttClose.BackColor = System.Drawing.Color.LightGray
        Me.BttClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttClose.FlatAppearance.BorderSize = 0
        Me.BttClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClose.ForeColor = System.Drawing.Color.White
        Me.BttClose.Location = New System.Drawing.Point(6, 6)
        Me.BttClose.Name = "BttClose"
        Me.BttClose.Size = New System.Drawing.Size(48, 48)
        Me.BttClose.TabIndex = 102
        Me.BttClose.Text = "X"
        Me.BttClose.UseVisualStyleBackColor = False
        '
        'LblNameWindow
        '
        Me.LblNameWindow.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LblNameWindow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameWindow.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameWindow.Location = New System.Drawing.Point(5, 39)
        Me.LblNameWindow.Name = "LblNameWindow"
        Me.LblNameWindow.Size = New System.Drawing.Size(550, 21)
        Me.LblNameWindow.TabIndex = 104
        Me.LblNameWindow.Text = "Работа с удаленной базой данных"
        Me.LblNameWindow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanConnect
        '
        Me.PanConnect.BackColor = System.Drawing.Color.White
        Me.PanConnect.Controls.Add(Me.LblTipsCnnct)
        Me.PanConnect.Controls.Add(Me.BttOpenFileDialog)
        Me.PanConnect.Controls.Add(Me.PicBoxDbCnnct)
        Me.PanConnect.Controls.Add(Me.TxBoxDbPathCnnct)
        Me.PanConnect.Controls.Add(Me.BttESC1)
        Me.PanConnect.Controls.Add(Me.BttCnnctOk)
        Me.PanConnect.Controls.Add(Me.LblHdrCnnct)
        Me.PanConnect.Enabled = False
        Me.PanConnect.Location = New System.Drawing.Point(25, 25)
        Me.PanConnect.MaximumSize = New System.Drawing.Size(550, 250)
        Me.PanConnect.MinimumSize = New System.Drawing.Size(550, 200)
        Me.PanConnect.Name = "PanConnect"
        Me.PanConnect.Size = New System.Drawing.Size(550, 200)
        Me.PanConnect.TabIndex = 103
        Me.PanConnect.Visible = False
        '
        'LblTipsCnnct
        '
        Me.LblTipsCnnct.AutoSize = True
        Me.LblTipsCnnct.ForeColor = System.Drawing.Color.Gray
        Me.LblTipsCnnct.Location = New System.Drawing.Point(17, 167)
        Me.LblTipsCnnct.Name = "LblTipsCnnct"
        Me.LblTipsCnnct.Size = New System.Drawing.Size(47, 13)
        Me.LblTipsCnnct.TabIndex = 6
        Me.LblTipsCnnct.Text = "Connect"
        '
        'BttOpenFileDialog
        '
        Me.BttOpenFileDialog.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BttOpenFileDialog.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.BttOpenFileDialog.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttOpenFileDialog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttOpenFileDialog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOpenFileDialog.Location = New System.Drawing.Point(500, 92)
        Me.BttOpenFileDialog.Name = "BttOpenFileDialog"
        Me.BttOpenFileDialog.Size = New System.Drawing.Size(30, 26)
        Me.BttOpenFileDialog.TabIndex = 5
        Me.BttOpenFileDialog.Text = "..."
        Me.BttOpenFileDialog.UseVisualStyleBackColor = True
        '
        'PicBoxDbCnnct
        '
        Me.PicBoxDbCnnct.Image = My.Resources.Resource1.db_cloud_48
        Me.PicBoxDbCnnct.Location = New System.Drawing.Point(20, 70)
        Me.PicBoxDbCnnct.Name = "PicBoxDbCnnct"
        Me.PicBoxDbCnnct.Size = New System.Drawing.Size(48, 48)
        Me.PicBoxDbCnnct.TabIndex = 4
        Me.PicBoxDbCnnct.TabStop = False
        '
        'TxBoxDbPathCnnct
        '
        Me.TxBoxDbPathCnnct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxDbPathCnnct.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxDbPathCnnct.ForeColor = System.Drawing.Color.MediumBlue
        Me.TxBoxDbPathCnnct.Location = New System.Drawing.Point(85, 92)
        Me.TxBoxDbPathCnnct.MaxLength = 255
        Me.TxBoxDbPathCnnct.Name = "TxBoxDbPathCnnct"
        Me.TxBoxDbPathCnnct.Size = New System.Drawing.Size(400, 26)
        Me.TxBoxDbPathCnnct.TabIndex = 3
        '
        'BttESC1
        '
        Me.BttESC1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC1.Location = New System.Drawing.Point(380, 150)
        Me.BttESC1.Name = "BttESC1"
        Me.BttESC1.Size = New System.Drawing.Size(150, 30)
        Me.BttESC1.TabIndex = 2
        Me.BttESC1.Text = "ОТМЕНА"
        Me.BttESC1.UseVisualStyleBackColor = True
        '
        'BttCnnctOk
        '
        Me.BttCnnctOk.Location = New System.Drawing.Point(215, 150)
        Me.BttCnnctOk.Name = "BttCnnctOk"
        Me.BttCnnctOk.Size = New System.Drawing.Size(150, 30)
        Me.BttCnnctOk.TabIndex = 1
        Me.BttCnnctOk.Text = "ПОДКЛЮЧЕНИЕ"
        Me.BttCnnctOk.UseVisualStyleBackColor = True
        '
        'LblHdrCnnct
        '
        Me.LblHdrCnnct.AutoSize = True
        Me.LblHdrCnnct.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrCnnct.Location = New System.Drawing.Point(80, 65)
        Me.LblHdrCnnct.Name = "LblHdrCnnct"
        Me.LblHdrCnnct.Size = New System.Drawing.Size(288, 18)
        Me.LblHdrCnnct.TabIndex = 0
        Me.LblHdrCnnct.Text = "Укажите путь к удаленной базе данных:"
        '
        'DialogSelectFileDB
        '
        Me.DialogSelectFileDB.FileName = "*.sldb"
        Me.DialogSelectFileDB.Filter = "Базы данных|*.sldb"
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.LblFormInfo)
        Me.PanBackGround.Controls.Add(Me.PicBoxFormInfo)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.MaximumSize = New System.Drawing.Size(550, 250)
        Me.PanBackGround.MinimumSize = New System.Drawing.Size(550, 200)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(550, 200)
        Me.PanBackGround.TabIndex = 104
        '
        'LblFormInfo
        '
        Me.LblFormInfo.AutoSize = True
        Me.LblFormInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFormInfo.ForeColor = System.Drawing.Color.Gray
        Me.LblFormInfo.Location = New System.Drawing.Point(241, 136)
        Me.LblFormInfo.Name = "LblFormInfo"
        Me.LblFormInfo.Size = New System.Drawing.Size(299, 60)
        Me.LblFormInfo.TabIndex = 1
        Me.LblFormInfo.Text = "Создать общедоступную," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "или подключиться к созданной ранее" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "общедоступной ба" & _
    "зе данных"
        '
        'PicBoxFormInfo
        '
        Me.PicBoxFormInfo.BackgroundImage = My.Resources.Resource1.Logo
        Me.PicBoxFormInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicBoxFormInfo.Location = New System.Drawing.Point(5, 65)
        Me.PicBoxFormInfo.Name = "PicBoxFormInfo"
        Me.PicBoxFormInfo.Size = New System.Drawing.Size(230, 130)
        Me.PicBoxFormInfo.TabIndex = 0
        Me.PicBoxFormInfo.TabStop = False
        '
        'PanCreate
        '
        Me.PanCreate.BackColor = System.Drawing.Color.White
        Me.PanCreate.Controls.Add(Me.LblTipsCreate)
        Me.PanCreate.Controls.Add(Me.BttOpenFolderDialog)
        Me.PanCreate.Controls.Add(Me.PicBoxDbCreate)
        Me.PanCreate.Controls.Add(Me.TxBoxDbPathCreate)
        Me.PanCreate.Controls.Add(Me.BttESC2)
        Me.PanCreate.Controls.Add(Me.BttCreateOk)
        Me.PanCreate.Controls.Add(Me.LblHdrCreate)
        Me.PanCreate.Enabled = False
        Me.PanCreate.Location = New System.Drawing.Point(25, 25)
        Me.PanCreate.MaximumSize = New System.Drawing.Size(550, 250)
        Me.PanCreate.MinimumSize = New System.Drawing.Size(550, 200)
        Me.PanCreate.Name = "PanCreate"
        Me.PanCreate.Size = New System.Drawing.Size(550, 200)
        Me.PanCreate.TabIndex = 105
        Me.PanCreate.Visible = False
        '
        'LblTipsCreate
        '
        Me.LblTipsCreate.AutoSize = True
        Me.LblTipsCreate.ForeColor = System.Drawing.Color.Gray
        Me.LblTipsCreate.Location = New System.Drawing.Point(17, 167)
        Me.LblTipsCreate.Name = "LblTipsCreate"
        Me.LblTipsCreate.Size = New System.Drawing.Size(38, 13)
        Me.LblTipsCreate.TabIndex = 7
        Me.LblTipsCreate.Text = "Create"
        '
        'BttOpenFolderDialog
        '
        Me.BttOpenFolderDialog.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BttOpenFolderDialog.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.BttOpenFolderDialog.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttOpenFolderDialog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttOpenFolderDialog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOpenFolderDialog.Location = New System.Drawing.Point(500, 92)
        Me.BttOpenFolderDialog.Name = "BttOpenFolderDialog"
        Me.BttOpenFolderDialog.Size = New System.Drawing.Size(30, 26)
        Me.BttOpenFolderDialog.TabIndex = 5
        Me.BttOpenFolderDialog.Text = "..."
        Me.BttOpenFolderDialog.UseVisualStyleBackColor = True
        '
        'PicBoxDbCreate
        '
        Me.PicBoxDbCreate.Image = My.Resources.Resource1.db_cloud_48
        Me.PicBoxDbCreate.Location = New System.Drawing.Point(20, 70)
        Me.PicBoxDbCreate.Name = "PicBoxDbCreate"
        Me.PicBoxDbCreate.Size = New System.Drawing.Size(48, 48)
        Me.PicBoxDbCreate.TabIndex = 4
        Me.PicBoxDbCreate.TabStop = False
        '
        'TxBoxDbPathCreate
        '
        Me.TxBoxDbPathCreate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxDbPathCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxDbPathCreate.ForeColor = System.Drawing.Color.MediumBlue
        Me.TxBoxDbPathCreate.Location = New System.Drawing.Point(85, 92)
        Me.TxBoxDbPathCreate.MaxLength = 255
        Me.TxBoxDbPathCreate.Name = "TxBoxDbPathCreate"
        Me.TxBoxDbPathCreate.Size = New System.Drawing.Size(400, 26)
        Me.TxBoxDbPathCreate.TabIndex = 3
        '
        'BttESC2
        '
        Me.BttESC2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC2.Location = New System.Drawing.Point(380, 150)
        Me.BttESC2.Name = "BttESC2"
        Me.BttESC2.Size = New System.Drawing.Size(150, 30)
        Me.BttESC2.TabIndex = 2
        Me.BttESC2.Text = "ОТМЕНА"
        Me.BttESC2.UseVisualStyleBackColor = True
        '
        'BttCreateOk
        '
        Me.BttCreateOk.Location = New System.Drawing.Point(215, 150)
        Me.BttCreateOk.Name = "BttCreateOk"
        Me.BttCreateOk.Size = New System.Drawing.Size(150, 30)
        Me.BttCreateOk.TabIndex = 1
        Me.BttCreateOk.Text = "СОЗДАТЬ БАЗУ"
        Me.BttCreateOk.UseVisualStyleBackColor = True
        '
        'LblHdrCreate
        '
        Me.LblHdrCreate.AutoSize = True
        Me.LblHdrCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHdrCreate.Location = New System.Drawing.Point(80, 65)
        Me.LblHdrCreate.Name = "LblHdrCreate"
        Me.LblHdrCreate.Size = New System.Drawing.Size(313, 18)
        Me.LblHdrCreate.TabIndex = 0
        Me.LblHdrCreate.Text = "Укажите путь к общедоступной директории"
        '
        'PanBttHlp
        '
        Me.PanBttHlp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttHlp.BackColor = System.Drawing.Color.Snow
        Me.PanBttHlp.Controls.Add(Me.BttHelp)
        Me.PanBttHlp.Location = New System.Drawing.Point(500, 20)
        Me.PanBttHlp.Name = "PanBttHlp"
        Me.PanBttHlp.Size = New System.Drawing.Size(50, 50)
        Me.PanBttHlp.TabIndex = 106
        '
        'BttHelp
        '
        Me.BttHelp.BackColor = System.Drawing.Color.Gainsboro
        Me.BttHelp.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttHelp.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttHelp.Font = New System.Drawing.Font("Century", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttHelp.ForeColor = System.Drawing.Color.White
        Me.BttHelp.Location = New System.Drawing.Point(5, 5)
        Me.BttHelp.Name = "BttHelp"
        Me.BttHelp.Size = New System.Drawing.Size(40, 40)
        Me.BttHelp.TabIndex = 4
        Me.BttHelp.Text = "?"
        Me.BttHelp.UseVisualStyleBackColor = False
        '
        'PanHelp
        '
        Me.PanHelp.BackColor = System.Drawing.Color.White
        Me.PanHelp.Controls.Add(Me.LblHelpText)
        Me.PanHelp.Location = New System.Drawing.Point(25, 25)
        Me.PanHelp.MaximumSize = New System.Drawing.Size(550, 250)
        Me.PanHelp.MinimumSize = New System.Drawing.Size(550, 200)
        Me.PanHelp.Name = "PanHelp"
        Me.PanHelp.Size = New System.Drawing.Size(550, 200)
        Me.PanHelp.TabIndex = 107
        '
        'LblHelpText
        '
        Me.LblHelpText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelpText.Location = New System.Drawing.Point(25, 55)
        Me.LblHelpText.Name = "LblHelpText"
        Me.LblHelpText.Size = New System.Drawing.Size(500, 135)
        Me.LblHelpText.TabIndex = 0
        Me.LblHelpText.Text = "ЭТА ПАНЕЛЬ ДОЛЖНА ОСТАВАТЬСЯ ВЕРХНЕЙ НАД ВСЕМИ"
        '
        'FormConctLanDb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC1
        Me.ClientSize = New System.Drawing.Size(598, 248)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttHlp)
        Me.Controls.Add(Me.LblNameWindow)
        Me.Controls.Add(Me.PanHelp)
        Me.Controls.Add(Me.PanCreate)
        Me.Controls.Add(Me.PanConnect)
        Me.Controls.Add(Me.PanBackGround)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 250)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 250)
        Me.Name = "FormConctLanDb"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBttClose.ResumeLayout(False)
        Me.PanConnect.ResumeLayout(False)
        Me.PanConnect.PerformLayout()
        CType(Me.PicBoxDbCnnct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBackGround.ResumeLayout(False)
        Me.PanBackGround.PerformLayout()
        CType(Me.PicBoxFormInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanCreate.ResumeLayout(False)
        Me.PanCreate.PerformLayout()
        CType(Me.PicBoxDbCreate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttHlp.ResumeLayout(False)
        Me.PanHelp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameWindow As System.Windows.Forms.Label
    Friend WithEvents PanConnect As System.Windows.Forms.Panel
    Friend WithEvents LblHdrCnnct As System.Windows.Forms.Label
    Friend WithEvents DialogSelectFileDB As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BttESC1 As System.Windows.Forms.Button
    Friend WithEvents BttCnnctOk As System.Windows.Forms.Button
    Friend WithEvents TxBoxDbPathCnnct As System.Windows.Forms.TextBox
    Friend WithEvents PicBoxDbCnnct As System.Windows.Forms.PictureBox
    Friend WithEvents BttOpenFileDialog As System.Windows.Forms.Button
    Friend WithEvents DialogSelectFolderDB As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents LblTipsCnnct As System.Windows.Forms.Label
    Friend WithEvents PanCreate As System.Windows.Forms.Panel
    Friend WithEvents LblTipsCreate As System.Windows.Forms.Label
    Friend WithEvents BttOpenFolderDialog As System.Windows.Forms.Button
    Friend WithEvents PicBoxDbCreate As System.Windows.Forms.PictureBox
    Friend WithEvents TxBoxDbPathCreate As System.Windows.Forms.TextBox
    Friend WithEvents BttESC2 As System.Windows.Forms.Button
    Friend WithEvents BttCreateOk As System.Windows.Forms.Button
    Friend WithEvents LblHdrCreate As System.Windows.Forms.Label
    Friend WithEvents PicBoxFormInfo As System.Windows.Forms.PictureBox
    Friend WithEvents PanBttHlp As System.Windows.Forms.Panel
    Friend WithEvents BttHelp As System.Windows.Forms.Button
    Friend WithEvents PanHelp As System.Windows.Forms.Panel
    Friend WithEvents LblFormInfo As System.Windows.Forms.Label
    Friend WithEvents LblHelpText As System.Windows.Forms.Label
End Class
