<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAbout
    Inherits System.Windows.Forms.Form

    'Форма : переопределяет dispose для чистки списка компонентов.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAbout))
        Me.PanClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxBoxPoInfo = New System.Windows.Forms.TextBox()
        Me.PicBoxLogo = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LblVersionPrg = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LblVersionPrh = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanAbout = New System.Windows.Forms.Panel()
        Me.PanMeInfo = New System.Windows.Forms.Panel()
        Me.PanInfoClose = New System.Windows.Forms.Panel()
        Me.BttPanInfoClose = New System.Windows.Forms.Button()
        Me.PanMeInfoTxt = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PanClose.SuspendLayout()
        CType(Me.PicBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanAbout.SuspendLayout()
        Me.PanMeInfo.SuspendLayout()
        Me.PanInfoClose.SuspendLayout()
        Me.PanMeInfoTxt.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanClose
        '
        Me.PanClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanClose.BackColor = System.Drawing.Color.Snow
        Me.PanClose.Controls.Add(Me.BttClose)
        Me.PanClose.Location = New System.Drawing.Point(768, 5)
        Me.PanClose.Name = "PanClose"
        Me.PanClose.Size = New System.Drawing.Size(60, 60)
        Me.PanClose.TabIndex = 2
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
        Me.LblNameForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameForm.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(4, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(780, 21)
        Me.LblNameForm.TabIndex = 3
        Me.LblNameForm.Text = "О программе Школьная БИБЛИОТЕКА"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.Enabled = False
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.Location = New System.Drawing.Point(339, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(435, 20)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "старший методист учебно-методического отдела г. Примерска"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Enabled = False
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(352, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(422, 20)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Ведущий консультатнт: Иванова Мария Петровна"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(295, 75)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(500, 40)
        Me.Panel3.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.Enabled = False
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.Location = New System.Drawing.Point(339, 205)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(435, 20)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "заведующая библиотекой школы № 1 г.Примерска"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.Enabled = False
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(305, 175)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(470, 34)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Консультации и тестирование новых модулей:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Петрова Анна Сергеевна"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Visible = False
        '
        'TxBoxPoInfo
        '
        Me.TxBoxPoInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxBoxPoInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxBoxPoInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxBoxPoInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxPoInfo.Location = New System.Drawing.Point(10, 235)
        Me.TxBoxPoInfo.MaxLength = 1000
        Me.TxBoxPoInfo.Multiline = True
        Me.TxBoxPoInfo.Name = "TxBoxPoInfo"
        Me.TxBoxPoInfo.ReadOnly = True
        Me.TxBoxPoInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxBoxPoInfo.Size = New System.Drawing.Size(765, 243)
        Me.TxBoxPoInfo.TabIndex = 9
        Me.TxBoxPoInfo.Text = resources.GetString("TxBoxPoInfo.Text")
        '
        'PicBoxLogo
        '
        Me.PicBoxLogo.Image = My.Resources.Resource1.Logo
        Me.PicBoxLogo.Location = New System.Drawing.Point(5, 30)
        Me.PicBoxLogo.Name = "PicBoxLogo"
        Me.PicBoxLogo.Size = New System.Drawing.Size(297, 189)
        Me.PicBoxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxLogo.TabIndex = 0
        Me.PicBoxLogo.TabStop = False
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(340, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(441, 18)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Автор и разработчик: Смирнов Илья (г.Примерск)"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(315, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(460, 29)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Школьная БИБЛИОТЕКА (учебники)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(605, 500)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Версия сборки:"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.Location = New System.Drawing.Point(255, 520)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(176, 16)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Заказать сайт для школы:"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(255, 500)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Тех.поддержка:"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 520)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 16)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "e-mail автора:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 500)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Сайт проекта:"
        '
        'LblVersionPrg
        '
        Me.LblVersionPrg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVersionPrg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersionPrg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblVersionPrg.Location = New System.Drawing.Point(715, 500)
        Me.LblVersionPrg.Name = "LblVersionPrg"
        Me.LblVersionPrg.Size = New System.Drawing.Size(66, 18)
        Me.LblVersionPrg.TabIndex = 1
        Me.LblVersionPrg.Text = "x.x.x.xxxx"
        Me.LblVersionPrg.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(105, 500)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(138, 16)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "https://library-project.example"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(372, 500)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(214, 16)
        Me.LinkLabel2.TabIndex = 2
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "https://library-project.example/podderzhka"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(105, 520)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(138, 16)
        Me.LinkLabel3.TabIndex = 3
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "support@library-project.example"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(428, 520)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(158, 16)
        Me.LinkLabel4.TabIndex = 4
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "https://school-sites.example"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.Location = New System.Drawing.Point(605, 520)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Версия перечня:"
        '
        'LblVersionPrh
        '
        Me.LblVersionPrh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVersionPrh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersionPrh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblVersionPrh.Location = New System.Drawing.Point(720, 520)
        Me.LblVersionPrh.Name = "LblVersionPrh"
        Me.LblVersionPrh.Size = New System.Drawing.Size(60, 18)
        Me.LblVersionPrh.TabIndex = 6
        Me.LblVersionPrh.Text = "xxxxxx"
        Me.LblVersionPrh.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(355, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(421, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "ПРОГРАММА СОДЕРЖИТ СЛЕДУЮЩИЕ МОДУЛИ"
        '
        'PanAbout
        '
        Me.PanAbout.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanAbout.BackColor = System.Drawing.Color.White
        Me.PanAbout.Controls.Add(Me.PanMeInfo)
        Me.PanAbout.Controls.Add(Me.Label3)
        Me.PanAbout.Controls.Add(Me.LblVersionPrh)
        Me.PanAbout.Controls.Add(Me.Label10)
        Me.PanAbout.Controls.Add(Me.LinkLabel4)
        Me.PanAbout.Controls.Add(Me.LinkLabel3)
        Me.PanAbout.Controls.Add(Me.LinkLabel2)
        Me.PanAbout.Controls.Add(Me.LinkLabel1)
        Me.PanAbout.Controls.Add(Me.LblVersionPrg)
        Me.PanAbout.Controls.Add(Me.Label5)
        Me.PanAbout.Controls.Add(Me.Label8)
        Me.PanAbout.Controls.Add(Me.Label6)
        Me.PanAbout.Controls.Add(Me.Label7)
        Me.PanAbout.Controls.Add(Me.Label4)
        Me.PanAbout.Controls.Add(Me.Label2)
        Me.PanAbout.Controls.Add(Me.Label9)
        Me.PanAbout.Controls.Add(Me.PicBoxLogo)
        Me.PanAbout.Controls.Add(Me.TxBoxPoInfo)
        Me.PanAbout.Controls.Add(Me.Label13)
        Me.PanAbout.Controls.Add(Me.Label12)
        Me.PanAbout.Controls.Add(Me.Panel3)
        Me.PanAbout.Controls.Add(Me.Label1)
        Me.PanAbout.Controls.Add(Me.Label11)
        Me.PanAbout.Location = New System.Drawing.Point(24, 25)
        Me.PanAbout.Name = "PanAbout"
        Me.PanAbout.Size = New System.Drawing.Size(785, 550)
        Me.PanAbout.TabIndex = 1
        '
        'PanMeInfo
        '
        Me.PanMeInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanMeInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanMeInfo.Controls.Add(Me.PanInfoClose)
        Me.PanMeInfo.Controls.Add(Me.PanMeInfoTxt)
        Me.PanMeInfo.Location = New System.Drawing.Point(340, 120)
        Me.PanMeInfo.Name = "PanMeInfo"
        Me.PanMeInfo.Size = New System.Drawing.Size(435, 420)
        Me.PanMeInfo.TabIndex = 12
        Me.PanMeInfo.Visible = False
        '
        'PanInfoClose
        '
        Me.PanInfoClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanInfoClose.BackColor = System.Drawing.Color.White
        Me.PanInfoClose.Controls.Add(Me.BttPanInfoClose)
        Me.PanInfoClose.Location = New System.Drawing.Point(5, 5)
        Me.PanInfoClose.Name = "PanInfoClose"
        Me.PanInfoClose.Size = New System.Drawing.Size(40, 40)
        Me.PanInfoClose.TabIndex = 3
        '
        'BttPanInfoClose
        '
        Me.BttPanInfoClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttPanInfoClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttPanInfoClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttPanInfoClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttPanInfoClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttPanInfoClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttPanInfoClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPanInfoClose.ForeColor = System.Drawing.Color.White
        Me.BttPanInfoClose.Location = New System.Drawing.Point(5, 5)
        Me.BttPanInfoClose.Name = "BttPanInfoClose"
        Me.BttPanInfoClose.Size = New System.Drawing.Size(30, 30)
        Me.BttPanInfoClose.TabIndex = 1
        Me.BttPanInfoClose.Text = "X"
        Me.BttPanInfoClose.UseVisualStyleBackColor = False
        '
        'PanMeInfoTxt
        '
        Me.PanMeInfoTxt.BackColor = System.Drawing.Color.White
        Me.PanMeInfoTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanMeInfoTxt.Controls.Add(Me.Label19)
        Me.PanMeInfoTxt.Controls.Add(Me.Label16)
        Me.PanMeInfoTxt.Controls.Add(Me.Label15)
        Me.PanMeInfoTxt.Controls.Add(Me.Label14)
        Me.PanMeInfoTxt.Controls.Add(Me.Label17)
        Me.PanMeInfoTxt.Controls.Add(Me.Label18)
        Me.PanMeInfoTxt.Controls.Add(Me.PictureBox2)
        Me.PanMeInfoTxt.Location = New System.Drawing.Point(30, 15)
        Me.PanMeInfoTxt.Name = "PanMeInfoTxt"
        Me.PanMeInfoTxt.Size = New System.Drawing.Size(390, 390)
        Me.PanMeInfoTxt.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(6, 327)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(190, 55)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "С уважением," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "разработчик программы -" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Смирнов Илья"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Location = New System.Drawing.Point(7, 183)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(269, 32)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Теперь, когда разработка практически завершена, мне остается пожелать Вам"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Location = New System.Drawing.Point(7, 93)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(287, 84)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Приступая несколько лет назад к разра-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ботке этой программы, я и предположить" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "не мог, к какому результату приведет" & _
    " простое желание - немного облегчить рабочую рутину школьного библиотекаря."
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(10, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(370, 75)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Приветствую Вас, уважаемые коллеги и пользователи программы" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Школьная БИБЛИОТЕКА (учебники)!"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(7, 215)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(242, 16)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "успехов и чтоб работа, с нашей уже"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.Location = New System.Drawing.Point(7, 231)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(195, 53)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "программой, приносила Вам только положительные эмоции..."
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resource1._me
        Me.PictureBox2.Location = New System.Drawing.Point(197, 98)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(194, 293)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'FormAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(833, 598)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanAbout)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(835, 600)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(835, 600)
        Me.Name = "FormAbout"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.PanClose.ResumeLayout(False)
        CType(Me.PicBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanAbout.ResumeLayout(False)
        Me.PanAbout.PerformLayout()
        Me.PanMeInfo.ResumeLayout(False)
        Me.PanInfoClose.ResumeLayout(False)
        Me.PanMeInfoTxt.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanClose As System.Windows.Forms.Panel
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TxBoxPoInfo As System.Windows.Forms.TextBox
    Friend WithEvents PicBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblVersionPrg As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LblVersionPrh As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanAbout As System.Windows.Forms.Panel
    Friend WithEvents PanMeInfo As System.Windows.Forms.Panel
    Friend WithEvents PanInfoClose As System.Windows.Forms.Panel
    Friend WithEvents BttPanInfoClose As System.Windows.Forms.Button
    Friend WithEvents PanMeInfoTxt As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
