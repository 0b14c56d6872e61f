Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Npgsql
Imports Xunit

' Runs against the started site (README's start command) and the cas database.
Public Class PackageViewTests
    Private Const Site As String = "http://127.0.0.1:8080"
    Private Const Db As String = "Host=127.0.0.1;Port=5432;Database=cas;Username=cas;Password=cas"
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own bill number from the
    ''' clock ticks, with the leading digits cut off, and seeds its own rows.
    ''' </summary>
    Private ReadOnly bill As String = "T" & DateTime.Now.Ticks.ToString().Substring(8)
    ''' <summary>
    ''' The cookie container keeps the session cookie, so a user signed in by one request is still
    ''' known when the form is posted back.
    ''' </summary>
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer})

    Private ReadOnly Property PageUrl As String
        Get
            Return Site & "/IP/IpPackageView.aspx?Pt_No=P9&bmcslno=" & bill
        End Get
    End Property

    Public Sub New()
        ' Seeds two open rows ('N') under count 1 and one row already 'U' under count 2, which the
        ' page shows as Pending, Pending and Completed.
        Execute("INSERT INTO package_schedule (bmc_slno, bmc_cnt, pt_no, pd_code, pdc_desc, doc_name, pkd_schdate, pkc_status) VALUES " &
                "(@b, 1, 'P9', 'PD1', 'Dressing', 'Dr. Rao', '2026-12-20', 'N'), (@b, 1, 'P9', 'PD2', 'Physiotherapy', 'Dr. Iyer', '2026-12-21', 'N'), " &
                "(@b, 2, 'P9', 'PD3', 'X-Ray', 'Dr. Rao', '2026-12-18', 'U')")
    End Sub

    Private Function Execute(ByVal sql As String) As DataTable
        Using con As New NpgsqlConnection(Db)
            con.Open()
            Dim cmd As New NpgsqlCommand(sql, con)
            cmd.Parameters.AddWithValue("b", bill)
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader())
            Return dt
        End Using
    End Function

    Private Function Rows() As DataTable
        ' Sorted by procedure code, so rows 0, 1 and 2 are PD1, PD2 and PD3.
        Return Execute("SELECT pd_code, pkc_status, pkc_billstatus, mh_code, closed_uscode, closed_date, closed_ip FROM package_schedule WHERE bmc_slno = @b ORDER BY pd_code")
    End Function

    ' Posts the page's form back with its hidden fields, the ticked boxes and the Save button.
    Private Function Save(ByVal page As String, ParamArray ticked() As String) As String
        Dim fields As New Dictionary(Of String, String)
        ' Copies every hidden field back, HTML-decoded, so the post carries the state the page
        ' rendered. Only tags whose first attribute is type="hidden" are matched.
        For Each input As Match In Regex.Matches(page, "<input type=""hidden"" [^>]*>")
            Dim name As String = Regex.Match(input.Value, "name=""([^""]+)""").Groups(1).Value
            fields(name) = WebUtility.HtmlDecode(Regex.Match(input.Value, "value=""([^""]*)""").Groups(1).Value)
        Next
        For Each box As String In ticked
            ' "on" is the value a browser sends for a ticked box that has no value attribute.
            fields(box) = "on"
        Next
        fields("btSave") = "Save [Alt+S]"
        Return client.PostAsync(PageUrl, New FormUrlEncodedContent(fields)).Result.Content.ReadAsStringAsync().Result
    End Function

    <Fact>
    Public Sub ViewListsProceduresWithStatusAndDisablesCompletedBox()
        Dim page As String = client.GetStringAsync(PageUrl).Result
        For Each text As String In {"Dressing", "Physiotherapy", "X-Ray", "Dr. Rao", "Dr. Iyer", "20/12/2026"}
            Assert.Contains(text, page)
        Next
        ' The page lists rows by count and then by code, so the order is PD1, PD2, PD3.
        Dim statuses = Regex.Matches(page, "lblSlno[^>]*>(\w+)<").Cast(Of Match).Select(Function(m) m.Groups(1).Value)
        Assert.Equal({"Pending", "Pending", "Completed"}, statuses)
        Assert.Matches("name=""rptProcedure\$ctl03\$chkclose"" disabled=""disabled"" checked=""checked""", page)
        Assert.DoesNotMatch("name=""rptProcedure\$ctl01\$chkclose"" disabled", page)
    End Sub

    <Fact>
    Public Sub ClosingOneRowWritesItAsClosedBySignedInUser()
        ' The sign-in handler stores U1 and H1 in the session and redirects back. HttpClient
        ' follows the redirect, so page holds the form.
        Dim page As String = client.GetStringAsync(Site & "/SignIn.aspx?UserCode=U1&HoCode=H1&ReturnUrl=" & Uri.EscapeDataString(PageUrl)).Result
        Dim answer As String = Save(page, "rptProcedure$ctl02$chkclose")
        Assert.Contains("ShowError('Info','Data Saved Successfully')", answer)
        Assert.Matches("lblSlno_1"" class=""spanclass1"">Completed<", answer)
        Dim dt As DataTable = Rows()
        Assert.Equal("N", dt.Rows(0)("pkc_status"))
        Assert.Equal(DBNull.Value, dt.Rows(0)("closed_date"))
        Dim closed As DataRow = dt.Rows(1)
        ' Only the ticked second row, PD2, changes. H1 and U1 come from the session, and the IP is
        ' the local client's address.
        Assert.Equal({"U", "Y", "H1", "U1", "127.0.0.1"}, {closed("pkc_status"), closed("pkc_billstatus"), closed("mh_code"), closed("closed_uscode"), closed("closed_ip")})
        ' The five-minute window allows for the trip through text and for small clock differences.
        Assert.InRange(CDate(closed("closed_date")), DateTime.Now.AddMinutes(-5), DateTime.Now.AddMinutes(5))
    End Sub

    <Fact>
    Public Sub SavingWithNothingTickedChangesNothing()
        Dim answer As String = Save(client.GetStringAsync(PageUrl).Result)
        Assert.Contains("ShowError('Error','Data cannot be saved')", answer)
        Assert.Equal({"N", "N", "U"}, Rows().Rows.Cast(Of DataRow).Select(Function(r) CStr(r("pkc_status"))))
        Assert.All(Rows().Rows.Cast(Of DataRow), Sub(r) Assert.Equal(DBNull.Value, r("closed_date")))
    End Sub
End Class
