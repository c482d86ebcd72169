''' <summary>
''' This enum is backed by Byte, so any added value must fit in 0 through 255.
''' </summary>
Public Enum Billing_Types As Byte

    ''' <summary>
    ''' Available to everyone for free.
    ''' </summary>
    Free = 0
    ''' <summary>
    ''' Members only, but receive discount but not free
    ''' </summary>
    Discounted = 1
    ''' <summary>
    ''' Member charged at standard rate.
    ''' </summary>
    Charged = 2

    Self_Dispatched = 3

End Enum
