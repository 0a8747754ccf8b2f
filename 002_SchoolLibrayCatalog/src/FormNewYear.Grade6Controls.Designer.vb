Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()

        Me.TxtBxLitMnl06s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl06s03.Location = New System.Drawing.Point(472, 84)
        Me.TxtBxLitMnl06s03.MaxLength = 2
        Me.TxtBxLitMnl06s03.Name = "TxtBxLitMnl06s03"
        Me.TxtBxLitMnl06s03.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl06s03.TabIndex = 24
        Me.TxtBxLitMnl06s03.Text = "В"
        '
        'TxtBxLitMnl06s02
        '
        Me.TxtBxLitMnl06s02.Enabled = False
        Me.TxtBxLitMnl06s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl06s02.Location = New System.Drawing.Point(297, 84)
        Me.TxtBxLitMnl06s02.MaxLength = 2
        Me.TxtBxLitMnl06s02.Name = "TxtBxLitMnl06s02"
        Me.TxtBxLitMnl06s02.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl06s02.TabIndex = 21
        Me.TxtBxLitMnl06s02.Text = "Б"
        '
        'TxtBxLitMnl06s01
        '
        Me.TxtBxLitMnl06s01.Enabled = False
        Me.TxtBxLitMnl06s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl06s01.Location = New System.Drawing.Point(122, 84)
        Me.TxtBxLitMnl06s01.MaxLength = 2
        Me.TxtBxLitMnl06s01.Name = "TxtBxLitMnl06s01"
        Me.TxtBxLitMnl06s01.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl06s01.TabIndex = 18
        Me.TxtBxLitMnl06s01.Text = "А"
        '
        'LblPrepod6s10
        '
        Me.LblPrepod6s10.AutoSize = True
        Me.LblPrepod6s10.Enabled = False
        Me.LblPrepod6s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod6s10.Location = New System.Drawing.Point(1600, 180)
        Me.LblPrepod6s10.Name = "LblPrepod6s10"
        Me.LblPrepod6s10.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod6s10.TabIndex = 200
        Me.LblPrepod6s10.Text = "Учитель"
        '
        'LblLiter6s10
        '
        Me.LblLiter6s10.AutoSize = True
        Me.LblLiter6s10.Enabled = False
        Me.LblLiter6s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter6s10.Location = New System.Drawing.Point(1647, 86)
        Me.LblLiter6s10.Name = "LblLiter6s10"
        Me.LblLiter6s10.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter6s10.TabIndex = 200
        Me.LblLiter6s10.Text = "К"
        '
        'LblUchnKlv6s10
        '
        Me.LblUchnKlv6s10.AutoSize = True
        Me.LblUchnKlv6s10.Enabled = False
        Me.LblUchnKlv6s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv6s10.Location = New System.Drawing.Point(1600, 120)
        Me.LblUchnKlv6s10.Name = "LblUchnKlv6s10"
        Me.LblUchnKlv6s10.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv6s10.TabIndex = 200
        Me.LblUchnKlv6s10.Text = "Учащихся"
        '
        'CmBxUchnKlv6s10
        '
        Me.CmBxUchnKlv6s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv6s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv6s10.Enabled = False
        Me.CmBxUchnKlv6s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv6s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv6s10.FormattingEnabled = True
        Me.CmBxUchnKlv6s10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv6s10.Location = New System.Drawing.Point(1600, 140)
        Me.CmBxUchnKlv6s10.Name = "CmBxUchnKlv6s10"
        Me.CmBxUchnKlv6s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv6s10.TabIndex = 46
        '
        'CmBxPrepod6s10
        '
        Me.CmBxPrepod6s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod6s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod6s10.Enabled = False
        Me.CmBxPrepod6s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod6s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod6s10.FormattingEnabled = True
        Me.CmBxPrepod6s10.Location = New System.Drawing.Point(1600, 200)
        Me.CmBxPrepod6s10.MaxLength = 100
        Me.CmBxPrepod6s10.Name = "CmBxPrepod6s10"
        Me.CmBxPrepod6s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod6s10.Sorted = True
        Me.CmBxPrepod6s10.TabIndex = 47
        '
        'LblKlassNum6s10
        '
        Me.LblKlassNum6s10.AutoSize = True
        Me.LblKlassNum6s10.Enabled = False
        Me.LblKlassNum6s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum6s10.Location = New System.Drawing.Point(1597, 90)
        Me.LblKlassNum6s10.Name = "LblKlassNum6s10"
        Me.LblKlassNum6s10.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum6s10.TabIndex = 200
        Me.LblKlassNum6s10.Text = "6-ой"
        '
        'RBtt6s10
        '
        Me.RBtt6s10.AutoSize = True
        Me.RBtt6s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt6s10.Location = New System.Drawing.Point(1600, 50)
        Me.RBtt6s10.Name = "RBtt6s10"
        Me.RBtt6s10.Size = New System.Drawing.Size(70, 20)
        Me.RBtt6s10.TabIndex = 17
        Me.RBtt6s10.TabStop = True
        Me.RBtt6s10.Text = "десять"
        Me.RBtt6s10.UseVisualStyleBackColor = True
        '
        'LblPrepod6s09
        '
        Me.LblPrepod6s09.AutoSize = True
        Me.LblPrepod6s09.Enabled = False
        Me.LblPrepod6s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod6s09.Location = New System.Drawing.Point(1425, 180)
        Me.LblPrepod6s09.Name = "LblPrepod6s09"
        Me.LblPrepod6s09.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod6s09.TabIndex = 200
        Me.LblPrepod6s09.Text = "Учитель"
        '
        'LblLiter6s09
        '
        Me.LblLiter6s09.AutoSize = True
        Me.LblLiter6s09.Enabled = False
        Me.LblLiter6s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter6s09.Location = New System.Drawing.Point(1472, 86)
        Me.LblLiter6s09.Name = "LblLiter6s09"
        Me.LblLiter6s09.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter6s09.TabIndex = 200
        Me.LblLiter6s09.Text = "И"
        '
        'LblUchnKlv6s09
        '
        Me.LblUchnKlv6s09.AutoSize = True
        Me.LblUchnKlv6s09.Enabled = False
        Me.LblUchnKlv6s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv6s09.Location = New System.Drawing.Point(1425, 120)
        Me.LblUchnKlv6s09.Name = "LblUchnKlv6s09"
        Me.LblUchnKlv6s09.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv6s09.TabIndex = 200
        Me.LblUchnKlv6s09.Text = "Учащихся"
        '
        'CmBxUchnKlv6s09
        '
        Me.CmBxUchnKlv6s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv6s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv6s09.Enabled = False
        Me.CmBxUchnKlv6s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv6s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv6s09.FormattingEnabled = True
        Me.CmBxUchnKlv6s09.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv6s09.Location = New System.Drawing.Point(1425, 140)
        Me.CmBxUchnKlv6s09.Name = "CmBxUchnKlv6s09"
        Me.CmBxUchnKlv6s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv6s09.TabIndex = 43
        '
        'CmBxPrepod6s09
        '
        Me.CmBxPrepod6s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod6s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod6s09.Enabled = False
        Me.CmBxPrepod6s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod6s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod6s09.FormattingEnabled = True
        Me.CmBxPrepod6s09.Location = New System.Drawing.Point(1425, 200)
        Me.CmBxPrepod6s09.MaxLength = 100
        Me.CmBxPrepod6s09.Name = "CmBxPrepod6s09"
        Me.CmBxPrepod6s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod6s09.Sorted = True
        Me.CmBxPrepod6s09.TabIndex = 44
        '
        'LblKlassNum6s09
        '
        Me.LblKlassNum6s09.AutoSize = True
        Me.LblKlassNum6s09.Enabled = False
        Me.LblKlassNum6s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum6s09.Location = New System.Drawing.Point(1422, 90)
        Me.LblKlassNum6s09.Name = "LblKlassNum6s09"
        Me.LblKlassNum6s09.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum6s09.TabIndex = 200
        Me.LblKlassNum6s09.Text = "6-ой"
        '
        'RBtt6s09
        '
        Me.RBtt6s09.AutoSize = True
        Me.RBtt6s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt6s09.Location = New System.Drawing.Point(1425, 50)
        Me.RBtt6s09.Name = "RBtt6s09"
        Me.RBtt6s09.Size = New System.Drawing.Size(71, 20)
        Me.RBtt6s09.TabIndex = 16
        Me.RBtt6s09.TabStop = True
        Me.RBtt6s09.Text = "девять"
        Me.RBtt6s09.UseVisualStyleBackColor = True
        '
        'LblPrepod6s08
        '
        Me.LblPrepod6s08.AutoSize = True
        Me.LblPrepod6s08.Enabled = False
        Me.LblPrepod6s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod6s08.Location = New System.Drawing.Point(1250, 180)
        Me.LblPrepod6s08.Name = "LblPrepod6s08"
        Me.LblPrepod6s08.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod6s08.TabIndex = 200
        Me.LblPrepod6s08.Text = "Учитель"
        '
        'LblLiter6s08
        '
        Me.LblLiter6s08.AutoSize = True
        Me.LblLiter6s08.Enabled = False
        Me.LblLiter6s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter6s08.Location = New System.Drawing.Point(1297, 86)
        Me.LblLiter6s08.Name = "LblLiter6s08"
        Me.LblLiter6s08.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter6s08.TabIndex = 200
        Me.LblLiter6s08.Text = "З"
        '
        'LblUchnKlv6s08
        '
        Me.LblUchnKlv6s08.AutoSize = True
        Me.LblUchnKlv6s08.Enabled = False
        Me.LblUchnKlv6s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv6s08.Location = New System.Drawing.Point(1250, 120)
        Me.LblUchnKlv6s08.Name = "LblUchnKlv6s08"
        Me.LblUchnKlv6s08.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv6s08.TabIndex = 200
        Me.LblUchnKlv6s08.Text = "Учащихся"
        '
        'CmBxUchnKlv6s08
        '
        Me.CmBxUchnKlv6s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv6s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv6s08.Enabled = False
        Me.CmBxUchnKlv6s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv6s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv6s08.FormattingEnabled = True
        Me.CmBxUchnKlv6s08.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv6s08.Location = New System.Drawing.Point(1250, 140)
        Me.CmBxUchnKlv6s08.Name = "CmBxUchnKlv6s08"
        Me.CmBxUchnKlv6s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv6s08.TabIndex = 40
        '
        'CmBxPrepod6s08
        '
        Me.CmBxPrepod6s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod6s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod6s08.Enabled = False
        Me.CmBxPrepod6s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod6s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod6s08.FormattingEnabled = True
        Me.CmBxPrepod6s08.Location = New System.Drawing.Point(1250, 200)
        Me.CmBxPrepod6s08.MaxLength = 100
        Me.CmBxPrepod6s08.Name = "CmBxPrepod6s08"
        Me.CmBxPrepod6s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod6s08.Sorted = True
        Me.CmBxPrepod6s08.TabIndex = 41
        '
        'LblKlassNum6s08
        '
        Me.LblKlassNum6s08.AutoSize = True
        Me.LblKlassNum6s08.Enabled = False
        Me.LblKlassNum6s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum6s08.Location = New System.Drawing.Point(1247, 90)
        Me.LblKlassNum6s08.Name = "LblKlassNum6s08"
        Me.LblKlassNum6s08.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum6s08.TabIndex = 200
        Me.LblKlassNum6s08.Text = "6-ой"
        '
        'RBtt6s08
        '
        Me.RBtt6s08.AutoSize = True
        Me.RBtt6s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt6s08.Location = New System.Drawing.Point(1250, 50)
        Me.RBtt6s08.Name = "RBtt6s08"
        Me.RBtt6s08.Size = New System.Drawing.Size(73, 20)
        Me.RBtt6s08.TabIndex = 15
        Me.RBtt6s08.TabStop = True
        Me.RBtt6s08.Text = "восемь"
        Me.RBtt6s08.UseVisualStyleBackColor = True
        '
        'LblPrepod6s07
        '
        Me.LblPrepod6s07.AutoSize = True
        Me.LblPrepod6s07.Enabled = False
        Me.LblPrepod6s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod6s07.Location = New System.Drawing.Point(1075, 180)
        Me.LblPrepod6s07.Name = "LblPrepod6s07"
        Me.LblPrepod6s07.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod6s07.TabIndex = 200
        Me.LblPrepod6s07.Text = "Учитель"
        '
        'LblLiter6s07
        '
        Me.LblLiter6s07.AutoSize = True
        Me.LblLiter6s07.Enabled = False
        Me.LblLiter6s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter6s07.Location = New System.Drawing.Point(1122, 86)
        Me.LblLiter6s07.Name = "LblLiter6s07"
        Me.LblLiter6s07.Size = New System.Drawing.Size(27, 24)
        Me.LblLiter6s07.TabIndex = 200
        Me.LblLiter6s07.Text = "Ж"
        '
        'LblUchnKlv6s07
        '
        Me.LblUchnKlv6s07.AutoSize = True
        Me.LblUchnKlv6s07.Enabled = False
        Me.LblUchnKlv6s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv6s07.Location = New System.Drawing.Point(1075, 120)
        Me.LblUchnKlv6s07.Name = "LblUchnKlv6s07"
        Me.LblUchnKlv6s07.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv6s07.TabIndex = 200
        Me.LblUchnKlv6s07.Text = "Учащихся"
        '
        'CmBxUchnKlv6s07
        '
        Me.CmBxUchnKlv6s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv6s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv6s07.Enabled = False
        Me.CmBxUchnKlv6s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv6s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv6s07.FormattingEnabled = True
        Me.CmBxUchnKlv6s07.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv6s07.Location = New System.Drawing.Point(1075, 140)
        Me.CmBxUchnKlv6s07.Name = "CmBxUchnKlv6s07"
        Me.CmBxUchnKlv6s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv6s07.TabIndex = 37
        '
        'CmBxPrepod6s07
        '
        Me.CmBxPrepod6s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod6s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod6s07.Enabled = False
        Me.CmBxPrepod6s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod6s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod6s07.FormattingEnabled = True
        Me.CmBxPrepod6s07.Location = New System.Drawing.Point(1075, 200)
        Me.CmBxPrepod6s07.MaxLength = 100
        Me.CmBxPrepod6s07.Name = "CmBxPrepod6s07"
        Me.CmBxPrepod6s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod6s07.Sorted = True
        Me.CmBxPrepod6s07.TabIndex = 38
        '
        'LblKlassNum6s07
        '
        Me.LblKlassNum6s07.AutoSize = True
        Me.LblKlassNum6s07.Enabled = False
        Me.LblKlassNum6s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum6s07.Location = New System.Drawing.Point(1072, 90)
        Me.LblKlassNum6s07.Name = "LblKlassNum6s07"
        Me.LblKlassNum6s07.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum6s07.TabIndex = 200
        Me.LblKlassNum6s07.Text = "6-ой"
        '
        'RBtt6s07
        '
        Me.RBtt6s07.AutoSize = True
        Me.RBtt6s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt6s07.Location = New System.Drawing.Point(1075, 50)
        Me.RBtt6s07.Name = "RBtt6s07"
        Me.RBtt6s07.Size = New System.Drawing.Size(57, 20)
        Me.RBtt6s07.TabIndex = 14
        Me.RBtt6s07.TabStop = True
        Me.RBtt6s07.Text = "семь"
        Me.RBtt6s07.UseVisualStyleBackColor = True
        '
        'LblSdvigProgressBar06
        '
        Me.LblSdvigProgressBar06.Location = New System.Drawing.Point(1720, 0)
        Me.LblSdvigProgressBar06.Name = "LblSdvigProgressBar06"
        Me.LblSdvigProgressBar06.Size = New System.Drawing.Size(70, 20)
        Me.LblSdvigProgressBar06.TabIndex = 323
        '
        'LblParallelHdr06
        '
        Me.LblParallelHdr06.AutoSize = True
        Me.LblParallelHdr06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr06.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr06.Name = "LblParallelHdr06"
        Me.LblParallelHdr06.Size = New System.Drawing.Size(426, 15)
        Me.LblParallelHdr06.TabIndex = 200
        Me.LblParallelHdr06.Text = "КОЛИЧЕСТВО ШЕСТЫХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'LblPrepod6s06
        '
        Me.LblPrepod6s06.AutoSize = True
        Me.LblPrepod6s06.Enabled = False
        Me.LblPrepod6s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod6s06.Location = New System.Drawing.Point(900, 180)
        Me.LblPrepod6s06.Name = "LblPrepod6s06"
        Me.LblPrepod6s06.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod6s06.TabIndex = 200
        Me.LblPrepod6s06.Text = "Учитель"
        '
        'LblLiter6s06
        '
        Me.LblLiter6s06.AutoSize = True
        Me.LblLiter6s06.Enabled = False
        Me.LblLiter6s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter6s06.Location = New System.Drawing.Point(947, 86)
        Me.LblLiter6s06.Name = "LblLiter6s06"
        Me.LblLiter6s06.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter6s06.TabIndex = 200
        Me.LblLiter6s06.Text = "Е"
        '
        'LblUchnKlv6s06
        '
        Me.LblUchnKlv6s06.AutoSize = True
        Me.LblUchnKlv6s06.Enabled = False
        Me.LblUchnKlv6s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv6s06.Location = New System.Drawing.Point(900, 120)
        Me.LblUchnKlv6s06.Name = "LblUchnKlv6s06"
        Me.LblUchnKlv6s06.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv6s06.TabIndex = 200
        Me.LblUchnKlv6s06.Text = "Учащихся"
        '
        'CmBxUchnKlv6s06
        '
        Me.CmBxUchnKlv6s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv6s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv6s06.Enabled = False
        Me.CmBxUchnKlv6s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv6s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv6s06.FormattingEnabled = True
        Me.CmBxUchnKlv6s06.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv6s06.Location = New System.Drawing.Point(900, 140)
        Me.CmBxUchnKlv6s06.Name = "CmBxUchnKlv6s06"
        Me.CmBxUchnKlv6s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv6s06.TabIndex = 34
        '
        'CmBxPrepod6s06
        '
        Me.CmBxPrepod6s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod6s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod6s06.Enabled = False
        Me.CmBxPrepod6s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod6s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod6s06.FormattingEnabled = True
        Me.CmBxPrepod6s06.Location = New System.Drawing.Point(900, 200)
        Me.CmBxPrepod6s06.MaxLength = 100
        Me.CmBxPrepod6s06.Name = "CmBxPrepod6s06"
        Me.CmBxPrepod6s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod6s06.Sorted = True
        Me.CmBxPrepod6s06.TabIndex = 35
        '
        'LblKlassNum6s06
        '
        Me.LblKlassNum6s06.AutoSize = True
        Me.LblKlassNum6s06.Enabled = False
        Me.LblKlassNum6s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum6s06.Location = New System.Drawing.Point(899, 90)
        Me.LblKlassNum6s06.Name = "LblKlassNum6s06"
        Me.LblKlassNum6s06.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum6s06.TabIndex = 200
        Me.LblKlassNum6s06.Text = "6-ой"
        '
        'RBtt6s06
        '
        Me.RBtt6s06.AutoSize = True
        Me.RBtt6s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt6s06.Location = New System.Drawing.Point(900, 50)
        Me.RBtt6s06.Name = "RBtt6s06"
        Me.RBtt6s06.Size = New System.Drawing.Size(64, 20)
        Me.RBtt6s06.TabIndex = 13
        Me.RBtt6s06.TabStop = True
        Me.RBtt6s06.Text = "шесть"
        Me.RBtt6s06.UseVisualStyleBackColor = True
        '
        'LblUchnKlv6s05
        '
        Me.LblUchnKlv6s05.AutoSize = True
        Me.LblUchnKlv6s05.Enabled = False
        Me.LblUchnKlv6s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv6s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv6s05.Name = "LblUchnKlv6s05"
        Me.LblUchnKlv6s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv6s05.TabIndex = 200
        Me.LblUchnKlv6s05.Text = "Учащихся"
        '
        'CmBxUchnKlv6s05
        '
        Me.CmBxUchnKlv6s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv6s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv6s05.Enabled = False
        Me.CmBxUchnKlv6s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv6s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv6s05.FormattingEnabled = True
        Me.CmBxUchnKlv6s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv6s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv6s05.Name = "CmBxUchnKlv6s05"
        Me.CmBxUchnKlv6s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv6s05.TabIndex = 31
        '
        'LblUchnKlv6s04
        '
        Me.LblUchnKlv6s04.AutoSize = True
        Me.LblUchnKlv6s04.Enabled = False
        Me.LblUchnKlv6s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv6s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv6s04.Name = "LblUchnKlv6s04"
        Me.LblUchnKlv6s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv6s04.TabIndex = 200
        Me.LblUchnKlv6s04.Text = "Учащихся"
        '
        'CmBxUchnKlv6s04
        '
        Me.CmBxUchnKlv6s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv6s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv6s04.Enabled = False
        Me.CmBxUchnKlv6s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv6s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv6s04.FormattingEnabled = True
        Me.CmBxUchnKlv6s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv6s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv6s04.Name = "CmBxUchnKlv6s04"
        Me.CmBxUchnKlv6s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv6s04.TabIndex = 28
        '
        'LblUchnKlv6s03
        '
        Me.LblUchnKlv6s03.AutoSize = True
        Me.LblUchnKlv6s03.Enabled = False
        Me.LblUchnKlv6s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv6s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv6s03.Name = "LblUchnKlv6s03"
        Me.LblUchnKlv6s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv6s03.TabIndex = 200
        Me.LblUchnKlv6s03.Text = "Учащихся"
        '
        'CmBxUchnKlv6s03
        '
        Me.CmBxUchnKlv6s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv6s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv6s03.Enabled = False
        Me.CmBxUchnKlv6s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv6s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv6s03.FormattingEnabled = True
        Me.CmBxUchnKlv6s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv6s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv6s03.Name = "CmBxUchnKlv6s03"
        Me.CmBxUchnKlv6s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv6s03.TabIndex = 25
        '
        'LblUchnKlv6s02
        '
        Me.LblUchnKlv6s02.AutoSize = True
        Me.LblUchnKlv6s02.Enabled = False
        Me.LblUchnKlv6s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv6s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv6s02.Name = "LblUchnKlv6s02"
        Me.LblUchnKlv6s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv6s02.TabIndex = 200
        Me.LblUchnKlv6s02.Text = "Учащихся"
        '
        'CmBxUchnKlv6s02
        '
        Me.CmBxUchnKlv6s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv6s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv6s02.Enabled = False
        Me.CmBxUchnKlv6s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv6s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv6s02.FormattingEnabled = True
        Me.CmBxUchnKlv6s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv6s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv6s02.Name = "CmBxUchnKlv6s02"
        Me.CmBxUchnKlv6s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv6s02.TabIndex = 22
        '
        'LblUchnKlv6s01
        '
        Me.LblUchnKlv6s01.AutoSize = True
        Me.LblUchnKlv6s01.Enabled = False
        Me.LblUchnKlv6s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv6s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv6s01.Name = "LblUchnKlv6s01"
        Me.LblUchnKlv6s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv6s01.TabIndex = 200
        Me.LblUchnKlv6s01.Text = "Учащихся"
        '
        'CmBxUchnKlv6s01
        '
        Me.CmBxUchnKlv6s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv6s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv6s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv6s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv6s01.FormattingEnabled = True
        Me.CmBxUchnKlv6s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv6s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv6s01.Name = "CmBxUchnKlv6s01"
        Me.CmBxUchnKlv6s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv6s01.TabIndex = 19
        '
        'LblLiter6s05
        '
        Me.LblLiter6s05.AutoSize = True
        Me.LblLiter6s05.Enabled = False
        Me.LblLiter6s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter6s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter6s05.Name = "LblLiter6s05"
        Me.LblLiter6s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter6s05.TabIndex = 200
        Me.LblLiter6s05.Text = "Д"
        '
        'LblLiter6s04
        '
        Me.LblLiter6s04.AutoSize = True
        Me.LblLiter6s04.Enabled = False
        Me.LblLiter6s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter6s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter6s04.Name = "LblLiter6s04"
        Me.LblLiter6s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter6s04.TabIndex = 200
        Me.LblLiter6s04.Text = "Г"
        '
        'LblLiter6s03
        '
        Me.LblLiter6s03.AutoSize = True
        Me.LblLiter6s03.Enabled = False
        Me.LblLiter6s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter6s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter6s03.Name = "LblLiter6s03"
        Me.LblLiter6s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter6s03.TabIndex = 200
        Me.LblLiter6s03.Text = "В"
        '
        'LblLiter6s02
        '
        Me.LblLiter6s02.AutoSize = True
        Me.LblLiter6s02.Enabled = False
        Me.LblLiter6s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter6s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter6s02.Name = "LblLiter6s02"
        Me.LblLiter6s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter6s02.TabIndex = 200
        Me.LblLiter6s02.Text = "Б"
        '
        'LblLiter6s01
        '
        Me.LblLiter6s01.AutoSize = True
        Me.LblLiter6s01.Enabled = False
        Me.LblLiter6s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter6s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter6s01.Name = "LblLiter6s01"
        Me.LblLiter6s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter6s01.TabIndex = 200
        Me.LblLiter6s01.Text = "А"
        '
        'CmBxPrepod6s05
        '
        Me.CmBxPrepod6s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod6s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod6s05.Enabled = False
        Me.CmBxPrepod6s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod6s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod6s05.FormattingEnabled = True
        Me.CmBxPrepod6s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod6s05.MaxLength = 100
        Me.CmBxPrepod6s05.Name = "CmBxPrepod6s05"
        Me.CmBxPrepod6s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod6s05.Sorted = True
        Me.CmBxPrepod6s05.TabIndex = 32
        '
        'LblPrepod6s05
        '
        Me.LblPrepod6s05.AutoSize = True
        Me.LblPrepod6s05.Enabled = False
        Me.LblPrepod6s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod6s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod6s05.Name = "LblPrepod6s05"
        Me.LblPrepod6s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod6s05.TabIndex = 200
        Me.LblPrepod6s05.Text = "Учитель"
        '
        'CmBxPrepod6s04
        '
        Me.CmBxPrepod6s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod6s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod6s04.Enabled = False
        Me.CmBxPrepod6s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod6s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod6s04.FormattingEnabled = True
        Me.CmBxPrepod6s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod6s04.MaxLength = 100
        Me.CmBxPrepod6s04.Name = "CmBxPrepod6s04"
        Me.CmBxPrepod6s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod6s04.Sorted = True
        Me.CmBxPrepod6s04.TabIndex = 29
        '
        'LblPrepod6s04
        '
        Me.LblPrepod6s04.AutoSize = True
        Me.LblPrepod6s04.Enabled = False
        Me.LblPrepod6s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod6s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod6s04.Name = "LblPrepod6s04"
        Me.LblPrepod6s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod6s04.TabIndex = 200
        Me.LblPrepod6s04.Text = "Учитель"
        '
        'CmBxPrepod6s03
        '
        Me.CmBxPrepod6s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod6s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod6s03.Enabled = False
        Me.CmBxPrepod6s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod6s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod6s03.FormattingEnabled = True
        Me.CmBxPrepod6s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod6s03.MaxLength = 100
        Me.CmBxPrepod6s03.Name = "CmBxPrepod6s03"
        Me.CmBxPrepod6s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod6s03.Sorted = True
        Me.CmBxPrepod6s03.TabIndex = 26
        '
        'LblPrepod6s03
        '
        Me.LblPrepod6s03.AutoSize = True
        Me.LblPrepod6s03.Enabled = False
        Me.LblPrepod6s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod6s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod6s03.Name = "LblPrepod6s03"
        Me.LblPrepod6s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod6s03.TabIndex = 200
        Me.LblPrepod6s03.Text = "Учитель"
        '
        'CmBxPrepod6s02
        '
        Me.CmBxPrepod6s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod6s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod6s02.Enabled = False
        Me.CmBxPrepod6s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod6s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod6s02.FormattingEnabled = True
        Me.CmBxPrepod6s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod6s02.MaxLength = 100
        Me.CmBxPrepod6s02.Name = "CmBxPrepod6s02"
        Me.CmBxPrepod6s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod6s02.Sorted = True
        Me.CmBxPrepod6s02.TabIndex = 23
        '
        'LblPrepod6s02
        '
        Me.LblPrepod6s02.AutoSize = True
        Me.LblPrepod6s02.Enabled = False
        Me.LblPrepod6s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod6s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod6s02.Name = "LblPrepod6s02"
        Me.LblPrepod6s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod6s02.TabIndex = 200
        Me.LblPrepod6s02.Text = "Учитель"
        '
        'CmBxPrepod6s01
        '
        Me.CmBxPrepod6s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod6s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod6s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod6s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod6s01.FormattingEnabled = True
        Me.CmBxPrepod6s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod6s01.MaxLength = 100
        Me.CmBxPrepod6s01.Name = "CmBxPrepod6s01"
        Me.CmBxPrepod6s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod6s01.Sorted = True
        Me.CmBxPrepod6s01.TabIndex = 20
        '
        'LblPrepod6s01
        '
        Me.LblPrepod6s01.AutoSize = True
        Me.LblPrepod6s01.Enabled = False
        Me.LblPrepod6s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))

    End Sub


End Class
