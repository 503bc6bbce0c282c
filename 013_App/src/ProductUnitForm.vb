Imports System.Data.SqlClient

Partial Public NotInheritable Class ProductUnitForm
    Dim cn As SqlConnection
    Dim Da As SqlDataAdapter
    Dim Dt_Grid As DataTable
    Dim Dt_Grid_DMduaxuong As DataTable
    Dim flagGroup As Integer
    Dim Flag_disableEvent As Integer
    Dim mshh As String
    Dim msnh As String
    Dim tenhh As String
    Dim tennh As String
    Dim madm_me As String
    Dim madm_con As String
    Dim dinhmuc As Double

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler Me.FormClosing, AddressOf OnFormEvent
        AddHandler Me.Load, AddressOf OnKeyPressed
        ' These must stay after InitializeComponent, which creates the controls; adding a handler
        ' to one that is still Nothing throws. They are wired here rather than through Handles, so
        ' adding Handles for the same event would run the method twice.
        AddHandler txt_dinhmuc_1_sp.KeyDown, AddressOf OnButtonAction
        AddHandler txt_dinhmuc_1_sp.EditValueChanged, AddressOf OnFormEvent
        AddHandler NextButton.Click, AddressOf OnButtonAction
        AddHandler SaveButton.Click, AddressOf OnSaveAction
        AddHandler ExitButton.Click, AddressOf OnExitAction
        AddHandler UnitGrid.KeyDown, AddressOf OnSaveAction
        AddHandler DecimalPlacesEdit.KeyDown, AddressOf OnKeyPressed
        AddHandler ParentCodeLookUp.KeyDown, AddressOf OnExitAction
        AddHandler ChildCodeLookUp.KeyDown, AddressOf OnFormEvent
    End Sub
End Class
