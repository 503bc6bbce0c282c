Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Public NotInheritable Class SourceSelectionForm2
    Private MyConnGuide As SqlConnection
    Private MySqlcmdStr As String

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached after InitializeComponent, since controls are Nothing until then;
        ' repeating an AddHandler would subscribe twice, so wire them only here.
        AddHandler FormClosed, AddressOf SourceSelectionForm2_FormClosed
        AddHandler Load, AddressOf SourceSelectionForm2_Load
        AddHandler SourceListBox.KeyDown, AddressOf SourceListBox_KeyDown
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        AddHandler InButton.Click, AddressOf InButton_Click
        AddHandler SourceGrid.KeyDown, AddressOf SourceGrid_KeyDown
    End Sub
End Class
