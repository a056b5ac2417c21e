' Stand-in for Windows Media Player's ActiveX control (a COM renderer, not on this machine).
' It renders no video: it holds the members that the program calls and shows the file it plays.
Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Label
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As AxHost.State
        Public Property windowlessVideo As Boolean
        Public Property URL As String = ""
        Public ReadOnly Property Ctlcontrols As New Bediening(Me)

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Class Bediening
            Private ReadOnly Speler As AxWindowsMediaPlayer

            Public Sub New(speler As AxWindowsMediaPlayer)
                Me.Speler = speler
            End Sub

            Public Sub play()
                Speler.Text = "Speelt: " & Speler.URL
            End Sub
        End Class
    End Class
End Namespace
