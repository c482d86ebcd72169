Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar

''' <summary>
''' ToString returns Display, so a ComboBox shows the text while Value holds the key.
''' </summary>
Public Class ComboBoxItem
    Public Property Display As String
    Public Property Value As Object

    ' Default constructor
    Public Sub New()
        Display = ""
    End Sub

    ' Parameterized constructor
    Public Sub New(display As String, value As Object)
        Me.Display = display
        Me.Value = value
    End Sub

    ' Override ToString() to return the Display value
    Public Overrides Function ToString() As String
        Return Me.Display
    End Function
End Class
