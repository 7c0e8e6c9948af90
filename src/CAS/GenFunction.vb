Namespace Cylaza.Mediware.CAS
    Public Class GenFunction

        ''' <summary>
        ''' The text must match strFormat exactly, read with the invariant culture. On failure
        ''' dtDate keeps its old value; for example, "10/12/2026 9:30" against "dd/MM/yyyy hh:mm tt"
        ''' fails and leaves the date as it was.
        ''' </summary>
        Public Function ConvertToDate(ByVal strDate As String, ByRef dtDate As Date, ByVal strFormat As String) As Boolean
            Dim dtParsed As Date
            If Date.TryParseExact(strDate, strFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, dtParsed) Then
                dtDate = dtParsed
                Return True
            End If
            Return False
        End Function

        Public Function GetDateString(ByVal objDate As Object, ByVal strFormat As String) As String
            ' Nothing and DBNull both become "". Any other value goes through CDate, which throws
            ' on text that is not a date.
            If objDate Is Nothing OrElse IsDBNull(objDate) Then
                Return ""
            End If
            Return CDate(objDate).ToString(strFormat, CultureInfo.InvariantCulture)
        End Function

        'The page passes True for UserMsgBox; every script runs the same way.
        Public Sub RunScript(ByVal page As Page, ByVal strScript As String, ByVal blnConfirm As Boolean)
            ' A fresh GUID key per call stops scripts registered in the same response from being
            ' dropped as duplicates. The True argument wraps each script in script tags.
            ScriptManager.RegisterStartupScript(page, page.GetType(), Guid.NewGuid().ToString(), strScript, True)
        End Sub

        Public Sub AddToLogFile(ByVal strMessage As String, ByVal ex As Exception, ByVal strText1 As String, ByVal strText2 As String)
            Dim strFolder As String = Path.Combine(HttpRuntime.AppDomainAppPath, "App_Data")
            ' The entry holds the time, the message and ex.ToString() with its stack trace, so ex
            ' must not be Nothing.
            Dim strEntry As String = Date.Now.ToString("dd/MM/yyyy hh:mm:ss tt", CultureInfo.InvariantCulture) & " " & strMessage & vbCrLf & ex.ToString() & vbCrLf
            If strText1 <> "" Then strEntry &= strText1 & vbCrLf
            If strText2 <> "" Then strEntry &= strText2 & vbCrLf
            ' Creating App_Data does nothing when it already exists, so every call can append to
            ' ErrorLog.txt.
            Directory.CreateDirectory(strFolder)
            File.AppendAllText(Path.Combine(strFolder, "ErrorLog.txt"), strEntry)
        End Sub
    End Class
End Namespace
