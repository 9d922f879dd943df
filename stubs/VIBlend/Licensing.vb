' Stand-in for the VIBlend licence holder, which no package registry serves.
' It keeps no key and grants nothing: the content always reads as empty (not licensed).
Namespace VIBlend.Utilities

    Public NotInheritable Class Licensing

        Public Shared Property LicenseContent As String
            Get
                Return ""
            End Get
            Set(value As String)
            End Set
        End Property

    End Class

End Namespace
