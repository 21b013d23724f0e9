Namespace Datamate.Mediware.CAS.Domain
    Public Class HospitalSettingsDto
        ''' <summary>
        ''' Width that all-digit patient IDs are zero-padded to; 0 pads nothing.
        ''' </summary>
        Public Property PatientNumberLength As Integer
    End Class
End Namespace
