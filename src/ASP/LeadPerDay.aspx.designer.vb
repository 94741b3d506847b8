Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class sm_leadperday_aspx
        Inherits Global.SM_LeadPerDay

        Private Shared initialized As Boolean
        Private Shared fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/SM/LeadPerDay.aspx"
            If Not initialized Then
                Dim dependencies(7) As String
                dependencies(0) = "~/SM/LeadPerDay.aspx"
                dependencies(1) = "~/SM/SMHome.master"
                dependencies(2) = "~/SM/SMHome.master.vb"
                dependencies(3) = "~/UIComponents/Alerts.ascx"
                dependencies(4) = "~/UIComponents/Alerts.ascx.vb"
                dependencies(5) = "~/UIComponents/ToolBar.ascx"
                dependencies(6) = "~/UIComponents/ToolBar.ascx.vb"
                dependencies(7) = "~/SM/LeadPerDay.aspx.vb"
                fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim progress As New UpdateProgress()
            divLoadMessage = progress
            progress.TemplateControl = Me
            progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control3))
            progress.ID = "divLoadMessage"
            Return progress
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnCentralHoParam() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hdnCentralHoParam = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnCentralHoParam"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnCounterChange() As HtmlInputText
            Dim input As New HtmlInputText()
            btnCounterChange = input
            input.TemplateControl = Me
            input.ID = "btnCounterChange"
            CType(input, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnShow() As HtmlInputButton
            Dim button As New HtmlInputButton()
            btnShow = button
            button.TemplateControl = Me
            button.ID = "btnShow"
            CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(button, IAttributeAccessor).SetAttribute("tabindex", "3")
            CType(button, IAttributeAccessor).SetAttribute("style", "display:none;")
            CType(button, IAttributeAccessor).SetAttribute("type", "button")
            button.Value = "Show"
            Return button
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFdate() As HtmlInputText
            Dim input As New HtmlInputText()
            txtFdate = input
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtFdate"
            input.Name = "txtFDate"
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 70px; margin-left: 5px;")
            CType(input, IAttributeAccessor).SetAttribute("tabindex", "1")
            CType(input, IAttributeAccessor).SetAttribute("class", "datepick")
            CType(input, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearchDate() As HtmlInputButton
            Dim button As New HtmlInputButton()
            btnSearchDate = button
            CType(button, IAttributeAccessor).SetAttribute("type", "button")
            button.ID = "btnSearchDate"
            CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
            button.Value = "Show"
            CType(button, IAttributeAccessor).SetAttribute("style", "padding: 3px; margin-left: 10px;")
            Return button
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlDivHead() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            DivHead = div
            div.TemplateControl = Me
            div.ID = "DivHead"
            CType(div, IAttributeAccessor).SetAttribute("style", "margin-left: 25% !important; width: 38% !important; margin-top:-26px;")
            Dim dateInput As HtmlInputText
            Dim searchButton As HtmlInputButton
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl("                    " & vbCrLf & "                <span id="""" class="""" style=""cursor: default; margin-left: 10px; font-size: 12px; padding-right: 30px; font-weight: bold; color: black;"">Date</span>" & vbCrLf & "                "))
            dateInput = __BuildControltxtFdate()
            parser.AddParsedSubObject(dateInput)
            parser.AddParsedSubObject(New LiteralControl("                " & vbCrLf & "                "))
            searchButton = __BuildControlbtnSearchDate()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <input id=""btnNew"" class=""NewButton"" tabindex=""3"" type=""button"" value=""New Lead"" />" & vbCrLf & "            "))
            Return div
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRegDate() As HtmlInputText
            Dim input As New HtmlInputText()
            txtRegDate = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("readonly", "readonly")
            input.ID = "txtRegDate"
            CType(input, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY")
            input.MaxLength = 10
            CType(input, IAttributeAccessor).SetAttribute("class", "AppSearchText")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 40%;")
            input.Visible = False
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control4(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(22.0, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control5(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(22.0, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                        ")
            literal.SetStaticString(1, vbCrLf & "                                    ")
            AddHandler literal.DataBinding, AddressOf __DataBind__control11
            Return literal
        End Function

        Public Sub __DataBind__control11(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As IDataItemContainer
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            container = CType(target.BindingContainer, IDataItemContainer)
            ' Mono counts a GridView row's DataItemIndex from the first row of its page, not of the data.
            target.SetDataBoundString(0, System.Convert.ToString(grdPatients.PageIndex * grdPatients.PageSize + container.DataItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As Control)
            Dim literal As DataBoundLiteralControl = __BuildControl__control11()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(literal)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control10), Nothing)
            field.HeaderText = "Sl#"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As BoundField
            Dim field As New BoundField()
            field.DataField = "LDD_DATE"
            field.HeaderText = "Lead Date"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As BoundField
            Dim field As New BoundField()
            field.DataField = "ldc_no"
            field.HeaderText = "Lead#"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As BoundField
            Dim field As New BoundField()
            field.DataField = "LeadFor"
            field.HeaderText = "Lead For"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnldcslno"
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control17
            Return hidden
        End Function

        Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim container As IDataItemContainer
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(target.BindingContainer, IDataItemContainer)
            target.Value = System.Convert.ToString(Me.Eval("LDC_SLNO"), CultureInfo.CurrentCulture)
            CType(target, IAttributeAccessor).SetAttribute("data-ldcslno", System.Convert.ToString(container.DataItem("LDC_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                       <input id=""LDC_SLNO"" type=""hidden"" data-ldcslno='")
            literal.SetStaticString(1, "' class=""noclass"" />" & vbCrLf & "                                        ")
            AddHandler literal.DataBinding, AddressOf __DataBind__control18
            Return literal
        End Function

        Public Sub __DataBind__control18(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("LDC_SLNO"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As Label
            Dim nameLabel As New Label()
            nameLabel.TemplateControl = Me
            nameLabel.ApplyStyleSheetSkin(Me)
            nameLabel.ID = "LDC_PTNAME"
            nameLabel.CssClass = "spnPatientName"
            AddHandler nameLabel.DataBinding, AddressOf __DataBinding__control19
            Return nameLabel
        End Function

        Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As Label = CType(sender, Label)
            CType(target, IAttributeAccessor).SetAttribute("title", Me.Eval("SAC_ALIAS").ToString().Replace(".", "") & ". " & Me.Eval("LDC_PTNAME"))
            target.Text = System.Web.HttpUtility.HtmlEncode(Me.Eval("SAC_ALIAS").ToString().Replace(".", "") & ". " & Me.Eval("LDC_PTNAME"))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As Control)
            Dim hidden As HtmlInputHidden
            Dim literal As DataBoundLiteralControl
            Dim nameLabel As Label
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            hidden = __BuildControl__control17()
            parser.AddParsedSubObject(hidden)
            literal = __BuildControl__control18()
            parser.AddParsedSubObject(literal)
            nameLabel = __BuildControl__control19()
            parser.AddParsedSubObject(nameLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As TemplateField
            Dim field As New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control16), Nothing)
            field.HeaderText = "Name"
            __BuildControl__control20(field.HeaderStyle)
            __BuildControl__control21(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As BoundField
            Dim field As New BoundField()
            field.DataField = "LDC_LOPHONE"
            field.HeaderText = "Mobile"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As BoundField
            Dim field As New BoundField()
            field.DataField = "LDC_EMAIL"
            field.HeaderText = "Email ID"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As BoundField
            Dim field As New BoundField()
            field.DataField = "LTC_DESC"
            field.HeaderText = "Lead Type"
            field.ItemStyle.CssClass = "Title"
            field.HeaderStyle.CssClass = "Title"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As BoundField
            Dim field As New BoundField()
            field.DataField = "LDC_TITLE"
            field.HeaderText = "Lead Title"
            field.ItemStyle.CssClass = "Title"
            field.HeaderStyle.CssClass = "Title"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As BoundField
            Dim field As New BoundField()
            field.DataField = "CTC_DESC"
            field.HeaderText = "Preffered Communication"
            field.ItemStyle.CssClass = "Title"
            field.HeaderStyle.CssClass = "Title"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As BoundField
            Dim field As New BoundField()
            field.DataField = "LDD_FDATE"
            field.HeaderText = "FollowUp Date"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As BoundField
            Dim field As New BoundField()
            field.DataField = "Status"
            field.HeaderText = "Status"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.CssClass = "LdStatus "
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As BoundField
            Dim field As New BoundField()
            field.DataField = "USERNAME"
            field.HeaderText = "User"
            field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            field.ItemStyle.CssClass = "UserName"
            field.HeaderStyle.CssClass = "UserName"
            field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As DataControlFieldCollection)
            Dim serialField As TemplateField = __BuildControl__control9()
            __ctrl.Add(serialField)
            Dim leadDateField As BoundField = __BuildControl__control12()
            __ctrl.Add(leadDateField)
            Dim leadNoField As BoundField = __BuildControl__control13()
            __ctrl.Add(leadNoField)
            Dim leadForField As BoundField = __BuildControl__control14()
            __ctrl.Add(leadForField)
            Dim nameField As TemplateField = __BuildControl__control15()
            __ctrl.Add(nameField)
            Dim mobileField As BoundField = __BuildControl__control22()
            __ctrl.Add(mobileField)
            Dim emailField As BoundField = __BuildControl__control23()
            __ctrl.Add(emailField)
            Dim leadTypeField As BoundField = __BuildControl__control24()
            __ctrl.Add(leadTypeField)
            Dim leadTitleField As BoundField = __BuildControl__control25()
            __ctrl.Add(leadTitleField)
            Dim communicationField As BoundField = __BuildControl__control26()
            __ctrl.Add(communicationField)
            Dim followUpField As BoundField = __BuildControl__control27()
            __ctrl.Add(followUpField)
            Dim statusField As BoundField = __BuildControl__control28()
            __ctrl.Add(statusField)
            Dim userField As BoundField = __BuildControl__control29()
            __ctrl.Add(userField)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlgrdPatients() As GridView
            Dim grid As New GridView()
            grdPatients = grid
            grid.ApplyStyleSheetSkin(Me)
            grid.ID = "grdPatients"
            grid.CssClass = "CommonTable dataTable grdPatient"
            CType(grid, IAttributeAccessor).SetAttribute("Style", "margin-top: 0px;")
            grid.BorderStyle = BorderStyle.None
            grid.CellSpacing = 0
            grid.CellPadding = 0
            grid.AllowPaging = True
            grid.AutoGenerateColumns = False
            grid.PageSize = 10
            grid.GridLines = GridLines.None
            grid.ShowHeaderWhenEmpty = True
            grid.Width = New Unit(100.0, UnitType.Percentage)
            __BuildControl__control4(grid.RowStyle)
            __BuildControl__control5(grid.AlternatingRowStyle)
            __BuildControl__control6(grid.PagerSettings)
            __BuildControl__control7(grid.PagerStyle)
            __BuildControl__control8(grid.Columns)
            Return grid
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlDivNoData() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            DivNoData = div
            CType(div, IAttributeAccessor).SetAttribute("style", "width: 100%; margin-left: 0px; margin-top: 0px;box-sizing:border-box;")
            CType(div, IAttributeAccessor).SetAttribute("class", "")
            div.ID = "DivNoData"
            div.Visible = False
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <span style=""margin-left: 44%; font-size: medium; color:gray;"">No Leads Found</span>" & vbCrLf & "                    "))
            Return div
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSearchListDiv() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            SearchListDiv = div
            div.TemplateControl = Me
            div.ID = "SearchListDiv"
            CType(div, IAttributeAccessor).SetAttribute("style", "margin-top: 3px; height: 90%; overflow: auto; box-sizing: border-box; width: 100%; padding: 0px;")
            Dim grid As GridView
            Dim noDataDiv As HtmlGenericControl
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            grid = __BuildControlgrdPatients()
            parser.AddParsedSubObject(grid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                          "))
            noDataDiv = __BuildControlDivNoData()
            parser.AddParsedSubObject(noDataDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Return div
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltitile() As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            titile = div
            div.TemplateControl = Me
            CType(div, IAttributeAccessor).SetAttribute("class", "TitleDisplay")
            div.ID = "titile"
            CType(div, IAttributeAccessor).SetAttribute("style", "position:initial;margin-top: -2.1%; width: 100%; height:18px; margin-left: -3%;")
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "           Leads" & vbCrLf & "            <div id=""DivRightCloseButton"">" & vbCrLf & "                <img src=""../Img/whiteclose.png"" id=""btnDialogClose"" style=""margin-left: -3px; position:absolute;"" title=""Close"">" & vbCrLf & "            </div>" & vbCrLf & "        "))
            Return div
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCleanedBy() As HtmlInputText
            Dim input As New HtmlInputText()
            txtCleanedBy = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.MaxLength = 65
            input.ID = "txtCleanedBy"
            CType(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(input, IAttributeAccessor).SetAttribute("title", "Remarks")
            CType(input, IAttributeAccessor).SetAttribute("placeholder", "Remarks")
            input.Name = "txtCleanedBy"
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtEmpId() As HtmlInputText
            Dim input As New HtmlInputText()
            txtEmpId = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtEmpId"
            input.MaxLength = 100
            CType(input, IAttributeAccessor).SetAttribute("title", "Employee Name")
            CType(input, IAttributeAccessor).SetAttribute("placeholder", "Employee Name")
            input.Name = "txtEmpId"
            CType(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 100%;")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidEmployee() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidEmployee = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidEmployee"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCleanedTime() As HtmlInputText
            Dim input As New HtmlInputText()
            txtCleanedTime = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtCleanedTime"
            CType(input, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "numSlashOnly();")
            CType(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
            CType(input, IAttributeAccessor).SetAttribute("title", "Completed Time")
            CType(input, IAttributeAccessor).SetAttribute("placeholder", "Completed Time")
            input.Name = "txtCleanedTime"
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 100%")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllablreqno() As HtmlGenericControl
            Dim labelControl As New HtmlGenericControl("label")
            lablreqno = labelControl
            labelControl.TemplateControl = Me
            labelControl.ID = "lablreqno"
            CType(labelControl, IAttributeAccessor).SetAttribute("style", "font-weight: bold; color:black;width:100%;")
            Dim parser As IParserAccessor = labelControl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Return labelControl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnreqno() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hdnreqno = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnreqno"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSave() As Button
            Dim saveButton As New Button()
            btnSave = saveButton
            saveButton.TemplateControl = Me
            saveButton.ApplyStyleSheetSkin(Me)
            saveButton.ID = "btnSave"
            CType(saveButton, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(saveButton, IAttributeAccessor).SetAttribute("Style", "width: 70px;")
            saveButton.Text = "Save"
            saveButton.UseSubmitBehavior = False
            Return saveButton
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidClPlaceMain() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidClPlaceMain = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidClPlaceMain"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidClPlNoMain() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidClPlNoMain = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidClPlNoMain"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim loadMessage As UpdateProgress
            Dim empIdInput As HtmlInputText
            Dim employeeHidden As HtmlInputHidden
            Dim cleanedTimeInput As HtmlInputText
            Dim reqNoLabel As HtmlGenericControl
            Dim reqNoHidden As HtmlInputHidden
            Dim saveButton As Button
            Dim placeMainHidden, plNoMainHidden, centralHoHidden As HtmlInputHidden
            Dim counterChangeInput As HtmlInputText
            Dim showButton As HtmlInputButton
            Dim headDiv As HtmlGenericControl
            Dim regDateInput As HtmlInputText
            Dim searchListDivControl, titleDiv As HtmlGenericControl
            Dim cleanedByInput As HtmlInputText
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "               "))
            loadMessage = __BuildControldivLoadMessage()
            parser.AddParsedSubObject(loadMessage)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            centralHoHidden = __BuildControlhdnCentralHoParam()
            parser.AddParsedSubObject(centralHoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            counterChangeInput = __BuildControlbtnCounterChange()
            parser.AddParsedSubObject(counterChangeInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "           " & vbCrLf & "            "))
            showButton = __BuildControlbtnShow()
            parser.AddParsedSubObject(showButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            " & vbCrLf & "              " & vbCrLf & "            "))
            headDiv = __BuildControlDivHead()
            parser.AddParsedSubObject(headDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <heading>" & vbCrLf & "            "))
            regDateInput = __BuildControltxtRegDate()
            parser.AddParsedSubObject(regDateInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     "))
            searchListDivControl = __BuildControlSearchListDiv()
            parser.AddParsedSubObject(searchListDivControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </heading>" & vbCrLf & "            "))
            titleDiv = __BuildControltitile()
            parser.AddParsedSubObject(titleDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
            cleanedByInput = __BuildControltxtCleanedBy()
            parser.AddParsedSubObject(cleanedByInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "            <div class=""col-xs-6 col-md-6 "">" & vbCrLf & "                <b>Employee</b>" & vbCrLf & "                "))
            empIdInput = __BuildControltxtEmpId()
            parser.AddParsedSubObject(empIdInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            employeeHidden = __BuildControlhidEmployee()
            parser.AddParsedSubObject(employeeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "            </div>" & vbCrLf & "            <div class=""col-xs-6 col-md-6 "">" & vbCrLf & "                <b>Completed Time</b>" & vbCrLf & "                "))
            cleanedTimeInput = __BuildControltxtCleanedTime()
            parser.AddParsedSubObject(cleanedTimeInput)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "            <div class=""col-xs-6 col-md-6"">" & vbCrLf & "                "))
            reqNoLabel = __BuildControllablreqno()
            parser.AddParsedSubObject(reqNoLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            reqNoHidden = __BuildControlhdnreqno()
            parser.AddParsedSubObject(reqNoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "            </div>" & vbCrLf & "            <div class=""col-xs-6 col-md-6"">" & vbCrLf & "                "))
            saveButton = __BuildControlbtnSave()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            placeMainHidden = __BuildControlhidClPlaceMain()
            parser.AddParsedSubObject(placeMainHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            plNoMainHidden = __BuildControlhidClPlNoMain()
            parser.AddParsedSubObject(plNoMainHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "            </div>" & vbCrLf & "                <input type=""text"" value="""" id=""hidDataVar"" hidden/>" & vbCrLf & vbCrLf & "               " & vbCrLf & "            </div>" & vbCrLf & "            <div class=""clearfix""></div>" & vbCrLf & "            " & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatepanel1() As UpdatePanel
            Dim panel As New UpdatePanel()
            Updatepanel1 = panel
            panel.TemplateControl = Me
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control2))
            panel.ID = "Updatepanel1"
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent2(ByVal __ctrl As Control)
            Dim panel As UpdatePanel
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            panel = __BuildControlUpdatepanel1()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As sm_leadperday_aspx)
            __ctrl.Title = ""
            __ctrl.MasterPageFile = "~/SM/SMHome.master"
            Me.InitializeCulture()
            Me.AddContentTemplate("Masterhead", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlContent1)))
            Me.AddContentTemplate("DoctorContentPlaceHolder", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlContent2)))
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1413984902
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
