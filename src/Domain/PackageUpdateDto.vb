Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>One procedure of a package bill to be written as closed.</summary>
    Public Class PackageUpdateDto
        Public Property bmcpk_bmcslno As String
        Public Property bmccount As String
        Public Property pdcode As String
        Public Property pt_no As String
        Public Property pkcstatusforbilling As String
        Public Property pkcstatusforpackage As String
        Public Property MhCode As String
        Public Property IP As String
        Public Property CLOSEDUSCODE As String
        ''' <summary>Closing date as text, "dd/MM/yyyy hh:mm:ss tt".</summary>
        Public Property CLOSEDDATE As String
    End Class
End Namespace
