' Parses a delimited text block of call-type counts into two parallel lists of Call_Type__Totals
' rows, one for core and one for RC, and builds the sums the report shows. Records are split on
' "Zv&f". Inside each record, "*" separates a title, a core block and an RC block, and each block
' is a "<"-separated run of integers read in a fixed order. A summary row is placed at index 0 of
' each list ahead of the per-record rows, and the caller's _Total and three scalar totals are
' accumulated alongside. _GTotal is computed last, from _Total.
Imports LiveCharts.Wpf
Imports Janus.Windows.UI.CommandBars

Partial Public Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Rows are appended to _Core and _RC without clearing them, so both must already exist and
    ''' should be empty for a fresh load. _Total is added to rather than reset, so its values at
    ''' entry carry into the results. As a side effect the form-level dStart and dEnd are set.
    ''' </summary>
    Private Sub Unload_Data_Currentx(sData As String, ByRef _Core As List(Of Call_Type__Totals), ByRef _RC As List(Of Call_Type__Totals), ByRef _Total As Call_Type__Totals, ByRef _CoreTotal As Long, ByRef _RCTotal As Long, ByRef _GTotal As Long)
        ' The date is formatted to a short date string and parsed back at midnight, dropping any
        ' time part. The round trip depends on the current culture reading its own short date
        ' format.
        dStart = CDate(rf.getDate_Start.ToShortDateString & " 00:00:00")
        dEnd = CDate(rf.getDate_End.ToShortDateString & " 00:00:00")


        ' Takes the leading "<"-terminated value off the front of sData, so the first record's
        ' parsing starts after it.
        Dim cx = mod_General.sInt(mod_General.Cut(sData, "<"))
        Dim delimx As String = "*"
        Dim delimz As String = "Zv&f"
        Dim s1, s2, s3 As String
        ' Unlike _Total, these three scalars are reset on each call, so they reflect only this
        ' sData.
        _CoreTotal = 0
        _RCTotal = 0
        _GTotal = 0
        ' x and z become the summary rows at index 0 of _Core and _RC, added before any record
        ' row. They are filled during the loop. With empty sData they stay as all-zero rows and
        ' the three scalar totals are 0.
        Dim x = New Call_Type__Totals
        Dim z = New Call_Type__Totals
        _Core.Add(x)
        _RC.Add(z)
        ' The loop ends only because each Cut call takes its segment off the front of the string
        ' passed to it, so sData shrinks with every record.
        While String.IsNullOrEmpty(sData) = False
            s1 = mod_General.Cut(sData, delimz)
            ' The first "*" piece is the record title. It is kept in s3 because s2 is reused for
            ' the core block on the next Cut.
            s2 = mod_General.Cut(s1, delimx)
            s3 = s2
            s2 = mod_General.Cut(s1, delimx)


            Dim c = New Call_Type__Totals
            ' The 36 values below are read strictly in sender order: 22 category fields, then 11
            ' status fields, then 3 battery fields. For example, a block starting "5<1<4<" gives
            ' CDU=5, CDU_CancelGOA=1 and CDU_Complete=4. Adding or reordering a field means
            ' changing this sequence, the RC sequence below, and the producer of sData together.
            c.CDU = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.CDU_CancelGOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.CDU_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.EDU = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Gas = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Gas_CancelGOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Gas_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.JS = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.JS_CancelGOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.JS_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.LS = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.LS_Auto = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.LS_Bus = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.LS_Res = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.MedDuty = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Other = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Pick = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Pick_CancelGOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Pick_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Tire = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Tire_CancelGOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Tire_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            ' Setting Title does not consume a value from s2, so it can sit anywhere in the
            ' sequence.
            c.Title = s3

            c.Cancel = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.GOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Quote = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.LS_Quote = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.LS_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.LS_Cancel = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.LS_GOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.ETA_Req = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Tow = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.VI = mod_General.sInt(mod_General.Cut(s2, "<"))

            c.Battery = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Battery_CancelGOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            c.Battery_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            _Core.Add(c)

            ' The third "*" piece is the RC block, parsed in the same order as the core block. Any
            ' text in s1 after it is not read.
            s2 = mod_General.Cut(s1, delimx)

            Dim r = New Call_Type__Totals
            r.CDU = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.CDU_CancelGOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.CDU_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.EDU = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Gas = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Gas_CancelGOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Gas_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.JS = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.JS_CancelGOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.JS_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.LS = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.LS_Auto = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.LS_Bus = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.LS_Res = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.MedDuty = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Other = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Pick = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Pick_CancelGOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Pick_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Tire = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Tire_CancelGOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Tire_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            ' Core and RC rows of the same record share one title.
            r.Title = s3

            r.Cancel = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.GOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Quote = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.LS_Quote = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.LS_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.LS_Cancel = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.LS_GOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.ETA_Req = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Tow = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.VI = mod_General.sInt(mod_General.Cut(s2, "<"))

            r.Battery = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Battery_CancelGOA = mod_General.sInt(mod_General.Cut(s2, "<"))
            r.Battery_Complete = mod_General.sInt(mod_General.Cut(s2, "<"))
            _RC.Add(r)

            ' _Total receives core plus RC for 24 fields: the category counts, the LS sub-splits,
            ' the status counts and Battery. It does not receive the per-category _Complete and
            ' _CancelGOA breakdowns, which are summed only in x and z.
            With _Total
                .CDU += (r.CDU + c.CDU)
                .EDU += (r.EDU + c.EDU)
                .Gas += (r.Gas + c.Gas)
                .JS += (r.JS + c.JS)
                .LS += (r.LS + c.LS)
                .LS_Auto += (r.LS_Auto + c.LS_Auto)
                .LS_Bus += (r.LS_Bus + c.LS_Bus)
                .LS_Res += (r.LS_Res + c.LS_Res)
                .MedDuty += (r.MedDuty + c.MedDuty)
                .Other += (r.Other + c.Other)
                .Pick += (r.Pick + c.Pick)
                .Tire += (r.Tire + c.Tire)


                .Cancel += (r.Cancel + c.Cancel)
                .Complete += (r.Complete + c.Complete)
                .GOA += (r.GOA + c.GOA)
                .Quote += (r.Quote + c.Quote)
                .LS_Quote += (r.LS_Quote + c.LS_Quote)
                .LS_Cancel += (r.LS_Cancel + c.LS_Cancel)
                .LS_Complete += (r.LS_Complete + c.LS_Complete)
                .LS_GOA += (r.LS_GOA + c.LS_GOA)
                .ETA_Req += (r.ETA_Req + c.ETA_Req)
                .Tow += (r.Tow + c.Tow)
                .VI += (r.VI + c.VI)

                .Battery += (r.Battery + c.Battery)


                With c

                    ' _CoreTotal adds twelve category counts and leaves out the
                    ' LS_Auto/LS_Bus/LS_Res splits, the status counts and the breakdowns. For
                    ' example, a core row with CDU=2, Gas=3 and Tow=1, all else 0, adds 6.
                    _CoreTotal += .CDU +
                            .EDU +
                            .Gas +
                            .JS +
                            .LS +
                            .MedDuty +
                            .Other +
                            .Pick +
                            .Tire +
                            .Tow +
                            .VI +
                            .Battery


                End With


                ' x accumulates all 36 parsed counts from each core row, including the breakdowns
                ' left out of _Total. Title is not copied, so the summary row keeps whatever Title
                ' a new Call_Type__Totals has.
                With x
                    .CDU += c.CDU
                    .CDU_Complete += c.CDU_Complete
                    .CDU_CancelGOA += c.CDU_CancelGOA


                    .EDU += c.EDU


                    .Gas += c.Gas
                    .Gas_Complete += c.Gas_Complete
                    .Gas_CancelGOA += c.Gas_CancelGOA


                    .JS += c.JS
                    .JS_Complete += c.JS_Complete
                    .JS_CancelGOA += c.JS_CancelGOA
                    .LS += c.LS
                    .LS_Auto += c.LS_Auto
                    .LS_Bus += c.LS_Bus
                    .LS_Res += c.LS_Res
                    .MedDuty += c.MedDuty
                    .Other += c.Other
                    .Pick += c.Pick
                    .Pick_Complete += c.Pick_Complete
                    .Pick_CancelGOA += c.Pick_CancelGOA

                    .Tire += c.Tire
                    .Tire_Complete += c.Tire_Complete
                    .Tire_CancelGOA += c.Tire_CancelGOA
                    .Cancel += c.Cancel
                    .Complete += c.Complete


                    .GOA += c.GOA

                    .Quote += c.Quote
                    .LS_Cancel += c.LS_Cancel
                    .LS_Complete += c.LS_Complete
                    .LS_GOA += c.LS_GOA
                    .LS_Quote += c.LS_Quote
                    .ETA_Req += c.ETA_Req
                    .Tow += c.Tow
                    .VI += c.VI

                    .Battery += c.Battery
                    .Battery_Complete += c.Battery_Complete
                    .Battery_CancelGOA += c.Battery_CancelGOA


                End With
                With r

                    ' Uses the same twelve category fields as _CoreTotal, so the core and RC
                    ' scalar totals can be compared or added.
                    _RCTotal += .CDU +
                      .EDU +
                      .Gas +
                      .JS +
                      .LS +
                      .MedDuty +
                      .Other +
                      .Pick +
                      .Tire +
                      .Tow +
                      .VI +
                      .Battery

                End With
                ' z mirrors x for the RC rows, summing all 36 parsed counts from each r.
                With z
                    .CDU += r.CDU
                    .CDU_Complete += r.CDU_Complete
                    .CDU_CancelGOA += r.CDU_CancelGOA
                    .EDU += r.EDU
                    .Gas += r.Gas
                    .Gas_Complete += r.Gas_Complete
                    .Gas_CancelGOA += r.Gas_CancelGOA
                    .JS += r.JS
                    .JS_Complete += r.JS_Complete
                    .JS_CancelGOA += r.JS_CancelGOA
                    .LS += r.LS
                    .LS_Auto += r.LS_Auto
                    .LS_Bus += r.LS_Bus
                    .LS_Res += r.LS_Res
                    .MedDuty += r.MedDuty
                    .Other += r.Other
                    .Pick += r.Pick
                    .Pick_Complete += r.Pick_Complete
                    .Pick_CancelGOA += r.Pick_CancelGOA
                    .Tire += r.Tire
                    .Tire_Complete += r.Tire_Complete
                    .Tire_CancelGOA += r.Tire_CancelGOA
                    .Cancel += r.Cancel
                    .Complete += r.Complete
                    .GOA += r.GOA
                    .Quote += r.Quote
                    .LS_Cancel += r.LS_Cancel
                    .LS_Complete += r.LS_Complete
                    .LS_GOA += r.LS_GOA
                    .LS_Quote += r.LS_Quote
                    .ETA_Req += r.ETA_Req
                    .Tow += r.Tow
                    .VI += r.VI

                    .Battery += r.Battery
                    .Battery_Complete += r.Battery_Complete
                    .Battery_CancelGOA += r.Battery_CancelGOA
                End With

            End With
        End While

        ' _GTotal is taken from _Total over the same twelve fields, so it equals _CoreTotal +
        ' _RCTotal only when _Total entered at zero. For example, core 6 and RC 4 give 10. Any
        ' values _Total held before the call are included as well.
        With _Total
            _GTotal = .CDU +
                      .EDU +
                      .Gas +
                      .JS +
                      .LS +
                      .MedDuty +
                      .Other +
                      .Pick +
                      .Tire +
                      .Tow +
                      .VI +
                      .Battery

        End With
    End Sub


End Class
