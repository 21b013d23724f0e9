Namespace Datamate.Mediware.CAS.Domain
    ''' <summary>
    ''' Declares no members, so it carries no package data.
    ''' </summary>
    Public Class PackageDetailsDto
    End Class
End Namespace
