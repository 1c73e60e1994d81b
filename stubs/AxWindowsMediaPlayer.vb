' Stand-in for the ActiveX Windows Media Player control, which needs COM and a media renderer
' that this program does not rebuild. It plays nothing: play() and stop() change a playing state
' that the control shows as text and that a caller can read.
Namespace AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits Label

        Private ReadOnly _ctlcontrols As New WMPControls(Me)
        Private _playing As Boolean

        Public Sub New()
            TextAlign = ContentAlignment.MiddleCenter
            BorderStyle = BorderStyle.FixedSingle
            Playing = False
        End Sub

        Public ReadOnly Property Ctlcontrols As WMPControls
            Get
                Return _ctlcontrols
            End Get
        End Property

        Public Property Playing As Boolean
            Get
                Return _playing
            End Get
            Private Set(ByVal value As Boolean)
                _playing = value
                Text = If(value, "Video playing", "Video stopped")
            End Set
        End Property

        Public Class WMPControls
            Private ReadOnly _owner As AxWindowsMediaPlayer

            Friend Sub New(ByVal owner As AxWindowsMediaPlayer)
                _owner = owner
            End Sub

            Public Sub play()
                _owner.Playing = True
            End Sub

            Public Sub [stop]()
                _owner.Playing = False
            End Sub
        End Class
    End Class

End Namespace
