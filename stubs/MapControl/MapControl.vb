' Stand-in for the Bing Maps WPF control (Microsoft.Maps.MapControl.WPF), which can't be had here. Only the members
' the program calls. The map, its layers, pins and polygons are WPF elements because the program puts them in WPF
' collections and an ElementHost; they hold what they are given and draw no map tiles. Location, LocationCollection,
' PositionOrigin, the map modes and the credentials providers are plain classes, usable without WPF.
Imports System.Collections.ObjectModel
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Media

Namespace Microsoft.Maps.MapControl.WPF

    Public Class Map
        Inherits Control

        Private ReadOnly _children As UIElementCollection

        Public Sub New()
            _children = New UIElementCollection(Me, Me)
        End Sub

        Public ReadOnly Property Children As UIElementCollection
            Get
                Return _children
            End Get
        End Property

        Public Property Center As New Location()
        Public Property ZoomLevel As Double = 1
        Public Property Mode As MapMode = New RoadMode()
        Public Property CredentialsProvider As CredentialsProvider

        Public Sub SetView(center As Location, zoomLevel As Double)
            Me.Center = center
            Me.ZoomLevel = zoomLevel
        End Sub

        ' Web Mercator, as Bing Maps projects: the world is 256 * 2^ZoomLevel pixels wide, Center sits in the middle of
        ' the control.
        Public Function ViewportPointToLocation(viewportPoint As Point) As Location
            Dim size = 256 * Math.Pow(2, ZoomLevel)
            Dim sinLat = Math.Sin(Center.Latitude * Math.PI / 180)
            Dim x = (Center.Longitude + 180) / 360 * size + viewportPoint.X - ActualWidth / 2
            Dim y = (0.5 - Math.Log((1 + sinLat) / (1 - sinLat)) / (4 * Math.PI)) * size + viewportPoint.Y - ActualHeight / 2
            Return New Location(90 - 360 * Math.Atan(Math.Exp((y / size - 0.5) * 2 * Math.PI)) / Math.PI, x / size * 360 - 180)
        End Function
    End Class

    Public Class MapLayer
        Inherits Panel

        ' Where each child stands on the map, and which point of the child stands there.
        Private ReadOnly _positions As New Dictionary(Of UIElement, KeyValuePair(Of Location, PositionOrigin))

        Public Overloads Sub AddChild(element As UIElement, location As Location)
            AddChild(element, location, New PositionOrigin(0, 0))
        End Sub

        Public Overloads Sub AddChild(element As UIElement, location As Location, origin As PositionOrigin)
            Children.Add(element)
            _positions(element) = New KeyValuePair(Of Location, PositionOrigin)(location, origin)
        End Sub
    End Class

    Public Class Location
        Public Sub New()
        End Sub

        Public Sub New(latitude As Double, longitude As Double)
            Me.Latitude = latitude
            Me.Longitude = longitude
        End Sub

        Public Property Latitude As Double
        Public Property Longitude As Double
    End Class

    Public Class LocationCollection
        Inherits ObservableCollection(Of Location)
    End Class

    Public Class Pushpin
        Inherits ContentControl

        Public Property Location As Location
    End Class

    Public Class MapPolygon
        Inherits Control

        Public Property Locations As LocationCollection
        Public Property Fill As Brush
        Public Property Stroke As Brush
        Public Property StrokeThickness As Double
    End Class

    ' The point of an element that stands on its location, as fractions of its width and height.
    Public Structure PositionOrigin
        Public Shared ReadOnly BottomCenter As New PositionOrigin(0.5, 1)
        Public Shared ReadOnly Center As New PositionOrigin(0.5, 0.5)
        Public Shared ReadOnly CenterRight As New PositionOrigin(1, 0.5)

        Public Sub New(x As Double, y As Double)
            Me.X = x
            Me.Y = y
        End Sub

        Public Property X As Double
        Public Property Y As Double
    End Structure

    Public MustInherit Class MapMode
    End Class

    Public Class RoadMode
        Inherits MapMode
    End Class

    Public Class AerialMode
        Inherits MapMode

        Private ReadOnly _labels As Boolean

        Public Sub New(labels As Boolean)
            _labels = labels
        End Sub
    End Class

    Public MustInherit Class CredentialsProvider
    End Class

    Public Class ApplicationIdCredentialsProvider
        Inherits CredentialsProvider

        Private ReadOnly _applicationId As String

        Public Sub New(applicationId As String)
            _applicationId = applicationId
        End Sub
    End Class

    ' The credentials part of a Bing Maps service request.
    Public Class Credentials
    End Class

End Namespace
