<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' A test of each thing a nurse does on the page, over HTTP against the page that the README's test command starts.
Public Class PageTests

    ''' <summary>
    ''' PageClient adds Cmodule=NS and DoCode=D001 to the query for P0001's admission IP0001.
    ''' </summary>
    Private Shared Function OpenPatient1() As PageClient
        Return New PageClient("P0001", "IP0001", "10/12/2026")
    End Function

    <Fact>
    Public Sub Opening_the_page_shows_the_patients_banner_and_the_device_list()
        Dim page As PageClient = OpenPatient1()

        ' The stored name "RAVI KUMAR" is expected title-cased, followed by sex and age in years
        ' and months.
        Assert.Contains(">Ravi Kumar,&nbsp;  <span>Male / 40Y 2M</span></div>", page.Html)
        Assert.Equal("Dr. Anil Menon", page.TextOf("Div_Doctor_Name"))
        Assert.Equal("10/12/2026 09:30:00 AM", page.TextOf("Div_Admission_Date"))
        Assert.Equal("Ward 3 North", page.TextOf("Div_Nursing_Station"))
        Assert.Equal("Private", page.TextOf("Div_Room_Type"))
        Assert.Equal("101", page.TextOf("Div_Room"))
        Assert.Equal("B1", page.TextOf("Div_Bed_Number"))
        ' The "--Select--" option has value 0, which is the value the missing-device case posts.
        Assert.Contains("<option value=""0"">--Select--</option>", page.Html)
        Assert.Contains("<option value=""IB01"">Endotracheal Tube</option>", page.Html)
        Assert.Contains("<option value=""IB04"">Laryngeal Mask Airway</option>", page.Html)
    End Sub

    <Fact>
    Public Sub Opening_the_page_writes_the_patients_name_as_text()
        ' RETURNING gives Row a row to read. The name holds markup characters to check that the
        ' banner HTML-encodes them after title-casing.
        Db.Row("UPDATE patients SET ptc_ptname = 'RAVI <KUMAR> & CO' WHERE pt_no = 'P0001' RETURNING pt_no")
        Try
            Assert.Contains(">Ravi &lt;Kumar&gt; &amp; Co,&nbsp;  <span>Male / 40Y 2M</span></div>", OpenPatient1().Html)
        Finally
            Db.Row("UPDATE patients SET ptc_ptname = 'RAVI KUMAR' WHERE pt_no = 'P0001' RETURNING pt_no")
        End Try
    End Sub

    <Fact>
    Public Sub Save_stores_a_new_entry_as_typed()
        Db.ResetEntries("P0001")
        Dim page As PageClient = OpenPatient1()

        ' Posting __EVENTTARGET as btSave raises the save postback. The inserted time is typed as
        ' dd/MM/yyyy hh:mm tt, so "11/12/2026 10:15 PM" is 11 Dec 2026 22:15. The apostrophe in
        ' the name checks that it is stored as typed.
        page.Post("DDLIntubationDevice", "IB02", "TxtVisitDate", "11/12/2026 10:15 PM", "txtInsertedBy", "Sr. O'Neil",
                  "txtremarks", "Cuffed, size 7.5", "__EVENTTARGET", "btSave")

        Assert.Contains("ShowError('Info','Intubation Details Saved Successfully');", page.Html)
        Dim row As DataRow = Db.Row("SELECT * FROM intubation_details WHERE pt_no = 'P0001'")
        Assert.Equal({"IP0001", "NS01", "D001", "IB02", "Sr. O'Neil", "Cuffed, size 7.5", "N"},
                     {row("ip_no"), row("ns_code"), row("do_code"), row("ib_code"), row("itc_insertedby"), row("itc_remarks"), row("itc_cancel")})
        Assert.Equal(New Date(2026, 12, 11, 22, 15, 0), row("itc_inserteddate"))
        ' The removal field was left empty, so the entry holds Date.MinValue.
        Assert.Equal(Date.MinValue, row("itc_removeddate"))
    End Sub

    <Fact>
    Public Sub Save_stores_an_entry_of_an_outpatient_visit_that_has_no_inpatient_number()
        Db.ResetEntries("P0001")
        ' An outpatient opening carries OPIP=OP and VisitNo but no IpNo. The saved row must
        ' therefore have an empty ip_no and the visit number in vsc_slno.
        Dim page As New PageClient("Pt_No=P0001&OPIP=OP&VisitNo=V100&VisitDate=14/12/2026&DoCode=D001")

        page.Post("DDLIntubationDevice", "IB02", "TxtVisitDate", "14/12/2026 10:15 AM", "txtInsertedBy", "Sr. Mary", "__EVENTTARGET", "btSave")

        Assert.Contains("ShowError('Info','Intubation Details Saved Successfully');", page.Html)
        Dim row As DataRow = Db.Row("SELECT * FROM intubation_details WHERE pt_no = 'P0001'")
        Assert.Equal({"", "V100", "D001", "IB02"}, {row("ip_no"), row("vsc_slno"), row("do_code"), row("ib_code")})
    End Sub

    ''' <summary>
    ''' Each case leaves one required field empty, and "0" stands for the unselected device.
    ''' </summary>
    <Theory>
    <InlineData("0", "11/12/2026 10:15 AM", "Sr. Mary", "Please Add Intubation Device")>
    <InlineData("IB01", "", "Sr. Mary", "Please Add Inserted Date")>
    <InlineData("IB01", "11/12/2026 10:15 AM", "", "Please Add Inserted by whom")>
    Public Sub Save_warns_of_a_missing_field_and_saves_nothing(ByVal device As String, ByVal insertedDate As String, ByVal insertedBy As String, ByVal warning As String)
        Db.ResetEntries("P0001")
        Dim page As PageClient = OpenPatient1()

        page.Post("DDLIntubationDevice", device, "TxtVisitDate", insertedDate, "txtInsertedBy", insertedBy, "__EVENTTARGET", "btSave")

        Assert.Contains("ShowError('Warning','" & warning & "');", page.Html)
        ' A warning must leave the table with no entry for the patient.
        Assert.Equal(0, Db.Count("P0001"))
    End Sub

    <Fact>
    Public Sub View_Previous_lists_the_entries()
        Db.ResetEntries("P0001")
        ' The first entry has Date.MinValue as its removal time, and its listed row shows no
        ' removal time.
        Db.AddEntry("IB01", New Date(2026, 12, 10, 11, 0, 0), Date.MinValue, "Sr. Mary", "Oral")
        Db.AddEntry("IB03", New Date(2026, 12, 11, 8, 5, 0), New Date(2026, 12, 12, 21, 30, 0), "Sr. Ann", "Left nostril")
        Dim page As PageClient = OpenPatient1()

        ' The button is posted by its name with its exact text, spaces included, as a browser
        ' sends a submit button.
        page.Post("btnview", " View Previous ")

        ' Numbers follow serial order, and times show in 12-hour form, so 08:05 reads "08:05 AM"
        ' and 21:30 reads "09:30 PM".
        Assert.Equal({"1 Endotracheal Tube 10/12/2026 11:00 AM Sr. Mary Oral",
                      "2 Nasogastric Tube 11/12/2026 08:05 AM Sr. Ann 12/12/2026 09:30 PM Left nostril"}, page.ListRows())
        Assert.DoesNotContain("No Records Found", page.Html)
    End Sub

    <Fact>
    Public Sub View_Previous_says_so_when_the_patient_has_no_entries()
        Db.ResetEntries("P0002")
        Dim page As New PageClient("P0002", "IP0002", "12/12/2026")

        page.Post("btnview", " View Previous ")

        Assert.Empty(page.ListRows())
        ' The pattern allows any ctl index, so only the label's text and id suffix are fixed.
        Assert.Matches("<span id=""RptItemDetails_ctl\d+_lblEmptyData[^""]*"">No Records Found</span>", page.Html)
    End Sub

    <Fact>
    Public Sub Edit_loads_the_entry_into_the_form_and_saves_the_changes()
        Db.ResetEntries("P0001")
        Dim slno As Integer = Db.AddEntry("IB01", New Date(2026, 12, 10, 11, 0, 0), Date.MinValue, "Sr. Mary", "Oral")
        Dim page As PageClient = OpenPatient1()
        ' The list is shown first so that its buttons exist in the state sent back with the next
        ' post.
        page.Post("btnview", " View Previous ")

        ' An image button click posts its .x and .y click coordinates. ctl01 is the first listed
        ' entry here.
        page.Post("RptItemDetails$ctl01$imgView.x", "4", "RptItemDetails$ctl01$imgView.y", "4")
        Dim form As NameValueCollection = page.Fields()
        ' The removal field loads empty because the stored removal time is Date.MinValue.
        ' HidPrevSlno carries the serial, and that makes the next save an edit.
        Assert.Equal({"IB01", "10/12/2026 11:00 AM", "", "Sr. Mary", "Oral", slno.ToString()},
                     {form("DDLIntubationDevice"), form("TxtVisitDate"), form("txt_EndTime"), form("txtInsertedBy"), form("txtremarks"), form("HidPrevSlno")})

        ' Fields resends the loaded inserted time and remarks, so only the device, the removal
        ' time and the inserter change.
        page.Post("DDLIntubationDevice", "IB04", "txt_EndTime", "12/12/2026 07:45 PM", "txtInsertedBy", "Dr. D'Souza", "__EVENTTARGET", "btSave")

        Assert.Contains("ShowError('Info','Intubation Details Edited Successfully');", page.Html)
        Dim row As DataRow = Db.Entry(slno)
        Assert.Equal({"IB04", "Dr. D'Souza", "Oral", "N"}, {row("ib_code"), row("itc_insertedby"), row("itc_remarks"), row("itc_cancel")})
        Assert.Equal({New Date(2026, 12, 10, 11, 0, 0), New Date(2026, 12, 12, 19, 45, 0)}, {row("itc_inserteddate"), row("itc_removeddate")})
        ' The count staying at 1 shows the save updated the entry rather than inserting another.
        Assert.Equal(1, Db.Count("P0001"))
    End Sub

    <Fact>
    Public Sub Cancel_asks_then_marks_the_entry_cancelled()
        Db.ResetEntries("P0001")
        Dim slno As Integer = Db.AddEntry("IB02", New Date(2026, 12, 10, 11, 0, 0), New Date(2026, 12, 11, 9, 0, 0), "Sr. Mary", "Trach care")
        ' The row is snapshot first so that the cancel can be shown to change exactly one column.
        Dim before As Object() = Db.Entry(slno).ItemArray
        Dim page As PageClient = OpenPatient1()
        page.Post("btnview", " View Previous ")

        page.Post("RptItemDetails$ctl01$ImageButton1.x", "4", "RptItemDetails$ctl01$ImageButton1.y", "4")
        ' Cancel first asks for confirmation. Posting MsgButton stands for the nurse answering
        ' yes.
        Assert.Contains("UserMsgBox('Do you want to Cancel this Entry..?','DeleteItem');", page.Html)
        page.Post("MsgButton", "")

        Assert.Contains("ShowError('Info','Intubation Details Cancelled Successfully');", page.Html)
        Dim after As Object() = Db.Entry(slno).ItemArray
        ' Column 12 of the row must now read "Y". With it copied back, every other value must
        ' equal the snapshot.
        Assert.Equal("Y", after(12))
        after(12) = before(12)
        Assert.Equal(before, after)
        page.Post("btnview", " View Previous ")
        ' A cancelled entry is listed with the rejected image and with no edit or clear button.
        Assert.Contains("src=""../Img/Rejected.png""", page.Html)
        Assert.DoesNotContain("src=""../Img/Edit.png""", page.Html)
        Assert.DoesNotContain("src=""../Img/Clear.png""", page.Html)
    End Sub
End Class
