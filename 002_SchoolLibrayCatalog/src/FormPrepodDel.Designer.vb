<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrepodDel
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrepodDel))
        Me.TxBoxIMG = New System.Windows.Forms.TextBox()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.BttAccept = New System.Windows.Forms.Button()
        Me.PictureBoxPrepodDel = New System.Windows.Forms.PictureBox()
        Me.DGVPrepodDel = New System.Windows.Forms.DataGridView()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBackGround.SuspendLayout()
        CType(Me.PictureBoxPrepodDel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVPrepodDel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttClose.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxBoxIMG
        '
        Me.TxBoxIMG.Enabled = False
        Me.TxBoxIMG.Location = New System.Drawing.Point(24, 421)
        Me.TxBoxIMG.Name = "TxBoxIMG"
        Me.TxBoxIMG.Size = New System.Drawing.Size(716, 20)
        Me.TxBoxIMG.TabIndex = 65
        Me.TxBoxIMG.TabStop = False
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.BttESC)
        Me.PanBackGround.Controls.Add(Me.BttAccept)
        Me.PanBackGround.Controls.Add(Me.PictureBoxPrepodDel)
        Me.PanBackGround.Controls.Add(Me.DGVPrepodDel)
        Me.PanBackGround.Location = New System.Drawing.Point(24, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(715, 360)
        Me.PanBackGround.TabIndex = 66
        '
        'BttESC
        '
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttESC.Location = New System.Drawing.Point(533, 325)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(168, 26)
        Me.BttESC.TabIndex = 1
        Me.BttESC.Text = "ОТМЕНА"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'BttAccept
        '
        Me.BttAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttAccept.Location = New System.Drawing.Point(354, 325)
        Me.BttAccept.Name = "BttAccept"
        Me.BttAccept.Size = New System.Drawing.Size(168, 26)
        Me.BttAccept.TabIndex = 2
        Me.BttAccept.Text = "УДАЛИТЬ"
        Me.BttAccept.UseVisualStyleBackColor = True
        '
        'PictureBoxPrepodDel
        '
        Me.PictureBoxPrepodDel.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PictureBoxPrepodDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBoxPrepodDel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxPrepodDel.Location = New System.Drawing.Point(15, 65)
        Me.PictureBoxPrepodDel.Name = "PictureBoxPrepodDel"
        Me.PictureBoxPrepodDel.Size = New System.Drawing.Size(166, 230)
        Me.PictureBoxPrepodDel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxPrepodDel.TabIndex = 4
        Me.PictureBoxPrepodDel.TabStop = False
        '
        'DGVPrepodDel
        '
        Me.DGVPrepodDel.AllowUserToAddRows = False
        Me.DGVPrepodDel.AllowUserToDeleteRows = False
        Me.DGVPrepodDel.AllowUserToResizeColumns = False
        Me.DGVPrepodDel.AllowUserToResizeRows = False
        Me.DGVPrepodDel.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVPrepodDel.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVPrepodDel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVPrepodDel.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVPrepodDel.Location = New System.Drawing.Point(194, 65)
        Me.DGVPrepodDel.MultiSelect = False
        Me.DGVPrepodDel.Name = "DGVPrepodDel"
        Me.DGVPrepodDel.ReadOnly = True
        Me.DGVPrepodDel.RowHeadersVisible = False
        Me.DGVPrepodDel.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGVPrepodDel.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGVPrepodDel.RowTemplate.Height = 26
        Me.DGVPrepodDel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGVPrepodDel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVPrepodDel.Size = New System.Drawing.Size(506, 230)
        Me.DGVPrepodDel.TabIndex = 0
        Me.DGVPrepodDel.TabStop = False
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(696, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 67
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
        'LblNameForm
        '
        Me.LblNameForm.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(700, 21)
        Me.LblNameForm.TabIndex = 68
        Me.LblNameForm.Text = "Удаление сведений о преподавателе"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormPrepodDel
        '
        Me.AcceptButton = Me.BttAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(761, 408)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.TxBoxIMG)
        Me.Controls.Add(Me.PanBackGround)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(763, 410)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(763, 410)
        Me.Name = "FormPrepodDel"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBackGround.ResumeLayout(False)
        CType(Me.PictureBoxPrepodDel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVPrepodDel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttClose.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxBoxIMG As System.Windows.Forms.TextBox
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents BttAccept As System.Windows.Forms.Button
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents PictureBoxPrepodDel As System.Windows.Forms.PictureBox
    Friend WithEvents DGVPrepodDel As System.Windows.Forms.DataGridView
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
End Class
