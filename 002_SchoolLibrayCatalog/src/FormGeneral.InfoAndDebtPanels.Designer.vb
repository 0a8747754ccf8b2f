Partial Class FormGeneral
    Inherits System.Windows.Forms.Form

    'ПРИМЕЧАНИЕ: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGeneral))
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanVersionInfoClose.Controls.Add(Me.BttVersionInfoClose)
        Me.PanVersionInfoClose.Location = New System.Drawing.Point(10, 18)
        Me.PanVersionInfoClose.Name = "PanVersionInfoClose"
        Me.PanVersionInfoClose.Size = New System.Drawing.Size(35, 35)
        Me.PanVersionInfoClose.TabIndex = 96
        '
        'BttVersionInfoClose
        '
        Me.BttVersionInfoClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttVersionInfoClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttVersionInfoClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttVersionInfoClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttVersionInfoClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttVersionInfoClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttVersionInfoClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttVersionInfoClose.ForeColor = System.Drawing.Color.White
        Me.BttVersionInfoClose.Location = New System.Drawing.Point(5, 5)
        Me.BttVersionInfoClose.Name = "BttVersionInfoClose"
        Me.BttVersionInfoClose.Size = New System.Drawing.Size(25, 25)
        Me.BttVersionInfoClose.TabIndex = 1
        Me.BttVersionInfoClose.Text = "X"
        Me.BttVersionInfoClose.UseVisualStyleBackColor = False
        '
        'LblVersionInfoHeader
        '
        Me.LblVersionInfoHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVersionInfoHeader.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblVersionInfoHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblVersionInfoHeader.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblVersionInfoHeader.Location = New System.Drawing.Point(5, 25)
        Me.LblVersionInfoHeader.Name = "LblVersionInfoHeader"
        Me.LblVersionInfoHeader.Size = New System.Drawing.Size(390, 21)
        Me.LblVersionInfoHeader.TabIndex = 97
        Me.LblVersionInfoHeader.Text = "Сведения о версии ПО"
        Me.LblVersionInfoHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNoConnect2
        '
        Me.LblNoConnect2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNoConnect2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoConnect2.Location = New System.Drawing.Point(5, 60)
        Me.LblNoConnect2.Name = "LblNoConnect2"
        Me.LblNoConnect2.Size = New System.Drawing.Size(390, 480)
        Me.LblNoConnect2.TabIndex = 105
        Me.LblNoConnect2.Text = "Отсутствует подключение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "к сети Интернет"
        Me.LblNoConnect2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblNoConnect2.Visible = False
        '
        'WebBrVerPO
        '
        Me.WebBrVerPO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrVerPO.Location = New System.Drawing.Point(5, 60)
        Me.WebBrVerPO.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrVerPO.Name = "WebBrVerPO"
        Me.WebBrVerPO.Size = New System.Drawing.Size(390, 480)
        Me.WebBrVerPO.TabIndex = 100
        Me.WebBrVerPO.WebBrowserShortcutsEnabled = False
        '
        'PanHelper
        '
        Me.PanHelper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanHelper.BackColor = System.Drawing.Color.White
        Me.PanHelper.Controls.Add(Me.LblNoConnect3)
        Me.PanHelper.Controls.Add(Me.PanHelperClose)
        Me.PanHelper.Controls.Add(Me.LblHelperHeader)
        Me.PanHelper.Controls.Add(Me.WebBrHelp)
        Me.PanHelper.Location = New System.Drawing.Point(32, 0)
        Me.PanHelper.Name = "PanHelper"
        Me.PanHelper.Size = New System.Drawing.Size(400, 542)
        Me.PanHelper.TabIndex = 10
        '
        'LblNoConnect3
        '
        Me.LblNoConnect3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNoConnect3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoConnect3.Location = New System.Drawing.Point(5, 60)
        Me.LblNoConnect3.Name = "LblNoConnect3"
        Me.LblNoConnect3.Size = New System.Drawing.Size(390, 445)
        Me.LblNoConnect3.TabIndex = 105
        Me.LblNoConnect3.Text = "Отсутствует подключение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "к сети Интернет"
        Me.LblNoConnect3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblNoConnect3.Visible = False
        '
        'PanHelperClose
        '
        Me.PanHelperClose.BackColor = System.Drawing.Color.Coral
        Me.PanHelperClose.Controls.Add(Me.BttHelperClose)
        Me.PanHelperClose.Location = New System.Drawing.Point(10, 18)
        Me.PanHelperClose.Name = "PanHelperClose"
        Me.PanHelperClose.Size = New System.Drawing.Size(35, 35)
        Me.PanHelperClose.TabIndex = 96
        '
        'BttHelperClose
        '
        Me.BttHelperClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttHelperClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttHelperClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttHelperClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttHelperClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttHelperClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttHelperClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttHelperClose.ForeColor = System.Drawing.Color.White
        Me.BttHelperClose.Location = New System.Drawing.Point(5, 5)
        Me.BttHelperClose.Name = "BttHelperClose"
        Me.BttHelperClose.Size = New System.Drawing.Size(25, 25)
        Me.BttHelperClose.TabIndex = 1
        Me.BttHelperClose.Text = "X"
        Me.BttHelperClose.UseVisualStyleBackColor = False
        '
        'LblHelperHeader
        '
        Me.LblHelperHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblHelperHeader.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblHelperHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblHelperHeader.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblHelperHeader.Location = New System.Drawing.Point(5, 25)
        Me.LblHelperHeader.Name = "LblHelperHeader"
        Me.LblHelperHeader.Size = New System.Drawing.Size(390, 21)
        Me.LblHelperHeader.TabIndex = 97
        Me.LblHelperHeader.Text = "Справочник"
        Me.LblHelperHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WebBrHelp
        '
        Me.WebBrHelp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrHelp.Location = New System.Drawing.Point(5, 60)
        Me.WebBrHelp.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrHelp.Name = "WebBrHelp"
        Me.WebBrHelp.Size = New System.Drawing.Size(390, 480)
        Me.WebBrHelp.TabIndex = 100
        Me.WebBrHelp.WebBrowserShortcutsEnabled = False
        '
        'BttSeeDolgi
        '
        Me.BttSeeDolgi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeeDolgi.BackColor = System.Drawing.Color.Transparent
        Me.BttSeeDolgi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BttSeeDolgi.FlatAppearance.BorderSize = 0
        Me.BttSeeDolgi.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.BttSeeDolgi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BttSeeDolgi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BttSeeDolgi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttSeeDolgi.Image = CType(resources.GetObject("BttSeeDolgi.Image"), System.Drawing.Image)
        Me.BttSeeDolgi.Location = New System.Drawing.Point(8, 217)
        Me.BttSeeDolgi.Name = "BttSeeDolgi"
        Me.BttSeeDolgi.Size = New System.Drawing.Size(30, 121)
        Me.BttSeeDolgi.TabIndex = 17
        Me.BttSeeDolgi.UseVisualStyleBackColor = False
        '
        'PanDolgi
        '
        Me.PanDolgi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanDolgi.BackColor = System.Drawing.Color.White
        Me.PanDolgi.Controls.Add(Me.LblDolgSeeInfo)
        Me.PanDolgi.Controls.Add(Me.PanDolgiClose)
        Me.PanDolgi.Controls.Add(Me.LblDolgiHeader)
        Me.PanDolgi.Controls.Add(Me.LblSumDolg)
        Me.PanDolgi.Controls.Add(Me.LblDolgHeader)
        Me.PanDolgi.Controls.Add(Me.LblDolgText)
        Me.PanDolgi.Controls.Add(Me.BttSeeDlgAbnmUch)
        Me.PanDolgi.Controls.Add(Me.BttSeeDlgAbnmPrpd)
        Me.PanDolgi.Controls.Add(Me.BttSeeDlgKlss)
        Me.PanDolgi.Controls.Add(Me.LblNoDolg)
        Me.PanDolgi.Controls.Add(Me.LblFieldSeeOff)
        Me.PanDolgi.Controls.Add(Me.DGVDlgAbnmUch)
        Me.PanDolgi.Controls.Add(Me.DGVDlgAbnmPrpd)
        Me.PanDolgi.Controls.Add(Me.DGVDlgKlss)
        Me.PanDolgi.Location = New System.Drawing.Point(32, 0)
        Me.PanDolgi.Name = "PanDolgi"
        Me.PanDolgi.Size = New System.Drawing.Size(400, 542)
        Me.PanDolgi.TabIndex = 18
        '
        'LblDolgSeeInfo
        '
        Me.LblDolgSeeInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.LblDolgSeeInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblDolgSeeInfo.Location = New System.Drawing.Point(65, 180)
        Me.LblDolgSeeInfo.Name = "LblDolgSeeInfo"
        Me.LblDolgSeeInfo.Size = New System.Drawing.Size(270, 250)
        Me.LblDolgSeeInfo.TabIndex = 105
        Me.LblDolgSeeInfo.Text = "ОБНАРУЖЕНЫ  ЗАДОЛЖЕННОСТИ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Используя кнопки внизу формы" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "о" &
    "тобразите нужную категорию" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "имеющихся задолженностей"
        Me.LblDolgSeeInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanDolgiClose
        '
        Me.PanDolgiClose.BackColor = System.Drawing.Color.Coral
        Me.PanDolgiClose.Controls.Add(Me.BttDolgiClose)
        Me.PanDolgiClose.Location = New System.Drawing.Point(10, 18)
        Me.PanDolgiClose.Name = "PanDolgiClose"
        Me.PanDolgiClose.Size = New System.Drawing.Size(35, 35)
        Me.PanDolgiClose.TabIndex = 94
        '
        'BttDolgiClose
        '
        Me.BttDolgiClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttDolgiClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttDolgiClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttDolgiClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttDolgiClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttDolgiClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttDolgiClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttDolgiClose.ForeColor = System.Drawing.Color.White
        Me.BttDolgiClose.Location = New System.Drawing.Point(5, 5)
        Me.BttDolgiClose.Name = "BttDolgiClose"
        Me.BttDolgiClose.Size = New System.Drawing.Size(25, 25)
        Me.BttDolgiClose.TabIndex = 1
        Me.BttDolgiClose.Text = "X"
        Me.BttDolgiClose.UseVisualStyleBackColor = False
        '
        'LblDolgiHeader
        '
        Me.LblDolgiHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDolgiHeader.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblDolgiHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblDolgiHeader.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblDolgiHeader.Location = New System.Drawing.Point(5, 25)
        Me.LblDolgiHeader.Name = "LblDolgiHeader"
        Me.LblDolgiHeader.Size = New System.Drawing.Size(390, 21)
        Me.LblDolgiHeader.TabIndex = 95
        Me.LblDolgiHeader.Text = "Задолженности"
        Me.LblDolgiHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSumDolg
        '
        Me.LblSumDolg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSumDolg.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblSumDolg.Location = New System.Drawing.Point(310, 75)
        Me.LblSumDolg.Name = "LblSumDolg"
        Me.LblSumDolg.Size = New System.Drawing.Size(89, 26)
        Me.LblSumDolg.TabIndex = 99
        Me.LblSumDolg.Text = "0"
        Me.LblSumDolg.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblDolgHeader
        '
        Me.LblDolgHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblDolgHeader.ForeColor = System.Drawing.Color.OrangeRed
        Me.LblDolgHeader.Location = New System.Drawing.Point(5, 65)
        Me.LblDolgHeader.Name = "LblDolgHeader"
        Me.LblDolgHeader.Size = New System.Drawing.Size(188, 20)
        Me.LblDolgHeader.TabIndex = 97
        Me.LblDolgHeader.Text = "Обратите внимание!"
        '
        'LblDolgText
        '
        Me.LblDolgText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblDolgText.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LblDolgText.Location = New System.Drawing.Point(5, 83)
        Me.LblDolgText.Name = "LblDolgText"
        Me.LblDolgText.Size = New System.Drawing.Size(328, 19)
        Me.LblDolgText.TabIndex = 98
        Me.LblDolgText.Text = "Следующие учебники не возвращенны в библиотеку"
        '
        'BttSeeDlgAbnmUch
        '
        Me.BttSeeDlgAbnmUch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeeDlgAbnmUch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BttSeeDlgAbnmUch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.BttSeeDlgAbnmUch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttSeeDlgAbnmUch.Location = New System.Drawing.Point(270, 510)
        Me.BttSeeDlgAbnmUch.Name = "BttSeeDlgAbnmUch"
        Me.BttSeeDlgAbnmUch.Size = New System.Drawing.Size(125, 25)
        Me.BttSeeDlgAbnmUch.TabIndex = 104
        Me.BttSeeDlgAbnmUch.Text = "УЧЕНИКИ"
        Me.BttSeeDlgAbnmUch.UseVisualStyleBackColor = True
        '
        'BttSeeDlgAbnmPrpd
        '
        Me.BttSeeDlgAbnmPrpd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeeDlgAbnmPrpd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BttSeeDlgAbnmPrpd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.BttSeeDlgAbnmPrpd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttSeeDlgAbnmPrpd.Location = New System.Drawing.Point(137, 510)
        Me.BttSeeDlgAbnmPrpd.Name = "BttSeeDlgAbnmPrpd"
        Me.BttSeeDlgAbnmPrpd.Size = New System.Drawing.Size(126, 25)
        Me.BttSeeDlgAbnmPrpd.TabIndex = 104
        Me.BttSeeDlgAbnmPrpd.Text = "УЧИТЕЛЯ"
        Me.BttSeeDlgAbnmPrpd.UseVisualStyleBackColor = True
        '
        'BttSeeDlgKlss
        '
        Me.BttSeeDlgKlss.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttSeeDlgKlss.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BttSeeDlgKlss.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.BttSeeDlgKlss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttSeeDlgKlss.Location = New System.Drawing.Point(5, 510)
        Me.BttSeeDlgKlss.Name = "BttSeeDlgKlss"
        Me.BttSeeDlgKlss.Size = New System.Drawing.Size(125, 25)
        Me.BttSeeDlgKlss.TabIndex = 104
        Me.BttSeeDlgKlss.Text = "КЛАССЫ"
        Me.BttSeeDlgKlss.UseVisualStyleBackColor = True
        '
        'LblNoDolg
        '
        Me.LblNoDolg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNoDolg.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoDolg.Location = New System.Drawing.Point(5, 115)
        Me.LblNoDolg.Name = "LblNoDolg"
        Me.LblNoDolg.Size = New System.Drawing.Size(390, 390)
        Me.LblNoDolg.TabIndex = 100
        Me.LblNoDolg.Text = "ЗАДОЛЖЕННОСТЕЙ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "НЕТ"
        Me.LblNoDolg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblNoDolg.Visible = False
        '
        'LblFieldSeeOff
        '
        Me.LblFieldSeeOff.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFieldSeeOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.LblFieldSeeOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFieldSeeOff.ForeColor = System.Drawing.Color.Silver
        Me.LblFieldSeeOff.Location = New System.Drawing.Point(5, 115)
        Me.LblFieldSeeOff.Name = "LblFieldSeeOff"
        Me.LblFieldSeeOff.Size = New System.Drawing.Size(390, 390)
        Me.LblFieldSeeOff.TabIndex = 101
        Me.LblFieldSeeOff.Text = "Активирован" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "режим" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "защиты от" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "просмотра"
        Me.LblFieldSeeOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblFieldSeeOff.Visible = False
        '
        'DGVDlgAbnmUch
        '
        Me.DGVDlgAbnmUch.AllowUserToAddRows = False
        Me.DGVDlgAbnmUch.AllowUserToDeleteRows = False
        Me.DGVDlgAbnmUch.AllowUserToResizeRows = False
        Me.DGVDlgAbnmUch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVDlgAbnmUch.BackgroundColor = System.Drawing.Color.White
        Me.DGVDlgAbnmUch.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVDlgAbnmUch.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DGVDlgAbnmUch.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVDlgAbnmUch.DefaultCellStyle = DataGridViewCellStyle11
        Me.DGVDlgAbnmUch.Location = New System.Drawing.Point(5, 115)
        Me.DGVDlgAbnmUch.MultiSelect = False
        Me.DGVDlgAbnmUch.Name = "DGVDlgAbnmUch"
        Me.DGVDlgAbnmUch.ReadOnly = True
        Me.DGVDlgAbnmUch.RowHeadersVisible = False
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVDlgAbnmUch.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.DGVDlgAbnmUch.RowTemplate.Height = 26
        Me.DGVDlgAbnmUch.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVDlgAbnmUch.Size = New System.Drawing.Size(390, 390)
        Me.DGVDlgAbnmUch.TabIndex = 102
        Me.DGVDlgAbnmUch.Visible = False
        '
        'DGVDlgAbnmPrpd
        '
        Me.DGVDlgAbnmPrpd.AllowUserToAddRows = False
        Me.DGVDlgAbnmPrpd.AllowUserToDeleteRows = False
        Me.DGVDlgAbnmPrpd.AllowUserToResizeRows = False
        Me.DGVDlgAbnmPrpd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVDlgAbnmPrpd.BackgroundColor = System.Drawing.Color.White
        Me.DGVDlgAbnmPrpd.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVDlgAbnmPrpd.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DGVDlgAbnmPrpd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVDlgAbnmPrpd.DefaultCellStyle = DataGridViewCellStyle8
        Me.DGVDlgAbnmPrpd.Location = New System.Drawing.Point(5, 115)
        Me.DGVDlgAbnmPrpd.MultiSelect = False
        Me.DGVDlgAbnmPrpd.Name = "DGVDlgAbnmPrpd"
        Me.DGVDlgAbnmPrpd.ReadOnly = True
        Me.DGVDlgAbnmPrpd.RowHeadersVisible = False
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVDlgAbnmPrpd.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DGVDlgAbnmPrpd.RowTemplate.Height = 26
        Me.DGVDlgAbnmPrpd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVDlgAbnmPrpd.Size = New System.Drawing.Size(390, 390)
        Me.DGVDlgAbnmPrpd.TabIndex = 103
        Me.DGVDlgAbnmPrpd.Visible = False
        '
        'DGVDlgKlss
        '
        Me.DGVDlgKlss.AllowUserToAddRows = False
        Me.DGVDlgKlss.AllowUserToDeleteRows = False
        Me.DGVDlgKlss.AllowUserToResizeRows = False
        Me.DGVDlgKlss.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVDlgKlss.BackgroundColor = System.Drawing.Color.White
        Me.DGVDlgKlss.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVDlgKlss.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVDlgKlss.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVDlgKlss.DefaultCellStyle = DataGridViewCellStyle5
        Me.DGVDlgKlss.Location = New System.Drawing.Point(5, 115)
        Me.DGVDlgKlss.MultiSelect = False
        Me.DGVDlgKlss.Name = "DGVDlgKlss"
        Me.DGVDlgKlss.ReadOnly = True
        Me.DGVDlgKlss.RowHeadersVisible = False
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVDlgKlss.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.DGVDlgKlss.RowTemplate.Height = 26
        Me.DGVDlgKlss.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVDlgKlss.Size = New System.Drawing.Size(390, 390)
        Me.DGVDlgKlss.TabIndex = 96
        Me.DGVDlgKlss.Visible = False
        '
        'PanInfoBackGrnd
        '
        Me.PanInfoBackGrnd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanInfoBackGrnd.BackColor = System.Drawing.Color.Transparent
        Me.PanInfoBackGrnd.Controls.Add(Me.PicBoxNew01)
        Me.PanInfoBackGrnd.Controls.Add(Me.PanMessage)
        Me.PanInfoBackGrnd.Controls.Add(Me.PanMyNotes)
        Me.PanInfoBackGrnd.Controls.Add(Me.PanDolgi)
        Me.PanInfoBackGrnd.Controls.Add(Me.PanVersionInfo)
        Me.PanInfoBackGrnd.Controls.Add(Me.PanHelper)
        Me.PanInfoBackGrnd.Controls.Add(Me.BttSeeHelper)
        Me.PanInfoBackGrnd.Controls.Add(Me.BttSeeVersionInfo)
        Me.PanInfoBackGrnd.Controls.Add(Me.BttSeeDolgi)
        Me.PanInfoBackGrnd.Controls.Add(Me.BttSeeMyNotes)
        Me.PanInfoBackGrnd.Controls.Add(Me.BttSeeMessage)
        Me.PanInfoBackGrnd.Location = New System.Drawing.Point(650, 85)
        Me.PanInfoBackGrnd.Name = "PanInfoBackGrnd"
        Me.PanInfoBackGrnd.Size = New System.Drawing.Size(435, 542)
        Me.PanInfoBackGrnd.TabIndex = 19
        Me.PanInfoBackGrnd.Visible = False
        '
        'PicBoxNew01
        '
        Me.PicBoxNew01.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxNew01.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxNew01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PicBoxNew01.Image = CType(resources.GetObject("PicBoxNew01.Image"), System.Drawing.Image)
        Me.PicBoxNew01.Location = New System.Drawing.Point(7, 15)
        Me.PicBoxNew01.Name = "PicBoxNew01"
        Me.PicBoxNew01.Size = New System.Drawing.Size(3, 80)
        Me.PicBoxNew01.TabIndex = 35
        Me.PicBoxNew01.TabStop = False
        Me.PicBoxNew01.Visible = False
        '
        'TimerTestInet
        '
        Me.TimerTestInet.Interval = 500
        '
        'TxBoxBlackRec01
        '
        Me.TxBoxBlackRec01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxBlackRec01.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxBlackRec01.Location = New System.Drawing.Point(10, 10)
        Me.TxBoxBlackRec01.MaxLength = 2500
        Me.TxBoxBlackRec01.Multiline = True
        Me.TxBoxBlackRec01.Name = "TxBoxBlackRec01"
        Me.TxBoxBlackRec01.Size = New System.Drawing.Size(350, 160)
        Me.TxBoxBlackRec01.TabIndex = 25
        '
        'TxBoxBlackRec02
        '
        Me.TxBoxBlackRec02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxBlackRec02.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxBlackRec02.Location = New System.Drawing.Point(10, 10)
        Me.TxBoxBlackRec02.MaxLength = 2500
        Me.TxBoxBlackRec02.Multiline = True
        Me.TxBoxBlackRec02.Name = "TxBoxBlackRec02"
        Me.TxBoxBlackRec02.Size = New System.Drawing.Size(350, 160)
        Me.TxBoxBlackRec02.TabIndex = 26
        '
        'TxBoxBlackRec03
        '
        Me.TxBoxBlackRec03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxBlackRec03.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxBlackRec03.Location = New System.Drawing.Point(10, 10)
        Me.TxBoxBlackRec03.MaxLength = 2500
        Me.TxBoxBlackRec03.Multiline = True
        Me.TxBoxBlackRec03.Name = "TxBoxBlackRec03"
        Me.TxBoxBlackRec03.Size = New System.Drawing.Size(350, 160)
        Me.TxBoxBlackRec03.TabIndex = 27
        '
        'PanBlackRec01
        '
        Me.PanBlackRec01.BackColor = System.Drawing.Color.LightGray
        Me.PanBlackRec01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanBlackRec01.Controls.Add(Me.PanBlackRec01_1)
        Me.PanBlackRec01.Location = New System.Drawing.Point(10, 90)
        Me.PanBlackRec01.Name = "PanBlackRec01"
        Me.PanBlackRec01.Size = New System.Drawing.Size(440, 210)
        Me.PanBlackRec01.TabIndex = 28
        Me.PanBlackRec01.Visible = False
        '
        'PanBlackRec01_1
        '
        Me.PanBlackRec01_1.BackColor = System.Drawing.Color.White
        Me.PanBlackRec01_1.Controls.Add(Me.BttBlRecMinus01)
        Me.PanBlackRec01_1.Controls.Add(Me.TxBoxBlackRec01)
        Me.PanBlackRec01_1.Controls.Add(Me.BttBlRec01Wite)
        Me.PanBlackRec01_1.Controls.Add(Me.BttBlRec01Red)
        Me.PanBlackRec01_1.Controls.Add(Me.BttBlRec01Green)
        Me.PanBlackRec01_1.Location = New System.Drawing.Point(15, 15)
        Me.PanBlackRec01_1.Name = "PanBlackRec01_1"
        Me.PanBlackRec01_1.Size = New System.Drawing.Size(410, 180)
        Me.PanBlackRec01_1.TabIndex = 32
        '
        'BttBlRecMinus01
        '
        Me.BttBlRecMinus01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BttBlRecMinus01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlRecMinus01.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BttBlRecMinus01.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttBlRecMinus01.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BttBlRecMinus01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlRecMinus01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttBlRecMinus01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttBlRecMinus01.Location = New System.Drawing.Point(370, 140)
        Me.BttBlRecMinus01.Name = "BttBlRecMinus01"
        Me.BttBlRecMinus01.Size = New System.Drawing.Size(25, 25)
        Me.BttBlRecMinus01.TabIndex = 34
        Me.BttBlRecMinus01.TabStop = False
        Me.BttBlRecMinus01.Text = "X"
        Me.BttBlRecMinus01.UseVisualStyleBackColor = False
        '
        'BttBlRec01Wite
        '
        Me.BttBlRec01Wite.BackColor = System.Drawing.Color.White
        Me.BttBlRec01Wite.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlRec01Wite.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BttBlRec01Wite.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttBlRec01Wite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlRec01Wite.Location = New System.Drawing.Point(370, 10)
        Me.BttBlRec01Wite.Name = "BttBlRec01Wite"
        Me.BttBlRec01Wite.Size = New System.Drawing.Size(25, 25)
        Me.BttBlRec01Wite.TabIndex = 28
        Me.BttBlRec01Wite.TabStop = False
        Me.BttBlRec01Wite.UseVisualStyleBackColor = False
        '
        'BttBlRec01Red
        '
        Me.BttBlRec01Red.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.BttBlRec01Red.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlRec01Red.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BttBlRec01Red.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttBlRec01Red.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlRec01Red.Location = New System.Drawing.Point(370, 80)
        Me.BttBlRec01Red.Name = "BttBlRec01Red"
        Me.BttBlRec01Red.Size = New System.Drawing.Size(25, 25)
        Me.BttBlRec01Red.TabIndex = 30
        Me.BttBlRec01Red.TabStop = False
        Me.BttBlRec01Red.UseVisualStyleBackColor = False
        '
        'BttBlRec01Green
        '
        Me.BttBlRec01Green.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BttBlRec01Green.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlRec01Green.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BttBlRec01Green.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttBlRec01Green.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlRec01Green.Location = New System.Drawing.Point(370, 45)
        Me.BttBlRec01Green.Name = "BttBlRec01Green"
        Me.BttBlRec01Green.Size = New System.Drawing.Size(25, 25)
        Me.BttBlRec01Green.TabIndex = 29
        Me.BttBlRec01Green.TabStop = False
        Me.BttBlRec01Green.UseVisualStyleBackColor = False
        '
        'BttBlRec03Red
        '
        Me.BttBlRec03Red.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.BttBlRec03Red.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlRec03Red.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BttBlRec03Red.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttBlRec03Red.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlRec03Red.Location = New System.Drawing.Point(370, 80)
        Me.BttBlRec03Red.Name = "BttBlRec03Red"
        Me.BttBlRec03Red.Size = New System.Drawing.Size(25, 25)
        Me.BttBlRec03Red.TabIndex = 30
        Me.BttBlRec03Red.TabStop = False
        Me.BttBlRec03Red.UseVisualStyleBackColor = False
        '
        'BttBlRec02Red
        '
        Me.BttBlRec02Red.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.BttBlRec02Red.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlRec02Red.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BttBlRec02Red.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttBlRec02Red.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlRec02Red.Location = New System.Drawing.Point(370, 80)
        Me.BttBlRec02Red.Name = "BttBlRec02Red"
        Me.BttBlRec02Red.Size = New System.Drawing.Size(25, 25)
        Me.BttBlRec02Red.TabIndex = 30
        Me.BttBlRec02Red.TabStop = False
        Me.BttBlRec02Red.UseVisualStyleBackColor = False
        '
        'BttBlRec03Green
        '
        Me.BttBlRec03Green.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BttBlRec03Green.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlRec03Green.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BttBlRec03Green.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttBlRec03Green.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlRec03Green.Location = New System.Drawing.Point(370, 45)
        Me.BttBlRec03Green.Name = "BttBlRec03Green"
        Me.BttBlRec03Green.Size = New System.Drawing.Size(25, 25)
        Me.BttBlRec03Green.TabIndex = 29
        Me.BttBlRec03Green.TabStop = False
        Me.BttBlRec03Green.UseVisualStyleBackColor = False
        '
        'BttBlRec02Green
        '
        Me.BttBlRec02Green.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BttBlRec02Green.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlRec02Green.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BttBlRec02Green.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttBlRec02Green.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlRec02Green.Location = New System.Drawing.Point(370, 45)
        Me.BttBlRec02Green.Name = "BttBlRec02Green"
        Me.BttBlRec02Green.Size = New System.Drawing.Size(25, 25)
        Me.BttBlRec02Green.TabIndex = 29
        Me.BttBlRec02Green.TabStop = False
        Me.BttBlRec02Green.UseVisualStyleBackColor = False
        '
        'BttBlRec03Wite
        '
        Me.BttBlRec03Wite.BackColor = System.Drawing.Color.White
        Me.BttBlRec03Wite.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlRec03Wite.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BttBlRec03Wite.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttBlRec03Wite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlRec03Wite.Location = New System.Drawing.Point(370, 10)
        Me.BttBlRec03Wite.Name = "BttBlRec03Wite"
        Me.BttBlRec03Wite.Size = New System.Drawing.Size(25, 25)
        Me.BttBlRec03Wite.TabIndex = 28
        Me.BttBlRec03Wite.TabStop = False
        Me.BttBlRec03Wite.UseVisualStyleBackColor = False
        '
        'BttBlRec02Wite
        '
        Me.BttBlRec02Wite.BackColor = System.Drawing.Color.White
        Me.BttBlRec02Wite.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    End Sub

End Class
