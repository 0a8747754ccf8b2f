Partial Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        ChkBoxSelectSrvOtchtSee.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxSelectSrvOtchtSee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBoxSelectSrvOtchtSee.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBoxSelectSrvOtchtSee.Location = New System.Drawing.Point(295, 83)
        ChkBoxSelectSrvOtchtSee.Name = "ChkBoxSelectSrvOtchtSee"
        ChkBoxSelectSrvOtchtSee.Size = New System.Drawing.Size(500, 150)
        ChkBoxSelectSrvOtchtSee.TabIndex = 41
        ChkBoxSelectSrvOtchtSee.Text = "РЕЗЕРВНЫЙ БАТОН" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Используем для просмотра выгруженных отчетов" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "пока что отключен и скрыт"
        ChkBoxSelectSrvOtchtSee.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBoxSelectSrvOtchtSee.UseVisualStyleBackColor = False
        ChkBoxSelectSrvOtchtSee.Visible = False
        '
        'PanUchbSelect
        '
        PanUchbSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanUchbSelect.BackColor = System.Drawing.Color.White
        PanUchbSelect.Controls.Add(Me.GrBoxKlass00)
        PanUchbSelect.Controls.Add(Me.GrBoxKlass01)
        PanUchbSelect.Controls.Add(Me.GrBoxKlass02)
        PanUchbSelect.Controls.Add(Me.GrBoxKlass03)
        PanUchbSelect.Controls.Add(Me.GrBoxKlass04)
        PanUchbSelect.Controls.Add(Me.GrBoxKlass05)
        PanUchbSelect.Controls.Add(Me.GrBoxKlass06)
        PanUchbSelect.Controls.Add(Me.GrBoxKlass07)
        PanUchbSelect.Controls.Add(Me.GrBoxKlass08)
        PanUchbSelect.Controls.Add(Me.GrBoxKlass09)
        PanUchbSelect.Controls.Add(Me.GrBoxKlass10)
        PanUchbSelect.Controls.Add(Me.GrBoxKlass11)
        PanUchbSelect.Controls.Add(Me.GrBoxKlass12)
        PanUchbSelect.Controls.Add(Me.PicBoxWite)
        PanUchbSelect.Controls.Add(Me.GrBoxSetSelect)
        PanUchbSelect.Controls.Add(Me.GrBoxKlassSelect)
        PanUchbSelect.Controls.Add(Me.GrBoxBtt)
        PanUchbSelect.Controls.Add(Me.GrBoxKlassAll)
        PanUchbSelect.Enabled = False
        PanUchbSelect.Location = New System.Drawing.Point(25, 25)
        PanUchbSelect.Name = "PanUchbSelect"
        PanUchbSelect.Size = New System.Drawing.Size(1080, 650)
        PanUchbSelect.TabIndex = 113
        PanUchbSelect.Visible = False
        '
        'PanDgvEndData
        '
        PanDgvEndData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanDgvEndData.BackColor = System.Drawing.Color.White
        PanDgvEndData.Controls.Add(Me.BttCloseDGVEnd)
        PanDgvEndData.Controls.Add(Me.DGVEndData)
        PanDgvEndData.Enabled = False
        PanDgvEndData.Location = New System.Drawing.Point(25, 25)
        PanDgvEndData.Name = "PanDgvEndData"
        PanDgvEndData.Size = New System.Drawing.Size(1080, 650)
        PanDgvEndData.TabIndex = 115
        PanDgvEndData.Visible = False
        '
        'BttCloseDGVEnd
        '
        BttCloseDGVEnd.Location = New System.Drawing.Point(915, 620)
        BttCloseDGVEnd.Name = "BttCloseDGVEnd"
        BttCloseDGVEnd.Size = New System.Drawing.Size(158, 23)
        BttCloseDGVEnd.TabIndex = 115
        BttCloseDGVEnd.Text = "CLOSE"
        BttCloseDGVEnd.UseVisualStyleBackColor = True
        '
        'DGVEndData
        '
        DGVEndData.AllowUserToAddRows = False
        DGVEndData.AllowUserToDeleteRows = False
        DGVEndData.AllowUserToResizeColumns = False
        DGVEndData.AllowUserToResizeRows = False
        DGVEndData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DGVEndData.BackgroundColor = System.Drawing.Color.White
        DGVEndData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DGVEndData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Prdmt, Klss00, Klss01, Klss02, Klss03, Klss04, Klss05, Klss06, Klss07, Klss08, Klss09, Klss10, Klss11, Klss12, idprdmt})
        DGVEndData.Location = New System.Drawing.Point(0, 50)
        DGVEndData.MultiSelect = False
        DGVEndData.Name = "DGVEndData"
        DGVEndData.ReadOnly = True
        DGVEndData.RowHeadersVisible = False
        DGVEndData.ScrollBars = System.Windows.Forms.ScrollBars.None
        DGVEndData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DGVEndData.Size = New System.Drawing.Size(1080, 600)
        DGVEndData.TabIndex = 112
        DGVEndData.TabStop = False
        '
        'Prdmt
        '
        Prdmt.HeaderText = "Предмет"
        Prdmt.MaxInputLength = 255
        Prdmt.Name = "Prdmt"
        Prdmt.ReadOnly = True
        Prdmt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Prdmt.Width = 165
        '
        'Klss00
        '
        Klss00.HeaderText = "00 кл."
        Klss00.MaxInputLength = 5
        Klss00.Name = "Klss00"
        Klss00.ReadOnly = True
        Klss00.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss00.Width = 65
        '
        'Klss01
        '
        Klss01.HeaderText = "01 кл."
        Klss01.MaxInputLength = 5
        Klss01.Name = "Klss01"
        Klss01.ReadOnly = True
        Klss01.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss01.Width = 65
        '
        'Klss02
        '
        Klss02.HeaderText = "02 кл."
        Klss02.MaxInputLength = 5
        Klss02.Name = "Klss02"
        Klss02.ReadOnly = True
        Klss02.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss02.Width = 65
        '
        'Klss03
        '
        Klss03.HeaderText = "03 кл."
        Klss03.MaxInputLength = 5
        Klss03.Name = "Klss03"
        Klss03.ReadOnly = True
        Klss03.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss03.Width = 65
        '
        'Klss04
        '
        Klss04.HeaderText = "04 кл."
        Klss04.MaxInputLength = 5
        Klss04.Name = "Klss04"
        Klss04.ReadOnly = True
        Klss04.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss04.Width = 65
        '
        'Klss05
        '
        Klss05.HeaderText = "05 кл."
        Klss05.MaxInputLength = 5
        Klss05.Name = "Klss05"
        Klss05.ReadOnly = True
        Klss05.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss05.Width = 65
        '
        'Klss06
        '
        Klss06.HeaderText = "06 кл."
        Klss06.MaxInputLength = 5
        Klss06.Name = "Klss06"
        Klss06.ReadOnly = True
        Klss06.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss06.Width = 65
        '
        'Klss07
        '
        Klss07.HeaderText = "07 кл."
        Klss07.MaxInputLength = 5
        Klss07.Name = "Klss07"
        Klss07.ReadOnly = True
        Klss07.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss07.Width = 65
        '
        'Klss08
        '
        Klss08.HeaderText = "08 кл."
        Klss08.MaxInputLength = 5
        Klss08.Name = "Klss08"
        Klss08.ReadOnly = True
        Klss08.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss08.Width = 65
        '
        'Klss09
        '
        Klss09.HeaderText = "09 кл."
        Klss09.MaxInputLength = 5
        Klss09.Name = "Klss09"
        Klss09.ReadOnly = True
        Klss09.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss09.Width = 65
        '
        'Klss10
        '
        Klss10.HeaderText = "10 кл."
        Klss10.MaxInputLength = 5
        Klss10.Name = "Klss10"
        Klss10.ReadOnly = True
        Klss10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss10.Width = 65
        '
        'Klss11
        '
        Klss11.HeaderText = "11 кл."
        Klss11.MaxInputLength = 5
        Klss11.Name = "Klss11"
        Klss11.ReadOnly = True
        Klss11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss11.Width = 65
        '
        'Klss12
        '
        Klss12.HeaderText = "12 кл."
        Klss12.MaxInputLength = 5
        Klss12.Name = "Klss12"
        Klss12.ReadOnly = True
        Klss12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Klss12.Width = 65
        '
        'idprdmt
        '
        idprdmt.HeaderText = "ИдПрдм"
        idprdmt.MaxInputLength = 3
        idprdmt.Name = "idprdmt"
        idprdmt.ReadOnly = True
        idprdmt.Width = 65
        '
        'SaveFileDialog
        '
        SaveFileDialog.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
        '
        'PanUchbSelectOther
        '
        PanUchbSelectOther.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanUchbSelectOther.BackColor = System.Drawing.Color.White
        PanUchbSelectOther.Controls.Add(Me.PanUchbSelect01)
        PanUchbSelectOther.Controls.Add(Me.PanUchbSelectIZO)
        PanUchbSelectOther.Controls.Add(Me.PanUchbSelectMusic)
        PanUchbSelectOther.Controls.Add(Me.PanUchbSelectTechno)
        PanUchbSelectOther.Controls.Add(Me.PanUchbSelectFizra)
        PanUchbSelectOther.Location = New System.Drawing.Point(25, 25)
        PanUchbSelectOther.Name = "PanUchbSelectOther"
        PanUchbSelectOther.Size = New System.Drawing.Size(1080, 650)
        PanUchbSelectOther.TabIndex = 116
        PanUchbSelectOther.Visible = False
        '
        'PanUchbSelect01
        '
        PanUchbSelect01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanUchbSelect01.Controls.Add(Me.BttNextUchb01)
        PanUchbSelect01.Controls.Add(Me.LblOtherUchbHdr)
        PanUchbSelect01.Controls.Add(Me.ChkBoxIZO)
        PanUchbSelect01.Controls.Add(Me.ChkBoxFizra)
        PanUchbSelect01.Controls.Add(Me.ChkBoxTechno)
        PanUchbSelect01.Controls.Add(Me.ChkBoxMusic)
        PanUchbSelect01.Location = New System.Drawing.Point(10, 45)
        PanUchbSelect01.Name = "PanUchbSelect01"
        PanUchbSelect01.Size = New System.Drawing.Size(1060, 598)
        PanUchbSelect01.TabIndex = 13
        '
        'BttNextUchb01
        '
        BttNextUchb01.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BttNextUchb01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        BttNextUchb01.Location = New System.Drawing.Point(855, 560)
        BttNextUchb01.Name = "BttNextUchb01"
        BttNextUchb01.Size = New System.Drawing.Size(200, 30)
        BttNextUchb01.TabIndex = 13
        BttNextUchb01.Text = "ПРОДОЛЖИТЬ"
        BttNextUchb01.UseVisualStyleBackColor = True
        '
        'LblOtherUchbHdr
        '
        LblOtherUchbHdr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblOtherUchbHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblOtherUchbHdr.Location = New System.Drawing.Point(15, 10)
        LblOtherUchbHdr.Name = "LblOtherUchbHdr"
        LblOtherUchbHdr.Size = New System.Drawing.Size(987, 60)
        LblOtherUchbHdr.TabIndex = 7
        LblOtherUchbHdr.Text = "Выберите необходимые предметы, учебники по которым приобретаются из расчета на ка" & _
    "бинет," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "и нажмите кнопку ""ПРОДОЛЖИТЬ""..."
        '
        'ChkBoxIZO
        '
        ChkBoxIZO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChkBoxIZO.Appearance = System.Windows.Forms.Appearance.Button
        ChkBoxIZO.BackColor = System.Drawing.Color.Gainsboro
        ChkBoxIZO.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxIZO.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxIZO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxIZO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBoxIZO.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBoxIZO.Location = New System.Drawing.Point(130, 160)
        ChkBoxIZO.Name = "ChkBoxIZO"
        ChkBoxIZO.Size = New System.Drawing.Size(800, 70)
        ChkBoxIZO.TabIndex = 12
        ChkBoxIZO.Text = "Изобразительное искусство"
        ChkBoxIZO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBoxIZO.UseVisualStyleBackColor = False
        '
        'ChkBoxFizra
        '
        ChkBoxFizra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChkBoxFizra.Appearance = System.Windows.Forms.Appearance.Button
        ChkBoxFizra.BackColor = System.Drawing.Color.Gainsboro
        ChkBoxFizra.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxFizra.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxFizra.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxFizra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBoxFizra.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBoxFizra.Location = New System.Drawing.Point(130, 430)
        ChkBoxFizra.Name = "ChkBoxFizra"
        ChkBoxFizra.Size = New System.Drawing.Size(800, 70)
        ChkBoxFizra.TabIndex = 8
        ChkBoxFizra.Text = "Физическая культура"
        ChkBoxFizra.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBoxFizra.UseVisualStyleBackColor = False
        '
        'ChkBoxTechno
        '
        ChkBoxTechno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChkBoxTechno.Appearance = System.Windows.Forms.Appearance.Button
        ChkBoxTechno.BackColor = System.Drawing.Color.Gainsboro
        ChkBoxTechno.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxTechno.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxTechno.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxTechno.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBoxTechno.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBoxTechno.Location = New System.Drawing.Point(130, 340)
        ChkBoxTechno.Name = "ChkBoxTechno"
        ChkBoxTechno.Size = New System.Drawing.Size(800, 70)
        ChkBoxTechno.TabIndex = 9
        ChkBoxTechno.Text = "Технология"
        ChkBoxTechno.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBoxTechno.UseVisualStyleBackColor = False
        '
        'ChkBoxMusic
        '
        ChkBoxMusic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChkBoxMusic.Appearance = System.Windows.Forms.Appearance.Button
        ChkBoxMusic.BackColor = System.Drawing.Color.Gainsboro
        ChkBoxMusic.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxMusic.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxMusic.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        ChkBoxMusic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        ChkBoxMusic.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        ChkBoxMusic.Location = New System.Drawing.Point(130, 250)
        ChkBoxMusic.Name = "ChkBoxMusic"
        ChkBoxMusic.Size = New System.Drawing.Size(800, 70)
        ChkBoxMusic.TabIndex = 10
        ChkBoxMusic.Text = "Музыка"
        ChkBoxMusic.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ChkBoxMusic.UseVisualStyleBackColor = False
        '
        'PanUchbSelectIZO
        '
        PanUchbSelectIZO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanUchbSelectIZO.Controls.Add(Me.DGVIZO)
        PanUchbSelectIZO.Controls.Add(Me.LblIzoHdr02)
        PanUchbSelectIZO.Controls.Add(Me.BttNextUchbIZO)
        PanUchbSelectIZO.Controls.Add(Me.LblIzoHdr01)
        PanUchbSelectIZO.Location = New System.Drawing.Point(10, 45)
        PanUchbSelectIZO.Name = "PanUchbSelectIZO"
        PanUchbSelectIZO.Size = New System.Drawing.Size(1060, 598)
        PanUchbSelectIZO.TabIndex = 14
        PanUchbSelectIZO.Visible = False
        '
        'DGVIZO
        '
        DGVIZO.AllowUserToAddRows = False
        DGVIZO.AllowUserToDeleteRows = False
        DGVIZO.AllowUserToResizeRows = False
        DGVIZO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DGVIZO.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DGVIZO.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        DGVIZO.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DGVIZO.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Column1, Column2, Column3, Column4, Column5})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DGVIZO.DefaultCellStyle = DataGridViewCellStyle8
        DGVIZO.Location = New System.Drawing.Point(15, 125)
        DGVIZO.MultiSelect = False
        DGVIZO.Name = "DGVIZO"
        DGVIZO.RowHeadersVisible = False
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DGVIZO.RowsDefaultCellStyle = DataGridViewCellStyle9
        DGVIZO.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        DGVIZO.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DGVIZO.Size = New System.Drawing.Size(1030, 420)
        DGVIZO.TabIndex = 15
        '
        'Column1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Column1.DefaultCellStyle = DataGridViewCellStyle2
        Column1.HeaderText = "Наименование"
        Column1.MaxInputLength = 250
        Column1.MinimumWidth = 300
        Column1.Name = "Column1"
        Column1.ReadOnly = True
        Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Column1.Width = 300
        '
        'Column2
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Column2.DefaultCellStyle = DataGridViewCellStyle3
        Column2.HeaderText = "Автор(ы)"
        Column2.MaxInputLength = 250
        Column2.MinimumWidth = 400
        Column2.Name = "Column2"
        Column2.ReadOnly = True
        Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Column2.Width = 400
        '
        'Column3
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Column3.DefaultCellStyle = DataGridViewCellStyle4
        Column3.HeaderText = "Параллель"
        Column3.MaxInputLength = 20
        Column3.MinimumWidth = 100
        Column3.Name = "Column3"
        Column3.ReadOnly = True
        Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column4
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Column4.DefaultCellStyle = DataGridViewCellStyle5
        Column4.HeaderText = "Наличие"
        Column4.MaxInputLength = 5
        Column4.MinimumWidth = 100
        Column4.Name = "Column4"
        Column4.ReadOnly = True
        Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column5
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Column5.DefaultCellStyle = DataGridViewCellStyle6
        Column5.HeaderText = "Потребность"
        Column5.MaxInputLength = 5
        Column5.MinimumWidth = 110
        Column5.Name = "Column5"
        Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Column5.Width = 110
        '
        'LblIzoHdr02
        '
        LblIzoHdr02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblIzoHdr02.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblIzoHdr02.Location = New System.Drawing.Point(35, 61)
        LblIzoHdr02.Name = "LblIzoHdr02"
        LblIzoHdr02.Size = New System.Drawing.Size(1010, 60)
        LblIzoHdr02.TabIndex = 14
        LblIzoHdr02.Text = "Укажите для каждой параллели количество учебников, определенное внутренним локаль" & _
    "ным актом образовательной организации"
        '
        'BttNextUchbIZO
        '
        BttNextUchbIZO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BttNextUchbIZO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        BttNextUchbIZO.Location = New System.Drawing.Point(855, 560)
        BttNextUchbIZO.Name = "BttNextUchbIZO"
        BttNextUchbIZO.Size = New System.Drawing.Size(200, 30)
        BttNextUchbIZO.TabIndex = 13
        BttNextUchbIZO.Text = "ПРОДОЛЖИТЬ"
        BttNextUchbIZO.UseVisualStyleBackColor = True
        '
        'LblIzoHdr01
        '
        LblIzoHdr01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblIzoHdr01.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblIzoHdr01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        LblIzoHdr01.Location = New System.Drawing.Point(30, 15)
        LblIzoHdr01.Name = "LblIzoHdr01"
        LblIzoHdr01.Size = New System.Drawing.Size(1010, 46)
        LblIzoHdr01.TabIndex = 7
        LblIzoHdr01.Text = "Изобразительное искусство"
        '
        'PanUchbSelectMusic
        '
        PanUchbSelectMusic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanUchbSelectMusic.Controls.Add(Me.DGVMUSIC)
        PanUchbSelectMusic.Controls.Add(Me.LblMusicHdr02)
        PanUchbSelectMusic.Controls.Add(Me.BttNextUchbMusic)
        PanUchbSelectMusic.Controls.Add(Me.LblMusicHdr01)
        PanUchbSelectMusic.Location = New System.Drawing.Point(10, 45)
        PanUchbSelectMusic.Name = "PanUchbSelectMusic"
        PanUchbSelectMusic.Size = New System.Drawing.Size(1060, 598)
        PanUchbSelectMusic.TabIndex = 15
        PanUchbSelectMusic.Visible = False
        '
        'DGVMUSIC
        '
        DGVMUSIC.AllowUserToAddRows = False
        DGVMUSIC.AllowUserToDeleteRows = False
        DGVMUSIC.AllowUserToResizeRows = False
        DGVMUSIC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DGVMUSIC.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DGVMUSIC.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        DGVMUSIC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DGVMUSIC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn1, DataGridViewTextBoxColumn2, DataGridViewTextBoxColumn3, DataGridViewTextBoxColumn4, DataGridViewTextBoxColumn5})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DGVMUSIC.DefaultCellStyle = DataGridViewCellStyle15
        DGVMUSIC.Location = New System.Drawing.Point(15, 125)
        DGVMUSIC.MultiSelect = False
        DGVMUSIC.Name = "DGVMUSIC"
        DGVMUSIC.RowHeadersVisible = False
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DGVMUSIC.RowsDefaultCellStyle = DataGridViewCellStyle16
        DGVMUSIC.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        DGVMUSIC.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DGVMUSIC.Size = New System.Drawing.Size(1030, 420)
        DGVMUSIC.TabIndex = 16
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle10
        DataGridViewTextBoxColumn1.HeaderText = "Наименование"
        DataGridViewTextBoxColumn1.MaxInputLength = 250
        DataGridViewTextBoxColumn1.MinimumWidth = 300
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn1.Width = 300
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle11
        DataGridViewTextBoxColumn2.HeaderText = "Автор(ы)"
        DataGridViewTextBoxColumn2.MaxInputLength = 250
        DataGridViewTextBoxColumn2.MinimumWidth = 400
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.ReadOnly = True
        DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn2.Width = 400
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle13
        DataGridViewTextBoxColumn3.HeaderText = "Параллель"
        DataGridViewTextBoxColumn3.MaxInputLength = 20
        DataGridViewTextBoxColumn3.MinimumWidth = 100
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle14
        DataGridViewTextBoxColumn4.HeaderText = "Наличие"
        DataGridViewTextBoxColumn4.MaxInputLength = 5
        DataGridViewTextBoxColumn4.MinimumWidth = 100
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.ReadOnly = True
        DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle17
        DataGridViewTextBoxColumn5.HeaderText = "Потребность"
        DataGridViewTextBoxColumn5.MaxInputLength = 5
        DataGridViewTextBoxColumn5.MinimumWidth = 110
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn5.Width = 110
        '
        'LblMusicHdr02
        '
        LblMusicHdr02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblMusicHdr02.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblMusicHdr02.Location = New System.Drawing.Point(35, 61)
        LblMusicHdr02.Name = "LblMusicHdr02"
        LblMusicHdr02.Size = New System.Drawing.Size(1010, 60)
        LblMusicHdr02.TabIndex = 14
        LblMusicHdr02.Text = "Укажите для каждой параллели количество учебников, определенное внутренним локаль" & _
    "ным актом образовательной организации"
        '
        'BttNextUchbMusic
        '
        BttNextUchbMusic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BttNextUchbMusic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        BttNextUchbMusic.Location = New System.Drawing.Point(855, 560)
        BttNextUchbMusic.Name = "BttNextUchbMusic"
        BttNextUchbMusic.Size = New System.Drawing.Size(200, 30)
        BttNextUchbMusic.TabIndex = 13
        BttNextUchbMusic.Text = "ПРОДОЛЖИТЬ"
        BttNextUchbMusic.UseVisualStyleBackColor = True
        '
        'LblMusicHdr01
        '
        LblMusicHdr01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblMusicHdr01.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblMusicHdr01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        LblMusicHdr01.Location = New System.Drawing.Point(30, 15)
        LblMusicHdr01.Name = "LblMusicHdr01"
        LblMusicHdr01.Size = New System.Drawing.Size(1010, 46)
        LblMusicHdr01.TabIndex = 7
        LblMusicHdr01.Text = "Музыка"
        '
        'PanUchbSelectTechno
        '
        PanUchbSelectTechno.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanUchbSelectTechno.Controls.Add(Me.DGVTECHNO)
        PanUchbSelectTechno.Controls.Add(Me.LblTechnoHdr02)
        PanUchbSelectTechno.Controls.Add(Me.BttNextUchbTechno)
        PanUchbSelectTechno.Controls.Add(Me.LblTechnoHdr01)
        PanUchbSelectTechno.Location = New System.Drawing.Point(10, 45)
        PanUchbSelectTechno.Name = "PanUchbSelectTechno"
        PanUchbSelectTechno.Size = New System.Drawing.Size(1060, 598)
        PanUchbSelectTechno.TabIndex = 16
        PanUchbSelectTechno.Visible = False
        '
        'DGVTECHNO
        '
        DGVTECHNO.AllowUserToAddRows = False
        DGVTECHNO.AllowUserToDeleteRows = False
        DGVTECHNO.AllowUserToResizeRows = False
        DGVTECHNO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DGVTECHNO.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DGVTECHNO.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        DGVTECHNO.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DGVTECHNO.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn6, DataGridViewTextBoxColumn7, DataGridViewTextBoxColumn8, DataGridViewTextBoxColumn9, DataGridViewTextBoxColumn10})
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DGVTECHNO.DefaultCellStyle = DataGridViewCellStyle20
        DGVTECHNO.Location = New System.Drawing.Point(15, 125)
        DGVTECHNO.MultiSelect = False
        DGVTECHNO.Name = "DGVTECHNO"
        DGVTECHNO.RowHeadersVisible = False
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DGVTECHNO.RowsDefaultCellStyle = DataGridViewCellStyle21
        DGVTECHNO.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        DGVTECHNO.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DGVTECHNO.Size = New System.Drawing.Size(1030, 420)
        DGVTECHNO.TabIndex = 17
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle18
        DataGridViewTextBoxColumn6.HeaderText = "Наименование"
        DataGridViewTextBoxColumn6.MaxInputLength = 250
        DataGridViewTextBoxColumn6.MinimumWidth = 300
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        DataGridViewTextBoxColumn6.ReadOnly = True
        DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn6.Width = 300
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle7
        DataGridViewTextBoxColumn7.HeaderText = "Автор(ы)"
        DataGridViewTextBoxColumn7.MaxInputLength = 250
        DataGridViewTextBoxColumn7.MinimumWidth = 400
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        DataGridViewTextBoxColumn7.ReadOnly = True
        DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn7.Width = 400
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle22
        DataGridViewTextBoxColumn8.HeaderText = "Параллель"
        DataGridViewTextBoxColumn8.MaxInputLength = 20
        DataGridViewTextBoxColumn8.MinimumWidth = 100
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        DataGridViewTextBoxColumn8.ReadOnly = True
        DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle23
        DataGridViewTextBoxColumn9.HeaderText = "Наличие"
        DataGridViewTextBoxColumn9.MaxInputLength = 5
        DataGridViewTextBoxColumn9.MinimumWidth = 100
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        DataGridViewTextBoxColumn9.ReadOnly = True
        DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle24
        DataGridViewTextBoxColumn10.HeaderText = "Потребность"
        DataGridViewTextBoxColumn10.MaxInputLength = 5
        DataGridViewTextBoxColumn10.MinimumWidth = 110
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn10.Width = 110
        '
        'LblTechnoHdr02
        '
        LblTechnoHdr02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblTechnoHdr02.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblTechnoHdr02.Location = New System.Drawing.Point(35, 61)
        LblTechnoHdr02.Name = "LblTechnoHdr02"
        LblTechnoHdr02.Size = New System.Drawing.Size(1010, 60)
        LblTechnoHdr02.TabIndex = 14
        LblTechnoHdr02.Text = "Укажите для каждой параллели количество учебников, определенное внутренним локаль" & _
    "ным актом образовательной организации"
        '
        'BttNextUchbTechno
        '
        BttNextUchbTechno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        BttNextUchbTechno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        BttNextUchbTechno.Location = New System.Drawing.Point(855, 560)
        BttNextUchbTechno.Name = "BttNextUchbTechno"
        BttNextUchbTechno.Size = New System.Drawing.Size(200, 30)
        BttNextUchbTechno.TabIndex = 13
        BttNextUchbTechno.Text = "ПРОДОЛЖИТЬ"
        BttNextUchbTechno.UseVisualStyleBackColor = True
        '
        'LblTechnoHdr01
        '
        LblTechnoHdr01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblTechnoHdr01.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblTechnoHdr01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        LblTechnoHdr01.Location = New System.Drawing.Point(30, 15)
        LblTechnoHdr01.Name = "LblTechnoHdr01"
        LblTechnoHdr01.Size = New System.Drawing.Size(1010, 46)
        LblTechnoHdr01.TabIndex = 7
        LblTechnoHdr01.Text = "Технология"
        '
        'PanUchbSelectFizra
        '
        PanUchbSelectFizra.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        PanUchbSelectFizra.Controls.Add(Me.DGVFIZRA)
        PanUchbSelectFizra.Controls.Add(Me.LblFizraHdr02)
        PanUchbSelectFizra.Controls.Add(Me.BttNextUchbFizra)
        PanUchbSelectFizra.Controls.Add(Me.LblFizraHdr01)
        PanUchbSelectFizra.Location = New System.Drawing.Point(10, 45)
        PanUchbSelectFizra.Name = "PanUchbSelectFizra"
        PanUchbSelectFizra.Size = New System.Drawing.Size(1060, 598)
        PanUchbSelectFizra.TabIndex = 17
        PanUchbSelectFizra.Visible = False
        '
        'DGVFIZRA
        '
        DGVFIZRA.AllowUserToAddRows = False
        DGVFIZRA.AllowUserToDeleteRows = False
        DGVFIZRA.AllowUserToResizeRows = False
        DGVFIZRA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DGVFIZRA.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DGVFIZRA.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        DGVFIZRA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DGVFIZRA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn11, DataGridViewTextBoxColumn12, DataGridViewTextBoxColumn13, DataGridViewTextBoxColumn14, DataGridViewTextBoxColumn15})
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DGVFIZRA.DefaultCellStyle = DataGridViewCellStyle26
        DGVFIZRA.Location = New System.Drawing.Point(15, 125)
        DGVFIZRA.MultiSelect = False
        DGVFIZRA.Name = "DGVFIZRA"
        DGVFIZRA.RowHeadersVisible = False
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DGVFIZRA.RowsDefaultCellStyle = DataGridViewCellStyle27
        DGVFIZRA.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        DGVFIZRA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DGVFIZRA.Size = New System.Drawing.Size(1030, 420)
        DGVFIZRA.TabIndex = 18
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle28
        DataGridViewTextBoxColumn11.HeaderText = "Наименование"
        DataGridViewTextBoxColumn11.MaxInputLength = 250
        DataGridViewTextBoxColumn11.MinimumWidth = 300
        DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        DataGridViewTextBoxColumn11.ReadOnly = True
        DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn11.Width = 300
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle29
        DataGridViewTextBoxColumn12.HeaderText = "Автор(ы)"
        DataGridViewTextBoxColumn12.MaxInputLength = 250
        DataGridViewTextBoxColumn12.MinimumWidth = 400
        DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        DataGridViewTextBoxColumn12.ReadOnly = True
        DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn12.Width = 400
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle30
        DataGridViewTextBoxColumn13.HeaderText = "Параллель"
        DataGridViewTextBoxColumn13.MaxInputLength = 20
        DataGridViewTextBoxColumn13.MinimumWidth = 100
        DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        DataGridViewTextBoxColumn13.ReadOnly = True
        DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle31
        DataGridViewTextBoxColumn14.HeaderText = "Наличие"
        DataGridViewTextBoxColumn14.MaxInputLength = 5
        DataGridViewTextBoxColumn14.MinimumWidth = 100
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.ReadOnly = True
        DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle32
        DataGridViewTextBoxColumn15.HeaderText = "Потребность"
        DataGridViewTextBoxColumn15.MaxInputLength = 5
        DataGridViewTextBoxColumn15.MinimumWidth = 110
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn15.Width = 110
        '
        'LblFizraHdr02
        '
        LblFizraHdr02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        LblFizraHdr02.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        LblFizraHdr02.Location = New System.Drawing.Point(35, 61)
    End Sub

End Class
