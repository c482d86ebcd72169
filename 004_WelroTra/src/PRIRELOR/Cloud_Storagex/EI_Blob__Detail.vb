Namespace PRIRELOR.Cloud_Storagex
''' <summary>
''' Describes an attached file and turns its numeric File_Type and Access_Level into display text.
''' For File_Type 5, Description holds two parts joined by a fixed marker string.
''' </summary>
Public Class EI_Blob__Detail
    Public AutoNum As Long
    Public MA_ID As Long
    Public Digital_UID As Guid
    Public File_Title As String
    Public File_Ext As String
    Public GMT_Stamp As Date
    Public File_ID As Guid
    Public File_Size As Integer
    Public Description As String
    Public File_Type As Byte
    Public Access_Level As Byte ' 0 = Customer Viewable, 1 =  Agents Only
    Public EID As String

    ''' <summary>File_Type values; 5 is a linked document (see GetPicType and getURL).</summary>
    Public Enum FiletypeEnum As Byte
        ef_O365_Document = 5
    End Enum

    ''' <summary>
    ''' Only 0 is customer visible; every other value, not just 1, reads as agents only.
    ''' </summary>
    Public Function getAccess() As String
        If Access_Level = 0 Then Return "Customer Visible" Else Return "Agents Only"
    End Function

    ''' <summary>
    ''' Types 1 to 9 have labels; any other value returns its number as text, so 12 gives "12".
    ''' </summary>
    Public Function GetPicType() As String
        Select Case File_Type
            Case 1
                Return "Customer Submitted"
            Case 2
                Return "Before Service"
            Case 3
                Return "After Service"
            Case 4
                Return "Image of Document"
            Case FiletypeEnum.ef_O365_Document
                Return "Link"
            Case 6
                Return "ID"
            Case 7
                Return "VIN"
            Case 8
                Return "Work Complete"
            Case 9
                Return "Existing Damage"
            Case Else
                Return File_Type.ToString
        End Select
    End Function

    ''' <summary>
    ''' Uses Peek on Description with the same marker that getDescription cuts on.
    ''' </summary>
    Friend Function getURL() As String
        Return Peek(Description, "!&km42T")
    End Function

    ''' <summary>
    ''' For linked documents, the first Cut discards the leading part and the second returns the
    ''' part after the marker. Other types return Description whole.
    ''' </summary>
    Friend Function getDescription() As String
        If File_Type = FiletypeEnum.ef_O365_Document Then
            ' Works on a local string so that Description itself keeps both parts.
            Dim pass As String = Description
            Cut(pass, "!&km42T")
            Return Cut(pass, "!&km42T")
        Else
            Return Description
        End If
    End Function
End Class
End Namespace
