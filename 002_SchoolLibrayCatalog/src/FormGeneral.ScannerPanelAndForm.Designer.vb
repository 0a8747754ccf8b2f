Partial Class FormGeneral
    Inherits System.Windows.Forms.Form

    'NOTE: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGeneral))
        '
        'BttBlRec02Wite
        '
        Me.BttBlRec02Wite.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BttBlRec02Wite.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttBlRec02Wite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlRec02Wite.Location = New System.Drawing.Point(370, 10)
        Me.BttBlRec02Wite.Name = "BttBlRec02Wite"
        Me.BttBlRec02Wite.Size = New System.Drawing.Size(25, 25)
        Me.BttBlRec02Wite.TabIndex = 28
        Me.BttBlRec02Wite.TabStop = False
        Me.BttBlRec02Wite.UseVisualStyleBackColor = False
        '
        'PanBlackRec02
        '
        Me.PanBlackRec02.BackColor = System.Drawing.Color.LightGray
        Me.PanBlackRec02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanBlackRec02.Controls.Add(Me.PanBlackRec02_1)
        Me.PanBlackRec02.Location = New System.Drawing.Point(110, 245)
        Me.PanBlackRec02.Name = "PanBlackRec02"
        Me.PanBlackRec02.Size = New System.Drawing.Size(440, 210)
        Me.PanBlackRec02.TabIndex = 32
        Me.PanBlackRec02.Visible = False
        '
        'PanBlackRec02_1
        '
        Me.PanBlackRec02_1.BackColor = System.Drawing.Color.White
        Me.PanBlackRec02_1.Controls.Add(Me.BttBlRecMinus02)
        Me.PanBlackRec02_1.Controls.Add(Me.TxBoxBlackRec02)
        Me.PanBlackRec02_1.Controls.Add(Me.BttBlRec02Red)
        Me.PanBlackRec02_1.Controls.Add(Me.BttBlRec02Green)
        Me.PanBlackRec02_1.Controls.Add(Me.BttBlRec02Wite)
        Me.PanBlackRec02_1.Location = New System.Drawing.Point(15, 15)
        Me.PanBlackRec02_1.Name = "PanBlackRec02_1"
        Me.PanBlackRec02_1.Size = New System.Drawing.Size(410, 180)
        Me.PanBlackRec02_1.TabIndex = 34
        '
        'BttBlRecMinus02
        '
        Me.BttBlRecMinus02.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BttBlRecMinus02.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlRecMinus02.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BttBlRecMinus02.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttBlRecMinus02.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BttBlRecMinus02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlRecMinus02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttBlRecMinus02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttBlRecMinus02.Location = New System.Drawing.Point(370, 140)
        Me.BttBlRecMinus02.Name = "BttBlRecMinus02"
        Me.BttBlRecMinus02.Size = New System.Drawing.Size(25, 25)
        Me.BttBlRecMinus02.TabIndex = 35
        Me.BttBlRecMinus02.TabStop = False
        Me.BttBlRecMinus02.Text = "X"
        Me.BttBlRecMinus02.UseVisualStyleBackColor = False
        '
        'PanBlackRec03
        '
        Me.PanBlackRec03.BackColor = System.Drawing.Color.LightGray
        Me.PanBlackRec03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanBlackRec03.Controls.Add(Me.PanBlackRec03_1)
        Me.PanBlackRec03.Location = New System.Drawing.Point(220, 400)
        Me.PanBlackRec03.Name = "PanBlackRec03"
        Me.PanBlackRec03.Size = New System.Drawing.Size(440, 210)
        Me.PanBlackRec03.TabIndex = 33
        Me.PanBlackRec03.Visible = False
        '
        'PanBlackRec03_1
        '
        Me.PanBlackRec03_1.BackColor = System.Drawing.Color.White
        Me.PanBlackRec03_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanBlackRec03_1.Controls.Add(Me.BttBlRecMinus03)
        Me.PanBlackRec03_1.Controls.Add(Me.TxBoxBlackRec03)
        Me.PanBlackRec03_1.Controls.Add(Me.BttBlRec03Green)
        Me.PanBlackRec03_1.Controls.Add(Me.BttBlRec03Red)
        Me.PanBlackRec03_1.Controls.Add(Me.BttBlRec03Wite)
        Me.PanBlackRec03_1.Location = New System.Drawing.Point(15, 15)
        Me.PanBlackRec03_1.Name = "PanBlackRec03_1"
        Me.PanBlackRec03_1.Size = New System.Drawing.Size(410, 180)
        Me.PanBlackRec03_1.TabIndex = 33
        '
        'BttBlRecMinus03
        '
        Me.BttBlRecMinus03.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BttBlRecMinus03.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlRecMinus03.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.BttBlRecMinus03.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttBlRecMinus03.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BttBlRecMinus03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlRecMinus03.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttBlRecMinus03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BttBlRecMinus03.Location = New System.Drawing.Point(370, 140)
        Me.BttBlRecMinus03.Name = "BttBlRecMinus03"
        Me.BttBlRecMinus03.Size = New System.Drawing.Size(25, 25)
        Me.BttBlRecMinus03.TabIndex = 35
        Me.BttBlRecMinus03.TabStop = False
        Me.BttBlRecMinus03.Text = "X"
        Me.BttBlRecMinus03.UseVisualStyleBackColor = False
        '
        'LblIndicationMode
        '
        Me.LblIndicationMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblIndicationMode.BackColor = System.Drawing.Color.Bisque
        Me.LblIndicationMode.Location = New System.Drawing.Point(2, 624)
        Me.LblIndicationMode.Name = "LblIndicationMode"
        Me.LblIndicationMode.Size = New System.Drawing.Size(1080, 10)
        Me.LblIndicationMode.TabIndex = 44
        Me.LblIndicationMode.Visible = False
        '
        'PanBarCode
        '
        Me.PanBarCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanBarCode.BackColor = System.Drawing.Color.White
        Me.PanBarCode.Controls.Add(Me.Panel1)
        Me.PanBarCode.Controls.Add(Me.Label1)
        Me.PanBarCode.Location = New System.Drawing.Point(0, 85)
        Me.PanBarCode.Name = "PanBarCode"
        Me.PanBarCode.Size = New System.Drawing.Size(250, 542)
        Me.PanBarCode.TabIndex = 46
        Me.PanBarCode.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Coral
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Location = New System.Drawing.Point(205, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(35, 35)
        Me.Panel1.TabIndex = 96
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(5, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 25)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "X"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(5, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 21)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "Сканер штрихкода"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxBoxBarCodeCmd
        '
        Me.TxBoxBarCodeCmd.Location = New System.Drawing.Point(455, 90)
        Me.TxBoxBarCodeCmd.Name = "TxBoxBarCodeCmd"
        Me.TxBoxBarCodeCmd.Size = New System.Drawing.Size(188, 20)
        Me.TxBoxBarCodeCmd.TabIndex = 500
        Me.TxBoxBarCodeCmd.TabStop = False
        Me.TxBoxBarCodeCmd.Visible = False
        '
        'FormGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1084, 662)
        Me.Controls.Add(Me.PanBarCode)
        Me.Controls.Add(Me.TxBoxBarCodeCmd)
        Me.Controls.Add(Me.PanStatusBar)
        Me.Controls.Add(Me.LblIndicationMode)
        Me.Controls.Add(Me.PanBlackRec03)
        Me.Controls.Add(Me.PanBlackRec02)
        Me.Controls.Add(Me.PanBlackRec01)
        Me.Controls.Add(Me.TPanSmallSdw)
        Me.Controls.Add(Me.Menu1)
        Me.Controls.Add(Me.TPanLargeSdw)
        Me.Controls.Add(Me.PanInfoBackGrnd)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.Menu1
        Me.MinimumSize = New System.Drawing.Size(900, 500)
        Me.Name = "FormGeneral"
        Me.Opacity = 0.0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Школьная БИБЛИОТЕКА (учбн)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Menu1.ResumeLayout(False)
        Me.Menu1.PerformLayout()
        Me.TPanSmallSdw.ResumeLayout(False)
        Me.TPanSmall.ResumeLayout(False)
        Me.TPanLargeSdw.ResumeLayout(False)
        Me.TPanLarge.ResumeLayout(False)
        Me.PanStatusBar.ResumeLayout(False)
        Me.PanStatusBar.PerformLayout()
        CType(Me.PicBoxSeeNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxSeeDolg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxSrvCnctOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxSrvCnctOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxLanDbConnct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanMessage.ResumeLayout(False)
        Me.PanMessageClose.ResumeLayout(False)
        Me.PanMyNotes.ResumeLayout(False)
        Me.PanMyNotesClose.ResumeLayout(False)
        Me.PanVersionInfo.ResumeLayout(False)
        Me.PanVersionInfoClose.ResumeLayout(False)
        Me.PanHelper.ResumeLayout(False)
        Me.PanHelperClose.ResumeLayout(False)
        Me.PanDolgi.ResumeLayout(False)
        Me.PanDolgiClose.ResumeLayout(False)
        CType(Me.DGVDlgAbnmUch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVDlgAbnmPrpd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVDlgKlss, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanInfoBackGrnd.ResumeLayout(False)
        CType(Me.PicBoxNew01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanBlackRec01.ResumeLayout(False)
        Me.PanBlackRec01_1.ResumeLayout(False)
        Me.PanBlackRec01_1.PerformLayout()
        Me.PanBlackRec02.ResumeLayout(False)
        Me.PanBlackRec02_1.ResumeLayout(False)
        Me.PanBlackRec02_1.PerformLayout()
        Me.PanBlackRec03.ResumeLayout(False)
        Me.PanBlackRec03_1.ResumeLayout(False)
        Me.PanBlackRec03_1.PerformLayout()
        Me.PanBarCode.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
