' Stand-in for LiveCharts (LiveCharts, LiveCharts.Wpf, LiveCharts.WinForms), which can't be had here. Only the members
' the program calls. CartesianChart is a plain Windows Forms control that holds the series and axes it is given and
' draws no chart. The series keep their WPF brush and visibility in Object fields, so these classes load where WPF
' is missing (Mono) until a WPF value is actually read or written.
Imports System.Collections.ObjectModel

Namespace LiveCharts

    ' The series of a chart.
    Public Class SeriesCollection
        Inherits Collection(Of Object)

        Public Sub AddRange(items As IEnumerable)
            For Each x As Object In items
                Add(x)
            Next
        End Sub
    End Class

    ' The values of a series.
    Public Class ChartValues(Of T)
        Inherits List(Of T)
    End Class

    ' A point as a series label formatter sees it: its value and its share of the series total.
    Public Class ChartPoint
        Private ReadOnly _y As Double
        Private ReadOnly _participation As Double

        Friend Sub New(y As Double, participation As Double)
            _y = y
            _participation = participation
        End Sub

        Public ReadOnly Property Y As Double
            Get
                Return _y
            End Get
        End Property

        Public ReadOnly Property Participation As Double
            Get
                Return _participation
            End Get
        End Property
    End Class

    Public Enum LegendLocation
        None
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum PanningOptions
        Unset
        None
        X
        Y
        Xy
    End Enum

End Namespace

' The program only imports this namespace.
Namespace LiveCharts.Charts
    Public MustInherit Class ChartCore
    End Class
End Namespace

Namespace LiveCharts.Wpf

    Public Class LineSeries
        Private _fill, _stroke As Object
        Private _visibility As Object

        Public Property Title As String
        Public Property Values As Object
        Public Property LabelPoint As Func(Of ChartPoint, String)

        Public Property Fill As System.Windows.Media.Brush
            Get
                Return _fill
            End Get
            Set(value As System.Windows.Media.Brush)
                _fill = value
            End Set
        End Property

        Public Property Stroke As System.Windows.Media.Brush
            Get
                Return _stroke
            End Get
            Set(value As System.Windows.Media.Brush)
                _stroke = value
            End Set
        End Property

        Public Property Visibility As System.Windows.Visibility
            Get
                If _visibility Is Nothing Then Return System.Windows.Visibility.Visible
                Return _visibility
            End Get
            Set(value As System.Windows.Visibility)
                _visibility = value
            End Set
        End Property
    End Class

    Public Class ColumnSeries
        Public Property Title As String
        Public Property Values As Object
    End Class

    Public Class Axis
        Public Property Title As String
        Public Property Labels As IList(Of String)
    End Class

    Public Class AxesCollection
        Inherits Collection(Of Axis)
    End Class

End Namespace

Namespace LiveCharts.WinForms

    Public Class CartesianChart
        Inherits System.Windows.Forms.Control

        Private ReadOnly _axisX As New LiveCharts.Wpf.AxesCollection()

        Public Property Series As New SeriesCollection()
        Public Property LegendLocation As LegendLocation = LegendLocation.None
        Public Property Pan As PanningOptions = PanningOptions.Unset

        Public ReadOnly Property AxisX As LiveCharts.Wpf.AxesCollection
            Get
                Return _axisX
            End Get
        End Property
    End Class

End Namespace
