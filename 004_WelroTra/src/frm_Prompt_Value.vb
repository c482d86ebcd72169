''' <summary>
''' Reusable prompt dialog. The constructor fills in the title, message, label, default text and
''' optional checkbox, and stores the value type and extra label height. Load then uses those stored
''' values to resize the layout. After the dialog closes, the caller reads the entered text through
''' whichever typed getter matches the prompt.
''' </summary>
Public Class frm_Prompt_Value
    Private Value_Type As Value_Types
    Private Big_Label_Height As Integer = 0

    ''' <summary>
    ''' Settings must be applied after InitializeComponent so the controls exist.
    ''' </summary>
    Sub New(ByVal frmTitle As String, ByVal frontTitleMessage As String, ByVal valueLabel As String, ByVal defaultValue As String, ByVal valueType As Value_Types, Optional ByVal CheckBox_Label As String = "", Optional ByVal CheckBox_Default_Value As Boolean = False, Optional ByVal CheckBox_Disabled As Boolean = False, Optional ByVal LabelHeight As Integer = 0)

        InitializeComponent()
        Me.Text = frmTitle
        Me.lblTitle.Text = frontTitleMessage
        Me.lblValueTitle.Text = valueLabel
        Me.txtValue.Text = defaultValue
        Value_Type = valueType

        Me.cbValue.Text = CheckBox_Label
        Me.cbValue.Checked = CheckBox_Default_Value
        Me.cbValue.Enabled = Not(CheckBox_Disabled) 'Is disabled
        Big_Label_Height = LabelHeight
    End Sub


    Private Sub frm_Prompt_Value_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The checkbox is made visible only for Decimal_w_Check; multi-line adds 100 pixels of
        ' height and that type adds 35.
        If Value_Type = Value_Types.MultiLine_Value Then
            txtValue.Multiline = True
            txtValue.ScrollBars = ScrollBars.Vertical
            Me.Height += 100
            pBottom.Height += 100
            txtValue.Height += 100
            buttAccept.Top = buttAccept.Top + 100
            buttCancel.Top = buttCancel.Top + 100
        ElseIf Value_Type = Value_Types.Decimal_w_Check Then
            Me.Height += 35
            pBottom.Height += 35
            buttAccept.Top = buttAccept.Top + 35
            buttCancel.Top = buttCancel.Top + 35
            cbValue.Visible = True
        End If
        ' Example: LabelHeight 40 makes the title label and form 40 taller and moves the bottom
        ' panel down 40.
        If Big_Label_Height > 0 Then
            'get Difference
            pBottom.Top += Big_Label_Height
            lblTitle.Height += Big_Label_Height
            Me.Height += Big_Label_Height
        End If


    End Sub

    Public Function get_Currency_Value() As Decimal
        Return PRIRELOR.Currency.Cleand(Me.txtValue.Text.Trim)
    End Function

    Public Function get_Check_Value() As Boolean
        Return Me.cbValue.Checked
    End Function

    Public Function get_String_Value() As String
        Return Me.txtValue.Text.Trim
    End Function

    ''' <summary>
    ''' Any conversion failure returns 0, so bad input and a real 0 look the same to the caller.
    ''' </summary>
    Public Function get_Int_Value() As Integer
        Try
            Return sInt(Me.txtValue.Text.Trim)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Enum Value_Types
        Int_Value
        String_Value
        Decimal_Value
        MultiLine_Value
        Decimal_w_Check
    End Enum
End Class
