' Stand-in for DevComponents.DotNetBar.Controls.ProgressBarX (commercial WinForms control library, not available here):
' a small painted bar with Maximum/Value/Step/Increment that shows its Text when TextVisible. Value is kept within 0..Maximum.
Namespace DevComponents.DotNetBar.Controls

    Public Class ProgressBarX
        Inherits Control

        Private _maximum As Integer = 100
        Private _value As Integer

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw, True)
        End Sub

        ''' <summary>
        ''' OnPaint reads only BackColor of this style. Its border, corner and padding settings are
        ''' kept but never drawn, unlike DotNetBar, where the ElementStyle draws them around the
        ''' bar.
        ''' </summary>
        Public ReadOnly Property BackgroundStyle As New ElementStyle()
        Public Property Style As eDotNetBarStyle
        Public Property [Step] As Integer = 1
        Public Property TextVisible As Boolean

        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(value As Integer)
                _maximum = Math.Max(0, value)
                Me.Value = _value
                Redraw()
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                Dim v As Integer = Math.Min(Math.Max(0, value), _maximum)
                If v = _value Then Return
                _value = v
                Redraw()
            End Set
        End Property

        Public Sub Increment(value As Integer)
            Me.Value = _value + value
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Redraw()
        End Sub

        ' Repaints at once, so the bar moves while the caller's loop keeps the UI thread busy.
        Private Sub Redraw()
            Invalidate()
            If IsHandleCreated AndAlso Visible Then Update()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As Rectangle = ClientRectangle
            e.Graphics.Clear(If(BackgroundStyle.BackColor.IsEmpty, SystemColors.Control, BackgroundStyle.BackColor))
            If _maximum > 0 AndAlso _value > 0 Then
                Dim w As Integer = CInt(CLng(r.Width) * _value \ _maximum)
                e.Graphics.FillRectangle(SystemBrushes.Highlight, New Rectangle(r.X, r.Y, w, r.Height))
            End If
            e.Graphics.DrawRectangle(SystemPens.ControlDark, New Rectangle(r.X, r.Y, r.Width - 1, r.Height - 1))
            If TextVisible AndAlso Not String.IsNullOrEmpty(Text) Then
                Using tb As New SolidBrush(ForeColor),
                      sf As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    e.Graphics.DrawString(Text, Font, tb, r, sf)
                End Using
            End If
        End Sub

    End Class

End Namespace
