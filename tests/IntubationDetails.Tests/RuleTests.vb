Imports Cylaza.Mediware.CAS

' The rules in src/CAS and the banner's text that the page relies on.
Public Class RuleTests

    <Fact>
    Public Sub Banner_shows_a_woman_with_months_and_days_and_a_room_with_no_description()
        Dim page As New PageClient("P0002", "IP0002", "12/12/2026")

        ' For a woman the sex is not followed by a slash, and the age shows months and days, "5M
        ' 12D", where P0001 shows "/ 40Y 2M".
        Assert.Contains(">Anitha Suresh,&nbsp;  <span>Female 5M 12D</span></div>", page.Html)
        ' The room has no description, so its field is empty.
        Assert.Equal("", page.TextOf("Div_Room"))
        Assert.Equal("General Ward", page.TextOf("Div_Room_Type"))
    End Sub

    <Fact>
    Public Sub ConvertToDate_leaves_the_date_as_it_was_for_text_it_cannot_parse()
        Dim value As New Date(2026, 12, 1)

        ' The text has no AM/PM designator, so it fails the format and the December 1 value is
        ' kept.
        Assert.False(New GenFunction().ConvertToDate("10/12/2026 9:30", value, "dd/MM/yyyy hh:mm tt"))
        Assert.Equal(New Date(2026, 12, 1), value)
    End Sub

    <Fact>
    Public Sub SaveIntubationDetails_returns_false_for_an_entry_that_does_not_exist()
        Dim bll As New Domain.IntubationDetailsBLL()
        ' IsSaved is True, so these skip the insert. Serial 999999 matches no row, so the update
        ' and the cancel each affect 0 rows and return False.
        Dim edit As New Core.IntubationDetailsDto With {.IsSaved = True, .IsEdited = True, .SLNO = "999999", .IBCode = "IB01", .InsertedBy = "Sr. Mary"}
        Dim cancel As New Core.IntubationDetailsDto With {.IsSaved = True, .IsRemoved = True, .SLNO = "999999"}

        Assert.False(bll.SaveIntubationDetails(edit))
        Assert.False(bll.SaveIntubationDetails(cancel))
    End Sub
End Class
