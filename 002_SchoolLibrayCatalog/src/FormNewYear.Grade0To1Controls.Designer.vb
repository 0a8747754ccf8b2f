Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'CmBxPrepod0s05
        '
        Me.CmBxPrepod0s05.Name = "CmBxPrepod0s05"
        Me.CmBxPrepod0s05.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod0s05.Sorted = True
        Me.CmBxPrepod0s05.TabIndex = 21
        '
        'LblPrepod0s05
        '
        Me.LblPrepod0s05.AutoSize = True
        Me.LblPrepod0s05.Enabled = False
        Me.LblPrepod0s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod0s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod0s05.Name = "LblPrepod0s05"
        Me.LblPrepod0s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod0s05.TabIndex = 200
        Me.LblPrepod0s05.Text = "Учитель"
        '
        'CmBxPrepod0s04
        '
        Me.CmBxPrepod0s04.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod0s04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod0s04.Enabled = False
        Me.CmBxPrepod0s04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod0s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod0s04.FormattingEnabled = True
        Me.CmBxPrepod0s04.Location = New System.Drawing.Point(550, 200)
        Me.CmBxPrepod0s04.MaxLength = 100
        Me.CmBxPrepod0s04.Name = "CmBxPrepod0s04"
        Me.CmBxPrepod0s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod0s04.Sorted = True
        Me.CmBxPrepod0s04.TabIndex = 19
        '
        'LblPrepod0s04
        '
        Me.LblPrepod0s04.AutoSize = True
        Me.LblPrepod0s04.Enabled = False
        Me.LblPrepod0s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod0s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod0s04.Name = "LblPrepod0s04"
        Me.LblPrepod0s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod0s04.TabIndex = 200
        Me.LblPrepod0s04.Text = "Учитель"
        '
        'CmBxPrepod0s03
        '
        Me.CmBxPrepod0s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod0s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod0s03.Enabled = False
        Me.CmBxPrepod0s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod0s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod0s03.FormattingEnabled = True
        Me.CmBxPrepod0s03.Location = New System.Drawing.Point(375, 200)
        Me.CmBxPrepod0s03.MaxLength = 100
        Me.CmBxPrepod0s03.Name = "CmBxPrepod0s03"
        Me.CmBxPrepod0s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod0s03.Sorted = True
        Me.CmBxPrepod0s03.TabIndex = 17
        '
        'LblPrepod0s03
        '
        Me.LblPrepod0s03.AutoSize = True
        Me.LblPrepod0s03.Enabled = False
        Me.LblPrepod0s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod0s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod0s03.Name = "LblPrepod0s03"
        Me.LblPrepod0s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod0s03.TabIndex = 200
        Me.LblPrepod0s03.Text = "Учитель"
        '
        'CmBxPrepod0s02
        '
        Me.CmBxPrepod0s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod0s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod0s02.Enabled = False
        Me.CmBxPrepod0s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod0s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod0s02.FormattingEnabled = True
        Me.CmBxPrepod0s02.Location = New System.Drawing.Point(200, 200)
        Me.CmBxPrepod0s02.MaxLength = 100
        Me.CmBxPrepod0s02.Name = "CmBxPrepod0s02"
        Me.CmBxPrepod0s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod0s02.Sorted = True
        Me.CmBxPrepod0s02.TabIndex = 15
        '
        'LblPrepod0s02
        '
        Me.LblPrepod0s02.AutoSize = True
        Me.LblPrepod0s02.Enabled = False
        Me.LblPrepod0s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod0s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod0s02.Name = "LblPrepod0s02"
        Me.LblPrepod0s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod0s02.TabIndex = 200
        Me.LblPrepod0s02.Text = "Учитель"
        '
        'CmBxPrepod0s01
        '
        Me.CmBxPrepod0s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod0s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod0s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod0s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod0s01.FormattingEnabled = True
        Me.CmBxPrepod0s01.Location = New System.Drawing.Point(25, 200)
        Me.CmBxPrepod0s01.MaxLength = 100
        Me.CmBxPrepod0s01.Name = "CmBxPrepod0s01"
        Me.CmBxPrepod0s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod0s01.Sorted = True
        Me.CmBxPrepod0s01.TabIndex = 13
        '
        'LblPrepod0s01
        '
        Me.LblPrepod0s01.AutoSize = True
        Me.LblPrepod0s01.Enabled = False
        Me.LblPrepod0s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod0s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod0s01.Name = "LblPrepod0s01"
        Me.LblPrepod0s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod0s01.TabIndex = 200
        Me.LblPrepod0s01.Text = "Учитель"
        '
        'LblKlassNum0s05
        '
        Me.LblKlassNum0s05.AutoSize = True
        Me.LblKlassNum0s05.Enabled = False
        Me.LblKlassNum0s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum0s05.Location = New System.Drawing.Point(724, 90)
        Me.LblKlassNum0s05.Name = "LblKlassNum0s05"
        Me.LblKlassNum0s05.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum0s05.TabIndex = 200
        Me.LblKlassNum0s05.Text = "0-ой"
        '
        'LblKlassNum0s04
        '
        Me.LblKlassNum0s04.AutoSize = True
        Me.LblKlassNum0s04.Enabled = False
        Me.LblKlassNum0s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum0s04.Location = New System.Drawing.Point(549, 90)
        Me.LblKlassNum0s04.Name = "LblKlassNum0s04"
        Me.LblKlassNum0s04.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum0s04.TabIndex = 200
        Me.LblKlassNum0s04.Text = "0-ой"
        '
        'LblKlassNum0s03
        '
        Me.LblKlassNum0s03.AutoSize = True
        Me.LblKlassNum0s03.Enabled = False
        Me.LblKlassNum0s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum0s03.Location = New System.Drawing.Point(374, 90)
        Me.LblKlassNum0s03.Name = "LblKlassNum0s03"
        Me.LblKlassNum0s03.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum0s03.TabIndex = 200
        Me.LblKlassNum0s03.Text = "0-ой"
        '
        'LblKlassNum0s02
        '
        Me.LblKlassNum0s02.AutoSize = True
        Me.LblKlassNum0s02.Enabled = False
        Me.LblKlassNum0s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum0s02.Location = New System.Drawing.Point(199, 90)
        Me.LblKlassNum0s02.Name = "LblKlassNum0s02"
        Me.LblKlassNum0s02.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum0s02.TabIndex = 200
        Me.LblKlassNum0s02.Text = "0-ой"
        '
        'LblKlassNum0s01
        '
        Me.LblKlassNum0s01.AutoSize = True
        Me.LblKlassNum0s01.Enabled = False
        Me.LblKlassNum0s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum0s01.Location = New System.Drawing.Point(24, 90)
        Me.LblKlassNum0s01.Name = "LblKlassNum0s01"
        Me.LblKlassNum0s01.Size = New System.Drawing.Size(42, 18)
        Me.LblKlassNum0s01.TabIndex = 200
        Me.LblKlassNum0s01.Text = "0-ой"
        '
        'LblParallelHdr00
        '
        Me.LblParallelHdr00.AutoSize = True
        Me.LblParallelHdr00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr00.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr00.Name = "LblParallelHdr00"
        Me.LblParallelHdr00.Size = New System.Drawing.Size(518, 15)
        Me.LblParallelHdr00.TabIndex = 255
        Me.LblParallelHdr00.Text = "КОЛИЧЕСТВО ПОДГОТОВИТЕЛЬНЫХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'RBtt0s05
        '
        Me.RBtt0s05.AutoSize = True
        Me.RBtt0s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt0s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt0s05.Name = "RBtt0s05"
        Me.RBtt0s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt0s05.TabIndex = 11
        Me.RBtt0s05.Text = "пять"
        Me.RBtt0s05.UseVisualStyleBackColor = True
        '
        'RBtt0s04
        '
        Me.RBtt0s04.AutoSize = True
        Me.RBtt0s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt0s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt0s04.Name = "RBtt0s04"
        Me.RBtt0s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt0s04.TabIndex = 10
        Me.RBtt0s04.Text = "четыре"
        Me.RBtt0s04.UseVisualStyleBackColor = True
        '
        'RBtt0s03
        '
        Me.RBtt0s03.AutoSize = True
        Me.RBtt0s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt0s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt0s03.Name = "RBtt0s03"
        Me.RBtt0s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt0s03.TabIndex = 9
        Me.RBtt0s03.Text = "три"
        Me.RBtt0s03.UseVisualStyleBackColor = True
        '
        'RBtt0s02
        '
        Me.RBtt0s02.AutoSize = True
        Me.RBtt0s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt0s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt0s02.Name = "RBtt0s02"
        Me.RBtt0s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt0s02.TabIndex = 8
        Me.RBtt0s02.Text = "два"
        Me.RBtt0s02.UseVisualStyleBackColor = True
        '
        'RBtt0s01
        '
        Me.RBtt0s01.AutoSize = True
        Me.RBtt0s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt0s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt0s01.Name = "RBtt0s01"
        Me.RBtt0s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt0s01.TabIndex = 7
        Me.RBtt0s01.Text = "один"
        Me.RBtt0s01.UseVisualStyleBackColor = True
        '
        'TP01
        '
        Me.TP01.AutoScroll = True
        Me.TP01.Controls.Add(Me.TxtBxLitMnl01s10)
        Me.TP01.Controls.Add(Me.TxtBxLitMnl01s09)
        Me.TP01.Controls.Add(Me.TxtBxLitMnl01s08)
        Me.TP01.Controls.Add(Me.TxtBxLitMnl01s07)
        Me.TP01.Controls.Add(Me.TxtBxLitMnl01s06)
        Me.TP01.Controls.Add(Me.TxtBxLitMnl01s05)
        Me.TP01.Controls.Add(Me.TxtBxLitMnl01s04)
        Me.TP01.Controls.Add(Me.TxtBxLitMnl01s03)
        Me.TP01.Controls.Add(Me.TxtBxLitMnl01s02)
        Me.TP01.Controls.Add(Me.TxtBxLitMnl01s01)
        Me.TP01.Controls.Add(Me.LblSdvigProgressBar01)
        Me.TP01.Controls.Add(Me.LblPrepod1s10)
        Me.TP01.Controls.Add(Me.LblLiter1s10)
        Me.TP01.Controls.Add(Me.LblUchnKlv1s10)
        Me.TP01.Controls.Add(Me.CmBxUchnKlv1s10)
        Me.TP01.Controls.Add(Me.CmBxPrepod1s10)
        Me.TP01.Controls.Add(Me.LblKlassNum1s10)
        Me.TP01.Controls.Add(Me.RBtt1s10)
        Me.TP01.Controls.Add(Me.LblPrepod1s09)
        Me.TP01.Controls.Add(Me.LblLiter1s09)
        Me.TP01.Controls.Add(Me.LblUchnKlv1s09)
        Me.TP01.Controls.Add(Me.CmBxUchnKlv1s09)
        Me.TP01.Controls.Add(Me.CmBxPrepod1s09)
        Me.TP01.Controls.Add(Me.LblKlassNum1s09)
        Me.TP01.Controls.Add(Me.RBtt1s09)
        Me.TP01.Controls.Add(Me.LblPrepod1s08)
        Me.TP01.Controls.Add(Me.LblLiter1s08)
        Me.TP01.Controls.Add(Me.LblUchnKlv1s08)
        Me.TP01.Controls.Add(Me.CmBxUchnKlv1s08)
        Me.TP01.Controls.Add(Me.CmBxPrepod1s08)
        Me.TP01.Controls.Add(Me.LblKlassNum1s08)
        Me.TP01.Controls.Add(Me.RBtt1s08)
        Me.TP01.Controls.Add(Me.LblPrepod1s07)
        Me.TP01.Controls.Add(Me.LblLiter1s07)
        Me.TP01.Controls.Add(Me.LblUchnKlv1s07)
        Me.TP01.Controls.Add(Me.CmBxUchnKlv1s07)
        Me.TP01.Controls.Add(Me.CmBxPrepod1s07)
        Me.TP01.Controls.Add(Me.LblKlassNum1s07)
        Me.TP01.Controls.Add(Me.RBtt1s07)
        Me.TP01.Controls.Add(Me.LblPrepod1s06)
        Me.TP01.Controls.Add(Me.LblLiter1s06)
        Me.TP01.Controls.Add(Me.LblUchnKlv1s06)
        Me.TP01.Controls.Add(Me.CmBxUchnKlv1s06)
        Me.TP01.Controls.Add(Me.CmBxPrepod1s06)
        Me.TP01.Controls.Add(Me.LblKlassNum1s06)
        Me.TP01.Controls.Add(Me.RBtt1s06)
        Me.TP01.Controls.Add(Me.LblUchnKlv1s05)
        Me.TP01.Controls.Add(Me.CmBxUchnKlv1s05)
        Me.TP01.Controls.Add(Me.LblUchnKlv1s04)
        Me.TP01.Controls.Add(Me.CmBxUchnKlv1s04)
        Me.TP01.Controls.Add(Me.LblUchnKlv1s03)
        Me.TP01.Controls.Add(Me.CmBxUchnKlv1s03)
        Me.TP01.Controls.Add(Me.LblUchnKlv1s02)
        Me.TP01.Controls.Add(Me.CmBxUchnKlv1s02)
        Me.TP01.Controls.Add(Me.LblUchnKlv1s01)
        Me.TP01.Controls.Add(Me.CmBxUchnKlv1s01)
        Me.TP01.Controls.Add(Me.LblLiter1s05)
        Me.TP01.Controls.Add(Me.LblLiter1s04)
        Me.TP01.Controls.Add(Me.LblLiter1s03)
        Me.TP01.Controls.Add(Me.LblLiter1s02)
        Me.TP01.Controls.Add(Me.LblLiter1s01)
        Me.TP01.Controls.Add(Me.CmBxPrepod1s05)
        Me.TP01.Controls.Add(Me.LblPrepod1s05)
        Me.TP01.Controls.Add(Me.CmBxPrepod1s04)
        Me.TP01.Controls.Add(Me.LblPrepod1s04)
        Me.TP01.Controls.Add(Me.CmBxPrepod1s03)
        Me.TP01.Controls.Add(Me.LblPrepod1s03)
        Me.TP01.Controls.Add(Me.CmBxPrepod1s02)
        Me.TP01.Controls.Add(Me.LblPrepod1s02)
        Me.TP01.Controls.Add(Me.CmBxPrepod1s01)
        Me.TP01.Controls.Add(Me.LblPrepod1s01)
        Me.TP01.Controls.Add(Me.LblKlassNum1s05)
        Me.TP01.Controls.Add(Me.LblKlassNum1s04)
        Me.TP01.Controls.Add(Me.LblKlassNum1s03)
        Me.TP01.Controls.Add(Me.LblKlassNum1s02)
        Me.TP01.Controls.Add(Me.LblKlassNum1s01)
        Me.TP01.Controls.Add(Me.LblParallelHdr01)
        Me.TP01.Controls.Add(Me.RBtt1s05)
        Me.TP01.Controls.Add(Me.RBtt1s04)
        Me.TP01.Controls.Add(Me.RBtt1s03)
        Me.TP01.Controls.Add(Me.RBtt1s02)
        Me.TP01.Controls.Add(Me.RBtt1s01)
        Me.TP01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TP01.Location = New System.Drawing.Point(4, 22)
        Me.TP01.Name = "TP01"
        Me.TP01.Size = New System.Drawing.Size(932, 287)
        Me.TP01.TabIndex = 0
        Me.TP01.Text = "1-ые"
        Me.TP01.UseVisualStyleBackColor = True
        '
        'TxtBxLitMnl01s10
        '
        Me.TxtBxLitMnl01s10.Enabled = False
        Me.TxtBxLitMnl01s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl01s10.Location = New System.Drawing.Point(1697, 84)
        Me.TxtBxLitMnl01s10.MaxLength = 1
        Me.TxtBxLitMnl01s10.Name = "TxtBxLitMnl01s10"
        Me.TxtBxLitMnl01s10.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl01s10.TabIndex = 45
        Me.TxtBxLitMnl01s10.Text = "К"
        '
        'TxtBxLitMnl01s09
        '
        Me.TxtBxLitMnl01s09.Enabled = False
        Me.TxtBxLitMnl01s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl01s09.Location = New System.Drawing.Point(1522, 84)
        Me.TxtBxLitMnl01s09.MaxLength = 1
        Me.TxtBxLitMnl01s09.Name = "TxtBxLitMnl01s09"
        Me.TxtBxLitMnl01s09.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl01s09.TabIndex = 42
        Me.TxtBxLitMnl01s09.Text = "И"
        '
        'TxtBxLitMnl01s08
        '
        Me.TxtBxLitMnl01s08.Enabled = False
        Me.TxtBxLitMnl01s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl01s08.Location = New System.Drawing.Point(1347, 84)
        Me.TxtBxLitMnl01s08.MaxLength = 1
        Me.TxtBxLitMnl01s08.Name = "TxtBxLitMnl01s08"
        Me.TxtBxLitMnl01s08.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl01s08.TabIndex = 39
        Me.TxtBxLitMnl01s08.Text = "З"
        '
        'TxtBxLitMnl01s07
        '
        Me.TxtBxLitMnl01s07.Enabled = False
        Me.TxtBxLitMnl01s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl01s07.Location = New System.Drawing.Point(1172, 84)
        Me.TxtBxLitMnl01s07.MaxLength = 1
        Me.TxtBxLitMnl01s07.Name = "TxtBxLitMnl01s07"
        Me.TxtBxLitMnl01s07.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl01s07.TabIndex = 36
        Me.TxtBxLitMnl01s07.Text = "Ж"
        '
        'TxtBxLitMnl01s06
        '
        Me.TxtBxLitMnl01s06.Enabled = False
        Me.TxtBxLitMnl01s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl01s06.Location = New System.Drawing.Point(997, 84)
        Me.TxtBxLitMnl01s06.MaxLength = 1
        Me.TxtBxLitMnl01s06.Name = "TxtBxLitMnl01s06"
        Me.TxtBxLitMnl01s06.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl01s06.TabIndex = 33
        Me.TxtBxLitMnl01s06.Text = "Е"
        '
        'TxtBxLitMnl01s05
        '
        Me.TxtBxLitMnl01s05.Enabled = False
        Me.TxtBxLitMnl01s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl01s05.Location = New System.Drawing.Point(822, 84)
        Me.TxtBxLitMnl01s05.MaxLength = 1
        Me.TxtBxLitMnl01s05.Name = "TxtBxLitMnl01s05"
        Me.TxtBxLitMnl01s05.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl01s05.TabIndex = 30
        Me.TxtBxLitMnl01s05.Text = "Д"
        '
        'TxtBxLitMnl01s04
        '
        Me.TxtBxLitMnl01s04.Enabled = False
        Me.TxtBxLitMnl01s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl01s04.Location = New System.Drawing.Point(647, 84)
        Me.TxtBxLitMnl01s04.MaxLength = 1
        Me.TxtBxLitMnl01s04.Name = "TxtBxLitMnl01s04"
        Me.TxtBxLitMnl01s04.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl01s04.TabIndex = 27
        Me.TxtBxLitMnl01s04.Text = "Г"
        '
        'TxtBxLitMnl01s03
        '
        Me.TxtBxLitMnl01s03.Enabled = False
        Me.TxtBxLitMnl01s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl01s03.Location = New System.Drawing.Point(472, 84)
        Me.TxtBxLitMnl01s03.MaxLength = 1
        Me.TxtBxLitMnl01s03.Name = "TxtBxLitMnl01s03"
        Me.TxtBxLitMnl01s03.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl01s03.TabIndex = 24
        Me.TxtBxLitMnl01s03.Text = "В"
        '
        'TxtBxLitMnl01s02
        '
        Me.TxtBxLitMnl01s02.Enabled = False
        Me.TxtBxLitMnl01s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl01s02.Location = New System.Drawing.Point(297, 84)
        Me.TxtBxLitMnl01s02.MaxLength = 1
        Me.TxtBxLitMnl01s02.Name = "TxtBxLitMnl01s02"
        Me.TxtBxLitMnl01s02.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl01s02.TabIndex = 21
        Me.TxtBxLitMnl01s02.Text = "Б"
        '
        'TxtBxLitMnl01s01
        '
        Me.TxtBxLitMnl01s01.Enabled = False
        Me.TxtBxLitMnl01s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxtBxLitMnl01s01.Location = New System.Drawing.Point(122, 84)
        Me.TxtBxLitMnl01s01.MaxLength = 1
        Me.TxtBxLitMnl01s01.Name = "TxtBxLitMnl01s01"
        Me.TxtBxLitMnl01s01.Size = New System.Drawing.Size(40, 29)
        Me.TxtBxLitMnl01s01.TabIndex = 18
        Me.TxtBxLitMnl01s01.Text = "А"
        '
        'LblSdvigProgressBar01
        '
        Me.LblSdvigProgressBar01.Location = New System.Drawing.Point(1720, 0)
        Me.LblSdvigProgressBar01.Name = "LblSdvigProgressBar01"
        Me.LblSdvigProgressBar01.Size = New System.Drawing.Size(70, 20)
        Me.LblSdvigProgressBar01.TabIndex = 322
        '
        'LblPrepod1s10
        '
        Me.LblPrepod1s10.AutoSize = True
        Me.LblPrepod1s10.Enabled = False
        Me.LblPrepod1s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod1s10.Location = New System.Drawing.Point(1600, 180)
        Me.LblPrepod1s10.Name = "LblPrepod1s10"
        Me.LblPrepod1s10.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod1s10.TabIndex = 200
        Me.LblPrepod1s10.Text = "Учитель"
        '
        'LblLiter1s10
        '
        Me.LblLiter1s10.AutoSize = True
        Me.LblLiter1s10.Enabled = False
        Me.LblLiter1s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter1s10.Location = New System.Drawing.Point(1647, 86)
        Me.LblLiter1s10.Name = "LblLiter1s10"
        Me.LblLiter1s10.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter1s10.TabIndex = 200
        Me.LblLiter1s10.Text = "К"
        '
        'LblUchnKlv1s10
        '
        Me.LblUchnKlv1s10.AutoSize = True
        Me.LblUchnKlv1s10.Enabled = False
        Me.LblUchnKlv1s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv1s10.Location = New System.Drawing.Point(1600, 120)
        Me.LblUchnKlv1s10.Name = "LblUchnKlv1s10"
        Me.LblUchnKlv1s10.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv1s10.TabIndex = 200
        Me.LblUchnKlv1s10.Text = "Учащихся"
        '
        'CmBxUchnKlv1s10
        '
        Me.CmBxUchnKlv1s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv1s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv1s10.Enabled = False
        Me.CmBxUchnKlv1s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv1s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv1s10.FormattingEnabled = True
        Me.CmBxUchnKlv1s10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv1s10.Location = New System.Drawing.Point(1600, 140)
        Me.CmBxUchnKlv1s10.Name = "CmBxUchnKlv1s10"
        Me.CmBxUchnKlv1s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv1s10.TabIndex = 46
        '
        'CmBxPrepod1s10
        '
        Me.CmBxPrepod1s10.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod1s10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod1s10.Enabled = False
        Me.CmBxPrepod1s10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod1s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod1s10.FormattingEnabled = True
        Me.CmBxPrepod1s10.Location = New System.Drawing.Point(1600, 200)
        Me.CmBxPrepod1s10.MaxLength = 100
        Me.CmBxPrepod1s10.Name = "CmBxPrepod1s10"
        Me.CmBxPrepod1s10.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod1s10.Sorted = True
        Me.CmBxPrepod1s10.TabIndex = 47
        '
        'LblKlassNum1s10
        '
        Me.LblKlassNum1s10.AutoSize = True
        Me.LblKlassNum1s10.Enabled = False
        Me.LblKlassNum1s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum1s10.Location = New System.Drawing.Point(1597, 90)
        Me.LblKlassNum1s10.Name = "LblKlassNum1s10"
        Me.LblKlassNum1s10.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum1s10.TabIndex = 200
        Me.LblKlassNum1s10.Text = "1-ый"
        '
        'RBtt1s10
        '
        Me.RBtt1s10.AutoSize = True
        Me.RBtt1s10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt1s10.Location = New System.Drawing.Point(1600, 50)
        Me.RBtt1s10.Name = "RBtt1s10"
        Me.RBtt1s10.Size = New System.Drawing.Size(70, 20)
        Me.RBtt1s10.TabIndex = 17
        Me.RBtt1s10.TabStop = True
        Me.RBtt1s10.Text = "десять"
        Me.RBtt1s10.UseVisualStyleBackColor = True
        '
        'LblPrepod1s09
        '
        Me.LblPrepod1s09.AutoSize = True
        Me.LblPrepod1s09.Enabled = False
        Me.LblPrepod1s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod1s09.Location = New System.Drawing.Point(1425, 180)
        Me.LblPrepod1s09.Name = "LblPrepod1s09"
        Me.LblPrepod1s09.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod1s09.TabIndex = 200
        Me.LblPrepod1s09.Text = "Учитель"
        '
        'LblLiter1s09
        '
        Me.LblLiter1s09.AutoSize = True
        Me.LblLiter1s09.Enabled = False
        Me.LblLiter1s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter1s09.Location = New System.Drawing.Point(1472, 86)
        Me.LblLiter1s09.Name = "LblLiter1s09"
        Me.LblLiter1s09.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter1s09.TabIndex = 200
        Me.LblLiter1s09.Text = "И"
        '
        'LblUchnKlv1s09
        '
        Me.LblUchnKlv1s09.AutoSize = True
        Me.LblUchnKlv1s09.Enabled = False
        Me.LblUchnKlv1s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv1s09.Location = New System.Drawing.Point(1425, 120)
        Me.LblUchnKlv1s09.Name = "LblUchnKlv1s09"
        Me.LblUchnKlv1s09.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv1s09.TabIndex = 200
        Me.LblUchnKlv1s09.Text = "Учащихся"
        '
        'CmBxUchnKlv1s09
        '
        Me.CmBxUchnKlv1s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv1s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv1s09.Enabled = False
        Me.CmBxUchnKlv1s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv1s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv1s09.FormattingEnabled = True
        Me.CmBxUchnKlv1s09.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv1s09.Location = New System.Drawing.Point(1425, 140)
        Me.CmBxUchnKlv1s09.Name = "CmBxUchnKlv1s09"
        Me.CmBxUchnKlv1s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv1s09.TabIndex = 43
        '
        'CmBxPrepod1s09
        '
        Me.CmBxPrepod1s09.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod1s09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod1s09.Enabled = False
        Me.CmBxPrepod1s09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod1s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod1s09.FormattingEnabled = True
        Me.CmBxPrepod1s09.Location = New System.Drawing.Point(1425, 200)
        Me.CmBxPrepod1s09.MaxLength = 100
        Me.CmBxPrepod1s09.Name = "CmBxPrepod1s09"
        Me.CmBxPrepod1s09.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod1s09.Sorted = True
        Me.CmBxPrepod1s09.TabIndex = 44
        '
        'LblKlassNum1s09
        '
        Me.LblKlassNum1s09.AutoSize = True
        Me.LblKlassNum1s09.Enabled = False
        Me.LblKlassNum1s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum1s09.Location = New System.Drawing.Point(1422, 90)
        Me.LblKlassNum1s09.Name = "LblKlassNum1s09"
        Me.LblKlassNum1s09.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum1s09.TabIndex = 200
        Me.LblKlassNum1s09.Text = "1-ый"
        '
        'RBtt1s09
        '
        Me.RBtt1s09.AutoSize = True
        Me.RBtt1s09.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt1s09.Location = New System.Drawing.Point(1425, 50)
        Me.RBtt1s09.Name = "RBtt1s09"
        Me.RBtt1s09.Size = New System.Drawing.Size(71, 20)
        Me.RBtt1s09.TabIndex = 16
        Me.RBtt1s09.TabStop = True
        Me.RBtt1s09.Text = "девять"
        Me.RBtt1s09.UseVisualStyleBackColor = True
        '
        'LblPrepod1s08
        '
        Me.LblPrepod1s08.AutoSize = True
        Me.LblPrepod1s08.Enabled = False
        Me.LblPrepod1s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod1s08.Location = New System.Drawing.Point(1250, 180)
        Me.LblPrepod1s08.Name = "LblPrepod1s08"
        Me.LblPrepod1s08.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod1s08.TabIndex = 200
        Me.LblPrepod1s08.Text = "Учитель"
        '
        'LblLiter1s08
        '
        Me.LblLiter1s08.AutoSize = True
        Me.LblLiter1s08.Enabled = False
        Me.LblLiter1s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter1s08.Location = New System.Drawing.Point(1297, 86)
        Me.LblLiter1s08.Name = "LblLiter1s08"
        Me.LblLiter1s08.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter1s08.TabIndex = 200
        Me.LblLiter1s08.Text = "З"
        '
        'LblUchnKlv1s08
        '
        Me.LblUchnKlv1s08.AutoSize = True
        Me.LblUchnKlv1s08.Enabled = False
        Me.LblUchnKlv1s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv1s08.Location = New System.Drawing.Point(1250, 120)
        Me.LblUchnKlv1s08.Name = "LblUchnKlv1s08"
        Me.LblUchnKlv1s08.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv1s08.TabIndex = 200
        Me.LblUchnKlv1s08.Text = "Учащихся"
        '
        'CmBxUchnKlv1s08
        '
        Me.CmBxUchnKlv1s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv1s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv1s08.Enabled = False
        Me.CmBxUchnKlv1s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv1s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv1s08.FormattingEnabled = True
        Me.CmBxUchnKlv1s08.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv1s08.Location = New System.Drawing.Point(1250, 140)
        Me.CmBxUchnKlv1s08.Name = "CmBxUchnKlv1s08"
        Me.CmBxUchnKlv1s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv1s08.TabIndex = 40
        '
        'CmBxPrepod1s08
        '
        Me.CmBxPrepod1s08.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod1s08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod1s08.Enabled = False
        Me.CmBxPrepod1s08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod1s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod1s08.FormattingEnabled = True
        Me.CmBxPrepod1s08.Location = New System.Drawing.Point(1250, 200)
        Me.CmBxPrepod1s08.MaxLength = 100
        Me.CmBxPrepod1s08.Name = "CmBxPrepod1s08"
        Me.CmBxPrepod1s08.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod1s08.Sorted = True
        Me.CmBxPrepod1s08.TabIndex = 41
        '
        'LblKlassNum1s08
        '
        Me.LblKlassNum1s08.AutoSize = True
        Me.LblKlassNum1s08.Enabled = False
        Me.LblKlassNum1s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum1s08.Location = New System.Drawing.Point(1247, 90)
        Me.LblKlassNum1s08.Name = "LblKlassNum1s08"
        Me.LblKlassNum1s08.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum1s08.TabIndex = 200
        Me.LblKlassNum1s08.Text = "1-ый"
        '
        'RBtt1s08
        '
        Me.RBtt1s08.AutoSize = True
        Me.RBtt1s08.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt1s08.Location = New System.Drawing.Point(1250, 50)
        Me.RBtt1s08.Name = "RBtt1s08"
        Me.RBtt1s08.Size = New System.Drawing.Size(73, 20)
        Me.RBtt1s08.TabIndex = 15
        Me.RBtt1s08.TabStop = True
        Me.RBtt1s08.Text = "восемь"
        Me.RBtt1s08.UseVisualStyleBackColor = True
        '
        'LblPrepod1s07
        '
        Me.LblPrepod1s07.AutoSize = True
        Me.LblPrepod1s07.Enabled = False
        Me.LblPrepod1s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod1s07.Location = New System.Drawing.Point(1075, 180)
        Me.LblPrepod1s07.Name = "LblPrepod1s07"
        Me.LblPrepod1s07.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod1s07.TabIndex = 200
        Me.LblPrepod1s07.Text = "Учитель"
        '
        'LblLiter1s07
        '
        Me.LblLiter1s07.AutoSize = True
        Me.LblLiter1s07.Enabled = False
        Me.LblLiter1s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter1s07.Location = New System.Drawing.Point(1122, 86)
        Me.LblLiter1s07.Name = "LblLiter1s07"
        Me.LblLiter1s07.Size = New System.Drawing.Size(27, 24)
        Me.LblLiter1s07.TabIndex = 200
        Me.LblLiter1s07.Text = "Ж"
        '
        'LblUchnKlv1s07
        '
        Me.LblUchnKlv1s07.AutoSize = True
        Me.LblUchnKlv1s07.Enabled = False
        Me.LblUchnKlv1s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv1s07.Location = New System.Drawing.Point(1075, 120)
        Me.LblUchnKlv1s07.Name = "LblUchnKlv1s07"
        Me.LblUchnKlv1s07.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv1s07.TabIndex = 200
        Me.LblUchnKlv1s07.Text = "Учащихся"
        '
        'CmBxUchnKlv1s07
        '
        Me.CmBxUchnKlv1s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv1s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv1s07.Enabled = False
        Me.CmBxUchnKlv1s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv1s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv1s07.FormattingEnabled = True
        Me.CmBxUchnKlv1s07.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv1s07.Location = New System.Drawing.Point(1075, 140)
        Me.CmBxUchnKlv1s07.Name = "CmBxUchnKlv1s07"
        Me.CmBxUchnKlv1s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv1s07.TabIndex = 37
        '
        'CmBxPrepod1s07
        '
        Me.CmBxPrepod1s07.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod1s07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod1s07.Enabled = False
        Me.CmBxPrepod1s07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod1s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod1s07.FormattingEnabled = True
        Me.CmBxPrepod1s07.Location = New System.Drawing.Point(1075, 200)
        Me.CmBxPrepod1s07.MaxLength = 100
        Me.CmBxPrepod1s07.Name = "CmBxPrepod1s07"
        Me.CmBxPrepod1s07.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod1s07.Sorted = True
        Me.CmBxPrepod1s07.TabIndex = 38
        '
        'LblKlassNum1s07
        '
        Me.LblKlassNum1s07.AutoSize = True
        Me.LblKlassNum1s07.Enabled = False
        Me.LblKlassNum1s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum1s07.Location = New System.Drawing.Point(1072, 90)
        Me.LblKlassNum1s07.Name = "LblKlassNum1s07"
        Me.LblKlassNum1s07.Size = New System.Drawing.Size(44, 18)
        Me.LblKlassNum1s07.TabIndex = 200
        Me.LblKlassNum1s07.Text = "1-ый"
        '
        'RBtt1s07
        '
        Me.RBtt1s07.AutoSize = True
        Me.RBtt1s07.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt1s07.Location = New System.Drawing.Point(1075, 50)
        Me.RBtt1s07.Name = "RBtt1s07"
        Me.RBtt1s07.Size = New System.Drawing.Size(57, 20)
        Me.RBtt1s07.TabIndex = 14
        Me.RBtt1s07.TabStop = True
        Me.RBtt1s07.Text = "семь"
        Me.RBtt1s07.UseVisualStyleBackColor = True
        '
        'LblPrepod1s06
        '
        Me.LblPrepod1s06.AutoSize = True
        Me.LblPrepod1s06.Enabled = False
        Me.LblPrepod1s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod1s06.Location = New System.Drawing.Point(900, 180)
        Me.LblPrepod1s06.Name = "LblPrepod1s06"
        Me.LblPrepod1s06.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod1s06.TabIndex = 200
        Me.LblPrepod1s06.Text = "Учитель"
        '
        'LblLiter1s06
        '
        Me.LblLiter1s06.AutoSize = True
        Me.LblLiter1s06.Enabled = False
        Me.LblLiter1s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter1s06.Location = New System.Drawing.Point(947, 86)
        Me.LblLiter1s06.Name = "LblLiter1s06"
        Me.LblLiter1s06.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter1s06.TabIndex = 200
        Me.LblLiter1s06.Text = "Е"
        '
        'LblUchnKlv1s06
        '
        Me.LblUchnKlv1s06.AutoSize = True
        Me.LblUchnKlv1s06.Enabled = False
        Me.LblUchnKlv1s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv1s06.Location = New System.Drawing.Point(900, 120)
        Me.LblUchnKlv1s06.Name = "LblUchnKlv1s06"
        Me.LblUchnKlv1s06.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv1s06.TabIndex = 200
        Me.LblUchnKlv1s06.Text = "Учащихся"
        '
        'CmBxUchnKlv1s06
        '
        Me.CmBxUchnKlv1s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv1s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv1s06.Enabled = False
        Me.CmBxUchnKlv1s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv1s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv1s06.FormattingEnabled = True
        Me.CmBxUchnKlv1s06.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv1s06.Location = New System.Drawing.Point(900, 140)
        Me.CmBxUchnKlv1s06.Name = "CmBxUchnKlv1s06"
        Me.CmBxUchnKlv1s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv1s06.TabIndex = 34
        '
        'CmBxPrepod1s06
        '
        Me.CmBxPrepod1s06.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxPrepod1s06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxPrepod1s06.Enabled = False
        Me.CmBxPrepod1s06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxPrepod1s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxPrepod1s06.FormattingEnabled = True
        Me.CmBxPrepod1s06.Location = New System.Drawing.Point(900, 200)
        Me.CmBxPrepod1s06.MaxLength = 100
        Me.CmBxPrepod1s06.Name = "CmBxPrepod1s06"
        Me.CmBxPrepod1s06.Size = New System.Drawing.Size(170, 23)
        Me.CmBxPrepod1s06.Sorted = True
        Me.CmBxPrepod1s06.TabIndex = 35
        '
        'LblKlassNum1s06
        '
        Me.LblKlassNum1s06.AutoSize = True
        Me.LblKlassNum1s06.Enabled = False
        Me.LblKlassNum1s06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum1s06.Location = New System.Drawing.Point(897, 90)
        Me.LblKlassNum1s06.Name = "LblKlassNum1s06"
    End Sub

End Class
