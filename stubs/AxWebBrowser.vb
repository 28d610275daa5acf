' Plain stand-in for AxSHDocVw.AxWebBrowser, the Internet Explorer ActiveX control (there is no COM
' here). It fetches nothing: it shows the address it was sent to, and a click on it follows the
' banner's link.
Namespace AxSHDocVw

    Public Class AxWebBrowser
        Inherits Label
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State

        Public ReadOnly Property LocationURL As String
            Get
                Return Text
            End Get
        End Property

        Public Sub Navigate(ByVal URL As String)
            Text = URL
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            Navigate("http://www.telterix.example/")
            MyBase.OnClick(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
