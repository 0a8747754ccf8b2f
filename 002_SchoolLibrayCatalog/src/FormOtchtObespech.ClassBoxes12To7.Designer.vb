Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    'Требуется для конструктора форм Windows Forms
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'PanKlassesSelect
        '
        Me.PanKlassesSelect.BackColor = System.Drawing.Color.White
        Me.PanKlassesSelect.Controls.Add(Me.PanKlassGroup)
        Me.PanKlassesSelect.Controls.Add(Me.BttNextUchbnk)
        Me.PanKlassesSelect.Controls.Add(Me.LblUchnAllKolvo)
        Me.PanKlassesSelect.Controls.Add(Me.LblUchnAllHdr)
        Me.PanKlassesSelect.Controls.Add(Me.LblUchnKlassKolvo)
        Me.PanKlassesSelect.Controls.Add(Me.LblUchnKlassHdr)
        Me.PanKlassesSelect.Controls.Add(Me.BttCreateReport)
        Me.PanKlassesSelect.Controls.Add(Me.LblKlssSelectHdr1)
        Me.PanKlassesSelect.Controls.Add(Me.GrBoxUchbSelected)
        Me.PanKlassesSelect.Enabled = False
        Me.PanKlassesSelect.Location = New System.Drawing.Point(25, 25)
        Me.PanKlassesSelect.Name = "PanKlassesSelect"
        Me.PanKlassesSelect.Size = New System.Drawing.Size(1080, 650)
        Me.PanKlassesSelect.TabIndex = 200
        Me.PanKlassesSelect.Visible = False
        '
        'PanKlassGroup
        '
        Me.PanKlassGroup.AutoScroll = True
        Me.PanKlassGroup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses12)
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses11)
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses10)
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses09)
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses08)
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses07)
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses06)
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses05)
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses04)
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses03)
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses02)
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses01)
        Me.PanKlassGroup.Controls.Add(Me.PanChkKlasses00)
        Me.PanKlassGroup.Location = New System.Drawing.Point(20, 280)
        Me.PanKlassGroup.Name = "PanKlassGroup"
        Me.PanKlassGroup.Size = New System.Drawing.Size(1040, 305)
        Me.PanKlassGroup.TabIndex = 200
        '
        'PanChkKlasses12
        '
        Me.PanChkKlasses12.BackColor = System.Drawing.Color.MistyRose
        Me.PanChkKlasses12.Controls.Add(Me.ChkBox12a)
        Me.PanChkKlasses12.Controls.Add(Me.ChkBox12d)
        Me.PanChkKlasses12.Controls.Add(Me.ChkBox12g)
        Me.PanChkKlasses12.Controls.Add(Me.ChkBox12v)
        Me.PanChkKlasses12.Controls.Add(Me.ChkBox12b)
        Me.PanChkKlasses12.Enabled = False
        Me.PanChkKlasses12.Location = New System.Drawing.Point(955, 5)
        Me.PanChkKlasses12.Name = "PanChkKlasses12"
        Me.PanChkKlasses12.Size = New System.Drawing.Size(60, 500)
        Me.PanChkKlasses12.TabIndex = 200
        '
        'ChkBox12a
        '
        Me.ChkBox12a.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox12a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox12a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox12a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox12a.Location = New System.Drawing.Point(5, 10)
        Me.ChkBox12a.Name = "ChkBox12a"
        Me.ChkBox12a.Size = New System.Drawing.Size(50, 80)
        Me.ChkBox12a.TabIndex = 200
        Me.ChkBox12a.TabStop = False
        Me.ChkBox12a.Text = "12 А"
        Me.ChkBox12a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox12a.UseVisualStyleBackColor = True
        '
        'ChkBox12d
        '
        Me.ChkBox12d.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox12d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox12d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox12d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox12d.Location = New System.Drawing.Point(5, 410)
        Me.ChkBox12d.Name = "ChkBox12d"
        Me.ChkBox12d.Size = New System.Drawing.Size(50, 80)
        Me.ChkBox12d.TabIndex = 200
        Me.ChkBox12d.TabStop = False
        Me.ChkBox12d.Text = "12 Д"
        Me.ChkBox12d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox12d.UseVisualStyleBackColor = True
        '
        'ChkBox12g
        '
        Me.ChkBox12g.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox12g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox12g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox12g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox12g.Location = New System.Drawing.Point(5, 310)
        Me.ChkBox12g.Name = "ChkBox12g"
        Me.ChkBox12g.Size = New System.Drawing.Size(50, 80)
        Me.ChkBox12g.TabIndex = 200
        Me.ChkBox12g.TabStop = False
        Me.ChkBox12g.Text = "12 Г"
        Me.ChkBox12g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox12g.UseVisualStyleBackColor = True
        '
        'ChkBox12v
        '
        Me.ChkBox12v.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox12v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox12v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox12v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox12v.Location = New System.Drawing.Point(5, 210)
        Me.ChkBox12v.Name = "ChkBox12v"
        Me.ChkBox12v.Size = New System.Drawing.Size(50, 80)
        Me.ChkBox12v.TabIndex = 200
        Me.ChkBox12v.TabStop = False
        Me.ChkBox12v.Text = "12 В"
        Me.ChkBox12v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox12v.UseVisualStyleBackColor = True
        '
        'ChkBox12b
        '
        Me.ChkBox12b.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox12b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox12b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox12b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox12b.Location = New System.Drawing.Point(5, 110)
        Me.ChkBox12b.Name = "ChkBox12b"
        Me.ChkBox12b.Size = New System.Drawing.Size(50, 80)
        Me.ChkBox12b.TabIndex = 200
        Me.ChkBox12b.TabStop = False
        Me.ChkBox12b.Text = "12 Б"
        Me.ChkBox12b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox12b.UseVisualStyleBackColor = True
        '
        'PanChkKlasses11
        '
        Me.PanChkKlasses11.BackColor = System.Drawing.Color.MistyRose
        Me.PanChkKlasses11.Controls.Add(Me.ChkBox11gh)
        Me.PanChkKlasses11.Controls.Add(Me.ChkBox11k)
        Me.PanChkKlasses11.Controls.Add(Me.ChkBox11i)
        Me.PanChkKlasses11.Controls.Add(Me.ChkBox11z)
        Me.PanChkKlasses11.Controls.Add(Me.ChkBox11a)
        Me.PanChkKlasses11.Controls.Add(Me.ChkBox11e)
        Me.PanChkKlasses11.Controls.Add(Me.ChkBox11d)
        Me.PanChkKlasses11.Controls.Add(Me.ChkBox11g)
        Me.PanChkKlasses11.Controls.Add(Me.ChkBox11v)
        Me.PanChkKlasses11.Controls.Add(Me.ChkBox11b)
        Me.PanChkKlasses11.Enabled = False
        Me.PanChkKlasses11.Location = New System.Drawing.Point(875, 5)
        Me.PanChkKlasses11.Name = "PanChkKlasses11"
        Me.PanChkKlasses11.Size = New System.Drawing.Size(70, 500)
        Me.PanChkKlasses11.TabIndex = 200
        '
        'ChkBox11gh
        '
        Me.ChkBox11gh.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox11gh.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox11gh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox11gh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox11gh.Location = New System.Drawing.Point(5, 308)
        Me.ChkBox11gh.Name = "ChkBox11gh"
        Me.ChkBox11gh.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox11gh.TabIndex = 200
        Me.ChkBox11gh.TabStop = False
        Me.ChkBox11gh.Text = "11 Ж"
        Me.ChkBox11gh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox11gh.UseVisualStyleBackColor = True
        '
        'ChkBox11k
        '
        Me.ChkBox11k.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox11k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox11k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox11k.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox11k.Location = New System.Drawing.Point(5, 458)
        Me.ChkBox11k.Name = "ChkBox11k"
        Me.ChkBox11k.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox11k.TabIndex = 200
        Me.ChkBox11k.TabStop = False
        Me.ChkBox11k.Text = "11 К"
        Me.ChkBox11k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox11k.UseVisualStyleBackColor = True
        '
        'ChkBox11i
        '
        Me.ChkBox11i.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox11i.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox11i.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox11i.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox11i.Location = New System.Drawing.Point(5, 408)
        Me.ChkBox11i.Name = "ChkBox11i"
        Me.ChkBox11i.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox11i.TabIndex = 200
        Me.ChkBox11i.TabStop = False
        Me.ChkBox11i.Text = "11 И"
        Me.ChkBox11i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox11i.UseVisualStyleBackColor = True
        '
        'ChkBox11z
        '
        Me.ChkBox11z.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox11z.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox11z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox11z.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox11z.Location = New System.Drawing.Point(5, 358)
        Me.ChkBox11z.Name = "ChkBox11z"
        Me.ChkBox11z.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox11z.TabIndex = 200
        Me.ChkBox11z.TabStop = False
        Me.ChkBox11z.Text = "11 З"
        Me.ChkBox11z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox11z.UseVisualStyleBackColor = True
        '
        'ChkBox11a
        '
        Me.ChkBox11a.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox11a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox11a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox11a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox11a.Location = New System.Drawing.Point(5, 10)
        Me.ChkBox11a.Name = "ChkBox11a"
        Me.ChkBox11a.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox11a.TabIndex = 200
        Me.ChkBox11a.TabStop = False
        Me.ChkBox11a.Text = "11 А"
        Me.ChkBox11a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox11a.UseVisualStyleBackColor = True
        '
        'ChkBox11e
        '
        Me.ChkBox11e.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox11e.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox11e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox11e.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox11e.Location = New System.Drawing.Point(5, 260)
        Me.ChkBox11e.Name = "ChkBox11e"
        Me.ChkBox11e.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox11e.TabIndex = 200
        Me.ChkBox11e.TabStop = False
        Me.ChkBox11e.Text = "11 Е"
        Me.ChkBox11e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox11e.UseVisualStyleBackColor = True
        '
        'ChkBox11d
        '
        Me.ChkBox11d.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox11d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox11d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox11d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox11d.Location = New System.Drawing.Point(5, 210)
        Me.ChkBox11d.Name = "ChkBox11d"
        Me.ChkBox11d.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox11d.TabIndex = 200
        Me.ChkBox11d.TabStop = False
        Me.ChkBox11d.Text = "11 Д"
        Me.ChkBox11d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox11d.UseVisualStyleBackColor = True
        '
        'ChkBox11g
        '
        Me.ChkBox11g.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox11g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox11g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox11g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox11g.Location = New System.Drawing.Point(5, 160)
        Me.ChkBox11g.Name = "ChkBox11g"
        Me.ChkBox11g.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox11g.TabIndex = 200
        Me.ChkBox11g.TabStop = False
        Me.ChkBox11g.Text = "11 Г"
        Me.ChkBox11g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox11g.UseVisualStyleBackColor = True
        '
        'ChkBox11v
        '
        Me.ChkBox11v.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox11v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox11v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox11v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox11v.Location = New System.Drawing.Point(5, 110)
        Me.ChkBox11v.Name = "ChkBox11v"
        Me.ChkBox11v.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox11v.TabIndex = 200
        Me.ChkBox11v.TabStop = False
        Me.ChkBox11v.Text = "11 В"
        Me.ChkBox11v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox11v.UseVisualStyleBackColor = True
        '
        'ChkBox11b
        '
        Me.ChkBox11b.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox11b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox11b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox11b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox11b.Location = New System.Drawing.Point(5, 60)
        Me.ChkBox11b.Name = "ChkBox11b"
        Me.ChkBox11b.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox11b.TabIndex = 200
        Me.ChkBox11b.TabStop = False
        Me.ChkBox11b.Text = "11 Б"
        Me.ChkBox11b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox11b.UseVisualStyleBackColor = True
        '
        'PanChkKlasses10
        '
        Me.PanChkKlasses10.BackColor = System.Drawing.Color.MistyRose
        Me.PanChkKlasses10.Controls.Add(Me.ChkBox10gh)
        Me.PanChkKlasses10.Controls.Add(Me.ChkBox10k)
        Me.PanChkKlasses10.Controls.Add(Me.ChkBox10i)
        Me.PanChkKlasses10.Controls.Add(Me.ChkBox10z)
        Me.PanChkKlasses10.Controls.Add(Me.ChkBox10a)
        Me.PanChkKlasses10.Controls.Add(Me.ChkBox10e)
        Me.PanChkKlasses10.Controls.Add(Me.ChkBox10d)
        Me.PanChkKlasses10.Controls.Add(Me.ChkBox10g)
        Me.PanChkKlasses10.Controls.Add(Me.ChkBox10v)
        Me.PanChkKlasses10.Controls.Add(Me.ChkBox10b)
        Me.PanChkKlasses10.Enabled = False
        Me.PanChkKlasses10.Location = New System.Drawing.Point(795, 5)
        Me.PanChkKlasses10.Name = "PanChkKlasses10"
        Me.PanChkKlasses10.Size = New System.Drawing.Size(70, 500)
        Me.PanChkKlasses10.TabIndex = 200
        '
        'ChkBox10gh
        '
        Me.ChkBox10gh.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox10gh.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox10gh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox10gh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox10gh.Location = New System.Drawing.Point(5, 310)
        Me.ChkBox10gh.Name = "ChkBox10gh"
        Me.ChkBox10gh.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox10gh.TabIndex = 200
        Me.ChkBox10gh.TabStop = False
        Me.ChkBox10gh.Text = "10 Ж"
        Me.ChkBox10gh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox10gh.UseVisualStyleBackColor = True
        '
        'ChkBox10k
        '
        Me.ChkBox10k.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox10k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox10k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox10k.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox10k.Location = New System.Drawing.Point(5, 460)
        Me.ChkBox10k.Name = "ChkBox10k"
        Me.ChkBox10k.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox10k.TabIndex = 200
        Me.ChkBox10k.TabStop = False
        Me.ChkBox10k.Text = "10 К"
        Me.ChkBox10k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox10k.UseVisualStyleBackColor = True
        '
        'ChkBox10i
        '
        Me.ChkBox10i.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox10i.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox10i.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox10i.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox10i.Location = New System.Drawing.Point(5, 410)
        Me.ChkBox10i.Name = "ChkBox10i"
        Me.ChkBox10i.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox10i.TabIndex = 200
        Me.ChkBox10i.TabStop = False
        Me.ChkBox10i.Text = "10 И"
        Me.ChkBox10i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox10i.UseVisualStyleBackColor = True
        '
        'ChkBox10z
        '
        Me.ChkBox10z.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox10z.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox10z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox10z.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox10z.Location = New System.Drawing.Point(5, 360)
        Me.ChkBox10z.Name = "ChkBox10z"
        Me.ChkBox10z.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox10z.TabIndex = 200
        Me.ChkBox10z.TabStop = False
        Me.ChkBox10z.Text = "10 З"
        Me.ChkBox10z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox10z.UseVisualStyleBackColor = True
        '
        'ChkBox10a
        '
        Me.ChkBox10a.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox10a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox10a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox10a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox10a.Location = New System.Drawing.Point(5, 10)
        Me.ChkBox10a.Name = "ChkBox10a"
        Me.ChkBox10a.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox10a.TabIndex = 200
        Me.ChkBox10a.TabStop = False
        Me.ChkBox10a.Text = "10 А"
        Me.ChkBox10a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox10a.UseVisualStyleBackColor = True
        '
        'ChkBox10e
        '
        Me.ChkBox10e.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox10e.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox10e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox10e.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox10e.Location = New System.Drawing.Point(5, 260)
        Me.ChkBox10e.Name = "ChkBox10e"
        Me.ChkBox10e.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox10e.TabIndex = 200
        Me.ChkBox10e.TabStop = False
        Me.ChkBox10e.Text = "10 Е"
        Me.ChkBox10e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox10e.UseVisualStyleBackColor = True
        '
        'ChkBox10d
        '
        Me.ChkBox10d.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox10d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox10d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox10d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox10d.Location = New System.Drawing.Point(5, 210)
        Me.ChkBox10d.Name = "ChkBox10d"
        Me.ChkBox10d.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox10d.TabIndex = 200
        Me.ChkBox10d.TabStop = False
        Me.ChkBox10d.Text = "10 Д"
        Me.ChkBox10d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox10d.UseVisualStyleBackColor = True
        '
        'ChkBox10g
        '
        Me.ChkBox10g.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox10g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox10g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox10g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox10g.Location = New System.Drawing.Point(5, 160)
        Me.ChkBox10g.Name = "ChkBox10g"
        Me.ChkBox10g.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox10g.TabIndex = 200
        Me.ChkBox10g.TabStop = False
        Me.ChkBox10g.Text = "10 Г"
        Me.ChkBox10g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox10g.UseVisualStyleBackColor = True
        '
        'ChkBox10v
        '
        Me.ChkBox10v.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox10v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox10v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox10v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox10v.Location = New System.Drawing.Point(5, 110)
        Me.ChkBox10v.Name = "ChkBox10v"
        Me.ChkBox10v.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox10v.TabIndex = 200
        Me.ChkBox10v.TabStop = False
        Me.ChkBox10v.Text = "10 В"
        Me.ChkBox10v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox10v.UseVisualStyleBackColor = True
        '
        'ChkBox10b
        '
        Me.ChkBox10b.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox10b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox10b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox10b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox10b.Location = New System.Drawing.Point(5, 60)
        Me.ChkBox10b.Name = "ChkBox10b"
        Me.ChkBox10b.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox10b.TabIndex = 200
        Me.ChkBox10b.TabStop = False
        Me.ChkBox10b.Text = "10 Б"
        Me.ChkBox10b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox10b.UseVisualStyleBackColor = True
        '
        'PanChkKlasses09
        '
        Me.PanChkKlasses09.BackColor = System.Drawing.Color.MistyRose
        Me.PanChkKlasses09.Controls.Add(Me.ChkBox09gh)
        Me.PanChkKlasses09.Controls.Add(Me.ChkBox09k)
        Me.PanChkKlasses09.Controls.Add(Me.ChkBox09i)
        Me.PanChkKlasses09.Controls.Add(Me.ChkBox09z)
        Me.PanChkKlasses09.Controls.Add(Me.ChkBox09a)
        Me.PanChkKlasses09.Controls.Add(Me.ChkBox09e)
        Me.PanChkKlasses09.Controls.Add(Me.ChkBox09d)
        Me.PanChkKlasses09.Controls.Add(Me.ChkBox09g)
        Me.PanChkKlasses09.Controls.Add(Me.ChkBox09v)
        Me.PanChkKlasses09.Controls.Add(Me.ChkBox09b)
        Me.PanChkKlasses09.Enabled = False
        Me.PanChkKlasses09.Location = New System.Drawing.Point(715, 5)
        Me.PanChkKlasses09.Name = "PanChkKlasses09"
        Me.PanChkKlasses09.Size = New System.Drawing.Size(70, 500)
        Me.PanChkKlasses09.TabIndex = 200
        '
        'ChkBox09gh
        '
        Me.ChkBox09gh.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox09gh.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox09gh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox09gh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox09gh.Location = New System.Drawing.Point(5, 310)
        Me.ChkBox09gh.Name = "ChkBox09gh"
        Me.ChkBox09gh.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox09gh.TabIndex = 200
        Me.ChkBox09gh.TabStop = False
        Me.ChkBox09gh.Text = "9 Ж"
        Me.ChkBox09gh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox09gh.UseVisualStyleBackColor = True
        '
        'ChkBox09k
        '
        Me.ChkBox09k.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox09k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox09k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox09k.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox09k.Location = New System.Drawing.Point(5, 460)
        Me.ChkBox09k.Name = "ChkBox09k"
        Me.ChkBox09k.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox09k.TabIndex = 200
        Me.ChkBox09k.TabStop = False
        Me.ChkBox09k.Text = "9 К"
        Me.ChkBox09k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox09k.UseVisualStyleBackColor = True
        '
        'ChkBox09i
        '
        Me.ChkBox09i.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox09i.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox09i.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox09i.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox09i.Location = New System.Drawing.Point(5, 410)
        Me.ChkBox09i.Name = "ChkBox09i"
        Me.ChkBox09i.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox09i.TabIndex = 200
        Me.ChkBox09i.TabStop = False
        Me.ChkBox09i.Text = "9 И"
        Me.ChkBox09i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox09i.UseVisualStyleBackColor = True
        '
        'ChkBox09z
        '
        Me.ChkBox09z.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox09z.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox09z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox09z.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox09z.Location = New System.Drawing.Point(5, 360)
        Me.ChkBox09z.Name = "ChkBox09z"
        Me.ChkBox09z.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox09z.TabIndex = 200
        Me.ChkBox09z.TabStop = False
        Me.ChkBox09z.Text = "9 З"
        Me.ChkBox09z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox09z.UseVisualStyleBackColor = True
        '
        'ChkBox09a
        '
        Me.ChkBox09a.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox09a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox09a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox09a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox09a.Location = New System.Drawing.Point(5, 10)
        Me.ChkBox09a.Name = "ChkBox09a"
        Me.ChkBox09a.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox09a.TabIndex = 200
        Me.ChkBox09a.TabStop = False
        Me.ChkBox09a.Text = "9 А"
        Me.ChkBox09a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox09a.UseVisualStyleBackColor = True
        '
        'ChkBox09e
        '
        Me.ChkBox09e.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox09e.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox09e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox09e.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox09e.Location = New System.Drawing.Point(5, 260)
        Me.ChkBox09e.Name = "ChkBox09e"
        Me.ChkBox09e.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox09e.TabIndex = 200
        Me.ChkBox09e.TabStop = False
        Me.ChkBox09e.Text = "9 Е"
        Me.ChkBox09e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox09e.UseVisualStyleBackColor = True
        '
        'ChkBox09d
        '
        Me.ChkBox09d.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox09d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox09d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox09d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox09d.Location = New System.Drawing.Point(5, 210)
        Me.ChkBox09d.Name = "ChkBox09d"
        Me.ChkBox09d.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox09d.TabIndex = 200
        Me.ChkBox09d.TabStop = False
        Me.ChkBox09d.Text = "9 Д"
        Me.ChkBox09d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox09d.UseVisualStyleBackColor = True
        '
        'ChkBox09g
        '
        Me.ChkBox09g.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox09g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox09g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox09g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox09g.Location = New System.Drawing.Point(5, 160)
        Me.ChkBox09g.Name = "ChkBox09g"
        Me.ChkBox09g.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox09g.TabIndex = 200
        Me.ChkBox09g.TabStop = False
        Me.ChkBox09g.Text = "9 Г"
        Me.ChkBox09g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox09g.UseVisualStyleBackColor = True
        '
        'ChkBox09v
        '
        Me.ChkBox09v.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox09v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox09v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox09v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox09v.Location = New System.Drawing.Point(5, 110)
        Me.ChkBox09v.Name = "ChkBox09v"
        Me.ChkBox09v.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox09v.TabIndex = 200
        Me.ChkBox09v.TabStop = False
        Me.ChkBox09v.Text = "9 В"
        Me.ChkBox09v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox09v.UseVisualStyleBackColor = True
        '
        'ChkBox09b
        '
        Me.ChkBox09b.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox09b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox09b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox09b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox09b.Location = New System.Drawing.Point(5, 60)
        Me.ChkBox09b.Name = "ChkBox09b"
        Me.ChkBox09b.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox09b.TabIndex = 200
        Me.ChkBox09b.TabStop = False
        Me.ChkBox09b.Text = "9 Б"
        Me.ChkBox09b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox09b.UseVisualStyleBackColor = True
        '
        'PanChkKlasses08
        '
        Me.PanChkKlasses08.BackColor = System.Drawing.Color.MistyRose
        Me.PanChkKlasses08.Controls.Add(Me.ChkBox08gh)
        Me.PanChkKlasses08.Controls.Add(Me.ChkBox08k)
        Me.PanChkKlasses08.Controls.Add(Me.ChkBox08i)
        Me.PanChkKlasses08.Controls.Add(Me.ChkBox08z)
        Me.PanChkKlasses08.Controls.Add(Me.ChkBox08a)
        Me.PanChkKlasses08.Controls.Add(Me.ChkBox08e)
        Me.PanChkKlasses08.Controls.Add(Me.ChkBox08d)
        Me.PanChkKlasses08.Controls.Add(Me.ChkBox08g)
        Me.PanChkKlasses08.Controls.Add(Me.ChkBox08v)
        Me.PanChkKlasses08.Controls.Add(Me.ChkBox08b)
        Me.PanChkKlasses08.Enabled = False
        Me.PanChkKlasses08.Location = New System.Drawing.Point(635, 5)
        Me.PanChkKlasses08.Name = "PanChkKlasses08"
        Me.PanChkKlasses08.Size = New System.Drawing.Size(70, 500)
        Me.PanChkKlasses08.TabIndex = 200
        '
        'ChkBox08gh
        '
        Me.ChkBox08gh.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox08gh.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox08gh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox08gh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox08gh.Location = New System.Drawing.Point(5, 310)
        Me.ChkBox08gh.Name = "ChkBox08gh"
        Me.ChkBox08gh.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox08gh.TabIndex = 200
        Me.ChkBox08gh.TabStop = False
        Me.ChkBox08gh.Text = "8 Ж"
        Me.ChkBox08gh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox08gh.UseVisualStyleBackColor = True
        '
        'ChkBox08k
        '
        Me.ChkBox08k.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox08k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox08k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox08k.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox08k.Location = New System.Drawing.Point(5, 460)
        Me.ChkBox08k.Name = "ChkBox08k"
        Me.ChkBox08k.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox08k.TabIndex = 200
        Me.ChkBox08k.TabStop = False
        Me.ChkBox08k.Text = "8 К"
        Me.ChkBox08k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox08k.UseVisualStyleBackColor = True
        '
        'ChkBox08i
        '
        Me.ChkBox08i.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox08i.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox08i.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox08i.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox08i.Location = New System.Drawing.Point(5, 410)
        Me.ChkBox08i.Name = "ChkBox08i"
        Me.ChkBox08i.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox08i.TabIndex = 200
        Me.ChkBox08i.TabStop = False
        Me.ChkBox08i.Text = "8 И"
        Me.ChkBox08i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox08i.UseVisualStyleBackColor = True
        '
        'ChkBox08z
        '
        Me.ChkBox08z.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox08z.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox08z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox08z.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox08z.Location = New System.Drawing.Point(5, 360)
        Me.ChkBox08z.Name = "ChkBox08z"
        Me.ChkBox08z.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox08z.TabIndex = 200
        Me.ChkBox08z.TabStop = False
        Me.ChkBox08z.Text = "8 З"
        Me.ChkBox08z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox08z.UseVisualStyleBackColor = True
        '
        'ChkBox08a
        '
        Me.ChkBox08a.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox08a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox08a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox08a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox08a.Location = New System.Drawing.Point(5, 10)
        Me.ChkBox08a.Name = "ChkBox08a"
        Me.ChkBox08a.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox08a.TabIndex = 200
        Me.ChkBox08a.TabStop = False
        Me.ChkBox08a.Text = "8 А"
        Me.ChkBox08a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox08a.UseVisualStyleBackColor = True
        '
        'ChkBox08e
        '
        Me.ChkBox08e.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox08e.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox08e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox08e.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox08e.Location = New System.Drawing.Point(5, 260)
        Me.ChkBox08e.Name = "ChkBox08e"
        Me.ChkBox08e.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox08e.TabIndex = 200
        Me.ChkBox08e.TabStop = False
        Me.ChkBox08e.Text = "8 Е"
        Me.ChkBox08e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox08e.UseVisualStyleBackColor = True
        '
        'ChkBox08d
        '
        Me.ChkBox08d.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox08d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox08d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox08d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox08d.Location = New System.Drawing.Point(5, 210)
        Me.ChkBox08d.Name = "ChkBox08d"
        Me.ChkBox08d.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox08d.TabIndex = 200
        Me.ChkBox08d.TabStop = False
        Me.ChkBox08d.Text = "8 Д"
        Me.ChkBox08d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox08d.UseVisualStyleBackColor = True
        '
        'ChkBox08g
        '
        Me.ChkBox08g.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox08g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox08g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox08g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox08g.Location = New System.Drawing.Point(5, 160)
        Me.ChkBox08g.Name = "ChkBox08g"
        Me.ChkBox08g.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox08g.TabIndex = 200
        Me.ChkBox08g.TabStop = False
        Me.ChkBox08g.Text = "8 Г"
        Me.ChkBox08g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox08g.UseVisualStyleBackColor = True
        '
        'ChkBox08v
        '
        Me.ChkBox08v.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox08v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox08v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox08v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox08v.Location = New System.Drawing.Point(5, 110)
        Me.ChkBox08v.Name = "ChkBox08v"
        Me.ChkBox08v.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox08v.TabIndex = 200
        Me.ChkBox08v.TabStop = False
        Me.ChkBox08v.Text = "8 В"
        Me.ChkBox08v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox08v.UseVisualStyleBackColor = True
        '
        'ChkBox08b
        '
        Me.ChkBox08b.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox08b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox08b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox08b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox08b.Location = New System.Drawing.Point(5, 60)
        Me.ChkBox08b.Name = "ChkBox08b"
        Me.ChkBox08b.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox08b.TabIndex = 200
        Me.ChkBox08b.TabStop = False
        Me.ChkBox08b.Text = "8 Б"
        Me.ChkBox08b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox08b.UseVisualStyleBackColor = True
        '
        'PanChkKlasses07
        '
        Me.PanChkKlasses07.BackColor = System.Drawing.Color.MistyRose
        Me.PanChkKlasses07.Controls.Add(Me.ChkBox07gh)
        Me.PanChkKlasses07.Controls.Add(Me.ChkBox07k)
        Me.PanChkKlasses07.Controls.Add(Me.ChkBox07i)
        Me.PanChkKlasses07.Controls.Add(Me.ChkBox07z)
        Me.PanChkKlasses07.Controls.Add(Me.ChkBox07a)
        Me.PanChkKlasses07.Controls.Add(Me.ChkBox07e)
        Me.PanChkKlasses07.Controls.Add(Me.ChkBox07d)
        Me.PanChkKlasses07.Controls.Add(Me.ChkBox07g)
        Me.PanChkKlasses07.Controls.Add(Me.ChkBox07v)
        Me.PanChkKlasses07.Controls.Add(Me.ChkBox07b)
        Me.PanChkKlasses07.Enabled = False
        Me.PanChkKlasses07.Location = New System.Drawing.Point(555, 5)
        Me.PanChkKlasses07.Name = "PanChkKlasses07"
        Me.PanChkKlasses07.Size = New System.Drawing.Size(70, 500)
        Me.PanChkKlasses07.TabIndex = 200
        '
        'ChkBox07gh
        '
        Me.ChkBox07gh.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox07gh.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox07gh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox07gh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox07gh.Location = New System.Drawing.Point(5, 310)
        Me.ChkBox07gh.Name = "ChkBox07gh"
        Me.ChkBox07gh.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox07gh.TabIndex = 200
        Me.ChkBox07gh.TabStop = False
        Me.ChkBox07gh.Text = "7 Ж"
        Me.ChkBox07gh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox07gh.UseVisualStyleBackColor = True
        '
        'ChkBox07k
        '
        Me.ChkBox07k.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox07k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox07k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox07k.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox07k.Location = New System.Drawing.Point(5, 460)
        Me.ChkBox07k.Name = "ChkBox07k"
        Me.ChkBox07k.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox07k.TabIndex = 200
        Me.ChkBox07k.TabStop = False
        Me.ChkBox07k.Text = "7 К"
        Me.ChkBox07k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox07k.UseVisualStyleBackColor = True
        '
        'ChkBox07i
        '
        Me.ChkBox07i.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox07i.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox07i.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox07i.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox07i.Location = New System.Drawing.Point(5, 410)
        Me.ChkBox07i.Name = "ChkBox07i"
        Me.ChkBox07i.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox07i.TabIndex = 200
        Me.ChkBox07i.TabStop = False
        Me.ChkBox07i.Text = "7 И"
        Me.ChkBox07i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox07i.UseVisualStyleBackColor = True
        '
        'ChkBox07z
        '
        Me.ChkBox07z.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox07z.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox07z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox07z.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox07z.Location = New System.Drawing.Point(5, 360)
        Me.ChkBox07z.Name = "ChkBox07z"
        Me.ChkBox07z.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox07z.TabIndex = 200
        Me.ChkBox07z.TabStop = False
        Me.ChkBox07z.Text = "7 З"
        Me.ChkBox07z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox07z.UseVisualStyleBackColor = True
        '
        'ChkBox07a
        '
        Me.ChkBox07a.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox07a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox07a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox07a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))

    End Sub


End Class
