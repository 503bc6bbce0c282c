Imports Infragistics.Win
Public Class MaturityDateForm

    Public Sub New()
        InitializeComponent()
        ' Wire after InitializeComponent; a Handles clause on these handlers would make each fire
        ' twice.
        AddHandler InButton.Click, AddressOf InButton_Click
        AddHandler MaturityDateEditor.KeyDown, AddressOf MaturityDateEditor_KeyDown
        AddHandler DayCountEditor.KeyDown, AddressOf DayCountEditor_KeyDown
        AddHandler MonthCountEditor.KeyDown, AddressOf MonthCountEditor_KeyDown
        AddHandler VoucherDateEditor.KeyDown, AddressOf VoucherDateEditor_KeyDown
    End Sub

End Class
