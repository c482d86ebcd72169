' Stand-in replacement for the commercial Janus WinForms controls (Janus.Windows.UI.Dock), which can't be had here.
' Only the members the program uses, built on WinForms panels: a panel shows its inner container under an
' optional caption; a panel group lays out its open panels as tiles or as tabs; the manager docks the groups
' into the form as the designer's dock information says. Panels are not floated or dragged.

Imports System.ComponentModel

Namespace Janus.Windows.UI.Dock

    Public Enum PanelGroupStyle
        [Default]
        Tab
        HorizontalTiles
        VerticalTiles
    End Enum

    Public Enum PanelDockStyle
        Left
        Right
        Top
        Bottom
        Fill
    End Enum

    Public Enum PanelVisualStyle
        Standard
        Office2003
        Office2007
    End Enum

    Public Class UIPanelCollection
        Inherits System.Collections.ObjectModel.Collection(Of UIPanelBase)

        Private ReadOnly _group As UIPanelGroup

        Friend Sub New(group As UIPanelGroup)
            _group = group
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As UIPanelBase
            Get
                Return Me.FirstOrDefault(Function(p) p.Name = name)
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As UIPanelBase)
            MyBase.InsertItem(index, item)
            If _group IsNot Nothing Then _group.PanelAdded(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            If _group IsNot Nothing Then _group.PanelRemoved(item)
        End Sub

        ''' <summary>The panel with the given Id here or in a group below (Nothing if none).</summary>
        Friend Function Find(id As Guid) As UIPanelBase
            For Each p In Me
                If p.Id = id Then Return p
                Dim g = TryCast(p, UIPanelGroup)
                If g IsNot Nothing Then
                    Dim found = g.Panels.Find(id)
                    If found IsNot Nothing Then Return found
                End If
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>A dock panel: a caption bar (unless CaptionVisible is False) over its content.</summary>
    Public Class UIPanelBase
        Inherits Panel
        Implements ISupportInitialize

        Private Const CaptionHeight As Integer = 22
        Private _closed As Boolean
        Private _captionVisible As Global.Janus.Windows.UI.InheritableBoolean = Global.Janus.Windows.UI.InheritableBoolean.Default
        Friend Group As UIPanelGroup
        ''' <summary>Share of the group's room (from the dock info, else the designer size).</summary>
        Friend Weight As Integer

        Public Sub New()
            DoubleBuffered = True
            UpdateCaption()
        End Sub

        Public Property Id As Guid

        Public Property Closed As Boolean
            Get
                Return _closed
            End Get
            Set(value As Boolean)
                _closed = value
                If Group IsNot Nothing Then Group.LayoutPanels() Else Visible = Not value
            End Set
        End Property

        Public Property CaptionVisible As Global.Janus.Windows.UI.InheritableBoolean
            Get
                Return _captionVisible
            End Get
            Set(value As Global.Janus.Windows.UI.InheritableBoolean)
                _captionVisible = value
                UpdateCaption()
            End Set
        End Property

        ''' <summary>A caption shows unless switched off or the panel is a page of a tabbed group.</summary>
        Friend ReadOnly Property ShowsCaption As Boolean
            Get
                If _captionVisible = Global.Janus.Windows.UI.InheritableBoolean.False Then Return False
                Return Group Is Nothing OrElse Not Group.IsTabbed
            End Get
        End Property

        Friend Sub UpdateCaption()
            Padding = New Padding(0, If(ShowsCaption, CaptionHeight, 0), 0, 0)
            Invalidate()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
            If Group IsNot Nothing Then Group.LayoutPanels()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not ShowsCaption Then Return
            Dim r As New Rectangle(0, 0, Width, CaptionHeight)
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, r)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(4, 0, Width - 8, CaptionHeight), SystemColors.ActiveCaptionText, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The area of a panel its controls go in.</summary>
    Public Class UIPanelInnerContainer
        Inherits Panel
    End Class

    Public Class UIPanel
        Inherits UIPanelBase

        Private _inner As UIPanelInnerContainer

        ''' <summary>The container of the panel's controls; it fills the panel below the caption.</summary>
        Public Property InnerContainer As UIPanelInnerContainer
            Get
                Return _inner
            End Get
            Set(value As UIPanelInnerContainer)
                If _inner IsNot Nothing Then Controls.Remove(_inner)
                _inner = value
                If value IsNot Nothing Then
                    value.Dock = DockStyle.Fill
                    Controls.Add(value)
                End If
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds panels: Tab shows the open panels one at a time under a row of tabs; the other styles tile them,
    ''' VerticalTiles side by side, HorizontalTiles and Default one above the other, sized in proportion.
    ''' </summary>
    Public Class UIPanelGroup
        Inherits UIPanelBase

        Private ReadOnly _panels As UIPanelCollection
        Private _groupStyle As PanelGroupStyle = PanelGroupStyle.Default
        Private ReadOnly _tabs As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .Visible = False}
        Private _selected As UIPanelBase

        Public Sub New()
            _panels = New UIPanelCollection(Me)
            Controls.Add(_tabs)
        End Sub

        Public ReadOnly Property Panels As UIPanelCollection
            Get
                Return _panels
            End Get
        End Property

        Public Property StaticGroup As Boolean

        Public Property GroupStyle As PanelGroupStyle
            Get
                Return _groupStyle
            End Get
            Set(value As PanelGroupStyle)
                _groupStyle = value
                For Each p In _panels
                    p.UpdateCaption()
                Next
                LayoutPanels()
            End Set
        End Property

        Friend ReadOnly Property IsTabbed As Boolean
            Get
                Return _groupStyle = PanelGroupStyle.Tab
            End Get
        End Property

        Friend Sub PanelAdded(p As UIPanelBase)
            p.Group = Me
            If Not Controls.Contains(p) Then Controls.Add(p)
            p.UpdateCaption()
            LayoutPanels()
        End Sub

        Friend Sub PanelRemoved(p As UIPanelBase)
            p.Group = Nothing
            Controls.Remove(p)
            If _selected Is p Then _selected = Nothing
            LayoutPanels()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            PlacePanels()
        End Sub

        ''' <summary>Rebuilds the tabs (tabbed style) and places the open panels.</summary>
        Friend Sub LayoutPanels()
            If _panels Is Nothing Then Return
            Dim open = _panels.Where(Function(p) Not p.Closed).ToList()
            _tabs.Items.Clear()
            _tabs.Visible = IsTabbed AndAlso open.Count > 0
            If IsTabbed Then
                If _selected Is Nothing OrElse Not open.Contains(_selected) Then _selected = open.FirstOrDefault()
                For Each p In open
                    Dim panel = p
                    Dim b As New ToolStripButton(If(String.IsNullOrEmpty(p.Text), p.Name, p.Text)) With {.Checked = p Is _selected}
                    AddHandler b.Click, Sub()
                                            _selected = panel
                                            LayoutPanels()
                                        End Sub
                    _tabs.Items.Add(b)
                Next
            End If
            For Each p In _panels
                p.Visible = Not p.Closed AndAlso (Not IsTabbed OrElse p Is _selected)
            Next
            PlacePanels()
        End Sub

        Private Sub PlacePanels()
            If _panels Is Nothing Then Return ' still in the base constructor
            Dim area = DisplayRectangle
            If _tabs.Visible Then area = New Rectangle(area.X, _tabs.Bottom, area.Width, Math.Max(0, area.Bottom - _tabs.Bottom))
            Dim shown = _panels.Where(Function(p) p.Visible).ToList()
            If shown.Count = 0 Then Return
            If IsTabbed Then
                shown(0).Bounds = area
                Return
            End If
            Dim sideBySide = _groupStyle = PanelGroupStyle.VerticalTiles
            For Each p In shown
                If p.Weight <= 0 Then p.Weight = Math.Max(1, If(sideBySide, p.Width, p.Height))
            Next
            Dim total = shown.Sum(Function(p) p.Weight)
            Dim room = If(sideBySide, area.Width, area.Height)
            Dim pos = 0
            For i = 0 To shown.Count - 1
                Dim size = If(i = shown.Count - 1, room - pos, CInt(room * CLng(shown(i).Weight) \ total))
                shown(i).Bounds = If(sideBySide,
                                     New Rectangle(area.X + pos, area.Y, size, area.Height),
                                     New Rectangle(area.X, area.Y + pos, area.Width, size))
                pos += size
            Next
        End Sub
    End Class

    ''' <summary>Docks the top panels of a form as the designer's dock information says.</summary>
    Public Class UIPanelManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _panels As New UIPanelCollection(Nothing)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Panels As UIPanelCollection
            Get
                Return _panels
            End Get
        End Property

        Public Property ContainerControl As ContainerControl
        Public Property VisualStyleManager As Global.Janus.Windows.Common.VisualStyleManager
        Public Property Office2007ColorScheme As Global.Janus.Windows.UI.Office2007ColorScheme

        Public Sub BeginPanelInfo()
        End Sub

        ''' <summary>Puts the top panels that are in no control yet into the ContainerControl.</summary>
        Public Sub EndPanelInfo()
            If ContainerControl Is Nothing Then Return
            For Each p In _panels
                If p.Parent Is Nothing Then ContainerControl.Controls.Add(p)
            Next
        End Sub

        ''' <summary>Dock information of a top panel or group: its group style, dock side and size.</summary>
        Public Sub AddDockPanelInfo(id As Guid, groupStyle As PanelGroupStyle, dock As PanelDockStyle, selected As Boolean, size As Size, flag As Boolean)
            Dim p = _panels.Find(id)
            If p Is Nothing Then Return
            Dim g = TryCast(p, UIPanelGroup)
            If g IsNot Nothing Then g.GroupStyle = groupStyle
            p.Size = size
            Select Case dock
                Case PanelDockStyle.Left : p.Dock = DockStyle.Left
                Case PanelDockStyle.Right : p.Dock = DockStyle.Right
                Case PanelDockStyle.Top : p.Dock = DockStyle.Top
                Case PanelDockStyle.Bottom : p.Dock = DockStyle.Bottom
                Case PanelDockStyle.Fill : p.Dock = DockStyle.Fill
            End Select
        End Sub

        ''' <summary>Dock information of a panel in a group: its share of the group's room.</summary>
        Public Sub AddDockPanelInfo(id As Guid, parent As Guid, size As Integer, flag As Boolean)
            Dim p = _panels.Find(id)
            If p IsNot Nothing Then p.Weight = size
        End Sub

        ''' <summary>Where a panel goes when floated; panels are not floated here, so this is not kept.</summary>
        Public Sub AddFloatingPanelInfo(id As Guid, groupStyle As PanelGroupStyle, selected As Boolean, location As Point, size As Size, closed As Boolean)
        End Sub

        ''' <summary>Where a panel goes when floated; panels are not floated here, so this is not kept.</summary>
        Public Sub AddFloatingPanelInfo(id As Guid, location As Point, size As Size, closed As Boolean)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
