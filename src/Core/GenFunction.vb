Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core

    Public Class GenFunction

        ''' <summary>
        ''' Shared by every instance, so appends from concurrent requests to the one log file are
        ''' serialised within this application domain.
        ''' </summary>
        Private Shared ReadOnly logLock As New Object

        ' Sends a request without a portal session to the portal's sign-in.
        Public Sub CheckLPSession()
            Dim context As HttpContext = HttpContext.Current
            ' Convert.ToString turns a missing session value into "", so an absent key and an
            ' empty one both count as no portal session; the one-argument Redirect also ends the
            ' response, so the rest of the request does not run.
            If Convert.ToString(context.Session("HoCode")) = "" Or Convert.ToString(context.Session("LPRHCode")) = "" Then
                context.Response.Redirect("~/LP/LPLogin.aspx")
            End If
        End Sub

        ' Appends the message, and the exception when there is one, to App_Data/LabPortal.log.
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal source As String, ByVal userCode As String)
            ' Each entry starts with a culture-independent timestamp, and the exception's full
            ' text, when there is one, follows on the next lines.
            Dim text As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & " " & message & Environment.NewLine
            If ex IsNot Nothing Then text &= ex.ToString() & Environment.NewLine
            SyncLock logLock
                File.AppendAllText(Path.Combine(HttpRuntime.AppDomainAppPath, "App_Data", "LabPortal.log"), text)
            End SyncLock
        End Sub

        Public Sub RunScript(ByVal page As Page, ByVal Script As String, ByVal addScriptTag As Boolean)
            ' addScriptTag only decides whether the script waits for document ready; the True
            ' passed to RegisterClientScriptBlock below is what wraps it in script tags.
            If addScriptTag Then
                Script = "$(document).ready(function() {   " + Script + "});"
            End If
            ' The key joins the current second with a Rnd value, so two blocks registered in the
            ' same second usually get different keys; ScriptManager skips a block whose type and
            ' key were already registered.
            ScriptManager.RegisterClientScriptBlock(page, page.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") + CStr(Rnd(1500)), Script, True)
        End Sub

        Public Function ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String) As Boolean
            ' Returns False when the text does not match the format, and value is then left at
            ' Date's default; AllowWhiteSpaces lets leading and trailing spaces pass.
            Return Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, value)
        End Function
    End Class
End Namespace
