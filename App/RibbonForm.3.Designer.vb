Partial Class RibbonForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ToolButton012 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton023 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton032 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton042 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton05 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton06 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton072 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton083 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton09 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton112 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton132 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton143 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton152 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton182 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton192 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton203 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton212 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton233 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton243 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton252 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton262 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StatusLabel01 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusLabel02 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ToolButton302 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton312 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton323 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton332 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton342 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton352 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton36 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton37 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton38 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton39 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton40 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton41 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton42 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StatusLabel03 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ToolButton44 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton45 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolButton46 As DevExpress.XtraBars.BarButtonItem
End Class
