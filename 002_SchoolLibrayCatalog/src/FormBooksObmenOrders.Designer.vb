<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBooksObmenOrders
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
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.TxBoxOwner = New System.Windows.Forms.TextBox()
        Me.LblOwnerHdr = New System.Windows.Forms.Label()
        Me.TxBoxOrdr = New System.Windows.Forms.TextBox()
        Me.LblOrdrHdr = New System.Windows.Forms.Label()
        Me.PanBttClose.SuspendLayout()
        Me.PanBackGround.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(633, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 1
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
        Me.BttClose.TabIndex = 0
        Me.BttClose.Text = "X"
        Me.BttClose.UseVisualStyleBackColor = False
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
        Me.LblNameForm.Size = New System.Drawing.Size(670, 21)
        Me.LblNameForm.TabIndex = 100
        Me.LblNameForm.Text = "Карточка бронирования учебника"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.TxBoxOwner)
        Me.PanBackGround.Controls.Add(Me.LblOwnerHdr)
        Me.PanBackGround.Controls.Add(Me.TxBoxOrdr)
        Me.PanBackGround.Controls.Add(Me.LblOrdrHdr)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(650, 450)
        Me.PanBackGround.TabIndex = 3
        '
        'TxBoxOwner
        '
        Me.TxBoxOwner.BackColor = System.Drawing.Color.White
        Me.TxBoxOwner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxOwner.Font = New System.Drawing.Font("Lucida Console", 12.0!)
        Me.TxBoxOwner.ForeColor = System.Drawing.Color.DimGray
        Me.TxBoxOwner.Location = New System.Drawing.Point(25, 80)
        Me.TxBoxOwner.MaxLength = 500
        Me.TxBoxOwner.Multiline = True
        Me.TxBoxOwner.Name = "TxBoxOwner"
        Me.TxBoxOwner.ReadOnly = True
        Me.TxBoxOwner.Size = New System.Drawing.Size(600, 70)
        Me.TxBoxOwner.TabIndex = 3
        '
        'LblOwnerHdr
        '
        Me.LblOwnerHdr.AutoSize = True
        Me.LblOwnerHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblOwnerHdr.Location = New System.Drawing.Point(20, 50)
        Me.LblOwnerHdr.Name = "LblOwnerHdr"
        Me.LblOwnerHdr.Size = New System.Drawing.Size(299, 25)
        Me.LblOwnerHdr.TabIndex = 2
        Me.LblOwnerHdr.Text = "Сведения об ОУ - владельце"
        '
        'TxBoxOrdr
        '
        Me.TxBoxOrdr.BackColor = System.Drawing.Color.White
        Me.TxBoxOrdr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxBoxOrdr.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TxBoxOrdr.ForeColor = System.Drawing.Color.DimGray
        Me.TxBoxOrdr.Location = New System.Drawing.Point(25, 205)
        Me.TxBoxOrdr.MaxLength = 2500
        Me.TxBoxOrdr.Multiline = True
        Me.TxBoxOrdr.Name = "TxBoxOrdr"
        Me.TxBoxOrdr.ReadOnly = True
        Me.TxBoxOrdr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxBoxOrdr.Size = New System.Drawing.Size(600, 220)
        Me.TxBoxOrdr.TabIndex = 0
        '
        'LblOrdrHdr
        '
        Me.LblOrdrHdr.AutoSize = True
        Me.LblOrdrHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblOrdrHdr.Location = New System.Drawing.Point(20, 175)
        Me.LblOrdrHdr.Name = "LblOrdrHdr"
        Me.LblOrdrHdr.Size = New System.Drawing.Size(362, 25)
        Me.LblOrdrHdr.TabIndex = 1
        Me.LblOrdrHdr.Text = "Сведения об ОУ, открывших бронь"
        '
        'FormBooksObmenOrders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BttClose
        Me.ClientSize = New System.Drawing.Size(698, 498)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGround)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(700, 500)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(700, 500)
        Me.Name = "FormBooksObmenOrders"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBttClose.ResumeLayout(False)
        Me.PanBackGround.ResumeLayout(False)
        Me.PanBackGround.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents LblOrdrHdr As System.Windows.Forms.Label
    Friend WithEvents TxBoxOrdr As System.Windows.Forms.TextBox
    Friend WithEvents LblOwnerHdr As System.Windows.Forms.Label
    Friend WithEvents TxBoxOwner As System.Windows.Forms.TextBox
End Class
