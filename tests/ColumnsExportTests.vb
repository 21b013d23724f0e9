''' <summary>
''' Covers the column chooser and Excel export of the visit search page, driven over HTTP against
''' the running site and the shared Site database. Each test inserts visits on a date no other test
''' uses, signs in as H1, searches that one day, then posts back a button. An unparseable from-date
''' must end on the error page with the search failure message.
''' </summary>
<Collection("Site")>
Public Class ColumnsExportTests

    <Fact>
    Public Sub Ok_HidesTheUntickedColumnsAndListsTheVisitsAgain()
        AddPatient("E0000001", "COLUMNS")
        AddVisit("520001", "E0000001", #2/8/2001#)
        AddVisit("520002", "E0000001", #2/8/2001#)
        Dim site As SiteClient = SiteClient.SignedIn("H1")
        site.Search(SiteClient.Fields("txtDOB", "08/02/2001", "txttodate", "08/02/2001"))
        ' Nothing drops a field from the post, the way an unticked box is sent.
        site.PostBack("btnOK", SiteClient.Fields("ptName", Nothing, "ptGender", Nothing))
        Assert.Equal({"Sl#", "Visit#", "Type", "Patient ID", "Patient Name", "Doctor", "User", "Cancel", "Insured"}, site.GridHeaders())
        Assert.Equal({"520001", "520002"}, site.GridVisits())
    End Sub

    <Fact>
    Public Sub Export_HoldsEveryMatchingVisitAndNoPager()
        AddPatient("E0000002", "EXPORTED")
        For i As Integer = 1 To 12
            AddVisit((521000 + i).ToString(), "E0000002", #2/9/2001#)
        Next
        Dim site As SiteClient = SiteClient.SignedIn("H1")
        site.Search(SiteClient.Fields("txtDOB", "09/02/2001", "txttodate", "09/02/2001"))
        site.PostBack("btnExportExcel", SiteClient.Fields())
        Assert.Equal("attachment", site.Response.Content.Headers.ContentDisposition.DispositionType)
        Assert.Equal("PatientSearchResult.xls", site.Response.Content.Headers.ContentDisposition.FileName)
        Assert.Equal(12, site.GridVisits().Length)
        ' There is no pager link, so all 12 rows come out although the screen grid shows 11 per
        ' page.
        Assert.DoesNotContain("Page$", site.Html)
    End Sub

    <Fact>
    Public Sub Search_WithAFromDateThatIsNoDate_LandsOnTheErrorPage()
        Dim site As SiteClient = SiteClient.SignedIn("H1")
        site.Search(SiteClient.Fields("txtDOB", "abc", "txtPatientName", "ANY"))
        Assert.Equal("/OP/ErrorForm.aspx", site.Response.RequestMessage.RequestUri.AbsolutePath)
        Assert.Contains("Failed to Load Search.", site.Html)
    End Sub

End Class
