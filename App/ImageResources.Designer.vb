'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")> _
Friend Module ImageResources

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property AddIcon() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830168), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property add_record() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830175), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property AddIcon1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830196), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property apply() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830205), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property attach() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830216), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property attribute() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830229), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property auction() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830248), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property audits() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830263), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Back_icon() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830276), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property backup_data() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830295), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property balance() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830318), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property BaoCaoDtxd() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830333), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property baocaotaichinh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830354), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property baocaothue() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830383), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Baogia() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830404), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property BAOTRI() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830417), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property baotrihethong() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830430), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property bar_code() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830457), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Bcdk() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(488949), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Book() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830474), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property branch_element() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830483), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property calculator() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830512), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property calculator_green() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830533), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property cap_nhat_dg() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830566), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property cap_nhat_ktmenu() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830589), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property capnhat_quycach() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830620), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property capnhat_table_dscot() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830651), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property CapNhatKhaiBao_BCTC() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830690), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property certificate() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830729), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property cham_cong() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830752), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property check_file() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830771), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ChenCot_Ctr_F2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830792), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property DiscountRevenue() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830821), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property chiphibp() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830846), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property chuc_nang_khac() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830863), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ChungTuMoi() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830892), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Chuyen_db() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830913), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property chuyen_sang_thang() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830932), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Chuyendatabase() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830967), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property chuyenthang() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(830996), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ChuyenThangcmd() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831019), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property client_list() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831048), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property cnhanghoa() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831071), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property AccountSetup() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831090), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property cnr_update() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831103), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property configuration() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831124), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property CongCuTienIch() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831151), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property congnochungtu() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831178), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property congnoct() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831205), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property congnohanghoa() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831222), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property cpcongtrinh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831249), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property customers() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831272), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property danhmucct() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831291), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property danhmuccum() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831310), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property danhsachcot() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831331), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property data_Khac() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831354), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property database_add_48() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831373), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property database_security() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831404), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Delete_database() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831439), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property delete_v2() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831470), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property dgban_ngay() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831489), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Dienthoai() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831510), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property dm_cong_trinh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831529), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property CostCategory() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(271031), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property dmhoadon() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(309410), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property TreasuryCategory() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831556), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property donhang() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831573), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property dynareport() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831588), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property edit_db() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831609), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property edit_document() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831624), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property edit_v5() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831651), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Elephant() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831666), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property export_text() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831683), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property financier() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831706), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property first() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831725), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Form() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(228861), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GiamTaiSanCoDinh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831736), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property giathanh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831769), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Giathanh_Cmd() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831786), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property giathanh_sanpham() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831811), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property GroupCategoryCode() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831844), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property group_nhom() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831863), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property hachtoan_khts() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831884), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property hachtoan_luong() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831911), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property hethongdanhmuc() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831940), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property InChungTu() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831969), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property income_report() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(831988), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property INCT_NHIEU() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832015), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ClosingCost62() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832036), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ClosingAccountDeclare() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832053), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property kc_tk_tudong() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832080), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ketchuyentk() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832105), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property khai_bao_cong_trinh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832128), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property DeclareClosingAccount() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832167), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KhaiBaoCongTrinh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832194), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property DeclareClosingAccountMenu() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832227), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Khoa_data_thang() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832250), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property khoa_database() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832281), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KhoaMenu() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832308), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property kiemke() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832325), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property kiemtra() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832338), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property kiemtra_vat() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832353), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property kiemtradongia() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832376), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Ktcn() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(127410), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ktcn_chungtu() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832403), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtcnDetail() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(666686), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtcnDetailSettle() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832428), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtcpDetail() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832449), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ktdiengiai() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832464), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtCategory() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(33404), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtWarehouseCategory() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(44871), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtBatchCategory() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(45509), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtLongTermAsset() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(349711), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtAssetCheck() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832485), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property kthoadon() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(667079), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtCashFlow() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(227256), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ktnhanvien() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(351827), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtPriceGroup() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(623726), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtFixedAsset() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(3824), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtFixedAssetMerge() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832502), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtFixedAsset16() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832519), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtAccount() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(179062), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property KtProductionCost() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(23494), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property lap_bang_cham_cong() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832532), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property lap_bang_luong() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832569), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Last() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832598), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property last_icon() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832607), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property CashFlowStatement() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832626), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property LichThuTien() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832641), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Link() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832664), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property List() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832673), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property list_user() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832682), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property listchungtu() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832701), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property lock_users() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832724), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property luong() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(75629), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property luu_dscot_database() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832745), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property luuchuyentt() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832782), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property male_doctor() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832805), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property microprocessor() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832828), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property mo_cong_thuc() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832857), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property OpenBravalia() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832882), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Moneybag() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832895), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property new_database() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832912), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property next_Icon() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832937), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Next_trang() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832956), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property nhap_tien_ung() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(832977), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property nhapps() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833004), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property nhapps32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833017), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property NHAPPS4() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833034), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property NhatKyLog() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833049), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property NhatKySua() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833068), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property nhom_cap() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833087), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property nk_xk_dong_goi_02() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833104), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property number_format() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833139), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property NX_DONGGOI() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833166), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property old_go_first() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833187), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property old_go_last() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833212), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property P2d() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833235), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property payment() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833242), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property payment1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833257), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property pb_1_chiphi() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833274), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property pb_cp_mh_thang() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833297), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property people_contacts() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833326), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property personal_loan() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833357), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property personal_loan1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833384), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property phanbo_cp_contrinh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833413), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property phanbochiphi() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833450), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property phanquyen_user_menu() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833475), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property PhanQuyenBang() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833514), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property phanquyensudung() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833541), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property phone_support() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833572), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property PhongToThuNho() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833599), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property preview() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833626), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Previous() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833641), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property price_list() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833658), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property print_preview() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833679), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property properties() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833706), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Ptbctc() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833727), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Pyramid() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833740), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property QuanTriNguoc() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833763), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property question() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833788), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property refresh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833805), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property report() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833820), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Report04() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833833), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Report_luong() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833852), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property report02() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833877), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property report03() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833894), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ReportDesign() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833911), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property restore_data() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833936), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ruler_vert() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833961), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SangListChungTu() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(833982), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property After() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(312068), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SAVE() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834013), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property save32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834022), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SmartPro() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(347610), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Sochitiet() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834035), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SoCongNo() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834054), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SoCongTrinh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834071), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SoCongTrinh_gif() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834094), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SoHangHoa() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834125), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property soketoan() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834144), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property sophantich() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834161), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property sorting() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834182), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Ledger01() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834197), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SuaMaHangLoat() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834214), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SuaMaHangLoat_png() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834241), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SuaTheoForm() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834276), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property SuaTheoForm_f() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834299), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Sum() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834326), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property table() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(754268), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property table_link() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834333), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property tables() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834354), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property taisancodinh1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834367), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property tam_ung_luong() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834394), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property CreateBtGv() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834421), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Teamview16() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834438), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Teamview48() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834459), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property them_bang_cot() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834480), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property THOAT() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834507), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ThuyetMinh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834518), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property tong_hop_ctu() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834539), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property tra_tien_luong() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834564), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property transfer() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834593), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property tratienbaohiem() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834610), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Before() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834639), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property FixedAssetTscd() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834650), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property update_data() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834659), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property user_group() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834682), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property VersionExcel() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834703), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property View() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834728), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property View32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834737), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ViewChungTu() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834750), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ViewChungTu_CT() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834773), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property warranty32() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834802), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Web() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834823), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property web_site() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834830), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property wizard() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834847), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property xem_bang_luong_lap() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834860), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property xk_from_pnk() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834897), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ExportAdo() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834920), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property Xldg() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834945), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property XldgAdo() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834954), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property xuly_dg_bqgql_kho() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(834975), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ProcessPrice() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835010), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property xuly_dg_bqgqt_hoa() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835037), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ProcessPrice1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835072), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property xuly_dg_ntxt() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835101), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property xuly_giathanh_congtrinh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835126), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property xuly_giavon_laigop() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835173), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property xuly_z_congtrinh() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835210), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property xulycuoithang() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835243), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ProcessPriceHt() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835270), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property XuLyDgScan() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835287), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property XuLyDgGalroZo() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835308), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property XuLyDgJalveLor() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835337), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ProcessVatTp() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835366), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property ProcessDepreciation() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835389), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  Looks up a localized resource of type System.Drawing.Bitmap.
    '''</summary>
    Friend ReadOnly Property zoom_in() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ObjectConverter.annb(Marker368.amgn(Marker034.algv(), FontNameCatalog.efs(835412), resourceCulture))
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
End Module
