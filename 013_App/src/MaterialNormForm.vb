Imports System.Data.SqlClient

''' <summary>
''' Sealed across both partial parts, because a modifier on one part applies to the whole class.
''' </summary>
Public NotInheritable Class MaterialNormForm
    ''' <summary>
    ''' Unlike the product form's connection, this holds Nothing until an instance is assigned, so
    ''' every use needs one first.
    ''' </summary>
    Dim Cnnnh As SqlConnection
    Dim Adpnh As SqlDataAdapter
    Dim DTnh As DataTable
    Dim DTngl As DataTable
    Dim madh As Integer
    Dim thu_tu_dong_grid As Integer

    ''' <summary>
    ''' All four are typed as String, and each starts as Nothing until assigned.
    ''' </summary>
    Dim Ma_tp, Ten_tp, Ma_nl, Ten_nl As String
    Dim DM_1_sp As Double

    Public Sub New()
        InitializeComponent()
        ' Wired after InitializeComponent creates the controls; adding a Handles clause for the
        ' same event would run that handler twice.
        AddHandler NormGrid.KeyDown, AddressOf NormGrid_KeyDown
        AddHandler NormPerUnitEdit.Enter, AddressOf NormPerUnitEdit_Enter
        AddHandler NormPerUnitEdit.KeyDown, AddressOf NormPerUnitEdit_KeyDown
        AddHandler NormPerUnitEdit.EditValueChanged, AddressOf NormPerUnitEdit_EditValueChanged
        AddHandler MaterialCodeLookup.Enter, AddressOf MaterialCodeLookup_Enter
        AddHandler MaterialCodeLookup.TextChanged, AddressOf MaterialCodeLookup_TextChanged
        AddHandler MaterialCodeLookup.KeyDown, AddressOf MaterialCodeLookup_KeyDown
        AddHandler ProductCodeLookup.TextChanged, AddressOf ProductCodeLookup_TextChanged
        AddHandler ProductCodeLookup.KeyDown, AddressOf ProductCodeLookup_KeyDown
        AddHandler ProductCodeLookup.Enter, AddressOf ProductCodeLookup_Enter
        AddHandler MonthCombo.TextChanged, AddressOf MonthCombo_TextChanged
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler MonthCombo.Enter, AddressOf MonthCombo_Enter
        AddHandler MaterialNameLookup.TextChanged, AddressOf MaterialNameLookup_TextChanged
        AddHandler MaterialNameLookup.KeyDown, AddressOf MaterialNameLookup_KeyDown
        AddHandler MaterialNameLookup.Enter, AddressOf MaterialNameLookup_Enter
        AddHandler ProductNameLookup.KeyDown, AddressOf ProductNameLookup_KeyDown
        AddHandler ProductNameLookup.TextChanged, AddressOf ProductNameLookup_TextChanged
        AddHandler ProductNameLookup.Enter, AddressOf ProductNameLookup_Enter
        AddHandler NextMaterialButton.Click, AddressOf NextMaterialButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub
End Class
