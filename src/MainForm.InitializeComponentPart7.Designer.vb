Partial Class MainForm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
		_Opt8_3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Opt8_3.SetIndex(_Opt8_3_1, CType(1, Short))
		_Opt8_3_1.Location = New System.Drawing.Point(116, 18)
		_Opt8_3_1.Name = "_Opt8_3_1"
		_Opt8_3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Opt8_3_1.Size = New System.Drawing.Size(100, 16)
		_Opt8_3_1.TabIndex = 1
		_Opt8_3_1.TabStop = True
		_Opt8_3_1.Text = "オーバーレイ"
		_Opt8_3_1.UseVisualStyleBackColor = False
		_Frame8_6.BackColor = System.Drawing.SystemColors.Control
		_Frame8_6.Controls.Add(_HScroll8_0)
		_Frame8_6.Controls.Add(_Label8_8)
		_Frame8_6.Controls.Add(_Label8_7)
		_Frame8_6.Controls.Add(_Label8_6)
		_Frame8_6.ForeColor = System.Drawing.SystemColors.ControlText
		Frame8.SetIndex(_Frame8_6, CType(6, Short))
		_Frame8_6.Location = New System.Drawing.Point(8, 92)
		_Frame8_6.Name = "_Frame8_6"
		_Frame8_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame8_6.Size = New System.Drawing.Size(243, 42)
		_Frame8_6.TabIndex = 2
		_Frame8_6.TabStop = False
		_Frame8_6.Text = "位置"
		_HScroll8_0.Cursor = System.Windows.Forms.Cursors.Default
		HScroll8.SetIndex(_HScroll8_0, CType(0, Short))
		_HScroll8_0.LargeChange = 1
		_HScroll8_0.Location = New System.Drawing.Point(36, 18)
		_HScroll8_0.Maximum = 14
		_HScroll8_0.Name = "_HScroll8_0"
		_HScroll8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_HScroll8_0.Size = New System.Drawing.Size(136, 16)
		_HScroll8_0.TabIndex = 1
		_HScroll8_0.TabStop = True
		_HScroll8_0.Value = 7
		_Label8_8.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
		_Label8_8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		_Label8_8.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		_Label8_8.ForeColor = System.Drawing.SystemColors.ControlText
		Label8.SetIndex(_Label8_8, CType(8, Short))
		_Label8_8.Location = New System.Drawing.Point(200, 17)
		_Label8_8.Name = "_Label8_8"
		_Label8_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_8.Size = New System.Drawing.Size(32, 17)
		_Label8_8.TabIndex = 3
		_Label8_8.Text = "0"
		_Label8_8.TextAlign = System.Drawing.ContentAlignment.TopRight
		_Label8_7.BackColor = System.Drawing.SystemColors.Control
		_Label8_7.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_7.ForeColor = System.Drawing.SystemColors.ControlText
		Label8.SetIndex(_Label8_7, CType(7, Short))
		_Label8_7.Location = New System.Drawing.Point(176, 18)
		_Label8_7.Name = "_Label8_7"
		_Label8_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_7.Size = New System.Drawing.Size(20, 16)
		_Label8_7.TabIndex = 2
		_Label8_7.Text = "7"
		_Label8_6.BackColor = System.Drawing.SystemColors.Control
		_Label8_6.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_6.ForeColor = System.Drawing.SystemColors.ControlText
		Label8.SetIndex(_Label8_6, CType(6, Short))
		_Label8_6.Location = New System.Drawing.Point(12, 18)
		_Label8_6.Name = "_Label8_6"
		_Label8_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_6.Size = New System.Drawing.Size(21, 15)
		_Label8_6.TabIndex = 0
		_Label8_6.Text = "-7"
		_Label8_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		_Frame8_7.BackColor = System.Drawing.SystemColors.Control
		_Frame8_7.Controls.Add(Combo8_1)
		_Frame8_7.ForeColor = System.Drawing.SystemColors.ControlText
		Frame8.SetIndex(_Frame8_7, CType(7, Short))
		_Frame8_7.Location = New System.Drawing.Point(8, 136)
		_Frame8_7.Name = "_Frame8_7"
		_Frame8_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame8_7.Size = New System.Drawing.Size(243, 47)
		_Frame8_7.TabIndex = 3
		_Frame8_7.TabStop = False
		_Frame8_7.Text = "温度"
		Combo8_1.BackColor = System.Drawing.SystemColors.Window
		Combo8_1.Cursor = System.Windows.Forms.Cursors.Default
		Combo8_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Combo8_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
		Combo8_1.ForeColor = System.Drawing.SystemColors.WindowText
		Combo8_1.Location = New System.Drawing.Point(8, 18)
		Combo8_1.Name = "Combo8_1"
		Combo8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Combo8_1.Size = New System.Drawing.Size(200, 28)
		Combo8_1.TabIndex = 0
		_Label8_0.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
		_Label8_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		_Label8_0.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Label8_0.ForeColor = System.Drawing.SystemColors.ControlText
		Label8.SetIndex(_Label8_0, CType(0, Short))
		_Label8_0.Location = New System.Drawing.Point(16, 20)
		_Label8_0.Name = "_Label8_0"
		_Label8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_0.Size = New System.Drawing.Size(227, 20)
		_Label8_0.TabIndex = 0
		_Label8_0.Text = "フィルムカセット なし"
		_Label8_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Frame8_8.BackColor = System.Drawing.SystemColors.Control
		_Frame8_8.Controls.Add(_Frame8_9)
		_Frame8_8.Controls.Add(_Frame8_10)
		_Frame8_8.Controls.Add(_Frame8_11)
		_Frame8_8.Controls.Add(_Label8_1)
		_Frame8_8.ForeColor = System.Drawing.SystemColors.ControlText
		Frame8.SetIndex(_Frame8_8, CType(8, Short))
		_Frame8_8.Location = New System.Drawing.Point(274, 130)
		_Frame8_8.Name = "_Frame8_8"
		_Frame8_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame8_8.Size = New System.Drawing.Size(259, 191)
		_Frame8_8.TabIndex = 3
		_Frame8_8.TabStop = False
		_Frame8_8.Text = "上面設定"
		_Frame8_9.BackColor = System.Drawing.SystemColors.Control
		_Frame8_9.Controls.Add(_Opt8_4_0)
		_Frame8_9.Controls.Add(_Opt8_4_1)
		_Frame8_9.ForeColor = System.Drawing.SystemColors.ControlText
		Frame8.SetIndex(_Frame8_9, CType(9, Short))
		_Frame8_9.Location = New System.Drawing.Point(8, 48)
		_Frame8_9.Name = "_Frame8_9"
		_Frame8_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame8_9.Size = New System.Drawing.Size(243, 42)
		_Frame8_9.TabIndex = 1
		_Frame8_9.TabStop = False
		_Frame8_9.Text = "フィルムの種類"
		_Opt8_4_0.BackColor = System.Drawing.SystemColors.Control
		_Opt8_4_0.Checked = True
		_Opt8_4_0.Cursor = System.Windows.Forms.Cursors.Default
		_Opt8_4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Opt8_4.SetIndex(_Opt8_4_0, CType(0, Short))
		_Opt8_4_0.Location = New System.Drawing.Point(16, 18)
		_Opt8_4_0.Name = "_Opt8_4_0"
		_Opt8_4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Opt8_4_0.Size = New System.Drawing.Size(80, 16)
		_Opt8_4_0.TabIndex = 0
		_Opt8_4_0.TabStop = True
		_Opt8_4_0.Text = "パッチ"
		_Opt8_4_0.UseVisualStyleBackColor = False
		_Opt8_4_1.BackColor = System.Drawing.SystemColors.Control
		_Opt8_4_1.Cursor = System.Windows.Forms.Cursors.Default
		_Opt8_4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Opt8_4.SetIndex(_Opt8_4_1, CType(1, Short))
		_Opt8_4_1.Location = New System.Drawing.Point(116, 18)
		_Opt8_4_1.Name = "_Opt8_4_1"
		_Opt8_4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Opt8_4_1.Size = New System.Drawing.Size(100, 16)
		_Opt8_4_1.TabIndex = 1
		_Opt8_4_1.TabStop = True
		_Opt8_4_1.Text = "オーバーレイ"
		_Opt8_4_1.UseVisualStyleBackColor = False
		_Frame8_10.BackColor = System.Drawing.SystemColors.Control
		_Frame8_10.Controls.Add(_HScroll8_1)
		_Frame8_10.Controls.Add(_Label8_11)
		_Frame8_10.Controls.Add(_Label8_10)
		_Frame8_10.Controls.Add(_Label8_9)
		_Frame8_10.ForeColor = System.Drawing.SystemColors.ControlText
		Frame8.SetIndex(_Frame8_10, CType(10, Short))
		_Frame8_10.Location = New System.Drawing.Point(8, 92)
		_Frame8_10.Name = "_Frame8_10"
		_Frame8_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame8_10.Size = New System.Drawing.Size(243, 42)
		_Frame8_10.TabIndex = 2
		_Frame8_10.TabStop = False
		_Frame8_10.Text = "位置"
		_HScroll8_1.Cursor = System.Windows.Forms.Cursors.Default
		HScroll8.SetIndex(_HScroll8_1, CType(1, Short))
		_HScroll8_1.LargeChange = 1
		_HScroll8_1.Location = New System.Drawing.Point(36, 18)
		_HScroll8_1.Maximum = 14
		_HScroll8_1.Name = "_HScroll8_1"
		_HScroll8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_HScroll8_1.Size = New System.Drawing.Size(136, 16)
		_HScroll8_1.TabIndex = 1
		_HScroll8_1.TabStop = True
		_HScroll8_1.Value = 7
		_Label8_11.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
		_Label8_11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		_Label8_11.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		_Label8_11.ForeColor = System.Drawing.SystemColors.ControlText
		Label8.SetIndex(_Label8_11, CType(11, Short))
		_Label8_11.Location = New System.Drawing.Point(200, 17)
		_Label8_11.Name = "_Label8_11"
		_Label8_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_11.Size = New System.Drawing.Size(32, 17)
		_Label8_11.TabIndex = 3
		_Label8_11.Text = "0"
		_Label8_11.TextAlign = System.Drawing.ContentAlignment.TopRight
		_Label8_10.BackColor = System.Drawing.SystemColors.Control
		_Label8_10.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_10.ForeColor = System.Drawing.SystemColors.ControlText
		Label8.SetIndex(_Label8_10, CType(10, Short))
		_Label8_10.Location = New System.Drawing.Point(176, 18)
		_Label8_10.Name = "_Label8_10"
		_Label8_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_10.Size = New System.Drawing.Size(20, 16)
		_Label8_10.TabIndex = 2
		_Label8_10.Text = "7"
		_Label8_9.BackColor = System.Drawing.SystemColors.Control
		_Label8_9.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_9.ForeColor = System.Drawing.SystemColors.ControlText
		Label8.SetIndex(_Label8_9, CType(9, Short))
		_Label8_9.Location = New System.Drawing.Point(12, 18)
		_Label8_9.Name = "_Label8_9"
		_Label8_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_9.Size = New System.Drawing.Size(21, 15)
		_Label8_9.TabIndex = 0
		_Label8_9.Text = "-7"
		_Label8_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		_Frame8_11.BackColor = System.Drawing.SystemColors.Control
		_Frame8_11.Controls.Add(Combo8_2)
		_Frame8_11.ForeColor = System.Drawing.SystemColors.ControlText
		Frame8.SetIndex(_Frame8_11, CType(11, Short))
		_Frame8_11.Location = New System.Drawing.Point(8, 136)
		_Frame8_11.Name = "_Frame8_11"
		_Frame8_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame8_11.Size = New System.Drawing.Size(243, 47)
		_Frame8_11.TabIndex = 3
		_Frame8_11.TabStop = False
		_Frame8_11.Text = "温度"
		Combo8_2.BackColor = System.Drawing.SystemColors.Window
		Combo8_2.Cursor = System.Windows.Forms.Cursors.Default
		Combo8_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Combo8_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
		Combo8_2.ForeColor = System.Drawing.SystemColors.WindowText
		Combo8_2.Location = New System.Drawing.Point(8, 18)
		Combo8_2.Name = "Combo8_2"
		Combo8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Combo8_2.Size = New System.Drawing.Size(200, 28)
		Combo8_2.TabIndex = 0
		_Label8_1.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
		_Label8_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		_Label8_1.Cursor = System.Windows.Forms.Cursors.Default
		_Label8_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Label8_1.ForeColor = System.Drawing.SystemColors.ControlText
		Label8.SetIndex(_Label8_1, CType(1, Short))
		_Label8_1.Location = New System.Drawing.Point(16, 20)
		_Label8_1.Name = "_Label8_1"
		_Label8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label8_1.Size = New System.Drawing.Size(227, 20)
		_Label8_1.TabIndex = 0
		_Label8_1.Text = "フィルムカセット なし"
		_Label8_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Frame8_12.BackColor = System.Drawing.SystemColors.Control
		_Frame8_12.Controls.Add(_Frame8_13)
		_Frame8_12.Controls.Add(_Frame8_14)
		_Frame8_12.ForeColor = System.Drawing.SystemColors.ControlText
		Frame8.SetIndex(_Frame8_12, CType(12, Short))
		_Frame8_12.Location = New System.Drawing.Point(8, 327)
		_Frame8_12.Name = "_Frame8_12"
		_Frame8_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame8_12.Size = New System.Drawing.Size(259, 120)
		_Frame8_12.TabIndex = 4
		_Frame8_12.TabStop = False
		_Frame8_12.Text = "共通設定"
		_Frame8_13.BackColor = System.Drawing.SystemColors.Control
		_Frame8_13.Controls.Add(Combo8_3)
		_Frame8_13.ForeColor = System.Drawing.SystemColors.ControlText
		Frame8.SetIndex(_Frame8_13, CType(13, Short))
		_Frame8_13.Location = New System.Drawing.Point(8, 16)
		_Frame8_13.Name = "_Frame8_13"
		_Frame8_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame8_13.Size = New System.Drawing.Size(243, 47)
		_Frame8_13.TabIndex = 0
		_Frame8_13.TabStop = False
		_Frame8_13.Text = "速度"
		Combo8_3.BackColor = System.Drawing.SystemColors.Window
		Combo8_3.Cursor = System.Windows.Forms.Cursors.Default
		Combo8_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Combo8_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
		Combo8_3.ForeColor = System.Drawing.SystemColors.WindowText
		Combo8_3.Location = New System.Drawing.Point(8, 18)
		Combo8_3.Name = "Combo8_3"
		Combo8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Combo8_3.Size = New System.Drawing.Size(200, 28)
		Combo8_3.TabIndex = 0
		_Frame8_14.BackColor = System.Drawing.SystemColors.Control
		_Frame8_14.Controls.Add(Combo8_4)
		_Frame8_14.ForeColor = System.Drawing.SystemColors.ControlText
		Frame8.SetIndex(_Frame8_14, CType(14, Short))
		_Frame8_14.Location = New System.Drawing.Point(8, 66)
		_Frame8_14.Name = "_Frame8_14"
		_Frame8_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame8_14.Size = New System.Drawing.Size(243, 47)
		_Frame8_14.TabIndex = 1
		_Frame8_14.TabStop = False
		_Frame8_14.Text = "冷却時間"
		Combo8_4.BackColor = System.Drawing.SystemColors.Window
		Combo8_4.Cursor = System.Windows.Forms.Cursors.Default
		Combo8_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Combo8_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
		Combo8_4.ForeColor = System.Drawing.SystemColors.WindowText
		Combo8_4.Location = New System.Drawing.Point(8, 18)
		Combo8_4.Name = "Combo8_4"
		Combo8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Combo8_4.Size = New System.Drawing.Size(200, 28)
		Combo8_4.TabIndex = 0
		_SSTab1_TabPage7.Controls.Add(_Frame7_7)
		_SSTab1_TabPage7.Controls.Add(_Frame7_0)
		_SSTab1_TabPage7.Controls.Add(_Frame7_1)
		_SSTab1_TabPage7.Controls.Add(_Frame7_2)
		_SSTab1_TabPage7.Controls.Add(_Frame7_3)
		_SSTab1_TabPage7.Controls.Add(_Frame7_9)
		_SSTab1_TabPage7.Controls.Add(_Frame7_8)
		_SSTab1_TabPage7.Controls.Add(_Frame7_5)
		_SSTab1_TabPage7.Location = New System.Drawing.Point(4, 40)
		_SSTab1_TabPage7.Name = "_SSTab1_TabPage7"
		_SSTab1_TabPage7.Size = New System.Drawing.Size(543, 502)
		_SSTab1_TabPage7.TabIndex = 7
		_SSTab1_TabPage7.Text = "プリンター選択"
		_Frame7_7.BackColor = System.Drawing.SystemColors.Control
		_Frame7_7.Controls.Add(_Cmd7_0)
		_Frame7_7.Controls.Add(_Cmd7_1)
		_Frame7_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		_Frame7_7.ForeColor = System.Drawing.SystemColors.ControlText
		Frame7.SetIndex(_Frame7_7, CType(7, Short))
		_Frame7_7.Location = New System.Drawing.Point(368, 446)
		_Frame7_7.Name = "_Frame7_7"
		_Frame7_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame7_7.Size = New System.Drawing.Size(160, 47)
		_Frame7_7.TabIndex = 0
		_Frame7_7.TabStop = False
		_Cmd7_0.BackColor = System.Drawing.SystemColors.Control
		_Cmd7_0.Cursor = System.Windows.Forms.Cursors.Default
		_Cmd7_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		_Cmd7_0.ForeColor = System.Drawing.SystemColors.ControlText
		Cmd7.SetIndex(_Cmd7_0, CType(0, Short))
		_Cmd7_0.Location = New System.Drawing.Point(8, 16)
		_Cmd7_0.Name = "_Cmd7_0"
		_Cmd7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Cmd7_0.Size = New System.Drawing.Size(65, 22)
		_Cmd7_0.TabIndex = 0
		_Cmd7_0.Text = "設定"
		_Cmd7_0.UseVisualStyleBackColor = False
		_Cmd7_1.BackColor = System.Drawing.SystemColors.Control
		_Cmd7_1.Cursor = System.Windows.Forms.Cursors.Default
		_Cmd7_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		_Cmd7_1.ForeColor = System.Drawing.SystemColors.ControlText
		Cmd7.SetIndex(_Cmd7_1, CType(1, Short))
		_Cmd7_1.Location = New System.Drawing.Point(87, 16)
		_Cmd7_1.Name = "_Cmd7_1"
		_Cmd7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Cmd7_1.Size = New System.Drawing.Size(65, 22)
		_Cmd7_1.TabIndex = 1
		_Cmd7_1.Text = "表示"
		_Cmd7_1.UseVisualStyleBackColor = False
		_Frame7_0.BackColor = System.Drawing.SystemColors.Control
		_Frame7_0.Controls.Add(Combo7_1)
		_Frame7_0.Controls.Add(_Option7_5_0)
		_Frame7_0.Controls.Add(_Option7_5_1)
		_Frame7_0.Controls.Add(Command7_1)
		_Frame7_0.ForeColor = System.Drawing.SystemColors.ControlText
		Frame7.SetIndex(_Frame7_0, CType(0, Short))
		_Frame7_0.Location = New System.Drawing.Point(8, 13)
		_Frame7_0.Name = "_Frame7_0"
		_Frame7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame7_0.Size = New System.Drawing.Size(280, 74)
		_Frame7_0.TabIndex = 1
		_Frame7_0.TabStop = False
		_Frame7_0.Text = "プリンターの選択"
		Combo7_1.BackColor = System.Drawing.SystemColors.Window
		Combo7_1.Cursor = System.Windows.Forms.Cursors.Default
		Combo7_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		Combo7_1.ForeColor = System.Drawing.SystemColors.WindowText
		Combo7_1.Location = New System.Drawing.Point(16, 18)
		Combo7_1.Name = "Combo7_1"
		Combo7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Combo7_1.Size = New System.Drawing.Size(255, 28)
		Combo7_1.TabIndex = 0
		Combo7_1.Text = "Combo7_1"
		_Option7_5_0.BackColor = System.Drawing.SystemColors.Control
		_Option7_5_0.Checked = True
		_Option7_5_0.Cursor = System.Windows.Forms.Cursors.Default
		_Option7_5_0.ForeColor = System.Drawing.SystemColors.ControlText
		Option7_5.SetIndex(_Option7_5_0, CType(0, Short))
		_Option7_5_0.Location = New System.Drawing.Point(24, 50)
		_Option7_5_0.Name = "_Option7_5_0"
		_Option7_5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Option7_5_0.Size = New System.Drawing.Size(54, 16)
		_Option7_5_0.TabIndex = 1
		_Option7_5_0.TabStop = True
		_Option7_5_0.Text = "IPv4"
		_Option7_5_0.UseVisualStyleBackColor = False
		_Option7_5_1.BackColor = System.Drawing.SystemColors.Control
		_Option7_5_1.Cursor = System.Windows.Forms.Cursors.Default
		_Option7_5_1.ForeColor = System.Drawing.SystemColors.ControlText
		Option7_5.SetIndex(_Option7_5_1, CType(1, Short))
		_Option7_5_1.Location = New System.Drawing.Point(96, 50)
		_Option7_5_1.Name = "_Option7_5_1"
		_Option7_5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Option7_5_1.Size = New System.Drawing.Size(54, 16)
		_Option7_5_1.TabIndex = 2
		_Option7_5_1.TabStop = True
		_Option7_5_1.Text = "IPv6"
		_Option7_5_1.UseVisualStyleBackColor = False
		Command7_1.BackColor = System.Drawing.SystemColors.Control
		Command7_1.Cursor = System.Windows.Forms.Cursors.Default
		Command7_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Command7_1.ForeColor = System.Drawing.SystemColors.ControlText
		Command7_1.Location = New System.Drawing.Point(191, 46)
		Command7_1.Name = "Command7_1"
		Command7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command7_1.Size = New System.Drawing.Size(80, 22)
		Command7_1.TabIndex = 3
		Command7_1.Text = "検索"
		Command7_1.UseVisualStyleBackColor = False
		_Frame7_1.BackColor = System.Drawing.SystemColors.Control
		_Frame7_1.Controls.Add(_Text7_0)
		_Frame7_1.ForeColor = System.Drawing.SystemColors.ControlText
		Frame7.SetIndex(_Frame7_1, CType(1, Short))
		_Frame7_1.Location = New System.Drawing.Point(8, 94)
		_Frame7_1.Name = "_Frame7_1"
		_Frame7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame7_1.Size = New System.Drawing.Size(280, 48)
		_Frame7_1.TabIndex = 2
		_Frame7_1.TabStop = False
		_Frame7_1.Text = "プリンター名"
		_Text7_0.AcceptsReturn = True
		_Text7_0.BackColor = System.Drawing.SystemColors.Window
		_Text7_0.Cursor = System.Windows.Forms.Cursors.IBeam
		_Text7_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Text7_0.ForeColor = System.Drawing.SystemColors.WindowText
		Text7.SetIndex(_Text7_0, CType(0, Short))
		_Text7_0.Location = New System.Drawing.Point(16, 18)
		_Text7_0.MaxLength = 10
		_Text7_0.Name = "_Text7_0"
		_Text7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Text7_0.Size = New System.Drawing.Size(120, 27)
		_Text7_0.TabIndex = 0
		_Text7_0.Text = "HHHHHHHHHH"
		_Frame7_2.BackColor = System.Drawing.SystemColors.Control
		_Frame7_2.Controls.Add(_Option7_1_0)
		_Frame7_2.Controls.Add(_Option7_1_1)
		_Frame7_2.ForeColor = System.Drawing.SystemColors.ControlText
		Frame7.SetIndex(_Frame7_2, CType(2, Short))
		_Frame7_2.Location = New System.Drawing.Point(8, 151)
		_Frame7_2.Name = "_Frame7_2"
		_Frame7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame7_2.Size = New System.Drawing.Size(280, 42)
		_Frame7_2.TabIndex = 3
		_Frame7_2.TabStop = False
		_Frame7_2.Text = "起動インターフェース"
		_Option7_1_0.BackColor = System.Drawing.SystemColors.Control
		_Option7_1_0.Checked = True
		_Option7_1_0.Cursor = System.Windows.Forms.Cursors.Default
		_Option7_1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Option7_1.SetIndex(_Option7_1_0, CType(0, Short))
		_Option7_1_0.Location = New System.Drawing.Point(24, 18)
		_Option7_1_0.Name = "_Option7_1_0"
		_Option7_1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Option7_1_0.Size = New System.Drawing.Size(88, 16)
		_Option7_1_0.TabIndex = 0
		_Option7_1_0.TabStop = True
		_Option7_1_0.Text = "ネットワーク"
		_Option7_1_0.UseVisualStyleBackColor = False
		_Option7_1_1.BackColor = System.Drawing.SystemColors.Control
		_Option7_1_1.Cursor = System.Windows.Forms.Cursors.Default
		_Option7_1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Option7_1.SetIndex(_Option7_1_1, CType(1, Short))
		_Option7_1_1.Location = New System.Drawing.Point(136, 18)
		_Option7_1_1.Name = "_Option7_1_1"
		_Option7_1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Option7_1_1.Size = New System.Drawing.Size(88, 16)
		_Option7_1_1.TabIndex = 1
		_Option7_1_1.TabStop = True
		_Option7_1_1.Text = "USB"
		_Option7_1_1.UseVisualStyleBackColor = False
		_Frame7_3.BackColor = System.Drawing.SystemColors.Control
		_Frame7_3.Controls.Add(_Option7_2_0)
		_Frame7_3.Controls.Add(_Option7_2_1)
		_Frame7_3.Controls.Add(_Frame7_4)
		_Frame7_3.Controls.Add(_Label7_3_6)
		_Frame7_3.Controls.Add(_Label7_3_5)
		_Frame7_3.ForeColor = System.Drawing.SystemColors.ControlText
		Frame7.SetIndex(_Frame7_3, CType(3, Short))
		_Frame7_3.Location = New System.Drawing.Point(8, 205)
		_Frame7_3.Name = "_Frame7_3"
		_Frame7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame7_3.Size = New System.Drawing.Size(280, 180)
		_Frame7_3.TabIndex = 4
		_Frame7_3.TabStop = False
		_Frame7_3.Text = "IPv4 ネットワーク設定"
		_Option7_2_0.BackColor = System.Drawing.SystemColors.Control
		_Option7_2_0.Checked = True
		_Option7_2_0.Cursor = System.Windows.Forms.Cursors.Default
		_Option7_2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Option7_2.SetIndex(_Option7_2_0, CType(0, Short))
		_Option7_2_0.Location = New System.Drawing.Point(24, 19)
		_Option7_2_0.Name = "_Option7_2_0"
		_Option7_2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Option7_2_0.Size = New System.Drawing.Size(226, 16)
		_Option7_2_0.TabIndex = 0
		_Option7_2_0.TabStop = True
		_Option7_2_0.Text = "IPアドレスを自動的に取得する"
		_Option7_2_0.UseVisualStyleBackColor = False
		_Option7_2_1.BackColor = System.Drawing.SystemColors.Control
		_Option7_2_1.Cursor = System.Windows.Forms.Cursors.Default
		_Option7_2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Option7_2.SetIndex(_Option7_2_1, CType(1, Short))
		_Option7_2_1.Location = New System.Drawing.Point(24, 40)
		_Option7_2_1.Name = "_Option7_2_1"
		_Option7_2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Option7_2_1.Size = New System.Drawing.Size(134, 16)
		_Option7_2_1.TabIndex = 2
		_Option7_2_1.TabStop = True
		_Option7_2_1.Text = "次のIPアドレスを使う"
		_Option7_2_1.UseVisualStyleBackColor = False
		_Frame7_4.BackColor = System.Drawing.SystemColors.Control
		_Frame7_4.Controls.Add(_Text7_1)
		_Frame7_4.Controls.Add(_Text7_2)
		_Frame7_4.Controls.Add(_Text7_3)
		_Frame7_4.Controls.Add(_Label7_3_0)
		_Frame7_4.Controls.Add(_Label7_3_1)
		_Frame7_4.Controls.Add(_Label7_3_2)
		_Frame7_4.ForeColor = System.Drawing.SystemColors.ControlText
		Frame7.SetIndex(_Frame7_4, CType(4, Short))
		_Frame7_4.Location = New System.Drawing.Point(8, 40)
		_Frame7_4.Name = "_Frame7_4"
		_Frame7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame7_4.Size = New System.Drawing.Size(264, 104)
		_Frame7_4.TabIndex = 1
		_Frame7_4.TabStop = False
		_Text7_1.AcceptsReturn = True
		_Text7_1.BackColor = System.Drawing.SystemColors.Window
		_Text7_1.Cursor = System.Windows.Forms.Cursors.IBeam
		_Text7_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Text7_1.ForeColor = System.Drawing.SystemColors.WindowText
		Text7.SetIndex(_Text7_1, CType(1, Short))
		_Text7_1.Location = New System.Drawing.Point(120, 24)
		_Text7_1.MaxLength = 0
		_Text7_1.Name = "_Text7_1"
		_Text7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Text7_1.Size = New System.Drawing.Size(136, 27)
		_Text7_1.TabIndex = 1
		_Text7_1.Text = "Text7(1)"
		_Text7_2.AcceptsReturn = True
		_Text7_2.BackColor = System.Drawing.SystemColors.Window
		_Text7_2.Cursor = System.Windows.Forms.Cursors.IBeam
		_Text7_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Text7_2.ForeColor = System.Drawing.SystemColors.WindowText
		Text7.SetIndex(_Text7_2, CType(2, Short))
		_Text7_2.Location = New System.Drawing.Point(120, 48)
		_Text7_2.MaxLength = 0
		_Text7_2.Name = "_Text7_2"
		_Text7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Text7_2.Size = New System.Drawing.Size(136, 27)
		_Text7_2.TabIndex = 3
		_Text7_2.Text = "Text7(2)"
		_Text7_3.AcceptsReturn = True
		_Text7_3.BackColor = System.Drawing.SystemColors.Window
		_Text7_3.Cursor = System.Windows.Forms.Cursors.IBeam
		_Text7_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Text7_3.ForeColor = System.Drawing.SystemColors.WindowText
		Text7.SetIndex(_Text7_3, CType(3, Short))
		_Text7_3.Location = New System.Drawing.Point(120, 72)
		_Text7_3.MaxLength = 0
		_Text7_3.Name = "_Text7_3"
		_Text7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Text7_3.Size = New System.Drawing.Size(136, 27)
		_Text7_3.TabIndex = 5
		_Text7_3.Text = "Text7(3)"
		_Label7_3_0.BackColor = System.Drawing.SystemColors.Control
		_Label7_3_0.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Label7_3.SetIndex(_Label7_3_0, CType(0, Short))
		_Label7_3_0.Location = New System.Drawing.Point(20, 26)
		_Label7_3_0.Name = "_Label7_3_0"
		_Label7_3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_3_0.Size = New System.Drawing.Size(96, 17)
		_Label7_3_0.TabIndex = 0
		_Label7_3_0.Text = "IP アドレス"
		_Label7_3_1.BackColor = System.Drawing.SystemColors.Control
		_Label7_3_1.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Label7_3.SetIndex(_Label7_3_1, CType(1, Short))
		_Label7_3_1.Location = New System.Drawing.Point(20, 50)
		_Label7_3_1.Name = "_Label7_3_1"
		_Label7_3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_3_1.Size = New System.Drawing.Size(96, 17)
		_Label7_3_1.TabIndex = 2
		_Label7_3_1.Text = "サブネット マスク"
		_Label7_3_2.BackColor = System.Drawing.SystemColors.Control
		_Label7_3_2.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Label7_3.SetIndex(_Label7_3_2, CType(2, Short))
		_Label7_3_2.Location = New System.Drawing.Point(20, 74)
		_Label7_3_2.Name = "_Label7_3_2"
		_Label7_3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_3_2.Size = New System.Drawing.Size(96, 25)
		_Label7_3_2.TabIndex = 4
		_Label7_3_2.Text = "デフォルト 　　　　　　　ゲートウェイ"
		_Label7_3_6.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
		_Label7_3_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		_Label7_3_6.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_3_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Label7_3_6.ForeColor = System.Drawing.SystemColors.ControlText
		Label7_3.SetIndex(_Label7_3_6, CType(6, Short))
		_Label7_3_6.Location = New System.Drawing.Point(128, 151)
		_Label7_3_6.Name = "_Label7_3_6"
		_Label7_3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_3_6.Size = New System.Drawing.Size(136, 20)
		_Label7_3_6.TabIndex = 4
		_Label7_3_6.Text = " 123. 456. 789. 012"
		_Label7_3_5.BackColor = System.Drawing.SystemColors.Control
		_Label7_3_5.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_3_5.ForeColor = System.Drawing.SystemColors.ControlText
		Label7_3.SetIndex(_Label7_3_5, CType(5, Short))
		_Label7_3_5.Location = New System.Drawing.Point(12, 152)
		_Label7_3_5.Name = "_Label7_3_5"
		_Label7_3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_3_5.Size = New System.Drawing.Size(112, 17)
		_Label7_3_5.TabIndex = 3
		_Label7_3_5.Text = "現在の IPv4アドレス"
		_Frame7_9.BackColor = System.Drawing.SystemColors.Control
		_Frame7_9.Controls.Add(_Option7_6_0)
		_Frame7_9.Controls.Add(_Option7_6_1)
		_Frame7_9.Controls.Add(Command7_4)
		_Frame7_9.ForeColor = System.Drawing.SystemColors.ControlText
		Frame7.SetIndex(_Frame7_9, CType(9, Short))
		_Frame7_9.Location = New System.Drawing.Point(8, 394)
		_Frame7_9.Name = "_Frame7_9"
		_Frame7_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame7_9.Size = New System.Drawing.Size(280, 95)
		_Frame7_9.TabIndex = 5
		_Frame7_9.TabStop = False
		_Frame7_9.Text = "IPv6 ネットワーク設定"
		_Option7_6_0.BackColor = System.Drawing.SystemColors.Control
		_Option7_6_0.Checked = True
		_Option7_6_0.Cursor = System.Windows.Forms.Cursors.Default
		_Option7_6_0.ForeColor = System.Drawing.SystemColors.ControlText
		Option7_6.SetIndex(_Option7_6_0, CType(0, Short))
		_Option7_6_0.Location = New System.Drawing.Point(24, 19)
		_Option7_6_0.Name = "_Option7_6_0"
		_Option7_6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Option7_6_0.Size = New System.Drawing.Size(200, 16)
		_Option7_6_0.TabIndex = 0
		_Option7_6_0.TabStop = True
		_Option7_6_0.Text = "IPアドレスを自動的に取得する"
		_Option7_6_0.UseVisualStyleBackColor = False
		_Option7_6_1.BackColor = System.Drawing.SystemColors.Control
		_Option7_6_1.Cursor = System.Windows.Forms.Cursors.Default
		_Option7_6_1.ForeColor = System.Drawing.SystemColors.ControlText
		Option7_6.SetIndex(_Option7_6_1, CType(1, Short))
		_Option7_6_1.Location = New System.Drawing.Point(24, 40)
		_Option7_6_1.Name = "_Option7_6_1"
		_Option7_6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Option7_6_1.Size = New System.Drawing.Size(172, 16)
		_Option7_6_1.TabIndex = 1
		_Option7_6_1.TabStop = True
		_Option7_6_1.Text = "手動でIPアドレスを設定する"
		_Option7_6_1.UseVisualStyleBackColor = False
		Command7_4.BackColor = System.Drawing.SystemColors.Control
		Command7_4.Cursor = System.Windows.Forms.Cursors.Default
		Command7_4.ForeColor = System.Drawing.SystemColors.ControlText
		Command7_4.Location = New System.Drawing.Point(24, 64)
		Command7_4.Name = "Command7_4"
		Command7_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command7_4.Size = New System.Drawing.Size(80, 21)
		Command7_4.TabIndex = 2
		Command7_4.Text = "詳細設定..."
		Command7_4.UseVisualStyleBackColor = False
		_Frame7_8.BackColor = System.Drawing.SystemColors.Control
		_Frame7_8.Controls.Add(Combo7_2)
		_Frame7_8.Controls.Add(_Label7_4_0)
		_Frame7_8.Controls.Add(_Label7_4_2)
		_Frame7_8.Controls.Add(_Label7_4_1)
		_Frame7_8.ForeColor = System.Drawing.SystemColors.ControlText
		Frame7.SetIndex(_Frame7_8, CType(8, Short))
		_Frame7_8.Location = New System.Drawing.Point(296, 205)
		_Frame7_8.Name = "_Frame7_8"
		_Frame7_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame7_8.Size = New System.Drawing.Size(236, 88)
		_Frame7_8.TabIndex = 7
		_Frame7_8.TabStop = False
		_Frame7_8.Text = "その他 ネットワーク設定"
		Combo7_2.BackColor = System.Drawing.SystemColors.Window
		Combo7_2.Cursor = System.Windows.Forms.Cursors.Default
		Combo7_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Combo7_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		Combo7_2.ForeColor = System.Drawing.SystemColors.WindowText
		Combo7_2.Location = New System.Drawing.Point(132, 18)
		Combo7_2.Name = "Combo7_2"
		Combo7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Combo7_2.Size = New System.Drawing.Size(96, 28)
		Combo7_2.TabIndex = 1
		_Label7_4_0.BackColor = System.Drawing.SystemColors.Control
		_Label7_4_0.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Label7_4.SetIndex(_Label7_4_0, CType(0, Short))
		_Label7_4_0.Location = New System.Drawing.Point(16, 19)
		_Label7_4_0.Name = "_Label7_4_0"
		_Label7_4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_4_0.Size = New System.Drawing.Size(100, 17)
		_Label7_4_0.TabIndex = 0
		_Label7_4_0.Text = "Session Timeout"
		_Label7_4_2.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
		_Label7_4_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		_Label7_4_2.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_4_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Label7_4_2.ForeColor = System.Drawing.SystemColors.ControlText
		Label7_4.SetIndex(_Label7_4_2, CType(2, Short))
		_Label7_4_2.Location = New System.Drawing.Point(63, 58)
		_Label7_4_2.Name = "_Label7_4_2"
		_Label7_4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_4_2.Size = New System.Drawing.Size(164, 20)
		_Label7_4_2.TabIndex = 3
		_Label7_4_2.Text = "HH-HH-HH-HH-HH-HH"
		_Label7_4_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label7_4_1.BackColor = System.Drawing.SystemColors.Control
		_Label7_4_1.Cursor = System.Windows.Forms.Cursors.Default
		_Label7_4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Label7_4.SetIndex(_Label7_4_1, CType(1, Short))
		_Label7_4_1.Location = New System.Drawing.Point(16, 40)
		_Label7_4_1.Name = "_Label7_4_1"
		_Label7_4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label7_4_1.Size = New System.Drawing.Size(81, 17)
		_Label7_4_1.TabIndex = 2
		_Label7_4_1.Text = "物理アドレス"
		_Frame7_5.BackColor = System.Drawing.SystemColors.Control
		_Frame7_5.Controls.Add(_Option7_3_0)
		_Frame7_5.Controls.Add(_Option7_3_1)
		_Frame7_5.Controls.Add(_Frame7_6)
		_Frame7_5.Controls.Add(Command7_3)
		_Frame7_5.ForeColor = System.Drawing.SystemColors.ControlText
		Frame7.SetIndex(_Frame7_5, CType(5, Short))
		_Frame7_5.Location = New System.Drawing.Point(296, 13)
		_Frame7_5.Name = "_Frame7_5"
		_Frame7_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame7_5.Size = New System.Drawing.Size(236, 180)
		_Frame7_5.TabIndex = 6
		_Frame7_5.TabStop = False
		_Frame7_5.Text = "セキュリティの設定"
		_Option7_3_0.BackColor = System.Drawing.SystemColors.Control
		_Option7_3_0.Checked = True
		_Option7_3_0.Cursor = System.Windows.Forms.Cursors.Default
		_Option7_3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Option7_3.SetIndex(_Option7_3_0, CType(0, Short))
		_Option7_3_0.Location = New System.Drawing.Point(24, 19)
		_Option7_3_0.Name = "_Option7_3_0"
		_Option7_3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Option7_3_0.Size = New System.Drawing.Size(100, 16)
		_Option7_3_0.TabIndex = 0
		_Option7_3_0.TabStop = True
		_Option7_3_0.Text = "IPSec 無効"
		_Option7_3_0.UseVisualStyleBackColor = False
		_Option7_3_1.BackColor = System.Drawing.SystemColors.Control
		_Option7_3_1.Cursor = System.Windows.Forms.Cursors.Default
		_Option7_3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Option7_3.SetIndex(_Option7_3_1, CType(1, Short))
		_Option7_3_1.Location = New System.Drawing.Point(24, 40)
		_Option7_3_1.Name = "_Option7_3_1"
		_Option7_3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Option7_3_1.Size = New System.Drawing.Size(88, 16)
		_Option7_3_1.TabIndex = 1
		_Option7_3_1.TabStop = True
		_Option7_3_1.Text = "IPSec 有効"
		_Option7_3_1.UseVisualStyleBackColor = False
		_Frame7_6.BackColor = System.Drawing.SystemColors.Control
		_Frame7_6.Controls.Add(_Option7_4_0)
		_Frame7_6.Controls.Add(_Option7_4_1)
		_Frame7_6.Controls.Add(Command7_2)
		_Frame7_6.ForeColor = System.Drawing.SystemColors.ControlText
		Frame7.SetIndex(_Frame7_6, CType(6, Short))
		_Frame7_6.Location = New System.Drawing.Point(8, 40)
		_Frame7_6.Name = "_Frame7_6"
		_Frame7_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame7_6.Size = New System.Drawing.Size(220, 100)
		_Frame7_6.TabIndex = 1
		_Frame7_6.TabStop = False
		_Option7_4_0.BackColor = System.Drawing.SystemColors.Control
		_Option7_4_0.Cursor = System.Windows.Forms.Cursors.Default
		_Option7_4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Option7_4.SetIndex(_Option7_4_0, CType(0, Short))
		_Option7_4_0.Location = New System.Drawing.Point(32, 24)
		_Option7_4_0.Name = "_Option7_4_0"
		_Option7_4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Option7_4_0.Size = New System.Drawing.Size(134, 16)
		_Option7_4_0.TabIndex = 0
		_Option7_4_0.TabStop = True
		_Option7_4_0.Text = "事前共有キー認証"
		_Option7_4_0.UseVisualStyleBackColor = False
		_Option7_4_1.BackColor = System.Drawing.SystemColors.Control
		_Option7_4_1.Cursor = System.Windows.Forms.Cursors.Default
		_Option7_4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Option7_4.SetIndex(_Option7_4_1, CType(1, Short))
		_Option7_4_1.Location = New System.Drawing.Point(32, 46)
		_Option7_4_1.Name = "_Option7_4_1"
		_Option7_4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Option7_4_1.Size = New System.Drawing.Size(134, 16)
		_Option7_4_1.TabIndex = 1
		_Option7_4_1.TabStop = True
		_Option7_4_1.Text = "証明書の認証"
		_Option7_4_1.UseVisualStyleBackColor = False
		Command7_2.BackColor = System.Drawing.SystemColors.Control
		Command7_2.Cursor = System.Windows.Forms.Cursors.Default
		Command7_2.ForeColor = System.Drawing.SystemColors.ControlText
		Command7_2.Location = New System.Drawing.Point(16, 70)
		Command7_2.Name = "Command7_2"
		Command7_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command7_2.Size = New System.Drawing.Size(80, 21)
		Command7_2.TabIndex = 2
		Command7_2.Text = "詳細設定..."
		Command7_2.UseVisualStyleBackColor = False
		Command7_3.BackColor = System.Drawing.SystemColors.Control
		Command7_3.Cursor = System.Windows.Forms.Cursors.Default
		Command7_3.ForeColor = System.Drawing.SystemColors.ControlText
		Command7_3.Location = New System.Drawing.Point(24, 150)
		Command7_3.Name = "Command7_3"
		Command7_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Command7_3.Size = New System.Drawing.Size(80, 21)
		Command7_3.TabIndex = 3
		Command7_3.Text = "時刻同期"
		Command7_3.UseVisualStyleBackColor = False
		_SSTab1_TabPage8.Controls.Add(_Frame9_2)
		_SSTab1_TabPage8.Controls.Add(_Frame9_0)
		_SSTab1_TabPage8.Controls.Add(_Frame9_1)
		_SSTab1_TabPage8.Location = New System.Drawing.Point(4, 40)
		_SSTab1_TabPage8.Name = "_SSTab1_TabPage8"
		_SSTab1_TabPage8.Size = New System.Drawing.Size(543, 502)
		_SSTab1_TabPage8.TabIndex = 8
		_SSTab1_TabPage8.Text = "ロック"
		_Frame9_2.BackColor = System.Drawing.SystemColors.Control
		_Frame9_2.Controls.Add(_Cmd9_0)
		_Frame9_2.Controls.Add(_Cmd9_1)
		_Frame9_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		_Frame9_2.ForeColor = System.Drawing.SystemColors.ControlText
		Frame9.SetIndex(_Frame9_2, CType(2, Short))
		_Frame9_2.Location = New System.Drawing.Point(368, 446)
		_Frame9_2.Name = "_Frame9_2"
		_Frame9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame9_2.Size = New System.Drawing.Size(160, 47)
		_Frame9_2.TabIndex = 0
		_Frame9_2.TabStop = False
		_Cmd9_0.BackColor = System.Drawing.SystemColors.Control
		_Cmd9_0.Cursor = System.Windows.Forms.Cursors.Default
		_Cmd9_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		_Cmd9_0.ForeColor = System.Drawing.SystemColors.ControlText
		Cmd9.SetIndex(_Cmd9_0, CType(0, Short))
		_Cmd9_0.Location = New System.Drawing.Point(8, 16)
		_Cmd9_0.Name = "_Cmd9_0"
		_Cmd9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Cmd9_0.Size = New System.Drawing.Size(65, 22)
		_Cmd9_0.TabIndex = 0
		_Cmd9_0.Text = "設定"
		_Cmd9_0.UseVisualStyleBackColor = False
		_Cmd9_1.BackColor = System.Drawing.SystemColors.Control
		_Cmd9_1.Cursor = System.Windows.Forms.Cursors.Default
		_Cmd9_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		_Cmd9_1.ForeColor = System.Drawing.SystemColors.ControlText
		Cmd9.SetIndex(_Cmd9_1, CType(1, Short))
		_Cmd9_1.Location = New System.Drawing.Point(87, 16)
		_Cmd9_1.Name = "_Cmd9_1"
		_Cmd9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Cmd9_1.Size = New System.Drawing.Size(65, 22)
		_Cmd9_1.TabIndex = 1
		_Cmd9_1.Text = "表示"
		_Cmd9_1.UseVisualStyleBackColor = False
		_Frame9_0.BackColor = System.Drawing.SystemColors.Control
		_Frame9_0.Controls.Add(Label9_1)
		_Frame9_0.ForeColor = System.Drawing.SystemColors.ControlText
		Frame9.SetIndex(_Frame9_0, CType(0, Short))
		_Frame9_0.Location = New System.Drawing.Point(8, 13)
		_Frame9_0.Name = "_Frame9_0"
		_Frame9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame9_0.Size = New System.Drawing.Size(259, 52)
		_Frame9_0.TabIndex = 1
		_Frame9_0.TabStop = False
		_Frame9_0.Text = "セキュリティロックの状態"
		Label9_1.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
		Label9_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Label9_1.Cursor = System.Windows.Forms.Cursors.Default
		Label9_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		Label9_1.ForeColor = System.Drawing.SystemColors.ControlText
		Label9_1.Location = New System.Drawing.Point(16, 20)
		Label9_1.Name = "Label9_1"
		Label9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Label9_1.Size = New System.Drawing.Size(227, 20)
		Label9_1.TabIndex = 0
		Label9_1.Text = "ステータス"
		Label9_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Frame9_1.BackColor = System.Drawing.SystemColors.Control
		_Frame9_1.Controls.Add(_Opt9_0)
		_Frame9_1.Controls.Add(_Opt9_1)
		_Frame9_1.Controls.Add(_Opt9_2)
		_Frame9_1.Controls.Add(_Opt9_3)
		_Frame9_1.Controls.Add(_Text9_2_0)
		_Frame9_1.Controls.Add(_Text9_2_1)
		_Frame9_1.Controls.Add(_Label9_2_0)
		_Frame9_1.Controls.Add(_Label9_2_1)
		_Frame9_1.Controls.Add(Line1)
		_Frame9_1.ForeColor = System.Drawing.SystemColors.ControlText
		Frame9.SetIndex(_Frame9_1, CType(1, Short))
		_Frame9_1.Location = New System.Drawing.Point(8, 78)
		_Frame9_1.Name = "_Frame9_1"
		_Frame9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame9_1.Size = New System.Drawing.Size(259, 226)
		_Frame9_1.TabIndex = 2
		_Frame9_1.TabStop = False
		_Frame9_1.Text = "セキュリティ ロックの設定"
		_Opt9_0.BackColor = System.Drawing.SystemColors.Control
		_Opt9_0.Cursor = System.Windows.Forms.Cursors.Default
		_Opt9_0.ForeColor = System.Drawing.SystemColors.ControlText
		Opt9.SetIndex(_Opt9_0, CType(0, Short))
		_Opt9_0.Location = New System.Drawing.Point(16, 19)
		_Opt9_0.Name = "_Opt9_0"
		_Opt9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Opt9_0.Size = New System.Drawing.Size(160, 16)
		_Opt9_0.TabIndex = 0
		_Opt9_0.TabStop = True
		_Opt9_0.Text = "セキュリティロックの施錠"
		_Opt9_0.UseVisualStyleBackColor = False
		_Opt9_1.BackColor = System.Drawing.SystemColors.Control
		_Opt9_1.Cursor = System.Windows.Forms.Cursors.Default
		_Opt9_1.ForeColor = System.Drawing.SystemColors.ControlText
		Opt9.SetIndex(_Opt9_1, CType(1, Short))
		_Opt9_1.Location = New System.Drawing.Point(16, 48)
		_Opt9_1.Name = "_Opt9_1"
		_Opt9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Opt9_1.Size = New System.Drawing.Size(160, 16)
		_Opt9_1.TabIndex = 2
		_Opt9_1.TabStop = True
		_Opt9_1.Text = "セキュリティロックの解除"
		_Opt9_1.UseVisualStyleBackColor = False
		_Opt9_2.BackColor = System.Drawing.SystemColors.Control
		_Opt9_2.Cursor = System.Windows.Forms.Cursors.Default
		_Opt9_2.ForeColor = System.Drawing.SystemColors.ControlText
		Opt9.SetIndex(_Opt9_2, CType(2, Short))
		_Opt9_2.Location = New System.Drawing.Point(16, 70)
		_Opt9_2.Name = "_Opt9_2"
		_Opt9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Opt9_2.Size = New System.Drawing.Size(160, 16)
		_Opt9_2.TabIndex = 3
		_Opt9_2.TabStop = True
		_Opt9_2.Text = "パスワードの設定"
		_Opt9_2.UseVisualStyleBackColor = False
		_Opt9_3.BackColor = System.Drawing.SystemColors.Control
		_Opt9_3.Cursor = System.Windows.Forms.Cursors.Default
		_Opt9_3.ForeColor = System.Drawing.SystemColors.ControlText
		Opt9.SetIndex(_Opt9_3, CType(3, Short))
		_Opt9_3.Location = New System.Drawing.Point(16, 91)
		_Opt9_3.Name = "_Opt9_3"
		_Opt9_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Opt9_3.Size = New System.Drawing.Size(160, 16)
		_Opt9_3.TabIndex = 4
		_Opt9_3.TabStop = True
		_Opt9_3.Text = "パスワードの削除"
		_Opt9_3.UseVisualStyleBackColor = False
		_Text9_2_0.AcceptsReturn = True
		_Text9_2_0.BackColor = System.Drawing.SystemColors.Window
		_Text9_2_0.Cursor = System.Windows.Forms.Cursors.IBeam
	End Sub
#End Region
End Class
