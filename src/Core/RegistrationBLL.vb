Namespace Datamate.Mediware.CAS.Core
    Public Class RegistrationBLL
        Public Function GetPatientListForRevisit(ByVal whereCondition As String, ByVal sHoCode As String) As DataTable
            ' Gives one row per matching visit. Only the patient join is required; the rest are
            ' left joins, so a visit still appears with no doctor, receipt or insurance. SCHEME is
            ' 'Y' when the patient has an insurance row, and extra detail, receipt or insurance
            ' rows repeat the visit.
            Dim sQuery As String = "SELECT VISITMAST.VS_NO, RECEIPTMAST.RP_NO, VISITMAST.VSD_DATE, RECEIPTMAST.RPC_CACR, VISITMAST.PT_NO, " &
                "VISITMAST.VSC_SLNO, RECEIPTMAST.RPC_SLNO, SALUTATION.SAC_ALIAS, PATIENT.PTC_PTNAME, DOCTOR.DOC_NAME, USERS.USC_NAME, " &
                "VISITMAST.VSC_CANCEL, CASE WHEN patinsurance.in_code IS NULL THEN 'N' ELSE 'Y' END AS SCHEME " &
                "FROM VISITMAST JOIN PATIENT ON PATIENT.PT_NO = VISITMAST.PT_NO " &
                "LEFT JOIN SALUTATION ON SALUTATION.SA_CODE = PATIENT.SA_CODE " &
                "LEFT JOIN VISITDETL ON VISITDETL.VS_NO = VISITMAST.VS_NO " &
                "LEFT JOIN DOCTOR ON DOCTOR.DO_CODE = VISITDETL.DO_CODE " &
                "LEFT JOIN USERS ON USERS.US_CODE = VISITMAST.US_CODE " &
                "LEFT JOIN RECEIPTMAST ON RECEIPTMAST.VS_NO = VISITMAST.VS_NO " &
                "LEFT JOIN patinsurance ON patinsurance.pt_no = PATIENT.PT_NO " &
                "WHERE (" & whereCondition & ")"
            ' An empty sHoCode adds no hospital filter, so visits of all hospitals are listed.
            If sHoCode <> "" Then
                sQuery = sQuery & " AND VISITMAST.HO_CODE = @HoCode"
            End If
            ' HoCode is always passed, used or not; rows come by date, then by visit number.
            Return GetDataTable(sQuery & " ORDER BY VISITMAST.VSD_DATE, VISITMAST.VS_NO", New NpgsqlParameter("HoCode", sHoCode))
        End Function
    End Class
End Namespace
