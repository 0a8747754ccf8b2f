<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBackUp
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
        Me.PanelActionSelect = New System.Windows.Forms.Panel()
        Me.ChkBoxDeskTop = New System.Windows.Forms.CheckBox()
        Me.ChkBoxPatch = New System.Windows.Forms.CheckBox()
        Me.BttBackUp = New System.Windows.Forms.Button()
        Me.BttCopyReserv = New System.Windows.Forms.Button()
        Me.LblActionSelect = New System.Windows.Forms.Label()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.OpenFileBD = New System.Windows.Forms.OpenFileDialog()
        Me.LblNameWindow = New System.Windows.Forms.Label()
        Me.PanelActionSelect.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelActionSelect
        '
        Me.PanelActionSelect.BackColor = System.Drawing.Color.White
        Me.PanelActionSelect.Controls.Add(Me.ChkBoxDeskTop)
        Me.PanelActionSelect.Controls.Add(Me.ChkBoxPatch)
        Me.PanelActionSelect.Controls.Add(Me.BttBackUp)
        Me.PanelActionSelect.Controls.Add(Me.BttCopyReserv)
        Me.PanelActionSelect.Controls.Add(Me.LblActionSelect)
        Me.PanelActionSelect.Location = New System.Drawing.Point(25, 25)
        Me.PanelActionSelect.MaximumSize = New System.Drawing.Size(550, 250)
        Me.PanelActionSelect.MinimumSize = New System.Drawing.Size(550, 250)
        Me.PanelActionSelect.Name = "PanelActionSelect"
        Me.PanelActionSelect.Size = New System.Drawing.Size(550, 250)
        Me.PanelActionSelect.TabIndex = 100
        '
        'ChkBoxDeskTop
        '
        Me.ChkBoxDeskTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxDeskTop.Location = New System.Drawing.Point(20, 215)
        Me.ChkBoxDeskTop.Name = "ChkBoxDeskTop"
        Me.ChkBoxDeskTop.Size = New System.Drawing.Size(510, 24)
        Me.ChkBoxDeskTop.TabIndex = 3
        Me.ChkBoxDeskTop.Text = "Выгрузить копию на рабочий стол"
        Me.ChkBoxDeskTop.UseVisualStyleBackColor = True
        '
        'ChkBoxPatch
        '
        Me.ChkBoxPatch.Checked = True
        Me.ChkBoxPatch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBoxPatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ChkBoxPatch.Location = New System.Drawing.Point(20, 190)
        Me.ChkBoxPatch.Name = "ChkBoxPatch"
        Me.ChkBoxPatch.Size = New System.Drawing.Size(510, 24)
        Me.ChkBoxPatch.TabIndex = 2
        Me.ChkBoxPatch.Text = "Использовать для хранения резервных копий папку 'Мои документы'"
        Me.ChkBoxPatch.UseVisualStyleBackColor = True
        '
        'BttBackUp
        '
        Me.BttBackUp.BackColor = System.Drawing.Color.Gainsboro
        Me.BttBackUp.FlatAppearance.BorderSize = 0
        Me.BttBackUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttBackUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttBackUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBackUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttBackUp.Location = New System.Drawing.Point(285, 75)
        Me.BttBackUp.Name = "BttBackUp"
        Me.BttBackUp.Size = New System.Drawing.Size(245, 100)
        Me.BttBackUp.TabIndex = 1
        Me.BttBackUp.Text = "ВОССТАНОВИТЬ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Восстановление базы" & _
    " данных до ранее сохраненного состояния"
        Me.BttBackUp.UseVisualStyleBackColor = False
        '
        'BttCopyReserv
        '
        Me.BttCopyReserv.BackColor = System.Drawing.Color.Gainsboro
        Me.BttCopyReserv.FlatAppearance.BorderSize = 0
        Me.BttCopyReserv.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttCopyReserv.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BttCopyReserv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttCopyReserv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttCopyReserv.Location = New System.Drawing.Point(20, 75)
        Me.BttCopyReserv.Name = "BttCopyReserv"
        Me.BttCopyReserv.Size = New System.Drawing.Size(245, 100)
        Me.BttCopyReserv.TabIndex = 0
        Me.BttCopyReserv.Text = "СОХРАНИТЬ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Сохранение текущего состояни" & _
    "я базы данных в резервной копии"
        Me.BttCopyReserv.UseVisualStyleBackColor = False
        '
        'LblActionSelect
        '
        Me.LblActionSelect.AutoSize = True
        Me.LblActionSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblActionSelect.Location = New System.Drawing.Point(13, 47)
        Me.LblActionSelect.Name = "LblActionSelect"
        Me.LblActionSelect.Size = New System.Drawing.Size(248, 18)
        Me.LblActionSelect.TabIndex = 0
        Me.LblActionSelect.Text = "Выберите необходимое действие:"
        '
        'PanBttClose
        '
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttESC)
        Me.PanBttClose.Location = New System.Drawing.Point(533, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 100
        '
        'BttESC
        '
        Me.BttESC.BackColor = System.Drawing.Color.LightGray
        Me.BttESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttESC.FlatAppearance.BorderSize = 0
        Me.BttESC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttESC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttESC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttESC.ForeColor = System.Drawing.Color.White
        Me.BttESC.Location = New System.Drawing.Point(6, 6)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(48, 48)
        Me.BttESC.TabIndex = 102
        Me.BttESC.Text = "X"
        Me.BttESC.UseVisualStyleBackColor = False
        '
        'OpenFileBD
        '
        Me.OpenFileBD.FileName = "*.slfr"
        Me.OpenFileBD.Filter = "Резервные копии базы данных|*.slfr"
        '
        'LblNameWindow
        '
        Me.LblNameWindow.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.LblNameWindow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameWindow.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameWindow.Location = New System.Drawing.Point(5, 39)
        Me.LblNameWindow.Name = "LblNameWindow"
        Me.LblNameWindow.Size = New System.Drawing.Size(550, 21)
        Me.LblNameWindow.TabIndex = 101
        Me.LblNameWindow.Text = "Резервное копирование и восстановление"
        Me.LblNameWindow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormBackUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttESC
        Me.ClientSize = New System.Drawing.Size(598, 298)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameWindow)
        Me.Controls.Add(Me.PanelActionSelect)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 300)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 300)
        Me.Name = "FormBackUp"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.PanelActionSelect.ResumeLayout(False)
        Me.PanelActionSelect.PerformLayout()
        Me.PanBttClose.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelActionSelect As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents LblActionSelect As System.Windows.Forms.Label
    Friend WithEvents BttCopyReserv As System.Windows.Forms.Button
    Friend WithEvents BttBackUp As System.Windows.Forms.Button
    Friend WithEvents OpenFileBD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents LblNameWindow As System.Windows.Forms.Label
    Friend WithEvents ChkBoxPatch As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBoxDeskTop As System.Windows.Forms.CheckBox
End Class
