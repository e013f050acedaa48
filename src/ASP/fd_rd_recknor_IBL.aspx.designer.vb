Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class fd_rd_recknor_ibl_aspx
        Inherits Global.fd_rd_recknor_IBL

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/fd_rd_recknor_IBL.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(9) As String
                dependencies(0) = "~/UserControls/VerticalMenu.ascx"
                dependencies(1) = "~/fd_rd_recknor_IBL.aspx.vb"
                dependencies(2) = "~/fd_rd_recknor_IBL.aspx"
                dependencies(3) = "~/HelpDesk.master"
                dependencies(4) = "~/UserControls/HorizontalMenu.ascx"
                dependencies(5) = "~/UserControls/HorizontalMenu.ascx.vb"
                dependencies(6) = "~/UserControls/VerticalMenu.ascx.vb"
                dependencies(7) = "~/UserControls/PELRAVIADatePicker.ascx.vb"
                dependencies(8) = "~/UserControls/PelraviaDatePicker.ascx"
                dependencies(9) = "~/HelpDesk.master.vb"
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
        Private Function __BuildControl__control3() As ListItem
            Dim item As New ListItem()
            item.Selected = True
            item.Text = "Fixed Deposit"
            item.Value = "75"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As ListItem
            Dim item As New ListItem()
            item.Text = "Recurring Deposit"
            item.Value = "77"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As ListItemCollection)
            Dim fixedItem As ListItem = __BuildControl__control3()
            __ctrl.Add(fixedItem)
            Dim recurringItem As ListItem = __BuildControl__control4()
            __ctrl.Add(recurringItem)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxAccountTypeCode() As DropDownList
            Dim dropDown As New DropDownList()
            uxAccountTypeCode = dropDown
            dropDown.ApplyStyleSheetSkin(Me)
            dropDown.ID = "uxAccountTypeCode"
            dropDown.CssClass = "form-control"
            dropDown.AutoPostBack = True
            dropDown.Width = New Unit(200.0R, UnitType.Pixel)
            __BuildControl__control2(dropDown.Items)
            Return dropDown
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxInterestCalculationMethodLiteral() As Literal
            Dim literal As New Literal()
            uxInterestCalculationMethodLiteral = literal
            literal.ID = "uxInterestCalculationMethodLiteral"
            literal.Text = "Interest Calculation Method:"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("class", "bold")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 145px")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim methodLiteral As Literal = __BuildControluxInterestCalculationMethodLiteral()
            parser.AddParsedSubObject(methodLiteral)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As ListItem
            Dim item As New ListItem()
            item.Text = "Simple To Principal"
            item.Value = "271"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As ListItem
            Dim item As New ListItem()
            item.Text = "Simple To Payable"
            item.Value = "272"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As ListItem
            Dim item As New ListItem()
            item.Text = "Compound To Principal"
            item.Value = "273"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As ListItem
            Dim item As New ListItem()
            item.Text = "Compound To Payable"
            item.Value = "274"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As ListItem
            Dim item As New ListItem()
            item.Text = "Recurring Simple To Account"
            item.Value = "275"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As ListItem
            Dim item As New ListItem()
            item.Text = "Recurring Discounted To Account"
            item.Value = "276"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As ListItem
            Dim item As New ListItem()
            item.Text = "MONEY Multiplying"
            item.Value = "277"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As ListItemCollection)
            Dim simpleToPrincipal As ListItem = __BuildControl__control10()
            __ctrl.Add(simpleToPrincipal)
            Dim simpleToPayable As ListItem = __BuildControl__control11()
            __ctrl.Add(simpleToPayable)
            Dim compoundToPrincipal As ListItem = __BuildControl__control12()
            __ctrl.Add(compoundToPrincipal)
            Dim compoundToPayable As ListItem = __BuildControl__control13()
            __ctrl.Add(compoundToPayable)
            Dim recurringSimple As ListItem = __BuildControl__control14()
            __ctrl.Add(recurringSimple)
            Dim recurringDiscounted As ListItem = __BuildControl__control15()
            __ctrl.Add(recurringDiscounted)
            Dim moneyMultiplying As ListItem = __BuildControl__control16()
            __ctrl.Add(moneyMultiplying)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxInterestCalculationMethod() As DropDownList
            Dim dropDown As New DropDownList()
            uxInterestCalculationMethod = dropDown
            dropDown.ApplyStyleSheetSkin(Me)
            dropDown.ID = "uxInterestCalculationMethod"
            dropDown.CssClass = "form-control"
            dropDown.AppendDataBoundItems = True
            dropDown.AutoPostBack = True
            dropDown.Width = New Unit(200.0R, UnitType.Pixel)
            __BuildControl__control9(dropDown.Items)
            Return dropDown
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 153px")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim methodList As DropDownList = __BuildControluxInterestCalculationMethod()
            parser.AddParsedSubObject(methodList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxvReqInterestCalculationMethod() As RequiredFieldValidator
            Dim validator As New RequiredFieldValidator()
            uxvReqInterestCalculationMethod = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "uxvReqInterestCalculationMethod"
            validator.ControlToValidate = "uxInterestCalculationMethod"
            validator.Display = ValidatorDisplay.Static
            validator.ErrorMessage = "*"
            validator.InitialValue = "--Select--"
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "width: 24px")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim methodValidator As RequiredFieldValidator = __BuildControluxvReqInterestCalculationMethod()
            parser.AddParsedSubObject(methodValidator)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFdShowMaturityByScheme() As CheckBox
            Dim checkBox As New CheckBox()
            uxFdShowMaturityByScheme = checkBox
            checkBox.ApplyStyleSheetSkin(Me)
            checkBox.ID = "uxFdShowMaturityByScheme"
            checkBox.AutoPostBack = True
            checkBox.Text = "Show Available Scheme(s)?"
            checkBox.TextAlign = TextAlign.Left
            Return checkBox
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("class", "bold")
            cell.ColSpan = 3
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim schemeCheckBox As CheckBox = __BuildControluxFdShowMaturityByScheme()
            parser.AddParsedSubObject(schemeCheckBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            Return cell
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = __BuildControl__control7()
            __ctrl.Add(labelCell)
            Dim listCell As HtmlTableCell = __BuildControl__control8()
            __ctrl.Add(listCell)
            Dim validatorCell As HtmlTableCell = __BuildControl__control17()
            __ctrl.Add(validatorCell)
            Dim schemeCell As HtmlTableCell = __BuildControl__control18()
            __ctrl.Add(schemeCell)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlTableRow
            Dim row As New HtmlTableRow()
            CType(row, IAttributeAccessor).SetAttribute("class", "bg1")
            row.Visible = False
            __BuildControl__control6(row.Cells)
            Return row
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFDAmountLiteral() As Literal
            Dim literal As New Literal()
            uxFDAmountLiteral = literal
            literal.ID = "uxFDAmountLiteral"
            literal.Text = "FD Amount:"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFdAmount() As TextBox
            Dim textBox As New TextBox()
            uxFdAmount = textBox
            textBox.ApplyStyleSheetSkin(Me)
            textBox.ID = "uxFdAmount"
            textBox.CssClass = "form-control"
            textBox.MaxLength = 15
            Return textBox
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxvFDAmount() As RequiredFieldValidator
            Dim validator As New RequiredFieldValidator()
            uxvFDAmount = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "uxvFDAmount"
            validator.ControlToValidate = "uxFdAmount"
            validator.Display = ValidatorDisplay.Static
            validator.ErrorMessage = "*"
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFdAmountRegExp() As RegularExpressionValidator
            Dim validator As New RegularExpressionValidator()
            uxFdAmountRegExp = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "uxFdAmountRegExp"
            validator.ControlToValidate = "uxFdAmount"
            validator.Display = ValidatorDisplay.Static
            validator.ErrorMessage = "*"
            validator.ValidationExpression = "^\d{1,15}(\.\d{1,4})?$"
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFdFromDateLiteral() As Literal
            Dim literal As New Literal()
            uxFdFromDateLiteral = literal
            literal.ID = "uxFdFromDateLiteral"
            literal.Text = "From Date:"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFdFromDate() As usercontrols_tssipldatepicker_ascx
            Dim datePicker As New usercontrols_tssipldatepicker_ascx()
            uxFdFromDate = datePicker
            datePicker.InitializeAsUserControl(Me.Page)
            datePicker.ID = "uxFdFromDate"
            datePicker.ErrorMessage = "Select From Date"
            datePicker.RequiredField = True
            Return datePicker
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFdPeriodLiteral() As Literal
            Dim literal As New Literal()
            uxFdPeriodLiteral = literal
            literal.ID = "uxFdPeriodLiteral"
            literal.Text = "Period:"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFdPeriod() As TextBox
            Dim textBox As New TextBox()
            uxFdPeriod = textBox
            textBox.ApplyStyleSheetSkin(Me)
            textBox.ID = "uxFdPeriod"
            textBox.CssClass = "form-control"
            textBox.MaxLength = 10
            Return textBox
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxvReqFdPeriod() As RequiredFieldValidator
            Dim validator As New RequiredFieldValidator()
            uxvReqFdPeriod = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "uxvReqFdPeriod"
            validator.ControlToValidate = "uxFdPeriod"
            validator.Display = ValidatorDisplay.Static
            validator.ErrorMessage = "*"
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxvRegFdPeriod() As RegularExpressionValidator
            Dim validator As New RegularExpressionValidator()
            uxvRegFdPeriod = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "uxvRegFdPeriod"
            validator.ControlToValidate = "uxFdPeriod"
            validator.Display = ValidatorDisplay.Static
            validator.ErrorMessage = "*"
            validator.ValidationExpression = "^\d+$"
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFdPeriodUnitLiteral() As Literal
            Dim literal As New Literal()
            uxFdPeriodUnitLiteral = literal
            literal.ID = "uxFdPeriodUnitLiteral"
            literal.Text = "Period Unit:"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As ListItem
            Dim item As New ListItem()
            item.Selected = True
            item.Text = "Months"
            item.Value = "69"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As ListItem
            Dim item As New ListItem()
            item.Text = "Days"
            item.Value = "68"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control19(ByVal __ctrl As ListItemCollection)
            Dim monthsItem As ListItem = __BuildControl__control20()
            __ctrl.Add(monthsItem)
            Dim daysItem As ListItem = __BuildControl__control21()
            __ctrl.Add(daysItem)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFdPeriodUnit() As DropDownList
            Dim dropDown As New DropDownList()
            uxFdPeriodUnit = dropDown
            dropDown.ApplyStyleSheetSkin(Me)
            dropDown.ID = "uxFdPeriodUnit"
            dropDown.CssClass = "form-control"
            __BuildControl__control19(dropDown.Items)
            Return dropDown
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxvPeriodUnit() As RequiredFieldValidator
            Dim validator As New RequiredFieldValidator()
            uxvPeriodUnit = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "uxvPeriodUnit"
            validator.ControlToValidate = "uxFdPeriodUnit"
            validator.Display = ValidatorDisplay.Static
            validator.ErrorMessage = "*"
            validator.InitialValue = "--Select--"
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFdInterestRateLiteral() As Literal
            Dim literal As New Literal()
            uxFdInterestRateLiteral = literal
            literal.ID = "uxFdInterestRateLiteral"
            literal.Text = "Interest Rate:"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFdInterestRate() As TextBox
            Dim textBox As New TextBox()
            uxFdInterestRate = textBox
            textBox.ApplyStyleSheetSkin(Me)
            textBox.ID = "uxFdInterestRate"
            textBox.CssClass = "form-control"
            textBox.MaxLength = 5
            Return textBox
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxvReqFdInterestRate() As RequiredFieldValidator
            Dim validator As New RequiredFieldValidator()
            uxvReqFdInterestRate = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "uxvReqFdInterestRate"
            validator.ControlToValidate = "uxFdInterestRate"
            validator.Display = ValidatorDisplay.Static
            validator.ErrorMessage = "*"
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxvRegFdInterestRate() As RegularExpressionValidator
            Dim validator As New RegularExpressionValidator()
            uxvRegFdInterestRate = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "uxvRegFdInterestRate"
            validator.ControlToValidate = "uxFdInterestRate"
            validator.Display = ValidatorDisplay.Static
            validator.ErrorMessage = "*"
            validator.ValidationExpression = "^\d{1,15}(\.\d{1,4})?$"
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFrequencyLiteral() As Literal
            Dim literal As New Literal()
            uxFrequencyLiteral = literal
            literal.ID = "uxFrequencyLiteral"
            literal.Text = "Payment Frequency:"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As ListItem
            Dim item As New ListItem()
            item.Selected = True
            item.Value = "71"
            item.Text = "Monthly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As ListItem
            Dim item As New ListItem()
            item.Value = "72"
            item.Text = "Quarterly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As ListItem
            Dim item As New ListItem()
            item.Value = "73"
            item.Text = "Half Yearly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As ListItem
            Dim item As New ListItem()
            item.Value = "74"
            item.Text = "Yearly"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control22(ByVal __ctrl As ListItemCollection)
            Dim monthlyItem As ListItem = __BuildControl__control23()
            __ctrl.Add(monthlyItem)
            Dim quarterlyItem As ListItem = __BuildControl__control24()
            __ctrl.Add(quarterlyItem)
            Dim halfYearlyItem As ListItem = __BuildControl__control25()
            __ctrl.Add(halfYearlyItem)
            Dim yearlyItem As ListItem = __BuildControl__control26()
            __ctrl.Add(yearlyItem)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFrequency() As DropDownList
            Dim dropDown As New DropDownList()
            uxFrequency = dropDown
            dropDown.ApplyStyleSheetSkin(Me)
            dropDown.ID = "uxFrequency"
            __BuildControl__control22(dropDown.Items)
            Return dropDown
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFinish() As Button
            Dim button As New Button()
            uxFinish = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "uxFinish"
            button.Text = "Finish"
            button.CssClass = "btn btn-default"
            Return button
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxCancel() As Button
            Dim button As New Button()
            uxCancel = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "uxCancel"
            button.CssClass = "btn btn-default"
            button.Text = "Cancel"
            button.CausesValidation = False
            Return button
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxInterestAmountlbl() As Literal
            Dim literal As New Literal()
            uxInterestAmountlbl = literal
            literal.ID = "uxInterestAmountlbl"
            literal.Text = "Interest Amount:"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxInterestAmountlbl0() As Literal
            Dim literal As New Literal()
            uxInterestAmountlbl0 = literal
            literal.ID = "uxInterestAmountlbl0"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxMaturityAmountlbl() As Literal
            Dim literal As New Literal()
            uxMaturityAmountlbl = literal
            literal.ID = "uxMaturityAmountlbl"
            literal.Text = "Maturity Amount  :"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxMaturityAmountlbl0() As Literal
            Dim literal As New Literal()
            uxMaturityAmountlbl0 = literal
            literal.ID = "uxMaturityAmountlbl0"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxPanel1() As Panel
            Dim panel As New Panel()
            uxPanel1 = panel
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "uxPanel1"
            panel.BorderStyle = BorderStyle.Solid
            panel.BorderWidth = New Unit(1.0R, UnitType.Pixel)
            panel.Width = New Unit(90.0R, UnitType.Percentage)
            Dim parser As IParserAccessor = panel
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 349, True))
            Dim interestLabel As Literal = __BuildControluxInterestAmountlbl()
            parser.AddParsedSubObject(interestLabel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(349, 261, True))
            Dim interestValue As Literal = __BuildControluxInterestAmountlbl0()
            parser.AddParsedSubObject(interestValue)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(610, 261, True))
            Dim maturityLabel As Literal = __BuildControluxMaturityAmountlbl()
            parser.AddParsedSubObject(maturityLabel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(871, 261, True))
            Dim maturityValue As Literal = __BuildControluxMaturityAmountlbl0()
            parser.AddParsedSubObject(maturityValue)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1132, 290, True))
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As BoundField
            Dim field As New BoundField()
            field.DataField = "Name"
            field.HtmlEncode = False
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As BoundField
            Dim field As New BoundField()
            field.DataField = "Value"
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control27(ByVal __ctrl As DataControlFieldCollection)
            Dim nameField As BoundField = __BuildControl__control28()
            __ctrl.Add(nameField)
            Dim valueField As BoundField = __BuildControl__control29()
            __ctrl.Add(valueField)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxFD() As GridView
            Dim grid As New GridView()
            uxFD = grid
            grid.ApplyStyleSheetSkin(Me)
            grid.ID = "uxFD"
            grid.AutoGenerateColumns = False
            grid.Width = New Unit(80.0R, UnitType.Percentage)
            __BuildControl__control27(grid.Columns)
            Return grid
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxMaturityAmountlbl1() As Literal
            Dim literal As New Literal()
            uxMaturityAmountlbl1 = literal
            literal.ID = "uxMaturityAmountlbl1"
            literal.Text = "Maturity Amount  :"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxMaturityAmountlbl2() As Literal
            Dim literal As New Literal()
            uxMaturityAmountlbl2 = literal
            literal.ID = "uxMaturityAmountlbl2"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxPanelRD() As Panel
            Dim panel As New Panel()
            uxPanelRD = panel
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "uxPanelRD"
            panel.BorderStyle = BorderStyle.Solid
            panel.BorderWidth = New Unit(1.0R, UnitType.Pixel)
            panel.Width = New Unit(90.0R, UnitType.Percentage)
            Dim parser As IParserAccessor = panel
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1422, 317, True))
            Dim maturityLabel As Literal = __BuildControluxMaturityAmountlbl1()
            parser.AddParsedSubObject(maturityLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                    "))
            Dim maturityValue As Literal = __BuildControluxMaturityAmountlbl2()
            parser.AddParsedSubObject(maturityValue)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1739, 777, True))
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxPanelMain() As Panel
            Dim panel As New Panel()
            uxPanelMain = panel
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "uxPanelMain"
            Dim parser As IParserAccessor = panel
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2516, 1021, True))
            Dim accountTypeCode As DropDownList = __BuildControluxAccountTypeCode()
            parser.AddParsedSubObject(accountTypeCode)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3537, 470, True))
            Dim methodRow As HtmlTableRow = __BuildControl__control5()
            parser.AddParsedSubObject(methodRow)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    <tr class=""bg2"">" & vbCrLf & "                                                        <td class=""bold"" style=""width: 145px"">" & vbCrLf & "                                                            "))
            Dim amountLiteral As Literal = __BuildControluxFDAmountLiteral()
            parser.AddParsedSubObject(amountLiteral)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 153px"">" & vbCrLf & "                                                            "))
            Dim amountTextBox As TextBox = __BuildControluxFdAmount()
            parser.AddParsedSubObject(amountTextBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 24px"">" & vbCrLf & "                                                            "))
            Dim amountRequired As RequiredFieldValidator = __BuildControluxvFDAmount()
            parser.AddParsedSubObject(amountRequired)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim amountRegExp As RegularExpressionValidator = __BuildControluxFdAmountRegExp()
            parser.AddParsedSubObject(amountRegExp)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td class=""bold"" style=""width: 105px"">" & vbCrLf & "                                                            "))
            Dim fromDateLiteral As Literal = __BuildControluxFdFromDateLiteral()
            parser.AddParsedSubObject(fromDateLiteral)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td colspan=""2"">" & vbCrLf & "                                                            "))
            Dim fromDate As usercontrols_tssipldatepicker_ascx = __BuildControluxFdFromDate()
            parser.AddParsedSubObject(fromDate)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4007, 350, True))
            Dim periodLiteral As Literal = __BuildControluxFdPeriodLiteral()
            parser.AddParsedSubObject(periodLiteral)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 153px"">" & vbCrLf & "                                                            "))
            Dim periodTextBox As TextBox = __BuildControluxFdPeriod()
            parser.AddParsedSubObject(periodTextBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 24px"">" & vbCrLf & "                                                            "))
            Dim periodRequired As RequiredFieldValidator = __BuildControluxvReqFdPeriod()
            parser.AddParsedSubObject(periodRequired)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim periodRegExp As RegularExpressionValidator = __BuildControluxvRegFdPeriod()
            parser.AddParsedSubObject(periodRegExp)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td class=""bold"" style=""width: 105px"">" & vbCrLf & "                                                            "))
            Dim periodUnitLiteral As Literal = __BuildControluxFdPeriodUnitLiteral()
            parser.AddParsedSubObject(periodUnitLiteral)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td width=""170px"">&nbsp;" & vbCrLf & "                                        "))
            Dim periodUnit As DropDownList = __BuildControluxFdPeriodUnit()
            parser.AddParsedSubObject(periodUnit)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim periodUnitRequired As RequiredFieldValidator = __BuildControluxvPeriodUnit()
            parser.AddParsedSubObject(periodUnitRequired)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4357, 352, True))
            Dim interestRateLiteral As Literal = __BuildControluxFdInterestRateLiteral()
            parser.AddParsedSubObject(interestRateLiteral)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 153px"">" & vbCrLf & "                                                            "))
            Dim interestRateTextBox As TextBox = __BuildControluxFdInterestRate()
            parser.AddParsedSubObject(interestRateTextBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 24px"">" & vbCrLf & "                                                            "))
            Dim interestRateRequired As RequiredFieldValidator = __BuildControluxvReqFdInterestRate()
            parser.AddParsedSubObject(interestRateRequired)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim interestRateRegExp As RegularExpressionValidator = __BuildControluxvRegFdInterestRate()
            parser.AddParsedSubObject(interestRateRegExp)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td style=""width: 105px"">" & vbCrLf & "                                                            "))
            Dim frequencyLiteral As Literal = __BuildControluxFrequencyLiteral()
            parser.AddParsedSubObject(frequencyLiteral)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </td>" & vbCrLf & "                                                        <td colspan=""2"">&nbsp;" & vbCrLf & "                                        "))
            Dim frequency As DropDownList = __BuildControluxFrequency()
            parser.AddParsedSubObject(frequency)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4709, 678, True))
            Dim finishButton As Button = __BuildControluxFinish()
            parser.AddParsedSubObject(finishButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            "))
            Dim cancelButton As Button = __BuildControluxCancel()
            parser.AddParsedSubObject(cancelButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5387, 894, True))
            Dim resultPanel As Panel = __BuildControluxPanel1()
            parser.AddParsedSubObject(resultPanel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6281, 413, True))
            Dim scheduleGrid As GridView = __BuildControluxFD()
            parser.AddParsedSubObject(scheduleGrid)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6694, 288, True))
            Dim recurringPanel As Panel = __BuildControluxPanelRD()
            parser.AddParsedSubObject(recurringPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                "))
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlView1() As View
            Dim view As New View()
            View1 = view
            view.ID = "View1"
            Dim parser As IParserAccessor = view
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Dim mainPanel As Panel = __BuildControluxPanelMain()
            parser.AddParsedSubObject(mainPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return view
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlMultiView1() As MultiView
            Dim multiView As New MultiView()
            MultiView1 = multiView
            multiView.TemplateControl = Me
            multiView.ID = "MultiView1"
            multiView.ActiveViewIndex = 0
            Dim parser As IParserAccessor = multiView
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim firstView As View = __BuildControlView1()
            parser.AddParsedSubObject(firstView)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Return multiView
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6982, 270, True))
            Dim multiView As MultiView = __BuildControlMultiView1()
            parser.AddParsedSubObject(multiView)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                </fieldset>" & vbCrLf & "            </div>" & vbCrLf & "        </div>" & vbCrLf & "    </div>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As fd_rd_recknor_ibl_aspx)
            __ctrl.Title = "Time Deposit Recknor"
            __ctrl.MasterPageFile = "~/HelpDesk.master"
            __ctrl.Theme = "bank_theme1"
            Me.InitializeCulture()
            Me.AddContentTemplate("CPH_HelpDesk", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlContent1)))
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1963590277
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
