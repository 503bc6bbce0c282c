''' <summary>
''' Friend-scoped sealed class, visible only within its assembly, with no members.
''' </summary>
Friend NotInheritable Class VolumeInfoCache

End Class
