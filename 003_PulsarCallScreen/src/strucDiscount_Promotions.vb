Public Structure strucDiscount_Promotions
    Public AutoNum As Long 'Our Autonumber
    Public Title As String   'Our Discounts title
    Public Description As String 'Our Discounts description
    Public Adjust_Amount As Single      'Our Adjust Amount
    Public Adjust_Percent As Single     'Our Adjust Percent
    Public Location_Restriction As String 'Required Locations for Discount (blank = all)
    Public Code_ID As String  'Code ID for account Restriction
    Public Services As String   'Services this code can be combined with
    Public Amt_as_Base As Boolean    'True = Use Price as starting point, then discount. False = Discount the current price
    Public Function Compile() As String 'For Saving
        Dim s As String = ""
        s &= AutoNum & Key_Mid
        s &= Title & Key_Mid
        s &= Description & Key_Mid
        s &= Adjust_Amount.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid
        s &= Adjust_Percent.ToString(System.Globalization.CultureInfo.InvariantCulture) & Key_Mid
        s &= Location_Restriction & Key_Mid
        s &= Code_ID & Key_Mid
        s &= Services & Key_Mid
        s &= Amt_as_Base & Key_Mid
        s &= Key_Znd
        Return s
    End Function
    Public Sub DeCompile(ByRef sBlock As String) 'For Loading
        ' sBlock is ByRef, so each call consumes one record and leaves the rest for the next call.
        ' Missing trailing fields read as 0, "" or False.
        Dim s As String = Cut(sBlock, Key_Znd)
        AutoNum = Val(Cut(s, Key_Mid))
        Title = Cut(s, Key_Mid)
        Description = Cut(s, Key_Mid)
        Adjust_Amount = Val(Cut(s, Key_Mid))
        Adjust_Percent = Val(Cut(s, Key_Mid))
        Location_Restriction = Cut(s, Key_Mid)
        Code_ID = Cut(s, Key_Mid)
        Services = Cut(s, Key_Mid)
        Amt_as_Base = [sBool](Cut(s, Key_Mid))
    End Sub
End Structure
