Public Class frm_Report__Commissions

    Private Sub frm_Report__Commissions_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clears the shared reference that Load set, so it does not keep pointing at a disposed
        ' form.
        frmR_Comm = Nothing
    End Sub

    Private Sub frm_Report__Commissions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_report
        frmR_Comm = Me
        ' A new control form is created on every load of this form.
        Dim frmT As New frm_Report__Commissions_Control
        ' Setting MdiParent works only because this form is an MDI container.
        frmT.MdiParent = Me
        frmT.Visible = True
        frmT.WindowState = FormWindowState.Maximized
    End Sub
End Class

Public Class CallStat_Detail

    Public Location As String
    Public Center As String

    Public Public_Complete As Long
    Public Public_Cancel As Long
    Public Public_GOA As Long
    Public Public_Void As Long
    Public Public_Other As Long
    Public Public_Quote As Long
    Public Acc_Complete As Long
    Public Acc_Cancel As Long
    Public Acc_GOA As Long
    Public Acc_Void As Long
    Public Acc_Other As Long
    Public Acc_Quote As Long
    ''' <summary>
    ''' Sums all six outcome totals, so Acc_Quote and Public_Quote count toward it as well.
    ''' </summary>
    Public ReadOnly Property Total_Grand As Long
        Get
            ' Each total adds account and public counts, e.g. Acc_Complete 2 plus Public_Complete
            ' 3 gives Total_Complete 5.
            Return Total_Complete + Total_Cancel + Total_GOA + Total_Quote + Total_Void + Total_Other
        End Get
    End Property

    Public ReadOnly Property Total_Complete As Long
        Get
            Return Acc_Complete + Public_Complete
        End Get
    End Property
    Public ReadOnly Property Total_GOA As Long
        Get
            Return Acc_GOA + Public_GOA
        End Get
    End Property
    Public ReadOnly Property Total_Cancel As Long
        Get
            Return Acc_Cancel + Public_Cancel
        End Get
    End Property
    Public ReadOnly Property Total_Quote As Long
        Get
            Return Acc_Quote + Public_Quote
        End Get
    End Property
    Public ReadOnly Property Total_Void As Long
        Get
            Return Acc_Void + Public_Void
        End Get
    End Property
    Public ReadOnly Property Total_Other As Long
        Get
            Return Acc_Other + Public_Other
        End Get
    End Property


End Class

Public Class CallStatData

    Public Status As String
    Public CallCount As Integer
    Public Location As String
    Public Center As String
    Public CallType As String

    Const key_mid As String = "wat?"
    Const key_end As String = ">_<!"

    Public Function Compile() As String
        Return "" & Status & key_mid & _
            CallCount & key_mid & _
             Location & key_mid & _
             Center & key_mid & _
             CallType & key_mid & key_end
    End Function

    Public Sub DeCompile(ByRef sBlock As String)
        ' Takes the record up to key_end, then reads its fields in the order Compile wrote them.
        Dim sInput As String = mod_General.Cut(sBlock, key_end)
        Status = mod_General.Cut(sInput, key_mid)
        ' Val reads leading digits and gives 0 for text without them, e.g. "12abc" gives 12. CInt
        ' throws on values outside the Integer range.
        CallCount = CInt(Val(mod_General.Cut(sInput, key_mid)))
        Location = mod_General.Cut(sInput, key_mid)
        Center = mod_General.Cut(sInput, key_mid)
        ' Compile also puts key_mid after CallType, which is why CallType is read with key_mid
        ' like the other fields.
        CallType = mod_General.Cut(sInput, key_mid)
    End Sub

End Class
