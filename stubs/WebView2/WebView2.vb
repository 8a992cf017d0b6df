' Stand-in for Microsoft's WebView2 browser control (Microsoft.Web.WebView2), whose WinForms control
' crashes under Mono. It renders no page: it shows the current address as its text and writes one
' line to standard output for each navigation, script, stop and go-forward that a form asks of it.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Threading.Tasks
Imports System.Windows.Forms

Namespace Microsoft.Web.WebView2.WinForms
    Public Class WebView2
        Inherits Control
        Implements ISupportInitialize

        Public Property AllowExternalDrop As Boolean
        Public Property CreationProperties As Object
        Public Property DefaultBackgroundColor As Color
        Public Property ZoomFactor As Double = 1.0R
        Public ReadOnly Property CoreWebView2 As Core.CoreWebView2

        ''' <summary>Setting it navigates, creating the core first when there is none.</summary>
        Public WriteOnly Property Source As Uri
            Set(value As Uri)
                EnsureCoreWebView2Async(Nothing)
                CoreWebView2.Navigate(value.ToString())
            End Set
        End Property

        Public Function EnsureCoreWebView2Async(environment As Core.CoreWebView2Environment) As Task
            If CoreWebView2 Is Nothing Then _CoreWebView2 = New Core.CoreWebView2(Me)
            Return Task.CompletedTask
        End Function

        Public Function ExecuteScriptAsync(script As String) As Task(Of String)
            Return CoreWebView2.ExecuteScriptAsync(script)
        End Function

        Public Sub GoForward()
            Console.WriteLine("WebView2 go-forward")
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(DefaultBackgroundColor)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Microsoft.Web.WebView2.Core
    Public Class CoreWebView2Environment
    End Class

    Public Class CoreWebView2
        Private ReadOnly view As WinForms.WebView2

        Friend Sub New(view As WinForms.WebView2)
            Me.view = view
        End Sub

        Public Sub Navigate(uri As String)
            Console.WriteLine("WebView2 navigate " & uri)
            view.Text = uri
        End Sub

        Public Sub [Stop]()
            Console.WriteLine("WebView2 stop")
        End Sub

        ''' <summary>Completes with "null", what a browser gives for a script with no result.</summary>
        Public Function ExecuteScriptAsync(script As String) As Task(Of String)
            Console.WriteLine("WebView2 script " & script)
            Return Task.FromResult("null")
        End Function
    End Class
End Namespace
