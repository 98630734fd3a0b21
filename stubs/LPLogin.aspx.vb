' STAND-IN for the lab portal's sign-in (~/LP/LPLogin.aspx), a service this project does not rebuild.
' It signs nobody in: it puts HoCode, LPRHCode and LPDefUserCode from its query string into the session,
' as the portal's sign-in does, and goes on to the billing page.
Imports System.Web
Imports System.Web.UI

Namespace ASP

    Public Class lp_lplogin_aspx
        Inherits Page
        Implements System.Web.SessionState.IRequiresSessionState

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            If String.IsNullOrEmpty(Request.QueryString("LPRHCode")) Then
                Response.Write("Portal sign-in (stand-in): open LPLogin.aspx?HoCode=..&amp;LPRHCode=..&amp;LPDefUserCode=..")
                Return
            End If
            For Each name As String In New String() {"HoCode", "LPRHCode", "LPDefUserCode"}
                Session(name) = Convert.ToString(Request.QueryString(name))
            Next
            Response.Redirect("~/LP/LPLabBilling.aspx", False)
        End Sub
    End Class
End Namespace
