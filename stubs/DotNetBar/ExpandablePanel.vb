' Stand-in for DevComponents.DotNetBar.ExpandablePanel (commercial WinForms control library, not available here):
' a PanelEx with a title strip of TitleHeight pixels showing TitleText (the panel's Text). Collapsed, it shrinks to the title strip
' (hiding its controls when HideControlsWhenCollapsed); a click on the strip toggles Expanded when ExpandOnTitleClick.
Namespace DevComponents.DotNetBar

    Public Class ExpandablePanel
        Inherits PanelEx

        Private _expanded As Boolean = True
        Private _expandedHeight As Integer
        Private ReadOnly _hidden As New List(Of Control)

        Public Event ExpandedChanged(sender As Object, e As ExpandedChangeEventArgs)

        ''' <summary>
        ''' AnimationTime is only stored; Expanded changes Height at once here, while DotNetBar's
        ''' ExpandablePanel animates the collapse and expand over that many milliseconds.
        ''' </summary>
        Public Property AnimationTime As Integer
        Public Property ExpandOnTitleClick As Boolean
        Public Property HideControlsWhenCollapsed As Boolean
        Public ReadOnly Property TitleStyle As New ItemStyle()

        Private _titleHeight As Integer = 26
        Public Property TitleHeight As Integer
            Get
                Return _titleHeight
            End Get
            Set(value As Integer)
                _titleHeight = Math.Max(0, value)
                If Not _expanded Then Height = _titleHeight
                Invalidate()
            End Set
        End Property

        ' The title shows the panel's Text.
        Public Property TitleText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                If value = _expanded Then Return
                _expanded = value
                If value Then
                    Height = _expandedHeight
                    For Each c As Control In _hidden
                        c.Visible = True
                    Next
                    _hidden.Clear()
                Else
                    _expandedHeight = Height
                    If HideControlsWhenCollapsed Then
                        For Each c As Control In Controls
                            If c.Visible Then
                                c.Visible = False
                                _hidden.Add(c)
                            End If
                        Next
                    End If
                    Height = _titleHeight
                End If
                Invalidate()
                RaiseEvent ExpandedChanged(Me, New ExpandedChangeEventArgs())
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _titleHeight <= 0 Then Return
            Dim r As New Rectangle(0, 0, Width, _titleHeight)
            Dim back As Color = TitleStyle.BackColor1.Color
            If back.IsEmpty Then back = SystemColors.ActiveCaption
            Dim fore As Color = TitleStyle.ForeColor.Color
            If fore.IsEmpty Then fore = SystemColors.ActiveCaptionText
            Using b As New SolidBrush(back), tb As New SolidBrush(fore),
                  sf As New StringFormat() With {.Alignment = TitleStyle.Alignment, .LineAlignment = StringAlignment.Center}
                e.Graphics.FillRectangle(b, r)
                e.Graphics.DrawString(Text, If(TitleStyle.Font, Font), tb, r, sf)
            End Using
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If ExpandOnTitleClick AndAlso e.Y < _titleHeight Then Expanded = Not Expanded
        End Sub

    End Class

End Namespace
