' Stand-in for DevComponents.DotNetBar.Keyboard.TouchKeyboard (commercial on-screen keyboard component, not available here):
' a component that keeps its layout properties; showing and hiding the keyboard do nothing (the program runs with a real keyboard).
Namespace DevComponents.DotNetBar.Keyboard

    Public Class TouchKeyboard
        Inherits System.ComponentModel.Component

        Public Property FloatingLocation As Point
        Public Property FloatingSize As Size
        Public Property Location As Point
        Public Property Size As Size
        Public Property Text As String = ""
        Public Property TouchEnabled As Boolean

        Public Sub ShowKeyboard(target As Control, style As TouchKeyboardStyle)
        End Sub

        Public Sub HideKeyboard()
        End Sub

    End Class

End Namespace
