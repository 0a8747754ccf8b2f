Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()
        '
        'CmBxUchnKlv11s07
        '
        Me.CmBxUchnKlv11s07.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv11s07.Location = New System.Drawing.Point(1075, 140)
        Me.CmBxUchnKlv11s07.Name = "CmBxUchnKlv11s07"
        Me.CmBxUchnKlv11s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv11s07.TabIndex = 37
        '
        'CmBxPrepod11s07
        '
        Me.CmBxPrepod11s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod11s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod11s07.Enabled = False
        Me.CmBxPrepod11s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod11s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod11s07.FormattingEnabled = True
        Me.CmBxPrepod11s07.Location = New System.Drawing.Point(1075, 200)
        Me.CmBxPrepod11s07.MaxLength = 100
        Me.CmBxPrepod11s07.Name = "CmBxPrepod11s07"
        Me.CmBxPrepod11s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod11s07.Sorted = True
        Me.CmBxPrepod11s07.TabIndex = 38
        '
        'LblKlassNum11s07
        '
        Me.LblKlassNum11s07.AutoSize = True
        Me.LblKlassNum11s07.Enabled = False
        Me.LblKlassNum11s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum11s07.Location = New System.Drawing.Point(1072, 90)
        Me.LblKlassNum11s07.Name = "LblKlassNum11s07"
        Me.LblKlassNum11s07.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum11s07.TabIndex = 200
        Me.LblKlassNum11s07.Text = "11-ый"
        '
        'RBtt11s07
        '
        Me.RBtt11s07.AutoSize = True
        Me.RBtt11s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt11s07.Location = New System.Drawing.Point(1075, 50)
        Me.RBtt11s07.Name = "RBtt11s07"
        Me.RBtt11s07.Size = New System.Drawing.Size(57, 20)
        Me.RBtt11s07.TabIndex = 14
        Me.RBtt11s07.TabStop = True
        Me.RBtt11s07.Text = "семь"
        Me.RBtt11s07.UseVisualStyleBackColor = True
        '
        'LblSdvigProgressBar11
        '
        Me.LblSdvigProgressBar11.Location = New System.Drawing.Point(1720, 0)
        Me.LblSdvigProgressBar11.Name = "LblSdvigProgressBar11"
        Me.LblSdvigProgressBar11.Size = New System.Drawing.Size(70, 20)
        Me.LblSdvigProgressBar11.TabIndex = 323
        '
        'LblParallelHdr11
        '
        Me.LblParallelHdr11.AutoSize = True
        Me.LblParallelHdr11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr11.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr11.Name = "LblParallelHdr11"
        Me.LblParallelHdr11.Size = New System.Drawing.Size(472, 15)
        Me.LblParallelHdr11.TabIndex = 200
        Me.LblParallelHdr11.Text = "КОЛИЧЕСТВО ОДИНАДЦАТЫХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'LblPrepod11s06
        '
        Me.LblPrepod11s06.AutoSize = True
        Me.LblPrepod11s06.Enabled = False
        Me.LblPrepod11s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod11s06.Location = New System.Drawing.Point(900, 180)
        Me.LblPrepod11s06.Name = "LblPrepod11s06"
        Me.LblPrepod11s06.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod11s06.TabIndex = 200
        Me.LblPrepod11s06.Text = "Учитель"
        '
        'LblLiter11s06
        '
        Me.LblLiter11s06.AutoSize = True
        Me.LblLiter11s06.Enabled = False
        Me.LblLiter11s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter11s06.Location = New System.Drawing.Point(947, 86)
        Me.LblLiter11s06.Name = "LblLiter11s06"
        Me.LblLiter11s06.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter11s06.TabIndex = 200
        Me.LblLiter11s06.Text = "Е"
        '
        'LblUchnKlv11s06
        '
        Me.LblUchnKlv11s06.AutoSize = True
        Me.LblUchnKlv11s06.Enabled = False
        Me.LblUchnKlv11s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv11s06.Location = New System.Drawing.Point(900, 120)
        Me.LblUchnKlv11s06.Name = "LblUchnKlv11s06"
        Me.LblUchnKlv11s06.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv11s06.TabIndex = 200
        Me.LblUchnKlv11s06.Text = "Учащихся"
        '
        'CmBxUchnKlv11s06
        '
        Me.CmBxUchnKlv11s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv11s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv11s06.Enabled = False
        Me.CmBxUchnKlv11s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv11s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv11s06.FormattingEnabled = True
        Me.CmBxUchnKlv11s06.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv11s06.Location = New System.Drawing.Point(900, 140)
        Me.CmBxUchnKlv11s06.Name = "CmBxUchnKlv11s06"
        Me.CmBxUchnKlv11s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv11s06.TabIndex = 34
        '
        'CmBxPrepod11s06
        '
        Me.CmBxPrepod11s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod11s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod11s06.Enabled = False
        Me.CmBxPrepod11s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod11s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod11s06.FormattingEnabled = True
        Me.CmBxPrepod11s06.Location = New System.Drawing.Point(900, 200)
        Me.CmBxPrepod11s06.MaxLength = 100
        Me.CmBxPrepod11s06.Name = "CmBxPrepod11s06"
        Me.CmBxPrepod11s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod11s06.Sorted = True
        Me.CmBxPrepod11s06.TabIndex = 35
        '
        'LblKlassNum11s06
        '
        Me.LblKlassNum11s06.AutoSize = True
        Me.LblKlassNum11s06.Enabled = False
        Me.LblKlassNum11s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum11s06.Location = New System.Drawing.Point(897, 90)
        Me.LblKlassNum11s06.Name = "LblKlassNum11s06"
        Me.LblKlassNum11s06.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum11s06.TabIndex = 200
        Me.LblKlassNum11s06.Text = "11-ый"
        '
        'RBtt11s06
        '
        Me.RBtt11s06.AutoSize = True
        Me.RBtt11s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt11s06.Location = New System.Drawing.Point(900, 50)
        Me.RBtt11s06.Name = "RBtt11s06"
        Me.RBtt11s06.Size = New System.Drawing.Size(64, 20)
        Me.RBtt11s06.TabIndex = 13
        Me.RBtt11s06.TabStop = True
        Me.RBtt11s06.Text = "шесть"
        Me.RBtt11s06.UseVisualStyleBackColor = True
        '
        'LblUchnKlv11s05
        '
        Me.LblUchnKlv11s05.AutoSize = True
        Me.LblUchnKlv11s05.Enabled = False
        Me.LblUchnKlv11s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv11s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv11s05.Name = "LblUchnKlv11s05"
        Me.LblUchnKlv11s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv11s05.TabIndex = 200
        Me.LblUchnKlv11s05.Text = "Учащихся"
        '
        'CmBxUchnKlv11s05
        '
        Me.CmBxUchnKlv11s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv11s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv11s05.Enabled = False
        Me.CmBxUchnKlv11s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv11s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv11s05.FormattingEnabled = True
        Me.CmBxUchnKlv11s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv11s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv11s05.Name = "CmBxUchnKlv11s05"
        Me.CmBxUchnKlv11s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv11s05.TabIndex = 31
        '
        'LblUchnKlv11s04
        '
        Me.LblUchnKlv11s04.AutoSize = True
        Me.LblUchnKlv11s04.Enabled = False
        Me.LblUchnKlv11s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv11s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv11s04.Name = "LblUchnKlv11s04"
        Me.LblUchnKlv11s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv11s04.TabIndex = 200
        Me.LblUchnKlv11s04.Text = "Учащихся"
        '
        'CmBxUchnKlv11s04
        '
        Me.CmBxUchnKlv11s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv11s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv11s04.Enabled = False
        Me.CmBxUchnKlv11s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv11s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv11s04.FormattingEnabled = True
        Me.CmBxUchnKlv11s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv11s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv11s04.Name = "CmBxUchnKlv11s04"
        Me.CmBxUchnKlv11s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv11s04.TabIndex = 28
        '
        'LblUchnKlv11s03
        '
        Me.LblUchnKlv11s03.AutoSize = True
        Me.LblUchnKlv11s03.Enabled = False
        Me.LblUchnKlv11s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv11s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv11s03.Name = "LblUchnKlv11s03"
        Me.LblUchnKlv11s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv11s03.TabIndex = 200
        Me.LblUchnKlv11s03.Text = "Учащихся"
        '
        'CmBxUchnKlv11s03
        '
        Me.CmBxUchnKlv11s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv11s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv11s03.Enabled = False
        Me.CmBxUchnKlv11s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv11s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv11s03.FormattingEnabled = True
        Me.CmBxUchnKlv11s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv11s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv11s03.Name = "CmBxUchnKlv11s03"
        Me.CmBxUchnKlv11s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv11s03.TabIndex = 25
        '
        'LblUchnKlv11s02
        '
        Me.LblUchnKlv11s02.AutoSize = True
        Me.LblUchnKlv11s02.Enabled = False
        Me.LblUchnKlv11s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv11s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv11s02.Name = "LblUchnKlv11s02"
        Me.LblUchnKlv11s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv11s02.TabIndex = 200
        Me.LblUchnKlv11s02.Text = "Учащихся"
        '
        'CmBxUchnKlv11s02
        '
        Me.CmBxUchnKlv11s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv11s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv11s02.Enabled = False
        Me.CmBxUchnKlv11s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv11s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv11s02.FormattingEnabled = True
        Me.CmBxUchnKlv11s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv11s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv11s02.Name = "CmBxUchnKlv11s02"
        Me.CmBxUchnKlv11s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv11s02.TabIndex = 22
        '
        'LblUchnKlv11s01
        '
        Me.LblUchnKlv11s01.AutoSize = True
        Me.LblUchnKlv11s01.Enabled = False
        Me.LblUchnKlv11s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv11s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv11s01.Name = "LblUchnKlv11s01"
        Me.LblUchnKlv11s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv11s01.TabIndex = 200
        Me.LblUchnKlv11s01.Text = "Учащихся"
        '
        'CmBxUchnKlv11s01
        '
        Me.CmBxUchnKlv11s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv11s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv11s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv11s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv11s01.FormattingEnabled = True
        Me.CmBxUchnKlv11s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv11s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv11s01.Name = "CmBxUchnKlv11s01"
        Me.CmBxUchnKlv11s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv11s01.TabIndex = 19
        '
        'LblLiter11s05
        '
        Me.LblLiter11s05.AutoSize = True
        Me.LblLiter11s05.Enabled = False
        Me.LblLiter11s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter11s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter11s05.Name = "LblLiter11s05"
        Me.LblLiter11s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter11s05.TabIndex = 200
        Me.LblLiter11s05.Text = "Д"
        '
        'LblLiter11s04
        '
        Me.LblLiter11s04.AutoSize = True
        Me.LblLiter11s04.Enabled = False
        Me.LblLiter11s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter11s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter11s04.Name = "LblLiter11s04"
        Me.LblLiter11s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter11s04.TabIndex = 200
        Me.LblLiter11s04.Text = "Г"
        '
        'LblLiter11s03
        '
        Me.LblLiter11s03.AutoSize = True
        Me.LblLiter11s03.Enabled = False
        Me.LblLiter11s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter11s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter11s03.Name = "LblLiter11s03"
        Me.LblLiter11s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter11s03.TabIndex = 200
        Me.LblLiter11s03.Text = "В"
        '
        'LblLiter11s02
        '
        Me.LblLiter11s02.AutoSize = True
        Me.LblLiter11s02.Enabled = False
        Me.LblLiter11s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter11s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter11s02.Name = "LblLiter11s02"
        Me.LblLiter11s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter11s02.TabIndex = 200
        Me.LblLiter11s02.Text = "Б"
        '
        'LblLiter11s01
        '
        Me.LblLiter11s01.AutoSize = True
        Me.LblLiter11s01.Enabled = False
        Me.LblLiter11s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter11s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter11s01.Name = "LblLiter11s01"
        Me.LblLiter11s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter11s01.TabIndex = 200
        Me.LblLiter11s01.Text = "А"
        '
        'CmBxPrepod11s05
        '
        Me.CmBxPrepod11s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod11s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod11s05.Enabled = False
        Me.CmBxPrepod11s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod11s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod11s05.FormattingEnabled = True
        Me.CmBxPrepod11s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod11s05.MaxLength = 100
        Me.CmBxPrepod11s05.Name = "CmBxPrepod11s05"
        Me.CmBxPrepod11s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod11s05.Sorted = True
        Me.CmBxPrepod11s05.TabIndex = 32
        '
        'LblPrepod11s05
        '
        Me.LblPrepod11s05.AutoSize = True
        Me.LblPrepod11s05.Enabled = False
        Me.LblPrepod11s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod11s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod11s05.Name = "LblPrepod11s05"
        Me.LblPrepod11s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod11s05.TabIndex = 200
        Me.LblPrepod11s05.Text = "Учитель"
        '
        'CmBxPrepod11s04
        '
        Me.CmBxPrepod11s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod11s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod11s04.Enabled = False
        Me.CmBxPrepod11s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod11s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod11s04.FormattingEnabled = True
        Me.CmBxPrepod11s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod11s04.MaxLength = 100
        Me.CmBxPrepod11s04.Name = "CmBxPrepod11s04"
        Me.CmBxPrepod11s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod11s04.Sorted = True
        Me.CmBxPrepod11s04.TabIndex = 29
        '
        'LblPrepod11s04
        '
        Me.LblPrepod11s04.AutoSize = True
        Me.LblPrepod11s04.Enabled = False
        Me.LblPrepod11s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod11s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod11s04.Name = "LblPrepod11s04"
        Me.LblPrepod11s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod11s04.TabIndex = 200
        Me.LblPrepod11s04.Text = "Учитель"
        '
        'CmBxPrepod11s03
        '
        Me.CmBxPrepod11s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod11s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod11s03.Enabled = False
        Me.CmBxPrepod11s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod11s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod11s03.FormattingEnabled = True
        Me.CmBxPrepod11s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod11s03.MaxLength = 100
        Me.CmBxPrepod11s03.Name = "CmBxPrepod11s03"
        Me.CmBxPrepod11s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod11s03.Sorted = True
        Me.CmBxPrepod11s03.TabIndex = 26
        '
        'LblPrepod11s03
        '
        Me.LblPrepod11s03.AutoSize = True
        Me.LblPrepod11s03.Enabled = False
        Me.LblPrepod11s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod11s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod11s03.Name = "LblPrepod11s03"
        Me.LblPrepod11s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod11s03.TabIndex = 200
        Me.LblPrepod11s03.Text = "Учитель"
        '
        'CmBxPrepod11s02
        '
        Me.CmBxPrepod11s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod11s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod11s02.Enabled = False
        Me.CmBxPrepod11s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod11s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod11s02.FormattingEnabled = True
        Me.CmBxPrepod11s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod11s02.MaxLength = 100
        Me.CmBxPrepod11s02.Name = "CmBxPrepod11s02"
        Me.CmBxPrepod11s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod11s02.Sorted = True
        Me.CmBxPrepod11s02.TabIndex = 23
        '
        'LblPrepod11s02
        '
        Me.LblPrepod11s02.AutoSize = True
        Me.LblPrepod11s02.Enabled = False
        Me.LblPrepod11s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod11s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod11s02.Name = "LblPrepod11s02"
        Me.LblPrepod11s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod11s02.TabIndex = 200
        Me.LblPrepod11s02.Text = "Учитель"
        '
        'CmBxPrepod11s01
        '
        Me.CmBxPrepod11s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod11s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod11s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod11s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod11s01.FormattingEnabled = True
        Me.CmBxPrepod11s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod11s01.MaxLength = 100
        Me.CmBxPrepod11s01.Name = "CmBxPrepod11s01"
        Me.CmBxPrepod11s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod11s01.Sorted = True
        Me.CmBxPrepod11s01.TabIndex = 20
        '
        'LblPrepod11s01
        '
        Me.LblPrepod11s01.AutoSize = True
        Me.LblPrepod11s01.Enabled = False
        Me.LblPrepod11s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod11s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod11s01.Name = "LblPrepod11s01"
        Me.LblPrepod11s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod11s01.TabIndex = 200
        Me.LblPrepod11s01.Text = "Учитель"
        '
        'LblKlassNum11s05
        '
        Me.LblKlassNum11s05.AutoSize = True
        Me.LblKlassNum11s05.Enabled = False
        Me.LblKlassNum11s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum11s05.Location = New System.Drawing.Point(722, 90)
        Me.LblKlassNum11s05.Name = "LblKlassNum11s05"
        Me.LblKlassNum11s05.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum11s05.TabIndex = 200
        Me.LblKlassNum11s05.Text = "11-ый"
        '
        'LblKlassNum11s04
        '
        Me.LblKlassNum11s04.AutoSize = True
        Me.LblKlassNum11s04.Enabled = False
        Me.LblKlassNum11s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum11s04.Location = New System.Drawing.Point(547, 90)
        Me.LblKlassNum11s04.Name = "LblKlassNum11s04"
        Me.LblKlassNum11s04.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum11s04.TabIndex = 200
        Me.LblKlassNum11s04.Text = "11-ый"
        '
        'LblKlassNum11s03
        '
        Me.LblKlassNum11s03.AutoSize = True
        Me.LblKlassNum11s03.Enabled = False
        Me.LblKlassNum11s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum11s03.Location = New System.Drawing.Point(372, 90)
        Me.LblKlassNum11s03.Name = "LblKlassNum11s03"
        Me.LblKlassNum11s03.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum11s03.TabIndex = 200
        Me.LblKlassNum11s03.Text = "11-ый"
        '
        'LblKlassNum11s02
        '
        Me.LblKlassNum11s02.AutoSize = True
        Me.LblKlassNum11s02.Enabled = False
        Me.LblKlassNum11s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum11s02.Location = New System.Drawing.Point(197, 90)
        Me.LblKlassNum11s02.Name = "LblKlassNum11s02"
        Me.LblKlassNum11s02.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum11s02.TabIndex = 200
        Me.LblKlassNum11s02.Text = "11-ый"
        '
        'LblKlassNum11s01
        '
        Me.LblKlassNum11s01.AutoSize = True
        Me.LblKlassNum11s01.Enabled = False
        Me.LblKlassNum11s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum11s01.Location = New System.Drawing.Point(22, 90)
        Me.LblKlassNum11s01.Name = "LblKlassNum11s01"
        Me.LblKlassNum11s01.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum11s01.TabIndex = 200
        Me.LblKlassNum11s01.Text = "11-ый"
        '
        'RBtt11s05
        '
        Me.RBtt11s05.AutoSize = True
        Me.RBtt11s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt11s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt11s05.Name = "RBtt11s05"
        Me.RBtt11s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt11s05.TabIndex = 12
        Me.RBtt11s05.TabStop = True
        Me.RBtt11s05.Text = "пять"
        Me.RBtt11s05.UseVisualStyleBackColor = True
        '
        'RBtt11s04
        '
        Me.RBtt11s04.AutoSize = True
        Me.RBtt11s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt11s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt11s04.Name = "RBtt11s04"
        Me.RBtt11s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt11s04.TabIndex = 11
        Me.RBtt11s04.TabStop = True
        Me.RBtt11s04.Text = "четыре"
        Me.RBtt11s04.UseVisualStyleBackColor = True
        '
        'RBtt11s03
        '
        Me.RBtt11s03.AutoSize = True
        Me.RBtt11s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt11s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt11s03.Name = "RBtt11s03"
        Me.RBtt11s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt11s03.TabIndex = 10
        Me.RBtt11s03.TabStop = True
        Me.RBtt11s03.Text = "три"
        Me.RBtt11s03.UseVisualStyleBackColor = True
        '
        'RBtt11s02
        '
        Me.RBtt11s02.AutoSize = True
        Me.RBtt11s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt11s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt11s02.Name = "RBtt11s02"
        Me.RBtt11s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt11s02.TabIndex = 9
        Me.RBtt11s02.TabStop = True
        Me.RBtt11s02.Text = "два"
        Me.RBtt11s02.UseVisualStyleBackColor = True
        '
        'RBtt11s01
        '
        Me.RBtt11s01.AutoSize = True
        Me.RBtt11s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt11s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt11s01.Name = "RBtt11s01"
        Me.RBtt11s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt11s01.TabIndex = 8
        Me.RBtt11s01.TabStop = True
        Me.RBtt11s01.Text = "один"
        Me.RBtt11s01.UseVisualStyleBackColor = True
        '
        'TP12
        '
        Me.TP12.Controls.Add(Me.Pan12ElementsHide)
        Me.TP12.Controls.Add(Me.CmBxPrepod12s05)
        Me.TP12.Controls.Add(Me.CmBxPrepod12s04)
        Me.TP12.Controls.Add(Me.CmBxPrepod12s03)
        Me.TP12.Controls.Add(Me.CmBxPrepod12s02)
        Me.TP12.Controls.Add(Me.CmBxPrepod12s01)
        Me.TP12.Controls.Add(Me.CmBxUchnKlv12s05)
        Me.TP12.Controls.Add(Me.CmBxUchnKlv12s04)
        Me.TP12.Controls.Add(Me.CmBxUchnKlv12s03)
        Me.TP12.Controls.Add(Me.CmBxUchnKlv12s02)
        Me.TP12.Controls.Add(Me.CmBxUchnKlv12s01)
        Me.TP12.Controls.Add(Me.RBtt12s05)
        Me.TP12.Controls.Add(Me.RBtt12s04)
        Me.TP12.Controls.Add(Me.RBtt12s03)
        Me.TP12.Controls.Add(Me.RBtt12s02)
        Me.TP12.Controls.Add(Me.RBtt12s01)
        Me.TP12.Controls.Add(Me.LblUchnKlv12s05)
        Me.TP12.Controls.Add(Me.LblUchnKlv12s04)
        Me.TP12.Controls.Add(Me.LblUchnKlv12s03)
        Me.TP12.Controls.Add(Me.LblUchnKlv12s02)
        Me.TP12.Controls.Add(Me.LblUchnKlv12s01)
        Me.TP12.Controls.Add(Me.LblLiter12s05)
        Me.TP12.Controls.Add(Me.LblLiter12s04)
        Me.TP12.Controls.Add(Me.LblLiter12s03)
        Me.TP12.Controls.Add(Me.LblLiter12s02)
        Me.TP12.Controls.Add(Me.LblLiter12s01)
        Me.TP12.Controls.Add(Me.LblPrepod12s05)
        Me.TP12.Controls.Add(Me.LblPrepod12s04)
        Me.TP12.Controls.Add(Me.LblPrepod12s03)
        Me.TP12.Controls.Add(Me.LblPrepod12s02)
        Me.TP12.Controls.Add(Me.LblPrepod12s01)
        Me.TP12.Controls.Add(Me.LblKlassNum12s05)
        Me.TP12.Controls.Add(Me.LblKlassNum12s04)
        Me.TP12.Controls.Add(Me.LblKlassNum12s03)
        Me.TP12.Controls.Add(Me.LblKlassNum12s02)
        Me.TP12.Controls.Add(Me.LblKlassNum12s01)
        Me.TP12.Controls.Add(Me.LblParallelHdr12)
        Me.TP12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TP12.Location = New System.Drawing.Point(4, 22)
        Me.TP12.Name = "TP12"
        Me.TP12.Size = New System.Drawing.Size(932, 287)
        Me.TP12.TabIndex = 11
        Me.TP12.Text = "12-ые"
        Me.TP12.UseVisualStyleBackColor = True
        '
        'Pan12ElementsHide
        '
        Me.Pan12ElementsHide.BackColor = System.Drawing.Color.Bisque
        Me.Pan12ElementsHide.Controls.Add(Me.Lbl12KlassyEnableInfo)
        Me.Pan12ElementsHide.Controls.Add(Me.Btt12klassSetOpen)
        Me.Pan12ElementsHide.Controls.Add(Me.ChkBox12klassSetOpen)
        Me.Pan12ElementsHide.Controls.Add(Me.Lbl12KlassyEnableHdr)
        Me.Pan12ElementsHide.Controls.Add(Me.Lbl12KlassyEnableTxt)
        Me.Pan12ElementsHide.Location = New System.Drawing.Point(10, 20)
        Me.Pan12ElementsHide.Name = "Pan12ElementsHide"
        Me.Pan12ElementsHide.Size = New System.Drawing.Size(912, 250)
        Me.Pan12ElementsHide.TabIndex = 200
        Me.Pan12ElementsHide.Visible = False
        '
        'Lbl12KlassyEnableInfo
        '
        Me.Lbl12KlassyEnableInfo.AutoSize = True
        Me.Lbl12KlassyEnableInfo.BackColor = System.Drawing.Color.Transparent
        Me.Lbl12KlassyEnableInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lbl12KlassyEnableInfo.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Lbl12KlassyEnableInfo.Location = New System.Drawing.Point(17, 195)
        Me.Lbl12KlassyEnableInfo.Name = "Lbl12KlassyEnableInfo"
        Me.Lbl12KlassyEnableInfo.Size = New System.Drawing.Size(514, 16)
        Me.Lbl12KlassyEnableInfo.TabIndex = 4
        Me.Lbl12KlassyEnableInfo.Text = "Для продолжения необходимо подтвердить наличие в Вашем ОУ 12-х классов"
        '
        'Btt12klassSetOpen
        '
        Me.Btt12klassSetOpen.BackColor = System.Drawing.Color.Transparent
        Me.Btt12klassSetOpen.Enabled = False
        Me.Btt12klassSetOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btt12klassSetOpen.Location = New System.Drawing.Point(750, 205)
        Me.Btt12klassSetOpen.Name = "Btt12klassSetOpen"
        Me.Btt12klassSetOpen.Size = New System.Drawing.Size(150, 30)
        Me.Btt12klassSetOpen.TabIndex = 9
        Me.Btt12klassSetOpen.Text = "Продолжить"
        Me.Btt12klassSetOpen.UseVisualStyleBackColor = False
        '
        'ChkBox12klassSetOpen
        '
        Me.ChkBox12klassSetOpen.AutoSize = True
        Me.ChkBox12klassSetOpen.BackColor = System.Drawing.Color.Transparent
        Me.ChkBox12klassSetOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBox12klassSetOpen.Location = New System.Drawing.Point(20, 212)
        Me.ChkBox12klassSetOpen.Name = "ChkBox12klassSetOpen"
        Me.ChkBox12klassSetOpen.Size = New System.Drawing.Size(429, 22)
        Me.ChkBox12klassSetOpen.TabIndex = 8
        Me.ChkBox12klassSetOpen.Text = "В нашем образовательном учреждении есть 12-е классы"
        Me.ChkBox12klassSetOpen.UseVisualStyleBackColor = False
        '
        'Lbl12KlassyEnableHdr
        '
        Me.Lbl12KlassyEnableHdr.AutoSize = True
        Me.Lbl12KlassyEnableHdr.BackColor = System.Drawing.Color.Transparent
        Me.Lbl12KlassyEnableHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lbl12KlassyEnableHdr.Location = New System.Drawing.Point(651, 10)
        Me.Lbl12KlassyEnableHdr.Name = "Lbl12KlassyEnableHdr"
        Me.Lbl12KlassyEnableHdr.Size = New System.Drawing.Size(258, 46)
        Me.Lbl12KlassyEnableHdr.TabIndex = 1
        Me.Lbl12KlassyEnableHdr.Text = "ВНИМАНИЕ!"
        '
        'Lbl12KlassyEnableTxt
        '
        Me.Lbl12KlassyEnableTxt.BackColor = System.Drawing.Color.Transparent
        Me.Lbl12KlassyEnableTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lbl12KlassyEnableTxt.Location = New System.Drawing.Point(125, 75)
        Me.Lbl12KlassyEnableTxt.Name = "Lbl12KlassyEnableTxt"
        Me.Lbl12KlassyEnableTxt.Size = New System.Drawing.Size(708, 75)
        Me.Lbl12KlassyEnableTxt.TabIndex = 0
        Me.Lbl12KlassyEnableTxt.Text = "НЕ ИЗМЕНЯЙТЕ настройки данной вкладки," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "если в Вашем ОУ нет двенадцатых классов!"
        '
        'CmBxPrepod12s05
        '
        Me.CmBxPrepod12s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod12s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod12s05.Enabled = False
        Me.CmBxPrepod12s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod12s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod12s05.FormattingEnabled = True
        Me.CmBxPrepod12s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod12s05.Name = "CmBxPrepod12s05"
        Me.CmBxPrepod12s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod12s05.TabIndex = 19
        '
        'CmBxPrepod12s04
        '
        Me.CmBxPrepod12s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod12s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod12s04.Enabled = False
        Me.CmBxPrepod12s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod12s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod12s04.FormattingEnabled = True
        Me.CmBxPrepod12s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod12s04.Name = "CmBxPrepod12s04"
        Me.CmBxPrepod12s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod12s04.TabIndex = 17
        '
        'CmBxPrepod12s03
        '
        Me.CmBxPrepod12s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod12s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod12s03.Enabled = False
        Me.CmBxPrepod12s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod12s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod12s03.FormattingEnabled = True
        Me.CmBxPrepod12s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod12s03.Name = "CmBxPrepod12s03"
        Me.CmBxPrepod12s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod12s03.TabIndex = 15
        '
        'CmBxPrepod12s02
        '
        Me.CmBxPrepod12s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod12s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod12s02.Enabled = False
        Me.CmBxPrepod12s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod12s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod12s02.FormattingEnabled = True
        Me.CmBxPrepod12s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod12s02.Name = "CmBxPrepod12s02"
        Me.CmBxPrepod12s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod12s02.TabIndex = 13
        '
        'CmBxPrepod12s01
        '
        Me.CmBxPrepod12s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod12s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod12s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod12s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod12s01.FormattingEnabled = True
        Me.CmBxPrepod12s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod12s01.Name = "CmBxPrepod12s01"
        Me.CmBxPrepod12s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod12s01.TabIndex = 11
        '
        'CmBxUchnKlv12s05
        '
        Me.CmBxUchnKlv12s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv12s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv12s05.Enabled = False
        Me.CmBxUchnKlv12s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv12s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv12s05.FormattingEnabled = True
        Me.CmBxUchnKlv12s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv12s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv12s05.Name = "CmBxUchnKlv12s05"
        Me.CmBxUchnKlv12s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv12s05.TabIndex = 18
        '
        'CmBxUchnKlv12s04
        '
        Me.CmBxUchnKlv12s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv12s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv12s04.Enabled = False
        Me.CmBxUchnKlv12s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv12s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv12s04.FormattingEnabled = True
    End Sub

End Class
