Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Web
Imports System.Data
Imports Cylaza.Mediware.CAS
Imports Cylaza.Mediware.CAS.Domain

Partial Class NS_IntubationDetails
    Inherits System.Web.UI.Page
    Private _DtList As New DataTable
    Private _genFun As New GenFunction
    Dim _intubeBLL As New IntubationDetailsBLL
    Dim status As String = ""

    ''' <summary>
    ''' Runs only on the first request; postbacks depend on the control values and hidden fields
    ''' written here. The admission date computed below becomes the lower bound that the client date
    ''' picker reads from hidMinStartDate.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            Dim hospSetDto As New Core.HospitalSettingsDto
            Dim settings As New Domain.SettingsBLL
            Dim dtAdmission As Date
            ' The query-string AdmitDate, read as dd/MM/yyyy, is only a fallback. When the
            ' in-patient lookup below returns a row, its AdmitDate overwrites dtAdmission and
            ' keeps the time of day.
            _genFun.ConvertToDate(Request.Item("AdmitDate"), dtAdmission, "dd/MM/yyyy")
            Dim inpatient As New Domain.InPatientBLL
            Dim dtbed As DataTable = inpatient.GetInPatientInfo(If(Request.Item("IpNo"), "").Trim())
            If dtbed.Rows.Count > 0 Then
                ' The database value is formatted to a string and parsed back with the same
                ' 12-hour pattern. As a result, dtAdmission carries no precision finer than
                ' seconds.
                Dim dtAdmisDatetimeStr As String = _genFun.GetDateString(dtbed.Rows(0)("AdmitDate"), "dd/MM/yyyy hh:mm:ss tt")
                _genFun.ConvertToDate(dtAdmisDatetimeStr, dtAdmission, "dd/MM/yyyy hh:mm:ss tt")
            End If
            Dim dtCurdatetime As Date
            ' The current time goes through the same invariant-culture format and parse, so both
            ' dates in the subtraction have the same seconds-level precision.
            _genFun.ConvertToDate(DateTime.Now.ToString("dd/MM/yyyy hh:mm:ss tt", System.Globalization.CultureInfo.InvariantCulture), dtCurdatetime, "dd/MM/yyyy hh:mm:ss tt")
            Dim timeDifference As Double = (dtCurdatetime - dtAdmission).TotalHours
            ' The format here is month-first, unlike the day-first strings used elsewhere on the
            ' page. Day 5 of month 3 becomes "03/05/" followed by the year.
            hidMinStartDate.Value = dtAdmission.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture)
            ' Order matters. LoadPatientInfo fills Div_Patient_ID and Div_IP_Number, and
            ' FillRepeater reads those two values to fetch the grid rows.
            LoadPatientInfo()
            LoadIntubationDevice()
            FillRepeater()

            _genFun.RunScript(Me, "DrawDatePicker();", False)
        End If
    End Sub

    Private Sub LoadPatientInfo()
        Dim strAdmitDate As String
        Dim patientSex As String = ""
        Dim strBedNo, strDocName, strDocCode As String
        Dim strRoomType As String
        Dim dtPatient, dtIPBed As DataTable
        Dim patient As New Domain.PatientBLL
        Dim inpatient As New Domain.InPatientBLL
        dtPatient = New DataTable
        dtIPBed = New DataTable
        ' Unlike IpNo, Pt_No has no "" default. If it is missing, the Length check throws, and the
        ' Catch logs it and skips everything after that point, including the hidden-flag reset.
        Dim strPatientNo As String = Request("Pt_No")
        Dim strIpNo As String = If(Request("IpNo"), "")
        strAdmitDate = Request("AdmitDate")
        strDocCode = (Request("DoCode"))
        Dim strRoomNo As String
        Dim strNursingStation As String
        Dim strCrossVisitCode As String
        Dim strPatName As String

        Try
            'Patient details
            If strPatientNo.Length > 0 Then
                ' The code reads Rows(0) without checking the row count. If the patient is not
                ' found, the exception lands in the Catch below.
                dtPatient = patient.GetPatientById(strPatientNo, "", "", "", "")
                Div_Patient_ID.InnerText = strPatientNo
                strPatName = StrConv(dtPatient.Rows(0)("PTC_PTNAME"), VbStrConv.ProperCase)
                Div_Admission_Date.InnerText = strAdmitDate
                Div_IP_Number.InnerText = strIpNo
                ' Codes other than M, F and T fall through to "Other", so patientSex is never
                ' empty when the ages are appended. Each " / " and " " separator check therefore
                ' passes.
                Select Case dtPatient.Rows(0)("PTC_SEX")
                    Case "M"
                        patientSex = "Male"
                    Case "F"
                        patientSex = "Female"
                    Case "T"
                        patientSex = "Transgender"
                    Case "O"
                        patientSex = "Other"
                    Case Else
                        patientSex = "Other"
                End Select
                ' Only non-zero age parts are appended. Example: code F with 34 years, 2 months
                ' and 0 days gives "Female / 34Y 2M".
                If (dtPatient.Rows(0)("PTN_YEARAGE")) > 0 Then
                    If patientSex <> "" Then
                        patientSex += " / "
                    End If
                    patientSex = patientSex & dtPatient.Rows(0)("PTN_YEARAGE") & "Y"
                End If
                If (dtPatient.Rows(0)("PTN_MONTHAGE")) > 0 Then
                    If (patientSex <> "") Then
                        patientSex += " "
                    End If
                    patientSex = patientSex & dtPatient.Rows(0)("PTN_MONTHAGE") & "M"
                End If
                If (dtPatient.Rows(0)("PTN_DAYAGE")) > 0 Then
                    If (patientSex <> "") Then
                        patientSex += " "
                    End If
                    patientSex = patientSex & dtPatient.Rows(0)("PTN_DAYAGE") & "D"
                End If
                ' Only the name is HTML-encoded. The sex and age text is built from the fixed
                ' labels above plus the age columns.
                Div_Patient_Name.InnerHtml = Server.HtmlEncode(strPatName) + ",&nbsp;  <span>" + patientSex + "</span>"
            End If

            Dim genFun As New GenFunction
            'IPNO
            Dim dtAdmisDateTime As DateTime = New DateTime
            Dim blnIsDBNull As Boolean = False
            ' Bed details load only when an IP number was passed. In that case the admission date
            ' shown is replaced by the database value, which includes the time.
            If strIpNo.Length > 0 Then
                'InPatient
                dtIPBed = inpatient.GetPatientBedInfoById(strIpNo, "")
                If dtIPBed.Rows.Count > 0 Then
                    Div_Admission_Date.InnerText = genFun.GetDateString(dtIPBed.Rows(0)("Admission_Date"), "dd/MM/yyyy hh:mm:ss tt")
                    strDocName = dtIPBed.Rows(0)("Doctor_Name")
                    Div_Doctor_Name.InnerText = "Dr. " & strDocName
                    strNursingStation = dtIPBed.Rows(0)("Nursing_Station")
                    Div_Nursing_Station.InnerText = strNursingStation
                    ' The nursing-station code is kept in a hidden field because SaveData reads it
                    ' on a later postback when Cmodule is NS.
                    hdnNSCode.Value = dtIPBed.Rows(0)("NSCODE")
                    strBedNo = dtIPBed.Rows(0)("Bed_Number")
                    Div_Bed_Number.InnerText = strBedNo
                    strRoomType = dtIPBed.Rows(0)("Room_Type")
                    Div_Room_Type.InnerText = strRoomType
                    ' Room description is the only column here that is checked for DBNull. Every
                    ' other column is assigned directly.
                    If Not IsDBNull(dtIPBed.Rows(0)("RMC_DESC")) Then
                        strRoomNo = dtIPBed.Rows(0)("RMC_DESC")
                        Div_Room.InnerText = strRoomNo
                    Else
                        Div_Room.InnerText = ""
                    End If
                    strCrossVisitCode = inpatient.GetIPCrossVisitCode()
                End If
            End If
            ' All three flags at 0 with no previous serial number is the "new entry" state that
            ' SaveData treats as a fresh insert.
            HidSaved.Value = 0
            HidEdited.Value = 0
            HidRemoved.Value = 0
            HidPrevSlno.Value = ""
        Catch ex As Exception
            Dim pobj As New GenFunction
            pobj.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    Private Sub LoadIntubationDevice()
        Try
            Dim _intubeBLL As New IntubationDetailsBLL
            Dim dt As DataTable
            dt = _intubeBLL.GetAllIntubationDevices("")
            DDLIntubationDevice.DataSource = dt
            DDLIntubationDevice.DataTextField = "IBC_DESC"
            DDLIntubationDevice.DataValueField = "IB_CODE"
            DDLIntubationDevice.DataBind()
            ' The placeholder is inserted after DataBind so it stays at index 0. ValidatePage
            ' treats the value "0" as nothing chosen, and ClearControls resets the list to it.
            DDLIntubationDevice.Items.Insert(0, New ListItem("--Select--", "0"))
        Catch ex As Exception
            Dim pobj As New GenFunction
            pobj.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order: device, then inserted date, then inserted by. The function returns at
    ''' the first failure, so only one warning appears. It returns True only if all three pass,
    ''' because the result is preset to True.
    ''' </summary>
    Private Function ValidatePage() As Boolean
        Dim pobj As New GenFunction
        Dim DoCode As String = Request("DoCode")
        ValidatePage = True
        If (DDLIntubationDevice.SelectedValue = "0") Then
            pobj.RunScript(Me, "ShowError('Warning','Please Add Intubation Device');", False)
            DDLIntubationDevice.Focus()
            ValidatePage = False
            Return ValidatePage
        End If

        If (TxtVisitDate.Value = "") Then
            pobj.RunScript(Me, "ShowError('Warning','Please Add Inserted Date');", False)
            TxtVisitDate.Focus()
            ValidatePage = False
            Return ValidatePage
        Else
            btSave.Enabled = True
        End If

        If (txtInsertedBy.Value = "") Then
            pobj.RunScript(Me, "ShowError('Warning','Please Add Inserted by whom');", False)
            txtInsertedBy.Focus()
            ' The date picker is redrawn here as well, after the warning script is registered for
            ' the current response.
            pobj.RunScript(Me, "DrawDatePicker();", False)
            ValidatePage = False
            Return ValidatePage
        Else
            btSave.Enabled = True
        End If

    End Function
    ''' <summary>
    ''' Only the visible inputs and labels are emptied. The Saved/Edited/Removed flags and
    ''' HidPrevSlno are left alone; SaveData resets those itself after a successful save.
    ''' </summary>
    Private Sub ClearControls()
        txtInsertedBy.Value = String.Empty
        HidDocCode.Value = String.Empty
        txtremarks.Value = String.Empty
        TxtVisitDate.Value = String.Empty
        txt_EndTime.Value = String.Empty
        lblref.InnerText = String.Empty
        lblstatus.InnerText = String.Empty
        DDLIntubationDevice.SelectedValue = "0"
    End Sub
    Private Sub ShowMessage(ByVal sMessage As String, Optional ByVal bAutoHide As Boolean = True)
        Dim pobj As New GenFunction
        Dim sScript As String
        ' An empty message hides the div. Otherwise the div is shown and, by default, fades out
        ' after a 6000 ms delay.
        If sMessage = "" Then
            sScript = "$('#divMessage').html('').hide();"
        Else
            sScript = "$('#divMessage').html('" + sMessage + "');" & _
                      "$('#divMessage').show();"
            If bAutoHide = True Then
                sScript += "$('#divMessage').delay(6000).fadeOut('slow');"
            End If
        End If
        pobj.RunScript(Me, sScript, False)

    End Sub

    ''' <summary>
    ''' Fetches the history rows using the IP number and patient ID already written into the page
    ''' divs, then binds them to the repeater.
    ''' </summary>
    Sub FillRepeater()
        Dim _intubeBLL As New IntubationDetailsBLL
        Try
            _DtList.Columns.Add("RowSlno")
            _DtList.Columns.Add("ITC_SLNO")
            _DtList.Columns.Add("IP_NO")
            _DtList.Columns.Add("PT_NO")
            _DtList.Columns.Add("VSC_SLNO")
            _DtList.Columns.Add("DO_CODE")
            _DtList.Columns.Add("NS_CODE")
            _DtList.Columns.Add("IBCODE")
            _DtList.Columns.Add("IBC_DESC")
            _DtList.Columns.Add("INSERTEDDATE")
            _DtList.Columns.Add("REMOVEDDATE")
            _DtList.Columns.Add("ITC_INSERTEDBY")
            _DtList.Columns.Add("ITC_REMARKS")
            _DtList.Columns.Add("US_CODE")
            _DtList.Columns.Add("ITC_CANCEL")
            ' The table returned by GetIntubationDetails replaces _DtList, so the repeater binds
            ' to the columns that table carries.
            _DtList = _intubeBLL.GetIntubationDetails(Div_IP_Number.InnerText, Div_Patient_ID.InnerText, "")
            RptItemDetails.DataSource = _DtList
            RptItemDetails.DataBind()
        Catch ex As Exception
            Dim pobj As New GenFunction
            pobj.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Builds one DTO from the form and hidden fields and sends it to SaveIntubationDetails. The
    ''' three hidden flags determine whether the call is treated as an insert, an edit or a
    ''' cancellation.
    ''' </summary>
    Public Function SaveData()
        Dim blnStatus As Boolean = False
        Dim blnValidate As Boolean
        ' When MsgButton_Click sets status to "Delete", validation is skipped. DeleteRow fills
        ' only the serial number and flags, not the form inputs, so the device, date and
        ' inserted-by checks would otherwise fail.
        If status = "" Then
            blnValidate = ValidatePage()
        Else
            blnValidate = True
        End If

        If blnValidate = True Then

            Dim IntubationData As New Core.IntubationDetailsDto
            ' Both dates are parsed as day-first with 12-hour time and AM/PM, and without seconds.
            ' The removal date is optional and stays unset when its box is empty.
            _genFun.ConvertToDate(TxtVisitDate.Value, IntubationData.InsertedDate, "dd/MM/yyyy hh:mm tt")
            If txt_EndTime.Value <> "" Then
                _genFun.ConvertToDate(txt_EndTime.Value, IntubationData.RemovededDate, "dd/MM/yyyy hh:mm tt")
            End If

            IntubationData.PatientNo = Div_Patient_ID.InnerText
            ' An OP visit stores the visit number with a blank IP number. IP stores the query
            ' IpNo. The NS module stores the station code and the IP number shown on the page. If
            ' none of these match, neither field is set.
            If Request.QueryString("OPIP") = "OP" Then
                IntubationData.VscSlno = Request.QueryString("VisitNo")
                IntubationData.IPNO = ""
            ElseIf Request.QueryString("OPIP") = "IP" Then
                IntubationData.IPNO = Request.QueryString("IpNo")
            ElseIf Request.QueryString("Cmodule") = "NS" Then
                IntubationData.NsCode = hdnNSCode.Value
                IntubationData.IPNO = Div_IP_Number.InnerText
            End If
            If Request.QueryString("DoCode") <> "" Then
                IntubationData.DoCode = Request.QueryString("DoCode")
            End If
            IntubationData.IBCode = DDLIntubationDevice.SelectedValue
            IntubationData.Remarks = txtremarks.Value
            IntubationData.InsertedBy = txtInsertedBy.Value
            IntubationData.UserCode = Session("UserCode")
            ' The hidden values are text "0" or "1" compared against the number 0, so "1" maps to
            ' True.
            IntubationData.IsSaved = IIf(HidSaved.Value = 0, False, True)
            IntubationData.IsEdited = IIf(HidEdited.Value = 0, False, True)
            IntubationData.IsRemoved = IIf(HidRemoved.Value = 0, False, True)
            ' HidPrevSlno is filled only by the grid's View or Delete commands. It identifies the
            ' existing row that is being edited or cancelled.
            If (HidPrevSlno.Value <> "") Then
                IntubationData.SLNO = HidPrevSlno.Value
            End If
            blnStatus = _intubeBLL.SaveIntubationDetails(IntubationData)

            ' The flag combinations make exactly one branch fire. New entry 0/0/0 shows "Saved".
            ' ViewRow's 1/1/0 shows "Edited". DeleteRow's 1/0/1 shows "Cancelled".
            If blnStatus = True Then
                btSave.Enabled = True
                If (IntubationData.IsSaved = False) Then
                    _genFun.RunScript(Me, "ShowError('Info','Intubation Details Saved Successfully');", False)
                    FillRepeater()
                    ClearControls()
                End If
                If (IntubationData.IsEdited) Then
                    _genFun.RunScript(Me, "ShowError('Info','Intubation Details Edited Successfully');", False)
                    FillRepeater()
                    ClearControls()
                End If
                If (IntubationData.IsRemoved) Then
                    _genFun.RunScript(Me, "ShowError('Info','Intubation Details Cancelled Successfully');", False)
                    FillRepeater()
                    ClearControls()
                End If
                ' The reset happens only on success. After a failed save, the flags and serial
                ' number stay in place, so pressing Save again repeats the same operation.
                HidSaved.Value = 0
                HidEdited.Value = 0
                HidRemoved.Value = 0
                HidPrevSlno.Value = ""
            Else
                _genFun.RunScript(Me, "ShowError('Error','Intubation Details Not Saved');", False)
            End If
        End If
    End Function

    ''' <summary>
    ''' The history list is hidden before saving. Any exception escaping SaveData is logged and
    ''' reported as not saved.
    ''' </summary>
    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        Try
            RptItemDetails.Visible = False
            Div_ListedHist.Visible = False
            _genFun.RunScript(Me, "$('#tblMasterItemsHead').css('display','none');", False)
            SaveData()
            _genFun.RunScript(Me, "DrawDatePicker();", False)
        Catch ex As Exception
            _genFun.RunScript(Me, "ShowError('Error','Intubation Details Not Saved');", False)
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the history list again and empties the form inputs. The hidden Saved/Edited/Removed
    ''' flags are not changed here.
    ''' </summary>
    Protected Sub btnview_Click(sender As Object, e As EventArgs) Handles btnview.Click
        Div_ListedHist.Visible = True
        RptItemDetails.Visible = True
        _genFun.RunScript(Me, "$('#tblMasterItemsHead').css('display','block');", False)
        ClearControls()
        _genFun.RunScript(Me, "DrawDatePicker();", False)
    End Sub


    ''' <summary>
    ''' For each command, the loop matches CommandArgument against every item's hidITCSLNO, but the
    ''' values are always read from e.Item, the row that was clicked.
    ''' </summary>
    Protected Sub RptItemDetails_ItemCommand(source As Object, e As RepeaterCommandEventArgs) Handles RptItemDetails.ItemCommand
        Dim i As Integer
        Dim IntubationDeviceCode, IntubationDeviceName, InsertedBy, InsertedDate, prevSlno, RemovedDate, Remarks As String
        Select Case e.CommandName
            ' Copies the clicked row into the form and sets Saved=1, Edited=1, Removed=0. The next
            ' Save click then goes through SaveData's edit branch with this row's serial number.
            Case "ViewRow"
                With RptItemDetails
                    For i = 0 To RptItemDetails.Items.Count - 1
                        If (e.CommandArgument = (CType(.Items(i).FindControl("hidITCSLNO"), HtmlInputHidden)).Value) Then
                            prevSlno = CType(e.Item.FindControl("hidSlno"), HtmlInputHidden).Value
                            prevSlno = CType(e.Item.FindControl("hidITCSLNO"), HtmlInputHidden).Value
                            IntubationDeviceCode = CType(e.Item.FindControl("hidIntubDeviceCode"), HtmlInputHidden).Value
                            IntubationDeviceName = CType(e.Item.FindControl("hidIntubDevice"), HtmlInputHidden).Value
                            InsertedDate = CType(e.Item.FindControl("hdnInsertedDate"), HtmlInputHidden).Value
                            InsertedBy = CType(e.Item.FindControl("hidInsertedBy"), HtmlInputHidden).Value
                            RemovedDate = CType(e.Item.FindControl("hidRemovedDate"), HtmlInputHidden).Value
                            Remarks = CType(e.Item.FindControl("hidRemarks"), HtmlInputHidden).Value

                            TxtVisitDate.Value = InsertedDate
                            txt_EndTime.Value = RemovedDate
                            txtInsertedBy.Value = InsertedBy
                            txtremarks.Value = Remarks
                            DDLIntubationDevice.SelectedValue = IntubationDeviceCode
                            HidPrevSlno.Value = prevSlno
                            HidEdited.Value = 1
                            HidSaved.Value = 1
                            HidRemoved.Value = 0
                            Div_ListedHist.Visible = False
                            RptItemDetails.Visible = False

                            _genFun.RunScript(Me, "$('#tblMasterItemsHead').css('display','none');", False)
                        End If
                    Next
                End With

            ' Stores the row's serial number and sets Saved=1, Edited=0, Removed=1. It then asks
            ' for confirmation; confirming posts back through MsgButton.
            Case "DeleteRow"
                With RptItemDetails
                    For i = 0 To RptItemDetails.Items.Count - 1
                        If (e.CommandArgument = (CType(.Items(i).FindControl("hidITCSLNO"), HtmlInputHidden)).Value) Then
                            prevSlno = CType(e.Item.FindControl("hidITCSLNO"), HtmlInputHidden).Value
                            HidPrevSlno.Value = prevSlno
                            HidEdited.Value = 0
                            HidSaved.Value = 1
                            HidRemoved.Value = 1
                            Div_ListedHist.Visible = False
                            RptItemDetails.Visible = False
                            _genFun.RunScript(Me, "$('#tblMasterItemsHead').css('display','none');", False)
                            _genFun.RunScript(Me, "UserMsgBox('Do you want to Cancel this Entry..?','DeleteItem');", True)
                        End If
                    Next
                End With

        End Select
        _genFun.RunScript(Me, "DrawDatePicker();", False)
    End Sub

    ''' <summary>
    ''' CtrlNo is fixed to "DeleteItem", so every click takes the cancellation path. That path
    ''' relies on the flags DeleteRow left in the hidden fields.
    ''' </summary>
    Protected Sub MsgButton_Click(sender As Object, e As EventArgs) Handles MsgButton.Click
        Dim CtrlNo As String = "DeleteItem"
        Select Case CtrlNo
            Case "DeleteItem"
                Try
                    status = "Delete"
                    SaveData()
                    _genFun.RunScript(Me, "DrawDatePicker();", False)
                Catch ex As Exception
                    _genFun.RunScript(Me, "ShowError('Error','Intubation Details Not Saved');", False)
                    _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
                End Try
        End Select
    End Sub

    Protected Sub RptItemDetails_ItemDataBound(sender As Object, e As RepeaterItemEventArgs) Handles RptItemDetails.ItemDataBound
        ' The footer is bound after all data items, so a zero item count at that point means the
        ' list is empty, and the empty-data label is shown.
        If ((RptItemDetails.Items.Count < 1) AndAlso (e.Item.ItemType = ListItemType.Footer)) Then
            Dim emptyLabel As Label = (CType(e.Item.FindControl("lblEmptyData"), Label))
            emptyLabel.Visible = True
        End If
    End Sub
End Class
