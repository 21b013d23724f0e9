Namespace Datamate.Mediware.CAS.Core
    Public Class BillingBLL
        Public Function GetDatatableForCustomer(ByVal sFilter As String) As DataTable
            ' Customers whose name contains sFilter anywhere, ignoring case (ILIKE), sorted by
            ' name; sFilter is bound as a parameter.
            Return GetDataTable("SELECT CU_CODE, CUC_NAME FROM CUSTOMER WHERE CUC_NAME ILIKE '%' || @Filter || '%' ORDER BY CUC_NAME",
                                New NpgsqlParameter("Filter", sFilter))
        End Function
    End Class
End Namespace
