Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.LblPrepod6s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod6s01.Name = "LblPrepod6s01"
        Me.LblPrepod6s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod6s01.TabIndex = 200
        Me.LblPrepod6s01.Text = "Учитель"
        '
        'LblKlassNum6s05
        '
        Me.LblKlassNum6s05.AutoSize = True
        Me.LblKlassNum6s05.Enabled = False
        Me.LblKlassNum6s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum6s05.Location = New System.Drawing.Point(724, 90)
        Me.LblKlassNum6s05.Name = "LblKlassNum6s05"
        Me.LblKlassNum6s05.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum6s05.TabIndex = 200
        Me.LblKlassNum6s05.Text = "6-ой"
        '
        'LblKlassNum6s04
        '
        Me.LblKlassNum6s04.AutoSize = True
        Me.LblKlassNum6s04.Enabled = False
        Me.LblKlassNum6s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum6s04.Location = New System.Drawing.Point(549, 90)
        Me.LblKlassNum6s04.Name = "LblKlassNum6s04"
        Me.LblKlassNum6s04.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum6s04.TabIndex = 200
        Me.LblKlassNum6s04.Text = "6-ой"
        '
        'LblKlassNum6s03
        '
        Me.LblKlassNum6s03.AutoSize = True
        Me.LblKlassNum6s03.Enabled = False
        Me.LblKlassNum6s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum6s03.Location = New System.Drawing.Point(374, 90)
        Me.LblKlassNum6s03.Name = "LblKlassNum6s03"
        Me.LblKlassNum6s03.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum6s03.TabIndex = 200
        Me.LblKlassNum6s03.Text = "6-ой"
        '
        'LblKlassNum6s02
        '
        Me.LblKlassNum6s02.AutoSize = True
        Me.LblKlassNum6s02.Enabled = False
        Me.LblKlassNum6s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum6s02.Location = New System.Drawing.Point(199, 90)
        Me.LblKlassNum6s02.Name = "LblKlassNum6s02"
        Me.LblKlassNum6s02.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum6s02.TabIndex = 200
        Me.LblKlassNum6s02.Text = "6-ой"
        '
        'LblKlassNum6s01
        '
        Me.LblKlassNum6s01.AutoSize = True
        Me.LblKlassNum6s01.Enabled = False
        Me.LblKlassNum6s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum6s01.Location = New System.Drawing.Point(24, 90)
        Me.LblKlassNum6s01.Name = "LblKlassNum6s01"
        Me.LblKlassNum6s01.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum6s01.TabIndex = 200
        Me.LblKlassNum6s01.Text = "6-ой"
        '
        'RBtt6s05
        '
        Me.RBtt6s05.AutoSize = True
        Me.RBtt6s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt6s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt6s05.Name = "RBtt6s05"
        Me.RBtt6s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt6s05.TabIndex = 12
        Me.RBtt6s05.TabStop = True
        Me.RBtt6s05.Text = "пять"
        Me.RBtt6s05.UseVisualStyleBackColor = True
        '
        'RBtt6s04
        '
        Me.RBtt6s04.AutoSize = True
        Me.RBtt6s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt6s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt6s04.Name = "RBtt6s04"
        Me.RBtt6s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt6s04.TabIndex = 11
        Me.RBtt6s04.TabStop = True
        Me.RBtt6s04.Text = "четыре"
        Me.RBtt6s04.UseVisualStyleBackColor = True
        '
        'RBtt6s03
        '
        Me.RBtt6s03.AutoSize = True
        Me.RBtt6s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt6s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt6s03.Name = "RBtt6s03"
        Me.RBtt6s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt6s03.TabIndex = 10
        Me.RBtt6s03.TabStop = True
        Me.RBtt6s03.Text = "три"
        Me.RBtt6s03.UseVisualStyleBackColor = True
        '
        'RBtt6s02
        '
        Me.RBtt6s02.AutoSize = True
        Me.RBtt6s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt6s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt6s02.Name = "RBtt6s02"
        Me.RBtt6s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt6s02.TabIndex = 9
        Me.RBtt6s02.TabStop = True
        Me.RBtt6s02.Text = "два"
        Me.RBtt6s02.UseVisualStyleBackColor = True
        '
        'RBtt6s01
        '
        Me.RBtt6s01.AutoSize = True
        Me.RBtt6s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt6s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt6s01.Name = "RBtt6s01"
        Me.RBtt6s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt6s01.TabIndex = 8
        Me.RBtt6s01.TabStop = True
        Me.RBtt6s01.Text = "один"
        Me.RBtt6s01.UseVisualStyleBackColor = True
        '
        'TP07
        '
        Me.TP07.AutoScroll = True
        Me.TP07.Controls.Add(Me.TxtBxLitMnl07s10)
        Me.TP07.Controls.Add(Me.TxtBxLitMnl07s09)
        Me.TP07.Controls.Add(Me.TxtBxLitMnl07s08)
        Me.TP07.Controls.Add(Me.TxtBxLitMnl07s07)
        Me.TP07.Controls.Add(Me.TxtBxLitMnl07s06)
        Me.TP07.Controls.Add(Me.TxtBxLitMnl07s05)
        Me.TP07.Controls.Add(Me.TxtBxLitMnl07s04)
        Me.TP07.Controls.Add(Me.TxtBxLitMnl07s03)
        Me.TP07.Controls.Add(Me.TxtBxLitMnl07s02)
        Me.TP07.Controls.Add(Me.TxtBxLitMnl07s01)
        Me.TP07.Controls.Add(Me.LblPrepod7s10)
        Me.TP07.Controls.Add(Me.LblLiter7s10)
        Me.TP07.Controls.Add(Me.LblUchnKlv7s10)
        Me.TP07.Controls.Add(Me.CmBxUchnKlv7s10)
        Me.TP07.Controls.Add(Me.CmBxPrepod7s10)
        Me.TP07.Controls.Add(Me.LblKlassNum7s10)
        Me.TP07.Controls.Add(Me.RBtt7s10)
        Me.TP07.Controls.Add(Me.LblPrepod7s09)
        Me.TP07.Controls.Add(Me.LblLiter7s09)
        Me.TP07.Controls.Add(Me.LblUchnKlv7s09)
        Me.TP07.Controls.Add(Me.CmBxUchnKlv7s09)
        Me.TP07.Controls.Add(Me.CmBxPrepod7s09)
        Me.TP07.Controls.Add(Me.LblKlassNum7s09)
        Me.TP07.Controls.Add(Me.RBtt7s09)
        Me.TP07.Controls.Add(Me.LblPrepod7s08)
        Me.TP07.Controls.Add(Me.LblLiter7s08)
        Me.TP07.Controls.Add(Me.LblUchnKlv7s08)
        Me.TP07.Controls.Add(Me.CmBxUchnKlv7s08)
        Me.TP07.Controls.Add(Me.CmBxPrepod7s08)
        Me.TP07.Controls.Add(Me.LblKlassNum7s08)
        Me.TP07.Controls.Add(Me.RBtt7s08)
        Me.TP07.Controls.Add(Me.LblPrepod7s07)
        Me.TP07.Controls.Add(Me.LblLiter7s07)
        Me.TP07.Controls.Add(Me.LblUchnKlv7s07)
        Me.TP07.Controls.Add(Me.CmBxUchnKlv7s07)
        Me.TP07.Controls.Add(Me.CmBxPrepod7s07)
        Me.TP07.Controls.Add(Me.LblKlassNum7s07)
        Me.TP07.Controls.Add(Me.RBtt7s07)
        Me.TP07.Controls.Add(Me.LblSdvigProgressBar07)
        Me.TP07.Controls.Add(Me.LblParallelHdr07)
        Me.TP07.Controls.Add(Me.LblPrepod7s06)
        Me.TP07.Controls.Add(Me.LblLiter7s06)
        Me.TP07.Controls.Add(Me.LblUchnKlv7s06)
        Me.TP07.Controls.Add(Me.CmBxUchnKlv7s06)
        Me.TP07.Controls.Add(Me.CmBxPrepod7s06)
        Me.TP07.Controls.Add(Me.LblKlassNum7s06)
        Me.TP07.Controls.Add(Me.RBtt7s06)
        Me.TP07.Controls.Add(Me.LblUchnKlv7s05)
        Me.TP07.Controls.Add(Me.CmBxUchnKlv7s05)
        Me.TP07.Controls.Add(Me.LblUchnKlv7s04)
        Me.TP07.Controls.Add(Me.CmBxUchnKlv7s04)
        Me.TP07.Controls.Add(Me.LblUchnKlv7s03)
        Me.TP07.Controls.Add(Me.CmBxUchnKlv7s03)
        Me.TP07.Controls.Add(Me.LblUchnKlv7s02)
        Me.TP07.Controls.Add(Me.CmBxUchnKlv7s02)
        Me.TP07.Controls.Add(Me.LblUchnKlv7s01)
        Me.TP07.Controls.Add(Me.CmBxUchnKlv7s01)
        Me.TP07.Controls.Add(Me.LblLiter7s05)
        Me.TP07.Controls.Add(Me.LblLiter7s04)
        Me.TP07.Controls.Add(Me.LblLiter7s03)
        Me.TP07.Controls.Add(Me.LblLiter7s02)
        Me.TP07.Controls.Add(Me.LblLiter7s01)
        Me.TP07.Controls.Add(Me.CmBxPrepod7s05)
        Me.TP07.Controls.Add(Me.LblPrepod7s05)
        Me.TP07.Controls.Add(Me.CmBxPrepod7s04)
        Me.TP07.Controls.Add(Me.LblPrepod7s04)
        Me.TP07.Controls.Add(Me.CmBxPrepod7s03)
        Me.TP07.Controls.Add(Me.LblPrepod7s03)
        Me.TP07.Controls.Add(Me.CmBxPrepod7s02)
        Me.TP07.Controls.Add(Me.LblPrepod7s02)
        Me.TP07.Controls.Add(Me.CmBxPrepod7s01)
        Me.TP07.Controls.Add(Me.LblPrepod7s01)
        Me.TP07.Controls.Add(Me.LblKlassNum7s05)
        Me.TP07.Controls.Add(Me.LblKlassNum7s04)
        Me.TP07.Controls.Add(Me.LblKlassNum7s03)
        Me.TP07.Controls.Add(Me.LblKlassNum7s02)
        Me.TP07.Controls.Add(Me.LblKlassNum7s01)
        Me.TP07.Controls.Add(Me.RBtt7s05)
        Me.TP07.Controls.Add(Me.RBtt7s04)
        Me.TP07.Controls.Add(Me.RBtt7s03)
        Me.TP07.Controls.Add(Me.RBtt7s02)
        Me.TP07.Controls.Add(Me.RBtt7s01)
        Me.TP07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TP07.Location = New System.Drawing.Point(4, 22)
        Me.TP07.Name = "TP07"
        Me.TP07.Size = New System.Drawing.Size(932, 287)
        Me.TP07.TabIndex = 6
        Me.TP07.Text = "7-ые"
        Me.TP07.UseVisualStyleBackColor = True
        '
        'TxtBxLitMnl07s10
        '
        Me.TxtBxLitMnl07s10.Enabled = False
        Me.TxtBxLitMnl07s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl07s10.Location = New System.Drawing.Point(1697, 84)
        Me.TxtBxLitMnl07s10.MaxLength = 2
        Me.TxtBxLitMnl07s10.Name = "TxtBxLitMnl07s10"
        Me.TxtBxLitMnl07s10.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl07s10.TabIndex = 45
        Me.TxtBxLitMnl07s10.Text = "К"
        '
        'TxtBxLitMnl07s09
        '
        Me.TxtBxLitMnl07s09.Enabled = False
        Me.TxtBxLitMnl07s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl07s09.Location = New System.Drawing.Point(1522, 84)
        Me.TxtBxLitMnl07s09.MaxLength = 2
        Me.TxtBxLitMnl07s09.Name = "TxtBxLitMnl07s09"
        Me.TxtBxLitMnl07s09.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl07s09.TabIndex = 42
        Me.TxtBxLitMnl07s09.Text = "И"
        '
        'TxtBxLitMnl07s08
        '
        Me.TxtBxLitMnl07s08.Enabled = False
        Me.TxtBxLitMnl07s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl07s08.Location = New System.Drawing.Point(1347, 84)
        Me.TxtBxLitMnl07s08.MaxLength = 2
        Me.TxtBxLitMnl07s08.Name = "TxtBxLitMnl07s08"
        Me.TxtBxLitMnl07s08.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl07s08.TabIndex = 39
        Me.TxtBxLitMnl07s08.Text = "З"
        '
        'TxtBxLitMnl07s07
        '
        Me.TxtBxLitMnl07s07.Enabled = False
        Me.TxtBxLitMnl07s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl07s07.Location = New System.Drawing.Point(1172, 84)
        Me.TxtBxLitMnl07s07.MaxLength = 2
        Me.TxtBxLitMnl07s07.Name = "TxtBxLitMnl07s07"
        Me.TxtBxLitMnl07s07.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl07s07.TabIndex = 36
        Me.TxtBxLitMnl07s07.Text = "Ж"
        '
        'TxtBxLitMnl07s06
        '
        Me.TxtBxLitMnl07s06.Enabled = False
        Me.TxtBxLitMnl07s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl07s06.Location = New System.Drawing.Point(997, 84)
        Me.TxtBxLitMnl07s06.MaxLength = 2
        Me.TxtBxLitMnl07s06.Name = "TxtBxLitMnl07s06"
        Me.TxtBxLitMnl07s06.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl07s06.TabIndex = 33
        Me.TxtBxLitMnl07s06.Text = "Е"
        '
        'TxtBxLitMnl07s05
        '
        Me.TxtBxLitMnl07s05.Enabled = False
        Me.TxtBxLitMnl07s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl07s05.Location = New System.Drawing.Point(822, 84)
        Me.TxtBxLitMnl07s05.MaxLength = 2
        Me.TxtBxLitMnl07s05.Name = "TxtBxLitMnl07s05"
        Me.TxtBxLitMnl07s05.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl07s05.TabIndex = 30
        Me.TxtBxLitMnl07s05.Text = "Д"
        '
        'TxtBxLitMnl07s04
        '
        Me.TxtBxLitMnl07s04.Enabled = False
        Me.TxtBxLitMnl07s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl07s04.Location = New System.Drawing.Point(647, 84)
        Me.TxtBxLitMnl07s04.MaxLength = 2
        Me.TxtBxLitMnl07s04.Name = "TxtBxLitMnl07s04"
        Me.TxtBxLitMnl07s04.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl07s04.TabIndex = 27
        Me.TxtBxLitMnl07s04.Text = "Г"
        '
        'TxtBxLitMnl07s03
        '
        Me.TxtBxLitMnl07s03.Enabled = False
        Me.TxtBxLitMnl07s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl07s03.Location = New System.Drawing.Point(472, 84)
        Me.TxtBxLitMnl07s03.MaxLength = 2
        Me.TxtBxLitMnl07s03.Name = "TxtBxLitMnl07s03"
        Me.TxtBxLitMnl07s03.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl07s03.TabIndex = 24
        Me.TxtBxLitMnl07s03.Text = "В"
        '
        'TxtBxLitMnl07s02
        '
        Me.TxtBxLitMnl07s02.Enabled = False
        Me.TxtBxLitMnl07s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl07s02.Location = New System.Drawing.Point(297, 84)
        Me.TxtBxLitMnl07s02.MaxLength = 2
        Me.TxtBxLitMnl07s02.Name = "TxtBxLitMnl07s02"
        Me.TxtBxLitMnl07s02.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl07s02.TabIndex = 21
        Me.TxtBxLitMnl07s02.Text = "Б"
        '
        'TxtBxLitMnl07s01
        '
        Me.TxtBxLitMnl07s01.Enabled = False
        Me.TxtBxLitMnl07s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl07s01.Location = New System.Drawing.Point(122, 84)
        Me.TxtBxLitMnl07s01.MaxLength = 2
        Me.TxtBxLitMnl07s01.Name = "TxtBxLitMnl07s01"
        Me.TxtBxLitMnl07s01.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl07s01.TabIndex = 18
        Me.TxtBxLitMnl07s01.Text = "А"
        '
        'LblPrepod7s10
        '
        Me.LblPrepod7s10.AutoSize = True
        Me.LblPrepod7s10.Enabled = False
        Me.LblPrepod7s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod7s10.Location = New System.Drawing.Point(1600, 180)
        Me.LblPrepod7s10.Name = "LblPrepod7s10"
        Me.LblPrepod7s10.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod7s10.TabIndex = 200
        Me.LblPrepod7s10.Text = "Учитель"
        '
        'LblLiter7s10
        '
        Me.LblLiter7s10.AutoSize = True
        Me.LblLiter7s10.Enabled = False
        Me.LblLiter7s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter7s10.Location = New System.Drawing.Point(1647, 86)
        Me.LblLiter7s10.Name = "LblLiter7s10"
        Me.LblLiter7s10.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter7s10.TabIndex = 200
        Me.LblLiter7s10.Text = "К"
        '
        'LblUchnKlv7s10
        '
        Me.LblUchnKlv7s10.AutoSize = True
        Me.LblUchnKlv7s10.Enabled = False
        Me.LblUchnKlv7s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv7s10.Location = New System.Drawing.Point(1600, 120)
        Me.LblUchnKlv7s10.Name = "LblUchnKlv7s10"
        Me.LblUchnKlv7s10.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv7s10.TabIndex = 200
        Me.LblUchnKlv7s10.Text = "Учащихся"
        '
        'CmBxUchnKlv7s10
        '
        Me.CmBxUchnKlv7s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv7s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv7s10.Enabled = False
        Me.CmBxUchnKlv7s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv7s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv7s10.FormattingEnabled = True
        Me.CmBxUchnKlv7s10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv7s10.Location = New System.Drawing.Point(1600, 140)
        Me.CmBxUchnKlv7s10.Name = "CmBxUchnKlv7s10"
        Me.CmBxUchnKlv7s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv7s10.TabIndex = 46
        '
        'CmBxPrepod7s10
        '
        Me.CmBxPrepod7s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod7s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod7s10.Enabled = False
        Me.CmBxPrepod7s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod7s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod7s10.FormattingEnabled = True
        Me.CmBxPrepod7s10.Location = New System.Drawing.Point(1600, 200)
        Me.CmBxPrepod7s10.MaxLength = 100
        Me.CmBxPrepod7s10.Name = "CmBxPrepod7s10"
        Me.CmBxPrepod7s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod7s10.Sorted = True
        Me.CmBxPrepod7s10.TabIndex = 47
        '
        'LblKlassNum7s10
        '
        Me.LblKlassNum7s10.AutoSize = True
        Me.LblKlassNum7s10.Enabled = False
        Me.LblKlassNum7s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum7s10.Location = New System.Drawing.Point(1597, 90)
        Me.LblKlassNum7s10.Name = "LblKlassNum7s10"
        Me.LblKlassNum7s10.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum7s10.TabIndex = 200
        Me.LblKlassNum7s10.Text = "7-ой"
        '
        'RBtt7s10
        '
        Me.RBtt7s10.AutoSize = True
        Me.RBtt7s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt7s10.Location = New System.Drawing.Point(1600, 50)
        Me.RBtt7s10.Name = "RBtt7s10"
        Me.RBtt7s10.Size = New System.Drawing.Size(70, 20)
        Me.RBtt7s10.TabIndex = 17
        Me.RBtt7s10.TabStop = True
        Me.RBtt7s10.Text = "десять"
        Me.RBtt7s10.UseVisualStyleBackColor = True
        '
        'LblPrepod7s09
        '
        Me.LblPrepod7s09.AutoSize = True
        Me.LblPrepod7s09.Enabled = False
        Me.LblPrepod7s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod7s09.Location = New System.Drawing.Point(1425, 180)
        Me.LblPrepod7s09.Name = "LblPrepod7s09"
        Me.LblPrepod7s09.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod7s09.TabIndex = 200
        Me.LblPrepod7s09.Text = "Учитель"
        '
        'LblLiter7s09
        '
        Me.LblLiter7s09.AutoSize = True
        Me.LblLiter7s09.Enabled = False
        Me.LblLiter7s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter7s09.Location = New System.Drawing.Point(1472, 86)
        Me.LblLiter7s09.Name = "LblLiter7s09"
        Me.LblLiter7s09.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter7s09.TabIndex = 200
        Me.LblLiter7s09.Text = "И"
        '
        'LblUchnKlv7s09
        '
        Me.LblUchnKlv7s09.AutoSize = True
        Me.LblUchnKlv7s09.Enabled = False
        Me.LblUchnKlv7s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv7s09.Location = New System.Drawing.Point(1425, 120)
        Me.LblUchnKlv7s09.Name = "LblUchnKlv7s09"
        Me.LblUchnKlv7s09.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv7s09.TabIndex = 200
        Me.LblUchnKlv7s09.Text = "Учащихся"
        '
        'CmBxUchnKlv7s09
        '
        Me.CmBxUchnKlv7s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv7s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv7s09.Enabled = False
        Me.CmBxUchnKlv7s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv7s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv7s09.FormattingEnabled = True
        Me.CmBxUchnKlv7s09.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv7s09.Location = New System.Drawing.Point(1425, 140)
        Me.CmBxUchnKlv7s09.Name = "CmBxUchnKlv7s09"
        Me.CmBxUchnKlv7s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv7s09.TabIndex = 43
        '
        'CmBxPrepod7s09
        '
        Me.CmBxPrepod7s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod7s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod7s09.Enabled = False
        Me.CmBxPrepod7s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod7s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod7s09.FormattingEnabled = True
        Me.CmBxPrepod7s09.Location = New System.Drawing.Point(1425, 200)
        Me.CmBxPrepod7s09.MaxLength = 100
        Me.CmBxPrepod7s09.Name = "CmBxPrepod7s09"
        Me.CmBxPrepod7s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod7s09.Sorted = True
        Me.CmBxPrepod7s09.TabIndex = 44
        '
        'LblKlassNum7s09
        '
        Me.LblKlassNum7s09.AutoSize = True
        Me.LblKlassNum7s09.Enabled = False
        Me.LblKlassNum7s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum7s09.Location = New System.Drawing.Point(1422, 90)
        Me.LblKlassNum7s09.Name = "LblKlassNum7s09"
        Me.LblKlassNum7s09.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum7s09.TabIndex = 200
        Me.LblKlassNum7s09.Text = "7-ой"
        '
        'RBtt7s09
        '
        Me.RBtt7s09.AutoSize = True
        Me.RBtt7s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt7s09.Location = New System.Drawing.Point(1425, 50)
        Me.RBtt7s09.Name = "RBtt7s09"
        Me.RBtt7s09.Size = New System.Drawing.Size(71, 20)
        Me.RBtt7s09.TabIndex = 16
        Me.RBtt7s09.TabStop = True
        Me.RBtt7s09.Text = "девять"
        Me.RBtt7s09.UseVisualStyleBackColor = True
        '
        'LblPrepod7s08
        '
        Me.LblPrepod7s08.AutoSize = True
        Me.LblPrepod7s08.Enabled = False
        Me.LblPrepod7s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod7s08.Location = New System.Drawing.Point(1250, 180)
        Me.LblPrepod7s08.Name = "LblPrepod7s08"
        Me.LblPrepod7s08.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod7s08.TabIndex = 200
        Me.LblPrepod7s08.Text = "Учитель"
        '
        'LblLiter7s08
        '
        Me.LblLiter7s08.AutoSize = True
        Me.LblLiter7s08.Enabled = False
        Me.LblLiter7s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter7s08.Location = New System.Drawing.Point(1297, 86)
        Me.LblLiter7s08.Name = "LblLiter7s08"
        Me.LblLiter7s08.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter7s08.TabIndex = 200
        Me.LblLiter7s08.Text = "З"
        '
        'LblUchnKlv7s08
        '
        Me.LblUchnKlv7s08.AutoSize = True
        Me.LblUchnKlv7s08.Enabled = False
        Me.LblUchnKlv7s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv7s08.Location = New System.Drawing.Point(1250, 120)
        Me.LblUchnKlv7s08.Name = "LblUchnKlv7s08"
        Me.LblUchnKlv7s08.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv7s08.TabIndex = 200
        Me.LblUchnKlv7s08.Text = "Учащихся"
        '
        'CmBxUchnKlv7s08
        '
        Me.CmBxUchnKlv7s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv7s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv7s08.Enabled = False
        Me.CmBxUchnKlv7s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv7s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv7s08.FormattingEnabled = True
        Me.CmBxUchnKlv7s08.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv7s08.Location = New System.Drawing.Point(1250, 140)
        Me.CmBxUchnKlv7s08.Name = "CmBxUchnKlv7s08"
        Me.CmBxUchnKlv7s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv7s08.TabIndex = 40
        '
        'CmBxPrepod7s08
        '
        Me.CmBxPrepod7s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod7s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod7s08.Enabled = False
        Me.CmBxPrepod7s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod7s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod7s08.FormattingEnabled = True
        Me.CmBxPrepod7s08.Location = New System.Drawing.Point(1250, 200)
        Me.CmBxPrepod7s08.MaxLength = 100
        Me.CmBxPrepod7s08.Name = "CmBxPrepod7s08"
        Me.CmBxPrepod7s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod7s08.Sorted = True
        Me.CmBxPrepod7s08.TabIndex = 41
        '
        'LblKlassNum7s08
        '
        Me.LblKlassNum7s08.AutoSize = True
        Me.LblKlassNum7s08.Enabled = False
        Me.LblKlassNum7s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum7s08.Location = New System.Drawing.Point(1247, 90)
        Me.LblKlassNum7s08.Name = "LblKlassNum7s08"
        Me.LblKlassNum7s08.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum7s08.TabIndex = 200
        Me.LblKlassNum7s08.Text = "7-ой"
        '
        'RBtt7s08
        '
        Me.RBtt7s08.AutoSize = True
        Me.RBtt7s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt7s08.Location = New System.Drawing.Point(1250, 50)
        Me.RBtt7s08.Name = "RBtt7s08"
        Me.RBtt7s08.Size = New System.Drawing.Size(73, 20)
        Me.RBtt7s08.TabIndex = 15
        Me.RBtt7s08.TabStop = True
        Me.RBtt7s08.Text = "восемь"
        Me.RBtt7s08.UseVisualStyleBackColor = True
        '
        'LblPrepod7s07
        '
        Me.LblPrepod7s07.AutoSize = True
        Me.LblPrepod7s07.Enabled = False
        Me.LblPrepod7s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod7s07.Location = New System.Drawing.Point(1075, 180)
        Me.LblPrepod7s07.Name = "LblPrepod7s07"
        Me.LblPrepod7s07.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod7s07.TabIndex = 200
        Me.LblPrepod7s07.Text = "Учитель"
        '
        'LblLiter7s07
        '
        Me.LblLiter7s07.AutoSize = True
        Me.LblLiter7s07.Enabled = False
        Me.LblLiter7s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter7s07.Location = New System.Drawing.Point(1122, 86)
        Me.LblLiter7s07.Name = "LblLiter7s07"
        Me.LblLiter7s07.Size = New System.Drawing.Size(27, 24)
        Me.LblLiter7s07.TabIndex = 200
        Me.LblLiter7s07.Text = "Ж"
        '
        'LblUchnKlv7s07
        '
        Me.LblUchnKlv7s07.AutoSize = True
        Me.LblUchnKlv7s07.Enabled = False
        Me.LblUchnKlv7s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv7s07.Location = New System.Drawing.Point(1075, 120)
        Me.LblUchnKlv7s07.Name = "LblUchnKlv7s07"
        Me.LblUchnKlv7s07.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv7s07.TabIndex = 200
        Me.LblUchnKlv7s07.Text = "Учащихся"
        '
        'CmBxUchnKlv7s07
        '
        Me.CmBxUchnKlv7s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv7s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv7s07.Enabled = False
        Me.CmBxUchnKlv7s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv7s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv7s07.FormattingEnabled = True
        Me.CmBxUchnKlv7s07.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv7s07.Location = New System.Drawing.Point(1075, 140)
        Me.CmBxUchnKlv7s07.Name = "CmBxUchnKlv7s07"
        Me.CmBxUchnKlv7s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv7s07.TabIndex = 37
        '
        'CmBxPrepod7s07
        '
        Me.CmBxPrepod7s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod7s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod7s07.Enabled = False
        Me.CmBxPrepod7s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod7s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod7s07.FormattingEnabled = True
        Me.CmBxPrepod7s07.Location = New System.Drawing.Point(1075, 200)
        Me.CmBxPrepod7s07.MaxLength = 100
        Me.CmBxPrepod7s07.Name = "CmBxPrepod7s07"
        Me.CmBxPrepod7s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod7s07.Sorted = True
        Me.CmBxPrepod7s07.TabIndex = 38
        '
        'LblKlassNum7s07
        '
        Me.LblKlassNum7s07.AutoSize = True
        Me.LblKlassNum7s07.Enabled = False
        Me.LblKlassNum7s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum7s07.Location = New System.Drawing.Point(1072, 90)
        Me.LblKlassNum7s07.Name = "LblKlassNum7s07"
        Me.LblKlassNum7s07.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum7s07.TabIndex = 200
        Me.LblKlassNum7s07.Text = "7-ой"
        '
        'RBtt7s07
        '
        Me.RBtt7s07.AutoSize = True
        Me.RBtt7s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt7s07.Location = New System.Drawing.Point(1075, 50)
        Me.RBtt7s07.Name = "RBtt7s07"
        Me.RBtt7s07.Size = New System.Drawing.Size(57, 20)
        Me.RBtt7s07.TabIndex = 14
        Me.RBtt7s07.TabStop = True
        Me.RBtt7s07.Text = "семь"
        Me.RBtt7s07.UseVisualStyleBackColor = True
        '
        'LblSdvigProgressBar07
        '
        Me.LblSdvigProgressBar07.Location = New System.Drawing.Point(1720, 0)
        Me.LblSdvigProgressBar07.Name = "LblSdvigProgressBar07"
        Me.LblSdvigProgressBar07.Size = New System.Drawing.Size(70, 20)
        Me.LblSdvigProgressBar07.TabIndex = 323
        '
        'LblParallelHdr07
        '
        Me.LblParallelHdr07.AutoSize = True
        Me.LblParallelHdr07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr07.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr07.Name = "LblParallelHdr07"
        Me.LblParallelHdr07.Size = New System.Drawing.Size(437, 15)
        Me.LblParallelHdr07.TabIndex = 200
        Me.LblParallelHdr07.Text = "КОЛИЧЕСТВО СЕДЬМЫХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'LblPrepod7s06
        '
        Me.LblPrepod7s06.AutoSize = True
        Me.LblPrepod7s06.Enabled = False
        Me.LblPrepod7s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod7s06.Location = New System.Drawing.Point(900, 180)
        Me.LblPrepod7s06.Name = "LblPrepod7s06"
        Me.LblPrepod7s06.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod7s06.TabIndex = 200
        Me.LblPrepod7s06.Text = "Учитель"
        '
        'LblLiter7s06
        '
        Me.LblLiter7s06.AutoSize = True
        Me.LblLiter7s06.Enabled = False
        Me.LblLiter7s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter7s06.Location = New System.Drawing.Point(947, 86)
        Me.LblLiter7s06.Name = "LblLiter7s06"
        Me.LblLiter7s06.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter7s06.TabIndex = 200
        Me.LblLiter7s06.Text = "Е"
        '
        'LblUchnKlv7s06
        '
        Me.LblUchnKlv7s06.AutoSize = True
        Me.LblUchnKlv7s06.Enabled = False
        Me.LblUchnKlv7s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv7s06.Location = New System.Drawing.Point(900, 120)
        Me.LblUchnKlv7s06.Name = "LblUchnKlv7s06"
        Me.LblUchnKlv7s06.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv7s06.TabIndex = 200
        Me.LblUchnKlv7s06.Text = "Учащихся"
        '
        'CmBxUchnKlv7s06
        '
        Me.CmBxUchnKlv7s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv7s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv7s06.Enabled = False
        Me.CmBxUchnKlv7s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv7s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv7s06.FormattingEnabled = True
        Me.CmBxUchnKlv7s06.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv7s06.Location = New System.Drawing.Point(900, 140)
        Me.CmBxUchnKlv7s06.Name = "CmBxUchnKlv7s06"
        Me.CmBxUchnKlv7s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv7s06.TabIndex = 34
        '
        'CmBxPrepod7s06
        '
        Me.CmBxPrepod7s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod7s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod7s06.Enabled = False
        Me.CmBxPrepod7s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod7s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod7s06.FormattingEnabled = True
        Me.CmBxPrepod7s06.Location = New System.Drawing.Point(900, 200)
        Me.CmBxPrepod7s06.MaxLength = 100
        Me.CmBxPrepod7s06.Name = "CmBxPrepod7s06"
        Me.CmBxPrepod7s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod7s06.Sorted = True
        Me.CmBxPrepod7s06.TabIndex = 35
        '
        'LblKlassNum7s06
        '
        Me.LblKlassNum7s06.AutoSize = True
        Me.LblKlassNum7s06.Enabled = False
        Me.LblKlassNum7s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum7s06.Location = New System.Drawing.Point(899, 90)
        Me.LblKlassNum7s06.Name = "LblKlassNum7s06"
        Me.LblKlassNum7s06.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum7s06.TabIndex = 200
        Me.LblKlassNum7s06.Text = "7-ой"
        '
        'RBtt7s06
        '
        Me.RBtt7s06.AutoSize = True
        Me.RBtt7s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt7s06.Location = New System.Drawing.Point(900, 50)
        Me.RBtt7s06.Name = "RBtt7s06"
        Me.RBtt7s06.Size = New System.Drawing.Size(64, 20)
        Me.RBtt7s06.TabIndex = 13
        Me.RBtt7s06.TabStop = True
        Me.RBtt7s06.Text = "шесть"
        Me.RBtt7s06.UseVisualStyleBackColor = True
        '
        'LblUchnKlv7s05
        '
        Me.LblUchnKlv7s05.AutoSize = True
        Me.LblUchnKlv7s05.Enabled = False
        Me.LblUchnKlv7s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv7s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv7s05.Name = "LblUchnKlv7s05"
        Me.LblUchnKlv7s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv7s05.TabIndex = 200
        Me.LblUchnKlv7s05.Text = "Учащихся"
        '
        'CmBxUchnKlv7s05
        '
        Me.CmBxUchnKlv7s05.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv7s05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv7s05.Enabled = False
        Me.CmBxUchnKlv7s05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv7s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv7s05.FormattingEnabled = True
        Me.CmBxUchnKlv7s05.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv7s05.Location = New System.Drawing.Point(725, 140)
        Me.CmBxUchnKlv7s05.Name = "CmBxUchnKlv7s05"
        Me.CmBxUchnKlv7s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv7s05.TabIndex = 31
        '
        'LblUchnKlv7s04
        '
        Me.LblUchnKlv7s04.AutoSize = True
        Me.LblUchnKlv7s04.Enabled = False
        Me.LblUchnKlv7s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv7s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv7s04.Name = "LblUchnKlv7s04"
        Me.LblUchnKlv7s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv7s04.TabIndex = 200
        Me.LblUchnKlv7s04.Text = "Учащихся"
        '
        'CmBxUchnKlv7s04
        '
        Me.CmBxUchnKlv7s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv7s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv7s04.Enabled = False
        Me.CmBxUchnKlv7s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv7s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv7s04.FormattingEnabled = True
        Me.CmBxUchnKlv7s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv7s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv7s04.Name = "CmBxUchnKlv7s04"
        Me.CmBxUchnKlv7s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv7s04.TabIndex = 28
        '
        'LblUchnKlv7s03
        '
        Me.LblUchnKlv7s03.AutoSize = True
        Me.LblUchnKlv7s03.Enabled = False
        Me.LblUchnKlv7s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    End Sub
End Class
