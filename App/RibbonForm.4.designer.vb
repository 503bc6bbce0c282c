Partial NotInheritable Class RibbonForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BarButton01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStatic03 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButton04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStatic06 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButton07 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton08 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton09 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubMenu11 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubMenu12 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents barButtonItem74 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonItem75 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubMenu15 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubMenu16 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubMenu17 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButton18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonItem77 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubMenu22 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButton23 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barSoCongNoDt02 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barSoCongNoDt03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton26 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barSoCongNoDt06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton32 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barSoPtdt01 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton34 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton35 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barSoPtdt11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barSoPtdt14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barSoPtdt03 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barSoPtdt04 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton40 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton41 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubMenu42 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubMenu43 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubMenu44 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubMenu45 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButton46 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton47 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButton48 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barSoPtdt10 As DevExpress.XtraBars.BarButtonItem

End Class
