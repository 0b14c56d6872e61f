Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class ip_ippackageview_aspx
    Inherits Global.IP_IpPackageView

    Private Shared __initialized As Boolean
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/IP/IpPackageView.aspx"
        If Not __initialized Then
            Dim dependencies(1) As String
            dependencies(0) = "~/IP/IpPackageView.aspx"
            dependencies(1) = "~/IP/IpPackageView.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Me.Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()> _
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim ctrl As ScriptManager = New ScriptManager()
        ScriptManager1 = ctrl
        ctrl.ID = "ScriptManager1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                Working...Please Wait...</div>" & vbCrLf & "        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlupdateProgress1() As UpdateProgress
        Dim ctrl As UpdateProgress = New UpdateProgress()
        updateProgress1 = ctrl
        ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control2))
        ctrl.ID = "updateProgress1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control5() As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        ctrl.TemplateControl = Me
        ctrl.ID = "headerstatus"
        ctrl.Width = "5%"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: center;font-size: 12px;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                                                             <b>Status</b>" & vbCrLf & "                                                        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control4(ByVal __ctrl As Control)
        Dim headerCell As HtmlTableCell
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<table class=""CommonTable"" style=""width:100%;"">" & vbCrLf & "<tr>" & vbCrLf & "<td><b>No</b></td>" & vbCrLf & "<td><b>Procedure</b></td>" & vbCrLf & "<td><b>Doctor</b></td>" & vbCrLf & "<td><b>Schedule Date</b></td>" & vbCrLf & "<td></td>" & vbCrLf))
        headerCell = Me.__BuildControl__control5()
        parser.AddParsedSubObject(headerCell)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<td style=""text-align: center;""><b>Close</b></td>" & vbCrLf & "</tr>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control7() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                            <body>" & vbCrLf & "                                                <tr>" & vbCrLf & "                                                    <td style=""width: 1%;"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(1, vbCrLf & "                                                    </td>                                                  " & vbCrLf & "                                                    <td style=""width: 10%;"" class=""container"">" & vbCrLf & "                                                        ")
        ctrl.SetStaticString(2, vbCrLf & "                                                         ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control7
        Return ctrl
    End Function

    Public Sub __DataBind__control7(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(item.ItemIndex + 1, Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(item.DataItem("PDC_DESC"), Globalization.CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control8() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hfpdncode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control8
        Return ctrl
    End Function

    Public Sub __DataBinding__control8(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("PD_CODE"), Globalization.CultureInfo.CurrentCulture)
        CType(target, IAttributeAccessor).SetAttribute("data-pdcode", Convert.ToString(Me.Eval("PD_CODE"), Globalization.CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control9() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hfprocedue"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control9
        Return ctrl
    End Function

    Public Sub __DataBinding__control9(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("PDC_DESC"), Globalization.CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control10() As DataBoundLiteralControl
        Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, " " & vbCrLf & "                                                         " & vbCrLf & "                                                    </td>                                               " & vbCrLf & "                                                                                                  " & vbCrLf & "                                                     <td style=""width: 5%; text-align:left;"">" & vbCrLf & "                                                      ")
        ctrl.SetStaticString(1, "  " & vbCrLf & "                                                    </td>" & vbCrLf & "                                                       <td style=""width: 5%;text-align:left;"">" & vbCrLf & "                                                         ")
        ctrl.SetStaticString(2, "  " & vbCrLf & "                                                    </td>" & vbCrLf & "                                                    <td>" & vbCrLf & vbCrLf & "                                                    </td>" & vbCrLf & "                                                    ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control10
        Return ctrl
    End Function

    Public Sub __DataBind__control10(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(item.DataItem("DOC_NAME"), Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(item.DataItem("PKD_SCHDATE"), Globalization.CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control12() As Label
        Dim ctrl As Label = New Label()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "lblSlno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control12
        Return ctrl
    End Function

    Public Sub __DataBinding__control12(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Label = CType(sender, Label)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Text = Convert.ToString(IIf(item.DataItem("PKC_STATUS") = "U", "Completed", "Pending"), Globalization.CultureInfo.CurrentCulture)
        CType(target, IAttributeAccessor).SetAttribute("class", Convert.ToString(IIf(item.DataItem("PKC_STATUS") <> "U", "spanclass", "spanclass1"), Globalization.CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control11() As HtmlTableCell
        Dim ctrl As HtmlTableCell = New HtmlTableCell("td")
        ctrl.TemplateControl = Me
        ctrl.ID = "status"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align:center;   width: 5%;")
        Dim statusLabel As Label
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("                                                   " & vbCrLf & "                                            "))
        statusLabel = Me.__BuildControl__control12()
        parser.AddParsedSubObject(statusLabel)
        parser.AddParsedSubObject(New LiteralControl("                                 " & vbCrLf & "                                                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control13() As CheckBox
        Dim ctrl As CheckBox = New CheckBox()
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "chkclose"
        ctrl.Enabled = True
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "chk")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control13
        Return ctrl
    End Function

    Public Sub __DataBinding__control13(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As CheckBox = CType(sender, CheckBox)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Checked = CBool(IIf(item.DataItem("PKC_STATUS") = "U", "true", "false"))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control14() As HiddenField
        Dim ctrl As HiddenField = New HiddenField()
        ctrl.TemplateControl = Me
        ctrl.ID = "hidbmccount"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control14
        Return ctrl
    End Function

    Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HiddenField = CType(sender, HiddenField)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("bmc_cnt"), Globalization.CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control15() As HiddenField
        Dim ctrl As HiddenField = New HiddenField()
        ctrl.TemplateControl = Me
        ctrl.ID = "hidbmcslno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control15
        Return ctrl
    End Function

    Public Sub __DataBinding__control15(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HiddenField = CType(sender, HiddenField)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("bmc_slno"), Globalization.CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control16() As HiddenField
        Dim ctrl As HiddenField = New HiddenField()
        ctrl.TemplateControl = Me
        ctrl.ID = "hidpdcode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control16
        Return ctrl
    End Function

    Public Sub __DataBinding__control16(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HiddenField = CType(sender, HiddenField)
        Dim item As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Me.Eval("Pd_code"), Globalization.CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control6(ByVal __ctrl As Control)
        Dim rowStart As DataBoundLiteralControl = Me.__BuildControl__control7()
        Dim pdnCodeField, procedureField As HtmlInputHidden
        Dim rowMiddle As DataBoundLiteralControl
        Dim statusCell As HtmlTableCell
        Dim closeCheck As CheckBox
        Dim bmcCountField, bmcSlnoField, pdCodeField As HiddenField
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(rowStart)
        pdnCodeField = Me.__BuildControl__control8()
        parser.AddParsedSubObject(pdnCodeField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        procedureField = Me.__BuildControl__control9()
        parser.AddParsedSubObject(procedureField)
        rowMiddle = Me.__BuildControl__control10()
        parser.AddParsedSubObject(rowMiddle)
        statusCell = Me.__BuildControl__control11()
        parser.AddParsedSubObject(statusCell)
        parser.AddParsedSubObject(New LiteralControl("                                                                                             " & vbCrLf & "                                                    <td style =""width: 5%; text-align :center ;""> " & vbCrLf & "                                        "))
        closeCheck = Me.__BuildControl__control13()
        parser.AddParsedSubObject(closeCheck)
        parser.AddParsedSubObject(New LiteralControl("                        " & vbCrLf & "                                                   "))
        bmcCountField = Me.__BuildControl__control14()
        parser.AddParsedSubObject(bmcCountField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        bmcSlnoField = Me.__BuildControl__control15()
        parser.AddParsedSubObject(bmcSlnoField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                          "))
        pdCodeField = Me.__BuildControl__control16()
        parser.AddParsedSubObject(pdCodeField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</td>" & vbCrLf & "</tr>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control17(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </table>" & vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlrptProcedure() As Repeater
        Dim ctrl As Repeater = New Repeater()
        rptProcedure = ctrl
        ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control4))
        ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control6))
        ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control17))
        ctrl.ID = "rptProcedure"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhdgrowscount() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hdgrowscount = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdgrowscount"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhfpdcode() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hfpdcode = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hfpdcode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhfcount() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        hfcount = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hfcount"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControldivDrugSchedule() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        divDrugSchedule = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "divDrugSchedule"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "LGBorder LGShadow")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: -32px; height: 284px;" & vbCrLf & "                                   overflow:auto; width: 101%; padding-top: 0%;")
        Dim procedureRepeater As Repeater
        Dim rowsCountField, pdCodeField, countField As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "              <table  border=""0""; cellspacing=""0""; cellpadding=""0""; class=""CommonTable"" style="" width:100%;   margin-top: -3.5%;"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td colspan=""2"">    " & vbCrLf & "                    " & vbCrLf & "                    "))
        procedureRepeater = Me.__BuildControlrptProcedure()
        parser.AddParsedSubObject(procedureRepeater)
        parser.AddParsedSubObject(New LiteralControl("                                                 " & vbCrLf & "                                                     " & vbCrLf & "                        "))
        rowsCountField = Me.__BuildControlhdgrowscount()
        parser.AddParsedSubObject(rowsCountField)
        parser.AddParsedSubObject(New LiteralControl("    " & vbCrLf & "                          "))
        pdCodeField = Me.__BuildControlhfpdcode()
        parser.AddParsedSubObject(pdCodeField)
        parser.AddParsedSubObject(New LiteralControl(" " & vbCrLf & "                       "))
        countField = Me.__BuildControlhfcount()
        parser.AddParsedSubObject(countField)
        parser.AddParsedSubObject(New LiteralControl("                    " & vbCrLf & "                    </td>" & vbCrLf & "                     </tr>                                 " & vbCrLf & "            </table>  " & vbCrLf & "                       " & vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtSave() As Button
        Dim ctrl As Button = New Button()
        btSave = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "btSave"
        ctrl.AccessKey = "s"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        ctrl.ToolTip = "Save  [Alt+S]"
        CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 9%; margin-right: 5%; margin-bottom: 10px;float: right;")
        ctrl.Text = "Save [Alt+S]"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnadvsav() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        btnadvsav = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "btnadvsav"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.Value = "button"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "return btnadvsav_onclick()")
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control3(ByVal __ctrl As Control)
        Dim scheduleDiv As HtmlGenericControl
        Dim saveButton As Button
        Dim advanceSaveButton As HtmlInputButton
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl("     " & vbCrLf & "        "))
        scheduleDiv = Me.__BuildControldivDrugSchedule()
        parser.AddParsedSubObject(scheduleDiv)
        parser.AddParsedSubObject(New LiteralControl("            " & vbCrLf & "            " & vbCrLf & "            <div id=""divFooterTools"" class=""LGBorder LGShadow"" style="" height:5%;  position: fixed; bottom: 0px;" & vbCrLf & "            left: 0px; background-color: #f1f1f1; width: 98.9%; padding: 10px;"">" & vbCrLf & "            "))
        saveButton = Me.__BuildControlbtSave()
        parser.AddParsedSubObject(saveButton)
        parser.AddParsedSubObject(New LiteralControl("           " & vbCrLf & "            "))
        advanceSaveButton = Me.__BuildControlbtnadvsav()
        parser.AddParsedSubObject(advanceSaveButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            " & vbCrLf & "        </div>" & vbCrLf & "       <div id=""divSaveMessage"" style="""">" & vbCrLf & "        Data Saved.</div>      " & vbCrLf & "        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim ctrl As UpdatePanel = New UpdatePanel()
        UpdatePanel1 = ctrl
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control3))
        ctrl.ID = "UpdatePanel1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As HtmlForm
        Dim ctrl As HtmlForm = New HtmlForm()
        form1 = ctrl
        ctrl.ID = "form1"
        Dim scriptManager As ScriptManager
        Dim progress As UpdateProgress
        Dim panel As UpdatePanel
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        scriptManager = Me.__BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        progress = Me.__BuildControlupdateProgress1()
        parser.AddParsedSubObject(progress)
        parser.AddParsedSubObject(New LiteralControl("    " & vbCrLf & "    <div id=""SummaryDiv"" style=""padding: 0px; height: 119px; border: none; width: 1310px;"">" & vbCrLf & "      "))
        panel = Me.__BuildControlUpdatePanel1()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "         </div>" & vbCrLf & "           <div id=""divErrorMessage"">" & vbCrLf & "    </div> " & vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As ip_ippackageview_aspx)
        Me.InitializeCulture()
        Dim pageForm As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl("<!DOCTYPE html>" & vbCrLf & "<html>" & vbCrLf & "<head>" & vbCrLf & "<title>Package Schedule</title>" & vbCrLf & "<script type=""text/javascript"">" & vbCrLf & "function ShowError(type, message) { alert(type + ': ' + message); }" & vbCrLf & "</script>" & vbCrLf & "</head>" & vbCrLf & "<body>" & vbCrLf))
        pageForm = Me.__BuildControlform1()
        parser.AddParsedSubObject(pageForm)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return -834044301
    End Function

    <DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
