' The database that the started site reads (the connection string of src/web.config), and the rows the tests insert.
Public Module Database
    Private ReadOnly ConnectionString As String = XDocument.Load(Path.Combine(AppContext.BaseDirectory, "site.web.config")) _
        .Descendants("connectionStrings").Elements("add").First().Attribute("connectionString").Value

    Public Sub Execute(ByVal sql As String, ParamArray values() As Object)
        Using connection As New NpgsqlConnection(ConnectionString)
            connection.Open()
            Using command As New NpgsqlCommand(sql, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Sub AddPatient(ByVal ptNo As String, ByVal name As String, Optional ByVal cuCode As String = Nothing, Optional ByVal inCode As String = Nothing)
        Execute("INSERT INTO PATIENT VALUES (@p0, 'MR', @p1, @p2)", ptNo, name, cuCode)
        If inCode IsNot Nothing Then Execute("INSERT INTO PATINSURANCE VALUES (@p0, @p1)", ptNo, inCode)
    End Sub

    Public Sub AddVisit(ByVal vsNo As String, ByVal ptNo As String, ByVal visitDate As Date, Optional ByVal doCode As String = Nothing,
                        Optional ByVal rpNo As String = Nothing, Optional ByVal cancel As String = "N",
                        Optional ByVal moduleCode As String = "OP", Optional ByVal hoCode As String = "H1")
        Execute("INSERT INTO VISITMAST VALUES (@p0, @p1, @p2, @p3, @p0, @p4, @p5, 'tester')", vsNo, ptNo, visitDate, moduleCode, cancel, hoCode)
        If doCode IsNot Nothing Then Execute("INSERT INTO VISITDETL VALUES (@p0, @p1)", vsNo, doCode)
        If rpNo IsNot Nothing Then Execute("INSERT INTO RECEIPTMAST VALUES (@p0, @p1, 'CA', '1')", rpNo, vsNo)
    End Sub
End Module

' Loads the schema into the site's database and empties it once, before the tests of the collection "Site",
' then adds the salutation and the user that every test's patients and visits refer to.
Public Class SiteFixture
    Public Sub New()
        Execute(File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Schema.sql")))
        Execute("TRUNCATE RECEIPTMAST, VISITDETL, VISITMAST, PATINSURANCE, PATIENT, USERS, DOCTOR, INSURANCE, CUSTOMER, SALUTATION")
        Execute("UPDATE HOSPITALSETTINGS SET HSN_PTNOLENGTH = 8")
        Execute("INSERT INTO SALUTATION VALUES ('MR', 'Mr.')")
        Execute("INSERT INTO USERS VALUES ('tester', 'Test User')")
    End Sub
End Class

<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of SiteFixture)
End Class
