' Stand-in for AxSHDocVw.AxWebBrowser, the embedded Internet Explorer control, which can't be
' had here. It renders nothing: it shows the address it was last told to navigate to.
Namespace AxSHDocVw

    Public Class AxWebBrowser
        Inherits Label
        Implements System.ComponentModel.ISupportInitialize

        Public Property ContainingControl As ContainerControl
        Public Property OcxState As AxHost.State

        Public Sub Navigate(ByVal url As String)
            Text = url
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
