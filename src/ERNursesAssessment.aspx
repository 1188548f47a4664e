<%@ Page Language="VB" MasterPageFile="~/CareDesk/PatientTreatmentCare.master" AutoEventWireup="false" EnableEventValidation="false"
    CodeFile="ERNursesAssessment.aspx.vb" Inherits="CareDesk_ERNursesAssessment"
    Title="" EnableViewState="true" ValidateRequest="false" %>

<asp:Content ID="cntProgrssNote" ContentPlaceHolderID="PTCPlaceHolder" runat="server">

    <div id="divoutergrid" style="float: left; height: 100%; width: 100%; overflow: auto">
        <div style="width: 100%;">
            <span style="background-color: Transparent; vertical-align: top; width: 16px; outline: none;">
                <img id="imguparw" title="Move Left" runat="server" class="imgsize" alt="Prev" src="../Images/uparw.png" onclick="MovetoPrev('up')" />
                <img id="imgdownarw" title="Move Right" runat="server" class="imgsize" alt="Next" src="../Images/downarw.png" onclick="MovetoNext('down')" />
            </span>
            <a href="#">
                <img title="Minimize" id="imgwinUp" alt="wUp" src="../Images/win-up.png" onclick="ExpandMinimize('wUp')" runat="server" style="vertical-align: top" />
            </a><a href="#">
                <img title="Maximize" id="imgwinDwn" alt="wDwn" src="../Images/win-dwn.png" onclick="ExpandMinimize('wDwn')" runat="server" style="vertical-align: top" />
            </a>
        </div>
        <div style="width: 100%; overflow: auto; height: 95%;">
            <div>
                <asp:HiddenField ID="hdnsetHeight" runat="server" Value="" />
            </div>
            <div id="rsmain" runat="server" class="PTCReadSec_main_pc">
                <div id="divASTitle">
                </div>
                <div id="divASXrayTitle" runat="server" style="display: none; float: left; width: 98%; font-weight: 700; padding: 5px; font-size: 1.0em; background-color: #428bca; color: #fff">
                    X-Ray Request
                </div>
                <div id="DivAssistantMDPanel" runat="server" visible="true" style="display: none; float: left; width: 100%; overflow:hidden"></div>
                <div style="float: left; width: 100%">
                    <asp:Panel ID="pnlMedHisPMH" runat="server" ScrollBars="Auto" Height="50%">
                        <div id="divMedHisPMH" runat="server" style="text-align: center; font-weight: 700; color: #fff"
                            visible="true">
                            <div class="RsPane_H_pc">
                                <span class="RSPane_lft"><b>Assessment By Staff Nurse</b></span>
                                <span class="RSPane_rgt">
                                    <img src="../Images/plus-blue.gif" alt="" onclick="showStaff('document');" style="cursor: pointer;"
                                        id="imgStaffNew" runat="server" />
                                </span>
                            </div>
                            <div style="width: 99%">
                                <table class="DisplayGrid" width="99%" cellspacing="0" rules="all" style="border-collapse: collapse;"
                                    id="StaffGrid">
                                    <thead>
                                        <tr class="PTCReadSec_tr_pc">
                                            <td id="tddate" class="GridAlternativerowStyle_jsgrid" style="width: 7%;">Date / Time
                                            </td>
                                            <td id="tdchief" class="GridAlternativerowStyle_jsgrid display wrapCol" style="width: 27%;">Chief complaints
                                            </td>
                                            <td id="tdddx" class="GridAlternativerowStyle_jsgrid display" style="width: 9%;">Duration Of Symptoms
                                            </td>
                                            <td id="tdtoa" class="GridAlternativerowStyle_jsgrid display" style="width: 9%;">Ini Temp
                                            </td>
                                            <td id="tdmaner" class="GridAlternativerowStyle_jsgrid display" style="width: 11%;">ACTIONS
                                            </td>
                                            <td id="tdremark" class="GridAlternativerowStyle_jsgrid display" style="width: 12%;">Remarks
                                            </td>
                                            <td id="tdassgn" class="GridAlternativerowStyle_jsgrid display" style="width: 10%;">Others
                                            </td>
                                            <td id="Td1" class="GridAlternativerowStyle_jsgrid display" style="width: 5%;">Modified By
                                            </td>
                                            <td id="Td2" class="GridAlternativerowStyle_jsgrid display" style="width: 10%;">User Name
                                            </td>
                                        </tr>
                                    </thead>
                                </table>
                            </div>
                            <div class="RsPane_L_Div_pc">
                                <span class="RSPane_lft" style="width: 100%"><b>Assessment By Junior Resident Doctor</b></span>
                                <span class="RSPane_rgt">
                                    <img src="../Images/plus-blue.gif" alt="" onclick="showResd('document');" style="cursor: pointer;"
                                        id="imgResidentNew" runat="server" />
                                </span>
                            </div>
                            <div style="width: 99%">
                                <table class="DisplayGrid" width="99%" cellspacing="0" rules="all" style="border-collapse: collapse;"
                                    id="Resdgrid">
                                    <thead>
                                        <tr class="PTCReadSec_tr_pc">
                                            <td id="tdrdate" class="GridAlternativerowStyle_jsgrid" style="width: 7%;">Date / Time
                                            </td>
                                            <td id="tdrmhise" class="GridAlternativerowStyle_jsgrid display wrapCol" style="width: 27%;">Family &amp; Social History
                                            </td>
                                            <td id="tdrfhise" class="GridAlternativerowStyle_jsgrid display" style="width: 9%;">Past Medical &amp; Surgical History
                                            </td>
                                            <td id="tdpmhise" class="GridAlternativerowStyle_jsgrid display" style="width: 9%;">Current Medication
                                            </td>
                                            <td id="tdallre" class="GridAlternativerowStyle_jsgrid display" style="width: 11%;">Allergy/Reaction
                                            </td>
                                            <td id="tdclinicalfind" class="GridAlternativerowStyle_jsgrid display" style="width: 12%;">Clinical Findings
                                            </td>
                                            <td id="tdlabinvestig" class="GridAlternativerowStyle_jsgrid display" style="width: 10%;">Lab Investigations
                                            </td>
                                            <td id="Td3" class="GridAlternativerowStyle_jsgrid display" style="width: 5%;">Modified By
                                            </td>
                                            <td id="Td4" class="GridAlternativerowStyle_jsgrid display" style="width: 10%;">User Name
                                            </td>
                                        </tr>
                                    </thead>
                                </table>
                            </div>
                            <div class="clear">
                                <asp:Panel CssClass="gboxtitle_pnl_clss" ID="pnldiagnosis" runat="server">
                                    <div id="divsearchresult1" class="HideFirst">
                                    </div>
                                     <div id="divsearchresultCont" class="HideFirst">
                                    </div>
                                <div class="HideFirst" id="nearByCont">
                                </div>
                                    <div class="HideFirst" id="resultdetial">
                                    </div>
                                    <div id="icd10resultdetial" runat="server" class="HideFirst">
                                    </div>
                                    <asp:HiddenField runat="server" Value="" ID="hdnoldiagnosisPanel" />
                                </asp:Panel>
                            </div>
                            <div class="text-align: center; font-weight: 700; color: #fff; padding: 3px">
                                <div class="RsPane_H_pc" style="width:100%">
                                    <span class="RSPane_lft"><b>Assessment By Consultant</b></span>
                                    <span class="RSPane_rgt">
                                        <img src="../Images/plus-blue.gif" alt="" style="cursor: pointer;"
                                            id="imgConsultantNew" runat="server" onclick="showConsult('document');" />
                                    </span>
                                </div>
                            </div>
                            <div style="width: 99%">
                                <table class="DisplayGrid" width="99%" cellspacing="0" rules="all" style="border-collapse: collapse;"
                                    id="consultantgrid">
                                    <thead>
                                        <tr class="PTCReadSec_tr_pc">
                                            <td id="tdcondate" class="GridAlternativerowStyle_jsgrid" style="width: 7%;">Date / Time
                                            </td>
                                            <td id="tdDiagnosis" class="GridAlternativerowStyle_jsgrid display" style="width: 65.9%;">
                                                Primary/Preliminary Diagnosis
                                            </td>
                                            <td id="tdICD10" class="GridAlternativerowStyle_jsgrid display" style="width: 12%;">
                                                Plan Of Care
                                            </td>
                                            <td id="Td5" class="GridAlternativerowStyle_jsgrid display" style="width: 5%;">Modified By
                                            </td>
                                            <td id="Td6" class="GridAlternativerowStyle_jsgrid display" style="width: 10%;">User Name
                                            </td>
                                        </tr>
                                    </thead>
                                </table>
                            </div>
                        </div>
                    </asp:Panel>
                </div>
            </div>
        </div>
    </div>
    <asp:HiddenField ID="hdnExtLinkID" runat="server" />
    <div id="windowNurseAsmnt" style="display: none;">
    </div>
    <asp:HiddenField ID="hdnNursingPointofFocus" runat="server" />
    <asp:HiddenField ID="hdnContentType" runat="server" Value="text/xml; charset=utf-8" />
    <asp:HiddenField ID="hdnContentTypeJson" runat="server" Value="application/JavaScript; charset=utf-8" />
    <asp:HiddenField ID="hdnAdmitOnDemand" runat="server" Value="" />
    <asp:HiddenField ID="hdnEnctrPhyNursExam" runat="server" Value="" />
    <asp:HiddenField ID="hdnEnctrPlanOfCare" runat="server" Value="" />
    <asp:HiddenField ID="hdnEnctrFinalDischDt" runat="server" Value="" />
    <asp:HiddenField ID="hdnSaveinProgress" runat="server" Value="" />
    <asp:HiddenField ID="hdnCriticalCarePatient" runat="server" Value="" />
</asp:Content>
