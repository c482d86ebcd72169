' Holds the form's state flags and e-commerce settings list, builds the form through
' InitializeComponent and tears it down through Dispose, which frees the components container
' before the base Form.
Partial Public Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

#Region "Variables"

	Dim Form_Loaded As Boolean = False
	Dim Call_List__Grouped As Boolean = True
	Dim Screen_Setup As Boolean = False
	Private Show_City_Names_Instead_Of_Location As Boolean = False
	Public Ecomm_Settings_List As List(Of IDSS.Ecomm.EComm_Settings) = New List(Of IDSS.Ecomm.EComm_Settings)

#End Region

#Region "Refresh List"

	'Form Info
	Dim Refresh_List__Search_Filter__PO__Active As Boolean = False
	Dim Refresh_List__Search_Filter__All__Active As Boolean = False

#End Region

	Dim Column_Load_In_Progress As Boolean = False

	Friend Shared My_ID As Long = 88103932L

	Public Sub New()
		InitializeComponent()
	End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on explicit disposal, and only if a container
            ' was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so base cleanup still happens if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
