<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUpdate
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
        Me.BttESC = New System.Windows.Forms.Button()
        Me.BttUPDATE = New System.Windows.Forms.Button()
        Me.LblVersionProgLocal = New System.Windows.Forms.Label()
        Me.LblVersionProgServer = New System.Windows.Forms.Label()
        Me.LblVersionProgLocalValue = New System.Windows.Forms.Label()
        Me.LblVersionProgServerValue = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelHeader1 = New System.Windows.Forms.Label()
        Me.LblVersionPerchLocal = New System.Windows.Forms.Label()
        Me.LblVersionPerchLocalValue = New System.Windows.Forms.Label()
        Me.LblVersionPerchServer = New System.Windows.Forms.Label()
        Me.LblVersionPerchServerValue = New System.Windows.Forms.Label()
        Me.LblDateUpdProgrm = New System.Windows.Forms.Label()
        Me.LblDateUpdProgrmValue = New System.Windows.Forms.Label()
        Me.LblDateUpdPrchn = New System.Windows.Forms.Label()
        Me.LblDateUpdPrchnValue = New System.Windows.Forms.Label()
        Me.LabelHeader2 = New System.Windows.Forms.Label()
        Me.LblResultUpdNot = New System.Windows.Forms.Label()
        Me.LblResultUpdPrch = New System.Windows.Forms.Label()
        Me.LblResultUpdProg = New System.Windows.Forms.Label()
        Me.LblResultUpdALL = New System.Windows.Forms.Label()
        Me.PanelNoConnect = New System.Windows.Forms.Panel()
        Me.BttReConnectOK = New System.Windows.Forms.Button()
        Me.BttReConnectESC = New System.Windows.Forms.Button()
        Me.LblMsg3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblMsg2 = New System.Windows.Forms.Label()
        Me.LblMsg1 = New System.Windows.Forms.Label()
        Me.LblAhtung = New System.Windows.Forms.Label()
        Me.PicBxConnect = New System.Windows.Forms.PictureBox()
        Me.PicBxServerOfline = New System.Windows.Forms.PictureBox()
        Me.LblServerOff = New System.Windows.Forms.Label()
        Me.LblServerON = New System.Windows.Forms.Label()
        Me.PicBxServerOnline = New System.Windows.Forms.PictureBox()
        Me.PanelUpdateInform = New System.Windows.Forms.Panel()
        Me.LblUpInf05 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.BttUpdateSLCUpNo = New System.Windows.Forms.Button()
        Me.BttUpdateSLCUpYes = New System.Windows.Forms.Button()
        Me.LblUpInf06 = New System.Windows.Forms.Label()
        Me.LblUpInf01 = New System.Windows.Forms.Label()
        Me.LblUpInf02 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BttReConnect = New System.Windows.Forms.Button()
        Me.LblInetState = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.Pan = New System.Windows.Forms.Panel()
        Me.LblResultLicKeyState = New System.Windows.Forms.Label()
        Me.LblTimer = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNoConnect.SuspendLayout()
        CType(Me.PicBxConnect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBxServerOfline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBxServerOnline, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelUpdateInform.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttClose.SuspendLayout()
        Me.Pan.SuspendLayout()
        Me.SuspendLayout()
        '
        'BttESC
        '
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Location = New System.Drawing.Point(330, 410)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(200, 25)
        Me.BttESC.TabIndex = 0
        Me.BttESC.Text = "ОТМЕНА"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'BttUPDATE
        '
        Me.BttUPDATE.Location = New System.Drawing.Point(540, 410)
        Me.BttUPDATE.Name = "BttUPDATE"
        Me.BttUPDATE.Size = New System.Drawing.Size(200, 25)
        Me.BttUPDATE.TabIndex = 1
        Me.BttUPDATE.Text = "ОБНОВИТЬ"
        Me.BttUPDATE.UseVisualStyleBackColor = True
        '
        'LblVersionProgLocal
        '
        Me.LblVersionProgLocal.AutoSize = True
        Me.LblVersionProgLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersionProgLocal.Location = New System.Drawing.Point(396, 116)
        Me.LblVersionProgLocal.Name = "LblVersionProgLocal"
        Me.LblVersionProgLocal.Size = New System.Drawing.Size(251, 18)
        Me.LblVersionProgLocal.TabIndex = 2
        Me.LblVersionProgLocal.Text = "Используемая версия программы:"
        '
        'LblVersionProgServer
        '
        Me.LblVersionProgServer.AutoSize = True
        Me.LblVersionProgServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersionProgServer.Location = New System.Drawing.Point(427, 141)
        Me.LblVersionProgServer.Name = "LblVersionProgServer"
        Me.LblVersionProgServer.Size = New System.Drawing.Size(220, 18)
        Me.LblVersionProgServer.TabIndex = 3
        Me.LblVersionProgServer.Text = "Версия, готовая для загрузки:"
        '
        'LblVersionProgLocalValue
        '
        Me.LblVersionProgLocalValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersionProgLocalValue.Location = New System.Drawing.Point(659, 116)
        Me.LblVersionProgLocalValue.Name = "LblVersionProgLocalValue"
        Me.LblVersionProgLocalValue.Size = New System.Drawing.Size(80, 18)
        Me.LblVersionProgLocalValue.TabIndex = 4
        Me.LblVersionProgLocalValue.Text = "- - -"
        Me.LblVersionProgLocalValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblVersionProgServerValue
        '
        Me.LblVersionProgServerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersionProgServerValue.Location = New System.Drawing.Point(659, 141)
        Me.LblVersionProgServerValue.Name = "LblVersionProgServerValue"
        Me.LblVersionProgServerValue.Size = New System.Drawing.Size(80, 18)
        Me.LblVersionProgServerValue.TabIndex = 5
        Me.LblVersionProgServerValue.Text = "- - -"
        Me.LblVersionProgServerValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Image = My.Resources.Resource1.Logo
        Me.PictureBox1.Location = New System.Drawing.Point(5, 80)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(420, 240)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'LabelHeader1
        '
        Me.LabelHeader1.AutoSize = True
        Me.LabelHeader1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelHeader1.Location = New System.Drawing.Point(519, 50)
        Me.LabelHeader1.Name = "LabelHeader1"
        Me.LabelHeader1.Size = New System.Drawing.Size(226, 25)
        Me.LabelHeader1.TabIndex = 7
        Me.LabelHeader1.Text = "Найдены обновления"
        Me.LabelHeader1.Visible = False
        '
        'LblVersionPerchLocal
        '
        Me.LblVersionPerchLocal.AutoSize = True
        Me.LblVersionPerchLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersionPerchLocal.Location = New System.Drawing.Point(461, 214)
        Me.LblVersionPerchLocal.Name = "LblVersionPerchLocal"
        Me.LblVersionPerchLocal.Size = New System.Drawing.Size(186, 18)
        Me.LblVersionPerchLocal.TabIndex = 8
        Me.LblVersionPerchLocal.Text = "Текущая версия Перечня:"
        '
        'LblVersionPerchLocalValue
        '
        Me.LblVersionPerchLocalValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersionPerchLocalValue.Location = New System.Drawing.Point(659, 214)
        Me.LblVersionPerchLocalValue.Name = "LblVersionPerchLocalValue"
        Me.LblVersionPerchLocalValue.Size = New System.Drawing.Size(80, 18)
        Me.LblVersionPerchLocalValue.TabIndex = 9
        Me.LblVersionPerchLocalValue.Text = "- - -"
        Me.LblVersionPerchLocalValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblVersionPerchServer
        '
        Me.LblVersionPerchServer.AutoSize = True
        Me.LblVersionPerchServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersionPerchServer.Location = New System.Drawing.Point(427, 239)
        Me.LblVersionPerchServer.Name = "LblVersionPerchServer"
        Me.LblVersionPerchServer.Size = New System.Drawing.Size(220, 18)
        Me.LblVersionPerchServer.TabIndex = 10
        Me.LblVersionPerchServer.Text = "Версия, готовая для загрузки:"
        '
        'LblVersionPerchServerValue
        '
        Me.LblVersionPerchServerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersionPerchServerValue.Location = New System.Drawing.Point(659, 239)
        Me.LblVersionPerchServerValue.Name = "LblVersionPerchServerValue"
        Me.LblVersionPerchServerValue.Size = New System.Drawing.Size(80, 18)
        Me.LblVersionPerchServerValue.TabIndex = 11
        Me.LblVersionPerchServerValue.Text = "- - -"
        Me.LblVersionPerchServerValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblDateUpdProgrm
        '
        Me.LblDateUpdProgrm.AutoSize = True
        Me.LblDateUpdProgrm.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblDateUpdProgrm.Location = New System.Drawing.Point(426, 168)
        Me.LblDateUpdProgrm.Name = "LblDateUpdProgrm"
        Me.LblDateUpdProgrm.Size = New System.Drawing.Size(221, 18)
        Me.LblDateUpdProgrm.TabIndex = 12
        Me.LblDateUpdProgrm.Text = "Дата последнего обновления:"
        '
        'LblDateUpdProgrmValue
        '
        Me.LblDateUpdProgrmValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblDateUpdProgrmValue.Location = New System.Drawing.Point(659, 168)
        Me.LblDateUpdProgrmValue.Name = "LblDateUpdProgrmValue"
        Me.LblDateUpdProgrmValue.Size = New System.Drawing.Size(80, 18)
        Me.LblDateUpdProgrmValue.TabIndex = 13
        Me.LblDateUpdProgrmValue.Text = "- - -"
        Me.LblDateUpdProgrmValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblDateUpdPrchn
        '
        Me.LblDateUpdPrchn.AutoSize = True
        Me.LblDateUpdPrchn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblDateUpdPrchn.Location = New System.Drawing.Point(426, 264)
        Me.LblDateUpdPrchn.Name = "LblDateUpdPrchn"
        Me.LblDateUpdPrchn.Size = New System.Drawing.Size(221, 18)
        Me.LblDateUpdPrchn.TabIndex = 14
        Me.LblDateUpdPrchn.Text = "Дата последнего обновления:"
        '
        'LblDateUpdPrchnValue
        '
        Me.LblDateUpdPrchnValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblDateUpdPrchnValue.Location = New System.Drawing.Point(659, 264)
        Me.LblDateUpdPrchnValue.Name = "LblDateUpdPrchnValue"
        Me.LblDateUpdPrchnValue.Size = New System.Drawing.Size(80, 18)
        Me.LblDateUpdPrchnValue.TabIndex = 15
        Me.LblDateUpdPrchnValue.Text = "- - -"
        Me.LblDateUpdPrchnValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelHeader2
        '
        Me.LabelHeader2.AutoSize = True
        Me.LabelHeader2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelHeader2.Location = New System.Drawing.Point(547, 50)
        Me.LabelHeader2.Name = "LabelHeader2"
        Me.LabelHeader2.Size = New System.Drawing.Size(198, 25)
        Me.LabelHeader2.TabIndex = 7
        Me.LabelHeader2.Text = "Поиск обновлений"
        Me.LabelHeader2.Visible = False
        '
        'LblResultUpdNot
        '
        Me.LblResultUpdNot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblResultUpdNot.ForeColor = System.Drawing.Color.Green
        Me.LblResultUpdNot.Location = New System.Drawing.Point(446, 325)
        Me.LblResultUpdNot.Name = "LblResultUpdNot"
        Me.LblResultUpdNot.Size = New System.Drawing.Size(293, 18)
        Me.LblResultUpdNot.TabIndex = 16
        Me.LblResultUpdNot.Text = "Вы используете актуальные версии!"
        Me.LblResultUpdNot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblResultUpdNot.Visible = False
        '
        'LblResultUpdPrch
        '
        Me.LblResultUpdPrch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblResultUpdPrch.ForeColor = System.Drawing.Color.Maroon
        Me.LblResultUpdPrch.Location = New System.Drawing.Point(442, 325)
        Me.LblResultUpdPrch.Name = "LblResultUpdPrch"
        Me.LblResultUpdPrch.Size = New System.Drawing.Size(297, 18)
        Me.LblResultUpdPrch.TabIndex = 16
        Me.LblResultUpdPrch.Text = "Требуется обновить версию Перечня"
        Me.LblResultUpdPrch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblResultUpdPrch.Visible = False
        '
        'LblResultUpdProg
        '
        Me.LblResultUpdProg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblResultUpdProg.ForeColor = System.Drawing.Color.Maroon
        Me.LblResultUpdProg.Location = New System.Drawing.Point(399, 325)
        Me.LblResultUpdProg.Name = "LblResultUpdProg"
        Me.LblResultUpdProg.Size = New System.Drawing.Size(340, 18)
        Me.LblResultUpdProg.TabIndex = 16
        Me.LblResultUpdProg.Text = "Требуется обновить программный модуль"
        Me.LblResultUpdProg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblResultUpdProg.Visible = False
        '
        'LblResultUpdALL
        '
        Me.LblResultUpdALL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblResultUpdALL.ForeColor = System.Drawing.Color.Maroon
        Me.LblResultUpdALL.Location = New System.Drawing.Point(488, 325)
        Me.LblResultUpdALL.Name = "LblResultUpdALL"
        Me.LblResultUpdALL.Size = New System.Drawing.Size(251, 18)
        Me.LblResultUpdALL.TabIndex = 16
        Me.LblResultUpdALL.Text = "Требуется полное обновление"
        Me.LblResultUpdALL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblResultUpdALL.Visible = False
        '
        'PanelNoConnect
        '
        Me.PanelNoConnect.BackColor = System.Drawing.Color.White
        Me.PanelNoConnect.Controls.Add(Me.BttReConnectOK)
        Me.PanelNoConnect.Controls.Add(Me.BttReConnectESC)
        Me.PanelNoConnect.Controls.Add(Me.LblMsg3)
        Me.PanelNoConnect.Controls.Add(Me.Label1)
        Me.PanelNoConnect.Controls.Add(Me.LblMsg2)
        Me.PanelNoConnect.Controls.Add(Me.LblMsg1)
        Me.PanelNoConnect.Controls.Add(Me.LblAhtung)
        Me.PanelNoConnect.Controls.Add(Me.PicBxConnect)
        Me.PanelNoConnect.Enabled = False
        Me.PanelNoConnect.Location = New System.Drawing.Point(25, 25)
        Me.PanelNoConnect.Name = "PanelNoConnect"
        Me.PanelNoConnect.Size = New System.Drawing.Size(750, 450)
        Me.PanelNoConnect.TabIndex = 18
        Me.PanelNoConnect.Visible = False
        '
        'BttReConnectOK
        '
        Me.BttReConnectOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttReConnectOK.ForeColor = System.Drawing.Color.DarkGreen
        Me.BttReConnectOK.Location = New System.Drawing.Point(540, 410)
        Me.BttReConnectOK.Name = "BttReConnectOK"
        Me.BttReConnectOK.Size = New System.Drawing.Size(200, 25)
        Me.BttReConnectOK.TabIndex = 4
        Me.BttReConnectOK.TabStop = False
        Me.BttReConnectOK.Text = "ПОВТОРИТЬ"
        Me.BttReConnectOK.UseVisualStyleBackColor = True
        '
        'BttReConnectESC
        '
        Me.BttReConnectESC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BttReConnectESC.Location = New System.Drawing.Point(330, 410)
        Me.BttReConnectESC.Name = "BttReConnectESC"
        Me.BttReConnectESC.Size = New System.Drawing.Size(200, 25)
        Me.BttReConnectESC.TabIndex = 3
        Me.BttReConnectESC.TabStop = False
        Me.BttReConnectESC.Text = "ВЫЙТИ"
        Me.BttReConnectESC.UseVisualStyleBackColor = True
        '
        'LblMsg3
        '
        Me.LblMsg3.AutoSize = True
        Me.LblMsg3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMsg3.Location = New System.Drawing.Point(300, 300)
        Me.LblMsg3.Name = "LblMsg3"
        Me.LblMsg3.Size = New System.Drawing.Size(337, 18)
        Me.LblMsg3.TabIndex = 21
        Me.LblMsg3.Text = "Попробовать установить соединение еще раз?"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(300, 225)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(361, 18)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Обновление Федерального Перечня невозможно!"
        '
        'LblMsg2
        '
        Me.LblMsg2.AutoSize = True
        Me.LblMsg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMsg2.Location = New System.Drawing.Point(300, 200)
        Me.LblMsg2.Name = "LblMsg2"
        Me.LblMsg2.Size = New System.Drawing.Size(355, 18)
        Me.LblMsg2.TabIndex = 21
        Me.LblMsg2.Text = "Обновление программных модулей невозможно!"
        '
        'LblMsg1
        '
        Me.LblMsg1.AutoSize = True
        Me.LblMsg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMsg1.Location = New System.Drawing.Point(300, 150)
        Me.LblMsg1.Name = "LblMsg1"
        Me.LblMsg1.Size = New System.Drawing.Size(341, 20)
        Me.LblMsg1.TabIndex = 20
        Me.LblMsg1.Text = "Интернет-соединение НЕ установлено"
        '
        'LblAhtung
        '
        Me.LblAhtung.AutoSize = True
        Me.LblAhtung.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblAhtung.ForeColor = System.Drawing.Color.Maroon
        Me.LblAhtung.Location = New System.Drawing.Point(500, 50)
        Me.LblAhtung.Name = "LblAhtung"
        Me.LblAhtung.Size = New System.Drawing.Size(188, 33)
        Me.LblAhtung.TabIndex = 19
        Me.LblAhtung.Text = "ВНИМАНИЕ!"
        '
        'PicBxConnect
        '
        Me.PicBxConnect.BackColor = System.Drawing.Color.Transparent
        Me.PicBxConnect.Image = My.Resources.Resource1.look_system
        Me.PicBxConnect.Location = New System.Drawing.Point(85, 130)
        Me.PicBxConnect.Name = "PicBxConnect"
        Me.PicBxConnect.Size = New System.Drawing.Size(150, 199)
        Me.PicBxConnect.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBxConnect.TabIndex = 18
        Me.PicBxConnect.TabStop = False
        '
        'PicBxServerOfline
        '
        Me.PicBxServerOfline.Image = My.Resources.Resource1.mycomputer_red48
        Me.PicBxServerOfline.Location = New System.Drawing.Point(7, 362)
        Me.PicBxServerOfline.Name = "PicBxServerOfline"
        Me.PicBxServerOfline.Size = New System.Drawing.Size(36, 36)
        Me.PicBxServerOfline.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBxServerOfline.TabIndex = 19
        Me.PicBxServerOfline.TabStop = False
        Me.PicBxServerOfline.Visible = False
        '
        'LblServerOff
        '
        Me.LblServerOff.AutoSize = True
        Me.LblServerOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblServerOff.Location = New System.Drawing.Point(45, 360)
        Me.LblServerOff.Name = "LblServerOff"
        Me.LblServerOff.Size = New System.Drawing.Size(319, 36)
        Me.LblServerOff.TabIndex = 20
        Me.LblServerOff.Text = "ИЗВИНИТЕ." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Сервер обновлений временно не до" & _
            "ступен..."
        Me.LblServerOff.Visible = False
        '
        'LblServerON
        '
        Me.LblServerON.AutoSize = True
        Me.LblServerON.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblServerON.Location = New System.Drawing.Point(47, 360)
        Me.LblServerON.Name = "LblServerON"
        Me.LblServerON.Size = New System.Drawing.Size(218, 36)
        Me.LblServerON.TabIndex = 20
        Me.LblServerON.Text = "Сервер обновлений доступен" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Можно загрузить обновления"
        Me.LblServerON.Visible = False
        '
        'PicBxServerOnline
        '
        Me.PicBxServerOnline.Image = My.Resources.Resource1.mycomputer_grin48
        Me.PicBxServerOnline.Location = New System.Drawing.Point(7, 362)
        Me.PicBxServerOnline.Name = "PicBxServerOnline"
        Me.PicBxServerOnline.Size = New System.Drawing.Size(36, 36)
        Me.PicBxServerOnline.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBxServerOnline.TabIndex = 19
        Me.PicBxServerOnline.TabStop = False
        Me.PicBxServerOnline.Visible = False
        '
        'PanelUpdateInform
        '
        Me.PanelUpdateInform.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PanelUpdateInform.Controls.Add(Me.LblUpInf05)
        Me.PanelUpdateInform.Controls.Add(Me.Label2)
        Me.PanelUpdateInform.Controls.Add(Me.ProgressBar3)
        Me.PanelUpdateInform.Controls.Add(Me.BttUpdateSLCUpNo)
        Me.PanelUpdateInform.Controls.Add(Me.BttUpdateSLCUpYes)
        Me.PanelUpdateInform.Controls.Add(Me.LblUpInf06)
        Me.PanelUpdateInform.Controls.Add(Me.LblUpInf01)
        Me.PanelUpdateInform.Controls.Add(Me.LblUpInf02)
        Me.PanelUpdateInform.Controls.Add(Me.PictureBox2)
        Me.PanelUpdateInform.Enabled = False
        Me.PanelUpdateInform.Location = New System.Drawing.Point(25, 25)
        Me.PanelUpdateInform.Name = "PanelUpdateInform"
        Me.PanelUpdateInform.Size = New System.Drawing.Size(750, 450)
        Me.PanelUpdateInform.TabIndex = 27
        Me.PanelUpdateInform.Visible = False
        '
        'LblUpInf05
        '
        Me.LblUpInf05.BackColor = System.Drawing.Color.Transparent
        Me.LblUpInf05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUpInf05.Location = New System.Drawing.Point(429, 223)
        Me.LblUpInf05.Name = "LblUpInf05"
        Me.LblUpInf05.Size = New System.Drawing.Size(303, 97)
        Me.LblUpInf05.TabIndex = 6
        Me.LblUpInf05.Text = "Обновление будет выполнено" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "в автоматическом режиме, но для" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "этого, возможно, могут потребоваться" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "права административного пользователя" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Вашего компьютера"
        Me.LblUpInf05.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(325, 385)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(419, 19)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Для продолжения нажмите кнопку ""ОБНОВИТЬ СЕЙЧАС"""
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(0, 445)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(750, 4)
        Me.ProgressBar3.TabIndex = 10
        '
        'BttUpdateSLCUpNo
        '
        Me.BttUpdateSLCUpNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUpdateSLCUpNo.ForeColor = System.Drawing.Color.Maroon
        Me.BttUpdateSLCUpNo.Location = New System.Drawing.Point(330, 410)
        Me.BttUpdateSLCUpNo.Name = "BttUpdateSLCUpNo"
        Me.BttUpdateSLCUpNo.Size = New System.Drawing.Size(200, 25)
        Me.BttUpdateSLCUpNo.TabIndex = 9
        Me.BttUpdateSLCUpNo.Text = "ОТЛОЖИТЬ  ОБНОВЛЕНИЕ"
        Me.BttUpdateSLCUpNo.UseVisualStyleBackColor = True
        '
        'BttUpdateSLCUpYes
        '
        Me.BttUpdateSLCUpYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttUpdateSLCUpYes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BttUpdateSLCUpYes.Location = New System.Drawing.Point(540, 410)
        Me.BttUpdateSLCUpYes.Name = "BttUpdateSLCUpYes"
        Me.BttUpdateSLCUpYes.Size = New System.Drawing.Size(200, 25)
        Me.BttUpdateSLCUpYes.TabIndex = 8
        Me.BttUpdateSLCUpYes.Text = "ОБНОВИТЬ  СЕЙЧАС"
        Me.BttUpdateSLCUpYes.UseVisualStyleBackColor = True
        '
        'LblUpInf06
        '
        Me.LblUpInf06.BackColor = System.Drawing.Color.Transparent
        Me.LblUpInf06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUpInf06.Location = New System.Drawing.Point(20, 348)
        Me.LblUpInf06.Name = "LblUpInf06"
        Me.LblUpInf06.Size = New System.Drawing.Size(712, 25)
        Me.LblUpInf06.TabIndex = 7
        Me.LblUpInf06.Text = "В случае возникновения затруднений пригласите Вашего системного администратора"
        Me.LblUpInf06.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblUpInf01
        '
        Me.LblUpInf01.BackColor = System.Drawing.Color.Transparent
        Me.LblUpInf01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUpInf01.ForeColor = System.Drawing.Color.Navy
        Me.LblUpInf01.Location = New System.Drawing.Point(464, 50)
        Me.LblUpInf01.Name = "LblUpInf01"
        Me.LblUpInf01.Size = New System.Drawing.Size(269, 25)
        Me.LblUpInf01.TabIndex = 0
        Me.LblUpInf01.Text = "Уважаемый пользователь!"
        Me.LblUpInf01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblUpInf02
        '
        Me.LblUpInf02.BackColor = System.Drawing.Color.Transparent
        Me.LblUpInf02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUpInf02.Location = New System.Drawing.Point(380, 75)
        Me.LblUpInf02.Name = "LblUpInf02"
        Me.LblUpInf02.Size = New System.Drawing.Size(352, 80)
        Me.LblUpInf02.TabIndex = 2
        Me.LblUpInf02.Text = "для продолжения нормального функционирования системы обновления программы и локаль" & _
            "ной версии перечня необходимо заменить сам модуль обновления"
        Me.LblUpInf02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resource1.Logo
        Me.PictureBox2.Location = New System.Drawing.Point(5, 80)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(420, 240)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'BttReConnect
        '
        Me.BttReConnect.Enabled = False
        Me.BttReConnect.Location = New System.Drawing.Point(540, 410)
        Me.BttReConnect.Name = "BttReConnect"
        Me.BttReConnect.Size = New System.Drawing.Size(200, 25)
        Me.BttReConnect.TabIndex = 28
        Me.BttReConnect.Text = "ПОВТОРИТЬ"
        Me.BttReConnect.UseVisualStyleBackColor = True
        Me.BttReConnect.Visible = False
        '
        'LblInetState
        '
        Me.LblInetState.AutoSize = True
        Me.LblInetState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInetState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblInetState.Location = New System.Drawing.Point(10, 415)
        Me.LblInetState.Name = "LblInetState"
        Me.LblInetState.Size = New System.Drawing.Size(57, 15)
        Me.LblInetState.TabIndex = 30
        Me.LblInetState.Text = "Интернет"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 441)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(750, 4)
        Me.ProgressBar1.TabIndex = 32
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(0, 445)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(750, 4)
        Me.ProgressBar2.TabIndex = 33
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
        Me.LblNameForm.Size = New System.Drawing.Size(758, 21)
        Me.LblNameForm.TabIndex = 85
        Me.LblNameForm.Text = "Обновление модулей программы и локальной версии перечня"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(733, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 84
        '
        'Pan
        '
        Me.Pan.BackColor = System.Drawing.Color.White
        Me.Pan.Controls.Add(Me.LblResultLicKeyState)
        Me.Pan.Controls.Add(Me.LblTimer)
        Me.Pan.Controls.Add(Me.BttESC)
        Me.Pan.Controls.Add(Me.LblVersionProgLocal)
        Me.Pan.Controls.Add(Me.ProgressBar2)
        Me.Pan.Controls.Add(Me.LblVersionProgServer)
        Me.Pan.Controls.Add(Me.ProgressBar1)
        Me.Pan.Controls.Add(Me.LblVersionProgLocalValue)
        Me.Pan.Controls.Add(Me.LblVersionProgServerValue)
        Me.Pan.Controls.Add(Me.LabelHeader2)
        Me.Pan.Controls.Add(Me.LblInetState)
        Me.Pan.Controls.Add(Me.LblVersionPerchLocal)
        Me.Pan.Controls.Add(Me.LblServerON)
        Me.Pan.Controls.Add(Me.LblVersionPerchLocalValue)
        Me.Pan.Controls.Add(Me.LblServerOff)
        Me.Pan.Controls.Add(Me.LblVersionPerchServer)
        Me.Pan.Controls.Add(Me.PicBxServerOnline)
        Me.Pan.Controls.Add(Me.LblVersionPerchServerValue)
        Me.Pan.Controls.Add(Me.PicBxServerOfline)
        Me.Pan.Controls.Add(Me.LblDateUpdProgrm)
        Me.Pan.Controls.Add(Me.LblDateUpdProgrmValue)
        Me.Pan.Controls.Add(Me.LblDateUpdPrchn)
        Me.Pan.Controls.Add(Me.LblDateUpdPrchnValue)
        Me.Pan.Controls.Add(Me.LabelHeader1)
        Me.Pan.Controls.Add(Me.LblResultUpdALL)
        Me.Pan.Controls.Add(Me.LblResultUpdPrch)
        Me.Pan.Controls.Add(Me.LblResultUpdNot)
        Me.Pan.Controls.Add(Me.LblResultUpdProg)
        Me.Pan.Controls.Add(Me.PictureBox1)
        Me.Pan.Controls.Add(Me.BttUPDATE)
        Me.Pan.Controls.Add(Me.BttReConnect)
        Me.Pan.Location = New System.Drawing.Point(25, 25)
        Me.Pan.Name = "Pan"
        Me.Pan.Size = New System.Drawing.Size(750, 450)
        Me.Pan.TabIndex = 86
        '
        'LblResultLicKeyState
        '
        Me.LblResultLicKeyState.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblResultLicKeyState.ForeColor = System.Drawing.Color.Maroon
        Me.LblResultLicKeyState.Location = New System.Drawing.Point(348, 353)
        Me.LblResultLicKeyState.Name = "LblResultLicKeyState"
        Me.LblResultLicKeyState.Size = New System.Drawing.Size(391, 18)
        Me.LblResultLicKeyState.TabIndex = 35
        Me.LblResultLicKeyState.Text = "Просрочен ключ лицензии. ФПУ не обновляется."
        Me.LblResultLicKeyState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblResultLicKeyState.Visible = False
        '
        'LblTimer
        '
        Me.LblTimer.AutoSize = True
        Me.LblTimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblTimer.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LblTimer.Location = New System.Drawing.Point(3, 50)
        Me.LblTimer.Name = "LblTimer"
        Me.LblTimer.Size = New System.Drawing.Size(27, 20)
        Me.LblTimer.TabIndex = 34
        Me.LblTimer.Text = "00"
        Me.LblTimer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblTimer.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'FormUpdate
        '
        Me.AcceptButton = Me.BttUPDATE
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(798, 498)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.Pan)
        Me.Controls.Add(Me.PanelNoConnect)
        Me.Controls.Add(Me.PanelUpdateInform)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUpdate"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNoConnect.ResumeLayout(False)
        Me.PanelNoConnect.PerformLayout()
        CType(Me.PicBxConnect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBxServerOfline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBxServerOnline, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelUpdateInform.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttClose.ResumeLayout(False)
        Me.Pan.ResumeLayout(False)
        Me.Pan.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents BttUPDATE As System.Windows.Forms.Button
    Friend WithEvents LblVersionProgLocal As System.Windows.Forms.Label
    Friend WithEvents LblVersionProgServer As System.Windows.Forms.Label
    Friend WithEvents LblVersionProgLocalValue As System.Windows.Forms.Label
    Friend WithEvents LblVersionProgServerValue As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelHeader1 As System.Windows.Forms.Label
    Friend WithEvents LblVersionPerchLocal As System.Windows.Forms.Label
    Friend WithEvents LblVersionPerchLocalValue As System.Windows.Forms.Label
    Friend WithEvents LblVersionPerchServer As System.Windows.Forms.Label
    Friend WithEvents LblVersionPerchServerValue As System.Windows.Forms.Label
    Friend WithEvents LblDateUpdProgrm As System.Windows.Forms.Label
    Friend WithEvents LblDateUpdProgrmValue As System.Windows.Forms.Label
    Friend WithEvents LblDateUpdPrchn As System.Windows.Forms.Label
    Friend WithEvents LblDateUpdPrchnValue As System.Windows.Forms.Label
    Friend WithEvents LabelHeader2 As System.Windows.Forms.Label
    Friend WithEvents LblResultUpdNot As System.Windows.Forms.Label
    Friend WithEvents LblResultUpdPrch As System.Windows.Forms.Label
    Friend WithEvents LblResultUpdProg As System.Windows.Forms.Label
    Friend WithEvents LblResultUpdALL As System.Windows.Forms.Label
    Friend WithEvents PanelNoConnect As System.Windows.Forms.Panel
    Friend WithEvents PicBxConnect As System.Windows.Forms.PictureBox
    Friend WithEvents LblMsg2 As System.Windows.Forms.Label
    Friend WithEvents LblMsg1 As System.Windows.Forms.Label
    Friend WithEvents LblAhtung As System.Windows.Forms.Label
    Friend WithEvents LblMsg3 As System.Windows.Forms.Label
    Friend WithEvents BttReConnectOK As System.Windows.Forms.Button
    Friend WithEvents BttReConnectESC As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PicBxServerOfline As System.Windows.Forms.PictureBox
    Friend WithEvents LblServerOff As System.Windows.Forms.Label
    Friend WithEvents LblServerON As System.Windows.Forms.Label
    Friend WithEvents PicBxServerOnline As System.Windows.Forms.PictureBox
    Friend WithEvents PanelUpdateInform As System.Windows.Forms.Panel
    Friend WithEvents BttReConnect As System.Windows.Forms.Button
    Friend WithEvents LblInetState As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents LblUpInf01 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LblUpInf02 As System.Windows.Forms.Label
    Friend WithEvents LblUpInf06 As System.Windows.Forms.Label
    Friend WithEvents LblUpInf05 As System.Windows.Forms.Label
    Friend WithEvents BttUpdateSLCUpYes As System.Windows.Forms.Button
    Friend WithEvents BttUpdateSLCUpNo As System.Windows.Forms.Button
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents Pan As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents LblTimer As System.Windows.Forms.Label
    Friend WithEvents LblResultLicKeyState As System.Windows.Forms.Label
End Class
