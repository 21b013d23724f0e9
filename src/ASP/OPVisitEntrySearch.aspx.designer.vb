Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class op_opvisitentrysearch_aspx
        Inherits Global.OP_OPVisitEntrySearch
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/OP/OPVisitEntrySearch.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/OP/OPVisitEntrySearch.aspx"
                dependencies(1) = "~/OP/OPVisitEntrySearch.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManger1() As ScriptManager
            Dim ctrl As New ScriptManager()
            ScriptManger1 = ctrl
            ctrl.ID = "ScriptManger1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdateProgess1() As UpdateProgress
            Dim ctrl As New UpdateProgress()
            UpdateProgess1 = ctrl
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            ctrl.ID = "UpdateProgess1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDOB() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtDOB = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtDOB"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            ctrl.MaxLength = 20
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 120px")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxttodate() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txttodate = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txttodate"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            ctrl.MaxLength = 20
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 120px")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtBill() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtBill = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            ctrl.Name = "txtBill"
            ctrl.ID = "txtBill"
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Bill")
            ctrl.MaxLength = 20
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 120px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtVisit() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtVisit = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            ctrl.Name = "txtVisit"
            ctrl.ID = "txtVisit"
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Visit")
            ctrl.MaxLength = 20
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event)")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 120px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientID() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtPatientID = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_single ")
            ctrl.Name = "txtPatientID"
            ctrl.ID = "txtPatientID"
            CType(ctrl, IAttributeAccessor).SetAttribute("autofocus", "")
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient ID")
            ctrl.MaxLength = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 120px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientName() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtPatientName = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_single")
            ctrl.Name = "txtPatientName"
            ctrl.ID = "txtPatientName"
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Name")
            ctrl.MaxLength = 100
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 120px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbDoctor() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            cmbDoctor = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_single2 W93")
            ctrl.ID = "cmbDoctor"
            ctrl.Name = "cmbDoctor"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Any Where")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 135px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbCustomer() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            cmbCustomer = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_single2 W93")
            ctrl.ID = "cmbCustomer"
            ctrl.Name = "cmbCustomer"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Select Customer")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 135px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbInsurance() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            cmbInsurance = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "input_single2 W93")
            ctrl.ID = "cmbInsurance"
            ctrl.Name = "cmbInsurance"
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Select Insurance")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 135px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnfrom() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnfrom = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnfrom"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnhocode() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnhocode = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnhocode"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnPatientSearch() As Button
            Dim ctrl As New Button()
            btnPatientSearch = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnPatientSearch"
            ctrl.CssClass = "NewButton"
            ctrl.AccessKey = "R"
            ctrl.Text = "Search[Alt+R]"
            ctrl.UseSubmitBehavior = True
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnClear() As HtmlButton
            Dim ctrl As New HtmlButton()
            btnClear = ctrl
            ctrl.ID = "btnClear"
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "C")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px; margin-left: 1%;")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            Clear [Alt+C]"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPatientSearch() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            PatientSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "PatientSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding:10px;box-sizing:border-box;height:100%;width:100%;")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 426, True))
            Dim dobText As HtmlInputText = Me.__BuildControltxtDOB()
            parser.AddParsedSubObject(dobText)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                         <td>To Date</td>" & vbCrLf & "                                    <td>"))
            Dim toDateText As HtmlInputText = Me.__BuildControltxttodate()
            parser.AddParsedSubObject(toDateText)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                    <td>Bill#</td>" & vbCrLf & "                                    <td>"))
            Dim billText As HtmlInputText = Me.__BuildControltxtBill()
            parser.AddParsedSubObject(billText)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                    <td>Visit #</td>" & vbCrLf & "                                    <td>"))
            Dim visitText As HtmlInputText = Me.__BuildControltxtVisit()
            parser.AddParsedSubObject(visitText)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                    <td>Patient ID</td>" & vbCrLf & "                                    <td>"))
            Dim patientIdText As HtmlInputText = Me.__BuildControltxtPatientID()
            parser.AddParsedSubObject(patientIdText)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                </tr>" & vbCrLf & "                                <tr>" & vbCrLf & "                                    <td>Patient Name</td>" & vbCrLf & "                                    <td>"))
            Dim patientNameText As HtmlInputText = Me.__BuildControltxtPatientName()
            parser.AddParsedSubObject(patientNameText)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                    <td>Doctor</td>" & vbCrLf & "                                    <td>"))
            Dim doctorSelect As HtmlSelect = Me.__BuildControlcmbDoctor()
            parser.AddParsedSubObject(doctorSelect)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                    <td>Customer</td>" & vbCrLf & "                                    <td>"))
            Dim customerSelect As HtmlSelect = Me.__BuildControlcmbCustomer()
            parser.AddParsedSubObject(customerSelect)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                                    <td>Insurance</td>" & vbCrLf & "                                    <td>"))
            Dim insuranceSelect As HtmlSelect = Me.__BuildControlcmbInsurance()
            parser.AddParsedSubObject(insuranceSelect)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(426, 765, True))
            Dim fromHidden As HtmlInputHidden = Me.__BuildControlhdnfrom()
            parser.AddParsedSubObject(fromHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim hoCodeHidden As HtmlInputHidden = Me.__BuildControlhdnhocode()
            parser.AddParsedSubObject(hoCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim searchButton As Button = Me.__BuildControlbtnPatientSearch()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(New LiteralControl("                           " & vbCrLf & "                                        "))
            Dim clearButton As HtmlButton = Me.__BuildControlbtnClear()
            parser.AddParsedSubObject(clearButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                              " & vbCrLf & "                        </div>" & vbCrLf & vbCrLf & "                    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control9
            Return ctrl
        End Function

        Public Sub __DataBind__control9(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, Convert.ToString(dataItemContainer.DataItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As Control)
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control9()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8), Nothing)
            field.HeaderText = "Sl#"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control10(field.HeaderStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As BoundField
            Dim field As New BoundField()
            field.DataField = "VS_NO"
            field.HeaderText = "Visit#"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control12(field.HeaderStyle)
            Me.__BuildControl__control13(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As BoundField
            Dim field As New BoundField()
            field.DataField = "RP_NO"
            field.HeaderText = "Bill#"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control17(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As BoundField
            Dim field As New BoundField()
            field.DataField = "VSD_DATE"
            field.HeaderText = "Visit Date"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            field.DataFormatString = "{0:dd/MM/yyyy}"
            Me.__BuildControl__control16(field.HeaderStyle)
            Me.__BuildControl__control17(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control19(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As BoundField
            Dim field As New BoundField()
            field.DataField = "RPC_CACR"
            field.HeaderText = "Type"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control19(field.HeaderStyle)
            Me.__BuildControl__control20(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control22(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control23(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As BoundField
            Dim field As New BoundField()
            field.DataField = "PT_NO"
            field.HeaderText = "Patient ID"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control22(field.HeaderStyle)
            Me.__BuildControl__control23(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnvscslno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control26
            Return ctrl
        End Function

        Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(Me.Eval("VSC_SLNO"), CultureInfo.CurrentCulture)
            CType(target, IAttributeAccessor).SetAttribute("data-vscslno", Convert.ToString(dataItemContainer.DataItem("VSC_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnrpcslno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control27
            Return ctrl
        End Function

        Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(Me.Eval("RPC_SLNO"), CultureInfo.CurrentCulture)
            CType(target, IAttributeAccessor).SetAttribute("data-rpcslno", Convert.ToString(dataItemContainer.DataItem("RPC_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As Label
            Dim ctrl As New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PTC_PTNAME"
            ctrl.CssClass = "spnPatientName"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control28
            Return ctrl
        End Function

        Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As Label = CType(sender, Label)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(Me.Eval("SAC_ALIAS").ToString().Replace(".", "") & ". " & Me.Eval("PTC_PTNAME"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control25(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                     "))
            Dim visitSlnoHidden As HtmlInputHidden = Me.__BuildControl__control26()
            parser.AddParsedSubObject(visitSlnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim billSlnoHidden As HtmlInputHidden = Me.__BuildControl__control27()
            parser.AddParsedSubObject(billSlnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim nameLabel As Label = Me.__BuildControl__control28()
            parser.AddParsedSubObject(nameLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control29(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control30(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control25), Nothing)
            field.HeaderText = "Patient Name"
            Me.__BuildControl__control29(field.HeaderStyle)
            Me.__BuildControl__control30(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control32(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control33(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As BoundField
            Dim field As New BoundField()
            field.DataField = "DOC_NAME"
            field.HeaderText = "Doctor"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control32(field.HeaderStyle)
            Me.__BuildControl__control33(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control35(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As BoundField
            Dim field As New BoundField()
            field.DataField = "USC_NAME"
            field.HeaderText = "User"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control35(field.HeaderStyle)
            Me.__BuildControl__control36(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkCancel"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "6")
            ctrl.Disabled = True
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control39
            Return ctrl
        End Function

        Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As HtmlInputCheckBox = CType(sender, HtmlInputCheckBox)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Checked = CBool(IIf(Me.Eval("VSC_CANCEL") = "C", True, False))
            target.Value = Convert.ToString(Me.Eval("VSC_CANCEL"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control38(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim cancelCheck As HtmlInputCheckBox = Me.__BuildControl__control39()
            parser.AddParsedSubObject(cancelCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control40(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control41(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control38), Nothing)
            field.HeaderText = "Cancel"
            Me.__BuildControl__control40(field.HeaderStyle)
            Me.__BuildControl__control41(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkInsured"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "6")
            ctrl.Disabled = True
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control44
            Return ctrl
        End Function

        Public Sub __DataBinding__control44(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As HtmlInputCheckBox = CType(sender, HtmlInputCheckBox)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Checked = CBool(IIf(Me.Eval("SCHEME") = "Y", True, False))
            target.Value = Convert.ToString(Me.Eval("SCHEME"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control43(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim insuredCheck As HtmlInputCheckBox = Me.__BuildControl__control44()
            parser.AddParsedSubObject(insuredCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control45(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control46(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control43), Nothing)
            field.HeaderText = "Insured"
            Me.__BuildControl__control45(field.HeaderStyle)
            Me.__BuildControl__control46(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As ImageButton
            Dim ctrl As New ImageButton()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ImageButton1"
            ctrl.CssClass = "imgPtMsg NewButton"
            ctrl.Width = New Unit(13.0, UnitType.Pixel)
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-left: 14px;margin-top: 1px;padding: 4px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("src", "../img/PatientMessages.png")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control49
            Return ctrl
        End Function

        Public Sub __DataBinding__control49(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As ImageButton = CType(sender, ImageButton)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            CType(target, IAttributeAccessor).SetAttribute("data-ptno", Convert.ToString(dataItemContainer.DataItem("PT_NO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control48(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim messageButton As ImageButton = Me.__BuildControl__control49()
            parser.AddParsedSubObject(messageButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control50(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control51(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control48), Nothing)
            field.HeaderText = "Message"
            field.Visible = True
            field.AccessibleHeaderText = "Message"
            Me.__BuildControl__control50(field.HeaderStyle)
            Me.__BuildControl__control51(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As DataControlFieldCollection)
            __ctrl.Add(Me.__BuildControl__control7())
            __ctrl.Add(Me.__BuildControl__control11())
            __ctrl.Add(Me.__BuildControl__control14())
            __ctrl.Add(Me.__BuildControl__control15())
            __ctrl.Add(Me.__BuildControl__control18())
            __ctrl.Add(Me.__BuildControl__control21())
            __ctrl.Add(Me.__BuildControl__control24())
            __ctrl.Add(Me.__BuildControl__control31())
            __ctrl.Add(Me.__BuildControl__control34())
            __ctrl.Add(Me.__BuildControl__control37())
            __ctrl.Add(Me.__BuildControl__control42())
            __ctrl.Add(Me.__BuildControl__control47())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlgrdPatients() As GridView
            Dim ctrl As New GridView()
            grdPatients = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "grdPatients"
            ctrl.CssClass = "CommonTable dataTable grdPatient"
            ctrl.BorderStyle = BorderStyle.None
            ctrl.CellSpacing = 0
            ctrl.CellPadding = 0
            ctrl.AllowPaging = True
            ctrl.AutoGenerateColumns = False
            ctrl.PageSize = 11
            ctrl.GridLines = GridLines.None
            ctrl.Width = New Unit(100.0, UnitType.Percentage)
            ctrl.AllowSorting = True
            Me.__BuildControl__control4(ctrl.PagerSettings)
            Me.__BuildControl__control5(ctrl.PagerStyle)
            Me.__BuildControl__control6(ctrl.Columns)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSearchListDiv() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            SearchListDiv = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SearchListDiv"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", " ")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", " margin-top:61px; height: 100%; " & vbCrLf & "                    overflow: auto;margin-left:1%; width:98%;")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim patientsGrid As GridView = Me.__BuildControlgrdPatients()
            parser.AddParsedSubObject(patientsGrid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnClose() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            btnClose = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "dsplay_btn_close")
            ctrl.ID = "btnClose"
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <img src=""../Img/boxclose.png"">"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptId() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptId = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptId"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptName() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptName = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptName"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptGender() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptGender = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptGender"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptDbo() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptDbo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptDbo"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptAdd() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptAdd = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptAdd"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptPh() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptPh = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptPh"
            ctrl.Checked = True
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptMob() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptMob = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptMob"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptEmail() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptEmail = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptEmail"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptEid() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptEid = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptEid"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptBg() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptBg = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptBg"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptOcu() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptOcu = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptOcu"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptRelg() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptRelg = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptRelg"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptReg() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptReg = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptReg"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptLasdoc() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptLasdoc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptLasdoc"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptLocAdd() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptLocAdd = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptLocAdd"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptNat() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptNat = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptNat"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptnaid() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptnaid = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptnaid"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptOrg() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptOrg = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptOrg"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlptmessage() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ptmessage = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ptmessage"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkGuardian() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkGuardian = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkGuardian"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "20")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnOK() As HtmlButton
            Dim ctrl As New HtmlButton()
            btnOK = ctrl
            ctrl.ID = "btnOK"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "position: absolute;" & vbCrLf & "                                        right: 10px; top: 10px; width: 50px;")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        OK" & vbCrLf & "                                    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtndivok() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("ul")
            btndivok = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btndivok"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "ftr_btn")
            ctrl.Visible = True
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                <li>" & vbCrLf & "                                    "))
            Dim okButton As HtmlButton = Me.__BuildControlbtnOK()
            parser.AddParsedSubObject(okButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </li>" & vbCrLf & "                            "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control52(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = ""
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control53(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = ""
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control54(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = ""
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control55(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control56(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        ")
            ctrl.SetStaticString(1, vbCrLf & "                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control60
            Return ctrl
        End Function

        Public Sub __DataBind__control60(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, Convert.ToString(dataItemContainer.DataItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control59(ByVal __ctrl As Control)
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control60()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control61(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control59), Nothing)
            field.HeaderText = "Sl#"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control61(field.HeaderStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control63(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control64(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As BoundField
            Dim field As New BoundField()
            field.DataField = "VS_NO"
            field.HeaderText = "Visit#"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control63(field.HeaderStyle)
            Me.__BuildControl__control64(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control65() As BoundField
            Dim field As New BoundField()
            field.DataField = "RP_NO"
            field.HeaderText = "Bill#"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control67(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control68(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As BoundField
            Dim field As New BoundField()
            field.DataField = "VSD_DATE"
            field.HeaderText = "Visit Date"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            field.DataFormatString = "{0:dd/MM/yyyy}"
            Me.__BuildControl__control67(field.HeaderStyle)
            Me.__BuildControl__control68(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control70(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control71(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As BoundField
            Dim field As New BoundField()
            field.DataField = "RPC_CACR"
            field.HeaderText = "Type"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control70(field.HeaderStyle)
            Me.__BuildControl__control71(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control73(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control74(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As BoundField
            Dim field As New BoundField()
            field.DataField = "PT_NO"
            field.HeaderText = "Patient No"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control73(field.HeaderStyle)
            Me.__BuildControl__control74(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control77() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnvscslno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control77
            Return ctrl
        End Function

        Public Sub __DataBinding__control77(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(Me.Eval("VSC_SLNO"), CultureInfo.CurrentCulture)
            CType(target, IAttributeAccessor).SetAttribute("data-vscslno", Convert.ToString(dataItemContainer.DataItem("VSC_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnrpcslno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control78
            Return ctrl
        End Function

        Public Sub __DataBinding__control78(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(Me.Eval("RPC_SLNO"), CultureInfo.CurrentCulture)
            CType(target, IAttributeAccessor).SetAttribute("data-rpcslno", Convert.ToString(dataItemContainer.DataItem("RPC_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control79() As Label
            Dim ctrl As New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PTC_PTNAME"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control79
            Return ctrl
        End Function

        Public Sub __DataBinding__control79(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As Label = CType(sender, Label)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Text = Convert.ToString(Me.Eval("SAC_ALIAS").ToString().Replace(".", "") & ". " & Me.Eval("PTC_PTNAME"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control76(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                     "))
            Dim visitSlnoHidden As HtmlInputHidden = Me.__BuildControl__control77()
            parser.AddParsedSubObject(visitSlnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim billSlnoHidden As HtmlInputHidden = Me.__BuildControl__control78()
            parser.AddParsedSubObject(billSlnoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim nameLabel As Label = Me.__BuildControl__control79()
            parser.AddParsedSubObject(nameLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control80(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control81(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control75() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control76), Nothing)
            field.HeaderText = "Name"
            Me.__BuildControl__control80(field.HeaderStyle)
            Me.__BuildControl__control81(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control83(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control84(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control82() As BoundField
            Dim field As New BoundField()
            field.DataField = "DOC_NAME"
            field.HeaderText = "Doctor"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control83(field.HeaderStyle)
            Me.__BuildControl__control84(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control86(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control87(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control85() As BoundField
            Dim field As New BoundField()
            field.DataField = "USC_NAME"
            field.HeaderText = "User"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Me.__BuildControl__control86(field.HeaderStyle)
            Me.__BuildControl__control87(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control90() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkCancel"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "6")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control90
            Return ctrl
        End Function

        Public Sub __DataBinding__control90(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As HtmlInputCheckBox = CType(sender, HtmlInputCheckBox)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Checked = CBool(IIf(Me.Eval("VSC_CANCEL") = "Y", True, False))
            target.Value = Convert.ToString(Me.Eval("VSC_CANCEL"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control89(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim cancelCheck As HtmlInputCheckBox = Me.__BuildControl__control90()
            parser.AddParsedSubObject(cancelCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control91(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control92(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control88() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control89), Nothing)
            field.HeaderText = "Cancel"
            Me.__BuildControl__control91(field.HeaderStyle)
            Me.__BuildControl__control92(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control95() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkInsured"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;")
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "6")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control95
            Return ctrl
        End Function

        Public Sub __DataBinding__control95(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As HtmlInputCheckBox = CType(sender, HtmlInputCheckBox)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Checked = CBool(IIf(Me.Eval("SCHEME") = "Y", True, False))
            target.Value = Convert.ToString(Me.Eval("SCHEME"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control94(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim insuredCheck As HtmlInputCheckBox = Me.__BuildControl__control95()
            parser.AddParsedSubObject(insuredCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control96(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control97(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control93() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control94), Nothing)
            field.HeaderText = "Insured"
            Me.__BuildControl__control96(field.HeaderStyle)
            Me.__BuildControl__control97(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control100() As ImageButton
            Dim ctrl As New ImageButton()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ImageButton1"
            ctrl.CssClass = "imgPtMsg NewButton"
            ctrl.Width = New Unit(16.0, UnitType.Pixel)
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-left: 14px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("src", "../img/PatientMessages.png")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control100
            Return ctrl
        End Function

        Public Sub __DataBinding__control100(ByVal sender As Object, ByVal e As EventArgs)
            Dim dataItemContainer As IDataItemContainer
            Dim target As ImageButton = CType(sender, ImageButton)
            dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            CType(target, IAttributeAccessor).SetAttribute("data-ptno", Convert.ToString(dataItemContainer.DataItem("PT_NO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control99(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim messageButton As ImageButton = Me.__BuildControl__control100()
            parser.AddParsedSubObject(messageButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control101(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control102(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "PInfoTd"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control98() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control99), Nothing)
            field.HeaderText = "Message"
            field.Visible = True
            field.AccessibleHeaderText = "Message"
            Me.__BuildControl__control101(field.HeaderStyle)
            Me.__BuildControl__control102(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control57(ByVal __ctrl As DataControlFieldCollection)
            __ctrl.Add(Me.__BuildControl__control58())
            __ctrl.Add(Me.__BuildControl__control62())
            __ctrl.Add(Me.__BuildControl__control65())
            __ctrl.Add(Me.__BuildControl__control66())
            __ctrl.Add(Me.__BuildControl__control69())
            __ctrl.Add(Me.__BuildControl__control72())
            __ctrl.Add(Me.__BuildControl__control75())
            __ctrl.Add(Me.__BuildControl__control82())
            __ctrl.Add(Me.__BuildControl__control85())
            __ctrl.Add(Me.__BuildControl__control88())
            __ctrl.Add(Me.__BuildControl__control93())
            __ctrl.Add(Me.__BuildControl__control98())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlgrddummypsearch() As GridView
            Dim ctrl As New GridView()
            grddummypsearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "grddummypsearch"
            ctrl.CssClass = "CommonTable dataTable"
            ctrl.BorderStyle = BorderStyle.None
            ctrl.CellSpacing = 0
            ctrl.CellPadding = 4
            ctrl.AllowPaging = True
            ctrl.AutoGenerateColumns = False
            ctrl.PageSize = 10
            ctrl.GridLines = GridLines.None
            ctrl.Width = New Unit(100.0, UnitType.Percentage)
            ctrl.Height = New Unit(400.0, UnitType.Pixel)
            ctrl.Visible = False
            Me.__BuildControl__control52(ctrl.AlternatingRowStyle)
            Me.__BuildControl__control53(ctrl.RowStyle)
            Me.__BuildControl__control54(ctrl.HeaderStyle)
            Me.__BuildControl__control55(ctrl.PagerSettings)
            Me.__BuildControl__control56(ctrl.PagerStyle)
            Me.__BuildControl__control57(ctrl.Columns)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim patientSearchDiv As HtmlGenericControl = Me.__BuildControlPatientSearch()
            parser.AddParsedSubObject(patientSearchDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <!--Start of Search Div-->" & vbCrLf & "                    "))
            Dim searchListDivCtrl As HtmlGenericControl = Me.__BuildControlSearchListDiv()
            parser.AddParsedSubObject(searchListDivCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1191, 306, True))
            Dim closeDiv As HtmlGenericControl = Me.__BuildControlbtnClose()
            parser.AddParsedSubObject(closeDiv)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1497, 290, True))
            Dim idCheck As HtmlInputCheckBox = Me.__BuildControlptId()
            parser.AddParsedSubObject(idCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Patient ID" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim nameCheck As HtmlInputCheckBox = Me.__BuildControlptName()
            parser.AddParsedSubObject(nameCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Patient Name" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim genderCheck As HtmlInputCheckBox = Me.__BuildControlptGender()
            parser.AddParsedSubObject(genderCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Gender" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim dobCheck As HtmlInputCheckBox = Me.__BuildControlptDbo()
            parser.AddParsedSubObject(dobCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    D.O.B" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim addressCheck As HtmlInputCheckBox = Me.__BuildControlptAdd()
            parser.AddParsedSubObject(addressCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Address" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim phoneCheck As HtmlInputCheckBox = Me.__BuildControlptPh()
            parser.AddParsedSubObject(phoneCheck)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1787, 304, True))
            Dim mobileCheck As HtmlInputCheckBox = Me.__BuildControlptMob()
            parser.AddParsedSubObject(mobileCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Mobile" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim emailCheck As HtmlInputCheckBox = Me.__BuildControlptEmail()
            parser.AddParsedSubObject(emailCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Email" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim employeeIdCheck As HtmlInputCheckBox = Me.__BuildControlptEid()
            parser.AddParsedSubObject(employeeIdCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Employee ID" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim bloodGroupCheck As HtmlInputCheckBox = Me.__BuildControlptBg()
            parser.AddParsedSubObject(bloodGroupCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Blood Group" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim occupationCheck As HtmlInputCheckBox = Me.__BuildControlptOcu()
            parser.AddParsedSubObject(occupationCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Occupation" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim religionCheck As HtmlInputCheckBox = Me.__BuildControlptRelg()
            parser.AddParsedSubObject(religionCheck)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2091, 307, True))
            Dim regionCheck As HtmlInputCheckBox = Me.__BuildControlptReg()
            parser.AddParsedSubObject(regionCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Region" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim lastDoctorCheck As HtmlInputCheckBox = Me.__BuildControlptLasdoc()
            parser.AddParsedSubObject(lastDoctorCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Last Visited Doctor" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim localAddressCheck As HtmlInputCheckBox = Me.__BuildControlptLocAdd()
            parser.AddParsedSubObject(localAddressCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Local Address" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim nationalityCheck As HtmlInputCheckBox = Me.__BuildControlptNat()
            parser.AddParsedSubObject(nationalityCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Nationality" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim nationalIdCheck As HtmlInputCheckBox = Me.__BuildControlptnaid()
            parser.AddParsedSubObject(nationalIdCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    National ID" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim organisationCheck As HtmlInputCheckBox = Me.__BuildControlptOrg()
            parser.AddParsedSubObject(organisationCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    Organisation" & vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
            Dim messageCheck As HtmlInputCheckBox = Me.__BuildControlptmessage()
            parser.AddParsedSubObject(messageCheck)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2398, 283, True))
            Dim guardianCheck As HtmlInputCheckBox = Me.__BuildControlchkGuardian()
            parser.AddParsedSubObject(guardianCheck)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2681, 569, True))
            Dim okList As HtmlGenericControl = Me.__BuildControlbtndivok()
            parser.AddParsedSubObject(okList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        " & vbCrLf & "                    </div>" & vbCrLf & "                    " & vbCrLf & "                    "))
            Dim dummyGrid As GridView = Me.__BuildControlgrddummypsearch()
            parser.AddParsedSubObject(dummyGrid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control104() As AsyncPostBackTrigger
            Dim trigger As New AsyncPostBackTrigger()
            trigger.ControlID = "btnPatientSearch"
            trigger.EventName = "Click"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control105() As AsyncPostBackTrigger
            Dim trigger As New AsyncPostBackTrigger()
            trigger.ControlID = "btnClear"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control103(ByVal __ctrl As UpdatePanelTriggerCollection)
            __ctrl.Add(Me.__BuildControl__control104())
            __ctrl.Add(Me.__BuildControl__control105())
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            UpdatePanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
            ctrl.ID = "UpdatePanel1"
            ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            Me.__BuildControl__control103(ctrl.Triggers)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnViewColumn() As HtmlButton
            Dim ctrl As New HtmlButton()
            btnViewColumn = ctrl
            ctrl.ID = "btnViewColumn"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            Change Column Visibility"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnExportExcel() As HtmlButton
            Dim ctrl As New HtmlButton()
            btnExportExcel = ctrl
            ctrl.ID = "btnExportExcel"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            Export to Excel" & vbCrLf & "                        "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnDiv() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("ul")
            btnDiv = ctrl
            ctrl.ID = "btnDiv"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: -11px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "ftr_btn")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <li>" & vbCrLf & "                        "))
            Dim viewColumnButton As HtmlButton = Me.__BuildControlbtnViewColumn()
            parser.AddParsedSubObject(viewColumnButton)
            parser.AddParsedSubObject(New LiteralControl("</li>" & vbCrLf & "                    <li>" & vbCrLf & "                        "))
            Dim exportButton As HtmlButton = Me.__BuildControlbtnExportExcel()
            parser.AddParsedSubObject(exportButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </li>" & vbCrLf & "                "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivdemmy() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("div")
            divdemmy = ctrl
            ctrl.ID = "divdemmy"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "ToolDiv")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "position: fixed;" & vbCrLf & "                bottom: -4px; left: 0px; width: 100%; padding: 10px; margin-top: 12px; height: 20px;" & vbCrLf & "                display: none;")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim buttonList As HtmlGenericControl = Me.__BuildControlbtnDiv()
            parser.AddParsedSubObject(buttonList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlfrmPatientSearch() As HtmlForm
            Dim ctrl As New HtmlForm()
            frmPatientSearch = ctrl
            ctrl.ID = "frmPatientSearch"
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim scriptManagerCtrl As ScriptManager = Me.__BuildControlScriptManger1()
            parser.AddParsedSubObject(scriptManagerCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim progressCtrl As UpdateProgress = Me.__BuildControlUpdateProgess1()
            parser.AddParsedSubObject(progressCtrl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3250, 410, True))
            Dim panelCtrl As UpdatePanel = Me.__BuildControlUpdatePanel1()
            parser.AddParsedSubObject(panelCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim toolDiv As HtmlGenericControl = Me.__BuildControldivdemmy()
            parser.AddParsedSubObject(toolDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>   " & vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As op_opvisitentrysearch_aspx)
            Me.InitializeCulture()
            __ctrl.EnableEventValidation = False
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3660, 15445, True))
            Dim form As HtmlForm = Me.__BuildControlfrmPatientSearch()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 969003108
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
