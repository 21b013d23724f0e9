''' <summary>
''' Covers searches on the visit search page, each signed in fresh and run against the shared Site
''' database. Rows are not deleted between tests, so every test uses its own visit numbers and
''' dates. Results are read back through the serials the grid rows carry. Together the tests cover
''' row display, Clear, paging, each criterion, patient-ID padding, casualty mode and the two
''' warnings.
''' </summary>
<Collection("Site")>
Public Class SearchTests

    <Fact>
    Public Sub Search_ListsTheMatchingVisitsAsTheGridShowsThem()
        Execute("INSERT INTO INSURANCE VALUES ('SI1', 'Search Insurance')")
        AddPatient("S0000001", "SEARCH INSURED", inCode:="SI1")
        AddPatient("S0000002", "SEARCH PLAIN")
        ' #2/3/2001# is 3 February, typed as 03/02/2001 below; cancel 'C' should tick the row's
        ' cancel box.
        AddVisit("510001", "S0000001", #2/3/2001#, cancel:="C")
        AddVisit("510002", "S0000002", #2/3/2001#)
        Dim site As SiteClient = SiteClient.SignedIn("H1")
        site.Search(SiteClient.Fields("txtDOB", "03/02/2001", "txttodate", "03/02/2001"))
        Assert.Equal({"510001", "510002"}, site.GridVisits())
        Dim insured As String = site.GridRow("510001")
        Assert.Contains("Mr. SEARCH INSURED", insured)
        Assert.Contains(">03/02/2001</td>", insured)
        Assert.Matches("chkCancel[^>]*checked=""checked""", insured)
        ' SCHEME is 'Y' from the patient's insurance row, which ticks chkInsured.
        Assert.Matches("chkInsured[^>]*checked=""checked""", insured)
        Dim plain As String = site.GridRow("510002")
        Assert.DoesNotMatch("chkCancel[^>]*checked=""checked""", plain)
        Assert.DoesNotMatch("chkInsured[^>]*checked=""checked""", plain)
    End Sub

    <Fact>
    Public Sub Clear_EmptiesTheGridAndFieldsAndSetsTodaysDates()
        AddPatient("S0000003", "CLEAR ME")
        AddVisit("511001", "S0000003", #2/4/2001#)
        Dim site As SiteClient = SiteClient.SignedIn("H1")
        site.Search(SiteClient.Fields("txtDOB", "04/02/2001", "txttodate", "04/02/2001", "txtPatientName", "clear"))
        Assert.Equal({"511001"}, site.GridVisits())
        ' Clear is posted with the search values still in the form, so the page must empty them
        ' itself.
        site.PostBack("btnClear", SiteClient.Fields())
        Dim today As String = Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        Assert.Empty(site.GridVisits())
        Assert.Equal("", site.Value("txtPatientName"))
        Assert.Equal(today, site.Value("txtDOB"))
        Assert.Equal(today, site.Value("txttodate"))
    End Sub

    <Fact>
    Public Sub Pager_ShowsTheTwelfthVisitOnPageTwo()
        AddPatient("S0000004", "PAGED")
        For i As Integer = 1 To 12
            AddVisit((512000 + i).ToString(), "S0000004", #2/5/2001#)
        Next
        Dim site As SiteClient = SiteClient.SignedIn("H1")
        site.Search(SiteClient.Fields("txtDOB", "05/02/2001", "txttodate", "05/02/2001"))
        ' The first page holds 11 of the 12 visits, leaving 512012 for page two.
        Assert.Equal(11, site.GridVisits().Length)
        ' The grid's pager posts Page$2 as the event argument.
        site.PostBack("grdPatients", SiteClient.Fields(), "Page$2")
        Assert.Equal({"512012"}, site.GridVisits())
    End Sub

    <Fact>
    Public Sub Criteria_EachNarrowsTheVisits()
        ' Signing in as CH1 puts CD1 and CD2 into the doctor list, although the visits belong to
        ' hospital H1.
        Execute("INSERT INTO DOCTOR VALUES ('CD1', 'Dr Criteria One', 'CH1', 'Y'), ('CD2', 'Dr Criteria Two', 'CH1', 'Y')")
        Execute("INSERT INTO CUSTOMER VALUES ('CC1', 'Criteria Customer')")
        Execute("INSERT INTO INSURANCE VALUES ('CI1', 'Criteria Insurance')")
        ' Only ALPHA has customer CC1 and insurance CI1.
        AddPatient("S0000005", "CRITERIA ALPHA", "CC1", "CI1")
        AddPatient("S0000006", "CRITERIA BETA")
        AddVisit("513001", "S0000005", #3/1/2001#, "CD1", "513101")
        AddVisit("513002", "S0000006", #3/2/2001#, "CD2")
        AddVisit("513003", "S0000006", #3/3/2001#, "CD2", "000077")
        ' Each call opens the page fresh, sets 1 to 3 March 2001 and overrides one field before
        ' searching.
        Dim found = Function(name As String, value As String) As String()
                        Dim site As SiteClient = SiteClient.SignedIn("CH1")
                        Dim fields As Dictionary(Of String, String) = SiteClient.Fields("txtDOB", "01/03/2001", "txttodate", "03/03/2001")
                        fields(name) = value
                        site.Search(fields)
                        Return site.GridVisits()
                    End Function
        ' The unchanged range returns all three, the baseline that the other checks narrow.
        Assert.Equal({"513001", "513002", "513003"}, found("txttodate", "03/03/2001"))
        ' Ending the range on 2 March drops the 3 March visit.
        Assert.Equal({"513001", "513002"}, found("txttodate", "02/03/2001"))
        ' Lowercase 'alph' still finds ALPHA, a partial name match.
        Assert.Equal({"513001"}, found("txtPatientName", "alph"))
        ' 77 finds receipt 000077 and not 513101.
        Assert.Equal({"513003"}, found("txtBill", "77"))
        Assert.Equal({"513002"}, found("txtVisit", "3002"))
        Assert.Equal({"513002", "513003"}, found("cmbDoctor", "CD2"))
        Assert.Equal({"513001"}, found("cmbCustomer", "CC1"))
        Assert.Equal({"513001"}, found("cmbInsurance", "CI1"))
    End Sub

    <Fact>
    Public Sub PatientId_OfDigitsIsPaddedToTheStoredNumber_OtherwiseKeptAsTyped()
        ' 00000123 is 123 padded to the length 8 that the fixture stores.
        AddPatient("00000123", "PADDED PATIENT")
        AddPatient("PX123", "LETTERED PATIENT")
        AddVisit("514001", "00000123", #2/6/2001#)
        AddVisit("514002", "PX123", #2/6/2001#)
        Dim site As SiteClient = SiteClient.SignedIn("H1")
        site.Search(SiteClient.Fields("txtDOB", "06/02/2001", "txttodate", "06/02/2001", "txtPatientID", "123"))
        Assert.Equal({"514001"}, site.GridVisits())
        ' The page writes the padded ID back into the field.
        Assert.Equal("00000123", site.Value("txtPatientID"))
        ' Only the ID changes; the dates stay as the previous response left them in the form.
        site.Search(SiteClient.Fields("txtPatientID", "PX123"))
        Assert.Equal({"514002"}, site.GridVisits())
        Assert.Equal("PX123", site.Value("txtPatientID"))
    End Sub

    <Fact>
    Public Sub Casualty_ListsOnlyCasualtyVisitsOfTheHospital_ElseAllHospitals()
        AddPatient("S0000007", "CASUALTY")
        ' Casualty visits carry module 'CA'; the third belongs to another hospital.
        AddVisit("515001", "S0000007", #2/7/2001#, moduleCode:="CA", hoCode:="H5")
        AddVisit("515002", "S0000007", #2/7/2001#, moduleCode:="OP", hoCode:="H5")
        AddVisit("515003", "S0000007", #2/7/2001#, moduleCode:="CA", hoCode:="H6")
        Dim dates As Dictionary(Of String, String) = SiteClient.Fields("txtDOB", "07/02/2001", "txttodate", "07/02/2001")
        Dim casualty As SiteClient = SiteClient.SignedIn("H5", "?from=casualty&HoCode=H5")
        casualty.Search(dates)
        ' Casualty mode keeps only the CA visits of H5.
        Assert.Equal({"515001"}, casualty.GridVisits())
        Dim plain As SiteClient = SiteClient.SignedIn("H5")
        plain.Search(dates)
        ' Without from=casualty, neither module nor hospital narrows the list, even though the
        ' session holds H5.
        Assert.Equal({"515001", "515002", "515003"}, plain.GridVisits())
    End Sub

    <Fact>
    Public Sub Warnings_NoCriteria_AndNothingMatches()
        Dim site As SiteClient = SiteClient.SignedIn("H1")
        ' Emptying both dates with nothing else filled counts as no criteria.
        site.Search(SiteClient.Fields("txtDOB", "", "txttodate", ""))
        Assert.Contains("ShowError('Warning','Please enter at least one criteria ');", site.Html)
        Assert.Empty(site.GridVisits())
        ' A name no patient has gives the second warning and an empty grid.
        site.Search(SiteClient.Fields("txtPatientName", "NOBODY HAS THIS NAME"))
        Assert.Contains("ShowError('Warning','No patient found in given criteria');", site.Html)
        Assert.Empty(site.GridVisits())
    End Sub

End Class
