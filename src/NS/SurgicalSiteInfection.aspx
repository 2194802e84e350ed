<%@ Page Language="vb" AutoEventWireup="false" CodeFile="~/NS/SurgicalSiteInfection.aspx.vb" Inherits="NS_SurgicalSiteInfection" %>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
    <title>Accident Register Cum Wound Certificate</title>
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet" />
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet" />
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
        <link href="../CSS/jquery.datetimepicker.css" rel="stylesheet" type="text/css" />
    <script src="../Scripts/jquery.min.js" type="text/javascript"></script>
    <script src="../Scripts/php-date-formatter.min.js" type="text/javascript"></script>
    <script src="../Scripts/jquery.mousewheel.min.js" type="text/javascript"></script>
    <script src="../Scripts/jquery.datetimepicker.min.js" type="text/javascript"></script>
   <style>
       .GridPager a, .GridPager span
        {
            display: block;
            height: 15px;
            width: 15px;
            font-weight: bold;
            text-align: center;
            text-decoration: none;
        }
        .GridPager a
        {
            background-color: #f5f5f5;
            color: #969696;
        }
        .GridPager span
        {
            background-color: #A1DCF2;
            color: #000;
            border: 1px solid #3AC0F2;
        }
   </style>
    <script type="text/javascript">
        function PIPrint() {
            var VstIpNo;
            if ('<%=HttpUtility.JavaScriptStringEncode(Request("OPIP"))%>' == "OP") {
                VstIpNo = '<%=HttpUtility.JavaScriptStringEncode(Request("VisitNo"))%>';
            }
            else {
                VstIpNo = '<%=HttpUtility.JavaScriptStringEncode(Request("IpNo"))%>';
            }
            var ArSlno = $("#hidArSlno").val();
            window.parent.$("#divTreatmentprint").attr("src", '../EMR/PrintPreview.aspx?Page=WoundCertificate&type=' + '<%=HttpUtility.JavaScriptStringEncode(Request("type"))%>' + '&Pt_No=' + '<%=HttpUtility.JavaScriptStringEncode(Request("pt_no"))%>' + '&VisitNo=' + VstIpNo + '&DoCode=' + '<%=HttpUtility.JavaScriptStringEncode(Request("DoCode"))%>' + '&OPIP=' + '<%=HttpUtility.JavaScriptStringEncode(Request("OPIP"))%>');
        }

        function ViewPrint() {
            var VstIpNo;
            if ('<%=HttpUtility.JavaScriptStringEncode(Request("OPIP"))%>' == "OP") {
                VstIpNo = '<%=HttpUtility.JavaScriptStringEncode(Request("VisitNo"))%>';
            }
            else {
                VstIpNo = '<%=HttpUtility.JavaScriptStringEncode(Request("IpNo"))%>';
            }

            window.parent.$("#divTreatmentprint").attr("src", '../EMR/PrintPreview.aspx?Page=POLICEINTIMATION&Pt_No=' + '<%=HttpUtility.JavaScriptStringEncode(Request("pt_no"))%>' + '&VisitNo=' + VstIpNo + '&DoCode=' + '<%=HttpUtility.JavaScriptStringEncode(Request("DoCode"))%>');
        }

        // ASP.NET AJAX calls pageLoad when the page loads and after each async postback of UpdatePanel1.
        function pageLoad() {
            $("#txtProDate").datetimepicker({ format: 'd/m/Y h:i A' });
        }
    </script>
</head>
<body>
    <form id="form1" runat="server">
        <asp:ScriptManager ID="ScriptManager1" runat="server"></asp:ScriptManager>
        <asp:UpdateProgress ID="updateProgress1" runat="server">
            <ProgressTemplate>
                <div class="divLoadStatus" style="top: 40px">
                    Working...Please Wait...
                </div>
            </ProgressTemplate>
        </asp:UpdateProgress>
        <div class="TitleDisplay" style="float: left;">
            Surgical Site Infection (SSI)
        </div>
        <asp:UpdatePanel ID="UpdatePanel1" runat="server">
            <ContentTemplate>
                <div style="float: left;">
                    <table>
                        <tr>
                            <td><b>Primary Procedure</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtProcedure" type="text" style="width: 390px;" runat="server" />
                            </td>
                        </tr>


                        <tr>
                            <td><b>Date of Procedure</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtProDate" type="text" readonly="readonly" maxlength="20" placeholder="DD/MM/YYYY HH:MM AM/PM" style="width: 300px;" runat="server" />
                            </td>
                            <td><b>Duration of Procedure</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtDur" type="text" style="width: 500px;" maxlength="50" runat="server" />
                            </td>
                        </tr>

                        <tr>
                            <td><b>Whether Single or Mutilple Procedure </b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtWhether" type="text" style="width: 500px;" maxlength="50" runat="server" />
                            </td>
                            <td><b>Diabetes Mellitus</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtDm" type="text" style="width: 300px;" maxlength="50" runat="server" />
                            </td>
                            <td><b>Glycosylated</b></td>
                            <td>
                                <input id="txtHb" type="text" style="width: 300px;" maxlength="50" runat="server" />
                            </td>
                        </tr>


                        <tr>
                            <td></td>
                            <td></td>
                            <td><b>Obesity</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtObsety" type="text" style="width: 300px;" maxlength="50" runat="server" />
                            </td>
                            <td><b>Anemia</b></td>
                            <td>
                                <input id="txtAnemia" type="text" style="width: 300px;" maxlength="50" runat="server" />
                            </td>
                        </tr>
                        <tr>
                            <td><b>Post Operative Infection</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtInfection" type="text" style="width: 500px;" maxlength="50" runat="server" />
                            </td>
                            <td><b>Length of Stay</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtstay" type="text" style="width: 500px" maxlength="50" runat="server" />
                            </td>
                        </tr>
                        <tr>
                            <td><b trignometry>Clinical Assessment</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtCli" type="text" style="width: 500px" maxlength="50" runat="server" />
                            </td>
                            <td><b>Routine Examination</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtRout" type="text" style="width: 500px;" maxlength="50" runat="server" />
                            </td>
                        </tr>
                        <tr>
                            <td><b>Observations</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtObs" type="text" style="width: 500px;" maxlength="50" runat="server" />
                            </td>
                            <td><b>Antibiotics Given</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtAnti" type="text" style="width: 500px;" maxlength="50" runat="server" />
                            </td>
                        </tr>
                        <tr>
                            <td><b>Prophylactic Antibiotics</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtProp" type="text" style="width: 500px;" maxlength="50" runat="server" />
                            </td>
                            <td><b>Symptoms</b><span style="color: red; font-size: 12px;">*</span></td>
                            <td>
                                <input id="txtSym" type="text" style="width: 200px;" maxlength="50" runat="server" />
                            </td>
                        </tr>
                        <tr>
                            <td colspan="2">
                                <div id="PIDetailsPanel">
                                    <input type="button" id="btnSave" runat="server" class="NewButton btnStl" value="Save" />

                                </div>
                            </td>
                        </tr>
                    </table>
                    <input type="button" id="btnPILoad" runat="server" value="Save" style="display: none;" />
                    <input type="hidden" id="hidArSlno" runat="server" value="" />
                    <input type="hidden" id="hidSurNo" runat="server" value="" />
                </div>
            </ContentTemplate>
            <Triggers>
                <asp:AsyncPostBackTrigger ControlID="btnSave" EventName="ServerClick" />
                <asp:AsyncPostBackTrigger ControlID="btnPILoad" EventName="ServerClick" />
            </Triggers>
        </asp:UpdatePanel>
    </form>
</body>
</html>
