Namespace PRIRELOR
Public Class Pricing
    Const FILE_TAG As String = "Pricing"
    Public Shared Pricing_Groups As New List(Of Pricing_Group__Detail)

    Public Shared Sub Boot()
        Try
            Dim sData As String = ""

            For Each ma As Master_Account.Master_Account__Detail In Master_Account.MA_Mgr.Master_Accounts
                ' The request text is each master account AutoNum followed by "*", for example
                ' "12*15*".
                sData &= ma.AutoNum & "*"
            Next
            sData = WCF_Engine.Send_Data__Direct__PHASOUT(400, sData, "", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
            ' The list is cleared only after the reply arrives, so a failed request keeps the
            ' previous groups.
            Pricing_Groups.Clear()
            Dim x As Pricing_Group__Detail
            While String.IsNullOrEmpty(sData) = False
                x = New Pricing_Group__Detail
                x.DeCompile(sData)
                Pricing_Groups.Add(x)
            End While

            Loggingx.Logger.Record(Pricing_Groups.Count.ToString & " Pricing Groups Loaded", "Conn Response", FILE_TAG, True, "")
        Catch ex As Exception
            Loggingx.Logger.Record(ex, "Boot", FILE_TAG, True)
        End Try
    End Sub

    Public Class Pricing_Group__Detail
        Public AutoNum As Long
        Public Title As String
        Public MA_ID As Long

        Const key_mid As String = "_qmm"
        Const key_end As String = "szz`s"

        Public Function Compile() As String
            Dim sBlock As String = ""
            sBlock &= AutoNum & key_mid
            sBlock &= Title & key_mid
            sBlock &= MA_ID & key_mid
            Return sBlock & key_end

        End Function
        ''' <summary>
        ''' Reads AutoNum, Title and MA_ID in Compile's order and takes the record off sBlock.
        ''' Boot's loop depends on that to finish.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sData As String = mod_General.Cut(sBlock, key_end)
            AutoNum = CLng(mod_General.Cut(sData, key_mid))
            Title = mod_General.Cut(sData, key_mid)
            MA_ID = CLng(mod_General.Cut(sData, key_mid))
        End Sub
    End Class
End Class
End Namespace
