Imports System.Configuration
Imports System.Globalization
Imports Cylaza.Sysatro.CAS.Domain
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>Package schedule of a bill, read from and written to the package_schedule table.</summary>
    Public Class BillingBLL
        ''' <summary>
        ''' Opens a new connection from the "CAS" connection string on each call; the caller owns it
        ''' and closes it by disposing it in a Using block.
        ''' </summary>
        Private Function OpenConnection() As NpgsqlConnection
            Dim con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
            con.Open()
            Return con
        End Function

        Public Function GetProcedureDetailsByPatientID(ByVal bmcslno As String) As DataTable
            Using con As NpgsqlConnection = OpenConnection()
                ' Quoted aliases keep the upper-case column names in the returned table, since
                ' PostgreSQL folds unquoted names to lower case. The schedule date comes back as
                ' text, so 2026-12-20 reads "20/12/2026". Rows are filtered on bmc_slno alone and
                ' sorted by count, then by procedure code.
                Dim cmd As New NpgsqlCommand("SELECT pdc_desc AS ""PDC_DESC"", pd_code AS ""PD_CODE"", doc_name AS ""DOC_NAME"", " &
                    "to_char(pkd_schdate, 'DD/MM/YYYY') AS ""PKD_SCHDATE"", pkc_status AS ""PKC_STATUS"", bmc_cnt, bmc_slno " &
                    "FROM package_schedule WHERE bmc_slno = @bmcslno ORDER BY bmc_cnt, pd_code", con)
                cmd.Parameters.AddWithValue("bmcslno", bmcslno)
                Dim dt As New DataTable
                Using reader As NpgsqlDataReader = cmd.ExecuteReader()
                    dt.Load(reader)
                End Using
                Return dt
            End Using
        End Function

        Public Function SavePackageUpdateEntry(ByVal pkglist As List(Of PackageUpdateDto)) As Boolean
            Using con As NpgsqlConnection = OpenConnection()
                ' All updates share one transaction, so if any row throws, nothing is committed
                ' and disposing the transaction rolls back the earlier updates. An empty list
                ' commits nothing and still returns True.
                Using tran As NpgsqlTransaction = con.BeginTransaction()
                    For Each pkg As PackageUpdateDto In pkglist
                        Dim cmd As New NpgsqlCommand("UPDATE package_schedule SET pkc_status = @pkcstatus, pkc_billstatus = @billstatus, " &
                            "mh_code = @mhcode, closed_uscode = @uscode, closed_date = @closeddate, closed_ip = @ip " &
                            "WHERE bmc_slno = @bmcslno AND bmc_cnt = @bmccount AND pd_code = @pdcode AND pt_no = @ptno", con, tran)
                        cmd.Parameters.AddWithValue("pkcstatus", pkg.pkcstatusforpackage)
                        cmd.Parameters.AddWithValue("billstatus", pkg.pkcstatusforbilling)
                        ' A missing hospital code or user code is stored as SQL NULL.
                        cmd.Parameters.AddWithValue("mhcode", If(pkg.MhCode, DBNull.Value))
                        cmd.Parameters.AddWithValue("uscode", If(pkg.CLOSEDUSCODE, DBNull.Value))
                        ' The text must match the pattern exactly, with the AM/PM designator of
                        ' the current culture: "20/12/2026 03:15:00 PM" gives 15:15. Any other
                        ' shape throws and aborts the whole batch.
                        cmd.Parameters.AddWithValue("closeddate", DateTime.ParseExact(pkg.CLOSEDDATE, "dd/MM/yyyy hh:mm:ss tt", CultureInfo.CurrentCulture))
                        cmd.Parameters.AddWithValue("ip", pkg.IP)
                        cmd.Parameters.AddWithValue("bmcslno", pkg.bmcpk_bmcslno)
                        cmd.Parameters.AddWithValue("bmccount", CInt(pkg.bmccount))
                        cmd.Parameters.AddWithValue("pdcode", pkg.pdcode)
                        cmd.Parameters.AddWithValue("ptno", pkg.pt_no)
                        cmd.ExecuteNonQuery()
                    Next
                    tran.Commit()
                End Using
            End Using
            Return True
        End Function
    End Class
End Namespace
