' Stand-in for DevComponents.DotNetBar.Controls.TextBoxX (commercial WinForms control library, not available here):
' a plain WinForms TextBox; the border style and the other DotNetBar members are kept as plain properties.
Namespace DevComponents.DotNetBar.Controls

    Public Class TextBoxX
        Inherits TextBox

        Public ReadOnly Property Border As New ElementStyle()
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property PreventEnterBeep As Boolean
        Public Property WatermarkImageAlignment As ContentAlignment = ContentAlignment.MiddleRight

    End Class

End Namespace
