Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'CmBxUchnKlv4s05
        '
        Me.CmBxUchnKlv4s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv4s05.TabIndex = 31
        '
        'LblUchnKlv4s04
        '
        Me.LblUchnKlv4s04.AutoSize = True
        Me.LblUchnKlv4s04.Enabled = False
        Me.LblUchnKlv4s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv4s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv4s04.Name = "LblUchnKlv4s04"
        Me.LblUchnKlv4s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv4s04.TabIndex = 200
        Me.LblUchnKlv4s04.Text = "Учащихся"
        '
        'CmBxUchnKlv4s04
        '
        Me.CmBxUchnKlv4s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv4s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv4s04.Enabled = False
        Me.CmBxUchnKlv4s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv4s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv4s04.FormattingEnabled = True
        Me.CmBxUchnKlv4s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv4s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv4s04.Name = "CmBxUchnKlv4s04"
        Me.CmBxUchnKlv4s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv4s04.TabIndex = 28
        '
        'LblUchnKlv4s03
        '
        Me.LblUchnKlv4s03.AutoSize = True
        Me.LblUchnKlv4s03.Enabled = False
        Me.LblUchnKlv4s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv4s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv4s03.Name = "LblUchnKlv4s03"
        Me.LblUchnKlv4s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv4s03.TabIndex = 200
        Me.LblUchnKlv4s03.Text = "Учащихся"
        '
        'CmBxUchnKlv4s03
        '
        Me.CmBxUchnKlv4s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv4s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv4s03.Enabled = False
        Me.CmBxUchnKlv4s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv4s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv4s03.FormattingEnabled = True
        Me.CmBxUchnKlv4s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv4s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv4s03.Name = "CmBxUchnKlv4s03"
        Me.CmBxUchnKlv4s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv4s03.TabIndex = 25
        '
        'LblUchnKlv4s02
        '
        Me.LblUchnKlv4s02.AutoSize = True
        Me.LblUchnKlv4s02.Enabled = False
        Me.LblUchnKlv4s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv4s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv4s02.Name = "LblUchnKlv4s02"
        Me.LblUchnKlv4s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv4s02.TabIndex = 200
        Me.LblUchnKlv4s02.Text = "Учащихся"
        '
        'CmBxUchnKlv4s02
        '
        Me.CmBxUchnKlv4s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv4s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv4s02.Enabled = False
        Me.CmBxUchnKlv4s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv4s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv4s02.FormattingEnabled = True
        Me.CmBxUchnKlv4s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv4s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv4s02.Name = "CmBxUchnKlv4s02"
        Me.CmBxUchnKlv4s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv4s02.TabIndex = 22
        '
        'LblUchnKlv4s01
        '
        Me.LblUchnKlv4s01.AutoSize = True
        Me.LblUchnKlv4s01.Enabled = False
        Me.LblUchnKlv4s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv4s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv4s01.Name = "LblUchnKlv4s01"
        Me.LblUchnKlv4s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv4s01.TabIndex = 200
        Me.LblUchnKlv4s01.Text = "Учащихся"
        '
        'CmBxUchnKlv4s01
        '
        Me.CmBxUchnKlv4s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv4s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv4s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv4s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv4s01.FormattingEnabled = True
        Me.CmBxUchnKlv4s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv4s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv4s01.Name = "CmBxUchnKlv4s01"
        Me.CmBxUchnKlv4s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv4s01.TabIndex = 19
        '
        'LblLiter4s05
        '
        Me.LblLiter4s05.AutoSize = True
        Me.LblLiter4s05.Enabled = False
        Me.LblLiter4s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter4s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter4s05.Name = "LblLiter4s05"
        Me.LblLiter4s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter4s05.TabIndex = 200
        Me.LblLiter4s05.Text = "Д"
        '
        'LblLiter4s04
        '
        Me.LblLiter4s04.AutoSize = True
        Me.LblLiter4s04.Enabled = False
        Me.LblLiter4s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter4s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter4s04.Name = "LblLiter4s04"
        Me.LblLiter4s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter4s04.TabIndex = 200
        Me.LblLiter4s04.Text = "Г"
        '
        'LblLiter4s03
        '
        Me.LblLiter4s03.AutoSize = True
        Me.LblLiter4s03.Enabled = False
        Me.LblLiter4s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter4s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter4s03.Name = "LblLiter4s03"
        Me.LblLiter4s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter4s03.TabIndex = 200
        Me.LblLiter4s03.Text = "В"
        '
        'LblLiter4s02
        '
        Me.LblLiter4s02.AutoSize = True
        Me.LblLiter4s02.Enabled = False
        Me.LblLiter4s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter4s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter4s02.Name = "LblLiter4s02"
        Me.LblLiter4s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter4s02.TabIndex = 200
        Me.LblLiter4s02.Text = "Б"
        '
        'LblLiter4s01
        '
        Me.LblLiter4s01.AutoSize = True
        Me.LblLiter4s01.Enabled = False
        Me.LblLiter4s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter4s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter4s01.Name = "LblLiter4s01"
        Me.LblLiter4s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter4s01.TabIndex = 200
        Me.LblLiter4s01.Text = "А"
        '
        'CmBxPrepod4s05
        '
        Me.CmBxPrepod4s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod4s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod4s05.Enabled = False
        Me.CmBxPrepod4s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod4s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod4s05.FormattingEnabled = True
        Me.CmBxPrepod4s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod4s05.MaxLength = 100
        Me.CmBxPrepod4s05.Name = "CmBxPrepod4s05"
        Me.CmBxPrepod4s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod4s05.Sorted = True
        Me.CmBxPrepod4s05.TabIndex = 32
        '
        'LblPrepod4s05
        '
        Me.LblPrepod4s05.AutoSize = True
        Me.LblPrepod4s05.Enabled = False
        Me.LblPrepod4s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod4s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod4s05.Name = "LblPrepod4s05"
        Me.LblPrepod4s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod4s05.TabIndex = 200
        Me.LblPrepod4s05.Text = "Учитель"
        '
        'CmBxPrepod4s04
        '
        Me.CmBxPrepod4s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod4s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod4s04.Enabled = False
        Me.CmBxPrepod4s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod4s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod4s04.FormattingEnabled = True
        Me.CmBxPrepod4s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod4s04.MaxLength = 100
        Me.CmBxPrepod4s04.Name = "CmBxPrepod4s04"
        Me.CmBxPrepod4s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod4s04.Sorted = True
        Me.CmBxPrepod4s04.TabIndex = 29
        '
        'LblPrepod4s04
        '
        Me.LblPrepod4s04.AutoSize = True
        Me.LblPrepod4s04.Enabled = False
        Me.LblPrepod4s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod4s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod4s04.Name = "LblPrepod4s04"
        Me.LblPrepod4s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod4s04.TabIndex = 200
        Me.LblPrepod4s04.Text = "Учитель"
        '
        'CmBxPrepod4s03
        '
        Me.CmBxPrepod4s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod4s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod4s03.Enabled = False
        Me.CmBxPrepod4s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod4s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod4s03.FormattingEnabled = True
        Me.CmBxPrepod4s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod4s03.MaxLength = 100
        Me.CmBxPrepod4s03.Name = "CmBxPrepod4s03"
        Me.CmBxPrepod4s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod4s03.Sorted = True
        Me.CmBxPrepod4s03.TabIndex = 26
        '
        'LblPrepod4s03
        '
        Me.LblPrepod4s03.AutoSize = True
        Me.LblPrepod4s03.Enabled = False
        Me.LblPrepod4s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod4s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod4s03.Name = "LblPrepod4s03"
        Me.LblPrepod4s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod4s03.TabIndex = 200
        Me.LblPrepod4s03.Text = "Учитель"
        '
        'CmBxPrepod4s02
        '
        Me.CmBxPrepod4s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod4s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod4s02.Enabled = False
        Me.CmBxPrepod4s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod4s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod4s02.FormattingEnabled = True
        Me.CmBxPrepod4s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod4s02.MaxLength = 100
        Me.CmBxPrepod4s02.Name = "CmBxPrepod4s02"
        Me.CmBxPrepod4s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod4s02.Sorted = True
        Me.CmBxPrepod4s02.TabIndex = 23
        '
        'LblPrepod4s02
        '
        Me.LblPrepod4s02.AutoSize = True
        Me.LblPrepod4s02.Enabled = False
        Me.LblPrepod4s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod4s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod4s02.Name = "LblPrepod4s02"
        Me.LblPrepod4s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod4s02.TabIndex = 200
        Me.LblPrepod4s02.Text = "Учитель"
        '
        'CmBxPrepod4s01
        '
        Me.CmBxPrepod4s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod4s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod4s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod4s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod4s01.FormattingEnabled = True
        Me.CmBxPrepod4s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod4s01.MaxLength = 100
        Me.CmBxPrepod4s01.Name = "CmBxPrepod4s01"
        Me.CmBxPrepod4s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod4s01.Sorted = True
        Me.CmBxPrepod4s01.TabIndex = 20
        '
        'LblPrepod4s01
        '
        Me.LblPrepod4s01.AutoSize = True
        Me.LblPrepod4s01.Enabled = False
        Me.LblPrepod4s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod4s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod4s01.Name = "LblPrepod4s01"
        Me.LblPrepod4s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod4s01.TabIndex = 200
        Me.LblPrepod4s01.Text = "Учитель"
        '
        'LblKlassNum4s05
        '
        Me.LblKlassNum4s05.AutoSize = True
        Me.LblKlassNum4s05.Enabled = False
        Me.LblKlassNum4s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum4s05.Location = New System.Drawing.Point(724, 90)
        Me.LblKlassNum4s05.Name = "LblKlassNum4s05"
        Me.LblKlassNum4s05.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum4s05.TabIndex = 200
        Me.LblKlassNum4s05.Text = "4-ый"
        '
        'LblKlassNum4s04
        '
        Me.LblKlassNum4s04.AutoSize = True
        Me.LblKlassNum4s04.Enabled = False
        Me.LblKlassNum4s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum4s04.Location = New System.Drawing.Point(549, 90)
        Me.LblKlassNum4s04.Name = "LblKlassNum4s04"
        Me.LblKlassNum4s04.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum4s04.TabIndex = 200
        Me.LblKlassNum4s04.Text = "4-ый"
        '
        'LblKlassNum4s03
        '
        Me.LblKlassNum4s03.AutoSize = True
        Me.LblKlassNum4s03.Enabled = False
        Me.LblKlassNum4s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum4s03.Location = New System.Drawing.Point(374, 90)
        Me.LblKlassNum4s03.Name = "LblKlassNum4s03"
        Me.LblKlassNum4s03.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum4s03.TabIndex = 200
        Me.LblKlassNum4s03.Text = "4-ый"
        '
        'LblKlassNum4s02
        '
        Me.LblKlassNum4s02.AutoSize = True
        Me.LblKlassNum4s02.Enabled = False
        Me.LblKlassNum4s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum4s02.Location = New System.Drawing.Point(199, 90)
        Me.LblKlassNum4s02.Name = "LblKlassNum4s02"
        Me.LblKlassNum4s02.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum4s02.TabIndex = 200
        Me.LblKlassNum4s02.Text = "4-ый"
        '
        'LblKlassNum4s01
        '
        Me.LblKlassNum4s01.AutoSize = True
        Me.LblKlassNum4s01.Enabled = False
        Me.LblKlassNum4s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum4s01.Location = New System.Drawing.Point(24, 90)
        Me.LblKlassNum4s01.Name = "LblKlassNum4s01"
        Me.LblKlassNum4s01.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum4s01.TabIndex = 200
        Me.LblKlassNum4s01.Text = "4-ый"
        '
        'RBtt4s05
        '
        Me.RBtt4s05.AutoSize = True
        Me.RBtt4s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt4s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt4s05.Name = "RBtt4s05"
        Me.RBtt4s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt4s05.TabIndex = 12
        Me.RBtt4s05.Text = "пять"
        Me.RBtt4s05.UseVisualStyleBackColor = True
        '
        'RBtt4s04
        '
        Me.RBtt4s04.AutoSize = True
        Me.RBtt4s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt4s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt4s04.Name = "RBtt4s04"
        Me.RBtt4s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt4s04.TabIndex = 11
        Me.RBtt4s04.Text = "четыре"
        Me.RBtt4s04.UseVisualStyleBackColor = True
        '
        'RBtt4s03
        '
        Me.RBtt4s03.AutoSize = True
        Me.RBtt4s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt4s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt4s03.Name = "RBtt4s03"
        Me.RBtt4s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt4s03.TabIndex = 10
        Me.RBtt4s03.Text = "три"
        Me.RBtt4s03.UseVisualStyleBackColor = True
        '
        'RBtt4s02
        '
        Me.RBtt4s02.AutoSize = True
        Me.RBtt4s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt4s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt4s02.Name = "RBtt4s02"
        Me.RBtt4s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt4s02.TabIndex = 9
        Me.RBtt4s02.Text = "два"
        Me.RBtt4s02.UseVisualStyleBackColor = True
        '
        'RBtt4s01
        '
        Me.RBtt4s01.AutoSize = True
        Me.RBtt4s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt4s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt4s01.Name = "RBtt4s01"
        Me.RBtt4s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt4s01.TabIndex = 8
        Me.RBtt4s01.Text = "один"
        Me.RBtt4s01.UseVisualStyleBackColor = True
        '
        'TP05
        '
        Me.TP05.AutoScroll = True
        Me.TP05.Controls.Add(Me.TxtBxLitMnl05s10)
        Me.TP05.Controls.Add(Me.TxtBxLitMnl05s09)
        Me.TP05.Controls.Add(Me.TxtBxLitMnl05s08)
        Me.TP05.Controls.Add(Me.TxtBxLitMnl05s07)
        Me.TP05.Controls.Add(Me.TxtBxLitMnl05s06)
        Me.TP05.Controls.Add(Me.TxtBxLitMnl05s05)
        Me.TP05.Controls.Add(Me.TxtBxLitMnl05s04)
        Me.TP05.Controls.Add(Me.TxtBxLitMnl05s03)
        Me.TP05.Controls.Add(Me.TxtBxLitMnl05s02)
        Me.TP05.Controls.Add(Me.TxtBxLitMnl05s01)
        Me.TP05.Controls.Add(Me.LblPrepod5s10)
        Me.TP05.Controls.Add(Me.LblLiter5s10)
        Me.TP05.Controls.Add(Me.LblUchnKlv5s10)
        Me.TP05.Controls.Add(Me.CmBxUchnKlv5s10)
        Me.TP05.Controls.Add(Me.CmBxPrepod5s10)
        Me.TP05.Controls.Add(Me.LblKlassNum5s10)
        Me.TP05.Controls.Add(Me.RBtt5s10)
        Me.TP05.Controls.Add(Me.LblPrepod5s09)
        Me.TP05.Controls.Add(Me.LblLiter5s09)
        Me.TP05.Controls.Add(Me.LblUchnKlv5s09)
        Me.TP05.Controls.Add(Me.CmBxUchnKlv5s09)
        Me.TP05.Controls.Add(Me.CmBxPrepod5s09)
        Me.TP05.Controls.Add(Me.LblKlassNum5s09)
        Me.TP05.Controls.Add(Me.RBtt5s09)
        Me.TP05.Controls.Add(Me.LblPrepod5s08)
        Me.TP05.Controls.Add(Me.LblLiter5s08)
        Me.TP05.Controls.Add(Me.LblUchnKlv5s08)
        Me.TP05.Controls.Add(Me.CmBxUchnKlv5s08)
        Me.TP05.Controls.Add(Me.CmBxPrepod5s08)
        Me.TP05.Controls.Add(Me.LblKlassNum5s08)
        Me.TP05.Controls.Add(Me.RBtt5s08)
        Me.TP05.Controls.Add(Me.LblPrepod5s07)
        Me.TP05.Controls.Add(Me.LblLiter5s07)
        Me.TP05.Controls.Add(Me.LblUchnKlv5s07)
        Me.TP05.Controls.Add(Me.CmBxUchnKlv5s07)
        Me.TP05.Controls.Add(Me.CmBxPrepod5s07)
        Me.TP05.Controls.Add(Me.LblKlassNum5s07)
        Me.TP05.Controls.Add(Me.RBtt5s07)
        Me.TP05.Controls.Add(Me.LblSdvigProgressBar05)
        Me.TP05.Controls.Add(Me.LblParallelHdr05)
        Me.TP05.Controls.Add(Me.LblPrepod5s06)
        Me.TP05.Controls.Add(Me.LblLiter5s06)
        Me.TP05.Controls.Add(Me.LblUchnKlv5s06)
        Me.TP05.Controls.Add(Me.CmBxUchnKlv5s06)
        Me.TP05.Controls.Add(Me.CmBxPrepod5s06)
        Me.TP05.Controls.Add(Me.LblKlassNum5s06)
        Me.TP05.Controls.Add(Me.RBtt5s06)
        Me.TP05.Controls.Add(Me.LblUchnKlv5s05)
        Me.TP05.Controls.Add(Me.CmBxUchnKlv5s05)
        Me.TP05.Controls.Add(Me.LblUchnKlv5s04)
        Me.TP05.Controls.Add(Me.CmBxUchnKlv5s04)
        Me.TP05.Controls.Add(Me.LblUchnKlv5s03)
        Me.TP05.Controls.Add(Me.CmBxUchnKlv5s03)
        Me.TP05.Controls.Add(Me.LblUchnKlv5s02)
        Me.TP05.Controls.Add(Me.CmBxUchnKlv5s02)
        Me.TP05.Controls.Add(Me.LblUchnKlv5s01)
        Me.TP05.Controls.Add(Me.CmBxUchnKlv5s01)
        Me.TP05.Controls.Add(Me.LblLiter5s05)
        Me.TP05.Controls.Add(Me.LblLiter5s04)
        Me.TP05.Controls.Add(Me.LblLiter5s03)
        Me.TP05.Controls.Add(Me.LblLiter5s02)
        Me.TP05.Controls.Add(Me.LblLiter5s01)
        Me.TP05.Controls.Add(Me.CmBxPrepod5s05)
        Me.TP05.Controls.Add(Me.LblPrepod5s05)
        Me.TP05.Controls.Add(Me.CmBxPrepod5s04)
        Me.TP05.Controls.Add(Me.LblPrepod5s04)
        Me.TP05.Controls.Add(Me.CmBxPrepod5s03)
        Me.TP05.Controls.Add(Me.LblPrepod5s03)
        Me.TP05.Controls.Add(Me.CmBxPrepod5s02)
        Me.TP05.Controls.Add(Me.LblPrepod5s02)
        Me.TP05.Controls.Add(Me.CmBxPrepod5s01)
        Me.TP05.Controls.Add(Me.LblPrepod5s01)
        Me.TP05.Controls.Add(Me.LblKlassNum5s05)
        Me.TP05.Controls.Add(Me.LblKlassNum5s04)
        Me.TP05.Controls.Add(Me.LblKlassNum5s03)
        Me.TP05.Controls.Add(Me.LblKlassNum5s02)
        Me.TP05.Controls.Add(Me.LblKlassNum5s01)
        Me.TP05.Controls.Add(Me.RBtt5s05)
        Me.TP05.Controls.Add(Me.RBtt5s04)
        Me.TP05.Controls.Add(Me.RBtt5s03)
        Me.TP05.Controls.Add(Me.RBtt5s02)
        Me.TP05.Controls.Add(Me.RBtt5s01)
        Me.TP05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TP05.Location = New System.Drawing.Point(4, 22)
        Me.TP05.Name = "TP05"
        Me.TP05.Size = New System.Drawing.Size(932, 287)
        Me.TP05.TabIndex = 4
        Me.TP05.Text = "5-ые"
        Me.TP05.UseVisualStyleBackColor = True
        '
        'TxtBxLitMnl05s10
        '
        Me.TxtBxLitMnl05s10.Enabled = False
        Me.TxtBxLitMnl05s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl05s10.Location = New System.Drawing.Point(1697, 84)
        Me.TxtBxLitMnl05s10.MaxLength = 2
        Me.TxtBxLitMnl05s10.Name = "TxtBxLitMnl05s10"
        Me.TxtBxLitMnl05s10.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl05s10.TabIndex = 45
        Me.TxtBxLitMnl05s10.Text = "К"
        '
        'TxtBxLitMnl05s09
        '
        Me.TxtBxLitMnl05s09.Enabled = False
        Me.TxtBxLitMnl05s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl05s09.Location = New System.Drawing.Point(1522, 84)
        Me.TxtBxLitMnl05s09.MaxLength = 2
        Me.TxtBxLitMnl05s09.Name = "TxtBxLitMnl05s09"
        Me.TxtBxLitMnl05s09.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl05s09.TabIndex = 42
        Me.TxtBxLitMnl05s09.Text = "И"
        '
        'TxtBxLitMnl05s08
        '
        Me.TxtBxLitMnl05s08.Enabled = False
        Me.TxtBxLitMnl05s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl05s08.Location = New System.Drawing.Point(1347, 84)
        Me.TxtBxLitMnl05s08.MaxLength = 2
        Me.TxtBxLitMnl05s08.Name = "TxtBxLitMnl05s08"
        Me.TxtBxLitMnl05s08.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl05s08.TabIndex = 39
        Me.TxtBxLitMnl05s08.Text = "З"
        '
        'TxtBxLitMnl05s07
        '
        Me.TxtBxLitMnl05s07.Enabled = False
        Me.TxtBxLitMnl05s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl05s07.Location = New System.Drawing.Point(1172, 84)
        Me.TxtBxLitMnl05s07.MaxLength = 2
        Me.TxtBxLitMnl05s07.Name = "TxtBxLitMnl05s07"
        Me.TxtBxLitMnl05s07.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl05s07.TabIndex = 36
        Me.TxtBxLitMnl05s07.Text = "Ж"
        '
        'TxtBxLitMnl05s06
        '
        Me.TxtBxLitMnl05s06.Enabled = False
        Me.TxtBxLitMnl05s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl05s06.Location = New System.Drawing.Point(997, 84)
        Me.TxtBxLitMnl05s06.MaxLength = 2
        Me.TxtBxLitMnl05s06.Name = "TxtBxLitMnl05s06"
        Me.TxtBxLitMnl05s06.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl05s06.TabIndex = 33
        Me.TxtBxLitMnl05s06.Text = "Е"
        '
        'TxtBxLitMnl05s05
        '
        Me.TxtBxLitMnl05s05.Enabled = False
        Me.TxtBxLitMnl05s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl05s05.Location = New System.Drawing.Point(822, 84)
        Me.TxtBxLitMnl05s05.MaxLength = 2
        Me.TxtBxLitMnl05s05.Name = "TxtBxLitMnl05s05"
        Me.TxtBxLitMnl05s05.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl05s05.TabIndex = 30
        Me.TxtBxLitMnl05s05.Text = "Д"
        '
        'TxtBxLitMnl05s04
        '
        Me.TxtBxLitMnl05s04.Enabled = False
        Me.TxtBxLitMnl05s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl05s04.Location = New System.Drawing.Point(647, 84)
        Me.TxtBxLitMnl05s04.MaxLength = 2
        Me.TxtBxLitMnl05s04.Name = "TxtBxLitMnl05s04"
        Me.TxtBxLitMnl05s04.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl05s04.TabIndex = 27
        Me.TxtBxLitMnl05s04.Text = "Г"
        '
        'TxtBxLitMnl05s03
        '
        Me.TxtBxLitMnl05s03.Enabled = False
        Me.TxtBxLitMnl05s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl05s03.Location = New System.Drawing.Point(472, 84)
        Me.TxtBxLitMnl05s03.MaxLength = 2
        Me.TxtBxLitMnl05s03.Name = "TxtBxLitMnl05s03"
        Me.TxtBxLitMnl05s03.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl05s03.TabIndex = 24
        Me.TxtBxLitMnl05s03.Text = "В"
        '
        'TxtBxLitMnl05s02
        '
        Me.TxtBxLitMnl05s02.Enabled = False
        Me.TxtBxLitMnl05s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl05s02.Location = New System.Drawing.Point(297, 84)
        Me.TxtBxLitMnl05s02.MaxLength = 2
        Me.TxtBxLitMnl05s02.Name = "TxtBxLitMnl05s02"
        Me.TxtBxLitMnl05s02.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl05s02.TabIndex = 21
        Me.TxtBxLitMnl05s02.Text = "Б"
        '
        'TxtBxLitMnl05s01
        '
        Me.TxtBxLitMnl05s01.Enabled = False
        Me.TxtBxLitMnl05s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl05s01.Location = New System.Drawing.Point(122, 84)
        Me.TxtBxLitMnl05s01.MaxLength = 2
        Me.TxtBxLitMnl05s01.Name = "TxtBxLitMnl05s01"
        Me.TxtBxLitMnl05s01.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl05s01.TabIndex = 18
        Me.TxtBxLitMnl05s01.Text = "А"
        '
        'LblPrepod5s10
        '
        Me.LblPrepod5s10.AutoSize = True
        Me.LblPrepod5s10.Enabled = False
        Me.LblPrepod5s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod5s10.Location = New System.Drawing.Point(1600, 180)
        Me.LblPrepod5s10.Name = "LblPrepod5s10"
        Me.LblPrepod5s10.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod5s10.TabIndex = 200
        Me.LblPrepod5s10.Text = "Учитель"
        '
        'LblLiter5s10
        '
        Me.LblLiter5s10.AutoSize = True
        Me.LblLiter5s10.Enabled = False
        Me.LblLiter5s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter5s10.Location = New System.Drawing.Point(1647, 86)
        Me.LblLiter5s10.Name = "LblLiter5s10"
        Me.LblLiter5s10.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter5s10.TabIndex = 200
        Me.LblLiter5s10.Text = "К"
        '
        'LblUchnKlv5s10
        '
        Me.LblUchnKlv5s10.AutoSize = True
        Me.LblUchnKlv5s10.Enabled = False
        Me.LblUchnKlv5s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv5s10.Location = New System.Drawing.Point(1600, 120)
        Me.LblUchnKlv5s10.Name = "LblUchnKlv5s10"
        Me.LblUchnKlv5s10.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv5s10.TabIndex = 200
        Me.LblUchnKlv5s10.Text = "Учащихся"
        '
        'CmBxUchnKlv5s10
        '
        Me.CmBxUchnKlv5s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv5s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv5s10.Enabled = False
        Me.CmBxUchnKlv5s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv5s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv5s10.FormattingEnabled = True
        Me.CmBxUchnKlv5s10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv5s10.Location = New System.Drawing.Point(1600, 140)
        Me.CmBxUchnKlv5s10.Name = "CmBxUchnKlv5s10"
        Me.CmBxUchnKlv5s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv5s10.TabIndex = 46
        '
        'CmBxPrepod5s10
        '
        Me.CmBxPrepod5s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod5s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod5s10.Enabled = False
        Me.CmBxPrepod5s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod5s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod5s10.FormattingEnabled = True
        Me.CmBxPrepod5s10.Location = New System.Drawing.Point(1600, 200)
        Me.CmBxPrepod5s10.MaxLength = 100
        Me.CmBxPrepod5s10.Name = "CmBxPrepod5s10"
        Me.CmBxPrepod5s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod5s10.Sorted = True
        Me.CmBxPrepod5s10.TabIndex = 47
        '
        'LblKlassNum5s10
        '
        Me.LblKlassNum5s10.AutoSize = True
        Me.LblKlassNum5s10.Enabled = False
        Me.LblKlassNum5s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum5s10.Location = New System.Drawing.Point(1597, 90)
        Me.LblKlassNum5s10.Name = "LblKlassNum5s10"
        Me.LblKlassNum5s10.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum5s10.TabIndex = 200
        Me.LblKlassNum5s10.Text = "5-ый"
        '
        'RBtt5s10
        '
        Me.RBtt5s10.AutoSize = True
        Me.RBtt5s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt5s10.Location = New System.Drawing.Point(1600, 50)
        Me.RBtt5s10.Name = "RBtt5s10"
        Me.RBtt5s10.Size = New System.Drawing.Size(70, 20)
        Me.RBtt5s10.TabIndex = 17
        Me.RBtt5s10.TabStop = True
        Me.RBtt5s10.Text = "десять"
        Me.RBtt5s10.UseVisualStyleBackColor = True
        '
        'LblPrepod5s09
        '
        Me.LblPrepod5s09.AutoSize = True
        Me.LblPrepod5s09.Enabled = False
        Me.LblPrepod5s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod5s09.Location = New System.Drawing.Point(1425, 180)
        Me.LblPrepod5s09.Name = "LblPrepod5s09"
        Me.LblPrepod5s09.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod5s09.TabIndex = 200
        Me.LblPrepod5s09.Text = "Учитель"
        '
        'LblLiter5s09
        '
        Me.LblLiter5s09.AutoSize = True
        Me.LblLiter5s09.Enabled = False
        Me.LblLiter5s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter5s09.Location = New System.Drawing.Point(1472, 86)
        Me.LblLiter5s09.Name = "LblLiter5s09"
        Me.LblLiter5s09.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter5s09.TabIndex = 200
        Me.LblLiter5s09.Text = "И"
        '
        'LblUchnKlv5s09
        '
        Me.LblUchnKlv5s09.AutoSize = True
        Me.LblUchnKlv5s09.Enabled = False
        Me.LblUchnKlv5s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv5s09.Location = New System.Drawing.Point(1425, 120)
        Me.LblUchnKlv5s09.Name = "LblUchnKlv5s09"
        Me.LblUchnKlv5s09.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv5s09.TabIndex = 200
        Me.LblUchnKlv5s09.Text = "Учащихся"
        '
        'CmBxUchnKlv5s09
        '
        Me.CmBxUchnKlv5s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv5s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv5s09.Enabled = False
        Me.CmBxUchnKlv5s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv5s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv5s09.FormattingEnabled = True
        Me.CmBxUchnKlv5s09.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv5s09.Location = New System.Drawing.Point(1425, 140)
        Me.CmBxUchnKlv5s09.Name = "CmBxUchnKlv5s09"
        Me.CmBxUchnKlv5s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv5s09.TabIndex = 43
        '
        'CmBxPrepod5s09
        '
        Me.CmBxPrepod5s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod5s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod5s09.Enabled = False
        Me.CmBxPrepod5s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod5s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod5s09.FormattingEnabled = True
        Me.CmBxPrepod5s09.Location = New System.Drawing.Point(1425, 200)
        Me.CmBxPrepod5s09.MaxLength = 100
        Me.CmBxPrepod5s09.Name = "CmBxPrepod5s09"
        Me.CmBxPrepod5s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod5s09.Sorted = True
        Me.CmBxPrepod5s09.TabIndex = 44
        '
        'LblKlassNum5s09
        '
        Me.LblKlassNum5s09.AutoSize = True
        Me.LblKlassNum5s09.Enabled = False
        Me.LblKlassNum5s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum5s09.Location = New System.Drawing.Point(1422, 90)
        Me.LblKlassNum5s09.Name = "LblKlassNum5s09"
        Me.LblKlassNum5s09.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum5s09.TabIndex = 200
        Me.LblKlassNum5s09.Text = "5-ый"
        '
        'RBtt5s09
        '
        Me.RBtt5s09.AutoSize = True
        Me.RBtt5s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt5s09.Location = New System.Drawing.Point(1425, 50)
        Me.RBtt5s09.Name = "RBtt5s09"
        Me.RBtt5s09.Size = New System.Drawing.Size(71, 20)
        Me.RBtt5s09.TabIndex = 16
        Me.RBtt5s09.TabStop = True
        Me.RBtt5s09.Text = "девять"
        Me.RBtt5s09.UseVisualStyleBackColor = True
        '
        'LblPrepod5s08
        '
        Me.LblPrepod5s08.AutoSize = True
        Me.LblPrepod5s08.Enabled = False
        Me.LblPrepod5s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod5s08.Location = New System.Drawing.Point(1250, 180)
        Me.LblPrepod5s08.Name = "LblPrepod5s08"
        Me.LblPrepod5s08.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod5s08.TabIndex = 200
        Me.LblPrepod5s08.Text = "Учитель"
        '
        'LblLiter5s08
        '
        Me.LblLiter5s08.AutoSize = True
        Me.LblLiter5s08.Enabled = False
        Me.LblLiter5s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter5s08.Location = New System.Drawing.Point(1297, 86)
        Me.LblLiter5s08.Name = "LblLiter5s08"
        Me.LblLiter5s08.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter5s08.TabIndex = 200
        Me.LblLiter5s08.Text = "З"
        '
        'LblUchnKlv5s08
        '
        Me.LblUchnKlv5s08.AutoSize = True
        Me.LblUchnKlv5s08.Enabled = False
        Me.LblUchnKlv5s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv5s08.Location = New System.Drawing.Point(1250, 120)
        Me.LblUchnKlv5s08.Name = "LblUchnKlv5s08"
        Me.LblUchnKlv5s08.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv5s08.TabIndex = 200
        Me.LblUchnKlv5s08.Text = "Учащихся"
        '
        'CmBxUchnKlv5s08
        '
        Me.CmBxUchnKlv5s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv5s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv5s08.Enabled = False
        Me.CmBxUchnKlv5s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv5s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv5s08.FormattingEnabled = True
        Me.CmBxUchnKlv5s08.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv5s08.Location = New System.Drawing.Point(1250, 140)
        Me.CmBxUchnKlv5s08.Name = "CmBxUchnKlv5s08"
        Me.CmBxUchnKlv5s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv5s08.TabIndex = 40
        '
        'CmBxPrepod5s08
        '
        Me.CmBxPrepod5s08.BackColor = System.Drawing.Color.Gainsboro
    End Sub
End Class
