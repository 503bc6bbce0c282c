' Declares the controls and fields of a main form that derives from DevExpress XtraForm and cannot
' be subclassed, and contains no methods or logic. A BarManager with three bars and four dock
' controls owns a large set of menu entries: sub-items that open drop-downs, plus large, plain and
' static items whose names share prefixes with those sub-items. Labels, a panel, an Infragistics
' group box, tab pages and list views make up the rest of the surface. Every control is declared
' Friend WithEvents, so other code in the same assembly can reach it, and handlers can bind to its
' events with Handles clauses. Two private fields hold the only non-control state, and nothing
' here assigns them.
Option Explicit On
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class RibbonForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because this field and every control field below are WithEvents, assigning a new instance to
    ''' one detaches any Handles-bound handlers from the old object and attaches them to the new
    ''' one. Replacing a control at run time therefore keeps its handlers, but only when the
    ''' replacement goes through the field.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' These three LabelControl fields, and the two at LblKy and LblTenServer further down, get no
    ''' Text in this declaration. Whatever they show depends entirely on assignments made outside
    ''' it.
    ''' </summary>
    Friend WithEvents LblTendata As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUserName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTenCty As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' In DevExpress, a BarManager owns every Bar and BarItem registered with it. An item becomes
    ''' visible only when a link to it is placed in a bar's or a sub-item's ItemLinks. Declaring a
    ''' field such as those below does not by itself put anything on screen.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    ''' <summary>
    ''' Bar1, Bar2 and Bar3 are the bars this manager hosts. The order and grouping of their links,
    ''' not the order of declarations in this class, decide what the user sees.
    ''' </summary>
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' A BarSubItem opens a drop-down of the items linked to it. The numbered fields that follow
    ''' share its prefix, but names do not create membership: only its ItemLinks do, so renaming a
    ''' field never moves an entry between menus.
    ''' </summary>
    Friend WithEvents Bar_NhapPs As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' BarLargeButtonItem and the BarButtonItem type used further down both raise ItemClick. Moving
    ''' an entry from one type to the other changes the declared field type, so any code that relies
    ''' on members of only one of them must change with it.
    ''' </summary>
    Friend WithEvents Bar_NhapPs_01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_NhapPs_02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_NhapPs_03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_NhapPs_04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_NhapPs_05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Nhap_PT_HD As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Nhap_PC As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' The four BarDockControl fields are the form-edge areas where the manager's bars can dock:
    ''' top, bottom, left and right. A bar dragged to an edge is placed inside the matching control.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' Together with the three labels above, LblKy and LblTenServer complete the five LabelControl
    ''' fields of the form.
    ''' </summary>
    Friend WithEvents LblKy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTenServer As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Bar_HeThongDanhMuc and the other BarSubItem fields in this run (Bar_BCTC, Bar_Thue,
    ''' Bar_SoSach, Bar_BaoTriHeThong, Bar_CongCuTienIch, Bar_Help) are the drop-downs that the
    ''' BarLargeButtonItem fields around them can be linked into.
    ''' </summary>
    Friend WithEvents Bar_HeThongDanhMuc As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_dm_chung_01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_dm_chung_02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_dm_chung_03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_dm_chung_04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_dm_chung_05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_dm_chung_06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_dm_chung_07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_dm_chung_08 As DevExpress.XtraBars.BarLargeButtonItem
    ''' <summary>
    ''' Bar_dm_hh_01 and Bar_dm_hh_02 are large buttons, while Bar_dm_hh_03 and Bar_dm_hh_04 further
    ''' down are plain buttons. A loop that treats the whole Bar_dm_hh_ series as one type has to
    ''' allow for both.
    ''' </summary>
    Friend WithEvents Bar_dm_hh_01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BCTC As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_Thue As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_SoSach As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_BaoTriHeThong As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' BarLargeButtonItem1 keeps a default generated name and shares no prefix with any sub-item,
    ''' so its name gives no hint of which menu links it.
    ''' </summary>
    Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCuTienIch As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_Help As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_BCTC_01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BCTC_02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BCTC_03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BCTC_04 As DevExpress.XtraBars.BarLargeButtonItem
    ''' <summary>
    ''' Numeric suffixes are not declared in order here (06 before 05, 08_01 before 05). Declaration
    ''' order has no effect on menu order, which comes only from link order in each container.
    ''' </summary>
    Friend WithEvents Bar_BCTC_06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BCTC_08_01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BCTC_05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BCTC_08_02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Thue_01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Thue_02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Thue_03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Thue_04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Thue_05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Thue_06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Thue_07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BaoTriHeThong_01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BaoTriHeThong_02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BaoTriHeThong_03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_10 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_11 As DevExpress.XtraBars.BarLargeButtonItem
    ''' <summary>
    ''' BarChonKieu_BRAVALIA and the three generic BarButtonItem fields after it are plain buttons
    ''' without a numbered series. Their placement in any menu cannot be read from their names.
    ''' </summary>
    Friend WithEvents BarChonKieu_BRAVALIA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_dm_hh_02 As DevExpress.XtraBars.BarLargeButtonItem
    ''' <summary>
    ''' A BarAndDockingController holds look-and-feel and docking settings that any BarManager
    ''' referencing it shares. Changing its settings restyles every bar attached to it at once.
    ''' </summary>
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    ''' <summary>
    ''' The Bar_CongCu_ series switches type here: 01 to 11 are large buttons, and 12 onward are
    ''' plain buttons. A cast of every Bar_CongCu_ item to a single type fails on one half of the
    ''' series.
    ''' </summary>
    Friend WithEvents Bar_CongCu_12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_CongCu_13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_CongCu_14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_CongCu_15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_CongCu_16 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Bar_BaoTriHeThong_04 is a plain button, while _01 to _03 above are large buttons, so this
    ''' series also mixes types.
    ''' </summary>
    Friend WithEvents Bar_BaoTriHeThong_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_CongCu_17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_CongCu_18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_CongCu_19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_CongCu_20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_CongCu_21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_dm_hh_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_dm_hh_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_dm_cn_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_dm_cn_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_dm_cn_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_dm_cn_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_dm_cn_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_dm_cn_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_dm_cp_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_dm_cp_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_dm_cp_03 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Bar_baotri is a different field from Bar_BaoTriHeThong above. Their children (Bar_baotri_01
    ''' to _06) form a separate series, even though both prefixes name the same subject.
    ''' </summary>
    Friend WithEvents Bar_baotri As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_baotri_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_luong_tscd As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' Visual Basic identifiers ignore case, so Bar_congcu here and any new field spelled
    ''' Bar_CongCu would be the same name and fail to compile as a duplicate. Bar_CongCu_01 and
    ''' Bar_congcu_01_01 differ only because their suffixes differ, not because of their case.
    ''' </summary>
    Friend WithEvents Bar_congcu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_phanquyen As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_xlct As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_Soketoan As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_Soketoan_01 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' BarSubItem7 keeps a generated name, so which drop-down it represents cannot be inferred from
    ''' the name.
    ''' </summary>
    Friend WithEvents BarSubItem7 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_So_ktdm As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_soptdt As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_BCTC_08_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_BCTC_07_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_BCTC_07_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_BCTC_07_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_BCTC_07_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_BCTC_07_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_BCTC_07_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_07 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_08 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_09 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soketoan_15 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' BarButtonItem39 to BarButtonItem48 are ten plain buttons with generated names. Their
    ''' numbering follows no menu, and any handler for them must be bound by field name.
    ''' </summary>
    Friend WithEvents BarButtonItem39 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem40 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem41 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem42 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem43 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem44 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem45 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem46 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem47 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem48 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarStaticItem shows a caption inside a bar or menu instead of acting as a push button. The
    ''' static items declared here sit among the numbered series.
    ''' </summary>
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' Bar_So_kthd_01 is a BarStaticItem, while _02 to _07 are BarButtonItem fields. Code that
    ''' walks the Bar_So_kthd_ series as buttons must skip or separately handle this first entry.
    ''' </summary>
    Friend WithEvents Bar_So_kthd_01 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar_So_kthd_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_So_kthd_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_So_kthd_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_So_kthd_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_So_kthd_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_So_kthd_07 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The So_ktcn_ct_ and So_kthoadon_ fields, and their two sub-items further down, lack the Bar_
    ''' prefix used by nearly every other item. Any lookup by that prefix would pass over them.
    ''' </summary>
    Friend WithEvents So_ktcn_ct_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents So_ktcn_ct_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents So_ktcn_ct_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents So_ktcn_ct_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents So_kthoadon_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents So_kthoadon_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents So_kthoadon_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents So_kthoadon_04 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' BarStaticItem3, BarStaticItem4 and BarStaticItem5 each precede a numbered series
    ''' (Bar_So_ktdm_, Bar_so_ktdmkho_, Bar_so_ktdmlo_). Their linked position, not this ordering,
    ''' decides whether they appear as headings in a menu.
    ''' </summary>
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar_So_ktdm_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_So_ktdm_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_So_ktdm_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_So_ktdm_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_So_ktdm_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar_so_ktdmkho_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktdmkho_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem5 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar_so_ktdmlo_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktdmlo_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktdmlo_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktdmlo_04 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This run declares the sub-items for series whose items appear both above and below it.
    ''' Declaring a container after its children is fine, because links are resolved on the manager
    ''' rather than in declaration order.
    ''' </summary>
    Friend WithEvents Bar_Soptcp As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_so_ktgtct As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_So_kthd As DevExpress.XtraBars.BarSubItem
    Friend WithEvents So_ktcn_ct As DevExpress.XtraBars.BarSubItem
    Friend WithEvents So_kthoadon As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' BarButtonItem76, 78, 79 and 80 are generated names with no prefix tying them to a sub-item.
    ''' </summary>
    Friend WithEvents BarButtonItem76 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem78 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem79 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_So_ktcn As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_SoCongNo_dt_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_SoCongNo_dt_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_SoCongNo_dt_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_SoCongNo_dt_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_SoCongNo_dt_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_SoCongNo_dt_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_SoCongNo_dt_07 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_SoCongNo_dt_08 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_SoCongNo_dt_09 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem80 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The Bar_soptdt_ suffixes are declared out of order (12, 11 and 14 come between 02 and 03).
    ''' Adding or removing one means checking the sub-item's links, not this list.
    ''' </summary>
    Friend WithEvents Bar_soptdt_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_soptdt_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_soptdt_12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_soptdt_11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_soptdt_14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_soptdt_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_soptdt_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_soptdt_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_soptdt_06 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' These four drop-downs (Bar_dm_chung, Bar_dm_cn, Bar_dm_hh, Bar_dm_cp) share their prefixes
    ''' with the Bar_dm_ buttons declared earlier. Each button reaches the user only through a link
    ''' in one of them or elsewhere.
    ''' </summary>
    Friend WithEvents Bar_dm_chung As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_dm_cn As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_dm_hh As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_dm_cp As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_soptdt_07 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_soptdt_08 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_soptdt_09 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_soptdt_10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soptcp_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soptcp_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soptcp_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soptcp_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soptcp_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soptcp_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soptcp_07 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Soptcp_08 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktgtct_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktgtct_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktgtct_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktgtct_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktgtct_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktgtct_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktgtct_07 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktgtct_08 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktgtct_09 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_so_ktgtct_10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_baotri_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_baotri_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_baotri_04 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Bar_tscd, Bar_cpcpb, Bar_luong_tv and Bar_luong_vp each open a drop-down and are followed by
    ''' their numbered plain buttons. The exception is Bar_luong_vp, whose numbered items further
    ''' down are large buttons.
    ''' </summary>
    Friend WithEvents Bar_tscd As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_tscd_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_tscd_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_tscd_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_tscd_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_tscd_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_tscd_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_cpcpb As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_cpcpb_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_cpcpb_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_cpcpb_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_cpcpb_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_cpcpb_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_luong_tv As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_luong_tv_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_luong_tv_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_luong_tv_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_luong_tv_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_luong_tv_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_luong_vp As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' BarButtonItem124 to BarButtonItem141 are plain buttons with generated, non-consecutive
    ''' names.
    ''' </summary>
    Friend WithEvents BarButtonItem124 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem125 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem132 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem133 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem134 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem135 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem141 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Bar_BCTC_07 and Bar_BCTC_08 are sub-items, while Bar_BCTC_01 to _06 are large buttons.
    ''' Two-level suffixes such as _07_01 and _08_01 mark the entries that belong under these two.
    ''' </summary>
    Friend WithEvents Bar_BCTC_07 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_BCTC_08 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem26 As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' Bar_xlct_01, _02 and _04 are sub-items here, and _03, _05 and _06 are declared later. Their
    ''' children use a second suffix, as in Bar_xlct_02_01.
    ''' </summary>
    Friend WithEvents Bar_xlct_01 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_xlct_02 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_xlct_04 As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' A BarLinkContainerItem places the items linked to it inline in whatever menu or bar it is
    ''' linked into, rather than opening a separate drop-down.
    ''' </summary>
    Friend WithEvents BarLinkContainerItem1 As DevExpress.XtraBars.BarLinkContainerItem
    Friend WithEvents BarButtonItem147 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem148 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem149 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_baotri_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_01_01 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Bar_xlct_06_03 is declared well before its sub-item Bar_xlct_06 and its siblings _06_01 and
    ''' _06_02.
    ''' </summary>
    Friend WithEvents Bar_xlct_06_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_baotri_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_02_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_02_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_02_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_02_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_02_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_03 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_xlct_03_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_03_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_03_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_03_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_03_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_04_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_04_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_04_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_05 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_xlct_05_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_05_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_05_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_05_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_05_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_05_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_05_07 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_06 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_xlct_06_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_06_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem159 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem160 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem169 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_02_06 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The Bar_congcu_01_ and Bar_congcu_khac_ items are interleaved, and their suffixes are not in
    ''' order. Bar_congcu_khac, declared below, is the sub-item matching the second prefix.
    ''' </summary>
    Friend WithEvents Bar_congcu_01_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_01_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_khac_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_khac_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_01_08 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_khac_11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_khac_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_khac_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_khac_07 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarToolbarsListItem lists the bars of its manager so the user can show or hide them. A
    ''' BarListItem expands a list of strings into menu entries, so the command it triggers depends
    ''' on the chosen index.
    ''' </summary>
    Friend WithEvents BarToolbarsListItem1 As DevExpress.XtraBars.BarToolbarsListItem
    Friend WithEvents BarListItem1 As DevExpress.XtraBars.BarListItem
    ''' <summary>
    ''' Bar_tool_database is a sub-item declared among the Bar_congcu_01_ buttons, with which it
    ''' shares no prefix.
    ''' </summary>
    Friend WithEvents Bar_tool_database As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_congcu_01_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_01_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_01_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_01_07 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_01_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_01_09 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_khac As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_congcu_khac_10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_khac_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_khac_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_congcu_khac_08 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_xlct_01_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem194 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Bar_phanquyen_01 to _10 are plain buttons, while Bar_phanquyen_11 further down is a large
    ''' button.
    ''' </summary>
    Friend WithEvents Bar_phanquyen_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_phanquyen_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_phanquyen_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_phanquyen_04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_phanquyen_05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_phanquyen_06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_phanquyen_07 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_phanquyen_09 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_phanquyen_10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem210 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' These two sub-items are declared long after their numbered items (Bar_so_ktdmkho_ and
    ''' Bar_so_ktdmlo_). Because names ignore case, their mixed So/so spelling does not matter.
    ''' </summary>
    Friend WithEvents Bar_So_ktdmkho As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_so_ktdmlo As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' UltraGroupBox1 comes from the Infragistics Misc library and is the only member of that type
    ''' in the class.
    ''' </summary>
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' Bar_Cfg and its three buttons form their own small series.
    ''' </summary>
    Friend WithEvents Bar_Cfg As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_Cfg_01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Cfg_02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar_Cfg_03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The Bar_luong_vp_ series (01 to 12) consists entirely of large buttons and is split by the
    ''' Bar_BaoCaoLuong sub-item, which is declared between _08 and _09.
    ''' </summary>
    Friend WithEvents Bar_luong_vp_01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_luong_vp_02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_luong_vp_03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_luong_vp_04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_luong_vp_05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_luong_vp_06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_luong_vp_07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_luong_vp_08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BaoCaoLuong As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_BaoCaoLuong_01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BaoCaoLuong_02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BaoCaoLuong_03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_BaoCaoLuong_04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_luong_vp_09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_luong_vp_10 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_luong_vp_11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_luong_vp_12 As DevExpress.XtraBars.BarLargeButtonItem
    ''' <summary>
    ''' Bar_Luong_khac and its five large buttons form a further series. BarLargeButtonItem2 and 3
    ''' after them keep generated names.
    ''' </summary>
    Friend WithEvents Bar_Luong_khac As DevExpress.XtraBars.BarSubItem
    Friend WithEvents Bar_Luong_khac_01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Luong_khac_02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Luong_khac_03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Luong_khac_04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_Luong_khac_05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarLargeButtonItem2 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarLargeButtonItem3 As DevExpress.XtraBars.BarLargeButtonItem
    ''' <summary>
    ''' Bar_xlct_03_06 to _14 are large buttons, while Bar_xlct_03_01 to _05 above are plain
    ''' buttons, so one sub-item's series mixes both types.
    ''' </summary>
    Friend WithEvents Bar_xlct_03_06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_xlct_03_07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_xlct_03_08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_xlct_03_09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_xlct_03_10 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_xlct_03_11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_xlct_03_12 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_xlct_03_13 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_xlct_03_14 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_phanquyen_11 As DevExpress.XtraBars.BarLargeButtonItem
    ''' <summary>
    ''' In an Infragistics UltraTabControl, controls placed on the shared controls page are shown on
    ''' every tab. Controls on an UltraTabPageControl are shown only when that tab is selected.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    ''' <summary>
    ''' The five UltraListView fields (ulv_DanhMuc, ulv_SoKeToan, ulv_SoCongNo, ulvSoHangTonKho,
    ''' ulv_XuLyCuoiThang) are all Friend WithEvents. Item selection or activation in any of them
    ''' can be handled through Handles clauses. ulvSoHangTonKho lacks the underscore the other four
    ''' use.
    ''' </summary>
    Friend WithEvents ulv_DanhMuc As Infragistics.Win.UltraWinListView.UltraListView
    ''' <summary>
    ''' The tab page controls are numbered 2 to 5. Which list view sits on which page is not
    ''' expressed by these declarations.
    ''' </summary>
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ulv_SoKeToan As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents ulv_SoCongNo As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents ulvSoHangTonKho As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents ulv_XuLyCuoiThang As Infragistics.Win.UltraWinListView.UltraListView
    ''' <summary>
    ''' These three large buttons carry descriptive suffixes instead of numbers. Like the rest of
    ''' the Bar_CongCu_ items, they show up only where they are linked.
    ''' </summary>
    Friend WithEvents Bar_CongCu_ThoatExcel As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_MoTeamViewer As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar_CongCu_ChonExcel As DevExpress.XtraBars.BarLargeButtonItem

    ''' <summary>
    ''' Being declared with Dim at class level makes this field Private. It starts as Nothing rather
    ''' than an empty string, so String.IsNullOrEmpty is needed to treat both as "no text".
    ''' </summary>
    Dim _pendingText As String
    ''' <summary>
    ''' Private and starting at 0, which is also the first valid position in a zero-based
    ''' collection. Until something assigns it, a value of 0 cannot be told apart from a deliberate
    ''' choice of the first entry.
    ''' </summary>
    Dim _activeIndex As Integer
End Class
