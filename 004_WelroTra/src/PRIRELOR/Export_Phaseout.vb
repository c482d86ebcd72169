' Exports a string, a ListView or a GridEX grid either to a CSV file, which is then opened with
' Process.Start, or straight into Excel. The shared My_Settings.Excel_SVC_Export flag picks the
' route. When the Excel export returns False, the flag is set to True and the same overload is
' called again, so the retry takes the CSV route.
Imports Janus.Windows.GridEX

Imports WelroTra.PRIRELOR.mod_Local

Namespace PRIRELOR
Public Class Export_PHASEOUT
    Public Shared Sub v2(ByRef data As String, ByVal section As String)
        ' A null or empty file name from to_CSV means nothing is opened.
        Dim fileName As String = cls_Excel.to_CSV(data, section)

        If Not String.IsNullOrEmpty(fileName) Then Process.Start(fileName)
    End Sub

    Public Shared Sub v2(ByRef lv As ListView, ByVal section As String, Optional ByVal sTitle As String = "", Optional ByVal sSecond_Title As String = "")
        If My_Settings.Excel_SVC_Export = True Then
            Dim fileName As String = cls_Excel.to_CSV(lv, section, sTitle, sSecond_Title)

            If Not String.IsNullOrEmpty(fileName) Then
                Process.Start(fileName)
            End If
        Else
            If cls_Excel.Export_This_Excel(lv, sTitle, sSecond_Title) Then
            Else
                My_Settings.Excel_SVC_Export = True
                ' The recursion goes only one level deep, because the flag is now True and the
                ' retry cannot reach this branch again.
                v2(lv, section, sTitle, sSecond_Title)
            End If
        End If
    End Sub
    Public Shared Sub v2(ByRef gx As GridEX, ByVal section As String, Optional ByVal sTitle As String = "", Optional ByVal sSecond_Title As String = "", Optional ByVal oHeaders_Only As Boolean = False, Optional ByVal oTop_Only As Boolean = False, Optional ByVal Multi_Col__Headers As Boolean = False, Optional ByVal No_Export As Boolean = False)
        If My_Settings.Excel_SVC_Export = True Then
            Dim fileName As String = cls_Excel__GridX.to_CSV(gx, section, sTitle, sSecond_Title)

            ' No_Export still writes the CSV but skips opening it.
            If No_Export = False AndAlso Not String.IsNullOrEmpty(fileName) Then
                Process.Start(fileName)
            End If
        Else
            If cls_Excel__GridX.Export_This_Excel(gx, sTitle, sSecond_Title, oHeaders_Only, oTop_Only, Multi_Col__Headers) Then
            Else
                My_Settings.Excel_SVC_Export = True
                ' Unlike the ListView overload, this one also sends My_Settings.Compile() with
                ' Save_User_Settings through WCF_Engine before the retry.
                WCF_Engine.Send_Data__Phaseout(WCF_Engine.Send_Methods.Save_User_Settings, My_Settings.Compile(), "", 0L, 0L, 0L, 0L, WCF_Engine.Sections.Personnel, 0L)
                v2(gx, section, sTitle, sSecond_Title, oHeaders_Only, oTop_Only, Multi_Col__Headers, No_Export)
            End If
        End If
    End Sub

End Class
End Namespace
