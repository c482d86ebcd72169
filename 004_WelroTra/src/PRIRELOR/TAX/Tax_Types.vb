Namespace PRIRELOR.TAX
''' <summary>
''' How a location taxes a job (Location__Detail.Tax_Style, stored as its number). The numbers are
''' the ones the accounting screens test: 0 "Total will be taxed if parts are included", 1 "Only
''' parts will be taxed", 3 "Total collected will be taxed". Tax_When_Parts is the same rule as
''' Tax_Total_If_Parts_Included. Tax_Nothing is what a never-taxed service gives (get_Tax).
''' </summary>
Public Enum Tax_Types As Integer
    Tax_Total_If_Parts_Included = 0
    Tax_When_Parts = 0
    Tax_Only_Parts = 1
    Tax_Nothing = 2
    Tax_Everything = 3
End Enum
End Namespace
