' Stand-in for the WebView2 control and its environment (the Edge renderer doesn't run here):
' it fetches nothing and draws the address in Source, so the screen shows what a panel would load.
Imports System.Drawing
Imports System.Threading.Tasks
Imports System.Windows.Forms

Namespace Microsoft.Web.WebView2.Core
    Public Class CoreWebView2Environment
        Private Sub New()
        End Sub

        Public Shared Function CreateAsync(Optional browserExecutableFolder As String = Nothing, Optional userDataFolder As String = Nothing, Optional options As Object = Nothing) As Task(Of CoreWebView2Environment)
            Return Task.FromResult(New CoreWebView2Environment())
        End Function
    End Class
End Namespace

Namespace Microsoft.Web.WebView2.WinForms
    Public Class WebView2
        Inherits Control

        Private _source As Uri

        Public Property Source As Uri
            Get
                Return _source
            End Get
            Set(value As Uri)
                _source = value
                Invalidate()
            End Set
        End Property

        Public Function EnsureCoreWebView2Async(Optional environment As Core.CoreWebView2Environment = Nothing) As Task
            Return Task.CompletedTask
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(Color.White)
            Dim centre As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            If _source IsNot Nothing Then e.Graphics.DrawString(_source.AbsoluteUri, Font, Brushes.Black, ClientRectangle, centre)
        End Sub
    End Class
End Namespace
