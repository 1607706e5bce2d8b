' Stand-in for event-argument classes of DevComponents.DotNetBar (commercial WinForms control library, not available here).
' The program only names these as handler parameter types and reads no member of them.
Namespace DevComponents.DotNetBar

    ' Passed with ExpandablePanel.ExpandedChanged.
    Public Class ExpandedChangeEventArgs
        Inherits EventArgs
    End Class

    ' Only the parameter type of a handler that nothing raises (PrFormSell.Buttons.vb TabControl2_SelectedTabChanged).
    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
    End Class

End Namespace
