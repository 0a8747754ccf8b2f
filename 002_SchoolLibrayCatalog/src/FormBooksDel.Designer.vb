<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBooksDel
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DGVMTO = New System.Windows.Forms.DataGridView()
        Me.BttDelUch = New System.Windows.Forms.Button()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.ChkBoxFond = New System.Windows.Forms.CheckBox()
        Me.BttSPS = New System.Windows.Forms.Button()
        Me.BttMTO = New System.Windows.Forms.Button()
        Me.BttSharedInfo = New System.Windows.Forms.Button()
        Me.LblMsgSPS = New System.Windows.Forms.Label()
        Me.LblMsgMTO = New System.Windows.Forms.Label()
        Me.DGVSPS = New System.Windows.Forms.DataGridView()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        CType(Me.DGVMTO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBackGround.SuspendLayout()
        CType(Me.DGVSPS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttWinState.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGVMTO
        '
        Me.DGVMTO.AllowUserToAddRows = False
        Me.DGVMTO.AllowUserToDeleteRows = False
        Me.DGVMTO.AllowUserToResizeRows = False
        Me.DGVMTO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DGVMTO.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVMTO.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVMTO.DefaultCellStyle = DataGridViewCellStyle8
        Me.DGVMTO.Location = New System.Drawing.Point(10, 50)
        Me.DGVMTO.MultiSelect = False
        Me.DGVMTO.Name = "DGVMTO"
        Me.DGVMTO.ReadOnly = True
        Me.DGVMTO.RowHeadersVisible = False
        Me.DGVMTO.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVMTO.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DGVMTO.RowTemplate.Height = 26
        Me.DGVMTO.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVMTO.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVMTO.Size = New System.Drawing.Size(882, 450)
        Me.DGVMTO.TabIndex = 2
        '
        'BttDelUch
        '
        Me.BttDelUch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttDelUch.Location = New System.Drawing.Point(481, 510)
        Me.BttDelUch.Name = "BttDelUch"
        Me.BttDelUch.Size = New System.Drawing.Size(200, 30)
        Me.BttDelUch.TabIndex = 1
        Me.BttDelUch.Text = "УДАЛИТЬ"
        Me.BttDelUch.UseVisualStyleBackColor = True
        '
        'BttESC
        '
        Me.BttESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Location = New System.Drawing.Point(691, 510)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(200, 30)
        Me.BttESC.TabIndex = 0
        Me.BttESC.Text = "ВЫЙТИ"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'PanBackGround
        '
        Me.PanBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.ChkBoxFond)
        Me.PanBackGround.Controls.Add(Me.BttSPS)
        Me.PanBackGround.Controls.Add(Me.BttMTO)
        Me.PanBackGround.Controls.Add(Me.BttSharedInfo)
        Me.PanBackGround.Controls.Add(Me.LblMsgSPS)
        Me.PanBackGround.Controls.Add(Me.LblMsgMTO)
        Me.PanBackGround.Controls.Add(Me.BttESC)
        Me.PanBackGround.Controls.Add(Me.BttDelUch)
        Me.PanBackGround.Controls.Add(Me.DGVMTO)
        Me.PanBackGround.Controls.Add(Me.DGVSPS)
        Me.PanBackGround.Location = New System.Drawing.Point(24, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(902, 550)
        Me.PanBackGround.TabIndex = 2
        '
        'ChkBoxFond
        '
        Me.ChkBoxFond.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkBoxFond.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChkBoxFond.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkBoxFond.Location = New System.Drawing.Point(210, 512)
        Me.ChkBoxFond.Name = "ChkBoxFond"
        Me.ChkBoxFond.Size = New System.Drawing.Size(90, 26)
        Me.ChkBoxFond.TabIndex = 90
        Me.ChkBoxFond.Text = "Обменник"
        Me.ChkBoxFond.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkBoxFond.UseVisualStyleBackColor = True
        '
        'BttSPS
        '
        Me.BttSPS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttSPS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttSPS.Location = New System.Drawing.Point(110, 512)
        Me.BttSPS.Name = "BttSPS"
        Me.BttSPS.Size = New System.Drawing.Size(90, 26)
        Me.BttSPS.TabIndex = 89
        Me.BttSPS.Text = "Списанные"
        Me.BttSPS.UseVisualStyleBackColor = True
        '
        'BttMTO
        '
        Me.BttMTO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMTO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMTO.Location = New System.Drawing.Point(10, 512)
        Me.BttMTO.Name = "BttMTO"
        Me.BttMTO.Size = New System.Drawing.Size(90, 26)
        Me.BttMTO.TabIndex = 88
        Me.BttMTO.Text = "Мат.база"
        Me.BttMTO.UseVisualStyleBackColor = True
        '
        'BttSharedInfo
        '
        Me.BttSharedInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttSharedInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttSharedInfo.Location = New System.Drawing.Point(325, 512)
        Me.BttSharedInfo.Name = "BttSharedInfo"
        Me.BttSharedInfo.Size = New System.Drawing.Size(90, 26)
        Me.BttSharedInfo.TabIndex = 87
        Me.BttSharedInfo.Text = "Подробно"
        Me.BttSharedInfo.UseVisualStyleBackColor = True
        '
        'LblMsgSPS
        '
        Me.LblMsgSPS.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblMsgSPS.BackColor = System.Drawing.Color.Bisque
        Me.LblMsgSPS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMsgSPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMsgSPS.Location = New System.Drawing.Point(185, 240)
        Me.LblMsgSPS.Name = "LblMsgSPS"
        Me.LblMsgSPS.Size = New System.Drawing.Size(512, 60)
        Me.LblMsgSPS.TabIndex = 85
        Me.LblMsgSPS.Text = vbCrLf & "               В базе данных пока что нет списанных учебников..."
        Me.LblMsgSPS.Visible = False
        '
        'LblMsgMTO
        '
        Me.LblMsgMTO.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LblMsgMTO.BackColor = System.Drawing.Color.Bisque
        Me.LblMsgMTO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblMsgMTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMsgMTO.Location = New System.Drawing.Point(185, 240)
        Me.LblMsgMTO.Name = "LblMsgMTO"
        Me.LblMsgMTO.Size = New System.Drawing.Size(512, 60)
        Me.LblMsgMTO.TabIndex = 86
        Me.LblMsgMTO.Text = vbCrLf & "          В базе данных нет созданных карточек учебников..."
        Me.LblMsgMTO.Visible = False
        '
        'DGVSPS
        '
        Me.DGVSPS.AllowUserToAddRows = False
        Me.DGVSPS.AllowUserToDeleteRows = False
        Me.DGVSPS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DGVSPS.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSPS.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSPS.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGVSPS.Location = New System.Drawing.Point(10, 50)
        Me.DGVSPS.MultiSelect = False
        Me.DGVSPS.Name = "DGVSPS"
        Me.DGVSPS.ReadOnly = True
        Me.DGVSPS.RowHeadersVisible = False
        Me.DGVSPS.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVSPS.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVSPS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVSPS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVSPS.Size = New System.Drawing.Size(882, 450)
        Me.DGVSPS.TabIndex = 84
        '
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(850, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 83
        '
        'BttWinState
        '
        Me.BttWinState.BackColor = System.Drawing.Color.Gainsboro
        Me.BttWinState.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttWinState.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttWinState.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttWinState.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttWinState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttWinState.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttWinState.ForeColor = System.Drawing.Color.White
        Me.BttWinState.Location = New System.Drawing.Point(5, 5)
        Me.BttWinState.Name = "BttWinState"
        Me.BttWinState.Size = New System.Drawing.Size(40, 40)
        Me.BttWinState.TabIndex = 1
        Me.BttWinState.Text = "//"
        Me.BttWinState.UseVisualStyleBackColor = False
        '
        'LblNameForm
        '
        Me.LblNameForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameForm.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(876, 21)
        Me.LblNameForm.TabIndex = 82
        Me.LblNameForm.Text = "Удаление сведений об учебниках:"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(883, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 81
        '
        'BttClose
        '
        Me.BttClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttClose.ForeColor = System.Drawing.Color.White
        Me.BttClose.Location = New System.Drawing.Point(5, 5)
        Me.BttClose.Name = "BttClose"
        Me.BttClose.Size = New System.Drawing.Size(50, 50)
        Me.BttClose.TabIndex = 1
        Me.BttClose.Text = "X"
        Me.BttClose.UseVisualStyleBackColor = False
        '
        'FormBooksDel
        '
        Me.AcceptButton = Me.BttDelUch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(948, 598)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGround)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(950, 600)
        Me.Name = "FormBooksDel"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DGVMTO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBackGround.ResumeLayout(False)
        CType(Me.DGVSPS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BttDelUch As System.Windows.Forms.Button
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents DGVMTO As System.Windows.Forms.DataGridView
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents PanBttWinState As System.Windows.Forms.Panel
    Friend WithEvents BttWinState As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents DGVSPS As System.Windows.Forms.DataGridView
    Friend WithEvents LblMsgSPS As System.Windows.Forms.Label
    Friend WithEvents LblMsgMTO As System.Windows.Forms.Label
    Friend WithEvents BttSharedInfo As System.Windows.Forms.Button
    Friend WithEvents BttSPS As System.Windows.Forms.Button
    Friend WithEvents BttMTO As System.Windows.Forms.Button
    Friend WithEvents ChkBoxFond As System.Windows.Forms.CheckBox
End Class
