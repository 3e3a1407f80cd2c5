Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.Hosting

Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction
        'A request without a signed-in user goes to the sign-in page, and the screen's markup is not sent.
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserCode") Is Nothing Then
                context.Response.Filter = Stream.Null
                context.Response.Redirect("~/Login.aspx")
            End If
        End Sub

        'Parses the text in exactly the given format; False (and Date.MinValue) when it does not fit.
        Public Function ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String) As Boolean
            Return Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
        End Function

        'Appends the message and the exception to the site's log file, App_Data/error.log.
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal source As String, ByVal detail As String)
            Dim folder As String = HostingEnvironment.MapPath("~/App_Data")
            Directory.CreateDirectory(folder)
            File.AppendAllText(Path.Combine(folder, "error.log"), String.Format("{0:yyyy-MM-dd HH:mm:ss} {1} {2} {3}{4}{5}{4}", Date.Now, message, source, detail, Environment.NewLine, ex))
        End Sub
    End Class
End Namespace
