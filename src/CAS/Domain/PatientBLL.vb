Namespace Cylaza.Mediware.CAS.Domain
    Public Class PatientBLL

        'The page passes "" for the last four arguments; they select nothing here.
        Public Function GetPatientById(ByVal strPatientNo As String, ByVal strArg2 As String, ByVal strArg3 As String, ByVal strArg4 As String, ByVal strArg5 As String) As DataTable
            Return DataAccess.GetDataTable("SELECT ptc_ptname, ptc_sex, ptn_yearage, ptn_monthage, ptn_dayage FROM patients WHERE pt_no = @p0", strPatientNo)
        End Function
    End Class
End Namespace
