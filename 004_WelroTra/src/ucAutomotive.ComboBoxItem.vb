''' <summary>
''' The make/model entries of the call screen's vehicle lists: the root ComboBoxItem, read by its
''' Text.
''' </summary>
Partial Public Class ucAutomotive
    Public Class ComboBoxItem
        Inherits Global.WelroTra.ComboBoxItem

        Public Sub New(text As String, value As Object)
            MyBase.New(text, value)
        End Sub

        Public ReadOnly Property Text As String
            Get
                Return Display
            End Get
        End Property
    End Class
End Class
