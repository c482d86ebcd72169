''' <summary>
''' Map zoom steps of the settings trackbar (frm_Settings_v3.tbAlt, 1 to 21), stored in
''' My.Settings.Stored_Map_ZoomLevel; each names how far the map shows.
''' </summary>
Public Enum Map_Zoom_Level As Integer
    Miles_10000 = 1
    Miles_5000 = 2
    Miles_2500 = 3
    Miles_1000 = 4
    Miles_500 = 5
    Miles_250 = 6
    Miles_100 = 7
    Miles_50 = 8
    Miles_25 = 9
    Miles_20 = 10
    Miles_10 = 11
    Miles_2 = 12
    Miles_1p5 = 13
    Miles_1 = 14
    Feet_2500 = 15
    Feet_1000 = 16
    Feet_500 = 17
    Feet_250 = 18
    Feet_200 = 19
    Feet_100 = 20
    Feet_50 = 21
End Enum
