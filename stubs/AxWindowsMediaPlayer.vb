' Stand-in for the Windows Media Player ActiveX control, which is COM and cannot be had here.
' It plays nothing: setting URL writes the URL to standard output, so a run shows which sound
' was asked for.
Namespace Global.AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As AxHost.State

        Private myUrl As String

        Public Property URL As String
            Get
                Return myUrl
            End Get
            Set(ByVal value As String)
                myUrl = value
                Console.WriteLine(value)
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
