Imports DevExpress.Utils
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Imports Infragistics.Win.UltraWinGrid

Public NotInheritable Class ConditionInputForm

    Public Sub New()
        InitializeComponent()
        ' Controls exist only after InitializeComponent, so handlers are attached here.
        AddHandler LocateButton.Click, AddressOf LocateButton_Click
        AddHandler ConditionEdit.KeyDown, AddressOf ConditionEdit_KeyDown
    End Sub
End Class
