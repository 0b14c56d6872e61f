Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace Cylaza.Sysatro.CAS.Core
    Public Class GenFunction
        ''' <summary>Appends the message and the exception to App_Data/log.txt of the site.</summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal source As String, ByVal detail As String)
            Dim folder As String = HttpRuntime.AppDomainAppPath & "App_Data"
            Directory.CreateDirectory(folder)
            ' Convert.ToString gives an empty string for a Nothing exception, so a call without
            ' one still writes its line.
            File.AppendAllText(Path.Combine(folder, "log.txt"), DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & " " & source & " " & detail & vbCrLf & Convert.ToString(ex) & vbCrLf)
        End Sub

        Public Function GetClientIPAddress() As String
            Return HttpContext.Current.Request.UserHostAddress
        End Function

        Public Sub RunScript(ByVal page As Page, ByVal Script As String, Optional addScriptTag As Boolean = False)
            If addScriptTag Then Script = "$(document).ready(function() {   " & Script & "});"
            ' A timestamp plus a random number keys the block, so several scripts registered in
            ' one request are not dropped as duplicates. The final True makes the manager add the
            ' script tags.
            ScriptManager.RegisterClientScriptBlock(page, page.GetType(), System.DateTime.Now.ToString("yyyyMMddHHmmss") + CType(Rnd(1500), String), Script, True)
        End Sub
    End Class
End Namespace
