''' <summary>
''' NotInheritable here also seals the designer partial holding the form's controls.
''' </summary>
Public NotInheritable Class PartnerEditForm
End Class
