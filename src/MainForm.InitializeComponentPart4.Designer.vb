Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
		Me._Label2_2_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_2_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_12, CType(12, Short))
		Me._Label2_2_12.Location = New System.Drawing.Point(101, 12)
		Me._Label2_2_12.Name = "_Label2_2_12"
		Me._Label2_2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_12.Size = New System.Drawing.Size(21, 17)
		Me._Label2_2_12.TabIndex = 1
		Me._Label2_2_12.Text = "+1"
		Me._Label2_2_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_2_11.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_2_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_11, CType(11, Short))
		Me._Label2_2_11.Location = New System.Drawing.Point(81, 12)
		Me._Label2_2_11.Name = "_Label2_2_11"
		Me._Label2_2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_11.Size = New System.Drawing.Size(21, 17)
		Me._Label2_2_11.TabIndex = 0
		Me._Label2_2_11.Text = "+2"
		Me._Label2_2_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_2_10.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_2_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_10, CType(10, Short))
		Me._Label2_2_10.Location = New System.Drawing.Point(210, 99)
		Me._Label2_2_10.Name = "_Label2_2_10"
		Me._Label2_2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_10.Size = New System.Drawing.Size(21, 17)
		Me._Label2_2_10.TabIndex = 13
		Me._Label2_2_10.Text = "-2"
		Me._Label2_2_9.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_2_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_9, CType(9, Short))
		Me._Label2_2_9.Location = New System.Drawing.Point(210, 82)
		Me._Label2_2_9.Name = "_Label2_2_9"
		Me._Label2_2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_9.Size = New System.Drawing.Size(21, 17)
		Me._Label2_2_9.TabIndex = 12
		Me._Label2_2_9.Text = "-1"
		Me._Label2_2_8.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_2_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_8, CType(8, Short))
		Me._Label2_2_8.Location = New System.Drawing.Point(210, 66)
		Me._Label2_2_8.Name = "_Label2_2_8"
		Me._Label2_2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_8.Size = New System.Drawing.Size(21, 17)
		Me._Label2_2_8.TabIndex = 11
		Me._Label2_2_8.Text = " 0"
		Me._Label2_2_7.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_7, CType(7, Short))
		Me._Label2_2_7.Location = New System.Drawing.Point(210, 49)
		Me._Label2_2_7.Name = "_Label2_2_7"
		Me._Label2_2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_7.Size = New System.Drawing.Size(21, 17)
		Me._Label2_2_7.TabIndex = 9
		Me._Label2_2_7.Text = "+1"
		Me._Label2_2_6.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_6, CType(6, Short))
		Me._Label2_2_6.Location = New System.Drawing.Point(210, 32)
		Me._Label2_2_6.Name = "_Label2_2_6"
		Me._Label2_2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_6.Size = New System.Drawing.Size(21, 17)
		Me._Label2_2_6.TabIndex = 8
		Me._Label2_2_6.Text = "+2"
		Me._Label2_2_5.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_5, CType(5, Short))
		Me._Label2_2_5.Location = New System.Drawing.Point(174, 120)
		Me._Label2_2_5.Name = "_Label2_2_5"
		Me._Label2_2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_5.Size = New System.Drawing.Size(43, 17)
		Me._Label2_2_5.TabIndex = 17
		Me._Label2_2_5.Text = "(遅い)"
		Me._Label2_2_4.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_4, CType(4, Short))
		Me._Label2_2_4.Location = New System.Drawing.Point(127, 120)
		Me._Label2_2_4.Name = "_Label2_2_4"
		Me._Label2_2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_4.Size = New System.Drawing.Size(32, 17)
		Me._Label2_2_4.TabIndex = 16
		Me._Label2_2_4.Text = "速度"
		Me._Label2_2_3.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_3, CType(3, Short))
		Me._Label2_2_3.Location = New System.Drawing.Point(74, 120)
		Me._Label2_2_3.Name = "_Label2_2_3"
		Me._Label2_2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_3.Size = New System.Drawing.Size(43, 17)
		Me._Label2_2_3.TabIndex = 15
		Me._Label2_2_3.Text = "(速い)"
		Me._Label2_2_2.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_2, CType(2, Short))
		Me._Label2_2_2.Location = New System.Drawing.Point(40, 100)
		Me._Label2_2_2.Name = "_Label2_2_2"
		Me._Label2_2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_2.Size = New System.Drawing.Size(32, 17)
		Me._Label2_2_2.TabIndex = 14
		Me._Label2_2_2.Text = "(低)"
		Me._Label2_2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Label2_2_1.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_1, CType(1, Short))
		Me._Label2_2_1.Location = New System.Drawing.Point(54, 59)
		Me._Label2_2_1.Name = "_Label2_2_1"
		Me._Label2_2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_1.Size = New System.Drawing.Size(15, 32)
		Me._Label2_2_1.TabIndex = 10
		Me._Label2_2_1.Text = "温度"
		Me._Label2_2_0.BackColor = System.Drawing.Color.Transparent
		Me._Label2_2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.SetIndex(_Label2_2_0, CType(0, Short))
		Me._Label2_2_0.Location = New System.Drawing.Point(40, 33)
		Me._Label2_2_0.Name = "_Label2_2_0"
		Me._Label2_2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2_0.Size = New System.Drawing.Size(32, 17)
		Me._Label2_2_0.TabIndex = 7
		Me._Label2_2_0.Text = "(高)"
		Me._Label2_2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Frame2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_0.Controls.Add(Check2_0)
		Me._Frame2_0.Controls.Add(_HScroll2_2)
		Me._Frame2_0.Controls.Add(_HScroll2_0)
		Me._Frame2_0.Controls.Add(_Label2_1_18)
		Me._Frame2_0.Controls.Add(_Frame2_1)
		Me._Frame2_0.Controls.Add(_Label2_1_17)
		Me._Frame2_0.Controls.Add(_Label2_1_16)
		Me._Frame2_0.Controls.Add(_Label2_1_15)
		Me._Frame2_0.Controls.Add(_Label2_1_14)
		Me._Frame2_0.Controls.Add(_Label2_1_13)
		Me._Frame2_0.Controls.Add(_Label2_1_12)
		Me._Frame2_0.Controls.Add(_Label2_1_11)
		Me._Frame2_0.Controls.Add(_Label2_1_10)
		Me._Frame2_0.Controls.Add(_Label2_1_9)
		Me._Frame2_0.Controls.Add(_Label2_1_8)
		Me._Frame2_0.Controls.Add(_Label2_1_7)
		Me._Frame2_0.Controls.Add(_Label2_1_6)
		Me._Frame2_0.Controls.Add(_Label2_1_5)
		Me._Frame2_0.Controls.Add(_Label2_1_4)
		Me._Frame2_0.Controls.Add(_Label2_1_3)
		Me._Frame2_0.Controls.Add(_Label2_1_2)
		Me._Frame2_0.Controls.Add(_Label2_1_1)
		Me._Frame2_0.Controls.Add(_Label2_1_0)
		Me._Frame2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.SetIndex(_Frame2_0, CType(0, Short))
		Me._Frame2_0.Location = New System.Drawing.Point(14, 13)
		Me._Frame2_0.Name = "_Frame2_0"
		Me._Frame2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_0.Size = New System.Drawing.Size(294, 193)
		Me._Frame2_0.TabIndex = 1
		Me._Frame2_0.TabStop = False
		Me._Frame2_0.Text = "表面設定"
		Me.Check2_0.AutoSize = True
		Me.Check2_0.Location = New System.Drawing.Point(229, 164)
		Me.Check2_0.Name = "Check2_0"
		Me.Check2_0.Size = New System.Drawing.Size(70, 22)
		Me.Check2_0.TabIndex = 18
		Me.Check2_0.Text = "無効"
		Me.Check2_0.UseVisualStyleBackColor = True
		Me._HScroll2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._HScroll2_2.LargeChange = 1
		Me._HScroll2_2.Location = New System.Drawing.Point(64, 164)
		Me._HScroll2_2.Maximum = 5
		Me._HScroll2_2.Name = "_HScroll2_2"
		Me._HScroll2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._HScroll2_2.Size = New System.Drawing.Size(155, 16)
		Me._HScroll2_2.TabIndex = 3
		Me._HScroll2_2.TabStop = True
		Me._HScroll2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.HScroll2.SetIndex(_HScroll2_0, CType(0, Short))
		Me._HScroll2_0.LargeChange = 1
		Me._HScroll2_0.Location = New System.Drawing.Point(64, 140)
		Me._HScroll2_0.Maximum = 5
		Me._HScroll2_0.Name = "_HScroll2_0"
		Me._HScroll2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._HScroll2_0.Size = New System.Drawing.Size(155, 16)
		Me._HScroll2_0.TabIndex = 1
		Me._HScroll2_0.TabStop = True
		Me._Label2_1_18.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_1_18.Location = New System.Drawing.Point(12, 164)
		Me._Label2_1_18.Name = "_Label2_1_18"
		Me._Label2_1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_18.Size = New System.Drawing.Size(48, 16)
		Me._Label2_1_18.TabIndex = 2
		Me._Label2_1_18.Text = "OC速度"
		Me._Label2_1_18.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Frame2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_1.Controls.Add(_Label2_3_0)
		Me._Frame2_1.Controls.Add(_Label2_3_1)
		Me._Frame2_1.Controls.Add(_Label2_3_2)
		Me._Frame2_1.Controls.Add(_Label2_3_3)
		Me._Frame2_1.Controls.Add(_Label2_3_4)
		Me._Frame2_1.Controls.Add(_Label2_3_5)
		Me._Frame2_1.Controls.Add(_Label2_3_6)
		Me._Frame2_1.Controls.Add(_Label2_3_7)
		Me._Frame2_1.Controls.Add(_Label2_3_8)
		Me._Frame2_1.Controls.Add(_Label2_3_9)
		Me._Frame2_1.Controls.Add(_Label2_3_10)
		Me._Frame2_1.Controls.Add(_Label2_3_11)
		Me._Frame2_1.Controls.Add(_Label2_3_12)
		Me._Frame2_1.Controls.Add(_Label2_3_13)
		Me._Frame2_1.Controls.Add(_Label2_3_14)
		Me._Frame2_1.Controls.Add(_Label2_3_15)
		Me._Frame2_1.Controls.Add(_Label2_3_16)
		Me._Frame2_1.Controls.Add(_Label2_3_17)
		Me._Frame2_1.Controls.Add(_Label2_3_18)
		Me._Frame2_1.Controls.Add(_Label2_3_19)
		Me._Frame2_1.Controls.Add(_Label2_3_20)
		Me._Frame2_1.Controls.Add(_Label2_3_21)
		Me._Frame2_1.Controls.Add(_Label2_3_22)
		Me._Frame2_1.Controls.Add(_Label2_3_23)
		Me._Frame2_1.Controls.Add(_Label2_3_24)
		Me._Frame2_1.Controls.Add(_Label2_3_25)
		Me._Frame2_1.Controls.Add(_Label2_3_26)
		Me._Frame2_1.Controls.Add(_Label2_3_27)
		Me._Frame2_1.Controls.Add(_Label2_3_28)
		Me._Frame2_1.Controls.Add(_Label2_3_29)
		Me._Frame2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.SetIndex(_Frame2_1, CType(1, Short))
		Me._Frame2_1.Location = New System.Drawing.Point(80, 24)
		Me._Frame2_1.Name = "_Frame2_1"
		Me._Frame2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_1.Size = New System.Drawing.Size(121, 92)
		Me._Frame2_1.TabIndex = 12
		Me._Frame2_1.TabStop = False
		Me._Label2_3_0.BackColor = System.Drawing.Color.Red
		Me._Label2_3_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_0, CType(0, Short))
		Me._Label2_3_0.Location = New System.Drawing.Point(100, 73)
		Me._Label2_3_0.Name = "_Label2_3_0"
		Me._Label2_3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_0.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_0.TabIndex = 29
		Me._Label2_3_0.Text = "*"
		Me._Label2_3_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_0.UseMnemonic = False
		Me._Label2_3_1.BackColor = System.Drawing.Color.Red
		Me._Label2_3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_1, CType(1, Short))
		Me._Label2_3_1.Location = New System.Drawing.Point(80, 73)
		Me._Label2_3_1.Name = "_Label2_3_1"
		Me._Label2_3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_1.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_1.TabIndex = 28
		Me._Label2_3_1.Text = "*"
		Me._Label2_3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_1.UseMnemonic = False
		Me._Label2_3_2.BackColor = System.Drawing.Color.Red
		Me._Label2_3_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_2, CType(2, Short))
		Me._Label2_3_2.Location = New System.Drawing.Point(60, 73)
		Me._Label2_3_2.Name = "_Label2_3_2"
		Me._Label2_3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_2.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_2.TabIndex = 27
		Me._Label2_3_2.Text = "*"
		Me._Label2_3_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_2.UseMnemonic = False
		Me._Label2_3_3.BackColor = System.Drawing.Color.Red
		Me._Label2_3_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_3, CType(3, Short))
		Me._Label2_3_3.Location = New System.Drawing.Point(40, 73)
		Me._Label2_3_3.Name = "_Label2_3_3"
		Me._Label2_3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_3.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_3.TabIndex = 26
		Me._Label2_3_3.Text = "*"
		Me._Label2_3_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_3.UseMnemonic = False
		Me._Label2_3_4.BackColor = System.Drawing.Color.Red
		Me._Label2_3_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_4, CType(4, Short))
		Me._Label2_3_4.Location = New System.Drawing.Point(20, 73)
		Me._Label2_3_4.Name = "_Label2_3_4"
		Me._Label2_3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_4.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_4.TabIndex = 25
		Me._Label2_3_4.Text = "*"
		Me._Label2_3_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_4.UseMnemonic = False
		Me._Label2_3_5.BackColor = System.Drawing.Color.Red
		Me._Label2_3_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_5, CType(5, Short))
		Me._Label2_3_5.Location = New System.Drawing.Point(0, 73)
		Me._Label2_3_5.Name = "_Label2_3_5"
		Me._Label2_3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_5.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_5.TabIndex = 24
		Me._Label2_3_5.Text = "*"
		Me._Label2_3_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_5.UseMnemonic = False
		Me._Label2_3_6.BackColor = System.Drawing.Color.Red
		Me._Label2_3_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_6, CType(6, Short))
		Me._Label2_3_6.Location = New System.Drawing.Point(100, 56)
		Me._Label2_3_6.Name = "_Label2_3_6"
		Me._Label2_3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_6.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_6.TabIndex = 23
		Me._Label2_3_6.Text = "*"
		Me._Label2_3_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_6.UseMnemonic = False
		Me._Label2_3_7.BackColor = System.Drawing.Color.Red
		Me._Label2_3_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_7, CType(7, Short))
		Me._Label2_3_7.Location = New System.Drawing.Point(80, 56)
		Me._Label2_3_7.Name = "_Label2_3_7"
		Me._Label2_3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_7.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_7.TabIndex = 22
		Me._Label2_3_7.Text = "*"
		Me._Label2_3_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_7.UseMnemonic = False
		Me._Label2_3_8.BackColor = System.Drawing.Color.Red
		Me._Label2_3_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_8, CType(8, Short))
		Me._Label2_3_8.Location = New System.Drawing.Point(60, 56)
		Me._Label2_3_8.Name = "_Label2_3_8"
		Me._Label2_3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_8.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_8.TabIndex = 21
		Me._Label2_3_8.Text = "*"
		Me._Label2_3_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_8.UseMnemonic = False
		Me._Label2_3_9.BackColor = System.Drawing.Color.Red
		Me._Label2_3_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_9, CType(9, Short))
		Me._Label2_3_9.Location = New System.Drawing.Point(40, 56)
		Me._Label2_3_9.Name = "_Label2_3_9"
		Me._Label2_3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_9.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_9.TabIndex = 20
		Me._Label2_3_9.Text = "*"
		Me._Label2_3_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_9.UseMnemonic = False
		Me._Label2_3_10.BackColor = System.Drawing.Color.Red
		Me._Label2_3_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_10, CType(10, Short))
		Me._Label2_3_10.Location = New System.Drawing.Point(20, 56)
		Me._Label2_3_10.Name = "_Label2_3_10"
		Me._Label2_3_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_10.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_10.TabIndex = 19
		Me._Label2_3_10.Text = "*"
		Me._Label2_3_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_10.UseMnemonic = False
		Me._Label2_3_11.BackColor = System.Drawing.Color.Red
		Me._Label2_3_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_11, CType(11, Short))
		Me._Label2_3_11.Location = New System.Drawing.Point(0, 56)
		Me._Label2_3_11.Name = "_Label2_3_11"
		Me._Label2_3_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_11.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_11.TabIndex = 18
		Me._Label2_3_11.Text = "*"
		Me._Label2_3_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_11.UseMnemonic = False
		Me._Label2_3_12.BackColor = System.Drawing.Color.Red
		Me._Label2_3_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_12, CType(12, Short))
		Me._Label2_3_12.Location = New System.Drawing.Point(100, 40)
		Me._Label2_3_12.Name = "_Label2_3_12"
		Me._Label2_3_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_12.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_12.TabIndex = 17
		Me._Label2_3_12.Text = "*"
		Me._Label2_3_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_12.UseMnemonic = False
		Me._Label2_3_13.BackColor = System.Drawing.Color.Red
		Me._Label2_3_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_13, CType(13, Short))
		Me._Label2_3_13.Location = New System.Drawing.Point(80, 40)
		Me._Label2_3_13.Name = "_Label2_3_13"
		Me._Label2_3_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_13.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_13.TabIndex = 16
		Me._Label2_3_13.Text = "*"
		Me._Label2_3_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_13.UseMnemonic = False
		Me._Label2_3_14.BackColor = System.Drawing.Color.Red
		Me._Label2_3_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_14, CType(14, Short))
		Me._Label2_3_14.Location = New System.Drawing.Point(60, 40)
		Me._Label2_3_14.Name = "_Label2_3_14"
		Me._Label2_3_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_14.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_14.TabIndex = 15
		Me._Label2_3_14.Text = "*"
		Me._Label2_3_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_14.UseMnemonic = False
		Me._Label2_3_15.BackColor = System.Drawing.Color.Red
		Me._Label2_3_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_15, CType(15, Short))
		Me._Label2_3_15.Location = New System.Drawing.Point(40, 40)
		Me._Label2_3_15.Name = "_Label2_3_15"
		Me._Label2_3_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_15.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_15.TabIndex = 14
		Me._Label2_3_15.Text = "*"
		Me._Label2_3_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_15.UseMnemonic = False
		Me._Label2_3_16.BackColor = System.Drawing.Color.Red
		Me._Label2_3_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_16, CType(16, Short))
		Me._Label2_3_16.Location = New System.Drawing.Point(20, 40)
		Me._Label2_3_16.Name = "_Label2_3_16"
		Me._Label2_3_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_16.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_16.TabIndex = 13
		Me._Label2_3_16.Text = "*"
		Me._Label2_3_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_16.UseMnemonic = False
		Me._Label2_3_17.BackColor = System.Drawing.Color.Red
		Me._Label2_3_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_17, CType(17, Short))
		Me._Label2_3_17.Location = New System.Drawing.Point(0, 40)
		Me._Label2_3_17.Name = "_Label2_3_17"
		Me._Label2_3_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_17.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_17.TabIndex = 12
		Me._Label2_3_17.Text = "*"
		Me._Label2_3_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_17.UseMnemonic = False
		Me._Label2_3_18.BackColor = System.Drawing.Color.Red
		Me._Label2_3_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_18.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_18, CType(18, Short))
		Me._Label2_3_18.Location = New System.Drawing.Point(100, 23)
		Me._Label2_3_18.Name = "_Label2_3_18"
		Me._Label2_3_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_18.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_18.TabIndex = 11
		Me._Label2_3_18.Text = "*"
		Me._Label2_3_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_18.UseMnemonic = False
		Me._Label2_3_19.BackColor = System.Drawing.Color.Red
		Me._Label2_3_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_19.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_19.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_19, CType(19, Short))
		Me._Label2_3_19.Location = New System.Drawing.Point(80, 23)
		Me._Label2_3_19.Name = "_Label2_3_19"
		Me._Label2_3_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_19.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_19.TabIndex = 10
		Me._Label2_3_19.Text = "*"
		Me._Label2_3_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_19.UseMnemonic = False
		Me._Label2_3_20.BackColor = System.Drawing.Color.Red
		Me._Label2_3_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_20.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_20.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_20, CType(20, Short))
		Me._Label2_3_20.Location = New System.Drawing.Point(60, 23)
		Me._Label2_3_20.Name = "_Label2_3_20"
		Me._Label2_3_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_20.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_20.TabIndex = 9
		Me._Label2_3_20.Text = "*"
		Me._Label2_3_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_20.UseMnemonic = False
		Me._Label2_3_21.BackColor = System.Drawing.Color.Red
		Me._Label2_3_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_21.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_21.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_21, CType(21, Short))
		Me._Label2_3_21.Location = New System.Drawing.Point(40, 23)
		Me._Label2_3_21.Name = "_Label2_3_21"
		Me._Label2_3_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_21.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_21.TabIndex = 8
		Me._Label2_3_21.Text = "*"
		Me._Label2_3_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_21.UseMnemonic = False
		Me._Label2_3_22.BackColor = System.Drawing.Color.Red
		Me._Label2_3_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_22.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_22.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_22, CType(22, Short))
		Me._Label2_3_22.Location = New System.Drawing.Point(20, 23)
		Me._Label2_3_22.Name = "_Label2_3_22"
		Me._Label2_3_22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_22.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_22.TabIndex = 7
		Me._Label2_3_22.Text = "*"
		Me._Label2_3_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_22.UseMnemonic = False
		Me._Label2_3_23.BackColor = System.Drawing.Color.Red
		Me._Label2_3_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_23.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_23.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_23, CType(23, Short))
		Me._Label2_3_23.Location = New System.Drawing.Point(0, 23)
		Me._Label2_3_23.Name = "_Label2_3_23"
		Me._Label2_3_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_23.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_23.TabIndex = 6
		Me._Label2_3_23.Text = "*"
		Me._Label2_3_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_23.UseMnemonic = False
		Me._Label2_3_24.BackColor = System.Drawing.Color.Red
		Me._Label2_3_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_24.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_24.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_24, CType(24, Short))
		Me._Label2_3_24.Location = New System.Drawing.Point(100, 6)
		Me._Label2_3_24.Name = "_Label2_3_24"
		Me._Label2_3_24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_24.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_24.TabIndex = 5
		Me._Label2_3_24.Text = "*"
		Me._Label2_3_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_24.UseMnemonic = False
		Me._Label2_3_25.BackColor = System.Drawing.Color.Red
		Me._Label2_3_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_25.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_25.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_25, CType(25, Short))
		Me._Label2_3_25.Location = New System.Drawing.Point(80, 6)
		Me._Label2_3_25.Name = "_Label2_3_25"
		Me._Label2_3_25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_25.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_25.TabIndex = 4
		Me._Label2_3_25.Text = "*"
		Me._Label2_3_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_25.UseMnemonic = False
		Me._Label2_3_26.BackColor = System.Drawing.Color.Red
		Me._Label2_3_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_26.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_26.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_26, CType(26, Short))
		Me._Label2_3_26.Location = New System.Drawing.Point(60, 6)
		Me._Label2_3_26.Name = "_Label2_3_26"
		Me._Label2_3_26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_26.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_26.TabIndex = 3
		Me._Label2_3_26.Text = "*"
		Me._Label2_3_26.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_26.UseMnemonic = False
		Me._Label2_3_27.BackColor = System.Drawing.Color.Red
		Me._Label2_3_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_27.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_27.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_27, CType(27, Short))
		Me._Label2_3_27.Location = New System.Drawing.Point(40, 6)
		Me._Label2_3_27.Name = "_Label2_3_27"
		Me._Label2_3_27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_27.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_27.TabIndex = 2
		Me._Label2_3_27.Text = "*"
		Me._Label2_3_27.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_27.UseMnemonic = False
		Me._Label2_3_28.BackColor = System.Drawing.Color.Red
		Me._Label2_3_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_28.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_28.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_28, CType(28, Short))
		Me._Label2_3_28.Location = New System.Drawing.Point(20, 6)
		Me._Label2_3_28.Name = "_Label2_3_28"
		Me._Label2_3_28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_28.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_28.TabIndex = 1
		Me._Label2_3_28.Text = "*"
		Me._Label2_3_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_28.UseMnemonic = False
		Me._Label2_3_29.BackColor = System.Drawing.Color.Red
		Me._Label2_3_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me._Label2_3_29.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_3_29.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2_3.SetIndex(_Label2_3_29, CType(29, Short))
		Me._Label2_3_29.Location = New System.Drawing.Point(0, 6)
		Me._Label2_3_29.Name = "_Label2_3_29"
		Me._Label2_3_29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_3_29.Size = New System.Drawing.Size(21, 18)
		Me._Label2_3_29.TabIndex = 0
		Me._Label2_3_29.Text = "*"
		Me._Label2_3_29.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_3_29.UseMnemonic = False
		Me._Label2_1_17.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_17.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_17, CType(17, Short))
		Me._Label2_1_17.Location = New System.Drawing.Point(12, 140)
		Me._Label2_1_17.Name = "_Label2_1_17"
		Me._Label2_1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_17.Size = New System.Drawing.Size(48, 16)
		Me._Label2_1_17.TabIndex = 0
		Me._Label2_1_17.Text = "UV速度"
		Me._Label2_1_17.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Label2_1_16.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_16.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_1_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_16, CType(16, Short))
		Me._Label2_1_16.Location = New System.Drawing.Point(181, 12)
		Me._Label2_1_16.Name = "_Label2_1_16"
		Me._Label2_1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_16.Size = New System.Drawing.Size(21, 17)
		Me._Label2_1_16.TabIndex = 5
		Me._Label2_1_16.Text = "-3"
		Me._Label2_1_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_1_15.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_15.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_1_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_15, CType(15, Short))
		Me._Label2_1_15.Location = New System.Drawing.Point(161, 12)
		Me._Label2_1_15.Name = "_Label2_1_15"
		Me._Label2_1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_15.Size = New System.Drawing.Size(21, 17)
		Me._Label2_1_15.TabIndex = 4
		Me._Label2_1_15.Text = "-2"
		Me._Label2_1_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_1_14.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_1_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_14, CType(14, Short))
		Me._Label2_1_14.Location = New System.Drawing.Point(141, 12)
		Me._Label2_1_14.Name = "_Label2_1_14"
		Me._Label2_1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_14.Size = New System.Drawing.Size(21, 17)
		Me._Label2_1_14.TabIndex = 3
		Me._Label2_1_14.Text = "-1"
		Me._Label2_1_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_1_13.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_1_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_13, CType(13, Short))
		Me._Label2_1_13.Location = New System.Drawing.Point(121, 12)
		Me._Label2_1_13.Name = "_Label2_1_13"
		Me._Label2_1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_13.Size = New System.Drawing.Size(21, 17)
		Me._Label2_1_13.TabIndex = 2
		Me._Label2_1_13.Text = "0"
		Me._Label2_1_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_1_12.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_1_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_12, CType(12, Short))
		Me._Label2_1_12.Location = New System.Drawing.Point(101, 12)
		Me._Label2_1_12.Name = "_Label2_1_12"
		Me._Label2_1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_12.Size = New System.Drawing.Size(21, 17)
		Me._Label2_1_12.TabIndex = 1
		Me._Label2_1_12.Text = "+1"
		Me._Label2_1_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_1_11.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_1_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_11, CType(11, Short))
		Me._Label2_1_11.Location = New System.Drawing.Point(81, 12)
		Me._Label2_1_11.Name = "_Label2_1_11"
		Me._Label2_1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_11.Size = New System.Drawing.Size(21, 17)
		Me._Label2_1_11.TabIndex = 0
		Me._Label2_1_11.Text = "+2"
		Me._Label2_1_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Label2_1_10.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_1_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_10, CType(10, Short))
		Me._Label2_1_10.Location = New System.Drawing.Point(210, 99)
		Me._Label2_1_10.Name = "_Label2_1_10"
		Me._Label2_1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_10.Size = New System.Drawing.Size(21, 17)
		Me._Label2_1_10.TabIndex = 14
		Me._Label2_1_10.Text = "-2"
		Me._Label2_1_9.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_1_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_9, CType(9, Short))
		Me._Label2_1_9.Location = New System.Drawing.Point(210, 82)
		Me._Label2_1_9.Name = "_Label2_1_9"
		Me._Label2_1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_9.Size = New System.Drawing.Size(21, 17)
		Me._Label2_1_9.TabIndex = 11
		Me._Label2_1_9.Text = "-1"
		Me._Label2_1_8.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_1_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_8, CType(8, Short))
		Me._Label2_1_8.Location = New System.Drawing.Point(210, 66)
		Me._Label2_1_8.Name = "_Label2_1_8"
		Me._Label2_1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_8.Size = New System.Drawing.Size(21, 17)
		Me._Label2_1_8.TabIndex = 10
		Me._Label2_1_8.Text = " 0"
		Me._Label2_1_7.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_1_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_7, CType(7, Short))
		Me._Label2_1_7.Location = New System.Drawing.Point(210, 49)
		Me._Label2_1_7.Name = "_Label2_1_7"
		Me._Label2_1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_7.Size = New System.Drawing.Size(21, 17)
		Me._Label2_1_7.TabIndex = 8
		Me._Label2_1_7.Text = "+1"
		Me._Label2_1_6.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
		Me._Label2_1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_6, CType(6, Short))
		Me._Label2_1_6.Location = New System.Drawing.Point(210, 32)
		Me._Label2_1_6.Name = "_Label2_1_6"
		Me._Label2_1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_6.Size = New System.Drawing.Size(21, 17)
		Me._Label2_1_6.TabIndex = 7
		Me._Label2_1_6.Text = "+2"
		Me._Label2_1_5.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_5, CType(5, Short))
		Me._Label2_1_5.Location = New System.Drawing.Point(174, 120)
		Me._Label2_1_5.Name = "_Label2_1_5"
		Me._Label2_1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_5.Size = New System.Drawing.Size(43, 17)
		Me._Label2_1_5.TabIndex = 17
		Me._Label2_1_5.Text = "(遅い)"
		Me._Label2_1_4.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_4, CType(4, Short))
		Me._Label2_1_4.Location = New System.Drawing.Point(127, 120)
		Me._Label2_1_4.Name = "_Label2_1_4"
		Me._Label2_1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_4.Size = New System.Drawing.Size(32, 17)
		Me._Label2_1_4.TabIndex = 16
		Me._Label2_1_4.Text = "速度"
		Me._Label2_1_3.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_3, CType(3, Short))
		Me._Label2_1_3.Location = New System.Drawing.Point(74, 120)
		Me._Label2_1_3.Name = "_Label2_1_3"
		Me._Label2_1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_3.Size = New System.Drawing.Size(43, 17)
		Me._Label2_1_3.TabIndex = 15
		Me._Label2_1_3.Text = "(速い)"
		Me._Label2_1_2.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_2, CType(2, Short))
		Me._Label2_1_2.Location = New System.Drawing.Point(40, 100)
		Me._Label2_1_2.Name = "_Label2_1_2"
		Me._Label2_1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_2.Size = New System.Drawing.Size(32, 17)
		Me._Label2_1_2.TabIndex = 13
		Me._Label2_1_2.Text = "(低)"
		Me._Label2_1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Label2_1_1.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_1, CType(1, Short))
		Me._Label2_1_1.Location = New System.Drawing.Point(54, 59)
		Me._Label2_1_1.Name = "_Label2_1_1"
		Me._Label2_1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_1.Size = New System.Drawing.Size(15, 32)
		Me._Label2_1_1.TabIndex = 9
		Me._Label2_1_1.Text = "温度"
		Me._Label2_1_0.BackColor = System.Drawing.Color.Transparent
		Me._Label2_1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.SetIndex(_Label2_1_0, CType(0, Short))
		Me._Label2_1_0.Location = New System.Drawing.Point(40, 33)
		Me._Label2_1_0.Name = "_Label2_1_0"
		Me._Label2_1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1_0.Size = New System.Drawing.Size(32, 17)
		Me._Label2_1_0.TabIndex = 6
		Me._Label2_1_0.Text = "(高)"
		Me._Label2_1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Frame2_5.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_5.Controls.Add(_Label2_5_0)
		Me._Frame2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.SetIndex(_Frame2_5, CType(5, Short))
		Me._Frame2_5.Location = New System.Drawing.Point(368, 206)
		Me._Frame2_5.Name = "_Frame2_5"
		Me._Frame2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_5.Size = New System.Drawing.Size(160, 47)
		Me._Frame2_5.TabIndex = 2
		Me._Frame2_5.TabStop = False
		Me._Frame2_5.Text = "使用カード"
		Me._Label2_5_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._Label2_5_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label2_5_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_5_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
		Me._Label2_5_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_5.SetIndex(_Label2_5_0, CType(0, Short))
		Me._Label2_5_0.Location = New System.Drawing.Point(8, 18)
		Me._Label2_5_0.Name = "_Label2_5_0"
		Me._Label2_5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_5_0.Size = New System.Drawing.Size(143, 20)
		Me._Label2_5_0.TabIndex = 0
		Me._Label2_5_0.Text = "PVC"
		Me._Label2_5_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me._Frame2_4.BackColor = System.Drawing.SystemColors.Control
		Me._Frame2_4.Controls.Add(_Cmd2_0)
		Me._Frame2_4.Controls.Add(_Cmd2_1)
		Me._Frame2_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Frame2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.SetIndex(_Frame2_4, CType(4, Short))
		Me._Frame2_4.Location = New System.Drawing.Point(368, 446)
		Me._Frame2_4.Name = "_Frame2_4"
		Me._Frame2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame2_4.Size = New System.Drawing.Size(160, 47)
		Me._Frame2_4.TabIndex = 0
		Me._Frame2_4.TabStop = False
		Me._Cmd2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Cmd2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Cmd2_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Cmd2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Cmd2.SetIndex(_Cmd2_0, CType(0, Short))
		Me._Cmd2_0.Location = New System.Drawing.Point(8, 16)
		Me._Cmd2_0.Name = "_Cmd2_0"
		Me._Cmd2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cmd2_0.Size = New System.Drawing.Size(65, 22)
		Me._Cmd2_0.TabIndex = 0
		Me._Cmd2_0.Text = "設定"
		Me._Cmd2_0.UseVisualStyleBackColor = False
		Me._Cmd2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Cmd2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Cmd2_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._Cmd2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Cmd2.SetIndex(_Cmd2_1, CType(1, Short))
		Me._Cmd2_1.Location = New System.Drawing.Point(87, 16)
		Me._Cmd2_1.Name = "_Cmd2_1"
		Me._Cmd2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cmd2_1.Size = New System.Drawing.Size(65, 22)
		Me._Cmd2_1.TabIndex = 1
		Me._Cmd2_1.Text = "表示"
		Me._Cmd2_1.UseVisualStyleBackColor = False
		Me._SSTab1_TabPage3.Controls.Add(_Frame3_4)
		Me._SSTab1_TabPage3.Controls.Add(_Frame3_0)
		Me._SSTab1_TabPage3.Controls.Add(_Frame3_3)
		Me._SSTab1_TabPage3.Controls.Add(_Frame3_2)
		Me._SSTab1_TabPage3.Location = New System.Drawing.Point(4, 40)
		Me._SSTab1_TabPage3.Name = "_SSTab1_TabPage3"
		Me._SSTab1_TabPage3.Size = New System.Drawing.Size(543, 502)
		Me._SSTab1_TabPage3.TabIndex = 3
		Me._SSTab1_TabPage3.Text = "反り矯正設定"
		Me._Frame3_4.BackColor = System.Drawing.SystemColors.Control
		Me._Frame3_4.BorderColor = System.Drawing.Color.Transparent
		Me._Frame3_4.Controls.Add(_Label3_3_1)
		Me._Frame3_4.Controls.Add(_Label3_3_0)
		Me._Frame3_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Frame3_4.Location = New System.Drawing.Point(104, 190)
		Me._Frame3_4.Name = "_Frame3_4"
		Me._Frame3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame3_4.Size = New System.Drawing.Size(256, 108)
		Me._Frame3_4.TabIndex = 2
		Me._Frame3_4.TabStop = False
		Me._Label3_3_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label3_3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_3_1.Location = New System.Drawing.Point(8, 24)
		Me._Label3_3_1.Name = "_Label3_3_1"
		Me._Label3_3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_3_1.Size = New System.Drawing.Size(226, 80)
		Me._Label3_3_1.TabIndex = 360
		Me._Label3_3_1.Text = "反り矯正力は左下から右上に向かい強くなります。色はおおよその矯正力の強さを示しています。同じ色は、同じ矯正力であることを意味します。"
		Me._Label3_3_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label3_3_0.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
#End Region 
End Class
