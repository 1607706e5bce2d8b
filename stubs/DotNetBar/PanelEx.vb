' Stand-in for DevComponents.DotNetBar.PanelEx (commercial WinForms control library, not available here):
' a plain WinForms Panel whose background is filled with Style.BackColor1 when that colour is set; the other style members are kept only.
Namespace DevComponents.DotNetBar

    Public Class PanelEx
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property CanvasColor As Color = Color.Empty
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color = Color.Empty
        Public ReadOnly Property Style As New ItemStyle()
        Public ReadOnly Property StyleMouseDown As New ItemStyle()

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Dim c As Color = Style.BackColor1.Color
            If Not c.IsEmpty AndAlso c.A > 0 Then
                Using b As New SolidBrush(c)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
        End Sub

    End Class

End Namespace
