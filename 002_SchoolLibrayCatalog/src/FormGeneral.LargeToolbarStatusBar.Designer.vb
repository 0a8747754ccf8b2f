Partial Class FormGeneral
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGeneral))
        '
        'BttBlackRec48
        '
        Me.BttBlackRec48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttBlackRec48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttBlackRec48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttBlackRec48.Image = CType(resources.GetObject("BttBlackRec48.Image"), System.Drawing.Image)
        Me.BttBlackRec48.Location = New System.Drawing.Point(1028, 4)
        Me.BttBlackRec48.Name = "BttBlackRec48"
        Me.BttBlackRec48.Size = New System.Drawing.Size(50, 50)
        Me.BttBlackRec48.TabIndex = 58
        Me.BttBlackRec48.TabStop = False
        Me.BttBlackRec48.UseVisualStyleBackColor = True
        '
        'BttMnuOtchtObespech48
        '
        Me.BttMnuOtchtObespech48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuOtchtObespech48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOtchtObespech48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuOtchtObespech48.Image = CType(resources.GetObject("BttMnuOtchtObespech48.Image"), System.Drawing.Image)
        Me.BttMnuOtchtObespech48.Location = New System.Drawing.Point(1181, 4)
        Me.BttMnuOtchtObespech48.Name = "BttMnuOtchtObespech48"
        Me.BttMnuOtchtObespech48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuOtchtObespech48.TabIndex = 57
        Me.BttMnuOtchtObespech48.UseVisualStyleBackColor = True
        '
        'BttMnuSpisanie48
        '
        Me.BttMnuSpisanie48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuSpisanie48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSpisanie48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuSpisanie48.Image = CType(resources.GetObject("BttMnuSpisanie48.Image"), System.Drawing.Image)
        Me.BttMnuSpisanie48.Location = New System.Drawing.Point(1019, 4)
        Me.BttMnuSpisanie48.Name = "BttMnuSpisanie48"
        Me.BttMnuSpisanie48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuSpisanie48.TabIndex = 0
        Me.BttMnuSpisanie48.TabStop = False
        Me.BttMnuSpisanie48.UseVisualStyleBackColor = True
        '
        'BttMnuDolgInfo48
        '
        Me.BttMnuDolgInfo48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuDolgInfo48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuDolgInfo48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuDolgInfo48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuDolgInfo48.Image = CType(resources.GetObject("BttMnuDolgInfo48.Image"), System.Drawing.Image)
        Me.BttMnuDolgInfo48.Location = New System.Drawing.Point(911, 4)
        Me.BttMnuDolgInfo48.Name = "BttMnuDolgInfo48"
        Me.BttMnuDolgInfo48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuDolgInfo48.TabIndex = 0
        Me.BttMnuDolgInfo48.TabStop = False
        Me.BttMnuDolgInfo48.UseVisualStyleBackColor = True
        '
        'BttMnuOtchety48
        '
        Me.BttMnuOtchety48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuOtchety48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuOtchety48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOtchety48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuOtchety48.Image = CType(resources.GetObject("BttMnuOtchety48.Image"), System.Drawing.Image)
        Me.BttMnuOtchety48.Location = New System.Drawing.Point(1235, 4)
        Me.BttMnuOtchety48.Name = "BttMnuOtchety48"
        Me.BttMnuOtchety48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuOtchety48.TabIndex = 0
        Me.BttMnuOtchety48.TabStop = False
        Me.BttMnuOtchety48.UseVisualStyleBackColor = True
        '
        'BttMnuPostuplenie48
        '
        Me.BttMnuPostuplenie48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuPostuplenie48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuPostuplenie48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuPostuplenie48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuPostuplenie48.Image = CType(resources.GetObject("BttMnuPostuplenie48.Image"), System.Drawing.Image)
        Me.BttMnuPostuplenie48.Location = New System.Drawing.Point(965, 4)
        Me.BttMnuPostuplenie48.Name = "BttMnuPostuplenie48"
        Me.BttMnuPostuplenie48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuPostuplenie48.TabIndex = 0
        Me.BttMnuPostuplenie48.TabStop = False
        Me.BttMnuPostuplenie48.UseVisualStyleBackColor = True
        '
        'BttMnuPotrebnost48
        '
        Me.BttMnuPotrebnost48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuPotrebnost48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuPotrebnost48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuPotrebnost48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuPotrebnost48.Image = CType(resources.GetObject("BttMnuPotrebnost48.Image"), System.Drawing.Image)
        Me.BttMnuPotrebnost48.Location = New System.Drawing.Point(1127, 4)
        Me.BttMnuPotrebnost48.Name = "BttMnuPotrebnost48"
        Me.BttMnuPotrebnost48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuPotrebnost48.TabIndex = 0
        Me.BttMnuPotrebnost48.TabStop = False
        Me.BttMnuPotrebnost48.UseVisualStyleBackColor = True
        '
        'BttMnuObmen48
        '
        Me.BttMnuObmen48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuObmen48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuObmen48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuObmen48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuObmen48.Image = CType(resources.GetObject("BttMnuObmen48.Image"), System.Drawing.Image)
        Me.BttMnuObmen48.Location = New System.Drawing.Point(1073, 4)
        Me.BttMnuObmen48.Name = "BttMnuObmen48"
        Me.BttMnuObmen48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuObmen48.TabIndex = 0
        Me.BttMnuObmen48.TabStop = False
        Me.BttMnuObmen48.UseVisualStyleBackColor = True
        '
        'BttMnuSelectionBooks48
        '
        Me.BttMnuSelectionBooks48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuSelectionBooks48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuSelectionBooks48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSelectionBooks48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuSelectionBooks48.Image = CType(resources.GetObject("BttMnuSelectionBooks48.Image"), System.Drawing.Image)
        Me.BttMnuSelectionBooks48.Location = New System.Drawing.Point(847, 4)
        Me.BttMnuSelectionBooks48.Name = "BttMnuSelectionBooks48"
        Me.BttMnuSelectionBooks48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuSelectionBooks48.TabIndex = 46
        Me.BttMnuSelectionBooks48.TabStop = False
        Me.BttMnuSelectionBooks48.UseVisualStyleBackColor = True
        '
        'BttMnuOpenListBookCard48
        '
        Me.BttMnuOpenListBookCard48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuOpenListBookCard48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuOpenListBookCard48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOpenListBookCard48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuOpenListBookCard48.Image = CType(resources.GetObject("BttMnuOpenListBookCard48.Image"), System.Drawing.Image)
        Me.BttMnuOpenListBookCard48.Location = New System.Drawing.Point(739, 4)
        Me.BttMnuOpenListBookCard48.Name = "BttMnuOpenListBookCard48"
        Me.BttMnuOpenListBookCard48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuOpenListBookCard48.TabIndex = 45
        Me.BttMnuOpenListBookCard48.TabStop = False
        Me.BttMnuOpenListBookCard48.UseVisualStyleBackColor = True
        '
        'BttMnuBookGranted48
        '
        Me.BttMnuBookGranted48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuBookGranted48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuBookGranted48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuBookGranted48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuBookGranted48.Image = CType(resources.GetObject("BttMnuBookGranted48.Image"), System.Drawing.Image)
        Me.BttMnuBookGranted48.Location = New System.Drawing.Point(793, 4)
        Me.BttMnuBookGranted48.Name = "BttMnuBookGranted48"
        Me.BttMnuBookGranted48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuBookGranted48.TabIndex = 44
        Me.BttMnuBookGranted48.TabStop = False
        Me.BttMnuBookGranted48.UseVisualStyleBackColor = True
        '
        'BttMnuCreateBookCard48
        '
        Me.BttMnuCreateBookCard48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuCreateBookCard48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuCreateBookCard48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuCreateBookCard48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuCreateBookCard48.Image = CType(resources.GetObject("BttMnuCreateBookCard48.Image"), System.Drawing.Image)
        Me.BttMnuCreateBookCard48.Location = New System.Drawing.Point(685, 4)
        Me.BttMnuCreateBookCard48.Name = "BttMnuCreateBookCard48"
        Me.BttMnuCreateBookCard48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuCreateBookCard48.TabIndex = 54
        Me.BttMnuCreateBookCard48.TabStop = False
        Me.BttMnuCreateBookCard48.UseVisualStyleBackColor = True
        '
        'BttMnuSeeShortDB48
        '
        Me.BttMnuSeeShortDB48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuSeeShortDB48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuSeeShortDB48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSeeShortDB48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuSeeShortDB48.Image = CType(resources.GetObject("BttMnuSeeShortDB48.Image"), System.Drawing.Image)
        Me.BttMnuSeeShortDB48.Location = New System.Drawing.Point(631, 4)
        Me.BttMnuSeeShortDB48.Name = "BttMnuSeeShortDB48"
        Me.BttMnuSeeShortDB48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuSeeShortDB48.TabIndex = 43
        Me.BttMnuSeeShortDB48.TabStop = False
        Me.BttMnuSeeShortDB48.UseVisualStyleBackColor = True
        '
        'BttMnuSeeExistDB48
        '
        Me.BttMnuSeeExistDB48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuSeeExistDB48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuSeeExistDB48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSeeExistDB48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuSeeExistDB48.Image = CType(resources.GetObject("BttMnuSeeExistDB48.Image"), System.Drawing.Image)
        Me.BttMnuSeeExistDB48.Location = New System.Drawing.Point(577, 4)
        Me.BttMnuSeeExistDB48.Name = "BttMnuSeeExistDB48"
        Me.BttMnuSeeExistDB48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuSeeExistDB48.TabIndex = 41
        Me.BttMnuSeeExistDB48.TabStop = False
        Me.BttMnuSeeExistDB48.UseVisualStyleBackColor = True
        '
        'BttMnuEditKlassCard48
        '
        Me.BttMnuEditKlassCard48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuEditKlassCard48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuEditKlassCard48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuEditKlassCard48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuEditKlassCard48.Image = CType(resources.GetObject("BttMnuEditKlassCard48.Image"), System.Drawing.Image)
        Me.BttMnuEditKlassCard48.Location = New System.Drawing.Point(513, 4)
        Me.BttMnuEditKlassCard48.Name = "BttMnuEditKlassCard48"
        Me.BttMnuEditKlassCard48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuEditKlassCard48.TabIndex = 39
        Me.BttMnuEditKlassCard48.TabStop = False
        Me.BttMnuEditKlassCard48.UseVisualStyleBackColor = True
        '
        'BttMnuOpenKlassCard48
        '
        Me.BttMnuOpenKlassCard48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuOpenKlassCard48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuOpenKlassCard48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOpenKlassCard48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuOpenKlassCard48.Image = CType(resources.GetObject("BttMnuOpenKlassCard48.Image"), System.Drawing.Image)
        Me.BttMnuOpenKlassCard48.Location = New System.Drawing.Point(459, 4)
        Me.BttMnuOpenKlassCard48.Name = "BttMnuOpenKlassCard48"
        Me.BttMnuOpenKlassCard48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuOpenKlassCard48.TabIndex = 38
        Me.BttMnuOpenKlassCard48.TabStop = False
        Me.BttMnuOpenKlassCard48.UseVisualStyleBackColor = True
        '
        'BttMnuCreateNewUchYear48
        '
        Me.BttMnuCreateNewUchYear48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuCreateNewUchYear48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuCreateNewUchYear48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuCreateNewUchYear48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuCreateNewUchYear48.Image = CType(resources.GetObject("BttMnuCreateNewUchYear48.Image"), System.Drawing.Image)
        Me.BttMnuCreateNewUchYear48.Location = New System.Drawing.Point(351, 4)
        Me.BttMnuCreateNewUchYear48.Name = "BttMnuCreateNewUchYear48"
        Me.BttMnuCreateNewUchYear48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuCreateNewUchYear48.TabIndex = 37
        Me.BttMnuCreateNewUchYear48.TabStop = False
        Me.BttMnuCreateNewUchYear48.UseVisualStyleBackColor = True
        '
        'BttMnuDestroyUchYear48
        '
        Me.BttMnuDestroyUchYear48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuDestroyUchYear48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuDestroyUchYear48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuDestroyUchYear48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuDestroyUchYear48.Image = CType(resources.GetObject("BttMnuDestroyUchYear48.Image"), System.Drawing.Image)
        Me.BttMnuDestroyUchYear48.Location = New System.Drawing.Point(405, 4)
        Me.BttMnuDestroyUchYear48.Name = "BttMnuDestroyUchYear48"
        Me.BttMnuDestroyUchYear48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuDestroyUchYear48.TabIndex = 36
        Me.BttMnuDestroyUchYear48.TabStop = False
        Me.BttMnuDestroyUchYear48.UseVisualStyleBackColor = True
        '
        'BttMnuEditPhotoPrepod48
        '
        Me.BttMnuEditPhotoPrepod48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuEditPhotoPrepod48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuEditPhotoPrepod48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuEditPhotoPrepod48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuEditPhotoPrepod48.Image = CType(resources.GetObject("BttMnuEditPhotoPrepod48.Image"), System.Drawing.Image)
        Me.BttMnuEditPhotoPrepod48.Location = New System.Drawing.Point(285, 4)
        Me.BttMnuEditPhotoPrepod48.Name = "BttMnuEditPhotoPrepod48"
        Me.BttMnuEditPhotoPrepod48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuEditPhotoPrepod48.TabIndex = 35
        Me.BttMnuEditPhotoPrepod48.TabStop = False
        Me.BttMnuEditPhotoPrepod48.UseVisualStyleBackColor = True
        '
        'BttMnuRemoveOnePrepod48
        '
        Me.BttMnuRemoveOnePrepod48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuRemoveOnePrepod48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuRemoveOnePrepod48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuRemoveOnePrepod48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuRemoveOnePrepod48.Image = CType(resources.GetObject("BttMnuRemoveOnePrepod48.Image"), System.Drawing.Image)
        Me.BttMnuRemoveOnePrepod48.Location = New System.Drawing.Point(231, 4)
        Me.BttMnuRemoveOnePrepod48.Name = "BttMnuRemoveOnePrepod48"
        Me.BttMnuRemoveOnePrepod48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuRemoveOnePrepod48.TabIndex = 34
        Me.BttMnuRemoveOnePrepod48.TabStop = False
        Me.BttMnuRemoveOnePrepod48.UseVisualStyleBackColor = True
        '
        'BttMnuAddOnePrepod48
        '
        Me.BttMnuAddOnePrepod48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuAddOnePrepod48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuAddOnePrepod48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuAddOnePrepod48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuAddOnePrepod48.Image = CType(resources.GetObject("BttMnuAddOnePrepod48.Image"), System.Drawing.Image)
        Me.BttMnuAddOnePrepod48.Location = New System.Drawing.Point(177, 4)
        Me.BttMnuAddOnePrepod48.Name = "BttMnuAddOnePrepod48"
        Me.BttMnuAddOnePrepod48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuAddOnePrepod48.TabIndex = 33
        Me.BttMnuAddOnePrepod48.TabStop = False
        Me.BttMnuAddOnePrepod48.UseVisualStyleBackColor = True
        '
        'BttMnuEditListPrepod48
        '
        Me.BttMnuEditListPrepod48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuEditListPrepod48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuEditListPrepod48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuEditListPrepod48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuEditListPrepod48.Image = CType(resources.GetObject("BttMnuEditListPrepod48.Image"), System.Drawing.Image)
        Me.BttMnuEditListPrepod48.Location = New System.Drawing.Point(123, 4)
        Me.BttMnuEditListPrepod48.Name = "BttMnuEditListPrepod48"
        Me.BttMnuEditListPrepod48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuEditListPrepod48.TabIndex = 32
        Me.BttMnuEditListPrepod48.TabStop = False
        Me.BttMnuEditListPrepod48.UseVisualStyleBackColor = True
        '
        'BttMnuSaveFile48
        '
        Me.BttMnuSaveFile48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuSaveFile48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuSaveFile48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuSaveFile48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuSaveFile48.Image = CType(resources.GetObject("BttMnuSaveFile48.Image"), System.Drawing.Image)
        Me.BttMnuSaveFile48.Location = New System.Drawing.Point(57, 4)
        Me.BttMnuSaveFile48.Name = "BttMnuSaveFile48"
        Me.BttMnuSaveFile48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuSaveFile48.TabIndex = 42
        Me.BttMnuSaveFile48.TabStop = False
        Me.BttMnuSaveFile48.UseVisualStyleBackColor = True
        '
        'BttMnuOpenFile48
        '
        Me.BttMnuOpenFile48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BttMnuOpenFile48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BttMnuOpenFile48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttMnuOpenFile48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMnuOpenFile48.Image = CType(resources.GetObject("BttMnuOpenFile48.Image"), System.Drawing.Image)
        Me.BttMnuOpenFile48.Location = New System.Drawing.Point(3, 4)
        Me.BttMnuOpenFile48.Name = "BttMnuOpenFile48"
        Me.BttMnuOpenFile48.Size = New System.Drawing.Size(50, 50)
        Me.BttMnuOpenFile48.TabIndex = 55
        Me.BttMnuOpenFile48.TabStop = False
        Me.BttMnuOpenFile48.UseVisualStyleBackColor = True
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape20, Me.LineShape19, Me.LineShape18, Me.LineShape17, Me.LineShape16, Me.LineShape15, Me.LineShape14, Me.LineShape13, Me.LineShape12, Me.LineShape11})
        Me.ShapeContainer2.Size = New System.Drawing.Size(1079, 58)
        Me.ShapeContainer2.TabIndex = 56
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape20
        '
        Me.LineShape20.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape20.Name = "LineShape20"
        Me.LineShape20.X1 = 1293
        Me.LineShape20.X2 = 1293
        Me.LineShape20.Y1 = 4
        Me.LineShape20.Y2 = 53
        '
        'LineShape19
        '
        Me.LineShape19.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape19.Name = "LineShape19"
        Me.LineShape19.X1 = 1290
        Me.LineShape19.X2 = 1290
        Me.LineShape19.Y1 = 4
        Me.LineShape19.Y2 = 53
        '
        'LineShape18
        '
        Me.LineShape18.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape18.Name = "LineShape18"
        Me.LineShape18.X1 = 902
        Me.LineShape18.X2 = 902
        Me.LineShape18.Y1 = 4
        Me.LineShape18.Y2 = 53
        '
        'LineShape17
        '
        Me.LineShape17.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape17.Name = "LineShape17"
        Me.LineShape17.X1 = 905
        Me.LineShape17.X2 = 905
        Me.LineShape17.Y1 = 4
        Me.LineShape17.Y2 = 53
        '
        'LineShape16
        '
        Me.LineShape16.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape16.Name = "LineShape16"
        Me.LineShape16.X1 = 572
        Me.LineShape16.X2 = 572
        Me.LineShape16.Y1 = 4
        Me.LineShape16.Y2 = 53
        '
        'LineShape15
        '
        Me.LineShape15.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape15.Name = "LineShape15"
        Me.LineShape15.X1 = 569
        Me.LineShape15.X2 = 569
        Me.LineShape15.Y1 = 4
        Me.LineShape15.Y2 = 53
        '
        'LineShape14
        '
        Me.LineShape14.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.X1 = 341
        Me.LineShape14.X2 = 341
        Me.LineShape14.Y1 = 4
        Me.LineShape14.Y2 = 53
        '
        'LineShape13
        '
        Me.LineShape13.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.X1 = 344
        Me.LineShape13.X2 = 344
        Me.LineShape13.Y1 = 4
        Me.LineShape13.Y2 = 53
        '
        'LineShape12
        '
        Me.LineShape12.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 116
        Me.LineShape12.X2 = 116
        Me.LineShape12.Y1 = 4
        Me.LineShape12.Y2 = 53
        '
        'LineShape11
        '
        Me.LineShape11.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 113
        Me.LineShape11.X2 = 113
        Me.LineShape11.Y1 = 4
        Me.LineShape11.Y2 = 53
        '
        'TimerNotes
        '
        Me.TimerNotes.Interval = 10000
        '
        'PanStatusBar
        '
        Me.PanStatusBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanStatusBar.BackColor = System.Drawing.Color.Gainsboro
        Me.PanStatusBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanStatusBar.Controls.Add(Me.PicBoxSeeNotes)
        Me.PanStatusBar.Controls.Add(Me.PicBoxSeeDolg)
        Me.PanStatusBar.Controls.Add(Me.PicBoxSrvCnctOn)
        Me.PanStatusBar.Controls.Add(Me.PicBoxSrvCnctOff)
        Me.PanStatusBar.Controls.Add(Me.LblStatusInfoMove)
        Me.PanStatusBar.Controls.Add(Me.LblStatusProg)
        Me.PanStatusBar.Controls.Add(Me.LblStatusLicKey)
        Me.PanStatusBar.Controls.Add(Me.PicBoxLanDbConnct)
        Me.PanStatusBar.Location = New System.Drawing.Point(2, 628)
        Me.PanStatusBar.Name = "PanStatusBar"
        Me.PanStatusBar.Size = New System.Drawing.Size(1083, 34)
        Me.PanStatusBar.TabIndex = 7
        '
        'PicBoxSeeNotes
        '
        Me.PicBoxSeeNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxSeeNotes.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxSeeNotes.BackgroundImage = CType(resources.GetObject("PicBoxSeeNotes.BackgroundImage"), System.Drawing.Image)
        Me.PicBoxSeeNotes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicBoxSeeNotes.Location = New System.Drawing.Point(1049, 0)
        Me.PicBoxSeeNotes.Name = "PicBoxSeeNotes"
        Me.PicBoxSeeNotes.Size = New System.Drawing.Size(32, 32)
        Me.PicBoxSeeNotes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicBoxSeeNotes.TabIndex = 11
        Me.PicBoxSeeNotes.TabStop = False
        Me.PicBoxSeeNotes.Visible = False
        '
        'PicBoxSeeDolg
        '
        Me.PicBoxSeeDolg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxSeeDolg.BackColor = System.Drawing.Color.Transparent
        Me.PicBoxSeeDolg.BackgroundImage = CType(resources.GetObject("PicBoxSeeDolg.BackgroundImage"), System.Drawing.Image)
        Me.PicBoxSeeDolg.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicBoxSeeDolg.Location = New System.Drawing.Point(1049, 0)
        Me.PicBoxSeeDolg.Name = "PicBoxSeeDolg"
        Me.PicBoxSeeDolg.Size = New System.Drawing.Size(32, 32)
        Me.PicBoxSeeDolg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicBoxSeeDolg.TabIndex = 12
        Me.PicBoxSeeDolg.TabStop = False
        Me.PicBoxSeeDolg.Visible = False
        '
        'PicBoxSrvCnctOn
        '
        Me.PicBoxSrvCnctOn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PicBoxSrvCnctOn.BackColor = System.Drawing.Color.Gainsboro
        Me.PicBoxSrvCnctOn.BackgroundImage = CType(resources.GetObject("PicBoxSrvCnctOn.BackgroundImage"), System.Drawing.Image)
        Me.PicBoxSrvCnctOn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicBoxSrvCnctOn.Location = New System.Drawing.Point(0, 0)
        Me.PicBoxSrvCnctOn.Name = "PicBoxSrvCnctOn"
        Me.PicBoxSrvCnctOn.Size = New System.Drawing.Size(32, 32)
        Me.PicBoxSrvCnctOn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicBoxSrvCnctOn.TabIndex = 10
        Me.PicBoxSrvCnctOn.TabStop = False
        Me.PicBoxSrvCnctOn.Visible = False
        '
        'PicBoxSrvCnctOff
        '
        Me.PicBoxSrvCnctOff.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PicBoxSrvCnctOff.BackColor = System.Drawing.Color.Gainsboro
        Me.PicBoxSrvCnctOff.BackgroundImage = CType(resources.GetObject("PicBoxSrvCnctOff.BackgroundImage"), System.Drawing.Image)
        Me.PicBoxSrvCnctOff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicBoxSrvCnctOff.Location = New System.Drawing.Point(0, 0)
        Me.PicBoxSrvCnctOff.Name = "PicBoxSrvCnctOff"
        Me.PicBoxSrvCnctOff.Size = New System.Drawing.Size(32, 32)
        Me.PicBoxSrvCnctOff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicBoxSrvCnctOff.TabIndex = 9
        Me.PicBoxSrvCnctOff.TabStop = False
        Me.PicBoxSrvCnctOff.Visible = False
        '
        'LblStatusInfoMove
        '
        Me.LblStatusInfoMove.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStatusInfoMove.AutoSize = True
        Me.LblStatusInfoMove.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblStatusInfoMove.ForeColor = System.Drawing.Color.Maroon
        Me.LblStatusInfoMove.Location = New System.Drawing.Point(1081, 6)
        Me.LblStatusInfoMove.Name = "LblStatusInfoMove"
        Me.LblStatusInfoMove.Size = New System.Drawing.Size(241, 18)
        Me.LblStatusInfoMove.TabIndex = 13
        Me.LblStatusInfoMove.Text = "Самопальный подвижный тултип"
        '
        'LblStatusProg
        '
        Me.LblStatusProg.AutoSize = True
        Me.LblStatusProg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblStatusProg.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LblStatusProg.LinkColor = System.Drawing.Color.Gray
        Me.LblStatusProg.Location = New System.Drawing.Point(30, 6)
        Me.LblStatusProg.Name = "LblStatusProg"
        Me.LblStatusProg.Size = New System.Drawing.Size(327, 20)
        Me.LblStatusProg.TabIndex = 14
        Me.LblStatusProg.TabStop = True
        Me.LblStatusProg.Text = "Соединение с сервером не установлено..."
        Me.LblStatusProg.VisitedLinkColor = System.Drawing.Color.Gray
        '
        'LblStatusLicKey
        '
        Me.LblStatusLicKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblStatusLicKey.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LblStatusLicKey.LinkColor = System.Drawing.Color.Maroon
        Me.LblStatusLicKey.Location = New System.Drawing.Point(30, 0)
        Me.LblStatusLicKey.Name = "LblStatusLicKey"
        Me.LblStatusLicKey.Size = New System.Drawing.Size(512, 32)
        Me.LblStatusLicKey.TabIndex = 15
        Me.LblStatusLicKey.TabStop = True
        Me.LblStatusLicKey.Text = "Лицензионный период истек. Функционал программы ограничен."
        Me.LblStatusLicKey.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblStatusLicKey.Visible = False
        Me.LblStatusLicKey.VisitedLinkColor = System.Drawing.Color.Gray
        '
        'PicBoxLanDbConnct
        '
        Me.PicBoxLanDbConnct.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicBoxLanDbConnct.BackColor = System.Drawing.Color.Gainsboro
        Me.PicBoxLanDbConnct.BackgroundImage = CType(resources.GetObject("PicBoxLanDbConnct.BackgroundImage"), System.Drawing.Image)
        Me.PicBoxLanDbConnct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PicBoxLanDbConnct.Enabled = False
        Me.PicBoxLanDbConnct.Location = New System.Drawing.Point(1015, 0)
        Me.PicBoxLanDbConnct.Name = "PicBoxLanDbConnct"
        Me.PicBoxLanDbConnct.Size = New System.Drawing.Size(32, 32)
        Me.PicBoxLanDbConnct.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicBoxLanDbConnct.TabIndex = 16
        Me.PicBoxLanDbConnct.TabStop = False
        Me.PicBoxLanDbConnct.Visible = False
        '
        'PanMessage
        '
        Me.PanMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanMessage.AutoScroll = True
        Me.PanMessage.BackColor = System.Drawing.Color.White
        Me.PanMessage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanMessage.Controls.Add(Me.BttMsgCity)
        Me.PanMessage.Controls.Add(Me.BttMsgAll)
        Me.PanMessage.Controls.Add(Me.PanMessageClose)
        Me.PanMessage.Controls.Add(Me.LblMessageHeader)
        Me.PanMessage.Controls.Add(Me.LblNoConnect1)
        Me.PanMessage.Controls.Add(Me.WebBrInfo)
        Me.PanMessage.Controls.Add(Me.WebBrInfoCity)
        Me.PanMessage.Location = New System.Drawing.Point(32, 0)
        Me.PanMessage.Name = "PanMessage"
        Me.PanMessage.Size = New System.Drawing.Size(400, 542)
        Me.PanMessage.TabIndex = 9
        '
        'BttMsgCity
        '
        Me.BttMsgCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttMsgCity.BackColor = System.Drawing.Color.Gainsboro
        Me.BttMsgCity.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BttMsgCity.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.BttMsgCity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMsgCity.Location = New System.Drawing.Point(205, 510)
        Me.BttMsgCity.Name = "BttMsgCity"
        Me.BttMsgCity.Size = New System.Drawing.Size(190, 25)
        Me.BttMsgCity.TabIndex = 102
        Me.BttMsgCity.Text = "МЕСТНЫЕ"
        Me.BttMsgCity.UseVisualStyleBackColor = False
        '
        'BttMsgAll
        '
        Me.BttMsgAll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttMsgAll.BackColor = System.Drawing.Color.Silver
        Me.BttMsgAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BttMsgAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.BttMsgAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMsgAll.Location = New System.Drawing.Point(5, 510)
        Me.BttMsgAll.Name = "BttMsgAll"
        Me.BttMsgAll.Size = New System.Drawing.Size(190, 25)
        Me.BttMsgAll.TabIndex = 101
        Me.BttMsgAll.Text = "ОБЩИЕ"
        Me.BttMsgAll.UseVisualStyleBackColor = False
        '
        'PanMessageClose
        '
        Me.PanMessageClose.BackColor = System.Drawing.Color.Coral
        Me.PanMessageClose.Controls.Add(Me.BttMessageClose)
        Me.PanMessageClose.Location = New System.Drawing.Point(10, 18)
        Me.PanMessageClose.Name = "PanMessageClose"
        Me.PanMessageClose.Size = New System.Drawing.Size(35, 35)
        Me.PanMessageClose.TabIndex = 94
        '
        'BttMessageClose
        '
        Me.BttMessageClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttMessageClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttMessageClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttMessageClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttMessageClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttMessageClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMessageClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttMessageClose.ForeColor = System.Drawing.Color.White
        Me.BttMessageClose.Location = New System.Drawing.Point(5, 5)
        Me.BttMessageClose.Name = "BttMessageClose"
        Me.BttMessageClose.Size = New System.Drawing.Size(25, 25)
        Me.BttMessageClose.TabIndex = 1
        Me.BttMessageClose.Text = "X"
        Me.BttMessageClose.UseVisualStyleBackColor = False
        '
        'LblMessageHeader
        '
        Me.LblMessageHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMessageHeader.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblMessageHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMessageHeader.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblMessageHeader.Location = New System.Drawing.Point(5, 25)
        Me.LblMessageHeader.Name = "LblMessageHeader"
        Me.LblMessageHeader.Size = New System.Drawing.Size(390, 21)
        Me.LblMessageHeader.TabIndex = 95
        Me.LblMessageHeader.Text = "Уведомления"
        Me.LblMessageHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNoConnect1
        '
        Me.LblNoConnect1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNoConnect1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoConnect1.Location = New System.Drawing.Point(5, 60)
        Me.LblNoConnect1.Name = "LblNoConnect1"
        Me.LblNoConnect1.Size = New System.Drawing.Size(390, 445)
        Me.LblNoConnect1.TabIndex = 104
        Me.LblNoConnect1.Text = "Отсутствует подключение" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "к сети Интернет"
        Me.LblNoConnect1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblNoConnect1.Visible = False
        '
        'WebBrInfo
        '
        Me.WebBrInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrInfo.Location = New System.Drawing.Point(5, 60)
        Me.WebBrInfo.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrInfo.Name = "WebBrInfo"
        Me.WebBrInfo.Size = New System.Drawing.Size(390, 445)
        Me.WebBrInfo.TabIndex = 100
        Me.WebBrInfo.WebBrowserShortcutsEnabled = False
        '
        'WebBrInfoCity
        '
        Me.WebBrInfoCity.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrInfoCity.Location = New System.Drawing.Point(5, 60)
        Me.WebBrInfoCity.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrInfoCity.Name = "WebBrInfoCity"
        Me.WebBrInfoCity.Size = New System.Drawing.Size(390, 445)
        Me.WebBrInfoCity.TabIndex = 103
        Me.WebBrInfoCity.WebBrowserShortcutsEnabled = False
        '
        'BttSeeMessage
        '
        Me.BttSeeMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeeMessage.BackColor = System.Drawing.Color.Transparent
        Me.BttSeeMessage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BttSeeMessage.FlatAppearance.BorderSize = 0
        Me.BttSeeMessage.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.BttSeeMessage.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BttSeeMessage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BttSeeMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttSeeMessage.Image = CType(resources.GetObject("BttSeeMessage.Image"), System.Drawing.Image)
        Me.BttSeeMessage.Location = New System.Drawing.Point(8, 7)
        Me.BttSeeMessage.Name = "BttSeeMessage"
        Me.BttSeeMessage.Size = New System.Drawing.Size(30, 121)
        Me.BttSeeMessage.TabIndex = 11
        Me.BttSeeMessage.UseVisualStyleBackColor = False
        '
        'BttSeeMyNotes
        '
        Me.BttSeeMyNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeeMyNotes.BackColor = System.Drawing.Color.Transparent
        Me.BttSeeMyNotes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BttSeeMyNotes.FlatAppearance.BorderSize = 0
        Me.BttSeeMyNotes.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.BttSeeMyNotes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BttSeeMyNotes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BttSeeMyNotes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttSeeMyNotes.Image = CType(resources.GetObject("BttSeeMyNotes.Image"), System.Drawing.Image)
        Me.BttSeeMyNotes.Location = New System.Drawing.Point(8, 112)
        Me.BttSeeMyNotes.Name = "BttSeeMyNotes"
        Me.BttSeeMyNotes.Size = New System.Drawing.Size(30, 121)
        Me.BttSeeMyNotes.TabIndex = 13
        Me.BttSeeMyNotes.UseVisualStyleBackColor = False
        '
        'BttSeeVersionInfo
        '
        Me.BttSeeVersionInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeeVersionInfo.BackColor = System.Drawing.Color.Transparent
        Me.BttSeeVersionInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BttSeeVersionInfo.FlatAppearance.BorderSize = 0
        Me.BttSeeVersionInfo.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.BttSeeVersionInfo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BttSeeVersionInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BttSeeVersionInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttSeeVersionInfo.Image = CType(resources.GetObject("BttSeeVersionInfo.Image"), System.Drawing.Image)
        Me.BttSeeVersionInfo.Location = New System.Drawing.Point(8, 322)
        Me.BttSeeVersionInfo.Name = "BttSeeVersionInfo"
        Me.BttSeeVersionInfo.Size = New System.Drawing.Size(30, 121)
        Me.BttSeeVersionInfo.TabIndex = 14
        Me.BttSeeVersionInfo.UseVisualStyleBackColor = False
        '
        'BttSeeHelper
        '
        Me.BttSeeHelper.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttSeeHelper.BackColor = System.Drawing.Color.Transparent
        Me.BttSeeHelper.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BttSeeHelper.FlatAppearance.BorderSize = 0
        Me.BttSeeHelper.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.BttSeeHelper.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.BttSeeHelper.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.BttSeeHelper.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttSeeHelper.Image = CType(resources.GetObject("BttSeeHelper.Image"), System.Drawing.Image)
        Me.BttSeeHelper.Location = New System.Drawing.Point(8, 427)
        Me.BttSeeHelper.Name = "BttSeeHelper"
        Me.BttSeeHelper.Size = New System.Drawing.Size(30, 121)
        Me.BttSeeHelper.TabIndex = 15
        Me.BttSeeHelper.UseVisualStyleBackColor = False
        '
        'PanMyNotes
        '
        Me.PanMyNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanMyNotes.BackColor = System.Drawing.Color.White
        Me.PanMyNotes.Controls.Add(Me.PanMyNotesClose)
        Me.PanMyNotes.Controls.Add(Me.LblMyNotesHeader)
        Me.PanMyNotes.Controls.Add(Me.BttCreateNwNote)
        Me.PanMyNotes.Controls.Add(Me.LblNoNotes)
        Me.PanMyNotes.Controls.Add(Me.WebBrNotes)
        Me.PanMyNotes.Location = New System.Drawing.Point(32, 0)
        Me.PanMyNotes.Name = "PanMyNotes"
        Me.PanMyNotes.Size = New System.Drawing.Size(400, 542)
        Me.PanMyNotes.TabIndex = 10
        '
        'PanMyNotesClose
        '
        Me.PanMyNotesClose.BackColor = System.Drawing.Color.Coral
        Me.PanMyNotesClose.Controls.Add(Me.BttMyNotesClose)
        Me.PanMyNotesClose.Location = New System.Drawing.Point(10, 18)
        Me.PanMyNotesClose.Name = "PanMyNotesClose"
        Me.PanMyNotesClose.Size = New System.Drawing.Size(35, 35)
        Me.PanMyNotesClose.TabIndex = 96
        '
        'BttMyNotesClose
        '
        Me.BttMyNotesClose.BackColor = System.Drawing.Color.Gainsboro
        Me.BttMyNotesClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BttMyNotesClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BttMyNotesClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.BttMyNotesClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkRed
        Me.BttMyNotesClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttMyNotesClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BttMyNotesClose.ForeColor = System.Drawing.Color.White
        Me.BttMyNotesClose.Location = New System.Drawing.Point(5, 5)
        Me.BttMyNotesClose.Name = "BttMyNotesClose"
        Me.BttMyNotesClose.Size = New System.Drawing.Size(25, 25)
        Me.BttMyNotesClose.TabIndex = 1
        Me.BttMyNotesClose.Text = "X"
        Me.BttMyNotesClose.UseVisualStyleBackColor = False
        '
        'LblMyNotesHeader
        '
        Me.LblMyNotesHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMyNotesHeader.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LblMyNotesHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblMyNotesHeader.ForeColor = System.Drawing.Color.MediumBlue
        Me.LblMyNotesHeader.Location = New System.Drawing.Point(5, 25)
        Me.LblMyNotesHeader.Name = "LblMyNotesHeader"
        Me.LblMyNotesHeader.Size = New System.Drawing.Size(390, 21)
        Me.LblMyNotesHeader.TabIndex = 97
        Me.LblMyNotesHeader.Text = "Личные заметки"
        Me.LblMyNotesHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BttCreateNwNote
        '
        Me.BttCreateNwNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BttCreateNwNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BttCreateNwNote.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BttCreateNwNote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.BttCreateNwNote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BttCreateNwNote.Location = New System.Drawing.Point(15, 510)
        Me.BttCreateNwNote.Name = "BttCreateNwNote"
        Me.BttCreateNwNote.Size = New System.Drawing.Size(360, 25)
        Me.BttCreateNwNote.TabIndex = 98
        Me.BttCreateNwNote.Text = "СОЗДАТЬ  НОВУЮ  ЗАМЕТКУ"
        Me.BttCreateNwNote.UseVisualStyleBackColor = False
        '
        'LblNoNotes
        '
        Me.LblNoNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNoNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LblNoNotes.Location = New System.Drawing.Point(5, 60)
        Me.LblNoNotes.Name = "LblNoNotes"
        Me.LblNoNotes.Size = New System.Drawing.Size(390, 445)
        Me.LblNoNotes.TabIndex = 105
        Me.LblNoNotes.Text = "Не создано ни одной" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "персональной заметки"
        Me.LblNoNotes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblNoNotes.Visible = False
        '
        'WebBrNotes
        '
        Me.WebBrNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrNotes.Location = New System.Drawing.Point(5, 60)
        Me.WebBrNotes.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrNotes.Name = "WebBrNotes"
        Me.WebBrNotes.Size = New System.Drawing.Size(390, 445)
        Me.WebBrNotes.TabIndex = 99
        Me.WebBrNotes.WebBrowserShortcutsEnabled = False
        '
        'PanVersionInfo
        '
        Me.PanVersionInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanVersionInfo.BackColor = System.Drawing.Color.White
        Me.PanVersionInfo.Controls.Add(Me.PanVersionInfoClose)
        Me.PanVersionInfo.Controls.Add(Me.LblVersionInfoHeader)
        Me.PanVersionInfo.Controls.Add(Me.LblNoConnect2)
        Me.PanVersionInfo.Controls.Add(Me.WebBrVerPO)
        Me.PanVersionInfo.Location = New System.Drawing.Point(32, 0)
        Me.PanVersionInfo.Name = "PanVersionInfo"
        Me.PanVersionInfo.Size = New System.Drawing.Size(400, 542)
        Me.PanVersionInfo.TabIndex = 10
        '
        'PanVersionInfoClose
        '
        Me.PanVersionInfoClose.BackColor = System.Drawing.Color.Coral
    End Sub

End Class
