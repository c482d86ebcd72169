' Stand-in replacement for the commercial Janus WinForms controls (Janus.Windows.EditControls), which can't be had here.
' Only the members the program uses, built on the WinForms Button, ComboBox, CheckBox, GroupBox and ProgressBar.

Imports System.ComponentModel

Namespace Janus.Windows.EditControls

    Public Enum ComboStyle
        Combo
        DropDownList
    End Enum

    Public Enum TextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum ImageHorizontalAlignment
        Near
        Center
        Far
    End Enum

    Public Class UIFormatStyle
        Public Property Alpha As Integer = 255
        Public Property ForeColor As Color = Color.Empty
    End Class

    Public Class UIButton
        Inherits Button
        Implements ISupportInitialize

        Private _imageAlign As ImageHorizontalAlignment = ImageHorizontalAlignment.Near

        Public Sub New()
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public Property Office2007ColorScheme As Global.Janus.Windows.UI.Office2007ColorScheme
        ''' <summary>
        ''' VisualStyle, Office2007ColorScheme, VisualStyleManager, Office2007CustomColor and
        ''' HighlightActiveButton are only stored in this stub and never change how the button is
        ''' drawn, unlike Janus, where they set the button's look.
        ''' </summary>
        Public Property VisualStyle As Global.Janus.Windows.UI.VisualStyle
        Public Property HighlightActiveButton As Boolean = True
        Public Property VisualStyleManager As Global.Janus.Windows.Common.VisualStyleManager
        Public Property Office2007CustomColor As Color = Color.Empty
        Public Property ShowFocusRectangle As Boolean = True

        Public Property ImageHorizontalAlignment As ImageHorizontalAlignment
            Get
                Return _imageAlign
            End Get
            Set(value As ImageHorizontalAlignment)
                _imageAlign = value
                Select Case value
                    Case ImageHorizontalAlignment.Near
                        ImageAlign = ContentAlignment.MiddleLeft
                        TextImageRelation = TextImageRelation.ImageBeforeText
                    Case ImageHorizontalAlignment.Center
                        ImageAlign = ContentAlignment.MiddleCenter
                        TextImageRelation = TextImageRelation.ImageAboveText
                    Case ImageHorizontalAlignment.Far
                        ImageAlign = ContentAlignment.MiddleRight
                        TextImageRelation = TextImageRelation.TextBeforeImage
                End Select
            End Set
        End Property

        Protected Overrides ReadOnly Property ShowFocusCues As Boolean
            Get
                Return ShowFocusRectangle AndAlso MyBase.ShowFocusCues
            End Get
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An entry of a UIComboBox: the text it shows and the value it stands for.</summary>
    Public Class UIComboBoxItem
        Public Sub New()
        End Sub

        Public Sub New(text As String, value As Object)
            Me.Text = text
            Me.Value = value
        End Sub

        Public Property Text As String = ""
        Public Property Value As Object
        ''' <summary>
        ''' FormatStyle and Image are only stored here. The WinForms list shows each entry by
        ''' ToString, that is by its Text, so no item image or colour appears, unlike Janus, whose
        ''' list can draw item images.
        ''' </summary>
        Public Property IsSeparator As Boolean
        Public Property FormatStyle As New UIFormatStyle
        Public Property Image As Image

        Public Overrides Function ToString() As String
            Return If(Text, "")
        End Function
    End Class

    ''' <summary>The items of a UIComboBox, kept in the list of the WinForms ComboBox under it.</summary>
    Public Class UIComboBoxItemCollection
        Implements IEnumerable

        Private ReadOnly _owner As ComboBox

        Friend Sub New(owner As ComboBox)
            _owner = owner
        End Sub

        Private ReadOnly Property List As ComboBox.ObjectCollection
            Get
                Return _owner.Items
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UIComboBoxItem
            Get
                Return AsItem(List(index))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function Add(item As UIComboBoxItem) As Integer
            Return List.Add(item)
        End Function

        Public Function Add(text As String) As Integer
            Return List.Add(New UIComboBoxItem(text, text))
        End Function

        Public Function Add(text As String, value As Object) As Integer
            Return List.Add(New UIComboBoxItem(text, value))
        End Function

        Public Sub AddRange(items() As UIComboBoxItem)
            List.AddRange(items)
        End Sub

        Public Sub Clear()
            List.Clear()
        End Sub

        Public Sub Remove(item As UIComboBoxItem)
            List.Remove(item)
        End Sub

        ''' <summary>Sorts the items by their text.</summary>
        Public Sub Sort()
            Dim items = Enumerable.Range(0, List.Count).Select(Function(i) AsItem(List(i))).OrderBy(Function(x) x.Text, StringComparer.CurrentCultureIgnoreCase).ToArray()
            Dim selected = _owner.SelectedItem
            List.Clear()
            List.AddRange(items)
            If selected IsNot Nothing Then _owner.SelectedItem = selected
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Enumerable.Range(0, List.Count).Select(Function(i) AsItem(List(i))).ToList().GetEnumerator()
        End Function

        ''' <summary>Index of the first item whose value equals the given one (-1 if none).</summary>
        Friend Function IndexOfValue(value As Object) As Integer
            For i = 0 To List.Count - 1
                Dim v = AsItem(List(i)).Value
                If Object.Equals(v, value) OrElse (v IsNot Nothing AndAlso value IsNot Nothing AndAlso v.ToString() = value.ToString()) Then Return i
            Next
            Return -1
        End Function

        Private Shared Function AsItem(o As Object) As UIComboBoxItem
            Dim item = TryCast(o, UIComboBoxItem)
            If item Is Nothing AndAlso o IsNot Nothing Then item = New UIComboBoxItem(o.ToString(), o)
            Return item
        End Function
    End Class

    Public Class UIComboBox
        Inherits ComboBox
        Implements ISupportInitialize

        Private ReadOnly _items As UIComboBoxItemCollection

        Public Sub New()
            _items = New UIComboBoxItemCollection(Me)
        End Sub

        Public Shadows ReadOnly Property Items As UIComboBoxItemCollection
            Get
                Return _items
            End Get
        End Property

        Public Property ComboStyle As ComboStyle
            Get
                Return If(DropDownStyle = ComboBoxStyle.DropDownList, ComboStyle.DropDownList, ComboStyle.Combo)
            End Get
            Set(value As ComboStyle)
                DropDownStyle = If(value = ComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Shadows Property SelectedItem As UIComboBoxItem
            Get
                Return TryCast(MyBase.SelectedItem, UIComboBoxItem)
            End Get
            Set(value As UIComboBoxItem)
                MyBase.SelectedItem = value
            End Set
        End Property

        ''' <summary>The Value of the selected item (or, when bound to a DataSource, the ValueMember of the selected row).</summary>
        Public Shadows Property SelectedValue As Object
            Get
                If DataSource IsNot Nothing Then Return MyBase.SelectedValue
                Dim item = SelectedItem
                Return If(item Is Nothing, Nothing, item.Value)
            End Get
            Set(value As Object)
                If DataSource IsNot Nothing Then
                    MyBase.SelectedValue = value
                Else
                    SelectedIndex = _items.IndexOfValue(value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' TextAlignment is only stored in this stub, so the text keeps the ComboBox's usual
        ''' alignment, unlike Janus, which aligns the text by this value.
        ''' </summary>
        Public Property TextAlignment As TextAlignment
        Public Property VisualStyleManager As Global.Janus.Windows.Common.VisualStyleManager
        Public Property Office2007ColorScheme As Global.Janus.Windows.UI.Office2007ColorScheme

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UICheckBox
        Inherits CheckBox
        Implements ISupportInitialize

        Private _toolTipText As String = ""
        Private _toolTip As ToolTip

        Public Property ToolTipText As String
            Get
                Return _toolTipText
            End Get
            Set(value As String)
                _toolTipText = value
                If _toolTip Is Nothing Then _toolTip = New ToolTip
                _toolTip.SetToolTip(Me, value)
            End Set
        End Property

        Public Property VisualStyleManager As Global.Janus.Windows.Common.VisualStyleManager
        Public Property Office2007ColorScheme As Global.Janus.Windows.UI.Office2007ColorScheme
        ''' <summary>
        ''' VisualStyle, Office2007ColorScheme and VisualStyleManager are only stored here, so the
        ''' box always draws as a plain WinForms CheckBox, unlike Janus, which draws it in the
        ''' chosen style.
        ''' </summary>
        Public Property VisualStyle As Global.Janus.Windows.UI.VisualStyle
        Public Property ShowFocusRectangle As Boolean = True

        Protected Overrides ReadOnly Property ShowFocusCues As Boolean
            Get
                Return ShowFocusRectangle AndAlso MyBase.ShowFocusCues
            End Get
        End Property

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _toolTip IsNot Nothing Then _toolTip.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' A click takes the focus before the box changes, as the Janus box does on Windows, so
        ''' handlers that act only on a change the user made (sender.Focused) see it. Mono leaves the
        ''' focus where it was when the form was not activated again after another window closed.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Focus()
            MyBase.OnMouseDown(e)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UIGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property VisualStyleManager As Global.Janus.Windows.Common.VisualStyleManager
        Public Property Office2007ColorScheme As Global.Janus.Windows.UI.Office2007ColorScheme
        ''' <summary>
        ''' VisualStyle is only stored here, so the box always draws as a plain WinForms GroupBox,
        ''' unlike Janus, which draws its frame in the chosen style.
        ''' </summary>
        Public Property VisualStyle As Global.Janus.Windows.UI.Dock.PanelVisualStyle

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UIProgressBar
        Inherits ProgressBar
        Implements ISupportInitialize

        ''' <summary>
        ''' VisualStyle is only stored here, so the bar always draws as a plain WinForms
        ''' ProgressBar, unlike Janus, which draws it in the chosen style.
        ''' </summary>
        Public Property VisualStyle As Global.Janus.Windows.UI.VisualStyle

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
