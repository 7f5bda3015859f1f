Option Strict Off
Option Explicit On

Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        '_Label1_3_2
        '
        Me._Label1_3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_3.SetIndex(Me._Label1_3_2, CType(2, Short))
        Me._Label1_3_2.Location = New System.Drawing.Point(200, 17)
        Me._Label1_3_2.Name = "_Label1_3_2"
        Me._Label1_3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3_2.Size = New System.Drawing.Size(32, 17)
        Me._Label1_3_2.TabIndex = 3
        Me._Label1_3_2.Text = "0"
        Me._Label1_3_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_1_2
        '
        Me._Label1_1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_1.SetIndex(Me._Label1_1_2, CType(2, Short))
        Me._Label1_1_2.Location = New System.Drawing.Point(12, 18)
        Me._Label1_1_2.Name = "_Label1_1_2"
        Me._Label1_1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1_2.Size = New System.Drawing.Size(30, 16)
        Me._Label1_1_2.TabIndex = 0
        Me._Label1_1_2.Text = "薄い"
        Me._Label1_1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_2_2
        '
        Me._Label1_2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_2.SetIndex(Me._Label1_2_2, CType(2, Short))
        Me._Label1_2_2.Location = New System.Drawing.Point(166, 18)
        Me._Label1_2_2.Name = "_Label1_2_2"
        Me._Label1_2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2_2.Size = New System.Drawing.Size(30, 16)
        Me._Label1_2_2.TabIndex = 2
        Me._Label1_2_2.Text = "濃い"
        '
        '_Frame1_4
        '
        Me._Frame1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_4.Controls.Add(Me._Opt1_1_0)
        Me._Frame1_4.Controls.Add(Me._Opt1_1_1)
        Me._Frame1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(Me._Frame1_4, CType(4, Short))
        Me._Frame1_4.Location = New System.Drawing.Point(8, 61)
        Me._Frame1_4.Name = "_Frame1_4"
        Me._Frame1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_4.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_4.TabIndex = 1
        Me._Frame1_4.TabStop = False
        Me._Frame1_4.Text = "レジンKインク 印刷モード"
        '
        '_Opt1_1_0
        '
        Me._Opt1_1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_1_0.Checked = True
        Me._Opt1_1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_1.SetIndex(Me._Opt1_1_0, CType(0, Short))
        Me._Opt1_1_0.Location = New System.Drawing.Point(16, 18)
        Me._Opt1_1_0.Name = "_Opt1_1_0"
        Me._Opt1_1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_1_0.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_1_0.TabIndex = 0
        Me._Opt1_1_0.TabStop = True
        Me._Opt1_1_0.Text = "標準"
        Me._Opt1_1_0.UseVisualStyleBackColor = False
        '
        '_Opt1_1_1
        '
        Me._Opt1_1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_1.SetIndex(Me._Opt1_1_1, CType(1, Short))
        Me._Opt1_1_1.Location = New System.Drawing.Point(116, 18)
        Me._Opt1_1_1.Name = "_Opt1_1_1"
        Me._Opt1_1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_1_1.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_1_1.TabIndex = 1
        Me._Opt1_1_1.TabStop = True
        Me._Opt1_1_1.Text = "精細"
        Me._Opt1_1_1.UseVisualStyleBackColor = False
        '
        '_Frame1_16
        '
        Me._Frame1_16.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_16.Controls.Add(Me._Opt1_6_0)
        Me._Frame1_16.Controls.Add(Me._Opt1_6_1)
        Me._Frame1_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(Me._Frame1_16, CType(16, Short))
        Me._Frame1_16.Location = New System.Drawing.Point(8, 106)
        Me._Frame1_16.Name = "_Frame1_16"
        Me._Frame1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_16.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_16.TabIndex = 2
        Me._Frame1_16.TabStop = False
        Me._Frame1_16.Text = "再転写フィルム剥がし方"
        '
        '_Opt1_6_0
        '
        Me._Opt1_6_0.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_6_0.Checked = True
        Me._Opt1_6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_6.SetIndex(Me._Opt1_6_0, CType(0, Short))
        Me._Opt1_6_0.Location = New System.Drawing.Point(16, 18)
        Me._Opt1_6_0.Name = "_Opt1_6_0"
        Me._Opt1_6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_6_0.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_6_0.TabIndex = 0
        Me._Opt1_6_0.TabStop = True
        Me._Opt1_6_0.Text = "標準"
        Me._Opt1_6_0.UseVisualStyleBackColor = False
        '
        '_Opt1_6_1
        '
        Me._Opt1_6_1.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_6_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_6_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_6.SetIndex(Me._Opt1_6_1, CType(1, Short))
        Me._Opt1_6_1.Location = New System.Drawing.Point(116, 18)
        Me._Opt1_6_1.Name = "_Opt1_6_1"
        Me._Opt1_6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_6_1.Size = New System.Drawing.Size(100, 16)
        Me._Opt1_6_1.TabIndex = 1
        Me._Opt1_6_1.TabStop = True
        Me._Opt1_6_1.Text = "磁気ストライプ"
        Me._Opt1_6_1.UseVisualStyleBackColor = False
        '
        '_Frame1_15
        '
        Me._Frame1_15.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_15.Controls.Add(Me._Opt1_7_0)
        Me._Frame1_15.Controls.Add(Me._Opt1_7_1)
        Me._Frame1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(Me._Frame1_15, CType(15, Short))
        Me._Frame1_15.Location = New System.Drawing.Point(8, 151)
        Me._Frame1_15.Name = "_Frame1_15"
        Me._Frame1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_15.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_15.TabIndex = 3
        Me._Frame1_15.TabStop = False
        Me._Frame1_15.Text = "再転写待機位置"
        '
        '_Opt1_7_0
        '
        Me._Opt1_7_0.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_7_0.Checked = True
        Me._Opt1_7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_7_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_7.SetIndex(Me._Opt1_7_0, CType(0, Short))
        Me._Opt1_7_0.Location = New System.Drawing.Point(16, 18)
        Me._Opt1_7_0.Name = "_Opt1_7_0"
        Me._Opt1_7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_7_0.Size = New System.Drawing.Size(80, 16)
        Me._Opt1_7_0.TabIndex = 0
        Me._Opt1_7_0.TabStop = True
        Me._Opt1_7_0.Text = "表面待ち"
        Me._Opt1_7_0.UseVisualStyleBackColor = False
        '
        '_Opt1_7_1
        '
        Me._Opt1_7_1.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_7.SetIndex(Me._Opt1_7_1, CType(1, Short))
        Me._Opt1_7_1.Location = New System.Drawing.Point(116, 18)
        Me._Opt1_7_1.Name = "_Opt1_7_1"
        Me._Opt1_7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_7_1.Size = New System.Drawing.Size(80, 16)
        Me._Opt1_7_1.TabIndex = 1
        Me._Opt1_7_1.TabStop = True
        Me._Opt1_7_1.Text = "裏面待ち"
        Me._Opt1_7_1.UseVisualStyleBackColor = False
        '
        '_Frame1_21
        '
        Me._Frame1_21.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_21.Controls.Add(Me._Opt1_9_0)
        Me._Frame1_21.Controls.Add(Me._Opt1_9_1)
        Me._Frame1_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(Me._Frame1_21, CType(21, Short))
        Me._Frame1_21.Location = New System.Drawing.Point(8, 196)
        Me._Frame1_21.Name = "_Frame1_21"
        Me._Frame1_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_21.Size = New System.Drawing.Size(243, 42)
        Me._Frame1_21.TabIndex = 4
        Me._Frame1_21.TabStop = False
        Me._Frame1_21.Text = "裏面冷却"
        '
        '_Opt1_9_0
        '
        Me._Opt1_9_0.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_9_0.Checked = True
        Me._Opt1_9_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_9_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_9.SetIndex(Me._Opt1_9_0, CType(0, Short))
        Me._Opt1_9_0.Location = New System.Drawing.Point(16, 18)
        Me._Opt1_9_0.Name = "_Opt1_9_0"
        Me._Opt1_9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_9_0.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_9_0.TabIndex = 0
        Me._Opt1_9_0.TabStop = True
        Me._Opt1_9_0.Text = "有効"
        Me._Opt1_9_0.UseVisualStyleBackColor = False
        '
        '_Opt1_9_1
        '
        Me._Opt1_9_1.BackColor = System.Drawing.SystemColors.Control
        Me._Opt1_9_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Opt1_9_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt1_9.SetIndex(Me._Opt1_9_1, CType(1, Short))
        Me._Opt1_9_1.Location = New System.Drawing.Point(116, 18)
        Me._Opt1_9_1.Name = "_Opt1_9_1"
        Me._Opt1_9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Opt1_9_1.Size = New System.Drawing.Size(64, 16)
        Me._Opt1_9_1.TabIndex = 1
        Me._Opt1_9_1.TabStop = True
        Me._Opt1_9_1.Text = "無効"
        Me._Opt1_9_1.UseVisualStyleBackColor = False
        '
        '_Frame1_12
        '
        Me._Frame1_12.BackColor = System.Drawing.SystemColors.Control
        Me._Frame1_12.Controls.Add(Me._Cmd1_0)
        Me._Frame1_12.Controls.Add(Me._Cmd1_1)
        Me._Frame1_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.SetIndex(Me._Frame1_12, CType(12, Short))
        Me._Frame1_12.Location = New System.Drawing.Point(368, 446)
        Me._Frame1_12.Name = "_Frame1_12"
        Me._Frame1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame1_12.Size = New System.Drawing.Size(160, 47)
        Me._Frame1_12.TabIndex = 0
        Me._Frame1_12.TabStop = False
        '
        '_Cmd1_0
        '
        Me._Cmd1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Cmd1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd1.SetIndex(Me._Cmd1_0, CType(0, Short))
        Me._Cmd1_0.Location = New System.Drawing.Point(8, 16)
        Me._Cmd1_0.Name = "_Cmd1_0"
        Me._Cmd1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd1_0.Size = New System.Drawing.Size(65, 22)
        Me._Cmd1_0.TabIndex = 0
        Me._Cmd1_0.Text = "設定"
        Me._Cmd1_0.UseVisualStyleBackColor = False
        '
        '_Cmd1_1
        '
        Me._Cmd1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Cmd1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Cmd1_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Cmd1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd1.SetIndex(Me._Cmd1_1, CType(1, Short))
        Me._Cmd1_1.Location = New System.Drawing.Point(87, 16)
        Me._Cmd1_1.Name = "_Cmd1_1"
        Me._Cmd1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Cmd1_1.Size = New System.Drawing.Size(65, 22)
        Me._Cmd1_1.TabIndex = 1
        Me._Cmd1_1.Text = "表示"
        Me._Cmd1_1.UseVisualStyleBackColor = False
        '
        '_SSTab1_TabPage2
        '
        Me._SSTab1_TabPage2.Controls.Add(Me._Frame2_7)
        Me._SSTab1_TabPage2.Controls.Add(Me._Frame2_6)
        Me._SSTab1_TabPage2.Controls.Add(Me._Frame2_2)
        Me._SSTab1_TabPage2.Controls.Add(Me._Frame2_0)
        Me._SSTab1_TabPage2.Controls.Add(Me._Frame2_5)
        Me._SSTab1_TabPage2.Controls.Add(Me._Frame2_4)
        Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 40)
        Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
        Me._SSTab1_TabPage2.Size = New System.Drawing.Size(543, 502)
        Me._SSTab1_TabPage2.TabIndex = 2
        Me._SSTab1_TabPage2.Text = "再転写設定"
        '
        '_Frame2_7
        '
        Me._Frame2_7.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_7.BorderColor = System.Drawing.Color.Transparent
        Me._Frame2_7.Controls.Add(Me._Label2_7_1)
        Me._Frame2_7.Controls.Add(Me._Label2_7_0)
        Me._Frame2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_7.Location = New System.Drawing.Point(14, 418)
        Me._Frame2_7.Name = "_Frame2_7"
        Me._Frame2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_7.Size = New System.Drawing.Size(294, 75)
        Me._Frame2_7.TabIndex = 1
        Me._Frame2_7.TabStop = False
        '
        '_Label2_7_1
        '
        Me._Label2_7_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_7_1.Location = New System.Drawing.Point(8, 24)
        Me._Label2_7_1.Name = "_Label2_7_1"
        Me._Label2_7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_7_1.Size = New System.Drawing.Size(254, 42)
        Me._Label2_7_1.TabIndex = 1
        Me._Label2_7_1.Text = "右上ほどカードへの転写力は強くなりますが、熱によるカードの変形が大きくなります。"
        '
        '_Label2_7_0
        '
        Me._Label2_7_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_7_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_7_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label2_7_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_7_0.Location = New System.Drawing.Point(8, 8)
        Me._Label2_7_0.Name = "_Label2_7_0"
        Me._Label2_7_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_7_0.Size = New System.Drawing.Size(80, 20)
        Me._Label2_7_0.TabIndex = 0
        Me._Label2_7_0.Text = "説明："
        '
        '_Frame2_6
        '
        Me._Frame2_6.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_6.BorderColor = System.Drawing.Color.Transparent
        Me._Frame2_6.Controls.Add(Me._Label2_6_10)
        Me._Frame2_6.Controls.Add(Me._Label2_6_9)
        Me._Frame2_6.Controls.Add(Me._Label2_6_8)
        Me._Frame2_6.Controls.Add(Me._Label2_6_7)
        Me._Frame2_6.Controls.Add(Me._Label2_6_6)
        Me._Frame2_6.Controls.Add(Me._Label2_6_5)
        Me._Frame2_6.Controls.Add(Me._Label2_6_4)
        Me._Frame2_6.Controls.Add(Me._Label2_6_3)
        Me._Frame2_6.Controls.Add(Me._Label2_6_2)
        Me._Frame2_6.Controls.Add(Me._Label2_6_1)
        Me._Frame2_6.Controls.Add(Me._Label2_6_0)
        Me._Frame2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame2_6.Location = New System.Drawing.Point(320, 13)
        Me._Frame2_6.Name = "_Frame2_6"
        Me._Frame2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_6.Size = New System.Drawing.Size(208, 142)
        Me._Frame2_6.TabIndex = 5
        Me._Frame2_6.TabStop = False
        '
        '_Label2_6_10
        '
        Me._Label2_6_10.BackColor = System.Drawing.Color.Red
        Me._Label2_6_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6_10.Location = New System.Drawing.Point(16, 116)
        Me._Label2_6_10.Name = "_Label2_6_10"
        Me._Label2_6_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6_10.Size = New System.Drawing.Size(24, 14)
        Me._Label2_6_10.TabIndex = 9
        '
        '_Label2_6_9
        '
        Me._Label2_6_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Label2_6_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6_9.Location = New System.Drawing.Point(16, 96)
        Me._Label2_6_9.Name = "_Label2_6_9"
        Me._Label2_6_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6_9.Size = New System.Drawing.Size(24, 14)
        Me._Label2_6_9.TabIndex = 7
        '
        '_Label2_6_8
        '
        Me._Label2_6_8.BackColor = System.Drawing.Color.Yellow
        Me._Label2_6_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6_8.Location = New System.Drawing.Point(16, 76)
        Me._Label2_6_8.Name = "_Label2_6_8"
        Me._Label2_6_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6_8.Size = New System.Drawing.Size(24, 14)
        Me._Label2_6_8.TabIndex = 5
        '
        '_Label2_6_7
        '
        Me._Label2_6_7.BackColor = System.Drawing.Color.Cyan
        Me._Label2_6_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6_7.Location = New System.Drawing.Point(16, 56)
        Me._Label2_6_7.Name = "_Label2_6_7"
        Me._Label2_6_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6_7.Size = New System.Drawing.Size(24, 14)
        Me._Label2_6_7.TabIndex = 3
        '
        '_Label2_6_6
        '
        Me._Label2_6_6.BackColor = System.Drawing.Color.Lime
        Me._Label2_6_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6_6.Location = New System.Drawing.Point(16, 36)
        Me._Label2_6_6.Name = "_Label2_6_6"
        Me._Label2_6_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6_6.Size = New System.Drawing.Size(24, 14)
        Me._Label2_6_6.TabIndex = 1
        '
        '_Label2_6_5
        '
        Me._Label2_6_5.BackColor = System.Drawing.Color.Transparent
        Me._Label2_6_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6_5.Location = New System.Drawing.Point(16, 116)
        Me._Label2_6_5.Name = "_Label2_6_5"
        Me._Label2_6_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6_5.Size = New System.Drawing.Size(180, 17)
        Me._Label2_6_5.TabIndex = 10
        Me._Label2_6_5.Text = "       ：設定しないでください"
        '
        '_Label2_6_4
        '
        Me._Label2_6_4.BackColor = System.Drawing.Color.Transparent
        Me._Label2_6_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6_4.Location = New System.Drawing.Point(16, 96)
        Me._Label2_6_4.Name = "_Label2_6_4"
        Me._Label2_6_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6_4.Size = New System.Drawing.Size(180, 17)
        Me._Label2_6_4.TabIndex = 0
        Me._Label2_6_4.Text = "       ：転写不良が発生します"
        '
        '_Label2_6_3
        '
        Me._Label2_6_3.BackColor = System.Drawing.Color.Transparent
        Me._Label2_6_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6_3.Location = New System.Drawing.Point(16, 76)
        Me._Label2_6_3.Name = "_Label2_6_3"
        Me._Label2_6_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6_3.Size = New System.Drawing.Size(180, 17)
        Me._Label2_6_3.TabIndex = 6
        Me._Label2_6_3.Text = "       ：反りが大きくなります"
        '
        '_Label2_6_2
        '
        Me._Label2_6_2.BackColor = System.Drawing.Color.Transparent
        Me._Label2_6_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6_2.Location = New System.Drawing.Point(16, 56)
        Me._Label2_6_2.Name = "_Label2_6_2"
        Me._Label2_6_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6_2.Size = New System.Drawing.Size(180, 17)
        Me._Label2_6_2.TabIndex = 4
        Me._Label2_6_2.Text = "       ：適正範囲"
        '
        '_Label2_6_1
        '
        Me._Label2_6_1.BackColor = System.Drawing.Color.Transparent
        Me._Label2_6_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6_1.Location = New System.Drawing.Point(16, 36)
        Me._Label2_6_1.Name = "_Label2_6_1"
        Me._Label2_6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6_1.Size = New System.Drawing.Size(180, 17)
        Me._Label2_6_1.TabIndex = 2
        Me._Label2_6_1.Text = "       ：標準値"
        '
        '_Label2_6_0
        '
        Me._Label2_6_0.BackColor = System.Drawing.Color.Transparent
        Me._Label2_6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._Label2_6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6_0.Location = New System.Drawing.Point(8, 12)
        Me._Label2_6_0.Name = "_Label2_6_0"
        Me._Label2_6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6_0.Size = New System.Drawing.Size(188, 17)
        Me._Label2_6_0.TabIndex = 0
        Me._Label2_6_0.Text = "升目の色は設定の目安です。"
        '
        '_Frame2_2
        '
        Me._Frame2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_2.Controls.Add(Me.Check2_1)
        Me._Frame2_2.Controls.Add(Me._HScroll2_3)
        Me._Frame2_2.Controls.Add(Me._Label2_2_18)
        Me._Frame2_2.Controls.Add(Me._HScroll2_1)
        Me._Frame2_2.Controls.Add(Me._Frame2_3)
        Me._Frame2_2.Controls.Add(Me._Label2_2_17)
        Me._Frame2_2.Controls.Add(Me._Label2_2_16)
        Me._Frame2_2.Controls.Add(Me._Label2_2_15)
        Me._Frame2_2.Controls.Add(Me._Label2_2_14)
        Me._Frame2_2.Controls.Add(Me._Label2_2_13)
        Me._Frame2_2.Controls.Add(Me._Label2_2_12)
        Me._Frame2_2.Controls.Add(Me._Label2_2_11)
        Me._Frame2_2.Controls.Add(Me._Label2_2_10)
        Me._Frame2_2.Controls.Add(Me._Label2_2_9)
        Me._Frame2_2.Controls.Add(Me._Label2_2_8)
        Me._Frame2_2.Controls.Add(Me._Label2_2_7)
        Me._Frame2_2.Controls.Add(Me._Label2_2_6)
        Me._Frame2_2.Controls.Add(Me._Label2_2_5)
        Me._Frame2_2.Controls.Add(Me._Label2_2_4)
        Me._Frame2_2.Controls.Add(Me._Label2_2_3)
        Me._Frame2_2.Controls.Add(Me._Label2_2_2)
        Me._Frame2_2.Controls.Add(Me._Label2_2_1)
        Me._Frame2_2.Controls.Add(Me._Label2_2_0)
        Me._Frame2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.SetIndex(Me._Frame2_2, CType(2, Short))
        Me._Frame2_2.Location = New System.Drawing.Point(14, 219)
        Me._Frame2_2.Name = "_Frame2_2"
        Me._Frame2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_2.Size = New System.Drawing.Size(294, 193)
        Me._Frame2_2.TabIndex = 2
        Me._Frame2_2.TabStop = False
        Me._Frame2_2.Text = "裏面設定"
        '
        'Check2_1
        '
        Me.Check2_1.AutoSize = True
        Me.Check2_1.Location = New System.Drawing.Point(229, 164)
        Me.Check2_1.Name = "Check2_1"
        Me.Check2_1.Size = New System.Drawing.Size(70, 22)
        Me.Check2_1.TabIndex = 19
        Me.Check2_1.Text = "無効"
        Me.Check2_1.UseVisualStyleBackColor = True
        '
        '_HScroll2_3
        '
        Me._HScroll2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._HScroll2_3.LargeChange = 1
        Me._HScroll2_3.Location = New System.Drawing.Point(64, 164)
        Me._HScroll2_3.Maximum = 5
        Me._HScroll2_3.Name = "_HScroll2_3"
        Me._HScroll2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._HScroll2_3.Size = New System.Drawing.Size(155, 16)
        Me._HScroll2_3.TabIndex = 3
        Me._HScroll2_3.TabStop = True
        '
        '_Label2_2_18
        '
        Me._Label2_2_18.BackColor = System.Drawing.Color.Transparent
        Me._Label2_2_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_2_18.Location = New System.Drawing.Point(12, 164)
        Me._Label2_2_18.Name = "_Label2_2_18"
        Me._Label2_2_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2_18.Size = New System.Drawing.Size(48, 16)
        Me._Label2_2_18.TabIndex = 2
        Me._Label2_2_18.Text = "OC速度"
        Me._Label2_2_18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_HScroll2_1
        '
        Me._HScroll2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll2.SetIndex(Me._HScroll2_1, CType(1, Short))
        Me._HScroll2_1.LargeChange = 1
        Me._HScroll2_1.Location = New System.Drawing.Point(64, 140)
        Me._HScroll2_1.Maximum = 5
        Me._HScroll2_1.Name = "_HScroll2_1"
        Me._HScroll2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._HScroll2_1.Size = New System.Drawing.Size(155, 16)
        Me._HScroll2_1.TabIndex = 1
        Me._HScroll2_1.TabStop = True
        '
        '_Frame2_3
        '
        Me._Frame2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Frame2_3.Controls.Add(Me._Label2_4_0)
        Me._Frame2_3.Controls.Add(Me._Label2_4_1)
        Me._Frame2_3.Controls.Add(Me._Label2_4_2)
        Me._Frame2_3.Controls.Add(Me._Label2_4_3)
        Me._Frame2_3.Controls.Add(Me._Label2_4_4)
        Me._Frame2_3.Controls.Add(Me._Label2_4_5)
        Me._Frame2_3.Controls.Add(Me._Label2_4_6)
        Me._Frame2_3.Controls.Add(Me._Label2_4_7)
        Me._Frame2_3.Controls.Add(Me._Label2_4_8)
        Me._Frame2_3.Controls.Add(Me._Label2_4_9)
        Me._Frame2_3.Controls.Add(Me._Label2_4_10)
        Me._Frame2_3.Controls.Add(Me._Label2_4_11)
        Me._Frame2_3.Controls.Add(Me._Label2_4_12)
        Me._Frame2_3.Controls.Add(Me._Label2_4_13)
        Me._Frame2_3.Controls.Add(Me._Label2_4_14)
        Me._Frame2_3.Controls.Add(Me._Label2_4_15)
        Me._Frame2_3.Controls.Add(Me._Label2_4_16)
        Me._Frame2_3.Controls.Add(Me._Label2_4_17)
        Me._Frame2_3.Controls.Add(Me._Label2_4_18)
        Me._Frame2_3.Controls.Add(Me._Label2_4_19)
        Me._Frame2_3.Controls.Add(Me._Label2_4_20)
        Me._Frame2_3.Controls.Add(Me._Label2_4_21)
        Me._Frame2_3.Controls.Add(Me._Label2_4_22)
        Me._Frame2_3.Controls.Add(Me._Label2_4_23)
        Me._Frame2_3.Controls.Add(Me._Label2_4_24)
        Me._Frame2_3.Controls.Add(Me._Label2_4_25)
        Me._Frame2_3.Controls.Add(Me._Label2_4_26)
        Me._Frame2_3.Controls.Add(Me._Label2_4_27)
        Me._Frame2_3.Controls.Add(Me._Label2_4_28)
        Me._Frame2_3.Controls.Add(Me._Label2_4_29)
        Me._Frame2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.SetIndex(Me._Frame2_3, CType(3, Short))
        Me._Frame2_3.Location = New System.Drawing.Point(80, 24)
        Me._Frame2_3.Name = "_Frame2_3"
        Me._Frame2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame2_3.Size = New System.Drawing.Size(121, 92)
        Me._Frame2_3.TabIndex = 6
        Me._Frame2_3.TabStop = False
        '
        '_Label2_4_0
        '
        Me._Label2_4_0.BackColor = System.Drawing.Color.Red
        Me._Label2_4_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_0, CType(0, Short))
        Me._Label2_4_0.Location = New System.Drawing.Point(100, 73)
        Me._Label2_4_0.Name = "_Label2_4_0"
        Me._Label2_4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_0.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_0.TabIndex = 29
        Me._Label2_4_0.Text = "*"
        Me._Label2_4_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_0.UseMnemonic = False
        '
        '_Label2_4_1
        '
        Me._Label2_4_1.BackColor = System.Drawing.Color.Red
        Me._Label2_4_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_1, CType(1, Short))
        Me._Label2_4_1.Location = New System.Drawing.Point(80, 73)
        Me._Label2_4_1.Name = "_Label2_4_1"
        Me._Label2_4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_1.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_1.TabIndex = 28
        Me._Label2_4_1.Text = "*"
        Me._Label2_4_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_1.UseMnemonic = False
        '
        '_Label2_4_2
        '
        Me._Label2_4_2.BackColor = System.Drawing.Color.Red
        Me._Label2_4_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_2, CType(2, Short))
        Me._Label2_4_2.Location = New System.Drawing.Point(60, 73)
        Me._Label2_4_2.Name = "_Label2_4_2"
        Me._Label2_4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_2.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_2.TabIndex = 27
        Me._Label2_4_2.Text = "*"
        Me._Label2_4_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_2.UseMnemonic = False
        '
        '_Label2_4_3
        '
        Me._Label2_4_3.BackColor = System.Drawing.Color.Red
        Me._Label2_4_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_3, CType(3, Short))
        Me._Label2_4_3.Location = New System.Drawing.Point(40, 73)
        Me._Label2_4_3.Name = "_Label2_4_3"
        Me._Label2_4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_3.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_3.TabIndex = 26
        Me._Label2_4_3.Text = "*"
        Me._Label2_4_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_3.UseMnemonic = False
        '
        '_Label2_4_4
        '
        Me._Label2_4_4.BackColor = System.Drawing.Color.Red
        Me._Label2_4_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_4, CType(4, Short))
        Me._Label2_4_4.Location = New System.Drawing.Point(20, 73)
        Me._Label2_4_4.Name = "_Label2_4_4"
        Me._Label2_4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_4.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_4.TabIndex = 25
        Me._Label2_4_4.Text = "*"
        Me._Label2_4_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_4.UseMnemonic = False
        '
        '_Label2_4_5
        '
        Me._Label2_4_5.BackColor = System.Drawing.Color.Red
        Me._Label2_4_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_5, CType(5, Short))
        Me._Label2_4_5.Location = New System.Drawing.Point(0, 73)
        Me._Label2_4_5.Name = "_Label2_4_5"
        Me._Label2_4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_5.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_5.TabIndex = 24
        Me._Label2_4_5.Text = "*"
        Me._Label2_4_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_5.UseMnemonic = False
        '
        '_Label2_4_6
        '
        Me._Label2_4_6.BackColor = System.Drawing.Color.Red
        Me._Label2_4_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_6, CType(6, Short))
        Me._Label2_4_6.Location = New System.Drawing.Point(100, 56)
        Me._Label2_4_6.Name = "_Label2_4_6"
        Me._Label2_4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_6.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_6.TabIndex = 23
        Me._Label2_4_6.Text = "*"
        Me._Label2_4_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_6.UseMnemonic = False
        '
        '_Label2_4_7
        '
        Me._Label2_4_7.BackColor = System.Drawing.Color.Red
        Me._Label2_4_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_7, CType(7, Short))
        Me._Label2_4_7.Location = New System.Drawing.Point(80, 56)
        Me._Label2_4_7.Name = "_Label2_4_7"
        Me._Label2_4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_7.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_7.TabIndex = 22
        Me._Label2_4_7.Text = "*"
        Me._Label2_4_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_7.UseMnemonic = False
        '
        '_Label2_4_8
        '
        Me._Label2_4_8.BackColor = System.Drawing.Color.Red
        Me._Label2_4_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_8, CType(8, Short))
        Me._Label2_4_8.Location = New System.Drawing.Point(60, 56)
        Me._Label2_4_8.Name = "_Label2_4_8"
        Me._Label2_4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_8.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_8.TabIndex = 21
        Me._Label2_4_8.Text = "*"
        Me._Label2_4_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_8.UseMnemonic = False
        '
        '_Label2_4_9
        '
        Me._Label2_4_9.BackColor = System.Drawing.Color.Red
        Me._Label2_4_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_9, CType(9, Short))
        Me._Label2_4_9.Location = New System.Drawing.Point(40, 56)
        Me._Label2_4_9.Name = "_Label2_4_9"
        Me._Label2_4_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_9.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_9.TabIndex = 20
        Me._Label2_4_9.Text = "*"
        Me._Label2_4_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_9.UseMnemonic = False
        '
        '_Label2_4_10
        '
        Me._Label2_4_10.BackColor = System.Drawing.Color.Red
        Me._Label2_4_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_10, CType(10, Short))
        Me._Label2_4_10.Location = New System.Drawing.Point(20, 56)
        Me._Label2_4_10.Name = "_Label2_4_10"
        Me._Label2_4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_10.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_10.TabIndex = 19
        Me._Label2_4_10.Text = "*"
        Me._Label2_4_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_10.UseMnemonic = False
        '
        '_Label2_4_11
        '
        Me._Label2_4_11.BackColor = System.Drawing.Color.Red
        Me._Label2_4_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_11, CType(11, Short))
        Me._Label2_4_11.Location = New System.Drawing.Point(0, 56)
        Me._Label2_4_11.Name = "_Label2_4_11"
        Me._Label2_4_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_11.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_11.TabIndex = 18
        Me._Label2_4_11.Text = "*"
        Me._Label2_4_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_11.UseMnemonic = False
        '
        '_Label2_4_12
        '
        Me._Label2_4_12.BackColor = System.Drawing.Color.Red
        Me._Label2_4_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_12, CType(12, Short))
        Me._Label2_4_12.Location = New System.Drawing.Point(100, 40)
        Me._Label2_4_12.Name = "_Label2_4_12"
        Me._Label2_4_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_12.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_12.TabIndex = 17
        Me._Label2_4_12.Text = "*"
        Me._Label2_4_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_12.UseMnemonic = False
        '
        '_Label2_4_13
        '
        Me._Label2_4_13.BackColor = System.Drawing.Color.Red
        Me._Label2_4_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_13, CType(13, Short))
        Me._Label2_4_13.Location = New System.Drawing.Point(80, 40)
        Me._Label2_4_13.Name = "_Label2_4_13"
        Me._Label2_4_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_13.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_13.TabIndex = 16
        Me._Label2_4_13.Text = "*"
        Me._Label2_4_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_13.UseMnemonic = False
        '
        '_Label2_4_14
        '
        Me._Label2_4_14.BackColor = System.Drawing.Color.Red
        Me._Label2_4_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_14, CType(14, Short))
        Me._Label2_4_14.Location = New System.Drawing.Point(60, 40)
        Me._Label2_4_14.Name = "_Label2_4_14"
        Me._Label2_4_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_14.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_14.TabIndex = 15
        Me._Label2_4_14.Text = "*"
        Me._Label2_4_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_14.UseMnemonic = False
        '
        '_Label2_4_15
        '
        Me._Label2_4_15.BackColor = System.Drawing.Color.Red
        Me._Label2_4_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_15, CType(15, Short))
        Me._Label2_4_15.Location = New System.Drawing.Point(40, 40)
        Me._Label2_4_15.Name = "_Label2_4_15"
        Me._Label2_4_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_15.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_15.TabIndex = 14
        Me._Label2_4_15.Text = "*"
        Me._Label2_4_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_15.UseMnemonic = False
        '
        '_Label2_4_16
        '
        Me._Label2_4_16.BackColor = System.Drawing.Color.Red
        Me._Label2_4_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_16, CType(16, Short))
        Me._Label2_4_16.Location = New System.Drawing.Point(20, 40)
        Me._Label2_4_16.Name = "_Label2_4_16"
        Me._Label2_4_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_16.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_16.TabIndex = 13
        Me._Label2_4_16.Text = "*"
        Me._Label2_4_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_16.UseMnemonic = False
        '
        '_Label2_4_17
        '
        Me._Label2_4_17.BackColor = System.Drawing.Color.Red
        Me._Label2_4_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_17, CType(17, Short))
        Me._Label2_4_17.Location = New System.Drawing.Point(0, 40)
        Me._Label2_4_17.Name = "_Label2_4_17"
        Me._Label2_4_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_17.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_17.TabIndex = 12
        Me._Label2_4_17.Text = "*"
        Me._Label2_4_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_17.UseMnemonic = False
        '
        '_Label2_4_18
        '
        Me._Label2_4_18.BackColor = System.Drawing.Color.Red
        Me._Label2_4_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_18, CType(18, Short))
        Me._Label2_4_18.Location = New System.Drawing.Point(100, 23)
        Me._Label2_4_18.Name = "_Label2_4_18"
        Me._Label2_4_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_18.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_18.TabIndex = 11
        Me._Label2_4_18.Text = "*"
        Me._Label2_4_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_18.UseMnemonic = False
        '
        '_Label2_4_19
        '
        Me._Label2_4_19.BackColor = System.Drawing.Color.Red
        Me._Label2_4_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_19, CType(19, Short))
        Me._Label2_4_19.Location = New System.Drawing.Point(80, 23)
        Me._Label2_4_19.Name = "_Label2_4_19"
        Me._Label2_4_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_19.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_19.TabIndex = 10
        Me._Label2_4_19.Text = "*"
        Me._Label2_4_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_19.UseMnemonic = False
        '
        '_Label2_4_20
        '
        Me._Label2_4_20.BackColor = System.Drawing.Color.Red
        Me._Label2_4_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_20, CType(20, Short))
        Me._Label2_4_20.Location = New System.Drawing.Point(60, 23)
        Me._Label2_4_20.Name = "_Label2_4_20"
        Me._Label2_4_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_20.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_20.TabIndex = 9
        Me._Label2_4_20.Text = "*"
        Me._Label2_4_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_20.UseMnemonic = False
        '
        '_Label2_4_21
        '
        Me._Label2_4_21.BackColor = System.Drawing.Color.Red
        Me._Label2_4_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_21, CType(21, Short))
        Me._Label2_4_21.Location = New System.Drawing.Point(40, 23)
        Me._Label2_4_21.Name = "_Label2_4_21"
        Me._Label2_4_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_21.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_21.TabIndex = 8
        Me._Label2_4_21.Text = "*"
        Me._Label2_4_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_21.UseMnemonic = False
        '
        '_Label2_4_22
        '
        Me._Label2_4_22.BackColor = System.Drawing.Color.Red
        Me._Label2_4_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_22, CType(22, Short))
        Me._Label2_4_22.Location = New System.Drawing.Point(20, 23)
        Me._Label2_4_22.Name = "_Label2_4_22"
        Me._Label2_4_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_22.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_22.TabIndex = 7
        Me._Label2_4_22.Text = "*"
        Me._Label2_4_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_22.UseMnemonic = False
        '
        '_Label2_4_23
        '
        Me._Label2_4_23.BackColor = System.Drawing.Color.Red
        Me._Label2_4_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_23, CType(23, Short))
        Me._Label2_4_23.Location = New System.Drawing.Point(0, 23)
        Me._Label2_4_23.Name = "_Label2_4_23"
        Me._Label2_4_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_23.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_23.TabIndex = 6
        Me._Label2_4_23.Text = "*"
        Me._Label2_4_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_23.UseMnemonic = False
        '
        '_Label2_4_24
        '
        Me._Label2_4_24.BackColor = System.Drawing.Color.Red
        Me._Label2_4_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_24, CType(24, Short))
        Me._Label2_4_24.Location = New System.Drawing.Point(100, 6)
        Me._Label2_4_24.Name = "_Label2_4_24"
        Me._Label2_4_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_24.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_24.TabIndex = 5
        Me._Label2_4_24.Text = "*"
        Me._Label2_4_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_24.UseMnemonic = False
        '
        '_Label2_4_25
        '
        Me._Label2_4_25.BackColor = System.Drawing.Color.Red
        Me._Label2_4_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_25, CType(25, Short))
        Me._Label2_4_25.Location = New System.Drawing.Point(80, 6)
        Me._Label2_4_25.Name = "_Label2_4_25"
        Me._Label2_4_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_25.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_25.TabIndex = 4
        Me._Label2_4_25.Text = "*"
        Me._Label2_4_25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_25.UseMnemonic = False
        '
        '_Label2_4_26
        '
        Me._Label2_4_26.BackColor = System.Drawing.Color.Red
        Me._Label2_4_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_26, CType(26, Short))
        Me._Label2_4_26.Location = New System.Drawing.Point(60, 6)
        Me._Label2_4_26.Name = "_Label2_4_26"
        Me._Label2_4_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_26.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_26.TabIndex = 3
        Me._Label2_4_26.Text = "*"
        Me._Label2_4_26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_26.UseMnemonic = False
        '
        '_Label2_4_27
        '
        Me._Label2_4_27.BackColor = System.Drawing.Color.Red
        Me._Label2_4_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_27, CType(27, Short))
        Me._Label2_4_27.Location = New System.Drawing.Point(40, 6)
        Me._Label2_4_27.Name = "_Label2_4_27"
        Me._Label2_4_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_27.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_27.TabIndex = 2
        Me._Label2_4_27.Text = "*"
        Me._Label2_4_27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_27.UseMnemonic = False
        '
        '_Label2_4_28
        '
        Me._Label2_4_28.BackColor = System.Drawing.Color.Red
        Me._Label2_4_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_28, CType(28, Short))
        Me._Label2_4_28.Location = New System.Drawing.Point(20, 6)
        Me._Label2_4_28.Name = "_Label2_4_28"
        Me._Label2_4_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_28.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_28.TabIndex = 1
        Me._Label2_4_28.Text = "*"
        Me._Label2_4_28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_28.UseMnemonic = False
        '
        '_Label2_4_29
        '
        Me._Label2_4_29.BackColor = System.Drawing.Color.Red
        Me._Label2_4_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label2_4_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2_4.SetIndex(Me._Label2_4_29, CType(29, Short))
        Me._Label2_4_29.Location = New System.Drawing.Point(0, 6)
        Me._Label2_4_29.Name = "_Label2_4_29"
        Me._Label2_4_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4_29.Size = New System.Drawing.Size(21, 18)
        Me._Label2_4_29.TabIndex = 0
        Me._Label2_4_29.Text = "*"
        Me._Label2_4_29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label2_4_29.UseMnemonic = False
        '
        '_Label2_2_17
        '
        Me._Label2_2_17.BackColor = System.Drawing.Color.Transparent
        Me._Label2_2_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.SetIndex(Me._Label2_2_17, CType(17, Short))
        Me._Label2_2_17.Location = New System.Drawing.Point(12, 140)
        Me._Label2_2_17.Name = "_Label2_2_17"
        Me._Label2_2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2_17.Size = New System.Drawing.Size(48, 16)
        Me._Label2_2_17.TabIndex = 0
        Me._Label2_2_17.Text = "UV速度"
        Me._Label2_2_17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label2_2_16
        '
        Me._Label2_2_16.BackColor = System.Drawing.Color.Transparent
        Me._Label2_2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
        Me._Label2_2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.SetIndex(Me._Label2_2_16, CType(16, Short))
        Me._Label2_2_16.Location = New System.Drawing.Point(181, 12)
        Me._Label2_2_16.Name = "_Label2_2_16"
        Me._Label2_2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2_16.Size = New System.Drawing.Size(21, 17)
        Me._Label2_2_16.TabIndex = 5
        Me._Label2_2_16.Text = "-3"
        Me._Label2_2_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_2_15
        '
        Me._Label2_2_15.BackColor = System.Drawing.Color.Transparent
        Me._Label2_2_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
        Me._Label2_2_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.SetIndex(Me._Label2_2_15, CType(15, Short))
        Me._Label2_2_15.Location = New System.Drawing.Point(161, 12)
        Me._Label2_2_15.Name = "_Label2_2_15"
        Me._Label2_2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2_15.Size = New System.Drawing.Size(21, 17)
        Me._Label2_2_15.TabIndex = 4
        Me._Label2_2_15.Text = "-2"
        Me._Label2_2_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_2_14
        '
        Me._Label2_2_14.BackColor = System.Drawing.Color.Transparent
        Me._Label2_2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2_14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
        Me._Label2_2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.SetIndex(Me._Label2_2_14, CType(14, Short))
        Me._Label2_2_14.Location = New System.Drawing.Point(141, 12)
        Me._Label2_2_14.Name = "_Label2_2_14"
        Me._Label2_2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2_14.Size = New System.Drawing.Size(21, 17)
        Me._Label2_2_14.TabIndex = 3
        Me._Label2_2_14.Text = "-1"
        Me._Label2_2_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_2_13
        '
        Me._Label2_2_13.BackColor = System.Drawing.Color.Transparent
        Me._Label2_2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.5!)
        Me._Label2_2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.SetIndex(Me._Label2_2_13, CType(13, Short))
        Me._Label2_2_13.Location = New System.Drawing.Point(121, 12)
        Me._Label2_2_13.Name = "_Label2_2_13"
        Me._Label2_2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2_13.Size = New System.Drawing.Size(21, 17)
        Me._Label2_2_13.TabIndex = 2
        Me._Label2_2_13.Text = "0"
        Me._Label2_2_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label2_2_12
        '
        Me._Label2_2_12.BackColor = System.Drawing.Color.Transparent
        Me._Label2_2_12.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
End Class
