Imports Microsoft.VisualBasic
Imports System.Web
Imports System.Web.UI
Imports System
Imports System.IO
Imports System.Web.UI.WebControls
Imports System.Data
Imports System.Globalization

Imports Datamate.Mediware.CAS.Domain
Imports Datamate.Mediware.CAS.Core



Partial Class OP_OPVisitEntrySearch
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Runs an outpatient visit search page: the user fills any of patient number, name, visit date
    ''' range, bill, visit number, doctor, customer and insurance, and SearchPatient turns the
    ''' filled fields into a SQL WHERE fragment for the registration layer, then binds the result to
    ''' grdPatients and grddummypsearch. The search button, the column chooser, paging and Excel
    ''' export all go through SearchPatient, re-querying each time instead of keeping the table
    ''' between postbacks. Page_Load fills the drop-downs with a blank first item and, on the first
    ''' request only, copies the caller context from the query string into hidden fields so later
    ''' postbacks still carry it. Client behaviour is driven by registering jQuery snippets, and the
    ''' shared _grenscript helper handles session checks, scripts and logging.
    ''' </summary>
    Dim _grenscript As New GenFunction

    ''' <summary>
    ''' Clears any shown message and runs the search. It then resets the column chooser so every
    ''' checkbox is ticked and grid columns 1 to 10 are shown, and asks the client to run SetDate().
    ''' </summary>
    Protected Sub btnPatientSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPatientSearch.Click
        ShowMessage("", True)

        SearchPatient()

        ptId.Checked = True
        ptName.Checked = True
        ptGender.Checked = True
        ptDbo.Checked = True
        ptAdd.Checked = True
        ptPh.Checked = True
        ptMob.Checked = True
        ptEmail.Checked = True
        ptNat.Checked = True
        ptnaid.Checked = True
        ptLasdoc.Checked = True

        grdPatients.Columns(1).Visible = True
        grdPatients.Columns(2).Visible = True
        grdPatients.Columns(3).Visible = True
        grdPatients.Columns(4).Visible = True
        grdPatients.Columns(5).Visible = True
        grdPatients.Columns(6).Visible = True
        grdPatients.Columns(7).Visible = True
        grdPatients.Columns(8).Visible = True
        grdPatients.Columns(9).Visible = True
        grdPatients.Columns(10).Visible = True
        RunScript(" SetDate();")
    End Sub

    ''' <summary>
    ''' An empty message empties and hides divMessage. Any other text is written into it as HTML and
    ''' shown, and with bAutoHide it fades out after a 6000 ms delay.
    ''' </summary>
    Private Sub ShowMessage(ByVal sMessage As String, Optional ByVal bAutoHide As Boolean = True)
        Dim sScript As String
        If sMessage = "" Then
            sScript = "$('#divMessage').html('').hide();"
        Else
            sScript = "$('#divMessage').html('" & sMessage & "');$('#divMessage').show();"
            If bAutoHide = True Then
                sScript = sScript & "$('#divMessage').delay(6000).fadeOut('slow');"
            End If
        End If
        ' The key joins a timestamp to the second with the next Rnd value, so several blocks
        ' registered in one request get distinct keys; ScriptManager keeps only the first block
        ' registered under a repeated type and key.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(500)), sScript, True)
    End Sub

    ''' <summary>
    ''' Blanks the grid and the search fields on first load. Exceptions are logged and not rethrown,
    ''' so Page_Load carries on after a failure here.
    ''' </summary>
    Private Sub clearfields()
        Try
            grdPatients.DataSource = Nothing
            grdPatients.DataBind()
            txtPatientID.Value = ""
            txtPatientName.Value = ""
            txtPatientID.Focus()
            txtBill.Value = ""
            txtVisit.Value = ""
            Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            cmbCustomer.SelectedIndex = 0
            cmbInsurance.SelectedIndex = 0
            RunScript(" $('#DivPatInfo').fadeOut(1000);")
            RunScript(" $('#divdemmy').hide();")
            txtDOB.Visible = True
            txttodate.Visible = True
        Catch ex As Exception
            _grenscript.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")

        End Try
    End Sub

    ''' <summary>
    ''' Builds the filter one criterion at a time. Each filled field appends "condition AND", the
    ''' trailing connector is cut off, and the result goes to GetPatientListForRevisit. Empty
    ''' filters, a null table and an empty table each clear both grids and warn instead of binding.
    ''' </summary>
    Private Sub SearchPatient()
        Dim _SettingsBLL As New SettingsBLL
        Dim _RegistrationBLL As New RegistrationBLL
        Dim _HospitalSettingsDto As New HospitalSettingsDto
        Dim whereCondition As String = ""
        Dim _DataTable As New DataTable
        Dim _PatientBLL As PatientBLL
        Dim _logGenFunction As New GenFunction
        Try
            _HospitalSettingsDto = _SettingsBLL.GetHospitalSettings()

            ' The patient number is normalised by PatientNumberConvert and written back both to
            ' the server field and to the browser input, so the user sees the converted value; it
            ' is then matched exactly.
            If txtPatientID.Value.Trim.Length > 0 Then
                Dim _PatientBLL2 As New PatientBLL
                txtPatientID.Value = _PatientBLL2.PatientNumberConvert(txtPatientID.Value.Trim())
                RunScript("$('#txtPatientID').val('" & txtPatientID.Value & "')")
                whereCondition = " VISITMAST.PT_NO= '" & (txtPatientID.Value.Trim().Replace("'", "''")) & "'  AND "
            End If
            ' The name is upper-cased and has quotes removed rather than doubled, so "o'neil"
            ' becomes a contains match on "ONEIL".
            If txtPatientName.Value.Trim.Length > 0 Then
                whereCondition = whereCondition & " PTC_PTNAME LIKE '%" & txtPatientName.Value.Trim().ToUpper().Replace("'", "") & "%' AND "
            End If
            Dim fromDate As Date
            Dim toDate As Date
            ' The range runs from the from-day at midnight to 23:59:59 of the to-day, so the last
            ' day is fully included. An empty to-date limits the search to the from-day alone, and
            ' a to-date without a from-date is ignored. This fragment ends in lower-case "and",
            ' which the trim step still removes because it compares in upper case.
            If (txtDOB.Value <> "") Then
                whereCondition = whereCondition & " VISITMAST.VSD_DATE between to_date('" & txtDOB.Value.Replace("'", "''") & "','dd/MM/yyyy')  "
                If (txttodate.Value <> "") Then
                    whereCondition = whereCondition & " AND to_date('" & txttodate.Value.Replace("'", "''") & " 23:59:59','dd/MM/yyyy hh24:mi:ss') and "
                Else
                    whereCondition = whereCondition & " AND to_date('" & txtDOB.Value.Replace("'", "''") & " 23:59:59','dd/MM/yyyy hh24:mi:ss') and "
                End If
            End If
            ' Bill numbers are zero-padded to six characters, so "42" becomes "000042"; values of
            ' six or more characters are left unchanged.
            If txtBill.Value.Trim.Length > 0 Then
                Dim _BillingBLL As New BillingBLL
                whereCondition = whereCondition & " RP_NO = '" & (txtBill.Value.PadLeft(6, "0"c).Replace("'", "''")) & "' AND "
            End If

            ' The visit number is a contains match with quotes stripped, so a partial number
            ' matches any visit containing it.
            If txtVisit.Value.Trim.Length > 0 Then
                whereCondition = whereCondition & " VISITMAST.VS_NO LIKE '%" & txtVisit.Value.Trim().Replace("'", "") & "%' AND "
            End If
            If cmbDoctor.Value.Trim.Length > 0 Then
                whereCondition = whereCondition & " VISITDETL.DO_CODE = '" & cmbDoctor.Value.Trim().Replace("'", "''") & "' AND "
            End If
            If cmbCustomer.Value.Trim.Length > 0 Then
                whereCondition = whereCondition & " PATIENT.CU_CODE = '" & cmbCustomer.Value.Trim().Replace("'", "''") & "' AND "
            End If
            If cmbInsurance.Value.Trim.Length > 0 Then
                whereCondition = whereCondition & " patinsurance.in_code= '" & cmbInsurance.Value.Trim().Replace("'", "''") & "' AND "
            End If
            ' Only a caller opened as "casualty" narrows the search to the CA module; the other
            ' recognised callers add no extra condition.
            If hdnfrom.Value = "casualty" Then
                whereCondition = whereCondition & " VISITMAST.VSC_MODULE= 'CA' AND "
            End If
            ' Example: with only patient number 123 the string trims to "VISITMAST.PT_NO= '123'
            ' AND", which ends in " AND", so its last four characters are cut, leaving
            ' "VISITMAST.PT_NO= '123'".
            whereCondition = whereCondition.Trim
            If Right(whereCondition.ToUpper, 4) = " AND" Then
                whereCondition = whereCondition.Substring(0, whereCondition.Length - 4)
            ElseIf Right(whereCondition.ToUpper, 3) = " OR" Then
                whereCondition = whereCondition.Substring(0, whereCondition.Length - 3)
            End If

            ' With no field filled the string is empty here, so the user is warned and the grids
            ' are cleared without any query.
            If whereCondition.Trim.Length = 0 Then
                btnDiv.Visible = False
                txtPatientID.Focus()
                _grenscript.RunScript(Me, "ShowError('Warning','Please enter at least one criteria ');", False)
                grdPatients.DataSource = Nothing
                grdPatients.DataBind()
                grddummypsearch.DataSource = Nothing
                grddummypsearch.DataBind()
                Exit Sub
            End If

            ' hdnhocode is empty unless Page_Load found a recognised "from" value together with a
            ' non-empty HoCode.
            _DataTable = _RegistrationBLL.GetPatientListForRevisit(whereCondition, hdnhocode.Value)


            ' A null result and an empty result get the same handling: both grids emptied, the
            ' list area hidden, the search panel shown and a warning raised.
            If IsNothing(_DataTable) Then
                grdPatients.DataSource = Nothing
                grdPatients.DataBind()
                grddummypsearch.DataSource = Nothing
                grddummypsearch.DataBind()
                btnDiv.Visible = False
                _grenscript.RunScript(Me, "$('#PatientSearch').show();$('#ColumnDiv').hide();", True)
                _grenscript.RunScript(Me, "$('#SearchListDiv').hide();", True)
                _grenscript.RunScript(Me, "ShowError('Warning','No patient found in given criteria');", False)
                Exit Sub
            End If

            If _DataTable.Rows.Count = 0 Then
                grdPatients.DataSource = Nothing
                grdPatients.DataBind()
                grddummypsearch.DataSource = Nothing
                grddummypsearch.DataBind()
                btnDiv.Visible = False
                _grenscript.RunScript(Me, "$('#PatientSearch').show();$('#ColumnDiv').hide();", True)
                _grenscript.RunScript(Me, "$('#SearchListDiv').hide();", True)
                _grenscript.RunScript(Me, "ShowError('Warning','No patient found in given criteria');", False)
                Exit Sub
            End If

            Dim _Column As New DataColumn
            ' Rows.Count is at least one by this point, so the Else branch binds both grids to the
            ' same table and shows the result list and the view image.
            If _DataTable.Rows.Count() = 0 Then

                grdPatients.DataSource = Nothing
                grdPatients.DataBind()
                grddummypsearch.DataSource = Nothing
                grddummypsearch.DataBind()
                btnDiv.Visible = False
                _grenscript.RunScript(Me, "$('#PatientSearch').show();$('#ColumnDiv').hide();", True)
                _grenscript.RunScript(Me, "$('#SearchListDiv').hide();", True)
                _grenscript.RunScript(Me, "ShowError('Warning','No patient found in given criteria');", False)

            Else
                grdPatients.DataSource = _DataTable
                grdPatients.DataBind()
                grddummypsearch.DataSource = _DataTable
                grddummypsearch.DataBind()
                btnDiv.Visible = True
                _grenscript.RunScript(Me, " $('#imgViewSearch').show();", True)
                _grenscript.RunScript(Me, "$('#SearchListDiv').show();", True)
            End If

        Catch ex As Exception
            ' Any failure is logged and redirects to the error page. This also applies when the
            ' search runs from the export, paging or column-chooser handlers.
            _logGenFunction.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            Response.Redirect("ErrorForm.aspx?Message=Failed to Load Search.")
        Finally
            ' Disposal happens after DataBind, so the grids have already built their rows from the
            ' table.
            If Not IsNothing(_DataTable) Then
                _DataTable.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' With addScriptTag the script is deferred to jQuery's document-ready. Every call to this
    ''' method here uses the default False, so the snippet runs as soon as the block is reached.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If (addScriptTag) Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
    End Sub


    ''' <summary>
    ''' Resets every filter and sets both date fields to today in dd/MM/yyyy with the invariant
    ''' culture, matching the 'dd/MM/yyyy' mask SearchPatient passes to to_date. This makes the
    ''' default search cover the current day.
    ''' </summary>
    Protected Sub btnClear_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.ServerClick
        grdPatients.DataSource = Nothing
        grdPatients.DataBind()
        grddummypsearch.DataSource = Nothing
        grddummypsearch.DataBind()
        txtPatientID.Value = ""
        txtPatientName.Value = ""
        txtPatientID.Focus()
        txtBill.Value = ""
        txtVisit.Value = ""
        cmbDoctor.SelectedIndex = 0
        txtDOB.Value = Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        cmbCustomer.SelectedIndex = 0
        cmbInsurance.SelectedIndex = 0
        RunScript(" $('#DivPatInfo').fadeOut(1000);")
        RunScript(" $('#divdemmy').hide();SetDate();")
        txttodate.Value = Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        txttodate.Visible = True
        txtDOB.Visible = True
    End Sub

    ''' <summary>
    ''' The session check runs on every request, postbacks included, before any page work.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        _grenscript.CheckSession()

        If Not IsPostBack Then
            clearfields()
            _grenscript.RunScript(Me, "$('#imgViewSearch').hide();", True)
            Dim _SalutationBLL As New SalutationBLL
            Dim _SettingsBLL As New SettingsBLL
            Dim _BillingBLL As New BillingBLL
            Dim _DoctorBLL As DoctorBLL
            Dim _DataTable As DataTable
            Dim _salutation As DataTable
            Dim _PatientHistoryBLL As New PatientHistoryBLL
            Dim _PackageDetailsDto As PackageDetailsDto
            Dim _SettingBLL As SettingsBLL
            Dim _DoctorBLL1 As DoctorBLL
            ' Empty text and empty value, so picking this item gives a blank Value, which
            ' SearchPatient treats as no filter for that list.
            Dim li1 As New ListItem("", "")
            _DoctorBLL = New DoctorBLL
            ' Today in dd/MM/yyyy with the invariant culture, so the text matches the to_date mask
            ' used in SearchPatient whatever the server culture is.
            txtDOB.Value = Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            txttodate.Value = Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            _DataTable = _BillingBLL.GetDatatableForCustomer("")
            cmbCustomer.DataSource = _DataTable
            cmbCustomer.DataTextField = "CUC_NAME"
            cmbCustomer.DataValueField = "CU_CODE"
            cmbCustomer.DataBind()
            cmbCustomer.Items.Insert(0, li1)
            cmbCustomer.SelectedIndex = 0
            _DataTable = _SettingsBLL.GetInsurance("")
            cmbInsurance.DataSource = _DataTable
            cmbInsurance.DataTextField = "InsuranceName"
            cmbInsurance.DataValueField = "InsuranceCode"
            cmbInsurance.DataBind()
            cmbInsurance.Items.Insert(0, li1)
            cmbInsurance.SelectedIndex = 0

            ' Doctors are listed for the hospital code held in session, not for the hdnhocode
            ' value taken from the query string.
            _DataTable = _DoctorBLL.GetDoctorsForConsulting(Session("HoCode"), "")
            cmbDoctor.DataSource = _DataTable
            cmbDoctor.DataTextField = "DOC_NAME"
            cmbDoctor.DataValueField = "DO_CODE"
            cmbDoctor.DataBind()
            cmbDoctor.Items.Insert(0, li1)


            ' The query string is read only on the first request. Just four "from" values with a
            ' non-empty HoCode are copied into hidden fields; anything else leaves them blank, and
            ' postbacks rely on the hidden fields alone.
            If Request("from") = "advance" And Request("HoCode") <> "" Then
                hdnfrom.Value = Request("from")
                hdnhocode.Value = Request("HoCode")
            End If

            If Request("from") = "chartissue" And Request("HoCode") <> "" Then
                hdnfrom.Value = Request("from")
                hdnhocode.Value = Request("HoCode")
            End If

            If Request("from") = "OPVisitEntrySearch" And Request("HoCode") <> "" Then
                hdnfrom.Value = Request("from")
                hdnhocode.Value = Request("HoCode")
            End If

            If Request("from") = "casualty" And Request("HoCode") <> "" Then
                hdnfrom.Value = Request("from")
                hdnhocode.Value = Request("HoCode")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps each chooser checkbox to grid column 1 to 11 in turn and leaves column 0 alone. It then
    ''' re-runs the search so the grid is rebound with the new visibility.
    ''' </summary>
    Protected Sub btnOK_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.ServerClick

        ' This local GenFunction shadows the page field inside this handler.
        Dim _grenscript As New GenFunction
        Try
            If ptId.Checked Then
                grdPatients.Columns(1).Visible = True
            Else
                grdPatients.Columns(1).Visible = False
            End If

            If ptName.Checked Then
                grdPatients.Columns(2).Visible = True
            Else
                grdPatients.Columns(2).Visible = False
            End If

            If ptGender.Checked Then
                grdPatients.Columns(3).Visible = True
            Else
                grdPatients.Columns(3).Visible = False
            End If

            If ptDbo.Checked Then
                grdPatients.Columns(4).Visible = True
            Else
                grdPatients.Columns(4).Visible = False
            End If

            If ptAdd.Checked Then
                grdPatients.Columns(5).Visible = True
            Else
                grdPatients.Columns(5).Visible = False
            End If

            If ptPh.Checked Then
                grdPatients.Columns(6).Visible = True
            Else
                grdPatients.Columns(6).Visible = False
            End If

            If ptMob.Checked Then
                grdPatients.Columns(7).Visible = True
            Else
                grdPatients.Columns(7).Visible = False
            End If

            If ptEmail.Checked Then
                grdPatients.Columns(8).Visible = True
            Else
                grdPatients.Columns(8).Visible = False
            End If

            If ptNat.Checked Then
                grdPatients.Columns(9).Visible = True
            Else
                grdPatients.Columns(9).Visible = False
            End If

            If ptnaid.Checked Then
                grdPatients.Columns(10).Visible = True
            Else
                grdPatients.Columns(10).Visible = False
            End If

            If ptLocAdd.Checked Then
                grdPatients.Columns(11).Visible = True
            Else
                grdPatients.Columns(11).Visible = False
            End If

            ShowMessage("", True)
            SearchPatient()

        Catch ex As Exception
            _grenscript.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            Response.Redirect("ErrorForm.aspx?Message=Failed to Show Columns.")
        End Try
    End Sub
    ''' <summary>
    ''' Streams the search result as an .xls attachment by rendering grdPatients to HTML. The client
    ''' opens that HTML as a spreadsheet.
    ''' </summary>
    Protected Sub btnExportExcel_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExportExcel.ServerClick

        Dim _grenscript As New GenFunction
        Try
            Response.Clear()
            Response.Buffer = True
            Response.AddHeader("content-disposition", "attachment;filename=PatientSearchResult.xls")
            Response.Charset = ""
            Response.ContentType = "application/vnd.ms-excel"
            Dim sw As New StringWriter()
            Dim hw As New HtmlTextWriter(sw)
            ' Paging is switched off before the search runs, so the rebound grid holds every
            ' matching row rather than one page.
            grdPatients.AllowPaging = False
            SearchPatient()
            grdPatients.RenderControl(hw)
            Response.Output.Write(sw.ToString())
            Response.Flush()
            HttpContext.Current.Response.Flush()
            ' SuppressContent and CompleteRequest stop the normal page markup from being appended
            ' after the grid HTML, and they avoid the thread abort that Response.End would raise.
            HttpContext.Current.Response.SuppressContent = True
            HttpContext.Current.ApplicationInstance.CompleteRequest()
        Catch ex As Exception
            _grenscript.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            Response.Redirect("ErrorForm.aspx?Message=Failed to Save to Excel.")
        Finally

        End Try
        
    End Sub
    ''' <summary>
    ''' Left empty so that RenderControl can render grdPatients outside the page's form. The base
    ''' implementation throws when a server control is rendered outside a runat=server form.
    ''' </summary>
    Public Overrides Sub VerifyRenderingInServerForm(control As Control)
    End Sub
    ''' <summary>
    ''' Both grids move to the same page index, and the data is queried again because the table is
    ''' not kept between postbacks.
    ''' </summary>
    Protected Sub grdPatients_PageIndexChanging(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles grdPatients.PageIndexChanging
        grdPatients.PageIndex = e.NewPageIndex
        grddummypsearch.PageIndex = e.NewPageIndex
        SearchPatient()
    End Sub

End Class
