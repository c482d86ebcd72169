Namespace PRIRELOR.MM
    ''' <summary>
    ''' Body type of a model (Model__Detail.Model_Type). 0 to 17 are the types that
    ''' Model__Type_Title names; Name_Variation_Ref marks a model entry that only names another.
    ''' </summary>
    Public Enum Model_Types As Integer
        Unknown = 0
        Subcompact_Car = 1
        Compact_Car = 2
        Mid_Size_Car = 3
        Full_Size_Car = 4
        Convertible = 5
        Minivan_MPV = 6
        Van = 7
        SUV = 8
        Pickup = 9
        Heavy_Duty_Pickup = 10
        Special_Purpose_Vehicle = 11
        Limousine = 12
        Big_Rig_Trailer_Truck = 13
        Motorcycle = 14
        Scooter = 15
        ATV = 16
        Snowmobile = 17
        Name_Variation_Ref = 18
    End Enum
End Namespace
