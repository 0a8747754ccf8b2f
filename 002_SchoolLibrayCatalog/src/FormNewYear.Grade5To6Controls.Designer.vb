Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()

        '
        'CmBxPrepod5s08
        '
        Me.CmBxPrepod5s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod5s08.Enabled = False
        Me.CmBxPrepod5s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod5s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod5s08.FormattingEnabled = True
        Me.CmBxPrepod5s08.Location = New System.Drawing.Point(1250, 200)
        Me.CmBxPrepod5s08.MaxLength = 100
        Me.CmBxPrepod5s08.Name = "CmBxPrepod5s08"
        Me.CmBxPrepod5s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod5s08.Sorted = True
        Me.CmBxPrepod5s08.TabIndex = 41
        '
        'LblKlassNum5s08
        '
        Me.LblKlassNum5s08.AutoSize = True
        Me.LblKlassNum5s08.Enabled = False
        Me.LblKlassNum5s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum5s08.Location = New System.Drawing.Point(1247, 90)
        Me.LblKlassNum5s08.Name = "LblKlassNum5s08"
        Me.LblKlassNum5s08.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum5s08.TabIndex = 200
        Me.LblKlassNum5s08.Text = "5-ый"
        '
        'RBtt5s08
        '
        Me.RBtt5s08.AutoSize = True
        Me.RBtt5s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt5s08.Location = New System.Drawing.Point(1250, 50)
        Me.RBtt5s08.Name = "RBtt5s08"
        Me.RBtt5s08.Size = New System.Drawing.Size(73, 20)
        Me.RBtt5s08.TabIndex = 15
        Me.RBtt5s08.TabStop = True
        Me.RBtt5s08.Text = "восемь"
        Me.RBtt5s08.UseVisualStyleBackColor = True
        '
        'LblPrepod5s07
        '
        Me.LblPrepod5s07.AutoSize = True
        Me.LblPrepod5s07.Enabled = False
        Me.LblPrepod5s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod5s07.Location = New System.Drawing.Point(1075, 180)
        Me.LblPrepod5s07.Name = "LblPrepod5s07"
        Me.LblPrepod5s07.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod5s07.TabIndex = 200
        Me.LblPrepod5s07.Text = "Учитель"
        '
        'LblLiter5s07
        '
        Me.LblLiter5s07.AutoSize = True
        Me.LblLiter5s07.Enabled = False
        Me.LblLiter5s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter5s07.Location = New System.Drawing.Point(1122, 86)
        Me.LblLiter5s07.Name = "LblLiter5s07"
        Me.LblLiter5s07.Size = New System.Drawing.Size(27, 24)
        Me.LblLiter5s07.TabIndex = 200
        Me.LblLiter5s07.Text = "Ж"
        '
        'LblUchnKlv5s07
        '
        Me.LblUchnKlv5s07.AutoSize = True
        Me.LblUchnKlv5s07.Enabled = False
        Me.LblUchnKlv5s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv5s07.Location = New System.Drawing.Point(1075, 120)
        Me.LblUchnKlv5s07.Name = "LblUchnKlv5s07"
        Me.LblUchnKlv5s07.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv5s07.TabIndex = 200
        Me.LblUchnKlv5s07.Text = "Учащихся"
        '
        'CmBxUchnKlv5s07
        '
        Me.CmBxUchnKlv5s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv5s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv5s07.Enabled = False
        Me.CmBxUchnKlv5s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv5s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv5s07.FormattingEnabled = True
        Me.CmBxUchnKlv5s07.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv5s07.Location = New System.Drawing.Point(1075, 140)
        Me.CmBxUchnKlv5s07.Name = "CmBxUchnKlv5s07"
        Me.CmBxUchnKlv5s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv5s07.TabIndex = 37
        '
        'CmBxPrepod5s07
        '
        Me.CmBxPrepod5s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod5s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod5s07.Enabled = False
        Me.CmBxPrepod5s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod5s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod5s07.FormattingEnabled = True
        Me.CmBxPrepod5s07.Location = New System.Drawing.Point(1075, 200)
        Me.CmBxPrepod5s07.MaxLength = 100
        Me.CmBxPrepod5s07.Name = "CmBxPrepod5s07"
        Me.CmBxPrepod5s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod5s07.Sorted = True
        Me.CmBxPrepod5s07.TabIndex = 38
        '
        'LblKlassNum5s07
        '
        Me.LblKlassNum5s07.AutoSize = True
        Me.LblKlassNum5s07.Enabled = False
        Me.LblKlassNum5s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum5s07.Location = New System.Drawing.Point(1072, 90)
        Me.LblKlassNum5s07.Name = "LblKlassNum5s07"
        Me.LblKlassNum5s07.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum5s07.TabIndex = 200
        Me.LblKlassNum5s07.Text = "5-ый"
        '
        'RBtt5s07
        '
        Me.RBtt5s07.AutoSize = True
        Me.RBtt5s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt5s07.Location = New System.Drawing.Point(1075, 50)
        Me.RBtt5s07.Name = "RBtt5s07"
        Me.RBtt5s07.Size = New System.Drawing.Size(57, 20)
        Me.RBtt5s07.TabIndex = 14
        Me.RBtt5s07.TabStop = True
        Me.RBtt5s07.Text = "семь"
        Me.RBtt5s07.UseVisualStyleBackColor = True
        '
        'LblSdvigProgressBar05
        '
        Me.LblSdvigProgressBar05.Location = New System.Drawing.Point(1720, 0)
        Me.LblSdvigProgressBar05.Name = "LblSdvigProgressBar05"
        Me.LblSdvigProgressBar05.Size = New System.Drawing.Size(70, 20)
        Me.LblSdvigProgressBar05.TabIndex = 323
        '
        'LblParallelHdr05
        '
        Me.LblParallelHdr05.AutoSize = True
        Me.LblParallelHdr05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr05.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr05.Name = "LblParallelHdr05"
        Me.LblParallelHdr05.Size = New System.Drawing.Size(416, 15)
        Me.LblParallelHdr05.TabIndex = 200
        Me.LblParallelHdr05.Text = "КОЛИЧЕСТВО ПЯТЫХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'LblPrepod5s06
        '
        Me.LblPrepod5s06.AutoSize = True
        Me.LblPrepod5s06.Enabled = False
        Me.LblPrepod5s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod5s06.Location = New System.Drawing.Point(900, 180)
        Me.LblPrepod5s06.Name = "LblPrepod5s06"
        Me.LblPrepod5s06.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod5s06.TabIndex = 200
        Me.LblPrepod5s06.Text = "Учитель"
        '
        'LblLiter5s06
        '
        Me.LblLiter5s06.AutoSize = True
        Me.LblLiter5s06.Enabled = False
        Me.LblLiter5s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter5s06.Location = New System.Drawing.Point(947, 86)
        Me.LblLiter5s06.Name = "LblLiter5s06"
        Me.LblLiter5s06.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter5s06.TabIndex = 200
        Me.LblLiter5s06.Text = "Е"
        '
        'LblUchnKlv5s06
        '
        Me.LblUchnKlv5s06.AutoSize = True
        Me.LblUchnKlv5s06.Enabled = False
        Me.LblUchnKlv5s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv5s06.Location = New System.Drawing.Point(900, 120)
        Me.LblUchnKlv5s06.Name = "LblUchnKlv5s06"
        Me.LblUchnKlv5s06.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv5s06.TabIndex = 200
        Me.LblUchnKlv5s06.Text = "Учащихся"
        '
        'CmBxUchnKlv5s06
        '
        Me.CmBxUchnKlv5s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv5s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv5s06.Enabled = False
        Me.CmBxUchnKlv5s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv5s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv5s06.FormattingEnabled = True
        Me.CmBxUchnKlv5s06.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv5s06.Location = New System.Drawing.Point(900, 140)
        Me.CmBxUchnKlv5s06.Name = "CmBxUchnKlv5s06"
        Me.CmBxUchnKlv5s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv5s06.TabIndex = 34
        '
        'CmBxPrepod5s06
        '
        Me.CmBxPrepod5s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod5s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod5s06.Enabled = False
        Me.CmBxPrepod5s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod5s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod5s06.FormattingEnabled = True
        Me.CmBxPrepod5s06.Location = New System.Drawing.Point(900, 200)
        Me.CmBxPrepod5s06.MaxLength = 100
        Me.CmBxPrepod5s06.Name = "CmBxPrepod5s06"
        Me.CmBxPrepod5s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod5s06.Sorted = True
        Me.CmBxPrepod5s06.TabIndex = 35
        '
        'LblKlassNum5s06
        '
        Me.LblKlassNum5s06.AutoSize = True
        Me.LblKlassNum5s06.Enabled = False
        Me.LblKlassNum5s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum5s06.Location = New System.Drawing.Point(899, 90)
        Me.LblKlassNum5s06.Name = "LblKlassNum5s06"
        Me.LblKlassNum5s06.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum5s06.TabIndex = 200
        Me.LblKlassNum5s06.Text = "5-ый"
        '
        'RBtt5s06
        '
        Me.RBtt5s06.AutoSize = True
        Me.RBtt5s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt5s06.Location = New System.Drawing.Point(900, 50)
        Me.RBtt5s06.Name = "RBtt5s06"
        Me.RBtt5s06.Size = New System.Drawing.Size(64, 20)
        Me.RBtt5s06.TabIndex = 13
        Me.RBtt5s06.TabStop = True
        Me.RBtt5s06.Text = "шесть"
        Me.RBtt5s06.UseVisualStyleBackColor = True
        '
        'LblUchnKlv5s05
        '
        Me.LblUchnKlv5s05.AutoSize = True
        Me.LblUchnKlv5s05.Enabled = False
        Me.LblUchnKlv5s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv5s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv5s05.Name = "LblUchnKlv5s05"
        Me.LblUchnKlv5s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv5s05.TabIndex = 200
        Me.LblUchnKlv5s05.Text = "Учащихся"
        '
        'CmBxUchnKlv5s05
        '
        Me.CmBxUchnKlv5s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv5s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv5s05.Enabled = False
        Me.CmBxUchnKlv5s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv5s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv5s05.FormattingEnabled = True
        Me.CmBxUchnKlv5s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv5s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv5s05.Name = "CmBxUchnKlv5s05"
        Me.CmBxUchnKlv5s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv5s05.TabIndex = 31
        '
        'LblUchnKlv5s04
        '
        Me.LblUchnKlv5s04.AutoSize = True
        Me.LblUchnKlv5s04.Enabled = False
        Me.LblUchnKlv5s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv5s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv5s04.Name = "LblUchnKlv5s04"
        Me.LblUchnKlv5s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv5s04.TabIndex = 200
        Me.LblUchnKlv5s04.Text = "Учащихся"
        '
        'CmBxUchnKlv5s04
        '
        Me.CmBxUchnKlv5s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv5s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv5s04.Enabled = False
        Me.CmBxUchnKlv5s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv5s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv5s04.FormattingEnabled = True
        Me.CmBxUchnKlv5s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv5s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv5s04.Name = "CmBxUchnKlv5s04"
        Me.CmBxUchnKlv5s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv5s04.TabIndex = 28
        '
        'LblUchnKlv5s03
        '
        Me.LblUchnKlv5s03.AutoSize = True
        Me.LblUchnKlv5s03.Enabled = False
        Me.LblUchnKlv5s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv5s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv5s03.Name = "LblUchnKlv5s03"
        Me.LblUchnKlv5s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv5s03.TabIndex = 200
        Me.LblUchnKlv5s03.Text = "Учащихся"
        '
        'CmBxUchnKlv5s03
        '
        Me.CmBxUchnKlv5s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv5s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv5s03.Enabled = False
        Me.CmBxUchnKlv5s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv5s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv5s03.FormattingEnabled = True
        Me.CmBxUchnKlv5s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv5s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv5s03.Name = "CmBxUchnKlv5s03"
        Me.CmBxUchnKlv5s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv5s03.TabIndex = 25
        '
        'LblUchnKlv5s02
        '
        Me.LblUchnKlv5s02.AutoSize = True
        Me.LblUchnKlv5s02.Enabled = False
        Me.LblUchnKlv5s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv5s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv5s02.Name = "LblUchnKlv5s02"
        Me.LblUchnKlv5s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv5s02.TabIndex = 200
        Me.LblUchnKlv5s02.Text = "Учащихся"
        '
        'CmBxUchnKlv5s02
        '
        Me.CmBxUchnKlv5s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv5s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv5s02.Enabled = False
        Me.CmBxUchnKlv5s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv5s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv5s02.FormattingEnabled = True
        Me.CmBxUchnKlv5s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv5s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv5s02.Name = "CmBxUchnKlv5s02"
        Me.CmBxUchnKlv5s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv5s02.TabIndex = 22
        '
        'LblUchnKlv5s01
        '
        Me.LblUchnKlv5s01.AutoSize = True
        Me.LblUchnKlv5s01.Enabled = False
        Me.LblUchnKlv5s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv5s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv5s01.Name = "LblUchnKlv5s01"
        Me.LblUchnKlv5s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv5s01.TabIndex = 200
        Me.LblUchnKlv5s01.Text = "Учащихся"
        '
        'CmBxUchnKlv5s01
        '
        Me.CmBxUchnKlv5s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv5s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv5s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv5s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv5s01.FormattingEnabled = True
        Me.CmBxUchnKlv5s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv5s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv5s01.Name = "CmBxUchnKlv5s01"
        Me.CmBxUchnKlv5s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv5s01.TabIndex = 19
        '
        'LblLiter5s05
        '
        Me.LblLiter5s05.AutoSize = True
        Me.LblLiter5s05.Enabled = False
        Me.LblLiter5s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter5s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter5s05.Name = "LblLiter5s05"
        Me.LblLiter5s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter5s05.TabIndex = 200
        Me.LblLiter5s05.Text = "Д"
        '
        'LblLiter5s04
        '
        Me.LblLiter5s04.AutoSize = True
        Me.LblLiter5s04.Enabled = False
        Me.LblLiter5s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter5s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter5s04.Name = "LblLiter5s04"
        Me.LblLiter5s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter5s04.TabIndex = 200
        Me.LblLiter5s04.Text = "Г"
        '
        'LblLiter5s03
        '
        Me.LblLiter5s03.AutoSize = True
        Me.LblLiter5s03.Enabled = False
        Me.LblLiter5s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter5s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter5s03.Name = "LblLiter5s03"
        Me.LblLiter5s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter5s03.TabIndex = 200
        Me.LblLiter5s03.Text = "В"
        '
        'LblLiter5s02
        '
        Me.LblLiter5s02.AutoSize = True
        Me.LblLiter5s02.Enabled = False
        Me.LblLiter5s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter5s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter5s02.Name = "LblLiter5s02"
        Me.LblLiter5s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter5s02.TabIndex = 200
        Me.LblLiter5s02.Text = "Б"
        '
        'LblLiter5s01
        '
        Me.LblLiter5s01.AutoSize = True
        Me.LblLiter5s01.Enabled = False
        Me.LblLiter5s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter5s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter5s01.Name = "LblLiter5s01"
        Me.LblLiter5s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter5s01.TabIndex = 200
        Me.LblLiter5s01.Text = "А"
        '
        'CmBxPrepod5s05
        '
        Me.CmBxPrepod5s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod5s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod5s05.Enabled = False
        Me.CmBxPrepod5s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod5s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod5s05.FormattingEnabled = True
        Me.CmBxPrepod5s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod5s05.MaxLength = 100
        Me.CmBxPrepod5s05.Name = "CmBxPrepod5s05"
        Me.CmBxPrepod5s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod5s05.Sorted = True
        Me.CmBxPrepod5s05.TabIndex = 32
        '
        'LblPrepod5s05
        '
        Me.LblPrepod5s05.AutoSize = True
        Me.LblPrepod5s05.Enabled = False
        Me.LblPrepod5s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod5s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod5s05.Name = "LblPrepod5s05"
        Me.LblPrepod5s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod5s05.TabIndex = 200
        Me.LblPrepod5s05.Text = "Учитель"
        '
        'CmBxPrepod5s04
        '
        Me.CmBxPrepod5s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod5s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod5s04.Enabled = False
        Me.CmBxPrepod5s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod5s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod5s04.FormattingEnabled = True
        Me.CmBxPrepod5s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod5s04.MaxLength = 100
        Me.CmBxPrepod5s04.Name = "CmBxPrepod5s04"
        Me.CmBxPrepod5s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod5s04.Sorted = True
        Me.CmBxPrepod5s04.TabIndex = 29
        '
        'LblPrepod5s04
        '
        Me.LblPrepod5s04.AutoSize = True
        Me.LblPrepod5s04.Enabled = False
        Me.LblPrepod5s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod5s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod5s04.Name = "LblPrepod5s04"
        Me.LblPrepod5s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod5s04.TabIndex = 200
        Me.LblPrepod5s04.Text = "Учитель"
        '
        'CmBxPrepod5s03
        '
        Me.CmBxPrepod5s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod5s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod5s03.Enabled = False
        Me.CmBxPrepod5s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod5s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod5s03.FormattingEnabled = True
        Me.CmBxPrepod5s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod5s03.MaxLength = 100
        Me.CmBxPrepod5s03.Name = "CmBxPrepod5s03"
        Me.CmBxPrepod5s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod5s03.Sorted = True
        Me.CmBxPrepod5s03.TabIndex = 26
        '
        'LblPrepod5s03
        '
        Me.LblPrepod5s03.AutoSize = True
        Me.LblPrepod5s03.Enabled = False
        Me.LblPrepod5s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod5s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod5s03.Name = "LblPrepod5s03"
        Me.LblPrepod5s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod5s03.TabIndex = 200
        Me.LblPrepod5s03.Text = "Учитель"
        '
        'CmBxPrepod5s02
        '
        Me.CmBxPrepod5s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod5s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod5s02.Enabled = False
        Me.CmBxPrepod5s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod5s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod5s02.FormattingEnabled = True
        Me.CmBxPrepod5s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod5s02.MaxLength = 100
        Me.CmBxPrepod5s02.Name = "CmBxPrepod5s02"
        Me.CmBxPrepod5s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod5s02.Sorted = True
        Me.CmBxPrepod5s02.TabIndex = 23
        '
        'LblPrepod5s02
        '
        Me.LblPrepod5s02.AutoSize = True
        Me.LblPrepod5s02.Enabled = False
        Me.LblPrepod5s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod5s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod5s02.Name = "LblPrepod5s02"
        Me.LblPrepod5s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod5s02.TabIndex = 200
        Me.LblPrepod5s02.Text = "Учитель"
        '
        'CmBxPrepod5s01
        '
        Me.CmBxPrepod5s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod5s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod5s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod5s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod5s01.FormattingEnabled = True
        Me.CmBxPrepod5s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod5s01.MaxLength = 100
        Me.CmBxPrepod5s01.Name = "CmBxPrepod5s01"
        Me.CmBxPrepod5s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod5s01.Sorted = True
        Me.CmBxPrepod5s01.TabIndex = 20
        '
        'LblPrepod5s01
        '
        Me.LblPrepod5s01.AutoSize = True
        Me.LblPrepod5s01.Enabled = False
        Me.LblPrepod5s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod5s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod5s01.Name = "LblPrepod5s01"
        Me.LblPrepod5s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod5s01.TabIndex = 200
        Me.LblPrepod5s01.Text = "Учитель"
        '
        'LblKlassNum5s05
        '
        Me.LblKlassNum5s05.AutoSize = True
        Me.LblKlassNum5s05.Enabled = False
        Me.LblKlassNum5s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum5s05.Location = New System.Drawing.Point(724, 90)
        Me.LblKlassNum5s05.Name = "LblKlassNum5s05"
        Me.LblKlassNum5s05.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum5s05.TabIndex = 200
        Me.LblKlassNum5s05.Text = "5-ый"
        '
        'LblKlassNum5s04
        '
        Me.LblKlassNum5s04.AutoSize = True
        Me.LblKlassNum5s04.Enabled = False
        Me.LblKlassNum5s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum5s04.Location = New System.Drawing.Point(549, 90)
        Me.LblKlassNum5s04.Name = "LblKlassNum5s04"
        Me.LblKlassNum5s04.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum5s04.TabIndex = 200
        Me.LblKlassNum5s04.Text = "5-ый"
        '
        'LblKlassNum5s03
        '
        Me.LblKlassNum5s03.AutoSize = True
        Me.LblKlassNum5s03.Enabled = False
        Me.LblKlassNum5s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum5s03.Location = New System.Drawing.Point(374, 90)
        Me.LblKlassNum5s03.Name = "LblKlassNum5s03"
        Me.LblKlassNum5s03.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum5s03.TabIndex = 200
        Me.LblKlassNum5s03.Text = "5-ый"
        '
        'LblKlassNum5s02
        '
        Me.LblKlassNum5s02.AutoSize = True
        Me.LblKlassNum5s02.Enabled = False
        Me.LblKlassNum5s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum5s02.Location = New System.Drawing.Point(199, 90)
        Me.LblKlassNum5s02.Name = "LblKlassNum5s02"
        Me.LblKlassNum5s02.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum5s02.TabIndex = 200
        Me.LblKlassNum5s02.Text = "5-ый"
        '
        'LblKlassNum5s01
        '
        Me.LblKlassNum5s01.AutoSize = True
        Me.LblKlassNum5s01.Enabled = False
        Me.LblKlassNum5s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum5s01.Location = New System.Drawing.Point(24, 90)
        Me.LblKlassNum5s01.Name = "LblKlassNum5s01"
        Me.LblKlassNum5s01.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum5s01.TabIndex = 200
        Me.LblKlassNum5s01.Text = "5-ый"
        '
        'RBtt5s05
        '
        Me.RBtt5s05.AutoSize = True
        Me.RBtt5s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt5s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt5s05.Name = "RBtt5s05"
        Me.RBtt5s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt5s05.TabIndex = 12
        Me.RBtt5s05.TabStop = True
        Me.RBtt5s05.Text = "пять"
        Me.RBtt5s05.UseVisualStyleBackColor = True
        '
        'RBtt5s04
        '
        Me.RBtt5s04.AutoSize = True
        Me.RBtt5s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt5s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt5s04.Name = "RBtt5s04"
        Me.RBtt5s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt5s04.TabIndex = 11
        Me.RBtt5s04.TabStop = True
        Me.RBtt5s04.Text = "четыре"
        Me.RBtt5s04.UseVisualStyleBackColor = True
        '
        'RBtt5s03
        '
        Me.RBtt5s03.AutoSize = True
        Me.RBtt5s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt5s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt5s03.Name = "RBtt5s03"
        Me.RBtt5s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt5s03.TabIndex = 10
        Me.RBtt5s03.TabStop = True
        Me.RBtt5s03.Text = "три"
        Me.RBtt5s03.UseVisualStyleBackColor = True
        '
        'RBtt5s02
        '
        Me.RBtt5s02.AutoSize = True
        Me.RBtt5s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt5s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt5s02.Name = "RBtt5s02"
        Me.RBtt5s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt5s02.TabIndex = 9
        Me.RBtt5s02.TabStop = True
        Me.RBtt5s02.Text = "два"
        Me.RBtt5s02.UseVisualStyleBackColor = True
        '
        'RBtt5s01
        '
        Me.RBtt5s01.AutoSize = True
        Me.RBtt5s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt5s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt5s01.Name = "RBtt5s01"
        Me.RBtt5s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt5s01.TabIndex = 8
        Me.RBtt5s01.TabStop = True
        Me.RBtt5s01.Text = "один"
        Me.RBtt5s01.UseVisualStyleBackColor = True
        '
        'TP06
        '
        Me.TP06.AutoScroll = True
        Me.TP06.Controls.Add(Me.TxtBxLitMnl06s10)
        Me.TP06.Controls.Add(Me.TxtBxLitMnl06s09)
        Me.TP06.Controls.Add(Me.TxtBxLitMnl06s08)
        Me.TP06.Controls.Add(Me.TxtBxLitMnl06s07)
        Me.TP06.Controls.Add(Me.TxtBxLitMnl06s06)
        Me.TP06.Controls.Add(Me.TxtBxLitMnl06s05)
        Me.TP06.Controls.Add(Me.TxtBxLitMnl06s04)
        Me.TP06.Controls.Add(Me.TxtBxLitMnl06s03)
        Me.TP06.Controls.Add(Me.TxtBxLitMnl06s02)
        Me.TP06.Controls.Add(Me.TxtBxLitMnl06s01)
        Me.TP06.Controls.Add(Me.LblPrepod6s10)
        Me.TP06.Controls.Add(Me.LblLiter6s10)
        Me.TP06.Controls.Add(Me.LblUchnKlv6s10)
        Me.TP06.Controls.Add(Me.CmBxUchnKlv6s10)
        Me.TP06.Controls.Add(Me.CmBxPrepod6s10)
        Me.TP06.Controls.Add(Me.LblKlassNum6s10)
        Me.TP06.Controls.Add(Me.RBtt6s10)
        Me.TP06.Controls.Add(Me.LblPrepod6s09)
        Me.TP06.Controls.Add(Me.LblLiter6s09)
        Me.TP06.Controls.Add(Me.LblUchnKlv6s09)
        Me.TP06.Controls.Add(Me.CmBxUchnKlv6s09)
        Me.TP06.Controls.Add(Me.CmBxPrepod6s09)
        Me.TP06.Controls.Add(Me.LblKlassNum6s09)
        Me.TP06.Controls.Add(Me.RBtt6s09)
        Me.TP06.Controls.Add(Me.LblPrepod6s08)
        Me.TP06.Controls.Add(Me.LblLiter6s08)
        Me.TP06.Controls.Add(Me.LblUchnKlv6s08)
        Me.TP06.Controls.Add(Me.CmBxUchnKlv6s08)
        Me.TP06.Controls.Add(Me.CmBxPrepod6s08)
        Me.TP06.Controls.Add(Me.LblKlassNum6s08)
        Me.TP06.Controls.Add(Me.RBtt6s08)
        Me.TP06.Controls.Add(Me.LblPrepod6s07)
        Me.TP06.Controls.Add(Me.LblLiter6s07)
        Me.TP06.Controls.Add(Me.LblUchnKlv6s07)
        Me.TP06.Controls.Add(Me.CmBxUchnKlv6s07)
        Me.TP06.Controls.Add(Me.CmBxPrepod6s07)
        Me.TP06.Controls.Add(Me.LblKlassNum6s07)
        Me.TP06.Controls.Add(Me.RBtt6s07)
        Me.TP06.Controls.Add(Me.LblSdvigProgressBar06)
        Me.TP06.Controls.Add(Me.LblParallelHdr06)
        Me.TP06.Controls.Add(Me.LblPrepod6s06)
        Me.TP06.Controls.Add(Me.LblLiter6s06)
        Me.TP06.Controls.Add(Me.LblUchnKlv6s06)
        Me.TP06.Controls.Add(Me.CmBxUchnKlv6s06)
        Me.TP06.Controls.Add(Me.CmBxPrepod6s06)
        Me.TP06.Controls.Add(Me.LblKlassNum6s06)
        Me.TP06.Controls.Add(Me.RBtt6s06)
        Me.TP06.Controls.Add(Me.LblUchnKlv6s05)
        Me.TP06.Controls.Add(Me.CmBxUchnKlv6s05)
        Me.TP06.Controls.Add(Me.LblUchnKlv6s04)
        Me.TP06.Controls.Add(Me.CmBxUchnKlv6s04)
        Me.TP06.Controls.Add(Me.LblUchnKlv6s03)
        Me.TP06.Controls.Add(Me.CmBxUchnKlv6s03)
        Me.TP06.Controls.Add(Me.LblUchnKlv6s02)
        Me.TP06.Controls.Add(Me.CmBxUchnKlv6s02)
        Me.TP06.Controls.Add(Me.LblUchnKlv6s01)
        Me.TP06.Controls.Add(Me.CmBxUchnKlv6s01)
        Me.TP06.Controls.Add(Me.LblLiter6s05)
        Me.TP06.Controls.Add(Me.LblLiter6s04)
        Me.TP06.Controls.Add(Me.LblLiter6s03)
        Me.TP06.Controls.Add(Me.LblLiter6s02)
        Me.TP06.Controls.Add(Me.LblLiter6s01)
        Me.TP06.Controls.Add(Me.CmBxPrepod6s05)
        Me.TP06.Controls.Add(Me.LblPrepod6s05)
        Me.TP06.Controls.Add(Me.CmBxPrepod6s04)
        Me.TP06.Controls.Add(Me.LblPrepod6s04)
        Me.TP06.Controls.Add(Me.CmBxPrepod6s03)
        Me.TP06.Controls.Add(Me.LblPrepod6s03)
        Me.TP06.Controls.Add(Me.CmBxPrepod6s02)
        Me.TP06.Controls.Add(Me.LblPrepod6s02)
        Me.TP06.Controls.Add(Me.CmBxPrepod6s01)
        Me.TP06.Controls.Add(Me.LblPrepod6s01)
        Me.TP06.Controls.Add(Me.LblKlassNum6s05)
        Me.TP06.Controls.Add(Me.LblKlassNum6s04)
        Me.TP06.Controls.Add(Me.LblKlassNum6s03)
        Me.TP06.Controls.Add(Me.LblKlassNum6s02)
        Me.TP06.Controls.Add(Me.LblKlassNum6s01)
        Me.TP06.Controls.Add(Me.RBtt6s05)
        Me.TP06.Controls.Add(Me.RBtt6s04)
        Me.TP06.Controls.Add(Me.RBtt6s03)
        Me.TP06.Controls.Add(Me.RBtt6s02)
        Me.TP06.Controls.Add(Me.RBtt6s01)
        Me.TP06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TP06.Location = New System.Drawing.Point(4, 22)
        Me.TP06.Name = "TP06"
        Me.TP06.Size = New System.Drawing.Size(932, 287)
        Me.TP06.TabIndex = 5
        Me.TP06.Text = "6-ые"
        Me.TP06.UseVisualStyleBackColor = True
        '
        'TxtBxLitMnl06s10
        '
        Me.TxtBxLitMnl06s10.Enabled = False
        Me.TxtBxLitMnl06s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl06s10.Location = New System.Drawing.Point(1697, 84)
        Me.TxtBxLitMnl06s10.MaxLength = 2
        Me.TxtBxLitMnl06s10.Name = "TxtBxLitMnl06s10"
        Me.TxtBxLitMnl06s10.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl06s10.TabIndex = 45
        Me.TxtBxLitMnl06s10.Text = "К"
        '
        'TxtBxLitMnl06s09
        '
        Me.TxtBxLitMnl06s09.Enabled = False
        Me.TxtBxLitMnl06s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl06s09.Location = New System.Drawing.Point(1522, 84)
        Me.TxtBxLitMnl06s09.MaxLength = 2
        Me.TxtBxLitMnl06s09.Name = "TxtBxLitMnl06s09"
        Me.TxtBxLitMnl06s09.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl06s09.TabIndex = 42
        Me.TxtBxLitMnl06s09.Text = "И"
        '
        'TxtBxLitMnl06s08
        '
        Me.TxtBxLitMnl06s08.Enabled = False
        Me.TxtBxLitMnl06s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl06s08.Location = New System.Drawing.Point(1347, 84)
        Me.TxtBxLitMnl06s08.MaxLength = 2
        Me.TxtBxLitMnl06s08.Name = "TxtBxLitMnl06s08"
        Me.TxtBxLitMnl06s08.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl06s08.TabIndex = 39
        Me.TxtBxLitMnl06s08.Text = "З"
        '
        'TxtBxLitMnl06s07
        '
        Me.TxtBxLitMnl06s07.Enabled = False
        Me.TxtBxLitMnl06s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl06s07.Location = New System.Drawing.Point(1172, 84)
        Me.TxtBxLitMnl06s07.MaxLength = 2
        Me.TxtBxLitMnl06s07.Name = "TxtBxLitMnl06s07"
        Me.TxtBxLitMnl06s07.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl06s07.TabIndex = 36
        Me.TxtBxLitMnl06s07.Text = "Ж"
        '
        'TxtBxLitMnl06s06
        '
        Me.TxtBxLitMnl06s06.Enabled = False
        Me.TxtBxLitMnl06s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl06s06.Location = New System.Drawing.Point(997, 84)
        Me.TxtBxLitMnl06s06.MaxLength = 2
        Me.TxtBxLitMnl06s06.Name = "TxtBxLitMnl06s06"
        Me.TxtBxLitMnl06s06.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl06s06.TabIndex = 33
        Me.TxtBxLitMnl06s06.Text = "Е"
        '
        'TxtBxLitMnl06s05
        '
        Me.TxtBxLitMnl06s05.Enabled = False
        Me.TxtBxLitMnl06s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl06s05.Location = New System.Drawing.Point(822, 84)
        Me.TxtBxLitMnl06s05.MaxLength = 2
        Me.TxtBxLitMnl06s05.Name = "TxtBxLitMnl06s05"
        Me.TxtBxLitMnl06s05.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl06s05.TabIndex = 30
        Me.TxtBxLitMnl06s05.Text = "Д"
        '
        'TxtBxLitMnl06s04
        '
        Me.TxtBxLitMnl06s04.Enabled = False
        Me.TxtBxLitMnl06s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl06s04.Location = New System.Drawing.Point(647, 84)
        Me.TxtBxLitMnl06s04.MaxLength = 2
        Me.TxtBxLitMnl06s04.Name = "TxtBxLitMnl06s04"
        Me.TxtBxLitMnl06s04.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl06s04.TabIndex = 27
        Me.TxtBxLitMnl06s04.Text = "Г"
        '
        'TxtBxLitMnl06s03
        '
        Me.TxtBxLitMnl06s03.Enabled = False
    End Sub

End Class
