<%@ page language="VB" autoeventwireup="false" inherits="Dialysis_PostDialysisAssessment, App_Web_postdialysisassessment.aspx.a39a2e13" enableEventValidation="false" enableviewStateMac="true" stylesheettheme="Aqua" %>

<!DOCTYPE html>


<html xmlns="http://www.w3.org/1999/xhtml">
<head runat="server">
    <title>Post Assessment</title>
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
   <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet"/>
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/NSStyle.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/jquery.datetimepicker.css" rel="stylesheet" type="text/css" />
   <script type="text/javascript">
       $(document).ready(function () {
           var pat = '<% =HttpUtility.JavaScriptStringEncode(Request("Pt_No")) %>';
                var docode = '<%=HttpUtility.JavaScriptStringEncode(Request("DoCode")) %>';
                document.getElementById('hidEMRFirstName').value = document.getElementById('ctl00_ContentPlaceHolder1_WUCPaitentHead1_dtlsPatientHistory_ctl00_lblHeadName').innerText;

                document.getElementById('lbpathno').value = pat;
                document.getElementById('hidDocCode').value = docode;
                document.getElementById('hidDate').value = ConvertDateFormat('<%=Session("HospitalTime")%>');

            });
   </script> 
</head>
<body style="overflow: hidden;margin-top:-1%">
    <asp:ScriptManager ID="ScriptManager1"  runat="server">
   </asp:ScriptManager>
        <input id="hidMedSlno" runat="server" type="hidden" />
     <asp:UpdateProgress ID="updateProgress1" runat="server">
              <ProgressTemplate>
                <div class="divLoadStatus" style="top: 40px">
                    Working...Please Wait...</div>
            </ProgressTemplate>
            </asp:UpdateProgress>
                        <asp:UpdatePanel ID="upd1" runat="server" style="line-height: 4px;">
                    <ContentTemplate>
                    <div style="position: relative;height: 33px;line-height: 2.3em; display: none;">
                            <input type="text" id="txtDialEndTime" runat="server" />
                            <label runat="server" id="lblstTime" style="display: none">
                            </label>
                            Dialysis Start
                            <input type="text" id="txtdialStart" class="Mandatory" runat="server" />
                            <input id="hiddialStart" runat="server" type="hidden" />
                            <label runat="server" id="lblstby" style="display: none">
                            </label>
                        </div>
                        <div style="position: relative; float: left; margin-left: 2%; margin-top: 25px;">
                            <input type="button" id="BtnEndDialysis" class="NewButton" value="End of Dialysis" runat="server" />
                        </div>
                        
                    </ContentTemplate>
                </asp:UpdatePanel>
                                    <input id="hidDvslno" runat="server" type="hidden" />
             <input id="hidPreWeight" runat="server" type="hidden" />
       <center>
            <asp:UpdatePanel ID="UpdatePanel1" runat="server" style="line-height: 4px">
            <ContentTemplate>
                <div style="width: 85%; float:right; position: relative; height: 33px; line-height: 2.3em;">
                    <input id="txtWeight" type="text" runat="server" style="width: 22%; text-align: right;margin-left: 68px;"
           onblur="return ValidateDecimal(this.id, 3, 2)" onkeypress="return validateFloatKeyPress(this,event,2)"
              autofocus="" class="textBotomMargine limitCh Mandatory" />
              <input type="text" id="txtWeightLoss" runat="server" style="width: 22%; text-align: right;margin-left: 40px;" readonly="" class="" />
              <input type="button" id="btWeightCalc" runat="server" style="display:none;" />
                </div>
                <div style="position: relative; height: 33px; line-height: 2.3em;">
                 <input type="text" id="txtLBP" runat="server" style="width: 22%; margin-left: 58px; margin-top: 5px; text-align: right;"  title="SBP" maxlength="5"
            onkeypress="return validateFloatKeyPress(this,event,0)" placeholder="SBP"  /> 
                   <input type="text" id="txtDbp" runat="server" style="width: 12%;margin-left: 4px;"  title="DBP" maxlength="5" onkeypress="return validateFloatKeyPress(this,event,0)"
           placeholder="DBP"  />
                </div>
                <div style="position: relative; height: 33px; line-height: 2.3em;">
                   <input type="text" id="txtSiBP" runat="server" style="width: 22%; margin-left: 53px; margin-top: 5px; text-align: right;"  title="SBP" maxlength="5"
            onkeypress="return validateFloatKeyPress(this,event,0)" placeholder="SBP"  /> 
                   <input type="text" id="txtSiDbp" runat="server" style="width: 12%;margin-left: 4px;"  title="DBP" maxlength="5" onkeypress="return validateFloatKeyPress(this,event,0)"
           placeholder="DBP"  />
                </div><div style="position: relative; height: 33px; line-height: 2.3em;">
                    
                   <input type="text" id="txtStBP" runat="server" style="width: 22%; margin-left: 40px; margin-top: 5px; text-align: right;"  title="SBP" maxlength="5"
            onkeypress="return validateFloatKeyPress(this,event,0)" placeholder="SBP"  /> 
                   <input type="text" id="txtStDbp" runat="server" style="width: 12%;margin-left: 4px;"  title="DBP" maxlength="5" onkeypress="return validateFloatKeyPress(this,event,0)"
           placeholder="DBP"  />
                </div>  
                <div style="position: relative; height: 33px; line-height: 2.3em; width: 83%;">
                    <textarea runat="server" id="txtnursenotes" style="width: 22%; resize: none;margin-top: 6px;margin-left: 33px;" maxlength="1000"></textarea>
                 
                </div>            
                              <div style="position: relative; height: 30px; width: 85%; float: left; margin-left: 1%;">
                    <a href="javascript:void(0);">
                        <input type="text" id="txtavcannulatedby" runat="server" autocomplete="off" style="width: 40%; margin-left: 7.5%; display: none;" />
                    </a>
                    </div>
                <div style="position: relative; height: 33px; line-height: 2.3em;">
                  <input type="text" id="txthepqty" runat="server" maxlength="11" onblur="ValidateDecimal(this.id, 8, 2)" style="width: 22%; margin-left: 15px; margin-top: 5px; text-align: right;" onkeypress="return validateFloatKeyPress(this,event,2)"  />
                    <input type="text" id="txtIron" runat="server" maxlength="11" onblur="ValidateDecimal(this.id, 8, 2)" style="width: 22%; margin-left: 86px;margin-top: 5px; text-align: right;" 
                  onkeypress="return validateFloatKeyPress(this,event,2)" /> </div>
                 <div style="position: relative; height: 33px; line-height: 2.3em;">
                   <input type="text" id="txtAVFRemoved" runat="server" style="width: 22%; margin-left: 12px; margin-top: 5px; text-align: right;" />
                    <input id="hidAVFRemoved" runat="server" type="hidden" />
                </div>
                 
            </ContentTemplate>
        </asp:UpdatePanel>
