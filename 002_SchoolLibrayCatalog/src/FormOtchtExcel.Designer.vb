<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOtchtExcel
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
    'Для её изменения используйте конструктор форм Windows Form.  
    'Не изменяйте её в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOtchtExcel))
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.RGrid = New unvell.ReoGrid.ReoGridControl()
        Me.ButtonExclSheetPaste = New System.Windows.Forms.Button()
        Me.ButtonExclSheetCopy = New System.Windows.Forms.Button()
        Me.ButtonExclSheetCut = New System.Windows.Forms.Button()
        Me.LblMssgNotFile = New System.Windows.Forms.Label()
        Me.ButtonClearBookExcel = New System.Windows.Forms.Button()
        Me.ButtonClearSheetExcel = New System.Windows.Forms.Button()
        Me.ButtonOtchetSaveAs = New System.Windows.Forms.Button()
        Me.BttOpenExlFile = New System.Windows.Forms.Button()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.PanBttWinState = New System.Windows.Forms.Panel()
        Me.BttWinState = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblFormName = New System.Windows.Forms.Label()
        Me.PanBttPrint = New System.Windows.Forms.Panel()
        Me.BttPrint = New System.Windows.Forms.Button()
        Me.PanBackGround.SuspendLayout()
        Me.PanBttWinState.SuspendLayout()
        Me.PanBttClose.SuspendLayout()
        Me.PanBttPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
        Me.OpenFileDialog.Title = "ОТКРЫТЬ ОТЧЕТ В ФОРМАТЕ EXCEL"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.Filter = "Таблицы Excel (*.xlsx)|*.xlsx"
        '
        'RGrid
        '
        Me.RGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RGrid.BackColor = System.Drawing.Color.White
        Me.RGrid.ColumnHeaderContextMenuStrip = Nothing
        Me.RGrid.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RGrid.LeadHeaderContextMenuStrip = Nothing
        Me.RGrid.Location = New System.Drawing.Point(15, 50)
        Me.RGrid.Name = "RGrid"
        Me.RGrid.RowHeaderContextMenuStrip = Nothing
        Me.RGrid.Script = Nothing
        Me.RGrid.SheetTabContextMenuStrip = Nothing
        Me.RGrid.SheetTabNewButtonVisible = True
        Me.RGrid.SheetTabVisible = True
        Me.RGrid.SheetTabWidth = 300
        Me.RGrid.ShowScrollEndSpacing = True
        Me.RGrid.Size = New System.Drawing.Size(920, 548)
        Me.RGrid.TabIndex = 4
        '
        'ButtonExclSheetPaste
        '
        Me.ButtonExclSheetPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonExclSheetPaste.BackgroundImage = My.Resources.Resource1.paste32
        Me.ButtonExclSheetPaste.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonExclSheetPaste.Location = New System.Drawing.Point(84, 605)
        Me.ButtonExclSheetPaste.Name = "ButtonExclSheetPaste"
        Me.ButtonExclSheetPaste.Size = New System.Drawing.Size(32, 32)
        Me.ButtonExclSheetPaste.TabIndex = 11
        Me.ButtonExclSheetPaste.UseVisualStyleBackColor = True
        '
        'ButtonExclSheetCopy
        '
        Me.ButtonExclSheetCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonExclSheetCopy.BackgroundImage = My.Resources.Resource1.copy32
        Me.ButtonExclSheetCopy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonExclSheetCopy.Location = New System.Drawing.Point(49, 605)
        Me.ButtonExclSheetCopy.Name = "ButtonExclSheetCopy"
        Me.ButtonExclSheetCopy.Size = New System.Drawing.Size(32, 32)
        Me.ButtonExclSheetCopy.TabIndex = 12
        Me.ButtonExclSheetCopy.UseVisualStyleBackColor = True
        '
        'ButtonExclSheetCut
        '
        Me.ButtonExclSheetCut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonExclSheetCut.BackgroundImage = My.Resources.Resource1.cut32
        Me.ButtonExclSheetCut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ButtonExclSheetCut.Location = New System.Drawing.Point(14, 605)
        Me.ButtonExclSheetCut.Name = "ButtonExclSheetCut"
        Me.ButtonExclSheetCut.Size = New System.Drawing.Size(32, 32)
        Me.ButtonExclSheetCut.TabIndex = 13
        Me.ButtonExclSheetCut.UseVisualStyleBackColor = True
        '
        'LblMssgNotFile
        '
        Me.LblMssgNotFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMssgNotFile.AutoSize = True
        Me.LblMssgNotFile.BackColor = System.Drawing.SystemColors.Window
        Me.LblMssgNotFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMssgNotFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMssgNotFile.ForeColor = System.Drawing.Color.DarkRed
        Me.LblMssgNotFile.Location = New System.Drawing.Point(464, 560)
        Me.LblMssgNotFile.Name = "LblMssgNotFile"
        Me.LblMssgNotFile.Size = New System.Drawing.Size(451, 18)
        Me.LblMssgNotFile.TabIndex = 10
        Me.LblMssgNotFile.Text = "Выберите соответствующий  Excel-файл (*.xlsx) для просмотра"
        Me.LblMssgNotFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ButtonClearBookExcel
        '
        Me.ButtonClearBookExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearBookExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonClearBookExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ButtonClearBookExcel.Location = New System.Drawing.Point(783, 609)
        Me.ButtonClearBookExcel.Name = "ButtonClearBookExcel"
        Me.ButtonClearBookExcel.Size = New System.Drawing.Size(154, 25)
        Me.ButtonClearBookExcel.TabIndex = 7
        Me.ButtonClearBookExcel.Text = "Очистить все"
        Me.ButtonClearBookExcel.UseVisualStyleBackColor = True
        '
        'ButtonClearSheetExcel
        '
        Me.ButtonClearSheetExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearSheetExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonClearSheetExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ButtonClearSheetExcel.Location = New System.Drawing.Point(623, 609)
        Me.ButtonClearSheetExcel.Name = "ButtonClearSheetExcel"
        Me.ButtonClearSheetExcel.Size = New System.Drawing.Size(154, 25)
        Me.ButtonClearSheetExcel.TabIndex = 8
        Me.ButtonClearSheetExcel.Text = "Очистить лист"
        Me.ButtonClearSheetExcel.UseVisualStyleBackColor = True
        '
        'ButtonOtchetSaveAs
        '
        Me.ButtonOtchetSaveAs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOtchetSaveAs.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonOtchetSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ButtonOtchetSaveAs.Location = New System.Drawing.Point(463, 609)
        Me.ButtonOtchetSaveAs.Name = "ButtonOtchetSaveAs"
        Me.ButtonOtchetSaveAs.Size = New System.Drawing.Size(154, 25)
        Me.ButtonOtchetSaveAs.TabIndex = 9
        Me.ButtonOtchetSaveAs.Text = "Сохранить как..."
        Me.ButtonOtchetSaveAs.UseVisualStyleBackColor = True
        '
        'BttOpenExlFile
        '
        Me.BttOpenExlFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttOpenExlFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.BttOpenExlFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttOpenExlFile.Location = New System.Drawing.Point(303, 609)
        Me.BttOpenExlFile.Name = "BttOpenExlFile"
        Me.BttOpenExlFile.Size = New System.Drawing.Size(154, 25)
        Me.BttOpenExlFile.TabIndex = 6
        Me.BttOpenExlFile.Text = "Открыть Excel-файл"
        Me.BttOpenExlFile.UseVisualStyleBackColor = True
        '
        'PanBackGround
        '
        Me.PanBackGround.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.ButtonExclSheetPaste)
        Me.PanBackGround.Controls.Add(Me.ButtonExclSheetCopy)
        Me.PanBackGround.Controls.Add(Me.BttOpenExlFile)
        Me.PanBackGround.Controls.Add(Me.ButtonExclSheetCut)
        Me.PanBackGround.Controls.Add(Me.ButtonOtchetSaveAs)
        Me.PanBackGround.Controls.Add(Me.LblMssgNotFile)
        Me.PanBackGround.Controls.Add(Me.ButtonClearSheetExcel)
        Me.PanBackGround.Controls.Add(Me.ButtonClearBookExcel)
        Me.PanBackGround.Controls.Add(Me.RGrid)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(950, 650)
        Me.PanBackGround.TabIndex = 14
        '
        'PanBttWinState
        '
        Me.PanBttWinState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttWinState.BackColor = System.Drawing.Color.Snow
        Me.PanBttWinState.Controls.Add(Me.BttWinState)
        Me.PanBttWinState.Location = New System.Drawing.Point(900, 20)
        Me.PanBttWinState.Name = "PanBttWinState"
        Me.PanBttWinState.Size = New System.Drawing.Size(50, 50)
        Me.PanBttWinState.TabIndex = 77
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
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(933, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 75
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
        'LblFormName
        '
        Me.LblFormName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblFormName.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblFormName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblFormName.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblFormName.Location = New System.Drawing.Point(5, 37)
        Me.LblFormName.Name = "LblFormName"
        Me.LblFormName.Size = New System.Drawing.Size(951, 21)
        Me.LblFormName.TabIndex = 76
        Me.LblFormName.Text = "Форма просмотра отчетов"
        Me.LblFormName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBttPrint
        '
        Me.PanBttPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttPrint.BackColor = System.Drawing.Color.Snow
        Me.PanBttPrint.Controls.Add(Me.BttPrint)
        Me.PanBttPrint.Location = New System.Drawing.Point(850, 25)
        Me.PanBttPrint.Name = "PanBttPrint"
        Me.PanBttPrint.Size = New System.Drawing.Size(40, 40)
        Me.PanBttPrint.TabIndex = 94
        '
        'BttPrint
        '
        Me.BttPrint.BackColor = System.Drawing.Color.Gainsboro
        Me.BttPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttPrint.Enabled = False
        Me.BttPrint.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttPrint.ForeColor = System.Drawing.Color.White
        Me.BttPrint.Image = CType(resources.GetObject("BttPrint.Image"), System.Drawing.Image)
        Me.BttPrint.Location = New System.Drawing.Point(5, 5)
        Me.BttPrint.Name = "BttPrint"
        Me.BttPrint.Size = New System.Drawing.Size(30, 30)
        Me.BttPrint.TabIndex = 1
        Me.BttPrint.UseVisualStyleBackColor = False
        '
        'FormOtchtExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(998, 698)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.PanBttPrint)
        Me.Controls.Add(Me.PanBttWinState)
        Me.Controls.Add(Me.LblFormName)
        Me.Controls.Add(Me.PanBackGround)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 700)
        Me.Name = "FormOtchtExcel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBackGround.ResumeLayout(False)
        Me.PanBackGround.PerformLayout()
        Me.PanBttWinState.ResumeLayout(False)
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBttPrint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RGrid As unvell.ReoGrid.ReoGridControl
    Friend WithEvents ButtonExclSheetPaste As System.Windows.Forms.Button
    Friend WithEvents ButtonExclSheetCopy As System.Windows.Forms.Button
    Friend WithEvents ButtonExclSheetCut As System.Windows.Forms.Button
    Friend WithEvents LblMssgNotFile As System.Windows.Forms.Label
    Friend WithEvents ButtonClearBookExcel As System.Windows.Forms.Button
    Friend WithEvents ButtonClearSheetExcel As System.Windows.Forms.Button
    Friend WithEvents ButtonOtchetSaveAs As System.Windows.Forms.Button
    Friend WithEvents BttOpenExlFile As System.Windows.Forms.Button
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents PanBttWinState As System.Windows.Forms.Panel
    Friend WithEvents BttWinState As System.Windows.Forms.Button
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblFormName As System.Windows.Forms.Label
    Friend WithEvents PanBttPrint As System.Windows.Forms.Panel
    Friend WithEvents BttPrint As System.Windows.Forms.Button

End Class
