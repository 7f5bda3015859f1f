Partial Class MainForm
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
		Me._Label4_0_0.Size = New System.Drawing.Size(184, 20)
		Me._Label4_0_0.TabIndex = 83
		Me._Label4_0_0.Text = "(252:TAGデータ不良)"
        '
        '_Frame4_2
        '
        Me._Frame4_2.BackColor = System.Drawing.SystemColors.Control
		Me._Frame4_2.Controls.Add(_Label4_0_1)
		Me._Frame4_2.ForeColor = System.Drawing.SystemColors.ControlText
		Frame4.SetIndex(_Frame4_2, CType(2, Short))
		Me._Frame4_2.Location = New System.Drawing.Point(216, 16)
		Me._Frame4_2.Name = "_Frame4_2"
		Me._Frame4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame4_2.Size = New System.Drawing.Size(96, 46)
		Me._Frame4_2.TabIndex = 78
		Me._Frame4_2.TabStop = False
		Me._Frame4_2.Text = "枚数"
        '
        '_Label4_0_1
        '
        Me._Label4_0_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label4_0_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label4_0_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		Me._Label4_0_1.ForeColor = System.Drawing.SystemColors.ControlText
		Label4_0.SetIndex(_Label4_0_1, CType(1, Short))
		Me._Label4_0_1.Location = New System.Drawing.Point(16, 18)
		Me._Label4_0_1.Name = "_Label4_0_1"
		Me._Label4_0_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_0_1.Size = New System.Drawing.Size(64, 20)
		Me._Label4_0_1.TabIndex = 79
		Me._Label4_0_1.Text = "12345"
		Me._Label4_0_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Frame4_3
        '
        Me._Frame4_3.BackColor = System.Drawing.SystemColors.Control
		Me._Frame4_3.Controls.Add(_Label4_0_2)
		Me._Frame4_3.ForeColor = System.Drawing.SystemColors.ControlText
		Frame4.SetIndex(_Frame4_3, CType(3, Short))
		Me._Frame4_3.Location = New System.Drawing.Point(8, 67)
		Me._Frame4_3.Name = "_Frame4_3"
		Me._Frame4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame4_3.Size = New System.Drawing.Size(304, 46)
		Me._Frame4_3.TabIndex = 80
		Me._Frame4_3.TabStop = False
		Me._Frame4_3.Text = "ロット番号"
        '
        '_Label4_0_2
        '
        Me._Label4_0_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label4_0_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label4_0_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		Me._Label4_0_2.ForeColor = System.Drawing.SystemColors.ControlText
		Label4_0.SetIndex(_Label4_0_2, CType(2, Short))
		Me._Label4_0_2.Location = New System.Drawing.Point(8, 18)
		Me._Label4_0_2.Name = "_Label4_0_2"
		Me._Label4_0_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_0_2.Size = New System.Drawing.Size(288, 20)
		Me._Label4_0_2.TabIndex = 81
		Me._Label4_0_2.Text = "12345678901234567890123456789012"
        '
        '_Frame4_8
        '
        Me._Frame4_8.BackColor = System.Drawing.SystemColors.Control
        Me._Frame4_8.Controls.Add(_Cmd4_0)
        Me._Frame4_8.Controls.Add(_Cmd4_1)
        Me._Frame4_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Frame4_8.ForeColor = System.Drawing.SystemColors.ControlText
		Frame4.SetIndex(_Frame4_8, CType(8, Short))
		Me._Frame4_8.Location = New System.Drawing.Point(368, 446)
		Me._Frame4_8.Name = "_Frame4_8"
		Me._Frame4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame4_8.Size = New System.Drawing.Size(160, 47)
		Me._Frame4_8.TabIndex = 0
		Me._Frame4_8.TabStop = False
        '
        '_Cmd4_0
        '
        Me._Cmd4_0.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd4_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Cmd4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Cmd4.SetIndex(_Cmd4_0, CType(0, Short))
		Me._Cmd4_0.Location = New System.Drawing.Point(8, 16)
		Me._Cmd4_0.Name = "_Cmd4_0"
		Me._Cmd4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cmd4_0.Size = New System.Drawing.Size(65, 22)
		Me._Cmd4_0.TabIndex = 0
		Me._Cmd4_0.Text = "設定"
		Me._Cmd4_0.UseVisualStyleBackColor = false
        '
        '_Cmd4_1
        '
        Me._Cmd4_1.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd4_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Cmd4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Cmd4.SetIndex(_Cmd4_1, CType(1, Short))
		Me._Cmd4_1.Location = New System.Drawing.Point(87, 16)
		Me._Cmd4_1.Name = "_Cmd4_1"
		Me._Cmd4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cmd4_1.Size = New System.Drawing.Size(65, 22)
		Me._Cmd4_1.TabIndex = 1
		Me._Cmd4_1.Text = "表示"
		Me._Cmd4_1.UseVisualStyleBackColor = false
        '
        '_SSTab1_TabPage5
        '
        Me._SSTab1_TabPage5.Controls.Add(_Frame5_3)
        Me._SSTab1_TabPage5.Controls.Add(_Frame5_0)
        Me._SSTab1_TabPage5.Controls.Add(_Frame5_1)
        Me._SSTab1_TabPage5.Controls.Add(_Frame5_2)
        Me._SSTab1_TabPage5.Location = New System.Drawing.Point(4, 40)
        Me._SSTab1_TabPage5.Name = "_SSTab1_TabPage5"
        Me._SSTab1_TabPage5.Size = New System.Drawing.Size(543, 502)
        Me._SSTab1_TabPage5.TabIndex = 5
        Me._SSTab1_TabPage5.Text = "プロパティ"
        '
        '_Frame5_3
        '
        Me._Frame5_3.BackColor = System.Drawing.SystemColors.Control
        Me._Frame5_3.Controls.Add(_Cmd5_0)
        Me._Frame5_3.Controls.Add(_Cmd5_1)
        Me._Frame5_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame5_3.ForeColor = System.Drawing.SystemColors.ControlText
        Frame5.SetIndex(_Frame5_3, CType(3, Short))
        Me._Frame5_3.Location = New System.Drawing.Point(368, 446)
        Me._Frame5_3.Name = "_Frame5_3"
        Me._Frame5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame5_3.Size = New System.Drawing.Size(160, 47)
        Me._Frame5_3.TabIndex = 0
        Me._Frame5_3.TabStop = False
        Me._Frame5_3.Visible = False
        '
        '_Cmd5_0
        '
        Me._Cmd5_0.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd5_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Cmd5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Cmd5.SetIndex(_Cmd5_0, CType(0, Short))
        Me._Cmd5_0.Location = New System.Drawing.Point(8, 16)
        Me._Cmd5_0.Name = "_Cmd5_0"
        Me._Cmd5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd5_0.Size = New System.Drawing.Size(65, 22)
        Me._Cmd5_0.TabIndex = 0
        Me._Cmd5_0.Text = "設定"
        Me._Cmd5_0.UseVisualStyleBackColor = False
        Me._Cmd5_0.Visible = False
        '
        '_Cmd5_1
        '
        Me._Cmd5_1.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd5_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Cmd5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Cmd5.SetIndex(_Cmd5_1, CType(1, Short))
        Me._Cmd5_1.Location = New System.Drawing.Point(87, 16)
        Me._Cmd5_1.Name = "_Cmd5_1"
        Me._Cmd5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd5_1.Size = New System.Drawing.Size(65, 22)
        Me._Cmd5_1.TabIndex = 1
        Me._Cmd5_1.Text = "表示"
        Me._Cmd5_1.UseVisualStyleBackColor = False
        Me._Cmd5_1.Visible = False
        '
        '_Frame5_0
        '
        Me._Frame5_0.BackColor = System.Drawing.SystemColors.Control
        Me._Frame5_0.Controls.Add(_Label5_2)
        Me._Frame5_0.Controls.Add(_Label5_16)
        Me._Frame5_0.Controls.Add(_Label5_3)
        Me._Frame5_0.Controls.Add(_Label5_17)
        Me._Frame5_0.Controls.Add(_Label5_4)
        Me._Frame5_0.Controls.Add(_Label5_18)
        Me._Frame5_0.Controls.Add(_Label5_5)
        Me._Frame5_0.Controls.Add(_Label5_19)
        Me._Frame5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Frame5.SetIndex(_Frame5_0, CType(0, Short))
        Me._Frame5_0.Location = New System.Drawing.Point(272, 13)
        Me._Frame5_0.Name = "_Frame5_0"
        Me._Frame5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame5_0.Size = New System.Drawing.Size(259, 124)
        Me._Frame5_0.TabIndex = 2
        Me._Frame5_0.TabStop = False
        Me._Frame5_0.Text = "バージョン"
        '
        '_Label5_2
        '
        Me._Label5_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_2, CType(2, Short))
        Me._Label5_2.Location = New System.Drawing.Point(120, 24)
        Me._Label5_2.Name = "_Label5_2"
        Me._Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_2.Size = New System.Drawing.Size(108, 19)
        Me._Label5_2.TabIndex = 219
        Me._Label5_2.Text = "Label5(2)"
        '
        '_Label5_16
        '
        Me._Label5_16.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_16.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_16, CType(16, Short))
        Me._Label5_16.Location = New System.Drawing.Point(16, 26)
        Me._Label5_16.Name = "_Label5_16"
        Me._Label5_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_16.Size = New System.Drawing.Size(86, 17)
        Me._Label5_16.TabIndex = 228
        Me._Label5_16.Text = "プリンター"
        '
        '_Label5_3
        '
        Me._Label5_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_3.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_3, CType(3, Short))
        Me._Label5_3.Location = New System.Drawing.Point(120, 48)
        Me._Label5_3.Name = "_Label5_3"
        Me._Label5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_3.Size = New System.Drawing.Size(108, 19)
        Me._Label5_3.TabIndex = 220
        Me._Label5_3.Text = "Label5(3)"
        '
        '_Label5_17
        '
        Me._Label5_17.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_17.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_17, CType(17, Short))
        Me._Label5_17.Location = New System.Drawing.Point(16, 50)
        Me._Label5_17.Name = "_Label5_17"
        Me._Label5_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_17.Size = New System.Drawing.Size(86, 17)
        Me._Label5_17.TabIndex = 229
        Me._Label5_17.Text = "コンフィグ"
        '
        '_Label5_4
        '
        Me._Label5_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_4.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_4, CType(4, Short))
        Me._Label5_4.Location = New System.Drawing.Point(120, 72)
        Me._Label5_4.Name = "_Label5_4"
        Me._Label5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_4.Size = New System.Drawing.Size(108, 19)
        Me._Label5_4.TabIndex = 238
        Me._Label5_4.Text = "Label5(4)"
        '
        '_Label5_18
        '
        Me._Label5_18.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_18.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_18, CType(18, Short))
        Me._Label5_18.Location = New System.Drawing.Point(16, 74)
        Me._Label5_18.Name = "_Label5_18"
        Me._Label5_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_18.Size = New System.Drawing.Size(86, 17)
        Me._Label5_18.TabIndex = 230
        Me._Label5_18.Text = "テーブル"
        '
        '_Label5_5
        '
        Me._Label5_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_5.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_5, CType(5, Short))
        Me._Label5_5.Location = New System.Drawing.Point(120, 96)
        Me._Label5_5.Name = "_Label5_5"
        Me._Label5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_5.Size = New System.Drawing.Size(108, 19)
        Me._Label5_5.TabIndex = 221
        Me._Label5_5.Text = "Label5(5)"
        '
        '_Label5_19
        '
        Me._Label5_19.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_19.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_19, CType(19, Short))
        Me._Label5_19.Location = New System.Drawing.Point(16, 98)
        Me._Label5_19.Name = "_Label5_19"
        Me._Label5_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_19.Size = New System.Drawing.Size(86, 17)
        Me._Label5_19.TabIndex = 231
        Me._Label5_19.Text = "ラミネーター"
        '
        '_Frame5_1
        '
        Me._Frame5_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame5_1.Controls.Add(_Text5_0)
        Me._Frame5_1.Controls.Add(_Text5_1)
        Me._Frame5_1.Controls.Add(_Text5_2)
        Me._Frame5_1.Controls.Add(_Text5_3)
        Me._Frame5_1.Controls.Add(_Text5_4)
        Me._Frame5_1.Controls.Add(_Text5_5)
        Me._Frame5_1.Controls.Add(_Text5_6)
        Me._Frame5_1.Controls.Add(_Text5_7)
        Me._Frame5_1.Controls.Add(_Label5_6)
        Me._Frame5_1.Controls.Add(_Label5_20)
        Me._Frame5_1.Controls.Add(_Label5_7)
        Me._Frame5_1.Controls.Add(_Label5_21)
        Me._Frame5_1.Controls.Add(_Label5_8)
        Me._Frame5_1.Controls.Add(_Label5_22)
        Me._Frame5_1.Controls.Add(_Label5_9)
        Me._Frame5_1.Controls.Add(_Label5_23)
        Me._Frame5_1.Controls.Add(_Label5_10)
        Me._Frame5_1.Controls.Add(_Label5_24)
        Me._Frame5_1.Controls.Add(_Label5_11)
        Me._Frame5_1.Controls.Add(_Label5_25)
        Me._Frame5_1.Controls.Add(_Label5_30)
        Me._Frame5_1.Controls.Add(_Label5_28)
        Me._Frame5_1.Controls.Add(_Label5_31)
        Me._Frame5_1.Controls.Add(_Label5_29)
        Me._Frame5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Frame5.SetIndex(_Frame5_1, CType(1, Short))
        Me._Frame5_1.Location = New System.Drawing.Point(8, 13)
        Me._Frame5_1.Name = "_Frame5_1"
        Me._Frame5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame5_1.Size = New System.Drawing.Size(259, 220)
        Me._Frame5_1.TabIndex = 1
        Me._Frame5_1.TabStop = False
        Me._Frame5_1.Text = "機器構成"
        '
        '_Text5_0
        '
        Me._Text5_0.AcceptsReturn = True
        Me._Text5_0.BackColor = System.Drawing.SystemColors.Window
        Me._Text5_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text5_0.ForeColor = System.Drawing.SystemColors.WindowText
        Text5.SetIndex(_Text5_0, CType(0, Short))
        Me._Text5_0.Location = New System.Drawing.Point(230, 24)
        Me._Text5_0.MaxLength = 0
        Me._Text5_0.Name = "_Text5_0"
        Me._Text5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text5_0.Size = New System.Drawing.Size(24, 25)
        Me._Text5_0.TabIndex = 448
        Me._Text5_0.Text = "-1"
        Me._Text5_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._Text5_0.Visible = False
        '
        '_Text5_1
        '
        Me._Text5_1.AcceptsReturn = True
        Me._Text5_1.BackColor = System.Drawing.SystemColors.Window
        Me._Text5_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text5_1.ForeColor = System.Drawing.SystemColors.WindowText
        Text5.SetIndex(_Text5_1, CType(1, Short))
        Me._Text5_1.Location = New System.Drawing.Point(230, 48)
        Me._Text5_1.MaxLength = 0
        Me._Text5_1.Name = "_Text5_1"
        Me._Text5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text5_1.Size = New System.Drawing.Size(24, 25)
        Me._Text5_1.TabIndex = 449
        Me._Text5_1.Text = "-1"
        Me._Text5_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._Text5_1.Visible = False
        '
        '_Text5_2
        '
        Me._Text5_2.AcceptsReturn = True
        Me._Text5_2.BackColor = System.Drawing.SystemColors.Window
        Me._Text5_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text5_2.ForeColor = System.Drawing.SystemColors.WindowText
        Text5.SetIndex(_Text5_2, CType(2, Short))
        Me._Text5_2.Location = New System.Drawing.Point(230, 72)
        Me._Text5_2.MaxLength = 0
        Me._Text5_2.Name = "_Text5_2"
        Me._Text5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text5_2.Size = New System.Drawing.Size(24, 25)
        Me._Text5_2.TabIndex = 450
        Me._Text5_2.Text = "-1"
        Me._Text5_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._Text5_2.Visible = False
        '
        '_Text5_3
        '
        Me._Text5_3.AcceptsReturn = True
        Me._Text5_3.BackColor = System.Drawing.SystemColors.Window
        Me._Text5_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text5_3.ForeColor = System.Drawing.SystemColors.WindowText
        Text5.SetIndex(_Text5_3, CType(3, Short))
        Me._Text5_3.Location = New System.Drawing.Point(230, 96)
        Me._Text5_3.MaxLength = 0
        Me._Text5_3.Name = "_Text5_3"
        Me._Text5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text5_3.Size = New System.Drawing.Size(24, 25)
        Me._Text5_3.TabIndex = 451
        Me._Text5_3.Text = "-1"
        Me._Text5_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._Text5_3.Visible = False
        '
        '_Text5_4
        '
        Me._Text5_4.AcceptsReturn = True
        Me._Text5_4.BackColor = System.Drawing.SystemColors.Window
        Me._Text5_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text5_4.ForeColor = System.Drawing.SystemColors.WindowText
        Text5.SetIndex(_Text5_4, CType(4, Short))
        Me._Text5_4.Location = New System.Drawing.Point(230, 120)
        Me._Text5_4.MaxLength = 0
        Me._Text5_4.Name = "_Text5_4"
        Me._Text5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text5_4.Size = New System.Drawing.Size(24, 25)
        Me._Text5_4.TabIndex = 452
        Me._Text5_4.Text = "-1"
        Me._Text5_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._Text5_4.Visible = False
        '
        '_Text5_5
        '
        Me._Text5_5.AcceptsReturn = True
        Me._Text5_5.BackColor = System.Drawing.SystemColors.Window
        Me._Text5_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text5_5.ForeColor = System.Drawing.SystemColors.WindowText
        Text5.SetIndex(_Text5_5, CType(5, Short))
        Me._Text5_5.Location = New System.Drawing.Point(230, 144)
        Me._Text5_5.MaxLength = 0
        Me._Text5_5.Name = "_Text5_5"
        Me._Text5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text5_5.Size = New System.Drawing.Size(24, 25)
        Me._Text5_5.TabIndex = 453
        Me._Text5_5.Text = "-1"
        Me._Text5_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._Text5_5.Visible = False
        '
        '_Text5_6
        '
        Me._Text5_6.AcceptsReturn = True
        Me._Text5_6.BackColor = System.Drawing.SystemColors.Window
        Me._Text5_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text5_6.ForeColor = System.Drawing.SystemColors.WindowText
        Text5.SetIndex(_Text5_6, CType(6, Short))
        Me._Text5_6.Location = New System.Drawing.Point(230, 168)
        Me._Text5_6.MaxLength = 0
        Me._Text5_6.Name = "_Text5_6"
        Me._Text5_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text5_6.Size = New System.Drawing.Size(24, 25)
        Me._Text5_6.TabIndex = 454
        Me._Text5_6.Text = "-1"
        Me._Text5_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._Text5_6.Visible = False
        '
        '_Text5_7
        '
        Me._Text5_7.AcceptsReturn = True
        Me._Text5_7.BackColor = System.Drawing.SystemColors.Window
        Me._Text5_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text5_7.ForeColor = System.Drawing.SystemColors.WindowText
        Text5.SetIndex(_Text5_7, CType(7, Short))
        Me._Text5_7.Location = New System.Drawing.Point(230, 192)
        Me._Text5_7.MaxLength = 0
        Me._Text5_7.Name = "_Text5_7"
        Me._Text5_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Text5_7.Size = New System.Drawing.Size(24, 25)
        Me._Text5_7.TabIndex = 455
        Me._Text5_7.Text = "-1"
        Me._Text5_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._Text5_7.Visible = False
        '
        '_Label5_6
        '
        Me._Label5_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_6.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_6, CType(6, Short))
        Me._Label5_6.Location = New System.Drawing.Point(160, 24)
        Me._Label5_6.Name = "_Label5_6"
        Me._Label5_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_6.Size = New System.Drawing.Size(68, 19)
        Me._Label5_6.TabIndex = 366
        Me._Label5_6.Text = "Label5(6)"
        Me._Label5_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label5_20
        '
        Me._Label5_20.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_20.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_20, CType(20, Short))
        Me._Label5_20.Location = New System.Drawing.Point(16, 26)
        Me._Label5_20.Name = "_Label5_20"
        Me._Label5_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_20.Size = New System.Drawing.Size(132, 17)
        Me._Label5_20.TabIndex = 364
        Me._Label5_20.Text = "磁気エンコーダー"
        '
        '_Label5_7
        '
        Me._Label5_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_7.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_7, CType(7, Short))
        Me._Label5_7.Location = New System.Drawing.Point(160, 48)
        Me._Label5_7.Name = "_Label5_7"
        Me._Label5_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_7.Size = New System.Drawing.Size(68, 19)
        Me._Label5_7.TabIndex = 365
        Me._Label5_7.Text = "Label5(7)"
        Me._Label5_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label5_21
        '
        Me._Label5_21.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_21.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_21, CType(21, Short))
        Me._Label5_21.Location = New System.Drawing.Point(16, 48)
        Me._Label5_21.Name = "_Label5_21"
        Me._Label5_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_21.Size = New System.Drawing.Size(132, 17)
        Me._Label5_21.TabIndex = 363
        Me._Label5_21.Text = "接触ICエンコーダー"
        '
        '_Label5_8
        '
        Me._Label5_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_8.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_8, CType(8, Short))
        Me._Label5_8.Location = New System.Drawing.Point(160, 96)
        Me._Label5_8.Name = "_Label5_8"
        Me._Label5_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_8.Size = New System.Drawing.Size(68, 19)
        Me._Label5_8.TabIndex = 224
        Me._Label5_8.Text = "Label5(8)"
        Me._Label5_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label5_22
        '
        Me._Label5_22.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_22.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_22, CType(22, Short))
        Me._Label5_22.Location = New System.Drawing.Point(16, 98)
        Me._Label5_22.Name = "_Label5_22"
        Me._Label5_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_22.Size = New System.Drawing.Size(132, 17)
        Me._Label5_22.TabIndex = 232
        Me._Label5_22.Text = "非接触ICエンコーダー"
        '
        '_Label5_9
        '
        Me._Label5_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_9.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_9, CType(9, Short))
        Me._Label5_9.Location = New System.Drawing.Point(160, 72)
        Me._Label5_9.Name = "_Label5_9"
        Me._Label5_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_9.Size = New System.Drawing.Size(68, 19)
        Me._Label5_9.TabIndex = 226
        Me._Label5_9.Text = "Label5(9)"
        Me._Label5_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label5_23
        '
        Me._Label5_23.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_23.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_23, CType(23, Short))
        Me._Label5_23.Location = New System.Drawing.Point(16, 74)
        Me._Label5_23.Name = "_Label5_23"
        Me._Label5_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_23.Size = New System.Drawing.Size(132, 17)
        Me._Label5_23.TabIndex = 233
        Me._Label5_23.Text = "接触IC R/W"
        '
        '_Label5_10
        '
        Me._Label5_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_10.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_10, CType(10, Short))
        Me._Label5_10.Location = New System.Drawing.Point(160, 120)
        Me._Label5_10.Name = "_Label5_10"
        Me._Label5_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_10.Size = New System.Drawing.Size(68, 19)
        Me._Label5_10.TabIndex = 225
        Me._Label5_10.Text = "Label5(10)"
        Me._Label5_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label5_24
        '
        Me._Label5_24.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_24.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_24, CType(24, Short))
        Me._Label5_24.Location = New System.Drawing.Point(16, 122)
        Me._Label5_24.Name = "_Label5_24"
        Me._Label5_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_24.Size = New System.Drawing.Size(132, 17)
        Me._Label5_24.TabIndex = 234
        Me._Label5_24.Text = "反転ユニット"
        '
        '_Label5_11
        '
        Me._Label5_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_11.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_11, CType(11, Short))
        Me._Label5_11.Location = New System.Drawing.Point(160, 144)
        Me._Label5_11.Name = "_Label5_11"
        Me._Label5_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_11.Size = New System.Drawing.Size(68, 19)
        Me._Label5_11.TabIndex = 227
        Me._Label5_11.Text = "Label5(11)"
        Me._Label5_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label5_25
        '
        Me._Label5_25.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_25.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_25, CType(25, Short))
        Me._Label5_25.Location = New System.Drawing.Point(16, 146)
        Me._Label5_25.Name = "_Label5_25"
        Me._Label5_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_25.Size = New System.Drawing.Size(132, 17)
        Me._Label5_25.TabIndex = 235
        Me._Label5_25.Text = "反り矯正ユニット"
        '
        '_Label5_30
        '
        Me._Label5_30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_30.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_30.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_30, CType(30, Short))
        Me._Label5_30.Location = New System.Drawing.Point(160, 168)
        Me._Label5_30.Name = "_Label5_30"
        Me._Label5_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_30.Size = New System.Drawing.Size(68, 19)
        Me._Label5_30.TabIndex = 369
        Me._Label5_30.Text = "Label5(30)"
        Me._Label5_30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label5_28
        '
        Me._Label5_28.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_28.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_28, CType(28, Short))
        Me._Label5_28.Location = New System.Drawing.Point(16, 170)
        Me._Label5_28.Name = "_Label5_28"
        Me._Label5_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_28.Size = New System.Drawing.Size(132, 17)
        Me._Label5_28.TabIndex = 367
        Me._Label5_28.Text = "セキュリティロック"
        '
        '_Label5_31
        '
        Me._Label5_31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_31.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_31.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_31, CType(31, Short))
        Me._Label5_31.Location = New System.Drawing.Point(160, 192)
        Me._Label5_31.Name = "_Label5_31"
        Me._Label5_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_31.Size = New System.Drawing.Size(68, 19)
        Me._Label5_31.TabIndex = 370
        Me._Label5_31.Text = "Label5(31)"
        Me._Label5_31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label5_29
        '
        Me._Label5_29.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_29.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_29, CType(29, Short))
        Me._Label5_29.Location = New System.Drawing.Point(16, 194)
        Me._Label5_29.Name = "_Label5_29"
        Me._Label5_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_29.Size = New System.Drawing.Size(132, 17)
        Me._Label5_29.TabIndex = 368
        Me._Label5_29.Text = "ラミネーター"
        '
        '_Frame5_2
        '
        Me._Frame5_2.BackColor = System.Drawing.SystemColors.Control
        Me._Frame5_2.Controls.Add(_Label5_32)
        Me._Frame5_2.Controls.Add(_Label5_33)
        Me._Frame5_2.Controls.Add(_Label5_34)
        Me._Frame5_2.Controls.Add(_Label5_35)
        Me._Frame5_2.Controls.Add(_Label5_36)
        Me._Frame5_2.Controls.Add(_Label5_37)
        Me._Frame5_2.Controls.Add(_Label5_12)
        Me._Frame5_2.Controls.Add(_Label5_26)
        Me._Frame5_2.Controls.Add(_Label5_13)
        Me._Frame5_2.Controls.Add(_Label5_27)
        Me._Frame5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Frame5.SetIndex(_Frame5_2, CType(2, Short))
        Me._Frame5_2.Location = New System.Drawing.Point(272, 147)
        Me._Frame5_2.Name = "_Frame5_2"
        Me._Frame5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame5_2.Size = New System.Drawing.Size(259, 148)
        Me._Frame5_2.TabIndex = 3
        Me._Frame5_2.TabStop = False
        Me._Frame5_2.Text = "カウンター"
        '
        '_Label5_32
        '
        Me._Label5_32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_32.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_32.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_32, CType(32, Short))
        Me._Label5_32.Location = New System.Drawing.Point(148, 24)
        Me._Label5_32.Name = "_Label5_32"
        Me._Label5_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_32.Size = New System.Drawing.Size(80, 19)
        Me._Label5_32.TabIndex = 432
        Me._Label5_32.Text = "Label5(32)"
        Me._Label5_32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label5_33
        '
        Me._Label5_33.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_33.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_33, CType(33, Short))
        Me._Label5_33.Location = New System.Drawing.Point(16, 26)
        Me._Label5_33.Name = "_Label5_33"
        Me._Label5_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_33.Size = New System.Drawing.Size(120, 17)
        Me._Label5_33.TabIndex = 433
        Me._Label5_33.Text = "発行枚数"
        '
        '_Label5_34
        '
        Me._Label5_34.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_34.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_34.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_34.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_34, CType(34, Short))
        Me._Label5_34.Location = New System.Drawing.Point(148, 48)
        Me._Label5_34.Name = "_Label5_34"
        Me._Label5_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_34.Size = New System.Drawing.Size(80, 19)
        Me._Label5_34.TabIndex = 434
        Me._Label5_34.Text = "Label5(34)"
        Me._Label5_34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label5_35
        '
        Me._Label5_35.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_35.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_35.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_35, CType(35, Short))
        Me._Label5_35.Location = New System.Drawing.Point(16, 50)
        Me._Label5_35.Name = "_Label5_35"
        Me._Label5_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_35.Size = New System.Drawing.Size(128, 17)
        Me._Label5_35.TabIndex = 435
        Me._Label5_35.Text = "クリーニングカウンター"
        '
        '_Label5_36
        '
        Me._Label5_36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_36.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_36.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_36.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_36, CType(36, Short))
        Me._Label5_36.Location = New System.Drawing.Point(148, 72)
        Me._Label5_36.Name = "_Label5_36"
        Me._Label5_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_36.Size = New System.Drawing.Size(80, 19)
        Me._Label5_36.TabIndex = 436
        Me._Label5_36.Text = "Label5(36)"
        Me._Label5_36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label5_37
        '
        Me._Label5_37.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_37.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_37.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_37, CType(37, Short))
        Me._Label5_37.Location = New System.Drawing.Point(16, 74)
        Me._Label5_37.Name = "_Label5_37"
        Me._Label5_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_37.Size = New System.Drawing.Size(120, 17)
        Me._Label5_37.TabIndex = 437
        Me._Label5_37.Text = "エラーカウンター"
        '
        '_Label5_12
        '
        Me._Label5_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_12.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_12, CType(12, Short))
        Me._Label5_12.Location = New System.Drawing.Point(148, 96)
        Me._Label5_12.Name = "_Label5_12"
        Me._Label5_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_12.Size = New System.Drawing.Size(80, 19)
        Me._Label5_12.TabIndex = 222
        Me._Label5_12.Text = "Label5(12)"
        Me._Label5_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label5_26
        '
        Me._Label5_26.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_26.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_26, CType(26, Short))
        Me._Label5_26.Location = New System.Drawing.Point(16, 98)
        Me._Label5_26.Name = "_Label5_26"
        Me._Label5_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_26.Size = New System.Drawing.Size(120, 17)
        Me._Label5_26.TabIndex = 236
        Me._Label5_26.Text = "印刷累計枚数"
        '
        '_Label5_13
        '
        Me._Label5_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label5_13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label5_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label5_13.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_13, CType(13, Short))
        Me._Label5_13.Location = New System.Drawing.Point(148, 120)
        Me._Label5_13.Name = "_Label5_13"
        Me._Label5_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_13.Size = New System.Drawing.Size(80, 19)
        Me._Label5_13.TabIndex = 223
        Me._Label5_13.Text = "Label5(13)"
        Me._Label5_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label5_27
        '
        Me._Label5_27.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_27.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.SetIndex(_Label5_27, CType(27, Short))
        Me._Label5_27.Location = New System.Drawing.Point(16, 122)
        Me._Label5_27.Name = "_Label5_27"
        Me._Label5_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_27.Size = New System.Drawing.Size(120, 17)
        Me._Label5_27.TabIndex = 237
        Me._Label5_27.Text = "ヘッド印刷数"
        '
        '_SSTab1_TabPage6
        '
        Me._SSTab1_TabPage6.Controls.Add(_Frame8_15)
        Me._SSTab1_TabPage6.Controls.Add(_Frame8_0)
        Me._SSTab1_TabPage6.Controls.Add(_Frame8_4)
        Me._SSTab1_TabPage6.Controls.Add(_Frame8_8)
        Me._SSTab1_TabPage6.Controls.Add(_Frame8_12)
        Me._SSTab1_TabPage6.Location = New System.Drawing.Point(4, 40)
        Me._SSTab1_TabPage6.Name = "_SSTab1_TabPage6"
        Me._SSTab1_TabPage6.Size = New System.Drawing.Size(543, 502)
        Me._SSTab1_TabPage6.TabIndex = 6
        Me._SSTab1_TabPage6.Text = "ラミネーター"
        '
        '_Frame8_15
        '
        Me._Frame8_15.BackColor = System.Drawing.SystemColors.Control
        Me._Frame8_15.Controls.Add(_Cmd8_0)
        Me._Frame8_15.Controls.Add(_Cmd8_1)
        Me._Frame8_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame8_15.ForeColor = System.Drawing.SystemColors.ControlText
        Frame8.SetIndex(_Frame8_15, CType(15, Short))
        Me._Frame8_15.Location = New System.Drawing.Point(368, 446)
        Me._Frame8_15.Name = "_Frame8_15"
        Me._Frame8_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_15.Size = New System.Drawing.Size(160, 47)
        Me._Frame8_15.TabIndex = 0
        Me._Frame8_15.TabStop = False
        '
        '_Cmd8_0
        '
        Me._Cmd8_0.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd8_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd8_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Cmd8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Cmd8.SetIndex(_Cmd8_0, CType(0, Short))
        Me._Cmd8_0.Location = New System.Drawing.Point(8, 16)
        Me._Cmd8_0.Name = "_Cmd8_0"
        Me._Cmd8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd8_0.Size = New System.Drawing.Size(65, 22)
        Me._Cmd8_0.TabIndex = 0
        Me._Cmd8_0.Text = "設定"
        Me._Cmd8_0.UseVisualStyleBackColor = false
        '
        '_Cmd8_1
        '
        Me._Cmd8_1.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd8_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd8_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Cmd8_1.ForeColor = System.Drawing.SystemColors.ControlText
        Cmd8.SetIndex(_Cmd8_1, CType(1, Short))
        Me._Cmd8_1.Location = New System.Drawing.Point(87, 16)
        Me._Cmd8_1.Name = "_Cmd8_1"
        Me._Cmd8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd8_1.Size = New System.Drawing.Size(65, 22)
        Me._Cmd8_1.TabIndex = 1
        Me._Cmd8_1.Text = "表示"
        Me._Cmd8_1.UseVisualStyleBackColor = false
        '
        '_Frame8_0
        '
        Me._Frame8_0.BackColor = System.Drawing.SystemColors.Control
        Me._Frame8_0.Controls.Add(_Frame8_1)
        Me._Frame8_0.Controls.Add(_Frame8_2)
        Me._Frame8_0.Controls.Add(_Frame8_3)
        Me._Frame8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Frame8.SetIndex(_Frame8_0, CType(0, Short))
        Me._Frame8_0.Location = New System.Drawing.Point(8, 13)
        Me._Frame8_0.Name = "_Frame8_0"
        Me._Frame8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_0.Size = New System.Drawing.Size(524, 111)
        Me._Frame8_0.TabIndex = 1
        Me._Frame8_0.TabStop = False
        Me._Frame8_0.Text = "基本"
        '
        '_Frame8_1
        '
        Me._Frame8_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame8_1.Controls.Add(_Opt8_1_0)
        Me._Frame8_1.Controls.Add(_Opt8_1_1)
        Me._Frame8_1.ForeColor = System.Drawing.SystemColors.ControlText
        Frame8.SetIndex(_Frame8_1, CType(1, Short))
        Me._Frame8_1.Location = New System.Drawing.Point(8, 16)
        Me._Frame8_1.Name = "_Frame8_1"
        Me._Frame8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_1.Size = New System.Drawing.Size(243, 42)
        Me._Frame8_1.TabIndex = 0
        Me._Frame8_1.TabStop = False
        Me._Frame8_1.Text = "動作モード"
        '
        '_Opt8_1_0
        '
        Me._Opt8_1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Opt8_1_0.Checked = True
        Me._Opt8_1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt8_1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Opt8_1.SetIndex(_Opt8_1_0, CType(0, Short))
        Me._Opt8_1_0.Location = New System.Drawing.Point(16, 18)
        Me._Opt8_1_0.Name = "_Opt8_1_0"
        Me._Opt8_1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt8_1_0.Size = New System.Drawing.Size(80, 16)
        Me._Opt8_1_0.TabIndex = 0
        Me._Opt8_1_0.TabStop = True
        Me._Opt8_1_0.Text = "ラミネート"
        Me._Opt8_1_0.UseVisualStyleBackColor = false
        '
        '_Opt8_1_1
        '
        Me._Opt8_1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Opt8_1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt8_1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Opt8_1.SetIndex(_Opt8_1_1, CType(1, Short))
        Me._Opt8_1_1.Location = New System.Drawing.Point(116, 18)
        Me._Opt8_1_1.Name = "_Opt8_1_1"
        Me._Opt8_1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt8_1_1.Size = New System.Drawing.Size(64, 16)
        Me._Opt8_1_1.TabIndex = 1
        Me._Opt8_1_1.TabStop = True
        Me._Opt8_1_1.Text = "通過"
        Me._Opt8_1_1.UseVisualStyleBackColor = false
        '
        '_Frame8_2
        '
        Me._Frame8_2.BackColor = System.Drawing.SystemColors.Control
        Me._Frame8_2.Controls.Add(_Opt8_2_0)
        Me._Frame8_2.Controls.Add(_Opt8_2_1)
        Me._Frame8_2.ForeColor = System.Drawing.SystemColors.ControlText
        Frame8.SetIndex(_Frame8_2, CType(2, Short))
        Me._Frame8_2.Location = New System.Drawing.Point(8, 60)
        Me._Frame8_2.Name = "_Frame8_2"
        Me._Frame8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_2.Size = New System.Drawing.Size(243, 42)
        Me._Frame8_2.TabIndex = 1
        Me._Frame8_2.TabStop = False
        Me._Frame8_2.Text = "低温待機モード"
        '
        '_Opt8_2_0
        '
        Me._Opt8_2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Opt8_2_0.Checked = True
        Me._Opt8_2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt8_2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Opt8_2.SetIndex(_Opt8_2_0, CType(0, Short))
        Me._Opt8_2_0.Location = New System.Drawing.Point(16, 18)
        Me._Opt8_2_0.Name = "_Opt8_2_0"
        Me._Opt8_2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt8_2_0.Size = New System.Drawing.Size(64, 16)
        Me._Opt8_2_0.TabIndex = 0
        Me._Opt8_2_0.TabStop = True
        Me._Opt8_2_0.Text = "有効"
        Me._Opt8_2_0.UseVisualStyleBackColor = false
        '
        '_Opt8_2_1
        '
        Me._Opt8_2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Opt8_2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt8_2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Opt8_2.SetIndex(_Opt8_2_1, CType(1, Short))
        Me._Opt8_2_1.Location = New System.Drawing.Point(116, 18)
        Me._Opt8_2_1.Name = "_Opt8_2_1"
        Me._Opt8_2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt8_2_1.Size = New System.Drawing.Size(64, 16)
        Me._Opt8_2_1.TabIndex = 1
        Me._Opt8_2_1.TabStop = True
        Me._Opt8_2_1.Text = "無効"
        Me._Opt8_2_1.UseVisualStyleBackColor = false
        '
        '_Frame8_3
        '
        Me._Frame8_3.BackColor = System.Drawing.SystemColors.Control
        Me._Frame8_3.Controls.Add(_Label8_2)
        Me._Frame8_3.Controls.Add(_Label8_3)
        Me._Frame8_3.Controls.Add(_Label8_4)
        Me._Frame8_3.Controls.Add(_Label8_5)
        Me._Frame8_3.ForeColor = System.Drawing.SystemColors.ControlText
        Frame8.SetIndex(_Frame8_3, CType(3, Short))
        Me._Frame8_3.Location = New System.Drawing.Point(274, 16)
        Me._Frame8_3.Name = "_Frame8_3"
        Me._Frame8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_3.Size = New System.Drawing.Size(243, 86)
        Me._Frame8_3.TabIndex = 2
        Me._Frame8_3.TabStop = False
        Me._Frame8_3.Text = "カウンター"
        '
        '_Label8_2
        '
        Me._Label8_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_2.ForeColor = System.Drawing.SystemColors.ControlText
        Label8.SetIndex(_Label8_2, CType(2, Short))
        Me._Label8_2.Location = New System.Drawing.Point(16, 26)
        Me._Label8_2.Name = "_Label8_2"
        Me._Label8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_2.Size = New System.Drawing.Size(128, 17)
        Me._Label8_2.TabIndex = 0
        Me._Label8_2.Text = "クリーニングカウンター"
        '
        '_Label8_3
        '
        Me._Label8_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label8_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label8_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label8_3.ForeColor = System.Drawing.SystemColors.ControlText
        Label8.SetIndex(_Label8_3, CType(3, Short))
        Me._Label8_3.Location = New System.Drawing.Point(152, 24)
        Me._Label8_3.Name = "_Label8_3"
        Me._Label8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_3.Size = New System.Drawing.Size(80, 19)
        Me._Label8_3.TabIndex = 1
        Me._Label8_3.Text = "1234"
        Me._Label8_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label8_4
        '
        Me._Label8_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_4.ForeColor = System.Drawing.SystemColors.ControlText
        Label8.SetIndex(_Label8_4, CType(4, Short))
        Me._Label8_4.Location = New System.Drawing.Point(16, 62)
        Me._Label8_4.Name = "_Label8_4"
        Me._Label8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_4.Size = New System.Drawing.Size(128, 17)
        Me._Label8_4.TabIndex = 2
        Me._Label8_4.Text = "ラミネート累計枚数"
        Me._Label8_4.Visible = False
        '
        '_Label8_5
        '
        Me._Label8_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label8_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label8_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label8_5.ForeColor = System.Drawing.SystemColors.ControlText
        Label8.SetIndex(_Label8_5, CType(5, Short))
        Me._Label8_5.Location = New System.Drawing.Point(152, 60)
        Me._Label8_5.Name = "_Label8_5"
        Me._Label8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_5.Size = New System.Drawing.Size(80, 19)
        Me._Label8_5.TabIndex = 3
        Me._Label8_5.Text = "1234"
        Me._Label8_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label8_5.Visible = False
        '
        '_Frame8_4
        '
        Me._Frame8_4.BackColor = System.Drawing.SystemColors.Control
        Me._Frame8_4.Controls.Add(_Frame8_5)
        Me._Frame8_4.Controls.Add(_Frame8_6)
        Me._Frame8_4.Controls.Add(_Frame8_7)
        Me._Frame8_4.Controls.Add(_Label8_0)
        Me._Frame8_4.ForeColor = System.Drawing.SystemColors.ControlText
        Frame8.SetIndex(_Frame8_4, CType(4, Short))
        Me._Frame8_4.Location = New System.Drawing.Point(8, 130)
        Me._Frame8_4.Name = "_Frame8_4"
        Me._Frame8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_4.Size = New System.Drawing.Size(259, 191)
        Me._Frame8_4.TabIndex = 2
        Me._Frame8_4.TabStop = False
        Me._Frame8_4.Text = "下面設定"
        '
        '_Frame8_5
        '
        Me._Frame8_5.BackColor = System.Drawing.SystemColors.Control
        Me._Frame8_5.Controls.Add(_Opt8_3_0)
        Me._Frame8_5.Controls.Add(_Opt8_3_1)
        Me._Frame8_5.ForeColor = System.Drawing.SystemColors.ControlText
        Frame8.SetIndex(_Frame8_5, CType(5, Short))
        Me._Frame8_5.Location = New System.Drawing.Point(8, 48)
        Me._Frame8_5.Name = "_Frame8_5"
        Me._Frame8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_5.Size = New System.Drawing.Size(243, 42)
        Me._Frame8_5.TabIndex = 1
        Me._Frame8_5.TabStop = False
        Me._Frame8_5.Text = "フィルムの種類"
        '
        '_Opt8_3_0
        '
        Me._Opt8_3_0.BackColor = System.Drawing.SystemColors.Control
        Me._Opt8_3_0.Checked = True
        Me._Opt8_3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt8_3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Opt8_3.SetIndex(_Opt8_3_0, CType(0, Short))
        Me._Opt8_3_0.Location = New System.Drawing.Point(16, 18)
        Me._Opt8_3_0.Name = "_Opt8_3_0"
        Me._Opt8_3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt8_3_0.Size = New System.Drawing.Size(80, 16)
        Me._Opt8_3_0.TabIndex = 0
        Me._Opt8_3_0.TabStop = True
        Me._Opt8_3_0.Text = "パッチ"
        Me._Opt8_3_0.UseVisualStyleBackColor = false
        '
        '_Opt8_3_1
        '
        Me._Opt8_3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Opt8_3_1.Cursor = System.Windows.Forms.Cursors.Default
	End Sub



#End Region 
End Class
