' Draws a GroupBox with a settable border colour. OnPaint measures the caption and draws a solid
' border lowered by half the caption height. It then blanks a caption-sized box in the back colour
' and writes the caption over it. BorderColor only stores the colour that OnPaint reads.
Imports System.Drawing
Imports System.Windows.Forms

Namespace MyUserControl
Public Class GroupBoxEx
	Inherits System.Windows.Forms.GroupBox
	
	
	Private _borderColor As Color = Color.Black '枠色
	
	''' <summary>
	''' コンストラクタ
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub
	
	'''<summary>
	''' ダブルバッファリングを行う
	'''</summary>
	Public Sub InitializeDoubleBuffering()
		' The constructor does not call this, so these styles apply only when a caller invokes it.
		MyBase.SetStyle(ControlStyles.DoubleBuffer, True)
		MyBase.SetStyle(ControlStyles.UserPaint, True)
	End Sub
	
	''' <summary>
	''' 枠色を設定／取得する
	''' </summary>
	Public Property BorderColor() As Color
		Get
			Return _borderColor
		End Get
		Set(ByVal Value As Color)
			_borderColor = Value
		End Set
	End Property
	
	''' <summary>
	''' コントロール描画処理をオーバーライド
	''' </summary>
	Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
		'[Section2]
		'コントロール名描画時のサイズを取得
		Dim paintedSize As Size = TextRenderer.MeasureText(Me.Text, Me.Font)
		
		'[Section3]
		'コントロールの内枠を線描画
		Dim drawArea As Rectangle = Me.ClientRectangle       '描画サイズを取得
		' / yields a Double that is rounded back to Integer, so a 13-pixel caption gives 6.5,
		' which rounds to 6.
		drawArea.Y += paintedSize.Height / 2            '幅を文字の高さに合わせて縮小
		drawArea.Height -= paintedSize.Height / 2       '高さを文字の高さに合わせて縮小
		ControlPaint.DrawBorder(e.Graphics, drawArea, _borderColor, ButtonBorderStyle.Solid)    '線描画
		
		'[Section4]
		'コントロール名表示領域を背景色で塗り潰し
		Dim textRect As Rectangle = Me.ClientRectangle       '描画サイズを取得
		textRect.X += 6                                 '縮小した幅の場所に文字を描画
		textRect.Width = paintedSize.Width              '幅を文字の幅に合わせて縮小
		textRect.Height = paintedSize.Height            '高さを文字の高さに合わせて縮小
		' The border is already drawn, so this fill erases the line behind the caption; swapping
		' the steps would leave the line running through the text.
		Using backBrush As New SolidBrush(Me.BackColor)
			e.Graphics.FillRectangle(backBrush, textRect)    '背景色で塗り潰し
		End Using
		
		'[Section5]
		'コントロール名描画
		Using textBrush As New SolidBrush(Me.ForeColor)
			e.Graphics.DrawString(Me.Text, Me.Font, textBrush, textRect)    '文字の描画処理
		End Using
		
	End Sub
	
End Class
End Namespace
