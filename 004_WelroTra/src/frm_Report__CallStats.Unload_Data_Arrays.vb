' Decodes a '<'-separated statistics string into two parallel arrays of Call_Type__Totals records,
' Core and RC, plus combined totals for the call statistics report. The single routine reads a row
' count and sizes both arrays. For each row it reads a Core record and then an RC record in a
' fixed field order, and adds them into running sums. Slot 0 of each array collects that array's
' column totals. _Total and three Long counters return cross-array and grand totals to the caller
' through ByRef. Nothing in the string names its fields, so the order of reads here must match
' whatever produced it exactly.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft.Json

Partial Public Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Results leave only through the ByRef parameters, and both arrays are reallocated, so any
    ''' arrays the caller passed in are replaced. sData is ByVal, so consuming fields here leaves
    ''' the caller's string unchanged.
    ''' </summary>
    Private Sub Unload_Data_Current(ByVal sData As String, ByRef _Core() As Call_Type__Totals, ByRef _RC() As Call_Type__Totals, ByRef _Total As Call_Type__Totals, _
                                    ByRef _CoreTotal As Long, ByRef _RCTotal As Long, ByRef _GTotal As Long)
        ' The time part is dropped by round-tripping each date through its short date text. Both
        ' ends are set to 00:00:00, so dEnd marks the start of the end day, not its close.
        dStart = CDate(rf.getDate_Start.ToShortDateString & " 00:00:00")
        dEnd = CDate(rf.getDate_End.ToShortDateString & " 00:00:00")

        Dim i As Integer, num_lines As Long
        ' The first field is the row count. Each later CutIt call takes the next field, so every
        ' read below depends on this exact sequence.
        num_lines = sLong(CutIt(sData, "<"))
        ' The count is clamped to the range 0 to the remaining string length, so a negative or
        ' inflated header cannot make ReDim allocate an invalid or huge array. For example, a
        ' header of 5000 with 300 characters left gives 300.
        num_lines = Math.Max(0L, Math.Min(num_lines, CLng(Len(sData))))

        ' Both arrays run from 0 to num_lines. Slot 0 is reserved as an accumulator and data rows
        ' occupy 1 to num_lines, so a count of 0 still leaves one cleared slot and the loop below
        ' never runs.
        ReDim _Core(num_lines), _RC(num_lines)
        Clear_This(_Total)

        ' Every slot, including slot 0, must start cleared because the loop only adds into slot 0.
        For i = 0 To num_lines
            Clear_This(_Core(i))
            Clear_This(_RC(i))
        Next i

        ' The ByRef counters are reset because the loop only adds to them.
        _CoreTotal = 0
        _RCTotal = 0
        _GTotal = 0

        ' These are the fields the loop accumulates into _Total. The per-category _Complete and
        ' _CancelGOA fields are never summed into _Total.
        With _Total
            .CDU = 0
            .EDU = 0
            .Gas = 0
            .JS = 0
            .LS = 0
            .LS_Auto = 0
            .LS_Bus = 0
            .LS_Res = 0
            .MedDuty = 0
            .Other = 0
            .Pick = 0
            .Tire = 0

            .Cancel = 0
            .Complete = 0
            .GOA = 0
            .Quote = 0
            .LS_Quote = 0
            .LS_Cancel = 0
            .LS_Complete = 0
            .LS_GOA = 0
            .ETA_Req = 0
            .Tow = 0
            .VI = 0
        End With

        ' Each row carries 34 Core fields followed directly by 34 RC fields, 68 in all.
        For i = 1 To num_lines
            ' Val turns an empty or non-numeric field into 0 instead of raising an error, so a
            ' garbled value yields a zero count. The read position still advances by one field.
            With _Core(i)
                .CDU = Val(CutIt(sData, "<"))
                .CDU_CancelGOA = Val(CutIt(sData, "<"))
                .CDU_Complete = Val(CutIt(sData, "<"))
                .EDU = Val(CutIt(sData, "<"))
                .Gas = Val(CutIt(sData, "<"))
                .Gas_CancelGOA = Val(CutIt(sData, "<"))
                .Gas_Complete = Val(CutIt(sData, "<"))
                .JS = Val(CutIt(sData, "<"))
                .JS_CancelGOA = Val(CutIt(sData, "<"))
                .JS_Complete = Val(CutIt(sData, "<"))
                .LS = Val(CutIt(sData, "<"))
                .LS_Auto = Val(CutIt(sData, "<"))
                .LS_Bus = Val(CutIt(sData, "<"))
                .LS_Res = Val(CutIt(sData, "<"))
                .MedDuty = Val(CutIt(sData, "<"))
                .Other = Val(CutIt(sData, "<"))
                .Pick = Val(CutIt(sData, "<"))
                .Pick_CancelGOA = Val(CutIt(sData, "<"))
                .Pick_Complete = Val(CutIt(sData, "<"))
                .Tire = Val(CutIt(sData, "<"))
                .Tire_CancelGOA = Val(CutIt(sData, "<"))
                .Tire_Complete = Val(CutIt(sData, "<"))

                ' Title sits between the category counts and the outcome counts. It is the only
                ' field kept as text rather than passed through Val.
                .Title = CutIt(sData, "<")

                .Cancel = Val(CutIt(sData, "<"))
                .Complete = Val(CutIt(sData, "<"))
                .GOA = Val(CutIt(sData, "<"))
                .Quote = Val(CutIt(sData, "<"))
                .LS_Quote = Val(CutIt(sData, "<"))
                ' In the stream, LS_Complete comes before LS_Cancel. Swapping these two reads
                ' would silently exchange their values.
                .LS_Complete = Val(CutIt(sData, "<"))
                .LS_Cancel = Val(CutIt(sData, "<"))
                .LS_GOA = Val(CutIt(sData, "<"))
                .ETA_Req = Val(CutIt(sData, "<"))
                .Tow = Val(CutIt(sData, "<"))
                .VI = Val(CutIt(sData, "<"))
            End With

            ' The RC record uses the same 34-field layout as the Core record, in the same order.
            With _RC(i)
                .CDU = Val(CutIt(sData, "<"))
                .CDU_CancelGOA = Val(CutIt(sData, "<"))
                .CDU_Complete = Val(CutIt(sData, "<"))
                .EDU = Val(CutIt(sData, "<"))
                .Gas = Val(CutIt(sData, "<"))
                .Gas_CancelGOA = Val(CutIt(sData, "<"))
                .Gas_Complete = Val(CutIt(sData, "<"))
                .JS = Val(CutIt(sData, "<"))
                .JS_CancelGOA = Val(CutIt(sData, "<"))
                .JS_Complete = Val(CutIt(sData, "<"))
                .LS = Val(CutIt(sData, "<"))
                .LS_Auto = Val(CutIt(sData, "<"))
                .LS_Bus = Val(CutIt(sData, "<"))
                .LS_Res = Val(CutIt(sData, "<"))
                .MedDuty = Val(CutIt(sData, "<"))
                .Other = Val(CutIt(sData, "<"))
                .Pick = Val(CutIt(sData, "<"))
                .Pick_CancelGOA = Val(CutIt(sData, "<"))
                .Pick_Complete = Val(CutIt(sData, "<"))
                .Tire = Val(CutIt(sData, "<"))
                .Tire_CancelGOA = Val(CutIt(sData, "<"))
                .Tire_Complete = Val(CutIt(sData, "<"))

                .Title = CutIt(sData, "<")

                .Cancel = Val(CutIt(sData, "<"))
                .Complete = Val(CutIt(sData, "<"))
                .GOA = Val(CutIt(sData, "<"))
                .Quote = Val(CutIt(sData, "<"))
                .LS_Quote = Val(CutIt(sData, "<"))
                .LS_Complete = Val(CutIt(sData, "<"))
                .LS_Cancel = Val(CutIt(sData, "<"))
                .LS_GOA = Val(CutIt(sData, "<"))
                .ETA_Req = Val(CutIt(sData, "<"))
                .Tow = Val(CutIt(sData, "<"))
                .VI = Val(CutIt(sData, "<"))
            End With

            ' Each field here is the sum of Core and RC for this row. For example, Core CDU 4 and
            ' RC CDU 1 add 5 to _Total.CDU.
            With _Total
                .CDU += (_RC(i).CDU + _Core(i).CDU)
                .EDU += (_RC(i).EDU + _Core(i).EDU)
                .Gas += (_RC(i).Gas + _Core(i).Gas)
                .JS += (_RC(i).JS + _Core(i).JS)
                .LS += (_RC(i).LS + _Core(i).LS)
                .LS_Auto += (_RC(i).LS_Auto + _Core(i).LS_Auto)
                .LS_Bus += (_RC(i).LS_Bus + _Core(i).LS_Bus)
                .LS_Res += (_RC(i).LS_Res + _Core(i).LS_Res)
                .MedDuty += (_RC(i).MedDuty + _Core(i).MedDuty)
                .Other += (_RC(i).Other + _Core(i).Other)
                .Pick += (_RC(i).Pick + _Core(i).Pick)
                .Tire += (_RC(i).Tire + _Core(i).Tire)
                .Cancel += (_RC(i).Cancel + _Core(i).Cancel)
                .Complete += (_RC(i).Complete + _Core(i).Complete)
                .GOA += (_RC(i).GOA + _Core(i).GOA)
                .Quote += (_RC(i).Quote + _Core(i).Quote)
                .LS_Quote += (_RC(i).LS_Quote + _Core(i).LS_Quote)
                .LS_Cancel += (_RC(i).LS_Cancel + _Core(i).LS_Cancel)
                .LS_Complete += (_RC(i).LS_Complete + _Core(i).LS_Complete)
                .LS_GOA += (_RC(i).LS_GOA + _Core(i).LS_GOA)
                .ETA_Req += (_RC(i).ETA_Req + _Core(i).ETA_Req)
                .Tow += (_RC(i).Tow + _Core(i).Tow)
                .VI += (_RC(i).VI + _Core(i).VI)
            End With

            ' Row volume is the category counts plus Tow and VI. The LS sub-types and the outcome
            ' counts are left out. A row with CDU 2, Gas 3 and Tow 1 adds 6.
            With _Core(i)
                _CoreTotal += (.CDU + .EDU + .Gas + .JS + .LS + .MedDuty + .Other + .Pick + .Tire + .Tow + .VI)
            End With

            ' Slot 0 collects every numeric Core field, including the per-category Complete and
            ' CancelGOA splits that _Total omits. Title is not summed. The loop starts at 1, so
            ' slot 0 never adds itself.
            With _Core(0)
                .CDU += _Core(i).CDU
                .CDU_Complete += _Core(i).CDU_Complete
                .CDU_CancelGOA += _Core(i).CDU_CancelGOA
                .EDU += _Core(i).EDU
                .Gas += _Core(i).Gas
                .Gas_Complete += _Core(i).Gas_Complete
                .Gas_CancelGOA += _Core(i).Gas_CancelGOA
                .JS += _Core(i).JS
                .JS_Complete += _Core(i).JS_Complete
                .JS_CancelGOA += _Core(i).JS_CancelGOA
                .LS += _Core(i).LS
                .LS_Auto += _Core(i).LS_Auto
                .LS_Bus += _Core(i).LS_Bus
                .LS_Res += _Core(i).LS_Res
                .MedDuty += _Core(i).MedDuty
                .Other += _Core(i).Other
                .Pick += _Core(i).Pick
                .Pick_Complete += _Core(i).Pick_Complete
                .Pick_CancelGOA += _Core(i).Pick_CancelGOA
                .Tire += _Core(i).Tire
                .Tire_Complete += _Core(i).Tire_Complete
                .Tire_CancelGOA += _Core(i).Tire_CancelGOA

                .Cancel += _Core(i).Cancel
                .Complete += _Core(i).Complete
                .GOA += _Core(i).GOA
                .Quote += _Core(i).Quote
                .LS_Cancel += _Core(i).LS_Cancel
                .LS_Complete += _Core(i).LS_Complete
                .LS_GOA += _Core(i).LS_GOA
                .LS_Quote += _Core(i).LS_Quote
                .ETA_Req += _Core(i).ETA_Req
                .Tow += _Core(i).Tow
                .VI += _Core(i).VI
            End With

            ' This uses the same field list as the Core row volume, so the two counters can be
            ' compared directly.
            With _RC(i)
                _RCTotal += (.CDU + .EDU + .Gas + .JS + .LS + .MedDuty + .Other + .Pick + .Tire + .Tow + .VI)
            End With

            ' Mirrors the Core slot 0 accumulation field for field, giving the RC column totals.
            With _RC(0)
                .CDU += _RC(i).CDU
                .CDU_Complete += _RC(i).CDU_Complete
                .CDU_CancelGOA += _RC(i).CDU_CancelGOA
                .EDU += _RC(i).EDU
                .Gas += _RC(i).Gas
                .Gas_Complete += _RC(i).Gas_Complete
                .Gas_CancelGOA += _RC(i).Gas_CancelGOA
                .JS += _RC(i).JS
                .JS_Complete += _RC(i).JS_Complete
                .JS_CancelGOA += _RC(i).JS_CancelGOA
                .LS += _RC(i).LS
                .LS_Auto += _RC(i).LS_Auto
                .LS_Bus += _RC(i).LS_Bus
                .LS_Res += _RC(i).LS_Res
                .MedDuty += _RC(i).MedDuty
                .Other += _RC(i).Other
                .Pick += _RC(i).Pick
                .Pick_Complete += _RC(i).Pick_Complete
                .Pick_CancelGOA += _RC(i).Pick_CancelGOA
                .Tire += _RC(i).Tire
                .Tire_Complete += _RC(i).Tire_Complete
                .Tire_CancelGOA += _RC(i).Tire_CancelGOA

                .Cancel += _RC(i).Cancel
                .Complete += _RC(i).Complete
                .GOA += _RC(i).GOA
                .Quote += _RC(i).Quote
                .LS_Cancel += _RC(i).LS_Cancel
                .LS_Complete += _RC(i).LS_Complete
                .LS_GOA += _RC(i).LS_GOA
                .LS_Quote += _RC(i).LS_Quote
                .ETA_Req += _RC(i).ETA_Req
                .Tow += _RC(i).Tow
                .VI += _RC(i).VI
            End With
        Next i

        ' This applies the same field list to the combined Core plus RC sums, so _GTotal equals
        ' _CoreTotal plus _RCTotal. It is computed once, after all rows are read.
        With _Total
            _GTotal = (.CDU + .EDU + .Gas + .JS + .LS + .MedDuty + .Other + .Pick + .Tire + .Tow + .VI)
        End With
    End Sub

End Class
