' Stand-in replacement for the commercial Janus WinForms controls (Janus.Windows.Ribbon), which can't be had here.
' Only the members the program uses: the ribbon is a row of tabs (a TabControl); each tab shows its groups as
' captioned boxes and each group its commands as buttons or check boxes, which raise the commands' events.

Imports System.ComponentModel

Namespace Janus.Windows.Ribbon

    Public Enum CommandSizeStyle
        [Default]
        Small
        Large
        ImageAndTextAlignedLeft
    End Enum

    Public Class SuperTipSettings
        Public Property ImageListProvider As Object
    End Class

    Public Class SuperTipComponent
        Inherits Component

        Public Property AutoPopDelay As Integer = 5000
        Public Property ImageList As ImageList
        Public Property Font As Font
    End Class

    Public Class ControlBoxMenu
        Public Property SuperTipSettings As New SuperTipSettings
    End Class

    Public Class CommandEventArgs
        Inherits EventArgs

        Public Sub New(command As CommandBase)
            Me.Command = command
        End Sub

        Public ReadOnly Property Command As CommandBase
    End Class

    ''' <summary>A command of a ribbon group; View is the control it shows as.</summary>
    Public MustInherit Class CommandBase
        Inherits Component

        Public Property Name As String = ""
        Public Property Key As String = ""
        Public Property SuperTipSettings As New SuperTipSettings

        Friend MustOverride ReadOnly Property View As Control

        Public Overridable Property Text As String
            Get
                Return View.Text
            End Get
            Set(value As String)
                View.Text = value
            End Set
        End Property

        Public Overridable Property Image As Image

        Public Overridable Property SizeStyle As CommandSizeStyle
    End Class

    Public Class ButtonCommand
        Inherits CommandBase

        Private ReadOnly _button As New Button With {.AutoSize = True, .FlatStyle = FlatStyle.Flat, .TextImageRelation = TextImageRelation.ImageBeforeText, .MinimumSize = New Size(0, 24)}

        Public Sub New()
            _button.FlatAppearance.BorderSize = 0
            AddHandler _button.Click, Sub() RaiseEvent Click(Me, New CommandEventArgs(Me))
        End Sub

        Public Event Click As EventHandler(Of CommandEventArgs)

        Friend Overrides ReadOnly Property View As Control
            Get
                Return _button
            End Get
        End Property

        Public Overrides Property Image As Image
            Get
                Return _button.Image
            End Get
            Set(value As Image)
                _button.Image = value
            End Set
        End Property

        Public Overrides Property SizeStyle As CommandSizeStyle
            Get
                Return MyBase.SizeStyle
            End Get
            Set(value As CommandSizeStyle)
                MyBase.SizeStyle = value
                _button.TextImageRelation = If(value = CommandSizeStyle.Large, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            End Set
        End Property
    End Class

    Public Class CheckBoxCommand
        Inherits CommandBase

        Public Sub New()
            CheckBox = New Global.Janus.Windows.EditControls.UICheckBox With {.AutoSize = True}
            AddHandler CheckBox.CheckedChanged, Sub() RaiseEvent CheckedChanged(Me, New CommandEventArgs(Me))
        End Sub

        Public ReadOnly Property CheckBox As Global.Janus.Windows.EditControls.UICheckBox

        Public Property Checked As Boolean
            Get
                Return CheckBox.Checked
            End Get
            Set(value As Boolean)
                CheckBox.Checked = value
            End Set
        End Property

        ''' <summary>The command's own text; the box shows CheckBox.Text.</summary>
        Public Overrides Property Text As String = ""

        Public Event CheckedChanged As EventHandler(Of CommandEventArgs)

        Friend Overrides ReadOnly Property View As Control
            Get
                Return CheckBox
            End Get
        End Property
    End Class

    Public Class CommandCollection
        Inherits System.Collections.ObjectModel.Collection(Of CommandBase)

        Private ReadOnly _panel As FlowLayoutPanel

        Friend Sub New(panel As FlowLayoutPanel)
            _panel = panel
        End Sub

        Public Sub AddRange(commands() As CommandBase)
            For Each c In commands
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As CommandBase)
            MyBase.InsertItem(index, item)
            _panel.Controls.Add(item.View)
            _panel.Controls.SetChildIndex(item.View, index)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            _panel.Controls.Remove(Me(index).View)
            MyBase.RemoveItem(index)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                _panel.Controls.Remove(c.View)
            Next
            MyBase.ClearItems()
        End Sub
    End Class

    ''' <summary>A captioned box of commands on a ribbon tab.</summary>
    Public Class RibbonGroup
        Inherits Component

        Friend ReadOnly Box As New GroupBox With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Dock = DockStyle.Left, .Padding = New Padding(3, 3, 3, 0)}
        Private ReadOnly _panel As New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .FlowDirection = FlowDirection.TopDown, .Dock = DockStyle.Fill}

        Public Sub New()
            Box.Controls.Add(_panel)
            Commands = New CommandCollection(_panel)
        End Sub

        Public ReadOnly Property Commands As CommandCollection
        Public Property Name As String = ""
        Public Property Key As String = ""
        Public Property SuperTipSettings As New SuperTipSettings
        Public Property DialogButtonSuperTipSettings As New SuperTipSettings

        Public Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property
    End Class

    Public Class RibbonGroupCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonGroup)

        Private ReadOnly _page As TabPage

        Friend Sub New(page As TabPage)
            _page = page
        End Sub

        Public Sub AddRange(groups() As RibbonGroup)
            For Each g In groups
                Add(g)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonGroup)
            MyBase.InsertItem(index, item)
            ' Left-docked boxes line up from the left in the reverse of their z-order.
            _page.Controls.Add(item.Box)
            For i = 0 To Count - 1
                _page.Controls.SetChildIndex(Me(i).Box, Count - 1 - i)
            Next
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            _page.Controls.Remove(Me(index).Box)
            MyBase.RemoveItem(index)
        End Sub
    End Class

    ''' <summary>A tab of the ribbon, showing its groups side by side.</summary>
    Public Class RibbonTab
        Inherits Component

        Friend ReadOnly Page As New TabPage With {.Padding = New Padding(2)}

        Public Sub New()
            Groups = New RibbonGroupCollection(Page)
        End Sub

        Public ReadOnly Property Groups As RibbonGroupCollection
        Public Property Name As String = ""
        Public Property Key As String = ""

        Public Property Text As String
            Get
                Return Page.Text
            End Get
            Set(value As String)
                Page.Text = value
            End Set
        End Property
    End Class

    Public Class RibbonTabCollection
        Inherits System.Collections.ObjectModel.Collection(Of RibbonTab)

        Private ReadOnly _tabs As TabControl

        Friend Sub New(tabs As TabControl)
            _tabs = tabs
        End Sub

        Public Sub AddRange(tabs() As RibbonTab)
            For Each t In tabs
                Add(t)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonTab)
            MyBase.InsertItem(index, item)
            _tabs.TabPages.Insert(index, item.Page)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            _tabs.TabPages.Remove(Me(index).Page)
            MyBase.RemoveItem(index)
        End Sub
    End Class

    ''' <summary>The ribbon: docked at the top of its form, a tab per RibbonTab.</summary>
    Public Class Ribbon
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _tabControl As New TabControl With {.Dock = DockStyle.Fill}

        Public Sub New()
            Dock = DockStyle.Top
            Height = 146
            Controls.Add(_tabControl)
            Tabs = New RibbonTabCollection(_tabControl)
        End Sub

        Public ReadOnly Property Tabs As RibbonTabCollection
        ''' <summary>
        ''' Stored only: nothing in this stub reads this or any SuperTipSettings, so hovering a
        ''' command shows no super tip, where Janus pops one up from the command's settings.
        ''' </summary>
        Public Property SuperTipComponent As New SuperTipComponent
        Public ReadOnly Property ControlBoxMenu As New ControlBoxMenu
        Public Property ShowCustomizeButton As Boolean = True
        Public Property ShowControlBoxButton As Boolean = True

        ''' <summary>
        ''' Empty, as in each class here: the stub defers nothing between BeginInit and EndInit, so
        ''' every property set by designer code takes effect at once.
        ''' </summary>
        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits StatusStrip
        Implements ISupportInitialize

        Public Property SuperTipComponent As New SuperTipComponent
        Public Property UseCompatibleTextRendering As Boolean
        Public Property Office2007CustomColor As Color = Color.Empty

        Public Property ShowToolTips As Boolean
            Get
                Return ShowItemToolTips
            End Get
            Set(value As Boolean)
                ShowItemToolTips = value
            End Set
        End Property

        Public Property ImageSize As Size
            Get
                Return ImageScalingSize
            End Get
            Set(value As Size)
                ImageScalingSize = value
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Gives a form the Office look in Janus; here it only keeps its settings.</summary>
    Public Class OfficeFormAdorner
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Office2007CustomColor As Color = Color.Empty
        Public Property Form As Form

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
