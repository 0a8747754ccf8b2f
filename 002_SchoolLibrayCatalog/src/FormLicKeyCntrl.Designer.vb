<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLicKeyCntrl
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLicKeyCntrl))
        Me.PanBackGround = New System.Windows.Forms.Panel()
        Me.BttESC = New System.Windows.Forms.Button()
        Me.PanActInfo = New System.Windows.Forms.Panel()
        Me.LblActInfo = New System.Windows.Forms.Label()
        Me.PanTimeInfo = New System.Windows.Forms.Panel()
        Me.LblTimeInfo = New System.Windows.Forms.Label()
        Me.PicBoxTime = New System.Windows.Forms.PictureBox()
        Me.PanLockInfo = New System.Windows.Forms.Panel()
        Me.LblLockInfo = New System.Windows.Forms.Label()
        Me.PicBoxKey = New System.Windows.Forms.PictureBox()
        Me.BttBuyKey = New System.Windows.Forms.Button()
        Me.BttKeyActivate = New System.Windows.Forms.Button()
        Me.BttKeySelect = New System.Windows.Forms.Button()
        Me.PanBttClose = New System.Windows.Forms.Panel()
        Me.BttClose = New System.Windows.Forms.Button()
        Me.LblNameForm = New System.Windows.Forms.Label()
        Me.PanBackGround.SuspendLayout()
        Me.PanActInfo.SuspendLayout()
        Me.PanTimeInfo.SuspendLayout()
        CType(Me.PicBoxTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanLockInfo.SuspendLayout()
        CType(Me.PicBoxKey, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanBttClose.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanBackGround
        '
        Me.PanBackGround.BackColor = System.Drawing.Color.White
        Me.PanBackGround.Controls.Add(Me.BttESC)
        Me.PanBackGround.Controls.Add(Me.PanActInfo)
        Me.PanBackGround.Controls.Add(Me.PanTimeInfo)
        Me.PanBackGround.Controls.Add(Me.PanLockInfo)
        Me.PanBackGround.Controls.Add(Me.BttBuyKey)
        Me.PanBackGround.Controls.Add(Me.BttKeyActivate)
        Me.PanBackGround.Controls.Add(Me.BttKeySelect)
        Me.PanBackGround.Location = New System.Drawing.Point(25, 25)
        Me.PanBackGround.Name = "PanBackGround"
        Me.PanBackGround.Size = New System.Drawing.Size(800, 450)
        Me.PanBackGround.TabIndex = 0
        '
        'BttESC
        '
        Me.BttESC.Location = New System.Drawing.Point(645, 405)
        Me.BttESC.Name = "BttESC"
        Me.BttESC.Size = New System.Drawing.Size(135, 30)
        Me.BttESC.TabIndex = 5
        Me.BttESC.Text = "ВЫЙТИ"
        Me.BttESC.UseVisualStyleBackColor = True
        '
        'PanActInfo
        '
        Me.PanActInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanActInfo.Controls.Add(Me.LblActInfo)
        Me.PanActInfo.Location = New System.Drawing.Point(20, 290)
        Me.PanActInfo.Name = "PanActInfo"
        Me.PanActInfo.Size = New System.Drawing.Size(760, 100)
        Me.PanActInfo.TabIndex = 4
        '
        'LblActInfo
        '
        Me.LblActInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblActInfo.Location = New System.Drawing.Point(10, 10)
        Me.LblActInfo.Name = "LblActInfo"
        Me.LblActInfo.Size = New System.Drawing.Size(735, 80)
        Me.LblActInfo.TabIndex = 3
        Me.LblActInfo.Text = resources.GetString("LblActInfo.Text")
        '
        'PanTimeInfo
        '
        Me.PanTimeInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanTimeInfo.Controls.Add(Me.LblTimeInfo)
        Me.PanTimeInfo.Controls.Add(Me.PicBoxTime)
        Me.PanTimeInfo.Location = New System.Drawing.Point(20, 175)
        Me.PanTimeInfo.Name = "PanTimeInfo"
        Me.PanTimeInfo.Size = New System.Drawing.Size(760, 100)
        Me.PanTimeInfo.TabIndex = 3
        '
        'LblTimeInfo
        '
        Me.LblTimeInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblTimeInfo.Location = New System.Drawing.Point(100, 10)
        Me.LblTimeInfo.Name = "LblTimeInfo"
        Me.LblTimeInfo.Size = New System.Drawing.Size(645, 80)
        Me.LblTimeInfo.TabIndex = 2
        Me.LblTimeInfo.Text = "Информация о времени истечения используемого файла лицензионного ключа." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Просрочен - не просрочен"
        '
        'PicBoxTime
        '
        Me.PicBoxTime.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxTime.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.time_0000
        Me.PicBoxTime.Location = New System.Drawing.Point(10, 10)
        Me.PicBoxTime.Name = "PicBoxTime"
        Me.PicBoxTime.Size = New System.Drawing.Size(80, 80)
        Me.PicBoxTime.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxTime.TabIndex = 1
        Me.PicBoxTime.TabStop = False
        '
        'PanLockInfo
        '
        Me.PanLockInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanLockInfo.Controls.Add(Me.LblLockInfo)
        Me.PanLockInfo.Controls.Add(Me.PicBoxKey)
        Me.PanLockInfo.Location = New System.Drawing.Point(20, 60)
        Me.PanLockInfo.Name = "PanLockInfo"
        Me.PanLockInfo.Size = New System.Drawing.Size(760, 100)
        Me.PanLockInfo.TabIndex = 2
        '
        'LblLockInfo
        '
        Me.LblLockInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblLockInfo.ForeColor = System.Drawing.Color.DarkRed
        Me.LblLockInfo.Location = New System.Drawing.Point(100, 10)
        Me.LblLockInfo.Name = "LblLockInfo"
        Me.LblLockInfo.Size = New System.Drawing.Size(645, 80)
        Me.LblLockInfo.TabIndex = 1
        Me.LblLockInfo.Text = resources.GetString("LblLockInfo.Text")
        '
        'PicBoxKey
        '
        Me.PicBoxKey.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxKey.Image = Global.SchoolLibrayCatalog.My.Resources.Resource1.locked
        Me.PicBoxKey.Location = New System.Drawing.Point(10, 10)
        Me.PicBoxKey.Name = "PicBoxKey"
        Me.PicBoxKey.Size = New System.Drawing.Size(80, 80)
        Me.PicBoxKey.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxKey.TabIndex = 0
        Me.PicBoxKey.TabStop = False
        '
        'BttBuyKey
        '
        Me.BttBuyKey.Location = New System.Drawing.Point(392, 405)
        Me.BttBuyKey.Name = "BttBuyKey"
        Me.BttBuyKey.Size = New System.Drawing.Size(180, 30)
        Me.BttBuyKey.TabIndex = 7
        Me.BttBuyKey.Text = "ПРОДЛИТЬ  ЛИЦЕНЗИЮ"
        Me.BttBuyKey.UseVisualStyleBackColor = True
        '
        'BttKeyActivate
        '
        Me.BttKeyActivate.Location = New System.Drawing.Point(20, 405)
        Me.BttKeyActivate.Name = "BttKeyActivate"
        Me.BttKeyActivate.Size = New System.Drawing.Size(180, 30)
        Me.BttKeyActivate.TabIndex = 8
        Me.BttKeyActivate.Text = "АКТИВИРОВАТЬ КЛЮЧ"
        Me.BttKeyActivate.UseVisualStyleBackColor = True
        '
        'BttKeySelect
        '
        Me.BttKeySelect.Location = New System.Drawing.Point(206, 405)
        Me.BttKeySelect.Name = "BttKeySelect"
        Me.BttKeySelect.Size = New System.Drawing.Size(180, 30)
        Me.BttKeySelect.TabIndex = 6
        Me.BttKeySelect.Text = "ВЫБРАТЬ  ДРУГОЙ КЛЮЧ"
        Me.BttKeySelect.UseVisualStyleBackColor = True
        '
        'PanBttClose
        '
        Me.PanBttClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBttClose.BackColor = System.Drawing.Color.Snow
        Me.PanBttClose.Controls.Add(Me.BttClose)
        Me.PanBttClose.Location = New System.Drawing.Point(783, 5)
        Me.PanBttClose.Name = "PanBttClose"
        Me.PanBttClose.Size = New System.Drawing.Size(60, 60)
        Me.PanBttClose.TabIndex = 86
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
        Me.LblNameForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNameForm.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblNameForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNameForm.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblNameForm.Location = New System.Drawing.Point(5, 37)
        Me.LblNameForm.Name = "LblNameForm"
        Me.LblNameForm.Size = New System.Drawing.Size(820, 21)
        Me.LblNameForm.TabIndex = 87
        Me.LblNameForm.Text = "Сведения о лицензионном ключе"
        Me.LblNameForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormLicKeyCntrl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(848, 498)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanBttClose)
        Me.Controls.Add(Me.LblNameForm)
        Me.Controls.Add(Me.PanBackGround)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(850, 500)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(850, 500)
        Me.Name = "FormLicKeyCntrl"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanBackGround.ResumeLayout(False)
        Me.PanActInfo.ResumeLayout(False)
        Me.PanTimeInfo.ResumeLayout(False)
        CType(Me.PicBoxTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanLockInfo.ResumeLayout(False)
        CType(Me.PicBoxKey, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBttClose.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNameForm As System.Windows.Forms.Label
    Friend WithEvents PicBoxTime As System.Windows.Forms.PictureBox
    Friend WithEvents PicBoxKey As System.Windows.Forms.PictureBox
    Friend WithEvents PanTimeInfo As System.Windows.Forms.Panel
    Friend WithEvents PanLockInfo As System.Windows.Forms.Panel
    Friend WithEvents PanActInfo As System.Windows.Forms.Panel
    Friend WithEvents BttBuyKey As System.Windows.Forms.Button
    Friend WithEvents BttKeySelect As System.Windows.Forms.Button
    Friend WithEvents BttESC As System.Windows.Forms.Button
    Friend WithEvents LblLockInfo As System.Windows.Forms.Label
    Friend WithEvents LblTimeInfo As System.Windows.Forms.Label
    Friend WithEvents LblActInfo As System.Windows.Forms.Label
    Friend WithEvents BttKeyActivate As System.Windows.Forms.Button
End Class
