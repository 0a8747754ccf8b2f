Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'TxtBxLitMnl03s09
        '
        Me.TxtBxLitMnl03s09.Name = "TxtBxLitMnl03s09"
        Me.TxtBxLitMnl03s09.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl03s09.TabIndex = 42
        Me.TxtBxLitMnl03s09.Text = "И"
        '
        'TxtBxLitMnl03s08
        '
        Me.TxtBxLitMnl03s08.Enabled = False
        Me.TxtBxLitMnl03s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl03s08.Location = New System.Drawing.Point(1347, 84)
        Me.TxtBxLitMnl03s08.MaxLength = 2
        Me.TxtBxLitMnl03s08.Name = "TxtBxLitMnl03s08"
        Me.TxtBxLitMnl03s08.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl03s08.TabIndex = 39
        Me.TxtBxLitMnl03s08.Text = "З"
        '
        'TxtBxLitMnl03s07
        '
        Me.TxtBxLitMnl03s07.Enabled = False
        Me.TxtBxLitMnl03s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl03s07.Location = New System.Drawing.Point(1172, 84)
        Me.TxtBxLitMnl03s07.MaxLength = 2
        Me.TxtBxLitMnl03s07.Name = "TxtBxLitMnl03s07"
        Me.TxtBxLitMnl03s07.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl03s07.TabIndex = 36
        Me.TxtBxLitMnl03s07.Text = "Ж"
        '
        'TxtBxLitMnl03s06
        '
        Me.TxtBxLitMnl03s06.Enabled = False
        Me.TxtBxLitMnl03s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl03s06.Location = New System.Drawing.Point(997, 84)
        Me.TxtBxLitMnl03s06.MaxLength = 2
        Me.TxtBxLitMnl03s06.Name = "TxtBxLitMnl03s06"
        Me.TxtBxLitMnl03s06.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl03s06.TabIndex = 33
        Me.TxtBxLitMnl03s06.Text = "Е"
        '
        'TxtBxLitMnl03s05
        '
        Me.TxtBxLitMnl03s05.Enabled = False
        Me.TxtBxLitMnl03s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl03s05.Location = New System.Drawing.Point(822, 84)
        Me.TxtBxLitMnl03s05.MaxLength = 2
        Me.TxtBxLitMnl03s05.Name = "TxtBxLitMnl03s05"
        Me.TxtBxLitMnl03s05.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl03s05.TabIndex = 30
        Me.TxtBxLitMnl03s05.Text = "Д"
        '
        'TxtBxLitMnl03s04
        '
        Me.TxtBxLitMnl03s04.Enabled = False
        Me.TxtBxLitMnl03s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl03s04.Location = New System.Drawing.Point(647, 84)
        Me.TxtBxLitMnl03s04.MaxLength = 2
        Me.TxtBxLitMnl03s04.Name = "TxtBxLitMnl03s04"
        Me.TxtBxLitMnl03s04.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl03s04.TabIndex = 27
        Me.TxtBxLitMnl03s04.Text = "Г"
        '
        'TxtBxLitMnl03s03
        '
        Me.TxtBxLitMnl03s03.Enabled = False
        Me.TxtBxLitMnl03s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl03s03.Location = New System.Drawing.Point(472, 84)
        Me.TxtBxLitMnl03s03.MaxLength = 2
        Me.TxtBxLitMnl03s03.Name = "TxtBxLitMnl03s03"
        Me.TxtBxLitMnl03s03.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl03s03.TabIndex = 24
        Me.TxtBxLitMnl03s03.Text = "В"
        '
        'TxtBxLitMnl03s02
        '
        Me.TxtBxLitMnl03s02.Enabled = False
        Me.TxtBxLitMnl03s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl03s02.Location = New System.Drawing.Point(297, 84)
        Me.TxtBxLitMnl03s02.MaxLength = 2
        Me.TxtBxLitMnl03s02.Name = "TxtBxLitMnl03s02"
        Me.TxtBxLitMnl03s02.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl03s02.TabIndex = 21
        Me.TxtBxLitMnl03s02.Text = "Б"
        '
        'TxtBxLitMnl03s01
        '
        Me.TxtBxLitMnl03s01.Enabled = False
        Me.TxtBxLitMnl03s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl03s01.Location = New System.Drawing.Point(122, 84)
        Me.TxtBxLitMnl03s01.MaxLength = 2
        Me.TxtBxLitMnl03s01.Name = "TxtBxLitMnl03s01"
        Me.TxtBxLitMnl03s01.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl03s01.TabIndex = 18
        Me.TxtBxLitMnl03s01.Text = "А"
        '
        'LblPrepod3s10
        '
        Me.LblPrepod3s10.AutoSize = True
        Me.LblPrepod3s10.Enabled = False
        Me.LblPrepod3s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod3s10.Location = New System.Drawing.Point(1600, 180)
        Me.LblPrepod3s10.Name = "LblPrepod3s10"
        Me.LblPrepod3s10.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod3s10.TabIndex = 200
        Me.LblPrepod3s10.Text = "Учитель"
        '
        'LblLiter3s10
        '
        Me.LblLiter3s10.AutoSize = True
        Me.LblLiter3s10.Enabled = False
        Me.LblLiter3s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter3s10.Location = New System.Drawing.Point(1647, 86)
        Me.LblLiter3s10.Name = "LblLiter3s10"
        Me.LblLiter3s10.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter3s10.TabIndex = 200
        Me.LblLiter3s10.Text = "К"
        '
        'LblUchnKlv3s10
        '
        Me.LblUchnKlv3s10.AutoSize = True
        Me.LblUchnKlv3s10.Enabled = False
        Me.LblUchnKlv3s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv3s10.Location = New System.Drawing.Point(1600, 120)
        Me.LblUchnKlv3s10.Name = "LblUchnKlv3s10"
        Me.LblUchnKlv3s10.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv3s10.TabIndex = 200
        Me.LblUchnKlv3s10.Text = "Учащихся"
        '
        'CmBxUchnKlv3s10
        '
        Me.CmBxUchnKlv3s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv3s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv3s10.Enabled = False
        Me.CmBxUchnKlv3s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv3s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv3s10.FormattingEnabled = True
        Me.CmBxUchnKlv3s10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv3s10.Location = New System.Drawing.Point(1600, 140)
        Me.CmBxUchnKlv3s10.Name = "CmBxUchnKlv3s10"
        Me.CmBxUchnKlv3s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv3s10.TabIndex = 46
        '
        'CmBxPrepod3s10
        '
        Me.CmBxPrepod3s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod3s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod3s10.Enabled = False
        Me.CmBxPrepod3s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod3s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod3s10.FormattingEnabled = True
        Me.CmBxPrepod3s10.Location = New System.Drawing.Point(1600, 200)
        Me.CmBxPrepod3s10.MaxLength = 100
        Me.CmBxPrepod3s10.Name = "CmBxPrepod3s10"
        Me.CmBxPrepod3s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod3s10.Sorted = True
        Me.CmBxPrepod3s10.TabIndex = 47
        '
        'LblKlassNum3s10
        '
        Me.LblKlassNum3s10.AutoSize = True
        Me.LblKlassNum3s10.Enabled = False
        Me.LblKlassNum3s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum3s10.Location = New System.Drawing.Point(1597, 90)
        Me.LblKlassNum3s10.Name = "LblKlassNum3s10"
        Me.LblKlassNum3s10.Size = New System.Drawing.Size(41, 18)
        Me.LblKlassNum3s10.TabIndex = 200
        Me.LblKlassNum3s10.Text = "3-ий"
        '
        'RBtt3s10
        '
        Me.RBtt3s10.AutoSize = True
        Me.RBtt3s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt3s10.Location = New System.Drawing.Point(1600, 50)
        Me.RBtt3s10.Name = "RBtt3s10"
        Me.RBtt3s10.Size = New System.Drawing.Size(70, 20)
        Me.RBtt3s10.TabIndex = 17
        Me.RBtt3s10.TabStop = True
        Me.RBtt3s10.Text = "десять"
        Me.RBtt3s10.UseVisualStyleBackColor = True
        '
        'LblPrepod3s09
        '
        Me.LblPrepod3s09.AutoSize = True
        Me.LblPrepod3s09.Enabled = False
        Me.LblPrepod3s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod3s09.Location = New System.Drawing.Point(1425, 180)
        Me.LblPrepod3s09.Name = "LblPrepod3s09"
        Me.LblPrepod3s09.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod3s09.TabIndex = 200
        Me.LblPrepod3s09.Text = "Учитель"
        '
        'LblLiter3s09
        '
        Me.LblLiter3s09.AutoSize = True
        Me.LblLiter3s09.Enabled = False
        Me.LblLiter3s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter3s09.Location = New System.Drawing.Point(1472, 86)
        Me.LblLiter3s09.Name = "LblLiter3s09"
        Me.LblLiter3s09.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter3s09.TabIndex = 200
        Me.LblLiter3s09.Text = "И"
        '
        'LblUchnKlv3s09
        '
        Me.LblUchnKlv3s09.AutoSize = True
        Me.LblUchnKlv3s09.Enabled = False
        Me.LblUchnKlv3s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv3s09.Location = New System.Drawing.Point(1425, 120)
        Me.LblUchnKlv3s09.Name = "LblUchnKlv3s09"
        Me.LblUchnKlv3s09.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv3s09.TabIndex = 200
        Me.LblUchnKlv3s09.Text = "Учащихся"
        '
        'CmBxUchnKlv3s09
        '
        Me.CmBxUchnKlv3s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv3s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv3s09.Enabled = False
        Me.CmBxUchnKlv3s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv3s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv3s09.FormattingEnabled = True
        Me.CmBxUchnKlv3s09.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv3s09.Location = New System.Drawing.Point(1425, 140)
        Me.CmBxUchnKlv3s09.Name = "CmBxUchnKlv3s09"
        Me.CmBxUchnKlv3s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv3s09.TabIndex = 43
        '
        'CmBxPrepod3s09
        '
        Me.CmBxPrepod3s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod3s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod3s09.Enabled = False
        Me.CmBxPrepod3s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod3s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod3s09.FormattingEnabled = True
        Me.CmBxPrepod3s09.Location = New System.Drawing.Point(1425, 200)
        Me.CmBxPrepod3s09.MaxLength = 100
        Me.CmBxPrepod3s09.Name = "CmBxPrepod3s09"
        Me.CmBxPrepod3s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod3s09.Sorted = True
        Me.CmBxPrepod3s09.TabIndex = 44
        '
        'LblKlassNum3s09
        '
        Me.LblKlassNum3s09.AutoSize = True
        Me.LblKlassNum3s09.Enabled = False
        Me.LblKlassNum3s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum3s09.Location = New System.Drawing.Point(1422, 90)
        Me.LblKlassNum3s09.Name = "LblKlassNum3s09"
        Me.LblKlassNum3s09.Size = New System.Drawing.Size(41, 18)
        Me.LblKlassNum3s09.TabIndex = 200
        Me.LblKlassNum3s09.Text = "3-ий"
        '
        'RBtt3s09
        '
        Me.RBtt3s09.AutoSize = True
        Me.RBtt3s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt3s09.Location = New System.Drawing.Point(1425, 50)
        Me.RBtt3s09.Name = "RBtt3s09"
        Me.RBtt3s09.Size = New System.Drawing.Size(71, 20)
        Me.RBtt3s09.TabIndex = 16
        Me.RBtt3s09.TabStop = True
        Me.RBtt3s09.Text = "девять"
        Me.RBtt3s09.UseVisualStyleBackColor = True
        '
        'LblPrepod3s08
        '
        Me.LblPrepod3s08.AutoSize = True
        Me.LblPrepod3s08.Enabled = False
        Me.LblPrepod3s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod3s08.Location = New System.Drawing.Point(1250, 180)
        Me.LblPrepod3s08.Name = "LblPrepod3s08"
        Me.LblPrepod3s08.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod3s08.TabIndex = 200
        Me.LblPrepod3s08.Text = "Учитель"
        '
        'LblLiter3s08
        '
        Me.LblLiter3s08.AutoSize = True
        Me.LblLiter3s08.Enabled = False
        Me.LblLiter3s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter3s08.Location = New System.Drawing.Point(1297, 86)
        Me.LblLiter3s08.Name = "LblLiter3s08"
        Me.LblLiter3s08.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter3s08.TabIndex = 200
        Me.LblLiter3s08.Text = "З"
        '
        'LblUchnKlv3s08
        '
        Me.LblUchnKlv3s08.AutoSize = True
        Me.LblUchnKlv3s08.Enabled = False
        Me.LblUchnKlv3s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv3s08.Location = New System.Drawing.Point(1250, 120)
        Me.LblUchnKlv3s08.Name = "LblUchnKlv3s08"
        Me.LblUchnKlv3s08.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv3s08.TabIndex = 200
        Me.LblUchnKlv3s08.Text = "Учащихся"
        '
        'CmBxUchnKlv3s08
        '
        Me.CmBxUchnKlv3s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv3s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv3s08.Enabled = False
        Me.CmBxUchnKlv3s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv3s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv3s08.FormattingEnabled = True
        Me.CmBxUchnKlv3s08.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv3s08.Location = New System.Drawing.Point(1250, 140)
        Me.CmBxUchnKlv3s08.Name = "CmBxUchnKlv3s08"
        Me.CmBxUchnKlv3s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv3s08.TabIndex = 40
        '
        'CmBxPrepod3s08
        '
        Me.CmBxPrepod3s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod3s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod3s08.Enabled = False
        Me.CmBxPrepod3s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod3s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod3s08.FormattingEnabled = True
        Me.CmBxPrepod3s08.Location = New System.Drawing.Point(1250, 200)
        Me.CmBxPrepod3s08.MaxLength = 100
        Me.CmBxPrepod3s08.Name = "CmBxPrepod3s08"
        Me.CmBxPrepod3s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod3s08.Sorted = True
        Me.CmBxPrepod3s08.TabIndex = 41
        '
        'LblKlassNum3s08
        '
        Me.LblKlassNum3s08.AutoSize = True
        Me.LblKlassNum3s08.Enabled = False
        Me.LblKlassNum3s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum3s08.Location = New System.Drawing.Point(1247, 90)
        Me.LblKlassNum3s08.Name = "LblKlassNum3s08"
        Me.LblKlassNum3s08.Size = New System.Drawing.Size(41, 18)
        Me.LblKlassNum3s08.TabIndex = 200
        Me.LblKlassNum3s08.Text = "3-ий"
        '
        'RBtt3s08
        '
        Me.RBtt3s08.AutoSize = True
        Me.RBtt3s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt3s08.Location = New System.Drawing.Point(1250, 50)
        Me.RBtt3s08.Name = "RBtt3s08"
        Me.RBtt3s08.Size = New System.Drawing.Size(73, 20)
        Me.RBtt3s08.TabIndex = 15
        Me.RBtt3s08.TabStop = True
        Me.RBtt3s08.Text = "восемь"
        Me.RBtt3s08.UseVisualStyleBackColor = True
        '
        'LblPrepod3s07
        '
        Me.LblPrepod3s07.AutoSize = True
        Me.LblPrepod3s07.Enabled = False
        Me.LblPrepod3s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod3s07.Location = New System.Drawing.Point(1075, 180)
        Me.LblPrepod3s07.Name = "LblPrepod3s07"
        Me.LblPrepod3s07.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod3s07.TabIndex = 200
        Me.LblPrepod3s07.Text = "Учитель"
        '
        'LblLiter3s07
        '
        Me.LblLiter3s07.AutoSize = True
        Me.LblLiter3s07.Enabled = False
        Me.LblLiter3s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter3s07.Location = New System.Drawing.Point(1122, 86)
        Me.LblLiter3s07.Name = "LblLiter3s07"
        Me.LblLiter3s07.Size = New System.Drawing.Size(27, 24)
        Me.LblLiter3s07.TabIndex = 200
        Me.LblLiter3s07.Text = "Ж"
        '
        'LblUchnKlv3s07
        '
        Me.LblUchnKlv3s07.AutoSize = True
        Me.LblUchnKlv3s07.Enabled = False
        Me.LblUchnKlv3s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv3s07.Location = New System.Drawing.Point(1075, 120)
        Me.LblUchnKlv3s07.Name = "LblUchnKlv3s07"
        Me.LblUchnKlv3s07.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv3s07.TabIndex = 200
        Me.LblUchnKlv3s07.Text = "Учащихся"
        '
        'CmBxUchnKlv3s07
        '
        Me.CmBxUchnKlv3s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv3s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv3s07.Enabled = False
        Me.CmBxUchnKlv3s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv3s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv3s07.FormattingEnabled = True
        Me.CmBxUchnKlv3s07.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv3s07.Location = New System.Drawing.Point(1075, 140)
        Me.CmBxUchnKlv3s07.Name = "CmBxUchnKlv3s07"
        Me.CmBxUchnKlv3s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv3s07.TabIndex = 37
        '
        'CmBxPrepod3s07
        '
        Me.CmBxPrepod3s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod3s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod3s07.Enabled = False
        Me.CmBxPrepod3s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod3s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod3s07.FormattingEnabled = True
        Me.CmBxPrepod3s07.Location = New System.Drawing.Point(1075, 200)
        Me.CmBxPrepod3s07.MaxLength = 100
        Me.CmBxPrepod3s07.Name = "CmBxPrepod3s07"
        Me.CmBxPrepod3s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod3s07.Sorted = True
        Me.CmBxPrepod3s07.TabIndex = 38
        '
        'LblKlassNum3s07
        '
        Me.LblKlassNum3s07.AutoSize = True
        Me.LblKlassNum3s07.Enabled = False
        Me.LblKlassNum3s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum3s07.Location = New System.Drawing.Point(1072, 90)
        Me.LblKlassNum3s07.Name = "LblKlassNum3s07"
        Me.LblKlassNum3s07.Size = New System.Drawing.Size(41, 18)
        Me.LblKlassNum3s07.TabIndex = 200
        Me.LblKlassNum3s07.Text = "3-ий"
        '
        'RBtt3s07
        '
        Me.RBtt3s07.AutoSize = True
        Me.RBtt3s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt3s07.Location = New System.Drawing.Point(1075, 50)
        Me.RBtt3s07.Name = "RBtt3s07"
        Me.RBtt3s07.Size = New System.Drawing.Size(57, 20)
        Me.RBtt3s07.TabIndex = 14
        Me.RBtt3s07.TabStop = True
        Me.RBtt3s07.Text = "семь"
        Me.RBtt3s07.UseVisualStyleBackColor = True
        '
        'LblSdvigProgressBar03
        '
        Me.LblSdvigProgressBar03.Location = New System.Drawing.Point(1720, 0)
        Me.LblSdvigProgressBar03.Name = "LblSdvigProgressBar03"
        Me.LblSdvigProgressBar03.Size = New System.Drawing.Size(70, 20)
        Me.LblSdvigProgressBar03.TabIndex = 323
        '
        'LblParallelHdr03
        '
        Me.LblParallelHdr03.AutoSize = True
        Me.LblParallelHdr03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr03.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr03.Name = "LblParallelHdr03"
        Me.LblParallelHdr03.Size = New System.Drawing.Size(429, 15)
        Me.LblParallelHdr03.TabIndex = 200
        Me.LblParallelHdr03.Text = "КОЛИЧЕСТВО ТРЕТЬИХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'LblPrepod3s06
        '
        Me.LblPrepod3s06.AutoSize = True
        Me.LblPrepod3s06.Enabled = False
        Me.LblPrepod3s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod3s06.Location = New System.Drawing.Point(900, 180)
        Me.LblPrepod3s06.Name = "LblPrepod3s06"
        Me.LblPrepod3s06.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod3s06.TabIndex = 200
        Me.LblPrepod3s06.Text = "Учитель"
        '
        'LblLiter3s06
        '
        Me.LblLiter3s06.AutoSize = True
        Me.LblLiter3s06.Enabled = False
        Me.LblLiter3s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter3s06.Location = New System.Drawing.Point(947, 86)
        Me.LblLiter3s06.Name = "LblLiter3s06"
        Me.LblLiter3s06.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter3s06.TabIndex = 200
        Me.LblLiter3s06.Text = "Е"
        '
        'LblUchnKlv3s06
        '
        Me.LblUchnKlv3s06.AutoSize = True
        Me.LblUchnKlv3s06.Enabled = False
        Me.LblUchnKlv3s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv3s06.Location = New System.Drawing.Point(900, 120)
        Me.LblUchnKlv3s06.Name = "LblUchnKlv3s06"
        Me.LblUchnKlv3s06.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv3s06.TabIndex = 200
        Me.LblUchnKlv3s06.Text = "Учащихся"
        '
        'CmBxUchnKlv3s06
        '
        Me.CmBxUchnKlv3s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv3s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv3s06.Enabled = False
        Me.CmBxUchnKlv3s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv3s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv3s06.FormattingEnabled = True
        Me.CmBxUchnKlv3s06.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv3s06.Location = New System.Drawing.Point(900, 140)
        Me.CmBxUchnKlv3s06.Name = "CmBxUchnKlv3s06"
        Me.CmBxUchnKlv3s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv3s06.TabIndex = 34
        '
        'CmBxPrepod3s06
        '
        Me.CmBxPrepod3s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod3s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod3s06.Enabled = False
        Me.CmBxPrepod3s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod3s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod3s06.FormattingEnabled = True
        Me.CmBxPrepod3s06.Location = New System.Drawing.Point(900, 200)
        Me.CmBxPrepod3s06.MaxLength = 100
        Me.CmBxPrepod3s06.Name = "CmBxPrepod3s06"
        Me.CmBxPrepod3s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod3s06.Sorted = True
        Me.CmBxPrepod3s06.TabIndex = 35
        '
        'LblKlassNum3s06
        '
        Me.LblKlassNum3s06.AutoSize = True
        Me.LblKlassNum3s06.Enabled = False
        Me.LblKlassNum3s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum3s06.Location = New System.Drawing.Point(899, 90)
        Me.LblKlassNum3s06.Name = "LblKlassNum3s06"
        Me.LblKlassNum3s06.Size = New System.Drawing.Size(41, 18)
        Me.LblKlassNum3s06.TabIndex = 200
        Me.LblKlassNum3s06.Text = "3-ий"
        '
        'RBtt3s06
        '
        Me.RBtt3s06.AutoSize = True
        Me.RBtt3s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt3s06.Location = New System.Drawing.Point(900, 50)
        Me.RBtt3s06.Name = "RBtt3s06"
        Me.RBtt3s06.Size = New System.Drawing.Size(64, 20)
        Me.RBtt3s06.TabIndex = 13
        Me.RBtt3s06.TabStop = True
        Me.RBtt3s06.Text = "шесть"
        Me.RBtt3s06.UseVisualStyleBackColor = True
        '
        'LblUchnKlv3s05
        '
        Me.LblUchnKlv3s05.AutoSize = True
        Me.LblUchnKlv3s05.Enabled = False
        Me.LblUchnKlv3s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv3s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv3s05.Name = "LblUchnKlv3s05"
        Me.LblUchnKlv3s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv3s05.TabIndex = 200
        Me.LblUchnKlv3s05.Text = "Учащихся"
        '
        'CmBxUchnKlv3s05
        '
        Me.CmBxUchnKlv3s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv3s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv3s05.Enabled = False
        Me.CmBxUchnKlv3s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv3s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv3s05.FormattingEnabled = True
        Me.CmBxUchnKlv3s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv3s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv3s05.Name = "CmBxUchnKlv3s05"
        Me.CmBxUchnKlv3s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv3s05.TabIndex = 31
        '
        'LblUchnKlv3s04
        '
        Me.LblUchnKlv3s04.AutoSize = True
        Me.LblUchnKlv3s04.Enabled = False
        Me.LblUchnKlv3s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv3s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv3s04.Name = "LblUchnKlv3s04"
        Me.LblUchnKlv3s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv3s04.TabIndex = 200
        Me.LblUchnKlv3s04.Text = "Учащихся"
        '
        'CmBxUchnKlv3s04
        '
        Me.CmBxUchnKlv3s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv3s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv3s04.Enabled = False
        Me.CmBxUchnKlv3s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv3s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv3s04.FormattingEnabled = True
        Me.CmBxUchnKlv3s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv3s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv3s04.Name = "CmBxUchnKlv3s04"
        Me.CmBxUchnKlv3s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv3s04.TabIndex = 28
        '
        'LblUchnKlv3s03
        '
        Me.LblUchnKlv3s03.AutoSize = True
        Me.LblUchnKlv3s03.Enabled = False
        Me.LblUchnKlv3s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv3s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv3s03.Name = "LblUchnKlv3s03"
        Me.LblUchnKlv3s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv3s03.TabIndex = 200
        Me.LblUchnKlv3s03.Text = "Учащихся"
        '
        'CmBxUchnKlv3s03
        '
        Me.CmBxUchnKlv3s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv3s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv3s03.Enabled = False
        Me.CmBxUchnKlv3s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv3s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv3s03.FormattingEnabled = True
        Me.CmBxUchnKlv3s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv3s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv3s03.Name = "CmBxUchnKlv3s03"
        Me.CmBxUchnKlv3s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv3s03.TabIndex = 25
        '
        'LblUchnKlv3s02
        '
        Me.LblUchnKlv3s02.AutoSize = True
        Me.LblUchnKlv3s02.Enabled = False
        Me.LblUchnKlv3s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv3s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv3s02.Name = "LblUchnKlv3s02"
        Me.LblUchnKlv3s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv3s02.TabIndex = 200
        Me.LblUchnKlv3s02.Text = "Учащихся"
        '
        'CmBxUchnKlv3s02
        '
        Me.CmBxUchnKlv3s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv3s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv3s02.Enabled = False
        Me.CmBxUchnKlv3s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv3s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv3s02.FormattingEnabled = True
        Me.CmBxUchnKlv3s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv3s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv3s02.Name = "CmBxUchnKlv3s02"
        Me.CmBxUchnKlv3s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv3s02.TabIndex = 22
        '
        'LblUchnKlv3s01
        '
        Me.LblUchnKlv3s01.AutoSize = True
        Me.LblUchnKlv3s01.Enabled = False
        Me.LblUchnKlv3s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv3s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv3s01.Name = "LblUchnKlv3s01"
        Me.LblUchnKlv3s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv3s01.TabIndex = 200
        Me.LblUchnKlv3s01.Text = "Учащихся"
        '
        'CmBxUchnKlv3s01
        '
        Me.CmBxUchnKlv3s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv3s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv3s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv3s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv3s01.FormattingEnabled = True
        Me.CmBxUchnKlv3s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv3s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv3s01.Name = "CmBxUchnKlv3s01"
        Me.CmBxUchnKlv3s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv3s01.TabIndex = 19
        '
        'LblLiter3s05
        '
        Me.LblLiter3s05.AutoSize = True
        Me.LblLiter3s05.Enabled = False
        Me.LblLiter3s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter3s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter3s05.Name = "LblLiter3s05"
        Me.LblLiter3s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter3s05.TabIndex = 200
        Me.LblLiter3s05.Text = "Д"
        '
        'LblLiter3s04
        '
        Me.LblLiter3s04.AutoSize = True
        Me.LblLiter3s04.Enabled = False
        Me.LblLiter3s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter3s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter3s04.Name = "LblLiter3s04"
        Me.LblLiter3s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter3s04.TabIndex = 200
        Me.LblLiter3s04.Text = "Г"
        '
        'LblLiter3s03
        '
        Me.LblLiter3s03.AutoSize = True
        Me.LblLiter3s03.Enabled = False
        Me.LblLiter3s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter3s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter3s03.Name = "LblLiter3s03"
        Me.LblLiter3s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter3s03.TabIndex = 200
        Me.LblLiter3s03.Text = "В"
        '
        'LblLiter3s02
        '
        Me.LblLiter3s02.AutoSize = True
        Me.LblLiter3s02.Enabled = False
        Me.LblLiter3s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter3s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter3s02.Name = "LblLiter3s02"
        Me.LblLiter3s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter3s02.TabIndex = 200
        Me.LblLiter3s02.Text = "Б"
        '
        'LblLiter3s01
        '
        Me.LblLiter3s01.AutoSize = True
        Me.LblLiter3s01.Enabled = False
        Me.LblLiter3s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter3s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter3s01.Name = "LblLiter3s01"
        Me.LblLiter3s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter3s01.TabIndex = 200
        Me.LblLiter3s01.Text = "А"
        '
        'CmBxPrepod3s05
        '
        Me.CmBxPrepod3s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod3s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod3s05.Enabled = False
        Me.CmBxPrepod3s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod3s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod3s05.FormattingEnabled = True
        Me.CmBxPrepod3s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod3s05.MaxLength = 100
        Me.CmBxPrepod3s05.Name = "CmBxPrepod3s05"
        Me.CmBxPrepod3s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod3s05.Sorted = True
        Me.CmBxPrepod3s05.TabIndex = 32
        '
        'LblPrepod3s05
        '
        Me.LblPrepod3s05.AutoSize = True
        Me.LblPrepod3s05.Enabled = False
        Me.LblPrepod3s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod3s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod3s05.Name = "LblPrepod3s05"
        Me.LblPrepod3s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod3s05.TabIndex = 200
        Me.LblPrepod3s05.Text = "Учитель"
        '
        'CmBxPrepod3s04
        '
        Me.CmBxPrepod3s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod3s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod3s04.Enabled = False
        Me.CmBxPrepod3s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod3s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod3s04.FormattingEnabled = True
        Me.CmBxPrepod3s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod3s04.MaxLength = 100
        Me.CmBxPrepod3s04.Name = "CmBxPrepod3s04"
        Me.CmBxPrepod3s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod3s04.Sorted = True
        Me.CmBxPrepod3s04.TabIndex = 29
        '
        'LblPrepod3s04
        '
        Me.LblPrepod3s04.AutoSize = True
        Me.LblPrepod3s04.Enabled = False
        Me.LblPrepod3s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod3s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod3s04.Name = "LblPrepod3s04"
        Me.LblPrepod3s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod3s04.TabIndex = 200
        Me.LblPrepod3s04.Text = "Учитель"
        '
        'CmBxPrepod3s03
        '
        Me.CmBxPrepod3s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod3s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod3s03.Enabled = False
        Me.CmBxPrepod3s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod3s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod3s03.FormattingEnabled = True
        Me.CmBxPrepod3s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod3s03.MaxLength = 100
        Me.CmBxPrepod3s03.Name = "CmBxPrepod3s03"
        Me.CmBxPrepod3s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod3s03.Sorted = True
        Me.CmBxPrepod3s03.TabIndex = 26
        '
        'LblPrepod3s03
        '
        Me.LblPrepod3s03.AutoSize = True

    End Sub

End Class
