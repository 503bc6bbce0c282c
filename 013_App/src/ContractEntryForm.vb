''' <summary>
''' NotInheritable here seals the whole partial class, designer part included.
''' </summary>
Public NotInheritable Class ContractEntryForm
End Class
