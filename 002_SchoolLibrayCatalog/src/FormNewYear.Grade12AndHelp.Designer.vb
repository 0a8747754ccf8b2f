Partial Class FormNewYear
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()
        '
        'CmBxUchnKlv12s04
        '
        Me.CmBxUchnKlv12s04.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv12s04.Location = New System.Drawing.Point(550, 140)
        Me.CmBxUchnKlv12s04.Name = "CmBxUchnKlv12s04"
        Me.CmBxUchnKlv12s04.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv12s04.TabIndex = 16
        '
        'CmBxUchnKlv12s03
        '
        Me.CmBxUchnKlv12s03.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv12s03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv12s03.Enabled = False
        Me.CmBxUchnKlv12s03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv12s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv12s03.FormattingEnabled = True
        Me.CmBxUchnKlv12s03.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv12s03.Location = New System.Drawing.Point(375, 140)
        Me.CmBxUchnKlv12s03.Name = "CmBxUchnKlv12s03"
        Me.CmBxUchnKlv12s03.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv12s03.TabIndex = 14
        '
        'CmBxUchnKlv12s02
        '
        Me.CmBxUchnKlv12s02.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv12s02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv12s02.Enabled = False
        Me.CmBxUchnKlv12s02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv12s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv12s02.FormattingEnabled = True
        Me.CmBxUchnKlv12s02.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv12s02.Location = New System.Drawing.Point(200, 140)
        Me.CmBxUchnKlv12s02.Name = "CmBxUchnKlv12s02"
        Me.CmBxUchnKlv12s02.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv12s02.TabIndex = 12
        '
        'CmBxUchnKlv12s01
        '
        Me.CmBxUchnKlv12s01.BackColor = System.Drawing.Color.Gainsboro
        Me.CmBxUchnKlv12s01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmBxUchnKlv12s01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmBxUchnKlv12s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmBxUchnKlv12s01.FormattingEnabled = True
        Me.CmBxUchnKlv12s01.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"})
        Me.CmBxUchnKlv12s01.Location = New System.Drawing.Point(25, 140)
        Me.CmBxUchnKlv12s01.Name = "CmBxUchnKlv12s01"
        Me.CmBxUchnKlv12s01.Size = New System.Drawing.Size(170, 23)
        Me.CmBxUchnKlv12s01.TabIndex = 10
        '
        'RBtt12s05
        '
        Me.RBtt12s05.AutoSize = True
        Me.RBtt12s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt12s05.Location = New System.Drawing.Point(725, 50)
        Me.RBtt12s05.Name = "RBtt12s05"
        Me.RBtt12s05.Size = New System.Drawing.Size(55, 20)
        Me.RBtt12s05.TabIndex = 9
        Me.RBtt12s05.Text = "пять"
        Me.RBtt12s05.UseVisualStyleBackColor = True
        '
        'RBtt12s04
        '
        Me.RBtt12s04.AutoSize = True
        Me.RBtt12s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt12s04.Location = New System.Drawing.Point(550, 50)
        Me.RBtt12s04.Name = "RBtt12s04"
        Me.RBtt12s04.Size = New System.Drawing.Size(74, 20)
        Me.RBtt12s04.TabIndex = 8
        Me.RBtt12s04.Text = "четыре"
        Me.RBtt12s04.UseVisualStyleBackColor = True
        '
        'RBtt12s03
        '
        Me.RBtt12s03.AutoSize = True
        Me.RBtt12s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt12s03.Location = New System.Drawing.Point(375, 50)
        Me.RBtt12s03.Name = "RBtt12s03"
        Me.RBtt12s03.Size = New System.Drawing.Size(49, 20)
        Me.RBtt12s03.TabIndex = 7
        Me.RBtt12s03.Text = "три"
        Me.RBtt12s03.UseVisualStyleBackColor = True
        '
        'RBtt12s02
        '
        Me.RBtt12s02.AutoSize = True
        Me.RBtt12s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt12s02.Location = New System.Drawing.Point(200, 50)
        Me.RBtt12s02.Name = "RBtt12s02"
        Me.RBtt12s02.Size = New System.Drawing.Size(50, 20)
        Me.RBtt12s02.TabIndex = 6
        Me.RBtt12s02.Text = "два"
        Me.RBtt12s02.UseVisualStyleBackColor = True
        '
        'RBtt12s01
        '
        Me.RBtt12s01.AutoSize = True
        Me.RBtt12s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtt12s01.Location = New System.Drawing.Point(25, 50)
        Me.RBtt12s01.Name = "RBtt12s01"
        Me.RBtt12s01.Size = New System.Drawing.Size(58, 20)
        Me.RBtt12s01.TabIndex = 5
        Me.RBtt12s01.Text = "один"
        Me.RBtt12s01.UseVisualStyleBackColor = True
        '
        'LblUchnKlv12s05
        '
        Me.LblUchnKlv12s05.AutoSize = True
        Me.LblUchnKlv12s05.Enabled = False
        Me.LblUchnKlv12s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv12s05.Location = New System.Drawing.Point(725, 120)
        Me.LblUchnKlv12s05.Name = "LblUchnKlv12s05"
        Me.LblUchnKlv12s05.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv12s05.TabIndex = 200
        Me.LblUchnKlv12s05.Text = "Учащихся"
        '
        'LblUchnKlv12s04
        '
        Me.LblUchnKlv12s04.AutoSize = True
        Me.LblUchnKlv12s04.Enabled = False
        Me.LblUchnKlv12s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv12s04.Location = New System.Drawing.Point(550, 120)
        Me.LblUchnKlv12s04.Name = "LblUchnKlv12s04"
        Me.LblUchnKlv12s04.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv12s04.TabIndex = 200
        Me.LblUchnKlv12s04.Text = "Учащихся"
        '
        'LblUchnKlv12s03
        '
        Me.LblUchnKlv12s03.AutoSize = True
        Me.LblUchnKlv12s03.Enabled = False
        Me.LblUchnKlv12s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv12s03.Location = New System.Drawing.Point(375, 120)
        Me.LblUchnKlv12s03.Name = "LblUchnKlv12s03"
        Me.LblUchnKlv12s03.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv12s03.TabIndex = 200
        Me.LblUchnKlv12s03.Text = "Учащихся"
        '
        'LblUchnKlv12s02
        '
        Me.LblUchnKlv12s02.AutoSize = True
        Me.LblUchnKlv12s02.Enabled = False
        Me.LblUchnKlv12s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv12s02.Location = New System.Drawing.Point(200, 120)
        Me.LblUchnKlv12s02.Name = "LblUchnKlv12s02"
        Me.LblUchnKlv12s02.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv12s02.TabIndex = 200
        Me.LblUchnKlv12s02.Text = "Учащихся"
        '
        'LblUchnKlv12s01
        '
        Me.LblUchnKlv12s01.AutoSize = True
        Me.LblUchnKlv12s01.Enabled = False
        Me.LblUchnKlv12s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblUchnKlv12s01.Location = New System.Drawing.Point(25, 120)
        Me.LblUchnKlv12s01.Name = "LblUchnKlv12s01"
        Me.LblUchnKlv12s01.Size = New System.Drawing.Size(70, 16)
        Me.LblUchnKlv12s01.TabIndex = 200
        Me.LblUchnKlv12s01.Text = "Учащихся"
        '
        'LblLiter12s05
        '
        Me.LblLiter12s05.AutoSize = True
        Me.LblLiter12s05.Enabled = False
        Me.LblLiter12s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter12s05.Location = New System.Drawing.Point(772, 86)
        Me.LblLiter12s05.Name = "LblLiter12s05"
        Me.LblLiter12s05.Size = New System.Drawing.Size(25, 24)
        Me.LblLiter12s05.TabIndex = 200
        Me.LblLiter12s05.Text = "Д"
        '
        'LblLiter12s04
        '
        Me.LblLiter12s04.AutoSize = True
        Me.LblLiter12s04.Enabled = False
        Me.LblLiter12s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter12s04.Location = New System.Drawing.Point(597, 86)
        Me.LblLiter12s04.Name = "LblLiter12s04"
        Me.LblLiter12s04.Size = New System.Drawing.Size(22, 24)
        Me.LblLiter12s04.TabIndex = 200
        Me.LblLiter12s04.Text = "Г"
        '
        'LblLiter12s03
        '
        Me.LblLiter12s03.AutoSize = True
        Me.LblLiter12s03.Enabled = False
        Me.LblLiter12s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter12s03.Location = New System.Drawing.Point(422, 86)
        Me.LblLiter12s03.Name = "LblLiter12s03"
        Me.LblLiter12s03.Size = New System.Drawing.Size(23, 24)
        Me.LblLiter12s03.TabIndex = 200
        Me.LblLiter12s03.Text = "В"
        '
        'LblLiter12s02
        '
        Me.LblLiter12s02.AutoSize = True
        Me.LblLiter12s02.Enabled = False
        Me.LblLiter12s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter12s02.Location = New System.Drawing.Point(247, 86)
        Me.LblLiter12s02.Name = "LblLiter12s02"
        Me.LblLiter12s02.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter12s02.TabIndex = 200
        Me.LblLiter12s02.Text = "Б"
        '
        'LblLiter12s01
        '
        Me.LblLiter12s01.AutoSize = True
        Me.LblLiter12s01.Enabled = False
        Me.LblLiter12s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLiter12s01.Location = New System.Drawing.Point(72, 86)
        Me.LblLiter12s01.Name = "LblLiter12s01"
        Me.LblLiter12s01.Size = New System.Drawing.Size(24, 24)
        Me.LblLiter12s01.TabIndex = 200
        Me.LblLiter12s01.Text = "А"
        '
        'LblPrepod12s05
        '
        Me.LblPrepod12s05.AutoSize = True
        Me.LblPrepod12s05.Enabled = False
        Me.LblPrepod12s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod12s05.Location = New System.Drawing.Point(725, 180)
        Me.LblPrepod12s05.Name = "LblPrepod12s05"
        Me.LblPrepod12s05.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod12s05.TabIndex = 200
        Me.LblPrepod12s05.Text = "Учитель"
        '
        'LblPrepod12s04
        '
        Me.LblPrepod12s04.AutoSize = True
        Me.LblPrepod12s04.Enabled = False
        Me.LblPrepod12s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod12s04.Location = New System.Drawing.Point(550, 180)
        Me.LblPrepod12s04.Name = "LblPrepod12s04"
        Me.LblPrepod12s04.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod12s04.TabIndex = 200
        Me.LblPrepod12s04.Text = "Учитель"
        '
        'LblPrepod12s03
        '
        Me.LblPrepod12s03.AutoSize = True
        Me.LblPrepod12s03.Enabled = False
        Me.LblPrepod12s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod12s03.Location = New System.Drawing.Point(375, 180)
        Me.LblPrepod12s03.Name = "LblPrepod12s03"
        Me.LblPrepod12s03.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod12s03.TabIndex = 200
        Me.LblPrepod12s03.Text = "Учитель"
        '
        'LblPrepod12s02
        '
        Me.LblPrepod12s02.AutoSize = True
        Me.LblPrepod12s02.Enabled = False
        Me.LblPrepod12s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod12s02.Location = New System.Drawing.Point(200, 180)
        Me.LblPrepod12s02.Name = "LblPrepod12s02"
        Me.LblPrepod12s02.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod12s02.TabIndex = 200
        Me.LblPrepod12s02.Text = "Учитель"
        '
        'LblPrepod12s01
        '
        Me.LblPrepod12s01.AutoSize = True
        Me.LblPrepod12s01.Enabled = False
        Me.LblPrepod12s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblPrepod12s01.Location = New System.Drawing.Point(25, 180)
        Me.LblPrepod12s01.Name = "LblPrepod12s01"
        Me.LblPrepod12s01.Size = New System.Drawing.Size(63, 16)
        Me.LblPrepod12s01.TabIndex = 200
        Me.LblPrepod12s01.Text = "Учитель"
        '
        'LblKlassNum12s05
        '
        Me.LblKlassNum12s05.AutoSize = True
        Me.LblKlassNum12s05.Enabled = False
        Me.LblKlassNum12s05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum12s05.Location = New System.Drawing.Point(722, 90)
        Me.LblKlassNum12s05.Name = "LblKlassNum12s05"
        Me.LblKlassNum12s05.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum12s05.TabIndex = 200
        Me.LblKlassNum12s05.Text = "12-ый"
        '
        'LblKlassNum12s04
        '
        Me.LblKlassNum12s04.AutoSize = True
        Me.LblKlassNum12s04.Enabled = False
        Me.LblKlassNum12s04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum12s04.Location = New System.Drawing.Point(547, 90)
        Me.LblKlassNum12s04.Name = "LblKlassNum12s04"
        Me.LblKlassNum12s04.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum12s04.TabIndex = 200
        Me.LblKlassNum12s04.Text = "12-ый"
        '
        'LblKlassNum12s03
        '
        Me.LblKlassNum12s03.AutoSize = True
        Me.LblKlassNum12s03.Enabled = False
        Me.LblKlassNum12s03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum12s03.Location = New System.Drawing.Point(372, 90)
        Me.LblKlassNum12s03.Name = "LblKlassNum12s03"
        Me.LblKlassNum12s03.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum12s03.TabIndex = 200
        Me.LblKlassNum12s03.Text = "12-ый"
        '
        'LblKlassNum12s02
        '
        Me.LblKlassNum12s02.AutoSize = True
        Me.LblKlassNum12s02.Enabled = False
        Me.LblKlassNum12s02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum12s02.Location = New System.Drawing.Point(197, 90)
        Me.LblKlassNum12s02.Name = "LblKlassNum12s02"
        Me.LblKlassNum12s02.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum12s02.TabIndex = 200
        Me.LblKlassNum12s02.Text = "12-ый"
        '
        'LblKlassNum12s01
        '
        Me.LblKlassNum12s01.AutoSize = True
        Me.LblKlassNum12s01.Enabled = False
        Me.LblKlassNum12s01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblKlassNum12s01.Location = New System.Drawing.Point(22, 90)
        Me.LblKlassNum12s01.Name = "LblKlassNum12s01"
        Me.LblKlassNum12s01.Size = New System.Drawing.Size(53, 18)
        Me.LblKlassNum12s01.TabIndex = 200
        Me.LblKlassNum12s01.Text = "12-ый"
        '
        'LblParallelHdr12
        '
        Me.LblParallelHdr12.AutoSize = True
        Me.LblParallelHdr12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblParallelHdr12.Location = New System.Drawing.Point(15, 20)
        Me.LblParallelHdr12.Name = "LblParallelHdr12"
        Me.LblParallelHdr12.Size = New System.Drawing.Size(470, 15)
        Me.LblParallelHdr12.TabIndex = 200
        Me.LblParallelHdr12.Text = "КОЛИЧЕСТВО ДВЕНАДЦАТЫХ КЛАССОВ в ТЕКУЩЕМ УЧЕБНОМ ГОДУ"
        '
        'ProgBarCreateNewYear
        '
        Me.ProgBarCreateNewYear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgBarCreateNewYear.Location = New System.Drawing.Point(5, 358)
        Me.ProgBarCreateNewYear.Maximum = 215
        Me.ProgBarCreateNewYear.Name = "ProgBarCreateNewYear"
        Me.ProgBarCreateNewYear.Size = New System.Drawing.Size(938, 10)
        Me.ProgBarCreateNewYear.TabIndex = 28
        Me.ProgBarCreateNewYear.Visible = False
        '
        'PanBttHlp
        '
        Me.PanBttHlp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttHlp.BackColor = System.Drawing.Color.Snow
        Me.PanBttHlp.Controls.Add(Me.BttHelp)
        Me.PanBttHlp.Location = New System.Drawing.Point(900, 20)
        Me.PanBttHlp.Name = "PanBttHlp"
        Me.PanBttHlp.Size = New System.Drawing.Size(50, 50)
        Me.PanBttHlp.TabIndex = 107
        '
        'BttHelp
        '
        Me.BttHelp.BackColor = System.Drawing.Color.Gainsboro
        Me.BttHelp.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttHelp.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttHelp.Font = New System.Drawing.Font("Century", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttHelp.ForeColor = System.Drawing.Color.White
        Me.BttHelp.Location = New System.Drawing.Point(5, 5)
        Me.BttHelp.Name = "BttHelp"
        Me.BttHelp.Size = New System.Drawing.Size(40, 40)
        Me.BttHelp.TabIndex = 2
        Me.BttHelp.Text = "?"
        Me.BttHelp.UseVisualStyleBackColor = False
        '
        'PanHelp02
        '
        Me.PanHelp02.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanHelp02.BackColor = System.Drawing.Color.White
        Me.PanHelp02.Controls.Add(Me.LblHlp16)
        Me.PanHelp02.Controls.Add(Me.LblHlp17)
        Me.PanHelp02.Controls.Add(Me.LblHlp15)
        Me.PanHelp02.Controls.Add(Me.LblHlp14)
        Me.PanHelp02.Controls.Add(Me.PictureBox2)
        Me.PanHelp02.Controls.Add(Me.LblHlpMemoryTag02)
        Me.PanHelp02.Controls.Add(Me.LblHlp12)
        Me.PanHelp02.Controls.Add(Me.CmbBoxHlp08)
        Me.PanHelp02.Controls.Add(Me.CmbBoxHlp07)
        Me.PanHelp02.Controls.Add(Me.CmbBoxHlp06)
        Me.PanHelp02.Controls.Add(Me.CmbBoxHlp05)
        Me.PanHelp02.Controls.Add(Me.CmbBoxHlp04)
        Me.PanHelp02.Controls.Add(Me.CmbBoxHlp03)
        Me.PanHelp02.Controls.Add(Me.CmbBoxHlp02)
        Me.PanHelp02.Controls.Add(Me.CmbBoxHlp01)
        Me.PanHelp02.Controls.Add(Me.LblHlp11)
        Me.PanHelp02.Controls.Add(Me.LblHlp10)
        Me.PanHelp02.Controls.Add(Me.LblHlp09)
        Me.PanHelp02.Controls.Add(Me.RbttHlp04)
        Me.PanHelp02.Controls.Add(Me.LblHlp08)
        Me.PanHelp02.Controls.Add(Me.LblHlp06)
        Me.PanHelp02.Controls.Add(Me.LblHlp04)
        Me.PanHelp02.Controls.Add(Me.LblHlp07)
        Me.PanHelp02.Controls.Add(Me.LblHlp05)
        Me.PanHelp02.Controls.Add(Me.LblHlp03)
        Me.PanHelp02.Controls.Add(Me.RbttHlp03)
        Me.PanHelp02.Controls.Add(Me.RbttHlp02)
        Me.PanHelp02.Controls.Add(Me.RbttHlp01)
        Me.PanHelp02.Controls.Add(Me.LblHlp02)
        Me.PanHelp02.Controls.Add(Me.LblHlp13)
        Me.PanHelp02.Controls.Add(Me.LblHlp01)
        Me.PanHelp02.Enabled = False
        Me.PanHelp02.Location = New System.Drawing.Point(25, 24)
        Me.PanHelp02.Name = "PanHelp02"
        Me.PanHelp02.Size = New System.Drawing.Size(950, 420)
        Me.PanHelp02.TabIndex = 108
        Me.PanHelp02.Visible = False
        '
        'LblHlp16
        '
        Me.LblHlp16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp16.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp16.Location = New System.Drawing.Point(495, 318)
        Me.LblHlp16.Name = "LblHlp16"
        Me.LblHlp16.Size = New System.Drawing.Size(425, 20)
        Me.LblHlp16.TabIndex = 227
        Me.LblHlp16.Text = "Не используйте пробелы в колонке классов"
        '
        'LblHlp17
        '
        Me.LblHlp17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp17.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp17.Location = New System.Drawing.Point(495, 347)
        Me.LblHlp17.Name = "LblHlp17"
        Me.LblHlp17.Size = New System.Drawing.Size(425, 40)
        Me.LblHlp17.TabIndex = 226
        Me.LblHlp17.Text = "Сохраните результирующий файл на рабочий стол и нажмите кнопку «Загрузить» в дан" & _
            "ной форме"
        '
        'LblHlp15
        '
        Me.LblHlp15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp15.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp15.Location = New System.Drawing.Point(495, 270)
        Me.LblHlp15.Name = "LblHlp15"
        Me.LblHlp15.Size = New System.Drawing.Size(425, 45)
        Me.LblHlp15.TabIndex = 225
        Me.LblHlp15.Text = "Таблица должна содержать только три колонки:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "классы, ФИО, количество учеников. С заг" & _
            "оловками."
        '
        'LblHlp14
        '
        Me.LblHlp14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp14.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp14.Location = New System.Drawing.Point(495, 90)
        Me.LblHlp14.Name = "LblHlp14"
        Me.LblHlp14.Size = New System.Drawing.Size(425, 40)
        Me.LblHlp14.TabIndex = 224
        Me.LblHlp14.Text = "Запросите у завуча численность обучающихся. Из этих данных в Excel 2007 - 2020 сфо" & _
            "рмируйте таблицу"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resource1.table_klass_list
        Me.PictureBox2.Location = New System.Drawing.Point(500, 145)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(425, 110)
        Me.PictureBox2.TabIndex = 223
        Me.PictureBox2.TabStop = False
        '
        'LblHlpMemoryTag02
        '
        Me.LblHlpMemoryTag02.AutoSize = True
        Me.LblHlpMemoryTag02.Enabled = False
        Me.LblHlpMemoryTag02.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlpMemoryTag02.ForeColor = System.Drawing.Color.Maroon
        Me.LblHlpMemoryTag02.Location = New System.Drawing.Point(15, 390)
        Me.LblHlpMemoryTag02.Name = "LblHlpMemoryTag02"
        Me.LblHlpMemoryTag02.Size = New System.Drawing.Size(830, 25)
        Me.LblHlpMemoryTag02.TabIndex = 0
        Me.LblHlpMemoryTag02.Text = "Панель справочной информации. Должна оставаться выше всех панелей формы"
        Me.LblHlpMemoryTag02.Visible = False
        '
        'LblHlp12
        '
        Me.LblHlp12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp12.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp12.Location = New System.Drawing.Point(20, 365)
        Me.LblHlp12.Name = "LblHlp12"
        Me.LblHlp12.Size = New System.Drawing.Size(430, 22)
        Me.LblHlp12.TabIndex = 222
        Me.LblHlp12.Text = "Повторите это на всех параллелях и нажмите «Применить»"
        '
        'CmbBoxHlp08
        '
        Me.CmbBoxHlp08.Enabled = False
        Me.CmbBoxHlp08.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxHlp08.FormattingEnabled = True
        Me.CmbBoxHlp08.Location = New System.Drawing.Point(325, 320)
        Me.CmbBoxHlp08.Name = "CmbBoxHlp08"
        Me.CmbBoxHlp08.Size = New System.Drawing.Size(91, 26)
        Me.CmbBoxHlp08.TabIndex = 221
        Me.CmbBoxHlp08.Text = "- - - - - - - - -"
        '
        'CmbBoxHlp07
        '
        Me.CmbBoxHlp07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxHlp07.FormattingEnabled = True
        Me.CmbBoxHlp07.Location = New System.Drawing.Point(225, 320)
        Me.CmbBoxHlp07.Name = "CmbBoxHlp07"
        Me.CmbBoxHlp07.Size = New System.Drawing.Size(91, 26)
        Me.CmbBoxHlp07.TabIndex = 220
        Me.CmbBoxHlp07.Text = "Сидоров"
        '
        'CmbBoxHlp06
        '
        Me.CmbBoxHlp06.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxHlp06.FormattingEnabled = True
        Me.CmbBoxHlp06.Location = New System.Drawing.Point(125, 320)
        Me.CmbBoxHlp06.Name = "CmbBoxHlp06"
        Me.CmbBoxHlp06.Size = New System.Drawing.Size(91, 26)
        Me.CmbBoxHlp06.TabIndex = 219
        Me.CmbBoxHlp06.Text = "Петров"
        '
        'CmbBoxHlp05
        '
        Me.CmbBoxHlp05.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxHlp05.FormattingEnabled = True
        Me.CmbBoxHlp05.Location = New System.Drawing.Point(25, 320)
        Me.CmbBoxHlp05.Name = "CmbBoxHlp05"
        Me.CmbBoxHlp05.Size = New System.Drawing.Size(91, 26)
        Me.CmbBoxHlp05.TabIndex = 218
        Me.CmbBoxHlp05.Text = "Иванов"
        '
        'CmbBoxHlp04
        '
        Me.CmbBoxHlp04.Enabled = False
        Me.CmbBoxHlp04.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxHlp04.FormattingEnabled = True
        Me.CmbBoxHlp04.Location = New System.Drawing.Point(325, 275)
        Me.CmbBoxHlp04.Name = "CmbBoxHlp04"
        Me.CmbBoxHlp04.Size = New System.Drawing.Size(91, 26)
        Me.CmbBoxHlp04.TabIndex = 217
        Me.CmbBoxHlp04.Text = "- - - - - - - - -"
        '
        'CmbBoxHlp03
        '
        Me.CmbBoxHlp03.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxHlp03.FormattingEnabled = True
        Me.CmbBoxHlp03.Location = New System.Drawing.Point(225, 275)
        Me.CmbBoxHlp03.Name = "CmbBoxHlp03"
        Me.CmbBoxHlp03.Size = New System.Drawing.Size(91, 26)
        Me.CmbBoxHlp03.TabIndex = 216
        Me.CmbBoxHlp03.Text = "27"
        '
        'CmbBoxHlp02
        '
        Me.CmbBoxHlp02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxHlp02.FormattingEnabled = True
        Me.CmbBoxHlp02.Location = New System.Drawing.Point(125, 275)
        Me.CmbBoxHlp02.Name = "CmbBoxHlp02"
        Me.CmbBoxHlp02.Size = New System.Drawing.Size(91, 26)
        Me.CmbBoxHlp02.TabIndex = 215
        Me.CmbBoxHlp02.Text = "30"
        '
        'CmbBoxHlp01
        '
        Me.CmbBoxHlp01.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CmbBoxHlp01.FormattingEnabled = True
        Me.CmbBoxHlp01.Location = New System.Drawing.Point(25, 275)
        Me.CmbBoxHlp01.Name = "CmbBoxHlp01"
        Me.CmbBoxHlp01.Size = New System.Drawing.Size(91, 26)
        Me.CmbBoxHlp01.TabIndex = 214
        Me.CmbBoxHlp01.Text = "25"
        '
        'LblHlp11
        '
        Me.LblHlp11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp11.ForeColor = System.Drawing.Color.DimGray
        Me.LblHlp11.Location = New System.Drawing.Point(20, 215)
        Me.LblHlp11.Name = "LblHlp11"
        Me.LblHlp11.Size = New System.Drawing.Size(425, 40)
        Me.LblHlp11.TabIndex = 213
        Me.LblHlp11.Text = "В выпадающих списках под каждым активным классом выберите количество учеников и кл" & _
            "ассного руководителя"
        '
        'LblHlp10
        '
        Me.LblHlp10.AutoSize = True
        Me.LblHlp10.Enabled = False
        Me.LblHlp10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp10.Location = New System.Drawing.Point(367, 166)
        Me.LblHlp10.Name = "LblHlp10"
        Me.LblHlp10.Size = New System.Drawing.Size(22, 24)
        Me.LblHlp10.TabIndex = 211
        Me.LblHlp10.Text = "Г"
        '
        'LblHlp09
        '
        Me.LblHlp09.AutoSize = True
        Me.LblHlp09.Enabled = False
        Me.LblHlp09.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp09.Location = New System.Drawing.Point(322, 170)
        Me.LblHlp09.Name = "LblHlp09"
        Me.LblHlp09.Size = New System.Drawing.Size(44, 18)
        Me.LblHlp09.TabIndex = 212
        Me.LblHlp09.Text = "1-ый"
        '
        'RbttHlp04
        '
        Me.RbttHlp04.AutoSize = True
        Me.RbttHlp04.Enabled = False
        Me.RbttHlp04.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RbttHlp04.Location = New System.Drawing.Point(325, 140)
        Me.RbttHlp04.Name = "RbttHlp04"
        Me.RbttHlp04.Size = New System.Drawing.Size(74, 20)
        Me.RbttHlp04.TabIndex = 210
        Me.RbttHlp04.Text = "четыре"
        Me.RbttHlp04.UseVisualStyleBackColor = True
        '
        'LblHlp08
        '
        Me.LblHlp08.AutoSize = True
        Me.LblHlp08.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp08.Location = New System.Drawing.Point(267, 166)
        Me.LblHlp08.Name = "LblHlp08"
        Me.LblHlp08.Size = New System.Drawing.Size(23, 24)
        Me.LblHlp08.TabIndex = 204
        Me.LblHlp08.Text = "В"
        '
        'LblHlp06
        '
        Me.LblHlp06.AutoSize = True
        Me.LblHlp06.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp06.Location = New System.Drawing.Point(167, 166)
        Me.LblHlp06.Name = "LblHlp06"
        Me.LblHlp06.Size = New System.Drawing.Size(24, 24)
        Me.LblHlp06.TabIndex = 205
        Me.LblHlp06.Text = "Б"
        '
        'LblHlp04
        '
        Me.LblHlp04.AutoSize = True
        Me.LblHlp04.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp04.Location = New System.Drawing.Point(67, 166)
        Me.LblHlp04.Name = "LblHlp04"
        Me.LblHlp04.Size = New System.Drawing.Size(24, 24)
        Me.LblHlp04.TabIndex = 206
        Me.LblHlp04.Text = "А"
        '
        'LblHlp07
        '
        Me.LblHlp07.AutoSize = True
        Me.LblHlp07.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHlp07.Location = New System.Drawing.Point(222, 170)
        Me.LblHlp07.Name = "LblHlp07"
    End Sub

End Class
