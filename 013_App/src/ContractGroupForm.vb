Imports System.Data.SqlClient
Public NotInheritable Class ContractGroupForm
    Dim Cnn As SqlConnection
    Dim Adp As SqlDataAdapter
    Dim frm_nhomdg As DataTable
    Dim frm_manhom As DataTable
    Dim frm_madm As DataTable

#Region " Cac su kien Form_Load, Form_Closing, Closed ..."

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler MyBase.KeyDown, AddressOf ph_CtrlKeydown
        ' These handlers must stay after InitializeComponent, because the controls are created
        ' there and AddHandler on a control that is still Nothing throws. Each handler is attached
        ' only here, so also adding a Handles clause to the same method would run it twice per
        ' event.
        AddHandler MyBase.Load, AddressOf ContractGroupForm_Load
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler AddButton.Click, AddressOf AddButton_Click
        AddHandler Price5Edit.KeyDown, AddressOf Price5Edit_KeyDown
        AddHandler Price5Edit.Enter, AddressOf Price5Edit_Enter
        AddHandler Price4Edit.Enter, AddressOf Price4Edit_Enter
        AddHandler Price4Edit.KeyDown, AddressOf Price4Edit_KeyDown
        AddHandler Price3Edit.KeyDown, AddressOf Price3Edit_KeyDown
        AddHandler Price3Edit.Enter, AddressOf Price3Edit_Enter
        AddHandler Price2Edit.Enter, AddressOf Price2Edit_Enter
        AddHandler Price2Edit.KeyDown, AddressOf Price2Edit_KeyDown
        AddHandler Price1Edit.Enter, AddressOf Price1Edit_Enter
        AddHandler Price1Edit.KeyDown, AddressOf Price1Edit_KeyDown
        AddHandler GroupCodeLookUp.KeyDown, AddressOf GroupCodeLookUp_KeyDown
        AddHandler ItemCodeLookUp.KeyDown, AddressOf ItemCodeLookUp_KeyDown
        AddHandler GroupGrid.KeyDown, AddressOf GroupGrid_KeyDown
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler AccountCodeEdit.KeyDown, AddressOf AccountCodeEdit_KeyDown
        AddHandler CopyGroupButton.Click, AddressOf CopyGroupButton_Click
    End Sub

#End Region

End Class
