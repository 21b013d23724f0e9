Namespace Datamate.Mediware.CAS.Core
    Public Class PatientBLL
        Public Function PatientNumberConvert(ByVal sPatientNo As String) As String
            ' Empty or non-numeric IDs such as 'PX123' come back unchanged.
            If sPatientNo.Length = 0 OrElse Not sPatientNo.All(AddressOf Char.IsDigit) Then
                Return sPatientNo
            End If
            ' With a stored length of 8, '123' becomes '00000123'; the setting is re-read from the
            ' database on every call.
            Return sPatientNo.PadLeft(New SettingsBLL().GetHospitalSettings().PatientNumberLength, "0"c)
        End Function
    End Class
End Namespace
