Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("WelroTra.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property _new() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_new", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property accnotebook() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("accnotebook", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Active_Techs__Off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Active_Techs__Off", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Active_Techs__On() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Active_Techs__On", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property air2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("air2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrows__down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrows__down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrows__up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrows__up", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrows16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrows16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property badge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("badge", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property baseline_search_black_24dp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("baseline_search_black_24dp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bat2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bat2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Battery() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Battery", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bell_ringing_01() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("bell_ringing_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property bell_ringing_02() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("bell_ringing_02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property bluelight() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bluelight", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bulb_horn_01() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("bulb_horn_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cal", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property callsearch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("callsearch", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cam_20x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cam_20x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cam2_20x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cam2_20x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancel_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cancel_16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property car() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("car", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property car2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("car2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cardoor2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cardoor2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cash() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cash", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cashf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cashf", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cat1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("cat1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cat2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("cat2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cat3() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("cat3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property cat4() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("cat4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property check() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check_0_1x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check_0_1x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check_0_25x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check_0_25x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check_0_5x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check_0_5x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check_0_75x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check_0_75x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("check1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkun() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkun", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkun_0_1x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkun_0_1x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkun_0_25x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkun_0_25x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkun_0_5x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkun_0_5x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkun_0_75x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkun_0_75x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkx() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkx", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkx_0_1x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkx_0_1x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkx_0_25x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkx_0_25x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkx_0_5x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkx_0_5x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkx_0_75x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("checkx_0_75x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clip", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clipboard2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clipboard2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("clock", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clong_1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("clong_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property confirm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("confirm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("copy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property credit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("credit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property digital_alert_1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("digital_alert_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property digital_alert_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("digital_alert_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property digital_alert_3() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("digital_alert_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property digital_alert_4() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("digital_alert_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dispatcher() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dispatcher", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dollar_empty_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dollar_empty_16x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dollar_empty_32x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dollar_empty_32x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dollar_paid_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dollar_paid_16x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dollar_partial_16x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dollar_partial_16x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Down_Arrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Down_Arrow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property email_loop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("email_loop", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property email_send_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("email_send_32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property emailer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("emailer", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property employee() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("employee", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Event_Log_v0_Template() As String
            Get
                Return ResourceManager.GetString("Event_Log_v0_Template", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property excel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("excel", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Flip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Flip", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property floppy_disk_48_green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("floppy_disk_48_green", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Att_Add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Att_Add", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Att_Add2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Att_Add2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Att_Remove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Att_Remove", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Att_Removeb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Att_Removeb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Group__AddNew() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Group__AddNew", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Group__AddNewb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Group__AddNewb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Group__Remove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Group__Remove", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Group__Removeb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Group__Removeb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Group__Removec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Group__Removec", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Group__Update() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Group__Update", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Group__Updateb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Group__Updateb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Group__Updatec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Group__Updatec", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Main_Cancel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Main_Cancel", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Main_Cancelb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Main_Cancelb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Main_Save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Main_Save", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Main_Saveb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Main_Saveb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__MySys_Ma() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__MySys_Ma", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__MySys_Mb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__MySys_Mb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__MySys_Sa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__MySys_Sa", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__MySys_Sb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__MySys_Sb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Refresh() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Refresh", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property fm__Refreshb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("fm__Refreshb", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gas_can() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gas_can", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gas2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gas2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property goldstar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("goldstar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property goldstart_small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("goldstart_small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("help", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("help2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property house() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("house", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property house2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("house2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon__attach__small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon__attach__small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon__clip__small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon__clip__small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon__clipb__small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon__clipb__small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon__docs__small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon__docs__small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon__ex__small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon__ex__small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon_dispatcher() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_dispatcher", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property icon_fball() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_fball", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property icon_folder() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_folder", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property icon_pal() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_pal", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property icon_report() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_report", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property icon_settings() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_settings", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property icon_tech() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_tech", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property image_supplied_20x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("image_supplied_20x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invoice_receipt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invoice_receipt", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property invoice_receipt_bev() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("invoice_receipt_bev", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property keyls2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("keyls2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Locations__Off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Locations__Off", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Locations__On() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Locations__On", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lock2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property locks() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("locks", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property locksmith() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("locksmith", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_close_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_close_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_close_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_close_disabled", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_close_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_close_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_close_in() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_close_in", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_connect__backup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_connect__backup", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_connect__cable() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_connect__cable", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_connect__dsl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_connect__dsl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_connect__off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_connect__off", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_connect__on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_connect__on", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_login_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_login_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_login_disabled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_login_disabled", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_login_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_login_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_login_in() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_login_in", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_LostUP_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_LostUP_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_LostUP_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_LostUP_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_LostUP_in() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_LostUP_in", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_ReConnect_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_ReConnect_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_ReConnect_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_ReConnect_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_ReConnect_in() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_ReConnect_in", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__C_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__C_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__C_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__C_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__C_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__C_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__C_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__C_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__IB_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__IB_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__IB_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__IB_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__IB_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__IB_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__IB_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__IB_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__PW_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__PW_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__PW_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__PW_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__PW_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__PW_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__PW_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__PW_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__Ready_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__Ready_2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__Ready_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__Ready_3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__Ready_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__Ready_4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_status__Ready_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_status__Ready_5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_TestVersion_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_TestVersion_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_TestVersion_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_TestVersion_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login_TestVersion_in() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login_TestVersion_in", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property login8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("login8", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lookup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("lookup", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ls_auto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ls_auto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ls_bus2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ls_bus2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ls_res2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ls_res2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property magic_chime_01() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("magic_chime_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mapedit_mouse() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mapedit_mouse", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mapeditkeys() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mapeditkeys", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mech() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mech", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mglass() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("mglass", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property noimg_head() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("noimg_head", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property noimg_veh() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("noimg_veh", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property nos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nos", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p1of10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p1of10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p2of10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p2of10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p3of10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p3of10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p4of10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p4of10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p5of10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p5of10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p6_login() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p6_login", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p6_login__close__down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p6_login__close__down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p6_login__close__hover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p6_login__close__hover", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p6_login__close__up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p6_login__close__up", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p6_login__login__down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p6_login__login__down", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p6_login__login__hover() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p6_login__login__hover", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p6_login__login__up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p6_login__login__up", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p6_sync() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p6_sync", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p6of10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p6of10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p7of10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p7of10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p8of10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p8of10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property p9of10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("p9of10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property paw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("paw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pEdit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pEdit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pError() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pError", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Personnel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Personnel", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pLoad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pLoad", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Print", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print_32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Print_Call_Template() As String
            Get
                Return ResourceManager.GetString("Print_Call_Template", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property print2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("print2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pSave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pSave", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pSaving() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pSaving", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PTS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PTS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pulsar_new_icon() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pulsar_new_icon", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property pulsar40_2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("pulsar40_2", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property QMark2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QMark2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property quickbooks_logo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("quickbooks_logo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rep() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rep", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property report__ei__detail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report__ei__detail", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property report_backpanels_exp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report_backpanels_exp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property report_backpanels4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report_backpanels4", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property report_pic() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("report_pic", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reports() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("reports", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Reports1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Reports1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property repot_eta_by_zone() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("repot_eta_by_zone", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RHK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RHK", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property scheduled() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("scheduled", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Scheduler() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Scheduler", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Settings() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Settings", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sound_tada() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_tada", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property squeeze_toy_1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("squeeze_toy_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ss_account_compare() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_account_compare", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_Accounts_Billing() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_Accounts_Billing", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_Call_Error_Report() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_Call_Error_Report", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_call_statistics() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_call_statistics", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_call_type() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_call_type", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_CallType() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_CallType", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_commissions() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_commissions", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_daily_time_scale() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_daily_time_scale", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_dispatcher_error() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_dispatcher_error", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_dispatcher_totals() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_dispatcher_totals", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_evaluations() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_evaluations", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_lanrilix_detail() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_lanrilix_detail", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_locksmith_parts() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_locksmith_parts", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_marketing() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_marketing", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_pay_summary() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_pay_summary", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_quote() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_quote", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_royalty() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_royalty", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_Sub_Area() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_Sub_Area", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_Tax_Breakdown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_Tax_Breakdown", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_tech_compare() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_tech_compare", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_tech_hourly() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_tech_hourly", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_bravebex_billing() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_bravebex_billing", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_BRAVEBEX_Dispatchers() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_BRAVEBEX_Dispatchers", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ss_vehicle_type() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ss_vehicle_type", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property star_gold_topscore() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("star_gold_topscore", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sync_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sync_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sync_close_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sync_close_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sync_close_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sync_close_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sync_close_in() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sync_close_in", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tair() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tair", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property task_busy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_busy", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property task_camwcheckd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_camwcheckd", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property task_camwgear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_camwgear", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property task_padlockremove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_padlockremove", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property task_pickbus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_pickbus", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property task_pickres() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_pickres", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property task_tirereplacec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("task_tirereplacec", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tbat() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tbat", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tcar() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tcar", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Technician() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Technician", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tedu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tedu", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tedupick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tedupick", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tgas() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tgas", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property thunder1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("thunder1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property thunder2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("thunder2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tirechange1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tirechange1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tirechange2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tirechange2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tjump() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tjump", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tkey() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tkey", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tmsg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tmsg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__bad_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__bad_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__bad_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__bad_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__bas_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__bas_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__call_search_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__call_search_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__call_search_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__call_search_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__digital_list_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__digital_list_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__digital_list_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__digital_list_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__emp_filter_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__emp_filter_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__emp_filter_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__emp_filter_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__emp_filter_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__emp_filter_on", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__emp_filter_on_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__emp_filter_on_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__good_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__good_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__good_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__good_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__group_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__group_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__group_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__group_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__groupun_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__groupun_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__groupun_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__groupun_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__nav_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__nav_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__nav_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__nav_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__new_call_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__new_call_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__new_call_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__new_call_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__pulsar_settings_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__pulsar_settings_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__pulsar_settings_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__pulsar_settings_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__username_bar_bg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__username_bar_bg", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__wp_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__wp_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__wp_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__wp_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__yp_base() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__yp_base", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar__yp_hl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar__yp_hl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar_main2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar_main2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar_main5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar_main5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar_main6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar_main6", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property topbar_main7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("topbar_main7", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tpick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tpick", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Transponder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Transponder", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property trunk2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("trunk2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ttire() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ttire", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ttrunk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ttrunk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tuk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tuk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Up_Arrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Up_Arrow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VATS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VATS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property whistle_flute() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("whistle_flute", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property wizard_arrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wizard_arrow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property x() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("x", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
