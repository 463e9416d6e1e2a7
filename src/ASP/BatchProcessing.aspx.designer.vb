Option Strict On
Option Explicit On

Imports System.Collections.Specialized
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class insurance_batchprocessing_aspx
        Inherits Global.Insurance_SubmissionClaims
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/Insurance/BatchProcessing.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies As String() = New String(7) {}
                dependencies(0) = "~/Insurance/BatchProcessing.aspx"
                dependencies(1) = "~/Insurance/InsHome.master"
                dependencies(2) = "~/Insurance/InsHome.master.vb"
                dependencies(3) = "~/UIComponents/Alerts.ascx"
                dependencies(4) = "~/UIComponents/Alerts.ascx.vb"
                dependencies(5) = "~/UIComponents/ToolBar.ascx"
                dependencies(6) = "~/UIComponents/ToolBar.ascx.vb"
                dependencies(7) = "~/Insurance/BatchProcessing.aspx.vb"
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

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 28533, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan1() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.Span1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span1"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", " cursor: default;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("TPA Name"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlDiv_TPAName() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.Div_TPAName = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Div_TPAName"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "TPANAME")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "4")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 98%;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidTPACode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidTPACode = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hidTPACode"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "TPACODE")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan2() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.Span2 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span2"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", " cursor: default;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Insurance"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtInsurance() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtInsurance = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtInsurance"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "TXTINSURANCE")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "5")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 98%")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidInsCode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidInsCode = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hidInsCode"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "INSCODE")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan7() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.Span7 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span7"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Customer"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCustomer() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtCustomer = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "txtCustomer"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "TXTCUSTOMER")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "5")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 98%")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidcustCode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidcustCode = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hidcustCode"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "CUSTCODE")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidcustomercode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidcustomercode = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hidcustomercode"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "CUSTCODE")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan6() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.Span6 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span6"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", " cursor: default;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Batch #"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtBatchNo() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.txtBatchNo = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.MaxLength = 20
            ctrl.ID = "txtBatchNo"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 98%")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan3() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.Span3 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span3"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", " cursor: default;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("&nbsp;From"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlFDate() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.FDate = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "FDate"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "FDATE")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            ctrl.Name = "name0"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 16px; width: 61px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "9")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "dd/mm/yyyy")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan4() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.Span4 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span4"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", " cursor: default;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("To"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTDate() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            Me.TDate = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TDate"
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "TDATE")
            ctrl.Name = "name1"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 16px; width: 61px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "9")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "dd/mm/yyyy")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan5() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            Me.Span5 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span5"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Status"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As ListItem
            Dim item As ListItem = New ListItem()
            item.Text = "All"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "N"
            item.Text = "Pending"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "S"
            item.Text = "Sent"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "A"
            item.Text = "Acknowledged"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control3(ByVal __ctrl As ListItemCollection)
            Dim allItem As ListItem = Me.__BuildControl__control4()
            __ctrl.Add(allItem)
            Dim pendingItem As ListItem = Me.__BuildControl__control5()
            __ctrl.Add(pendingItem)
            Dim sentItem As ListItem = Me.__BuildControl__control6()
            __ctrl.Add(sentItem)
            Dim acknowledgedItem As ListItem = Me.__BuildControl__control7()
            __ctrl.Add(acknowledgedItem)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlDropDownList1() As DropDownList
            Dim ctrl As DropDownList = New DropDownList()
            Me.DropDownList1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "DropDownList1"
            ctrl.AutoPostBack = True
            Me.__BuildControl__control3(ctrl.Items)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearch0() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnSearch0 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btnSearch0"
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Click to search")
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "R")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "7")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Value = "Search [Alt+R]"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Search NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px; float: left; margin-top: 1px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnDateMode() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnDateMode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnDateMode"
            ctrl.ClientIDMode = System.Web.UI.ClientIDMode.Static
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnrptclear() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnrptclear = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnrptclear"
            ctrl.ClientIDMode = System.Web.UI.ClientIDMode.Static
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnClear() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnClear = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btnClear"
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "7")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "C")
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Click to clear")
            ctrl.Value = "Clear [Alt+C]"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton btnClear")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100px; float: left; margin-top: 1px;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28533, 380, True))
            Dim tpaLabel As HtmlGenericControl = Me.__BuildControlSpan1()
            parser.AddParsedSubObject(tpaLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 12%"">" & vbCrLf & "                                    "))
            Dim tpaName As HtmlInputText = Me.__BuildControlDiv_TPAName()
            parser.AddParsedSubObject(tpaName)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim tpaCode As HtmlInputHidden = Me.__BuildControlhidTPACode()
            parser.AddParsedSubObject(tpaCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 6%; text-align: left"">" & vbCrLf & "                                    "))
            Dim insuranceLabel As HtmlGenericControl = Me.__BuildControlSpan2()
            parser.AddParsedSubObject(insuranceLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 12%"">" & vbCrLf & "                                    "))
            Dim insuranceText As HtmlInputText = Me.__BuildControltxtInsurance()
            parser.AddParsedSubObject(insuranceText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim insuranceCode As HtmlInputHidden = Me.__BuildControlhidInsCode()
            parser.AddParsedSubObject(insuranceCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 8%; text-align: left"">" & vbCrLf & "                                    "))
            Dim customerLabel As HtmlGenericControl = Me.__BuildControlSpan7()
            parser.AddParsedSubObject(customerLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                   " & vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 14%"">" & vbCrLf & "                                    "))
            Dim customerText As HtmlInputText = Me.__BuildControltxtCustomer()
            parser.AddParsedSubObject(customerText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim customerCode As HtmlInputHidden = Me.__BuildControlhidcustCode()
            parser.AddParsedSubObject(customerCode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim customerCodeFull As HtmlInputHidden = Me.__BuildControlhidcustomercode()
            parser.AddParsedSubObject(customerCodeFull)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 9%"">" & vbCrLf & "                                    "))
            Dim batchLabel As HtmlGenericControl = Me.__BuildControlSpan6()
            parser.AddParsedSubObject(batchLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 6%"">" & vbCrLf & "                                    "))
            Dim batchText As HtmlInputText = Me.__BuildControltxtBatchNo()
            parser.AddParsedSubObject(batchText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 4%; text-align: left"">" & vbCrLf & "                                    "))
            Dim fromLabel As HtmlGenericControl = Me.__BuildControlSpan3()
            parser.AddParsedSubObject(fromLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 4%"">" & vbCrLf & "                                    "))
            Dim fromDate As HtmlInputText = Me.__BuildControlFDate()
            parser.AddParsedSubObject(fromDate)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 3%; text-align: left"">" & vbCrLf & "                                    "))
            Dim toLabel As HtmlGenericControl = Me.__BuildControlSpan4()
            parser.AddParsedSubObject(toLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 4%"">" & vbCrLf & "                                    "))
            Dim toDate As HtmlInputText = Me.__BuildControlTDate()
            parser.AddParsedSubObject(toDate)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 4%; text-align: left"">" & vbCrLf & "                                    "))
            Dim statusLabel As HtmlGenericControl = Me.__BuildControlSpan5()
            parser.AddParsedSubObject(statusLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 7%"">" & vbCrLf & "                                    "))
            Dim statusList As DropDownList = Me.__BuildControlDropDownList1()
            parser.AddParsedSubObject(statusList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 8%"">" & vbCrLf & "                                    " & vbCrLf & "                                    "))
            Dim searchButton As HtmlInputButton = Me.__BuildControlbtnSearch0()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                 " & vbCrLf & "                                    " & vbCrLf & "                                    "))
            Dim dateMode As HtmlInputHidden = Me.__BuildControlhdnDateMode()
            parser.AddParsedSubObject(dateMode)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim reportClearButton As HtmlInputButton = Me.__BuildControlbtnrptclear()
            parser.AddParsedSubObject(reportClearButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                       "))
            Dim clearButton As HtmlInputButton = Me.__BuildControlbtnClear()
            parser.AddParsedSubObject(clearButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                        </table>" & vbCrLf & "                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "btnClear"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim clearTrigger As AsyncPostBackTrigger = Me.__BuildControl__control9()
            __ctrl.Add(clearTrigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            ctrl.ID = "UpdatePanel1"
            If TypeOf CObj(ctrl) Is IAttributeAccessor Then
                CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 4px; width: 100%; height: 100%;")
            End If
            Me.__BuildControl__control8(ctrl.Triggers)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAppSearch() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.AppSearch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "AppSearch"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: auto; display: flex; margin-left: 9px; margin-top: 2px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Dim searchPanel As UpdatePanel = Me.__BuildControlUpdatePanel1()
            parser.AddParsedSubObject(searchPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As TableItemStyle)
            __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control14(ByVal __ctrl As PagerSettings)
            __ctrl.Mode = PagerButtons.NumericFirstLast
            __ctrl.FirstPageText = "First"
            __ctrl.NextPageText = "Next"
            __ctrl.PreviousPageText = "Prev."
            __ctrl.LastPageText = "Last"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As HiddenField
            Dim ctrl As HiddenField = New HiddenField()
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnBatchNo"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control19
            Return ctrl
        End Function

        Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            If Me.Page.GetDataItem() IsNot Nothing Then
                target.Value = Convert.ToString(Me.Eval("INN_SUBNO"), System.Globalization.CultureInfo.CurrentCulture)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As HiddenField
            Dim ctrl As HiddenField = New HiddenField()
            ctrl.TemplateControl = Me
            ctrl.ID = "hdnStatus"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control20
            Return ctrl
        End Function

        Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            If Me.Page.GetDataItem() IsNot Nothing Then
                target.Value = Convert.ToString(Me.Eval("Status"), System.Globalization.CultureInfo.CurrentCulture)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As HiddenField
            Dim ctrl As HiddenField = New HiddenField()
            ctrl.TemplateControl = Me
            ctrl.ID = "hdncust"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control21
            Return ctrl
        End Function

        Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HiddenField = CType(sender, HiddenField)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            If Me.Page.GetDataItem() IsNot Nothing Then
                target.Value = Convert.ToString(Me.Eval("CU_CODE"), System.Globalization.CultureInfo.CurrentCulture)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim batchField As HiddenField = Me.__BuildControl__control19()
            parser.AddParsedSubObject(batchField)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim statusField As HiddenField = Me.__BuildControl__control20()
            parser.AddParsedSubObject(statusField)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim customerField As HiddenField = Me.__BuildControl__control21()
            parser.AddParsedSubObject(customerField)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Public Function __ExtractValues__control18(ByVal __container As Control) As IOrderedDictionary
            Dim batchField As HiddenField = CType(__container.FindControl("hdnBatchNo"), HiddenField)
            Dim statusField As HiddenField = CType(__container.FindControl("hdnStatus"), HiddenField)
            Dim customerField As HiddenField = CType(__container.FindControl("hdncust"), HiddenField)
            Dim values As OrderedDictionary = New OrderedDictionary()
            If batchField IsNot Nothing Then
                values("INN_SUBNO") = batchField.Value
            End If
            If statusField IsNot Nothing Then
                values("Status") = statusField.Value
            End If
            If customerField IsNot Nothing Then
                values("CU_CODE") = customerField.Value
            End If
            Return values
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control18), New ExtractTemplateValuesMethod(AddressOf Me.__ExtractValues__control18))
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control23(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.CssClass = "HDRCENTER head"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control24(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.CssClass = ""
            __ctrl.Width = New Unit(5.0R, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "SLNO"
            field.HeaderText = "Sl#"
            Me.__BuildControl__control23(field.HeaderStyle)
            Me.__BuildControl__control24(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As TextBox
            Dim ctrl As TextBox = New TextBox()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "TextBox1"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control27
            Return ctrl
        End Function

        Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As TextBox = CType(sender, TextBox)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            If Me.Page.GetDataItem() IsNot Nothing Then
                target.Text = Convert.ToString(Me.Eval("INN_SUBNO"), System.Globalization.CultureInfo.CurrentCulture)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control26(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim batchText As TextBox = Me.__BuildControl__control27()
            parser.AddParsedSubObject(batchText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Public Function __ExtractValues__control26(ByVal __container As Control) As IOrderedDictionary
            Dim batchText As TextBox = CType(__container.FindControl("TextBox1"), TextBox)
            Dim values As OrderedDictionary = New OrderedDictionary()
            If batchText IsNot Nothing Then
                values("INN_SUBNO") = batchText.Text
            End If
            Return values
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label1"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control29
            Return ctrl
        End Function

        Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            If Me.Page.GetDataItem() IsNot Nothing Then
                target.Text = Convert.ToString(Me.Eval("INN_SUBNO"), System.Globalization.CultureInfo.CurrentCulture)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control28(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <span class=""batchNo"">" & vbCrLf & "                                                "))
            Dim batchLabel As Label = Me.__BuildControl__control29()
            parser.AddParsedSubObject(batchLabel)
            parser.AddParsedSubObject(New LiteralControl("</span>" & vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Public Function __ExtractValues__control28(ByVal __container As Control) As IOrderedDictionary
            Dim batchLabel As Label = CType(__container.FindControl("Label1"), Label)
            Dim values As OrderedDictionary = New OrderedDictionary()
            If batchLabel IsNot Nothing Then
                values("INN_SUBNO") = batchLabel.Text
            End If
            Return values
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control30(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "HDRCENTER head BatchNo"
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control31(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = ""
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.EditItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control26), New ExtractTemplateValuesMethod(AddressOf Me.__ExtractValues__control26))
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control28), New ExtractTemplateValuesMethod(AddressOf Me.__ExtractValues__control28))
            field.HeaderText = "Batch #"
            Me.__BuildControl__control30(field.HeaderStyle)
            Me.__BuildControl__control31(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control33(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "HDRLEFT head"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control34(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = ""
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "INS_SUBDTE"
            field.HeaderText = "Batch Date"
            Me.__BuildControl__control33(field.HeaderStyle)
            Me.__BuildControl__control34(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "HDRLEFT head LongName"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control37(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "LongName"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "TPA_NAME"
            field.HeaderText = "TPA Name"
            Me.__BuildControl__control36(field.HeaderStyle)
            Me.__BuildControl__control37(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control39(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "HDRLEFT head LongName"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control40(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "LongName"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "INC_DESC"
            field.HeaderText = "Insurance Company"
            Me.__BuildControl__control39(field.HeaderStyle)
            Me.__BuildControl__control40(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control42(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "HDRLEFT head LongName"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control43(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "LongName"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "CUC_CUST"
            field.HeaderText = "Customer"
            Me.__BuildControl__control42(field.HeaderStyle)
            Me.__BuildControl__control43(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control45(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.CssClass = "HDRCENTER head"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control46(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.CssClass = "HDRCENTER"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "COUNT"
            field.HeaderText = "No Of Bills"
            Me.__BuildControl__control45(field.HeaderStyle)
            Me.__BuildControl__control46(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control48(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "HDRLEFT head"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control49(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = ""
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "IND_SUBFROM"
            field.HeaderText = "From Date"
            Me.__BuildControl__control48(field.HeaderStyle)
            Me.__BuildControl__control49(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control51(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "HDRLEFT head"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control52(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = ""
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As BoundField
            Dim field As BoundField = New BoundField()
            field.DataField = "IND_SUBTO"
            field.HeaderText = "To Date"
            Me.__BuildControl__control51(field.HeaderStyle)
            Me.__BuildControl__control52(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding-left: 5px; padding-right: 5px; padding-top: 1px; padding-bottom: 1px; width:72px;")
            ctrl.ID = "lblStatus"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control55
            Return ctrl
        End Function

        Public Sub __DataBinding__control55(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As Label = CType(sender, Label)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            If Me.Page.GetDataItem() IsNot Nothing Then
                target.Text = Convert.ToString(Me.Eval("Status"), System.Globalization.CultureInfo.CurrentCulture)
            End If
            If Me.Page.GetDataItem() IsNot Nothing Then
                target.CssClass = Convert.ToString(Me.Eval("Class"), System.Globalization.CultureInfo.CurrentCulture)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control54(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim statusText As Label = Me.__BuildControl__control55()
            parser.AddParsedSubObject(statusText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Public Function __ExtractValues__control54(ByVal __container As Control) As IOrderedDictionary
            Dim statusText As Label = CType(__container.FindControl("lblStatus"), Label)
            Dim values As OrderedDictionary = New OrderedDictionary()
            If statusText IsNot Nothing Then
                values("Status") = statusText.Text
            End If
            If statusText IsNot Nothing Then
                values("Class") = statusText.CssClass
            End If
            Return values
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control56(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = "HDRLEFT head"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control57(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Left
            __ctrl.CssClass = ""
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control54), New ExtractTemplateValuesMethod(AddressOf Me.__ExtractValues__control54))
            field.HeaderText = "Status"
            Me.__BuildControl__control56(field.HeaderStyle)
            Me.__BuildControl__control57(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As Image
            Dim ctrl As Image = New Image()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle; padding: 1px;width:18px; ")
            ctrl.CssClass = "ImgCover NewButton"
            ctrl.ID = "ImgCover"
            ctrl.ImageUrl = "~/img/email-icon.png"
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Cover Letter")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control59(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim coverImage As Image = Me.__BuildControl__control60()
            parser.AddParsedSubObject(coverImage)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control61(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.CssClass = "HDRCENTER head"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control62(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.CssClass = "Cover"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control59), Nothing)
            field.HeaderText = "Cover Letter"
            Me.__BuildControl__control61(field.HeaderStyle)
            Me.__BuildControl__control62(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control65() As Image
            Dim ctrl As Image = New Image()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "vertical-align: middle; padding: 1px;width: 18px; ")
            ctrl.CssClass = "NewButton"
            ctrl.ID = "ImgReminder"
            ctrl.ImageUrl = "~/img/reminder.png"
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Reminder Letter")
            ctrl.ClientIDMode = System.Web.UI.ClientIDMode.Static
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control64(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim reminderImage As Image = Me.__BuildControl__control65()
            parser.AddParsedSubObject(reminderImage)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control66(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
            __ctrl.CssClass = "Reminder HDRCENTER head"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control67(ByVal __ctrl As TableItemStyle)
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As TemplateField
            Dim field As TemplateField = New TemplateField()
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control64), Nothing)
            field.HeaderText = "Reminder Letter"
            Me.__BuildControl__control66(field.HeaderStyle)
            Me.__BuildControl__control67(field.ItemStyle)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As DataControlFieldCollection)
            Dim hiddenValuesField As TemplateField = Me.__BuildControl__control17()
            __ctrl.Add(hiddenValuesField)
            Dim serialField As BoundField = Me.__BuildControl__control22()
            __ctrl.Add(serialField)
            Dim batchNoField As TemplateField = Me.__BuildControl__control25()
            __ctrl.Add(batchNoField)
            Dim batchDateField As BoundField = Me.__BuildControl__control32()
            __ctrl.Add(batchDateField)
            Dim tpaNameField As BoundField = Me.__BuildControl__control35()
            __ctrl.Add(tpaNameField)
            Dim insuranceField As BoundField = Me.__BuildControl__control38()
            __ctrl.Add(insuranceField)
            Dim customerField As BoundField = Me.__BuildControl__control41()
            __ctrl.Add(customerField)
            Dim billCountField As BoundField = Me.__BuildControl__control44()
            __ctrl.Add(billCountField)
            Dim fromDateField As BoundField = Me.__BuildControl__control47()
            __ctrl.Add(fromDateField)
            Dim toDateField As BoundField = Me.__BuildControl__control50()
            __ctrl.Add(toDateField)
            Dim statusField As TemplateField = Me.__BuildControl__control53()
            __ctrl.Add(statusField)
            Dim coverField As TemplateField = Me.__BuildControl__control58()
            __ctrl.Add(coverField)
            Dim reminderField As TemplateField = Me.__BuildControl__control63()
            __ctrl.Add(reminderField)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlgrdBatch() As GridView
            Dim ctrl As GridView = New GridView()
            Me.grdBatch = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "grdBatch"
            ctrl.CssClass = " CommonTable dataTable grdBatch"
            ctrl.BorderStyle = BorderStyle.None
            ctrl.CellPadding = 10
            ctrl.AutoGenerateColumns = False
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-top: 0px")
            ctrl.GridLines = GridLines.None
            ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            Dim keyNames As String() = New String(2) {}
            keyNames(0) = "INN_SUBNO"
            keyNames(1) = "INC_TPCODE"
            keyNames(2) = "INC_INCODE"
            ctrl.DataKeyNames = keyNames
            Me.__BuildControl__control11(ctrl.RowStyle)
            Me.__BuildControl__control12(ctrl.AlternatingRowStyle)
            Me.__BuildControl__control13(ctrl.HeaderStyle)
            Me.__BuildControl__control14(ctrl.PagerSettings)
            Me.__BuildControl__control15(ctrl.PagerStyle)
            Me.__BuildControl__control16(ctrl.Columns)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlDivNoContent() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.DivNoContent = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "DivNoContent"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 190px; top: -302px; left: 0px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <div id=""DivGrid"" style=""height: 460px;   width: auto; overflow: auto; margin-top: 3px; "">" & vbCrLf & "                      " & vbCrLf & "                            "))
            Dim batchGrid As GridView = Me.__BuildControlgrdBatch()
            parser.AddParsedSubObject(batchGrid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               " & vbCrLf & "                            "))
            Dim noContent As HtmlGenericControl = Me.__BuildControlDivNoContent()
            parser.AddParsedSubObject(noContent)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                        " & vbCrLf & "                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel2() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel2 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
            ctrl.ID = "UpdatePanel2"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control68(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""divLoadStatus"">" & vbCrLf & "                        Processing.. Please Wait..." & vbCrLf & "                    </div>" & vbCrLf & "                "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim ctrl As UpdateProgress = New UpdateProgress()
            Me.divLoadMessage = ctrl
            ctrl.TemplateControl = Me
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control68))
            ctrl.ID = "divLoadMessage"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSearchListDiv() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.SearchListDiv = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SearchListDiv"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none; height: 500px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div id=""divPatientGrid"" style=""overflow: auto; width: 100%; height: 500px; padding: 15px 0px 0px 0px;"">" & vbCrLf & "                    <!--border:1px solid rgb(185, 181, 181)-->" & vbCrLf & "                </div>" & vbCrLf & "            "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control69(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                " & vbCrLf & "                " & vbCrLf & "                " & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanelFooter() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            Me.UpdatePanelFooter = ctrl
            ctrl.TemplateControl = Me
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control69))
            ctrl.ID = "UpdatePanelFooter"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlContent2(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28913, 495, True))
            Dim searchArea As HtmlGenericControl = Me.__BuildControlAppSearch()
            parser.AddParsedSubObject(searchArea)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            " & vbCrLf & "            <div id=""DivContentClaims"" style=""height: 400px; width: 99%; margin-left: 9px; box-sizing: border-box;"">" & vbCrLf & "                "))
            Dim gridPanel As UpdatePanel = Me.__BuildControlUpdatePanel2()
            parser.AddParsedSubObject(gridPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "            " & vbCrLf & "            "))
            Dim loadMessage As UpdateProgress = Me.__BuildControldivLoadMessage()
            parser.AddParsedSubObject(loadMessage)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""divMessage"" class=""divLoadStatus"" style=""display: none"">" & vbCrLf & "            </div>" & vbCrLf & "            "))
            Dim searchList As HtmlGenericControl = Me.__BuildControlSearchListDiv()
            parser.AddParsedSubObject(searchList)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29408, 368, True))
            Dim footerPanel As UpdatePanel = Me.__BuildControlUpdatePanelFooter()
            parser.AddParsedSubObject(footerPanel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29776, 439, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As insurance_batchprocessing_aspx)
            __ctrl.Title = ""
            __ctrl.MasterPageFile = "~/Insurance/InsHome.master"
            __ctrl.EnableEventValidation = False
            Me.InitializeCulture()
            Me.AddContentTemplate("Masterhead", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
            Me.AddContentTemplate("DoctorContentPlaceHolder", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent2)))
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 490933466
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
