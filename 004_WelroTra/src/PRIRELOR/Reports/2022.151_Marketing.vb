Namespace PRIRELOR.Reports
''' <summary>
''' Requests marketing totals from the server, parses the "&lt;"-separated reply into the fields
''' below, and shows them as a list or as a per-day grid.
''' </summary>
Public Class frm_Marketing


#Region "Progress Seting Up"
    Private Approved_MAs As New List(Of Long)


    ''' <summary>
    ''' Passed to the logger to mark which screen recorded an error.
    ''' </summary>
    Private Const FILE_TAG As String = "frm_Report__Marketing"
    ''' <summary>
    ''' Resets every value and subtotal to zero or empty. Setup_View runs this first. A
    ''' multi-account pull runs it once before its first reply, because Setup_MA_View only adds.
    ''' </summary>
    Private Sub Clear_Values()
        ' The RS__ and LS__ structure fields are reset by assigning Nothing. For a Structure, that
        ' gives a fresh value with every member set to zero.
        RS__Public = Nothing
        RS__Local = Nothing
        RS__Clubs = Nothing
        RS__LON = Nothing
        LS__Public = Nothing
        LS__Local = Nothing
        LS__Clubs = Nothing
        LS__LON = Nothing

        ' Each service keeps a count, a gross and an invoiced amount, and the RC_ copies hold the
        ' same three for the accounts section. All of them must be reset here because
        ' Setup_MA_View only adds onto them with +=. A value left from an earlier pull would
        ' otherwise be summed into the next multi-account report.
        CDU_Count = 0
        CDU_Gross = 0
        CDU_Invoiced = 0
        RC_CDU_Count = 0
        RC_CDU_Gross = 0
        RC_CDU_Invoiced = 0

        Tire_Count = 0
        Tire_Gross = 0
        Tire_Invoiced = 0
        RC_Tire_Count = 0
        RC_Tire_Gross = 0
        RC_Tire_Invoiced = 0

        Gas_Count = 0
        Gas_Gross = 0
        Gas_Invoiced = 0
        RC_Gas_Count = 0
        RC_Gas_Gross = 0
        RC_Gas_Invoiced = 0

        JS_Count = 0
        JS_Gross = 0
        JS_Invoiced = 0
        RC_JS_Count = 0
        RC_JS_Gross = 0
        RC_JS_Invoiced = 0

        Med_Count = 0
        Med_Gross = 0
        Med_Invoiced = 0
        RC_Med_Count = 0
        RC_Med_Gross = 0
        RC_Med_Invoiced = 0

        Trunk_Count = 0
        Trunk_Gross = 0
        Trunk_Invoiced = 0

        ' Lock Pick has only the public trio. The reply carries no accounts figures for it, so
        ' there is no RC_ field to clear.
        LP_Count = 0
        LP_Gross = 0
        LP_Invoiced = 0

        ' The locksmith parent trio and its three breakdown trios are reset together. The
        ' breakdown trios never reach a subtotal, but Setup_MA_View still sums them with +=, so
        ' they need the same reset.
        LS_Count = 0
        LS_Gross = 0
        LS_Invoiced = 0
        LS_Auto__Count = 0
        LS_Auto__Gross = 0
        LS_Auto__Invoiced = 0
        LS_Res__Count = 0
        LS_Res__Gross = 0
        LS_Res__Invoiced = 0
        LS_Bus__Count = 0
        LS_Bus__Gross = 0
        LS_Bus__Invoiced = 0

        EDU_Count = 0
        EDU_Gross = 0
        EDU_Invoiced = 0
        ' DeadCalls is reset next to EDU, but its three values are shown in the public GOA/Serv
        ' Chg row and counted in the public subtotal.
        DeadCalls_Gross = 0
        DeadCalls_Count = 0
        DeadCalls_Invoiced = 0


        ' These four are whole-number counts without money figures. Cancel_Count and
        ' Complete_Count later join GOA_Count and DeadCalls_Count to form the base that the
        ' Completes, GOAs and Cancels rows divide by.
        Void_Count = 0
        Cancel_Count = 0
        Quote_Count = 0
        Complete_Count = 0

        ' The subtotals must start at zero because Setup_View and MA_Pull__Next both build them
        ' with += from the service fields. Without this reset, a second pull would add its
        ' subtotals on top of the first pull's.
        Total_Core_Gross = 0
        Total_Core_Invoiced = 0
        Total_Core_Count = 0
        Total_RC_Gross = 0
        Total_RC_Invoiced = 0
        Total_RC_Count = 0

        Total_LS_Gross = 0
        Total_LS_Invoiced = 0
        Total_LS_Count = 0

        Grand_Total_Invoiced = 0
        Grand_Total_Count = 0
        Grand_Total_Gross = 0

        Total_Labor = 0
        Total_Parts = 0
        Total_Tax = 0
        Total_N_Labor = 0
        Total_N_Parts = 0
        Total_N_Tax = 0

        GOA_Count = 0
        GOA_Gross = 0
        GOA_Invoiced = 0


        Total_Other_Count = 0
        Total_Other_Gross = 0
        Total_Other_Invoiced = 0
        ' Other_Details and Auth_Indi are emptied rather than zeroed because they are text.
        ' Setup_MA_View appends each account's text to them, so without this a new multi-account
        ' pull would still carry the previous pull's text and authorisation records.
        Other_Details = ""

        Auth_Indi = ""
        Auth_Adj = 0

        Cost_of_Goods = 0

        ' Total_Taxed, Total_Non_Taxed and the two surcharges are public fields declared in the
        ' Report Pulls region. They are cleared here with the private fields so that every pull
        ' starts them from zero too.
        Total_Taxed = 0
        Total_Non_Taxed = 0

        Surcharge__LS = 0
        Surcharge__RS = 0

        ' Battery figures belong to none of the three subtotals. Like the Other trio, they go
        ' straight into the grand totals.
        Batt_Count = 0
        Batt_Gross = 0
        Batt_Invoiced = 0
    End Sub

#End Region


#Region "Setting Up Screen"
    ''' <summary>
    ''' Adds one account's reply onto the running totals instead of replacing them, so Clear_Values
    ''' must run once before the first account. It reads fields in exactly the same order as
    ''' Setup_View, because each CutIt call takes the next "&lt;"-separated field; adding, removing
    ''' or reordering a read here shifts every later value. Subtotals and grand totals are not built
    ''' here; MA_Pull__Next builds them once the last account has replied.
    ''' </summary>
    Public Sub Setup_MA_View(ByVal sData As String, targetDate As DateTime)
        ' The first field of the reply is the report type; "2" marks the report as confirmed.
        If CutIt(sData, "<") = "2" Then
            Is_Confirmed = True
        Else
            Is_Confirmed = False
        End If


        ' The second field is the location list. It is overwritten with each reply, so after a
        ' multi-account pull it holds the last account's value.
        sLocations = CutIt(sData, "<")

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   CDU
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        CDU_Count += sDecimal(CutIt(sData, "<"))
        ' Within each trio the count comes first, then gross, then invoiced. The reads carry no
        ' labels, so swapping two of them would raise no error. It would only put the values into
        ' the wrong fields and, later, the wrong columns.
        CDU_Gross += sDecimal(CutIt(sData, "<"))
        CDU_Invoiced += sDecimal(CutIt(sData, "<"))

        ' The accounts (RC_) trio for a service follows its public trio directly in the reply.
        ' These figures stay apart here, and MA_Pull__Next groups them into the accounts subtotal
        ' only once every account has replied.
        RC_CDU_Count += sDecimal(CutIt(sData, "<"))
        RC_CDU_Gross += sDecimal(CutIt(sData, "<"))
        RC_CDU_Invoiced += sDecimal(CutIt(sData, "<"))


        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Tire
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Tire_Count += sDecimal(CutIt(sData, "<"))
        Tire_Gross += sDecimal(CutIt(sData, "<"))
        Tire_Invoiced += sDecimal(CutIt(sData, "<"))
        RC_Tire_Count += sDecimal(CutIt(sData, "<"))
        RC_Tire_Gross += sDecimal(CutIt(sData, "<"))
        RC_Tire_Invoiced += sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Gas
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Gas_Count += sDecimal(CutIt(sData, "<"))
        ' Gas arrives before Jump Start in the reply, while both views show Jumpstart before Gas
        ' Delivery. Only this read order has to match the server. The display order is set
        ' separately in Show_Report and daily_report__Setup.
        Gas_Gross += sDecimal(CutIt(sData, "<"))
        Gas_Invoiced += sDecimal(CutIt(sData, "<"))
        RC_Gas_Count += sDecimal(CutIt(sData, "<"))
        RC_Gas_Gross += sDecimal(CutIt(sData, "<"))
        RC_Gas_Invoiced += sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   J-Start
        '~~~~~~~~~~~~~~~~~~~~~~~~~~

        JS_Count += sDecimal(CutIt(sData, "<"))
        JS_Gross += sDecimal(CutIt(sData, "<"))
        JS_Invoiced += sDecimal(CutIt(sData, "<"))
        RC_JS_Count += sDecimal(CutIt(sData, "<"))
        RC_JS_Gross += sDecimal(CutIt(sData, "<"))
        RC_JS_Invoiced += sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Med Duty
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Med_Count += sDecimal(CutIt(sData, "<"))
        Med_Gross += sDecimal(CutIt(sData, "<"))
        Med_Invoiced += sDecimal(CutIt(sData, "<"))
        RC_Med_Count += sDecimal(CutIt(sData, "<"))
        RC_Med_Gross += sDecimal(CutIt(sData, "<"))
        RC_Med_Invoiced += sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   L-Pick
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        LP_Count += sDecimal(CutIt(sData, "<"))
        ' Lock Pick opens the locksmith fields and has no RC_ counterpart, so only three fields
        ' are read here.
        LP_Gross += sDecimal(CutIt(sData, "<"))
        LP_Invoiced += sDecimal(CutIt(sData, "<"))


        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '     LOcksmith
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        LS_Count += sDecimal(CutIt(sData, "<"))
        ' This trio is the locksmith parent total. The three breakdown trios after it are parts of
        ' it, and the views later show them as shares of LS_Count and LS_Invoiced.
        LS_Gross += sDecimal(CutIt(sData, "<"))
        LS_Invoiced += sDecimal(CutIt(sData, "<"))


        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '     LOcksmith Auto
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        LS_Res__Count += sDecimal(CutIt(sData, "<"))
        ' The residential trio is read before the auto trio, although the grid and the list show
        ' auto first. The reply order and the display order are independent of each other.
        LS_Res__Gross += sDecimal(CutIt(sData, "<"))
        LS_Res__Invoiced += sDecimal(CutIt(sData, "<"))

        LS_Auto__Count += sDecimal(CutIt(sData, "<"))
        LS_Auto__Gross += sDecimal(CutIt(sData, "<"))
        LS_Auto__Invoiced += sDecimal(CutIt(sData, "<"))

        LS_Bus__Count += sDecimal(CutIt(sData, "<"))
        LS_Bus__Gross += sDecimal(CutIt(sData, "<"))
        LS_Bus__Invoiced += sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Trunk
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Trunk_Count += sDecimal(CutIt(sData, "<"))
        ' Trunk is read after the locksmith breakdown, even though Trunk Opening is the first row
        ' of the Locksmith section on screen.
        Trunk_Gross += sDecimal(CutIt(sData, "<"))
        Trunk_Invoiced += sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   EDU
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        EDU_Count += sDecimal(CutIt(sData, "<"))
        ' EDU invoiced is not the next field. It arrives later, after the two surcharge fields.
        EDU_Gross += sDecimal(CutIt(sData, "<"))


        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   GOA
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        DeadCalls_Gross += sDecimal(CutIt(sData, "<"))
        ' DeadCalls arrives as gross, count, invoiced, unlike the count-first order of every other
        ' trio, so these three reads must keep this order. Setup_View reads them in the same
        ' order.
        DeadCalls_Count += sDecimal(CutIt(sData, "<"))
        DeadCalls_Invoiced += sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Job Results
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Void_Count += sDecimal(CutIt(sData, "<"))
        ' The job results are four bare counts in the order void, cancel, quote, complete, with no
        ' money fields between them. Each must be read, even where a view does not show it, to
        ' keep the later fields aligned.
        Cancel_Count += sDecimal(CutIt(sData, "<"))
        Quote_Count += sDecimal(CutIt(sData, "<"))
        Complete_Count += sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   GOAS
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        GOA_Count += sDecimal(CutIt(sData, "<"))
        ' This GOA trio is separate from DeadCalls. It is shown in the accounts section under the
        ' label GOA, while DeadCalls is shown in the public section under GOA/Serv Chg. The GOAs
        ' row near the end of each view combines both.
        GOA_Gross += sDecimal(CutIt(sData, "<"))
        GOA_Invoiced += sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Labor - Parts - Tax
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Total_Labor += sDecimal(CutIt(sData, "<"))
        ' Labor, parts and tax come first for locksmith work and then again for non-locksmith
        ' work, six amounts in all. The N_ fields hold the second set, and the views add each pair
        ' for the total.
        Total_Parts += sDecimal(CutIt(sData, "<"))
        Total_Tax += sDecimal(CutIt(sData, "<"))
        Total_N_Labor += sDecimal(CutIt(sData, "<"))
        Total_N_Parts += sDecimal(CutIt(sData, "<"))
        Total_N_Tax += sDecimal(CutIt(sData, "<"))

        ' The Other trio is summed here and later enters the grand totals directly, outside the
        ' three subtotals. Its free text follows it as the very next field.
        Total_Other_Count += sDecimal(CutIt(sData, "<"))
        Total_Other_Gross += sDecimal(CutIt(sData, "<"))
        Total_Other_Invoiced += sDecimal(CutIt(sData, "<"))
        ' The text fields are concatenated across accounts, while the numbers are summed.
        Other_Details += CutIt(sData, "<")

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   COG & Auth_Adj
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Cost_of_Goods += sDecimal(CutIt(sData, "<"))
        ' Auth_Adj is a single summed amount. Auth_Indi, read next, is record text that grows by
        ' concatenation across accounts.
        Auth_Adj += sDecimal(CutIt(sData, "<"))
        Auth_Indi += CutIt(sData, "<")

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   LightSpeed & Roadside
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Total_Taxed += sDecimal(CutIt(sData, "<"))
        ' Taxed and non-taxed amounts appear only in their own rows and in Total Invoiced. They
        ' are not part of any subtotal or of Grand_Total_Invoiced.
        Total_Non_Taxed += sDecimal(CutIt(sData, "<"))

        ' The locksmith surcharge precedes the roadside one. The views place Surcharge__LS under
        ' the Locksmith heading and Surcharge__RS under Non-Locksmith, and add the two for the
        ' total.
        Surcharge__LS += sDecimal(CutIt(sData, "<"))
        Surcharge__RS += sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   EDU
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        EDU_Invoiced += sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Battery
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Batt_Count += sDecimal(CutIt(sData, "<"))
        ' Battery is the last trio this method reads, and Setup_View ends its reads with the same
        ' three fields.
        Batt_Gross += sDecimal(CutIt(sData, "<"))
        Batt_Invoiced += sDecimal(CutIt(sData, "<"))
    End Sub
    ''' <summary>
    ''' Filled from the second field of every reply. Start_Report and Start_Daily_Detail each
    ''' declare a local sLocations that hides this field inside them, so the field holds what the
    ''' server sent back rather than the picker's value.
    ''' </summary>
    Private sLocations As String
    ''' <summary>
    ''' Reads one complete reply into the fields and builds the subtotals. Clear_Values runs first,
    ''' so the result reflects this reply alone. In daily mode this runs once per day, and each grid
    ''' row holds only that day's figures. The reply's field order must match Setup_MA_View read for
    ''' read.
    ''' </summary>
    Public Sub Setup_View(ByVal sData As String, targetDate As DateTime)

        ' Clear_Values must come first. Every subtotal below is built with +=, so without the
        ' reset a daily run would add each day's subtotals onto the previous day's, and a repeated
        ' pull would double its totals.
        Clear_Values()
        ' Is_Confirmed is set from the reply, not from the button that was pressed. It then
        ' chooses between the Confirmed and Projected wording in the title bar and in printing.
        If CutIt(sData, "<") = "2" Then
            Is_Confirmed = True
        Else
            Is_Confirmed = False
        End If


        sLocations = CutIt(sData, "<")

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   CDU
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        CDU_Count = sDecimal(CutIt(sData, "<"))
        ' Unlike in Setup_MA_View, each service field is assigned, not added, so it holds this
        ' reply's value alone. Only the subtotals and grand totals rely on the reset above.
        CDU_Gross = sDecimal(CutIt(sData, "<"))
        CDU_Invoiced = sDecimal(CutIt(sData, "<"))
        ' The public roadside subtotal takes CDU, Tire, Gas, Jump Start, Med Duty, DeadCalls and
        ' EDU.
        Total_Core_Gross += CDU_Gross
        ' Each public trio is added to the Core subtotal as soon as it is read. Only additions are
        ' involved, so where each line sits inside the method does not change the sums, as long as
        ' every trio is added exactly once.
        Total_Core_Invoiced += CDU_Invoiced
        Total_Core_Count += CDU_Count

        RC_CDU_Count = sDecimal(CutIt(sData, "<"))
        RC_CDU_Gross = sDecimal(CutIt(sData, "<"))
        RC_CDU_Invoiced = sDecimal(CutIt(sData, "<"))
        ' The accounts subtotal takes the RC_ values and GOA.
        Total_RC_Gross += RC_CDU_Gross
        ' RC_ trios go into the accounts subtotal the same way, right after they are read.
        Total_RC_Invoiced += RC_CDU_Invoiced
        Total_RC_Count += RC_CDU_Count

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Tire
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Tire_Count = sDecimal(CutIt(sData, "<"))
        Tire_Gross = sDecimal(CutIt(sData, "<"))
        Tire_Invoiced = sDecimal(CutIt(sData, "<"))
        Total_Core_Gross += Tire_Gross
        Total_Core_Invoiced += Tire_Invoiced
        Total_Core_Count += Tire_Count

        RC_Tire_Count = sDecimal(CutIt(sData, "<"))
        RC_Tire_Gross = sDecimal(CutIt(sData, "<"))
        RC_Tire_Invoiced = sDecimal(CutIt(sData, "<"))
        Total_RC_Gross += RC_Tire_Gross
        Total_RC_Invoiced += RC_Tire_Invoiced
        Total_RC_Count += RC_Tire_Count

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Gas
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Gas_Count = sDecimal(CutIt(sData, "<"))
        Gas_Gross = sDecimal(CutIt(sData, "<"))
        Gas_Invoiced = sDecimal(CutIt(sData, "<"))
        Total_Core_Gross += Gas_Gross
        Total_Core_Invoiced += Gas_Invoiced
        Total_Core_Count += Gas_Count

        RC_Gas_Count = sDecimal(CutIt(sData, "<"))
        RC_Gas_Gross = sDecimal(CutIt(sData, "<"))
        RC_Gas_Invoiced = sDecimal(CutIt(sData, "<"))
        Total_RC_Gross += RC_Gas_Gross
        Total_RC_Invoiced += RC_Gas_Invoiced
        Total_RC_Count += RC_Gas_Count

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   J-Start
        '~~~~~~~~~~~~~~~~~~~~~~~~~~

        JS_Count = sDecimal(CutIt(sData, "<"))
        JS_Gross = sDecimal(CutIt(sData, "<"))
        JS_Invoiced = sDecimal(CutIt(sData, "<"))
        Total_Core_Gross += JS_Gross
        Total_Core_Invoiced += JS_Invoiced
        Total_Core_Count += JS_Count

        RC_JS_Count = sDecimal(CutIt(sData, "<"))
        RC_JS_Gross = sDecimal(CutIt(sData, "<"))
        RC_JS_Invoiced = sDecimal(CutIt(sData, "<"))
        Total_RC_Gross += RC_JS_Gross
        Total_RC_Invoiced += RC_JS_Invoiced
        Total_RC_Count += RC_JS_Count


        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Med Duty
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Med_Count = sDecimal(CutIt(sData, "<"))
        Med_Gross = sDecimal(CutIt(sData, "<"))
        Med_Invoiced = sDecimal(CutIt(sData, "<"))
        Total_Core_Gross += Med_Gross
        Total_Core_Invoiced += Med_Invoiced
        Total_Core_Count += Med_Count

        RC_Med_Count = sDecimal(CutIt(sData, "<"))
        RC_Med_Gross = sDecimal(CutIt(sData, "<"))
        RC_Med_Invoiced = sDecimal(CutIt(sData, "<"))
        Total_RC_Gross += RC_Med_Gross
        Total_RC_Invoiced += RC_Med_Invoiced
        Total_RC_Count += RC_Med_Count

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   L-Pick
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        LP_Count = sDecimal(CutIt(sData, "<"))
        LP_Gross = sDecimal(CutIt(sData, "<"))
        LP_Invoiced = sDecimal(CutIt(sData, "<"))
        ' Only Lock Pick, Locksmith and Trunk make up the Locksmith subtotal. The residential,
        ' auto and business figures are not added. They are shown as shares of LS_Count and
        ' LS_Invoiced instead.
        Total_LS_Gross += LP_Gross
        ' The Locksmith subtotal starts with Lock Pick. Locksmith and Trunk are added further
        ' down.
        Total_LS_Invoiced += LP_Invoiced
        Total_LS_Count += LP_Count

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '     LOcksmith
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        LS_Count = sDecimal(CutIt(sData, "<"))
        LS_Gross = sDecimal(CutIt(sData, "<"))
        LS_Invoiced = sDecimal(CutIt(sData, "<"))
        Total_LS_Gross += LS_Gross
        Total_LS_Invoiced += LS_Invoiced
        Total_LS_Count += LS_Count

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '     LOcksmith Auto
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        LS_Res__Count = sDecimal(CutIt(sData, "<"))
        LS_Res__Gross = sDecimal(CutIt(sData, "<"))
        LS_Res__Invoiced = sDecimal(CutIt(sData, "<"))

        LS_Auto__Count = sDecimal(CutIt(sData, "<"))
        LS_Auto__Gross = sDecimal(CutIt(sData, "<"))
        LS_Auto__Invoiced = sDecimal(CutIt(sData, "<"))


        LS_Bus__Count = sDecimal(CutIt(sData, "<"))
        LS_Bus__Gross = sDecimal(CutIt(sData, "<"))
        LS_Bus__Invoiced = sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Trunk
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Trunk_Count = sDecimal(CutIt(sData, "<"))
        Trunk_Gross = sDecimal(CutIt(sData, "<"))
        Trunk_Invoiced = sDecimal(CutIt(sData, "<"))

        ' Trunk completes the Locksmith subtotal. For example, 3 lock picks, 10 locksmith calls
        ' and 2 trunk openings give a subtotal count of 15, whatever the breakdown trios hold.
        Total_LS_Gross += Trunk_Gross
        Total_LS_Invoiced += Trunk_Invoiced
        Total_LS_Count += Trunk_Count

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   EDU
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        EDU_Count = sDecimal(CutIt(sData, "<"))
        ' EDU_Gross does not join the public subtotal here. It is added near the end, next to
        ' EDU_Invoiced, after all fields have been read.
        EDU_Gross = sDecimal(CutIt(sData, "<"))


        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   GOA
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        DeadCalls_Gross = sDecimal(CutIt(sData, "<"))
        DeadCalls_Count = sDecimal(CutIt(sData, "<"))
        DeadCalls_Invoiced = sDecimal(CutIt(sData, "<"))
        ' DeadCalls joins the public subtotal, while GOA, read further down, joins the accounts
        ' subtotal instead.
        Total_Core_Gross += DeadCalls_Gross
        Total_Core_Invoiced += DeadCalls_Invoiced
        Total_Core_Count += DeadCalls_Count

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Job Results
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Void_Count = sDecimal(CutIt(sData, "<"))
        ' Void_Count is stored and cleared like the other job results. The Cancel and Complete
        ' counts read next feed the completion rows of both views.
        Cancel_Count = sDecimal(CutIt(sData, "<"))
        Quote_Count = sDecimal(CutIt(sData, "<"))
        Complete_Count = sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   GOAS
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        GOA_Count = sDecimal(CutIt(sData, "<"))
        GOA_Gross = sDecimal(CutIt(sData, "<"))
        GOA_Invoiced = sDecimal(CutIt(sData, "<"))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Labor - Parts - Tax
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Total_Labor = sDecimal(CutIt(sData, "<"))
        ' Labor, parts and tax are assigned only. They enter no subtotal or grand total and are
        ' shown in their own rows and columns.
        Total_Parts = sDecimal(CutIt(sData, "<"))
        Total_Tax = sDecimal(CutIt(sData, "<"))
        Total_N_Labor = sDecimal(CutIt(sData, "<"))
        Total_N_Parts = sDecimal(CutIt(sData, "<"))
        Total_N_Tax = sDecimal(CutIt(sData, "<"))

        ' The Other trio stays out of the three subtotals and enters the grand totals directly
        ' below.
        Total_Other_Count = sDecimal(CutIt(sData, "<"))
        Total_Other_Gross = sDecimal(CutIt(sData, "<"))
        Total_Other_Invoiced = sDecimal(CutIt(sData, "<"))
        ' In this single-reply path, Other_Details is replaced rather than appended, so
        ' buttShowOther_Click shows only this reply's text.
        Other_Details = CutIt(sData, "<")

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   COG & Auth_Adj
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Cost_of_Goods = sDecimal(CutIt(sData, "<"))
        Auth_Adj = sDecimal(CutIt(sData, "<"))
        ' Auth_Indi is kept as raw record text. Show_Report parses and merges it each time the
        ' list is rebuilt, and the merged form is never stored back.
        Auth_Indi = CutIt(sData, "<")

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   LightSpeed & Roadside
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Total_Taxed = sDecimal(CutIt(sData, "<"))
        Total_Non_Taxed = sDecimal(CutIt(sData, "<"))

        ' Surcharges are shown in their own row and columns and are added to no total here.
        Surcharge__LS = sDecimal(CutIt(sData, "<"))
        Surcharge__RS = sDecimal(CutIt(sData, "<"))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   EDU
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        EDU_Invoiced = sDecimal(CutIt(sData, "<"))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Battery
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Batt_Count = sDecimal(CutIt(sData, "<"))
        ' Battery is read last and enters the grand totals directly, not through a subtotal.
        Batt_Gross = sDecimal(CutIt(sData, "<"))
        Batt_Invoiced = sDecimal(CutIt(sData, "<"))

        ' EDU invoiced is added here, and not with the other EDU values, because it is read last.
        ' GOA goes into the accounts subtotal, while DeadCalls and EDU go into the public
        ' subtotal.
        Total_Core_Invoiced += EDU_Invoiced
        Total_RC_Count += GOA_Count
        Total_RC_Gross += GOA_Gross
        Total_RC_Invoiced += GOA_Invoiced
        ' EDU count and gross join the public subtotal here, next to EDU_Invoiced, so all three
        ' EDU figures are added in one place.
        Total_Core_Count += EDU_Count
        Total_Core_Gross += EDU_Gross
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Totals
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        Grand_Total_Invoiced = Total_LS_Invoiced + Total_RC_Invoiced + Total_Core_Invoiced + Total_Other_Invoiced + Batt_Invoiced
        ' Grand_Total_Count divides every % Calls value except those of the locksmith breakdown
        ' and the completion rows. Grand_Total_Invoiced does the same for the matching % Sales
        ' values.
        Grand_Total_Count = Total_LS_Count + Total_RC_Count + Total_Core_Count + Total_Other_Count + Batt_Count
        Grand_Total_Gross = Total_LS_Gross + Total_RC_Gross + Total_Core_Gross + Total_Other_Gross + Batt_Gross


        ' Daily mode adds a grid row for targetDate. Otherwise the list view is rebuilt.
        If Daily_Mode_Running Then
            ' daily_report__Add reads only the fields, never sData, so the row it adds reflects
            ' exactly the values set above for this one day.
            daily_report__Add(targetDate)
        Else
            ' Show_Report clears the list first, so a new pull replaces any earlier report instead
            ' of appending below it.
            Show_Report()
        End If

    End Sub

    ''' <summary>
    ''' Builds the daily grid columns. daily_report__Add fills cells by position, not by name, so
    ''' the order and number of columns here must match the order of its calls exactly. The
    ''' Locksmith subtotal has five columns, with no Payroll column. Totals has four, and Cancels
    ''' has two.
    ''' </summary>
    Private Sub daily_report__Setup()

        ' A new root table replaces any earlier column layout. This runs once from Load, so the
        ' columns exist before the first daily row is added.
        gxDaily.RootTable = New Janus.Windows.GridEX.GridEXTable()
        With gxDaily.RootTable
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   CDU
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Date")
            ' After the Date column, each service gets six columns in the fixed order Count,
            ' Invoiced, Avg Ticket, % Calls, % Sales, Payroll. These are the same six values
            ' Show_Report puts into that service's list row.
            .Columns.Add("CDU - Public  Count")
            .Columns.Add("CDU - Public  Invoiced")
            .Columns.Add("CDU - Public  Avg Ticket")
            .Columns.Add("CDU - Public  % Calls")
            .Columns.Add("CDU - Public  % Sales")
            .Columns.Add("CDU - Public  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Tire
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Tire - Public  Count")
            .Columns.Add("Tire - Public  Invoiced")
            .Columns.Add("Tire - Public  Avg Ticket")
            .Columns.Add("Tire - Public  % Calls")
            .Columns.Add("Tire - Public  % Sales")
            .Columns.Add("Tire - Public  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   J-Start
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("JS - Public  Count")
            ' The public block lists Jump Start before Gas, and daily_report__Add writes them in
            ' that order too, although the reply sends Gas first.
            .Columns.Add("JS - Public  Invoiced")
            .Columns.Add("JS - Public  Avg Ticket")
            .Columns.Add("JS - Public  % Calls")
            .Columns.Add("JS - Public  % Sales")
            .Columns.Add("JS - Public  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Gas
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Gas - Public  Count")
            .Columns.Add("Gas - Public  Invoiced")
            .Columns.Add("Gas - Public  Avg Ticket")
            .Columns.Add("Gas - Public  % Calls")
            .Columns.Add("Gas - Public  % Sales")
            .Columns.Add("Gas - Public  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Med
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Med Duty - Public  Count")
            .Columns.Add("Med Duty - Public  Invoiced")
            .Columns.Add("Med Duty - Public  Avg Ticket")
            .Columns.Add("Med Duty - Public  % Calls")
            .Columns.Add("Med Duty - Public  % Sales")
            .Columns.Add("Med Duty - Public  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   GOA
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("GOA/Serv Chg - Public  Count")
            ' The public GOA/Serv Chg columns are filled from the DeadCalls fields. The GOA fields
            ' appear in the accounts block.
            .Columns.Add("GOA/Serv Chg - Public  Invoiced")
            .Columns.Add("GOA/Serv Chg - Public  Avg Ticket")
            .Columns.Add("GOA/Serv Chg - Public  % Calls")
            .Columns.Add("GOA/Serv Chg - Public  % Sales")
            .Columns.Add("GOA/Serv Chg - Public  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   EDU
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("EDU - Public  Count")
            ' EDU keeps all six columns, even though daily_report__Add writes empty strings into
            ' its Avg Ticket and % Sales cells. Dropping those two columns would shift every later
            ' column.
            .Columns.Add("EDU - Public  Invoiced")
            .Columns.Add("EDU - Public  Avg Ticket")
            .Columns.Add("EDU - Public  % Calls")
            .Columns.Add("EDU - Public  % Sales")
            .Columns.Add("EDU - Public  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Total
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Subtotals - Public  Count")
            ' The public Subtotals columns are filled from the Total_Core_ fields.
            .Columns.Add("Subtotals - Public  Invoiced")
            .Columns.Add("Subtotals - Public  Avg Ticket")
            .Columns.Add("Subtotals - Public  % Calls")
            .Columns.Add("Subtotals - Public  % Sales")
            .Columns.Add("Subtotals - Public  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   CDU
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("CDU - Accounts  Count")
            ' The accounts block repeats the public layout without EDU and is filled from the RC_
            ' fields.
            .Columns.Add("CDU - Accounts  Invoiced")
            .Columns.Add("CDU - Accounts  Avg Ticket")
            .Columns.Add("CDU - Accounts  % Calls")
            .Columns.Add("CDU - Accounts  % Sales")
            .Columns.Add("CDU - Accounts  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Tire
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Tire - Accounts  Count")
            .Columns.Add("Tire - Accounts  Invoiced")
            .Columns.Add("Tire - Accounts  Avg Ticket")
            .Columns.Add("Tire - Accounts  % Calls")
            .Columns.Add("Tire - Accounts  % Sales")
            .Columns.Add("Tire - Accounts  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   J-Start
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("JS - Accounts  Count")
            .Columns.Add("JS - Accounts  Invoiced")
            .Columns.Add("JS - Accounts  Avg Ticket")
            .Columns.Add("JS - Accounts  % Calls")
            .Columns.Add("JS - Accounts  % Sales")
            .Columns.Add("JS - Accounts  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Gas
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Gas - Accounts  Count")
            .Columns.Add("Gas - Accounts  Invoiced")
            .Columns.Add("Gas - Accounts  Avg Ticket")
            .Columns.Add("Gas - Accounts  % Calls")
            .Columns.Add("Gas - Accounts  % Sales")
            .Columns.Add("Gas - Accounts  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Med
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Med Duty - Accounts  Count")
            .Columns.Add("Med Duty - Accounts  Invoiced")
            .Columns.Add("Med Duty - Accounts  Avg Ticket")
            .Columns.Add("Med Duty - Accounts  % Calls")
            .Columns.Add("Med Duty - Accounts  % Sales")
            .Columns.Add("Med Duty - Accounts  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   GOA
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("GOA/Serv Chg - Accounts  Count")
            ' Here GOA/Serv Chg holds the GOA fields, the accounts-side trio.
            .Columns.Add("GOA/Serv Chg - Accounts  Invoiced")
            .Columns.Add("GOA/Serv Chg - Accounts  Avg Ticket")
            .Columns.Add("GOA/Serv Chg - Accounts  % Calls")
            .Columns.Add("GOA/Serv Chg - Accounts  % Sales")
            .Columns.Add("GOA/Serv Chg - Accounts  Payroll")


            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Total
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Subtotals - Accounts  Count")
            ' Filled from the Total_RC_ fields, which include the GOA trio.
            .Columns.Add("Subtotals - Accounts  Invoiced")
            .Columns.Add("Subtotals - Accounts  Avg Ticket")
            .Columns.Add("Subtotals - Accounts  % Calls")
            .Columns.Add("Subtotals - Accounts  % Sales")
            .Columns.Add("Subtotals - Accounts  Payroll")
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Locksmith
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Trunk
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Trunk - Locksmith  Count")
            ' The Locksmith block starts with Trunk, then Pick, then Locksmith, the same row order
            ' as the list view's Locksmith section.
            .Columns.Add("Trunk - Locksmith  Invoiced")
            .Columns.Add("Trunk - Locksmith  Avg Ticket")
            .Columns.Add("Trunk - Locksmith  % Calls")
            .Columns.Add("Trunk - Locksmith  % Sales")
            .Columns.Add("Trunk - Locksmith  Payroll")
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Pick
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Pick - Locksmith  Count")
            .Columns.Add("Pick - Locksmith  Invoiced")
            .Columns.Add("Pick - Locksmith  Avg Ticket")
            .Columns.Add("Pick - Locksmith  % Calls")
            .Columns.Add("Pick - Locksmith  % Sales")
            .Columns.Add("Pick - Locksmith  Payroll")
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Locksmith
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("LS - Locksmith  Count")
            .Columns.Add("LS - Locksmith  Invoiced")
            .Columns.Add("LS - Locksmith  Avg Ticket")
            .Columns.Add("LS - Locksmith  % Calls")
            .Columns.Add("LS - Locksmith  % Sales")
            .Columns.Add("LS - Locksmith  Payroll")
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Locksmith Auto
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("LS Auto - Locksmith  Count")
            ' Auto comes before Res and Bus here. This is the reverse of the reply's order but the
            ' order in which daily_report__Add writes them. Their % columns are shares of the
            ' Locksmith figures, not of the grand totals.
            .Columns.Add("LS Auto - Locksmith  Invoiced")
            .Columns.Add("LS Auto - Locksmith  Avg Ticket")
            .Columns.Add("LS Auto - Locksmith  % Calls")
            .Columns.Add("LS Auto - Locksmith  % Sales")
            .Columns.Add("LS Auto - Locksmith  Payroll")

            .Columns.Add("LS Res - Locksmith  Count")
            .Columns.Add("LS Res - Locksmith  Invoiced")
            .Columns.Add("LS Res - Locksmith  Avg Ticket")
            .Columns.Add("LS Res - Locksmith  % Calls")
            .Columns.Add("LS Res - Locksmith  % Sales")
            .Columns.Add("LS Res - Locksmith  Payroll")

            .Columns.Add("LS Bus - Locksmith  Count")
            .Columns.Add("LS Bus - Locksmith  Invoiced")
            .Columns.Add("LS Bus - Locksmith  Avg Ticket")
            .Columns.Add("LS Bus - Locksmith  % Calls")
            .Columns.Add("LS Bus - Locksmith  % Sales")
            .Columns.Add("LS Bus - Locksmith  Payroll")
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Total
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Subtotals - Locksmith  Count")
            .Columns.Add("Subtotals - Locksmith  Invoiced")
            .Columns.Add("Subtotals - Locksmith  Avg Ticket")
            .Columns.Add("Subtotals - Locksmith  % Calls")
            .Columns.Add("Subtotals - Locksmith  % Sales")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Battery
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Battery Service  Count")
            ' Battery sits between the Locksmith subtotal and Other Total, outside the three
            ' sections.
            .Columns.Add("Battery Service  Invoiced")
            .Columns.Add("Battery Service  Avg Ticket")
            .Columns.Add("Battery Service  % Calls")
            .Columns.Add("Battery Service  % Sales")
            .Columns.Add("Battery Service  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Other Totals
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Other Total  Count")
            .Columns.Add("Other Total  Invoiced")
            .Columns.Add("Other Total  Avg Ticket")
            .Columns.Add("Other Total  % Calls")
            .Columns.Add("Other Total  % Sales")
            .Columns.Add("Other Total  Payroll")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Total Totals
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("Totals  Count")
            ' The Totals block has no share columns. It holds only count, invoiced, average and
            ' gross.
            .Columns.Add("Totals  Invoiced")
            .Columns.Add("Totals  Avg Ticket")
            .Columns.Add("Totals  Payroll")
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Other 
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Columns.Add("******")
            ' The column just before this one holds only the "******" marker. Labor, parts and tax
            ' then get three columns each: locksmith, non-locksmith and the sum of the two.
            .Columns.Add("Labor Locksmith")
            .Columns.Add("Labor Non-Locksmith")
            .Columns.Add("Labor Total")
            .Columns.Add("Parts Locksmith")
            .Columns.Add("Parts Non-Locksmith")
            .Columns.Add("Parts Total")
            .Columns.Add("Tax Locksmith")
            .Columns.Add("Tax Non-Locksmith")
            .Columns.Add("Tax Total")

            ' The surcharge columns follow the same three-way split, using Surcharge__LS and
            ' Surcharge__RS.
            .Columns.Add("Surcharge Locksmith")
            .Columns.Add("Surcharge Non-Locksmith")
            .Columns.Add("Surcharge Total")

            ' Completes and GOAs have no % Sales column, so each takes five columns. Their % Calls
            ' uses completes plus GOA plus DeadCalls plus cancels as its base.
            .Columns.Add("Complete  Count")
            .Columns.Add("Complete  Invoiced")
            .Columns.Add("Complete  Avg Ticket")
            .Columns.Add("Complete  % Calls")
            .Columns.Add("Complete  Payroll")
            .Columns.Add("GOAs  Count")
            .Columns.Add("GOAs  Invoiced")
            .Columns.Add("GOAs  Avg Ticket")
            .Columns.Add("GOAs  % Calls")
            .Columns.Add("GOAs  Payroll")
            ' Cancels carry no money, so only a count and a share are kept.
            .Columns.Add("Cancels  Count")
            .Columns.Add("Cancels  % Calls")
            .Columns.Add("Quotes  Count")
            ' The last five columns hold single values with no averages or shares. Total Invoiced
            ' is taxed plus non-taxed.
            .Columns.Add("Cost of Goods")
            .Columns.Add("Auth Adjustments")
            .Columns.Add("Total Taxed")
            .Columns.Add("Total Non-Taxed")
            .Columns.Add("Total Invoiced")


        End With
    End Sub

    ''' <summary>
    ''' Writes one cell and then advances the index through ByRef. Every call fills the next column,
    ''' so leaving out or adding a call moves every later value into the wrong column.
    ''' </summary>
    Private Sub daily_report__Add__Inc(ByRef o As Janus.Windows.GridEX.GridEXRow, ByRef i As Integer, value As String)
        o.Cells(i).Value = value
        ' Because i is ByRef, the caller's idx advances as well. With ByVal, every call would
        ' write into the same cell and leave idx at 0.
        i += 1
    End Sub
    ''' <summary>
    ''' Adds one grid row per day, in the same order as the columns.
    ''' </summary>
    Private Sub daily_report__Add(targetDate As DateTime)
        ' AddItem appends the row at the bottom of gxDaily. Rows are never removed here;
        ' Start_Daily_Detail clears them before a new run, so each run's rows appear in the order
        ' the days were requested.
        Dim o As Janus.Windows.GridEX.GridEXRow = gxDaily.AddItem()

        o.BeginEdit()
        ' idx starts at 0, the Date column. After the last value it reaches 179, which is the
        ' number of columns daily_report__Setup adds.
        Dim idx As Integer = 0


        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Date
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, targetDate.ToShortDateString)

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   CDU
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(CDU_Count, "###,###,##0"))
        ' Counts use the pattern "###,###,##0", which groups thousands and still shows 0 for zero.
        ' Money uses the currency format of the current culture, whether written with
        ' String.Format("{0:c}") or ToString("c").
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", CDU_Invoiced))
        ' The $0.00 shortcut applies only when both values are zero. Any other pair goes to the
        ' division.
        If CDU_Invoiced = 0 AndAlso CDU_Count = 0 Then
            daily_report__Add__Inc(o, idx, 0.ToString("c"))
        Else
            ' A Decimal divided by an Integer gives a Decimal average. For example, 250 invoiced
            ' over 4 calls gives 62.50 in the currency format.
            daily_report__Add__Inc(o, idx, (CDU_Invoiced / CDU_Count).ToString("c"))
        End If
        ' Formats with two decimals and a trailing "%". For example, 12 of 200 calls gives
        ' "6.00%".
        If CDU_Count = 0 AndAlso Grand_Total_Count = 0 Then
            daily_report__Add__Inc(o, idx, "0.00%")
        Else
            ' With the / operator, an Integer divided by an Integer gives a Double, so the share
            ' is not cut to a whole number. For example, 7 of 40 calls gives 17.5, shown as
            ' "17.50%".
            daily_report__Add__Inc(o, idx, Format(CDU_Count / Grand_Total_Count * 100, "0.00") & "%")
        End If

        If CDU_Invoiced = 0 AndAlso Grand_Total_Invoiced = 0 Then
            daily_report__Add__Inc(o, idx, "0.00%")
        Else
            ' The sales share divides Decimal values. For example, 500 of 2,000 invoiced gives
            ' "25.00%".
            daily_report__Add__Inc(o, idx, Format(CDU_Invoiced / Grand_Total_Invoiced * 100, "0.00") & "%")
        End If
        ' The Payroll column is filled from the gross figure, both here and in the list view.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", CDU_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Tire
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(Tire_Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Tire_Invoiced))
        ' From Tire on, the average goes through Frendly_DivideC and both shares through
        ' Frendly_DivideP, in place of the inline zero checks written out for CDU.
        daily_report__Add__Inc(o, idx, Frendly_DivideC(Tire_Invoiced, Tire_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Tire_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Tire_Invoiced, Grand_Total_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Tire_Gross))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   JStart
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(JS_Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", JS_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(JS_Invoiced, JS_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(JS_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(JS_Invoiced, Grand_Total_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", JS_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Gas
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(Gas_Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Gas_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(Gas_Invoiced, Gas_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Gas_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Gas_Invoiced, Grand_Total_Invoiced))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Gas_Gross))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Med
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(Med_Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Med_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(Med_Invoiced, Med_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Med_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Med_Invoiced, Grand_Total_Invoiced))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Med_Gross))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   GOA
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(DeadCalls_Count, "###,###,##0"))
        ' The public GOA/Serv Chg cells are written from the DeadCalls fields, matching the column
        ' headers set up for this block.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", DeadCalls_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(DeadCalls_Invoiced, DeadCalls_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(DeadCalls_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(DeadCalls_Invoiced, Grand_Total_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", DeadCalls_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   EDU
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(EDU_Count, "###,###,##0"))
        ' EDU_Invoiced is the field read after the two surcharges, not a field next to EDU count
        ' and gross.
        daily_report__Add__Inc(o, idx, EDU_Invoiced.ToString("c"))
        ' EDU has no average ticket and no share of sales. The empty strings keep the later values
        ' in their own columns.
        daily_report__Add__Inc(o, idx, "")
        daily_report__Add__Inc(o, idx, Frendly_DivideP(EDU_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, "")
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", EDU_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Total
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(Total_Core_Count, "###,###,##0"))
        ' The public subtotal is written like a service row, from the Total_Core_ fields, and its
        ' shares are also taken against the grand totals.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_Core_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(Total_Core_Invoiced, Total_Core_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Total_Core_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Total_Core_Invoiced, Grand_Total_Invoiced))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_Core_Gross))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   CDU
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(RC_CDU_Count, "###,###,##0"))
        ' The accounts block follows in the same layout from the RC_ fields. Its shares are still
        ' taken against the grand totals, not against Total_RC_Count or Total_RC_Invoiced.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", RC_CDU_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(RC_CDU_Invoiced, RC_CDU_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(RC_CDU_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(RC_CDU_Invoiced, Grand_Total_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", RC_CDU_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Tire
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(RC_Tire_Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", RC_Tire_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(RC_Tire_Invoiced, RC_Tire_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(RC_Tire_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(RC_Tire_Invoiced, Grand_Total_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", RC_Tire_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   JS
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(RC_JS_Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", RC_JS_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(RC_JS_Invoiced, RC_JS_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(RC_JS_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(RC_JS_Invoiced, Grand_Total_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", RC_JS_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Gas
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(RC_Gas_Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", RC_Gas_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(RC_Gas_Invoiced, RC_Gas_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(RC_Gas_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(RC_Gas_Invoiced, Grand_Total_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", RC_Gas_Gross))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Med
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(RC_Med_Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", RC_Med_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(RC_Med_Invoiced, RC_Med_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(RC_Med_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(RC_Med_Invoiced, Grand_Total_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", RC_Med_Gross))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   GOA
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(GOA_Count, "###,###,##0"))
        ' The accounts GOA cells come from the GOA fields, which Setup_View added to the accounts
        ' subtotal after all reads.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", GOA_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(GOA_Invoiced, GOA_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(GOA_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(GOA_Invoiced, Grand_Total_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", GOA_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Total
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(Total_RC_Count, "###,###,##0"))
        ' Total_RC_ includes every RC_ service and the GOA trio.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_RC_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(Total_RC_Invoiced, Total_RC_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Total_RC_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Total_RC_Invoiced, Grand_Total_Invoiced))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_RC_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Locksmith
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Trunk
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(Trunk_Count, "###,###,##0"))
        ' Trunk opens the Locksmith block, matching the column order from daily_report__Setup.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Trunk_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(Trunk_Invoiced, Trunk_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Trunk_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Trunk_Invoiced, Grand_Total_Invoiced))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Trunk_Gross))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   LPick
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(LP_Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", LP_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(LP_Invoiced, LP_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(LP_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(LP_Invoiced, Grand_Total_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", LP_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Locksmith
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(LS_Count, "###,###,##0"))
        ' The Locksmith parent row uses the grand totals for its shares. The three breakdown rows
        ' after it use this row's count and invoiced instead.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", LS_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(LS_Invoiced, LS_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(LS_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(LS_Invoiced, Grand_Total_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", LS_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Locksmith Auto
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(LS_Auto__Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", LS_Auto__Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(LS_Auto__Invoiced, LS_Auto__Count))
        ' The auto, residential and business percentages are taken against LS_Count and
        ' LS_Invoiced, not the grand totals. For example, 4 auto calls out of 20 locksmith calls
        ' is 4 of 20.
        daily_report__Add__Inc(o, idx, Frendly_DivideP(LS_Auto__Count, LS_Count))
        ' The invoiced share follows the same rule. For example, 300 auto invoiced out of 1,200
        ' locksmith invoiced is 300 of 1,200, a quarter.
        daily_report__Add__Inc(o, idx, Frendly_DivideP(LS_Auto__Invoiced, LS_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", LS_Auto__Gross))

        ' Residential and business repeat the auto pattern, each against LS_Count and LS_Invoiced.
        daily_report__Add__Inc(o, idx, Format(LS_Res__Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", LS_Res__Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(LS_Res__Invoiced, LS_Res__Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(LS_Res__Count, LS_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(LS_Res__Invoiced, LS_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", LS_Res__Gross))

        daily_report__Add__Inc(o, idx, Format(LS_Bus__Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", LS_Bus__Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(LS_Bus__Invoiced, LS_Bus__Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(LS_Bus__Count, LS_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(LS_Bus__Invoiced, LS_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", LS_Bus__Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Total
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(Total_LS_Count, "###,###,##0"))
        ' The Locksmith subtotal writes five values with no gross. The next value lands in Battery
        ' Service Count only because daily_report__Setup also gives this block five columns.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_LS_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(Total_LS_Invoiced, Total_LS_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Total_LS_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Total_LS_Invoiced, Grand_Total_Invoiced))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Battery
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(Batt_Count, "###,###,##0"))
        ' Battery and Other follow the three sections. Their shares are taken against the grand
        ' totals, which both enter directly.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Batt_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(Batt_Invoiced, Batt_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Batt_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Batt_Invoiced, Grand_Total_Invoiced))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Batt_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Other Total
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, Format(Total_Other_Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_Other_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(Total_Other_Invoiced, Total_Other_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Total_Other_Count, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Total_Other_Invoiced, Grand_Total_Invoiced))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_Other_Gross))
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Grand Total
        '~~~~~~~~~~~~~~~~~~~~~~~~~~

        daily_report__Add__Inc(o, idx, Format(Grand_Total_Count, "###,###,##0"))
        ' The grand totals block writes four values: count, invoiced, average ticket and gross.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Grand_Total_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(Grand_Total_Invoiced, Grand_Total_Count))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Grand_Total_Gross))

        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Other
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, "******")
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        '   Labor - Parts - Tax
        '~~~~~~~~~~~~~~~~~~~~~~~~~~
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_Labor))
        ' Total_Labor fills the Locksmith column and Total_N_Labor the Non-Locksmith column. The
        ' third value is their sum, so 300 and 200 give 500.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_N_Labor))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_N_Labor + Total_Labor))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_Parts))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_N_Parts))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_N_Parts + Total_Parts))

        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_Tax))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_N_Tax))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Total_N_Tax + Total_Tax))

        ' Surcharge__LS goes under Locksmith and Surcharge__RS under Non-Locksmith, with their sum
        ' as the total.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Surcharge__LS))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Surcharge__RS))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Surcharge__LS + Surcharge__RS))


        ' The Completes count is the reply's own complete count. The average two cells later
        ' divides by the grand count minus the DeadCalls and GOA counts. For example, 100 calls
        ' less 5 and 3 leaves 92, and 920 over 92 gives 10.00.
        daily_report__Add__Inc(o, idx, Format(Complete_Count, "###,###,##0"))
        ' Completes are everything except GOA and DeadCalls. For example, grand invoiced $1,000
        ' minus DeadCalls $50 and GOA $30 gives $920. The average ticket divides by the grand
        ' count minus those two counts.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Grand_Total_Invoiced - (DeadCalls_Invoiced + GOA_Invoiced)))
        daily_report__Add__Inc(o, idx, Frendly_DivideC((Grand_Total_Invoiced - (DeadCalls_Invoiced + GOA_Invoiced)), Grand_Total_Count - (DeadCalls_Count + GOA_Count)))
        ' The percentage of calls here uses completes + GOA + DeadCalls + cancels as its base, not
        ' the grand count. For example, 80, 5, 5 and 10 give 80 of 100.
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Complete_Count, (Complete_Count + GOA_Count + DeadCalls_Count + Cancel_Count)))
        ' The completes gross is derived the same way as its invoiced value: the grand gross minus
        ' the DeadCalls and GOA gross.
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", Grand_Total_Gross - (DeadCalls_Gross + GOA_Gross)))

        ' The GOAs cells combine the public DeadCalls and the accounts GOA figures. For example, 5
        ' DeadCalls and 3 GOAs give a count of 8.
        daily_report__Add__Inc(o, idx, Format(GOA_Count + DeadCalls_Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", DeadCalls_Invoiced + GOA_Invoiced))
        daily_report__Add__Inc(o, idx, Frendly_DivideC(DeadCalls_Invoiced + GOA_Invoiced, DeadCalls_Count + GOA_Count))
        ' This share uses the same base as the Completes and Cancels shares. The three numerators
        ' add up to that base.
        daily_report__Add__Inc(o, idx, Frendly_DivideP(DeadCalls_Count + GOA_Count, Complete_Count + GOA_Count + DeadCalls_Count + Cancel_Count))
        daily_report__Add__Inc(o, idx, String.Format("{0:c}", DeadCalls_Gross + GOA_Gross))
        ' Cancels carry no money, so two values fill the two Cancels columns.
        daily_report__Add__Inc(o, idx, Format(Cancel_Count, "###,###,##0"))
        daily_report__Add__Inc(o, idx, Frendly_DivideP(Cancel_Count, Complete_Count + GOA_Count + DeadCalls_Count + Cancel_Count))
        daily_report__Add__Inc(o, idx, Format(Quote_Count, "###,###,##0"))
        ' Cost of goods and auth adjustments are single amounts with no ratio.
        daily_report__Add__Inc(o, idx, Cost_of_Goods.ToString("c"))
        daily_report__Add__Inc(o, idx, Auth_Adj.ToString("c"))
        daily_report__Add__Inc(o, idx, Total_Taxed.ToString("c"))
        daily_report__Add__Inc(o, idx, Total_Non_Taxed.ToString("c"))
        ' Total Invoiced here is taxed plus non-taxed, taken from their own reply fields. It is
        ' not the Grand_Total_Invoiced written into the Totals block.
        daily_report__Add__Inc(o, idx, (Total_Non_Taxed + Total_Taxed).ToString("c"))

        ' EndEdit closes the edit opened at the start of this method, after every cell of the row
        ' has a value.
        o.EndEdit()
    End Sub

    Private Sub daily_report__Run(targetDate As DateTime)

    End Sub
    ''' <summary>
    ''' SelectTab(1) is the Results tab, because the criteria page was added to the tab control
    ''' first.
    ''' </summary>
    Private Sub daily_report__Finished()
        ' Is_Confirmed was last set by the final day's reply, so the title follows what the server
        ' reported rather than the menu item directly. The dates are read from rf at this moment.
        Me.Text = IIf(Is_Confirmed, "Confirmed Daily Marketing Report " & rf.getDate_Start.Date & " - " & rf.getDate_End.Date, "Projected Daily Marketing Report " & rf.getDate_Start.Date & " - " & rf.getDate_End.Date)
        ' Re-enables the pull buttons and restores their captions, replacing the "Days Left.."
        ' text on the daily button.
        Report_Running(True)
        TabControl1.SelectTab(1)

        Play_Sound(1)

    End Sub
    ''' <summary>
    ''' Rebuilds the list view from the current fields. Section headers, separator rows and blank
    ''' rows take up item slots, so printing and export see them as rows.
    ''' </summary>
    Private Sub Show_Report()
        ' lvOutput is rebuilt from scratch on each call, so the same field values always give the
        ' same rows.
        With lvOutput

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Clear
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Items.Clear()

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Calls
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Items.Add("Roadside - Public")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   CDU
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            Dim o As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("CDU")
            ' The first column is the row label, and each SubItems.Add fills the next column.
            ' Every service row therefore adds six values in the order Count, Invoiced, Avg
            ' Ticket, % Calls, % Sales, Payroll.
            With o
                .SubItems.Add(Format(CDU_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", CDU_Invoiced))
                ' These are the same inline checks as in the daily grid's CDU cells. The other
                ' rows use Frendly_DivideC and Frendly_DivideP instead.
                If CDU_Invoiced = 0 AndAlso CDU_Count = 0 Then
                    .SubItems.Add(0.ToString("c"))
                Else
                    .SubItems.Add((CDU_Invoiced / CDU_Count).ToString("c"))
                End If
                If CDU_Count = 0 AndAlso Grand_Total_Count = 0 Then
                    .SubItems.Add("0.00%")
                Else
                    .SubItems.Add(Format(CDU_Count / Grand_Total_Count * 100, "0.00") & "%")
                End If

                If CDU_Invoiced = 0 AndAlso Grand_Total_Invoiced = 0 Then
                    .SubItems.Add("0.00%")
                Else
                    .SubItems.Add(Format(CDU_Invoiced / Grand_Total_Invoiced * 100, "0.00") & "%")
                End If
                ' The last cell is the gross figure, in the same position the grid calls Payroll.
                .SubItems.Add(String.Format("{0:c}", CDU_Gross))
            End With
            ' o is reassigned with New before the next row is filled, so each added item is a
            ' separate object.
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Tire
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Tire Service")
            With o
                .SubItems.Add(Format(Tire_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", Tire_Invoiced))
                .SubItems.Add(Frendly_DivideC(Tire_Invoiced, Tire_Count))
                .SubItems.Add(Frendly_DivideP(Tire_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(Tire_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", Tire_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   J-Start
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Jumpstart")
            With o
                .SubItems.Add(Format(JS_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", JS_Invoiced))
                .SubItems.Add(Frendly_DivideC(JS_Invoiced, JS_Count))
                .SubItems.Add(Frendly_DivideP(JS_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(JS_Invoiced, Grand_Total_Invoiced))

                .SubItems.Add(String.Format("{0:c}", JS_Gross))
            End With
            .Items.Add(o)


            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   GAs
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Gas Delivery")
            With o
                .SubItems.Add(Format(Gas_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", Gas_Invoiced))
                .SubItems.Add(Frendly_DivideC(Gas_Invoiced, Gas_Count))
                .SubItems.Add(Frendly_DivideP(Gas_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(Gas_Invoiced, Grand_Total_Invoiced))

                .SubItems.Add(String.Format("{0:c}", Gas_Gross))
            End With
            .Items.Add(o)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Med
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Med Duty")
            With o
                .SubItems.Add(Format(Med_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", Med_Invoiced))
                .SubItems.Add(Frendly_DivideC(Med_Invoiced, Med_Count))
                .SubItems.Add(Frendly_DivideP(Med_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(Med_Invoiced, Grand_Total_Invoiced))

                .SubItems.Add(String.Format("{0:c}", Med_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   GOA
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("GOA/Serv Chg")
            With o
                ' The public GOA/Serv Chg row reads the DeadCalls fields. The accounts section's
                ' GOA row reads the GOA fields.
                .SubItems.Add(Format(DeadCalls_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", DeadCalls_Invoiced))
                .SubItems.Add(Frendly_DivideC(DeadCalls_Invoiced, DeadCalls_Count))
                .SubItems.Add(Frendly_DivideP(DeadCalls_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(DeadCalls_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", DeadCalls_Gross))
            End With
            .Items.Add(o)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   EDU
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("EDU")
            With o
                .SubItems.Add(Format(EDU_Count, "###,###,##0"))
                .SubItems.Add(EDU_Invoiced.ToString("c"))
                ' The empty subitems keep the % Calls value and the gross in their own columns,
                ' because subitems are placed by position.
                .SubItems.Add("")
                .SubItems.Add(Frendly_DivideP(EDU_Count, Grand_Total_Count))
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", EDU_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   SEPERATOR
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("--------------------")
            ' The separator has seven cells, the label plus six subitems, so its dashes span every
            ' column of a service row.
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            .Items.Add(o)


            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Total
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Subtotals")
            With o
                ' The public subtotal row uses Total_Core_, with its shares taken against the
                ' grand totals like the rows above it.
                .SubItems.Add(Format(Total_Core_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", Total_Core_Invoiced))
                .SubItems.Add(Frendly_DivideC(Total_Core_Invoiced, Total_Core_Count))
                .SubItems.Add(Frendly_DivideP(Total_Core_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(Total_Core_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", Total_Core_Gross))
            End With
            .Items.Add(o)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   SEPERATOR
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Items.Add("")
            .Items.Add("")
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Calls
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Items.Add("Roadside - All Accounts")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   CDU
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("CDU")
            With o
                ' The accounts section shows the RC_ fields, with shares still taken against the
                ' grand totals.
                .SubItems.Add(Format(RC_CDU_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", RC_CDU_Invoiced))
                .SubItems.Add(Frendly_DivideC(RC_CDU_Invoiced, RC_CDU_Count))
                .SubItems.Add(Frendly_DivideP(RC_CDU_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(RC_CDU_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", RC_CDU_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Tire
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Tire Service")
            With o
                .SubItems.Add(Format(RC_Tire_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", RC_Tire_Invoiced))
                .SubItems.Add(Frendly_DivideC(RC_Tire_Invoiced, RC_Tire_Count))
                .SubItems.Add(Frendly_DivideP(RC_Tire_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(RC_Tire_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", RC_Tire_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   J-Start
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Jumpstart")
            With o
                .SubItems.Add(Format(RC_JS_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", RC_JS_Invoiced))
                .SubItems.Add(Frendly_DivideC(RC_JS_Invoiced, RC_JS_Count))
                .SubItems.Add(Frendly_DivideP(RC_JS_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(RC_JS_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", RC_JS_Gross))
            End With
            .Items.Add(o)


            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   GAs
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Gas Delivery")
            With o
                .SubItems.Add(Format(RC_Gas_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", RC_Gas_Invoiced))
                .SubItems.Add(Frendly_DivideC(RC_Gas_Invoiced, RC_Gas_Count))
                .SubItems.Add(Frendly_DivideP(RC_Gas_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(RC_Gas_Invoiced, Grand_Total_Invoiced))

                .SubItems.Add(String.Format("{0:c}", RC_Gas_Gross))
            End With
            .Items.Add(o)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Med
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Med Duty")
            With o
                .SubItems.Add(Format(RC_Med_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", RC_Med_Invoiced))
                .SubItems.Add(Frendly_DivideC(RC_Med_Invoiced, RC_Med_Count))
                .SubItems.Add(Frendly_DivideP(RC_Med_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(RC_Med_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", RC_Med_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   GOA
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("GOA")
            With o
                ' GOA here is the accounts-side trio. DeadCalls was already shown under GOA/Serv
                ' Chg in the public section.
                .SubItems.Add(Format(GOA_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", GOA_Invoiced))
                .SubItems.Add(Frendly_DivideC(GOA_Invoiced, GOA_Count))
                .SubItems.Add(Frendly_DivideP(GOA_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(GOA_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", GOA_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   SEPERATOR
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("--------------------")
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            .Items.Add(o)


            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Total
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Subtotals")
            With o
                ' The accounts subtotal includes the GOA row, because Setup_View and MA_Pull__Next
                ' both add GOA into Total_RC_.
                .SubItems.Add(Format(Total_RC_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", Total_RC_Invoiced))
                .SubItems.Add(Frendly_DivideC(Total_RC_Invoiced, Total_RC_Count))
                .SubItems.Add(Frendly_DivideP(Total_RC_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(Total_RC_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", Total_RC_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   SEPERATOR
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Items.Add("")
            .Items.Add("")
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Locksmith
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Items.Add("Locksmith")

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Trunk
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Trunk Opening")
            With o
                ' Trunk Opening is listed first in the Locksmith section, although the reply sends
                ' it after the locksmith breakdown.
                .SubItems.Add(Format(Trunk_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", Trunk_Invoiced))
                .SubItems.Add(Frendly_DivideC(Trunk_Invoiced, Trunk_Count))
                .SubItems.Add(Frendly_DivideP(Trunk_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(Trunk_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", Trunk_Gross))
            End With
            .Items.Add(o)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   LPick
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Lock Pick")
            With o
                .SubItems.Add(Format(LP_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", LP_Invoiced))
                .SubItems.Add(Frendly_DivideC(LP_Invoiced, LP_Count))
                .SubItems.Add(Frendly_DivideP(LP_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(LP_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", LP_Gross))
            End With
            .Items.Add(o)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Locksmith
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Locksmith")
            With o
                ' The Locksmith row is the parent of the three grey rows below. Their shares are
                ' taken against this row's count and invoiced, not against the grand totals.
                .SubItems.Add(Format(LS_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", LS_Invoiced))
                .SubItems.Add(Frendly_DivideC(LS_Invoiced, LS_Count))
                .SubItems.Add(Frendly_DivideP(LS_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(LS_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", LS_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Locksmith Auto
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Locksmith (auto)")
            With o
                ' The grey background sets the three locksmith breakdown rows apart from the rows
                ' that add into the subtotal.
                .BackColor = Color.LightGray
                .SubItems.Add(Format(LS_Auto__Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", LS_Auto__Invoiced))
                .SubItems.Add(Frendly_DivideC(LS_Auto__Invoiced, LS_Auto__Count))
                .SubItems.Add(Frendly_DivideP(LS_Auto__Count, LS_Count))
                .SubItems.Add(Frendly_DivideP(LS_Auto__Invoiced, LS_Invoiced))
                .SubItems.Add(String.Format("{0:c}", LS_Auto__Gross))
            End With
            .Items.Add(o)
            ' The residential and business rows use the same grey background and the same LS_Count
            ' and LS_Invoiced base as the auto row.
            o = New System.Windows.Forms.ListViewItem("Locksmith (res)")
            With o
                .BackColor = Color.LightGray
                .SubItems.Add(Format(LS_Res__Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", LS_Res__Invoiced))
                .SubItems.Add(Frendly_DivideC(LS_Res__Invoiced, LS_Res__Count))
                .SubItems.Add(Frendly_DivideP(LS_Res__Count, LS_Count))
                .SubItems.Add(Frendly_DivideP(LS_Res__Invoiced, LS_Invoiced))
                .SubItems.Add(String.Format("{0:c}", LS_Res__Gross))
            End With
            .Items.Add(o)
            o = New System.Windows.Forms.ListViewItem("Locksmith (bus)")
            With o
                .BackColor = Color.LightGray
                .SubItems.Add(Format(LS_Bus__Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", LS_Bus__Invoiced))
                .SubItems.Add(Frendly_DivideC(LS_Bus__Invoiced, LS_Bus__Count))
                .SubItems.Add(Frendly_DivideP(LS_Bus__Count, LS_Count))
                .SubItems.Add(Frendly_DivideP(LS_Bus__Invoiced, LS_Invoiced))
                .SubItems.Add(String.Format("{0:c}", LS_Bus__Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   SEPERATOR
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("--------------------")
            ' This separator has six cells, one fewer than the others, matching the five-value
            ' Locksmith subtotal below.
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            o.SubItems.Add("--------------------")
            .Items.Add(o)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Total
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Subtotals")
            With o
                ' The Locksmith subtotal adds five subitems and no gross, like its block in the
                ' daily grid.
                .SubItems.Add(Format(Total_LS_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", Total_LS_Invoiced))
                .SubItems.Add(Frendly_DivideC(Total_LS_Invoiced, Total_LS_Count))
                .SubItems.Add(Frendly_DivideP(Total_LS_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(Total_LS_Invoiced, Grand_Total_Invoiced))
            End With
            .Items.Add(o)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   SEPERATOR
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Items.Add("")
            .Items.Add("")


            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Battery
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Battery Service")
            With o
                ' Battery has its own row outside the three sections. Its shares are taken against
                ' the grand totals, because its figures enter them directly.
                .SubItems.Add(Format(Batt_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", Batt_Invoiced))
                .SubItems.Add(Frendly_DivideC(Batt_Invoiced, Batt_Count))
                .SubItems.Add(Frendly_DivideP(Batt_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(Batt_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", Batt_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   SEPERATOR
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Items.Add("")
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Other Total
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Other Total")
            With o

                ' Other Total also sits outside the sections. Its text detail is shown by
                ' buttShowOther_Click, not in the list.
                .SubItems.Add(Format(Total_Other_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", Total_Other_Invoiced))
                .SubItems.Add(Frendly_DivideC(Total_Other_Invoiced, Total_Other_Count))
                .SubItems.Add(Frendly_DivideP(Total_Other_Count, Grand_Total_Count))
                .SubItems.Add(Frendly_DivideP(Total_Other_Invoiced, Grand_Total_Invoiced))
                .SubItems.Add(String.Format("{0:c}", Total_Other_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   SEPERATOR
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Items.Add("")
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Total Total
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Totals")
            With o
                ' The totals row shows the grand figures that every share above divides by.
                .SubItems.Add(Format(Grand_Total_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", Grand_Total_Invoiced))
                .SubItems.Add(Frendly_DivideC(Grand_Total_Invoiced, Grand_Total_Count))
                ' The percentage columns are left blank on the totals row.
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", Grand_Total_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   SEPERATOR
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            .Items.Add("")
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Other
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Other")

            ' The Other header fills all six subitems with "***" markers, ahead of the labor,
            ' parts and tax rows.
            o.SubItems.Add("***")
            o.SubItems.Add("***")
            o.SubItems.Add("***")
            o.SubItems.Add("***")
            o.SubItems.Add("***")
            o.SubItems.Add("***")
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Labor - Parts - Tax
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Labor")
            With o
                ' The tags mark which colour lvOutput_DrawSubItem fills each cell with.
                .SubItems.Add("Locksmith").Tag = "X"
                ' In the Labor row the label cells are tagged as well, so the words Locksmith,
                ' Non-Locksmith and Total are coloured like the amounts next to them. In Parts and
                ' Tax only the amount cells carry tags.
                .SubItems.Add(String.Format("{0:c}", Total_Labor)).Tag = "X"
                .SubItems.Add("Non-Locksmith").Tag = "Y"
                .SubItems.Add(String.Format("{0:c}", Total_N_Labor)).Tag = "Y"
                .SubItems.Add("Total").Tag = "Z"
                .SubItems.Add(String.Format("{0:c}", Total_N_Labor + Total_Labor)).Tag = "Z"
            End With
            .Items.Add(o)
            o = New System.Windows.Forms.ListViewItem("Parts")
            With o
                ' The empty label cells keep each amount under the Labor row's matching heading
                ' cell.
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", Total_Parts)).Tag = "X"
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", Total_N_Parts)).Tag = "Y"
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", Total_N_Parts + Total_Parts)).Tag = "Z"
            End With
            .Items.Add(o)
            o = New System.Windows.Forms.ListViewItem("Tax")
            With o
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", Total_Tax)).Tag = "X"
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", Total_N_Tax)).Tag = "Y"
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", Total_N_Tax + Total_Tax)).Tag = "Z"
            End With
            .Items.Add(o)
            o = New System.Windows.Forms.ListViewItem("Surcharge")
            With o
                .SubItems.Add("")
                ' Surcharge__LS sits under the Locksmith heading and Surcharge__RS under
                ' Non-Locksmith.
                .SubItems.Add(String.Format("{0:c}", Surcharge__LS))
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", Surcharge__RS))
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", Surcharge__LS + Surcharge__RS))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Complete
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Completes")
            With o
                ' Completes use the same formulas as the daily grid's Completes cells. The % Sales
                ' cell is left empty so that the gross lands in the last column.
                .SubItems.Add(Format(Complete_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", Grand_Total_Invoiced - (DeadCalls_Invoiced + GOA_Invoiced)))
                .SubItems.Add(Frendly_DivideC((Grand_Total_Invoiced - (DeadCalls_Invoiced + GOA_Invoiced)), Grand_Total_Count - (DeadCalls_Count + GOA_Count)))
                .SubItems.Add(Frendly_DivideP(Complete_Count, (Complete_Count + GOA_Count + DeadCalls_Count + Cancel_Count)))
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", Grand_Total_Gross - (DeadCalls_Gross + GOA_Gross)))
            End With
            .Items.Add(o)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   DeadCalls
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("GOAs")
            With o
                ' The GOAs row combines DeadCalls and GOA, and its share uses the same base as
                ' Completes and Cancels.
                .SubItems.Add(Format(GOA_Count + DeadCalls_Count, "###,###,##0"))
                .SubItems.Add(String.Format("{0:c}", DeadCalls_Invoiced + GOA_Invoiced))
                .SubItems.Add(Frendly_DivideC(DeadCalls_Invoiced + GOA_Invoiced, DeadCalls_Count + GOA_Count))
                .SubItems.Add(Frendly_DivideP(DeadCalls_Count + GOA_Count, Complete_Count + GOA_Count + DeadCalls_Count + Cancel_Count))
                .SubItems.Add("")
                .SubItems.Add(String.Format("{0:c}", DeadCalls_Gross + GOA_Gross))
            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Cancels
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Cancels")
            With o
                ' Cancels have no money, so only the count and the share are filled. The empty
                ' cells keep the share in the % Calls column.
                .SubItems.Add(Format(Cancel_Count, "###,###,##0"))
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add(Frendly_DivideP(Cancel_Count, Complete_Count + GOA_Count + DeadCalls_Count + Cancel_Count))
                .SubItems.Add("")
                .SubItems.Add("")
            End With
            .Items.Add(o)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Quotes
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Quotes")
            With o
                ' Quotes, Cost of Goods and Auth Adjustments put their single value in the first
                ' subitem, the Count column.
                .SubItems.Add(Format(Quote_Count, "###,###,##0"))

            End With
            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Cost of Goods
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Cost of Goods")
            With o

                .SubItems.Add(Cost_of_Goods.ToString("c"))
            End With
            .Items.Add(o)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   AuthAdjustments
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Auth Adjustments")
            With o
                .SubItems.Add(Auth_Adj.ToString("c"))
            End With
            .Items.Add(o)
            ' Auth_Indi holds records separated by "&lgb". Within a record, the title, total and
            ' count are separated by "&$#", and the title is cut short at its first "*". Each pass
            ' takes one record off s, and the loop ends when s is empty.
            Dim s As String = Auth_Indi
            Dim Indi As String
            Dim sTitle As String

            ' list keeps the merged records in the order in which their titles first appear.
            Dim list As New List(Of Auth_Detail)
            Dim ad As Auth_Detail
            While s <> ""
                Indi = Cut(s, "&lgb")
                ' Within a record the title comes first. After these cuts, Indi starts with the
                ' total.
                sTitle = Cut(Indi, "&$#")
                ' Cutting at "*" keeps only the part before it. For example, a title written "Club
                ' A*123" becomes "Club A", so records that differ only after the "*" merge into
                ' one row.
                sTitle = Cut(sTitle, "*")


                ad = New Auth_Detail
                ad.Title = sTitle
                ' The total comes next and the count last. sDecimal and sInt turn those two pieces
                ' into numbers.
                ad.Total = sDecimal(Cut(Indi, "&$#"))
                ad.Count = sInt(Cut(Indi, "&$#"))

                ' Records with the same title are merged by adding their total and count into the
                ' first one. The GoTo skips the Add, so each title appears only once, in the place
                ' where it first occurred.
                For Each lad In list
                    ' Titles are compared after the cut at "*". For example, two records titled
                    ' "X", one with 10 over 1 call and one with 15 over 2 calls, merge into a
                    ' single "X" row showing 25 and 3.
                    If lad.Title = ad.Title Then
                        lad.Total += ad.Total
                        lad.Count += ad.Count
                        GoTo Skipping
                    End If
                Next
                list.Add(ad)
Skipping:
            End While

            ' Each merged title becomes one row holding its total and its count.
            For Each ad In list
                ' Each merged record becomes a row with the title as its label, the total in the
                ' first subitem and the count in the second.
                o = New System.Windows.Forms.ListViewItem(ad.Title)
                With o
                    .SubItems.Add(ad.Total.ToString("c"))
                    .SubItems.Add(CStr(ad.Count))
                End With
                .Items.Add(o)
            Next

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Total Taxed
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Total Taxed")
            ' Total Taxed, Total Non-Taxed and Total Invoiced each put one currency value in the
            ' first subitem.
            o.SubItems.Add(Total_Taxed.ToString("c"))

            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Total Non Taxed
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Total Non-Taxed")
            o.SubItems.Add(Total_Non_Taxed.ToString("c"))

            .Items.Add(o)
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Total 
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            o = New System.Windows.Forms.ListViewItem("Total Invoiced")
            ' Total Invoiced is taxed plus non-taxed, not the grand total shown in the Totals row.
            o.SubItems.Add((Total_Non_Taxed + Total_Taxed).ToString("c"))

            .Items.Add(o)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            '   Fin
            '~~~~~~~~~~~~~~~~~~~~~~~~~~
            Me.Text = IIf(Is_Confirmed, "Confirmed Marketing Report " & rf.getDate_Start.Date & " - " & rf.getDate_End.Date, "Projected Marketing Report " & rf.getDate_Start.Date & " - " & rf.getDate_End.Date)
            ' Refresh repaints the list after the rebuild and the title change.
            .Refresh()
        End With

    End Sub

    ''' <summary>
    ''' Only changes the width of the form.
    ''' </summary>
    Public Sub Setup_RB_View(ByVal s As String)
        Me.Width = 985
    End Sub
#End Region


#Region "Report Pulls"

    Public dFrom, dTo As Date

    ''' <summary>
    ''' Filled from the reply by both setup methods and reset by Clear_Values together with the
    ''' private fields.
    ''' </summary>
    Public Total_Taxed, Total_Non_Taxed As Decimal
    Public Surcharge__LS, Surcharge__RS As Decimal

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    '   Roadside
    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Private Structure CallTypes_RS
        Dim CDU_Count, CDU_Gross, CDU_Invoiced As Long
        Dim Jump_Count, Jump_Gross, Jump_Invoiced As Long
        Dim Tire_Count, Tire_Gross, Tire_Invoiced As Long
        Dim Gas_Count, Gas_Gross, Gas_Invoiced As Long
        Dim Bat_Count, Bat_Gross, Bat_Invoiced As Long
        Dim Trunk_Count, Trunk_Gross, Trunk_Invoiced As Long
    End Structure
    Private RS__Public As CallTypes_RS
    Private RS__Local As CallTypes_RS
    Private RS__Clubs As CallTypes_RS
    Private RS__LON As CallTypes_RS


    ''' <summary>
    ''' Counts are Integer while sDecimal returns Decimal. Under late binding, assigning one to the
    ''' other rounds to the nearest whole number, with ties going to the even number.
    ''' </summary>
    Private CDU_Count As Integer = 0
    ''' <summary>
    ''' Gross and invoiced amounts are Decimal, so sums across accounts keep their cents exactly.
    ''' </summary>
    Private CDU_Gross As Decimal = 0
    Private CDU_Invoiced As Decimal = 0

    ''' <summary>
    ''' The RC_ fields hold the same three figures for the accounts section.
    ''' </summary>
    Private RC_CDU_Count As Integer = 0
    Private RC_CDU_Gross As Decimal = 0
    Private RC_CDU_Invoiced As Decimal = 0


    ''' <summary>
    ''' Overwritten by every reply's first field and by the daily menu choice.
    ''' </summary>
    Private Is_Confirmed As Boolean = True
    ''' <summary>
    ''' Filled by rf.get_Locs_and_Title at the start of each pull and stripped of its last two
    ''' characters. buttPrint_Click prints it as the subtitle.
    ''' </summary>
    Private Report_Title As String
    Private Tire_Count As Integer = 0
    Private Tire_Gross As Decimal = 0
    Private Tire_Invoiced As Decimal = 0
    Private RC_Tire_Count As Integer = 0
    Private RC_Tire_Gross As Decimal = 0
    Private RC_Tire_Invoiced As Decimal = 0


    Private Gas_Count As Integer = 0
    Private Gas_Gross As Decimal = 0
    Private Gas_Invoiced As Decimal = 0
    Private RC_Gas_Count As Integer = 0
    Private RC_Gas_Gross As Decimal = 0
    Private RC_Gas_Invoiced As Decimal = 0

    Private JS_Count As Integer = 0
    Private JS_Gross As Decimal = 0
    Private JS_Invoiced As Decimal = 0
    Private RC_JS_Count As Integer = 0
    Private RC_JS_Gross As Decimal = 0
    Private RC_JS_Invoiced As Decimal = 0

    Private Med_Count As Integer = 0
    Private Med_Gross As Decimal = 0
    Private Med_Invoiced As Decimal = 0
    Private RC_Med_Count As Integer = 0
    Private RC_Med_Gross As Decimal = 0
    Private RC_Med_Invoiced As Decimal = 0

    Private Trunk_Count As Integer = 0
    Private Trunk_Gross As Decimal = 0
    Private Trunk_Invoiced As Decimal = 0

    Private LP_Count As Integer = 0
    Private LP_Gross As Decimal = 0
    Private LP_Invoiced As Decimal = 0

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
    '   Locksmith
    '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

    Private Structure CallTypes_Locksmith
        Dim Locksmith_Count, Locksmith_Gross, Locksmith_Invoiced As Long
        Dim Pick_Count, Pick_Gross, Pick_Invoiced As Long
    End Structure
    Private LS__Public As CallTypes_Locksmith
    Private LS__Local As CallTypes_Locksmith
    Private LS__Clubs As CallTypes_Locksmith
    Private LS__LON As CallTypes_Locksmith


    ''' <summary>
    ''' The locksmith parent trio. The auto, residential and business trios below are its parts, and
    ''' they serve as numerators against LS_Count and LS_Invoiced.
    ''' </summary>
    Private LS_Count As Integer = 0
    Private LS_Gross As Decimal = 0
    Private LS_Invoiced As Decimal = 0

    Private LS_Auto__Count As Integer = 0
    Private LS_Auto__Gross As Decimal = 0
    Private LS_Auto__Invoiced As Decimal = 0
    Private LS_Res__Count As Integer = 0
    Private LS_Res__Gross As Decimal = 0
    Private LS_Res__Invoiced As Decimal = 0

    Private LS_Bus__Count As Integer = 0
    Private LS_Bus__Gross As Decimal = 0
    Private LS_Bus__Invoiced As Decimal = 0

    Private Batt_Gross As Decimal = 0
    Private Batt_Count As Integer = 0
    Private Batt_Invoiced As Decimal = 0

    Private EDU_Count As Integer = 0
    Private EDU_Gross As Decimal = 0
    Private EDU_Invoiced As Decimal = 0

    ''' <summary>
    ''' Shown as GOA/Serv Chg in the public section and counted in the public subtotal.
    ''' </summary>
    Private DeadCalls_Gross As Decimal = 0
    Private DeadCalls_Count As Integer = 0
    Private DeadCalls_Invoiced As Decimal = 0

    Private Void_Count As Integer = 0
    Private Cancel_Count As Integer = 0
    Private Quote_Count As Integer = 0
    Private Complete_Count As Integer = 0

    ''' <summary>
    ''' Subtotals are never read from the reply. They are rebuilt from zero in Setup_View or in
    ''' MA_Pull__Next.
    ''' </summary>
    Private Total_Core_Gross As Decimal = 0
    Private Total_Core_Invoiced As Decimal = 0
    Private Total_Core_Count As Integer = 0

    Private Total_RC_Gross As Decimal = 0
    Private Total_RC_Invoiced As Decimal = 0
    Private Total_RC_Count As Integer = 0

    Private Total_LS_Gross As Decimal = 0
    Private Total_LS_Invoiced As Decimal = 0
    Private Total_LS_Count As Integer = 0

    ''' <summary>
    ''' Assigned in Setup_View but accumulated with += in MA_Pull__Next, so both paths rely on
    ''' Clear_Values having zeroed them first.
    ''' </summary>
    Private Grand_Total_Invoiced As Decimal = 0
    Private Grand_Total_Count As Integer = 0
    Private Grand_Total_Gross As Decimal = 0


    ''' <summary>
    ''' The plain fields hold locksmith amounts and the N_ fields the non-locksmith ones. Both views
    ''' show each pair with its sum.
    ''' </summary>
    Private Total_Labor As Decimal = 0
    Private Total_Parts As Decimal = 0
    Private Total_Tax As Decimal = 0
    Private Total_N_Labor As Decimal = 0
    Private Total_N_Parts As Decimal = 0
    Private Total_N_Tax As Decimal = 0

    ''' <summary>
    ''' The accounts-side GOA trio. It joins Total_RC_, and together with DeadCalls it is subtracted
    ''' from the grand totals to give the Completes figures.
    ''' </summary>
    Private GOA_Count As Integer = 0
    Private GOA_Gross As Decimal = 0
    Private GOA_Invoiced As Decimal = 0

    Private Total_Other_Count As Integer = 0
    Private Total_Other_Gross As Decimal = 0
    Private Total_Other_Invoiced As Decimal = 0
    Private Other_Details As String = ""

    ''' <summary>
    ''' Raw record text. In a multi-account pull each account's text is appended, so the merge in
    ''' Show_Report also combines the same title from different accounts.
    ''' </summary>
    Private Auth_Indi As String = ""
    Private Auth_Adj As Decimal = 0

    ''' <summary>
    ''' Shown on its own row and column, and part of no total.
    ''' </summary>
    Private Cost_of_Goods As Decimal = 0


#End Region

    ''' <summary>
    ''' Phone numbers from the import. They are sent as one string with "*" after each number; for
    ''' example, A and B give "A*B*". The pull buttons empty this list, so only the import path
    ''' sends a filter.
    ''' </summary>
    Private NumberList As New List(Of String)
    ''' <summary>
    ''' Identifies this form's requests, so that replies meant for other screens are ignored in
    ''' Connection__Response.
    ''' </summary>
    Private my_page_id As Long = Misc.Get_Special_ID()


#Region "Form Stuff"

    ''' <summary>
    ''' Clears the shared reference so that it does not point at a disposed form.
    ''' </summary>
    Private Sub frm_Report__Marketing_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        frmR_Mark = Nothing
    End Sub

    ''' <summary>
    ''' Registers the form in frmR_Mark and sets up the criteria control. The grid columns are built
    ''' once here, and they must exist before any daily row is added. It then starts listening for
    ''' server replies.
    ''' </summary>
    Private Sub frm_Report__Marketing_Load(sender As Object, e As EventArgs) Handles Me.Load
        frmR_Mark = Me
        Me.Icon = My.Resources.icon_report
        ' rf is the criteria control. Every pull later reads the account, the location check, the
        ' dates and the title from it.
        rf.Setup(Pulsar_Call_Screen.Per.mod_Per.Access_Levels.Reports_Marketing, False, ucReport_Feilds.BGStyles.Normal, 0L)

        daily_report__Setup()

        ' Removed again in FormClosing. Without that, the static event would keep calling this
        ' form after it closed.
        AddHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

    ''' <summary>
    ''' Drops replies that were sent for any other page id. Invoke runs the handler on the form's UI
    ''' thread, which it needs because the handler touches controls. Any exception from Invoke or
    ''' from the handler is caught here, logged, and the pending pulls are ended.
    ''' </summary>
    Private Sub Connection__Response(r As WCF_Engine.Request_Details)
        If r.Page_ID <> my_page_id Then
            Exit Sub
        End If
        Try
            ' Invoke blocks this thread until Connection__Response__Action returns on the UI
            ' thread. An exception thrown there is raised again here, so a parse failure lands in
            ' the Catch below.
            Me.Invoke(New WCF_Engine.Delegate__Response(AddressOf Connection__Response__Action), New Object() {r})
        Catch ex As Exception
            WelroTra.PRIRELOR.Loggingx.Logger.Record(ex, "Report Response", FILE_TAG, False)
            Try
                ' BeginInvoke queues the cleanup without waiting for it. The empty inner Catch
                ' keeps an error from BeginInvoke itself from leaving this handler.
                Me.BeginInvoke(New MethodInvoker(AddressOf Connection__Response__Failed))
            Catch
            End Try
        End Try
    End Sub

    Private Sub Connection__Response__Failed()
        ' Emptying both queues ends whichever run was in progress: no further day or account
        ' request is sent, and the buttons come back on.
        Daily_Queue.Clear()
        MAs_To_Go.Clear()
        pb.Visible = False
        Report_Running(True)
        MsgBox("The report could not be shown.", , "Pull Report")
    End Sub

    Private Sub Connection__Response__Action(r As WCF_Engine.Request_Details)
        Select Case r.header
            ' Header 1010 is used by the Ecommerce buttons and 1002 by the others; both replies
            ' are parsed the same way. In daily mode, r.s(2) is the third string sent with the
            ' request, the start of that day, and it becomes the row's date.
            Case 1002, 1010
                ' Daily_Mode_Running is set by Start_Daily_Detail and cleared by Start_Report, so
                ' it routes every reply of the current run.
                If Daily_Mode_Running Then
                    Data_Arrived__Daily(r.Results, Date_TS.set_SDT(r.s(2)))
                Else


                    Data_Arrived(r.Results)
                End If
        End Select
    End Sub

#End Region
   

    ''' <summary>
    ''' Clears the number filter so that a plain pull is unfiltered. The sender's name decides
    ''' whether the Ecommerce request, header 1010, is used.
    ''' </summary>
    Private Sub buttPullReport_Click(sender As Object, e As EventArgs) Handles buttPullReport.Click, buttPullReport_EComm.Click
        NumberList.Clear()
        ' sender is Object, so .Name is resolved at run time. Comparing names lets one handler
        ' tell the two buttons apart.
        Start_Report(2, sender.Name = buttPullReport_EComm.Name)
    End Sub

    ''' <summary>
    ''' Report type 0 pulls all calls, sent the same way as the confirmed pull. The number filter is
    ''' cleared as well.
    ''' </summary>
    Private Sub buttPullProjected_Click(sender As Object, e As EventArgs) Handles buttPullProjected.Click, buttPullProjected_EComm.Click
        NumberList.Clear()
        Start_Report(0, sender.Name = buttPullProjected_EComm.Name)
    End Sub


    ''' <summary>
    ''' Account ids still to be requested in a multi-account pull. Connection__Response__Failed
    ''' empties it to stop the run.
    ''' </summary>
    Private MAs_To_Go As New Queue(Of Long)
    ''' <summary>
    ''' Read by Data_Arrived to choose between summing a reply into the running totals and showing
    ''' it alone.
    ''' </summary>
    Private isMA_Pull As Boolean = False
    ''' <summary>
    ''' Holding Shift as an admin pulls every master account in turn and adds them into one report.
    ''' Even then, an account and a location must be chosen in rf, because the checks below still
    ''' apply. oReport is 2 for confirmed and 0 for all calls.
    ''' </summary>
    Private Sub Start_Report(Optional oReport As Integer = 2, Optional runEcomm As Boolean = False)
        If My.Computer.Keyboard.ShiftKeyDown AndAlso My_Settings.is_Admin Then
            ' The Shift state is read when Start_Report runs. For the import path, that is after
            ' both dialogs have closed.
            isMA_Pull = True
            MAs_To_Go.Clear()
            ' Every id from get_MA_ID_List is queued. With an empty list, the first MA_Pull__Next
            ' call finds nothing to send and shows a report built from the cleared, all-zero
            ' fields.
            For Each i In WelroTra.PRIRELOR.Master_Account.MA_Mgr.get_MA_ID_List
                MAs_To_Go.Enqueue(i)
            Next
        Else
            isMA_Pull = False
        End If

        ' A normal pull always leaves daily mode and shows the list instead of the grid, so
        ' replies go to Data_Arrived and export uses lvOutput.
        Daily_Mode_Running = False
        lvOutput.Visible = True
        gxDaily.Visible = False

        Dim oMA As WelroTra.PRIRELOR.Master_Account.Master_Account__Detail = rf.getMA
        ' If no account is chosen, nothing happens and no message is shown.
        If IsNothing(oMA) Then

        Else
            ' This local hides the form field of the same name. It is filled by rf and sent as the
            ' first request string.
            Dim sLocations As String = ""
            If Not rf.is_Loc_Checked Then
                MsgBox("You must select a location.", , "Pull Report")
                Exit Sub
            End If
            ' Disables the pull buttons. DoEvents lets them repaint before the request goes out.
            ' Report_Running(True) turns them back on when the reply arrives.
            Report_Running(False)
            buttPullReport.Refresh()
            DoEvents()


            Report_Title = ""
            ' get_Locs_and_Title fills both strings through its arguments.
            rf.get_Locs_and_Title(Report_Title, sLocations)
            ' Drops the last two characters of a non-empty title; for example, "A, B, " would
            ' become "A, B". A non-empty title shorter than two characters would make Substring
            ' throw.
            If String.IsNullOrEmpty(Report_Title) = False Then Report_Title = Report_Title.Substring(0, Report_Title.Length - 2).Trim
            ' Only the caption of the chosen plain button changes. The Ecommerce buttons are
            ' disabled but keep their text.
            Select Case oReport
                Case 0
                    buttPullProjected.Text = "Please Wait.."
                Case 2
                    buttPullReport.Text = "Please Wait.."
            End Select

            Try

                ' AutoNum is sent as the single value of the Long array. A multi-account pull does
                ' not use it, because each of its requests takes the id from the queue.
                Dim ma_id As Long = oMA.AutoNum

                ' Show_Report later replaces this title with the Confirmed or Projected heading.
                Me.Text = "Marketing Summary"
                Dim nN As String = ""
                For Each n In NumberList
                    nN &= n & "*"
                Next


                If isMA_Pull Then
                    ' Stored so that each later request in MA_Pull__Next uses the same report type
                    ' and header.
                    MA_Pull_Report_Running = oReport
                    MA_Pull_Report_Is_Ecom = runEcomm
                    pb.Value = 0
                    ' The maximum is the queue length at this point, and MA_Pull__Next raises
                    ' Value once per dequeued account.
                    pb.Maximum = MAs_To_Go.Count
                    pb.Visible = True
                    ' Cleared once here, because Setup_MA_View only adds each account's reply on
                    ' top.
                    Clear_Values()

                    ' Sends the first account only. Every later request is sent from Data_Arrived
                    ' after the previous reply.
                    MA_Pull__Next()
                Else
                    If runEcomm Then
                        ' The strings are sent in this order: locations, report type, start, end,
                        ' numbers. The account id goes in the Long array. The daily path reads
                        ' back index 2 of this order.
                        WCF_Engine.SendData(1010, WCF_Engine.Sections.Reporting, 0L, my_page_id, New String() {sLocations, oReport.ToString, rf.getDate_Start_SDT, rf.getDate_End_SDT, nN}, New Long() {ma_id}, Nothing)
                    Else
                        WCF_Engine.SendData(1002, WCF_Engine.Sections.Reporting, 0L, my_page_id, New String() {sLocations, oReport.ToString, rf.getDate_Start_SDT, rf.getDate_End_SDT, nN}, New Long() {ma_id}, Nothing)
                    End If
                End If
            Catch ex As Exception
                WelroTra.PRIRELOR.Loggingx.Logger.Record(ex, "Pull Report", FILE_TAG, False)
            End Try

        End If
    End Sub

    Private MA_Pull_Report_Running As Integer
    Private MA_Pull_Report_Is_Ecom As Boolean
    ''' <summary>
    ''' Walks the account queue one request at a time. Each reply comes back through Data_Arrived,
    ''' which calls this again, so only one account request is outstanding at any moment. When the
    ''' queue is empty, the summed fields are grouped into subtotals with the same grouping
    ''' Setup_View uses, and the report is then shown.
    ''' </summary>
    Private Sub MA_Pull__Next()
        If MAs_To_Go.Count = 0 Then
            pb.Visible = False
            ' These additions mirror Setup_View's grouping one for one. A category added to or
            ' moved between subtotals in one place must be changed in the other, or the two paths
            ' will disagree.
            Total_Core_Gross += CDU_Gross
            Total_Core_Invoiced += CDU_Invoiced
            Total_Core_Count += CDU_Count

            Total_RC_Gross += RC_CDU_Gross
            Total_RC_Invoiced += RC_CDU_Invoiced
            Total_RC_Count += RC_CDU_Count

            Total_Core_Gross += Tire_Gross
            Total_Core_Invoiced += Tire_Invoiced
            Total_Core_Count += Tire_Count

            Total_RC_Gross += RC_Tire_Gross
            Total_RC_Invoiced += RC_Tire_Invoiced
            Total_RC_Count += RC_Tire_Count

            Total_Core_Gross += Gas_Gross
            Total_Core_Invoiced += Gas_Invoiced
            Total_Core_Count += Gas_Count

            Total_RC_Gross += RC_Gas_Gross
            Total_RC_Invoiced += RC_Gas_Invoiced
            Total_RC_Count += RC_Gas_Count

            Total_Core_Gross += JS_Gross
            Total_Core_Invoiced += JS_Invoiced
            Total_Core_Count += JS_Count

            Total_RC_Gross += RC_JS_Gross
            Total_RC_Invoiced += RC_JS_Invoiced
            Total_RC_Count += RC_JS_Count

            Total_Core_Gross += Med_Gross
            Total_Core_Invoiced += Med_Invoiced
            Total_Core_Count += Med_Count

            Total_RC_Gross += RC_Med_Gross
            Total_RC_Invoiced += RC_Med_Invoiced
            Total_RC_Count += RC_Med_Count

            Total_LS_Gross += LP_Gross
            Total_LS_Invoiced += LP_Invoiced
            Total_LS_Count += LP_Count

            Total_LS_Gross += LS_Gross
            Total_LS_Invoiced += LS_Invoiced
            Total_LS_Count += LS_Count

            Total_LS_Gross += Trunk_Gross
            Total_LS_Invoiced += Trunk_Invoiced
            Total_LS_Count += Trunk_Count

            Total_Core_Gross += DeadCalls_Gross
            Total_Core_Invoiced += DeadCalls_Invoiced
            Total_Core_Count += DeadCalls_Count

            ' EDU invoiced, count and gross all join the public subtotal, as in Setup_View.
            Total_Core_Invoiced += EDU_Invoiced

            Total_RC_Count += GOA_Count
            Total_RC_Gross += GOA_Gross
            Total_RC_Invoiced += GOA_Invoiced

            Total_Core_Count += EDU_Count
            Total_Core_Gross += EDU_Gross

            ' The grand totals start from zero because Clear_Values ran in Start_Report. The +=
            ' therefore adds the subtotals just built, for example LS 10 + accounts 20 + public 30
            ' + other 5 + battery 2 gives a count of 67.
            Grand_Total_Invoiced += Total_LS_Invoiced + Total_RC_Invoiced + Total_Core_Invoiced + Total_Other_Invoiced + Batt_Invoiced
            Grand_Total_Count += Total_LS_Count + Total_RC_Count + Total_Core_Count + Total_Other_Count + Batt_Count
            Grand_Total_Gross += Total_LS_Gross + Total_RC_Gross + Total_Core_Gross + Total_Other_Gross + Batt_Gross

            ' Show_Report is called directly. The daily grid is not involved, because Start_Report
            ' turned daily mode off.
            Show_Report()
            Report_Running(True)
            TabControl1.SelectTab(1)
            Play_Sound(1)
            Exit Sub
        End If
        ' Dequeue happens before the send, so the queue holds only accounts not yet requested, and
        ' its count is the work left.
        Dim ma_id As Long = MAs_To_Go.Dequeue
        ' Keeps the progress bar from passing its maximum, which is the queue length taken at the
        ' start.
        If pb.Value < pb.Maximum Then pb.Value += 1

        ' For multi-account pulls, the locations come from each account's settings, not from the
        ' picker, and no number filter is sent.
        Dim sLocations As String = Settings_Mgr.get_MA_Locs(ma_id)
        Dim nN As String = ""
        If MA_Pull_Report_Is_Ecom Then

            ' The strings follow Start_Report's order. The report type comes from
            ' MA_Pull_Report_Running rather than from a parameter.
            WCF_Engine.SendData(1010, WCF_Engine.Sections.Reporting, 0L, my_page_id, New String() {sLocations, MA_Pull_Report_Running.ToString, rf.getDate_Start_SDT, rf.getDate_End_SDT, nN}, New Long() {ma_id}, Nothing)
        Else
            WCF_Engine.SendData(1002, WCF_Engine.Sections.Reporting, 0L, my_page_id, New String() {sLocations, MA_Pull_Report_Running.ToString, rf.getDate_Start_SDT, rf.getDate_End_SDT, nN}, New Long() {ma_id}, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Now is passed as the date because the date is used only in daily mode, which arrives through
    ''' Data_Arrived__Daily instead.
    ''' </summary>
    Private Sub Data_Arrived(ByVal sData As String)

        If isMA_Pull Then
            ' The reply is summed first and only then is the next account requested, so the totals
            ' include every reply received before the queue empties.
            Setup_MA_View(sData, Now)
            MA_Pull__Next()
        Else
            ' The Results tab is selected before the parse, so the list fills while it is in view.
            TabControl1.SelectTab(1)
            Setup_View(sData, Now)
            Report_Running(True)
            Play_Sound(1)
        End If
    End Sub

    ''' <summary>
    ''' The heading prefix follows Is_Confirmed, and Report_Title from the last pull becomes the
    ''' subtitle.
    ''' </summary>
    Private Sub buttPrint_Click(sender As Object, e As EventArgs) Handles buttPrint.Click
        Dim C As New cls_Print_Listview
        Dim l = Me.sLocations
        Dim t As String = Report_Title
        ' Is_Confirmed at print time is the value left by the last reply.
        If Is_Confirmed Then
            C.Print_ListView(Me.lvOutput, "Marketing " & rf.getDate_Start.Date & " - " & rf.getDate_End.Date, t, False, 0, 0, False, -1)
        Else
            C.Print_ListView(Me.lvOutput, "Projected " & rf.getDate_Start.Date & " - " & rf.getDate_End.Date, t, False, 0, 0, False, -1)
        End If
    End Sub
    ''' <summary>
    ''' Both windows are minimized before exporting. The daily grid is exported when daily mode is
    ''' on, and otherwise the list view is.
    ''' </summary>
    Private Sub buttExport_Click(sender As Object, e As EventArgs) Handles buttExport.Click
        Me.WindowState = FormWindowState.Minimized
        If frmNewReports IsNot Nothing Then frmNewReports.WindowState = FormWindowState.Minimized

        ' The flag stays True after a daily run until the next normal pull, so the grid is
        ' exported even after the run has finished.
        If Daily_Mode_Running Then
            Export_PHASEOUT.v2(Me.gxDaily, "Marketing Daily", "", "", False, False, False, False)
        Else


            Export_PHASEOUT.v2(Me.lvOutput, "Marketing", "", "")
        End If
    End Sub


    ''' <summary>
    ''' Shows the raw text that the reply sent for the Other total.
    ''' </summary>
    Private Sub buttShowOther_Click(sender As Object, e As EventArgs) Handles buttShowOther.Click
        ' Shows Other_Details as stored. That is one reply's text or, in a multi-account pull,
        ' every account's text joined with no separator.
        MsgBox(Other_Details)
    End Sub

    Private Sub frm_Report__Marketing_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RemoveHandler WCF_Engine.Req.Response, AddressOf Connection__Response
    End Sub

#Region "Number Import"
    ''' <summary>
    ''' This is a class rather than a Structure so that the For Each in Show_Report can change Total
    ''' and Count in place. With a Structure, lad would be a copy and the merge would be lost.
    ''' </summary>
    Private Class Auth_Detail
        Public Title As String
        Public Total As Decimal
        Public Count As Integer
    End Class

    ''' <summary>
    ''' The file type is chosen by finding ".CSV" or ".TSV" anywhere in the name, in any case. Any
    ''' other name asks the user. Imported numbers are added to those already in NumberList, and a
    ''' confirmed pull then starts.
    ''' </summary>
    Private Sub ButtNumberIn_Confirmed_Click(sender As Object, e As EventArgs) Handles buttNumberIn_Confirmed.Click
        Dim ofd As New OpenFileDialog
        ofd.CheckFileExists = True
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim kT As frm_Import_Check.key_types
            If ofd.FileName.ToUpper.Contains(".CSV") Then
                kT = frm_Import_Check.key_types.Comma
            ElseIf ofd.FileName.ToUpper.Contains(".TSV") Then
                kT = frm_Import_Check.key_types.Tab
            Else
                If MessageBox.Show("Is this file Comma Seperated?", "Marketing Import", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                    kT = frm_Import_Check.key_types.Comma
                Else
                    kT = frm_Import_Check.key_types.Tab
                End If
            End If
            ' One column, PhoneNumber, is asked for. The delimiter chosen above is passed in and
            ' named in the dialog title.
            Dim imp As New frm_Import_Check("Marketing Import " & IIf(kT = frm_Import_Check.key_types.Comma, "Comma", "Tab"), _
                New frm_Import_Check.cold() {New frm_Import_Check.cold("PhoneNumber", frm_Import_Check.col_types.PhoneNumber, True)}, kT, ofd.FileName)
            If imp.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' data(0) holds the values of that first and only column.
                NumberList.AddRange(imp.data(0).ToArray)
                ' This goes through the normal Start_Report path, so holding Shift as an admin
                ' still turns it into a multi-account pull, whose requests send an empty number
                ' filter.
                Start_Report(2)
            End If
        End If
    End Sub
    Private Sub buttNumberIn_Confirmed_MouseUp(sender As Object, e As MouseEventArgs) Handles buttNumberIn_Confirmed.MouseUp
    End Sub
    ''' <summary>
    ''' A fixed tab-separated form of the import above. It adds to NumberList and starts a confirmed
    ''' pull the same way.
    ''' </summary>
    Private Sub NumberIn_Tab(sender As Object, e As EventArgs)
        Dim ofd As New OpenFileDialog
        ofd.CheckFileExists = True
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim imp As New frm_Import_Check("Marketing Import Tab", _
                New frm_Import_Check.cold() {New frm_Import_Check.cold("PhoneNumber", frm_Import_Check.col_types.PhoneNumber, True)}, frm_Import_Check.key_types.Tab, ofd.FileName)
            If imp.ShowDialog = Windows.Forms.DialogResult.OK Then
                NumberList.AddRange(imp.data(0).ToArray)
                Start_Report(2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The fixed comma-separated form of the same import.
    ''' </summary>
    Private Sub NumberIn_Comma(sender As Object, e As EventArgs)
        Dim ofd As New OpenFileDialog
        ofd.CheckFileExists = True
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim imp As New frm_Import_Check("Marketing Import Comma", _
                New frm_Import_Check.cold() {New frm_Import_Check.cold("PhoneNumber", frm_Import_Check.col_types.PhoneNumber, True)}, frm_Import_Check.key_types.Comma, ofd.FileName)
            If imp.ShowDialog = Windows.Forms.DialogResult.OK Then
                NumberList.AddRange(imp.data(0).ToArray)
                Start_Report(2)
            End If
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Passing True re-enables the buttons and restores their captions. Passing False only disables
    ''' them; the caller sets the "Please Wait.." text.
    ''' </summary>
    Private Sub Report_Running(ByVal enable As Boolean)
        buttPullReport.Enabled = enable
        buttPullProjected.Enabled = enable
        buttPullDaily.Enabled = enable
        buttPullProjected_EComm.Enabled = enable
        buttPullReport_EComm.Enabled = enable

        ' Only the three plain captions are restored, because the Ecommerce buttons never have
        ' their text changed.
        If enable Then
            buttPullReport.Text = "Pull Confirmed"
            buttPullProjected.Text = "Pull All Calls"
            buttPullDaily.Text = "Daily Detail"
        End If
    End Sub
    Private Sub ButtPullDaily_Click(sender As Object, e As EventArgs) Handles buttPullDaily.Click

    End Sub

#Region "DailyVreated"

    ''' <summary>
    ''' Sets the mode before starting. Start_Daily_Detail turns it into "2" or "1" in every day's
    ''' request.
    ''' </summary>
    Private Sub Start_Daily_Detail_AllCalls()
        Is_Confirmed = False
        Start_Daily_Detail()
    End Sub
    Private Sub Start_Daily_Detail_Confrimed()
        Is_Confirmed = True
        Start_Daily_Detail()
    End Sub
    ''' <summary>
    ''' Set by Start_Daily_Detail and cleared only by Start_Report, so it stays True after a daily
    ''' run ends. It routes replies to Data_Arrived__Daily and chooses the grid for export.
    ''' </summary>
    Private Daily_Mode_Running As Boolean = False
    ''' <summary>
    ''' Days still to request. Connection__Response__Failed empties it to stop the run.
    ''' </summary>
    Private Daily_Queue As New Queue(Of Date)
    ''' <summary>
    ''' The account and locations are kept here so that every day's request uses the choice made at
    ''' the start, even if the picker changes during the run.
    ''' </summary>
    Private Selected__MA_ID As Long
    ''' <summary>
    ''' Sent as the first string of every day's request.
    ''' </summary>
    Private Selected__Locs As String

    ''' <summary>
    ''' Queues every date from the start to the end inclusive, one day apart. For example, the 1st
    ''' to the 3rd gives three requests. Daily_Mode_Running sends each reply to the grid instead of
    ''' the list view.
    ''' </summary>
    Private Sub Start_Daily_Detail()
        Daily_Mode_Running = True

        Dim oMA As WelroTra.PRIRELOR.Master_Account.Master_Account__Detail = rf.getMA
        If IsNothing(oMA) Then

        Else
            Dim sLocations As String = ""
            If Not rf.is_Loc_Checked Then
                MsgBox("You must select a location.", , "Pull Report")
                Exit Sub
            End If
            Report_Running(False)
            buttPullReport.Refresh()
            DoEvents()

            ' Removes the previous run's rows. The columns built at load time stay.
            gxDaily.ClearItems()
            Report_Title = ""
            rf.get_Locs_and_Title(Report_Title, sLocations)
            If String.IsNullOrEmpty(Report_Title) = False Then Report_Title = Report_Title.Substring(0, Report_Title.Length - 2).Trim
            buttPullDaily.Text = "Please Wait.."

            Try
                ' The grid replaces the list on screen for the whole run.
                gxDaily.Visible = True

                lvOutput.Visible = False
                Me.Text = "Daily Detail"
                Dim nN As String = ""
                For Each n In NumberList
                    nN &= n & "*"
                Next

                ' If the start date is after the end date, nothing is queued, and
                ' daily_report__Next finishes at once with an empty grid.
                Dim d As Date = rf.getDate_Start
                While d <= rf.getDate_End
                    Daily_Queue.Enqueue(d)
                    d = d.AddDays(1)
                End While
                Selected__MA_ID = oMA.AutoNum
                Selected__Locs = sLocations
                daily_report__Next()
            Catch ex As Exception
                WelroTra.PRIRELOR.Loggingx.Logger.Record(ex, "Pull Report", FILE_TAG, False)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Sends one day per request. The next day is sent only when the previous reply reaches
    ''' Data_Arrived__Daily. Daily requests always use header 1002 and send an empty number filter.
    ''' Confirmed is sent as "2" and all calls as "1".
    ''' </summary>
    Private Sub daily_report__Next()
        ' With the queue empty the run is finished. Daily_Mode_Running is left True, so export
        ' still uses the grid.
        If Daily_Queue.Count = 0 Then
            daily_report__Finished()
        Else
            ' The count is shown before this day is dequeued. With three days queued, the button
            ' reads "3 Days Left.." while the first request is out.
            buttPullDaily.Text = Daily_Queue.Count & " Days Left.."
            Dim d As Date = Daily_Queue.Dequeue
            Dim d2 As Date = d
            ' Builds the last moment of the day from the date parts alone. For example, the 5th at
            ' 00:00 gives the 5th at 23:59:59.998. d is sent unchanged as the start.
            d2 = New Date(d2.Year, d2.Month, d2.Day, 23, 59, 59, 998)

            ' The five strings keep Start_Report's order, so Connection__Response__Action reads
            ' the day's start back from index 2 to date the row.
            WCF_Engine.SendData(1002, WCF_Engine.Sections.Reporting, 0L, my_page_id, _
                                New String() {Selected__Locs, CStr(IIf(Is_Confirmed, "2", "1")), Date_TS.get_SDT(d), Date_TS.get_SDT(d2), ""}, New Long() {Selected__MA_ID}, Nothing)
        End If
    End Sub

   
#End Region

    ''' <summary>
    ''' Setup_View clears and refills the fields and then adds this day's row. Only after that is
    ''' the next day requested.
    ''' </summary>
    Private Sub Data_Arrived__Daily(ByVal sData As String, Target_Date As DateTime)
        Setup_View(sData, Target_Date)

        ' Requesting the next day only here keeps one request outstanding at a time, so rows are
        ' added in the order the days were queued.
        daily_report__Next()
    End Sub

    ''' <summary>
    ''' The daily run starts from this menu, shown where the button was pressed, and not from the
    ''' Click handler.
    ''' </summary>
    Private Sub buttPullDaily_MouseDown(sender As Object, e As MouseEventArgs) Handles buttPullDaily.MouseDown
        ' A new menu is built on each press, and Show places it at the mouse point relative to the
        ' button.
        Dim cm As New ContextMenu
        cm.MenuItems.Add("Confirmed", AddressOf Start_Daily_Detail_Confrimed)
        cm.MenuItems.Add("All Calls", AddressOf Start_Daily_Detail_AllCalls)
        cm.Show(sender, e.Location)
    End Sub

#Region "draw GridEx"


    Private Sub gxDaily_FormattingRow(sender As Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles gxDaily.FormattingRow

    End Sub

    ''' <summary>
    ''' The designer turns OwnerDraw on, so items paint only through these handlers.
    ''' </summary>
    Private Sub lvOutput_DrawItem(sender As Object, e As DrawListViewItemEventArgs) Handles lvOutput.DrawItem
        ' Whole rows draw their background, text and focus rectangle. The per-cell colours are
        ' painted in lvOutput_DrawSubItem.
        e.DrawBackground()
        e.DrawText()
        e.DrawFocusRectangle()
    End Sub

    Private Sub lvOutput_DrawSubItem(sender As Object, e As DrawListViewSubItemEventArgs) Handles lvOutput.DrawSubItem
        ' Tag chooses the cell fill colour: X yellow for locksmith, Y blue for non-locksmith, Z
        ' green for totals. Cells without a tag, including the Surcharge row, use default drawing.
        If e.SubItem.Tag = "X" Then
            ' The fill is painted first and the text is drawn over it.
            e.Graphics.FillRectangle(Brushes.LightGoldenrodYellow, e.Bounds)
            e.DrawText()
        ElseIf e.SubItem.Tag = "Y" Then
            e.Graphics.FillRectangle(Brushes.LightBlue, e.Bounds)
            e.DrawText()
        ElseIf e.SubItem.Tag = "Z" Then
            e.Graphics.FillRectangle(Brushes.LightGreen, e.Bounds)
            e.DrawText()
        Else
            e.DrawDefault = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Column headers use the default look.
    ''' </summary>
    Private Sub lvOutput_DrawColumnHeader(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles lvOutput.DrawColumnHeader
        e.DrawDefault = True
    End Sub
End Class
End Namespace
