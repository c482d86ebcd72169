''' <summary>
''' Names the report screens share: the report codes of Reports.report__Run, the older names of the
''' IP_Active_Now values (0 the primary services, 1 the backup, 2 the third), the parts services and
''' the tab-file export.
''' </summary>
Module mod_Reports

    ''' <summary>Which report report__Run builds.</summary>
    Public Enum enuRPRT_WHICH As Integer
        Accounting_Tech = 1
        Accounting_DropDetail = 2
    End Enum

#Region "IP_Active_Now, by the names the older screens give it"
    Public Enum Active_IP As Integer
        CyreVik = 0
        QuaraNia = 1
        Treasure = 2
        Primary_Server = 0
        Backup_Server = 1
        Data_Server = 2
    End Enum

    Public Enum Active_Server As Integer
        ST_VPS_1 = 0
        WINDSTREAM = 1
        iWeb__GoDaddy = 2
    End Enum

    Public Enum enuTCPIP As Integer
        PrimaryBRAVEBEX = 0
        Backup = 1
    End Enum

    Public Enum eTCP_Send_IP As Integer
        Main = 0
        Backup = 1
    End Enum

    Public Enum DBS As Integer
        production = 0
        backup = 1
    End Enum

    Public Enum IP As Integer
        Primary = 0
        Secondary = 1
        Third = 2
    End Enum

    ''' <summary>The service copies, as the admin call-type billing screen names them.</summary>
    Public Class TCP_Backend
        Public Class mod_App_Integration
            Public Enum APPS As Integer
                PATS = 0
                Driverbase = 1
                TMAS = 2
            End Enum
        End Class
    End Class
#End Region

#Region "Parts services"
    Private _ws_pParts As Parts_p.parts
    Private _ws_pPartsb As Parts_p.parts

    ''' <summary>The parts service of the primary site (Parts_p/parts.asmx under Path_Web).</summary>
    Public ReadOnly Property ws_pParts As Parts_p.parts
        Get
            If _ws_pParts Is Nothing Then _ws_pParts = New Parts_p.parts(Path_Web & "Parts_p/parts.asmx")
            Return _ws_pParts
        End Get
    End Property

    ''' <summary>The parts service of the backup site (Parts_b/parts.asmx under Path_Web).</summary>
    Public ReadOnly Property ws_pPartsb As Parts_p.parts
        Get
            If _ws_pPartsb Is Nothing Then _ws_pPartsb = New Parts_p.parts(Path_Web & "Parts_b/parts.asmx")
            Return _ws_pPartsb
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Writes the list, headers first, one line per row with the cells split by tabs, to a file the
    ''' user picks. Nothing is written when the user cancels.
    ''' </summary>
    Public Sub Export_To_Tab(ByVal lv As ListView)
        Using dlg As New SaveFileDialog
            dlg.Filter = "Tab files (*.txt)|*.txt|All files (*.*)|*.*"
            dlg.FileName = "Export.txt"
            If dlg.ShowDialog <> DialogResult.OK Then Exit Sub
            Dim sb As New System.Text.StringBuilder
            Dim cells As New List(Of String)
            For Each c As ColumnHeader In lv.Columns
                cells.Add(c.Text)
            Next
            sb.AppendLine(String.Join(vbTab, cells))
            For Each itm As ListViewItem In lv.Items
                cells.Clear()
                For Each si As ListViewItem.ListViewSubItem In itm.SubItems
                    cells.Add(si.Text)
                Next
                sb.AppendLine(String.Join(vbTab, cells))
            Next
            System.IO.File.WriteAllText(dlg.FileName, sb.ToString)
        End Using
    End Sub

End Module
