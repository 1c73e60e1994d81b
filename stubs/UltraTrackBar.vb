' Stand-in for the Infragistics track bar (a commercial WinForms library that no package registry
' here serves). Own code, written from Form2's callers: a System.Windows.Forms.TrackBar framed by
' a panel, so that both colours of its Appearance show.
Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraTrackBar
        Inherits Panel

        Private ReadOnly _bar As New TrackBar With {.Dock = DockStyle.Fill, .TickStyle = TickStyle.None}
        Private ReadOnly _appearance As New TrackBarAppearance(Me)
        Private _keepingInRange As Boolean

        ''' <summary>Raised only when the value changes.</summary>
        Public Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New()
            Padding = New Padding(3)
            Controls.Add(_bar)
            AddHandler _bar.ValueChanged, Sub(sender, e) If Not _keepingInRange Then RaiseEvent ValueChanged(Me, e)
        End Sub

        ''' <summary>Throws, as TrackBar does, for a value outside Minimum..Maximum.</summary>
        Public Property Value As Integer
            Get
                Return _bar.Value
            End Get
            Set(ByVal value As Integer)
                _bar.Value = value
            End Set
        End Property

        Public Property Minimum As Integer
            Get
                Return _bar.Minimum
            End Get
            Set(ByVal value As Integer)
                _bar.Minimum = value
                KeepInRange()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _bar.Maximum
            End Get
            Set(ByVal value As Integer)
                _bar.Maximum = value
                KeepInRange()
            End Set
        End Property

        ''' <summary>Moves the value into a new range without raising ValueChanged, as .NET's TrackBar does.</summary>
        Private Sub KeepInRange()
            _keepingInRange = True
            _bar.Value = Math.Min(Math.Max(_bar.Value, _bar.Minimum), _bar.Maximum)
            _keepingInRange = False
        End Sub

        Public ReadOnly Property Appearance As TrackBarAppearance
            Get
                Return _appearance
            End Get
        End Property

        Public Class TrackBarAppearance
            Private ReadOnly _owner As UltraTrackBar

            Friend Sub New(ByVal owner As UltraTrackBar)
                _owner = owner
            End Sub

            ''' <summary>The colour of the bar itself.</summary>
            Public Property BackColor As Color
                Get
                    Return _owner._bar.BackColor
                End Get
                Set(ByVal value As Color)
                    _owner._bar.BackColor = value
                End Set
            End Property

            ''' <summary>The colour of the frame around the bar.</summary>
            Public Property BackColor2 As Color
                Get
                    Return _owner.BackColor
                End Get
                Set(ByVal value As Color)
                    _owner.BackColor = value
                End Set
            End Property
        End Class
    End Class

End Namespace
