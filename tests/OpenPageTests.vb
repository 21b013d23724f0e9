''' <summary>
''' Covers opening the visit search page. Without a session the browser must land on sign-in with
''' the page as ReturnUrl. Once signed in, the page fills both dates with today and lists the
''' hospital's consulting doctors, customers and insurers. A from and HoCode in the query string
''' must survive into hidden fields.
''' </summary>
<Collection("Site")>
Public Class OpenPageTests

    <Fact>
    Public Sub Open_WithoutSignIn_SendsToSignIn()
        Dim site As New SiteClient()
        site.Send(HttpMethod.Get, SiteClient.BaseUrl & SiteClient.PagePath)
        Assert.Equal("/Login.aspx", site.Response.RequestMessage.RequestUri.AbsolutePath)
        Assert.Equal(SiteClient.PagePath, WebUtility.UrlDecode(site.Response.RequestMessage.RequestUri.Query).Replace("?ReturnUrl=", ""))
    End Sub

    <Fact>
    Public Sub Open_SignedIn_FillsDatesAndTheHospitalsDropdowns()
        ' OD2 belongs to another hospital and OD3 does not consult, so OH1 gets only Dr Open One
        ' after the blank option.
        Execute("INSERT INTO DOCTOR VALUES ('OD1', 'Dr Open One', 'OH1', 'Y'), ('OD2', 'Dr Open Elsewhere', 'OH2', 'Y'), ('OD3', 'Dr Open Not Consulting', 'OH1', 'N')")
        Execute("INSERT INTO CUSTOMER VALUES ('OC1', 'Open Customer')")
        Execute("INSERT INTO INSURANCE VALUES ('OI1', 'Open Insurance')")
        Dim site As SiteClient = SiteClient.SignedIn("OH1")
        Dim today As String = Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        Assert.Equal(today, site.Value("txtDOB"))
        Assert.Equal(today, site.Value("txttodate"))
        Assert.Equal({"", "Dr Open One"}, site.Options("cmbDoctor"))
        Assert.Contains("Open Customer", site.Options("cmbCustomer"))
        Assert.Contains("Open Insurance", site.Options("cmbInsurance"))
    End Sub

    <Fact>
    Public Sub Open_FromCasualty_KeepsFromAndHospital()
        Dim site As SiteClient = SiteClient.SignedIn("H1", "?from=casualty&HoCode=H2")
        Assert.Equal("casualty", site.Value("hdnfrom"))
        Assert.Equal("H2", site.Value("hdnhocode"))
    End Sub

End Class
