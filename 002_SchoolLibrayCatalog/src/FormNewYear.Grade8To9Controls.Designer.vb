Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    'NOTE: Процедура, требуемая для Конструктора форм Windows
    'Для ее изменения используйте Конструктор форм Windows.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        '
        'LblLiter8s07
        '
        Me.LblLiter8s07.Enabled = False
        Me.LblLiter8s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter8s07.Location = New System.Drawing.Point(1122, 86)
        Me.LblLiter8s07.Name = "LblLiter8s07"
        Me.LblLiter8s07.Size = New System.Drawing.Size(27, 24)
        Me.LblLiter8s07.TabIndex = 200
        Me.LblLiter8s07.Text = "Ж"
        '
        'LblUchnKlv8s07
        '
        Me.LblUchnKlv8s07.AutoSize = True
        Me.LblUchnKlv8s07.Enabled = False
        Me.LblUchnKlv8s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv8s07.Location = New System.Drawing.Point(1075, 120)
        Me.LblUchnKlv8s07.Name = "LblUchnKlv8s07"
        Me.LblUchnKlv8s07.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv8s07.TabIndex = 200
        Me.LblUchnKlv8s07.Text = "Учащихся"
        '
        'CmBxUchnKlv8s07
        '
        Me.CmBxUchnKlv8s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv8s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv8s07.Enabled = False
        Me.CmBxUchnKlv8s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv8s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv8s07.FormattingEnabled = True
        Me.CmBxUchnKlv8s07.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv8s07.Location = New System.Drawing.Point(1075, 140)
        Me.CmBxUchnKlv8s07.Name = "CmBxUchnKlv8s07"
        Me.CmBxUchnKlv8s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv8s07.TabIndex = 37
        '
        'CmBxPrepod8s07
        '
        Me.CmBxPrepod8s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod8s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod8s07.Enabled = False
        Me.CmBxPrepod8s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod8s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod8s07.FormattingEnabled = True
        Me.CmBxPrepod8s07.Location = New System.Drawing.Point(1075, 200)
        Me.CmBxPrepod8s07.MaxLength = 100
        Me.CmBxPrepod8s07.Name = "CmBxPrepod8s07"
        Me.CmBxPrepod8s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod8s07.Sorted = True
        Me.CmBxPrepod8s07.TabIndex = 38
        '
        'LblKlassNum8s07
        '
        Me.LblKlassNum8s07.AutoSize = True
        Me.LblKlassNum8s07.Enabled = False
        Me.LblKlassNum8s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum8s07.Location = New System.Drawing.Point(1072, 90)
        Me.LblKlassNum8s07.Name = "LblKlassNum8s07"
        Me.LblKlassNum8s07.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum8s07.TabIndex = 200
        Me.LblKlassNum8s07.Text = "8-ой"
        '
        'RBtt8s07
        '
        Me.RBtt8s07.AutoSize = True
        Me.RBtt8s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt8s07.Location = New System.Drawing.Point(1075, 50)
        Me.RBtt8s07.Name = "RBtt8s07"
        Me.RBtt8s07.Size = New System.Drawing.Size(57, 20)
        Me.RBtt8s07.TabIndex = 14
        Me.RBtt8s07.TabStop = True
        Me.RBtt8s07.Text = "семь"
        Me.RBtt8s07.UseVisualStyleBackColor = True
        '
        'LblSdvigProgressBar08
        '
        Me.LblSdvigProgressBar08.Location = New System.Drawing.Point(1720, 0)
        Me.LblSdvigProgressBar08.Name = "LblSdvigProgressBar08"
        Me.LblSdvigProgressBar08.Size = New System.Drawing.Size(70, 20)
        Me.LblSdvigProgressBar08.TabIndex = 323
        '
        'LblParallelHdr08
        '
        Me.LblParallelHdr08.AutoSize = True
        Me.LblParallelHdr08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr08.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr08.Name = "LblParallelHdr08"
        Me.LblParallelHdr08.Size = New System.Drawing.Size(437, 15)
        Me.LblParallelHdr08.TabIndex = 200
        Me.LblParallelHdr08.Text = "КОЛИЧЕСТВО ВОСЬМЫХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'LblPrepod8s06
        '
        Me.LblPrepod8s06.AutoSize = True
        Me.LblPrepod8s06.Enabled = False
        Me.LblPrepod8s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod8s06.Location = New System.Drawing.Point(900, 180)
        Me.LblPrepod8s06.Name = "LblPrepod8s06"
        Me.LblPrepod8s06.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod8s06.TabIndex = 200
        Me.LblPrepod8s06.Text = "Учитель"
        '
        'LblLiter8s06
        '
        Me.LblLiter8s06.AutoSize = True
        Me.LblLiter8s06.Enabled = False
        Me.LblLiter8s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter8s06.Location = New System.Drawing.Point(947, 86)
        Me.LblLiter8s06.Name = "LblLiter8s06"
        Me.LblLiter8s06.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter8s06.TabIndex = 200
        Me.LblLiter8s06.Text = "Е"
        '
        'LblUchnKlv8s06
        '
        Me.LblUchnKlv8s06.AutoSize = True
        Me.LblUchnKlv8s06.Enabled = False
        Me.LblUchnKlv8s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv8s06.Location = New System.Drawing.Point(900, 120)
        Me.LblUchnKlv8s06.Name = "LblUchnKlv8s06"
        Me.LblUchnKlv8s06.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv8s06.TabIndex = 200
        Me.LblUchnKlv8s06.Text = "Учащихся"
        '
        'CmBxUchnKlv8s06
        '
        Me.CmBxUchnKlv8s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv8s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv8s06.Enabled = False
        Me.CmBxUchnKlv8s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv8s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv8s06.FormattingEnabled = True
        Me.CmBxUchnKlv8s06.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv8s06.Location = New System.Drawing.Point(900, 140)
        Me.CmBxUchnKlv8s06.Name = "CmBxUchnKlv8s06"
        Me.CmBxUchnKlv8s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv8s06.TabIndex = 34
        '
        'CmBxPrepod8s06
        '
        Me.CmBxPrepod8s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod8s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod8s06.Enabled = False
        Me.CmBxPrepod8s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod8s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod8s06.FormattingEnabled = True
        Me.CmBxPrepod8s06.Location = New System.Drawing.Point(900, 200)
        Me.CmBxPrepod8s06.MaxLength = 100
        Me.CmBxPrepod8s06.Name = "CmBxPrepod8s06"
        Me.CmBxPrepod8s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod8s06.Sorted = True
        Me.CmBxPrepod8s06.TabIndex = 35
        '
        'LblKlassNum8s06
        '
        Me.LblKlassNum8s06.AutoSize = True
        Me.LblKlassNum8s06.Enabled = False
        Me.LblKlassNum8s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum8s06.Location = New System.Drawing.Point(899, 90)
        Me.LblKlassNum8s06.Name = "LblKlassNum8s06"
        Me.LblKlassNum8s06.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum8s06.TabIndex = 200
        Me.LblKlassNum8s06.Text = "8-ой"
        '
        'RBtt8s06
        '
        Me.RBtt8s06.AutoSize = True
        Me.RBtt8s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt8s06.Location = New System.Drawing.Point(900, 50)
        Me.RBtt8s06.Name = "RBtt8s06"
        Me.RBtt8s06.Size = New System.Drawing.Size(64, 20)
        Me.RBtt8s06.TabIndex = 13
        Me.RBtt8s06.TabStop = True
        Me.RBtt8s06.Text = "шесть"
        Me.RBtt8s06.UseVisualStyleBackColor = True
        '
        'LblUchnKlv8s05
        '
        Me.LblUchnKlv8s05.AutoSize = True
        Me.LblUchnKlv8s05.Enabled = False
        Me.LblUchnKlv8s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv8s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv8s05.Name = "LblUchnKlv8s05"
        Me.LblUchnKlv8s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv8s05.TabIndex = 48
        Me.LblUchnKlv8s05.Text = "Учащихся"
        '
        'CmBxUchnKlv8s05
        '
        Me.CmBxUchnKlv8s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv8s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv8s05.Enabled = False
        Me.CmBxUchnKlv8s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv8s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv8s05.FormattingEnabled = True
        Me.CmBxUchnKlv8s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv8s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv8s05.Name = "CmBxUchnKlv8s05"
        Me.CmBxUchnKlv8s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv8s05.TabIndex = 31
        '
        'LblUchnKlv8s04
        '
        Me.LblUchnKlv8s04.AutoSize = True
        Me.LblUchnKlv8s04.Enabled = False
        Me.LblUchnKlv8s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv8s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv8s04.Name = "LblUchnKlv8s04"
        Me.LblUchnKlv8s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv8s04.TabIndex = 200
        Me.LblUchnKlv8s04.Text = "Учащихся"
        '
        'CmBxUchnKlv8s04
        '
        Me.CmBxUchnKlv8s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv8s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv8s04.Enabled = False
        Me.CmBxUchnKlv8s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv8s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv8s04.FormattingEnabled = True
        Me.CmBxUchnKlv8s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv8s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv8s04.Name = "CmBxUchnKlv8s04"
        Me.CmBxUchnKlv8s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv8s04.TabIndex = 28
        '
        'LblUchnKlv8s03
        '
        Me.LblUchnKlv8s03.AutoSize = True
        Me.LblUchnKlv8s03.Enabled = False
        Me.LblUchnKlv8s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv8s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv8s03.Name = "LblUchnKlv8s03"
        Me.LblUchnKlv8s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv8s03.TabIndex = 200
        Me.LblUchnKlv8s03.Text = "Учащихся"
        '
        'CmBxUchnKlv8s03
        '
        Me.CmBxUchnKlv8s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv8s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv8s03.Enabled = False
        Me.CmBxUchnKlv8s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv8s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv8s03.FormattingEnabled = True
        Me.CmBxUchnKlv8s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv8s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv8s03.Name = "CmBxUchnKlv8s03"
        Me.CmBxUchnKlv8s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv8s03.TabIndex = 25
        '
        'LblUchnKlv8s02
        '
        Me.LblUchnKlv8s02.AutoSize = True
        Me.LblUchnKlv8s02.Enabled = False
        Me.LblUchnKlv8s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv8s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv8s02.Name = "LblUchnKlv8s02"
        Me.LblUchnKlv8s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv8s02.TabIndex = 200
        Me.LblUchnKlv8s02.Text = "Учащихся"
        '
        'CmBxUchnKlv8s02
        '
        Me.CmBxUchnKlv8s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv8s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv8s02.Enabled = False
        Me.CmBxUchnKlv8s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv8s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv8s02.FormattingEnabled = True
        Me.CmBxUchnKlv8s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv8s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv8s02.Name = "CmBxUchnKlv8s02"
        Me.CmBxUchnKlv8s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv8s02.TabIndex = 22
        '
        'LblUchnKlv8s01
        '
        Me.LblUchnKlv8s01.AutoSize = True
        Me.LblUchnKlv8s01.Enabled = False
        Me.LblUchnKlv8s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv8s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv8s01.Name = "LblUchnKlv8s01"
        Me.LblUchnKlv8s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv8s01.TabIndex = 200
        Me.LblUchnKlv8s01.Text = "Учащихся"
        '
        'CmBxUchnKlv8s01
        '
        Me.CmBxUchnKlv8s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv8s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv8s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv8s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv8s01.FormattingEnabled = True
        Me.CmBxUchnKlv8s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv8s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv8s01.Name = "CmBxUchnKlv8s01"
        Me.CmBxUchnKlv8s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv8s01.TabIndex = 19
        '
        'LblLiter8s05
        '
        Me.LblLiter8s05.AutoSize = True
        Me.LblLiter8s05.Enabled = False
        Me.LblLiter8s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter8s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter8s05.Name = "LblLiter8s05"
        Me.LblLiter8s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter8s05.TabIndex = 200
        Me.LblLiter8s05.Text = "Д"
        '
        'LblLiter8s04
        '
        Me.LblLiter8s04.AutoSize = True
        Me.LblLiter8s04.Enabled = False
        Me.LblLiter8s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter8s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter8s04.Name = "LblLiter8s04"
        Me.LblLiter8s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter8s04.TabIndex = 200
        Me.LblLiter8s04.Text = "Г"
        '
        'LblLiter8s03
        '
        Me.LblLiter8s03.AutoSize = True
        Me.LblLiter8s03.Enabled = False
        Me.LblLiter8s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter8s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter8s03.Name = "LblLiter8s03"
        Me.LblLiter8s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter8s03.TabIndex = 200
        Me.LblLiter8s03.Text = "В"
        '
        'LblLiter8s02
        '
        Me.LblLiter8s02.AutoSize = True
        Me.LblLiter8s02.Enabled = False
        Me.LblLiter8s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter8s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter8s02.Name = "LblLiter8s02"
        Me.LblLiter8s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter8s02.TabIndex = 200
        Me.LblLiter8s02.Text = "Б"
        '
        'LblLiter8s01
        '
        Me.LblLiter8s01.AutoSize = True
        Me.LblLiter8s01.Enabled = False
        Me.LblLiter8s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter8s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter8s01.Name = "LblLiter8s01"
        Me.LblLiter8s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter8s01.TabIndex = 200
        Me.LblLiter8s01.Text = "А"
        '
        'CmBxPrepod8s05
        '
        Me.CmBxPrepod8s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod8s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod8s05.Enabled = False
        Me.CmBxPrepod8s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod8s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod8s05.FormattingEnabled = True
        Me.CmBxPrepod8s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod8s05.MaxLength = 100
        Me.CmBxPrepod8s05.Name = "CmBxPrepod8s05"
        Me.CmBxPrepod8s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod8s05.Sorted = True
        Me.CmBxPrepod8s05.TabIndex = 32
        '
        'LblPrepod8s05
        '
        Me.LblPrepod8s05.AutoSize = True
        Me.LblPrepod8s05.Enabled = False
        Me.LblPrepod8s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod8s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod8s05.Name = "LblPrepod8s05"
        Me.LblPrepod8s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod8s05.TabIndex = 200
        Me.LblPrepod8s05.Text = "Учитель"
        '
        'CmBxPrepod8s04
        '
        Me.CmBxPrepod8s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod8s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod8s04.Enabled = False
        Me.CmBxPrepod8s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod8s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod8s04.FormattingEnabled = True
        Me.CmBxPrepod8s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod8s04.MaxLength = 100
        Me.CmBxPrepod8s04.Name = "CmBxPrepod8s04"
        Me.CmBxPrepod8s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod8s04.Sorted = True
        Me.CmBxPrepod8s04.TabIndex = 29
        '
        'LblPrepod8s04
        '
        Me.LblPrepod8s04.AutoSize = True
        Me.LblPrepod8s04.Enabled = False
        Me.LblPrepod8s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod8s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod8s04.Name = "LblPrepod8s04"
        Me.LblPrepod8s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod8s04.TabIndex = 200
        Me.LblPrepod8s04.Text = "Учитель"
        '
        'CmBxPrepod8s03
        '
        Me.CmBxPrepod8s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod8s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod8s03.Enabled = False
        Me.CmBxPrepod8s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod8s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod8s03.FormattingEnabled = True
        Me.CmBxPrepod8s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod8s03.MaxLength = 100
        Me.CmBxPrepod8s03.Name = "CmBxPrepod8s03"
        Me.CmBxPrepod8s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod8s03.Sorted = True
        Me.CmBxPrepod8s03.TabIndex = 26
        '
        'LblPrepod8s03
        '
        Me.LblPrepod8s03.AutoSize = True
        Me.LblPrepod8s03.Enabled = False
        Me.LblPrepod8s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod8s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod8s03.Name = "LblPrepod8s03"
        Me.LblPrepod8s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod8s03.TabIndex = 200
        Me.LblPrepod8s03.Text = "Учитель"
        '
        'CmBxPrepod8s02
        '
        Me.CmBxPrepod8s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod8s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod8s02.Enabled = False
        Me.CmBxPrepod8s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod8s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod8s02.FormattingEnabled = True
        Me.CmBxPrepod8s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod8s02.MaxLength = 100
        Me.CmBxPrepod8s02.Name = "CmBxPrepod8s02"
        Me.CmBxPrepod8s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod8s02.Sorted = True
        Me.CmBxPrepod8s02.TabIndex = 23
        '
        'LblPrepod8s02
        '
        Me.LblPrepod8s02.AutoSize = True
        Me.LblPrepod8s02.Enabled = False
        Me.LblPrepod8s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod8s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod8s02.Name = "LblPrepod8s02"
        Me.LblPrepod8s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod8s02.TabIndex = 200
        Me.LblPrepod8s02.Text = "Учитель"
        '
        'CmBxPrepod8s01
        '
        Me.CmBxPrepod8s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod8s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod8s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod8s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod8s01.FormattingEnabled = True
        Me.CmBxPrepod8s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod8s01.MaxLength = 100
        Me.CmBxPrepod8s01.Name = "CmBxPrepod8s01"
        Me.CmBxPrepod8s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod8s01.Sorted = True
        Me.CmBxPrepod8s01.TabIndex = 20
        '
        'LblPrepod8s01
        '
        Me.LblPrepod8s01.AutoSize = True
        Me.LblPrepod8s01.Enabled = False
        Me.LblPrepod8s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod8s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod8s01.Name = "LblPrepod8s01"
        Me.LblPrepod8s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod8s01.TabIndex = 200
        Me.LblPrepod8s01.Text = "Учитель"
        '
        'LblKlassNum8s05
        '
        Me.LblKlassNum8s05.AutoSize = True
        Me.LblKlassNum8s05.Enabled = False
        Me.LblKlassNum8s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum8s05.Location = New System.Drawing.Point(724, 90)
        Me.LblKlassNum8s05.Name = "LblKlassNum8s05"
        Me.LblKlassNum8s05.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum8s05.TabIndex = 200
        Me.LblKlassNum8s05.Text = "8-ой"
        '
        'LblKlassNum8s04
        '
        Me.LblKlassNum8s04.AutoSize = True
        Me.LblKlassNum8s04.Enabled = False
        Me.LblKlassNum8s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum8s04.Location = New System.Drawing.Point(549, 90)
        Me.LblKlassNum8s04.Name = "LblKlassNum8s04"
        Me.LblKlassNum8s04.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum8s04.TabIndex = 200
        Me.LblKlassNum8s04.Text = "8-ой"
        '
        'LblKlassNum8s03
        '
        Me.LblKlassNum8s03.AutoSize = True
        Me.LblKlassNum8s03.Enabled = False
        Me.LblKlassNum8s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum8s03.Location = New System.Drawing.Point(374, 90)
        Me.LblKlassNum8s03.Name = "LblKlassNum8s03"
        Me.LblKlassNum8s03.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum8s03.TabIndex = 200
        Me.LblKlassNum8s03.Text = "8-ой"
        '
        'LblKlassNum8s02
        '
        Me.LblKlassNum8s02.AutoSize = True
        Me.LblKlassNum8s02.Enabled = False
        Me.LblKlassNum8s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum8s02.Location = New System.Drawing.Point(199, 90)
        Me.LblKlassNum8s02.Name = "LblKlassNum8s02"
        Me.LblKlassNum8s02.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum8s02.TabIndex = 200
        Me.LblKlassNum8s02.Text = "8-ой"
        '
        'LblKlassNum8s01
        '
        Me.LblKlassNum8s01.AutoSize = True
        Me.LblKlassNum8s01.Enabled = False
        Me.LblKlassNum8s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum8s01.Location = New System.Drawing.Point(24, 90)
        Me.LblKlassNum8s01.Name = "LblKlassNum8s01"
        Me.LblKlassNum8s01.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum8s01.TabIndex = 200
        Me.LblKlassNum8s01.Text = "8-ой"
        '
        'RBtt8s05
        '
        Me.RBtt8s05.AutoSize = True
        Me.RBtt8s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt8s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt8s05.Name = "RBtt8s05"
        Me.RBtt8s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt8s05.TabIndex = 12
        Me.RBtt8s05.TabStop = True
        Me.RBtt8s05.Text = "пять"
        Me.RBtt8s05.UseVisualStyleBackColor = True
        '
        'RBtt8s04
        '
        Me.RBtt8s04.AutoSize = True
        Me.RBtt8s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt8s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt8s04.Name = "RBtt8s04"
        Me.RBtt8s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt8s04.TabIndex = 11
        Me.RBtt8s04.TabStop = True
        Me.RBtt8s04.Text = "четыре"
        Me.RBtt8s04.UseVisualStyleBackColor = True
        '
        'RBtt8s03
        '
        Me.RBtt8s03.AutoSize = True
        Me.RBtt8s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt8s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt8s03.Name = "RBtt8s03"
        Me.RBtt8s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt8s03.TabIndex = 10
        Me.RBtt8s03.TabStop = True
        Me.RBtt8s03.Text = "три"
        Me.RBtt8s03.UseVisualStyleBackColor = True
        '
        'RBtt8s02
        '
        Me.RBtt8s02.AutoSize = True
        Me.RBtt8s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt8s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt8s02.Name = "RBtt8s02"
        Me.RBtt8s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt8s02.TabIndex = 9
        Me.RBtt8s02.TabStop = True
        Me.RBtt8s02.Text = "два"
        Me.RBtt8s02.UseVisualStyleBackColor = True
        '
        'RBtt8s01
        '
        Me.RBtt8s01.AutoSize = True
        Me.RBtt8s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt8s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt8s01.Name = "RBtt8s01"
        Me.RBtt8s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt8s01.TabIndex = 8
        Me.RBtt8s01.TabStop = True
        Me.RBtt8s01.Text = "один"
        Me.RBtt8s01.UseVisualStyleBackColor = True
        '
        'TP09
        '
        Me.TP09.AutoScroll = True
        Me.TP09.Controls.Add(Me.TxtBxLitMnl09s10)
        Me.TP09.Controls.Add(Me.TxtBxLitMnl09s09)
        Me.TP09.Controls.Add(Me.TxtBxLitMnl09s08)
        Me.TP09.Controls.Add(Me.TxtBxLitMnl09s07)
        Me.TP09.Controls.Add(Me.TxtBxLitMnl09s06)
        Me.TP09.Controls.Add(Me.TxtBxLitMnl09s05)
        Me.TP09.Controls.Add(Me.TxtBxLitMnl09s04)
        Me.TP09.Controls.Add(Me.TxtBxLitMnl09s03)
        Me.TP09.Controls.Add(Me.TxtBxLitMnl09s02)
        Me.TP09.Controls.Add(Me.TxtBxLitMnl09s01)
        Me.TP09.Controls.Add(Me.LblPrepod9s10)
        Me.TP09.Controls.Add(Me.LblLiter9s10)
        Me.TP09.Controls.Add(Me.LblUchnKlv9s10)
        Me.TP09.Controls.Add(Me.CmBxUchnKlv9s10)
        Me.TP09.Controls.Add(Me.CmBxPrepod9s10)
        Me.TP09.Controls.Add(Me.LblKlassNum9s10)
        Me.TP09.Controls.Add(Me.RBtt9s10)
        Me.TP09.Controls.Add(Me.LblPrepod9s09)
        Me.TP09.Controls.Add(Me.LblLiter9s09)
        Me.TP09.Controls.Add(Me.LblUchnKlv9s09)
        Me.TP09.Controls.Add(Me.CmBxUchnKlv9s09)
        Me.TP09.Controls.Add(Me.CmBxPrepod9s09)
        Me.TP09.Controls.Add(Me.LblKlassNum9s09)
        Me.TP09.Controls.Add(Me.RBtt9s09)
        Me.TP09.Controls.Add(Me.LblPrepod9s08)
        Me.TP09.Controls.Add(Me.LblLiter9s08)
        Me.TP09.Controls.Add(Me.LblUchnKlv9s08)
        Me.TP09.Controls.Add(Me.CmBxUchnKlv9s08)
        Me.TP09.Controls.Add(Me.CmBxPrepod9s08)
        Me.TP09.Controls.Add(Me.LblKlassNum9s08)
        Me.TP09.Controls.Add(Me.RBtt9s08)
        Me.TP09.Controls.Add(Me.LblPrepod9s07)
        Me.TP09.Controls.Add(Me.LblLiter9s07)
        Me.TP09.Controls.Add(Me.LblUchnKlv9s07)
        Me.TP09.Controls.Add(Me.CmBxUchnKlv9s07)
        Me.TP09.Controls.Add(Me.CmBxPrepod9s07)
        Me.TP09.Controls.Add(Me.LblKlassNum9s07)
        Me.TP09.Controls.Add(Me.RBtt9s07)
        Me.TP09.Controls.Add(Me.LblSdvigProgressBar09)
        Me.TP09.Controls.Add(Me.LblParallelHdr09)
        Me.TP09.Controls.Add(Me.LblPrepod9s06)
        Me.TP09.Controls.Add(Me.LblLiter9s06)
        Me.TP09.Controls.Add(Me.LblUchnKlv9s06)
        Me.TP09.Controls.Add(Me.CmBxUchnKlv9s06)
        Me.TP09.Controls.Add(Me.CmBxPrepod9s06)
        Me.TP09.Controls.Add(Me.LblKlassNum9s06)
        Me.TP09.Controls.Add(Me.RBtt9s06)
        Me.TP09.Controls.Add(Me.LblUchnKlv9s05)
        Me.TP09.Controls.Add(Me.CmBxUchnKlv9s05)
        Me.TP09.Controls.Add(Me.LblUchnKlv9s04)
        Me.TP09.Controls.Add(Me.CmBxUchnKlv9s04)
        Me.TP09.Controls.Add(Me.LblUchnKlv9s03)
        Me.TP09.Controls.Add(Me.CmBxUchnKlv9s03)
        Me.TP09.Controls.Add(Me.LblUchnKlv9s02)
        Me.TP09.Controls.Add(Me.CmBxUchnKlv9s02)
        Me.TP09.Controls.Add(Me.LblUchnKlv9s01)
        Me.TP09.Controls.Add(Me.CmBxUchnKlv9s01)
        Me.TP09.Controls.Add(Me.LblLiter9s05)
        Me.TP09.Controls.Add(Me.LblLiter9s04)
        Me.TP09.Controls.Add(Me.LblLiter9s03)
        Me.TP09.Controls.Add(Me.LblLiter9s02)
        Me.TP09.Controls.Add(Me.LblLiter9s01)
        Me.TP09.Controls.Add(Me.CmBxPrepod9s05)
        Me.TP09.Controls.Add(Me.LblPrepod9s05)
        Me.TP09.Controls.Add(Me.CmBxPrepod9s04)
        Me.TP09.Controls.Add(Me.LblPrepod9s04)
        Me.TP09.Controls.Add(Me.CmBxPrepod9s03)
        Me.TP09.Controls.Add(Me.LblPrepod9s03)
        Me.TP09.Controls.Add(Me.CmBxPrepod9s02)
        Me.TP09.Controls.Add(Me.LblPrepod9s02)
        Me.TP09.Controls.Add(Me.CmBxPrepod9s01)
        Me.TP09.Controls.Add(Me.LblPrepod9s01)
        Me.TP09.Controls.Add(Me.LblKlassNum9s05)
        Me.TP09.Controls.Add(Me.LblKlassNum9s04)
        Me.TP09.Controls.Add(Me.LblKlassNum9s03)
        Me.TP09.Controls.Add(Me.LblKlassNum9s02)
        Me.TP09.Controls.Add(Me.LblKlassNum9s01)
        Me.TP09.Controls.Add(Me.RBtt9s05)
        Me.TP09.Controls.Add(Me.RBtt9s04)
        Me.TP09.Controls.Add(Me.RBtt9s03)
        Me.TP09.Controls.Add(Me.RBtt9s02)
        Me.TP09.Controls.Add(Me.RBtt9s01)
        Me.TP09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TP09.Location = New System.Drawing.Point(4, 22)
        Me.TP09.Name = "TP09"
        Me.TP09.Size = New System.Drawing.Size(932, 287)
        Me.TP09.TabIndex = 8
        Me.TP09.Text = "9-ые"
        Me.TP09.UseVisualStyleBackColor = True
        '
        'TxtBxLitMnl09s10
        '
        Me.TxtBxLitMnl09s10.Enabled = False
        Me.TxtBxLitMnl09s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl09s10.Location = New System.Drawing.Point(1697, 84)
        Me.TxtBxLitMnl09s10.MaxLength = 2
        Me.TxtBxLitMnl09s10.Name = "TxtBxLitMnl09s10"
        Me.TxtBxLitMnl09s10.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl09s10.TabIndex = 45
        Me.TxtBxLitMnl09s10.Text = "К"
        '
        'TxtBxLitMnl09s09
        '
        Me.TxtBxLitMnl09s09.Enabled = False
        Me.TxtBxLitMnl09s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl09s09.Location = New System.Drawing.Point(1522, 84)
        Me.TxtBxLitMnl09s09.MaxLength = 2
        Me.TxtBxLitMnl09s09.Name = "TxtBxLitMnl09s09"
        Me.TxtBxLitMnl09s09.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl09s09.TabIndex = 42
        Me.TxtBxLitMnl09s09.Text = "И"
        '
        'TxtBxLitMnl09s08
        '
        Me.TxtBxLitMnl09s08.Enabled = False
        Me.TxtBxLitMnl09s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl09s08.Location = New System.Drawing.Point(1347, 84)
        Me.TxtBxLitMnl09s08.MaxLength = 2
        Me.TxtBxLitMnl09s08.Name = "TxtBxLitMnl09s08"
        Me.TxtBxLitMnl09s08.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl09s08.TabIndex = 39
        Me.TxtBxLitMnl09s08.Text = "З"
        '
        'TxtBxLitMnl09s07
        '
        Me.TxtBxLitMnl09s07.Enabled = False
        Me.TxtBxLitMnl09s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl09s07.Location = New System.Drawing.Point(1172, 84)
        Me.TxtBxLitMnl09s07.MaxLength = 2
        Me.TxtBxLitMnl09s07.Name = "TxtBxLitMnl09s07"
        Me.TxtBxLitMnl09s07.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl09s07.TabIndex = 36
        Me.TxtBxLitMnl09s07.Text = "Ж"
        '
        'TxtBxLitMnl09s06
        '
        Me.TxtBxLitMnl09s06.Enabled = False
        Me.TxtBxLitMnl09s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl09s06.Location = New System.Drawing.Point(997, 84)
        Me.TxtBxLitMnl09s06.MaxLength = 2
        Me.TxtBxLitMnl09s06.Name = "TxtBxLitMnl09s06"
        Me.TxtBxLitMnl09s06.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl09s06.TabIndex = 33
        Me.TxtBxLitMnl09s06.Text = "Е"
        '
        'TxtBxLitMnl09s05
        '
        Me.TxtBxLitMnl09s05.Enabled = False
        Me.TxtBxLitMnl09s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl09s05.Location = New System.Drawing.Point(822, 84)
        Me.TxtBxLitMnl09s05.MaxLength = 2
        Me.TxtBxLitMnl09s05.Name = "TxtBxLitMnl09s05"
        Me.TxtBxLitMnl09s05.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl09s05.TabIndex = 30
        Me.TxtBxLitMnl09s05.Text = "Д"
        '
        'TxtBxLitMnl09s04
        '
        Me.TxtBxLitMnl09s04.Enabled = False
        Me.TxtBxLitMnl09s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl09s04.Location = New System.Drawing.Point(647, 84)
        Me.TxtBxLitMnl09s04.MaxLength = 2
        Me.TxtBxLitMnl09s04.Name = "TxtBxLitMnl09s04"
        Me.TxtBxLitMnl09s04.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl09s04.TabIndex = 27
        Me.TxtBxLitMnl09s04.Text = "Г"
        '
        'TxtBxLitMnl09s03
        '
        Me.TxtBxLitMnl09s03.Enabled = False
        Me.TxtBxLitMnl09s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl09s03.Location = New System.Drawing.Point(472, 84)
        Me.TxtBxLitMnl09s03.MaxLength = 2
        Me.TxtBxLitMnl09s03.Name = "TxtBxLitMnl09s03"
        Me.TxtBxLitMnl09s03.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl09s03.TabIndex = 24
        Me.TxtBxLitMnl09s03.Text = "В"
        '
        'TxtBxLitMnl09s02
        '
        Me.TxtBxLitMnl09s02.Enabled = False
        Me.TxtBxLitMnl09s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl09s02.Location = New System.Drawing.Point(297, 84)
        Me.TxtBxLitMnl09s02.MaxLength = 2
        Me.TxtBxLitMnl09s02.Name = "TxtBxLitMnl09s02"
        Me.TxtBxLitMnl09s02.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl09s02.TabIndex = 21
        Me.TxtBxLitMnl09s02.Text = "Б"
        '
        'TxtBxLitMnl09s01
        '
        Me.TxtBxLitMnl09s01.Enabled = False
        Me.TxtBxLitMnl09s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl09s01.Location = New System.Drawing.Point(122, 84)
        Me.TxtBxLitMnl09s01.MaxLength = 2
        Me.TxtBxLitMnl09s01.Name = "TxtBxLitMnl09s01"
        Me.TxtBxLitMnl09s01.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl09s01.TabIndex = 18
        Me.TxtBxLitMnl09s01.Text = "А"
        '
        'LblPrepod9s10
        '
        Me.LblPrepod9s10.AutoSize = True
        Me.LblPrepod9s10.Enabled = False
        Me.LblPrepod9s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod9s10.Location = New System.Drawing.Point(1600, 180)
        Me.LblPrepod9s10.Name = "LblPrepod9s10"
        Me.LblPrepod9s10.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod9s10.TabIndex = 200
        Me.LblPrepod9s10.Text = "Учитель"
        '
        'LblLiter9s10
        '
        Me.LblLiter9s10.AutoSize = True
        Me.LblLiter9s10.Enabled = False
        Me.LblLiter9s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    End Sub

End Class
