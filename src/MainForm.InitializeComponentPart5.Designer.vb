Partial Class MainForm
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
		Me._Label3_3_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Label3_3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_3_0.Location = New System.Drawing.Point(8, 8)
		Me._Label3_3_0.Name = "_Label3_3_0"
		Me._Label3_3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_3_0.Size = New System.Drawing.Size(80, 20)
		Me._Label3_3_0.TabIndex = 239
		Me._Label3_3_0.Text = "説明："
		Me._Frame3_0.BackColor = System.Drawing.SystemColors.Control
		Me._Frame3_0.Controls.Add(Me.Opt3_1)
		Me._Frame3_0.Controls.Add(_Frame3_1)
		Me._Frame3_0.Controls.Add(_Label3_0_16)
		Me._Frame3_0.Controls.Add(_Label3_0_15)
		Me._Frame3_0.Controls.Add(_Label3_0_14)
		Me._Frame3_0.Controls.Add(_Label3_0_13)
		Me._Frame3_0.Controls.Add(_Label3_0_12)
		Me._Frame3_0.Controls.Add(_Label3_0_11)
		Me._Frame3_0.Controls.Add(_Label3_0_10)
		Me._Frame3_0.Controls.Add(_Label3_0_9)
		Me._Frame3_0.Controls.Add(_Label3_0_8)
		Me._Frame3_0.Controls.Add(_Label3_0_7)
		Me._Frame3_0.Controls.Add(_Label3_0_6)
		Me._Frame3_0.Controls.Add(_Label3_0_5)
		Me._Frame3_0.Controls.Add(_Label3_0_4)
		Me._Frame3_0.Controls.Add(_Label3_0_3)
		Me._Frame3_0.Controls.Add(_Label3_0_2)
		Me._Frame3_0.Controls.Add(_Label3_0_1)
		Me._Frame3_0.Controls.Add(_Label3_0_0)
		Me._Frame3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.SetIndex(Me._Frame3_0, CType(0, Short))
		Me._Frame3_0.Location = New System.Drawing.Point(104, 13)
		Me._Frame3_0.Name = "_Frame3_0"
		Me._Frame3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame3_0.Size = New System.Drawing.Size(320, 174)
		Me._Frame3_0.TabIndex = 1
		Me._Frame3_0.TabStop = False
		Me._Frame3_0.Text = "反り矯正設定"
		Me.Opt3_1.BackColor = System.Drawing.SystemColors.Control
		Me.Opt3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Opt3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Opt3_1.Location = New System.Drawing.Point(227, 16)
		Me.Opt3_1.Name = "Opt3_1"
		Me.Opt3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Opt3_1.Size = New System.Drawing.Size(80, 16)
		Me.Opt3_1.TabIndex = 0
		Me.Opt3_1.TabStop = True
		Me.Opt3_1.Text = "矯正しない"
		Me.Opt3_1.UseVisualStyleBackColor = False
		_Frame3_1.BackColor = System.Drawing.SystemColors.Control
		_Frame3_1.Controls.Add(_Label3_1_0)
		_Frame3_1.Controls.Add(_Label3_1_1)
		_Frame3_1.Controls.Add(_Label3_1_2)
		_Frame3_1.Controls.Add(_Label3_1_3)
		_Frame3_1.Controls.Add(_Label3_1_4)
		_Frame3_1.Controls.Add(_Label3_1_5)
		_Frame3_1.Controls.Add(_Label3_1_6)
		_Frame3_1.Controls.Add(_Label3_1_7)
		_Frame3_1.Controls.Add(_Label3_1_8)
		_Frame3_1.Controls.Add(_Label3_1_9)
		_Frame3_1.Controls.Add(_Label3_1_10)
		_Frame3_1.Controls.Add(_Label3_1_11)
		_Frame3_1.Controls.Add(_Label3_1_12)
		_Frame3_1.Controls.Add(_Label3_1_13)
		_Frame3_1.Controls.Add(_Label3_1_14)
		_Frame3_1.Controls.Add(_Label3_1_15)
		_Frame3_1.Controls.Add(_Label3_1_16)
		_Frame3_1.Controls.Add(_Label3_1_17)
		_Frame3_1.Controls.Add(_Label3_1_18)
		_Frame3_1.Controls.Add(_Label3_1_19)
		_Frame3_1.Controls.Add(_Label3_1_20)
		_Frame3_1.Controls.Add(_Label3_1_21)
		_Frame3_1.Controls.Add(_Label3_1_22)
		_Frame3_1.Controls.Add(_Label3_1_23)
		_Frame3_1.Controls.Add(_Label3_1_24)
		_Frame3_1.Controls.Add(_Label3_1_25)
		_Frame3_1.Controls.Add(_Label3_1_26)
		_Frame3_1.Controls.Add(_Label3_1_27)
		_Frame3_1.Controls.Add(_Label3_1_28)
		_Frame3_1.Controls.Add(_Label3_1_29)
		_Frame3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Frame3.SetIndex(_Frame3_1, CType(1, Short))
		_Frame3_1.Location = New System.Drawing.Point(94, 32)
		_Frame3_1.Name = "_Frame3_1"
		_Frame3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame3_1.Size = New System.Drawing.Size(101, 108)
		_Frame3_1.TabIndex = 109
		_Frame3_1.TabStop = False
		_Label3_1_0.BackColor = System.Drawing.Color.Red
		_Label3_1_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_0.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_0.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_0, CType(0, Short))
		_Label3_1_0.Location = New System.Drawing.Point(80, 90)
		_Label3_1_0.Name = "_Label3_1_0"
		_Label3_1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_0.Size = New System.Drawing.Size(21, 18)
		_Label3_1_0.TabIndex = 125
		_Label3_1_0.Text = "*"
		_Label3_1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_0.UseMnemonic = False
		_Label3_1_1.BackColor = System.Drawing.Color.Red
		_Label3_1_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_1.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_1.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_1, CType(1, Short))
		_Label3_1_1.Location = New System.Drawing.Point(60, 90)
		_Label3_1_1.Name = "_Label3_1_1"
		_Label3_1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_1.Size = New System.Drawing.Size(21, 18)
		_Label3_1_1.TabIndex = 124
		_Label3_1_1.Text = "*"
		_Label3_1_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_1.UseMnemonic = False
		_Label3_1_2.BackColor = System.Drawing.Color.Red
		_Label3_1_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_2.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_2.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_2, CType(2, Short))
		_Label3_1_2.Location = New System.Drawing.Point(40, 90)
		_Label3_1_2.Name = "_Label3_1_2"
		_Label3_1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_2.Size = New System.Drawing.Size(21, 18)
		_Label3_1_2.TabIndex = 123
		_Label3_1_2.Text = "*"
		_Label3_1_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_2.UseMnemonic = False
		_Label3_1_3.BackColor = System.Drawing.Color.Red
		_Label3_1_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_3.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_3.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_3, CType(3, Short))
		_Label3_1_3.Location = New System.Drawing.Point(20, 90)
		_Label3_1_3.Name = "_Label3_1_3"
		_Label3_1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_3.Size = New System.Drawing.Size(21, 18)
		_Label3_1_3.TabIndex = 122
		_Label3_1_3.Text = "*"
		_Label3_1_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_3.UseMnemonic = False
		_Label3_1_4.BackColor = System.Drawing.Color.Red
		_Label3_1_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_4.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_4.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_4, CType(4, Short))
		_Label3_1_4.Location = New System.Drawing.Point(0, 90)
		_Label3_1_4.Name = "_Label3_1_4"
		_Label3_1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_4.Size = New System.Drawing.Size(21, 18)
		_Label3_1_4.TabIndex = 121
		_Label3_1_4.Text = "*"
		_Label3_1_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_4.UseMnemonic = False
		_Label3_1_5.BackColor = System.Drawing.Color.Red
		_Label3_1_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_5.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_5.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_5, CType(5, Short))
		_Label3_1_5.Location = New System.Drawing.Point(80, 73)
		_Label3_1_5.Name = "_Label3_1_5"
		_Label3_1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_5.Size = New System.Drawing.Size(21, 18)
		_Label3_1_5.TabIndex = 130
		_Label3_1_5.Text = "*"
		_Label3_1_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_5.UseMnemonic = False
		_Label3_1_6.BackColor = System.Drawing.Color.Red
		_Label3_1_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_6.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_6.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_6, CType(6, Short))
		_Label3_1_6.Location = New System.Drawing.Point(60, 73)
		_Label3_1_6.Name = "_Label3_1_6"
		_Label3_1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_6.Size = New System.Drawing.Size(21, 18)
		_Label3_1_6.TabIndex = 129
		_Label3_1_6.Text = "*"
		_Label3_1_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_6.UseMnemonic = False
		_Label3_1_7.BackColor = System.Drawing.Color.Red
		_Label3_1_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_7.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_7.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_7, CType(7, Short))
		_Label3_1_7.Location = New System.Drawing.Point(40, 73)
		_Label3_1_7.Name = "_Label3_1_7"
		_Label3_1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_7.Size = New System.Drawing.Size(21, 18)
		_Label3_1_7.TabIndex = 128
		_Label3_1_7.Text = "*"
		_Label3_1_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_7.UseMnemonic = False
		_Label3_1_8.BackColor = System.Drawing.Color.Red
		_Label3_1_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_8.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_8.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_8, CType(8, Short))
		_Label3_1_8.Location = New System.Drawing.Point(20, 73)
		_Label3_1_8.Name = "_Label3_1_8"
		_Label3_1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_8.Size = New System.Drawing.Size(21, 18)
		_Label3_1_8.TabIndex = 127
		_Label3_1_8.Text = "*"
		_Label3_1_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_8.UseMnemonic = False
		_Label3_1_9.BackColor = System.Drawing.Color.Red
		_Label3_1_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_9.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_9.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_9, CType(9, Short))
		_Label3_1_9.Location = New System.Drawing.Point(0, 73)
		_Label3_1_9.Name = "_Label3_1_9"
		_Label3_1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_9.Size = New System.Drawing.Size(21, 18)
		_Label3_1_9.TabIndex = 126
		_Label3_1_9.Text = "*"
		_Label3_1_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_9.UseMnemonic = False
		_Label3_1_10.BackColor = System.Drawing.Color.Red
		_Label3_1_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_10.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_10.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_10, CType(10, Short))
		_Label3_1_10.Location = New System.Drawing.Point(80, 56)
		_Label3_1_10.Name = "_Label3_1_10"
		_Label3_1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_10.Size = New System.Drawing.Size(21, 18)
		_Label3_1_10.TabIndex = 135
		_Label3_1_10.Text = "*"
		_Label3_1_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_10.UseMnemonic = False
		_Label3_1_11.BackColor = System.Drawing.Color.Red
		_Label3_1_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_11.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_11.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_11, CType(11, Short))
		_Label3_1_11.Location = New System.Drawing.Point(60, 56)
		_Label3_1_11.Name = "_Label3_1_11"
		_Label3_1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_11.Size = New System.Drawing.Size(21, 18)
		_Label3_1_11.TabIndex = 134
		_Label3_1_11.Text = "*"
		_Label3_1_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_11.UseMnemonic = False
		_Label3_1_12.BackColor = System.Drawing.Color.Red
		_Label3_1_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_12.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_12.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_12, CType(12, Short))
		_Label3_1_12.Location = New System.Drawing.Point(40, 56)
		_Label3_1_12.Name = "_Label3_1_12"
		_Label3_1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_12.Size = New System.Drawing.Size(21, 18)
		_Label3_1_12.TabIndex = 133
		_Label3_1_12.Text = "*"
		_Label3_1_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_12.UseMnemonic = False
		_Label3_1_13.BackColor = System.Drawing.Color.Red
		_Label3_1_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_13.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_13.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_13, CType(13, Short))
		_Label3_1_13.Location = New System.Drawing.Point(20, 56)
		_Label3_1_13.Name = "_Label3_1_13"
		_Label3_1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_13.Size = New System.Drawing.Size(21, 18)
		_Label3_1_13.TabIndex = 132
		_Label3_1_13.Text = "*"
		_Label3_1_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_13.UseMnemonic = False
		_Label3_1_14.BackColor = System.Drawing.Color.Red
		_Label3_1_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_14.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_14.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_14, CType(14, Short))
		_Label3_1_14.Location = New System.Drawing.Point(0, 56)
		_Label3_1_14.Name = "_Label3_1_14"
		_Label3_1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_14.Size = New System.Drawing.Size(21, 18)
		_Label3_1_14.TabIndex = 131
		_Label3_1_14.Text = "*"
		_Label3_1_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_14.UseMnemonic = False
		_Label3_1_15.BackColor = System.Drawing.Color.Red
		_Label3_1_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_15.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_15.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_15, CType(15, Short))
		_Label3_1_15.Location = New System.Drawing.Point(80, 40)
		_Label3_1_15.Name = "_Label3_1_15"
		_Label3_1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_15.Size = New System.Drawing.Size(21, 18)
		_Label3_1_15.TabIndex = 140
		_Label3_1_15.Text = "*"
		_Label3_1_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_15.UseMnemonic = False
		_Label3_1_16.BackColor = System.Drawing.Color.Red
		_Label3_1_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_16.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_16.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_16, CType(16, Short))
		_Label3_1_16.Location = New System.Drawing.Point(60, 40)
		_Label3_1_16.Name = "_Label3_1_16"
		_Label3_1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_16.Size = New System.Drawing.Size(21, 18)
		_Label3_1_16.TabIndex = 139
		_Label3_1_16.Text = "*"
		_Label3_1_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_16.UseMnemonic = False
		_Label3_1_17.BackColor = System.Drawing.Color.Red
		_Label3_1_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_17.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_17.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_17, CType(17, Short))
		_Label3_1_17.Location = New System.Drawing.Point(40, 40)
		_Label3_1_17.Name = "_Label3_1_17"
		_Label3_1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_17.Size = New System.Drawing.Size(21, 18)
		_Label3_1_17.TabIndex = 138
		_Label3_1_17.Text = "*"
		_Label3_1_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_17.UseMnemonic = False
		_Label3_1_18.BackColor = System.Drawing.Color.Red
		_Label3_1_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_18.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_18.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_18, CType(18, Short))
		_Label3_1_18.Location = New System.Drawing.Point(20, 40)
		_Label3_1_18.Name = "_Label3_1_18"
		_Label3_1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_18.Size = New System.Drawing.Size(21, 18)
		_Label3_1_18.TabIndex = 137
		_Label3_1_18.Text = "*"
		_Label3_1_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_18.UseMnemonic = False
		_Label3_1_19.BackColor = System.Drawing.Color.Red
		_Label3_1_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_19.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_19.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_19, CType(19, Short))
		_Label3_1_19.Location = New System.Drawing.Point(0, 40)
		_Label3_1_19.Name = "_Label3_1_19"
		_Label3_1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_19.Size = New System.Drawing.Size(21, 18)
		_Label3_1_19.TabIndex = 136
		_Label3_1_19.Text = "*"
		_Label3_1_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_19.UseMnemonic = False
		_Label3_1_20.BackColor = System.Drawing.Color.Red
		_Label3_1_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_20.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_20.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_20, CType(20, Short))
		_Label3_1_20.Location = New System.Drawing.Point(80, 23)
		_Label3_1_20.Name = "_Label3_1_20"
		_Label3_1_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_20.Size = New System.Drawing.Size(21, 18)
		_Label3_1_20.TabIndex = 145
		_Label3_1_20.Text = "*"
		_Label3_1_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_20.UseMnemonic = False
		_Label3_1_21.BackColor = System.Drawing.Color.Red
		_Label3_1_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_21.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_21.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_21, CType(21, Short))
		_Label3_1_21.Location = New System.Drawing.Point(60, 23)
		_Label3_1_21.Name = "_Label3_1_21"
		_Label3_1_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_21.Size = New System.Drawing.Size(21, 18)
		_Label3_1_21.TabIndex = 144
		_Label3_1_21.Text = "*"
		_Label3_1_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_21.UseMnemonic = False
		_Label3_1_22.BackColor = System.Drawing.Color.Red
		_Label3_1_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_22.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_22.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_22, CType(22, Short))
		_Label3_1_22.Location = New System.Drawing.Point(40, 23)
		_Label3_1_22.Name = "_Label3_1_22"
		_Label3_1_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_22.Size = New System.Drawing.Size(21, 18)
		_Label3_1_22.TabIndex = 143
		_Label3_1_22.Text = "*"
		_Label3_1_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_22.UseMnemonic = False
		_Label3_1_23.BackColor = System.Drawing.Color.Red
		_Label3_1_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_23.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_23.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_23, CType(23, Short))
		_Label3_1_23.Location = New System.Drawing.Point(20, 23)
		_Label3_1_23.Name = "_Label3_1_23"
		_Label3_1_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_23.Size = New System.Drawing.Size(21, 18)
		_Label3_1_23.TabIndex = 142
		_Label3_1_23.Text = "*"
		_Label3_1_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_23.UseMnemonic = False
		_Label3_1_24.BackColor = System.Drawing.Color.Red
		_Label3_1_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_24.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_24.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_24, CType(24, Short))
		_Label3_1_24.Location = New System.Drawing.Point(0, 23)
		_Label3_1_24.Name = "_Label3_1_24"
		_Label3_1_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_24.Size = New System.Drawing.Size(21, 18)
		_Label3_1_24.TabIndex = 141
		_Label3_1_24.Text = "*"
		_Label3_1_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_24.UseMnemonic = False
		_Label3_1_25.BackColor = System.Drawing.Color.Red
		_Label3_1_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_25.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_25.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_25, CType(25, Short))
		_Label3_1_25.Location = New System.Drawing.Point(80, 6)
		_Label3_1_25.Name = "_Label3_1_25"
		_Label3_1_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_25.Size = New System.Drawing.Size(21, 18)
		_Label3_1_25.TabIndex = 150
		_Label3_1_25.Text = "*"
		_Label3_1_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_25.UseMnemonic = False
		_Label3_1_26.BackColor = System.Drawing.Color.Red
		_Label3_1_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_26.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_26.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_26, CType(26, Short))
		_Label3_1_26.Location = New System.Drawing.Point(60, 6)
		_Label3_1_26.Name = "_Label3_1_26"
		_Label3_1_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_26.Size = New System.Drawing.Size(21, 18)
		_Label3_1_26.TabIndex = 149
		_Label3_1_26.Text = "*"
		_Label3_1_26.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_26.UseMnemonic = False
		_Label3_1_27.BackColor = System.Drawing.Color.Red
		_Label3_1_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_27.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_27.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_27, CType(27, Short))
		_Label3_1_27.Location = New System.Drawing.Point(40, 6)
		_Label3_1_27.Name = "_Label3_1_27"
		_Label3_1_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_27.Size = New System.Drawing.Size(21, 18)
		_Label3_1_27.TabIndex = 148
		_Label3_1_27.Text = "*"
		_Label3_1_27.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_27.UseMnemonic = False
		_Label3_1_28.BackColor = System.Drawing.Color.Red
		_Label3_1_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_28.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_28.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_28, CType(28, Short))
		_Label3_1_28.Location = New System.Drawing.Point(20, 6)
		_Label3_1_28.Name = "_Label3_1_28"
		_Label3_1_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_28.Size = New System.Drawing.Size(21, 18)
		_Label3_1_28.TabIndex = 147
		_Label3_1_28.Text = "*"
		_Label3_1_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_28.UseMnemonic = False
		_Label3_1_29.BackColor = System.Drawing.Color.Red
		_Label3_1_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		_Label3_1_29.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_1_29.ForeColor = System.Drawing.SystemColors.WindowText
		Label3_1.SetIndex(_Label3_1_29, CType(29, Short))
		_Label3_1_29.Location = New System.Drawing.Point(0, 6)
		_Label3_1_29.Name = "_Label3_1_29"
		_Label3_1_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_1_29.Size = New System.Drawing.Size(21, 18)
		_Label3_1_29.TabIndex = 146
		_Label3_1_29.Text = "*"
		_Label3_1_29.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_1_29.UseMnemonic = False
		_Label3_0_16.BackColor = System.Drawing.Color.Transparent
		_Label3_0_16.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		_Label3_0_16.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_16, CType(16, Short))
		_Label3_0_16.Location = New System.Drawing.Point(174, 20)
		_Label3_0_16.Name = "_Label3_0_16"
		_Label3_0_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_16.Size = New System.Drawing.Size(21, 17)
		_Label3_0_16.TabIndex = 251
		_Label3_0_16.Text = "-2"
		_Label3_0_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_0_15.BackColor = System.Drawing.Color.Transparent
		_Label3_0_15.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		_Label3_0_15.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_15, CType(15, Short))
		_Label3_0_15.Location = New System.Drawing.Point(154, 20)
		_Label3_0_15.Name = "_Label3_0_15"
		_Label3_0_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_15.Size = New System.Drawing.Size(21, 17)
		_Label3_0_15.TabIndex = 250
		_Label3_0_15.Text = "-1"
		_Label3_0_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_0_14.BackColor = System.Drawing.Color.Transparent
		_Label3_0_14.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		_Label3_0_14.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_14, CType(14, Short))
		_Label3_0_14.Location = New System.Drawing.Point(134, 20)
		_Label3_0_14.Name = "_Label3_0_14"
		_Label3_0_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_14.Size = New System.Drawing.Size(17, 17)
		_Label3_0_14.TabIndex = 249
		_Label3_0_14.Text = "0"
		_Label3_0_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_0_13.BackColor = System.Drawing.Color.Transparent
		_Label3_0_13.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		_Label3_0_13.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_13, CType(13, Short))
		_Label3_0_13.Location = New System.Drawing.Point(114, 20)
		_Label3_0_13.Name = "_Label3_0_13"
		_Label3_0_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_13.Size = New System.Drawing.Size(21, 17)
		_Label3_0_13.TabIndex = 248
		_Label3_0_13.Text = "+1"
		_Label3_0_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_0_12.BackColor = System.Drawing.Color.Transparent
		_Label3_0_12.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		_Label3_0_12.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_12, CType(12, Short))
		_Label3_0_12.Location = New System.Drawing.Point(94, 20)
		_Label3_0_12.Name = "_Label3_0_12"
		_Label3_0_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_12.Size = New System.Drawing.Size(21, 17)
		_Label3_0_12.TabIndex = 241
		_Label3_0_12.Text = "+2"
		_Label3_0_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Label3_0_11.BackColor = System.Drawing.Color.Transparent
		_Label3_0_11.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		_Label3_0_11.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_11, CType(11, Short))
		_Label3_0_11.Location = New System.Drawing.Point(204, 124)
		_Label3_0_11.Name = "_Label3_0_11"
		_Label3_0_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_11.Size = New System.Drawing.Size(21, 17)
		_Label3_0_11.TabIndex = 242
		_Label3_0_11.Text = "-5"
		_Label3_0_10.BackColor = System.Drawing.Color.Transparent
		_Label3_0_10.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		_Label3_0_10.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_10, CType(10, Short))
		_Label3_0_10.Location = New System.Drawing.Point(204, 107)
		_Label3_0_10.Name = "_Label3_0_10"
		_Label3_0_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_10.Size = New System.Drawing.Size(21, 17)
		_Label3_0_10.TabIndex = 243
		_Label3_0_10.Text = "-4"
		_Label3_0_9.BackColor = System.Drawing.Color.Transparent
		_Label3_0_9.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		_Label3_0_9.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_9, CType(9, Short))
		_Label3_0_9.Location = New System.Drawing.Point(204, 90)
		_Label3_0_9.Name = "_Label3_0_9"
		_Label3_0_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_9.Size = New System.Drawing.Size(21, 17)
		_Label3_0_9.TabIndex = 244
		_Label3_0_9.Text = "-3"
		_Label3_0_8.BackColor = System.Drawing.Color.Transparent
		_Label3_0_8.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		_Label3_0_8.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_8, CType(8, Short))
		_Label3_0_8.Location = New System.Drawing.Point(204, 74)
		_Label3_0_8.Name = "_Label3_0_8"
		_Label3_0_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_8.Size = New System.Drawing.Size(21, 17)
		_Label3_0_8.TabIndex = 245
		_Label3_0_8.Text = "-2"
		_Label3_0_7.BackColor = System.Drawing.Color.Transparent
		_Label3_0_7.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		_Label3_0_7.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_7, CType(7, Short))
		_Label3_0_7.Location = New System.Drawing.Point(204, 57)
		_Label3_0_7.Name = "_Label3_0_7"
		_Label3_0_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_7.Size = New System.Drawing.Size(21, 17)
		_Label3_0_7.TabIndex = 246
		_Label3_0_7.Text = "-1"
		_Label3_0_6.BackColor = System.Drawing.Color.Transparent
		_Label3_0_6.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		_Label3_0_6.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_6, CType(6, Short))
		_Label3_0_6.Location = New System.Drawing.Point(204, 40)
		_Label3_0_6.Name = "_Label3_0_6"
		_Label3_0_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_6.Size = New System.Drawing.Size(21, 17)
		_Label3_0_6.TabIndex = 247
		_Label3_0_6.Text = " 0"
		_Label3_0_5.BackColor = System.Drawing.Color.Transparent
		_Label3_0_5.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_5.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_5, CType(5, Short))
		_Label3_0_5.Location = New System.Drawing.Point(167, 145)
		_Label3_0_5.Name = "_Label3_0_5"
		_Label3_0_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_5.Size = New System.Drawing.Size(43, 17)
		_Label3_0_5.TabIndex = 115
		_Label3_0_5.Text = "(遅い)"
		_Label3_0_4.BackColor = System.Drawing.Color.Transparent
		_Label3_0_4.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_4.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_4, CType(4, Short))
		_Label3_0_4.Location = New System.Drawing.Point(130, 145)
		_Label3_0_4.Name = "_Label3_0_4"
		_Label3_0_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_4.Size = New System.Drawing.Size(32, 17)
		_Label3_0_4.TabIndex = 114
		_Label3_0_4.Text = "速度"
		_Label3_0_3.BackColor = System.Drawing.Color.Transparent
		_Label3_0_3.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_3.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_3, CType(3, Short))
		_Label3_0_3.Location = New System.Drawing.Point(87, 145)
		_Label3_0_3.Name = "_Label3_0_3"
		_Label3_0_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_3.Size = New System.Drawing.Size(43, 17)
		_Label3_0_3.TabIndex = 113
		_Label3_0_3.Text = "(速い)"
		_Label3_0_2.BackColor = System.Drawing.Color.Transparent
		_Label3_0_2.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_2.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_2, CType(2, Short))
		_Label3_0_2.Location = New System.Drawing.Point(54, 125)
		_Label3_0_2.Name = "_Label3_0_2"
		_Label3_0_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_2.Size = New System.Drawing.Size(32, 17)
		_Label3_0_2.TabIndex = 112
		_Label3_0_2.Text = "(低)"
		_Label3_0_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		_Label3_0_1.BackColor = System.Drawing.Color.Transparent
		_Label3_0_1.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_1.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_1, CType(1, Short))
		_Label3_0_1.Location = New System.Drawing.Point(67, 74)
		_Label3_0_1.Name = "_Label3_0_1"
		_Label3_0_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_1.Size = New System.Drawing.Size(15, 32)
		_Label3_0_1.TabIndex = 111
		_Label3_0_1.Text = "温度"
		_Label3_0_0.BackColor = System.Drawing.Color.Transparent
		_Label3_0_0.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_0_0.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_0.SetIndex(_Label3_0_0, CType(0, Short))
		_Label3_0_0.Location = New System.Drawing.Point(54, 41)
		_Label3_0_0.Name = "_Label3_0_0"
		_Label3_0_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_0_0.Size = New System.Drawing.Size(32, 17)
		_Label3_0_0.TabIndex = 110
		_Label3_0_0.Text = "(高)"
		_Label3_0_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		_Frame3_3.BackColor = System.Drawing.SystemColors.Control
		_Frame3_3.Controls.Add(_Label3_2_0)
		_Frame3_3.ForeColor = System.Drawing.SystemColors.ControlText
		Frame3.SetIndex(_Frame3_3, CType(3, Short))
		_Frame3_3.Location = New System.Drawing.Point(368, 206)
		_Frame3_3.Name = "_Frame3_3"
		_Frame3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame3_3.Size = New System.Drawing.Size(160, 47)
		_Frame3_3.TabIndex = 3
		_Frame3_3.TabStop = False
		_Frame3_3.Text = "使用カード"
		_Label3_2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		_Label3_2_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		_Label3_2_0.Cursor = System.Windows.Forms.Cursors.Default
		_Label3_2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Label3_2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Label3_2.SetIndex(_Label3_2_0, CType(0, Short))
		_Label3_2_0.Location = New System.Drawing.Point(8, 18)
		_Label3_2_0.Name = "_Label3_2_0"
		_Label3_2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label3_2_0.Size = New System.Drawing.Size(143, 20)
		_Label3_2_0.TabIndex = 218
		_Label3_2_0.Text = "PVC"
		_Label3_2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		_Frame3_2.BackColor = System.Drawing.SystemColors.Control
		_Frame3_2.Controls.Add(_Cmd3_0)
		_Frame3_2.Controls.Add(_Cmd3_1)
		_Frame3_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		_Frame3_2.ForeColor = System.Drawing.SystemColors.ControlText
		Frame3.SetIndex(_Frame3_2, CType(2, Short))
		_Frame3_2.Location = New System.Drawing.Point(368, 446)
		_Frame3_2.Name = "_Frame3_2"
		_Frame3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame3_2.Size = New System.Drawing.Size(160, 47)
		_Frame3_2.TabIndex = 0
		_Frame3_2.TabStop = False
		_Cmd3_0.BackColor = System.Drawing.SystemColors.Control
		_Cmd3_0.Cursor = System.Windows.Forms.Cursors.Default
		_Cmd3_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		_Cmd3_0.ForeColor = System.Drawing.SystemColors.ControlText
		Cmd3.SetIndex(_Cmd3_0, CType(0, Short))
		_Cmd3_0.Location = New System.Drawing.Point(8, 16)
		_Cmd3_0.Name = "_Cmd3_0"
		_Cmd3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Cmd3_0.Size = New System.Drawing.Size(65, 22)
		_Cmd3_0.TabIndex = 0
		_Cmd3_0.Text = "設定"
		_Cmd3_0.UseVisualStyleBackColor = False
		_Cmd3_1.BackColor = System.Drawing.SystemColors.Control
		_Cmd3_1.Cursor = System.Windows.Forms.Cursors.Default
		_Cmd3_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		_Cmd3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Cmd3.SetIndex(_Cmd3_1, CType(1, Short))
		_Cmd3_1.Location = New System.Drawing.Point(87, 16)
		_Cmd3_1.Name = "_Cmd3_1"
		_Cmd3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Cmd3_1.Size = New System.Drawing.Size(65, 22)
		_Cmd3_1.TabIndex = 1
		_Cmd3_1.Text = "表示"
		_Cmd3_1.UseVisualStyleBackColor = False
		_SSTab1_TabPage4.Controls.Add(_Frame4_9)
		_SSTab1_TabPage4.Controls.Add(_Frame4_7)
		_SSTab1_TabPage4.Controls.Add(_Frame4_4)
		_SSTab1_TabPage4.Controls.Add(_Frame4_0)
		_SSTab1_TabPage4.Controls.Add(_Frame4_8)
		_SSTab1_TabPage4.Location = New System.Drawing.Point(4, 40)
		_SSTab1_TabPage4.Name = "_SSTab1_TabPage4"
		_SSTab1_TabPage4.Size = New System.Drawing.Size(543, 502)
		_SSTab1_TabPage4.TabIndex = 4
		_SSTab1_TabPage4.Text = "メディア設定"
		_Frame4_9.BackColor = System.Drawing.SystemColors.Control
		_Frame4_9.Controls.Add(_Frame4_10)
		_Frame4_9.Controls.Add(_Frame4_11)
		_Frame4_9.Controls.Add(_Frame4_12)
		_Frame4_9.ForeColor = System.Drawing.SystemColors.ControlText
		_Frame4_9.Location = New System.Drawing.Point(104, 142)
		_Frame4_9.Name = "_Frame4_9"
		_Frame4_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame4_9.Size = New System.Drawing.Size(320, 120)
		_Frame4_9.TabIndex = 2
		_Frame4_9.TabStop = False
		_Frame4_9.Text = "再転写フィルム詳細"
		_Frame4_10.BackColor = System.Drawing.SystemColors.Control
		_Frame4_10.Controls.Add(_Label4_1_0)
		_Frame4_10.ForeColor = System.Drawing.SystemColors.ControlText
		_Frame4_10.Location = New System.Drawing.Point(8, 16)
		_Frame4_10.Name = "_Frame4_10"
		_Frame4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame4_10.Size = New System.Drawing.Size(200, 46)
		_Frame4_10.TabIndex = 82
		_Frame4_10.TabStop = False
		_Frame4_10.Text = "名称"
		_Label4_1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		_Label4_1_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		_Label4_1_0.Cursor = System.Windows.Forms.Cursors.Default
		_Label4_1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Label4_1_0.ForeColor = System.Drawing.SystemColors.ControlText
		_Label4_1_0.Location = New System.Drawing.Point(8, 18)
		_Label4_1_0.Name = "_Label4_1_0"
		_Label4_1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label4_1_0.Size = New System.Drawing.Size(184, 20)
		_Label4_1_0.TabIndex = 83
		_Label4_1_0.Text = "(252:TAGデータ不良)"
		_Frame4_11.BackColor = System.Drawing.SystemColors.Control
		_Frame4_11.Controls.Add(_Label4_1_1)
		_Frame4_11.ForeColor = System.Drawing.SystemColors.ControlText
		_Frame4_11.Location = New System.Drawing.Point(216, 16)
		_Frame4_11.Name = "_Frame4_11"
		_Frame4_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame4_11.Size = New System.Drawing.Size(96, 46)
		_Frame4_11.TabIndex = 78
		_Frame4_11.TabStop = False
		_Frame4_11.Text = "枚数"
		_Label4_1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		_Label4_1_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		_Label4_1_1.Cursor = System.Windows.Forms.Cursors.Default
		_Label4_1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Label4_1_1.ForeColor = System.Drawing.SystemColors.ControlText
		_Label4_1_1.Location = New System.Drawing.Point(16, 18)
		_Label4_1_1.Name = "_Label4_1_1"
		_Label4_1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label4_1_1.Size = New System.Drawing.Size(64, 20)
		_Label4_1_1.TabIndex = 79
		_Label4_1_1.Text = "12345"
		_Label4_1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		_Frame4_12.BackColor = System.Drawing.SystemColors.Control
		_Frame4_12.Controls.Add(_Label4_1_2)
		_Frame4_12.ForeColor = System.Drawing.SystemColors.ControlText
		_Frame4_12.Location = New System.Drawing.Point(8, 67)
		_Frame4_12.Name = "_Frame4_12"
		_Frame4_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame4_12.Size = New System.Drawing.Size(304, 46)
		_Frame4_12.TabIndex = 80
		_Frame4_12.TabStop = False
		_Frame4_12.Text = "ロット番号"
		_Label4_1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		_Label4_1_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		_Label4_1_2.Cursor = System.Windows.Forms.Cursors.Default
		_Label4_1_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Label4_1_2.ForeColor = System.Drawing.SystemColors.ControlText
		_Label4_1_2.Location = New System.Drawing.Point(8, 18)
		_Label4_1_2.Name = "_Label4_1_2"
		_Label4_1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Label4_1_2.Size = New System.Drawing.Size(288, 20)
		_Label4_1_2.TabIndex = 81
		_Label4_1_2.Text = "12345678901234567890123456789012"
		_Frame4_7.BackColor = System.Drawing.SystemColors.Control
		_Frame4_7.Controls.Add(_Combo4_1)
		_Frame4_7.ForeColor = System.Drawing.SystemColors.ControlText
		Frame4.SetIndex(_Frame4_7, CType(7, Short))
		_Frame4_7.Location = New System.Drawing.Point(104, 354)
		_Frame4_7.Name = "_Frame4_7"
		_Frame4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame4_7.Size = New System.Drawing.Size(320, 47)
		_Frame4_7.TabIndex = 4
		_Frame4_7.TabStop = False
		_Frame4_7.Text = "使用フィルム"
		_Combo4_1.BackColor = System.Drawing.SystemColors.Window
		_Combo4_1.Cursor = System.Windows.Forms.Cursors.Default
		_Combo4_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		_Combo4_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Combo4_1.ForeColor = System.Drawing.SystemColors.WindowText
		Combo4.SetIndex(_Combo4_1, CType(1, Short))
		_Combo4_1.Location = New System.Drawing.Point(16, 18)
		_Combo4_1.Name = "_Combo4_1"
		_Combo4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Combo4_1.Size = New System.Drawing.Size(160, 28)
		_Combo4_1.TabIndex = 0
		_Frame4_4.BackColor = System.Drawing.SystemColors.Control
		_Frame4_4.Controls.Add(_Frame4_5)
		_Frame4_4.Controls.Add(_Frame4_6)
		_Frame4_4.ForeColor = System.Drawing.SystemColors.ControlText
		Frame4.SetIndex(_Frame4_4, CType(4, Short))
		_Frame4_4.Location = New System.Drawing.Point(104, 272)
		_Frame4_4.Name = "_Frame4_4"
		_Frame4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame4_4.Size = New System.Drawing.Size(320, 72)
		_Frame4_4.TabIndex = 3
		_Frame4_4.TabStop = False
		_Frame4_4.Text = "使用カード"
		_Frame4_5.BackColor = System.Drawing.SystemColors.Control
		_Frame4_5.Controls.Add(_Combo4_0)
		_Frame4_5.ForeColor = System.Drawing.SystemColors.ControlText
		Frame4.SetIndex(_Frame4_5, CType(5, Short))
		_Frame4_5.Location = New System.Drawing.Point(8, 16)
		_Frame4_5.Name = "_Frame4_5"
		_Frame4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame4_5.Size = New System.Drawing.Size(148, 47)
		_Frame4_5.TabIndex = 0
		_Frame4_5.TabStop = False
		_Frame4_5.Text = "材質"
		_Combo4_0.BackColor = System.Drawing.SystemColors.Window
		_Combo4_0.Cursor = System.Windows.Forms.Cursors.Default
		_Combo4_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		_Combo4_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Combo4_0.ForeColor = System.Drawing.SystemColors.WindowText
		Combo4.SetIndex(_Combo4_0, CType(0, Short))
		_Combo4_0.Location = New System.Drawing.Point(8, 18)
		_Combo4_0.Name = "_Combo4_0"
		_Combo4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Combo4_0.Size = New System.Drawing.Size(130, 28)
		_Combo4_0.TabIndex = 0
		_Frame4_6.BackColor = System.Drawing.SystemColors.Control
		_Frame4_6.Controls.Add(_Combo4_2)
		_Frame4_6.ForeColor = System.Drawing.SystemColors.ControlText
		Frame4.SetIndex(_Frame4_6, CType(6, Short))
		_Frame4_6.Location = New System.Drawing.Point(164, 16)
		_Frame4_6.Name = "_Frame4_6"
		_Frame4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame4_6.Size = New System.Drawing.Size(148, 47)
		_Frame4_6.TabIndex = 1
		_Frame4_6.TabStop = False
		_Frame4_6.Text = "厚み"
		_Combo4_2.BackColor = System.Drawing.SystemColors.Window
		_Combo4_2.Cursor = System.Windows.Forms.Cursors.Default
		_Combo4_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		_Combo4_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Combo4_2.ForeColor = System.Drawing.SystemColors.WindowText
		Combo4.SetIndex(_Combo4_2, CType(2, Short))
		_Combo4_2.Location = New System.Drawing.Point(8, 18)
		_Combo4_2.Name = "_Combo4_2"
		_Combo4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Combo4_2.Size = New System.Drawing.Size(130, 28)
		_Combo4_2.TabIndex = 0
		_Frame4_0.BackColor = System.Drawing.SystemColors.Control
		_Frame4_0.Controls.Add(_Frame4_1)
		_Frame4_0.Controls.Add(_Frame4_2)
		_Frame4_0.Controls.Add(_Frame4_3)
		_Frame4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Frame4.SetIndex(_Frame4_0, CType(0, Short))
		_Frame4_0.Location = New System.Drawing.Point(104, 13)
		_Frame4_0.Name = "_Frame4_0"
		_Frame4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame4_0.Size = New System.Drawing.Size(320, 120)
		_Frame4_0.TabIndex = 1
		_Frame4_0.TabStop = False
		_Frame4_0.Text = "インク詳細"
		_Frame4_1.BackColor = System.Drawing.SystemColors.Control
		_Frame4_1.Controls.Add(_Label4_0_0)
		_Frame4_1.ForeColor = System.Drawing.SystemColors.ControlText
		Frame4.SetIndex(_Frame4_1, CType(1, Short))
		_Frame4_1.Location = New System.Drawing.Point(8, 16)
		_Frame4_1.Name = "_Frame4_1"
		_Frame4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		_Frame4_1.Size = New System.Drawing.Size(200, 46)
		_Frame4_1.TabIndex = 82
		_Frame4_1.TabStop = False
		_Frame4_1.Text = "名称"
		_Label4_0_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		_Label4_0_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		_Label4_0_0.Cursor = System.Windows.Forms.Cursors.Default
		_Label4_0_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		_Label4_0_0.ForeColor = System.Drawing.SystemColors.ControlText
		Label4_0.SetIndex(_Label4_0_0, CType(0, Short))
		_Label4_0_0.Location = New System.Drawing.Point(8, 18)
		_Label4_0_0.Name = "_Label4_0_0"
		_Label4_0_0.RightToLeft = System.Windows.Forms.RightToLeft.No
	End Sub
#End Region 
End Class
