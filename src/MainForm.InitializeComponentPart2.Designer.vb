Partial Class MainForm
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナー生成コード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Me._Combo2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo2_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Combo2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2.SetIndex(_Combo2_0, CType(0, Short))
        Me._Combo2_0.Location = New System.Drawing.Point(16, 38)
        Me._Combo2_0.Name = "_Combo2_0"
        Me._Combo2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo2_0.Size = New System.Drawing.Size(174, 28)
        Me._Combo2_0.TabIndex = 1
        Me._Combo2_1.BackColor = System.Drawing.SystemColors.Window
        Me._Combo2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo2_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._Combo2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Combo2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo2.SetIndex(_Combo2_1, CType(1, Short))
        Me._Combo2_1.Location = New System.Drawing.Point(200, 38)
        Me._Combo2_1.Name = "_Combo2_1"
        Me._Combo2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo2_1.Size = New System.Drawing.Size(318, 28)
        Me._Combo2_1.TabIndex = 3
        Me._Label0_9_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label0_9_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label0_9_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_9.SetIndex(_Label0_9_1, CType(1, Short))
        Me._Label0_9_1.Location = New System.Drawing.Point(24, 20)
        Me._Label0_9_1.Name = "_Label0_9_1"
        Me._Label0_9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label0_9_1.Size = New System.Drawing.Size(67, 16)
        Me._Label0_9_1.TabIndex = 0
        Me._Label0_9_1.Text = "所有者"
        Me._Label0_9_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label0_9_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label0_9_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_9.SetIndex(_Label0_9_2, CType(2, Short))
        Me._Label0_9_2.Location = New System.Drawing.Point(208, 20)
        Me._Label0_9_2.Name = "_Label0_9_2"
        Me._Label0_9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label0_9_2.Size = New System.Drawing.Size(80, 16)
        Me._Label0_9_2.TabIndex = 2
        Me._Label0_9_2.Text = "ドキュメント名"
        Me._Frame0_8.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_8.Controls.Add(Me.Combo0)
        Me._Frame0_8.Controls.Add(Me.Cmd0_2)
        Me._Frame0_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame0.SetIndex(_Frame0_8, CType(8, Short))
        Me._Frame0_8.Location = New System.Drawing.Point(238, 352)
        Me._Frame0_8.Name = "_Frame0_8"
        Me._Frame0_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_8.Size = New System.Drawing.Size(295, 58)
        Me._Frame0_8.TabIndex = 5
        Me._Frame0_8.TabStop = False
        Me._Frame0_8.Text = "プリンターの選択"
        Me.Combo0.BackColor = System.Drawing.SystemColors.Window
        Me.Combo0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Combo0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo0.Location = New System.Drawing.Point(8, 24)
        Me.Combo0.Name = "Combo0"
        Me.Combo0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo0.Size = New System.Drawing.Size(204, 28)
        Me.Combo0.TabIndex = 0
        Me.Cmd0_2.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd0_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd0_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd0_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd0_2.Location = New System.Drawing.Point(222, 24)
        Me.Cmd0_2.Name = "Cmd0_2"
        Me.Cmd0_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd0_2.Size = New System.Drawing.Size(65, 22)
        Me.Cmd0_2.TabIndex = 1
        Me.Cmd0_2.Text = "更新"
        Me.Cmd0_2.UseVisualStyleBackColor = False
        Me._Frame0_7.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_7.Controls.Add(Me.Cmd0_1)
        Me._Frame0_7.Controls.Add(Me.Label0_8)
        Me._Frame0_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame0.SetIndex(_Frame0_7, CType(7, Short))
        Me._Frame0_7.Location = New System.Drawing.Point(356, 289)
        Me._Frame0_7.Name = "_Frame0_7"
        Me._Frame0_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_7.Size = New System.Drawing.Size(176, 58)
        Me._Frame0_7.TabIndex = 4
        Me._Frame0_7.TabStop = False
        Me._Frame0_7.Text = "発行枚数"
        Me.Cmd0_1.BackColor = System.Drawing.SystemColors.Control
        Me.Cmd0_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd0_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd0_1.Location = New System.Drawing.Point(103, 24)
        Me.Cmd0_1.Name = "Cmd0_1"
        Me.Cmd0_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd0_1.Size = New System.Drawing.Size(65, 21)
        Me.Cmd0_1.TabIndex = 1
        Me.Cmd0_1.Text = "初期化"
        Me.Cmd0_1.UseVisualStyleBackColor = False
        Me.Label0_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label0_8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label0_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label0_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label0_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_8.Location = New System.Drawing.Point(8, 24)
        Me.Label0_8.Name = "Label0_8"
        Me.Label0_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label0_8.Size = New System.Drawing.Size(84, 19)
        Me.Label0_8.TabIndex = 0
        Me.Label0_8.Text = "12345678"
        Me.Label0_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Frame0_6.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_6.Controls.Add(Me.Label0_7)
        Me._Frame0_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame0.SetIndex(_Frame0_6, CType(6, Short))
        Me._Frame0_6.Location = New System.Drawing.Point(238, 289)
        Me._Frame0_6.Name = "_Frame0_6"
        Me._Frame0_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_6.Size = New System.Drawing.Size(114, 58)
        Me._Frame0_6.TabIndex = 3
        Me._Frame0_6.TabStop = False
        Me._Frame0_6.Text = "フィルム"
        Me.Label0_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label0_7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label0_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label0_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label0_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_7.Location = New System.Drawing.Point(8, 24)
        Me.Label0_7.Name = "Label0_7"
        Me.Label0_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label0_7.Size = New System.Drawing.Size(98, 18)
        Me.Label0_7.TabIndex = 0
        Me.Label0_7.Text = "標準1000画面"
        Me.Label0_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Frame0_5.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_5.Controls.Add(Me._Pic0_3)
        Me._Frame0_5.Controls.Add(Me._Label0_5_1)
        Me._Frame0_5.Controls.Add(Me._Label0_5_0)
        Me._Frame0_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame0.SetIndex(_Frame0_5, CType(5, Short))
        Me._Frame0_5.Location = New System.Drawing.Point(238, 227)
        Me._Frame0_5.Name = "_Frame0_5"
        Me._Frame0_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_5.Size = New System.Drawing.Size(295, 58)
        Me._Frame0_5.TabIndex = 2
        Me._Frame0_5.TabStop = False
        Me._Frame0_5.Text = "インク"
        Me._Pic0_3.BackColor = System.Drawing.SystemColors.Control
        Me._Pic0_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Pic0_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Pic0_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Pic0_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic0.SetIndex(_Pic0_3, CType(3, Short))
        Me._Pic0_3.Location = New System.Drawing.Point(8, 24)
        Me._Pic0_3.Name = "_Pic0_3"
        Me._Pic0_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Pic0_3.Size = New System.Drawing.Size(158, 20)
        Me._Pic0_3.TabIndex = 37
        Me._Pic0_3.TabStop = False
        Me._Label0_5_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label0_5_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label0_5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label0_5_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label0_5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_5.SetIndex(_Label0_5_1, CType(1, Short))
        Me._Label0_5_1.Location = New System.Drawing.Point(216, 24)
        Me._Label0_5_1.Name = "_Label0_5_1"
        Me._Label0_5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label0_5_1.Size = New System.Drawing.Size(54, 19)
        Me._Label0_5_1.TabIndex = 1
        Me._Label0_5_1.Text = "12345"
        Me._Label0_5_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label0_5_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label0_5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label0_5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_5.SetIndex(_Label0_5_0, CType(0, Short))
        Me._Label0_5_0.Location = New System.Drawing.Point(184, 26)
        Me._Label0_5_0.Name = "_Label0_5_0"
        Me._Label0_5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label0_5_0.Size = New System.Drawing.Size(31, 21)
        Me._Label0_5_0.TabIndex = 0
        Me._Label0_5_0.Text = "枚数"
        Me._Frame0_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_1.Controls.Add(Me._Frame0_2)
        Me._Frame0_1.Controls.Add(Me._Frame0_3)
        Me._Frame0_1.Controls.Add(Me._Frame0_4)
        Me._Frame0_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame0.SetIndex(_Frame0_1, CType(1, Short))
        Me._Frame0_1.Location = New System.Drawing.Point(8, 227)
        Me._Frame0_1.Name = "_Frame0_1"
        Me._Frame0_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_1.Size = New System.Drawing.Size(223, 183)
        Me._Frame0_1.TabIndex = 1
        Me._Frame0_1.TabStop = False
        Me._Frame0_1.Text = "メディア状態"
        Me._Frame0_2.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_2.Controls.Add(Me.Label0_2)
        Me._Frame0_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame0.SetIndex(_Frame0_2, CType(2, Short))
        Me._Frame0_2.Location = New System.Drawing.Point(8, 16)
        Me._Frame0_2.Name = "_Frame0_2"
        Me._Frame0_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_2.Size = New System.Drawing.Size(207, 43)
        Me._Frame0_2.TabIndex = 0
        Me._Frame0_2.TabStop = False
        Me._Frame0_2.Text = "カード量"
        Me.Label0_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label0_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label0_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label0_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label0_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_2.Location = New System.Drawing.Point(16, 18)
        Me.Label0_2.Name = "Label0_2"
        Me.Label0_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label0_2.Size = New System.Drawing.Size(177, 18)
        Me.Label0_2.TabIndex = 0
        Me.Label0_2.Text = "100"
        Me.Label0_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Frame0_3.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_3.Controls.Add(Me._Pic0_1)
        Me._Frame0_3.Controls.Add(Me._Label0_3_0)
        Me._Frame0_3.Controls.Add(Me._Label0_3_2)
        Me._Frame0_3.Controls.Add(Me._Label0_3_1)
        Me._Frame0_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame0.SetIndex(_Frame0_3, CType(3, Short))
        Me._Frame0_3.Location = New System.Drawing.Point(8, 63)
        Me._Frame0_3.Name = "_Frame0_3"
        Me._Frame0_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_3.Size = New System.Drawing.Size(207, 54)
        Me._Frame0_3.TabIndex = 1
        Me._Frame0_3.TabStop = False
        Me._Frame0_3.Text = "インク量"
        Me._Pic0_1.BackColor = System.Drawing.Color.White
        Me._Pic0_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Pic0_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Pic0_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Pic0_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic0.SetIndex(_Pic0_1, CType(1, Short))
        Me._Pic0_1.Location = New System.Drawing.Point(10, 28)
        Me._Pic0_1.Name = "_Pic0_1"
        Me._Pic0_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Pic0_1.Size = New System.Drawing.Size(130, 18)
        Me._Pic0_1.TabIndex = 33
        Me._Pic0_1.TabStop = False
        Me._Label0_3_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label0_3_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label0_3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label0_3_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label0_3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_3.SetIndex(_Label0_3_0, CType(0, Short))
        Me._Label0_3_0.Location = New System.Drawing.Point(152, 28)
        Me._Label0_3_0.Name = "_Label0_3_0"
        Me._Label0_3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label0_3_0.Size = New System.Drawing.Size(32, 19)
        Me._Label0_3_0.TabIndex = 1
        Me._Label0_3_0.Text = "100"
        Me._Label0_3_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label0_3_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label0_3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label0_3_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!, System.Drawing.FontStyle.Bold)
        Me._Label0_3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_3.SetIndex(_Label0_3_2, CType(2, Short))
        Me._Label0_3_2.Location = New System.Drawing.Point(8, 14)
        Me._Label0_3_2.Name = "_Label0_3_2"
        Me._Label0_3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label0_3_2.Size = New System.Drawing.Size(144, 18)
        Me._Label0_3_2.TabIndex = 0
        Me._Label0_3_2.Text = "0             50          100"
        Me._Label0_3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label0_3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label0_3_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label0_3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_3.SetIndex(_Label0_3_1, CType(1, Short))
        Me._Label0_3_1.Location = New System.Drawing.Point(190, 28)
        Me._Label0_3_1.Name = "_Label0_3_1"
        Me._Label0_3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label0_3_1.Size = New System.Drawing.Size(12, 18)
        Me._Label0_3_1.TabIndex = 2
        Me._Label0_3_1.Text = "%"
        Me._Frame0_4.BackColor = System.Drawing.SystemColors.Control
        Me._Frame0_4.Controls.Add(Me._Pic0_2)
        Me._Frame0_4.Controls.Add(Me._Label0_4_0)
        Me._Frame0_4.Controls.Add(Me._Label0_4_2)
        Me._Frame0_4.Controls.Add(Me._Label0_4_1)
        Me._Frame0_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame0.SetIndex(_Frame0_4, CType(4, Short))
        Me._Frame0_4.Location = New System.Drawing.Point(8, 121)
        Me._Frame0_4.Name = "_Frame0_4"
        Me._Frame0_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame0_4.Size = New System.Drawing.Size(207, 54)
        Me._Frame0_4.TabIndex = 2
        Me._Frame0_4.TabStop = False
        Me._Frame0_4.Text = "フィルム量"
        Me._Pic0_2.BackColor = System.Drawing.Color.White
        Me._Pic0_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Pic0_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Pic0_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Pic0_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic0.SetIndex(_Pic0_2, CType(2, Short))
        Me._Pic0_2.Location = New System.Drawing.Point(10, 28)
        Me._Pic0_2.Name = "_Pic0_2"
        Me._Pic0_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Pic0_2.Size = New System.Drawing.Size(130, 18)
        Me._Pic0_2.TabIndex = 61
        Me._Pic0_2.TabStop = False
        Me._Label0_4_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label0_4_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label0_4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label0_4_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label0_4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_4.SetIndex(_Label0_4_0, CType(0, Short))
        Me._Label0_4_0.Location = New System.Drawing.Point(152, 28)
        Me._Label0_4_0.Name = "_Label0_4_0"
        Me._Label0_4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label0_4_0.Size = New System.Drawing.Size(32, 19)
        Me._Label0_4_0.TabIndex = 1
        Me._Label0_4_0.Text = "100"
        Me._Label0_4_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label0_4_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label0_4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label0_4_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!, System.Drawing.FontStyle.Bold)
        Me._Label0_4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_4.SetIndex(_Label0_4_2, CType(2, Short))
        Me._Label0_4_2.Location = New System.Drawing.Point(8, 14)
        Me._Label0_4_2.Name = "_Label0_4_2"
        Me._Label0_4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label0_4_2.Size = New System.Drawing.Size(144, 18)
        Me._Label0_4_2.TabIndex = 0
        Me._Label0_4_2.Text = "0             50          100"
        Me._Label0_4_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label0_4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label0_4_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label0_4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label0_4.SetIndex(_Label0_4_1, CType(1, Short))
        Me._Label0_4_1.Location = New System.Drawing.Point(190, 28)
        Me._Label0_4_1.Name = "_Label0_4_1"
        Me._Label0_4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label0_4_1.Size = New System.Drawing.Size(12, 18)
        Me._Label0_4_1.TabIndex = 2
        Me._Label0_4_1.Text = "%"
        Me._SSTab1_TabPage1.Controls.Add(Me._Frame1_23)
        Me._SSTab1_TabPage1.Controls.Add(Me._Frame1_17)
        Me._SSTab1_TabPage1.Controls.Add(Me._Frame1_6)
        Me._SSTab1_TabPage1.Controls.Add(Me._Frame1_0)
        Me._SSTab1_TabPage1.Controls.Add(Me._Frame1_12)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 40)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(543, 502)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "プリンター設定"
        Me._Frame1_23.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_23.Controls.Add(Me._Frame1_25)
        Me._Frame1_23.Controls.Add(Me._Frame1_24)
        Me._Frame1_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame1_23.Location = New System.Drawing.Point(8, 261)
        Me._Frame1_23.Name = "_Frame1_23"
        Me._Frame1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_23.Size = New System.Drawing.Size(259, 110)
        Me._Frame1_23.TabIndex = 2
        Me._Frame1_23.TabStop = False
        Me._Frame1_23.Text = "オプション"
        Me._Frame1_25.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_25.Controls.Add(Me._HScroll1_5)
        Me._Frame1_25.Controls.Add(Me._Label1_3_5)
        Me._Frame1_25.Controls.Add(Me._Label1_1_5)
        Me._Frame1_25.Controls.Add(Me._Label1_2_5)
        Me._Frame1_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame1_25.Location = New System.Drawing.Point(10, 60)
        Me._Frame1_25.Name = "_Frame1_25"
        Me._Frame1_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_25.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_25.TabIndex = 1
        Me._Frame1_25.TabStop = False
        Me._Frame1_25.Text = "非接触ICカード位置"
        Me._HScroll1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll1.SetIndex(_HScroll1_5, CType(5, Short))
        Me._HScroll1_5.LargeChange = 1
        Me._HScroll1_5.Location = New System.Drawing.Point(46, 18)
        Me._HScroll1_5.Maximum = 2
        Me._HScroll1_5.Minimum = -2
        Me._HScroll1_5.Name = "_HScroll1_5"
        Me._HScroll1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._HScroll1_5.Size = New System.Drawing.Size(116, 16)
        Me._HScroll1_5.TabIndex = 1
        Me._HScroll1_5.TabStop = True
        Me._Label1_3_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label1_3_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_3_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_3.SetIndex(_Label1_3_5, CType(5, Short))
        Me._Label1_3_5.Location = New System.Drawing.Point(200, 17)
        Me._Label1_3_5.Name = "_Label1_3_5"
        Me._Label1_3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3_5.Size = New System.Drawing.Size(32, 17)
        Me._Label1_3_5.TabIndex = 3
        Me._Label1_3_5.Text = "0"
        Me._Label1_3_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label1_1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1_5.Location = New System.Drawing.Point(12, 18)
        Me._Label1_1_5.Name = "_Label1_1_5"
        Me._Label1_1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1_5.Size = New System.Drawing.Size(30, 15)
        Me._Label1_1_5.TabIndex = 0
        Me._Label1_1_5.Text = "-2"
        Me._Label1_1_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label1_2_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2_5.Location = New System.Drawing.Point(166, 18)
        Me._Label1_2_5.Name = "_Label1_2_5"
        Me._Label1_2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2_5.Size = New System.Drawing.Size(30, 16)
        Me._Label1_2_5.TabIndex = 2
        Me._Label1_2_5.Text = "+2"
        Me._Frame1_24.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_24.Controls.Add(Me._Label1_2_6)
        Me._Frame1_24.Controls.Add(Me._HScroll1_6)
        Me._Frame1_24.Controls.Add(Me._Label1_3_6)
        Me._Frame1_24.Controls.Add(Me._Label1_1_6)
        Me._Frame1_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame1_24.Location = New System.Drawing.Point(8, 16)
        Me._Frame1_24.Name = "_Frame1_24"
        Me._Frame1_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_24.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_24.TabIndex = 0
        Me._Frame1_24.TabStop = False
        Me._Frame1_24.Text = "左側排紙速度"
        Me._Label1_2_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2_6.Location = New System.Drawing.Point(168, 18)
        Me._Label1_2_6.Name = "_Label1_2_6"
        Me._Label1_2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2_6.Size = New System.Drawing.Size(30, 16)
        Me._Label1_2_6.TabIndex = 2
        Me._Label1_2_6.Text = "速い"
        Me._HScroll1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._HScroll1_6.LargeChange = 1
        Me._HScroll1_6.Location = New System.Drawing.Point(48, 18)
        Me._HScroll1_6.Maximum = 1
        Me._HScroll1_6.Minimum = -1
        Me._HScroll1_6.Name = "_HScroll1_6"
        Me._HScroll1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._HScroll1_6.Size = New System.Drawing.Size(116, 16)
        Me._HScroll1_6.TabIndex = 1
        Me._HScroll1_6.TabStop = True
        Me._Label1_3_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label1_3_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_3_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3_6.Location = New System.Drawing.Point(202, 17)
        Me._Label1_3_6.Name = "_Label1_3_6"
        Me._Label1_3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3_6.Size = New System.Drawing.Size(32, 17)
        Me._Label1_3_6.TabIndex = 3
        Me._Label1_3_6.Text = "0"
        Me._Label1_3_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label1_1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1_6.Location = New System.Drawing.Point(14, 18)
        Me._Label1_1_6.Name = "_Label1_1_6"
        Me._Label1_1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1_6.Size = New System.Drawing.Size(30, 16)
        Me._Label1_1_6.TabIndex = 0
        Me._Label1_1_6.Text = "遅い"
        Me._Label1_1_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Frame1_17.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_17.Controls.Add(Me._Frame1_11)
        Me._Frame1_17.Controls.Add(Me._Frame1_14)
        Me._Frame1_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(_Frame1_17, CType(17, Short))
        Me._Frame1_17.Location = New System.Drawing.Point(8, 377)
        Me._Frame1_17.Name = "_Frame1_17"
        Me._Frame1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_17.Size = New System.Drawing.Size(259, 115)
        Me._Frame1_17.TabIndex = 4
        Me._Frame1_17.TabStop = False
        Me._Frame1_17.Text = "省電力"
        Me._Frame1_11.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_11.Controls.Add(Me.Combo1_1)
        Me._Frame1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(_Frame1_11, CType(11, Short))
        Me._Frame1_11.Location = New System.Drawing.Point(8, 16)
        Me._Frame1_11.Name = "_Frame1_11"
        Me._Frame1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_11.Size = New System.Drawing.Size(243, 47)
        Me._Frame1_11.TabIndex = 0
        Me._Frame1_11.TabStop = False
        Me._Frame1_11.Text = "パワーセーブ(有効時間)"
        Me.Combo1_1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Combo1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1_1.Location = New System.Drawing.Point(8, 18)
        Me.Combo1_1.Name = "Combo1_1"
        Me.Combo1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1_1.Size = New System.Drawing.Size(170, 28)
        Me.Combo1_1.TabIndex = 0
        Me._Frame1_14.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_14.Controls.Add(Me._Opt1_5_0)
        Me._Frame1_14.Controls.Add(Me._Opt1_5_1)
        Me._Frame1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(_Frame1_14, CType(14, Short))
        Me._Frame1_14.Location = New System.Drawing.Point(8, 66)
        Me._Frame1_14.Name = "_Frame1_14"
        Me._Frame1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_14.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_14.TabIndex = 1
        Me._Frame1_14.TabStop = False
        Me._Frame1_14.Text = "低温待機モード"
        Me._Opt1_5_0.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_5_0.Checked = True
        Me._Opt1_5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_5.SetIndex(_Opt1_5_0, CType(0, Short))
        Me._Opt1_5_0.Location = New System.Drawing.Point(16, 18)
        Me._Opt1_5_0.Name = "_Opt1_5_0"
        Me._Opt1_5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_5_0.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_5_0.TabIndex = 0
        Me._Opt1_5_0.TabStop = True
        Me._Opt1_5_0.Text = "有効"
        Me._Opt1_5_0.UseVisualStyleBackColor = False
        Me._Opt1_5_1.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_5.SetIndex(_Opt1_5_1, CType(1, Short))
        Me._Opt1_5_1.Location = New System.Drawing.Point(116, 18)
        Me._Opt1_5_1.Name = "_Opt1_5_1"
        Me._Opt1_5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_5_1.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_5_1.TabIndex = 1
        Me._Opt1_5_1.TabStop = True
        Me._Opt1_5_1.Text = "無効"
        Me._Opt1_5_1.UseVisualStyleBackColor = False
        Me._Frame1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_6.Controls.Add(Me._Frame1_7)
        Me._Frame1_6.Controls.Add(Me._Frame1_8)
        Me._Frame1_6.Controls.Add(Me._Frame1_13)
        Me._Frame1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(_Frame1_6, CType(6, Short))
        Me._Frame1_6.Location = New System.Drawing.Point(273, 261)
        Me._Frame1_6.Name = "_Frame1_6"
        Me._Frame1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_6.Size = New System.Drawing.Size(259, 154)
        Me._Frame1_6.TabIndex = 3
        Me._Frame1_6.TabStop = False
        Me._Frame1_6.Text = "磁気エンコーダー"
        Me._Frame1_7.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_7.Controls.Add(Me._HScroll1_4)
        Me._Frame1_7.Controls.Add(Me._Label1_3_4)
        Me._Frame1_7.Controls.Add(Me._Label1_1_4)
        Me._Frame1_7.Controls.Add(Me._Label1_2_4)
        Me._Frame1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(_Frame1_7, CType(7, Short))
        Me._Frame1_7.Location = New System.Drawing.Point(8, 16)
        Me._Frame1_7.Name = "_Frame1_7"
        Me._Frame1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_7.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_7.TabIndex = 0
        Me._Frame1_7.TabStop = False
        Me._Frame1_7.Text = "リトライ数"
        Me._HScroll1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll1.SetIndex(_HScroll1_4, CType(4, Short))
        Me._HScroll1_4.LargeChange = 1
        Me._HScroll1_4.Location = New System.Drawing.Point(46, 18)
        Me._HScroll1_4.Maximum = 3
        Me._HScroll1_4.Name = "_HScroll1_4"
        Me._HScroll1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._HScroll1_4.Size = New System.Drawing.Size(116, 16)
        Me._HScroll1_4.TabIndex = 1
        Me._HScroll1_4.TabStop = True
        Me._HScroll1_4.Value = 1
        Me._Label1_3_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label1_3_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_3_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_3.SetIndex(_Label1_3_4, CType(4, Short))
        Me._Label1_3_4.Location = New System.Drawing.Point(200, 17)
        Me._Label1_3_4.Name = "_Label1_3_4"
        Me._Label1_3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3_4.Size = New System.Drawing.Size(32, 17)
        Me._Label1_3_4.TabIndex = 3
        Me._Label1_3_4.Text = "1"
        Me._Label1_3_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label1_1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_1.SetIndex(_Label1_1_4, CType(4, Short))
        Me._Label1_1_4.Location = New System.Drawing.Point(12, 18)
        Me._Label1_1_4.Name = "_Label1_1_4"
        Me._Label1_1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1_4.Size = New System.Drawing.Size(30, 15)
        Me._Label1_1_4.TabIndex = 0
        Me._Label1_1_4.Text = "0"
        Me._Label1_1_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label1_2_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_2.SetIndex(_Label1_2_4, CType(4, Short))
        Me._Label1_2_4.Location = New System.Drawing.Point(166, 18)
        Me._Label1_2_4.Name = "_Label1_2_4"
        Me._Label1_2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2_4.Size = New System.Drawing.Size(30, 16)
        Me._Label1_2_4.TabIndex = 2
        Me._Label1_2_4.Text = "3"
        Me._Frame1_8.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_8.Controls.Add(Me._Opt1_2_0)
        Me._Frame1_8.Controls.Add(Me._Opt1_2_1)
        Me._Frame1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(_Frame1_8, CType(8, Short))
        Me._Frame1_8.Location = New System.Drawing.Point(8, 60)
        Me._Frame1_8.Name = "_Frame1_8"
        Me._Frame1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_8.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_8.TabIndex = 1
        Me._Frame1_8.TabStop = False
        Me._Frame1_8.Text = "ISOモード"
        Me._Opt1_2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_2.SetIndex(_Opt1_2_0, CType(0, Short))
        Me._Opt1_2_0.Location = New System.Drawing.Point(16, 18)
        Me._Opt1_2_0.Name = "_Opt1_2_0"
        Me._Opt1_2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_2_0.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_2_0.TabIndex = 0
        Me._Opt1_2_0.TabStop = True
        Me._Opt1_2_0.Text = "Lo-Co"
        Me._Opt1_2_0.UseVisualStyleBackColor = False
        Me._Opt1_2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_2_1.Checked = True
        Me._Opt1_2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_2.SetIndex(_Opt1_2_1, CType(1, Short))
        Me._Opt1_2_1.Location = New System.Drawing.Point(116, 18)
        Me._Opt1_2_1.Name = "_Opt1_2_1"
        Me._Opt1_2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_2_1.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_2_1.TabIndex = 1
        Me._Opt1_2_1.TabStop = True
        Me._Opt1_2_1.Text = "Hi-Co"
        Me._Opt1_2_1.UseVisualStyleBackColor = False
        Me._Frame1_13.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_13.Controls.Add(Me._Opt1_4_0)
        Me._Frame1_13.Controls.Add(Me._Opt1_4_1)
        Me._Frame1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(_Frame1_13, CType(13, Short))
        Me._Frame1_13.Location = New System.Drawing.Point(8, 104)
        Me._Frame1_13.Name = "_Frame1_13"
        Me._Frame1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_13.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_13.TabIndex = 2
        Me._Frame1_13.TabStop = False
        Me._Frame1_13.Text = "JISモード"
        Me._Opt1_4_0.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_4_0.Checked = True
        Me._Opt1_4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_4.SetIndex(_Opt1_4_0, CType(0, Short))
        Me._Opt1_4_0.Location = New System.Drawing.Point(16, 18)
        Me._Opt1_4_0.Name = "_Opt1_4_0"
        Me._Opt1_4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_4_0.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_4_0.TabIndex = 0
        Me._Opt1_4_0.TabStop = True
        Me._Opt1_4_0.Text = "Lo-Co"
        Me._Opt1_4_0.UseVisualStyleBackColor = False
        Me._Opt1_4_1.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_4.SetIndex(_Opt1_4_1, CType(1, Short))
        Me._Opt1_4_1.Location = New System.Drawing.Point(116, 18)
        Me._Opt1_4_1.Name = "_Opt1_4_1"
        Me._Opt1_4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_4_1.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_4_1.TabIndex = 1
        Me._Opt1_4_1.TabStop = True
        Me._Opt1_4_1.Text = "Hi-Co"
        Me._Opt1_4_1.UseVisualStyleBackColor = False
        Me._Frame1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_0.Controls.Add(Me._Frame1_22)
        Me._Frame1_0.Controls.Add(Me._Frame1_5)
        Me._Frame1_0.Controls.Add(Me._Frame1_1)
        Me._Frame1_0.Controls.Add(Me._Frame1_2)
        Me._Frame1_0.Controls.Add(Me._Frame1_3)
        Me._Frame1_0.Controls.Add(Me._Frame1_4)
        Me._Frame1_0.Controls.Add(Me._Frame1_16)
        Me._Frame1_0.Controls.Add(Me._Frame1_15)
        Me._Frame1_0.Controls.Add(Me._Frame1_21)
        Me._Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(_Frame1_0, CType(0, Short))
        Me._Frame1_0.Location = New System.Drawing.Point(8, 13)
        Me._Frame1_0.Name = "_Frame1_0"
        Me._Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_0.Size = New System.Drawing.Size(524, 245)
        Me._Frame1_0.TabIndex = 1
        Me._Frame1_0.TabStop = False
        Me._Frame1_0.Text = "印刷設定"
        Me._Frame1_22.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_22.Controls.Add(Me._Opt1_10_0)
        Me._Frame1_22.Controls.Add(Me._Opt1_10_1)
        Me._Frame1_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame1_22.Location = New System.Drawing.Point(8, 16)
        Me._Frame1_22.Name = "_Frame1_22"
        Me._Frame1_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_22.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_22.TabIndex = 0
        Me._Frame1_22.TabStop = False
        Me._Frame1_22.Text = "印刷品質"
        Me._Opt1_10_0.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_10_0.Checked = True
        Me._Opt1_10_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_10_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Opt1_10_0.Location = New System.Drawing.Point(16, 18)
        Me._Opt1_10_0.Name = "_Opt1_10_0"
        Me._Opt1_10_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_10_0.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_10_0.TabIndex = 0
        Me._Opt1_10_0.TabStop = True
        Me._Opt1_10_0.Text = "きれい"
        Me._Opt1_10_0.UseVisualStyleBackColor = False
        Me._Opt1_10_1.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_10_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_10_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Opt1_10_1.Location = New System.Drawing.Point(116, 18)
        Me._Opt1_10_1.Name = "_Opt1_10_1"
        Me._Opt1_10_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_10_1.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_10_1.TabIndex = 1
        Me._Opt1_10_1.TabStop = True
        Me._Opt1_10_1.Text = "はやい"
        Me._Opt1_10_1.UseVisualStyleBackColor = False
        Me._Frame1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_5.Controls.Add(Me._HScroll1_3)
        Me._Frame1_5.Controls.Add(Me._Label1_3_3)
        Me._Frame1_5.Controls.Add(Me._Label1_1_3)
        Me._Frame1_5.Controls.Add(Me._Label1_2_3)
        Me._Frame1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(_Frame1_5, CType(5, Short))
        Me._Frame1_5.Location = New System.Drawing.Point(274, 16)
        Me._Frame1_5.Name = "_Frame1_5"
        Me._Frame1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_5.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_5.TabIndex = 5
        Me._Frame1_5.TabStop = False
        Me._Frame1_5.Text = "YMCインク 印刷濃度"
        Me._HScroll1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll1.SetIndex(_HScroll1_3, CType(3, Short))
        Me._HScroll1_3.LargeChange = 1
        Me._HScroll1_3.Location = New System.Drawing.Point(46, 18)
        Me._HScroll1_3.Maximum = 6
        Me._HScroll1_3.Name = "_HScroll1_3"
        Me._HScroll1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._HScroll1_3.Size = New System.Drawing.Size(116, 16)
        Me._HScroll1_3.TabIndex = 1
        Me._HScroll1_3.TabStop = True
        Me._HScroll1_3.Value = 3
        Me._Label1_3_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label1_3_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_3_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_3.SetIndex(_Label1_3_3, CType(3, Short))
        Me._Label1_3_3.Location = New System.Drawing.Point(200, 17)
        Me._Label1_3_3.Name = "_Label1_3_3"
        Me._Label1_3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3_3.Size = New System.Drawing.Size(32, 17)
        Me._Label1_3_3.TabIndex = 3
        Me._Label1_3_3.Text = "0"
        Me._Label1_3_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label1_1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_1.SetIndex(_Label1_1_3, CType(3, Short))
        Me._Label1_1_3.Location = New System.Drawing.Point(12, 18)
        Me._Label1_1_3.Name = "_Label1_1_3"
        Me._Label1_1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1_3.Size = New System.Drawing.Size(30, 16)
        Me._Label1_1_3.TabIndex = 0
        Me._Label1_1_3.Text = "薄い"
        Me._Label1_1_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label1_2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_2.SetIndex(_Label1_2_3, CType(3, Short))
        Me._Label1_2_3.Location = New System.Drawing.Point(166, 18)
        Me._Label1_2_3.Name = "_Label1_2_3"
        Me._Label1_2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2_3.Size = New System.Drawing.Size(30, 16)
        Me._Label1_2_3.TabIndex = 2
        Me._Label1_2_3.Text = "濃い"
        Me._Frame1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_1.Controls.Add(Me._HScroll1_0)
        Me._Frame1_1.Controls.Add(Me._Label1_3_0)
        Me._Frame1_1.Controls.Add(Me._Label1_1_0)
        Me._Frame1_1.Controls.Add(Me._Label1_2_0)
        Me._Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(_Frame1_1, CType(1, Short))
        Me._Frame1_1.Location = New System.Drawing.Point(274, 61)
        Me._Frame1_1.Name = "_Frame1_1"
        Me._Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_1.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_1.TabIndex = 6
        Me._Frame1_1.TabStop = False
        Me._Frame1_1.Text = "レジンKインク 印刷濃度"
        Me._HScroll1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll1.SetIndex(_HScroll1_0, CType(0, Short))
        Me._HScroll1_0.LargeChange = 1
        Me._HScroll1_0.Location = New System.Drawing.Point(46, 18)
        Me._HScroll1_0.Maximum = 6
        Me._HScroll1_0.Name = "_HScroll1_0"
        Me._HScroll1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._HScroll1_0.Size = New System.Drawing.Size(116, 16)
        Me._HScroll1_0.TabIndex = 1
        Me._HScroll1_0.TabStop = True
        Me._HScroll1_0.Value = 3
        Me._Label1_3_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label1_3_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_3.SetIndex(_Label1_3_0, CType(0, Short))
        Me._Label1_3_0.Location = New System.Drawing.Point(200, 17)
        Me._Label1_3_0.Name = "_Label1_3_0"
        Me._Label1_3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3_0.Size = New System.Drawing.Size(32, 17)
        Me._Label1_3_0.TabIndex = 3
        Me._Label1_3_0.Text = "0"
        Me._Label1_3_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label1_1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_1.SetIndex(_Label1_1_0, CType(0, Short))
        Me._Label1_1_0.Location = New System.Drawing.Point(12, 18)
        Me._Label1_1_0.Name = "_Label1_1_0"
        Me._Label1_1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1_0.Size = New System.Drawing.Size(30, 16)
        Me._Label1_1_0.TabIndex = 0
        Me._Label1_1_0.Text = "薄い"
        Me._Label1_1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label1_2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_2.SetIndex(_Label1_2_0, CType(0, Short))
        Me._Label1_2_0.Location = New System.Drawing.Point(166, 18)
        Me._Label1_2_0.Name = "_Label1_2_0"
        Me._Label1_2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2_0.Size = New System.Drawing.Size(30, 16)
        Me._Label1_2_0.TabIndex = 2
        Me._Label1_2_0.Text = "濃い"
        Me._Frame1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_2.Controls.Add(Me._HScroll1_1)
        Me._Frame1_2.Controls.Add(Me._Label1_3_1)
        Me._Frame1_2.Controls.Add(Me._Label1_1_1)
        Me._Frame1_2.Controls.Add(Me._Label1_2_1)
        Me._Frame1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(_Frame1_2, CType(2, Short))
        Me._Frame1_2.Location = New System.Drawing.Point(274, 106)
        Me._Frame1_2.Name = "_Frame1_2"
        Me._Frame1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_2.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_2.TabIndex = 7
        Me._Frame1_2.TabStop = False
        Me._Frame1_2.Text = "UVインク 印刷濃度"
        Me._HScroll1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll1.SetIndex(_HScroll1_1, CType(1, Short))
        Me._HScroll1_1.LargeChange = 1
        Me._HScroll1_1.Location = New System.Drawing.Point(46, 18)
        Me._HScroll1_1.Maximum = 6
        Me._HScroll1_1.Name = "_HScroll1_1"
        Me._HScroll1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._HScroll1_1.Size = New System.Drawing.Size(116, 16)
        Me._HScroll1_1.TabIndex = 1
        Me._HScroll1_1.TabStop = True
        Me._HScroll1_1.Value = 3
        Me._Label1_3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label1_3_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label1_3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_3.SetIndex(_Label1_3_1, CType(1, Short))
        Me._Label1_3_1.Location = New System.Drawing.Point(200, 17)
        Me._Label1_3_1.Name = "_Label1_3_1"
        Me._Label1_3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3_1.Size = New System.Drawing.Size(32, 17)
        Me._Label1_3_1.TabIndex = 3
        Me._Label1_3_1.Text = "0"
        Me._Label1_3_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label1_1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_1.SetIndex(_Label1_1_1, CType(1, Short))
        Me._Label1_1_1.Location = New System.Drawing.Point(12, 18)
        Me._Label1_1_1.Name = "_Label1_1_1"
        Me._Label1_1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1_1.Size = New System.Drawing.Size(30, 16)
        Me._Label1_1_1.TabIndex = 0
        Me._Label1_1_1.Text = "薄い"
        Me._Label1_1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label1_2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_2.SetIndex(_Label1_2_1, CType(1, Short))
        Me._Label1_2_1.Location = New System.Drawing.Point(166, 18)
        Me._Label1_2_1.Name = "_Label1_2_1"
        Me._Label1_2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2_1.Size = New System.Drawing.Size(30, 16)
        Me._Label1_2_1.TabIndex = 2
        Me._Label1_2_1.Text = "濃い"
        Me._Frame1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_3.Controls.Add(Me._HScroll1_2)
        Me._Frame1_3.Controls.Add(Me._Label1_3_2)
        Me._Frame1_3.Controls.Add(Me._Label1_1_2)
        Me._Frame1_3.Controls.Add(Me._Label1_2_2)
        Me._Frame1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(_Frame1_3, CType(3, Short))
        Me._Frame1_3.Location = New System.Drawing.Point(274, 151)
        Me._Frame1_3.Name = "_Frame1_3"
        Me._Frame1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_3.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_3.TabIndex = 8
        Me._Frame1_3.TabStop = False
        Me._Frame1_3.Text = "POインク 印刷濃度"
        Me._HScroll1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll1.SetIndex(_HScroll1_2, CType(2, Short))
        Me._HScroll1_2.LargeChange = 1
        Me._HScroll1_2.Location = New System.Drawing.Point(46, 18)
        Me._HScroll1_2.Maximum = 6
        Me._HScroll1_2.Name = "_HScroll1_2"
        Me._HScroll1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._HScroll1_2.Size = New System.Drawing.Size(116, 16)
        Me._HScroll1_2.TabIndex = 1
        Me._HScroll1_2.TabStop = True
        Me._HScroll1_2.Value = 3
        Me._Label1_3_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label1_3_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    End Sub
#End Region
End Class
