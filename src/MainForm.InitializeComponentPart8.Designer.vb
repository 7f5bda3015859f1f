Partial Class MainForm
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me._Text9_2_0.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Bold)
		Me._Text9_2_0.ForeColor = SystemColors.WindowText
		Me._Text9_2_0.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.Text9_2.SetIndex(_Text9_2_0, CType(0, Short))

		Me._Text9_2_0.Location = New System.Drawing.Point(16, 135)
		Me._Text9_2_0.MaxLength = 8
		Me._Text9_2_0.Name = "_Text9_2_0"
		Me._Text9_2_0.PasswordChar = "*"c
		Me._Text9_2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text9_2_0.Size = New System.Drawing.Size(227, 27)
		Me._Text9_2_0.TabIndex = 6
		Me._Text9_2_0.Text = "Password"
		Me._Text9_2_1.AcceptsReturn = True
		Me._Text9_2_1.BackColor = SystemColors.Window
		Me._Text9_2_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._Text9_2_1.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Bold)
		Me._Text9_2_1.ForeColor = SystemColors.WindowText
		Me._Text9_2_1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.Text9_2.SetIndex(_Text9_2_1, CType(1, Short))

		Me._Text9_2_1.Location = New System.Drawing.Point(16, 183)
		Me._Text9_2_1.MaxLength = 8
		Me._Text9_2_1.Name = "_Text9_2_1"
		Me._Text9_2_1.PasswordChar = "*"c
		Me._Text9_2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text9_2_1.Size = New System.Drawing.Size(227, 27)
		Me._Text9_2_1.TabIndex = 8
		Me._Text9_2_1.Text = "Password"
		Me._Label9_2_0.BackColor = SystemColors.Control
		Me._Label9_2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label9_2_0.ForeColor = SystemColors.ControlText
		Me.Label9.SetIndex(_Label9_2_0, CType(0, Short))

		Me._Label9_2_0.Location = New System.Drawing.Point(16, 116)
		Me._Label9_2_0.Name = "_Label9_2_0"
		Me._Label9_2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label9_2_0.Size = New System.Drawing.Size(140, 17)
		Me._Label9_2_0.TabIndex = 5
		Me._Label9_2_0.Text = "パスワードの入力:"
		Me._Label9_2_1.BackColor = SystemColors.Control
		Me._Label9_2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label9_2_1.ForeColor = SystemColors.ControlText
		Me.Label9.SetIndex(_Label9_2_1, CType(1, Short))

		Me._Label9_2_1.Location = New System.Drawing.Point(16, 164)
		Me._Label9_2_1.Name = "_Label9_2_1"
		Me._Label9_2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label9_2_1.Size = New System.Drawing.Size(140, 17)
		Me._Label9_2_1.TabIndex = 7
		Me._Label9_2_1.Text = "パスワードの確認入力:"
		Me.Line1.BackColor = SystemColors.WindowText
		Me.Line1.Location = New System.Drawing.Point(12, 39)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(235, 1)
		Me.Line1.TabIndex = 1
		Me._SSTab1_TabPage9.Controls.Add(Me._Frame6_11)
		Me._SSTab1_TabPage9.Controls.Add(Me._Frame6_6)
		Me._SSTab1_TabPage9.Controls.Add(Me._Frame6_4)
		Me._SSTab1_TabPage9.Controls.Add(Me._Frame6_2)
		Me._SSTab1_TabPage9.Controls.Add(Me._Frame6_5)
		Me._SSTab1_TabPage9.Controls.Add(Me._Frame6_0)
		Me._SSTab1_TabPage9.Location = New System.Drawing.Point(4, 40)
		Me._SSTab1_TabPage9.Name = "_SSTab1_TabPage9"
		Me._SSTab1_TabPage9.Size = New System.Drawing.Size(543, 502)
		Me._SSTab1_TabPage9.TabIndex = 9
		Me._SSTab1_TabPage9.Text = "その他"
		Me._Frame6_11.BackColor = SystemColors.Control
		Me._Frame6_11.Controls.Add(Me._Cmd6_4)
		Me._Frame6_11.Controls.Add(Me._Cmd6_5)
        Me._Frame6_11.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
		Me._Frame6_11.ForeColor = SystemColors.ControlText
		Me._Frame6_11.Location = New System.Drawing.Point(368, 446)
		Me._Frame6_11.Name = "_Frame6_11"
		Me._Frame6_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame6_11.Size = New System.Drawing.Size(160, 47)
		Me._Frame6_11.TabIndex = 0
		Me._Frame6_11.TabStop = False
		Me._Cmd6_4.BackColor = SystemColors.Control
		Me._Cmd6_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd6_4.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
		Me._Cmd6_4.ForeColor = SystemColors.ControlText
		Me._Cmd6_4.Location = New System.Drawing.Point(8, 16)
		Me._Cmd6_4.Name = "_Cmd6_4"
		Me._Cmd6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cmd6_4.Size = New System.Drawing.Size(65, 22)
		Me._Cmd6_4.TabIndex = 0
		Me._Cmd6_4.Text = "設定"
		Me._Cmd6_4.UseVisualStyleBackColor = False
		Me._Cmd6_5.BackColor = SystemColors.Control
		Me._Cmd6_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd6_5.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
		Me._Cmd6_5.ForeColor = SystemColors.ControlText
		Me._Cmd6_5.Location = New System.Drawing.Point(87, 16)
		Me._Cmd6_5.Name = "_Cmd6_5"
		Me._Cmd6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cmd6_5.Size = New System.Drawing.Size(65, 22)
		Me._Cmd6_5.TabIndex = 1
		Me._Cmd6_5.Text = "表示"
		Me._Cmd6_5.UseVisualStyleBackColor = False
		Me._Frame6_6.BackColor = SystemColors.Control
		Me._Frame6_6.Controls.Add(Me._Frame6_12)
		Me._Frame6_6.Controls.Add(Me._Frame6_10)
		Me._Frame6_6.Controls.Add(Me._Frame6_7)
		Me._Frame6_6.Controls.Add(Me._Frame6_9)
		Me._Frame6_6.ForeColor = SystemColors.ControlText
		Me._Frame6_6.Location = New System.Drawing.Point(8, 201)
		Me._Frame6_6.Name = "_Frame6_6"
		Me._Frame6_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame6_6.Size = New System.Drawing.Size(524, 110)
		Me._Frame6_6.TabIndex = 3
		Me._Frame6_6.TabStop = False
		Me._Frame6_6.Text = "その他"
		Me._Frame6_12.BackColor = SystemColors.Control
		Me._Frame6_12.Controls.Add(Me._Opt6_4_0)
		Me._Frame6_12.Controls.Add(Me._Opt6_4_1)
		Me._Frame6_12.ForeColor = SystemColors.ControlText
		Me._Frame6_12.Location = New System.Drawing.Point(8, 65)
		Me._Frame6_12.Name = "_Frame6_12"
		Me._Frame6_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame6_12.Size = New System.Drawing.Size(243, 36)
		Me._Frame6_12.TabIndex = 1
		Me._Frame6_12.TabStop = False
		Me._Frame6_12.Text = "LCD言語"
		Me._Opt6_4_0.BackColor = SystemColors.Control
		Me._Opt6_4_0.Checked = True
		Me._Opt6_4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Opt6_4_0.ForeColor = SystemColors.ControlText
		Me._Opt6_4_0.Location = New System.Drawing.Point(43, 15)
		Me._Opt6_4_0.Name = "_Opt6_4_0"
		Me._Opt6_4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Opt6_4_0.Size = New System.Drawing.Size(64, 16)
		Me._Opt6_4_0.TabIndex = 0
		Me._Opt6_4_0.TabStop = True
		Me._Opt6_4_0.Text = "System"
		Me._Opt6_4_0.UseVisualStyleBackColor = False
		Me._Opt6_4_1.BackColor = SystemColors.Control
		Me._Opt6_4_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Opt6_4_1.ForeColor = SystemColors.ControlText
		Me._Opt6_4_1.Location = New System.Drawing.Point(143, 15)
		Me._Opt6_4_1.Name = "_Opt6_4_1"
		Me._Opt6_4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Opt6_4_1.Size = New System.Drawing.Size(89, 16)
		Me._Opt6_4_1.TabIndex = 1
		Me._Opt6_4_1.TabStop = True
		Me._Opt6_4_1.Text = "External"
		Me._Opt6_4_1.UseVisualStyleBackColor = False
		Me._Frame6_10.BackColor = SystemColors.Control
		Me._Frame6_10.Controls.Add(Me._Opt6_3_0)
		Me._Frame6_10.Controls.Add(Me._Opt6_3_1)
		Me._Frame6_10.ForeColor = SystemColors.ControlText
		Me._Frame6_10.Location = New System.Drawing.Point(268, 65)
		Me._Frame6_10.Name = "_Frame6_10"
		Me._Frame6_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame6_10.Size = New System.Drawing.Size(243, 36)
		Me._Frame6_10.TabIndex = 3
		Me._Frame6_10.TabStop = False
		Me._Frame6_10.Text = "ブザー音"
		Me._Opt6_3_0.BackColor = SystemColors.Control
		Me._Opt6_3_0.Checked = True
		Me._Opt6_3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Opt6_3_0.ForeColor = SystemColors.ControlText
		Me._Opt6_3_0.Location = New System.Drawing.Point(43, 15)
		Me._Opt6_3_0.Name = "_Opt6_3_0"
		Me._Opt6_3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Opt6_3_0.Size = New System.Drawing.Size(64, 16)
		Me._Opt6_3_0.TabIndex = 0
		Me._Opt6_3_0.TabStop = True
		Me._Opt6_3_0.Text = "有効"
		Me._Opt6_3_0.UseVisualStyleBackColor = False
		Me._Opt6_3_1.BackColor = SystemColors.Control
		Me._Opt6_3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Opt6_3_1.ForeColor = SystemColors.ControlText
		Me._Opt6_3_1.Location = New System.Drawing.Point(143, 15)
		Me._Opt6_3_1.Name = "_Opt6_3_1"
		Me._Opt6_3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Opt6_3_1.Size = New System.Drawing.Size(64, 16)
		Me._Opt6_3_1.TabIndex = 1
		Me._Opt6_3_1.TabStop = True
		Me._Opt6_3_1.Text = "無効"
		Me._Opt6_3_1.UseVisualStyleBackColor = False
		Me._Frame6_7.BackColor = SystemColors.Control
		Me._Frame6_7.Controls.Add(Me._HScroll6_0)
		Me._Frame6_7.Controls.Add(Me._Label6_3_2)
		Me._Frame6_7.Controls.Add(Me._Label6_3_0)
		Me._Frame6_7.Controls.Add(Me.Label3)
		Me._Frame6_7.ForeColor = SystemColors.ControlText
		Me._Frame6_7.Location = New System.Drawing.Point(8, 16)
		Me._Frame6_7.Name = "_Frame6_7"
		Me._Frame6_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame6_7.Size = New System.Drawing.Size(243, 44)
		Me._Frame6_7.TabIndex = 0
		Me._Frame6_7.TabStop = False
		Me._Frame6_7.Text = "LCDバックライト"
		Me._HScroll6_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._HScroll6_0.LargeChange = 1
		Me._HScroll6_0.Location = New System.Drawing.Point(46, 18)
		Me._HScroll6_0.Maximum = 7
		Me._HScroll6_0.Name = "_HScroll6_0"
		Me._HScroll6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._HScroll6_0.Size = New System.Drawing.Size(116, 16)
		Me._HScroll6_0.TabIndex = 1
		Me._HScroll6_0.TabStop = True
		Me._HScroll6_0.Value = 3
		Me._Label6_3_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._Label6_3_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label6_3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_3_2.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_3_2.ForeColor = SystemColors.ControlText
		Me._Label6_3_2.Location = New System.Drawing.Point(200, 17)
		Me._Label6_3_2.Name = "_Label6_3_2"
		Me._Label6_3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_3_2.Size = New System.Drawing.Size(32, 17)
		Me._Label6_3_2.TabIndex = 3
		Me._Label6_3_2.Text = "0"
		Me._Label6_3_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Label6_3_0.BackColor = SystemColors.Control
		Me._Label6_3_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label6_3_0.ForeColor = SystemColors.ControlText
		Me._Label6_3_0.Location = New System.Drawing.Point(12, 18)
		Me._Label6_3_0.Name = "_Label6_3_0"
		Me._Label6_3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_3_0.Size = New System.Drawing.Size(30, 15)
		Me._Label6_3_0.TabIndex = 0
		Me._Label6_3_0.Text = "-3"
		Me._Label6_3_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label3.BackColor = SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(166, 18)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(30, 16)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "4"
		Me._Frame6_9.BackColor = SystemColors.Control
		Me._Frame6_9.Controls.Add(Me.Combo6_2)
		Me._Frame6_9.ForeColor = SystemColors.ControlText
		Me._Frame6_9.Location = New System.Drawing.Point(268, 16)
		Me._Frame6_9.Name = "_Frame6_9"
		Me._Frame6_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame6_9.Size = New System.Drawing.Size(243, 44)
		Me._Frame6_9.TabIndex = 2
		Me._Frame6_9.TabStop = False
		Me._Frame6_9.Text = "カウンターの選択"
		Me.Combo6_2.BackColor = SystemColors.Window
		Me.Combo6_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo6_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo6_2.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Bold)
		Me.Combo6_2.ForeColor = SystemColors.WindowText
		Me.Combo6_2.Location = New System.Drawing.Point(8, 18)
		Me.Combo6_2.Name = "Combo6_2"
		Me.Combo6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo6_2.Size = New System.Drawing.Size(160, 28)
		Me.Combo6_2.TabIndex = 0
		Me._Frame6_4.BackColor = SystemColors.Control
		Me._Frame6_4.Controls.Add(Me._Label6_2_0)
		Me._Frame6_4.Controls.Add(Me._Label6_2_1)
		Me._Frame6_4.Controls.Add(Me._Label6_2_2)
        Me._Frame6_4.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
		Me._Frame6_4.ForeColor = SystemColors.ControlText
		Me.Frame6.SetIndex(_Frame6_4, CType(4, Short))

		Me._Frame6_4.Location = New System.Drawing.Point(8, 329)
		Me._Frame6_4.Name = "_Frame6_4"
		Me._Frame6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame6_4.Size = New System.Drawing.Size(524, 100)
		Me._Frame6_4.TabIndex = 4
		Me._Frame6_4.TabStop = False
		Me._Label6_2_0.BackColor = SystemColors.Control
		Me._Label6_2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_2_0.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_2_0.ForeColor = SystemColors.WindowText
		Me.Label6_2.SetIndex(_Label6_2_0, CType(0, Short))

		Me._Label6_2_0.Location = New System.Drawing.Point(16, 16)
		Me._Label6_2_0.Name = "_Label6_2_0"
		Me._Label6_2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_2_0.Size = New System.Drawing.Size(320, 18)
		Me._Label6_2_0.TabIndex = 0
		Me._Label6_2_0.Text = "K65 Status Monitor(J)"
		Me._Label6_2_1.BackColor = SystemColors.Control
		Me._Label6_2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_2_1.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_2_1.ForeColor = SystemColors.WindowText
		Me.Label6_2.SetIndex(_Label6_2_1, CType(1, Short))

		Me._Label6_2_1.Location = New System.Drawing.Point(16, 40)
		Me._Label6_2_1.Name = "_Label6_2_1"
		Me._Label6_2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_2_1.Size = New System.Drawing.Size(320, 18)
		Me._Label6_2_1.TabIndex = 1
		Me._Label6_2_1.Text = "Version 1.01"
		Me._Label6_2_2.BackColor = SystemColors.Control
		Me._Label6_2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label6_2_2.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
		Me._Label6_2_2.ForeColor = SystemColors.WindowText
		Me.Label6_2.SetIndex(_Label6_2_2, CType(2, Short))

		Me._Label6_2_2.Location = New System.Drawing.Point(16, 72)
		Me._Label6_2_2.Name = "_Label6_2_2"
		Me._Label6_2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label6_2_2.Size = New System.Drawing.Size(340, 18)
		Me._Label6_2_2.TabIndex = 2
		Me._Frame6_2.BackColor = SystemColors.Control
		Me._Frame6_2.Controls.Add(Me._Cmd6_1)
		Me._Frame6_2.Controls.Add(Me.Text6)
		Me._Frame6_2.Controls.Add(Me._Cmd6_2)
		Me._Frame6_2.ForeColor = SystemColors.ControlText
		Me.Frame6.SetIndex(_Frame6_2, CType(2, Short))

		Me._Frame6_2.Location = New System.Drawing.Point(8, 107)
		Me._Frame6_2.Name = "_Frame6_2"
		Me._Frame6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame6_2.Size = New System.Drawing.Size(524, 88)
		Me._Frame6_2.TabIndex = 2
		Me._Frame6_2.TabStop = False
		Me._Frame6_2.Text = "ファームウェア　ダウンロード"
		Me._Cmd6_1.BackColor = SystemColors.Control
		Me._Cmd6_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Cmd6_1.ForeColor = SystemColors.ControlText
		Me._Cmd6_1.Location = New System.Drawing.Point(446, 22)
		Me._Cmd6_1.Name = "_Cmd6_1"
		Me._Cmd6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cmd6_1.Size = New System.Drawing.Size(65, 21)
		Me._Cmd6_1.TabIndex = 1
		Me._Cmd6_1.Text = "参照..."
		Me._Cmd6_1.UseVisualStyleBackColor = False
		Me.Text6.AcceptsReturn = True
		Me.Text6.BackColor = SystemColors.Window
		Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6.Font = New Font("ＭＳ Ｐゴシック", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
		Me.Text6.ForeColor = SystemColors.WindowText
		Me.Text6.Location = New System.Drawing.Point(16, 23)
		Me.Text6.MaxLength = 0
		Me.Text6.Name = "Text6"
		Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text6.Size = New System.Drawing.Size(424, 25)
		Me.Text6.TabIndex = 0
		Me._Cmd6_2.BackColor = SystemColors.Control
		Me._Cmd6_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd6_2.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
		Me._Cmd6_2.ForeColor = SystemColors.ControlText
		Me.Cmd6.SetIndex(_Cmd6_2, CType(2, Short))

		Me._Cmd6_2.Location = New System.Drawing.Point(444, 55)
		Me._Cmd6_2.Name = "_Cmd6_2"
		Me._Cmd6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cmd6_2.Size = New System.Drawing.Size(65, 22)
		Me._Cmd6_2.TabIndex = 2
		Me._Cmd6_2.Text = "開始"
		Me._Cmd6_2.UseVisualStyleBackColor = False
		Me._Frame6_5.BackColor = SystemColors.Control
		Me._Frame6_5.Controls.Add(Me._Cmd6_3)
		Me._Frame6_5.ForeColor = SystemColors.ControlText
		Me.Frame6.SetIndex(_Frame6_5, CType(5, Short))

		Me._Frame6_5.Location = New System.Drawing.Point(8, 446)
		Me._Frame6_5.Name = "_Frame6_5"
		Me._Frame6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame6_5.Size = New System.Drawing.Size(160, 47)
		Me._Frame6_5.TabIndex = 5
		Me._Frame6_5.TabStop = False
		Me._Cmd6_3.BackColor = SystemColors.Control
		Me._Cmd6_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd6_3.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
		Me._Cmd6_3.ForeColor = SystemColors.ControlText
		Me.Cmd6.SetIndex(_Cmd6_3, CType(3, Short))

		Me._Cmd6_3.Location = New System.Drawing.Point(8, 16)
		Me._Cmd6_3.Name = "_Cmd6_3"
		Me._Cmd6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cmd6_3.Size = New System.Drawing.Size(144, 22)
		Me._Cmd6_3.TabIndex = 0
		Me._Cmd6_3.Text = "管理者設定..."
		Me._Cmd6_3.UseVisualStyleBackColor = False
		Me._Frame6_0.BackColor = SystemColors.Control
		Me._Frame6_0.Controls.Add(Me.Combo6_1)
		Me._Frame6_0.Controls.Add(Me._Opt6_0)
		Me._Frame6_0.Controls.Add(Me._Opt6_1)
		Me._Frame6_0.Controls.Add(Me._Cmd6_0)
		Me._Frame6_0.ForeColor = SystemColors.ControlText
		Me.Frame6.SetIndex(_Frame6_0, CType(0, Short))

		Me._Frame6_0.Location = New System.Drawing.Point(8, 13)
		Me._Frame6_0.Name = "_Frame6_0"
		Me._Frame6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame6_0.Size = New System.Drawing.Size(524, 88)
		Me._Frame6_0.TabIndex = 1
		Me._Frame6_0.TabStop = False
		Me._Frame6_0.Text = "テスト印刷"
        Me.Combo6_1.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Bold)
		Me.Combo6_1.FormattingEnabled = True
		Me.Combo6_1.Location = New System.Drawing.Point(79, 23)
		Me.Combo6_1.Name = "Combo6_1"
		Me.Combo6_1.Size = New System.Drawing.Size(432, 28)
		Me.Combo6_1.TabIndex = 2
		Me.Combo6_1.Text = "Combo7_1"
		Me._Opt6_0.BackColor = SystemColors.Control
		Me._Opt6_0.Checked = True
		Me._Opt6_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Opt6_0.ForeColor = SystemColors.ControlText
		Me.Opt6.SetIndex(_Opt6_0, CType(0, Short))

		Me._Opt6_0.Location = New System.Drawing.Point(12, 19)
		Me._Opt6_0.Name = "_Opt6_0"
		Me._Opt6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Opt6_0.Size = New System.Drawing.Size(60, 16)
		Me._Opt6_0.TabIndex = 0
		Me._Opt6_0.TabStop = True
		Me._Opt6_0.Text = "片面"
		Me._Opt6_0.UseVisualStyleBackColor = False
		Me._Opt6_1.BackColor = SystemColors.Control
		Me._Opt6_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Opt6_1.ForeColor = SystemColors.ControlText
		Me.Opt6.SetIndex(_Opt6_1, CType(1, Short))

		Me._Opt6_1.Location = New System.Drawing.Point(12, 40)
		Me._Opt6_1.Name = "_Opt6_1"
		Me._Opt6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Opt6_1.Size = New System.Drawing.Size(60, 16)
		Me._Opt6_1.TabIndex = 1
		Me._Opt6_1.TabStop = True
		Me._Opt6_1.Text = "両面"
		Me._Opt6_1.UseVisualStyleBackColor = False
		Me._Cmd6_0.BackColor = SystemColors.Control
		Me._Cmd6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd6_0.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
		Me._Cmd6_0.ForeColor = SystemColors.ControlText
		Me.Cmd6.SetIndex(_Cmd6_0, CType(0, Short))

		Me._Cmd6_0.Location = New System.Drawing.Point(444, 60)
		Me._Cmd6_0.Name = "_Cmd6_0"
		Me._Cmd6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Cmd6_0.Size = New System.Drawing.Size(65, 22)
		Me._Cmd6_0.TabIndex = 3
		Me._Cmd6_0.Text = "印刷"
		Me._Cmd6_0.UseVisualStyleBackColor = False
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(232, 144)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(81, 33)
		Me.Image2.TabIndex = 3
		Me.Image2.TabStop = False
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(151, 316)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(16, 16)
		Me.Image1.TabIndex = 4
		Me.Image1.TabStop = False
		Me.Image1.Visible = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 20.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(552, 596)
		Me.Controls.Add(Me.CmdMin)
		Me.Controls.Add(Me.SSTab1)
		Me.Controls.Add(Me.Image2)
		Me.Controls.Add(Me.Image1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New Font("ＭＳ Ｐゴシック", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 42)
		Me.MaximizeBox = False
		Me.Name = "MainForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "K65 ステータスモニター"
		Me.SSTab1.ResumeLayout(False)
		Me._SSTab1_TabPage0.ResumeLayout(False)
		Me._Frame0_0.ResumeLayout(False)
		Me._Frame0_11.ResumeLayout(False)
		CType(Me._Pic0_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Pic0_5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._Pic0_0, System.ComponentModel.ISupportInitialize).EndInit()
		Me._Frame0_9.ResumeLayout(False)
		Me._Frame0_8.ResumeLayout(False)
		Me._Frame0_7.ResumeLayout(False)
		Me._Frame0_6.ResumeLayout(False)
		Me._Frame0_5.ResumeLayout(False)
		CType(Me._Pic0_3, System.ComponentModel.ISupportInitialize).EndInit()
		Me._Frame0_1.ResumeLayout(False)
		Me._Frame0_2.ResumeLayout(False)
		Me._Frame0_3.ResumeLayout(False)
		CType(Me._Pic0_1, System.ComponentModel.ISupportInitialize).EndInit()
		Me._Frame0_4.ResumeLayout(False)
		CType(Me._Pic0_2, System.ComponentModel.ISupportInitialize).EndInit()
		Me._SSTab1_TabPage1.ResumeLayout(False)
		Me._Frame1_23.ResumeLayout(False)
		Me._Frame1_25.ResumeLayout(False)
		Me._Frame1_24.ResumeLayout(False)
		Me._Frame1_17.ResumeLayout(False)
		Me._Frame1_11.ResumeLayout(False)
		Me._Frame1_14.ResumeLayout(False)
		Me._Frame1_6.ResumeLayout(False)
		Me._Frame1_7.ResumeLayout(False)
		Me._Frame1_8.ResumeLayout(False)
		Me._Frame1_13.ResumeLayout(False)
		Me._Frame1_0.ResumeLayout(False)
		Me._Frame1_22.ResumeLayout(False)
		Me._Frame1_5.ResumeLayout(False)
		Me._Frame1_1.ResumeLayout(False)
		Me._Frame1_2.ResumeLayout(False)
		Me._Frame1_3.ResumeLayout(False)
		Me._Frame1_4.ResumeLayout(False)
		Me._Frame1_16.ResumeLayout(False)
		Me._Frame1_15.ResumeLayout(False)
		Me._Frame1_21.ResumeLayout(False)
		Me._Frame1_12.ResumeLayout(False)
		Me._SSTab1_TabPage2.ResumeLayout(False)
		Me._Frame2_7.ResumeLayout(False)
		Me._Frame2_6.ResumeLayout(False)
		Me._Frame2_2.ResumeLayout(False)
		Me._Frame2_2.PerformLayout()
		Me._Frame2_3.ResumeLayout(False)
		Me._Frame2_0.ResumeLayout(False)
		Me._Frame2_0.PerformLayout()
		Me._Frame2_1.ResumeLayout(False)
		Me._Frame2_5.ResumeLayout(False)
		Me._Frame2_4.ResumeLayout(False)
		Me._SSTab1_TabPage3.ResumeLayout(False)
		Me._Frame3_4.ResumeLayout(False)
		Me._Frame3_0.ResumeLayout(False)
		Me._Frame3_1.ResumeLayout(False)
		Me._Frame3_3.ResumeLayout(False)
		Me._Frame3_2.ResumeLayout(False)
		Me._SSTab1_TabPage4.ResumeLayout(False)
		Me._Frame4_9.ResumeLayout(False)
		Me._Frame4_10.ResumeLayout(False)
		Me._Frame4_11.ResumeLayout(False)
		Me._Frame4_12.ResumeLayout(False)
		Me._Frame4_7.ResumeLayout(False)
		Me._Frame4_4.ResumeLayout(False)
		Me._Frame4_5.ResumeLayout(False)
		Me._Frame4_6.ResumeLayout(False)
		Me._Frame4_0.ResumeLayout(False)
		Me._Frame4_1.ResumeLayout(False)
		Me._Frame4_2.ResumeLayout(False)
		Me._Frame4_3.ResumeLayout(False)
		Me._Frame4_8.ResumeLayout(False)
		Me._SSTab1_TabPage5.ResumeLayout(False)
		Me._Frame5_3.ResumeLayout(False)
		Me._Frame5_0.ResumeLayout(False)
		Me._Frame5_1.ResumeLayout(False)
		Me._Frame5_1.PerformLayout()
		Me._Frame5_2.ResumeLayout(False)
		Me._SSTab1_TabPage6.ResumeLayout(False)
		Me._Frame8_15.ResumeLayout(False)
		Me._Frame8_0.ResumeLayout(False)
		Me._Frame8_1.ResumeLayout(False)
		Me._Frame8_2.ResumeLayout(False)
		Me._Frame8_3.ResumeLayout(False)
		Me._Frame8_4.ResumeLayout(False)
		Me._Frame8_5.ResumeLayout(False)
		Me._Frame8_6.ResumeLayout(False)
		Me._Frame8_7.ResumeLayout(False)
		Me._Frame8_8.ResumeLayout(False)
		Me._Frame8_9.ResumeLayout(False)
		Me._Frame8_10.ResumeLayout(False)
		Me._Frame8_11.ResumeLayout(False)
		Me._Frame8_12.ResumeLayout(False)
		Me._Frame8_13.ResumeLayout(False)
		Me._Frame8_14.ResumeLayout(False)
		Me._SSTab1_TabPage7.ResumeLayout(False)
		Me._Frame7_7.ResumeLayout(False)
		Me._Frame7_0.ResumeLayout(False)
		Me._Frame7_1.ResumeLayout(False)
		Me._Frame7_1.PerformLayout()
		Me._Frame7_2.ResumeLayout(False)
		Me._Frame7_3.ResumeLayout(False)
		Me._Frame7_4.ResumeLayout(False)
		Me._Frame7_4.PerformLayout()
		Me._Frame7_9.ResumeLayout(False)
		Me._Frame7_8.ResumeLayout(False)
		Me._Frame7_5.ResumeLayout(False)
		Me._Frame7_6.ResumeLayout(False)
		Me._SSTab1_TabPage8.ResumeLayout(False)
		Me._Frame9_2.ResumeLayout(False)
		Me._Frame9_0.ResumeLayout(False)
		Me._Frame9_1.ResumeLayout(False)
		Me._Frame9_1.PerformLayout()
		Me._SSTab1_TabPage9.ResumeLayout(False)
		Me._Frame6_11.ResumeLayout(False)
		Me._Frame6_6.ResumeLayout(False)
		Me._Frame6_12.ResumeLayout(False)
		Me._Frame6_10.ResumeLayout(False)
		Me._Frame6_7.ResumeLayout(False)
		Me._Frame6_9.ResumeLayout(False)
		Me._Frame6_4.ResumeLayout(False)
		Me._Frame6_2.ResumeLayout(False)
		Me._Frame6_2.PerformLayout()
		Me._Frame6_5.ResumeLayout(False)
		Me._Frame6_0.ResumeLayout(False)
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Cmd1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Cmd2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Cmd3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Cmd4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Cmd5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Cmd6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Cmd7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Cmd8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Cmd9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Combo2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Combo4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Frame0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Frame1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Frame2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Frame3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Frame4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Frame5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Frame6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Frame7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Frame8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Frame9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.HScroll1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.HScroll2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.HScroll8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label0_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label0_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label0_5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label0_9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2_5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2_6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2_7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label3_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label3_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label3_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label3_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label4_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label6_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label7_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label7_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MenuItem, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MonText, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt1_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt1_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt1_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt1_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt1_5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt1_6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt1_7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt1_8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt1_9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt8_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt8_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt8_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt8_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Opt9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option7_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option7_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option7_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option7_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option7_5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Option7_6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Pic0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Text5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Text7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Text9_2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
