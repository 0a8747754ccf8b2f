Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOtchtObespech))
        ChkBox02g.UseVisualStyleBackColor = True
        ChkBox02v.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox02v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox02v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox02v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox02v.Location = New System.Drawing.Point(5, 110)
        ChkBox02v.Name = "ChkBox02v"
        ChkBox02v.Size = New System.Drawing.Size(60, 30)
        ChkBox02v.TabIndex = 200
        ChkBox02v.TabStop = False
        ChkBox02v.Text = "2 В"
        ChkBox02v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox02v.UseVisualStyleBackColor = True
        ChkBox02b.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox02b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox02b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox02b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox02b.Location = New System.Drawing.Point(5, 60)
        ChkBox02b.Name = "ChkBox02b"
        ChkBox02b.Size = New System.Drawing.Size(60, 30)
        ChkBox02b.TabIndex = 200
        ChkBox02b.TabStop = False
        ChkBox02b.Text = "2 Б"
        ChkBox02b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox02b.UseVisualStyleBackColor = True
        PanChkKlasses01.BackColor = System.Drawing.Color.MistyRose
        PanChkKlasses01.Controls.Add(Me.ChkBox01gh)
        PanChkKlasses01.Controls.Add(Me.ChkBox01k)
        PanChkKlasses01.Controls.Add(Me.ChkBox01i)
        PanChkKlasses01.Controls.Add(Me.ChkBox01z)
        PanChkKlasses01.Controls.Add(Me.ChkBox01a)
        PanChkKlasses01.Controls.Add(Me.ChkBox01e)
        PanChkKlasses01.Controls.Add(Me.ChkBox01d)
        PanChkKlasses01.Controls.Add(Me.ChkBox01g)
        PanChkKlasses01.Controls.Add(Me.ChkBox01v)
        PanChkKlasses01.Controls.Add(Me.ChkBox01b)
        PanChkKlasses01.Enabled = False
        PanChkKlasses01.Location = New System.Drawing.Point(75, 5)
        PanChkKlasses01.Name = "PanChkKlasses01"
        PanChkKlasses01.Size = New System.Drawing.Size(70, 500)
        PanChkKlasses01.TabIndex = 200
        ChkBox01gh.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox01gh.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox01gh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox01gh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox01gh.Location = New System.Drawing.Point(5, 310)
        ChkBox01gh.Name = "ChkBox01gh"
        ChkBox01gh.Size = New System.Drawing.Size(60, 30)
        ChkBox01gh.TabIndex = 200
        ChkBox01gh.TabStop = False
        ChkBox01gh.Text = "1 Ж"
        ChkBox01gh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox01gh.UseVisualStyleBackColor = True
        ChkBox01k.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox01k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox01k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox01k.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox01k.Location = New System.Drawing.Point(5, 460)
        ChkBox01k.Name = "ChkBox01k"
        ChkBox01k.Size = New System.Drawing.Size(60, 30)
        ChkBox01k.TabIndex = 200
        ChkBox01k.TabStop = False
        ChkBox01k.Text = "1 К"
        ChkBox01k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox01k.UseVisualStyleBackColor = True
        ChkBox01i.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox01i.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox01i.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox01i.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox01i.Location = New System.Drawing.Point(5, 410)
        ChkBox01i.Name = "ChkBox01i"
        ChkBox01i.Size = New System.Drawing.Size(60, 30)
        ChkBox01i.TabIndex = 200
        ChkBox01i.TabStop = False
        ChkBox01i.Text = "1 И"
        ChkBox01i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox01i.UseVisualStyleBackColor = True
        ChkBox01z.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox01z.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox01z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox01z.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox01z.Location = New System.Drawing.Point(5, 360)
        ChkBox01z.Name = "ChkBox01z"
        ChkBox01z.Size = New System.Drawing.Size(60, 30)
        ChkBox01z.TabIndex = 200
        ChkBox01z.TabStop = False
        ChkBox01z.Text = "1 З"
        ChkBox01z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox01z.UseVisualStyleBackColor = True
        ChkBox01a.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox01a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox01a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox01a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox01a.Location = New System.Drawing.Point(5, 10)
        ChkBox01a.Name = "ChkBox01a"
        ChkBox01a.Size = New System.Drawing.Size(60, 30)
        ChkBox01a.TabIndex = 200
        ChkBox01a.TabStop = False
        ChkBox01a.Text = "1 А"
        ChkBox01a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox01a.UseVisualStyleBackColor = True
        ChkBox01e.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox01e.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox01e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox01e.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox01e.Location = New System.Drawing.Point(5, 260)
        ChkBox01e.Name = "ChkBox01e"
        ChkBox01e.Size = New System.Drawing.Size(60, 30)
        ChkBox01e.TabIndex = 200
        ChkBox01e.TabStop = False
        ChkBox01e.Text = "1 Е"
        ChkBox01e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox01e.UseVisualStyleBackColor = True
        ChkBox01d.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox01d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox01d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox01d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox01d.Location = New System.Drawing.Point(5, 210)
        ChkBox01d.Name = "ChkBox01d"
        ChkBox01d.Size = New System.Drawing.Size(60, 30)
        ChkBox01d.TabIndex = 200
        ChkBox01d.TabStop = False
        ChkBox01d.Text = "1 Д"
        ChkBox01d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox01d.UseVisualStyleBackColor = True
        ChkBox01g.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox01g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox01g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox01g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox01g.Location = New System.Drawing.Point(5, 160)
        ChkBox01g.Name = "ChkBox01g"
        ChkBox01g.Size = New System.Drawing.Size(60, 30)
        ChkBox01g.TabIndex = 200
        ChkBox01g.TabStop = False
        ChkBox01g.Text = "1 Г"
        ChkBox01g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox01g.UseVisualStyleBackColor = True
        ChkBox01v.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox01v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox01v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox01v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox01v.Location = New System.Drawing.Point(5, 110)
        ChkBox01v.Name = "ChkBox01v"
        ChkBox01v.Size = New System.Drawing.Size(60, 30)
        ChkBox01v.TabIndex = 200
        ChkBox01v.TabStop = False
        ChkBox01v.Text = "1 В"
        ChkBox01v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox01v.UseVisualStyleBackColor = True
        ChkBox01b.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox01b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox01b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox01b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox01b.Location = New System.Drawing.Point(5, 60)
        ChkBox01b.Name = "ChkBox01b"
        ChkBox01b.Size = New System.Drawing.Size(60, 30)
        ChkBox01b.TabIndex = 200
        ChkBox01b.TabStop = False
        ChkBox01b.Text = "1 Б"
        ChkBox01b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox01b.UseVisualStyleBackColor = True
        PanChkKlasses00.BackColor = System.Drawing.Color.MistyRose
        PanChkKlasses00.Controls.Add(Me.ChkBox00a)
        PanChkKlasses00.Controls.Add(Me.ChkBox00d)
        PanChkKlasses00.Controls.Add(Me.ChkBox00g)
        PanChkKlasses00.Controls.Add(Me.ChkBox00v)
        PanChkKlasses00.Controls.Add(Me.ChkBox00b)
        PanChkKlasses00.Enabled = False
        PanChkKlasses00.Location = New System.Drawing.Point(5, 5)
        PanChkKlasses00.Name = "PanChkKlasses00"
        PanChkKlasses00.Size = New System.Drawing.Size(60, 500)
        PanChkKlasses00.TabIndex = 200
        ChkBox00a.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox00a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox00a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox00a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox00a.Location = New System.Drawing.Point(5, 10)
        ChkBox00a.Name = "ChkBox00a"
        ChkBox00a.Size = New System.Drawing.Size(50, 80)
        ChkBox00a.TabIndex = 200
        ChkBox00a.TabStop = False
        ChkBox00a.Text = "0 А"
        ChkBox00a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox00a.UseVisualStyleBackColor = True
        ChkBox00d.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox00d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox00d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox00d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox00d.Location = New System.Drawing.Point(4, 410)
        ChkBox00d.Name = "ChkBox00d"
        ChkBox00d.Size = New System.Drawing.Size(50, 80)
        ChkBox00d.TabIndex = 200
        ChkBox00d.TabStop = False
        ChkBox00d.Text = "0 Д"
        ChkBox00d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox00d.UseVisualStyleBackColor = True
        ChkBox00g.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox00g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox00g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox00g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox00g.Location = New System.Drawing.Point(5, 310)
        ChkBox00g.Name = "ChkBox00g"
        ChkBox00g.Size = New System.Drawing.Size(50, 80)
        ChkBox00g.TabIndex = 200
        ChkBox00g.TabStop = False
        ChkBox00g.Text = "0 Г"
        ChkBox00g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox00g.UseVisualStyleBackColor = True
        ChkBox00v.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox00v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox00v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox00v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox00v.Location = New System.Drawing.Point(5, 210)
        ChkBox00v.Name = "ChkBox00v"
        ChkBox00v.Size = New System.Drawing.Size(50, 80)
        ChkBox00v.TabIndex = 200
        ChkBox00v.TabStop = False
        ChkBox00v.Text = "0 В"
        ChkBox00v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox00v.UseVisualStyleBackColor = True
        ChkBox00b.Appearance = System.Windows.Forms.Appearance.Button
        ChkBox00b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ChkBox00b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBox00b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBox00b.Location = New System.Drawing.Point(4, 110)
        ChkBox00b.Name = "ChkBox00b"
        ChkBox00b.Size = New System.Drawing.Size(50, 80)
        ChkBox00b.TabIndex = 200
        ChkBox00b.TabStop = False
        ChkBox00b.Text = "0 Б"
        ChkBox00b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBox00b.UseVisualStyleBackColor = True
        BttNextUchbnk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        BttNextUchbnk.Location = New System.Drawing.Point(25, 605)
        BttNextUchbnk.Name = "BttNextUchbnk"
        BttNextUchbnk.Size = New System.Drawing.Size(170, 30)
        BttNextUchbnk.TabIndex = 1
        BttNextUchbnk.Text = "СЛЕДУЮЩИЙ УЧЕБНИК"
        BttNextUchbnk.UseVisualStyleBackColor = True
        LblUchnAllKolvo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblUchnAllKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblUchnAllKolvo.Location = New System.Drawing.Point(1014, 236)
        LblUchnAllKolvo.Name = "LblUchnAllKolvo"
        LblUchnAllKolvo.Size = New System.Drawing.Size(49, 24)
        LblUchnAllKolvo.TabIndex = 200
        LblUchnAllKolvo.Text = "0"
        LblUchnAllKolvo.TextAlign = System.Drawing.ContentAlignment.TopRight
        LblUchnAllHdr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblUchnAllHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblUchnAllHdr.Location = New System.Drawing.Point(795, 240)
        LblUchnAllHdr.Name = "LblUchnAllHdr"
        LblUchnAllHdr.Size = New System.Drawing.Size(227, 20)
        LblUchnAllHdr.TabIndex = 200
        LblUchnAllHdr.Text = "Всего по данному учебнику:"
        LblUchnKlassKolvo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblUchnKlassKolvo.Location = New System.Drawing.Point(266, 236)
        LblUchnKlassKolvo.Name = "LblUchnKlassKolvo"
        LblUchnKlassKolvo.Size = New System.Drawing.Size(40, 24)
        LblUchnKlassKolvo.TabIndex = 200
        LblUchnKlassKolvo.Text = "0"
        LblUchnKlassHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblUchnKlassHdr.Location = New System.Drawing.Point(21, 240)
        LblUchnKlassHdr.Name = "LblUchnKlassHdr"
        LblUchnKlassHdr.Size = New System.Drawing.Size(253, 20)
        LblUchnKlassHdr.TabIndex = 200
        LblUchnKlassHdr.Text = "Учеников в выбранном классе:"
        BttCreateReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BttCreateReport.Enabled = False
        BttCreateReport.Location = New System.Drawing.Point(855, 605)
        BttCreateReport.Name = "BttCreateReport"
        BttCreateReport.Size = New System.Drawing.Size(200, 30)
        BttCreateReport.TabIndex = 2
        BttCreateReport.Text = "СФОРМИРОВАТЬ  ОТЧЕТ"
        BttCreateReport.UseVisualStyleBackColor = True
        LblKlssSelectHdr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblKlssSelectHdr1.Location = New System.Drawing.Point(25, 60)
        LblKlssSelectHdr1.Name = "LblKlssSelectHdr1"
        LblKlssSelectHdr1.Size = New System.Drawing.Size(889, 29)
        LblKlssSelectHdr1.TabIndex = 200
        LblKlssSelectHdr1.Text = "Выберите классы, обучающиеся по данному учебнику:"
        GrBoxUchbSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GrBoxUchbSelected.Controls.Add(Me.LblUchbnkPredmet)
        GrBoxUchbSelected.Controls.Add(Me.LblUchbnkKlass)
        GrBoxUchbSelected.Controls.Add(Me.LblUchbnkAutor)
        GrBoxUchbSelected.Controls.Add(Me.LblUchbnkName)
        GrBoxUchbSelected.Controls.Add(Me.LblCreateOtchet)
        GrBoxUchbSelected.Location = New System.Drawing.Point(25, 90)
        GrBoxUchbSelected.Name = "GrBoxUchbSelected"
        GrBoxUchbSelected.Size = New System.Drawing.Size(1030, 125)
        GrBoxUchbSelected.TabIndex = 200
        GrBoxUchbSelected.TabStop = False
        LblUchbnkPredmet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblUchbnkPredmet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblUchbnkPredmet.Location = New System.Drawing.Point(20, 141)
        LblUchbnkPredmet.Name = "LblUchbnkPredmet"
        LblUchbnkPredmet.Size = New System.Drawing.Size(990, 25)
        LblUchbnkPredmet.TabIndex = 4
        LblUchbnkPredmet.Text = "Предмет... Скрытый текстбокс"
        LblUchbnkKlass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblUchbnkKlass.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblUchbnkKlass.Location = New System.Drawing.Point(20, 85)
        LblUchbnkKlass.Name = "LblUchbnkKlass"
        LblUchbnkKlass.Size = New System.Drawing.Size(990, 25)
        LblUchbnkKlass.TabIndex = 200
        LblUchbnkKlass.Text = "Класс"
        LblUchbnkAutor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblUchbnkAutor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblUchbnkAutor.Location = New System.Drawing.Point(20, 55)
        LblUchbnkAutor.Name = "LblUchbnkAutor"
        LblUchbnkAutor.Size = New System.Drawing.Size(990, 25)
        LblUchbnkAutor.TabIndex = 200
        LblUchbnkAutor.Text = "Автор (авторский коллектив)"
        LblUchbnkName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblUchbnkName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblUchbnkName.Location = New System.Drawing.Point(20, 25)
        LblUchbnkName.Name = "LblUchbnkName"
        LblUchbnkName.Size = New System.Drawing.Size(990, 25)
        LblUchbnkName.TabIndex = 200
        LblUchbnkName.Text = "Наименование учебника"
        LblCreateOtchet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblCreateOtchet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblCreateOtchet.Location = New System.Drawing.Point(20, 25)
        LblCreateOtchet.Name = "LblCreateOtchet"
        LblCreateOtchet.Size = New System.Drawing.Size(990, 85)
        LblCreateOtchet.TabIndex = 3
        LblCreateOtchet.Text = "Сопоставление классов и учебников завершено" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Для продолжени" & _
            "я нажмите кнопку 'СФОРМИРОВАТЬ ОТЧЕТ'"
        LblCreateOtchet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblCreateOtchet.Visible = False
        PanModeSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanModeSelect.BackColor = System.Drawing.Color.White
        PanModeSelect.Controls.Add(Me.PicBoxSelect23)
        PanModeSelect.Controls.Add(Me.PicBoxSelect22)
        PanModeSelect.Controls.Add(Me.PicBoxSelect21)
        PanModeSelect.Controls.Add(Me.PicBoxNoSelectMove23)
        PanModeSelect.Controls.Add(Me.PicBoxNoSelectMove22)
        PanModeSelect.Controls.Add(Me.PicBoxNoSelectMove21)
        PanModeSelect.Controls.Add(Me.PicBoxNoSelect21)
        PanModeSelect.Controls.Add(Me.PicBoxNoSelect22)
        PanModeSelect.Controls.Add(Me.PicBoxNoSelect23)
        PanModeSelect.Controls.Add(Me.PicBoxLock21)
        PanModeSelect.Controls.Add(Me.PicBoxLock22)
        PanModeSelect.Controls.Add(Me.PicBoxLock23)
        PanModeSelect.Controls.Add(Me.BttModeAccept)
        PanModeSelect.Controls.Add(Me.ChkBoxSelectMode23)
        PanModeSelect.Controls.Add(Me.ChkBoxSelectMode22)
        PanModeSelect.Controls.Add(Me.ChkBoxSelectMode21)
        PanModeSelect.Controls.Add(Me.ChkBoxSelectMode02)
        PanModeSelect.Controls.Add(Me.ChkBoxSelectMode01)
        PanModeSelect.Controls.Add(Me.GrBoxModeSelectHelp)
        PanModeSelect.Controls.Add(Me.LblModeSelectHdr)
        PanModeSelect.Controls.Add(Me.ChkBoxSelectSrvOtchtSee)
        PanModeSelect.Location = New System.Drawing.Point(25, 25)
        PanModeSelect.Name = "PanModeSelect"
        PanModeSelect.Size = New System.Drawing.Size(1080, 650)
        PanModeSelect.TabIndex = 112
        PicBoxSelect23.BackColor = System.Drawing.Color.Gainsboro
        PicBoxSelect23.Enabled = False
        PicBoxSelect23.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.border_chek_select
        PicBoxSelect23.Location = New System.Drawing.Point(726, 291)
        PicBoxSelect23.Name = "PicBoxSelect23"
        PicBoxSelect23.Size = New System.Drawing.Size(48, 48)
        PicBoxSelect23.TabIndex = 40
        PicBoxSelect23.TabStop = False
        PicBoxSelect23.Visible = False
        PicBoxSelect22.BackColor = System.Drawing.Color.Gainsboro
        PicBoxSelect22.Enabled = False
        PicBoxSelect22.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.border_chek_select
        PicBoxSelect22.Location = New System.Drawing.Point(376, 291)
        PicBoxSelect22.Name = "PicBoxSelect22"
        PicBoxSelect22.Size = New System.Drawing.Size(48, 48)
        PicBoxSelect22.TabIndex = 39
        PicBoxSelect22.TabStop = False
        PicBoxSelect22.Visible = False
        PicBoxSelect21.BackColor = System.Drawing.Color.Gainsboro
        PicBoxSelect21.Enabled = False
        PicBoxSelect21.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.border_chek_select
        PicBoxSelect21.Location = New System.Drawing.Point(31, 291)
        PicBoxSelect21.Name = "PicBoxSelect21"
        PicBoxSelect21.Size = New System.Drawing.Size(48, 48)
        PicBoxSelect21.TabIndex = 38
        PicBoxSelect21.TabStop = False
        PicBoxSelect21.Visible = False
        PicBoxNoSelectMove23.BackColor = System.Drawing.Color.Gainsboro
        PicBoxNoSelectMove23.Enabled = False
        PicBoxNoSelectMove23.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.border_chek_move
        PicBoxNoSelectMove23.Location = New System.Drawing.Point(726, 291)
        PicBoxNoSelectMove23.Name = "PicBoxNoSelectMove23"
        PicBoxNoSelectMove23.Size = New System.Drawing.Size(48, 48)
        PicBoxNoSelectMove23.TabIndex = 37
        PicBoxNoSelectMove23.TabStop = False
        PicBoxNoSelectMove23.Visible = False
        PicBoxNoSelectMove22.BackColor = System.Drawing.Color.Gainsboro
        PicBoxNoSelectMove22.Enabled = False
        PicBoxNoSelectMove22.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.border_chek_move
        PicBoxNoSelectMove22.Location = New System.Drawing.Point(376, 291)
        PicBoxNoSelectMove22.Name = "PicBoxNoSelectMove22"
        PicBoxNoSelectMove22.Size = New System.Drawing.Size(48, 48)
        PicBoxNoSelectMove22.TabIndex = 36
        PicBoxNoSelectMove22.TabStop = False
        PicBoxNoSelectMove22.Visible = False
        PicBoxNoSelectMove21.BackColor = System.Drawing.Color.Gainsboro
        PicBoxNoSelectMove21.Enabled = False
        PicBoxNoSelectMove21.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.border_chek_move
        PicBoxNoSelectMove21.Location = New System.Drawing.Point(31, 291)
        PicBoxNoSelectMove21.Name = "PicBoxNoSelectMove21"
        PicBoxNoSelectMove21.Size = New System.Drawing.Size(48, 48)
        PicBoxNoSelectMove21.TabIndex = 35
        PicBoxNoSelectMove21.TabStop = False
        PicBoxNoSelectMove21.Visible = False
        PicBoxNoSelect21.BackColor = System.Drawing.Color.Gainsboro
        PicBoxNoSelect21.Enabled = False
        PicBoxNoSelect21.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.border_chek
        PicBoxNoSelect21.Location = New System.Drawing.Point(31, 291)
        PicBoxNoSelect21.Name = "PicBoxNoSelect21"
        PicBoxNoSelect21.Size = New System.Drawing.Size(48, 48)
        PicBoxNoSelect21.TabIndex = 34
        PicBoxNoSelect21.TabStop = False
        PicBoxNoSelect21.Visible = False
        PicBoxNoSelect22.BackColor = System.Drawing.Color.Gainsboro
        PicBoxNoSelect22.Enabled = False
        PicBoxNoSelect22.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.border_chek
        PicBoxNoSelect22.Location = New System.Drawing.Point(376, 291)
        PicBoxNoSelect22.Name = "PicBoxNoSelect22"
        PicBoxNoSelect22.Size = New System.Drawing.Size(48, 48)
        PicBoxNoSelect22.TabIndex = 33
        PicBoxNoSelect22.TabStop = False
        PicBoxNoSelect22.Visible = False
        PicBoxNoSelect23.BackColor = System.Drawing.Color.Gainsboro
        PicBoxNoSelect23.Enabled = False
        PicBoxNoSelect23.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.border_chek
        PicBoxNoSelect23.Location = New System.Drawing.Point(726, 291)
        PicBoxNoSelect23.Name = "PicBoxNoSelect23"
        PicBoxNoSelect23.Size = New System.Drawing.Size(48, 48)
        PicBoxNoSelect23.TabIndex = 32
        PicBoxNoSelect23.TabStop = False
        PicBoxNoSelect23.Visible = False
        PicBoxLock21.BackColor = System.Drawing.Color.Gainsboro
        PicBoxLock21.Image = CType(resources.GetObject("PicBoxLock21.Image"), System.Drawing.Image)
        PicBoxLock21.Location = New System.Drawing.Point(31, 291)
        PicBoxLock21.Name = "PicBoxLock21"
        PicBoxLock21.Size = New System.Drawing.Size(48, 48)
        PicBoxLock21.TabIndex = 11
        PicBoxLock21.TabStop = False
        PicBoxLock22.BackColor = System.Drawing.Color.Gainsboro
        PicBoxLock22.Image = CType(resources.GetObject("PicBoxLock22.Image"), System.Drawing.Image)
        PicBoxLock22.Location = New System.Drawing.Point(376, 291)
        PicBoxLock22.Name = "PicBoxLock22"
        PicBoxLock22.Size = New System.Drawing.Size(48, 48)
        PicBoxLock22.TabIndex = 10
        PicBoxLock22.TabStop = False
        PicBoxLock23.BackColor = System.Drawing.Color.Gainsboro
        PicBoxLock23.Image = CType(resources.GetObject("PicBoxLock23.Image"), System.Drawing.Image)
        PicBoxLock23.Location = New System.Drawing.Point(726, 291)
        PicBoxLock23.Name = "PicBoxLock23"
        PicBoxLock23.Size = New System.Drawing.Size(48, 48)
        PicBoxLock23.TabIndex = 9
        PicBoxLock23.TabStop = False
        BttModeAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BttModeAccept.Enabled = False
        BttModeAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        BttModeAccept.Location = New System.Drawing.Point(865, 605)
        BttModeAccept.Name = "BttModeAccept"
        BttModeAccept.Size = New System.Drawing.Size(200, 30)
        BttModeAccept.TabIndex = 5
        BttModeAccept.Text = "ПРОДОЛЖИТЬ"
        BttModeAccept.UseVisualStyleBackColor = True
        ChkBoxSelectMode23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChkBoxSelectMode23.Appearance = System.Windows.Forms.Appearance.Button
        ChkBoxSelectMode23.BackColor = System.Drawing.Color.Gainsboro
        ChkBoxSelectMode23.Enabled = False
        ChkBoxSelectMode23.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        ChkBoxSelectMode23.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBoxSelectMode23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBoxSelectMode23.Location = New System.Drawing.Point(725, 290)
        ChkBoxSelectMode23.Name = "ChkBoxSelectMode23"
        ChkBoxSelectMode23.Size = New System.Drawing.Size(325, 150)
        ChkBoxSelectMode23.TabIndex = 4
        ChkBoxSelectMode23.Text = "Условие 03" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "расчитывать итоги" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "по уровням обр" & _
            "азования"
        ChkBoxSelectMode23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBoxSelectMode23.UseVisualStyleBackColor = False
        ChkBoxSelectMode22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChkBoxSelectMode22.Appearance = System.Windows.Forms.Appearance.Button
        ChkBoxSelectMode22.BackColor = System.Drawing.Color.Gainsboro
        ChkBoxSelectMode22.Enabled = False
        ChkBoxSelectMode22.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        ChkBoxSelectMode22.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBoxSelectMode22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBoxSelectMode22.Location = New System.Drawing.Point(375, 290)
        ChkBoxSelectMode22.Name = "ChkBoxSelectMode22"
        ChkBoxSelectMode22.Size = New System.Drawing.Size(330, 150)
        ChkBoxSelectMode22.TabIndex = 3
        ChkBoxSelectMode22.Text = "Условие 02" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "определить предметы" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "с количеством ""н" & _
            "а кабинет"""
        ChkBoxSelectMode22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBoxSelectMode22.UseVisualStyleBackColor = False
        ChkBoxSelectMode21.Appearance = System.Windows.Forms.Appearance.Button
        ChkBoxSelectMode21.BackColor = System.Drawing.Color.Gainsboro
        ChkBoxSelectMode21.Enabled = False
        ChkBoxSelectMode21.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        ChkBoxSelectMode21.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode21.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode21.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBoxSelectMode21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBoxSelectMode21.Location = New System.Drawing.Point(30, 290)
        ChkBoxSelectMode21.Name = "ChkBoxSelectMode21"
        ChkBoxSelectMode21.Size = New System.Drawing.Size(325, 150)
        ChkBoxSelectMode21.TabIndex = 2
        ChkBoxSelectMode21.Text = "Условие 01" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "учебник ""АЗБУКА"" считать" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "отдельно о" & _
            "т ""Русского языка"""
        ChkBoxSelectMode21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBoxSelectMode21.UseVisualStyleBackColor = False
        ChkBoxSelectMode02.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChkBoxSelectMode02.Appearance = System.Windows.Forms.Appearance.Button
        ChkBoxSelectMode02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode02.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        ChkBoxSelectMode02.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode02.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode02.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBoxSelectMode02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBoxSelectMode02.Location = New System.Drawing.Point(550, 115)
        ChkBoxSelectMode02.Name = "ChkBoxSelectMode02"
        ChkBoxSelectMode02.Size = New System.Drawing.Size(500, 150)
        ChkBoxSelectMode02.TabIndex = 1
        ChkBoxSelectMode02.Text = "РЕЖИМ 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "сводный (по предметам)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "автосвязывание УМК и клас" & _
            "сами, учебники ""на параллель""," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "объединение по предметам, только текущий учебный год"
        ChkBoxSelectMode02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBoxSelectMode02.UseVisualStyleBackColor = False
        ChkBoxSelectMode01.Appearance = System.Windows.Forms.Appearance.Button
        ChkBoxSelectMode01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode01.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBoxSelectMode01.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        ChkBoxSelectMode01.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode01.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode01.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectMode01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBoxSelectMode01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBoxSelectMode01.Location = New System.Drawing.Point(30, 115)
        ChkBoxSelectMode01.Name = "ChkBoxSelectMode01"
        ChkBoxSelectMode01.Size = New System.Drawing.Size(500, 150)
        ChkBoxSelectMode01.TabIndex = 0
        ChkBoxSelectMode01.Text = "РЕЖИМ 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "линейный (по учебникам)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "построчный перебо" & _
            "р всех, или только указанных учебников," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "объединение по учебникам, текущий и будущий учебный год"
        ChkBoxSelectMode01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBoxSelectMode01.UseVisualStyleBackColor = False
        GrBoxModeSelectHelp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GrBoxModeSelectHelp.Controls.Add(Me.RTBModeSelectHelp01)
        GrBoxModeSelectHelp.Controls.Add(Me.RTBModeSelectHelp02)
        GrBoxModeSelectHelp.Controls.Add(Me.RTBModeSelectHelp23)
        GrBoxModeSelectHelp.Controls.Add(Me.RTBModeSelectHelp22)
        GrBoxModeSelectHelp.Controls.Add(Me.RTBModeSelectHelp21)
        GrBoxModeSelectHelp.Controls.Add(Me.LblModeSelectHlpHdr)
        GrBoxModeSelectHelp.Location = New System.Drawing.Point(30, 461)
        GrBoxModeSelectHelp.Name = "GrBoxModeSelectHelp"
        GrBoxModeSelectHelp.Size = New System.Drawing.Size(1020, 125)
        GrBoxModeSelectHelp.TabIndex = 30
        GrBoxModeSelectHelp.TabStop = False
        RTBModeSelectHelp01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        RTBModeSelectHelp01.BorderStyle = System.Windows.Forms.BorderStyle.None
        RTBModeSelectHelp01.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        RTBModeSelectHelp01.ForeColor = System.Drawing.Color.SlateBlue
        RTBModeSelectHelp01.Location = New System.Drawing.Point(15, 15)
        RTBModeSelectHelp01.MaxLength = 1000
        RTBModeSelectHelp01.Name = "RTBModeSelectHelp01"
        RTBModeSelectHelp01.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        RTBModeSelectHelp01.Size = New System.Drawing.Size(990, 100)
        RTBModeSelectHelp01.TabIndex = 40
        RTBModeSelectHelp01.TabStop = False
        RTBModeSelectHelp01.Text = resources.GetString("RTBModeSelectHelp01.Text")
        RTBModeSelectHelp01.Visible = False
        RTBModeSelectHelp02.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        RTBModeSelectHelp02.BorderStyle = System.Windows.Forms.BorderStyle.None
        RTBModeSelectHelp02.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        RTBModeSelectHelp02.ForeColor = System.Drawing.Color.SlateBlue
        RTBModeSelectHelp02.Location = New System.Drawing.Point(15, 15)
        RTBModeSelectHelp02.MaxLength = 1000
        RTBModeSelectHelp02.Name = "RTBModeSelectHelp02"
        RTBModeSelectHelp02.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        RTBModeSelectHelp02.Size = New System.Drawing.Size(990, 100)
        RTBModeSelectHelp02.TabIndex = 41
        RTBModeSelectHelp02.TabStop = False
        RTBModeSelectHelp02.Text = resources.GetString("RTBModeSelectHelp02.Text")
        RTBModeSelectHelp02.Visible = False
        RTBModeSelectHelp23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        RTBModeSelectHelp23.BorderStyle = System.Windows.Forms.BorderStyle.None
        RTBModeSelectHelp23.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        RTBModeSelectHelp23.ForeColor = System.Drawing.Color.SlateBlue
        RTBModeSelectHelp23.Location = New System.Drawing.Point(15, 15)
        RTBModeSelectHelp23.MaxLength = 1000
        RTBModeSelectHelp23.Name = "RTBModeSelectHelp23"
        RTBModeSelectHelp23.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        RTBModeSelectHelp23.Size = New System.Drawing.Size(990, 100)
        RTBModeSelectHelp23.TabIndex = 44
        RTBModeSelectHelp23.TabStop = False
        RTBModeSelectHelp23.Text = "В результирующую таблицу отчета по обеспеченности будут вставлены строки промежуточных" &
            " итогов по уровням (ступеням) образования:" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "   - 1-4 классы," & Global.Microsoft.VisualBasic.ChrW(10) & "   - 5-9 классы," & Global.Microsoft.VisualBasic.ChrW(10) & "   - 10-11 классы."
        RTBModeSelectHelp23.Visible = False
        RTBModeSelectHelp22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        RTBModeSelectHelp22.BorderStyle = System.Windows.Forms.BorderStyle.None
        RTBModeSelectHelp22.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        RTBModeSelectHelp22.ForeColor = System.Drawing.Color.SlateBlue
        RTBModeSelectHelp22.Location = New System.Drawing.Point(15, 15)
        RTBModeSelectHelp22.MaxLength = 1000
        RTBModeSelectHelp22.Name = "RTBModeSelectHelp22"
        RTBModeSelectHelp22.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        RTBModeSelectHelp22.Size = New System.Drawing.Size(990, 100)
        RTBModeSelectHelp22.TabIndex = 43
        RTBModeSelectHelp22.TabStop = False
        RTBModeSelectHelp22.Text = resources.GetString("RTBModeSelectHelp22.Text")
        RTBModeSelectHelp22.Visible = False
        RTBModeSelectHelp21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        RTBModeSelectHelp21.BorderStyle = System.Windows.Forms.BorderStyle.None
        RTBModeSelectHelp21.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        RTBModeSelectHelp21.ForeColor = System.Drawing.Color.SlateBlue
        RTBModeSelectHelp21.Location = New System.Drawing.Point(15, 15)
        RTBModeSelectHelp21.MaxLength = 1000
        RTBModeSelectHelp21.Name = "RTBModeSelectHelp21"
        RTBModeSelectHelp21.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        RTBModeSelectHelp21.Size = New System.Drawing.Size(990, 100)
        RTBModeSelectHelp21.TabIndex = 42
        RTBModeSelectHelp21.TabStop = False
        RTBModeSelectHelp21.Text = "Используйте данное условие, если контроллирующие органы требуют предоставить инфор" &
            "мацию по учебнику ""АЗБУКА"" отдельно от предмета ""РУССКИЙ ЯЗЫК"""
        RTBModeSelectHelp21.Visible = False
        LblModeSelectHlpHdr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblModeSelectHlpHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblModeSelectHlpHdr.ForeColor = System.Drawing.Color.Gray
        LblModeSelectHlpHdr.Location = New System.Drawing.Point(15, 15)
        LblModeSelectHlpHdr.Name = "LblModeSelectHlpHdr"
        LblModeSelectHlpHdr.Size = New System.Drawing.Size(990, 100)
        LblModeSelectHlpHdr.TabIndex = 45
        LblModeSelectHlpHdr.Text = "Для получения быстрой справки наведите курсор на одну из кнопок"
        LblModeSelectHlpHdr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        LblModeSelectHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblModeSelectHdr.Location = New System.Drawing.Point(25, 55)
        LblModeSelectHdr.Name = "LblModeSelectHdr"
        LblModeSelectHdr.Size = New System.Drawing.Size(904, 29)
        LblModeSelectHdr.TabIndex = 2
        LblModeSelectHdr.Text = "Определите режим расчета обеспеченности ОУ учебниками:"
        ChkBoxSelectSrvOtchtSee.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChkBoxSelectSrvOtchtSee.Appearance = System.Windows.Forms.Appearance.Button
        ChkBoxSelectSrvOtchtSee.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectSrvOtchtSee.Enabled = False
        ChkBoxSelectSrvOtchtSee.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        ChkBoxSelectSrvOtchtSee.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectSrvOtchtSee.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
    End Sub

End Class
