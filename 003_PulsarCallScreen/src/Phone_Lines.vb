''' <summary>
''' Master List of Phone Lines
''' </summary>
Public Enum Phone_Lines As Integer

    ''' <summary>
    ''' RC1 to RC4 take 1 to 4, but later RC values jump, so each number must be used as written,
    ''' never worked out from a member's position.
    ''' </summary>
    RC1 = 1
    RC2 = 2
    RC3 = 3
    RC4 = 4
    ''' <summary>
    ''' RC5 to RC10 take 72, 78 and 85 to 88, with OPS1 and OPS2 at 79 and 80 between them.
    ''' </summary>
    RC5 = 72
    RC6 = 78
    RC7 = 85
    RC8 = 86
    RC9 = 87
    RC10 = 88

    OPS1 = 79
    OPS2 = 80

    ''' <summary>
    ''' USA and the named areas that follow run without gaps from 157 to 197.
    ''' </summary>
    USA = 157
    Lafayette = 158
    Baton_Rouge = 159
    New_Orleans = 160
    Houston = 161
    Atlanta = 162
    Fort_Collins__Cheyenne__Greeley = 163
    Colorado_Springs = 164
    Conroe_Woodlands = 165
    North_Cook_County = 166
    Dallas__Fortworth = 167
    Dayton = 168
    Daytona = 169
    Denver = 170
    Des_Moines = 171
    St_Tammany = 172
    Eugene = 173
    Fort_Smith = 174
    Indianapolis = 175
    Ithaca = 176
    Kansas_City = 177
    Knoxville = 178
    Las_Vegas = 179
    Louisville = 180
    Memphis = 181
    Milwaukee = 182
    Minneapolis = 183
    Montgomery_County = 184
    New_Jersey = 185
    Nashville = 186
    Oakland_County = 187
    Orange_County = 188
    Portland = 189
    Palm_Beach = 190
    Sacramento__Placer = 191
    Riverside_County = 192
    Utah__Salt_Lake_City = 193
    San_Angelo = 194
    San_Bernardino = 195
    San_Francisco = 196
    Santa_Clara = 197

End Enum
