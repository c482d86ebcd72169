' Stand-in replacement for the commercial Janus WinForms controls (Janus.Windows.UI.Tab), which can't be had here.
' Only the members the program uses, built on the WinForms TabControl and TabPage.

Imports System.ComponentModel

Namespace Janus.Windows.UI.Tab

    ''' <summary>
    ''' Keeps a full list of pages, hidden ones included, and shows in the underlying WinForms
    ''' TabControl only those whose TabVisible is True. Adding or removing a page through TabPages,
    ''' or changing a page's TabVisible, calls SyncPages. SyncPages drops unwanted pages from the
    ''' base control, inserts the wanted ones in list order, and restores the earlier selection if
    ''' that page is still shown. The _syncing flag silences SelectedTabChanged during that work,
    ''' and the event is raised once afterwards if the selection changed. SelectedIndex and a page's
    ''' Index count in the full list, not among the shown tabs.
    ''' </summary>
    Public Class TabEventArgs
        Inherits EventArgs

        Public Sub New(page As UITabPage)
            Me.Page = page
        End Sub

        Public ReadOnly Property Page As UITabPage
    End Class

    ''' <summary>
    ''' Every page of a UITab, hidden ones (TabVisible = False) included. The TabControl under it shows
    ''' the visible ones in this order; Index and SelectedIndex count in this list.
    ''' </summary>
    Public Class UITabPageCollection
        Implements IEnumerable

        Private ReadOnly _owner As UITab
        Private ReadOnly _list As New List(Of UITabPage)

        Friend Sub New(owner As UITab)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UITabPage
            Get
                Return _list(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(key As String) As UITabPage
            Get
                Return _list.FirstOrDefault(Function(p) p.Name = key)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Sub Add(page As UITabPage)
            AddRange({page})
        End Sub

        Public Sub AddRange(pages() As UITabPage)
            For Each p In pages
                If p Is Nothing OrElse _list.Contains(p) Then Continue For
                _list.Add(p)
                p.Owner = _owner
            Next
            _owner.SyncPages()
        End Sub

        Public Sub Remove(page As UITabPage)
            If _list.Remove(page) Then
                page.Owner = Nothing
                _owner.SyncPages()
            End If
        End Sub

        Public Function Contains(page As UITabPage) As Boolean
            Return _list.Contains(page)
        End Function

        Public Function IndexOf(page As UITabPage) As Integer
            Return _list.IndexOf(page)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class UITabPage
        Inherits TabPage

        Private _tabVisible As Boolean = True
        Friend Owner As UITab

        Public Sub New()
        End Sub

        Public Sub New(text As String)
            MyBase.New(text)
        End Sub

        ''' <summary>False hides the tab of the page (it stays in its UITab's TabPages).</summary>
        Public Property TabVisible As Boolean
            Get
                Return _tabVisible
            End Get
            Set(value As Boolean)
                If _tabVisible = value Then Return
                _tabVisible = value
                If Owner IsNot Nothing Then Owner.SyncPages()
            End Set
        End Property

        ''' <summary>Position of the page in its UITab's TabPages (-1 when in none).</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.TabPages.IndexOf(Me))
            End Get
        End Property
    End Class

    Public Class UITab
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly _pages As UITabPageCollection
        Private _syncing As Boolean

        Public Sub New()
            _pages = New UITabPageCollection(Me)
        End Sub

        Public Shadows ReadOnly Property TabPages As UITabPageCollection
            Get
                Return _pages
            End Get
        End Property

        Public Shadows Property SelectedTab As UITabPage
            Get
                Return TryCast(MyBase.SelectedTab, UITabPage)
            End Get
            Set(value As UITabPage)
                If value IsNot Nothing AndAlso Not value.TabVisible Then Return
                MyBase.SelectedTab = value
            End Set
        End Property

        ''' <summary>Index of the selected page in TabPages (-1 if none).</summary>
        Public Shadows Property SelectedIndex As Integer
            Get
                Dim page = SelectedTab
                Return If(page Is Nothing, -1, _pages.IndexOf(page))
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < _pages.Count Then SelectedTab = _pages(value)
            End Set
        End Property

        Public Property VisualStyleManager As Global.Janus.Windows.Common.VisualStyleManager
        Public Property Office2007ColorScheme As Global.Janus.Windows.UI.Office2007ColorScheme
        Public Property ShowFocusRectangle As Boolean = True

        Public Event SelectedTabChanged As EventHandler(Of TabEventArgs)

        Protected Overrides ReadOnly Property ShowFocusCues As Boolean
            Get
                Return ShowFocusRectangle AndAlso MyBase.ShowFocusCues
            End Get
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not _syncing Then RaiseEvent SelectedTabChanged(Me, New TabEventArgs(SelectedTab))
        End Sub

        ''' <summary>Shows the pages of TabPages whose TabVisible is True, in their order.</summary>
        Friend Sub SyncPages()
            Dim wanted = _pages.Cast(Of UITabPage)().Where(Function(p) p.TabVisible).ToList()
            Dim selected = MyBase.SelectedTab
            _syncing = True
            Try
                For Each p In MyBase.TabPages.Cast(Of TabPage)().ToList()
                    If Not wanted.Contains(TryCast(p, UITabPage)) Then MyBase.TabPages.Remove(p)
                Next
                For i = 0 To wanted.Count - 1
                    If i < MyBase.TabPages.Count AndAlso MyBase.TabPages(i) Is wanted(i) Then Continue For
                    If MyBase.TabPages.Contains(wanted(i)) Then MyBase.TabPages.Remove(wanted(i))
                    MyBase.TabPages.Insert(i, wanted(i))
                Next
                If selected IsNot Nothing AndAlso MyBase.TabPages.Contains(selected) Then MyBase.SelectedTab = selected
            Finally
                _syncing = False
            End Try
            If MyBase.SelectedTab IsNot selected Then OnSelectedIndexChanged(EventArgs.Empty)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
