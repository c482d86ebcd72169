Module mod_Discounts_Promotions

#Region "Structures"

    Structure strucDiscount_Promotions
        Public AutoNum As Long
        Public Title As String
        Public Description As String
        Public Adjust_Amount As Single
        Public Adjust_Percent As Single
        Public Location_Restriction As String
        Public Code_ID As String
        Public Services As String
        Public Amt_as_Base As Boolean
#Region "Class Methods"

        ''' <summary>
        ''' Numbers are written with the invariant culture, so an amount of 2.5 always becomes "2.5"
        ''' rather than "2,5". That keeps it readable by Val.
        ''' </summary>
        Function Compile() As String
            Compile = "" & _
                      AutoNum & "hg95ks" & _
                      Title & "hg95ks" & _
                      Description & "hg95ks" & _
                      Adjust_Amount.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks" & _
                      Adjust_Percent.ToString(System.Globalization.CultureInfo.InvariantCulture) & "hg95ks" & _
                      Location_Restriction & "hg95ks" & _
                      Code_ID & "hg95ks" & _
                      Services & "hg95ks" & _
                      Amt_as_Base & "hg95ks" & _
                      "juAfj4"
        End Function

        ''' <summary>
        ''' Reads fields in the order Compile writes them. Val turns missing or non-numeric text
        ''' into 0.
        ''' </summary>
        Sub DeCompile(ByRef sBlock As String)
            Dim sData As String = Cut(sBlock, "juAfj4")

            ' Val returns a Double, which is then narrowed into the Long field.
            AutoNum = Val(Cut(sData, "hg95ks"))
            Title = Cut(sData, "hg95ks")
            Description = Cut(sData, "hg95ks")
            ' Val always reads "." as the decimal point, so the "2.5" written by Compile comes
            ' back as 2.5 whatever the locale is.
            Adjust_Amount = Val(Cut(sData, "hg95ks"))
            Adjust_Percent = Val(Cut(sData, "hg95ks"))
            Location_Restriction = Cut(sData, "hg95ks")
            Code_ID = Cut(sData, "hg95ks")
            Services = Cut(sData, "hg95ks")
            ' Compile writes the Boolean as its string form, so sBool has to accept that form.
            Amt_as_Base = sBool(Cut(sData, "hg95ks"))
        End Sub

#End Region

    End Structure

#End Region

End Module
