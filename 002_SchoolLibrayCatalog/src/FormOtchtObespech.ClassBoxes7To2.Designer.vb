Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    'ПРИМЕЧАНИЕ: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.ChkBox07a.Location = New System.Drawing.Point(5, 10)
        Me.ChkBox07a.Name = "ChkBox07a"
        Me.ChkBox07a.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox07a.TabIndex = 200
        Me.ChkBox07a.TabStop = False
        Me.ChkBox07a.Text = "7 А"
        Me.ChkBox07a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox07a.UseVisualStyleBackColor = True
        '
        'ChkBox07e
        '
        Me.ChkBox07e.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox07e.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox07e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox07e.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox07e.Location = New System.Drawing.Point(5, 260)
        Me.ChkBox07e.Name = "ChkBox07e"
        Me.ChkBox07e.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox07e.TabIndex = 200
        Me.ChkBox07e.TabStop = False
        Me.ChkBox07e.Text = "7 Е"
        Me.ChkBox07e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox07e.UseVisualStyleBackColor = True
        '
        'ChkBox07d
        '
        Me.ChkBox07d.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox07d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox07d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox07d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox07d.Location = New System.Drawing.Point(5, 210)
        Me.ChkBox07d.Name = "ChkBox07d"
        Me.ChkBox07d.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox07d.TabIndex = 200
        Me.ChkBox07d.TabStop = False
        Me.ChkBox07d.Text = "7 Д"
        Me.ChkBox07d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox07d.UseVisualStyleBackColor = True
        '
        'ChkBox07g
        '
        Me.ChkBox07g.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox07g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox07g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox07g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox07g.Location = New System.Drawing.Point(5, 160)
        Me.ChkBox07g.Name = "ChkBox07g"
        Me.ChkBox07g.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox07g.TabIndex = 200
        Me.ChkBox07g.TabStop = False
        Me.ChkBox07g.Text = "7 Г"
        Me.ChkBox07g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox07g.UseVisualStyleBackColor = True
        '
        'ChkBox07v
        '
        Me.ChkBox07v.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox07v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox07v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox07v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox07v.Location = New System.Drawing.Point(5, 110)
        Me.ChkBox07v.Name = "ChkBox07v"
        Me.ChkBox07v.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox07v.TabIndex = 200
        Me.ChkBox07v.TabStop = False
        Me.ChkBox07v.Text = "7 В"
        Me.ChkBox07v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox07v.UseVisualStyleBackColor = True
        '
        'ChkBox07b
        '
        Me.ChkBox07b.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox07b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox07b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox07b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox07b.Location = New System.Drawing.Point(5, 60)
        Me.ChkBox07b.Name = "ChkBox07b"
        Me.ChkBox07b.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox07b.TabIndex = 200
        Me.ChkBox07b.TabStop = False
        Me.ChkBox07b.Text = "7 Б"
        Me.ChkBox07b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox07b.UseVisualStyleBackColor = True
        '
        'PanChkKlasses06
        '
        Me.PanChkKlasses06.BackColor = System.Drawing.Color.MistyRose
        Me.PanChkKlasses06.Controls.Add(Me.ChkBox06gh)
        Me.PanChkKlasses06.Controls.Add(Me.ChkBox06k)
        Me.PanChkKlasses06.Controls.Add(Me.ChkBox06i)
        Me.PanChkKlasses06.Controls.Add(Me.ChkBox06z)
        Me.PanChkKlasses06.Controls.Add(Me.ChkBox06a)
        Me.PanChkKlasses06.Controls.Add(Me.ChkBox06e)
        Me.PanChkKlasses06.Controls.Add(Me.ChkBox06d)
        Me.PanChkKlasses06.Controls.Add(Me.ChkBox06g)
        Me.PanChkKlasses06.Controls.Add(Me.ChkBox06v)
        Me.PanChkKlasses06.Controls.Add(Me.ChkBox06b)
        Me.PanChkKlasses06.Enabled = False
        Me.PanChkKlasses06.Location = New System.Drawing.Point(475, 5)
        Me.PanChkKlasses06.Name = "PanChkKlasses06"
        Me.PanChkKlasses06.Size = New System.Drawing.Size(70, 500)
        Me.PanChkKlasses06.TabIndex = 200
        '
        'ChkBox06gh
        '
        Me.ChkBox06gh.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox06gh.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox06gh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox06gh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox06gh.Location = New System.Drawing.Point(5, 310)
        Me.ChkBox06gh.Name = "ChkBox06gh"
        Me.ChkBox06gh.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox06gh.TabIndex = 200
        Me.ChkBox06gh.TabStop = False
        Me.ChkBox06gh.Text = "6 Ж"
        Me.ChkBox06gh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox06gh.UseVisualStyleBackColor = True
        '
        'ChkBox06k
        '
        Me.ChkBox06k.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox06k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox06k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox06k.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox06k.Location = New System.Drawing.Point(5, 460)
        Me.ChkBox06k.Name = "ChkBox06k"
        Me.ChkBox06k.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox06k.TabIndex = 200
        Me.ChkBox06k.TabStop = False
        Me.ChkBox06k.Text = "6 К"
        Me.ChkBox06k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox06k.UseVisualStyleBackColor = True
        '
        'ChkBox06i
        '
        Me.ChkBox06i.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox06i.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox06i.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox06i.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox06i.Location = New System.Drawing.Point(5, 410)
        Me.ChkBox06i.Name = "ChkBox06i"
        Me.ChkBox06i.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox06i.TabIndex = 200
        Me.ChkBox06i.TabStop = False
        Me.ChkBox06i.Text = "6 И"
        Me.ChkBox06i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox06i.UseVisualStyleBackColor = True
        '
        'ChkBox06z
        '
        Me.ChkBox06z.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox06z.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox06z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox06z.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox06z.Location = New System.Drawing.Point(5, 360)
        Me.ChkBox06z.Name = "ChkBox06z"
        Me.ChkBox06z.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox06z.TabIndex = 200
        Me.ChkBox06z.TabStop = False
        Me.ChkBox06z.Text = "6 З"
        Me.ChkBox06z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox06z.UseVisualStyleBackColor = True
        '
        'ChkBox06a
        '
        Me.ChkBox06a.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox06a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox06a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox06a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox06a.Location = New System.Drawing.Point(5, 10)
        Me.ChkBox06a.Name = "ChkBox06a"
        Me.ChkBox06a.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox06a.TabIndex = 200
        Me.ChkBox06a.TabStop = False
        Me.ChkBox06a.Text = "6 А"
        Me.ChkBox06a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox06a.UseVisualStyleBackColor = True
        '
        'ChkBox06e
        '
        Me.ChkBox06e.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox06e.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox06e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox06e.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox06e.Location = New System.Drawing.Point(5, 260)
        Me.ChkBox06e.Name = "ChkBox06e"
        Me.ChkBox06e.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox06e.TabIndex = 200
        Me.ChkBox06e.TabStop = False
        Me.ChkBox06e.Text = "6 Е"
        Me.ChkBox06e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox06e.UseVisualStyleBackColor = True
        '
        'ChkBox06d
        '
        Me.ChkBox06d.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox06d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox06d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox06d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox06d.Location = New System.Drawing.Point(5, 210)
        Me.ChkBox06d.Name = "ChkBox06d"
        Me.ChkBox06d.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox06d.TabIndex = 200
        Me.ChkBox06d.TabStop = False
        Me.ChkBox06d.Text = "6 Д"
        Me.ChkBox06d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox06d.UseVisualStyleBackColor = True
        '
        'ChkBox06g
        '
        Me.ChkBox06g.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox06g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox06g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox06g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox06g.Location = New System.Drawing.Point(5, 160)
        Me.ChkBox06g.Name = "ChkBox06g"
        Me.ChkBox06g.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox06g.TabIndex = 200
        Me.ChkBox06g.TabStop = False
        Me.ChkBox06g.Text = "6 Г"
        Me.ChkBox06g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox06g.UseVisualStyleBackColor = True
        '
        'ChkBox06v
        '
        Me.ChkBox06v.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox06v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox06v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox06v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox06v.Location = New System.Drawing.Point(5, 110)
        Me.ChkBox06v.Name = "ChkBox06v"
        Me.ChkBox06v.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox06v.TabIndex = 200
        Me.ChkBox06v.TabStop = False
        Me.ChkBox06v.Text = "6 В"
        Me.ChkBox06v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox06v.UseVisualStyleBackColor = True
        '
        'ChkBox06b
        '
        Me.ChkBox06b.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox06b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox06b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox06b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox06b.Location = New System.Drawing.Point(5, 60)
        Me.ChkBox06b.Name = "ChkBox06b"
        Me.ChkBox06b.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox06b.TabIndex = 200
        Me.ChkBox06b.TabStop = False
        Me.ChkBox06b.Text = "6 Б"
        Me.ChkBox06b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox06b.UseVisualStyleBackColor = True
        '
        'PanChkKlasses05
        '
        Me.PanChkKlasses05.BackColor = System.Drawing.Color.MistyRose
        Me.PanChkKlasses05.Controls.Add(Me.ChkBox05gh)
        Me.PanChkKlasses05.Controls.Add(Me.ChkBox05k)
        Me.PanChkKlasses05.Controls.Add(Me.ChkBox05i)
        Me.PanChkKlasses05.Controls.Add(Me.ChkBox05z)
        Me.PanChkKlasses05.Controls.Add(Me.ChkBox05a)
        Me.PanChkKlasses05.Controls.Add(Me.ChkBox05e)
        Me.PanChkKlasses05.Controls.Add(Me.ChkBox05d)
        Me.PanChkKlasses05.Controls.Add(Me.ChkBox05g)
        Me.PanChkKlasses05.Controls.Add(Me.ChkBox05v)
        Me.PanChkKlasses05.Controls.Add(Me.ChkBox05b)
        Me.PanChkKlasses05.Enabled = False
        Me.PanChkKlasses05.Location = New System.Drawing.Point(395, 5)
        Me.PanChkKlasses05.Name = "PanChkKlasses05"
        Me.PanChkKlasses05.Size = New System.Drawing.Size(70, 500)
        Me.PanChkKlasses05.TabIndex = 200
        '
        'ChkBox05gh
        '
        Me.ChkBox05gh.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox05gh.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox05gh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox05gh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox05gh.Location = New System.Drawing.Point(5, 310)
        Me.ChkBox05gh.Name = "ChkBox05gh"
        Me.ChkBox05gh.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox05gh.TabIndex = 200
        Me.ChkBox05gh.TabStop = False
        Me.ChkBox05gh.Text = "5 Ж"
        Me.ChkBox05gh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox05gh.UseVisualStyleBackColor = True
        '
        'ChkBox05k
        '
        Me.ChkBox05k.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox05k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox05k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox05k.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox05k.Location = New System.Drawing.Point(5, 460)
        Me.ChkBox05k.Name = "ChkBox05k"
        Me.ChkBox05k.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox05k.TabIndex = 200
        Me.ChkBox05k.TabStop = False
        Me.ChkBox05k.Text = "5 К"
        Me.ChkBox05k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox05k.UseVisualStyleBackColor = True
        '
        'ChkBox05i
        '
        Me.ChkBox05i.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox05i.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox05i.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox05i.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox05i.Location = New System.Drawing.Point(5, 410)
        Me.ChkBox05i.Name = "ChkBox05i"
        Me.ChkBox05i.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox05i.TabIndex = 200
        Me.ChkBox05i.TabStop = False
        Me.ChkBox05i.Text = "5 И"
        Me.ChkBox05i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox05i.UseVisualStyleBackColor = True
        '
        'ChkBox05z
        '
        Me.ChkBox05z.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox05z.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox05z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox05z.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox05z.Location = New System.Drawing.Point(5, 360)
        Me.ChkBox05z.Name = "ChkBox05z"
        Me.ChkBox05z.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox05z.TabIndex = 200
        Me.ChkBox05z.TabStop = False
        Me.ChkBox05z.Text = "5 З"
        Me.ChkBox05z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox05z.UseVisualStyleBackColor = True
        '
        'ChkBox05a
        '
        Me.ChkBox05a.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox05a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox05a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox05a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox05a.Location = New System.Drawing.Point(5, 10)
        Me.ChkBox05a.Name = "ChkBox05a"
        Me.ChkBox05a.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox05a.TabIndex = 200
        Me.ChkBox05a.TabStop = False
        Me.ChkBox05a.Text = "5 А"
        Me.ChkBox05a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox05a.UseVisualStyleBackColor = True
        '
        'ChkBox05e
        '
        Me.ChkBox05e.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox05e.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox05e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox05e.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox05e.Location = New System.Drawing.Point(5, 260)
        Me.ChkBox05e.Name = "ChkBox05e"
        Me.ChkBox05e.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox05e.TabIndex = 200
        Me.ChkBox05e.TabStop = False
        Me.ChkBox05e.Text = "5 Е"
        Me.ChkBox05e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox05e.UseVisualStyleBackColor = True
        '
        'ChkBox05d
        '
        Me.ChkBox05d.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox05d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox05d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox05d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox05d.Location = New System.Drawing.Point(5, 210)
        Me.ChkBox05d.Name = "ChkBox05d"
        Me.ChkBox05d.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox05d.TabIndex = 200
        Me.ChkBox05d.TabStop = False
        Me.ChkBox05d.Text = "5 Д"
        Me.ChkBox05d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox05d.UseVisualStyleBackColor = True
        '
        'ChkBox05g
        '
        Me.ChkBox05g.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox05g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox05g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox05g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox05g.Location = New System.Drawing.Point(5, 160)
        Me.ChkBox05g.Name = "ChkBox05g"
        Me.ChkBox05g.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox05g.TabIndex = 200
        Me.ChkBox05g.TabStop = False
        Me.ChkBox05g.Text = "5 Г"
        Me.ChkBox05g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox05g.UseVisualStyleBackColor = True
        '
        'ChkBox05v
        '
        Me.ChkBox05v.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox05v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox05v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox05v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox05v.Location = New System.Drawing.Point(5, 110)
        Me.ChkBox05v.Name = "ChkBox05v"
        Me.ChkBox05v.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox05v.TabIndex = 200
        Me.ChkBox05v.TabStop = False
        Me.ChkBox05v.Text = "5 В"
        Me.ChkBox05v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox05v.UseVisualStyleBackColor = True
        '
        'ChkBox05b
        '
        Me.ChkBox05b.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox05b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox05b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox05b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox05b.Location = New System.Drawing.Point(5, 60)
        Me.ChkBox05b.Name = "ChkBox05b"
        Me.ChkBox05b.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox05b.TabIndex = 200
        Me.ChkBox05b.TabStop = False
        Me.ChkBox05b.Text = "5 Б"
        Me.ChkBox05b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox05b.UseVisualStyleBackColor = True
        '
        'PanChkKlasses04
        '
        Me.PanChkKlasses04.BackColor = System.Drawing.Color.MistyRose
        Me.PanChkKlasses04.Controls.Add(Me.ChkBox04gh)
        Me.PanChkKlasses04.Controls.Add(Me.ChkBox04k)
        Me.PanChkKlasses04.Controls.Add(Me.ChkBox04i)
        Me.PanChkKlasses04.Controls.Add(Me.ChkBox04z)
        Me.PanChkKlasses04.Controls.Add(Me.ChkBox04a)
        Me.PanChkKlasses04.Controls.Add(Me.ChkBox04e)
        Me.PanChkKlasses04.Controls.Add(Me.ChkBox04d)
        Me.PanChkKlasses04.Controls.Add(Me.ChkBox04g)
        Me.PanChkKlasses04.Controls.Add(Me.ChkBox04v)
        Me.PanChkKlasses04.Controls.Add(Me.ChkBox04b)
        Me.PanChkKlasses04.Enabled = False
        Me.PanChkKlasses04.Location = New System.Drawing.Point(315, 5)
        Me.PanChkKlasses04.Name = "PanChkKlasses04"
        Me.PanChkKlasses04.Size = New System.Drawing.Size(70, 500)
        Me.PanChkKlasses04.TabIndex = 200
        '
        'ChkBox04gh
        '
        Me.ChkBox04gh.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox04gh.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox04gh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox04gh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox04gh.Location = New System.Drawing.Point(5, 310)
        Me.ChkBox04gh.Name = "ChkBox04gh"
        Me.ChkBox04gh.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox04gh.TabIndex = 200
        Me.ChkBox04gh.TabStop = False
        Me.ChkBox04gh.Text = "4 Ж"
        Me.ChkBox04gh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox04gh.UseVisualStyleBackColor = True
        '
        'ChkBox04k
        '
        Me.ChkBox04k.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox04k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox04k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox04k.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox04k.Location = New System.Drawing.Point(5, 460)
        Me.ChkBox04k.Name = "ChkBox04k"
        Me.ChkBox04k.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox04k.TabIndex = 200
        Me.ChkBox04k.TabStop = False
        Me.ChkBox04k.Text = "4 К"
        Me.ChkBox04k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox04k.UseVisualStyleBackColor = True
        '
        'ChkBox04i
        '
        Me.ChkBox04i.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox04i.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox04i.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox04i.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox04i.Location = New System.Drawing.Point(5, 410)
        Me.ChkBox04i.Name = "ChkBox04i"
        Me.ChkBox04i.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox04i.TabIndex = 200
        Me.ChkBox04i.TabStop = False
        Me.ChkBox04i.Text = "4 И"
        Me.ChkBox04i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox04i.UseVisualStyleBackColor = True
        '
        'ChkBox04z
        '
        Me.ChkBox04z.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox04z.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox04z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox04z.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox04z.Location = New System.Drawing.Point(5, 360)
        Me.ChkBox04z.Name = "ChkBox04z"
        Me.ChkBox04z.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox04z.TabIndex = 200
        Me.ChkBox04z.TabStop = False
        Me.ChkBox04z.Text = "4 З"
        Me.ChkBox04z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox04z.UseVisualStyleBackColor = True
        '
        'ChkBox04a
        '
        Me.ChkBox04a.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox04a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox04a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox04a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox04a.Location = New System.Drawing.Point(5, 10)
        Me.ChkBox04a.Name = "ChkBox04a"
        Me.ChkBox04a.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox04a.TabIndex = 200
        Me.ChkBox04a.TabStop = False
        Me.ChkBox04a.Text = "4 А"
        Me.ChkBox04a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox04a.UseVisualStyleBackColor = True
        '
        'ChkBox04e
        '
        Me.ChkBox04e.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox04e.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox04e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox04e.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox04e.Location = New System.Drawing.Point(5, 260)
        Me.ChkBox04e.Name = "ChkBox04e"
        Me.ChkBox04e.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox04e.TabIndex = 200
        Me.ChkBox04e.TabStop = False
        Me.ChkBox04e.Text = "4 Е"
        Me.ChkBox04e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox04e.UseVisualStyleBackColor = True
        '
        'ChkBox04d
        '
        Me.ChkBox04d.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox04d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox04d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox04d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox04d.Location = New System.Drawing.Point(5, 210)
        Me.ChkBox04d.Name = "ChkBox04d"
        Me.ChkBox04d.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox04d.TabIndex = 200
        Me.ChkBox04d.TabStop = False
        Me.ChkBox04d.Text = "4 Д"
        Me.ChkBox04d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox04d.UseVisualStyleBackColor = True
        '
        'ChkBox04g
        '
        Me.ChkBox04g.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox04g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox04g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox04g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox04g.Location = New System.Drawing.Point(5, 160)
        Me.ChkBox04g.Name = "ChkBox04g"
        Me.ChkBox04g.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox04g.TabIndex = 200
        Me.ChkBox04g.TabStop = False
        Me.ChkBox04g.Text = "4 Г"
        Me.ChkBox04g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox04g.UseVisualStyleBackColor = True
        '
        'ChkBox04v
        '
        Me.ChkBox04v.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox04v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox04v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox04v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox04v.Location = New System.Drawing.Point(5, 110)
        Me.ChkBox04v.Name = "ChkBox04v"
        Me.ChkBox04v.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox04v.TabIndex = 200
        Me.ChkBox04v.TabStop = False
        Me.ChkBox04v.Text = "4 В"
        Me.ChkBox04v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox04v.UseVisualStyleBackColor = True
        '
        'ChkBox04b
        '
        Me.ChkBox04b.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox04b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox04b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox04b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox04b.Location = New System.Drawing.Point(5, 60)
        Me.ChkBox04b.Name = "ChkBox04b"
        Me.ChkBox04b.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox04b.TabIndex = 200
        Me.ChkBox04b.TabStop = False
        Me.ChkBox04b.Text = "4 Б"
        Me.ChkBox04b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox04b.UseVisualStyleBackColor = True
        '
        'PanChkKlasses03
        '
        Me.PanChkKlasses03.BackColor = System.Drawing.Color.MistyRose
        Me.PanChkKlasses03.Controls.Add(Me.ChkBox03gh)
        Me.PanChkKlasses03.Controls.Add(Me.ChkBox03k)
        Me.PanChkKlasses03.Controls.Add(Me.ChkBox03i)
        Me.PanChkKlasses03.Controls.Add(Me.ChkBox03z)
        Me.PanChkKlasses03.Controls.Add(Me.ChkBox03a)
        Me.PanChkKlasses03.Controls.Add(Me.ChkBox03e)
        Me.PanChkKlasses03.Controls.Add(Me.ChkBox03d)
        Me.PanChkKlasses03.Controls.Add(Me.ChkBox03g)
        Me.PanChkKlasses03.Controls.Add(Me.ChkBox03v)
        Me.PanChkKlasses03.Controls.Add(Me.ChkBox03b)
        Me.PanChkKlasses03.Enabled = False
        Me.PanChkKlasses03.Location = New System.Drawing.Point(235, 5)
        Me.PanChkKlasses03.Name = "PanChkKlasses03"
        Me.PanChkKlasses03.Size = New System.Drawing.Size(70, 500)
        Me.PanChkKlasses03.TabIndex = 200
        '
        'ChkBox03gh
        '
        Me.ChkBox03gh.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox03gh.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox03gh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox03gh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox03gh.Location = New System.Drawing.Point(5, 310)
        Me.ChkBox03gh.Name = "ChkBox03gh"
        Me.ChkBox03gh.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox03gh.TabIndex = 200
        Me.ChkBox03gh.TabStop = False
        Me.ChkBox03gh.Text = "3 Ж"
        Me.ChkBox03gh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox03gh.UseVisualStyleBackColor = True
        '
        'ChkBox03k
        '
        Me.ChkBox03k.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox03k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox03k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox03k.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox03k.Location = New System.Drawing.Point(5, 460)
        Me.ChkBox03k.Name = "ChkBox03k"
        Me.ChkBox03k.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox03k.TabIndex = 200
        Me.ChkBox03k.TabStop = False
        Me.ChkBox03k.Text = "3 К"
        Me.ChkBox03k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox03k.UseVisualStyleBackColor = True
        '
        'ChkBox03i
        '
        Me.ChkBox03i.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox03i.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox03i.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox03i.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox03i.Location = New System.Drawing.Point(5, 410)
        Me.ChkBox03i.Name = "ChkBox03i"
        Me.ChkBox03i.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox03i.TabIndex = 200
        Me.ChkBox03i.TabStop = False
        Me.ChkBox03i.Text = "3 И"
        Me.ChkBox03i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox03i.UseVisualStyleBackColor = True
        '
        'ChkBox03z
        '
        Me.ChkBox03z.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox03z.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox03z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox03z.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox03z.Location = New System.Drawing.Point(5, 360)
        Me.ChkBox03z.Name = "ChkBox03z"
        Me.ChkBox03z.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox03z.TabIndex = 200
        Me.ChkBox03z.TabStop = False
        Me.ChkBox03z.Text = "3 З"
        Me.ChkBox03z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox03z.UseVisualStyleBackColor = True
        '
        'ChkBox03a
        '
        Me.ChkBox03a.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox03a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox03a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox03a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox03a.Location = New System.Drawing.Point(5, 10)
        Me.ChkBox03a.Name = "ChkBox03a"
        Me.ChkBox03a.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox03a.TabIndex = 200
        Me.ChkBox03a.TabStop = False
        Me.ChkBox03a.Text = "3 А"
        Me.ChkBox03a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox03a.UseVisualStyleBackColor = True
        '
        'ChkBox03e
        '
        Me.ChkBox03e.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox03e.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox03e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox03e.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox03e.Location = New System.Drawing.Point(5, 260)
        Me.ChkBox03e.Name = "ChkBox03e"
        Me.ChkBox03e.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox03e.TabIndex = 200
        Me.ChkBox03e.TabStop = False
        Me.ChkBox03e.Text = "3 Е"
        Me.ChkBox03e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox03e.UseVisualStyleBackColor = True
        '
        'ChkBox03d
        '
        Me.ChkBox03d.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox03d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox03d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox03d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox03d.Location = New System.Drawing.Point(5, 210)
        Me.ChkBox03d.Name = "ChkBox03d"
        Me.ChkBox03d.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox03d.TabIndex = 200
        Me.ChkBox03d.TabStop = False
        Me.ChkBox03d.Text = "3 Д"
        Me.ChkBox03d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox03d.UseVisualStyleBackColor = True
        '
        'ChkBox03g
        '
        Me.ChkBox03g.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox03g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox03g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox03g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox03g.Location = New System.Drawing.Point(5, 160)
        Me.ChkBox03g.Name = "ChkBox03g"
        Me.ChkBox03g.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox03g.TabIndex = 200
        Me.ChkBox03g.TabStop = False
        Me.ChkBox03g.Text = "3 Г"
        Me.ChkBox03g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox03g.UseVisualStyleBackColor = True
        '
        'ChkBox03v
        '
        Me.ChkBox03v.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox03v.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox03v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox03v.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox03v.Location = New System.Drawing.Point(5, 110)
        Me.ChkBox03v.Name = "ChkBox03v"
        Me.ChkBox03v.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox03v.TabIndex = 200
        Me.ChkBox03v.TabStop = False
        Me.ChkBox03v.Text = "3 В"
        Me.ChkBox03v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox03v.UseVisualStyleBackColor = True
        '
        'ChkBox03b
        '
        Me.ChkBox03b.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox03b.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox03b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox03b.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox03b.Location = New System.Drawing.Point(5, 60)
        Me.ChkBox03b.Name = "ChkBox03b"
        Me.ChkBox03b.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox03b.TabIndex = 200
        Me.ChkBox03b.TabStop = False
        Me.ChkBox03b.Text = "3 Б"
        Me.ChkBox03b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox03b.UseVisualStyleBackColor = True
        '
        'PanChkKlasses02
        '
        Me.PanChkKlasses02.BackColor = System.Drawing.Color.MistyRose
        Me.PanChkKlasses02.Controls.Add(Me.ChkBox02gh)
        Me.PanChkKlasses02.Controls.Add(Me.ChkBox02k)
        Me.PanChkKlasses02.Controls.Add(Me.ChkBox02i)
        Me.PanChkKlasses02.Controls.Add(Me.ChkBox02z)
        Me.PanChkKlasses02.Controls.Add(Me.ChkBox02a)
        Me.PanChkKlasses02.Controls.Add(Me.ChkBox02e)
        Me.PanChkKlasses02.Controls.Add(Me.ChkBox02d)
        Me.PanChkKlasses02.Controls.Add(Me.ChkBox02g)
        Me.PanChkKlasses02.Controls.Add(Me.ChkBox02v)
        Me.PanChkKlasses02.Controls.Add(Me.ChkBox02b)
        Me.PanChkKlasses02.Enabled = False
        Me.PanChkKlasses02.Location = New System.Drawing.Point(155, 5)
        Me.PanChkKlasses02.Name = "PanChkKlasses02"
        Me.PanChkKlasses02.Size = New System.Drawing.Size(70, 500)
        Me.PanChkKlasses02.TabIndex = 200
        '
        'ChkBox02gh
        '
        Me.ChkBox02gh.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox02gh.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox02gh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox02gh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox02gh.Location = New System.Drawing.Point(5, 310)
        Me.ChkBox02gh.Name = "ChkBox02gh"
        Me.ChkBox02gh.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox02gh.TabIndex = 200
        Me.ChkBox02gh.TabStop = False
        Me.ChkBox02gh.Text = "2 Ж"
        Me.ChkBox02gh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox02gh.UseVisualStyleBackColor = True
        '
        'ChkBox02k
        '
        Me.ChkBox02k.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox02k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox02k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox02k.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox02k.Location = New System.Drawing.Point(5, 460)
        Me.ChkBox02k.Name = "ChkBox02k"
        Me.ChkBox02k.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox02k.TabIndex = 200
        Me.ChkBox02k.TabStop = False
        Me.ChkBox02k.Text = "2 К"
        Me.ChkBox02k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox02k.UseVisualStyleBackColor = True
        '
        'ChkBox02i
        '
        Me.ChkBox02i.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox02i.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox02i.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox02i.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox02i.Location = New System.Drawing.Point(5, 410)
        Me.ChkBox02i.Name = "ChkBox02i"
        Me.ChkBox02i.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox02i.TabIndex = 200
        Me.ChkBox02i.TabStop = False
        Me.ChkBox02i.Text = "2 И"
        Me.ChkBox02i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox02i.UseVisualStyleBackColor = True
        '
        'ChkBox02z
        '
        Me.ChkBox02z.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox02z.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox02z.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox02z.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox02z.Location = New System.Drawing.Point(5, 360)
        Me.ChkBox02z.Name = "ChkBox02z"
        Me.ChkBox02z.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox02z.TabIndex = 200
        Me.ChkBox02z.TabStop = False
        Me.ChkBox02z.Text = "2 З"
        Me.ChkBox02z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox02z.UseVisualStyleBackColor = True
        '
        'ChkBox02a
        '
        Me.ChkBox02a.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox02a.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox02a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox02a.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox02a.Location = New System.Drawing.Point(5, 10)
        Me.ChkBox02a.Name = "ChkBox02a"
        Me.ChkBox02a.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox02a.TabIndex = 200
        Me.ChkBox02a.TabStop = False
        Me.ChkBox02a.Text = "2 А"
        Me.ChkBox02a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox02a.UseVisualStyleBackColor = True
        '
        'ChkBox02e
        '
        Me.ChkBox02e.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox02e.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox02e.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox02e.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox02e.Location = New System.Drawing.Point(5, 260)
        Me.ChkBox02e.Name = "ChkBox02e"
        Me.ChkBox02e.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox02e.TabIndex = 200
        Me.ChkBox02e.TabStop = False
        Me.ChkBox02e.Text = "2 Е"
        Me.ChkBox02e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox02e.UseVisualStyleBackColor = True
        '
        'ChkBox02d
        '
        Me.ChkBox02d.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox02d.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox02d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox02d.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox02d.Location = New System.Drawing.Point(5, 210)
        Me.ChkBox02d.Name = "ChkBox02d"
        Me.ChkBox02d.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox02d.TabIndex = 200
        Me.ChkBox02d.TabStop = False
        Me.ChkBox02d.Text = "2 Д"
        Me.ChkBox02d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBox02d.UseVisualStyleBackColor = True
        '
        'ChkBox02g
        '
        Me.ChkBox02g.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBox02g.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ChkBox02g.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBox02g.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox02g.Location = New System.Drawing.Point(5, 160)
        Me.ChkBox02g.Name = "ChkBox02g"
        Me.ChkBox02g.Size = New System.Drawing.Size(60, 30)
        Me.ChkBox02g.TabIndex = 200
        Me.ChkBox02g.TabStop = False
        Me.ChkBox02g.Text = "2 Г"
        Me.ChkBox02g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

    End Sub


End Class
