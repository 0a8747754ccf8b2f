Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        '
        'LblKlassNum9s02
        '
        Me.LblKlassNum9s02.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum9s02.TabIndex = 200
        Me.LblKlassNum9s02.Text = "9-ый"
        '
        'LblKlassNum9s01
        '
        Me.LblKlassNum9s01.AutoSize = True
        Me.LblKlassNum9s01.Enabled = False
        Me.LblKlassNum9s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum9s01.Location = New System.Drawing.Point(24, 90)
        Me.LblKlassNum9s01.Name = "LblKlassNum9s01"
        Me.LblKlassNum9s01.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum9s01.TabIndex = 200
        Me.LblKlassNum9s01.Text = "9-ый"
        '
        'RBtt9s05
        '
        Me.RBtt9s05.AutoSize = True
        Me.RBtt9s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt9s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt9s05.Name = "RBtt9s05"
        Me.RBtt9s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt9s05.TabIndex = 12
        Me.RBtt9s05.TabStop = True
        Me.RBtt9s05.Text = "пять"
        Me.RBtt9s05.UseVisualStyleBackColor = True
        '
        'RBtt9s04
        '
        Me.RBtt9s04.AutoSize = True
        Me.RBtt9s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt9s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt9s04.Name = "RBtt9s04"
        Me.RBtt9s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt9s04.TabIndex = 11
        Me.RBtt9s04.TabStop = True
        Me.RBtt9s04.Text = "четыре"
        Me.RBtt9s04.UseVisualStyleBackColor = True
        '
        'RBtt9s03
        '
        Me.RBtt9s03.AutoSize = True
        Me.RBtt9s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt9s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt9s03.Name = "RBtt9s03"
        Me.RBtt9s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt9s03.TabIndex = 10
        Me.RBtt9s03.TabStop = True
        Me.RBtt9s03.Text = "три"
        Me.RBtt9s03.UseVisualStyleBackColor = True
        '
        'RBtt9s02
        '
        Me.RBtt9s02.AutoSize = True
        Me.RBtt9s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt9s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt9s02.Name = "RBtt9s02"
        Me.RBtt9s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt9s02.TabIndex = 9
        Me.RBtt9s02.TabStop = True
        Me.RBtt9s02.Text = "два"
        Me.RBtt9s02.UseVisualStyleBackColor = True
        '
        'RBtt9s01
        '
        Me.RBtt9s01.AutoSize = True
        Me.RBtt9s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt9s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt9s01.Name = "RBtt9s01"
        Me.RBtt9s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt9s01.TabIndex = 8
        Me.RBtt9s01.TabStop = True
        Me.RBtt9s01.Text = "один"
        Me.RBtt9s01.UseVisualStyleBackColor = True
        '
        'TP10
        '
        Me.TP10.AutoScroll = True
        Me.TP10.Controls.Add(Me.TxtBxLitMnl10s10)
        Me.TP10.Controls.Add(Me.TxtBxLitMnl10s09)
        Me.TP10.Controls.Add(Me.TxtBxLitMnl10s08)
        Me.TP10.Controls.Add(Me.TxtBxLitMnl10s07)
        Me.TP10.Controls.Add(Me.TxtBxLitMnl10s06)
        Me.TP10.Controls.Add(Me.TxtBxLitMnl10s05)
        Me.TP10.Controls.Add(Me.TxtBxLitMnl10s04)
        Me.TP10.Controls.Add(Me.TxtBxLitMnl10s03)
        Me.TP10.Controls.Add(Me.TxtBxLitMnl10s02)
        Me.TP10.Controls.Add(Me.TxtBxLitMnl10s01)
        Me.TP10.Controls.Add(Me.LblPrepod10s10)
        Me.TP10.Controls.Add(Me.LblLiter10s10)
        Me.TP10.Controls.Add(Me.LblUchnKlv10s10)
        Me.TP10.Controls.Add(Me.CmBxUchnKlv10s10)
        Me.TP10.Controls.Add(Me.CmBxPrepod10s10)
        Me.TP10.Controls.Add(Me.LblKlassNum10s10)
        Me.TP10.Controls.Add(Me.RBtt10s10)
        Me.TP10.Controls.Add(Me.LblPrepod10s09)
        Me.TP10.Controls.Add(Me.LblLiter10s09)
        Me.TP10.Controls.Add(Me.LblUchnKlv10s09)
        Me.TP10.Controls.Add(Me.CmBxUchnKlv10s09)
        Me.TP10.Controls.Add(Me.CmBxPrepod10s09)
        Me.TP10.Controls.Add(Me.LblKlassNum10s09)
        Me.TP10.Controls.Add(Me.RBtt10s09)
        Me.TP10.Controls.Add(Me.LblPrepod10s08)
        Me.TP10.Controls.Add(Me.LblLiter10s08)
        Me.TP10.Controls.Add(Me.LblUchnKlv10s08)
        Me.TP10.Controls.Add(Me.CmBxUchnKlv10s08)
        Me.TP10.Controls.Add(Me.CmBxPrepod10s08)
        Me.TP10.Controls.Add(Me.LblKlassNum10s08)
        Me.TP10.Controls.Add(Me.RBtt10s08)
        Me.TP10.Controls.Add(Me.LblPrepod10s07)
        Me.TP10.Controls.Add(Me.LblLiter10s07)
        Me.TP10.Controls.Add(Me.LblUchnKlv10s07)
        Me.TP10.Controls.Add(Me.CmBxUchnKlv10s07)
        Me.TP10.Controls.Add(Me.CmBxPrepod10s07)
        Me.TP10.Controls.Add(Me.LblKlassNum10s07)
        Me.TP10.Controls.Add(Me.RBtt10s07)
        Me.TP10.Controls.Add(Me.LblSdvigProgressBar10)
        Me.TP10.Controls.Add(Me.LblParallelHdr10)
        Me.TP10.Controls.Add(Me.LblPrepod10s06)
        Me.TP10.Controls.Add(Me.LblLiter10s06)
        Me.TP10.Controls.Add(Me.LblUchnKlv10s06)
        Me.TP10.Controls.Add(Me.CmBxUchnKlv10s06)
        Me.TP10.Controls.Add(Me.CmBxPrepod10s06)
        Me.TP10.Controls.Add(Me.LblKlassNum10s06)
        Me.TP10.Controls.Add(Me.RBtt10s06)
        Me.TP10.Controls.Add(Me.LblUchnKlv10s05)
        Me.TP10.Controls.Add(Me.CmBxUchnKlv10s05)
        Me.TP10.Controls.Add(Me.LblUchnKlv10s04)
        Me.TP10.Controls.Add(Me.CmBxUchnKlv10s04)
        Me.TP10.Controls.Add(Me.LblUchnKlv10s03)
        Me.TP10.Controls.Add(Me.CmBxUchnKlv10s03)
        Me.TP10.Controls.Add(Me.LblUchnKlv10s02)
        Me.TP10.Controls.Add(Me.CmBxUchnKlv10s02)
        Me.TP10.Controls.Add(Me.LblUchnKlv10s01)
        Me.TP10.Controls.Add(Me.CmBxUchnKlv10s01)
        Me.TP10.Controls.Add(Me.LblLiter10s05)
        Me.TP10.Controls.Add(Me.LblLiter10s04)
        Me.TP10.Controls.Add(Me.LblLiter10s03)
        Me.TP10.Controls.Add(Me.LblLiter10s02)
        Me.TP10.Controls.Add(Me.LblLiter10s01)
        Me.TP10.Controls.Add(Me.CmBxPrepod10s05)
        Me.TP10.Controls.Add(Me.LblPrepod10s05)
        Me.TP10.Controls.Add(Me.CmBxPrepod10s04)
        Me.TP10.Controls.Add(Me.LblPrepod10s04)
        Me.TP10.Controls.Add(Me.CmBxPrepod10s03)
        Me.TP10.Controls.Add(Me.LblPrepod10s03)
        Me.TP10.Controls.Add(Me.CmBxPrepod10s02)
        Me.TP10.Controls.Add(Me.LblPrepod10s02)
        Me.TP10.Controls.Add(Me.CmBxPrepod10s01)
        Me.TP10.Controls.Add(Me.LblPrepod10s01)
        Me.TP10.Controls.Add(Me.LblKlassNum10s05)
        Me.TP10.Controls.Add(Me.LblKlassNum10s04)
        Me.TP10.Controls.Add(Me.LblKlassNum10s03)
        Me.TP10.Controls.Add(Me.LblKlassNum10s02)
        Me.TP10.Controls.Add(Me.LblKlassNum10s01)
        Me.TP10.Controls.Add(Me.RBtt10s05)
        Me.TP10.Controls.Add(Me.RBtt10s04)
        Me.TP10.Controls.Add(Me.RBtt10s03)
        Me.TP10.Controls.Add(Me.RBtt10s02)
        Me.TP10.Controls.Add(Me.RBtt10s01)
        Me.TP10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TP10.Location = New System.Drawing.Point(4, 22)
        Me.TP10.Name = "TP10"
        Me.TP10.Size = New System.Drawing.Size(932, 287)
        Me.TP10.TabIndex = 9
        Me.TP10.Text = "10-ые"
        Me.TP10.UseVisualStyleBackColor = True
        '
        'TxtBxLitMnl10s10
        '
        Me.TxtBxLitMnl10s10.Enabled = False
        Me.TxtBxLitMnl10s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl10s10.Location = New System.Drawing.Point(1697, 84)
        Me.TxtBxLitMnl10s10.MaxLength = 2
        Me.TxtBxLitMnl10s10.Name = "TxtBxLitMnl10s10"
        Me.TxtBxLitMnl10s10.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl10s10.TabIndex = 45
        Me.TxtBxLitMnl10s10.Text = "К"
        '
        'TxtBxLitMnl10s09
        '
        Me.TxtBxLitMnl10s09.Enabled = False
        Me.TxtBxLitMnl10s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl10s09.Location = New System.Drawing.Point(1522, 84)
        Me.TxtBxLitMnl10s09.MaxLength = 2
        Me.TxtBxLitMnl10s09.Name = "TxtBxLitMnl10s09"
        Me.TxtBxLitMnl10s09.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl10s09.TabIndex = 42
        Me.TxtBxLitMnl10s09.Text = "И"
        '
        'TxtBxLitMnl10s08
        '
        Me.TxtBxLitMnl10s08.Enabled = False
        Me.TxtBxLitMnl10s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl10s08.Location = New System.Drawing.Point(1347, 84)
        Me.TxtBxLitMnl10s08.MaxLength = 2
        Me.TxtBxLitMnl10s08.Name = "TxtBxLitMnl10s08"
        Me.TxtBxLitMnl10s08.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl10s08.TabIndex = 39
        Me.TxtBxLitMnl10s08.Text = "З"
        '
        'TxtBxLitMnl10s07
        '
        Me.TxtBxLitMnl10s07.Enabled = False
        Me.TxtBxLitMnl10s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl10s07.Location = New System.Drawing.Point(1172, 84)
        Me.TxtBxLitMnl10s07.MaxLength = 2
        Me.TxtBxLitMnl10s07.Name = "TxtBxLitMnl10s07"
        Me.TxtBxLitMnl10s07.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl10s07.TabIndex = 36
        Me.TxtBxLitMnl10s07.Text = "Ж"
        '
        'TxtBxLitMnl10s06
        '
        Me.TxtBxLitMnl10s06.Enabled = False
        Me.TxtBxLitMnl10s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl10s06.Location = New System.Drawing.Point(997, 84)
        Me.TxtBxLitMnl10s06.MaxLength = 2
        Me.TxtBxLitMnl10s06.Name = "TxtBxLitMnl10s06"
        Me.TxtBxLitMnl10s06.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl10s06.TabIndex = 33
        Me.TxtBxLitMnl10s06.Text = "Е"
        '
        'TxtBxLitMnl10s05
        '
        Me.TxtBxLitMnl10s05.Enabled = False
        Me.TxtBxLitMnl10s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl10s05.Location = New System.Drawing.Point(822, 84)
        Me.TxtBxLitMnl10s05.MaxLength = 2
        Me.TxtBxLitMnl10s05.Name = "TxtBxLitMnl10s05"
        Me.TxtBxLitMnl10s05.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl10s05.TabIndex = 30
        Me.TxtBxLitMnl10s05.Text = "Д"
        '
        'TxtBxLitMnl10s04
        '
        Me.TxtBxLitMnl10s04.Enabled = False
        Me.TxtBxLitMnl10s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl10s04.Location = New System.Drawing.Point(647, 84)
        Me.TxtBxLitMnl10s04.MaxLength = 2
        Me.TxtBxLitMnl10s04.Name = "TxtBxLitMnl10s04"
        Me.TxtBxLitMnl10s04.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl10s04.TabIndex = 27
        Me.TxtBxLitMnl10s04.Text = "Г"
        '
        'TxtBxLitMnl10s03
        '
        Me.TxtBxLitMnl10s03.Enabled = False
        Me.TxtBxLitMnl10s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl10s03.Location = New System.Drawing.Point(472, 84)
        Me.TxtBxLitMnl10s03.MaxLength = 2
        Me.TxtBxLitMnl10s03.Name = "TxtBxLitMnl10s03"
        Me.TxtBxLitMnl10s03.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl10s03.TabIndex = 24
        Me.TxtBxLitMnl10s03.Text = "В"
        '
        'TxtBxLitMnl10s02
        '
        Me.TxtBxLitMnl10s02.Enabled = False
        Me.TxtBxLitMnl10s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl10s02.Location = New System.Drawing.Point(297, 84)
        Me.TxtBxLitMnl10s02.MaxLength = 2
        Me.TxtBxLitMnl10s02.Name = "TxtBxLitMnl10s02"
        Me.TxtBxLitMnl10s02.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl10s02.TabIndex = 21
        Me.TxtBxLitMnl10s02.Text = "Б"
        '
        'TxtBxLitMnl10s01
        '
        Me.TxtBxLitMnl10s01.Enabled = False
        Me.TxtBxLitMnl10s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl10s01.Location = New System.Drawing.Point(122, 84)
        Me.TxtBxLitMnl10s01.MaxLength = 2
        Me.TxtBxLitMnl10s01.Name = "TxtBxLitMnl10s01"
        Me.TxtBxLitMnl10s01.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl10s01.TabIndex = 18
        Me.TxtBxLitMnl10s01.Text = "А"
        '
        'LblPrepod10s10
        '
        Me.LblPrepod10s10.AutoSize = True
        Me.LblPrepod10s10.Enabled = False
        Me.LblPrepod10s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod10s10.Location = New System.Drawing.Point(1600, 180)
        Me.LblPrepod10s10.Name = "LblPrepod10s10"
        Me.LblPrepod10s10.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod10s10.TabIndex = 200
        Me.LblPrepod10s10.Text = "Учитель"
        '
        'LblLiter10s10
        '
        Me.LblLiter10s10.AutoSize = True
        Me.LblLiter10s10.Enabled = False
        Me.LblLiter10s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter10s10.Location = New System.Drawing.Point(1647, 86)
        Me.LblLiter10s10.Name = "LblLiter10s10"
        Me.LblLiter10s10.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter10s10.TabIndex = 200
        Me.LblLiter10s10.Text = "К"
        '
        'LblUchnKlv10s10
        '
        Me.LblUchnKlv10s10.AutoSize = True
        Me.LblUchnKlv10s10.Enabled = False
        Me.LblUchnKlv10s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv10s10.Location = New System.Drawing.Point(1600, 120)
        Me.LblUchnKlv10s10.Name = "LblUchnKlv10s10"
        Me.LblUchnKlv10s10.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv10s10.TabIndex = 200
        Me.LblUchnKlv10s10.Text = "Учащихся"
        '
        'CmBxUchnKlv10s10
        '
        Me.CmBxUchnKlv10s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv10s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv10s10.Enabled = False
        Me.CmBxUchnKlv10s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv10s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv10s10.FormattingEnabled = True
        Me.CmBxUchnKlv10s10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv10s10.Location = New System.Drawing.Point(1600, 140)
        Me.CmBxUchnKlv10s10.Name = "CmBxUchnKlv10s10"
        Me.CmBxUchnKlv10s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv10s10.TabIndex = 46
        '
        'CmBxPrepod10s10
        '
        Me.CmBxPrepod10s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod10s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod10s10.Enabled = False
        Me.CmBxPrepod10s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod10s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod10s10.FormattingEnabled = True
        Me.CmBxPrepod10s10.Location = New System.Drawing.Point(1600, 200)
        Me.CmBxPrepod10s10.MaxLength = 100
        Me.CmBxPrepod10s10.Name = "CmBxPrepod10s10"
        Me.CmBxPrepod10s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod10s10.Sorted = True
        Me.CmBxPrepod10s10.TabIndex = 47
        '
        'LblKlassNum10s10
        '
        Me.LblKlassNum10s10.AutoSize = True
        Me.LblKlassNum10s10.Enabled = False
        Me.LblKlassNum10s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum10s10.Location = New System.Drawing.Point(1597, 90)
        Me.LblKlassNum10s10.Name = "LblKlassNum10s10"
        Me.LblKlassNum10s10.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum10s10.TabIndex = 200
        Me.LblKlassNum10s10.Text = "10-ый"
        '
        'RBtt10s10
        '
        Me.RBtt10s10.AutoSize = True
        Me.RBtt10s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt10s10.Location = New System.Drawing.Point(1600, 50)
        Me.RBtt10s10.Name = "RBtt10s10"
        Me.RBtt10s10.Size = New System.Drawing.Size(70, 20)
        Me.RBtt10s10.TabIndex = 17
        Me.RBtt10s10.Text = "десять"
        Me.RBtt10s10.UseVisualStyleBackColor = True
        '
        'LblPrepod10s09
        '
        Me.LblPrepod10s09.AutoSize = True
        Me.LblPrepod10s09.Enabled = False
        Me.LblPrepod10s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod10s09.Location = New System.Drawing.Point(1425, 180)
        Me.LblPrepod10s09.Name = "LblPrepod10s09"
        Me.LblPrepod10s09.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod10s09.TabIndex = 200
        Me.LblPrepod10s09.Text = "Учитель"
        '
        'LblLiter10s09
        '
        Me.LblLiter10s09.AutoSize = True
        Me.LblLiter10s09.Enabled = False
        Me.LblLiter10s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter10s09.Location = New System.Drawing.Point(1472, 86)
        Me.LblLiter10s09.Name = "LblLiter10s09"
        Me.LblLiter10s09.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter10s09.TabIndex = 200
        Me.LblLiter10s09.Text = "И"
        '
        'LblUchnKlv10s09
        '
        Me.LblUchnKlv10s09.AutoSize = True
        Me.LblUchnKlv10s09.Enabled = False
        Me.LblUchnKlv10s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv10s09.Location = New System.Drawing.Point(1425, 120)
        Me.LblUchnKlv10s09.Name = "LblUchnKlv10s09"
        Me.LblUchnKlv10s09.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv10s09.TabIndex = 200
        Me.LblUchnKlv10s09.Text = "Учащихся"
        '
        'CmBxUchnKlv10s09
        '
        Me.CmBxUchnKlv10s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv10s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv10s09.Enabled = False
        Me.CmBxUchnKlv10s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv10s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv10s09.FormattingEnabled = True
        Me.CmBxUchnKlv10s09.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv10s09.Location = New System.Drawing.Point(1425, 140)
        Me.CmBxUchnKlv10s09.Name = "CmBxUchnKlv10s09"
        Me.CmBxUchnKlv10s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv10s09.TabIndex = 43
        '
        'CmBxPrepod10s09
        '
        Me.CmBxPrepod10s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod10s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod10s09.Enabled = False
        Me.CmBxPrepod10s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod10s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod10s09.FormattingEnabled = True
        Me.CmBxPrepod10s09.Location = New System.Drawing.Point(1425, 200)
        Me.CmBxPrepod10s09.MaxLength = 100
        Me.CmBxPrepod10s09.Name = "CmBxPrepod10s09"
        Me.CmBxPrepod10s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod10s09.Sorted = True
        Me.CmBxPrepod10s09.TabIndex = 44
        '
        'LblKlassNum10s09
        '
        Me.LblKlassNum10s09.AutoSize = True
        Me.LblKlassNum10s09.Enabled = False
        Me.LblKlassNum10s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum10s09.Location = New System.Drawing.Point(1422, 90)
        Me.LblKlassNum10s09.Name = "LblKlassNum10s09"
        Me.LblKlassNum10s09.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum10s09.TabIndex = 200
        Me.LblKlassNum10s09.Text = "10-ый"
        '
        'RBtt10s09
        '
        Me.RBtt10s09.AutoSize = True
        Me.RBtt10s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt10s09.Location = New System.Drawing.Point(1425, 50)
        Me.RBtt10s09.Name = "RBtt10s09"
        Me.RBtt10s09.Size = New System.Drawing.Size(71, 20)
        Me.RBtt10s09.TabIndex = 16
        Me.RBtt10s09.Text = "девять"
        Me.RBtt10s09.UseVisualStyleBackColor = True
        '
        'LblPrepod10s08
        '
        Me.LblPrepod10s08.AutoSize = True
        Me.LblPrepod10s08.Enabled = False
        Me.LblPrepod10s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod10s08.Location = New System.Drawing.Point(1250, 180)
        Me.LblPrepod10s08.Name = "LblPrepod10s08"
        Me.LblPrepod10s08.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod10s08.TabIndex = 200
        Me.LblPrepod10s08.Text = "Учитель"
        '
        'LblLiter10s08
        '
        Me.LblLiter10s08.AutoSize = True
        Me.LblLiter10s08.Enabled = False
        Me.LblLiter10s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter10s08.Location = New System.Drawing.Point(1297, 86)
        Me.LblLiter10s08.Name = "LblLiter10s08"
        Me.LblLiter10s08.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter10s08.TabIndex = 200
        Me.LblLiter10s08.Text = "З"
        '
        'LblUchnKlv10s08
        '
        Me.LblUchnKlv10s08.AutoSize = True
        Me.LblUchnKlv10s08.Enabled = False
        Me.LblUchnKlv10s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv10s08.Location = New System.Drawing.Point(1250, 120)
        Me.LblUchnKlv10s08.Name = "LblUchnKlv10s08"
        Me.LblUchnKlv10s08.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv10s08.TabIndex = 200
        Me.LblUchnKlv10s08.Text = "Учащихся"
        '
        'CmBxUchnKlv10s08
        '
        Me.CmBxUchnKlv10s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv10s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv10s08.Enabled = False
        Me.CmBxUchnKlv10s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv10s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv10s08.FormattingEnabled = True
        Me.CmBxUchnKlv10s08.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv10s08.Location = New System.Drawing.Point(1250, 140)
        Me.CmBxUchnKlv10s08.Name = "CmBxUchnKlv10s08"
        Me.CmBxUchnKlv10s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv10s08.TabIndex = 40
        '
        'CmBxPrepod10s08
        '
        Me.CmBxPrepod10s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod10s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod10s08.Enabled = False
        Me.CmBxPrepod10s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod10s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod10s08.FormattingEnabled = True
        Me.CmBxPrepod10s08.Location = New System.Drawing.Point(1250, 200)
        Me.CmBxPrepod10s08.MaxLength = 100
        Me.CmBxPrepod10s08.Name = "CmBxPrepod10s08"
        Me.CmBxPrepod10s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod10s08.Sorted = True
        Me.CmBxPrepod10s08.TabIndex = 41
        '
        'LblKlassNum10s08
        '
        Me.LblKlassNum10s08.AutoSize = True
        Me.LblKlassNum10s08.Enabled = False
        Me.LblKlassNum10s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum10s08.Location = New System.Drawing.Point(1247, 90)
        Me.LblKlassNum10s08.Name = "LblKlassNum10s08"
        Me.LblKlassNum10s08.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum10s08.TabIndex = 200
        Me.LblKlassNum10s08.Text = "10-ый"
        '
        'RBtt10s08
        '
        Me.RBtt10s08.AutoSize = True
        Me.RBtt10s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt10s08.Location = New System.Drawing.Point(1250, 50)
        Me.RBtt10s08.Name = "RBtt10s08"
        Me.RBtt10s08.Size = New System.Drawing.Size(73, 20)
        Me.RBtt10s08.TabIndex = 15
        Me.RBtt10s08.Text = "восемь"
        Me.RBtt10s08.UseVisualStyleBackColor = True
        '
        'LblPrepod10s07
        '
        Me.LblPrepod10s07.AutoSize = True
        Me.LblPrepod10s07.Enabled = False
        Me.LblPrepod10s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod10s07.Location = New System.Drawing.Point(1075, 180)
        Me.LblPrepod10s07.Name = "LblPrepod10s07"
        Me.LblPrepod10s07.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod10s07.TabIndex = 200
        Me.LblPrepod10s07.Text = "Учитель"
        '
        'LblLiter10s07
        '
        Me.LblLiter10s07.AutoSize = True
        Me.LblLiter10s07.Enabled = False
        Me.LblLiter10s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter10s07.Location = New System.Drawing.Point(1122, 86)
        Me.LblLiter10s07.Name = "LblLiter10s07"
        Me.LblLiter10s07.Size = New System.Drawing.Size(27, 24)
        Me.LblLiter10s07.TabIndex = 200
        Me.LblLiter10s07.Text = "Ж"
        '
        'LblUchnKlv10s07
        '
        Me.LblUchnKlv10s07.AutoSize = True
        Me.LblUchnKlv10s07.Enabled = False
        Me.LblUchnKlv10s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv10s07.Location = New System.Drawing.Point(1075, 120)
        Me.LblUchnKlv10s07.Name = "LblUchnKlv10s07"
        Me.LblUchnKlv10s07.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv10s07.TabIndex = 200
        Me.LblUchnKlv10s07.Text = "Учащихся"
        '
        'CmBxUchnKlv10s07
        '
        Me.CmBxUchnKlv10s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv10s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv10s07.Enabled = False
        Me.CmBxUchnKlv10s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv10s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv10s07.FormattingEnabled = True
        Me.CmBxUchnKlv10s07.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv10s07.Location = New System.Drawing.Point(1075, 140)
        Me.CmBxUchnKlv10s07.Name = "CmBxUchnKlv10s07"
        Me.CmBxUchnKlv10s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv10s07.TabIndex = 37
        '
        'CmBxPrepod10s07
        '
        Me.CmBxPrepod10s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod10s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod10s07.Enabled = False
        Me.CmBxPrepod10s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod10s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod10s07.FormattingEnabled = True
        Me.CmBxPrepod10s07.Location = New System.Drawing.Point(1075, 200)
        Me.CmBxPrepod10s07.MaxLength = 100
        Me.CmBxPrepod10s07.Name = "CmBxPrepod10s07"
        Me.CmBxPrepod10s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod10s07.Sorted = True
        Me.CmBxPrepod10s07.TabIndex = 38
        '
        'LblKlassNum10s07
        '
        Me.LblKlassNum10s07.AutoSize = True
        Me.LblKlassNum10s07.Enabled = False
        Me.LblKlassNum10s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum10s07.Location = New System.Drawing.Point(1072, 90)
        Me.LblKlassNum10s07.Name = "LblKlassNum10s07"
        Me.LblKlassNum10s07.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum10s07.TabIndex = 200
        Me.LblKlassNum10s07.Text = "10-ый"
        '
        'RBtt10s07
        '
        Me.RBtt10s07.AutoSize = True
        Me.RBtt10s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt10s07.Location = New System.Drawing.Point(1075, 50)
        Me.RBtt10s07.Name = "RBtt10s07"
        Me.RBtt10s07.Size = New System.Drawing.Size(57, 20)
        Me.RBtt10s07.TabIndex = 14
        Me.RBtt10s07.Text = "семь"
        Me.RBtt10s07.UseVisualStyleBackColor = True
        '
        'LblSdvigProgressBar10
        '
        Me.LblSdvigProgressBar10.Location = New System.Drawing.Point(1720, 0)
        Me.LblSdvigProgressBar10.Name = "LblSdvigProgressBar10"
        Me.LblSdvigProgressBar10.Size = New System.Drawing.Size(70, 20)
        Me.LblSdvigProgressBar10.TabIndex = 323
        '
        'LblParallelHdr10
        '
        Me.LblParallelHdr10.AutoSize = True
        Me.LblParallelHdr10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr10.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr10.Name = "LblParallelHdr10"
        Me.LblParallelHdr10.Size = New System.Drawing.Size(434, 15)
        Me.LblParallelHdr10.TabIndex = 200
        Me.LblParallelHdr10.Text = "КОЛИЧЕСТВО ДЕСЯТЫХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'LblPrepod10s06
        '
        Me.LblPrepod10s06.AutoSize = True
        Me.LblPrepod10s06.Enabled = False
        Me.LblPrepod10s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod10s06.Location = New System.Drawing.Point(900, 180)
        Me.LblPrepod10s06.Name = "LblPrepod10s06"
        Me.LblPrepod10s06.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod10s06.TabIndex = 200
        Me.LblPrepod10s06.Text = "Учитель"
        '
        'LblLiter10s06
        '
        Me.LblLiter10s06.AutoSize = True
        Me.LblLiter10s06.Enabled = False
        Me.LblLiter10s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter10s06.Location = New System.Drawing.Point(947, 86)
        Me.LblLiter10s06.Name = "LblLiter10s06"
        Me.LblLiter10s06.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter10s06.TabIndex = 200
        Me.LblLiter10s06.Text = "Е"
        '
        'LblUchnKlv10s06
        '
        Me.LblUchnKlv10s06.AutoSize = True
        Me.LblUchnKlv10s06.Enabled = False
        Me.LblUchnKlv10s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv10s06.Location = New System.Drawing.Point(900, 120)
        Me.LblUchnKlv10s06.Name = "LblUchnKlv10s06"
        Me.LblUchnKlv10s06.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv10s06.TabIndex = 200
        Me.LblUchnKlv10s06.Text = "Учащихся"
        '
        'CmBxUchnKlv10s06
        '
        Me.CmBxUchnKlv10s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv10s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv10s06.Enabled = False
        Me.CmBxUchnKlv10s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv10s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv10s06.FormattingEnabled = True
        Me.CmBxUchnKlv10s06.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv10s06.Location = New System.Drawing.Point(900, 140)
        Me.CmBxUchnKlv10s06.Name = "CmBxUchnKlv10s06"
        Me.CmBxUchnKlv10s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv10s06.TabIndex = 34
        '
        'CmBxPrepod10s06
        '
        Me.CmBxPrepod10s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod10s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod10s06.Enabled = False
        Me.CmBxPrepod10s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod10s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod10s06.FormattingEnabled = True
        Me.CmBxPrepod10s06.Location = New System.Drawing.Point(900, 200)
        Me.CmBxPrepod10s06.MaxLength = 100
        Me.CmBxPrepod10s06.Name = "CmBxPrepod10s06"
        Me.CmBxPrepod10s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod10s06.Sorted = True
        Me.CmBxPrepod10s06.TabIndex = 35
        '
        'LblKlassNum10s06
        '
        Me.LblKlassNum10s06.AutoSize = True
        Me.LblKlassNum10s06.Enabled = False
        Me.LblKlassNum10s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum10s06.Location = New System.Drawing.Point(897, 90)
        Me.LblKlassNum10s06.Name = "LblKlassNum10s06"
        Me.LblKlassNum10s06.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum10s06.TabIndex = 200
        Me.LblKlassNum10s06.Text = "10-ый"
        '
        'RBtt10s06
        '
        Me.RBtt10s06.AutoSize = True
        Me.RBtt10s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt10s06.Location = New System.Drawing.Point(900, 50)
        Me.RBtt10s06.Name = "RBtt10s06"
        Me.RBtt10s06.Size = New System.Drawing.Size(64, 20)
        Me.RBtt10s06.TabIndex = 13
        Me.RBtt10s06.Text = "шесть"
        Me.RBtt10s06.UseVisualStyleBackColor = True
        '
        'LblUchnKlv10s05
        '
        Me.LblUchnKlv10s05.AutoSize = True
        Me.LblUchnKlv10s05.Enabled = False
        Me.LblUchnKlv10s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv10s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv10s05.Name = "LblUchnKlv10s05"
        Me.LblUchnKlv10s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv10s05.TabIndex = 200
        Me.LblUchnKlv10s05.Text = "Учащихся"
        '
        'CmBxUchnKlv10s05
        '
        Me.CmBxUchnKlv10s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv10s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv10s05.Enabled = False
        Me.CmBxUchnKlv10s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv10s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv10s05.FormattingEnabled = True
        Me.CmBxUchnKlv10s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv10s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv10s05.Name = "CmBxUchnKlv10s05"
        Me.CmBxUchnKlv10s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv10s05.TabIndex = 31
        '
        'LblUchnKlv10s04
        '
        Me.LblUchnKlv10s04.AutoSize = True
        Me.LblUchnKlv10s04.Enabled = False
        Me.LblUchnKlv10s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv10s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv10s04.Name = "LblUchnKlv10s04"
        Me.LblUchnKlv10s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv10s04.TabIndex = 200
        Me.LblUchnKlv10s04.Text = "Учащихся"
        '
        'CmBxUchnKlv10s04
        '
        Me.CmBxUchnKlv10s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv10s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv10s04.Enabled = False
        Me.CmBxUchnKlv10s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv10s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv10s04.FormattingEnabled = True
        Me.CmBxUchnKlv10s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv10s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv10s04.Name = "CmBxUchnKlv10s04"
        Me.CmBxUchnKlv10s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv10s04.TabIndex = 28
        '
        'LblUchnKlv10s03
        '
        Me.LblUchnKlv10s03.AutoSize = True
        Me.LblUchnKlv10s03.Enabled = False
        Me.LblUchnKlv10s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv10s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv10s03.Name = "LblUchnKlv10s03"
        Me.LblUchnKlv10s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv10s03.TabIndex = 200
        Me.LblUchnKlv10s03.Text = "Учащихся"
        '
        'CmBxUchnKlv10s03
        '
        Me.CmBxUchnKlv10s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv10s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv10s03.Enabled = False
        Me.CmBxUchnKlv10s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv10s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv10s03.FormattingEnabled = True
        Me.CmBxUchnKlv10s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv10s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv10s03.Name = "CmBxUchnKlv10s03"
        Me.CmBxUchnKlv10s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv10s03.TabIndex = 25
        '
        'LblUchnKlv10s02
        '
        Me.LblUchnKlv10s02.AutoSize = True
        Me.LblUchnKlv10s02.Enabled = False
    End Sub

End Class
