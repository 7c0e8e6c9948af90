Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Lists intubation devices, reads a patient's entries, and writes entries through DataAccess.
    ''' Write failures are reported only as a False result.
    ''' </summary>
    Public Class IntubationDetailsBLL

        'The page passes "" as the argument; it selects nothing here.
        Public Function GetAllIntubationDevices(ByVal strArg1 As String) As DataTable
            ' Rows come back sorted by description, which sets the order the options appear in.
            Return DataAccess.GetDataTable("SELECT ib_code, ibc_desc FROM intubation_devices ORDER BY ibc_desc")
        End Function

        'The page passes "" for the third argument; it selects nothing here.
        Public Function GetIntubationDetails(ByVal strIpNo As String, ByVal strPatientNo As String, ByVal strArg3 As String) As DataTable
            ' rowslno numbers the rows 1, 2, ... in serial order. Both times become 12-hour text,
            ' so 21:30 on 12 Dec 2026 reads "12/12/2026 09:30 PM". Cancelled rows are included,
            ' and itc_cancel marks them.
            Return DataAccess.GetDataTable("SELECT row_number() OVER (ORDER BY t.itc_slno) AS rowslno, t.itc_slno, t.ip_no, t.pt_no, t.vsc_slno, t.do_code, t.ns_code, t.ib_code AS ibcode, m.ibc_desc," &
                " to_char(t.itc_inserteddate, 'DD/MM/YYYY HH12:MI AM') AS inserteddate, to_char(t.itc_removeddate, 'DD/MM/YYYY HH12:MI AM') AS removeddate," &
                " t.itc_insertedby, t.itc_remarks, t.us_code, t.itc_cancel" &
                " FROM intubation_details t JOIN intubation_devices m ON m.ib_code = t.ib_code WHERE t.ip_no = @p0 AND t.pt_no = @p1 ORDER BY t.itc_slno", strIpNo, strPatientNo)
        End Function

        Public Function SaveIntubationDetails(ByVal dto As Core.IntubationDetailsDto) As Boolean
            Dim intRows As Integer = 0
            Try
                ' The flags are checked in order. An unsaved entry is always inserted with
                ' itc_cancel 'N', even if IsEdited is set. A saved entry with neither IsEdited nor
                ' IsRemoved runs nothing and returns False.
                If Not dto.IsSaved Then
                    intRows = DataAccess.ExecuteNonQuery("INSERT INTO intubation_details (ip_no, pt_no, vsc_slno, do_code, ns_code, ib_code, itc_inserteddate, itc_removeddate, itc_insertedby, itc_remarks, us_code, itc_cancel)" &
                        " VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, 'N')",
                        dto.IPNO, dto.PatientNo, dto.VscSlno, dto.DoCode, dto.NsCode, dto.IBCode, dto.InsertedDate, dto.RemovededDate, dto.InsertedBy, dto.Remarks, dto.UserCode)
                ElseIf dto.IsEdited Then
                    ' Only the device, both times, the inserter, the remarks and the user are
                    ' rewritten. The patient, admission, visit, doctor and station stay as
                    ' inserted. A non-numeric SLNO makes CInt throw, and that ends in the Catch.
                    intRows = DataAccess.ExecuteNonQuery("UPDATE intubation_details SET ib_code = @p0, itc_inserteddate = @p1, itc_removeddate = @p2, itc_insertedby = @p3, itc_remarks = @p4, us_code = @p5 WHERE itc_slno = @p6",
                        dto.IBCode, dto.InsertedDate, dto.RemovededDate, dto.InsertedBy, dto.Remarks, dto.UserCode, CInt(dto.SLNO))
                ElseIf dto.IsRemoved Then
                    ' A cancel only sets the flag, so the row stays in place with all its other
                    ' values.
                    intRows = DataAccess.ExecuteNonQuery("UPDATE intubation_details SET itc_cancel = 'Y' WHERE itc_slno = @p0", CInt(dto.SLNO))
                End If
            Catch ex As Exception
                ' Any exception is logged and then swallowed, so the caller sees only False.
                Dim pobj As New GenFunction
                pobj.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message, ex, "", "")
            End Try
            ' True only when the statement touched at least one row. An edit or cancel of a serial
            ' with no row affects 0 rows, so it returns False.
            Return intRows > 0
        End Function
    End Class
End Namespace
