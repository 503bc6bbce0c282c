Imports System.Data.SqlClient

''' <summary>
''' Sealed across both partial parts, because a modifier on one part applies to the whole class.
''' </summary>
Public NotInheritable Class ProductNormForm
    ''' <summary>
    ''' Created without a connection string, which must be set before the connection is opened.
    ''' </summary>
    Dim Cnnkt As New SqlConnection
    Dim DTkt As DataTable
    Dim DTngl As DataTable
    Dim Adpkt As SqlDataAdapter
    Dim Ma_tp As String
    Dim Ma_nl As String
    Dim dinhmuc_1_sp As Double

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, because the controls are Nothing until it creates them.
        AddHandler NormPerUnitEdit.KeyDown, AddressOf NormPerUnitEdit_KeyDown
        AddHandler NormPerUnitEdit.Enter, AddressOf NormPerUnitEdit_Enter
        AddHandler NormPerUnitEdit.EditValueChanged, AddressOf NormPerUnitEdit_EditValueChanged
        AddHandler ProductCodeLookup.KeyDown, AddressOf ProductCodeLookup_KeyDown
        AddHandler ProductCodeLookup.EditValueChanged, AddressOf ProductCodeLookup_EditValueChanged
        AddHandler ProductCodeLookup.Enter, AddressOf ProductCodeLookup_Enter
        AddHandler ProductCodeLookup.TextChanged, AddressOf ProductCodeLookup_TextChanged
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProductNameEdit.TextChanged, AddressOf ProductNameEdit_TextChanged
        AddHandler ProductNameEdit.Enter, AddressOf ProductNameEdit_Enter
        AddHandler NormGridView.KeyDown, AddressOf NormGridView_KeyDown
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
    End Sub
End Class
