' Stand-in for the Internet Explorer ActiveX control, which can't be had here. It renders no
' HTML: Navigate shows the text of the file that the path names.
Namespace AxSHDocVw

    Public Class AxWebBrowser
        Inherits System.Windows.Forms.TextBox
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
            Me.Multiline = True
            Me.ReadOnly = True
            Me.ScrollBars = System.Windows.Forms.ScrollBars.Both
        End Sub

        ' The control keeps no persisted state; the form's resources hold none for it.
        Public Property OcxState As System.Windows.Forms.AxHost.State

        Public Sub Navigate(ByVal url As String)
            If System.IO.File.Exists(url) Then
                Text = System.IO.File.ReadAllText(url)
            Else
                Text = "The page cannot be displayed: " & url
            End If
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
