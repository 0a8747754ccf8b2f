Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'LblKlassNum1s06
        '
        Me.LblKlassNum1s06.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum1s06.TabIndex = 200
        Me.LblKlassNum1s06.Text = "1-ый"
        '
        'RBtt1s06
        '
        Me.RBtt1s06.AutoSize = True
        Me.RBtt1s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt1s06.Location = New System.Drawing.Point(900, 50)
        Me.RBtt1s06.Name = "RBtt1s06"
        Me.RBtt1s06.Size = New System.Drawing.Size(64, 20)
        Me.RBtt1s06.TabIndex = 13
        Me.RBtt1s06.TabStop = True
        Me.RBtt1s06.Text = "шесть"
        Me.RBtt1s06.UseVisualStyleBackColor = True
        '
        'LblUchnKlv1s05
        '
        Me.LblUchnKlv1s05.AutoSize = True
        Me.LblUchnKlv1s05.Enabled = False
        Me.LblUchnKlv1s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv1s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv1s05.Name = "LblUchnKlv1s05"
        Me.LblUchnKlv1s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv1s05.TabIndex = 200
        Me.LblUchnKlv1s05.Text = "Учащихся"
        '
        'CmBxUchnKlv1s05
        '
        Me.CmBxUchnKlv1s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv1s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv1s05.Enabled = False
        Me.CmBxUchnKlv1s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv1s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv1s05.FormattingEnabled = True
        Me.CmBxUchnKlv1s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv1s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv1s05.Name = "CmBxUchnKlv1s05"
        Me.CmBxUchnKlv1s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv1s05.TabIndex = 31
        '
        'LblUchnKlv1s04
        '
        Me.LblUchnKlv1s04.AutoSize = True
        Me.LblUchnKlv1s04.Enabled = False
        Me.LblUchnKlv1s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv1s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv1s04.Name = "LblUchnKlv1s04"
        Me.LblUchnKlv1s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv1s04.TabIndex = 200
        Me.LblUchnKlv1s04.Text = "Учащихся"
        '
        'CmBxUchnKlv1s04
        '
        Me.CmBxUchnKlv1s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv1s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv1s04.Enabled = False
        Me.CmBxUchnKlv1s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv1s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv1s04.FormattingEnabled = True
        Me.CmBxUchnKlv1s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv1s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv1s04.Name = "CmBxUchnKlv1s04"
        Me.CmBxUchnKlv1s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv1s04.TabIndex = 28
        '
        'LblUchnKlv1s03
        '
        Me.LblUchnKlv1s03.AutoSize = True
        Me.LblUchnKlv1s03.Enabled = False
        Me.LblUchnKlv1s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv1s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv1s03.Name = "LblUchnKlv1s03"
        Me.LblUchnKlv1s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv1s03.TabIndex = 200
        Me.LblUchnKlv1s03.Text = "Учащихся"
        '
        'CmBxUchnKlv1s03
        '
        Me.CmBxUchnKlv1s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv1s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv1s03.Enabled = False
        Me.CmBxUchnKlv1s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv1s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv1s03.FormattingEnabled = True
        Me.CmBxUchnKlv1s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv1s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv1s03.Name = "CmBxUchnKlv1s03"
        Me.CmBxUchnKlv1s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv1s03.TabIndex = 25
        '
        'LblUchnKlv1s02
        '
        Me.LblUchnKlv1s02.AutoSize = True
        Me.LblUchnKlv1s02.Enabled = False
        Me.LblUchnKlv1s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv1s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv1s02.Name = "LblUchnKlv1s02"
        Me.LblUchnKlv1s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv1s02.TabIndex = 200
        Me.LblUchnKlv1s02.Text = "Учащихся"
        '
        'CmBxUchnKlv1s02
        '
        Me.CmBxUchnKlv1s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv1s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv1s02.Enabled = False
        Me.CmBxUchnKlv1s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv1s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv1s02.FormattingEnabled = True
        Me.CmBxUchnKlv1s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv1s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv1s02.Name = "CmBxUchnKlv1s02"
        Me.CmBxUchnKlv1s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv1s02.TabIndex = 22
        '
        'LblUchnKlv1s01
        '
        Me.LblUchnKlv1s01.AutoSize = True
        Me.LblUchnKlv1s01.Enabled = False
        Me.LblUchnKlv1s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv1s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv1s01.Name = "LblUchnKlv1s01"
        Me.LblUchnKlv1s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv1s01.TabIndex = 200
        Me.LblUchnKlv1s01.Text = "Учащихся"
        '
        'CmBxUchnKlv1s01
        '
        Me.CmBxUchnKlv1s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv1s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv1s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv1s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv1s01.FormattingEnabled = True
        Me.CmBxUchnKlv1s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv1s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv1s01.Name = "CmBxUchnKlv1s01"
        Me.CmBxUchnKlv1s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv1s01.TabIndex = 19
        '
        'LblLiter1s05
        '
        Me.LblLiter1s05.AutoSize = True
        Me.LblLiter1s05.Enabled = False
        Me.LblLiter1s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter1s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter1s05.Name = "LblLiter1s05"
        Me.LblLiter1s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter1s05.TabIndex = 200
        Me.LblLiter1s05.Text = "Д"
        '
        'LblLiter1s04
        '
        Me.LblLiter1s04.AutoSize = True
        Me.LblLiter1s04.Enabled = False
        Me.LblLiter1s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter1s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter1s04.Name = "LblLiter1s04"
        Me.LblLiter1s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter1s04.TabIndex = 200
        Me.LblLiter1s04.Text = "Г"
        '
        'LblLiter1s03
        '
        Me.LblLiter1s03.AutoSize = True
        Me.LblLiter1s03.Enabled = False
        Me.LblLiter1s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter1s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter1s03.Name = "LblLiter1s03"
        Me.LblLiter1s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter1s03.TabIndex = 200
        Me.LblLiter1s03.Text = "В"
        '
        'LblLiter1s02
        '
        Me.LblLiter1s02.AutoSize = True
        Me.LblLiter1s02.Enabled = False
        Me.LblLiter1s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter1s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter1s02.Name = "LblLiter1s02"
        Me.LblLiter1s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter1s02.TabIndex = 200
        Me.LblLiter1s02.Text = "Б"
        '
        'LblLiter1s01
        '
        Me.LblLiter1s01.AutoSize = True
        Me.LblLiter1s01.Enabled = False
        Me.LblLiter1s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter1s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter1s01.Name = "LblLiter1s01"
        Me.LblLiter1s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter1s01.TabIndex = 200
        Me.LblLiter1s01.Text = "А"
        '
        'CmBxPrepod1s05
        '
        Me.CmBxPrepod1s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod1s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod1s05.Enabled = False
        Me.CmBxPrepod1s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod1s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod1s05.FormattingEnabled = True
        Me.CmBxPrepod1s05.Location = New System.Drawing.Point(725, 200)
        Me.CmBxPrepod1s05.MaxLength = 100
        Me.CmBxPrepod1s05.Name = "CmBxPrepod1s05"
        Me.CmBxPrepod1s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod1s05.Sorted = True
        Me.CmBxPrepod1s05.TabIndex = 32
        '
        'LblPrepod1s05
        '
        Me.LblPrepod1s05.AutoSize = True
        Me.LblPrepod1s05.Enabled = False
        Me.LblPrepod1s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod1s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod1s05.Name = "LblPrepod1s05"
        Me.LblPrepod1s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod1s05.TabIndex = 200
        Me.LblPrepod1s05.Text = "Учитель"
        '
        'CmBxPrepod1s04
        '
        Me.CmBxPrepod1s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod1s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod1s04.Enabled = False
        Me.CmBxPrepod1s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod1s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod1s04.FormattingEnabled = True
        Me.CmBxPrepod1s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod1s04.MaxLength = 100
        Me.CmBxPrepod1s04.Name = "CmBxPrepod1s04"
        Me.CmBxPrepod1s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod1s04.Sorted = True
        Me.CmBxPrepod1s04.TabIndex = 29
        '
        'LblPrepod1s04
        '
        Me.LblPrepod1s04.AutoSize = True
        Me.LblPrepod1s04.Enabled = False
        Me.LblPrepod1s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod1s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod1s04.Name = "LblPrepod1s04"
        Me.LblPrepod1s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod1s04.TabIndex = 200
        Me.LblPrepod1s04.Text = "Учитель"
        '
        'CmBxPrepod1s03
        '
        Me.CmBxPrepod1s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod1s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod1s03.Enabled = False
        Me.CmBxPrepod1s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod1s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod1s03.FormattingEnabled = True
        Me.CmBxPrepod1s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod1s03.MaxLength = 100
        Me.CmBxPrepod1s03.Name = "CmBxPrepod1s03"
        Me.CmBxPrepod1s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod1s03.Sorted = True
        Me.CmBxPrepod1s03.TabIndex = 26
        '
        'LblPrepod1s03
        '
        Me.LblPrepod1s03.AutoSize = True
        Me.LblPrepod1s03.Enabled = False
        Me.LblPrepod1s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod1s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod1s03.Name = "LblPrepod1s03"
        Me.LblPrepod1s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod1s03.TabIndex = 200
        Me.LblPrepod1s03.Text = "Учитель"
        '
        'CmBxPrepod1s02
        '
        Me.CmBxPrepod1s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod1s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod1s02.Enabled = False
        Me.CmBxPrepod1s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod1s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod1s02.FormattingEnabled = True
        Me.CmBxPrepod1s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod1s02.MaxLength = 100
        Me.CmBxPrepod1s02.Name = "CmBxPrepod1s02"
        Me.CmBxPrepod1s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod1s02.Sorted = True
        Me.CmBxPrepod1s02.TabIndex = 23
        '
        'LblPrepod1s02
        '
        Me.LblPrepod1s02.AutoSize = True
        Me.LblPrepod1s02.Enabled = False
        Me.LblPrepod1s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod1s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod1s02.Name = "LblPrepod1s02"
        Me.LblPrepod1s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod1s02.TabIndex = 200
        Me.LblPrepod1s02.Text = "Учитель"
        '
        'CmBxPrepod1s01
        '
        Me.CmBxPrepod1s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod1s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod1s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod1s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod1s01.FormattingEnabled = True
        Me.CmBxPrepod1s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod1s01.MaxLength = 100
        Me.CmBxPrepod1s01.Name = "CmBxPrepod1s01"
        Me.CmBxPrepod1s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod1s01.Sorted = True
        Me.CmBxPrepod1s01.TabIndex = 20
        '
        'LblPrepod1s01
        '
        Me.LblPrepod1s01.AutoSize = True
        Me.LblPrepod1s01.Enabled = False
        Me.LblPrepod1s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod1s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod1s01.Name = "LblPrepod1s01"
        Me.LblPrepod1s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod1s01.TabIndex = 200
        Me.LblPrepod1s01.Text = "Учитель"
        '
        'LblKlassNum1s05
        '
        Me.LblKlassNum1s05.AutoSize = True
        Me.LblKlassNum1s05.Enabled = False
        Me.LblKlassNum1s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum1s05.Location = New System.Drawing.Point(722, 90)
        Me.LblKlassNum1s05.Name = "LblKlassNum1s05"
        Me.LblKlassNum1s05.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum1s05.TabIndex = 200
        Me.LblKlassNum1s05.Text = "1-ый"
        '
        'LblKlassNum1s04
        '
        Me.LblKlassNum1s04.AutoSize = True
        Me.LblKlassNum1s04.Enabled = False
        Me.LblKlassNum1s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum1s04.Location = New System.Drawing.Point(547, 90)
        Me.LblKlassNum1s04.Name = "LblKlassNum1s04"
        Me.LblKlassNum1s04.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum1s04.TabIndex = 200
        Me.LblKlassNum1s04.Text = "1-ый"
        '
        'LblKlassNum1s03
        '
        Me.LblKlassNum1s03.AutoSize = True
        Me.LblKlassNum1s03.Enabled = False
        Me.LblKlassNum1s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum1s03.Location = New System.Drawing.Point(372, 90)
        Me.LblKlassNum1s03.Name = "LblKlassNum1s03"
        Me.LblKlassNum1s03.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum1s03.TabIndex = 200
        Me.LblKlassNum1s03.Text = "1-ый"
        '
        'LblKlassNum1s02
        '
        Me.LblKlassNum1s02.AutoSize = True
        Me.LblKlassNum1s02.Enabled = False
        Me.LblKlassNum1s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum1s02.Location = New System.Drawing.Point(197, 90)
        Me.LblKlassNum1s02.Name = "LblKlassNum1s02"
        Me.LblKlassNum1s02.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum1s02.TabIndex = 200
        Me.LblKlassNum1s02.Text = "1-ый"
        '
        'LblKlassNum1s01
        '
        Me.LblKlassNum1s01.AutoSize = True
        Me.LblKlassNum1s01.Enabled = False
        Me.LblKlassNum1s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum1s01.Location = New System.Drawing.Point(22, 90)
        Me.LblKlassNum1s01.Name = "LblKlassNum1s01"
        Me.LblKlassNum1s01.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum1s01.TabIndex = 200
        Me.LblKlassNum1s01.Text = "1-ый"
        '
        'LblParallelHdr01
        '
        Me.LblParallelHdr01.AutoSize = True
        Me.LblParallelHdr01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr01.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr01.Name = "LblParallelHdr01"
        Me.LblParallelHdr01.Size = New System.Drawing.Size(425, 15)
        Me.LblParallelHdr01.TabIndex = 200
        Me.LblParallelHdr01.Text = "КОЛИЧЕСТВО ПЕРВЫХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'RBtt1s05
        '
        Me.RBtt1s05.AutoSize = True
        Me.RBtt1s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt1s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt1s05.Name = "RBtt1s05"
        Me.RBtt1s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt1s05.TabIndex = 12
        Me.RBtt1s05.TabStop = True
        Me.RBtt1s05.Text = "пять"
        Me.RBtt1s05.UseVisualStyleBackColor = True
        '
        'RBtt1s04
        '
        Me.RBtt1s04.AutoSize = True
        Me.RBtt1s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt1s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt1s04.Name = "RBtt1s04"
        Me.RBtt1s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt1s04.TabIndex = 11
        Me.RBtt1s04.TabStop = True
        Me.RBtt1s04.Text = "четыре"
        Me.RBtt1s04.UseVisualStyleBackColor = True
        '
        'RBtt1s03
        '
        Me.RBtt1s03.AutoSize = True
        Me.RBtt1s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt1s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt1s03.Name = "RBtt1s03"
        Me.RBtt1s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt1s03.TabIndex = 10
        Me.RBtt1s03.TabStop = True
        Me.RBtt1s03.Text = "три"
        Me.RBtt1s03.UseVisualStyleBackColor = True
        '
        'RBtt1s02
        '
        Me.RBtt1s02.AutoSize = True
        Me.RBtt1s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt1s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt1s02.Name = "RBtt1s02"
        Me.RBtt1s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt1s02.TabIndex = 9
        Me.RBtt1s02.TabStop = True
        Me.RBtt1s02.Text = "два"
        Me.RBtt1s02.UseVisualStyleBackColor = True
        '
        'RBtt1s01
        '
        Me.RBtt1s01.AutoSize = True
        Me.RBtt1s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt1s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt1s01.Name = "RBtt1s01"
        Me.RBtt1s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt1s01.TabIndex = 8
        Me.RBtt1s01.TabStop = True
        Me.RBtt1s01.Text = "один"
        Me.RBtt1s01.UseVisualStyleBackColor = True
        '
        'TP02
        '
        Me.TP02.AutoScroll = True
        Me.TP02.Controls.Add(Me.TxtBxLitMnl02s10)
        Me.TP02.Controls.Add(Me.TxtBxLitMnl02s09)
        Me.TP02.Controls.Add(Me.TxtBxLitMnl02s08)
        Me.TP02.Controls.Add(Me.TxtBxLitMnl02s07)
        Me.TP02.Controls.Add(Me.TxtBxLitMnl02s06)
        Me.TP02.Controls.Add(Me.TxtBxLitMnl02s05)
        Me.TP02.Controls.Add(Me.TxtBxLitMnl02s04)
        Me.TP02.Controls.Add(Me.TxtBxLitMnl02s03)
        Me.TP02.Controls.Add(Me.TxtBxLitMnl02s02)
        Me.TP02.Controls.Add(Me.TxtBxLitMnl02s01)
        Me.TP02.Controls.Add(Me.LblSdvigProgressBar02)
        Me.TP02.Controls.Add(Me.LblPrepod2s10)
        Me.TP02.Controls.Add(Me.LblLiter2s10)
        Me.TP02.Controls.Add(Me.LblUchnKlv2s10)
        Me.TP02.Controls.Add(Me.CmBxUchnKlv2s10)
        Me.TP02.Controls.Add(Me.CmBxPrepod2s10)
        Me.TP02.Controls.Add(Me.LblKlassNum2s10)
        Me.TP02.Controls.Add(Me.RBtt2s10)
        Me.TP02.Controls.Add(Me.LblPrepod2s09)
        Me.TP02.Controls.Add(Me.LblLiter2s09)
        Me.TP02.Controls.Add(Me.LblUchnKlv2s09)
        Me.TP02.Controls.Add(Me.CmBxUchnKlv2s09)
        Me.TP02.Controls.Add(Me.CmBxPrepod2s09)
        Me.TP02.Controls.Add(Me.LblKlassNum2s09)
        Me.TP02.Controls.Add(Me.RBtt2s09)
        Me.TP02.Controls.Add(Me.LblPrepod2s08)
        Me.TP02.Controls.Add(Me.LblLiter2s08)
        Me.TP02.Controls.Add(Me.LblUchnKlv2s08)
        Me.TP02.Controls.Add(Me.CmBxUchnKlv2s08)
        Me.TP02.Controls.Add(Me.CmBxPrepod2s08)
        Me.TP02.Controls.Add(Me.LblKlassNum2s08)
        Me.TP02.Controls.Add(Me.RBtt2s08)
        Me.TP02.Controls.Add(Me.LblPrepod2s07)
        Me.TP02.Controls.Add(Me.LblLiter2s07)
        Me.TP02.Controls.Add(Me.LblUchnKlv2s07)
        Me.TP02.Controls.Add(Me.CmBxUchnKlv2s07)
        Me.TP02.Controls.Add(Me.CmBxPrepod2s07)
        Me.TP02.Controls.Add(Me.LblKlassNum2s07)
        Me.TP02.Controls.Add(Me.RBtt2s07)
        Me.TP02.Controls.Add(Me.LblPrepod2s06)
        Me.TP02.Controls.Add(Me.LblLiter2s06)
        Me.TP02.Controls.Add(Me.LblUchnKlv2s06)
        Me.TP02.Controls.Add(Me.CmBxUchnKlv2s06)
        Me.TP02.Controls.Add(Me.CmBxPrepod2s06)
        Me.TP02.Controls.Add(Me.LblKlassNum2s06)
        Me.TP02.Controls.Add(Me.RBtt2s06)
        Me.TP02.Controls.Add(Me.LblUchnKlv2s05)
        Me.TP02.Controls.Add(Me.CmBxUchnKlv2s05)
        Me.TP02.Controls.Add(Me.LblUchnKlv2s04)
        Me.TP02.Controls.Add(Me.CmBxUchnKlv2s04)
        Me.TP02.Controls.Add(Me.LblUchnKlv2s03)
        Me.TP02.Controls.Add(Me.CmBxUchnKlv2s03)
        Me.TP02.Controls.Add(Me.LblUchnKlv2s02)
        Me.TP02.Controls.Add(Me.CmBxUchnKlv2s02)
        Me.TP02.Controls.Add(Me.LblUchnKlv2s01)
        Me.TP02.Controls.Add(Me.CmBxUchnKlv2s01)
        Me.TP02.Controls.Add(Me.LblLiter2s05)
        Me.TP02.Controls.Add(Me.LblLiter2s04)
        Me.TP02.Controls.Add(Me.LblLiter2s03)
        Me.TP02.Controls.Add(Me.LblLiter2s02)
        Me.TP02.Controls.Add(Me.LblLiter2s01)
        Me.TP02.Controls.Add(Me.CmBxPrepod2s05)
        Me.TP02.Controls.Add(Me.LblPrepod2s05)
        Me.TP02.Controls.Add(Me.CmBxPrepod2s04)
        Me.TP02.Controls.Add(Me.LblPrepod2s04)
        Me.TP02.Controls.Add(Me.CmBxPrepod2s03)
        Me.TP02.Controls.Add(Me.LblPrepod2s03)
        Me.TP02.Controls.Add(Me.CmBxPrepod2s02)
        Me.TP02.Controls.Add(Me.LblPrepod2s02)
        Me.TP02.Controls.Add(Me.CmBxPrepod2s01)
        Me.TP02.Controls.Add(Me.LblPrepod2s01)
        Me.TP02.Controls.Add(Me.LblKlassNum2s05)
        Me.TP02.Controls.Add(Me.LblKlassNum2s04)
        Me.TP02.Controls.Add(Me.LblKlassNum2s03)
        Me.TP02.Controls.Add(Me.LblKlassNum2s02)
        Me.TP02.Controls.Add(Me.LblKlassNum2s01)
        Me.TP02.Controls.Add(Me.LblParallelHdr02)
        Me.TP02.Controls.Add(Me.RBtt2s05)
        Me.TP02.Controls.Add(Me.RBtt2s04)
        Me.TP02.Controls.Add(Me.RBtt2s03)
        Me.TP02.Controls.Add(Me.RBtt2s02)
        Me.TP02.Controls.Add(Me.RBtt2s01)
        Me.TP02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TP02.Location = New System.Drawing.Point(4, 22)
        Me.TP02.Name = "TP02"
        Me.TP02.Size = New System.Drawing.Size(932, 287)
        Me.TP02.TabIndex = 1
        Me.TP02.Text = "2-ые"
        Me.TP02.UseVisualStyleBackColor = True
        '
        'TxtBxLitMnl02s10
        '
        Me.TxtBxLitMnl02s10.Enabled = False
        Me.TxtBxLitMnl02s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl02s10.Location = New System.Drawing.Point(1697, 84)
        Me.TxtBxLitMnl02s10.MaxLength = 2
        Me.TxtBxLitMnl02s10.Name = "TxtBxLitMnl02s10"
        Me.TxtBxLitMnl02s10.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl02s10.TabIndex = 45
        Me.TxtBxLitMnl02s10.Text = "К"
        '
        'TxtBxLitMnl02s09
        '
        Me.TxtBxLitMnl02s09.Enabled = False
        Me.TxtBxLitMnl02s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl02s09.Location = New System.Drawing.Point(1522, 84)
        Me.TxtBxLitMnl02s09.MaxLength = 2
        Me.TxtBxLitMnl02s09.Name = "TxtBxLitMnl02s09"
        Me.TxtBxLitMnl02s09.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl02s09.TabIndex = 42
        Me.TxtBxLitMnl02s09.Text = "И"
        '
        'TxtBxLitMnl02s08
        '
        Me.TxtBxLitMnl02s08.Enabled = False
        Me.TxtBxLitMnl02s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl02s08.Location = New System.Drawing.Point(1347, 84)
        Me.TxtBxLitMnl02s08.MaxLength = 2
        Me.TxtBxLitMnl02s08.Name = "TxtBxLitMnl02s08"
        Me.TxtBxLitMnl02s08.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl02s08.TabIndex = 39
        Me.TxtBxLitMnl02s08.Text = "З"
        '
        'TxtBxLitMnl02s07
        '
        Me.TxtBxLitMnl02s07.Enabled = False
        Me.TxtBxLitMnl02s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl02s07.Location = New System.Drawing.Point(1172, 84)
        Me.TxtBxLitMnl02s07.MaxLength = 2
        Me.TxtBxLitMnl02s07.Name = "TxtBxLitMnl02s07"
        Me.TxtBxLitMnl02s07.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl02s07.TabIndex = 36
        Me.TxtBxLitMnl02s07.Text = "Ж"
        '
        'TxtBxLitMnl02s06
        '
        Me.TxtBxLitMnl02s06.Enabled = False
        Me.TxtBxLitMnl02s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl02s06.Location = New System.Drawing.Point(997, 84)
        Me.TxtBxLitMnl02s06.MaxLength = 2
        Me.TxtBxLitMnl02s06.Name = "TxtBxLitMnl02s06"
        Me.TxtBxLitMnl02s06.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl02s06.TabIndex = 33
        Me.TxtBxLitMnl02s06.Text = "Е"
        '
        'TxtBxLitMnl02s05
        '
        Me.TxtBxLitMnl02s05.Enabled = False
        Me.TxtBxLitMnl02s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl02s05.Location = New System.Drawing.Point(822, 84)
        Me.TxtBxLitMnl02s05.MaxLength = 2
        Me.TxtBxLitMnl02s05.Name = "TxtBxLitMnl02s05"
        Me.TxtBxLitMnl02s05.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl02s05.TabIndex = 30
        Me.TxtBxLitMnl02s05.Text = "Д"
        '
        'TxtBxLitMnl02s04
        '
        Me.TxtBxLitMnl02s04.Enabled = False
        Me.TxtBxLitMnl02s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl02s04.Location = New System.Drawing.Point(647, 84)
        Me.TxtBxLitMnl02s04.MaxLength = 2
        Me.TxtBxLitMnl02s04.Name = "TxtBxLitMnl02s04"
        Me.TxtBxLitMnl02s04.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl02s04.TabIndex = 27
        Me.TxtBxLitMnl02s04.Text = "Г"
        '
        'TxtBxLitMnl02s03
        '
        Me.TxtBxLitMnl02s03.Enabled = False
        Me.TxtBxLitMnl02s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl02s03.Location = New System.Drawing.Point(472, 84)
        Me.TxtBxLitMnl02s03.MaxLength = 2
        Me.TxtBxLitMnl02s03.Name = "TxtBxLitMnl02s03"
        Me.TxtBxLitMnl02s03.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl02s03.TabIndex = 24
        Me.TxtBxLitMnl02s03.Text = "В"
        '
        'TxtBxLitMnl02s02
        '
        Me.TxtBxLitMnl02s02.Enabled = False
        Me.TxtBxLitMnl02s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl02s02.Location = New System.Drawing.Point(297, 84)
        Me.TxtBxLitMnl02s02.MaxLength = 2
        Me.TxtBxLitMnl02s02.Name = "TxtBxLitMnl02s02"
        Me.TxtBxLitMnl02s02.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl02s02.TabIndex = 21
        Me.TxtBxLitMnl02s02.Text = "Б"
        '
        'TxtBxLitMnl02s01
        '
        Me.TxtBxLitMnl02s01.Enabled = False
        Me.TxtBxLitMnl02s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl02s01.Location = New System.Drawing.Point(122, 84)
        Me.TxtBxLitMnl02s01.MaxLength = 2
        Me.TxtBxLitMnl02s01.Name = "TxtBxLitMnl02s01"
        Me.TxtBxLitMnl02s01.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl02s01.TabIndex = 18
        Me.TxtBxLitMnl02s01.Text = "А"
        '
        'LblSdvigProgressBar02
        '
        Me.LblSdvigProgressBar02.Location = New System.Drawing.Point(1720, 0)
        Me.LblSdvigProgressBar02.Name = "LblSdvigProgressBar02"
        Me.LblSdvigProgressBar02.Size = New System.Drawing.Size(70, 20)
        Me.LblSdvigProgressBar02.TabIndex = 350
        '
        'LblPrepod2s10
        '
        Me.LblPrepod2s10.AutoSize = True
        Me.LblPrepod2s10.Enabled = False
        Me.LblPrepod2s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod2s10.Location = New System.Drawing.Point(1600, 180)
        Me.LblPrepod2s10.Name = "LblPrepod2s10"
        Me.LblPrepod2s10.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod2s10.TabIndex = 200
        Me.LblPrepod2s10.Text = "Учитель"
        '
        'LblLiter2s10
        '
        Me.LblLiter2s10.AutoSize = True
        Me.LblLiter2s10.Enabled = False
        Me.LblLiter2s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter2s10.Location = New System.Drawing.Point(1647, 86)
        Me.LblLiter2s10.Name = "LblLiter2s10"
        Me.LblLiter2s10.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter2s10.TabIndex = 200
        Me.LblLiter2s10.Text = "К"
        '
        'LblUchnKlv2s10
        '
        Me.LblUchnKlv2s10.AutoSize = True
        Me.LblUchnKlv2s10.Enabled = False
        Me.LblUchnKlv2s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv2s10.Location = New System.Drawing.Point(1600, 120)
        Me.LblUchnKlv2s10.Name = "LblUchnKlv2s10"
        Me.LblUchnKlv2s10.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv2s10.TabIndex = 200
        Me.LblUchnKlv2s10.Text = "Учащихся"
        '
        'CmBxUchnKlv2s10
        '
        Me.CmBxUchnKlv2s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv2s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv2s10.Enabled = False
        Me.CmBxUchnKlv2s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv2s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv2s10.FormattingEnabled = True
        Me.CmBxUchnKlv2s10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv2s10.Location = New System.Drawing.Point(1600, 140)
        Me.CmBxUchnKlv2s10.Name = "CmBxUchnKlv2s10"
        Me.CmBxUchnKlv2s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv2s10.TabIndex = 46
        '
        'CmBxPrepod2s10
        '
        Me.CmBxPrepod2s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod2s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod2s10.Enabled = False
        Me.CmBxPrepod2s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod2s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod2s10.FormattingEnabled = True
        Me.CmBxPrepod2s10.Location = New System.Drawing.Point(1600, 200)
        Me.CmBxPrepod2s10.MaxLength = 100
        Me.CmBxPrepod2s10.Name = "CmBxPrepod2s10"
        Me.CmBxPrepod2s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod2s10.Sorted = True
        Me.CmBxPrepod2s10.TabIndex = 47
        '
        'LblKlassNum2s10
        '
        Me.LblKlassNum2s10.AutoSize = True
        Me.LblKlassNum2s10.Enabled = False
        Me.LblKlassNum2s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum2s10.Location = New System.Drawing.Point(1597, 90)
        Me.LblKlassNum2s10.Name = "LblKlassNum2s10"
        Me.LblKlassNum2s10.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum2s10.TabIndex = 200
        Me.LblKlassNum2s10.Text = "2-ой"
        '
        'RBtt2s10
        '
        Me.RBtt2s10.AutoSize = True
        Me.RBtt2s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt2s10.Location = New System.Drawing.Point(1600, 50)
        Me.RBtt2s10.Name = "RBtt2s10"
        Me.RBtt2s10.Size = New System.Drawing.Size(70, 20)
        Me.RBtt2s10.TabIndex = 17
        Me.RBtt2s10.TabStop = True
        Me.RBtt2s10.Text = "десять"
        Me.RBtt2s10.UseVisualStyleBackColor = True
        '
        'LblPrepod2s09
        '
        Me.LblPrepod2s09.AutoSize = True
        Me.LblPrepod2s09.Enabled = False
        Me.LblPrepod2s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod2s09.Location = New System.Drawing.Point(1425, 180)
        Me.LblPrepod2s09.Name = "LblPrepod2s09"
        Me.LblPrepod2s09.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod2s09.TabIndex = 200
        Me.LblPrepod2s09.Text = "Учитель"
        '
        'LblLiter2s09
        '
        Me.LblLiter2s09.AutoSize = True
        Me.LblLiter2s09.Enabled = False
        Me.LblLiter2s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter2s09.Location = New System.Drawing.Point(1472, 86)
        Me.LblLiter2s09.Name = "LblLiter2s09"
        Me.LblLiter2s09.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter2s09.TabIndex = 200
        Me.LblLiter2s09.Text = "И"
        '
        'LblUchnKlv2s09
        '
        Me.LblUchnKlv2s09.AutoSize = True
        Me.LblUchnKlv2s09.Enabled = False
        Me.LblUchnKlv2s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv2s09.Location = New System.Drawing.Point(1425, 120)
        Me.LblUchnKlv2s09.Name = "LblUchnKlv2s09"
        Me.LblUchnKlv2s09.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv2s09.TabIndex = 200
        Me.LblUchnKlv2s09.Text = "Учащихся"
        '
        'CmBxUchnKlv2s09
        '
        Me.CmBxUchnKlv2s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv2s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv2s09.Enabled = False
        Me.CmBxUchnKlv2s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv2s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv2s09.FormattingEnabled = True
        Me.CmBxUchnKlv2s09.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv2s09.Location = New System.Drawing.Point(1425, 140)
        Me.CmBxUchnKlv2s09.Name = "CmBxUchnKlv2s09"
        Me.CmBxUchnKlv2s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv2s09.TabIndex = 43
        '
        'CmBxPrepod2s09
        '
        Me.CmBxPrepod2s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod2s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod2s09.Enabled = False
        Me.CmBxPrepod2s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod2s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod2s09.FormattingEnabled = True
        Me.CmBxPrepod2s09.Location = New System.Drawing.Point(1425, 200)
        Me.CmBxPrepod2s09.MaxLength = 100
        Me.CmBxPrepod2s09.Name = "CmBxPrepod2s09"
        Me.CmBxPrepod2s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod2s09.Sorted = True
        Me.CmBxPrepod2s09.TabIndex = 44
        '
        'LblKlassNum2s09
        '
        Me.LblKlassNum2s09.AutoSize = True
        Me.LblKlassNum2s09.Enabled = False
        Me.LblKlassNum2s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum2s09.Location = New System.Drawing.Point(1422, 90)
        Me.LblKlassNum2s09.Name = "LblKlassNum2s09"
        Me.LblKlassNum2s09.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum2s09.TabIndex = 200
        Me.LblKlassNum2s09.Text = "2-ой"
        '
        'RBtt2s09
        '
        Me.RBtt2s09.AutoSize = True
        Me.RBtt2s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt2s09.Location = New System.Drawing.Point(1425, 50)
    End Sub

End Class
