Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'LblPrepod3s03
        '
        Me.LblPrepod3s03.Enabled = False
        Me.LblPrepod3s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod3s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod3s03.Name = "LblPrepod3s03"
        Me.LblPrepod3s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod3s03.TabIndex = 200
        Me.LblPrepod3s03.Text = "Учитель"
        '
        'CmBxPrepod3s02
        '
        Me.CmBxPrepod3s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod3s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod3s02.Enabled = False
        Me.CmBxPrepod3s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod3s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod3s02.FormattingEnabled = True
        Me.CmBxPrepod3s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod3s02.MaxLength = 100
        Me.CmBxPrepod3s02.Name = "CmBxPrepod3s02"
        Me.CmBxPrepod3s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod3s02.Sorted = True
        Me.CmBxPrepod3s02.TabIndex = 23
        '
        'LblPrepod3s02
        '
        Me.LblPrepod3s02.AutoSize = True
        Me.LblPrepod3s02.Enabled = False
        Me.LblPrepod3s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod3s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod3s02.Name = "LblPrepod3s02"
        Me.LblPrepod3s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod3s02.TabIndex = 200
        Me.LblPrepod3s02.Text = "Учитель"
        '
        'CmBxPrepod3s01
        '
        Me.CmBxPrepod3s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod3s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod3s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod3s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod3s01.FormattingEnabled = True
        Me.CmBxPrepod3s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod3s01.MaxLength = 100
        Me.CmBxPrepod3s01.Name = "CmBxPrepod3s01"
        Me.CmBxPrepod3s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod3s01.Sorted = True
        Me.CmBxPrepod3s01.TabIndex = 20
        '
        'LblPrepod3s01
        '
        Me.LblPrepod3s01.AutoSize = True
        Me.LblPrepod3s01.Enabled = False
        Me.LblPrepod3s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod3s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod3s01.Name = "LblPrepod3s01"
        Me.LblPrepod3s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod3s01.TabIndex = 200
        Me.LblPrepod3s01.Text = "Учитель"
        '
        'LblKlassNum3s05
        '
        Me.LblKlassNum3s05.AutoSize = True
        Me.LblKlassNum3s05.Enabled = False
        Me.LblKlassNum3s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum3s05.Location = New System.Drawing.Point(724, 90)
        Me.LblKlassNum3s05.Name = "LblKlassNum3s05"
        Me.LblKlassNum3s05.Size = New System.Drawing.Size(41, 18)
        Me.LblKlassNum3s05.TabIndex = 200
        Me.LblKlassNum3s05.Text = "3-ий"
        '
        'LblKlassNum3s04
        '
        Me.LblKlassNum3s04.AutoSize = True
        Me.LblKlassNum3s04.Enabled = False
        Me.LblKlassNum3s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum3s04.Location = New System.Drawing.Point(549, 90)
        Me.LblKlassNum3s04.Name = "LblKlassNum3s04"
        Me.LblKlassNum3s04.Size = New System.Drawing.Size(41, 18)
        Me.LblKlassNum3s04.TabIndex = 200
        Me.LblKlassNum3s04.Text = "3-ий"
        '
        'LblKlassNum3s03
        '
        Me.LblKlassNum3s03.AutoSize = True
        Me.LblKlassNum3s03.Enabled = False
        Me.LblKlassNum3s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum3s03.Location = New System.Drawing.Point(374, 90)
        Me.LblKlassNum3s03.Name = "LblKlassNum3s03"
        Me.LblKlassNum3s03.Size = New System.Drawing.Size(41, 18)
        Me.LblKlassNum3s03.TabIndex = 200
        Me.LblKlassNum3s03.Text = "3-ий"
        '
        'LblKlassNum3s02
        '
        Me.LblKlassNum3s02.AutoSize = True
        Me.LblKlassNum3s02.Enabled = False
        Me.LblKlassNum3s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum3s02.Location = New System.Drawing.Point(199, 90)
        Me.LblKlassNum3s02.Name = "LblKlassNum3s02"
        Me.LblKlassNum3s02.Size = New System.Drawing.Size(41, 18)
        Me.LblKlassNum3s02.TabIndex = 200
        Me.LblKlassNum3s02.Text = "3-ий"
        '
        'LblKlassNum3s01
        '
        Me.LblKlassNum3s01.AutoSize = True
        Me.LblKlassNum3s01.Enabled = False
        Me.LblKlassNum3s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum3s01.Location = New System.Drawing.Point(24, 90)
        Me.LblKlassNum3s01.Name = "LblKlassNum3s01"
        Me.LblKlassNum3s01.Size = New System.Drawing.Size(41, 18)
        Me.LblKlassNum3s01.TabIndex = 200
        Me.LblKlassNum3s01.Text = "3-ий"
        '
        'RBtt3s05
        '
        Me.RBtt3s05.AutoSize = True
        Me.RBtt3s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt3s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt3s05.Name = "RBtt3s05"
        Me.RBtt3s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt3s05.TabIndex = 12
        Me.RBtt3s05.TabStop = True
        Me.RBtt3s05.Text = "пять"
        Me.RBtt3s05.UseVisualStyleBackColor = True
        '
        'RBtt3s04
        '
        Me.RBtt3s04.AutoSize = True
        Me.RBtt3s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt3s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt3s04.Name = "RBtt3s04"
        Me.RBtt3s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt3s04.TabIndex = 11
        Me.RBtt3s04.TabStop = True
        Me.RBtt3s04.Text = "четыре"
        Me.RBtt3s04.UseVisualStyleBackColor = True
        '
        'RBtt3s03
        '
        Me.RBtt3s03.AutoSize = True
        Me.RBtt3s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt3s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt3s03.Name = "RBtt3s03"
        Me.RBtt3s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt3s03.TabIndex = 10
        Me.RBtt3s03.TabStop = True
        Me.RBtt3s03.Text = "три"
        Me.RBtt3s03.UseVisualStyleBackColor = True
        '
        'RBtt3s02
        '
        Me.RBtt3s02.AutoSize = True
        Me.RBtt3s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt3s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt3s02.Name = "RBtt3s02"
        Me.RBtt3s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt3s02.TabIndex = 9
        Me.RBtt3s02.TabStop = True
        Me.RBtt3s02.Text = "два"
        Me.RBtt3s02.UseVisualStyleBackColor = True
        '
        'RBtt3s01
        '
        Me.RBtt3s01.AutoSize = True
        Me.RBtt3s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt3s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt3s01.Name = "RBtt3s01"
        Me.RBtt3s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt3s01.TabIndex = 8
        Me.RBtt3s01.TabStop = True
        Me.RBtt3s01.Text = "один"
        Me.RBtt3s01.UseVisualStyleBackColor = True
        '
        'TP04
        '
        Me.TP04.AutoScroll = True
        Me.TP04.Controls.Add(Me.TxtBxLitMnl04s10)
        Me.TP04.Controls.Add(Me.TxtBxLitMnl04s09)
        Me.TP04.Controls.Add(Me.TxtBxLitMnl04s08)
        Me.TP04.Controls.Add(Me.TxtBxLitMnl04s07)
        Me.TP04.Controls.Add(Me.TxtBxLitMnl04s06)
        Me.TP04.Controls.Add(Me.TxtBxLitMnl04s05)
        Me.TP04.Controls.Add(Me.TxtBxLitMnl04s04)
        Me.TP04.Controls.Add(Me.TxtBxLitMnl04s03)
        Me.TP04.Controls.Add(Me.TxtBxLitMnl04s02)
        Me.TP04.Controls.Add(Me.TxtBxLitMnl04s01)
        Me.TP04.Controls.Add(Me.LblPrepod4s10)
        Me.TP04.Controls.Add(Me.LblLiter4s10)
        Me.TP04.Controls.Add(Me.LblUchnKlv4s10)
        Me.TP04.Controls.Add(Me.CmBxUchnKlv4s10)
        Me.TP04.Controls.Add(Me.CmBxPrepod4s10)
        Me.TP04.Controls.Add(Me.LblKlassNum4s10)
        Me.TP04.Controls.Add(Me.RBtt4s10)
        Me.TP04.Controls.Add(Me.LblPrepod4s09)
        Me.TP04.Controls.Add(Me.LblLiter4s09)
        Me.TP04.Controls.Add(Me.LblUchnKlv4s09)
        Me.TP04.Controls.Add(Me.CmBxUchnKlv4s09)
        Me.TP04.Controls.Add(Me.CmBxPrepod4s09)
        Me.TP04.Controls.Add(Me.LblKlassNum4s09)
        Me.TP04.Controls.Add(Me.RBtt4s09)
        Me.TP04.Controls.Add(Me.LblPrepod4s08)
        Me.TP04.Controls.Add(Me.LblLiter4s08)
        Me.TP04.Controls.Add(Me.LblUchnKlv4s08)
        Me.TP04.Controls.Add(Me.CmBxUchnKlv4s08)
        Me.TP04.Controls.Add(Me.CmBxPrepod4s08)
        Me.TP04.Controls.Add(Me.LblKlassNum4s08)
        Me.TP04.Controls.Add(Me.RBtt4s08)
        Me.TP04.Controls.Add(Me.LblPrepod4s07)
        Me.TP04.Controls.Add(Me.LblLiter4s07)
        Me.TP04.Controls.Add(Me.LblUchnKlv4s07)
        Me.TP04.Controls.Add(Me.CmBxUchnKlv4s07)
        Me.TP04.Controls.Add(Me.CmBxPrepod4s07)
        Me.TP04.Controls.Add(Me.LblKlassNum4s07)
        Me.TP04.Controls.Add(Me.RBtt4s07)
        Me.TP04.Controls.Add(Me.LblSdvigProgressBar04)
        Me.TP04.Controls.Add(Me.LblParallelHdr04)
        Me.TP04.Controls.Add(Me.LblPrepod4s06)
        Me.TP04.Controls.Add(Me.LblLiter4s06)
        Me.TP04.Controls.Add(Me.LblUchnKlv4s06)
        Me.TP04.Controls.Add(Me.CmBxUchnKlv4s06)
        Me.TP04.Controls.Add(Me.CmBxPrepod4s06)
        Me.TP04.Controls.Add(Me.LblKlassNum4s06)
        Me.TP04.Controls.Add(Me.RBtt4s06)
        Me.TP04.Controls.Add(Me.LblUchnKlv4s05)
        Me.TP04.Controls.Add(Me.CmBxUchnKlv4s05)
        Me.TP04.Controls.Add(Me.LblUchnKlv4s04)
        Me.TP04.Controls.Add(Me.CmBxUchnKlv4s04)
        Me.TP04.Controls.Add(Me.LblUchnKlv4s03)
        Me.TP04.Controls.Add(Me.CmBxUchnKlv4s03)
        Me.TP04.Controls.Add(Me.LblUchnKlv4s02)
        Me.TP04.Controls.Add(Me.CmBxUchnKlv4s02)
        Me.TP04.Controls.Add(Me.LblUchnKlv4s01)
        Me.TP04.Controls.Add(Me.CmBxUchnKlv4s01)
        Me.TP04.Controls.Add(Me.LblLiter4s05)
        Me.TP04.Controls.Add(Me.LblLiter4s04)
        Me.TP04.Controls.Add(Me.LblLiter4s03)
        Me.TP04.Controls.Add(Me.LblLiter4s02)
        Me.TP04.Controls.Add(Me.LblLiter4s01)
        Me.TP04.Controls.Add(Me.CmBxPrepod4s05)
        Me.TP04.Controls.Add(Me.LblPrepod4s05)
        Me.TP04.Controls.Add(Me.CmBxPrepod4s04)
        Me.TP04.Controls.Add(Me.LblPrepod4s04)
        Me.TP04.Controls.Add(Me.CmBxPrepod4s03)
        Me.TP04.Controls.Add(Me.LblPrepod4s03)
        Me.TP04.Controls.Add(Me.CmBxPrepod4s02)
        Me.TP04.Controls.Add(Me.LblPrepod4s02)
        Me.TP04.Controls.Add(Me.CmBxPrepod4s01)
        Me.TP04.Controls.Add(Me.LblPrepod4s01)
        Me.TP04.Controls.Add(Me.LblKlassNum4s05)
        Me.TP04.Controls.Add(Me.LblKlassNum4s04)
        Me.TP04.Controls.Add(Me.LblKlassNum4s03)
        Me.TP04.Controls.Add(Me.LblKlassNum4s02)
        Me.TP04.Controls.Add(Me.LblKlassNum4s01)
        Me.TP04.Controls.Add(Me.RBtt4s05)
        Me.TP04.Controls.Add(Me.RBtt4s04)
        Me.TP04.Controls.Add(Me.RBtt4s03)
        Me.TP04.Controls.Add(Me.RBtt4s02)
        Me.TP04.Controls.Add(Me.RBtt4s01)
        Me.TP04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TP04.Location = New System.Drawing.Point(4, 22)
        Me.TP04.Name = "TP04"
        Me.TP04.Size = New System.Drawing.Size(932, 287)
        Me.TP04.TabIndex = 3
        Me.TP04.Text = "4-ые"
        Me.TP04.UseVisualStyleBackColor = True
        '
        'TxtBxLitMnl04s10
        '
        Me.TxtBxLitMnl04s10.Enabled = False
        Me.TxtBxLitMnl04s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl04s10.Location = New System.Drawing.Point(1697, 84)
        Me.TxtBxLitMnl04s10.MaxLength = 2
        Me.TxtBxLitMnl04s10.Name = "TxtBxLitMnl04s10"
        Me.TxtBxLitMnl04s10.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl04s10.TabIndex = 45
        Me.TxtBxLitMnl04s10.Text = "К"
        '
        'TxtBxLitMnl04s09
        '
        Me.TxtBxLitMnl04s09.Enabled = False
        Me.TxtBxLitMnl04s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl04s09.Location = New System.Drawing.Point(1522, 84)
        Me.TxtBxLitMnl04s09.MaxLength = 2
        Me.TxtBxLitMnl04s09.Name = "TxtBxLitMnl04s09"
        Me.TxtBxLitMnl04s09.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl04s09.TabIndex = 42
        Me.TxtBxLitMnl04s09.Text = "И"
        '
        'TxtBxLitMnl04s08
        '
        Me.TxtBxLitMnl04s08.Enabled = False
        Me.TxtBxLitMnl04s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl04s08.Location = New System.Drawing.Point(1347, 84)
        Me.TxtBxLitMnl04s08.MaxLength = 2
        Me.TxtBxLitMnl04s08.Name = "TxtBxLitMnl04s08"
        Me.TxtBxLitMnl04s08.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl04s08.TabIndex = 39
        Me.TxtBxLitMnl04s08.Text = "З"
        '
        'TxtBxLitMnl04s07
        '
        Me.TxtBxLitMnl04s07.Enabled = False
        Me.TxtBxLitMnl04s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl04s07.Location = New System.Drawing.Point(1172, 84)
        Me.TxtBxLitMnl04s07.MaxLength = 2
        Me.TxtBxLitMnl04s07.Name = "TxtBxLitMnl04s07"
        Me.TxtBxLitMnl04s07.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl04s07.TabIndex = 36
        Me.TxtBxLitMnl04s07.Text = "Ж"
        '
        'TxtBxLitMnl04s06
        '
        Me.TxtBxLitMnl04s06.Enabled = False
        Me.TxtBxLitMnl04s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl04s06.Location = New System.Drawing.Point(997, 84)
        Me.TxtBxLitMnl04s06.MaxLength = 2
        Me.TxtBxLitMnl04s06.Name = "TxtBxLitMnl04s06"
        Me.TxtBxLitMnl04s06.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl04s06.TabIndex = 33
        Me.TxtBxLitMnl04s06.Text = "Е"
        '
        'TxtBxLitMnl04s05
        '
        Me.TxtBxLitMnl04s05.Enabled = False
        Me.TxtBxLitMnl04s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl04s05.Location = New System.Drawing.Point(822, 84)
        Me.TxtBxLitMnl04s05.MaxLength = 2
        Me.TxtBxLitMnl04s05.Name = "TxtBxLitMnl04s05"
        Me.TxtBxLitMnl04s05.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl04s05.TabIndex = 30
        Me.TxtBxLitMnl04s05.Text = "Д"
        '
        'TxtBxLitMnl04s04
        '
        Me.TxtBxLitMnl04s04.Enabled = False
        Me.TxtBxLitMnl04s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl04s04.Location = New System.Drawing.Point(647, 84)
        Me.TxtBxLitMnl04s04.MaxLength = 2
        Me.TxtBxLitMnl04s04.Name = "TxtBxLitMnl04s04"
        Me.TxtBxLitMnl04s04.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl04s04.TabIndex = 27
        Me.TxtBxLitMnl04s04.Text = "Г"
        '
        'TxtBxLitMnl04s03
        '
        Me.TxtBxLitMnl04s03.Enabled = False
        Me.TxtBxLitMnl04s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl04s03.Location = New System.Drawing.Point(472, 84)
        Me.TxtBxLitMnl04s03.MaxLength = 2
        Me.TxtBxLitMnl04s03.Name = "TxtBxLitMnl04s03"
        Me.TxtBxLitMnl04s03.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl04s03.TabIndex = 24
        Me.TxtBxLitMnl04s03.Text = "В"
        '
        'TxtBxLitMnl04s02
        '
        Me.TxtBxLitMnl04s02.Enabled = False
        Me.TxtBxLitMnl04s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl04s02.Location = New System.Drawing.Point(297, 84)
        Me.TxtBxLitMnl04s02.MaxLength = 2
        Me.TxtBxLitMnl04s02.Name = "TxtBxLitMnl04s02"
        Me.TxtBxLitMnl04s02.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl04s02.TabIndex = 21
        Me.TxtBxLitMnl04s02.Text = "Б"
        '
        'TxtBxLitMnl04s01
        '
        Me.TxtBxLitMnl04s01.Enabled = False
        Me.TxtBxLitMnl04s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl04s01.Location = New System.Drawing.Point(122, 84)
        Me.TxtBxLitMnl04s01.MaxLength = 2
        Me.TxtBxLitMnl04s01.Name = "TxtBxLitMnl04s01"
        Me.TxtBxLitMnl04s01.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl04s01.TabIndex = 18
        Me.TxtBxLitMnl04s01.Text = "А"
        '
        'LblPrepod4s10
        '
        Me.LblPrepod4s10.AutoSize = True
        Me.LblPrepod4s10.Enabled = False
        Me.LblPrepod4s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod4s10.Location = New System.Drawing.Point(1600, 180)
        Me.LblPrepod4s10.Name = "LblPrepod4s10"
        Me.LblPrepod4s10.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod4s10.TabIndex = 200
        Me.LblPrepod4s10.Text = "Учитель"
        '
        'LblLiter4s10
        '
        Me.LblLiter4s10.AutoSize = True
        Me.LblLiter4s10.Enabled = False
        Me.LblLiter4s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter4s10.Location = New System.Drawing.Point(1647, 86)
        Me.LblLiter4s10.Name = "LblLiter4s10"
        Me.LblLiter4s10.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter4s10.TabIndex = 200
        Me.LblLiter4s10.Text = "К"
        '
        'LblUchnKlv4s10
        '
        Me.LblUchnKlv4s10.AutoSize = True
        Me.LblUchnKlv4s10.Enabled = False
        Me.LblUchnKlv4s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv4s10.Location = New System.Drawing.Point(1600, 120)
        Me.LblUchnKlv4s10.Name = "LblUchnKlv4s10"
        Me.LblUchnKlv4s10.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv4s10.TabIndex = 200
        Me.LblUchnKlv4s10.Text = "Учащихся"
        '
        'CmBxUchnKlv4s10
        '
        Me.CmBxUchnKlv4s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv4s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv4s10.Enabled = False
        Me.CmBxUchnKlv4s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv4s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv4s10.FormattingEnabled = True
        Me.CmBxUchnKlv4s10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv4s10.Location = New System.Drawing.Point(1600, 140)
        Me.CmBxUchnKlv4s10.Name = "CmBxUchnKlv4s10"
        Me.CmBxUchnKlv4s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv4s10.TabIndex = 46
        '
        'CmBxPrepod4s10
        '
        Me.CmBxPrepod4s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod4s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod4s10.Enabled = False
        Me.CmBxPrepod4s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod4s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod4s10.FormattingEnabled = True
        Me.CmBxPrepod4s10.Location = New System.Drawing.Point(1600, 200)
        Me.CmBxPrepod4s10.MaxLength = 100
        Me.CmBxPrepod4s10.Name = "CmBxPrepod4s10"
        Me.CmBxPrepod4s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod4s10.Sorted = True
        Me.CmBxPrepod4s10.TabIndex = 47
        '
        'LblKlassNum4s10
        '
        Me.LblKlassNum4s10.AutoSize = True
        Me.LblKlassNum4s10.Enabled = False
        Me.LblKlassNum4s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum4s10.Location = New System.Drawing.Point(1597, 90)
        Me.LblKlassNum4s10.Name = "LblKlassNum4s10"
        Me.LblKlassNum4s10.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum4s10.TabIndex = 200
        Me.LblKlassNum4s10.Text = "4-ый"
        '
        'RBtt4s10
        '
        Me.RBtt4s10.AutoSize = True
        Me.RBtt4s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt4s10.Location = New System.Drawing.Point(1600, 50)
        Me.RBtt4s10.Name = "RBtt4s10"
        Me.RBtt4s10.Size = New System.Drawing.Size(70, 20)
        Me.RBtt4s10.TabIndex = 17
        Me.RBtt4s10.Text = "десять"
        Me.RBtt4s10.UseVisualStyleBackColor = True
        '
        'LblPrepod4s09
        '
        Me.LblPrepod4s09.AutoSize = True
        Me.LblPrepod4s09.Enabled = False
        Me.LblPrepod4s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod4s09.Location = New System.Drawing.Point(1425, 180)
        Me.LblPrepod4s09.Name = "LblPrepod4s09"
        Me.LblPrepod4s09.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod4s09.TabIndex = 200
        Me.LblPrepod4s09.Text = "Учитель"
        '
        'LblLiter4s09
        '
        Me.LblLiter4s09.AutoSize = True
        Me.LblLiter4s09.Enabled = False
        Me.LblLiter4s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter4s09.Location = New System.Drawing.Point(1472, 86)
        Me.LblLiter4s09.Name = "LblLiter4s09"
        Me.LblLiter4s09.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter4s09.TabIndex = 200
        Me.LblLiter4s09.Text = "И"
        '
        'LblUchnKlv4s09
        '
        Me.LblUchnKlv4s09.AutoSize = True
        Me.LblUchnKlv4s09.Enabled = False
        Me.LblUchnKlv4s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv4s09.Location = New System.Drawing.Point(1425, 120)
        Me.LblUchnKlv4s09.Name = "LblUchnKlv4s09"
        Me.LblUchnKlv4s09.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv4s09.TabIndex = 200
        Me.LblUchnKlv4s09.Text = "Учащихся"
        '
        'CmBxUchnKlv4s09
        '
        Me.CmBxUchnKlv4s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv4s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv4s09.Enabled = False
        Me.CmBxUchnKlv4s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv4s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv4s09.FormattingEnabled = True
        Me.CmBxUchnKlv4s09.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv4s09.Location = New System.Drawing.Point(1425, 140)
        Me.CmBxUchnKlv4s09.Name = "CmBxUchnKlv4s09"
        Me.CmBxUchnKlv4s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv4s09.TabIndex = 43
        '
        'CmBxPrepod4s09
        '
        Me.CmBxPrepod4s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod4s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod4s09.Enabled = False
        Me.CmBxPrepod4s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod4s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod4s09.FormattingEnabled = True
        Me.CmBxPrepod4s09.Location = New System.Drawing.Point(1425, 200)
        Me.CmBxPrepod4s09.MaxLength = 100
        Me.CmBxPrepod4s09.Name = "CmBxPrepod4s09"
        Me.CmBxPrepod4s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod4s09.Sorted = True
        Me.CmBxPrepod4s09.TabIndex = 44
        '
        'LblKlassNum4s09
        '
        Me.LblKlassNum4s09.AutoSize = True
        Me.LblKlassNum4s09.Enabled = False
        Me.LblKlassNum4s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum4s09.Location = New System.Drawing.Point(1422, 90)
        Me.LblKlassNum4s09.Name = "LblKlassNum4s09"
        Me.LblKlassNum4s09.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum4s09.TabIndex = 200
        Me.LblKlassNum4s09.Text = "4-ый"
        '
        'RBtt4s09
        '
        Me.RBtt4s09.AutoSize = True
        Me.RBtt4s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt4s09.Location = New System.Drawing.Point(1425, 50)
        Me.RBtt4s09.Name = "RBtt4s09"
        Me.RBtt4s09.Size = New System.Drawing.Size(71, 20)
        Me.RBtt4s09.TabIndex = 16
        Me.RBtt4s09.Text = "девять"
        Me.RBtt4s09.UseVisualStyleBackColor = True
        '
        'LblPrepod4s08
        '
        Me.LblPrepod4s08.AutoSize = True
        Me.LblPrepod4s08.Enabled = False
        Me.LblPrepod4s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod4s08.Location = New System.Drawing.Point(1250, 180)
        Me.LblPrepod4s08.Name = "LblPrepod4s08"
        Me.LblPrepod4s08.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod4s08.TabIndex = 200
        Me.LblPrepod4s08.Text = "Учитель"
        '
        'LblLiter4s08
        '
        Me.LblLiter4s08.AutoSize = True
        Me.LblLiter4s08.Enabled = False
        Me.LblLiter4s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter4s08.Location = New System.Drawing.Point(1297, 86)
        Me.LblLiter4s08.Name = "LblLiter4s08"
        Me.LblLiter4s08.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter4s08.TabIndex = 200
        Me.LblLiter4s08.Text = "З"
        '
        'LblUchnKlv4s08
        '
        Me.LblUchnKlv4s08.AutoSize = True
        Me.LblUchnKlv4s08.Enabled = False
        Me.LblUchnKlv4s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv4s08.Location = New System.Drawing.Point(1250, 120)
        Me.LblUchnKlv4s08.Name = "LblUchnKlv4s08"
        Me.LblUchnKlv4s08.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv4s08.TabIndex = 200
        Me.LblUchnKlv4s08.Text = "Учащихся"
        '
        'CmBxUchnKlv4s08
        '
        Me.CmBxUchnKlv4s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv4s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv4s08.Enabled = False
        Me.CmBxUchnKlv4s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv4s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv4s08.FormattingEnabled = True
        Me.CmBxUchnKlv4s08.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv4s08.Location = New System.Drawing.Point(1250, 140)
        Me.CmBxUchnKlv4s08.Name = "CmBxUchnKlv4s08"
        Me.CmBxUchnKlv4s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv4s08.TabIndex = 40
        '
        'CmBxPrepod4s08
        '
        Me.CmBxPrepod4s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod4s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod4s08.Enabled = False
        Me.CmBxPrepod4s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod4s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod4s08.FormattingEnabled = True
        Me.CmBxPrepod4s08.Location = New System.Drawing.Point(1250, 200)
        Me.CmBxPrepod4s08.MaxLength = 100
        Me.CmBxPrepod4s08.Name = "CmBxPrepod4s08"
        Me.CmBxPrepod4s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod4s08.Sorted = True
        Me.CmBxPrepod4s08.TabIndex = 41
        '
        'LblKlassNum4s08
        '
        Me.LblKlassNum4s08.AutoSize = True
        Me.LblKlassNum4s08.Enabled = False
        Me.LblKlassNum4s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum4s08.Location = New System.Drawing.Point(1247, 90)
        Me.LblKlassNum4s08.Name = "LblKlassNum4s08"
        Me.LblKlassNum4s08.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum4s08.TabIndex = 200
        Me.LblKlassNum4s08.Text = "4-ый"
        '
        'RBtt4s08
        '
        Me.RBtt4s08.AutoSize = True
        Me.RBtt4s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt4s08.Location = New System.Drawing.Point(1250, 50)
        Me.RBtt4s08.Name = "RBtt4s08"
        Me.RBtt4s08.Size = New System.Drawing.Size(73, 20)
        Me.RBtt4s08.TabIndex = 15
        Me.RBtt4s08.Text = "восемь"
        Me.RBtt4s08.UseVisualStyleBackColor = True
        '
        'LblPrepod4s07
        '
        Me.LblPrepod4s07.AutoSize = True
        Me.LblPrepod4s07.Enabled = False
        Me.LblPrepod4s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod4s07.Location = New System.Drawing.Point(1075, 180)
        Me.LblPrepod4s07.Name = "LblPrepod4s07"
        Me.LblPrepod4s07.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod4s07.TabIndex = 200
        Me.LblPrepod4s07.Text = "Учитель"
        '
        'LblLiter4s07
        '
        Me.LblLiter4s07.AutoSize = True
        Me.LblLiter4s07.Enabled = False
        Me.LblLiter4s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter4s07.Location = New System.Drawing.Point(1122, 86)
        Me.LblLiter4s07.Name = "LblLiter4s07"
        Me.LblLiter4s07.Size = New System.Drawing.Size(27, 24)
        Me.LblLiter4s07.TabIndex = 200
        Me.LblLiter4s07.Text = "Ж"
        '
        'LblUchnKlv4s07
        '
        Me.LblUchnKlv4s07.AutoSize = True
        Me.LblUchnKlv4s07.Enabled = False
        Me.LblUchnKlv4s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv4s07.Location = New System.Drawing.Point(1075, 120)
        Me.LblUchnKlv4s07.Name = "LblUchnKlv4s07"
        Me.LblUchnKlv4s07.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv4s07.TabIndex = 200
        Me.LblUchnKlv4s07.Text = "Учащихся"
        '
        'CmBxUchnKlv4s07
        '
        Me.CmBxUchnKlv4s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv4s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv4s07.Enabled = False
        Me.CmBxUchnKlv4s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv4s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv4s07.FormattingEnabled = True
        Me.CmBxUchnKlv4s07.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv4s07.Location = New System.Drawing.Point(1075, 140)
        Me.CmBxUchnKlv4s07.Name = "CmBxUchnKlv4s07"
        Me.CmBxUchnKlv4s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv4s07.TabIndex = 37
        '
        'CmBxPrepod4s07
        '
        Me.CmBxPrepod4s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod4s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod4s07.Enabled = False
        Me.CmBxPrepod4s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod4s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod4s07.FormattingEnabled = True
        Me.CmBxPrepod4s07.Location = New System.Drawing.Point(1075, 200)
        Me.CmBxPrepod4s07.MaxLength = 100
        Me.CmBxPrepod4s07.Name = "CmBxPrepod4s07"
        Me.CmBxPrepod4s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod4s07.Sorted = True
        Me.CmBxPrepod4s07.TabIndex = 38
        '
        'LblKlassNum4s07
        '
        Me.LblKlassNum4s07.AutoSize = True
        Me.LblKlassNum4s07.Enabled = False
        Me.LblKlassNum4s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum4s07.Location = New System.Drawing.Point(1072, 90)
        Me.LblKlassNum4s07.Name = "LblKlassNum4s07"
        Me.LblKlassNum4s07.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum4s07.TabIndex = 200
        Me.LblKlassNum4s07.Text = "4-ый"
        '
        'RBtt4s07
        '
        Me.RBtt4s07.AutoSize = True
        Me.RBtt4s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt4s07.Location = New System.Drawing.Point(1075, 50)
        Me.RBtt4s07.Name = "RBtt4s07"
        Me.RBtt4s07.Size = New System.Drawing.Size(57, 20)
        Me.RBtt4s07.TabIndex = 14
        Me.RBtt4s07.Text = "семь"
        Me.RBtt4s07.UseVisualStyleBackColor = True
        '
        'LblSdvigProgressBar04
        '
        Me.LblSdvigProgressBar04.Location = New System.Drawing.Point(1720, 0)
        Me.LblSdvigProgressBar04.Name = "LblSdvigProgressBar04"
        Me.LblSdvigProgressBar04.Size = New System.Drawing.Size(70, 20)
        Me.LblSdvigProgressBar04.TabIndex = 323
        '
        'LblParallelHdr04
        '
        Me.LblParallelHdr04.AutoSize = True
        Me.LblParallelHdr04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr04.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr04.Name = "LblParallelHdr04"
        Me.LblParallelHdr04.Size = New System.Drawing.Size(449, 15)
        Me.LblParallelHdr04.TabIndex = 200
        Me.LblParallelHdr04.Text = "КОЛИЧЕСТВО ЧЕТВЕРТЫХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'LblPrepod4s06
        '
        Me.LblPrepod4s06.AutoSize = True
        Me.LblPrepod4s06.Enabled = False
        Me.LblPrepod4s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod4s06.Location = New System.Drawing.Point(900, 180)
        Me.LblPrepod4s06.Name = "LblPrepod4s06"
        Me.LblPrepod4s06.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod4s06.TabIndex = 200
        Me.LblPrepod4s06.Text = "Учитель"
        '
        'LblLiter4s06
        '
        Me.LblLiter4s06.AutoSize = True
        Me.LblLiter4s06.Enabled = False
        Me.LblLiter4s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter4s06.Location = New System.Drawing.Point(947, 86)
        Me.LblLiter4s06.Name = "LblLiter4s06"
        Me.LblLiter4s06.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter4s06.TabIndex = 200
        Me.LblLiter4s06.Text = "Е"
        '
        'LblUchnKlv4s06
        '
        Me.LblUchnKlv4s06.AutoSize = True
        Me.LblUchnKlv4s06.Enabled = False
        Me.LblUchnKlv4s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv4s06.Location = New System.Drawing.Point(900, 120)
        Me.LblUchnKlv4s06.Name = "LblUchnKlv4s06"
        Me.LblUchnKlv4s06.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv4s06.TabIndex = 200
        Me.LblUchnKlv4s06.Text = "Учащихся"
        '
        'CmBxUchnKlv4s06
        '
        Me.CmBxUchnKlv4s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv4s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv4s06.Enabled = False
        Me.CmBxUchnKlv4s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv4s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv4s06.FormattingEnabled = True
        Me.CmBxUchnKlv4s06.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv4s06.Location = New System.Drawing.Point(900, 140)
        Me.CmBxUchnKlv4s06.Name = "CmBxUchnKlv4s06"
        Me.CmBxUchnKlv4s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv4s06.TabIndex = 34
        '
        'CmBxPrepod4s06
        '
        Me.CmBxPrepod4s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod4s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod4s06.Enabled = False
        Me.CmBxPrepod4s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod4s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod4s06.FormattingEnabled = True
        Me.CmBxPrepod4s06.Location = New System.Drawing.Point(900, 200)
        Me.CmBxPrepod4s06.MaxLength = 100
        Me.CmBxPrepod4s06.Name = "CmBxPrepod4s06"
        Me.CmBxPrepod4s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod4s06.Sorted = True
        Me.CmBxPrepod4s06.TabIndex = 35
        '
        'LblKlassNum4s06
        '
        Me.LblKlassNum4s06.AutoSize = True
        Me.LblKlassNum4s06.Enabled = False
        Me.LblKlassNum4s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum4s06.Location = New System.Drawing.Point(899, 90)
        Me.LblKlassNum4s06.Name = "LblKlassNum4s06"
        Me.LblKlassNum4s06.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum4s06.TabIndex = 200
        Me.LblKlassNum4s06.Text = "4-ый"
        '
        'RBtt4s06
        '
        Me.RBtt4s06.AutoSize = True
        Me.RBtt4s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt4s06.Location = New System.Drawing.Point(900, 50)
        Me.RBtt4s06.Name = "RBtt4s06"
        Me.RBtt4s06.Size = New System.Drawing.Size(64, 20)
        Me.RBtt4s06.TabIndex = 13
        Me.RBtt4s06.Text = "шесть"
        Me.RBtt4s06.UseVisualStyleBackColor = True
        '
        'LblUchnKlv4s05
        '
        Me.LblUchnKlv4s05.AutoSize = True
        Me.LblUchnKlv4s05.Enabled = False
        Me.LblUchnKlv4s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv4s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv4s05.Name = "LblUchnKlv4s05"
        Me.LblUchnKlv4s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv4s05.TabIndex = 200
        Me.LblUchnKlv4s05.Text = "Учащихся"
        '
        'CmBxUchnKlv4s05
        '
        Me.CmBxUchnKlv4s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv4s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv4s05.Enabled = False
        Me.CmBxUchnKlv4s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv4s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv4s05.FormattingEnabled = True
        Me.CmBxUchnKlv4s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv4s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv4s05.Name = "CmBxUchnKlv4s05"
    End Sub

End Class
