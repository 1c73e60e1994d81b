' Stand-in for the Infragistics tab control (a commercial WinForms library that no package
' registry here serves). Own code, written from Form2's callers: a TabControl whose tabs keep
' their Index, can be hidden, and raise ActiveTabChanging, ActiveTabChanged and
' SelectedTabChanged when one is selected, in code or by a click on its header.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Linq

Namespace Infragistics.Win.UltraWinTabControl

    Public Class UltraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly _tabs As New UltraTabsCollection(Me)
        Private _activeTab As UltraTab
        Private _showing As Boolean

        Public Event ActiveTabChanging(ByVal sender As Object, ByVal e As ActiveTabChangingEventArgs)
        Public Event ActiveTabChanged(ByVal sender As Object, ByVal e As ActiveTabChangedEventArgs)
        Public Event SelectedTabChanged(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs)

        Public ReadOnly Property Tabs As UltraTabsCollection
            Get
                Return _tabs
            End Get
        End Property

        ''' <summary>Nothing until the first tab is selected.</summary>
        Public ReadOnly Property ActiveTab As UltraTab
            Get
                Return _activeTab
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Selects the first tab once the designer has built the control.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _activeTab Is Nothing AndAlso _tabs.Count > 0 Then SelectTab(_tabs(0))
        End Sub

        Friend Overloads Sub SelectTab(ByVal tab As UltraTab)
            If tab Is _activeTab Then Return
            RaiseEvent ActiveTabChanging(Me, New ActiveTabChangingEventArgs())
            _activeTab = tab
            ShowPages(Sub() If tab.Visible Then MyBase.SelectedTab = tab.TabPage)
            RaiseEvent ActiveTabChanged(Me, New ActiveTabChangedEventArgs())
            RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs())
        End Sub

        ''' <summary>Changes the pages shown without taking it for a header click.</summary>
        Friend Sub ShowPages(ByVal change As Action)
            Dim was As Boolean = _showing
            _showing = True
            Try
                change()
            Finally
                _showing = was
            End Try
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _showing OrElse MyBase.SelectedTab Is Nothing Then Return
            Dim clicked As UltraTab = _tabs.First(Function(tab) tab.TabPage Is MyBase.SelectedTab)
            SelectTab(clicked)
        End Sub
    End Class

    Public Class UltraTabsCollection
        Inherits Collection(Of UltraTab)

        Private ReadOnly _owner As UltraTabControl

        Friend Sub New(ByVal owner As UltraTabControl)
            _owner = owner
        End Sub

        Public Overloads Function Add(ByVal text As String) As UltraTab
            Dim tab As New UltraTab(_owner, Count, text)
            MyBase.Add(tab)
            _owner.ShowPages(Sub() _owner.TabPages.Add(tab.TabPage))
            Return tab
        End Function
    End Class

    Public Class UltraTab
        Private ReadOnly _owner As UltraTabControl
        Private ReadOnly _index As Integer
        Private ReadOnly _tabPage As UltraTabPageControl
        Private _visible As Boolean = True

        Friend Sub New(ByVal owner As UltraTabControl, ByVal index As Integer, ByVal text As String)
            _owner = owner
            _index = index
            _tabPage = New UltraTabPageControl With {.Text = text}
        End Sub

        ''' <summary>The tab's place in Tabs, hidden or not.</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return _index
            End Get
        End Property

        Public ReadOnly Property TabPage As UltraTabPageControl
            Get
                Return _tabPage
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return _owner.ActiveTab Is Me
            End Get
            Set(ByVal value As Boolean)
                If value Then _owner.SelectTab(Me)
            End Set
        End Property

        ''' <summary>Hides the header and page, or shows them again in their place.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                If value = _visible Then Return
                _visible = value
                _owner.ShowPages(
                    Sub()
                        If Not value Then
                            _owner.TabPages.Remove(_tabPage)
                            Return
                        End If
                        Dim place As Integer = 0
                        For i As Integer = 0 To _index - 1
                            If _owner.Tabs(i).Visible Then place += 1
                        Next
                        _owner.TabPages.Insert(place, _tabPage)
                        If _owner.ActiveTab IsNot Nothing AndAlso _owner.ActiveTab.Visible Then _owner.SelectedTab = _owner.ActiveTab.TabPage
                    End Sub)
            End Set
        End Property
    End Class

    Public Class UltraTabPageControl
        Inherits TabPage
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    ''' <summary>
    ''' These event arguments are empty: a handler can neither read the tab nor set Cancel, so
    ''' ActiveTabChanging never stops SelectTab. In Infragistics, the ActiveTabChanging arguments
    ''' carry the tab and a Cancel flag that keeps the old tab.
    ''' </summary>
    Public Class ActiveTabChangingEventArgs
        Inherits EventArgs
    End Class

    Public Class ActiveTabChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
    End Class

End Namespace
