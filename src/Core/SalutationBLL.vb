Namespace Datamate.Mediware.CAS.Core
    ''' <summary>
    ''' Declares no members, so instances add nothing beyond Object.
    ''' </summary>
    Public Class SalutationBLL
    End Class
End Namespace
