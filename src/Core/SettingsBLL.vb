Namespace Datamate.Mediware.CAS.Core
    Public Class SettingsBLL
        Public Function GetHospitalSettings() As HospitalSettingsDto
            Dim _HospitalSettingsDto As New HospitalSettingsDto
            ' Reads a single settings row; LIMIT 1 without ORDER BY takes whichever row the
            ' database returns first.
            Dim _DataTable As DataTable = GetDataTable("SELECT HSN_PTNOLENGTH FROM HOSPITALSETTINGS LIMIT 1")
            ' With no row, PatientNumberLength keeps its default 0, and padding to 0 leaves
            ' patient IDs as typed.
            If _DataTable.Rows.Count > 0 Then
                _HospitalSettingsDto.PatientNumberLength = CInt(_DataTable.Rows(0)("HSN_PTNOLENGTH"))
            End If
            Return _HospitalSettingsDto
        End Function

        Public Function GetInsurance(ByVal sFilter As String) As DataTable
            ' Codes and names come back as InsuranceCode and InsuranceName, filtered by a
            ' case-insensitive name substring.
            Return GetDataTable("SELECT IN_CODE AS InsuranceCode, INC_NAME AS InsuranceName FROM INSURANCE " &
                                "WHERE INC_NAME ILIKE '%' || @Filter || '%' ORDER BY INC_NAME", New NpgsqlParameter("Filter", sFilter))
        End Function
    End Class
End Namespace
