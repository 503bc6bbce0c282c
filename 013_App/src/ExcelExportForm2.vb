Public NotInheritable Class ExcelExportForm2
#Region "---> [ KHAI BÁO BIẾN LẬP ]"
#End Region

    Public Sub New()
        InitializeComponent()
        ' Wired by hand, so adding a Handles clause would run the handler twice.
        AddHandler Me.Load, AddressOf ExcelExportForm2_Load
    End Sub

#Region "---> [ KHAI BÁO BIẾN LẬP ]"

#End Region
End Class
