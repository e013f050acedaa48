' Computes fixed-deposit or recurring-deposit reckoner figures by sending the form's inputs to a
' remote service client and showing either a single-result panel or a per-scheme grid. Page_Load
' sets the first-request defaults, and the account-type, interest-method and scheme-checkbox
' handlers reshape the form and hide any earlier result. uxFinish_Click parses and validates the
' inputs, then chooses GetFDRecknor or GetRDRecknor by account type. The visibility of uxPanel1,
' uxPanelRD and uxFD is shared state that every handler resets, so results from old inputs are
' never left on screen.
Imports System.Data
Imports System.Web.UI.WebControls
Imports Pelravia.UserControls

''' <summary>
''' Reckoner page. Form state is kept across postbacks only through the controls declared below.
''' </summary>
Public Class fd_rd_recknor_IBL
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents uxAccountTypeCode As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents uxInterestCalculationMethodLiteral As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents uxInterestCalculationMethod As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents uxvReqInterestCalculationMethod As Global.System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents uxFdShowMaturityByScheme As Global.System.Web.UI.WebControls.CheckBox
    Protected WithEvents uxFDAmountLiteral As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents uxFdAmount As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents uxvFDAmount As Global.System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents uxFdAmountRegExp As Global.System.Web.UI.WebControls.RegularExpressionValidator
    Protected WithEvents uxFdFromDateLiteral As Global.System.Web.UI.WebControls.Literal
    ''' <summary>
    ''' A date-picker user control whose Text is read with CDate in uxFinish_Click.
    ''' </summary>
    Protected WithEvents uxFdFromDate As Global.ASP.usercontrols_tssipldatepicker_ascx
    Protected WithEvents uxFdPeriodLiteral As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents uxFdPeriod As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents uxvReqFdPeriod As Global.System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents uxvRegFdPeriod As Global.System.Web.UI.WebControls.RegularExpressionValidator
    Protected WithEvents uxFdPeriodUnitLiteral As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents uxFdPeriodUnit As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents uxvPeriodUnit As Global.System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents uxFdInterestRateLiteral As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents uxFdInterestRate As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents uxvReqFdInterestRate As Global.System.Web.UI.WebControls.RequiredFieldValidator
    Protected WithEvents uxvRegFdInterestRate As Global.System.Web.UI.WebControls.RegularExpressionValidator
    Protected WithEvents uxFrequencyLiteral As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents uxFrequency As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents uxFinish As Global.System.Web.UI.WebControls.Button
    Protected WithEvents uxCancel As Global.System.Web.UI.WebControls.Button
    Protected WithEvents uxInterestAmountlbl As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents uxInterestAmountlbl0 As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents uxMaturityAmountlbl As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents uxMaturityAmountlbl0 As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents uxPanel1 As Global.System.Web.UI.WebControls.Panel
    Protected WithEvents uxFD As Global.System.Web.UI.WebControls.GridView
    Protected WithEvents uxMaturityAmountlbl1 As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents uxMaturityAmountlbl2 As Global.System.Web.UI.WebControls.Literal
    Protected WithEvents uxPanelRD As Global.System.Web.UI.WebControls.Panel
    Protected WithEvents uxPanelMain As Global.System.Web.UI.WebControls.Panel
    Protected WithEvents View1 As Global.System.Web.UI.WebControls.View
    Protected WithEvents MultiView1 As Global.System.Web.UI.WebControls.MultiView

    ''' <summary>
    ''' Returns the request's profile cast to the default profile type.
    ''' </summary>
    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    ''' <summary>
    ''' Returns the running application instance cast to the site's global application type.
    ''' </summary>
    Protected ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, Global.ASP.global_asax)
        End Get
    End Property

    ''' <summary>
    ''' Checking the box resets the interest method to its first entry and calls that list's handler
    ''' directly. The handler must be called by hand because setting SelectedIndex in code raises no
    ''' event. The list is then locked, and the rate box is relabelled as an extra rate on top of
    ''' the schemes. Unchecking only unlocks the list and restores the label.
    ''' </summary>
    Protected Sub uxFdShowMaturityByScheme_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxFdShowMaturityByScheme.CheckedChanged
        If uxFdShowMaturityByScheme.Checked = True Then
            uxInterestCalculationMethod.SelectedIndex = 0
            uxInterestCalculationMethod_SelectedIndexChanged(sender, e)
            uxInterestCalculationMethod.Enabled = False
            uxFdInterestRateLiteral.Text = "Extra Interest Rate:"

        Else
            uxInterestCalculationMethod.Enabled = True
            uxFdInterestRateLiteral.Text = "Interest Rate:"

        End If
        ' Whichever way the box changes, earlier results are hidden because they no longer match
        ' the inputs.
        uxPanel1.Visible = False
        uxPanelRD.Visible = False
        uxFD.Visible = False
    End Sub
    Protected Sub uxFinish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxFinish.Click
        ' All three result areas are hidden first, so each click shows at most the one area chosen
        ' below.
        uxFD.Visible = False
        uxPanelRD.Visible = False
        uxPanel1.Visible = False
        Dim Loanamt As Decimal
        Dim fDate As Date
        Dim AC_InterestMethod As Integer
        Dim period As Integer
        Dim periodunitid As Integer
        Dim InterestRate As Decimal

        Try
            ' Parsing happens before ValidateLoanDetails. Text that CInt, CDec or CDate cannot
            ' convert raises an exception, which the Catch throws again, instead of showing a
            ' message.
            AC_InterestMethod = CInt(uxInterestCalculationMethod.SelectedValue)
            Loanamt = CDec(uxFdAmount.Text)
            fDate = CDate(uxFdFromDate.Text)
            period = CInt(uxFdPeriod.Text)
            periodunitid = CInt(uxFdPeriodUnit.SelectedValue)
            InterestRate = CDec(uxFdInterestRate.Text)
            MessageBox.DisplayNone()

            ' ValidateLoanDetails has already shown its message when it returns False. Leaving
            ' here keeps every result area hidden.
            If ValidateLoanDetails() = False Then
                Exit Sub
            End If
            Dim showbySche As Boolean = False
            If uxFdShowMaturityByScheme.Checked = True Then
                showbySche = True
            Else
                showbySche = False

            End If
            Dim compoundingFrequency As Integer = 0
            Dim freq As Integer = 0
            ' Index 0 is the placeholder entry, so both frequency values stay 0. For methods 273
            ' and 274 the frequency is sent as compoundingFrequency. For 275 to 277 it is sent as
            ' freq. Only one of the two is ever non-zero.
            If uxInterestCalculationMethod.SelectedIndex <> 0 Then
                ' uxFrequency.SelectedValue is a string and becomes an Integer by implicit
                ' conversion. For example, method 274 with frequency "4" gives
                ' compoundingFrequency = 4 and freq = 0.
                If CDbl(uxInterestCalculationMethod.SelectedValue) = 273 Or CDbl(uxInterestCalculationMethod.SelectedValue) = 274 Then
                    compoundingFrequency = uxFrequency.SelectedValue
                ElseIf CDbl(uxInterestCalculationMethod.SelectedValue) = 275 Or CDbl(uxInterestCalculationMethod.SelectedValue) = 276 _
                    Or CDbl(uxInterestCalculationMethod.SelectedValue) = 277 Then
                    freq = uxFrequency.SelectedValue
                Else
                    compoundingFrequency = 0
                    freq = 0
                End If

            End If

            ' Account type 75 uses the FD service call. Every other value, such as 77, uses the RD
            ' call.
            If CDbl(uxAccountTypeCode.SelectedValue) = 75 Then
                Using serviceclient As New MelleLio.WsHelpDesk.Proxy.RequestClient
                    Dim Fdtable As DataSet = serviceclient.GetFDRecknor(AC_InterestMethod, Loanamt, fDate, period, periodunitid, InterestRate, 0, showbySche, freq, compoundingFrequency)
                    If uxFdShowMaturityByScheme.Checked = False Then
                        If Fdtable.Tables(0).Rows.Count() > 0 Then
                            uxPanel1.Visible = True
                            uxInterestAmountlbl0.Text = Convert.ToDouble(Fdtable.Tables(0).Rows(0).Item(0).ToString).ToString("#0.00")
                            uxMaturityAmountlbl0.Text = Convert.ToDouble(Fdtable.Tables(0).Rows(0).Item(1).ToString).ToString("#0.00")

                        End If

                    Else

                        ' With schemes, the whole returned DataSet is bound to the grid, whose
                        ' RowDataBound handler merges heading rows.
                        If Fdtable.Tables(0).Rows.Count() > 0 Then
                            uxFD.Visible = True
                            uxFD.DataSource = Fdtable
                            uxFD.DataBind()
                        Else
                            ' An empty result shows a message, and all result areas stay hidden.
                            MessageBox.Show("Scheme are not available")
                        End If
                    End If
                End Using
            Else
                Using serviceclient As New MelleLio.WsHelpDesk.Proxy.RequestClient
                    ' The RD call takes no interest method or frequency, so those selections have
                    ' no effect for this account type.
                    Dim RDtable As DataSet = serviceclient.GetRDRecknor(Loanamt, fDate, period, periodunitid, InterestRate, InterestRate, showbySche)
                    If uxFdShowMaturityByScheme.Checked = False Then
                        If RDtable.Tables(0).Rows.Count() > 0 Then
                            uxPanelRD.Visible = True
                            Dim toDate As Date = fDate.AddDays(uxFdPeriod.Text)

                            ' The RD panel shows only the maturity amount, taken from column 0 of
                            ' the first row.
                            uxMaturityAmountlbl2.Text = Convert.ToDouble(RDtable.Tables(0).Rows(0).Item(0).ToString).ToString("#0.00")


                        End If

                    Else

                        If RDtable.Tables(0).Rows.Count() > 0 Then
                            uxFD.Visible = True
                            uxFD.DataSource = RDtable
                            uxFD.DataBind()
                        Else
                            MessageBox.Show("Scheme are not available")
                        End If
                    End If
                End Using
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, so the user sees one message at a time.
    ''' Amount and period must be above zero. The rate is read with Val, which gives 0 for text it
    ''' cannot read and does not throw, so only rates of 100 or more are rejected: "12.5" passes and
    ''' "100" fails.
    ''' </summary>
    Private Function ValidateLoanDetails() As Boolean
        Dim valid As Boolean = True
        If (CDbl(uxFdAmount.Text) <= 0) Then
            MessageBox.Show(" Loan Amount should be greater than 0.0")
            valid = False
            Return valid

        End If
        If (CDbl(uxFdPeriod.Text) <= 0) Then
            MessageBox.Show(" Period should be greater than zero")
            valid = False
            Return valid
        End If
        If (Val(uxFdInterestRate.Text) >= 100) Then
            MessageBox.Show("Interest Rate should be less than 100")
            valid = False
            Return valid
        End If
        Return valid
    End Function

    ''' <summary>
    ''' On the first request only, results and frequency controls are hidden. The account type is
    ''' fixed at its first entry and disabled, which decides whether Finish uses the FD or the RD
    ''' call.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If (Not (Page.IsPostBack)) Then
            uxInterestCalculationMethod.SelectedIndex = 0
            uxPanel1.Visible = False
            uxFrequencyLiteral.Visible = False
            uxFrequency.Visible = False
            uxFD.Visible = False
            uxPanelRD.Visible = False
            uxAccountTypeCode.SelectedIndex = 0
            uxAccountTypeCode.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reconfigures the form for the chosen interest method. Methods 275 to 277 show the frequency
    ''' list labelled as payment frequency, and 273 and 274 label it as compounding frequency. The
    ''' period unit is forced to value 69 and locked for 273 to 277, and method 276 also forces
    ''' frequency value 71 and locks it. For example, choosing 273 locks the unit but leaves the
    ''' frequency selectable. Any other method hides the frequency list and frees the unit.
    ''' </summary>
    Protected Sub uxInterestCalculationMethod_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxInterestCalculationMethod.SelectedIndexChanged
        Try
            uxPanel1.Visible = False
            uxPanelRD.Visible = False
            ' CDbl needs the selected value to be numeric, including the first entry, which the
            ' checkbox handler selects before calling here.
            If CDbl(uxInterestCalculationMethod.SelectedValue) = 277 Or CDbl(uxInterestCalculationMethod.SelectedValue) = 276 Or CDbl(uxInterestCalculationMethod.SelectedValue) = 275 Then
                uxFrequencyLiteral.Visible = True
                uxFrequency.Visible = True
                uxFrequencyLiteral.Text = "Payment Frequency"
            ElseIf CDbl(uxInterestCalculationMethod.SelectedValue) = 273 Or CDbl(uxInterestCalculationMethod.SelectedValue) = 274 Then
                uxFrequencyLiteral.Visible = True
                uxFrequency.Visible = True
                uxFrequencyLiteral.Text = "Compunding Frequency"
            Else
                uxFrequencyLiteral.Visible = False
                uxFrequency.Visible = False
            End If
            If CDbl(uxInterestCalculationMethod.SelectedValue) = 273 Or CDbl(uxInterestCalculationMethod.SelectedValue) = 274 Or CDbl(uxInterestCalculationMethod.SelectedValue) = 275 Or CDbl(uxInterestCalculationMethod.SelectedValue) = 276 Or CDbl(uxInterestCalculationMethod.SelectedValue) = 277 Then
                ' Setting SelectedValue to a value missing from the list throws, so both lists
                ' must contain 69 and 71.
                uxFdPeriodUnit.SelectedValue = 69
                uxFdPeriodUnit.Enabled = False

            Else
                uxFdPeriodUnit.Enabled = True
            End If
            If CDbl(uxInterestCalculationMethod.SelectedValue) = 276 Then
                uxFrequency.SelectedValue = 71
                uxFrequency.Enabled = False
            Else
                uxFrequency.Enabled = True

            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Resets the inputs and hides all results. The date, the period-unit selection and the account
    ''' type are left as they are. Setting SelectedIndex and Checked in code raises no change
    ''' events, so callers re-enable the period unit themselves.
    ''' </summary>
    Private Sub clear()
        uxInterestCalculationMethod.SelectedIndex = 0
        uxPanel1.Visible = False
        uxPanelRD.Visible = False
        uxFrequencyLiteral.Visible = False
        uxFrequency.Visible = False
        uxFD.Visible = False
        uxFdAmount.Text = ""
        uxFdPeriod.Text = ""
        uxFdShowMaturityByScheme.Checked = False
        uxFdInterestRate.Text = ""
    End Sub
    ''' <summary>
    ''' Account type 77 relabels the amount as an installment and hides the interest-method list,
    ''' since the RD call ignores it. Any other type restores the FD labels. In both cases the unit
    ''' is unlocked and the form is cleared.
    ''' </summary>
    Protected Sub uxAccountTypeCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxAccountTypeCode.SelectedIndexChanged
        If CDbl(uxAccountTypeCode.SelectedValue) = 77 Then
            uxFDAmountLiteral.Text = "Installment Amount:"
            uxInterestCalculationMethodLiteral.Visible = False
            uxInterestCalculationMethod.Visible = False
        Else
            uxFDAmountLiteral.Text = "FD Amount:"
            uxInterestCalculationMethodLiteral.Visible = True
            uxInterestCalculationMethod.Visible = True
        End If
        uxFdPeriodUnit.Enabled = True
        clear()
    End Sub

    ''' <summary>
    ''' A data row whose first two cells hold identical text is treated as a heading. It is bolded,
    ''' its first cell spans two columns, and the second cell is removed so the row keeps the grid's
    ''' column count. For example, cells "A" and "A" become one bold cell spanning both columns.
    ''' </summary>
    Protected Sub uxFd_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles uxFD.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            If String.Equals(e.Row.Cells(0).Text, e.Row.Cells(1).Text) Then
                e.Row.Font.Bold = True
                e.Row.Cells(0).ColumnSpan = 2
                e.Row.Cells.RemoveAt(1)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Cancel does the same reset as an account-type change, without touching the labels.
    ''' </summary>
    Protected Sub uxCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles uxCancel.Click
        uxFdPeriodUnit.Enabled = True
        clear()
    End Sub
End Class
