<%@ Page Language="VB" AutoEventWireup="false" Inherits="NS_RelieveRequestClose" Src="~/NS/RelieveRequestClose.aspx.vb" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
    <title> Relieve Request List Close  </title>
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet" />
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/jquery.datetimepicker.css" rel="stylesheet" type="text/css" />    
     <script type="text/javascript">
         function Click() {
             $('#btnSettingSave').click(function () {
                 alert(111)
                 var varCondition = 1;
                 
             });

         };


        </script>
         <script type="text/javascript">

             function RelDateLegitCheck() {
                 var iBeginDate = document.getElementById('hdnRelDateEdit').value;
                
                 var tmpft = iBeginDate.split("/");
                 if (tmpft.length != 3)
                     return false;
                 var tmpyr;
                 var idx = tmpft[2].trim().indexOf(' ');
                 if (idx > 0)
                     tmpyr = tmpft[2].trim().substring(0, idx);
                 else
                     tmpyr = tmpft[2];
                 str = tmpft[1] + "/" + tmpft[0] + "/" + tmpyr;
                 begindatevalue = new Date(str);                 
                 if (begindatevalue != "Invalid Date") {

                     document.getElementById('txtRelDate').value = iBeginDate;
                 }

                 
             }


        </script>

    <!-- Date Time Picker -->
    <script src="../js/jquery-2.2.2.min.js" type="text/javascript"></script>
    <link href="../css/jquery-ui.css" rel="stylesheet" />
    <script src="../js/jquery-ui.js" type="text/javascript"></script>
    <script src="../js/jquery.datetimepicker.js"></script>
<script type="text/javascript">
      jQuery(document).ready(function () {
          InsertPatDet();
          LoadDatepicker();
          $(document).on('change', '#chkReq_Close', function () {
              $('#txtRemarks').prop('disabled', !this.checked);
          });
          $(document).on('click', '#btnSettingClose', function () {
              window.close();
          });
      });

      function InsertPatDet() {
         $('#txtPt_No').text('<%=HttpUtility.JavaScriptStringEncode(Request("Pt_no")) %>');
            $('#txtPt_Name').text('<%=HttpUtility.JavaScriptStringEncode(Request("Pt_Name")) %>');
            $('#txtPt_Age').text('<%=HttpUtility.JavaScriptStringEncode(Request("Pt_Age")) %>');
            $('#txtPt_bed').text('<%=HttpUtility.JavaScriptStringEncode(Request("Pt_Bed")) %>');
            $('#txtPt_Admitdate').text('<%=HttpUtility.JavaScriptStringEncode(Request("ip_Date")) %>');
            $('#txtPt_Reqdate').text('<%=HttpUtility.JavaScriptStringEncode(Request("Req_Date")) %>');
            $('#hidIpcode').val('<%=HttpUtility.JavaScriptStringEncode(Request("Ip_no")) %>');
            $('#HidIpcSlno').val('<%=HttpUtility.JavaScriptStringEncode(Request("Ipc_Slno")) %>');
            $('#IrcRemarks').text('<%=HttpUtility.JavaScriptStringEncode(Request("Irc_Remarks")) %>');
            $('#txtBilldate').text('<%=HttpUtility.JavaScriptStringEncode(Request("BillDate")) %>');
            $('#txtDoctorName').text('<%=HttpUtility.JavaScriptStringEncode(Request("DoctorName")) %>');
      }

      function LoadDatepicker() {
          if ($('#hdnRelDateEdit').val() == 'Y') {
              $.datetimepicker.setDateFormatter({
                  // the picker's own parser reads hh with AM/PM an hour early
                  parseDate: function (text, format) {
                      var part = /^(\d\d)\/(\d\d)\/(\d{4}) (\d\d):(\d\d):(\d\d) ([AP])M$/.exec(text);
                      return part ? new Date(part[3], part[2] - 1, part[1], part[4] % 12 + (part[7] == 'P' ? 12 : 0), part[5], part[6]) : new DateFormatter().parseDate(text, format);
                  },
                  formatDate: function (date, format) { return new DateFormatter().formatDate(date, format); }
              });
              $('#txtRelDate').prop('disabled', false).datetimepicker({ format: 'd/m/Y h:i:s A' });
          }
      }

      function ShowError(title, message) {
          $('<div></div>').text(message).dialog({ title: title, modal: true, buttons: { OK: function () { $(this).dialog('close'); } } });
      }

      function ShowSuccess() {
          ShowError('Success', 'Relieve request is closed');
      }
</script>
</head>
<body>
    <form id="form1" runat="server">
    <asp:ScriptManager ID="ScriptManager1" runat="server" >       
        </asp:ScriptManager>
    <asp:UpdateProgress ID="updateProgress1" runat="server">
        <ProgressTemplate>
            <div class="divLoadStatus" style="top: 40px">
                Working...Please Wait...</div>
        </ProgressTemplate>
    </asp:UpdateProgress>
             <asp:UpdatePanel ID="UpdatePanel1" runat="server">
                 <ContentTemplate>
               <div style="width: 100%; height: 100%; float: left">
            <div style="width: 100%; height: 100%;">
                <div style="width: 100%; float: center">
                 <div class="Division" style="width: 80%; margin: 0px auto;text-align:center;">
                    <table style="width:100%;height:auto;margin-left:3px">
                   <tr>
                       <td style="text-align: left;height:20px;">
                           <label id="lblPatientNo" runat="server" style="font-weight: bold">
                               Patient ID</label>
                       </td>
                       <td style="width:1px;height:20px;">:</td>
                       <td style="height:auto;width:30%">
                           <label id="txtPt_No" runat="server" style="border-style: none;"> </label>
                       </td>
                       <td style="text-align: left;height:20px; width:20%">
                           <label id="lblPatientName" runat="server" style="font-weight: bold">
                               Patient Name</label>
                       </td>
                       <td style="width:1px;height:20px;">:</td>
                       <td style="height:auto;">
                           <label id="txtPt_Name" runat="server" style="border-style: none;"> </label>
                       </td>
                   </tr>
                   <tr style="height:auto;">
                       <td style="text-align: left;height:20px;">
                           <label id="lblAge" runat="server" style="font-weight: bold">
                               Age/Gender </label>
                       </td>
                       <td style="width:1px;height:20px;">:</td>
                       <td style="height:auto;width:30%">
                           <label id="txtPt_Age" runat="server" style="border-style: none; "></label>
                       </td>
                       <td style="text-align: left;height:20px;">
                           <label id="lblBed" runat="server" style="font-weight: bold">
                               Bed</label>
                       </td>
                       <td style="width:1px;height:20px;">:</td>
                       <td style="height:auto;">
                           <label id="txtPt_bed" runat="server" style="border-style: none;"></label>
                       </td>
                   </tr>
                   <tr style="height:20px;">
                       <td style="text-align: left">
                           <label id="lblAdmitdate" runat="server" style="font-weight: bold">
                               Admit Date</label>
                       </td>
                       <td style="width:1px">:</td>
                       <td style="height:auto;width:30%">
                           <label id="txtPt_Admitdate" runat="server" style="border-style: none; "></label>
                       </td>
                        <td style="text-align: left">
                           <label id="lblBillDate" runat="server" style="font-weight: bold">BillDate</label>
                       </td>
                       <td style="width:1px">:</td>
                       <td>
                           <label id="txtBilldate" runat="server" style="border-style: none;"></label>
                       </td>
                      
                   </tr>
                   <tr style="height:20px;">
                       <td style="text-align: left">
                           <label id="lblDoctor" runat="server" style="font-weight: bold">
                               Doctor Name</label>
                       </td>
                       <td style="width: 1px">
                           :
                       </td>
                       <td style="height:auto;width:30%">
                           <label id="txtDoctorName" runat="server" style="border-style: none;"></label> </label>
                       </td>
                       <td style="text-align: left">
                           <label id="lblRelieve" runat="server" style="font-weight: bold">
                               Relieve Request Date</label></td>
                               <td style="width:1px">:</td>
                               <td>
                           <label id="txtPt_Reqdate" runat="server" style="border-style: none; "></label>
                       </td>
                      
                   </tr>
                   <tr style="height:50px;">
                       <td style="text-align: left">
                           <label id="Label2" runat="server" style="font-weight: bold">
                                           Relieve Request Remarks</label>
                       </td>
                        <td style="width:1px;height:20px;">:</td>
                       <td align="left" style="width: 75%">
                           <label id="IrcRemarks" runat="server" style="height: auto;width: 100%"></label>
                       </td>
                   </tr>
                   <tr>
                       <td colspan="1" style="text-align: left;">
                            <input type="checkbox" class="ChkRequest" id="chkReq_Close" runat="server" title="Request Close" style="top:-4px;" />
                           <label id="lblReliev" runat="server" for="chkReq_Close" style="font-weight: bold" class="ChkRequest">
                               Issue Relieve Request</label>
                                <label id="Label1" runat="server" style="font-weight: bold; margin-left:20%;" class="ChkRequest">
                               Release Date</label>
                               <input type="text" id="txtRelDate" runat="server" style="width: 25%;" readonly="readonly" placeholder="DD/MM/YYYY HH:MM AM/PM" maxlength="20" />
                            <input type="hidden" id="hdnRelDateEdit" runat="server" />
                       </td>

                   </tr>
                   <tr>
                       <td style="text-align: left; vertical-align: middle">
                           <label id="lblIssueRemarks" runat="server" style="font-weight: bold">
                               Issue Remarks:</label>
                       </td>
                        <td style="width:1px;height:20px;">:</td>
                       <td align="left" style="width: 75%">
                           <textarea id="txtRemarks" runat="server" type="text" style="width: 95%; height: 50px" disabled="disabled"
                               maxlength="150" autocomplete="off"></textarea>
                       </td>
                   </tr>
                       <tr>
                        <td colspan="3" style="text-align: center;">
                           <input type="button" id="btnSettingSave" class="NewButton" accesskey="S" style="height: 30px;
                        width: 100px;" value="Save[Alt + S]" runat="server" />
                       
                    <input type="button" id="btnSettingClose" class="NewButton" accesskey="O" style="height: 30px; width: 100px;" value="Close[Alt + O]" />
                </div>
                <input type="hidden" id="hidIpcode" runat="server" />
                 <input type="hidden" id="HidIpcSlno" runat="server" />
               
            </div>
                 </div>
        </ContentTemplate>
                 <Triggers>
                                <asp:AsyncPostBackTrigger ControlID="btnSettingSave" EventName="ServerClick" />
                            </Triggers>
             </asp:UpdatePanel>
    </form>
</body>
</html>
