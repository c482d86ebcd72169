' Stand-in replacement for the commercial Janus WinForms controls (Janus.Windows.ButtonBar), which can't be had here.
' Only the members the program uses: a scrolling column of group headers, each over a button per item;
' clicking an item raises ItemClick.

Imports System.ComponentModel

Namespace Janus.Windows.ButtonBar

    Public Enum SelectionArea
        Items
        Groups
    End Enum

    Public Enum VisualStyle
        Standard
        Office2003
        Office2007
    End Enum

    Public Enum Office2007ColorScheme
        [Default]
        Blue
        Black
        Silver
        Custom
        Managed
    End Enum

    Public Class ItemEventArgs
        Inherits EventArgs

        Public Sub New(item As ButtonBarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As ButtonBarItem
    End Class

    Public Class ItemsStateStyles
        Public ReadOnly Property FormatStyle As New Global.Janus.Windows.EditControls.UIFormatStyle
    End Class

    Public Class ButtonBarItem
        Private _text As String = ""
        Private _image As Image
        Friend Group As ButtonBarGroup

        Public Property Key As String = ""

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If Group IsNot Nothing Then Group.Changed()
        End Sub
    End Class

    Public Class ButtonBarItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of ButtonBarItem)

        Private ReadOnly _group As ButtonBarGroup

        Friend Sub New(group As ButtonBarGroup)
            _group = group
        End Sub

        Default Public Overloads ReadOnly Property Item(key As String) As ButtonBarItem
            Get
                Return Me.FirstOrDefault(Function(i) i.Key = key)
            End Get
        End Property

        Public Sub AddRange(items() As ButtonBarItem)
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As ButtonBarItem)
            MyBase.InsertItem(index, item)
            item.Group = _group
            _group.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _group.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _group.Changed()
        End Sub
    End Class

    Public Class ButtonBarGroup
        Private _text As String = ""
        Friend Bar As ButtonBar

        Public Sub New()
            Items = New ButtonBarItemCollection(Me)
        End Sub

        Public ReadOnly Property Items As ButtonBarItemCollection
        Public Property Key As String = ""

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If Bar IsNot Nothing Then Bar.Rebuild()
        End Sub
    End Class

    Public Class ButtonBarGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of ButtonBarGroup)

        Private ReadOnly _bar As ButtonBar

        Friend Sub New(bar As ButtonBar)
            _bar = bar
        End Sub

        Default Public Overloads ReadOnly Property Item(key As String) As ButtonBarGroup
            Get
                Return Me.FirstOrDefault(Function(g) g.Key = key)
            End Get
        End Property

        Public Sub AddRange(groups() As ButtonBarGroup)
            For Each g In groups
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As ButtonBarGroup)
            MyBase.InsertItem(index, item)
            item.Bar = _bar
            _bar.Rebuild()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _bar.Rebuild()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _bar.Rebuild()
        End Sub
    End Class

    Public Class ButtonBar
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Private _initializing As Boolean
        Private _selected As ButtonBarItem

        Public Sub New()
            FlowDirection = FlowDirection.TopDown
            WrapContents = False
            AutoScroll = True
            Groups = New ButtonBarGroupCollection(Me)
        End Sub

        Public ReadOnly Property Groups As ButtonBarGroupCollection
        Public ReadOnly Property ItemsStateStyles As New ItemsStateStyles
        ''' <summary>
        ''' In this stub SelectionArea, VisualStyle and Office2007ColorScheme are only stored.
        ''' Rebuild never reads them, so the bar looks the same whatever they hold, unlike Janus,
        ''' which paints the bar in the chosen visual style and colour scheme.
        ''' </summary>
        Public Property SelectionArea As SelectionArea
        Public Property ShadowOnHover As Boolean
        Public Property VisualStyle As VisualStyle
        Public Property KeepSelection As Boolean = True
        Public Property Office2007CustomColor As Color = Color.Empty
        Public Property Office2007ColorScheme As Office2007ColorScheme

        Public Event ItemClick As EventHandler(Of ItemEventArgs)

        ''' <summary>Makes a header per group and a button per item.</summary>
        Friend Sub Rebuild()
            If _initializing Then Return
            SuspendLayout()
            For Each c In Controls.Cast(Of Control)().ToList()
                c.Dispose()
            Next
            Controls.Clear()
            ' Office2007CustomColor colours the group headers here whenever it is set, whatever
            ' Office2007ColorScheme holds, unlike Janus, which uses the custom colour only with
            ' the Custom scheme.
            Dim headerBack = If(Office2007CustomColor.IsEmpty, SystemColors.ControlDark, Office2007CustomColor)
            Dim itemFore = ItemsStateStyles.FormatStyle.ForeColor
            For Each g In Groups
                Controls.Add(New Label With {.Text = g.Text, .AutoSize = False, .Height = 24, .Margin = New Padding(0),
                                             .TextAlign = ContentAlignment.MiddleLeft, .BackColor = headerBack, .ForeColor = Color.White,
                                             .Font = New Font(Font, FontStyle.Bold)})
                For Each i In g.Items
                    Dim item = i
                    Dim b As New Button With {.Text = i.Text, .Image = i.Image, .FlatStyle = FlatStyle.Flat, .Margin = New Padding(0),
                                              .TextImageRelation = If(i.Image Is Nothing, TextImageRelation.Overlay, TextImageRelation.ImageAboveText),
                                              .Height = If(i.Image Is Nothing, 28, i.Image.Height + 28), .Tag = i}
                    b.FlatAppearance.BorderSize = 0
                    If ShadowOnHover Then b.FlatAppearance.MouseOverBackColor = SystemColors.ControlLight
                    If Not itemFore.IsEmpty Then b.ForeColor = itemFore
                    If KeepSelection AndAlso item Is _selected Then b.BackColor = SystemColors.Highlight
                    AddHandler b.Click, Sub() OnItemClick(item)
                    Controls.Add(b)
                Next
            Next
            SizeChildren()
            ResumeLayout()
        End Sub

        Private Sub OnItemClick(item As ButtonBarItem)
            If KeepSelection Then
                _selected = item
                For Each b In Controls.OfType(Of Button)()
                    b.BackColor = If(b.Tag Is item, SystemColors.Highlight, SystemColors.Control)
                Next
            End If
            RaiseEvent ItemClick(Me, New ItemEventArgs(item))
        End Sub

        Private Sub SizeChildren()
            Dim w = ClientSize.Width - If(VerticalScroll.Visible, SystemInformation.VerticalScrollBarWidth, 0)
            For Each c As Control In Controls
                c.Width = Math.Max(0, w)
            Next
        End Sub

        Protected Overrides Sub OnClientSizeChanged(e As EventArgs)
            MyBase.OnClientSizeChanged(e)
            SizeChildren()
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebuild()
        End Sub
    End Class

End Namespace
