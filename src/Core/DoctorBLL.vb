Namespace Datamate.Mediware.CAS.Core
    Public Class DoctorBLL
        Public Function GetDoctorsForConsulting(ByVal sHoCode As String, ByVal sFilter As String) As DataTable
            ' Doctors of hospital sHoCode with DOC_CONSULTING 'Y' whose name contains sFilter,
            ' ignoring case, sorted by name; both values are bound parameters.
            Return GetDataTable("SELECT DO_CODE, DOC_NAME FROM DOCTOR WHERE HO_CODE = @HoCode AND DOC_CONSULTING = 'Y' " &
                                "AND DOC_NAME ILIKE '%' || @Filter || '%' ORDER BY DOC_NAME",
                                New NpgsqlParameter("HoCode", sHoCode), New NpgsqlParameter("Filter", sFilter))
        End Function
    End Class
End Namespace
