Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    'Эта процедура требуется конструктору форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'RBtt2s09
        '
        Me.RBtt2s09.Name = "RBtt2s09"
        Me.RBtt2s09.Size = New System.Drawing.Size(71, 20)
        Me.RBtt2s09.TabIndex = 16
        Me.RBtt2s09.TabStop = True
        Me.RBtt2s09.Text = "девять"
        Me.RBtt2s09.UseVisualStyleBackColor = True
        '
        'LblPrepod2s08
        '
        Me.LblPrepod2s08.AutoSize = True
        Me.LblPrepod2s08.Enabled = False
        Me.LblPrepod2s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod2s08.Location = New System.Drawing.Point(1250, 180)
        Me.LblPrepod2s08.Name = "LblPrepod2s08"
        Me.LblPrepod2s08.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod2s08.TabIndex = 200
        Me.LblPrepod2s08.Text = "Учитель"
        '
        'LblLiter2s08
        '
        Me.LblLiter2s08.AutoSize = True
        Me.LblLiter2s08.Enabled = False
        Me.LblLiter2s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter2s08.Location = New System.Drawing.Point(1297, 86)
        Me.LblLiter2s08.Name = "LblLiter2s08"
        Me.LblLiter2s08.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter2s08.TabIndex = 200
        Me.LblLiter2s08.Text = "З"
        '
        'LblUchnKlv2s08
        '
        Me.LblUchnKlv2s08.AutoSize = True
        Me.LblUchnKlv2s08.Enabled = False
        Me.LblUchnKlv2s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv2s08.Location = New System.Drawing.Point(1250, 120)
        Me.LblUchnKlv2s08.Name = "LblUchnKlv2s08"
        Me.LblUchnKlv2s08.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv2s08.TabIndex = 200
        Me.LblUchnKlv2s08.Text = "Учащихся"
        '
        'CmBxUchnKlv2s08
        '
        Me.CmBxUchnKlv2s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv2s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv2s08.Enabled = False
        Me.CmBxUchnKlv2s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv2s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv2s08.FormattingEnabled = True
        Me.CmBxUchnKlv2s08.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv2s08.Location = New System.Drawing.Point(1250, 140)
        Me.CmBxUchnKlv2s08.Name = "CmBxUchnKlv2s08"
        Me.CmBxUchnKlv2s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv2s08.TabIndex = 40
        '
        'CmBxPrepod2s08
        '
        Me.CmBxPrepod2s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod2s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod2s08.Enabled = False
        Me.CmBxPrepod2s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod2s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod2s08.FormattingEnabled = True
        Me.CmBxPrepod2s08.Location = New System.Drawing.Point(1250, 200)
        Me.CmBxPrepod2s08.MaxLength = 100
        Me.CmBxPrepod2s08.Name = "CmBxPrepod2s08"
        Me.CmBxPrepod2s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod2s08.Sorted = True
        Me.CmBxPrepod2s08.TabIndex = 41
        '
        'LblKlassNum2s08
        '
        Me.LblKlassNum2s08.AutoSize = True
        Me.LblKlassNum2s08.Enabled = False
        Me.LblKlassNum2s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum2s08.Location = New System.Drawing.Point(1247, 90)
        Me.LblKlassNum2s08.Name = "LblKlassNum2s08"
        Me.LblKlassNum2s08.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum2s08.TabIndex = 200
        Me.LblKlassNum2s08.Text = "2-ой"
        '
        'RBtt2s08
        '
        Me.RBtt2s08.AutoSize = True
        Me.RBtt2s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt2s08.Location = New System.Drawing.Point(1250, 50)
        Me.RBtt2s08.Name = "RBtt2s08"
        Me.RBtt2s08.Size = New System.Drawing.Size(73, 20)
        Me.RBtt2s08.TabIndex = 15
        Me.RBtt2s08.TabStop = True
        Me.RBtt2s08.Text = "восемь"
        Me.RBtt2s08.UseVisualStyleBackColor = True
        '
        'LblPrepod2s07
        '
        Me.LblPrepod2s07.AutoSize = True
        Me.LblPrepod2s07.Enabled = False
        Me.LblPrepod2s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod2s07.Location = New System.Drawing.Point(1075, 180)
        Me.LblPrepod2s07.Name = "LblPrepod2s07"
        Me.LblPrepod2s07.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod2s07.TabIndex = 200
        Me.LblPrepod2s07.Text = "Учитель"
        '
        'LblLiter2s07
        '
        Me.LblLiter2s07.AutoSize = True
        Me.LblLiter2s07.Enabled = False
        Me.LblLiter2s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter2s07.Location = New System.Drawing.Point(1122, 86)
        Me.LblLiter2s07.Name = "LblLiter2s07"
        Me.LblLiter2s07.Size = New System.Drawing.Size(27, 24)
        Me.LblLiter2s07.TabIndex = 200
        Me.LblLiter2s07.Text = "Ж"
        '
        'LblUchnKlv2s07
        '
        Me.LblUchnKlv2s07.AutoSize = True
        Me.LblUchnKlv2s07.Enabled = False
        Me.LblUchnKlv2s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv2s07.Location = New System.Drawing.Point(1075, 120)
        Me.LblUchnKlv2s07.Name = "LblUchnKlv2s07"
        Me.LblUchnKlv2s07.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv2s07.TabIndex = 200
        Me.LblUchnKlv2s07.Text = "Учащихся"
        '
        'CmBxUchnKlv2s07
        '
        Me.CmBxUchnKlv2s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv2s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv2s07.Enabled = False
        Me.CmBxUchnKlv2s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv2s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv2s07.FormattingEnabled = True
        Me.CmBxUchnKlv2s07.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv2s07.Location = New System.Drawing.Point(1075, 140)
        Me.CmBxUchnKlv2s07.Name = "CmBxUchnKlv2s07"
        Me.CmBxUchnKlv2s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv2s07.TabIndex = 37
        '
        'CmBxPrepod2s07
        '
        Me.CmBxPrepod2s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod2s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod2s07.Enabled = False
        Me.CmBxPrepod2s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod2s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod2s07.FormattingEnabled = True
        Me.CmBxPrepod2s07.Location = New System.Drawing.Point(1075, 200)
        Me.CmBxPrepod2s07.MaxLength = 100
        Me.CmBxPrepod2s07.Name = "CmBxPrepod2s07"
        Me.CmBxPrepod2s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod2s07.Sorted = True
        Me.CmBxPrepod2s07.TabIndex = 38
        '
        'LblKlassNum2s07
        '
        Me.LblKlassNum2s07.AutoSize = True
        Me.LblKlassNum2s07.Enabled = False
        Me.LblKlassNum2s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum2s07.Location = New System.Drawing.Point(1072, 90)
        Me.LblKlassNum2s07.Name = "LblKlassNum2s07"
        Me.LblKlassNum2s07.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum2s07.TabIndex = 200
        Me.LblKlassNum2s07.Text = "2-ой"
        '
        'RBtt2s07
        '
        Me.RBtt2s07.AutoSize = True
        Me.RBtt2s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt2s07.Location = New System.Drawing.Point(1075, 50)
        Me.RBtt2s07.Name = "RBtt2s07"
        Me.RBtt2s07.Size = New System.Drawing.Size(57, 20)
        Me.RBtt2s07.TabIndex = 14
        Me.RBtt2s07.TabStop = True
        Me.RBtt2s07.Text = "семь"
        Me.RBtt2s07.UseVisualStyleBackColor = True
        '
        'LblPrepod2s06
        '
        Me.LblPrepod2s06.AutoSize = True
        Me.LblPrepod2s06.Enabled = False
        Me.LblPrepod2s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod2s06.Location = New System.Drawing.Point(900, 180)
        Me.LblPrepod2s06.Name = "LblPrepod2s06"
        Me.LblPrepod2s06.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod2s06.TabIndex = 200
        Me.LblPrepod2s06.Text = "Учитель"
        '
        'LblLiter2s06
        '
        Me.LblLiter2s06.AutoSize = True
        Me.LblLiter2s06.Enabled = False
        Me.LblLiter2s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter2s06.Location = New System.Drawing.Point(947, 86)
        Me.LblLiter2s06.Name = "LblLiter2s06"
        Me.LblLiter2s06.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter2s06.TabIndex = 200
        Me.LblLiter2s06.Text = "Е"
        '
        'LblUchnKlv2s06
        '
        Me.LblUchnKlv2s06.AutoSize = True
        Me.LblUchnKlv2s06.Enabled = False
        Me.LblUchnKlv2s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv2s06.Location = New System.Drawing.Point(900, 120)
        Me.LblUchnKlv2s06.Name = "LblUchnKlv2s06"
        Me.LblUchnKlv2s06.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv2s06.TabIndex = 200
        Me.LblUchnKlv2s06.Text = "Учащихся"
        '
        'CmBxUchnKlv2s06
        '
        Me.CmBxUchnKlv2s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv2s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv2s06.Enabled = False
        Me.CmBxUchnKlv2s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv2s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv2s06.FormattingEnabled = True
        Me.CmBxUchnKlv2s06.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv2s06.Location = New System.Drawing.Point(900, 140)
        Me.CmBxUchnKlv2s06.Name = "CmBxUchnKlv2s06"
        Me.CmBxUchnKlv2s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv2s06.TabIndex = 34
        '
        'CmBxPrepod2s06
        '
        Me.CmBxPrepod2s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod2s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod2s06.Enabled = False
        Me.CmBxPrepod2s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod2s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod2s06.FormattingEnabled = True
        Me.CmBxPrepod2s06.Location = New System.Drawing.Point(900, 200)
        Me.CmBxPrepod2s06.MaxLength = 100
        Me.CmBxPrepod2s06.Name = "CmBxPrepod2s06"
        Me.CmBxPrepod2s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod2s06.Sorted = True
        Me.CmBxPrepod2s06.TabIndex = 35
        '
        'LblKlassNum2s06
        '
        Me.LblKlassNum2s06.AutoSize = True
        Me.LblKlassNum2s06.Enabled = False
        Me.LblKlassNum2s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum2s06.Location = New System.Drawing.Point(899, 90)
        Me.LblKlassNum2s06.Name = "LblKlassNum2s06"
        Me.LblKlassNum2s06.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum2s06.TabIndex = 200
        Me.LblKlassNum2s06.Text = "2-ой"
        '
        'RBtt2s06
        '
        Me.RBtt2s06.AutoSize = True
        Me.RBtt2s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt2s06.Location = New System.Drawing.Point(900, 50)
        Me.RBtt2s06.Name = "RBtt2s06"
        Me.RBtt2s06.Size = New System.Drawing.Size(64, 20)
        Me.RBtt2s06.TabIndex = 13
        Me.RBtt2s06.TabStop = True
        Me.RBtt2s06.Text = "шесть"
        Me.RBtt2s06.UseVisualStyleBackColor = True
        '
        'LblUchnKlv2s05
        '
        Me.LblUchnKlv2s05.AutoSize = True
        Me.LblUchnKlv2s05.Enabled = False
        Me.LblUchnKlv2s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv2s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv2s05.Name = "LblUchnKlv2s05"
        Me.LblUchnKlv2s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv2s05.TabIndex = 200
        Me.LblUchnKlv2s05.Text = "Учащихся"
        '
        'CmBxUchnKlv2s05
        '
        Me.CmBxUchnKlv2s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv2s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv2s05.Enabled = False
        Me.CmBxUchnKlv2s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv2s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv2s05.FormattingEnabled = True
        Me.CmBxUchnKlv2s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv2s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv2s05.Name = "CmBxUchnKlv2s05"
        Me.CmBxUchnKlv2s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv2s05.TabIndex = 31
        '
        'LblUchnKlv2s04
        '
        Me.LblUchnKlv2s04.AutoSize = True
        Me.LblUchnKlv2s04.Enabled = False
        Me.LblUchnKlv2s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv2s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv2s04.Name = "LblUchnKlv2s04"
        Me.LblUchnKlv2s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv2s04.TabIndex = 200
        Me.LblUchnKlv2s04.Text = "Учащихся"
        '
        'CmBxUchnKlv2s04
        '
        Me.CmBxUchnKlv2s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv2s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv2s04.Enabled = False
        Me.CmBxUchnKlv2s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv2s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv2s04.FormattingEnabled = True
        Me.CmBxUchnKlv2s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv2s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv2s04.Name = "CmBxUchnKlv2s04"
        Me.CmBxUchnKlv2s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv2s04.TabIndex = 28
        '
        'LblUchnKlv2s03
        '
        Me.LblUchnKlv2s03.AutoSize = True
        Me.LblUchnKlv2s03.Enabled = False
        Me.LblUchnKlv2s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv2s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv2s03.Name = "LblUchnKlv2s03"
        Me.LblUchnKlv2s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv2s03.TabIndex = 200
        Me.LblUchnKlv2s03.Text = "Учащихся"
        '
        'CmBxUchnKlv2s03
        '
        Me.CmBxUchnKlv2s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv2s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv2s03.Enabled = False
        Me.CmBxUchnKlv2s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv2s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv2s03.FormattingEnabled = True
        Me.CmBxUchnKlv2s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv2s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv2s03.Name = "CmBxUchnKlv2s03"
        Me.CmBxUchnKlv2s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv2s03.TabIndex = 25
        '
        'LblUchnKlv2s02
        '
        Me.LblUchnKlv2s02.AutoSize = True
        Me.LblUchnKlv2s02.Enabled = False
        Me.LblUchnKlv2s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv2s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv2s02.Name = "LblUchnKlv2s02"
        Me.LblUchnKlv2s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv2s02.TabIndex = 200
        Me.LblUchnKlv2s02.Text = "Учащихся"
        '
        'CmBxUchnKlv2s02
        '
        Me.CmBxUchnKlv2s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv2s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv2s02.Enabled = False
        Me.CmBxUchnKlv2s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv2s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv2s02.FormattingEnabled = True
        Me.CmBxUchnKlv2s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv2s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv2s02.Name = "CmBxUchnKlv2s02"
        Me.CmBxUchnKlv2s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv2s02.TabIndex = 22
        '
        'LblUchnKlv2s01
        '
        Me.LblUchnKlv2s01.AutoSize = True
        Me.LblUchnKlv2s01.Enabled = False
        Me.LblUchnKlv2s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv2s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv2s01.Name = "LblUchnKlv2s01"
        Me.LblUchnKlv2s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv2s01.TabIndex = 200
        Me.LblUchnKlv2s01.Text = "Учащихся"
        '
        'CmBxUchnKlv2s01
        '
        Me.CmBxUchnKlv2s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv2s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv2s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv2s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv2s01.FormattingEnabled = True
        Me.CmBxUchnKlv2s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv2s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv2s01.Name = "CmBxUchnKlv2s01"
        Me.CmBxUchnKlv2s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv2s01.TabIndex = 19
        '
        'LblLiter2s05
        '
        Me.LblLiter2s05.AutoSize = True
        Me.LblLiter2s05.Enabled = False
        Me.LblLiter2s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter2s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter2s05.Name = "LblLiter2s05"
        Me.LblLiter2s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter2s05.TabIndex = 200
        Me.LblLiter2s05.Text = "Д"
        '
        'LblLiter2s04
        '
        Me.LblLiter2s04.AutoSize = True
        Me.LblLiter2s04.Enabled = False
        Me.LblLiter2s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter2s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter2s04.Name = "LblLiter2s04"
        Me.LblLiter2s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter2s04.TabIndex = 200
        Me.LblLiter2s04.Text = "Г"
        '
        'LblLiter2s03
        '
        Me.LblLiter2s03.AutoSize = True
        Me.LblLiter2s03.Enabled = False
        Me.LblLiter2s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter2s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter2s03.Name = "LblLiter2s03"
        Me.LblLiter2s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter2s03.TabIndex = 200
        Me.LblLiter2s03.Text = "В"
        '
        'LblLiter2s02
        '
        Me.LblLiter2s02.AutoSize = True
        Me.LblLiter2s02.Enabled = False
        Me.LblLiter2s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter2s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter2s02.Name = "LblLiter2s02"
        Me.LblLiter2s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter2s02.TabIndex = 200
        Me.LblLiter2s02.Text = "Б"
        '
        'LblLiter2s01
        '
        Me.LblLiter2s01.AutoSize = True
        Me.LblLiter2s01.Enabled = False
        Me.LblLiter2s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter2s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter2s01.Name = "LblLiter2s01"
        Me.LblLiter2s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter2s01.TabIndex = 200
        Me.LblLiter2s01.Text = "А"
        '
        'CmBxPrepod2s05
        '
        Me.CmBxPrepod2s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod2s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod2s05.Enabled = False
        Me.CmBxPrepod2s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod2s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod2s05.FormattingEnabled = True
        Me.CmBxPrepod2s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod2s05.MaxLength = 100
        Me.CmBxPrepod2s05.Name = "CmBxPrepod2s05"
        Me.CmBxPrepod2s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod2s05.Sorted = True
        Me.CmBxPrepod2s05.TabIndex = 32
        '
        'LblPrepod2s05
        '
        Me.LblPrepod2s05.AutoSize = True
        Me.LblPrepod2s05.Enabled = False
        Me.LblPrepod2s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod2s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod2s05.Name = "LblPrepod2s05"
        Me.LblPrepod2s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod2s05.TabIndex = 200
        Me.LblPrepod2s05.Text = "Учитель"
        '
        'CmBxPrepod2s04
        '
        Me.CmBxPrepod2s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod2s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod2s04.Enabled = False
        Me.CmBxPrepod2s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod2s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod2s04.FormattingEnabled = True
        Me.CmBxPrepod2s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod2s04.MaxLength = 100
        Me.CmBxPrepod2s04.Name = "CmBxPrepod2s04"
        Me.CmBxPrepod2s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod2s04.Sorted = True
        Me.CmBxPrepod2s04.TabIndex = 29
        '
        'LblPrepod2s04
        '
        Me.LblPrepod2s04.AutoSize = True
        Me.LblPrepod2s04.Enabled = False
        Me.LblPrepod2s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod2s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod2s04.Name = "LblPrepod2s04"
        Me.LblPrepod2s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod2s04.TabIndex = 200
        Me.LblPrepod2s04.Text = "Учитель"
        '
        'CmBxPrepod2s03
        '
        Me.CmBxPrepod2s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod2s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod2s03.Enabled = False
        Me.CmBxPrepod2s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod2s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod2s03.FormattingEnabled = True
        Me.CmBxPrepod2s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod2s03.MaxLength = 100
        Me.CmBxPrepod2s03.Name = "CmBxPrepod2s03"
        Me.CmBxPrepod2s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod2s03.Sorted = True
        Me.CmBxPrepod2s03.TabIndex = 26
        '
        'LblPrepod2s03
        '
        Me.LblPrepod2s03.AutoSize = True
        Me.LblPrepod2s03.Enabled = False
        Me.LblPrepod2s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod2s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod2s03.Name = "LblPrepod2s03"
        Me.LblPrepod2s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod2s03.TabIndex = 200
        Me.LblPrepod2s03.Text = "Учитель"
        '
        'CmBxPrepod2s02
        '
        Me.CmBxPrepod2s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod2s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod2s02.Enabled = False
        Me.CmBxPrepod2s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod2s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod2s02.FormattingEnabled = True
        Me.CmBxPrepod2s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod2s02.MaxLength = 100
        Me.CmBxPrepod2s02.Name = "CmBxPrepod2s02"
        Me.CmBxPrepod2s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod2s02.Sorted = True
        Me.CmBxPrepod2s02.TabIndex = 23
        '
        'LblPrepod2s02
        '
        Me.LblPrepod2s02.AutoSize = True
        Me.LblPrepod2s02.Enabled = False
        Me.LblPrepod2s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod2s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod2s02.Name = "LblPrepod2s02"
        Me.LblPrepod2s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod2s02.TabIndex = 200
        Me.LblPrepod2s02.Text = "Учитель"
        '
        'CmBxPrepod2s01
        '
        Me.CmBxPrepod2s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod2s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod2s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod2s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod2s01.FormattingEnabled = True
        Me.CmBxPrepod2s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod2s01.MaxLength = 100
        Me.CmBxPrepod2s01.Name = "CmBxPrepod2s01"
        Me.CmBxPrepod2s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod2s01.Sorted = True
        Me.CmBxPrepod2s01.TabIndex = 20
        '
        'LblPrepod2s01
        '
        Me.LblPrepod2s01.AutoSize = True
        Me.LblPrepod2s01.Enabled = False
        Me.LblPrepod2s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod2s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod2s01.Name = "LblPrepod2s01"
        Me.LblPrepod2s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod2s01.TabIndex = 200
        Me.LblPrepod2s01.Text = "Учитель"
        '
        'LblKlassNum2s05
        '
        Me.LblKlassNum2s05.AutoSize = True
        Me.LblKlassNum2s05.Enabled = False
        Me.LblKlassNum2s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum2s05.Location = New System.Drawing.Point(724, 90)
        Me.LblKlassNum2s05.Name = "LblKlassNum2s05"
        Me.LblKlassNum2s05.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum2s05.TabIndex = 200
        Me.LblKlassNum2s05.Text = "2-ой"
        '
        'LblKlassNum2s04
        '
        Me.LblKlassNum2s04.AutoSize = True
        Me.LblKlassNum2s04.Enabled = False
        Me.LblKlassNum2s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum2s04.Location = New System.Drawing.Point(549, 90)
        Me.LblKlassNum2s04.Name = "LblKlassNum2s04"
        Me.LblKlassNum2s04.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum2s04.TabIndex = 200
        Me.LblKlassNum2s04.Text = "2-ой"
        '
        'LblKlassNum2s03
        '
        Me.LblKlassNum2s03.AutoSize = True
        Me.LblKlassNum2s03.Enabled = False
        Me.LblKlassNum2s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum2s03.Location = New System.Drawing.Point(374, 90)
        Me.LblKlassNum2s03.Name = "LblKlassNum2s03"
        Me.LblKlassNum2s03.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum2s03.TabIndex = 200
        Me.LblKlassNum2s03.Text = "2-ой"
        '
        'LblKlassNum2s02
        '
        Me.LblKlassNum2s02.AutoSize = True
        Me.LblKlassNum2s02.Enabled = False
        Me.LblKlassNum2s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum2s02.Location = New System.Drawing.Point(199, 90)
        Me.LblKlassNum2s02.Name = "LblKlassNum2s02"
        Me.LblKlassNum2s02.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum2s02.TabIndex = 200
        Me.LblKlassNum2s02.Text = "2-ой"
        '
        'LblKlassNum2s01
        '
        Me.LblKlassNum2s01.AutoSize = True
        Me.LblKlassNum2s01.Enabled = False
        Me.LblKlassNum2s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum2s01.Location = New System.Drawing.Point(24, 90)
        Me.LblKlassNum2s01.Name = "LblKlassNum2s01"
        Me.LblKlassNum2s01.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum2s01.TabIndex = 200
        Me.LblKlassNum2s01.Text = "2-ой"
        '
        'LblParallelHdr02
        '
        Me.LblParallelHdr02.AutoSize = True
        Me.LblParallelHdr02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr02.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr02.Name = "LblParallelHdr02"
        Me.LblParallelHdr02.Size = New System.Drawing.Size(424, 15)
        Me.LblParallelHdr02.TabIndex = 200
        Me.LblParallelHdr02.Text = "КОЛИЧЕСТВО ВТОРЫХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'RBtt2s05
        '
        Me.RBtt2s05.AutoSize = True
        Me.RBtt2s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt2s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt2s05.Name = "RBtt2s05"
        Me.RBtt2s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt2s05.TabIndex = 12
        Me.RBtt2s05.TabStop = True
        Me.RBtt2s05.Text = "пять"
        Me.RBtt2s05.UseVisualStyleBackColor = True
        '
        'RBtt2s04
        '
        Me.RBtt2s04.AutoSize = True
        Me.RBtt2s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt2s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt2s04.Name = "RBtt2s04"
        Me.RBtt2s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt2s04.TabIndex = 11
        Me.RBtt2s04.TabStop = True
        Me.RBtt2s04.Text = "четыре"
        Me.RBtt2s04.UseVisualStyleBackColor = True
        '
        'RBtt2s03
        '
        Me.RBtt2s03.AutoSize = True
        Me.RBtt2s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt2s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt2s03.Name = "RBtt2s03"
        Me.RBtt2s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt2s03.TabIndex = 10
        Me.RBtt2s03.TabStop = True
        Me.RBtt2s03.Text = "три"
        Me.RBtt2s03.UseVisualStyleBackColor = True
        '
        'RBtt2s02
        '
        Me.RBtt2s02.AutoSize = True
        Me.RBtt2s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt2s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt2s02.Name = "RBtt2s02"
        Me.RBtt2s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt2s02.TabIndex = 9
        Me.RBtt2s02.TabStop = True
        Me.RBtt2s02.Text = "два"
        Me.RBtt2s02.UseVisualStyleBackColor = True
        '
        'RBtt2s01
        '
        Me.RBtt2s01.AutoSize = True
        Me.RBtt2s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt2s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt2s01.Name = "RBtt2s01"
        Me.RBtt2s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt2s01.TabIndex = 8
        Me.RBtt2s01.TabStop = True
        Me.RBtt2s01.Text = "один"
        Me.RBtt2s01.UseVisualStyleBackColor = True
        '
        'TP03
        '
        Me.TP03.AutoScroll = True
        Me.TP03.Controls.Add(Me.TxtBxLitMnl03s10)
        Me.TP03.Controls.Add(Me.TxtBxLitMnl03s09)
        Me.TP03.Controls.Add(Me.TxtBxLitMnl03s08)
        Me.TP03.Controls.Add(Me.TxtBxLitMnl03s07)
        Me.TP03.Controls.Add(Me.TxtBxLitMnl03s06)
        Me.TP03.Controls.Add(Me.TxtBxLitMnl03s05)
        Me.TP03.Controls.Add(Me.TxtBxLitMnl03s04)
        Me.TP03.Controls.Add(Me.TxtBxLitMnl03s03)
        Me.TP03.Controls.Add(Me.TxtBxLitMnl03s02)
        Me.TP03.Controls.Add(Me.TxtBxLitMnl03s01)
        Me.TP03.Controls.Add(Me.LblPrepod3s10)
        Me.TP03.Controls.Add(Me.LblLiter3s10)
        Me.TP03.Controls.Add(Me.LblUchnKlv3s10)
        Me.TP03.Controls.Add(Me.CmBxUchnKlv3s10)
        Me.TP03.Controls.Add(Me.CmBxPrepod3s10)
        Me.TP03.Controls.Add(Me.LblKlassNum3s10)
        Me.TP03.Controls.Add(Me.RBtt3s10)
        Me.TP03.Controls.Add(Me.LblPrepod3s09)
        Me.TP03.Controls.Add(Me.LblLiter3s09)
        Me.TP03.Controls.Add(Me.LblUchnKlv3s09)
        Me.TP03.Controls.Add(Me.CmBxUchnKlv3s09)
        Me.TP03.Controls.Add(Me.CmBxPrepod3s09)
        Me.TP03.Controls.Add(Me.LblKlassNum3s09)
        Me.TP03.Controls.Add(Me.RBtt3s09)
        Me.TP03.Controls.Add(Me.LblPrepod3s08)
        Me.TP03.Controls.Add(Me.LblLiter3s08)
        Me.TP03.Controls.Add(Me.LblUchnKlv3s08)
        Me.TP03.Controls.Add(Me.CmBxUchnKlv3s08)
        Me.TP03.Controls.Add(Me.CmBxPrepod3s08)
        Me.TP03.Controls.Add(Me.LblKlassNum3s08)
        Me.TP03.Controls.Add(Me.RBtt3s08)
        Me.TP03.Controls.Add(Me.LblPrepod3s07)
        Me.TP03.Controls.Add(Me.LblLiter3s07)
        Me.TP03.Controls.Add(Me.LblUchnKlv3s07)
        Me.TP03.Controls.Add(Me.CmBxUchnKlv3s07)
        Me.TP03.Controls.Add(Me.CmBxPrepod3s07)
        Me.TP03.Controls.Add(Me.LblKlassNum3s07)
        Me.TP03.Controls.Add(Me.RBtt3s07)
        Me.TP03.Controls.Add(Me.LblSdvigProgressBar03)
        Me.TP03.Controls.Add(Me.LblParallelHdr03)
        Me.TP03.Controls.Add(Me.LblPrepod3s06)
        Me.TP03.Controls.Add(Me.LblLiter3s06)
        Me.TP03.Controls.Add(Me.LblUchnKlv3s06)
        Me.TP03.Controls.Add(Me.CmBxUchnKlv3s06)
        Me.TP03.Controls.Add(Me.CmBxPrepod3s06)
        Me.TP03.Controls.Add(Me.LblKlassNum3s06)
        Me.TP03.Controls.Add(Me.RBtt3s06)
        Me.TP03.Controls.Add(Me.LblUchnKlv3s05)
        Me.TP03.Controls.Add(Me.CmBxUchnKlv3s05)
        Me.TP03.Controls.Add(Me.LblUchnKlv3s04)
        Me.TP03.Controls.Add(Me.CmBxUchnKlv3s04)
        Me.TP03.Controls.Add(Me.LblUchnKlv3s03)
        Me.TP03.Controls.Add(Me.CmBxUchnKlv3s03)
        Me.TP03.Controls.Add(Me.LblUchnKlv3s02)
        Me.TP03.Controls.Add(Me.CmBxUchnKlv3s02)
        Me.TP03.Controls.Add(Me.LblUchnKlv3s01)
        Me.TP03.Controls.Add(Me.CmBxUchnKlv3s01)
        Me.TP03.Controls.Add(Me.LblLiter3s05)
        Me.TP03.Controls.Add(Me.LblLiter3s04)
        Me.TP03.Controls.Add(Me.LblLiter3s03)
        Me.TP03.Controls.Add(Me.LblLiter3s02)
        Me.TP03.Controls.Add(Me.LblLiter3s01)
        Me.TP03.Controls.Add(Me.CmBxPrepod3s05)
        Me.TP03.Controls.Add(Me.LblPrepod3s05)
        Me.TP03.Controls.Add(Me.CmBxPrepod3s04)
        Me.TP03.Controls.Add(Me.LblPrepod3s04)
        Me.TP03.Controls.Add(Me.CmBxPrepod3s03)
        Me.TP03.Controls.Add(Me.LblPrepod3s03)
        Me.TP03.Controls.Add(Me.CmBxPrepod3s02)
        Me.TP03.Controls.Add(Me.LblPrepod3s02)
        Me.TP03.Controls.Add(Me.CmBxPrepod3s01)
        Me.TP03.Controls.Add(Me.LblPrepod3s01)
        Me.TP03.Controls.Add(Me.LblKlassNum3s05)
        Me.TP03.Controls.Add(Me.LblKlassNum3s04)
        Me.TP03.Controls.Add(Me.LblKlassNum3s03)
        Me.TP03.Controls.Add(Me.LblKlassNum3s02)
        Me.TP03.Controls.Add(Me.LblKlassNum3s01)
        Me.TP03.Controls.Add(Me.RBtt3s05)
        Me.TP03.Controls.Add(Me.RBtt3s04)
        Me.TP03.Controls.Add(Me.RBtt3s03)
        Me.TP03.Controls.Add(Me.RBtt3s02)
        Me.TP03.Controls.Add(Me.RBtt3s01)
        Me.TP03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TP03.Location = New System.Drawing.Point(4, 22)
        Me.TP03.Name = "TP03"
        Me.TP03.Size = New System.Drawing.Size(932, 287)
        Me.TP03.TabIndex = 2
        Me.TP03.Text = "3-ие"
        Me.TP03.UseVisualStyleBackColor = True
        '
        'TxtBxLitMnl03s10
        '
        Me.TxtBxLitMnl03s10.Enabled = False
        Me.TxtBxLitMnl03s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl03s10.Location = New System.Drawing.Point(1697, 84)
        Me.TxtBxLitMnl03s10.MaxLength = 2
        Me.TxtBxLitMnl03s10.Name = "TxtBxLitMnl03s10"
        Me.TxtBxLitMnl03s10.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl03s10.TabIndex = 45
        Me.TxtBxLitMnl03s10.Text = "К"
        '
        'TxtBxLitMnl03s09
        '
        Me.TxtBxLitMnl03s09.Enabled = False
        Me.TxtBxLitMnl03s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl03s09.Location = New System.Drawing.Point(1522, 84)
        Me.TxtBxLitMnl03s09.MaxLength = 2
    End Sub
End Class
