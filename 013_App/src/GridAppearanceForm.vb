Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports System.Drawing.Text

Public NotInheritable Class GridAppearanceForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' InitializeComponent creates the controls, so handlers must be attached after it; before,
        ' these fields are still Nothing and AddHandler would throw.
        AddHandler Load, AddressOf GridAppearanceForm_Load
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        ' Wiring is by AddHandler, not Handles, so adding a Handles clause too would run the
        ' handler twice.
        AddHandler FocusRowTextColor.Enter, AddressOf FocusRowTextColor_Enter
        AddHandler FocusRowBackColor2.Enter, AddressOf FocusRowBackColor2_Enter
        AddHandler FocusRowBackColor1.Enter, AddressOf FocusRowBackColor1_Enter
        AddHandler GridTextColor.Enter, AddressOf GridTextColor_Enter
        AddHandler GridBackColor.Enter, AddressOf GridBackColor_Enter
        AddHandler HeaderTextColor.Enter, AddressOf HeaderTextColor_Enter
        AddHandler HeaderBackColor.Enter, AddressOf HeaderBackColor_Enter
        AddHandler FocusRowFontSizeEdit.Enter, AddressOf FocusRowFontSizeEdit_Enter
        AddHandler GridFontSizeEdit.Enter, AddressOf GridFontSizeEdit_Enter
        AddHandler HeaderFontSizeEdit.Enter, AddressOf HeaderFontSizeEdit_Enter
        AddHandler DefaultCheck.CheckedChanged, AddressOf DefaultCheck_CheckedChanged
    End Sub
End Class
