Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class ns_relieverequestclose_aspx
        Inherits Global.NS_RelieveRequestClose
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/NS/RelieveRequestClose.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies As String() = New String(1) {}
                dependencies(0) = "~/NS/RelieveRequestClose.aspx"
                dependencies(1) = "~/NS/RelieveRequestClose.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlTitle
            Dim title As New HtmlTitle()
            Dim parser As IParserAccessor = title
            parser.AddParsedSubObject(New LiteralControl(" Relieve Request List Close  "))
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/EMRStyle.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/EMRPatientRecord.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../CSS/jquery.datetimepicker.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim head As New HtmlHead("head")
            Head1 = head
            head.ID = "Head1"
            Dim title As HtmlTitle = __BuildControl__control2()
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(title)
            Dim link1 As HtmlLink = __BuildControl__control3()
            parser.AddParsedSubObject(link1)
            Dim link2 As HtmlLink = __BuildControl__control4()
            parser.AddParsedSubObject(link2)
            Dim link3 As HtmlLink = __BuildControl__control5()
            parser.AddParsedSubObject(link3)
            Dim link4 As HtmlLink = __BuildControl__control6()
            parser.AddParsedSubObject(link4)
            head.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderHead1))
            Return head
        End Function

        Private Sub __RenderHead1(__w As HtmlTextWriter, parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            parameterContainer.Controls(3).RenderControl(__w)
            parameterContainer.Controls(4).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 703, 1905, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Pt_no")))
            __w.Write("');" & vbCrLf & "            $('#txtPt_Name').text('")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Pt_Name")))
            __w.Write("');" & vbCrLf & "            $('#txtPt_Age').text('")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Pt_Age")))
            __w.Write("');" & vbCrLf & "            $('#txtPt_bed').text('")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Pt_Bed")))
            __w.Write("');" & vbCrLf & "            $('#txtPt_Admitdate').text('")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("ip_Date")))
            __w.Write("');" & vbCrLf & "            $('#txtPt_Reqdate').text('")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Req_Date")))
            __w.Write("');" & vbCrLf & "            $('#hidIpcode').val('")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Ip_no")))
            __w.Write("');" & vbCrLf & "            $('#HidIpcSlno').val('")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Ipc_Slno")))
            __w.Write("');" & vbCrLf & "            $('#IrcRemarks').text('")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Irc_Remarks")))
            __w.Write("');" & vbCrLf & "            $('#txtBilldate').text('")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("BillDate")))
            __w.Write("');" & vbCrLf & "            $('#txtDoctorName').text('")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("DoctorName")))
            Me.WriteUTF8ResourceString(__w, 3669, 1139, True)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim manager As New ScriptManager()
            ScriptManager1 = manager
            manager.ID = "ScriptManager1"
            Return manager
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(__ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                Working...Please Wait...</div>" & vbCrLf & "        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupdateProgress1() As UpdateProgress
            Dim progress As New UpdateProgress()
            updateProgress1 = progress
            progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control7))
            progress.ID = "updateProgress1"
            Return progress
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblPatientNo() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lblPatientNo = label
            label.TemplateControl = Me
            label.ID = "lblPatientNo"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               Patient ID"))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPt_No() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            txtPt_No = label
            label.TemplateControl = Me
            label.ID = "txtPt_No"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "border-style: none;")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(" "))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblPatientName() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lblPatientName = label
            label.TemplateControl = Me
            label.ID = "lblPatientName"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               Patient Name"))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPt_Name() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            txtPt_Name = label
            label.TemplateControl = Me
            label.ID = "txtPt_Name"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "border-style: none;")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(" "))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblAge() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lblAge = label
            label.TemplateControl = Me
            label.ID = "lblAge"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               Age/Gender "))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPt_Age() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            txtPt_Age = label
            label.TemplateControl = Me
            label.ID = "txtPt_Age"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "border-style: none; ")
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblBed() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lblBed = label
            label.TemplateControl = Me
            label.ID = "lblBed"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               Bed"))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPt_bed() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            txtPt_bed = label
            label.TemplateControl = Me
            label.ID = "txtPt_bed"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "border-style: none;")
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblAdmitdate() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lblAdmitdate = label
            label.TemplateControl = Me
            label.ID = "lblAdmitdate"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               Admit Date"))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPt_Admitdate() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            txtPt_Admitdate = label
            label.TemplateControl = Me
            label.ID = "txtPt_Admitdate"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "border-style: none; ")
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblBillDate() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lblBillDate = label
            label.TemplateControl = Me
            label.ID = "lblBillDate"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl("BillDate"))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtBilldate() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            txtBilldate = label
            label.TemplateControl = Me
            label.ID = "txtBilldate"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "border-style: none;")
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblDoctor() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lblDoctor = label
            label.TemplateControl = Me
            label.ID = "lblDoctor"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               Doctor Name"))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDoctorName() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            txtDoctorName = label
            label.TemplateControl = Me
            label.ID = "txtDoctorName"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "border-style: none;")
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblRelieve() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lblRelieve = label
            label.TemplateControl = Me
            label.ID = "lblRelieve"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               Relieve Request Date"))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPt_Reqdate() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            txtPt_Reqdate = label
            label.TemplateControl = Me
            label.ID = "txtPt_Reqdate"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "border-style: none; ")
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel2() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            Label2 = label
            label.TemplateControl = Me
            label.ID = "Label2"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                           Relieve Request Remarks"))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlIrcRemarks() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            IrcRemarks = label
            label.TemplateControl = Me
            label.ID = "IrcRemarks"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "height: auto;width: 100%")
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkReq_Close() As HtmlInputCheckBox
            Dim checkBox As New HtmlInputCheckBox()
            chkReq_Close = checkBox
            checkBox.TemplateControl = Me
            checkBox.ID = "chkReq_Close"
            DirectCast(checkBox, IAttributeAccessor).SetAttribute("class", "ChkRequest")
            DirectCast(checkBox, IAttributeAccessor).SetAttribute("title", "Request Close")
            DirectCast(checkBox, IAttributeAccessor).SetAttribute("type", "checkbox")
            DirectCast(checkBox, IAttributeAccessor).SetAttribute("style", "top:-4px;")
            Return checkBox
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblReliev() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lblReliev = label
            label.TemplateControl = Me
            DirectCast(label, IAttributeAccessor).SetAttribute("for", "chkReq_Close")
            label.ID = "lblReliev"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold")
            DirectCast(label, IAttributeAccessor).SetAttribute("class", "ChkRequest")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               Issue Relieve Request"))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            Label1 = label
            label.TemplateControl = Me
            label.ID = "Label1"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold; margin-left:20%;")
            DirectCast(label, IAttributeAccessor).SetAttribute("class", "ChkRequest")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               Release Date"))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRelDate() As HtmlInputText
            Dim input As New HtmlInputText()
            txtRelDate = input
            input.TemplateControl = Me
            DirectCast(input, IAttributeAccessor).SetAttribute("type", "text")
            DirectCast(input, IAttributeAccessor).SetAttribute("readonly", "readonly")
            input.ID = "txtRelDate"
            DirectCast(input, IAttributeAccessor).SetAttribute("placeholder", "DD/MM/YYYY HH:MM AM/PM")
            input.MaxLength = 20
            DirectCast(input, IAttributeAccessor).SetAttribute("style", "width: 25%;")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnRelDateEdit() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hdnRelDateEdit = hidden
            hidden.TemplateControl = Me
            DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnRelDateEdit"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblIssueRemarks() As HtmlGenericControl
            Dim label As New HtmlGenericControl("label")
            lblIssueRemarks = label
            label.TemplateControl = Me
            label.ID = "lblIssueRemarks"
            DirectCast(label, IAttributeAccessor).SetAttribute("style", "font-weight: bold")
            Dim parser As IParserAccessor = label
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               Issue Remarks:"))
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtRemarks() As HtmlTextArea
            Dim textArea As New HtmlTextArea()
            txtRemarks = textArea
            textArea.TemplateControl = Me
            textArea.ID = "txtRemarks"
            DirectCast(textArea, IAttributeAccessor).SetAttribute("type", "text")
            textArea.Disabled = True
            DirectCast(textArea, IAttributeAccessor).SetAttribute("maxlength", "150")
            DirectCast(textArea, IAttributeAccessor).SetAttribute("autocomplete", "off")
            DirectCast(textArea, IAttributeAccessor).SetAttribute("style", "width: 95%; height: 50px")
            Return textArea
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnSettingSave() As HtmlInputButton
            Dim button As New HtmlInputButton()
            btnSettingSave = button
            button.TemplateControl = Me
            DirectCast(button, IAttributeAccessor).SetAttribute("type", "button")
            button.ID = "btnSettingSave"
            DirectCast(button, IAttributeAccessor).SetAttribute("accesskey", "S")
            DirectCast(button, IAttributeAccessor).SetAttribute("class", "NewButton")
            DirectCast(button, IAttributeAccessor).SetAttribute("style", "height: 30px;" & vbCrLf & "                        width: 100px;")
            button.Value = "Save[Alt + S]"
            Return button
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidIpcode() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidIpcode = hidden
            hidden.TemplateControl = Me
            DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hidIpcode"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHidIpcSlno() As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            HidIpcSlno = hidden
            hidden.TemplateControl = Me
            DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "HidIpcSlno"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(__ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5301, 467, True))
            Dim patientNoLabel As HtmlGenericControl = __BuildControllblPatientNo()
            parser.AddParsedSubObject(patientNoLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                       <td style=""width:1px;height:20px;"">:</td>" & vbCrLf & "                       <td style=""height:auto;width:30%"">" & vbCrLf & "                           "))
            Dim patientNoText As HtmlGenericControl = __BuildControltxtPt_No()
            parser.AddParsedSubObject(patientNoText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                       <td style=""text-align: left;height:20px; width:20%"">" & vbCrLf & "                           "))
            Dim patientNameLabel As HtmlGenericControl = __BuildControllblPatientName()
            parser.AddParsedSubObject(patientNameLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                       <td style=""width:1px;height:20px;"">:</td>" & vbCrLf & "                       <td style=""height:auto;"">" & vbCrLf & "                           "))
            Dim patientNameText As HtmlGenericControl = __BuildControltxtPt_Name()
            parser.AddParsedSubObject(patientNameText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                   </tr>" & vbCrLf & "                   <tr style=""height:auto;"">" & vbCrLf & "                       <td style=""text-align: left;height:20px;"">" & vbCrLf & "                           "))
            Dim ageLabel As HtmlGenericControl = __BuildControllblAge()
            parser.AddParsedSubObject(ageLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                       <td style=""width:1px;height:20px;"">:</td>" & vbCrLf & "                       <td style=""height:auto;width:30%"">" & vbCrLf & "                           "))
            Dim ageText As HtmlGenericControl = __BuildControltxtPt_Age()
            parser.AddParsedSubObject(ageText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                       <td style=""text-align: left;height:20px;"">" & vbCrLf & "                           "))
            Dim bedLabel As HtmlGenericControl = __BuildControllblBed()
            parser.AddParsedSubObject(bedLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                       <td style=""width:1px;height:20px;"">:</td>" & vbCrLf & "                       <td style=""height:auto;"">" & vbCrLf & "                           "))
            Dim bedText As HtmlGenericControl = __BuildControltxtPt_bed()
            parser.AddParsedSubObject(bedText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                   </tr>" & vbCrLf & "                   <tr style=""height:20px;"">" & vbCrLf & "                       <td style=""text-align: left"">" & vbCrLf & "                           "))
            Dim admitDateLabel As HtmlGenericControl = __BuildControllblAdmitdate()
            parser.AddParsedSubObject(admitDateLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                       <td style=""width:1px"">:</td>" & vbCrLf & "                       <td style=""height:auto;width:30%"">" & vbCrLf & "                           "))
            Dim admitDateText As HtmlGenericControl = __BuildControltxtPt_Admitdate()
            parser.AddParsedSubObject(admitDateText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                        <td style=""text-align: left"">" & vbCrLf & "                           "))
            Dim billDateLabel As HtmlGenericControl = __BuildControllblBillDate()
            parser.AddParsedSubObject(billDateLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                       <td style=""width:1px"">:</td>" & vbCrLf & "                       <td>" & vbCrLf & "                           "))
            Dim billDateText As HtmlGenericControl = __BuildControltxtBilldate()
            parser.AddParsedSubObject(billDateText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                      " & vbCrLf & "                   </tr>" & vbCrLf & "                   <tr style=""height:20px;"">" & vbCrLf & "                       <td style=""text-align: left"">" & vbCrLf & "                           "))
            Dim doctorLabel As HtmlGenericControl = __BuildControllblDoctor()
            parser.AddParsedSubObject(doctorLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                       <td style=""width: 1px"">" & vbCrLf & "                           :" & vbCrLf & "                       </td>" & vbCrLf & "                       <td style=""height:auto;width:30%"">" & vbCrLf & "                           "))
            Dim doctorNameText As HtmlGenericControl = __BuildControltxtDoctorName()
            parser.AddParsedSubObject(doctorNameText)
            parser.AddParsedSubObject(New LiteralControl(" </label>" & vbCrLf & "                       </td>" & vbCrLf & "                       <td style=""text-align: left"">" & vbCrLf & "                           "))
            Dim relieveLabel As HtmlGenericControl = __BuildControllblRelieve()
            parser.AddParsedSubObject(relieveLabel)
            parser.AddParsedSubObject(New LiteralControl("</td>" & vbCrLf & "                               <td style=""width:1px"">:</td>" & vbCrLf & "                               <td>" & vbCrLf & "                           "))
            Dim requestDateText As HtmlGenericControl = __BuildControltxtPt_Reqdate()
            parser.AddParsedSubObject(requestDateText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9675, 203, True))
            Dim requestRemarksLabel As HtmlGenericControl = __BuildControlLabel2()
            parser.AddParsedSubObject(requestRemarksLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                        <td style=""width:1px;height:20px;"">:</td>" & vbCrLf & "                       <td align=""left"" style=""width: 75%"">" & vbCrLf & "                           "))
            Dim requestRemarksText As HtmlGenericControl = __BuildControlIrcRemarks()
            parser.AddParsedSubObject(requestRemarksText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10275, 173, True))
            Dim requestCloseCheck As HtmlInputCheckBox = __BuildControlchkReq_Close()
            parser.AddParsedSubObject(requestCloseCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           "))
            Dim issueRelieveLabel As HtmlGenericControl = __BuildControllblReliev()
            parser.AddParsedSubObject(issueRelieveLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            Dim releaseDateLabel As HtmlGenericControl = __BuildControlLabel1()
            parser.AddParsedSubObject(releaseDateLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               "))
            Dim releaseDateText As HtmlInputText = __BuildControltxtRelDate()
            parser.AddParsedSubObject(releaseDateText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim releaseDateHidden As HtmlInputHidden = __BuildControlhdnRelDateEdit()
            parser.AddParsedSubObject(releaseDateHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & vbCrLf & "                   </tr>" & vbCrLf & "                   <tr>" & vbCrLf & "                       <td style=""text-align: left; vertical-align: middle"">" & vbCrLf & "                           "))
            Dim issueRemarksLabel As HtmlGenericControl = __BuildControllblIssueRemarks()
            parser.AddParsedSubObject(issueRemarksLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       </td>" & vbCrLf & "                        <td style=""width:1px;height:20px;"">:</td>" & vbCrLf & "                       <td align=""left"" style=""width: 75%"">" & vbCrLf & "                           "))
            Dim remarksText As HtmlTextArea = __BuildControltxtRemarks()
            parser.AddParsedSubObject(remarksText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11873, 179, True))
            Dim saveButton As HtmlInputButton = __BuildControlbtnSettingSave()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       " & vbCrLf & "                    <input type=""button"" id=""btnSettingClose"" class=""NewButton"" accesskey=""O"" style=""height: 30px; width: 100px;"" value=""Close[Alt + O]"" />" & vbCrLf & "                </div>" & vbCrLf & "                "))
            Dim ipCodeHidden As HtmlInputHidden = __BuildControlhidIpcode()
            parser.AddParsedSubObject(ipCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
            Dim ipcSerialHidden As HtmlInputHidden = __BuildControlHidIpcSlno()
            parser.AddParsedSubObject(ipcSerialHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "               " & vbCrLf & "            </div>" & vbCrLf & "                 </div>" & vbCrLf & "        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As AsyncPostBackTrigger
            Dim trigger As New AsyncPostBackTrigger()
            trigger.ControlID = "btnSettingSave"
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(__ctrl As UpdatePanelTriggerCollection)
            Dim trigger As AsyncPostBackTrigger = __BuildControl__control10()
            __ctrl.Add(trigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim panel As New UpdatePanel()
            UpdatePanel1 = panel
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control8))
            panel.ID = "UpdatePanel1"
            __BuildControl__control9(panel.Triggers)
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim form As New HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim manager As ScriptManager = __BuildControlScriptManager1()
            parser.AddParsedSubObject(manager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim progress As UpdateProgress = __BuildControlupdateProgress1()
            parser.AddParsedSubObject(progress)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5202, 14, True))
            Dim panel As UpdatePanel = __BuildControlUpdatePanel1()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return form
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(__ctrl As ns_relieverequestclose_aspx)
            InitializeCulture()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            Dim head As HtmlHead = __BuildControlHead1()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            Dim form As HtmlForm = __BuildControlform1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            AddWrappedFileDependencies(__fileDependencies)
            Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 6995230
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
