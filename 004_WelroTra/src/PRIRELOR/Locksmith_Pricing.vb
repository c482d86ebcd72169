' Asks a remote pricing service for a price and returns its UTF-8 text. It returns an empty string
' when the reply is empty or "X1", or when any step throws.
Imports System.Text

Namespace PRIRELOR

Public Class Locksmith_Pricing

    Friend Shared Function Lookup(pricing_code As Long, make_id As Integer, model_id As Integer, car_year As Integer) As String
        Dim client As com.lorrilia.pricelookup.Service1Client = Nothing
        Try
            client = New com.lorrilia.pricelookup.Service1Client
            Dim b As Byte() = client.Price_This(pricing_code, make_id, model_id, car_year)
            Dim s As String = Encoding.UTF8.GetString(b)

            Dim sPrice As String
            If String.IsNullOrEmpty(s) Or s = "X1" Then
                sPrice = ""
            Else
                sPrice = s
            End If

            client.Close()
            Return sPrice

        Catch
            ' After an exception the client is aborted rather than closed; a Nothing byte array
            ' also ends up here, through GetString, and returns "".
            If client IsNot Nothing Then client.Abort()
            Return ""
        End Try

    End Function

End Class

End Namespace
