Imports Cylaza.Sysatro.CAS.Domain
Imports Cylaza.Sysatro.CAS.Core
Imports System.Collections.Generic
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

''' <summary>
''' Shows the package procedure schedule for one patient record and lets the user tick rows to close
''' them. On every request, Page_Load reads the patient and record numbers from the query string. On
''' the first visit it binds the repeater through LoadPackageSchedule. On postback the repeater
''' rebuilds from view state, so the user's ticks reach btSave_Click. That handler turns ticked
''' pending rows into PackageUpdateDto objects, saves them through BillingBLL, shows a client
''' message and then rebinds the schedule.
''' </summary>
Public Class IP_IpPackageView
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState


    Private _genfun As New GenFunction
    ''' <summary>
    ''' These are instance fields, so they only last for one request; Page_Load fills them again
    ''' before any click handler reads them.
    ''' </summary>
    Dim ptno As String = ""
    Dim bmcslno As String = ""

    ''' <summary>
    ''' Holds Session("HoCode") and is stamped onto every saved row as MhCode.
    ''' </summary>
    Dim mhcode As String = ""
    ''' <summary>
    ''' Binds rows found by bmcslno; a null or empty result leaves the repeater holding its earlier
    ''' items, which the loop below still walks.
    ''' </summary>
    Public Sub LoadPackageSchedule()
        Try
            Dim objpkg As New BillingBLL
            Dim dtschedule As DataTable
            dtschedule = objpkg.GetProcedureDetailsByPatientID(bmcslno)
            If Not dtschedule Is Nothing Then
                If dtschedule.Rows.Count > 0 Then
                    rptProcedure.DataSource = dtschedule
                    rptProcedure.DataBind()
                    btSave.Focus()
                End If
            End If
            For i As Integer = 0 To rptProcedure.Items.Count - 1
                Dim ckcheck As CheckBox = CType(rptProcedure.Items(i).FindControl("chkclose"), CheckBox)
                ' A ticked box at bind time is a row that is already closed, so it is locked to
                ' stop it being unticked.
                If ckcheck.Checked = True Then
                    ckcheck.Enabled = False
                End If
            Next
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    Private Function SavePackageCloseEntry() As Boolean
        Try
            Dim pkglist As New List(Of PackageUpdateDto)
            Dim pkg As PackageUpdateDto
            Dim objpkg As New BillingBLL
            Dim status As Boolean
            Dim lblslno As Label
            Dim bmccount As String = ""
            Dim pdcode As String = ""
            ' Builds one DTO per qualifying repeater row; pkg is created on every pass but only
            ' added when the row qualifies.
            For i As Integer = 0 To rptProcedure.Items.Count - 1
                pkg = New PackageUpdateDto
                status = CType(rptProcedure.Items(i).FindControl("chkclose"), CheckBox).Checked
                lblslno = CType(rptProcedure.Items(i).FindControl("lblSlno"), Label)
                ' A row is saved only if it is ticked and its label reads "Pending". For example,
                ' a ticked row with any other label, or an unticked pending row, is skipped, so
                ' closed rows are never sent again.
                If status And lblslno.Text = "Pending" Then
                    bmccount = CType(rptProcedure.Items(i).FindControl("hidbmccount"), HiddenField).Value
                    pdcode = CType(rptProcedure.Items(i).FindControl("hidpdcode"), HiddenField).Value
                    pkg.bmcpk_bmcslno = bmcslno
                    pkg.bmccount = bmccount
                    pkg.pdcode = pdcode
                    pkg.pt_no = ptno
                    pkg.pkcstatusforbilling = "Y"
                    pkg.pkcstatusforpackage = "U"
                    pkg.MhCode = mhcode
                    pkg.IP = _genfun.GetClientIPAddress()
                    pkg.CLOSEDUSCODE = CType(Session("UserCode"), String)
                    ' Local server time, day first, on a 12-hour clock with AM/PM.
                    pkg.CLOSEDDATE = System.DateTime.Now.ToString("dd/MM/yyyy hh:mm:ss tt")
                    pkglist.Add(pkg)
                End If

            Next
            ' Nothing ticked counts as failure, so the user sees the error message.
            If pkglist.Count > 0 Then
                Return objpkg.SavePackageUpdateEntry(pkglist)
            Else
                Return False
            End If
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")

            Return False
        End Try
    End Function
    Private Sub RunScript(ByVal Script As String, Optional addScriptTag As Boolean = False)
        If addScriptTag Then Script = "$(document).ready(function() {   " & Script & "});"
        ' The timestamp plus Rnd gives each block its own key, so several scripts registered in
        ' one postback do not replace each other.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), System.DateTime.Now.ToString("yyyyMMddHHmmss") + CType(Rnd(1500), String), Script, True)
    End Sub
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            mhcode = CType(Session("HoCode"), String)
            ' Binding only on the first load keeps the user's checkbox state on postback.
            If IsPostBack = False Then
                ptno = Request.Item("Pt_No")
                bmcslno = Request.Item("bmcslno")
                LoadPackageSchedule()
            End If
            ptno = Request.Item("Pt_No")
            bmcslno = Request.Item("bmcslno")
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        Try
            If SavePackageCloseEntry() Then
                _genfun.RunScript(Me, "ShowError('Info','Data Saved Successfully')", False)
                ' Rebinding after a save shows the newly closed rows with their boxes locked.
                LoadPackageSchedule()

            Else
                _genfun.RunScript(Me, "ShowError('Error','Data cannot be saved')", False)
            End If
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
End Class
