Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        '
        'LblUchnKlv7s03
        '
        Me.LblUchnKlv7s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv7s03.Name = "LblUchnKlv7s03"
        Me.LblUchnKlv7s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv7s03.TabIndex = 200
        Me.LblUchnKlv7s03.Text = "Учащихся"
        '
        'CmBxUchnKlv7s03
        '
        Me.CmBxUchnKlv7s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv7s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv7s03.Enabled = False
        Me.CmBxUchnKlv7s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv7s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv7s03.FormattingEnabled = True
        Me.CmBxUchnKlv7s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv7s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv7s03.Name = "CmBxUchnKlv7s03"
        Me.CmBxUchnKlv7s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv7s03.TabIndex = 25
        '
        'LblUchnKlv7s02
        '
        Me.LblUchnKlv7s02.AutoSize = True
        Me.LblUchnKlv7s02.Enabled = False
        Me.LblUchnKlv7s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv7s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv7s02.Name = "LblUchnKlv7s02"
        Me.LblUchnKlv7s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv7s02.TabIndex = 200
        Me.LblUchnKlv7s02.Text = "Учащихся"
        '
        'CmBxUchnKlv7s02
        '
        Me.CmBxUchnKlv7s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv7s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv7s02.Enabled = False
        Me.CmBxUchnKlv7s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv7s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv7s02.FormattingEnabled = True
        Me.CmBxUchnKlv7s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv7s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv7s02.Name = "CmBxUchnKlv7s02"
        Me.CmBxUchnKlv7s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv7s02.TabIndex = 22
        '
        'LblUchnKlv7s01
        '
        Me.LblUchnKlv7s01.AutoSize = True
        Me.LblUchnKlv7s01.Enabled = False
        Me.LblUchnKlv7s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv7s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv7s01.Name = "LblUchnKlv7s01"
        Me.LblUchnKlv7s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv7s01.TabIndex = 200
        Me.LblUchnKlv7s01.Text = "Учащихся"
        '
        'CmBxUchnKlv7s01
        '
        Me.CmBxUchnKlv7s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv7s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv7s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv7s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv7s01.FormattingEnabled = True
        Me.CmBxUchnKlv7s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv7s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv7s01.Name = "CmBxUchnKlv7s01"
        Me.CmBxUchnKlv7s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv7s01.TabIndex = 19
        '
        'LblLiter7s05
        '
        Me.LblLiter7s05.AutoSize = True
        Me.LblLiter7s05.Enabled = False
        Me.LblLiter7s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter7s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter7s05.Name = "LblLiter7s05"
        Me.LblLiter7s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter7s05.TabIndex = 200
        Me.LblLiter7s05.Text = "Д"
        '
        'LblLiter7s04
        '
        Me.LblLiter7s04.AutoSize = True
        Me.LblLiter7s04.Enabled = False
        Me.LblLiter7s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter7s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter7s04.Name = "LblLiter7s04"
        Me.LblLiter7s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter7s04.TabIndex = 200
        Me.LblLiter7s04.Text = "Г"
        '
        'LblLiter7s03
        '
        Me.LblLiter7s03.AutoSize = True
        Me.LblLiter7s03.Enabled = False
        Me.LblLiter7s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter7s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter7s03.Name = "LblLiter7s03"
        Me.LblLiter7s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter7s03.TabIndex = 200
        Me.LblLiter7s03.Text = "В"
        '
        'LblLiter7s02
        '
        Me.LblLiter7s02.AutoSize = True
        Me.LblLiter7s02.Enabled = False
        Me.LblLiter7s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter7s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter7s02.Name = "LblLiter7s02"
        Me.LblLiter7s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter7s02.TabIndex = 200
        Me.LblLiter7s02.Text = "Б"
        '
        'LblLiter7s01
        '
        Me.LblLiter7s01.AutoSize = True
        Me.LblLiter7s01.Enabled = False
        Me.LblLiter7s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter7s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter7s01.Name = "LblLiter7s01"
        Me.LblLiter7s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter7s01.TabIndex = 200
        Me.LblLiter7s01.Text = "А"
        '
        'CmBxPrepod7s05
        '
        Me.CmBxPrepod7s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod7s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod7s05.Enabled = False
        Me.CmBxPrepod7s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod7s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod7s05.FormattingEnabled = True
        Me.CmBxPrepod7s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod7s05.MaxLength = 100
        Me.CmBxPrepod7s05.Name = "CmBxPrepod7s05"
        Me.CmBxPrepod7s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod7s05.Sorted = True
        Me.CmBxPrepod7s05.TabIndex = 32
        '
        'LblPrepod7s05
        '
        Me.LblPrepod7s05.AutoSize = True
        Me.LblPrepod7s05.Enabled = False
        Me.LblPrepod7s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod7s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod7s05.Name = "LblPrepod7s05"
        Me.LblPrepod7s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod7s05.TabIndex = 200
        Me.LblPrepod7s05.Text = "Учитель"
        '
        'CmBxPrepod7s04
        '
        Me.CmBxPrepod7s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod7s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod7s04.Enabled = False
        Me.CmBxPrepod7s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod7s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod7s04.FormattingEnabled = True
        Me.CmBxPrepod7s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod7s04.MaxLength = 100
        Me.CmBxPrepod7s04.Name = "CmBxPrepod7s04"
        Me.CmBxPrepod7s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod7s04.Sorted = True
        Me.CmBxPrepod7s04.TabIndex = 29
        '
        'LblPrepod7s04
        '
        Me.LblPrepod7s04.AutoSize = True
        Me.LblPrepod7s04.Enabled = False
        Me.LblPrepod7s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod7s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod7s04.Name = "LblPrepod7s04"
        Me.LblPrepod7s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod7s04.TabIndex = 200
        Me.LblPrepod7s04.Text = "Учитель"
        '
        'CmBxPrepod7s03
        '
        Me.CmBxPrepod7s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod7s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod7s03.Enabled = False
        Me.CmBxPrepod7s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod7s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod7s03.FormattingEnabled = True
        Me.CmBxPrepod7s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod7s03.MaxLength = 100
        Me.CmBxPrepod7s03.Name = "CmBxPrepod7s03"
        Me.CmBxPrepod7s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod7s03.Sorted = True
        Me.CmBxPrepod7s03.TabIndex = 26
        '
        'LblPrepod7s03
        '
        Me.LblPrepod7s03.AutoSize = True
        Me.LblPrepod7s03.Enabled = False
        Me.LblPrepod7s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod7s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod7s03.Name = "LblPrepod7s03"
        Me.LblPrepod7s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod7s03.TabIndex = 200
        Me.LblPrepod7s03.Text = "Учитель"
        '
        'CmBxPrepod7s02
        '
        Me.CmBxPrepod7s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod7s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod7s02.Enabled = False
        Me.CmBxPrepod7s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod7s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod7s02.FormattingEnabled = True
        Me.CmBxPrepod7s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod7s02.MaxLength = 100
        Me.CmBxPrepod7s02.Name = "CmBxPrepod7s02"
        Me.CmBxPrepod7s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod7s02.Sorted = True
        Me.CmBxPrepod7s02.TabIndex = 23
        '
        'LblPrepod7s02
        '
        Me.LblPrepod7s02.AutoSize = True
        Me.LblPrepod7s02.Enabled = False
        Me.LblPrepod7s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod7s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod7s02.Name = "LblPrepod7s02"
        Me.LblPrepod7s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod7s02.TabIndex = 200
        Me.LblPrepod7s02.Text = "Учитель"
        '
        'CmBxPrepod7s01
        '
        Me.CmBxPrepod7s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod7s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod7s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod7s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod7s01.FormattingEnabled = True
        Me.CmBxPrepod7s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod7s01.MaxLength = 100
        Me.CmBxPrepod7s01.Name = "CmBxPrepod7s01"
        Me.CmBxPrepod7s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod7s01.Sorted = True
        Me.CmBxPrepod7s01.TabIndex = 20
        '
        'LblPrepod7s01
        '
        Me.LblPrepod7s01.AutoSize = True
        Me.LblPrepod7s01.Enabled = False
        Me.LblPrepod7s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod7s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod7s01.Name = "LblPrepod7s01"
        Me.LblPrepod7s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod7s01.TabIndex = 200
        Me.LblPrepod7s01.Text = "Учитель"
        '
        'LblKlassNum7s05
        '
        Me.LblKlassNum7s05.AutoSize = True
        Me.LblKlassNum7s05.Enabled = False
        Me.LblKlassNum7s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum7s05.Location = New System.Drawing.Point(724, 90)
        Me.LblKlassNum7s05.Name = "LblKlassNum7s05"
        Me.LblKlassNum7s05.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum7s05.TabIndex = 200
        Me.LblKlassNum7s05.Text = "7-ой"
        '
        'LblKlassNum7s04
        '
        Me.LblKlassNum7s04.AutoSize = True
        Me.LblKlassNum7s04.Enabled = False
        Me.LblKlassNum7s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum7s04.Location = New System.Drawing.Point(549, 90)
        Me.LblKlassNum7s04.Name = "LblKlassNum7s04"
        Me.LblKlassNum7s04.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum7s04.TabIndex = 200
        Me.LblKlassNum7s04.Text = "7-ой"
        '
        'LblKlassNum7s03
        '
        Me.LblKlassNum7s03.AutoSize = True
        Me.LblKlassNum7s03.Enabled = False
        Me.LblKlassNum7s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum7s03.Location = New System.Drawing.Point(374, 90)
        Me.LblKlassNum7s03.Name = "LblKlassNum7s03"
        Me.LblKlassNum7s03.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum7s03.TabIndex = 200
        Me.LblKlassNum7s03.Text = "7-ой"
        '
        'LblKlassNum7s02
        '
        Me.LblKlassNum7s02.AutoSize = True
        Me.LblKlassNum7s02.Enabled = False
        Me.LblKlassNum7s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum7s02.Location = New System.Drawing.Point(199, 90)
        Me.LblKlassNum7s02.Name = "LblKlassNum7s02"
        Me.LblKlassNum7s02.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum7s02.TabIndex = 200
        Me.LblKlassNum7s02.Text = "7-ой"
        '
        'LblKlassNum7s01
        '
        Me.LblKlassNum7s01.AutoSize = True
        Me.LblKlassNum7s01.Enabled = False
        Me.LblKlassNum7s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum7s01.Location = New System.Drawing.Point(24, 90)
        Me.LblKlassNum7s01.Name = "LblKlassNum7s01"
        Me.LblKlassNum7s01.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum7s01.TabIndex = 200
        Me.LblKlassNum7s01.Text = "7-ой"
        '
        'RBtt7s05
        '
        Me.RBtt7s05.AutoSize = True
        Me.RBtt7s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt7s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt7s05.Name = "RBtt7s05"
        Me.RBtt7s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt7s05.TabIndex = 12
        Me.RBtt7s05.TabStop = True
        Me.RBtt7s05.Text = "пять"
        Me.RBtt7s05.UseVisualStyleBackColor = True
        '
        'RBtt7s04
        '
        Me.RBtt7s04.AutoSize = True
        Me.RBtt7s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt7s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt7s04.Name = "RBtt7s04"
        Me.RBtt7s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt7s04.TabIndex = 11
        Me.RBtt7s04.TabStop = True
        Me.RBtt7s04.Text = "четыре"
        Me.RBtt7s04.UseVisualStyleBackColor = True
        '
        'RBtt7s03
        '
        Me.RBtt7s03.AutoSize = True
        Me.RBtt7s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt7s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt7s03.Name = "RBtt7s03"
        Me.RBtt7s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt7s03.TabIndex = 10
        Me.RBtt7s03.TabStop = True
        Me.RBtt7s03.Text = "три"
        Me.RBtt7s03.UseVisualStyleBackColor = True
        '
        'RBtt7s02
        '
        Me.RBtt7s02.AutoSize = True
        Me.RBtt7s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt7s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt7s02.Name = "RBtt7s02"
        Me.RBtt7s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt7s02.TabIndex = 9
        Me.RBtt7s02.TabStop = True
        Me.RBtt7s02.Text = "два"
        Me.RBtt7s02.UseVisualStyleBackColor = True
        '
        'RBtt7s01
        '
        Me.RBtt7s01.AutoSize = True
        Me.RBtt7s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt7s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt7s01.Name = "RBtt7s01"
        Me.RBtt7s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt7s01.TabIndex = 8
        Me.RBtt7s01.TabStop = True
        Me.RBtt7s01.Text = "один"
        Me.RBtt7s01.UseVisualStyleBackColor = True
        '
        'TP08
        '
        Me.TP08.AutoScroll = True
        Me.TP08.Controls.Add(Me.TxtBxLitMnl08s10)
        Me.TP08.Controls.Add(Me.TxtBxLitMnl08s09)
        Me.TP08.Controls.Add(Me.TxtBxLitMnl08s08)
        Me.TP08.Controls.Add(Me.TxtBxLitMnl08s07)
        Me.TP08.Controls.Add(Me.TxtBxLitMnl08s06)
        Me.TP08.Controls.Add(Me.TxtBxLitMnl08s05)
        Me.TP08.Controls.Add(Me.TxtBxLitMnl08s04)
        Me.TP08.Controls.Add(Me.TxtBxLitMnl08s03)
        Me.TP08.Controls.Add(Me.TxtBxLitMnl08s02)
        Me.TP08.Controls.Add(Me.TxtBxLitMnl08s01)
        Me.TP08.Controls.Add(Me.LblPrepod8s10)
        Me.TP08.Controls.Add(Me.LblLiter8s10)
        Me.TP08.Controls.Add(Me.LblUchnKlv8s10)
        Me.TP08.Controls.Add(Me.CmBxUchnKlv8s10)
        Me.TP08.Controls.Add(Me.CmBxPrepod8s10)
        Me.TP08.Controls.Add(Me.LblKlassNum8s10)
        Me.TP08.Controls.Add(Me.RBtt8s10)
        Me.TP08.Controls.Add(Me.LblPrepod8s09)
        Me.TP08.Controls.Add(Me.LblLiter8s09)
        Me.TP08.Controls.Add(Me.LblUchnKlv8s09)
        Me.TP08.Controls.Add(Me.CmBxUchnKlv8s09)
        Me.TP08.Controls.Add(Me.CmBxPrepod8s09)
        Me.TP08.Controls.Add(Me.LblKlassNum8s09)
        Me.TP08.Controls.Add(Me.RBtt8s09)
        Me.TP08.Controls.Add(Me.LblPrepod8s08)
        Me.TP08.Controls.Add(Me.LblLiter8s08)
        Me.TP08.Controls.Add(Me.LblUchnKlv8s08)
        Me.TP08.Controls.Add(Me.CmBxUchnKlv8s08)
        Me.TP08.Controls.Add(Me.CmBxPrepod8s08)
        Me.TP08.Controls.Add(Me.LblKlassNum8s08)
        Me.TP08.Controls.Add(Me.RBtt8s08)
        Me.TP08.Controls.Add(Me.LblPrepod8s07)
        Me.TP08.Controls.Add(Me.LblLiter8s07)
        Me.TP08.Controls.Add(Me.LblUchnKlv8s07)
        Me.TP08.Controls.Add(Me.CmBxUchnKlv8s07)
        Me.TP08.Controls.Add(Me.CmBxPrepod8s07)
        Me.TP08.Controls.Add(Me.LblKlassNum8s07)
        Me.TP08.Controls.Add(Me.RBtt8s07)
        Me.TP08.Controls.Add(Me.LblSdvigProgressBar08)
        Me.TP08.Controls.Add(Me.LblParallelHdr08)
        Me.TP08.Controls.Add(Me.LblPrepod8s06)
        Me.TP08.Controls.Add(Me.LblLiter8s06)
        Me.TP08.Controls.Add(Me.LblUchnKlv8s06)
        Me.TP08.Controls.Add(Me.CmBxUchnKlv8s06)
        Me.TP08.Controls.Add(Me.CmBxPrepod8s06)
        Me.TP08.Controls.Add(Me.LblKlassNum8s06)
        Me.TP08.Controls.Add(Me.RBtt8s06)
        Me.TP08.Controls.Add(Me.LblUchnKlv8s05)
        Me.TP08.Controls.Add(Me.CmBxUchnKlv8s05)
        Me.TP08.Controls.Add(Me.LblUchnKlv8s04)
        Me.TP08.Controls.Add(Me.CmBxUchnKlv8s04)
        Me.TP08.Controls.Add(Me.LblUchnKlv8s03)
        Me.TP08.Controls.Add(Me.CmBxUchnKlv8s03)
        Me.TP08.Controls.Add(Me.LblUchnKlv8s02)
        Me.TP08.Controls.Add(Me.CmBxUchnKlv8s02)
        Me.TP08.Controls.Add(Me.LblUchnKlv8s01)
        Me.TP08.Controls.Add(Me.CmBxUchnKlv8s01)
        Me.TP08.Controls.Add(Me.LblLiter8s05)
        Me.TP08.Controls.Add(Me.LblLiter8s04)
        Me.TP08.Controls.Add(Me.LblLiter8s03)
        Me.TP08.Controls.Add(Me.LblLiter8s02)
        Me.TP08.Controls.Add(Me.LblLiter8s01)
        Me.TP08.Controls.Add(Me.CmBxPrepod8s05)
        Me.TP08.Controls.Add(Me.LblPrepod8s05)
        Me.TP08.Controls.Add(Me.CmBxPrepod8s04)
        Me.TP08.Controls.Add(Me.LblPrepod8s04)
        Me.TP08.Controls.Add(Me.CmBxPrepod8s03)
        Me.TP08.Controls.Add(Me.LblPrepod8s03)
        Me.TP08.Controls.Add(Me.CmBxPrepod8s02)
        Me.TP08.Controls.Add(Me.LblPrepod8s02)
        Me.TP08.Controls.Add(Me.CmBxPrepod8s01)
        Me.TP08.Controls.Add(Me.LblPrepod8s01)
        Me.TP08.Controls.Add(Me.LblKlassNum8s05)
        Me.TP08.Controls.Add(Me.LblKlassNum8s04)
        Me.TP08.Controls.Add(Me.LblKlassNum8s03)
        Me.TP08.Controls.Add(Me.LblKlassNum8s02)
        Me.TP08.Controls.Add(Me.LblKlassNum8s01)
        Me.TP08.Controls.Add(Me.RBtt8s05)
        Me.TP08.Controls.Add(Me.RBtt8s04)
        Me.TP08.Controls.Add(Me.RBtt8s03)
        Me.TP08.Controls.Add(Me.RBtt8s02)
        Me.TP08.Controls.Add(Me.RBtt8s01)
        Me.TP08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TP08.Location = New System.Drawing.Point(4, 22)
        Me.TP08.Name = "TP08"
        Me.TP08.Size = New System.Drawing.Size(932, 287)
        Me.TP08.TabIndex = 7
        Me.TP08.Text = "8-ые"
        Me.TP08.UseVisualStyleBackColor = True
        '
        'TxtBxLitMnl08s10
        '
        Me.TxtBxLitMnl08s10.Enabled = False
        Me.TxtBxLitMnl08s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl08s10.Location = New System.Drawing.Point(1697, 84)
        Me.TxtBxLitMnl08s10.MaxLength = 2
        Me.TxtBxLitMnl08s10.Name = "TxtBxLitMnl08s10"
        Me.TxtBxLitMnl08s10.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl08s10.TabIndex = 45
        Me.TxtBxLitMnl08s10.Text = "К"
        '
        'TxtBxLitMnl08s09
        '
        Me.TxtBxLitMnl08s09.Enabled = False
        Me.TxtBxLitMnl08s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl08s09.Location = New System.Drawing.Point(1522, 84)
        Me.TxtBxLitMnl08s09.MaxLength = 2
        Me.TxtBxLitMnl08s09.Name = "TxtBxLitMnl08s09"
        Me.TxtBxLitMnl08s09.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl08s09.TabIndex = 42
        Me.TxtBxLitMnl08s09.Text = "И"
        '
        'TxtBxLitMnl08s08
        '
        Me.TxtBxLitMnl08s08.Enabled = False
        Me.TxtBxLitMnl08s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl08s08.Location = New System.Drawing.Point(1347, 84)
        Me.TxtBxLitMnl08s08.MaxLength = 2
        Me.TxtBxLitMnl08s08.Name = "TxtBxLitMnl08s08"
        Me.TxtBxLitMnl08s08.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl08s08.TabIndex = 39
        Me.TxtBxLitMnl08s08.Text = "З"
        '
        'TxtBxLitMnl08s07
        '
        Me.TxtBxLitMnl08s07.Enabled = False
        Me.TxtBxLitMnl08s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl08s07.Location = New System.Drawing.Point(1172, 84)
        Me.TxtBxLitMnl08s07.MaxLength = 2
        Me.TxtBxLitMnl08s07.Name = "TxtBxLitMnl08s07"
        Me.TxtBxLitMnl08s07.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl08s07.TabIndex = 36
        Me.TxtBxLitMnl08s07.Text = "Ж"
        '
        'TxtBxLitMnl08s06
        '
        Me.TxtBxLitMnl08s06.Enabled = False
        Me.TxtBxLitMnl08s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl08s06.Location = New System.Drawing.Point(997, 84)
        Me.TxtBxLitMnl08s06.MaxLength = 2
        Me.TxtBxLitMnl08s06.Name = "TxtBxLitMnl08s06"
        Me.TxtBxLitMnl08s06.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl08s06.TabIndex = 33
        Me.TxtBxLitMnl08s06.Text = "Е"
        '
        'TxtBxLitMnl08s05
        '
        Me.TxtBxLitMnl08s05.Enabled = False
        Me.TxtBxLitMnl08s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl08s05.Location = New System.Drawing.Point(822, 84)
        Me.TxtBxLitMnl08s05.MaxLength = 2
        Me.TxtBxLitMnl08s05.Name = "TxtBxLitMnl08s05"
        Me.TxtBxLitMnl08s05.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl08s05.TabIndex = 30
        Me.TxtBxLitMnl08s05.Text = "Д"
        '
        'TxtBxLitMnl08s04
        '
        Me.TxtBxLitMnl08s04.Enabled = False
        Me.TxtBxLitMnl08s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl08s04.Location = New System.Drawing.Point(647, 84)
        Me.TxtBxLitMnl08s04.MaxLength = 2
        Me.TxtBxLitMnl08s04.Name = "TxtBxLitMnl08s04"
        Me.TxtBxLitMnl08s04.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl08s04.TabIndex = 27
        Me.TxtBxLitMnl08s04.Text = "Г"
        '
        'TxtBxLitMnl08s03
        '
        Me.TxtBxLitMnl08s03.Enabled = False
        Me.TxtBxLitMnl08s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl08s03.Location = New System.Drawing.Point(472, 84)
        Me.TxtBxLitMnl08s03.MaxLength = 2
        Me.TxtBxLitMnl08s03.Name = "TxtBxLitMnl08s03"
        Me.TxtBxLitMnl08s03.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl08s03.TabIndex = 24
        Me.TxtBxLitMnl08s03.Text = "В"
        '
        'TxtBxLitMnl08s02
        '
        Me.TxtBxLitMnl08s02.Enabled = False
        Me.TxtBxLitMnl08s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl08s02.Location = New System.Drawing.Point(297, 84)
        Me.TxtBxLitMnl08s02.MaxLength = 2
        Me.TxtBxLitMnl08s02.Name = "TxtBxLitMnl08s02"
        Me.TxtBxLitMnl08s02.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl08s02.TabIndex = 21
        Me.TxtBxLitMnl08s02.Text = "Б"
        '
        'TxtBxLitMnl08s01
        '
        Me.TxtBxLitMnl08s01.Enabled = False
        Me.TxtBxLitMnl08s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl08s01.Location = New System.Drawing.Point(122, 84)
        Me.TxtBxLitMnl08s01.MaxLength = 2
        Me.TxtBxLitMnl08s01.Name = "TxtBxLitMnl08s01"
        Me.TxtBxLitMnl08s01.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl08s01.TabIndex = 18
        Me.TxtBxLitMnl08s01.Text = "А"
        '
        'LblPrepod8s10
        '
        Me.LblPrepod8s10.AutoSize = True
        Me.LblPrepod8s10.Enabled = False
        Me.LblPrepod8s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod8s10.Location = New System.Drawing.Point(1600, 180)
        Me.LblPrepod8s10.Name = "LblPrepod8s10"
        Me.LblPrepod8s10.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod8s10.TabIndex = 200
        Me.LblPrepod8s10.Text = "Учитель"
        '
        'LblLiter8s10
        '
        Me.LblLiter8s10.AutoSize = True
        Me.LblLiter8s10.Enabled = False
        Me.LblLiter8s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter8s10.Location = New System.Drawing.Point(1647, 86)
        Me.LblLiter8s10.Name = "LblLiter8s10"
        Me.LblLiter8s10.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter8s10.TabIndex = 200
        Me.LblLiter8s10.Text = "К"
        '
        'LblUchnKlv8s10
        '
        Me.LblUchnKlv8s10.AutoSize = True
        Me.LblUchnKlv8s10.Enabled = False
        Me.LblUchnKlv8s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv8s10.Location = New System.Drawing.Point(1600, 120)
        Me.LblUchnKlv8s10.Name = "LblUchnKlv8s10"
        Me.LblUchnKlv8s10.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv8s10.TabIndex = 200
        Me.LblUchnKlv8s10.Text = "Учащихся"
        '
        'CmBxUchnKlv8s10
        '
        Me.CmBxUchnKlv8s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv8s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv8s10.Enabled = False
        Me.CmBxUchnKlv8s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv8s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv8s10.FormattingEnabled = True
        Me.CmBxUchnKlv8s10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv8s10.Location = New System.Drawing.Point(1600, 140)
        Me.CmBxUchnKlv8s10.Name = "CmBxUchnKlv8s10"
        Me.CmBxUchnKlv8s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv8s10.TabIndex = 46
        '
        'CmBxPrepod8s10
        '
        Me.CmBxPrepod8s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod8s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod8s10.Enabled = False
        Me.CmBxPrepod8s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod8s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod8s10.FormattingEnabled = True
        Me.CmBxPrepod8s10.Location = New System.Drawing.Point(1600, 200)
        Me.CmBxPrepod8s10.MaxLength = 100
        Me.CmBxPrepod8s10.Name = "CmBxPrepod8s10"
        Me.CmBxPrepod8s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod8s10.Sorted = True
        Me.CmBxPrepod8s10.TabIndex = 47
        '
        'LblKlassNum8s10
        '
        Me.LblKlassNum8s10.AutoSize = True
        Me.LblKlassNum8s10.Enabled = False
        Me.LblKlassNum8s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum8s10.Location = New System.Drawing.Point(1597, 90)
        Me.LblKlassNum8s10.Name = "LblKlassNum8s10"
        Me.LblKlassNum8s10.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum8s10.TabIndex = 200
        Me.LblKlassNum8s10.Text = "8-ой"
        '
        'RBtt8s10
        '
        Me.RBtt8s10.AutoSize = True
        Me.RBtt8s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt8s10.Location = New System.Drawing.Point(1600, 50)
        Me.RBtt8s10.Name = "RBtt8s10"
        Me.RBtt8s10.Size = New System.Drawing.Size(70, 20)
        Me.RBtt8s10.TabIndex = 17
        Me.RBtt8s10.TabStop = True
        Me.RBtt8s10.Text = "десять"
        Me.RBtt8s10.UseVisualStyleBackColor = True
        '
        'LblPrepod8s09
        '
        Me.LblPrepod8s09.AutoSize = True
        Me.LblPrepod8s09.Enabled = False
        Me.LblPrepod8s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod8s09.Location = New System.Drawing.Point(1425, 180)
        Me.LblPrepod8s09.Name = "LblPrepod8s09"
        Me.LblPrepod8s09.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod8s09.TabIndex = 200
        Me.LblPrepod8s09.Text = "Учитель"
        '
        'LblLiter8s09
        '
        Me.LblLiter8s09.AutoSize = True
        Me.LblLiter8s09.Enabled = False
        Me.LblLiter8s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter8s09.Location = New System.Drawing.Point(1472, 86)
        Me.LblLiter8s09.Name = "LblLiter8s09"
        Me.LblLiter8s09.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter8s09.TabIndex = 200
        Me.LblLiter8s09.Text = "И"
        '
        'LblUchnKlv8s09
        '
        Me.LblUchnKlv8s09.AutoSize = True
        Me.LblUchnKlv8s09.Enabled = False
        Me.LblUchnKlv8s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv8s09.Location = New System.Drawing.Point(1425, 120)
        Me.LblUchnKlv8s09.Name = "LblUchnKlv8s09"
        Me.LblUchnKlv8s09.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv8s09.TabIndex = 200
        Me.LblUchnKlv8s09.Text = "Учащихся"
        '
        'CmBxUchnKlv8s09
        '
        Me.CmBxUchnKlv8s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv8s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv8s09.Enabled = False
        Me.CmBxUchnKlv8s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv8s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv8s09.FormattingEnabled = True
        Me.CmBxUchnKlv8s09.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv8s09.Location = New System.Drawing.Point(1425, 140)
        Me.CmBxUchnKlv8s09.Name = "CmBxUchnKlv8s09"
        Me.CmBxUchnKlv8s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv8s09.TabIndex = 43
        '
        'CmBxPrepod8s09
        '
        Me.CmBxPrepod8s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod8s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod8s09.Enabled = False
        Me.CmBxPrepod8s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod8s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod8s09.FormattingEnabled = True
        Me.CmBxPrepod8s09.Location = New System.Drawing.Point(1425, 200)
        Me.CmBxPrepod8s09.MaxLength = 100
        Me.CmBxPrepod8s09.Name = "CmBxPrepod8s09"
        Me.CmBxPrepod8s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod8s09.Sorted = True
        Me.CmBxPrepod8s09.TabIndex = 44
        '
        'LblKlassNum8s09
        '
        Me.LblKlassNum8s09.AutoSize = True
        Me.LblKlassNum8s09.Enabled = False
        Me.LblKlassNum8s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum8s09.Location = New System.Drawing.Point(1422, 90)
        Me.LblKlassNum8s09.Name = "LblKlassNum8s09"
        Me.LblKlassNum8s09.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum8s09.TabIndex = 200
        Me.LblKlassNum8s09.Text = "8-ой"
        '
        'RBtt8s09
        '
        Me.RBtt8s09.AutoSize = True
        Me.RBtt8s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt8s09.Location = New System.Drawing.Point(1425, 50)
        Me.RBtt8s09.Name = "RBtt8s09"
        Me.RBtt8s09.Size = New System.Drawing.Size(71, 20)
        Me.RBtt8s09.TabIndex = 16
        Me.RBtt8s09.TabStop = True
        Me.RBtt8s09.Text = "девять"
        Me.RBtt8s09.UseVisualStyleBackColor = True
        '
        'LblPrepod8s08
        '
        Me.LblPrepod8s08.AutoSize = True
        Me.LblPrepod8s08.Enabled = False
        Me.LblPrepod8s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod8s08.Location = New System.Drawing.Point(1250, 180)
        Me.LblPrepod8s08.Name = "LblPrepod8s08"
        Me.LblPrepod8s08.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod8s08.TabIndex = 200
        Me.LblPrepod8s08.Text = "Учитель"
        '
        'LblLiter8s08
        '
        Me.LblLiter8s08.AutoSize = True
        Me.LblLiter8s08.Enabled = False
        Me.LblLiter8s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter8s08.Location = New System.Drawing.Point(1297, 86)
        Me.LblLiter8s08.Name = "LblLiter8s08"
        Me.LblLiter8s08.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter8s08.TabIndex = 200
        Me.LblLiter8s08.Text = "З"
        '
        'LblUchnKlv8s08
        '
        Me.LblUchnKlv8s08.AutoSize = True
        Me.LblUchnKlv8s08.Enabled = False
        Me.LblUchnKlv8s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv8s08.Location = New System.Drawing.Point(1250, 120)
        Me.LblUchnKlv8s08.Name = "LblUchnKlv8s08"
        Me.LblUchnKlv8s08.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv8s08.TabIndex = 200
        Me.LblUchnKlv8s08.Text = "Учащихся"
        '
        'CmBxUchnKlv8s08
        '
        Me.CmBxUchnKlv8s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv8s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv8s08.Enabled = False
        Me.CmBxUchnKlv8s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv8s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv8s08.FormattingEnabled = True
        Me.CmBxUchnKlv8s08.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv8s08.Location = New System.Drawing.Point(1250, 140)
        Me.CmBxUchnKlv8s08.Name = "CmBxUchnKlv8s08"
        Me.CmBxUchnKlv8s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv8s08.TabIndex = 40
        '
        'CmBxPrepod8s08
        '
        Me.CmBxPrepod8s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod8s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod8s08.Enabled = False
        Me.CmBxPrepod8s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod8s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod8s08.FormattingEnabled = True
        Me.CmBxPrepod8s08.Location = New System.Drawing.Point(1250, 200)
        Me.CmBxPrepod8s08.MaxLength = 100
        Me.CmBxPrepod8s08.Name = "CmBxPrepod8s08"
        Me.CmBxPrepod8s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod8s08.Sorted = True
        Me.CmBxPrepod8s08.TabIndex = 41
        '
        'LblKlassNum8s08
        '
        Me.LblKlassNum8s08.AutoSize = True
        Me.LblKlassNum8s08.Enabled = False
        Me.LblKlassNum8s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum8s08.Location = New System.Drawing.Point(1247, 90)
        Me.LblKlassNum8s08.Name = "LblKlassNum8s08"
        Me.LblKlassNum8s08.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum8s08.TabIndex = 200
        Me.LblKlassNum8s08.Text = "8-ой"
        '
        'RBtt8s08
        '
        Me.RBtt8s08.AutoSize = True
        Me.RBtt8s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt8s08.Location = New System.Drawing.Point(1250, 50)
        Me.RBtt8s08.Name = "RBtt8s08"
        Me.RBtt8s08.Size = New System.Drawing.Size(73, 20)
        Me.RBtt8s08.TabIndex = 15
        Me.RBtt8s08.TabStop = True
        Me.RBtt8s08.Text = "восемь"
        Me.RBtt8s08.UseVisualStyleBackColor = True
        '
        'LblPrepod8s07
        '
        Me.LblPrepod8s07.AutoSize = True
        Me.LblPrepod8s07.Enabled = False
        Me.LblPrepod8s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod8s07.Location = New System.Drawing.Point(1075, 180)
        Me.LblPrepod8s07.Name = "LblPrepod8s07"
        Me.LblPrepod8s07.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod8s07.TabIndex = 200
        Me.LblPrepod8s07.Text = "Учитель"
        '
        'LblLiter8s07
        '
        Me.LblLiter8s07.AutoSize = True
    End Sub

End Class
