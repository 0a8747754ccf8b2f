Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Me.LblLiter9s10.Location = New System.Drawing.Point(1647, 86)
        Me.LblLiter9s10.Name = "LblLiter9s10"
        Me.LblLiter9s10.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter9s10.TabIndex = 200
        Me.LblLiter9s10.Text = "К"
        '
        'LblUchnKlv9s10
        '
        Me.LblUchnKlv9s10.AutoSize = True
        Me.LblUchnKlv9s10.Enabled = False
        Me.LblUchnKlv9s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv9s10.Location = New System.Drawing.Point(1600, 120)
        Me.LblUchnKlv9s10.Name = "LblUchnKlv9s10"
        Me.LblUchnKlv9s10.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv9s10.TabIndex = 200
        Me.LblUchnKlv9s10.Text = "Учащихся"
        '
        'CmBxUchnKlv9s10
        '
        Me.CmBxUchnKlv9s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv9s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv9s10.Enabled = False
        Me.CmBxUchnKlv9s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv9s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv9s10.FormattingEnabled = True
        Me.CmBxUchnKlv9s10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv9s10.Location = New System.Drawing.Point(1600, 140)
        Me.CmBxUchnKlv9s10.Name = "CmBxUchnKlv9s10"
        Me.CmBxUchnKlv9s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv9s10.TabIndex = 46
        '
        'CmBxPrepod9s10
        '
        Me.CmBxPrepod9s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod9s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod9s10.Enabled = False
        Me.CmBxPrepod9s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod9s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod9s10.FormattingEnabled = True
        Me.CmBxPrepod9s10.Location = New System.Drawing.Point(1600, 200)
        Me.CmBxPrepod9s10.MaxLength = 100
        Me.CmBxPrepod9s10.Name = "CmBxPrepod9s10"
        Me.CmBxPrepod9s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod9s10.Sorted = True
        Me.CmBxPrepod9s10.TabIndex = 47
        '
        'LblKlassNum9s10
        '
        Me.LblKlassNum9s10.AutoSize = True
        Me.LblKlassNum9s10.Enabled = False
        Me.LblKlassNum9s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum9s10.Location = New System.Drawing.Point(1597, 90)
        Me.LblKlassNum9s10.Name = "LblKlassNum9s10"
        Me.LblKlassNum9s10.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum9s10.TabIndex = 200
        Me.LblKlassNum9s10.Text = "9-ый"
        '
        'RBtt9s10
        '
        Me.RBtt9s10.AutoSize = True
        Me.RBtt9s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt9s10.Location = New System.Drawing.Point(1600, 50)
        Me.RBtt9s10.Name = "RBtt9s10"
        Me.RBtt9s10.Size = New System.Drawing.Size(70, 20)
        Me.RBtt9s10.TabIndex = 17
        Me.RBtt9s10.TabStop = True
        Me.RBtt9s10.Text = "десять"
        Me.RBtt9s10.UseVisualStyleBackColor = True
        '
        'LblPrepod9s09
        '
        Me.LblPrepod9s09.AutoSize = True
        Me.LblPrepod9s09.Enabled = False
        Me.LblPrepod9s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod9s09.Location = New System.Drawing.Point(1425, 180)
        Me.LblPrepod9s09.Name = "LblPrepod9s09"
        Me.LblPrepod9s09.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod9s09.TabIndex = 200
        Me.LblPrepod9s09.Text = "Учитель"
        '
        'LblLiter9s09
        '
        Me.LblLiter9s09.AutoSize = True
        Me.LblLiter9s09.Enabled = False
        Me.LblLiter9s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter9s09.Location = New System.Drawing.Point(1472, 86)
        Me.LblLiter9s09.Name = "LblLiter9s09"
        Me.LblLiter9s09.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter9s09.TabIndex = 200
        Me.LblLiter9s09.Text = "И"
        '
        'LblUchnKlv9s09
        '
        Me.LblUchnKlv9s09.AutoSize = True
        Me.LblUchnKlv9s09.Enabled = False
        Me.LblUchnKlv9s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv9s09.Location = New System.Drawing.Point(1425, 120)
        Me.LblUchnKlv9s09.Name = "LblUchnKlv9s09"
        Me.LblUchnKlv9s09.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv9s09.TabIndex = 200
        Me.LblUchnKlv9s09.Text = "Учащихся"
        '
        'CmBxUchnKlv9s09
        '
        Me.CmBxUchnKlv9s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv9s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv9s09.Enabled = False
        Me.CmBxUchnKlv9s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv9s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv9s09.FormattingEnabled = True
        Me.CmBxUchnKlv9s09.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv9s09.Location = New System.Drawing.Point(1425, 140)
        Me.CmBxUchnKlv9s09.Name = "CmBxUchnKlv9s09"
        Me.CmBxUchnKlv9s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv9s09.TabIndex = 43
        '
        'CmBxPrepod9s09
        '
        Me.CmBxPrepod9s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod9s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod9s09.Enabled = False
        Me.CmBxPrepod9s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod9s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod9s09.FormattingEnabled = True
        Me.CmBxPrepod9s09.Location = New System.Drawing.Point(1425, 200)
        Me.CmBxPrepod9s09.MaxLength = 100
        Me.CmBxPrepod9s09.Name = "CmBxPrepod9s09"
        Me.CmBxPrepod9s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod9s09.Sorted = True
        Me.CmBxPrepod9s09.TabIndex = 44
        '
        'LblKlassNum9s09
        '
        Me.LblKlassNum9s09.AutoSize = True
        Me.LblKlassNum9s09.Enabled = False
        Me.LblKlassNum9s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum9s09.Location = New System.Drawing.Point(1422, 90)
        Me.LblKlassNum9s09.Name = "LblKlassNum9s09"
        Me.LblKlassNum9s09.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum9s09.TabIndex = 200
        Me.LblKlassNum9s09.Text = "9-ый"
        '
        'RBtt9s09
        '
        Me.RBtt9s09.AutoSize = True
        Me.RBtt9s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt9s09.Location = New System.Drawing.Point(1425, 50)
        Me.RBtt9s09.Name = "RBtt9s09"
        Me.RBtt9s09.Size = New System.Drawing.Size(71, 20)
        Me.RBtt9s09.TabIndex = 16
        Me.RBtt9s09.TabStop = True
        Me.RBtt9s09.Text = "девять"
        Me.RBtt9s09.UseVisualStyleBackColor = True
        '
        'LblPrepod9s08
        '
        Me.LblPrepod9s08.AutoSize = True
        Me.LblPrepod9s08.Enabled = False
        Me.LblPrepod9s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod9s08.Location = New System.Drawing.Point(1250, 180)
        Me.LblPrepod9s08.Name = "LblPrepod9s08"
        Me.LblPrepod9s08.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod9s08.TabIndex = 200
        Me.LblPrepod9s08.Text = "Учитель"
        '
        'LblLiter9s08
        '
        Me.LblLiter9s08.AutoSize = True
        Me.LblLiter9s08.Enabled = False
        Me.LblLiter9s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter9s08.Location = New System.Drawing.Point(1297, 86)
        Me.LblLiter9s08.Name = "LblLiter9s08"
        Me.LblLiter9s08.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter9s08.TabIndex = 200
        Me.LblLiter9s08.Text = "З"
        '
        'LblUchnKlv9s08
        '
        Me.LblUchnKlv9s08.AutoSize = True
        Me.LblUchnKlv9s08.Enabled = False
        Me.LblUchnKlv9s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv9s08.Location = New System.Drawing.Point(1250, 120)
        Me.LblUchnKlv9s08.Name = "LblUchnKlv9s08"
        Me.LblUchnKlv9s08.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv9s08.TabIndex = 200
        Me.LblUchnKlv9s08.Text = "Учащихся"
        '
        'CmBxUchnKlv9s08
        '
        Me.CmBxUchnKlv9s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv9s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv9s08.Enabled = False
        Me.CmBxUchnKlv9s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv9s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv9s08.FormattingEnabled = True
        Me.CmBxUchnKlv9s08.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv9s08.Location = New System.Drawing.Point(1250, 140)
        Me.CmBxUchnKlv9s08.Name = "CmBxUchnKlv9s08"
        Me.CmBxUchnKlv9s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv9s08.TabIndex = 40
        '
        'CmBxPrepod9s08
        '
        Me.CmBxPrepod9s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod9s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod9s08.Enabled = False
        Me.CmBxPrepod9s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod9s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod9s08.FormattingEnabled = True
        Me.CmBxPrepod9s08.Location = New System.Drawing.Point(1250, 200)
        Me.CmBxPrepod9s08.MaxLength = 100
        Me.CmBxPrepod9s08.Name = "CmBxPrepod9s08"
        Me.CmBxPrepod9s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod9s08.Sorted = True
        Me.CmBxPrepod9s08.TabIndex = 41
        '
        'LblKlassNum9s08
        '
        Me.LblKlassNum9s08.AutoSize = True
        Me.LblKlassNum9s08.Enabled = False
        Me.LblKlassNum9s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum9s08.Location = New System.Drawing.Point(1247, 90)
        Me.LblKlassNum9s08.Name = "LblKlassNum9s08"
        Me.LblKlassNum9s08.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum9s08.TabIndex = 200
        Me.LblKlassNum9s08.Text = "9-ый"
        '
        'RBtt9s08
        '
        Me.RBtt9s08.AutoSize = True
        Me.RBtt9s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt9s08.Location = New System.Drawing.Point(1250, 50)
        Me.RBtt9s08.Name = "RBtt9s08"
        Me.RBtt9s08.Size = New System.Drawing.Size(73, 20)
        Me.RBtt9s08.TabIndex = 15
        Me.RBtt9s08.TabStop = True
        Me.RBtt9s08.Text = "восемь"
        Me.RBtt9s08.UseVisualStyleBackColor = True
        '
        'LblPrepod9s07
        '
        Me.LblPrepod9s07.AutoSize = True
        Me.LblPrepod9s07.Enabled = False
        Me.LblPrepod9s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod9s07.Location = New System.Drawing.Point(1075, 180)
        Me.LblPrepod9s07.Name = "LblPrepod9s07"
        Me.LblPrepod9s07.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod9s07.TabIndex = 200
        Me.LblPrepod9s07.Text = "Учитель"
        '
        'LblLiter9s07
        '
        Me.LblLiter9s07.AutoSize = True
        Me.LblLiter9s07.Enabled = False
        Me.LblLiter9s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter9s07.Location = New System.Drawing.Point(1122, 86)
        Me.LblLiter9s07.Name = "LblLiter9s07"
        Me.LblLiter9s07.Size = New System.Drawing.Size(27, 24)
        Me.LblLiter9s07.TabIndex = 200
        Me.LblLiter9s07.Text = "Ж"
        '
        'LblUchnKlv9s07
        '
        Me.LblUchnKlv9s07.AutoSize = True
        Me.LblUchnKlv9s07.Enabled = False
        Me.LblUchnKlv9s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv9s07.Location = New System.Drawing.Point(1075, 120)
        Me.LblUchnKlv9s07.Name = "LblUchnKlv9s07"
        Me.LblUchnKlv9s07.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv9s07.TabIndex = 200
        Me.LblUchnKlv9s07.Text = "Учащихся"
        '
        'CmBxUchnKlv9s07
        '
        Me.CmBxUchnKlv9s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv9s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv9s07.Enabled = False
        Me.CmBxUchnKlv9s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv9s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv9s07.FormattingEnabled = True
        Me.CmBxUchnKlv9s07.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv9s07.Location = New System.Drawing.Point(1075, 140)
        Me.CmBxUchnKlv9s07.Name = "CmBxUchnKlv9s07"
        Me.CmBxUchnKlv9s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv9s07.TabIndex = 37
        '
        'CmBxPrepod9s07
        '
        Me.CmBxPrepod9s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod9s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod9s07.Enabled = False
        Me.CmBxPrepod9s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod9s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod9s07.FormattingEnabled = True
        Me.CmBxPrepod9s07.Location = New System.Drawing.Point(1075, 200)
        Me.CmBxPrepod9s07.MaxLength = 100
        Me.CmBxPrepod9s07.Name = "CmBxPrepod9s07"
        Me.CmBxPrepod9s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod9s07.Sorted = True
        Me.CmBxPrepod9s07.TabIndex = 38
        '
        'LblKlassNum9s07
        '
        Me.LblKlassNum9s07.AutoSize = True
        Me.LblKlassNum9s07.Enabled = False
        Me.LblKlassNum9s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum9s07.Location = New System.Drawing.Point(1072, 90)
        Me.LblKlassNum9s07.Name = "LblKlassNum9s07"
        Me.LblKlassNum9s07.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum9s07.TabIndex = 200
        Me.LblKlassNum9s07.Text = "9-ый"
        '
        'RBtt9s07
        '
        Me.RBtt9s07.AutoSize = True
        Me.RBtt9s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt9s07.Location = New System.Drawing.Point(1075, 50)
        Me.RBtt9s07.Name = "RBtt9s07"
        Me.RBtt9s07.Size = New System.Drawing.Size(57, 20)
        Me.RBtt9s07.TabIndex = 14
        Me.RBtt9s07.TabStop = True
        Me.RBtt9s07.Text = "семь"
        Me.RBtt9s07.UseVisualStyleBackColor = True
        '
        'LblSdvigProgressBar09
        '
        Me.LblSdvigProgressBar09.Location = New System.Drawing.Point(1720, 0)
        Me.LblSdvigProgressBar09.Name = "LblSdvigProgressBar09"
        Me.LblSdvigProgressBar09.Size = New System.Drawing.Size(70, 20)
        Me.LblSdvigProgressBar09.TabIndex = 323
        '
        'LblParallelHdr09
        '
        Me.LblParallelHdr09.AutoSize = True
        Me.LblParallelHdr09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr09.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr09.Name = "LblParallelHdr09"
        Me.LblParallelHdr09.Size = New System.Drawing.Size(434, 15)
        Me.LblParallelHdr09.TabIndex = 200
        Me.LblParallelHdr09.Text = "КОЛИЧЕСТВО ДЕВЯТЫХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'LblPrepod9s06
        '
        Me.LblPrepod9s06.AutoSize = True
        Me.LblPrepod9s06.Enabled = False
        Me.LblPrepod9s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod9s06.Location = New System.Drawing.Point(900, 180)
        Me.LblPrepod9s06.Name = "LblPrepod9s06"
        Me.LblPrepod9s06.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod9s06.TabIndex = 200
        Me.LblPrepod9s06.Text = "Учитель"
        '
        'LblLiter9s06
        '
        Me.LblLiter9s06.AutoSize = True
        Me.LblLiter9s06.Enabled = False
        Me.LblLiter9s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter9s06.Location = New System.Drawing.Point(947, 86)
        Me.LblLiter9s06.Name = "LblLiter9s06"
        Me.LblLiter9s06.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter9s06.TabIndex = 200
        Me.LblLiter9s06.Text = "Е"
        '
        'LblUchnKlv9s06
        '
        Me.LblUchnKlv9s06.AutoSize = True
        Me.LblUchnKlv9s06.Enabled = False
        Me.LblUchnKlv9s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv9s06.Location = New System.Drawing.Point(900, 120)
        Me.LblUchnKlv9s06.Name = "LblUchnKlv9s06"
        Me.LblUchnKlv9s06.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv9s06.TabIndex = 200
        Me.LblUchnKlv9s06.Text = "Учащихся"
        '
        'CmBxUchnKlv9s06
        '
        Me.CmBxUchnKlv9s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv9s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv9s06.Enabled = False
        Me.CmBxUchnKlv9s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv9s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv9s06.FormattingEnabled = True
        Me.CmBxUchnKlv9s06.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv9s06.Location = New System.Drawing.Point(900, 140)
        Me.CmBxUchnKlv9s06.Name = "CmBxUchnKlv9s06"
        Me.CmBxUchnKlv9s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv9s06.TabIndex = 34
        '
        'CmBxPrepod9s06
        '
        Me.CmBxPrepod9s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod9s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod9s06.Enabled = False
        Me.CmBxPrepod9s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod9s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod9s06.FormattingEnabled = True
        Me.CmBxPrepod9s06.Location = New System.Drawing.Point(900, 200)
        Me.CmBxPrepod9s06.MaxLength = 100
        Me.CmBxPrepod9s06.Name = "CmBxPrepod9s06"
        Me.CmBxPrepod9s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod9s06.Sorted = True
        Me.CmBxPrepod9s06.TabIndex = 35
        '
        'LblKlassNum9s06
        '
        Me.LblKlassNum9s06.AutoSize = True
        Me.LblKlassNum9s06.Enabled = False
        Me.LblKlassNum9s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum9s06.Location = New System.Drawing.Point(899, 90)
        Me.LblKlassNum9s06.Name = "LblKlassNum9s06"
        Me.LblKlassNum9s06.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum9s06.TabIndex = 200
        Me.LblKlassNum9s06.Text = "9-ый"
        '
        'RBtt9s06
        '
        Me.RBtt9s06.AutoSize = True
        Me.RBtt9s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt9s06.Location = New System.Drawing.Point(900, 50)
        Me.RBtt9s06.Name = "RBtt9s06"
        Me.RBtt9s06.Size = New System.Drawing.Size(64, 20)
        Me.RBtt9s06.TabIndex = 13
        Me.RBtt9s06.TabStop = True
        Me.RBtt9s06.Text = "шесть"
        Me.RBtt9s06.UseVisualStyleBackColor = True
        '
        'LblUchnKlv9s05
        '
        Me.LblUchnKlv9s05.AutoSize = True
        Me.LblUchnKlv9s05.Enabled = False
        Me.LblUchnKlv9s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv9s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv9s05.Name = "LblUchnKlv9s05"
        Me.LblUchnKlv9s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv9s05.TabIndex = 200
        Me.LblUchnKlv9s05.Text = "Учащихся"
        '
        'CmBxUchnKlv9s05
        '
        Me.CmBxUchnKlv9s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv9s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv9s05.Enabled = False
        Me.CmBxUchnKlv9s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv9s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv9s05.FormattingEnabled = True
        Me.CmBxUchnKlv9s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv9s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv9s05.Name = "CmBxUchnKlv9s05"
        Me.CmBxUchnKlv9s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv9s05.TabIndex = 31
        '
        'LblUchnKlv9s04
        '
        Me.LblUchnKlv9s04.AutoSize = True
        Me.LblUchnKlv9s04.Enabled = False
        Me.LblUchnKlv9s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv9s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv9s04.Name = "LblUchnKlv9s04"
        Me.LblUchnKlv9s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv9s04.TabIndex = 200
        Me.LblUchnKlv9s04.Text = "Учащихся"
        '
        'CmBxUchnKlv9s04
        '
        Me.CmBxUchnKlv9s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv9s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv9s04.Enabled = False
        Me.CmBxUchnKlv9s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv9s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv9s04.FormattingEnabled = True
        Me.CmBxUchnKlv9s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv9s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv9s04.Name = "CmBxUchnKlv9s04"
        Me.CmBxUchnKlv9s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv9s04.TabIndex = 28
        '
        'LblUchnKlv9s03
        '
        Me.LblUchnKlv9s03.AutoSize = True
        Me.LblUchnKlv9s03.Enabled = False
        Me.LblUchnKlv9s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv9s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv9s03.Name = "LblUchnKlv9s03"
        Me.LblUchnKlv9s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv9s03.TabIndex = 200
        Me.LblUchnKlv9s03.Text = "Учащихся"
        '
        'CmBxUchnKlv9s03
        '
        Me.CmBxUchnKlv9s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv9s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv9s03.Enabled = False
        Me.CmBxUchnKlv9s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv9s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv9s03.FormattingEnabled = True
        Me.CmBxUchnKlv9s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv9s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv9s03.Name = "CmBxUchnKlv9s03"
        Me.CmBxUchnKlv9s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv9s03.TabIndex = 25
        '
        'LblUchnKlv9s02
        '
        Me.LblUchnKlv9s02.AutoSize = True
        Me.LblUchnKlv9s02.Enabled = False
        Me.LblUchnKlv9s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv9s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv9s02.Name = "LblUchnKlv9s02"
        Me.LblUchnKlv9s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv9s02.TabIndex = 200
        Me.LblUchnKlv9s02.Text = "Учащихся"
        '
        'CmBxUchnKlv9s02
        '
        Me.CmBxUchnKlv9s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv9s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv9s02.Enabled = False
        Me.CmBxUchnKlv9s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv9s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv9s02.FormattingEnabled = True
        Me.CmBxUchnKlv9s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv9s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv9s02.Name = "CmBxUchnKlv9s02"
        Me.CmBxUchnKlv9s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv9s02.TabIndex = 22
        '
        'LblUchnKlv9s01
        '
        Me.LblUchnKlv9s01.AutoSize = True
        Me.LblUchnKlv9s01.Enabled = False
        Me.LblUchnKlv9s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv9s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv9s01.Name = "LblUchnKlv9s01"
        Me.LblUchnKlv9s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv9s01.TabIndex = 200
        Me.LblUchnKlv9s01.Text = "Учащихся"
        '
        'CmBxUchnKlv9s01
        '
        Me.CmBxUchnKlv9s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv9s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv9s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv9s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv9s01.FormattingEnabled = True
        Me.CmBxUchnKlv9s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv9s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv9s01.Name = "CmBxUchnKlv9s01"
        Me.CmBxUchnKlv9s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv9s01.TabIndex = 19
        '
        'LblLiter9s05
        '
        Me.LblLiter9s05.AutoSize = True
        Me.LblLiter9s05.Enabled = False
        Me.LblLiter9s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter9s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter9s05.Name = "LblLiter9s05"
        Me.LblLiter9s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter9s05.TabIndex = 200
        Me.LblLiter9s05.Text = "Д"
        '
        'LblLiter9s04
        '
        Me.LblLiter9s04.AutoSize = True
        Me.LblLiter9s04.Enabled = False
        Me.LblLiter9s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter9s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter9s04.Name = "LblLiter9s04"
        Me.LblLiter9s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter9s04.TabIndex = 200
        Me.LblLiter9s04.Text = "Г"
        '
        'LblLiter9s03
        '
        Me.LblLiter9s03.AutoSize = True
        Me.LblLiter9s03.Enabled = False
        Me.LblLiter9s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter9s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter9s03.Name = "LblLiter9s03"
        Me.LblLiter9s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter9s03.TabIndex = 200
        Me.LblLiter9s03.Text = "В"
        '
        'LblLiter9s02
        '
        Me.LblLiter9s02.AutoSize = True
        Me.LblLiter9s02.Enabled = False
        Me.LblLiter9s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter9s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter9s02.Name = "LblLiter9s02"
        Me.LblLiter9s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter9s02.TabIndex = 200
        Me.LblLiter9s02.Text = "Б"
        '
        'LblLiter9s01
        '
        Me.LblLiter9s01.AutoSize = True
        Me.LblLiter9s01.Enabled = False
        Me.LblLiter9s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter9s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter9s01.Name = "LblLiter9s01"
        Me.LblLiter9s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter9s01.TabIndex = 200
        Me.LblLiter9s01.Text = "А"
        '
        'CmBxPrepod9s05
        '
        Me.CmBxPrepod9s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod9s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod9s05.Enabled = False
        Me.CmBxPrepod9s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod9s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod9s05.FormattingEnabled = True
        Me.CmBxPrepod9s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod9s05.MaxLength = 100
        Me.CmBxPrepod9s05.Name = "CmBxPrepod9s05"
        Me.CmBxPrepod9s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod9s05.Sorted = True
        Me.CmBxPrepod9s05.TabIndex = 32
        '
        'LblPrepod9s05
        '
        Me.LblPrepod9s05.AutoSize = True
        Me.LblPrepod9s05.Enabled = False
        Me.LblPrepod9s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod9s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod9s05.Name = "LblPrepod9s05"
        Me.LblPrepod9s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod9s05.TabIndex = 200
        Me.LblPrepod9s05.Text = "Учитель"
        '
        'CmBxPrepod9s04
        '
        Me.CmBxPrepod9s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod9s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod9s04.Enabled = False
        Me.CmBxPrepod9s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod9s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod9s04.FormattingEnabled = True
        Me.CmBxPrepod9s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod9s04.MaxLength = 100
        Me.CmBxPrepod9s04.Name = "CmBxPrepod9s04"
        Me.CmBxPrepod9s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod9s04.Sorted = True
        Me.CmBxPrepod9s04.TabIndex = 29
        '
        'LblPrepod9s04
        '
        Me.LblPrepod9s04.AutoSize = True
        Me.LblPrepod9s04.Enabled = False
        Me.LblPrepod9s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod9s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod9s04.Name = "LblPrepod9s04"
        Me.LblPrepod9s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod9s04.TabIndex = 200
        Me.LblPrepod9s04.Text = "Учитель"
        '
        'CmBxPrepod9s03
        '
        Me.CmBxPrepod9s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod9s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod9s03.Enabled = False
        Me.CmBxPrepod9s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod9s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod9s03.FormattingEnabled = True
        Me.CmBxPrepod9s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod9s03.MaxLength = 100
        Me.CmBxPrepod9s03.Name = "CmBxPrepod9s03"
        Me.CmBxPrepod9s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod9s03.Sorted = True
        Me.CmBxPrepod9s03.TabIndex = 26
        '
        'LblPrepod9s03
        '
        Me.LblPrepod9s03.AutoSize = True
        Me.LblPrepod9s03.Enabled = False
        Me.LblPrepod9s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod9s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod9s03.Name = "LblPrepod9s03"
        Me.LblPrepod9s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod9s03.TabIndex = 200
        Me.LblPrepod9s03.Text = "Учитель"
        '
        'CmBxPrepod9s02
        '
        Me.CmBxPrepod9s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod9s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod9s02.Enabled = False
        Me.CmBxPrepod9s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod9s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod9s02.FormattingEnabled = True
        Me.CmBxPrepod9s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod9s02.MaxLength = 100
        Me.CmBxPrepod9s02.Name = "CmBxPrepod9s02"
        Me.CmBxPrepod9s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod9s02.Sorted = True
        Me.CmBxPrepod9s02.TabIndex = 23
        '
        'LblPrepod9s02
        '
        Me.LblPrepod9s02.AutoSize = True
        Me.LblPrepod9s02.Enabled = False
        Me.LblPrepod9s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod9s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod9s02.Name = "LblPrepod9s02"
        Me.LblPrepod9s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod9s02.TabIndex = 200
        Me.LblPrepod9s02.Text = "Учитель"
        '
        'CmBxPrepod9s01
        '
        Me.CmBxPrepod9s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod9s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod9s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod9s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod9s01.FormattingEnabled = True
        Me.CmBxPrepod9s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod9s01.MaxLength = 100
        Me.CmBxPrepod9s01.Name = "CmBxPrepod9s01"
        Me.CmBxPrepod9s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod9s01.Sorted = True
        Me.CmBxPrepod9s01.TabIndex = 20
        '
        'LblPrepod9s01
        '
        Me.LblPrepod9s01.AutoSize = True
        Me.LblPrepod9s01.Enabled = False
        Me.LblPrepod9s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod9s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod9s01.Name = "LblPrepod9s01"
        Me.LblPrepod9s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod9s01.TabIndex = 200
        Me.LblPrepod9s01.Text = "Учитель"
        '
        'LblKlassNum9s05
        '
        Me.LblKlassNum9s05.AutoSize = True
        Me.LblKlassNum9s05.Enabled = False
        Me.LblKlassNum9s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum9s05.Location = New System.Drawing.Point(724, 90)
        Me.LblKlassNum9s05.Name = "LblKlassNum9s05"
        Me.LblKlassNum9s05.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum9s05.TabIndex = 200
        Me.LblKlassNum9s05.Text = "9-ый"
        '
        'LblKlassNum9s04
        '
        Me.LblKlassNum9s04.AutoSize = True
        Me.LblKlassNum9s04.Enabled = False
        Me.LblKlassNum9s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum9s04.Location = New System.Drawing.Point(549, 90)
        Me.LblKlassNum9s04.Name = "LblKlassNum9s04"
        Me.LblKlassNum9s04.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum9s04.TabIndex = 200
        Me.LblKlassNum9s04.Text = "9-ый"
        '
        'LblKlassNum9s03
        '
        Me.LblKlassNum9s03.AutoSize = True
        Me.LblKlassNum9s03.Enabled = False
        Me.LblKlassNum9s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum9s03.Location = New System.Drawing.Point(374, 90)
        Me.LblKlassNum9s03.Name = "LblKlassNum9s03"
        Me.LblKlassNum9s03.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum9s03.TabIndex = 200
        Me.LblKlassNum9s03.Text = "9-ый"
        '
        'LblKlassNum9s02
        '
        Me.LblKlassNum9s02.AutoSize = True
        Me.LblKlassNum9s02.Enabled = False
        Me.LblKlassNum9s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum9s02.Location = New System.Drawing.Point(199, 90)
        Me.LblKlassNum9s02.Name = "LblKlassNum9s02"
    End Sub
#End Region
End Class
