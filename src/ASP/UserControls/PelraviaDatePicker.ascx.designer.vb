Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class usercontrols_tssipldatepicker_ascx
        Inherits Global.UserControls_PELRAVIADatePicker

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/UserControls/PelraviaDatePicker.ascx"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControluxDate() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim input As New Global.System.Web.UI.HtmlControls.HtmlInputText("date")
            uxDate = input
            input.ID = "uxDate"
            CType(input, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "form-control")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControluxvReqDate() As Global.System.Web.UI.WebControls.RequiredFieldValidator
            Dim validator As New Global.System.Web.UI.WebControls.RequiredFieldValidator()
            uxvReqDate = validator
            validator.ApplyStyleSheetSkin(Me.Page)
            validator.ID = "uxvReqDate"
            validator.ControlToValidate = "uxDate"
            validator.Display = Global.System.Web.UI.WebControls.ValidatorDisplay.Dynamic
            Return validator
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As usercontrols_tssipldatepicker_ascx)
            Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
            Dim dateInput As Global.System.Web.UI.HtmlControls.HtmlInputText = __BuildControluxDate()
            parser.AddParsedSubObject(dateInput)
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf))
            Dim dateRequired As Global.System.Web.UI.WebControls.RequiredFieldValidator = __BuildControluxvReqDate()
            parser.AddParsedSubObject(dateRequired)
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            __BuildControlTree(Me)
        End Sub
    End Class
End Namespace
