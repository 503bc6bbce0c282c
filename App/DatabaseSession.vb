' Keeps session settings in private fields that are written through setter methods. SetServerName
' stores into sOrderDMUserName and SetDatabaseName into sOrderDMTableName.
Imports System.Data.SqlClient

Public NotInheritable Class DatabaseSession
    Private sOrderDMUserName As String
    Private sOrderDMTableName As String
    Private dOrderNgay_lap As Date
    Private dOrderNgay_kkap As Date
    Private dOrderNgay_Hethan As Date
    Private sOrderProject As String
    Private sOrderDetails As String
    Private bOrderCode As String
    Private bOrderIsActive As Boolean
    Private bHasErrors As Boolean
    Private iRetryCount As Integer

    ''' <summary>
    ''' Public field, so callers assign and use the connection directly instead of going through a
    ''' setter.
    ''' </summary>
    Public Connection As SqlConnection
    Dim cmdMysql As SqlCommand

    Public Sub SetHasErrors(ByVal value As Boolean)
        bHasErrors = value
    End Sub

    Public Sub SetIsActive(ByVal value As Boolean)
        bOrderIsActive = value
    End Sub

    Public Sub SetRetryCount(ByVal value As Integer)
        iRetryCount = value
    End Sub

    Public Sub SetServerName(ByVal value As String)
        sOrderDMUserName = value
    End Sub

    Public Sub SetDatabaseName(ByVal value As String)
        sOrderDMTableName = value
    End Sub

End Class
