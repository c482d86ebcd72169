' Stand-in replacement for the commercial Janus GridEX edit controls (Janus.Windows.GridEX.EditControls),
' which can't be had here. Only the members the program uses, built on the WinForms TextBox.

Namespace Janus.Windows.GridEX.EditControls

    Public Enum EditButtonStyle
        NoButton
        Ellipsis
        TextButton
    End Enum

    ''' <summary>A text box with an optional button at its right end (ButtonStyle / ButtonText / ButtonClick).</summary>
    Public Class EditBox
        Inherits System.Windows.Forms.TextBox

        Private ReadOnly _button As New Button With {.Dock = DockStyle.Right, .Width = 24, .Visible = False, .Cursor = Cursors.Default, .TabStop = False}
        Private _buttonStyle As EditButtonStyle

        Public Event ButtonClick As EventHandler

        Public Sub New()
            Controls.Add(_button)
            AddHandler _button.Click, Sub(s, e) RaiseEvent ButtonClick(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The text box itself.</summary>
        Public ReadOnly Property TextBox As System.Windows.Forms.TextBox
            Get
                Return Me
            End Get
        End Property

        Public Property TextAlignment As Janus.Windows.GridEX.TextAlignment
            Get
                Select Case TextAlign
                    Case HorizontalAlignment.Center : Return Janus.Windows.GridEX.TextAlignment.Center
                    Case HorizontalAlignment.Right : Return Janus.Windows.GridEX.TextAlignment.Far
                    Case Else : Return Janus.Windows.GridEX.TextAlignment.Near
                End Select
            End Get
            Set(value As Janus.Windows.GridEX.TextAlignment)
                Select Case value
                    Case Janus.Windows.GridEX.TextAlignment.Center : TextAlign = HorizontalAlignment.Center
                    Case Janus.Windows.GridEX.TextAlignment.Far : TextAlign = HorizontalAlignment.Right
                    Case Else : TextAlign = HorizontalAlignment.Left
                End Select
            End Set
        End Property

        ''' <summary>
        ''' VisualStyleManager and VisualStyle are only stored, and this box never reads them. In
        ''' Janus, these properties change how the box is drawn; here the box always looks like a
        ''' plain WinForms TextBox.
        ''' </summary>
        Public Property VisualStyleManager As Global.Janus.Windows.Common.VisualStyleManager
        Public Property VisualStyle As Janus.Windows.GridEX.VisualStyle

        Public Property ButtonStyle As EditButtonStyle
            Get
                Return _buttonStyle
            End Get
            Set(value As EditButtonStyle)
                _buttonStyle = value
                _button.Visible = (value <> EditButtonStyle.NoButton)
                If value = EditButtonStyle.Ellipsis Then _button.Text = "..."
            End Set
        End Property

        Public Property ButtonText As String
            Get
                Return _button.Text
            End Get
            Set(value As String)
                _button.Text = value
                _button.Width = Math.Max(24, TextRenderer.MeasureText(If(value, ""), Font).Width + 10)
            End Set
        End Property
    End Class

End Namespace
