Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        '
        'LblUchnKlv10s02
        '
        Me.LblUchnKlv10s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv10s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv10s02.Name = "LblUchnKlv10s02"
        Me.LblUchnKlv10s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv10s02.TabIndex = 200
        Me.LblUchnKlv10s02.Text = "Учащихся"
        '
        'CmBxUchnKlv10s02
        '
        Me.CmBxUchnKlv10s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv10s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv10s02.Enabled = False
        Me.CmBxUchnKlv10s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv10s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv10s02.FormattingEnabled = True
        Me.CmBxUchnKlv10s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv10s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv10s02.Name = "CmBxUchnKlv10s02"
        Me.CmBxUchnKlv10s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv10s02.TabIndex = 22
        '
        'LblUchnKlv10s01
        '
        Me.LblUchnKlv10s01.AutoSize = True
        Me.LblUchnKlv10s01.Enabled = False
        Me.LblUchnKlv10s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv10s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv10s01.Name = "LblUchnKlv10s01"
        Me.LblUchnKlv10s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv10s01.TabIndex = 200
        Me.LblUchnKlv10s01.Text = "Учащихся"
        '
        'CmBxUchnKlv10s01
        '
        Me.CmBxUchnKlv10s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv10s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv10s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv10s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv10s01.FormattingEnabled = True
        Me.CmBxUchnKlv10s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv10s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv10s01.Name = "CmBxUchnKlv10s01"
        Me.CmBxUchnKlv10s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv10s01.TabIndex = 19
        '
        'LblLiter10s05
        '
        Me.LblLiter10s05.AutoSize = True
        Me.LblLiter10s05.Enabled = False
        Me.LblLiter10s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter10s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter10s05.Name = "LblLiter10s05"
        Me.LblLiter10s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter10s05.TabIndex = 200
        Me.LblLiter10s05.Text = "Д"
        '
        'LblLiter10s04
        '
        Me.LblLiter10s04.AutoSize = True
        Me.LblLiter10s04.Enabled = False
        Me.LblLiter10s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter10s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter10s04.Name = "LblLiter10s04"
        Me.LblLiter10s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter10s04.TabIndex = 200
        Me.LblLiter10s04.Text = "Г"
        '
        'LblLiter10s03
        '
        Me.LblLiter10s03.AutoSize = True
        Me.LblLiter10s03.Enabled = False
        Me.LblLiter10s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter10s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter10s03.Name = "LblLiter10s03"
        Me.LblLiter10s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter10s03.TabIndex = 200
        Me.LblLiter10s03.Text = "В"
        '
        'LblLiter10s02
        '
        Me.LblLiter10s02.AutoSize = True
        Me.LblLiter10s02.Enabled = False
        Me.LblLiter10s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter10s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter10s02.Name = "LblLiter10s02"
        Me.LblLiter10s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter10s02.TabIndex = 200
        Me.LblLiter10s02.Text = "Б"
        '
        'LblLiter10s01
        '
        Me.LblLiter10s01.AutoSize = True
        Me.LblLiter10s01.Enabled = False
        Me.LblLiter10s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter10s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter10s01.Name = "LblLiter10s01"
        Me.LblLiter10s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter10s01.TabIndex = 200
        Me.LblLiter10s01.Text = "А"
        '
        'CmBxPrepod10s05
        '
        Me.CmBxPrepod10s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod10s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod10s05.Enabled = False
        Me.CmBxPrepod10s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod10s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod10s05.FormattingEnabled = True
        Me.CmBxPrepod10s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod10s05.MaxLength = 100
        Me.CmBxPrepod10s05.Name = "CmBxPrepod10s05"
        Me.CmBxPrepod10s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod10s05.Sorted = True
        Me.CmBxPrepod10s05.TabIndex = 32
        '
        'LblPrepod10s05
        '
        Me.LblPrepod10s05.AutoSize = True
        Me.LblPrepod10s05.Enabled = False
        Me.LblPrepod10s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod10s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod10s05.Name = "LblPrepod10s05"
        Me.LblPrepod10s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod10s05.TabIndex = 200
        Me.LblPrepod10s05.Text = "Учитель"
        '
        'CmBxPrepod10s04
        '
        Me.CmBxPrepod10s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod10s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod10s04.Enabled = False
        Me.CmBxPrepod10s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod10s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod10s04.FormattingEnabled = True
        Me.CmBxPrepod10s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod10s04.MaxLength = 100
        Me.CmBxPrepod10s04.Name = "CmBxPrepod10s04"
        Me.CmBxPrepod10s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod10s04.Sorted = True
        Me.CmBxPrepod10s04.TabIndex = 29
        '
        'LblPrepod10s04
        '
        Me.LblPrepod10s04.AutoSize = True
        Me.LblPrepod10s04.Enabled = False
        Me.LblPrepod10s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod10s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod10s04.Name = "LblPrepod10s04"
        Me.LblPrepod10s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod10s04.TabIndex = 200
        Me.LblPrepod10s04.Text = "Учитель"
        '
        'CmBxPrepod10s03
        '
        Me.CmBxPrepod10s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod10s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod10s03.Enabled = False
        Me.CmBxPrepod10s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod10s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod10s03.FormattingEnabled = True
        Me.CmBxPrepod10s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod10s03.MaxLength = 100
        Me.CmBxPrepod10s03.Name = "CmBxPrepod10s03"
        Me.CmBxPrepod10s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod10s03.Sorted = True
        Me.CmBxPrepod10s03.TabIndex = 26
        '
        'LblPrepod10s03
        '
        Me.LblPrepod10s03.AutoSize = True
        Me.LblPrepod10s03.Enabled = False
        Me.LblPrepod10s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod10s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod10s03.Name = "LblPrepod10s03"
        Me.LblPrepod10s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod10s03.TabIndex = 200
        Me.LblPrepod10s03.Text = "Учитель"
        '
        'CmBxPrepod10s02
        '
        Me.CmBxPrepod10s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod10s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod10s02.Enabled = False
        Me.CmBxPrepod10s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod10s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod10s02.FormattingEnabled = True
        Me.CmBxPrepod10s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod10s02.MaxLength = 100
        Me.CmBxPrepod10s02.Name = "CmBxPrepod10s02"
        Me.CmBxPrepod10s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod10s02.Sorted = True
        Me.CmBxPrepod10s02.TabIndex = 23
        '
        'LblPrepod10s02
        '
        Me.LblPrepod10s02.AutoSize = True
        Me.LblPrepod10s02.Enabled = False
        Me.LblPrepod10s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod10s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod10s02.Name = "LblPrepod10s02"
        Me.LblPrepod10s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod10s02.TabIndex = 200
        Me.LblPrepod10s02.Text = "Учитель"
        '
        'CmBxPrepod10s01
        '
        Me.CmBxPrepod10s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod10s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod10s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod10s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod10s01.FormattingEnabled = True
        Me.CmBxPrepod10s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod10s01.MaxLength = 100
        Me.CmBxPrepod10s01.Name = "CmBxPrepod10s01"
        Me.CmBxPrepod10s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod10s01.Sorted = True
        Me.CmBxPrepod10s01.TabIndex = 20
        '
        'LblPrepod10s01
        '
        Me.LblPrepod10s01.AutoSize = True
        Me.LblPrepod10s01.Enabled = False
        Me.LblPrepod10s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod10s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod10s01.Name = "LblPrepod10s01"
        Me.LblPrepod10s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod10s01.TabIndex = 200
        Me.LblPrepod10s01.Text = "Учитель"
        '
        'LblKlassNum10s05
        '
        Me.LblKlassNum10s05.AutoSize = True
        Me.LblKlassNum10s05.Enabled = False
        Me.LblKlassNum10s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum10s05.Location = New System.Drawing.Point(722, 90)
        Me.LblKlassNum10s05.Name = "LblKlassNum10s05"
        Me.LblKlassNum10s05.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum10s05.TabIndex = 200
        Me.LblKlassNum10s05.Text = "10-ый"
        '
        'LblKlassNum10s04
        '
        Me.LblKlassNum10s04.AutoSize = True
        Me.LblKlassNum10s04.Enabled = False
        Me.LblKlassNum10s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum10s04.Location = New System.Drawing.Point(547, 90)
        Me.LblKlassNum10s04.Name = "LblKlassNum10s04"
        Me.LblKlassNum10s04.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum10s04.TabIndex = 200
        Me.LblKlassNum10s04.Text = "10-ый"
        '
        'LblKlassNum10s03
        '
        Me.LblKlassNum10s03.AutoSize = True
        Me.LblKlassNum10s03.Enabled = False
        Me.LblKlassNum10s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum10s03.Location = New System.Drawing.Point(372, 90)
        Me.LblKlassNum10s03.Name = "LblKlassNum10s03"
        Me.LblKlassNum10s03.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum10s03.TabIndex = 200
        Me.LblKlassNum10s03.Text = "10-ый"
        '
        'LblKlassNum10s02
        '
        Me.LblKlassNum10s02.AutoSize = True
        Me.LblKlassNum10s02.Enabled = False
        Me.LblKlassNum10s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum10s02.Location = New System.Drawing.Point(197, 90)
        Me.LblKlassNum10s02.Name = "LblKlassNum10s02"
        Me.LblKlassNum10s02.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum10s02.TabIndex = 200
        Me.LblKlassNum10s02.Text = "10-ый"
        '
        'LblKlassNum10s01
        '
        Me.LblKlassNum10s01.AutoSize = True
        Me.LblKlassNum10s01.Enabled = False
        Me.LblKlassNum10s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum10s01.Location = New System.Drawing.Point(22, 90)
        Me.LblKlassNum10s01.Name = "LblKlassNum10s01"
        Me.LblKlassNum10s01.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum10s01.TabIndex = 200
        Me.LblKlassNum10s01.Text = "10-ый"
        '
        'RBtt10s05
        '
        Me.RBtt10s05.AutoSize = True
        Me.RBtt10s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt10s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt10s05.Name = "RBtt10s05"
        Me.RBtt10s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt10s05.TabIndex = 12
        Me.RBtt10s05.Text = "пять"
        Me.RBtt10s05.UseVisualStyleBackColor = True
        '
        'RBtt10s04
        '
        Me.RBtt10s04.AutoSize = True
        Me.RBtt10s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt10s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt10s04.Name = "RBtt10s04"
        Me.RBtt10s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt10s04.TabIndex = 11
        Me.RBtt10s04.Text = "четыре"
        Me.RBtt10s04.UseVisualStyleBackColor = True
        '
        'RBtt10s03
        '
        Me.RBtt10s03.AutoSize = True
        Me.RBtt10s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt10s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt10s03.Name = "RBtt10s03"
        Me.RBtt10s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt10s03.TabIndex = 10
        Me.RBtt10s03.Text = "три"
        Me.RBtt10s03.UseVisualStyleBackColor = True
        '
        'RBtt10s02
        '
        Me.RBtt10s02.AutoSize = True
        Me.RBtt10s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt10s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt10s02.Name = "RBtt10s02"
        Me.RBtt10s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt10s02.TabIndex = 9
        Me.RBtt10s02.Text = "два"
        Me.RBtt10s02.UseVisualStyleBackColor = True
        '
        'RBtt10s01
        '
        Me.RBtt10s01.AutoSize = True
        Me.RBtt10s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt10s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt10s01.Name = "RBtt10s01"
        Me.RBtt10s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt10s01.TabIndex = 8
        Me.RBtt10s01.Text = "один"
        Me.RBtt10s01.UseVisualStyleBackColor = True
        '
        'TP11
        '
        Me.TP11.AutoScroll = True
        Me.TP11.Controls.Add(Me.TxtBxLitMnl11s10)
        Me.TP11.Controls.Add(Me.TxtBxLitMnl11s09)
        Me.TP11.Controls.Add(Me.TxtBxLitMnl11s08)
        Me.TP11.Controls.Add(Me.TxtBxLitMnl11s07)
        Me.TP11.Controls.Add(Me.TxtBxLitMnl11s06)
        Me.TP11.Controls.Add(Me.TxtBxLitMnl11s05)
        Me.TP11.Controls.Add(Me.TxtBxLitMnl11s04)
        Me.TP11.Controls.Add(Me.TxtBxLitMnl11s03)
        Me.TP11.Controls.Add(Me.TxtBxLitMnl11s02)
        Me.TP11.Controls.Add(Me.TxtBxLitMnl11s01)
        Me.TP11.Controls.Add(Me.LblPrepod11s10)
        Me.TP11.Controls.Add(Me.LblLiter11s10)
        Me.TP11.Controls.Add(Me.LblUchnKlv11s10)
        Me.TP11.Controls.Add(Me.CmBxUchnKlv11s10)
        Me.TP11.Controls.Add(Me.CmBxPrepod11s10)
        Me.TP11.Controls.Add(Me.LblKlassNum11s10)
        Me.TP11.Controls.Add(Me.RBtt11s10)
        Me.TP11.Controls.Add(Me.LblPrepod11s09)
        Me.TP11.Controls.Add(Me.LblLiter11s09)
        Me.TP11.Controls.Add(Me.LblUchnKlv11s09)
        Me.TP11.Controls.Add(Me.CmBxUchnKlv11s09)
        Me.TP11.Controls.Add(Me.CmBxPrepod11s09)
        Me.TP11.Controls.Add(Me.LblKlassNum11s09)
        Me.TP11.Controls.Add(Me.RBtt11s09)
        Me.TP11.Controls.Add(Me.LblPrepod11s08)
        Me.TP11.Controls.Add(Me.LblLiter11s08)
        Me.TP11.Controls.Add(Me.LblUchnKlv11s08)
        Me.TP11.Controls.Add(Me.CmBxUchnKlv11s08)
        Me.TP11.Controls.Add(Me.CmBxPrepod11s08)
        Me.TP11.Controls.Add(Me.LblKlassNum11s08)
        Me.TP11.Controls.Add(Me.RBtt11s08)
        Me.TP11.Controls.Add(Me.LblPrepod11s07)
        Me.TP11.Controls.Add(Me.LblLiter11s07)
        Me.TP11.Controls.Add(Me.LblUchnKlv11s07)
        Me.TP11.Controls.Add(Me.CmBxUchnKlv11s07)
        Me.TP11.Controls.Add(Me.CmBxPrepod11s07)
        Me.TP11.Controls.Add(Me.LblKlassNum11s07)
        Me.TP11.Controls.Add(Me.RBtt11s07)
        Me.TP11.Controls.Add(Me.LblSdvigProgressBar11)
        Me.TP11.Controls.Add(Me.LblParallelHdr11)
        Me.TP11.Controls.Add(Me.LblPrepod11s06)
        Me.TP11.Controls.Add(Me.LblLiter11s06)
        Me.TP11.Controls.Add(Me.LblUchnKlv11s06)
        Me.TP11.Controls.Add(Me.CmBxUchnKlv11s06)
        Me.TP11.Controls.Add(Me.CmBxPrepod11s06)
        Me.TP11.Controls.Add(Me.LblKlassNum11s06)
        Me.TP11.Controls.Add(Me.RBtt11s06)
        Me.TP11.Controls.Add(Me.LblUchnKlv11s05)
        Me.TP11.Controls.Add(Me.CmBxUchnKlv11s05)
        Me.TP11.Controls.Add(Me.LblUchnKlv11s04)
        Me.TP11.Controls.Add(Me.CmBxUchnKlv11s04)
        Me.TP11.Controls.Add(Me.LblUchnKlv11s03)
        Me.TP11.Controls.Add(Me.CmBxUchnKlv11s03)
        Me.TP11.Controls.Add(Me.LblUchnKlv11s02)
        Me.TP11.Controls.Add(Me.CmBxUchnKlv11s02)
        Me.TP11.Controls.Add(Me.LblUchnKlv11s01)
        Me.TP11.Controls.Add(Me.CmBxUchnKlv11s01)
        Me.TP11.Controls.Add(Me.LblLiter11s05)
        Me.TP11.Controls.Add(Me.LblLiter11s04)
        Me.TP11.Controls.Add(Me.LblLiter11s03)
        Me.TP11.Controls.Add(Me.LblLiter11s02)
        Me.TP11.Controls.Add(Me.LblLiter11s01)
        Me.TP11.Controls.Add(Me.CmBxPrepod11s05)
        Me.TP11.Controls.Add(Me.LblPrepod11s05)
        Me.TP11.Controls.Add(Me.CmBxPrepod11s04)
        Me.TP11.Controls.Add(Me.LblPrepod11s04)
        Me.TP11.Controls.Add(Me.CmBxPrepod11s03)
        Me.TP11.Controls.Add(Me.LblPrepod11s03)
        Me.TP11.Controls.Add(Me.CmBxPrepod11s02)
        Me.TP11.Controls.Add(Me.LblPrepod11s02)
        Me.TP11.Controls.Add(Me.CmBxPrepod11s01)
        Me.TP11.Controls.Add(Me.LblPrepod11s01)
        Me.TP11.Controls.Add(Me.LblKlassNum11s05)
        Me.TP11.Controls.Add(Me.LblKlassNum11s04)
        Me.TP11.Controls.Add(Me.LblKlassNum11s03)
        Me.TP11.Controls.Add(Me.LblKlassNum11s02)
        Me.TP11.Controls.Add(Me.LblKlassNum11s01)
        Me.TP11.Controls.Add(Me.RBtt11s05)
        Me.TP11.Controls.Add(Me.RBtt11s04)
        Me.TP11.Controls.Add(Me.RBtt11s03)
        Me.TP11.Controls.Add(Me.RBtt11s02)
        Me.TP11.Controls.Add(Me.RBtt11s01)
        Me.TP11.Location = New System.Drawing.Point(4, 22)
        Me.TP11.Name = "TP11"
        Me.TP11.Size = New System.Drawing.Size(932, 287)
        Me.TP11.TabIndex = 10
        Me.TP11.Text = "11-ые"
        Me.TP11.UseVisualStyleBackColor = True
        '
        'TxtBxLitMnl11s10
        '
        Me.TxtBxLitMnl11s10.Enabled = False
        Me.TxtBxLitMnl11s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl11s10.Location = New System.Drawing.Point(1697, 84)
        Me.TxtBxLitMnl11s10.MaxLength = 2
        Me.TxtBxLitMnl11s10.Name = "TxtBxLitMnl11s10"
        Me.TxtBxLitMnl11s10.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl11s10.TabIndex = 45
        Me.TxtBxLitMnl11s10.Text = "К"
        '
        'TxtBxLitMnl11s09
        '
        Me.TxtBxLitMnl11s09.Enabled = False
        Me.TxtBxLitMnl11s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl11s09.Location = New System.Drawing.Point(1522, 84)
        Me.TxtBxLitMnl11s09.MaxLength = 2
        Me.TxtBxLitMnl11s09.Name = "TxtBxLitMnl11s09"
        Me.TxtBxLitMnl11s09.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl11s09.TabIndex = 42
        Me.TxtBxLitMnl11s09.Text = "И"
        '
        'TxtBxLitMnl11s08
        '
        Me.TxtBxLitMnl11s08.Enabled = False
        Me.TxtBxLitMnl11s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl11s08.Location = New System.Drawing.Point(1347, 84)
        Me.TxtBxLitMnl11s08.MaxLength = 2
        Me.TxtBxLitMnl11s08.Name = "TxtBxLitMnl11s08"
        Me.TxtBxLitMnl11s08.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl11s08.TabIndex = 39
        Me.TxtBxLitMnl11s08.Text = "З"
        '
        'TxtBxLitMnl11s07
        '
        Me.TxtBxLitMnl11s07.Enabled = False
        Me.TxtBxLitMnl11s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl11s07.Location = New System.Drawing.Point(1172, 84)
        Me.TxtBxLitMnl11s07.MaxLength = 2
        Me.TxtBxLitMnl11s07.Name = "TxtBxLitMnl11s07"
        Me.TxtBxLitMnl11s07.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl11s07.TabIndex = 36
        Me.TxtBxLitMnl11s07.Text = "Ж"
        '
        'TxtBxLitMnl11s06
        '
        Me.TxtBxLitMnl11s06.Enabled = False
        Me.TxtBxLitMnl11s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl11s06.Location = New System.Drawing.Point(997, 84)
        Me.TxtBxLitMnl11s06.MaxLength = 2
        Me.TxtBxLitMnl11s06.Name = "TxtBxLitMnl11s06"
        Me.TxtBxLitMnl11s06.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl11s06.TabIndex = 33
        Me.TxtBxLitMnl11s06.Text = "Е"
        '
        'TxtBxLitMnl11s05
        '
        Me.TxtBxLitMnl11s05.Enabled = False
        Me.TxtBxLitMnl11s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl11s05.Location = New System.Drawing.Point(822, 84)
        Me.TxtBxLitMnl11s05.MaxLength = 2
        Me.TxtBxLitMnl11s05.Name = "TxtBxLitMnl11s05"
        Me.TxtBxLitMnl11s05.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl11s05.TabIndex = 30
        Me.TxtBxLitMnl11s05.Text = "Д"
        '
        'TxtBxLitMnl11s04
        '
        Me.TxtBxLitMnl11s04.Enabled = False
        Me.TxtBxLitMnl11s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl11s04.Location = New System.Drawing.Point(647, 84)
        Me.TxtBxLitMnl11s04.MaxLength = 2
        Me.TxtBxLitMnl11s04.Name = "TxtBxLitMnl11s04"
        Me.TxtBxLitMnl11s04.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl11s04.TabIndex = 27
        Me.TxtBxLitMnl11s04.Text = "Г"
        '
        'TxtBxLitMnl11s03
        '
        Me.TxtBxLitMnl11s03.Enabled = False
        Me.TxtBxLitMnl11s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl11s03.Location = New System.Drawing.Point(472, 84)
        Me.TxtBxLitMnl11s03.MaxLength = 2
        Me.TxtBxLitMnl11s03.Name = "TxtBxLitMnl11s03"
        Me.TxtBxLitMnl11s03.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl11s03.TabIndex = 24
        Me.TxtBxLitMnl11s03.Text = "В"
        '
        'TxtBxLitMnl11s02
        '
        Me.TxtBxLitMnl11s02.Enabled = False
        Me.TxtBxLitMnl11s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl11s02.Location = New System.Drawing.Point(297, 84)
        Me.TxtBxLitMnl11s02.MaxLength = 2
        Me.TxtBxLitMnl11s02.Name = "TxtBxLitMnl11s02"
        Me.TxtBxLitMnl11s02.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl11s02.TabIndex = 21
        Me.TxtBxLitMnl11s02.Text = "Б"
        '
        'TxtBxLitMnl11s01
        '
        Me.TxtBxLitMnl11s01.Enabled = False
        Me.TxtBxLitMnl11s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl11s01.Location = New System.Drawing.Point(122, 84)
        Me.TxtBxLitMnl11s01.MaxLength = 2
        Me.TxtBxLitMnl11s01.Name = "TxtBxLitMnl11s01"
        Me.TxtBxLitMnl11s01.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl11s01.TabIndex = 18
        Me.TxtBxLitMnl11s01.Text = "А"
        '
        'LblPrepod11s10
        '
        Me.LblPrepod11s10.AutoSize = True
        Me.LblPrepod11s10.Enabled = False
        Me.LblPrepod11s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod11s10.Location = New System.Drawing.Point(1600, 180)
        Me.LblPrepod11s10.Name = "LblPrepod11s10"
        Me.LblPrepod11s10.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod11s10.TabIndex = 200
        Me.LblPrepod11s10.Text = "Учитель"
        '
        'LblLiter11s10
        '
        Me.LblLiter11s10.AutoSize = True
        Me.LblLiter11s10.Enabled = False
        Me.LblLiter11s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter11s10.Location = New System.Drawing.Point(1647, 86)
        Me.LblLiter11s10.Name = "LblLiter11s10"
        Me.LblLiter11s10.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter11s10.TabIndex = 200
        Me.LblLiter11s10.Text = "К"
        '
        'LblUchnKlv11s10
        '
        Me.LblUchnKlv11s10.AutoSize = True
        Me.LblUchnKlv11s10.Enabled = False
        Me.LblUchnKlv11s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv11s10.Location = New System.Drawing.Point(1600, 120)
        Me.LblUchnKlv11s10.Name = "LblUchnKlv11s10"
        Me.LblUchnKlv11s10.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv11s10.TabIndex = 200
        Me.LblUchnKlv11s10.Text = "Учащихся"
        '
        'CmBxUchnKlv11s10
        '
        Me.CmBxUchnKlv11s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv11s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv11s10.Enabled = False
        Me.CmBxUchnKlv11s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv11s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv11s10.FormattingEnabled = True
        Me.CmBxUchnKlv11s10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv11s10.Location = New System.Drawing.Point(1600, 140)
        Me.CmBxUchnKlv11s10.Name = "CmBxUchnKlv11s10"
        Me.CmBxUchnKlv11s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv11s10.TabIndex = 46
        '
        'CmBxPrepod11s10
        '
        Me.CmBxPrepod11s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod11s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod11s10.Enabled = False
        Me.CmBxPrepod11s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod11s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod11s10.FormattingEnabled = True
        Me.CmBxPrepod11s10.Location = New System.Drawing.Point(1600, 200)
        Me.CmBxPrepod11s10.MaxLength = 100
        Me.CmBxPrepod11s10.Name = "CmBxPrepod11s10"
        Me.CmBxPrepod11s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod11s10.Sorted = True
        Me.CmBxPrepod11s10.TabIndex = 47
        '
        'LblKlassNum11s10
        '
        Me.LblKlassNum11s10.AutoSize = True
        Me.LblKlassNum11s10.Enabled = False
        Me.LblKlassNum11s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum11s10.Location = New System.Drawing.Point(1597, 90)
        Me.LblKlassNum11s10.Name = "LblKlassNum11s10"
        Me.LblKlassNum11s10.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum11s10.TabIndex = 200
        Me.LblKlassNum11s10.Text = "11-ый"
        '
        'RBtt11s10
        '
        Me.RBtt11s10.AutoSize = True
        Me.RBtt11s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt11s10.Location = New System.Drawing.Point(1600, 50)
        Me.RBtt11s10.Name = "RBtt11s10"
        Me.RBtt11s10.Size = New System.Drawing.Size(70, 20)
        Me.RBtt11s10.TabIndex = 17
        Me.RBtt11s10.TabStop = True
        Me.RBtt11s10.Text = "десять"
        Me.RBtt11s10.UseVisualStyleBackColor = True
        '
        'LblPrepod11s09
        '
        Me.LblPrepod11s09.AutoSize = True
        Me.LblPrepod11s09.Enabled = False
        Me.LblPrepod11s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod11s09.Location = New System.Drawing.Point(1425, 180)
        Me.LblPrepod11s09.Name = "LblPrepod11s09"
        Me.LblPrepod11s09.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod11s09.TabIndex = 200
        Me.LblPrepod11s09.Text = "Учитель"
        '
        'LblLiter11s09
        '
        Me.LblLiter11s09.AutoSize = True
        Me.LblLiter11s09.Enabled = False
        Me.LblLiter11s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter11s09.Location = New System.Drawing.Point(1472, 86)
        Me.LblLiter11s09.Name = "LblLiter11s09"
        Me.LblLiter11s09.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter11s09.TabIndex = 200
        Me.LblLiter11s09.Text = "И"
        '
        'LblUchnKlv11s09
        '
        Me.LblUchnKlv11s09.AutoSize = True
        Me.LblUchnKlv11s09.Enabled = False
        Me.LblUchnKlv11s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv11s09.Location = New System.Drawing.Point(1425, 120)
        Me.LblUchnKlv11s09.Name = "LblUchnKlv11s09"
        Me.LblUchnKlv11s09.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv11s09.TabIndex = 200
        Me.LblUchnKlv11s09.Text = "Учащихся"
        '
        'CmBxUchnKlv11s09
        '
        Me.CmBxUchnKlv11s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv11s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv11s09.Enabled = False
        Me.CmBxUchnKlv11s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv11s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv11s09.FormattingEnabled = True
        Me.CmBxUchnKlv11s09.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv11s09.Location = New System.Drawing.Point(1425, 140)
        Me.CmBxUchnKlv11s09.Name = "CmBxUchnKlv11s09"
        Me.CmBxUchnKlv11s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv11s09.TabIndex = 43
        '
        'CmBxPrepod11s09
        '
        Me.CmBxPrepod11s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod11s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod11s09.Enabled = False
        Me.CmBxPrepod11s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod11s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod11s09.FormattingEnabled = True
        Me.CmBxPrepod11s09.Location = New System.Drawing.Point(1425, 200)
        Me.CmBxPrepod11s09.MaxLength = 100
        Me.CmBxPrepod11s09.Name = "CmBxPrepod11s09"
        Me.CmBxPrepod11s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod11s09.Sorted = True
        Me.CmBxPrepod11s09.TabIndex = 44
        '
        'LblKlassNum11s09
        '
        Me.LblKlassNum11s09.AutoSize = True
        Me.LblKlassNum11s09.Enabled = False
        Me.LblKlassNum11s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum11s09.Location = New System.Drawing.Point(1422, 90)
        Me.LblKlassNum11s09.Name = "LblKlassNum11s09"
        Me.LblKlassNum11s09.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum11s09.TabIndex = 200
        Me.LblKlassNum11s09.Text = "11-ый"
        '
        'RBtt11s09
        '
        Me.RBtt11s09.AutoSize = True
        Me.RBtt11s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt11s09.Location = New System.Drawing.Point(1425, 50)
        Me.RBtt11s09.Name = "RBtt11s09"
        Me.RBtt11s09.Size = New System.Drawing.Size(71, 20)
        Me.RBtt11s09.TabIndex = 16
        Me.RBtt11s09.TabStop = True
        Me.RBtt11s09.Text = "девять"
        Me.RBtt11s09.UseVisualStyleBackColor = True
        '
        'LblPrepod11s08
        '
        Me.LblPrepod11s08.AutoSize = True
        Me.LblPrepod11s08.Enabled = False
        Me.LblPrepod11s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod11s08.Location = New System.Drawing.Point(1250, 180)
        Me.LblPrepod11s08.Name = "LblPrepod11s08"
        Me.LblPrepod11s08.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod11s08.TabIndex = 200
        Me.LblPrepod11s08.Text = "Учитель"
        '
        'LblLiter11s08
        '
        Me.LblLiter11s08.AutoSize = True
        Me.LblLiter11s08.Enabled = False
        Me.LblLiter11s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter11s08.Location = New System.Drawing.Point(1297, 86)
        Me.LblLiter11s08.Name = "LblLiter11s08"
        Me.LblLiter11s08.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter11s08.TabIndex = 200
        Me.LblLiter11s08.Text = "З"
        '
        'LblUchnKlv11s08
        '
        Me.LblUchnKlv11s08.AutoSize = True
        Me.LblUchnKlv11s08.Enabled = False
        Me.LblUchnKlv11s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv11s08.Location = New System.Drawing.Point(1250, 120)
        Me.LblUchnKlv11s08.Name = "LblUchnKlv11s08"
        Me.LblUchnKlv11s08.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv11s08.TabIndex = 200
        Me.LblUchnKlv11s08.Text = "Учащихся"
        '
        'CmBxUchnKlv11s08
        '
        Me.CmBxUchnKlv11s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv11s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv11s08.Enabled = False
        Me.CmBxUchnKlv11s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv11s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv11s08.FormattingEnabled = True
        Me.CmBxUchnKlv11s08.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv11s08.Location = New System.Drawing.Point(1250, 140)
        Me.CmBxUchnKlv11s08.Name = "CmBxUchnKlv11s08"
        Me.CmBxUchnKlv11s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv11s08.TabIndex = 40
        '
        'CmBxPrepod11s08
        '
        Me.CmBxPrepod11s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod11s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod11s08.Enabled = False
        Me.CmBxPrepod11s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod11s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod11s08.FormattingEnabled = True
        Me.CmBxPrepod11s08.Location = New System.Drawing.Point(1250, 200)
        Me.CmBxPrepod11s08.MaxLength = 100
        Me.CmBxPrepod11s08.Name = "CmBxPrepod11s08"
        Me.CmBxPrepod11s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod11s08.Sorted = True
        Me.CmBxPrepod11s08.TabIndex = 41
        '
        'LblKlassNum11s08
        '
        Me.LblKlassNum11s08.AutoSize = True
        Me.LblKlassNum11s08.Enabled = False
        Me.LblKlassNum11s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum11s08.Location = New System.Drawing.Point(1247, 90)
        Me.LblKlassNum11s08.Name = "LblKlassNum11s08"
        Me.LblKlassNum11s08.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum11s08.TabIndex = 200
        Me.LblKlassNum11s08.Text = "11-ый"
        '
        'RBtt11s08
        '
        Me.RBtt11s08.AutoSize = True
        Me.RBtt11s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt11s08.Location = New System.Drawing.Point(1250, 50)
        Me.RBtt11s08.Name = "RBtt11s08"
        Me.RBtt11s08.Size = New System.Drawing.Size(73, 20)
        Me.RBtt11s08.TabIndex = 15
        Me.RBtt11s08.TabStop = True
        Me.RBtt11s08.Text = "восемь"
        Me.RBtt11s08.UseVisualStyleBackColor = True
        '
        'LblPrepod11s07
        '
        Me.LblPrepod11s07.AutoSize = True
        Me.LblPrepod11s07.Enabled = False
        Me.LblPrepod11s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod11s07.Location = New System.Drawing.Point(1075, 180)
        Me.LblPrepod11s07.Name = "LblPrepod11s07"
        Me.LblPrepod11s07.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod11s07.TabIndex = 200
        Me.LblPrepod11s07.Text = "Учитель"
        '
        'LblLiter11s07
        '
        Me.LblLiter11s07.AutoSize = True
        Me.LblLiter11s07.Enabled = False
        Me.LblLiter11s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter11s07.Location = New System.Drawing.Point(1122, 86)
        Me.LblLiter11s07.Name = "LblLiter11s07"
        Me.LblLiter11s07.Size = New System.Drawing.Size(27, 24)
        Me.LblLiter11s07.TabIndex = 200
        Me.LblLiter11s07.Text = "Ж"
        '
        'LblUchnKlv11s07
        '
        Me.LblUchnKlv11s07.AutoSize = True
        Me.LblUchnKlv11s07.Enabled = False
        Me.LblUchnKlv11s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv11s07.Location = New System.Drawing.Point(1075, 120)
        Me.LblUchnKlv11s07.Name = "LblUchnKlv11s07"
        Me.LblUchnKlv11s07.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv11s07.TabIndex = 200
        Me.LblUchnKlv11s07.Text = "Учащихся"
        '
        'CmBxUchnKlv11s07
        '
        Me.CmBxUchnKlv11s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv11s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv11s07.Enabled = False
        Me.CmBxUchnKlv11s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv11s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv11s07.FormattingEnabled = True
    End Sub

End Class
