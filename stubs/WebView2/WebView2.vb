' Stand-in for Microsoft.Web.WebView2 (the Edge browser control; its native loader cannot run under Mono):
' the WinForms control shows, in a read-only text box, the address it was sent to (Source) or the HTML given to
' CoreWebView2.NavigateToString. EnsureCoreWebView2Async completes at once.
Namespace Microsoft.Web.WebView2.WinForms

    Public Class WebView2
        Inherits Control

        Private ReadOnly _view As New TextBox() With {.ReadOnly = True, .Multiline = True, .WordWrap = True,
                                                       .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill}
        Private _source As Uri
        Private _core As Global.Microsoft.Web.WebView2.Core.CoreWebView2

        Public Sub New()
            Controls.Add(_view)
        End Sub

        Public Property Source As Uri
            Get
                Return _source
            End Get
            Set(value As Uri)
                _source = value
                ShowContent(If(value Is Nothing, "", value.ToString()))
            End Set
        End Property

        ' Nothing until EnsureCoreWebView2Async has been called.
        Public ReadOnly Property CoreWebView2 As Global.Microsoft.Web.WebView2.Core.CoreWebView2
            Get
                Return _core
            End Get
        End Property

        Public Function EnsureCoreWebView2Async(environment As Object, options As Object) As System.Threading.Tasks.Task
            If _core Is Nothing Then _core = New Global.Microsoft.Web.WebView2.Core.CoreWebView2(Me)
            Return System.Threading.Tasks.Task.FromResult(True)
        End Function

        Friend Sub ShowContent(content As String)
            _view.Text = If(content, "")
        End Sub

    End Class

End Namespace

Namespace Microsoft.Web.WebView2.Core

    Public Class CoreWebView2
        Private ReadOnly _owner As Global.Microsoft.Web.WebView2.WinForms.WebView2

        Friend Sub New(owner As Global.Microsoft.Web.WebView2.WinForms.WebView2)
            _owner = owner
        End Sub

        Public Sub NavigateToString(htmlContent As String)
            _owner.ShowContent(htmlContent)
        End Sub
    End Class

End Namespace
