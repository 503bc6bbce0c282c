' Keeps MessageBox settings in shared fields; the private constructor blocks creating an instance,
' so only the custom font and its on/off flag can be reached from outside.
Imports System.Windows.Forms

''' <summary>
''' Thông báo
''' 27/07/09
''' </summary>
Public NotInheritable Class MessageDefaults
#Region "fields"
    Private Shared msgCaption As String

    Private Shared ReadOnly msgOwner As IWin32Window

    ' help us centralize MessageBox settings
    Private Shared msgButtons As MessageBoxButtons
    Private Shared msgIcon As MessageBoxIcon
    Private Shared msgDefaultButton As MessageBoxDefaultButton
    Public Shared Property MsgUseCustomFont As Boolean
    Public Shared Property MsgCustomFont As Font
#End Region

    Private Sub New()
        'Prevent class instantiation
    End Sub

    Shared Sub New()
        ' Runs once, before the first shared access, and sets the font even while MsgUseCustomFont
        ' stays False.
        MsgCustomFont = FontFactory.anvv(FontNameCatalog.efs(1811954), ConstantLookup.aock(904868), ConstantLookup.GetConstant(904872))
    End Sub
End Class
