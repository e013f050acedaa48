''' <summary>
''' Wraps a date input box and a required-field validator so that a page can read or set the posted
''' date, the validator's error text and whether a date is needed. Each property reads and writes
''' straight through to its child control. Text is the raw input string, never parsed. Setting
''' RequiredField to False disables the validator, so an empty date then passes.
''' </summary>
Public Class UserControls_PELRAVIADatePicker
    Inherits System.Web.UI.UserControl

    Protected WithEvents uxDate As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents uxvReqDate As Global.System.Web.UI.WebControls.RequiredFieldValidator

    ''' <summary>
    ''' The chosen date as the browser posts it, yyyy-MM-dd.
    ''' </summary>
    Public Property Text() As String
        Get
            Return uxDate.Value
        End Get
        Set(ByVal value As String)
            uxDate.Value = value
        End Set
    End Property

    Public Property ErrorMessage() As String
        Get
            Return uxvReqDate.ErrorMessage
        End Get
        Set(ByVal value As String)
            uxvReqDate.ErrorMessage = value
        End Set
    End Property

    Public Property RequiredField() As Boolean
        Get
            Return uxvReqDate.Enabled
        End Get
        Set(ByVal value As Boolean)
            uxvReqDate.Enabled = value
        End Set
    End Property
End Class
