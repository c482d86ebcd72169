Public Class frm_DateSelector

    Sub New(ByVal defaultDate As DateTime)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        targetDate = defaultDate
    End Sub

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Initialised when the form is constructed, so the parameterless constructor starts at that
    ''' moment rather than at Load.
    ''' </summary>
    Private targetDate As DateTime = Now

    ''' <summary>
    ''' Applied on Load, so the constructor's date is shown when the dialog opens.
    ''' </summary>
    Private Sub frm_DateSelector_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        'Populate the calendar to the current date by default
        Calendar1.CurrentDate = targetDate
    End Sub

    Public Function getDate() As DateTime
        ' Returns only the first selected date.
        Return Calendar1.SelectedDates(0)
    End Function


End Class
