' Shows report calls as markers on a Bing map hosted in the form. Load creates the layers, so
' Show_Calls depends on Load having run first. A worker thread walks the stored list and hands
' each call to the UI thread to draw on the customer layer.
Imports Microsoft.Maps.MapControl.WPF

Public Class frm_Map_Report
    Private The_Map As Map
    Private layerCustomer As MapLayer
    Private layerZone As MapLayer
    Private pulledCalls As List(Of IDSS.Calls.Call__Detail)

    Private Sub Frm_Map_Report_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = My.Resources.pulsar40_2

        IDSS.Mapping.Pulsar_Drawing.Image_Folder = IDSS.Paths.Install & "images\"
        MapUserControl1.Map.CredentialsProvider = New ApplicationIdCredentialsProvider("YOUR_BING_MAPS_KEY")

        ''set up layers
        The_Map = MapUserControl1.Map
        ' The zone layer is added first, so the customer layer, added later, draws on top of it.
        layerZone = New MapLayer
        The_Map.Children.Add(layerZone)

        layerCustomer = New MapLayer
        The_Map.Children.Add(layerCustomer)

    End Sub


    Friend Sub Show_Calls(pulled_Calls As List(Of IDSS.Calls.Call__Detail))

        ' The list is kept in a field because the thread entry point takes no arguments.
        pulledCalls = pulled_Calls

        Dim t_draw As New Threading.Thread(AddressOf Show_Calls__Thread)
        t_draw.Start()

    End Sub
    Private Sub Show_Calls__Thread()
        For Each J As IDSS.Calls.Call__Detail In pulledCalls
            ' A zero in either coordinate counts as having no position. For example, (51.5, 0) is
            ' skipped.
            If (J.GPS_Lat = 0) Or (J.GPS_Lon = 0) Then
                'do not draw customer
            Else
                J.Task = J.Task.Trim

                Dim res As IAsyncResult
                Try
                    ' EndInvoke blocks the worker until this marker is drawn on the UI thread, so
                    ' markers are added one at a time.
                    res = BeginInvoke(New Show_Calls__DrawD(AddressOf Show_Calls__Draw), New Object() {J})
                    EndInvoke(res)
                Catch ex As InvalidOperationException When IsDisposed OrElse Disposing OrElse Not IsHandleCreated
                    ' The form has closed; stop drawing.
                    Exit For
                End Try

            End If
        Next

    End Sub

    Private Delegate Sub Show_Calls__DrawD(c As IDSS.Calls.Call__Detail)
    ''' <summary>
    ''' This runs on the UI thread, which owns the map layer.
    ''' </summary>
    Private Sub Show_Calls__Draw(c As IDSS.Calls.Call__Detail)
        IDSS.Mapping.Pulsar_Drawing.Draw_Report_Job(layerCustomer, c)
    End Sub

End Class
