''' <summary>
''' The automotive locksmith pricing of the call screen's tpLSPricingV2 tab (inside ucLSPricingV2):
''' the price of the looked-up vehicle (CP) with its breakdown, the e-commerce settings of the
''' location, and the result of each lookup step for the call. The call screen reads it only while
''' that tab is on the screen (AutoPricingActive).
''' </summary>
Partial Public Class ucAutomotive
    Inherits UserControl

    ''' <summary>
    ''' The lookup steps whose result is kept; 13 is the reason a quote was given.
    ''' </summary>
    Public Enum LookupItemNumber As Integer
        DefineQuoteReason = 13
    End Enum

    Public Class LookupResults
        Public Enum NextProcessItem As Integer
            None = 0
        End Enum

        Public Item As LookupItemNumber
        Public [Next] As NextProcessItem
        Public Note As String
        Public Quoted As Boolean
        Public Added As Boolean
        Public Call_UID As Guid
    End Class

    Public CP As AutoV2Price
    Public priceMessage As String = ""
    Public CurrentEcommLocSetting As PRIRELOR.Ecomm.EComm_Settings
    Public Results As New List(Of LookupResults)
    Private Lookup_Changed As Boolean = True

    ''' <summary>
    ''' The price breakdown in its stored form, empty without a price.
    ''' </summary>
    Public ReadOnly Property encodedBreakdown As String
        Get
            If IsNothing(CP) Then Return ""
            Return CP.Encode
        End Get
    End Property

    ''' <summary>
    ''' Drops the price and message; all also drops the location's settings. The next
    ''' isNewLookup is True.
    ''' </summary>
    Public Sub bigClear(all As Boolean)
        CP = Nothing
        priceMessage = ""
        If all Then CurrentEcommLocSetting = Nothing
        Lookup_Changed = True
    End Sub

    Public Sub ErrorOut(msg As String)
        CP = Nothing
        If String.IsNullOrEmpty(priceMessage) Then priceMessage = msg
    End Sub

    ''' <summary>
    ''' True once after the lookup was cleared or changed.
    ''' </summary>
    Public Function isNewLookup() As Boolean
        Dim b As Boolean = Lookup_Changed
        Lookup_Changed = False
        Return b
    End Function

    Public Sub UpdateLookupResult(item As LookupItemNumber, nextItem As LookupResults.NextProcessItem, note As String, quoted As Boolean, added As Boolean, callUID As Guid)
        Results.Add(New LookupResults With {.Item = item, .Next = nextItem, .Note = note, .Quoted = quoted, .Added = added, .Call_UID = callUID})
    End Sub
End Class
