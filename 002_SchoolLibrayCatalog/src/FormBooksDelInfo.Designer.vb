<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBooksDelInfo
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
        Me.PicBoxIMG = New System.Windows.Forms.PictureBox()
        Me.PanMTO = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtPartNum = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtRegister = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtKolvoSklad = New System.Windows.Forms.TextBox()
        Me.LblUchbnk = New System.Windows.Forms.Label()
        Me.TxtKolvoPart = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt1Rate = New System.Windows.Forms.TextBox()
        Me.LblAutor = New System.Windows.Forms.Label()
        Me.TxtPartRate = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtKuplen = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtIzdan = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TxtIzdtl = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtKlass = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtKTLG = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtFPU = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtISBN = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PanSpis = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtParty = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtReason = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LblUchbnk2 = New System.Windows.Forms.Label()
        Me.TxtSpsSumm = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtSpsKolvo = New System.Windows.Forms.TextBox()
        Me.LblAutor2 = New System.Windows.Forms.Label()
        Me.TxtSpsDate = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtKuplen2 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtIzdtl2 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtKlass2 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtKTLG2 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtFPU2 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtISBN2 = New System.Windows.Forms.TextBox()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBackGround.SuspendLayout()
        CType(Me.PicBoxIMG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanMTO.SuspendLayout()
        Me.PanSpis.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.PicBoxIMG)
        Me.PanBackGround.Controls.Add(Me.PanMTO)
        Me.PanBackGround.Controls.Add(Me.PanSpis)
        Me.PanBackGround.Location = New System.Drawing.Point(24, 25)
        Me.PanBackGround.MaximumSize = New System.Drawing.Size(900, 350)
        Me.PanBackGround.MinimumSize = New System.Drawing.Size(900, 350)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(900, 350)
        Me.PanBackGround.TabIndex = 0
        '
        'PicBoxIMG
        '
        Me.PicBoxIMG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxIMG.Location = New System.Drawing.Point(10, 50)
        Me.PicBoxIMG.Name = "PicBoxIMG"
        Me.PicBoxIMG.Size = New System.Drawing.Size(200, 280)
        Me.PicBoxIMG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxIMG.TabIndex = 0
        Me.PicBoxIMG.TabStop = False
        '
        'PanMTO
        '
        Me.PanMTO.BackColor = System.Drawing.Color.White
        Me.PanMTO.Controls.Add(Me.Label15)
        Me.PanMTO.Controls.Add(Me.Label7)
        Me.PanMTO.Controls.Add(Me.TxtPartNum)
        Me.PanMTO.Controls.Add(Me.Label1)
        Me.PanMTO.Controls.Add(Me.TxtRegister)
        Me.PanMTO.Controls.Add(Me.Label2)
        Me.PanMTO.Controls.Add(Me.TxtKolvoSklad)
        Me.PanMTO.Controls.Add(Me.LblUchbnk)
        Me.PanMTO.Controls.Add(Me.TxtKolvoPart)
        Me.PanMTO.Controls.Add(Me.Label4)
        Me.PanMTO.Controls.Add(Me.Txt1Rate)
        Me.PanMTO.Controls.Add(Me.LblAutor)
        Me.PanMTO.Controls.Add(Me.TxtPartRate)
        Me.PanMTO.Controls.Add(Me.Label6)
        Me.PanMTO.Controls.Add(Me.TxtKuplen)
        Me.PanMTO.Controls.Add(Me.Label8)
        Me.PanMTO.Controls.Add(Me.TxtIzdan)
        Me.PanMTO.Controls.Add(Me.Label9)
        Me.PanMTO.Controls.Add(Me.TxtIzdtl)
        Me.PanMTO.Controls.Add(Me.Label10)
        Me.PanMTO.Controls.Add(Me.TxtKlass)
        Me.PanMTO.Controls.Add(Me.Label11)
        Me.PanMTO.Controls.Add(Me.TxtKTLG)
        Me.PanMTO.Controls.Add(Me.Label12)
        Me.PanMTO.Controls.Add(Me.TxtFPU)
        Me.PanMTO.Controls.Add(Me.Label13)
        Me.PanMTO.Controls.Add(Me.TxtISBN)
        Me.PanMTO.Controls.Add(Me.Label14)
        Me.PanMTO.Location = New System.Drawing.Point(210, 45)
        Me.PanMTO.Name = "PanMTO"
        Me.PanMTO.Size = New System.Drawing.Size(685, 295)
        Me.PanMTO.TabIndex = 85
        Me.PanMTO.Visible = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label15.Location = New System.Drawing.Point(468, 271)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(89, 23)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Партия №:"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(3, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 25)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "ISBN:"
        '
        'TxtPartNum
        '
        Me.TxtPartNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtPartNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtPartNum.Location = New System.Drawing.Point(558, 271)
        Me.TxtPartNum.Name = "TxtPartNum"
        Me.TxtPartNum.Size = New System.Drawing.Size(116, 17)
        Me.TxtPartNum.TabIndex = 27
        Me.TxtPartNum.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(468, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Кат.№:"
        '
        'TxtRegister
        '
        Me.TxtRegister.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtRegister.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtRegister.Location = New System.Drawing.Point(86, 271)
        Me.TxtRegister.Name = "TxtRegister"
        Me.TxtRegister.Size = New System.Drawing.Size(376, 17)
        Me.TxtRegister.TabIndex = 26
        Me.TxtRegister.TabStop = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(228, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "№ ФПУ:"
        '
        'TxtKolvoSklad
        '
        Me.TxtKolvoSklad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtKolvoSklad.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtKolvoSklad.Location = New System.Drawing.Point(558, 233)
        Me.TxtKolvoSklad.Name = "TxtKolvoSklad"
        Me.TxtKolvoSklad.Size = New System.Drawing.Size(116, 17)
        Me.TxtKolvoSklad.TabIndex = 25
        Me.TxtKolvoSklad.TabStop = False
        '
        'LblUchbnk
        '
        Me.LblUchbnk.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchbnk.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblUchbnk.Location = New System.Drawing.Point(3, 52)
        Me.LblUchbnk.Name = "LblUchbnk"
        Me.LblUchbnk.Size = New System.Drawing.Size(552, 25)
        Me.LblUchbnk.TabIndex = 3
        Me.LblUchbnk.Text = "Учебник"
        '
        'TxtKolvoPart
        '
        Me.TxtKolvoPart.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtKolvoPart.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtKolvoPart.Location = New System.Drawing.Point(133, 233)
        Me.TxtKolvoPart.Name = "TxtKolvoPart"
        Me.TxtKolvoPart.Size = New System.Drawing.Size(109, 17)
        Me.TxtKolvoPart.TabIndex = 24
        Me.TxtKolvoPart.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(561, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 25)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "кл."
        '
        'Txt1Rate
        '
        Me.Txt1Rate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Txt1Rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Txt1Rate.Location = New System.Drawing.Point(558, 190)
        Me.Txt1Rate.Name = "Txt1Rate"
        Me.Txt1Rate.Size = New System.Drawing.Size(116, 17)
        Me.Txt1Rate.TabIndex = 23
        Me.Txt1Rate.TabStop = False
        '
        'LblAutor
        '
        Me.LblAutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblAutor.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblAutor.Location = New System.Drawing.Point(3, 86)
        Me.LblAutor.Name = "LblAutor"
        Me.LblAutor.Size = New System.Drawing.Size(671, 23)
        Me.LblAutor.TabIndex = 5
        Me.LblAutor.Text = "Автор"
        '
        'TxtPartRate
        '
        Me.TxtPartRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtPartRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtPartRate.Location = New System.Drawing.Point(324, 190)
        Me.TxtPartRate.Name = "TxtPartRate"
        Me.TxtPartRate.Size = New System.Drawing.Size(100, 17)
        Me.TxtPartRate.TabIndex = 22
        Me.TxtPartRate.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(3, 116)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 23)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Издатель:"
        '
        'TxtKuplen
        '
        Me.TxtKuplen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtKuplen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtKuplen.Location = New System.Drawing.Point(69, 190)
        Me.TxtKuplen.Name = "TxtKuplen"
        Me.TxtKuplen.Size = New System.Drawing.Size(100, 17)
        Me.TxtKuplen.TabIndex = 21
        Me.TxtKuplen.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Location = New System.Drawing.Point(468, 116)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 23)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Издан:"
        '
        'TxtIzdan
        '
        Me.TxtIzdan.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtIzdan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtIzdan.Location = New System.Drawing.Point(537, 116)
        Me.TxtIzdan.Name = "TxtIzdan"
        Me.TxtIzdan.Size = New System.Drawing.Size(137, 17)
        Me.TxtIzdan.TabIndex = 20
        Me.TxtIzdan.TabStop = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label9.Location = New System.Drawing.Point(3, 189)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 23)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Куплен:"
        '
        'TxtIzdtl
        '
        Me.TxtIzdtl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtIzdtl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtIzdtl.Location = New System.Drawing.Point(87, 116)
        Me.TxtIzdtl.Name = "TxtIzdtl"
        Me.TxtIzdtl.Size = New System.Drawing.Size(355, 17)
        Me.TxtIzdtl.TabIndex = 19
        Me.TxtIzdtl.TabStop = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label10.Location = New System.Drawing.Point(468, 189)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 23)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Цена за 1*:"
        '
        'TxtKlass
        '
        Me.TxtKlass.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtKlass.Location = New System.Drawing.Point(598, 51)
        Me.TxtKlass.Name = "TxtKlass"
        Me.TxtKlass.Size = New System.Drawing.Size(79, 24)
        Me.TxtKlass.TabIndex = 18
        Me.TxtKlass.TabStop = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Location = New System.Drawing.Point(223, 189)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 23)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Цена партии:"
        '
        'TxtKTLG
        '
        Me.TxtKTLG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtKTLG.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtKTLG.Location = New System.Drawing.Point(537, 1)
        Me.TxtKTLG.MaxLength = 30
        Me.TxtKTLG.Name = "TxtKTLG"
        Me.TxtKTLG.Size = New System.Drawing.Size(140, 19)
        Me.TxtKTLG.TabIndex = 17
        Me.TxtKTLG.TabStop = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label12.Location = New System.Drawing.Point(3, 232)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(129, 23)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Кол-во в партии:"
        '
        'TxtFPU
        '
        Me.TxtFPU.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtFPU.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtFPU.Location = New System.Drawing.Point(307, 1)
        Me.TxtFPU.MaxLength = 30
        Me.TxtFPU.Name = "TxtFPU"
        Me.TxtFPU.Size = New System.Drawing.Size(140, 19)
        Me.TxtFPU.TabIndex = 16
        Me.TxtFPU.TabStop = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label13.Location = New System.Drawing.Point(3, 271)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 23)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Осн. учета:"
        '
        'TxtISBN
        '
        Me.TxtISBN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtISBN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtISBN.Location = New System.Drawing.Point(63, 1)
        Me.TxtISBN.MaxLength = 30
        Me.TxtISBN.Name = "TxtISBN"
        Me.TxtISBN.Size = New System.Drawing.Size(140, 19)
        Me.TxtISBN.TabIndex = 15
        Me.TxtISBN.TabStop = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label14.Location = New System.Drawing.Point(468, 232)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 23)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "На складе:"
        '
        'PanSpis
        '
        Me.PanSpis.BackColor = System.Drawing.Color.White
        Me.PanSpis.Controls.Add(Me.Label3)
        Me.PanSpis.Controls.Add(Me.Label5)
        Me.PanSpis.Controls.Add(Me.TxtParty)
        Me.PanSpis.Controls.Add(Me.Label16)
        Me.PanSpis.Controls.Add(Me.TxtReason)
        Me.PanSpis.Controls.Add(Me.Label17)
        Me.PanSpis.Controls.Add(Me.LblUchbnk2)
        Me.PanSpis.Controls.Add(Me.TxtSpsSumm)
        Me.PanSpis.Controls.Add(Me.Label19)
        Me.PanSpis.Controls.Add(Me.TxtSpsKolvo)
        Me.PanSpis.Controls.Add(Me.LblAutor2)
        Me.PanSpis.Controls.Add(Me.TxtSpsDate)
        Me.PanSpis.Controls.Add(Me.Label21)
        Me.PanSpis.Controls.Add(Me.TxtKuplen2)
        Me.PanSpis.Controls.Add(Me.Label23)
        Me.PanSpis.Controls.Add(Me.TxtIzdtl2)
        Me.PanSpis.Controls.Add(Me.Label24)
        Me.PanSpis.Controls.Add(Me.TxtKlass2)
        Me.PanSpis.Controls.Add(Me.Label25)
        Me.PanSpis.Controls.Add(Me.TxtKTLG2)
        Me.PanSpis.Controls.Add(Me.Label26)
        Me.PanSpis.Controls.Add(Me.TxtFPU2)
        Me.PanSpis.Controls.Add(Me.Label27)
        Me.PanSpis.Controls.Add(Me.TxtISBN2)
        Me.PanSpis.Location = New System.Drawing.Point(210, 45)
        Me.PanSpis.Name = "PanSpis"
        Me.PanSpis.Size = New System.Drawing.Size(685, 295)
        Me.PanSpis.TabIndex = 86
        Me.PanSpis.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(468, 271)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 23)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Партия №:"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(3, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 25)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "ISBN:"
        '
        'TxtParty
        '
        Me.TxtParty.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtParty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtParty.Location = New System.Drawing.Point(578, 272)
        Me.TxtParty.Name = "TxtParty"
        Me.TxtParty.Size = New System.Drawing.Size(96, 17)
        Me.TxtParty.TabIndex = 55
        Me.TxtParty.TabStop = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label16.Location = New System.Drawing.Point(468, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 25)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "Кат.№:"
        '
        'TxtReason
        '
        Me.TxtReason.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtReason.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtReason.Location = New System.Drawing.Point(115, 272)
        Me.TxtReason.Name = "TxtReason"
        Me.TxtReason.Size = New System.Drawing.Size(347, 17)
        Me.TxtReason.TabIndex = 54
        Me.TxtReason.TabStop = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label17.Location = New System.Drawing.Point(228, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 25)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "№ ФПУ:"
        '
        'LblUchbnk2
        '
        Me.LblUchbnk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchbnk2.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblUchbnk2.Location = New System.Drawing.Point(3, 52)
        Me.LblUchbnk2.Name = "LblUchbnk2"
        Me.LblUchbnk2.Size = New System.Drawing.Size(552, 25)
        Me.LblUchbnk2.TabIndex = 31
        Me.LblUchbnk2.Text = "Учебник"
        '
        'TxtSpsSumm
        '
        Me.TxtSpsSumm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSpsSumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtSpsSumm.Location = New System.Drawing.Point(133, 233)
        Me.TxtSpsSumm.Name = "TxtSpsSumm"
        Me.TxtSpsSumm.Size = New System.Drawing.Size(109, 17)
        Me.TxtSpsSumm.TabIndex = 52
        Me.TxtSpsSumm.TabStop = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label19.Location = New System.Drawing.Point(561, 52)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 25)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "кл."
        '
        'TxtSpsKolvo
        '
        Me.TxtSpsKolvo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSpsKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtSpsKolvo.Location = New System.Drawing.Point(578, 190)
        Me.TxtSpsKolvo.Name = "TxtSpsKolvo"
        Me.TxtSpsKolvo.Size = New System.Drawing.Size(96, 17)
        Me.TxtSpsKolvo.TabIndex = 51
        Me.TxtSpsKolvo.TabStop = False
        '
        'LblAutor2
        '
        Me.LblAutor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblAutor2.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblAutor2.Location = New System.Drawing.Point(3, 86)
        Me.LblAutor2.Name = "LblAutor2"
        Me.LblAutor2.Size = New System.Drawing.Size(671, 23)
        Me.LblAutor2.TabIndex = 33
        Me.LblAutor2.Text = "Автор"
        '
        'TxtSpsDate
        '
        Me.TxtSpsDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSpsDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtSpsDate.Location = New System.Drawing.Point(300, 190)
        Me.TxtSpsDate.Name = "TxtSpsDate"
        Me.TxtSpsDate.Size = New System.Drawing.Size(124, 17)
        Me.TxtSpsDate.TabIndex = 50
        Me.TxtSpsDate.TabStop = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label21.Location = New System.Drawing.Point(3, 116)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(83, 23)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "Издатель:"
        '
        'TxtKuplen2
        '
        Me.TxtKuplen2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtKuplen2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtKuplen2.Location = New System.Drawing.Point(69, 190)
        Me.TxtKuplen2.Name = "TxtKuplen2"
        Me.TxtKuplen2.Size = New System.Drawing.Size(100, 17)
        Me.TxtKuplen2.TabIndex = 49
        Me.TxtKuplen2.TabStop = False
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label23.Location = New System.Drawing.Point(3, 189)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 23)
        Me.Label23.TabIndex = 37
        Me.Label23.Text = "Куплен:"
        '
        'TxtIzdtl2
        '
        Me.TxtIzdtl2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtIzdtl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtIzdtl2.Location = New System.Drawing.Point(87, 116)
        Me.TxtIzdtl2.Name = "TxtIzdtl2"
        Me.TxtIzdtl2.Size = New System.Drawing.Size(355, 17)
        Me.TxtIzdtl2.TabIndex = 47
        Me.TxtIzdtl2.TabStop = False
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label24.Location = New System.Drawing.Point(468, 189)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(97, 23)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "Количество:"
        '
        'TxtKlass2
        '
        Me.TxtKlass2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtKlass2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtKlass2.Location = New System.Drawing.Point(598, 51)
        Me.TxtKlass2.Name = "TxtKlass2"
        Me.TxtKlass2.Size = New System.Drawing.Size(79, 24)
        Me.TxtKlass2.TabIndex = 46
        Me.TxtKlass2.TabStop = False
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label25.Location = New System.Drawing.Point(223, 189)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 23)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "Списан:"
        '
        'TxtKTLG2
        '
        Me.TxtKTLG2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtKTLG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtKTLG2.Location = New System.Drawing.Point(537, 1)
        Me.TxtKTLG2.MaxLength = 30
        Me.TxtKTLG2.Name = "TxtKTLG2"
        Me.TxtKTLG2.Size = New System.Drawing.Size(140, 19)
        Me.TxtKTLG2.TabIndex = 45
        Me.TxtKTLG2.TabStop = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label26.Location = New System.Drawing.Point(3, 232)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(129, 23)
        Me.Label26.TabIndex = 40
        Me.Label26.Text = "Сумма списания:"
        '
        'TxtFPU2
        '
        Me.TxtFPU2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtFPU2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtFPU2.Location = New System.Drawing.Point(307, 1)
        Me.TxtFPU2.MaxLength = 30
        Me.TxtFPU2.Name = "TxtFPU2"
        Me.TxtFPU2.Size = New System.Drawing.Size(140, 19)
        Me.TxtFPU2.TabIndex = 44
        Me.TxtFPU2.TabStop = False
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label27.Location = New System.Drawing.Point(3, 271)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(115, 23)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "Осн. списания:"
        '
        'TxtISBN2
        '
        Me.TxtISBN2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtISBN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtISBN2.Location = New System.Drawing.Point(63, 1)
        Me.TxtISBN2.MaxLength = 30
        Me.TxtISBN2.Name = "TxtISBN2"
        Me.TxtISBN2.Size = New System.Drawing.Size(140, 19)
        Me.TxtISBN2.TabIndex = 43
        Me.TxtISBN2.TabStop = False
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(882, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 83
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
        Me.BttClose.TabStop = False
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
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(876, 21)
        Me.LblNameForm.TabIndex = 84
        Me.LblNameForm.Text = "Удаление сведений об учебниках: Подробная информация"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormBooksDelInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttClose
        Me.ClientSize = New System.Drawing.Size(946, 398)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGround)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(948, 400)
        Me.MinimumSize = New System.Drawing.Size(948, 400)
        Me.Name = "FormBooksDelInfo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBackGround.ResumeLayout(False)
        CType(Me.PicBoxIMG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanMTO.ResumeLayout(False)
        Me.PanMTO.PerformLayout()
        Me.PanSpis.ResumeLayout(False)
        Me.PanSpis.PerformLayout()
        Me.PanBttClose.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PicBoxIMG As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblAutor As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblUchbnk As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtRegister As System.Windows.Forms.TextBox
    Friend WithEvents TxtKolvoSklad As System.Windows.Forms.TextBox
    Friend WithEvents TxtKolvoPart As System.Windows.Forms.TextBox
    Friend WithEvents Txt1Rate As System.Windows.Forms.TextBox
    Friend WithEvents TxtPartRate As System.Windows.Forms.TextBox
    Friend WithEvents TxtKuplen As System.Windows.Forms.TextBox
    Friend WithEvents TxtIzdan As System.Windows.Forms.TextBox
    Friend WithEvents TxtIzdtl As System.Windows.Forms.TextBox
    Friend WithEvents TxtKlass As System.Windows.Forms.TextBox
    Friend WithEvents TxtKTLG As System.Windows.Forms.TextBox
    Friend WithEvents TxtFPU As System.Windows.Forms.TextBox
    Friend WithEvents TxtISBN As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TxtPartNum As System.Windows.Forms.TextBox
    Friend WithEvents PanMTO As System.Windows.Forms.Panel
    Friend WithEvents PanSpis As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtParty As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TxtReason As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LblUchbnk2 As System.Windows.Forms.Label
    Friend WithEvents TxtSpsSumm As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TxtSpsKolvo As System.Windows.Forms.TextBox
    Friend WithEvents LblAutor2 As System.Windows.Forms.Label
    Friend WithEvents TxtSpsDate As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtKuplen2 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TxtIzdtl2 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TxtKlass2 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtKTLG2 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TxtFPU2 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtISBN2 As System.Windows.Forms.TextBox
End Class
