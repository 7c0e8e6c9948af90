Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Reads admission details for one inpatient number.
    ''' </summary>
    Public Class InPatientBLL

        Public Function GetInPatientInfo(ByVal strIpNo As String) As DataTable
            Return DataAccess.GetDataTable("SELECT admit_date AS admitdate FROM admissions WHERE ip_no = @p0", strIpNo)
        End Function

        'The page passes "" for the second argument; it selects nothing here.
        Public Function GetPatientBedInfoById(ByVal strIpNo As String, ByVal strArg2 As String) As DataTable
            ' The joins are inner joins, so an admission with no matching doctor, nursing station
            ' or room row returns no rows at all.
            Return DataAccess.GetDataTable("SELECT a.admit_date AS admission_date, d.do_name AS doctor_name, n.ns_desc AS nursing_station, a.ns_code AS nscode, a.bed_number, r.room_type, r.rmc_desc" &
                " FROM admissions a JOIN doctors d ON d.do_code = a.do_code JOIN nursing_stations n ON n.ns_code = a.ns_code JOIN rooms r ON r.rm_code = a.rm_code WHERE a.ip_no = @p0", strIpNo)
        End Function

        ''' <summary>
        ''' Reads the key from appSettings. It yields Nothing when Web.config does not define the
        ''' key.
        ''' </summary>
        Public Function GetIPCrossVisitCode() As String
            Return ConfigurationManager.AppSettings("IPCrossVisitCode")
        End Function
    End Class
End Namespace
