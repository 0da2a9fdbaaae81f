<%@ Page Language="VB" AutoEventWireup="false" CodeFile="OBBookingDetails.aspx.vb" Inherits="EMR_OBBookingDetails" EnableEventValidation="false" %>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head runat="server">
    <meta http-equiv="Content-Type" content="text/html; charset=utf-8" />
    <title>OB Booking Details</title>
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/NSStyle.css" rel="stylesheet" type="text/css" />
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />

    <script src="../Theme/ui.core.js"></script>
    <script src="../Theme/ui.dialog.js"></script>
    <script src="../ICIP/Scripts/CrystalReport.js"></script>
    <script src="../Theme/ui.theme.js"></script>
    <script src="../jquery_latest/jquery.js"></script>
    <script src="../jqueryui/js/jquery-ui-1.10.0.custom.min.js"></script>
    <script src="../Theme/ui.core.js"></script>
    <script src="../Theme/ui.dialog.js"></script>
    <script src="../Scripts/OBBookingDetails.js"></script>
    <script type="text/javascript">

        var DToken;
        try {
            DToken = window.opener.parent.document.getElementById('DToken').value;

        }

        catch (e) {
            DToken = document.getElementById("DToken").value
        }
        var viewStatus = '<%=HttpUtility.JavaScriptStringEncode(Request("DoCode")) %>';
        var VhindMode;
        if (document.getElementById("VHINDMode"))
            VhindMode = document.getElementById("VHINDMode").value;

        else if (parent.document.getElementById("VhindMode"))
            VhindMode = window.parent.document.getElementById("VHINDMode").value;
        var AppBasepath = document.getElementById("AppBasePath").value;

        function PlainBtnCloseClick() {

            if (!(viewStatus == 'View')) {
                window.parent.ReloadPage();
            }
            window.parent.CloseOBDetial();
        }
        VRQSlno = window.parent.document.getElementById('VRQSlno').value;
        var LMPDate = window.parent.document.getElementById('hidLmpDate').value;
        var EDDDate = window.parent.document.getElementById('hidEDDDate').value;
        function DataFromParent() {
            document.getElementById("hidVRQSlno").value = passDate;
        }
    </script>
</head>
<body>
    <form id="PrevPregnancies" runat="server">
        <asp:ScriptManager ID="ScriptManager1" runat="server">
        </asp:ScriptManager>
        <asp:UpdateProgress ID="updateProgress1" runat="server">
            <ProgressTemplate>
                <div class="divLoadStatus" style="top: 40px">
                    Working...Please Wait...
                </div>
            </ProgressTemplate>
        </asp:UpdateProgress>
        <div id="divLoadStatus" class="divLoadStatus" style="display: none; top: 40px">
            Refreshing....
        </div>
        <div id="SummaryDiv" style="width: 100%; padding: 3px !important;box-sizing:border-box;">
              <asp:UpdatePanel runat="server">
        <ContentTemplate>
            <div class="TitleDisplay">
                OB Booking Details
            </div>
            
            <div style="text-align:center;">
                <label id="lblMsg" runat="server" style="font-weight: bold; color:#c74a24; font-size: 18px;">Room booking cancelled due to patient health problem</label>
            </div>

            <div id="divPatDetail" runat="server" visible="false" style="width: 50%; float: left;">
                <table>
                    <tr>
                        <td>
                            <table style="width: 100%;">
                                <tr>
                                    <td class="td1 PR20">Blood group : Husband
                                    </td>
                                    <td>
                                        <label id="lblHBloodGroup" 
                                            runat="server"></label>
                                    </td>
                                    <td class="td1 PR20">Wife
                                    </td>
                                    <td>
                                        <label id="lblWBloodGroup"  runat="server"></label>
                                    </td>
                                </tr>
                                <tr>
                                    <td class="td1 PR20">Rh Status : Husband
                                    </td>
                                    <td>
                                        <label id="lblHRHStatus"  runat="server"></label>
                                    </td>
                                    <td class="td1 PR20">Wife
                                    </td>
                                    <td>
                                        <label id="lblWRHStatus"  runat="server"></label>
                                    </td>
                                </tr>
                                <tr>
                                    <td class="td1 PR20">Age : Husband
                                    </td>
                                    <td>
                                        <label id="lblHAge"  runat="server"></label>
                                    </td>
                                    <td class="td1 PR20">Wife
                                    </td>
                                    <td>
                                        <label id="lblWAge"  runat="server"></label>
                                    </td>
                                </tr>
                                <tr>
                                    <td class="td1 PR20">Religion
                                    </td>
                                    <td colspan="3">
                                        <label id="lblReligion"  runat="server"></label>
                                    </td>
                                </tr>
                                <tr>
                                    <td class="td1 PR20">Education :Husband
                                    </td>
                                    <td>
                                        <label id="lblHusEducation"  runat="server"></label>
                                
                                    </td>
                                    <td class="td1 PR20">Wife
                                    </td>
                                    <td>
                                        <label id="lblWifeeducation"  runat="server"></label>
                                    </td>
                                </tr>
                                <tr>
                                    <td class="td1 PR20">Occupation : Husband 
                                    </td>
                                    <td>
                                        <label id="lblHOccupation"  runat="server"></label>
                                    </td>
                                    <td class="td1 PR20">Wife
                                    </td>
                                    <td>
                                        <label id="lblWOccupation"  runat="server"></label>
                                    </td>
                                </tr>
                                <tr>
                                    <td class="td1 PR20">Mobile No
                                    </td>
                                    <td>
                                        <label id="lblMobNo"  runat="server"></label>
                                    </td>
                                    <td class="td1 PR20">Tel No
                                    </td>
                                    <td>
                                        <label id="lbltelNo"  runat="server"></label>
                                    </td>
                                </tr>
                                <tr>
                                    <td class="td1 PR20">Booking Date
                                    </td>
                                    <td>
                                        <label id="lblBookeddate"  runat="server"></label>
                                    </td>
                                    <td class="td1 PR20">Refered to
                                    </td>
                                    <td>
                                        <label id="lblReferedto"  runat="server"></label>
                                    </td>
                                </tr>
                            </table>
                        </td>
                    </tr>
                </table>
            </div>
            <div id="divRequest" runat="server" style="width: 30%; vertical-align: top;">
              
                        <div id="divconfirmation" runat="server" title="Confirmation" style="width: 20%; text-align: center; padding-top: 3%; padding-bottom: 2%; font-size: 12px; font-weight: bold; display: none;">
                        </div>
                        <input type="hidden" id="hidSaveFlag" runat="server" value="N" />
                          <input type="hidden" id="hidOBCSlno" runat="server" />
                        <table width="100%">
                            <tr>
                                <td class="td1 PR20 Font11">Date
                                </td>
                                </td>
                                <td style="width: 10%"></td>
                                <td class="PR20 Font11">
                                    <input type="text" id="txtReqdate" runat="server" class="datepick" readonly />
                                                <input type="hidden" id="hidDocCode" runat="server" />
                                </td>
                               
                             
                            </tr>
                            <tr>
                                <td class="td1 PR20 Font11">Doctor</td>
                                <td style="width: 10%"></td>
                                <td style="width: 15%" class="PR20">
                                    <input type="text" id="txtDoctor" runat="server" />
                                    </td>
                                  
                            </tr>
                          <tr>
                                <td>
                          <input type="button" id="btnSendRequest" runat="server" value="Send request" class="NewButton" />
                                      </td></tr>

                        </table>
                <input type="hidden" id="hidVRQSlno" runat="server" />

                  


            </div>
            <div id="divCancel" runat="server" visible="false" style="width: 30%; float: left; vertical-align: top;">
                <table width="100%">
                    <tr>
                        <td class="td1 PR20 Font11">Reason
                        </td>
                        <td class="PR20">
                            <textarea id="txtCancelReason" runat="server" style="width: 96%;" maxlength="100"></textarea>
                        </td>
                    </tr>
                    <tr>
                        <td colspan="2" class="TAC">
                            <input type="button" id="btncancelRequest" runat="server" value="Save" class="NewButton" style="width: 100px;" />
                        </td>
                    </tr>
                </table>
            </div>
            <div id="divCancelled" runat="server" visible="false" style="width: 40%;  vertical-align: top;">
                <table style="width: 100%">
                    <tr>
                        <td class="PB5" style="vertical-align: top;">
                            <table width="100%" cellpadding="1" class="GridBackGround">
                                <asp:Repeater ID="rptrcancelled" runat="server">
                                    <HeaderTemplate>
                                    </HeaderTemplate>
                                    <ItemTemplate>
                                    <tr >
                                        <td style="font-size: 14px;"><%# If(Not IsDBNull(Container.DataItem("VRD_VISITDATE")), CDate(Container.DataItem("VRD_VISITDATE")).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture), "")%></td>
                                        <td style="font-size: 14px;"><%# IIf(Container.DataItem("RegCancel") = "Y", "Room booking is cancelled", "Room booking request is cancelled")%></td>
                                    </tr>


                                </ItemTemplate>
                                    <FooterTemplate>
                                    </table>
                                </FooterTemplate>
                            </asp:Repeater>
                        </td>
                    </tr>
                </table>

            </div>
          </ContentTemplate>
    </asp:UpdatePanel>
        </div>
        <div id="divFooterTools" class="LGBorder LGShadow" style="position: fixed; bottom: -4px; left: 0px; background-color: #f1f1f1; width: 100%; padding: 10px; text-align: right;">
            <asp:UpdatePanel runat="server">
        <ContentTemplate>
                   
                    <input type="hidden" id="hidLMPdate" runat="server" />
                    <input type="hidden" id="hidEDD" runat="server" />
                </ContentTemplate>
    </asp:UpdatePanel>


        </div>


    </form>
</body>
</html>
