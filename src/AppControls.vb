' Provides two WinForms controls: a flat push button that never takes focus, and a radio button
' drawn as a toggle switch with a label. The toggle's hover flag is set by the mouse enter and
' leave handlers, which call Invalidate so that OnPaint redraws. OnPaint draws the pill, the hover
' veil, the knob and the text from Checked and that flag. GetPreferredSize reserves the pill
' width, a 12 px gap and the measured text, so AutoSize fits what OnPaint draws.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Public Class XButton
	Inherits Button

	Public Sub New()
		MyBase.New()
		Cursor = Cursors.Hand
		FlatAppearance.BorderSize = 0
		FlatAppearance.BorderColor = Color.LightGray
		FlatStyle = FlatStyle.Flat
		TabStop = False
		' Clearing Selectable, together with TabStop False, keeps the button from gaining focus by
		' click or Tab, so no focus rectangle is drawn.
		SetStyle(ControlStyles.Selectable, False)
	End Sub

	Protected Overrides ReadOnly Property ShowFocusCues() As Boolean
		Get
			Return False
		End Get
	End Property

End Class

Public Class XOptionButton
	Inherits RadioButton

	Private mouseOver As Boolean = False
	Private pillWidth As Integer = 60
	Private pillHeight As Integer = 32
	''' <summary>
	''' The knob is inset by this many pixels from the pill edge.
	''' </summary>
	Private offset As Integer = 3

	Public Sub New()
		MyBase.New()
		Size = New Size(140, 30)
		MinimumSize = New Size(50, 30)
		AutoSize = True
		Text = "High Contrast"
		Appearance = Appearance.Button
		FlatStyle = FlatStyle.Flat
		FlatAppearance.BorderSize = 0
		DoubleBuffered = True
	End Sub

	Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
		Dim textSize As Size = TextRenderer.MeasureText(Text, Font)
		' With the defaults, the width is 60 + 12 + the text width. The height is at least 36,
		' which leaves a 2 px margin above and below the 32 px pill.
		Return New Size(pillWidth + 12 + textSize.Width, Math.Max(pillHeight + 4, textSize.Height + 4))
	End Function

	Protected Overrides Sub OnMouseEnter(e As EventArgs)
		MyBase.OnMouseEnter(e)
		mouseOver = True
		Cursor = Cursors.Hand
		Invalidate()
	End Sub

	Protected Overrides Sub OnMouseLeave(e As EventArgs)
		MyBase.OnMouseLeave(e)
		mouseOver = False
		Cursor = Cursors.Default
		Invalidate()
	End Sub

	Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
		Dim g As Graphics = pevent.Graphics
		g.SmoothingMode = SmoothingMode.AntiAlias
		g.TextRenderingHint = TextRenderingHint.ClearTypeGridFit
		' Filling with the parent's color makes the control blend in, but Parent must not be
		' Nothing here.
		g.Clear(Parent.BackColor)

		Dim baseColor As Color = If(Checked, Color.DodgerBlue, Color.LightGray)
		Dim hoverVeil As Color = If(Checked, Color.FromArgb(30, Color.White), Color.FromArgb(15, Color.Black))
		Dim knobColor As Color = Color.White
		' The pill is centered vertically with a 1 px left margin. At Height 36, Top = (36 - 32) \
		' 2 = 2 and Right = 61.
		Dim btnRect As Rectangle = New Rectangle(1, (Height - pillHeight) \ 2, pillWidth, pillHeight)
		Dim pathDia As Integer = btnRect.Height - 1

		Using btnPath As GraphicsPath = GetRoundRectPath(btnRect, pathDia)
			Using brush As New SolidBrush(baseColor)
				g.FillPath(brush, btnPath)
				If mouseOver Then
					Using hoverBrush As New SolidBrush(hoverVeil)
						g.FillPath(hoverBrush, btnPath)
					End Using
				End If
			End Using
		End Using

		' Here dia is 32 - 6 = 26. When checked, x = 61 - 26 - 3 = 32; when unchecked, x = 4.
		Dim dia As Integer = pillHeight - (offset * 2)
		Dim x As Integer = If(Checked, btnRect.Right - dia - offset, btnRect.Left + offset)
		Dim y As Integer = btnRect.Top + offset
		Using knobBrush As New SolidBrush(knobColor)
			g.FillEllipse(knobBrush, x, y, dia, dia)
		End Using

		' This uses the same 12 px gap that GetPreferredSize reserves.
		Dim textStartX As Integer = btnRect.Right + 12
		Dim textRect As Rectangle = New Rectangle(textStartX, 0, Width - textStartX, Height)
		TextRenderer.DrawText(g, Text, Font, textRect, ForeColor, TextFormatFlags.VerticalCenter)
	End Sub

	''' <summary>
	''' The arc diameter is clamped to the rectangle so the corner arcs never
	''' overrun it.
	''' </summary>
	Private Function GetRoundRectPath(r As Rectangle, diameter As Integer) As GraphicsPath
		Dim path As New GraphicsPath()
		Dim usedDiameter As Integer = diameter

		If usedDiameter > r.Height Then usedDiameter = r.Height
		If usedDiameter > r.Width Then usedDiameter = r.Width

		' The arcs run clockwise from the top-left corner, and each one sweeps 90 degrees.
		path.AddArc(r.X, r.Y, usedDiameter, usedDiameter, 180, 90)
		path.AddArc(r.Right - usedDiameter, r.Y, usedDiameter, usedDiameter, 270, 90)
		path.AddArc(r.Right - usedDiameter, r.Bottom - usedDiameter, usedDiameter, usedDiameter, 0, 90)
		path.AddArc(r.X, r.Bottom - usedDiameter, usedDiameter, usedDiameter, 90, 90)
		path.CloseFigure()
		Return path
	End Function

End Class
