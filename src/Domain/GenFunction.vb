Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' Date, script, log and session helpers that the pages share.
    ''' </summary>
    Public Class GenFunction

        ''' <summary>
        ''' True, with the date in result, when text is a real date written exactly in format.
        ''' </summary>
        Public Function ConvertToDate(ByVal text As String, ByRef result As DateTime, ByVal format As String) As Boolean
            Return DateTime.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, result)
        End Function

        Public Function GetDateString(ByVal value As DateTime, ByVal format As String) As String
            Return value.ToString(format, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Has the browser run the script after this response, on a full load and on a partial postback alike.
        ''' Mono joins the start-up scripts into one block, so each ends with ";".
        ''' With once, a script that this response registers again is sent once: the messages of
        ''' FillRepeater, which runs twice on a Show click.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal once As Boolean)
            Dim key As String = If(once, script, Guid.NewGuid().ToString())
            ScriptManager.RegisterStartupScript(page, page.GetType(), key, script & ";", True)
        End Sub

        ''' <summary>
        ''' Appends the message, the user and the remarks, then the exception, to the log file that
        ''' the setting LogFile names.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userName As String, ByVal remarks As String)
            Dim path As String = HostingEnvironment.MapPath(ConfigurationManager.AppSettings("LogFile"))
            Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
            File.AppendAllText(path, String.Format("{0:yyyy-MM-dd HH:mm:ss} ERROR {1} User: {2} Remarks: {3}{4}{5}{4}", DateTime.Now, message, userName, remarks, Environment.NewLine, ex))
        End Sub

        ''' <summary>
        ''' Sends a session with no head office to the sign-in page, with the way back to this page.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("HoCode") Is Nothing Then
                context.Response.Redirect(ConfigurationManager.AppSettings("SignInUrl") & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), False)
                context.ApplicationInstance.CompleteRequest()
            End If
        End Sub

    End Class
End Namespace
