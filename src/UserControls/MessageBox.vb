Namespace Pelravia.UserControls
    ''' <summary>
    ''' Shows a message to the user as an alert when the current page renders.
    ''' </summary>
    Public Class MessageBox
        Public Shared Sub Show(ByVal text As String)
            Dim context As Global.System.Web.HttpContext = Global.System.Web.HttpContext.Current
            context.Items(GetType(MessageBox)) = text
            AddHandler CType(context.Handler, Global.System.Web.UI.Page).PreRenderComplete, AddressOf Render
        End Sub

        ''' <summary>
        ''' Clears a message of this request that is not shown yet.
        ''' </summary>
        Public Shared Sub DisplayNone()
            Global.System.Web.HttpContext.Current.Items.Remove(GetType(MessageBox))
        End Sub

        Private Shared Sub Render(ByVal sender As Object, ByVal e As EventArgs)
            Dim text As Object = Global.System.Web.HttpContext.Current.Items(GetType(MessageBox))
            If text IsNot Nothing Then
                CType(sender, Global.System.Web.UI.Page).ClientScript.RegisterStartupScript(GetType(MessageBox), "Show", "alert(" & Global.System.Web.HttpUtility.JavaScriptStringEncode(text, True) & ");", True)
            End If
        End Sub
    End Class
End Namespace
