<%@ Page Language="VB" MasterPageFile="~/LP/LabPortal.master" AutoEventWireup="false"
    EnableSessionState="True" CodeFile="LPLabBilling.aspx.vb" Inherits="LP_LPLabBilling" Title="Ellíder :: Lap Portal Billing- Easy Billing " meta:resourcekey="PageResource1" %>

<asp:Content ID="Content1" ContentPlaceHolderID="head" runat="Server">
    <script src="../Script/jquery-1.10.2.js"></script>

    <script src="../Script/PopupNotification.js"></script>

    <link href="../css/home.css" rel="stylesheet" />
    <script type="text/javascript" src="../Script/jquery-ui.js"></script>
    <link href="../css/home.css" rel="stylesheet" />
    <link href="../css/jquery-ui.css" rel="stylesheet" type="text/css" />
    <script type="text/javascript" src="../Script/LPLabBilling.js"></script>


    <style>
        .topLabelDateDoc #DivTopLabel {
            top: 10px !important;
        }

        .topLabelDateDoc .BillItemDesc {
            width: 100% !important;
        }
    </style>

    <script type="text/javascript">

    </script>

</asp:Content>
<asp:Content ID="Content2" ContentPlaceHolderID="ContentPlaceHolder1" runat="Server">

    <asp:UpdateProgress ID="updateProgress2" runat="server">
        <ProgressTemplate>
            <div class="divLoadStatus" style="top: 40px">
                Working...Please Wait...
            </div>
        </ProgressTemplate>
    </asp:UpdateProgress>

    <asp:UpdatePanel ID="UpdatePanel1" runat="server">
        <ContentTemplate>

            <div id="SummaryDiv">

                <input id="hidMode" runat="server" type="hidden" />
                <input id="hidDecimal" runat="server" type="hidden" />



                <div id="DivTopLabel" runat="server" style="top: 66px; width: 39%; position: absolute; left: 0%;">
                    <span id="" class="" style="cursor: default; font-size: 17px; margin: 5px; font-weight: bold; color: dimgrey">Lab Portal Billing</span>
                </div>


                <!-- Billing Informations !--->
                <div id="TopBillInfoDiv" class="LGBorder">
                    Patient ID
                       
                <input id="hdptno" runat="server" type="hidden" />
                    <input runat="server" name="txtPatientID" type="text" id="txtPatientID" autocomplete="off" style="width: 115px; height: 16px; border-radius: 3px; border: 1px solid #898A8B;" />
                    <input id="hidPatientID" runat="server" type="hidden" />
                    <input id="btSearch" runat="server" type="button" style="display: none;" />
                    <img runat="server" id="searchregbtn" alt="" class="NewButton " style="vertical-align: middle; width: 14px; height: 14px;" src="../img/search.png" title="Patient Searching(Press F6)" />
                    <img runat="server" id="pateditbtn" alt="" class="NewButton " style="vertical-align: middle; width: 14px; height: 14px;" src="~/img/patient.png" title="New Registration(press F8)" />

                    </label>
                            <input id="hdnPrslno" runat="server" type="hidden" value="" />
                    <input id="hdnMaxView" runat="server" type="hidden" />
                    Date :
                        <label runat="server" id="lblBillDate" class="HValue">
                        </label>

                    <div id="TopButtonsDiv">

                        <input id="hdnMode" runat="server" type="hidden" />
                        <input id="hfoucode" runat="server" type="hidden" />
                        <input id="hfmhcode" runat="server" type="hidden" />
                        <input id="hidPrslno" runat="server" type="hidden" />

                        
                        <div id="AddDoctorDiv" runat="server" style="display: none;" class="LGBorder LGShadow Popup">
                            <div>

                            </div>
                            <table>
                                <tr>
                                    <td>Doctor Name
                                    </td>
                                    <td>
                                        <input name="txtNewDoctorName" type="text" id="txtNewDoctorName" runat="server" autocomplete="off" class="Mandatory" style="width: 185px; text-transform: uppercase; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; border-left: 3px solid red; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" maxlength="40" onfocus="this.select()" />
                                    </td>
                                </tr>
                                <tr>
                                    <td>Short Name
                                    </td>
                                    <td>
                                        <input name="txtShortName" type="text" id="txtShortName" runat="server" autocomplete="off" class="Mandatory" style="width: 55px; text-transform: uppercase; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; border-left: 3px solid red; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" maxlength="5" onfocus="this.select()" />
                                    </td>
                                </tr>
                                <tr>
                                    <td>Qualification
                                    </td>
                                    <td>
                                        <input name="txtDocQualification" type="text" id="txtDocQualification" autocomplete="off" runat="server" style="width: 135px; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" maxlength="30" onfocus="this.select()" />
                                    </td>
                                </tr>
                                <tr>
                                    <td>Mobile
                                    </td>
                                    <td>
                                        <input name="txtDocMob" type="text" id="txtDocMob" runat="server" autocomplete="off" style="width: 105px; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" maxlength="10" onfocus="this.select()" />
                                    </td>
                                </tr>
                                <tr>
                                    <td>Email ID
                                    </td>
                                    <td>
                                        <input name="txtDocEmail" type="text" id="txtDocEmail" runat="server" autocomplete="off" style="width: 185px; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" maxlength="100" onfocus="this.select()" />
                                    </td>
                                </tr>
                            </table>
                            <div class="rw1">
                                <input type="button" value="Add" id="btnAddDoctor" class="NewButton" runat="server" style="margin: 4px; text-align: center; color: black; width: 100px;" />
                            </div>

                        </div>

                        <table id="tblCustumData" runat="server" style="border: none; width: 97%; padding-bottom: 0px;" cellpadding="0">
                            <tr>
                                <td>Ref Hospital
                                </td>
                                <td>
                                    <input runat="server" name="txtRefHospital" disabled class=" txttolbl " type="text" id="txtRefHospital" style="width: 100%; text-transform: uppercase; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px;" autocomplete="off" />

                                    <input id="hidRefHospital" runat="server" type="hidden" />
                                </td>
                            </tr>

                            <tr>
                                <td>Ref Doctor
                                </td>
                                <td>
                                    <input runat="server" name="txtRefDoctor" type="text" id="txtRefDoctor" style="width: 81%; border: 1px solid #898A8B; border-radius: 3px; text-transform: uppercase; background: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px; margin-top: 2px; border-left: 3px solid red!important;" autocomplete="off" />
                                    <input id="hidRefDoctor" runat="server" type="hidden" />
                                    <img runat="server" id="addDoctor" alt="" class="NewButton " style="vertical-align: middle; width: 14px; height: 10px; margin-top: 0.15px; margin-bottom: 1.25px;" src="~/img/doctorLogin.png" title="Add Doctor" />
                                </td>

                            </tr>
                            <tr>
                                <td>Nationality
                                </td>
                                <td>
                                    <input runat="server" name="txtNationality " disabled type="text" id="txtNationality" style="width: 100%; text-transform: uppercase; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" autocomplete="off" maxlength="40" class="txttolbl" />
                                    <input id="hidNationality" runat="server" type="hidden" />

                                </td>
                            </tr>
                            <tr>
                                <td>Mobile #
                                </td>
                                <td>
                                    <input runat="server" name="txtMobile" disabled type="text" id="txtMobile" class="txttolbl" style="width: 100%; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" onkeypress="return NumbersOnly(event);" autocomplete="off" maxlength="20" />
                                </td>

                            </tr>
                        </table>
                    </div>


                    <!-- Patient Informations !--->
                    <div id="PatientDataDiv" class="LGBorder" style="width:69%;box-sizing: border-box;">

                        <table id="tblpatientdata" runat="server" style="border: none; width: 99%;" cellpadding="0">
                            <tr>
                                <td style="width: 10%; white-space: nowrap;">Name
                                </td>
                                <td>
                                    <input runat="server" name="txtSalutation" disabled type="text" id="txtSalutation" style="width: 10%; text-transform: uppercase; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px;" class=" txttolbl" autocomplete="off" maxlength="8" />
                                    <input id="hidSalutation" runat="server" type="hidden" />
                                    <input runat="server" name="txtPatientName" disabled type="text" id="txtPatientName" style="width: 85%; text-transform: uppercase; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px;" class=" txttolbl" autocomplete="off" maxlength="100" />
                                </td>

                            </tr>
                            <tr>
                                <td style="white-space: nowrap;">Address
                                </td>
                                <td>
                                    <input runat="server" name="txtAddress1" disabled class="txttolbl" type="text" id="txtAddress1" style="width: 33%; text-transform: uppercase; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px;" autocomplete="off" maxlength="40" />
                                    <input runat="server" name="txtAddress2" disabled class="txttolbl" type="text" id="txtAddress2" style="width: 33%; text-transform: uppercase; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px;" autocomplete="off" maxlength="40" />
                                </td>

                            </tr>
                            <tr style="padding: 2px">
                                <td style="white-space: nowrap;">E-mail ID</td>
                                <td style="white-space: nowrap;">
                                    <input type="text" id="txtEmail" runat="server" class="txttolbl  NewText" disabled name="txtEmail" style="width: 33%; text-transform: lowercase; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; margin-bottom: 2px; margin-top: 2px;" autocomplete="off" maxlength="70" data-manname="Ptc_Email" data-tab="first" />

                                </td>
                            </tr>
                            <tr>
                                <td style="white-space: nowrap;">Gender/Age
                                </td>
                                <td>

                                    <input runat="server" name="txtGender" type="text" disabled id="txtGender" class="input_allocate3 txttolbl" style="width: 5%; text-align: center; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" autocomplete="off" onkeypress="return NumbersOnly(event);" maxlength="50" />
                                    /
                                            <input runat="server" name="txtAge" type="text" disabled id="txtAge" class="input_allocate3 txttolbl" style="width: 5%; text-align: center; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" autocomplete="off" onkeypress="return NumbersOnly(event);" maxlength="3" />
                                    Years
                                    <input runat="server" name="txtMonths" type="text" id="txtMonths" class="txttolbl" disabled style="width: 5%; text-align: center; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" onkeypress="return NumbersOnly(event);" autocomplete="off" maxlength="2" />
                                    Months
                                    <input runat="server" name="txtDays" type="text" id="txtDays" class="txttolbl" disabled style="width: 5%; text-align: center; border: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" onkeypress="return NumbersOnly(event);" autocomplete="off" maxlength="2" />
                                    Days &nbsp &nbsp &nbsp &nbsp
                                           
                                </td>
                            </tr>
                        </table>

                        <div id="divProceduresList" class="LGBorder">

                            <asp:Repeater ID="RptProcedReq" Visible="True" runat="server">
                                <HeaderTemplate>
                                    <table id="tblProcedReq" style="border: none; width: 100%;">

                                        
                                        <div onclick="SortRows(this)" class="sorticon"></div>

                                        <thead>
                                            <tr style="background-color: #dcf7fb; top: 0px; height: 18px!important; position: sticky;">
                                                <td style="text-align: left; width: 2%; height: 18px!important">SLNO
                                                </td>
                                                <td style="text-align: left; width: 77%; height: 18px!important">Item Description
                                                </td>

                                                <td style="text-align: left; width: 5%; height: 18px!important; display: none;">Units
                                                </td>

                                                <td style="text-align: left; width: 5%; height: 18px!important; display: none;">Rate
                                                </td>
                                                <td style="text-align: left; width: 5%; height: 18px!important;">Delete
                                        
                                                </td>

                                                <td style="text-align: left; width: 5%; height: 18px!important;">Add
                                        
                                                </td>

                                            </tr>
                                        </thead>

                                </HeaderTemplate>
                                <ItemTemplate>
                                <tr id="rwSeleceted" runat="server" bgcolor="#f0efef">
                                    <td id="tdslno" style="width: 2%; padding-left: 5px; font-size: 11.45px!important;">
                                        <%# CType(Container, RepeaterItem).ItemIndex + 1%>
                                        <input type="hidden" id="hidItemSlno" runat="server" value='<%# CType(Container, RepeaterItem).ItemIndex + 1%>' />
                                    </td>
                                    <td id="tddesc" title='<%# Container.DataItem("Procedure") %>' style="width: 77%; padding-left: 2px; text-align: left;">
                                        <span class="BillItemDesc">
                                            <%# Container.DataItem("Procedure")%> 
                                        </span>

                                        <input type="hidden" id="hidPrclist" runat="server" value='<%# Container.DataItem("Procedure")%>' />
                                        <input type="hidden" id="hidProcdreCode" runat="server" value='<%# Container.DataItem("ProcedureCode")%>' />
                                    </td>
                                    <td style="width: 10%; text-align: right;">

                                        <input type="text" id="lblunits" runat="server" class="txttolbl" disabled style="width: 80%; text-align: right; background-color: white!important;" maxlength="14" onkeypress="return decimalnumbersOnly(this, event);" value='<%# Container.DataItem("Units")%>' data-prevvalue='<%# Container.DataItem("Units")%>' onfocus="this.select()" />
                                    </td>
                                    <td style="width: 1%; text-align: right;display:none;">
                                        <input type="text" id="lblRate" class="txttolbl" disabled runat="server" style="width: 84%; text-align: right; background-color: white!important;" maxlength="14" onkeypress="return NumbersOnly(event);" value='<%# Container.DataItem("Rate")%>' data-prevvalue='<%# Container.DataItem("Rate")%>' onfocus="this.select()" />

                                        <input type="hidden" id="hidrte" runat="server" value='<%# Container.DataItem("Rate")%>' />

                                    </td>
                                    <td id="deleteid" style="width: 5%; text-align: center;" class="">
                                        <asp:ImageButton CssClass="NewButton" ImageUrl="../Img/Clear.png" runat="server" ID="imgDelete" CommandName="DeleteRow" CommandArgument='<%# CType(Container, RepeaterItem).ItemIndex %>' ToolTip="Delete Row" title="Clear" Style="padding: 2.3px; margin-top: 0px; cursor: pointer;" />
                                    </td>
                                    <td style="width: 5%; text-align: center;" class=""></td>
                                </tr>
                            </ItemTemplate>
                                <FooterTemplate>
                                <tr id="trFooter" runat="server" bgcolor="#f0efef" data-slno="0">
                                    <td id="ftdslno" style="width: 2%;"></td>
                                    <td id="ftddesc" style="width: 77%;">
                                        <input type="text" id="TxtProcedurelist" runat="server" class="input_allocate4  Mandatory" autocomplete="off" style="width: 98%; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important; border-left: 3px solid red;" />
                                        <input type="hidden" id="TxtFootProcedurelist" runat="server" value="" />
                                        <input type="hidden" id="hidProcedurelist" runat="server" />
                                        <input type="hidden" id="hidFootprocedureCode" runat="server" />
                                        <input type="hidden" id="hfFootProcDoCode" runat="server" />
                                        <input type="hidden" id="hidFootShDate" runat="server" />
                                        <input type="hidden" id="hidFootAllowZeroRate" runat="server" />
                                    </td>
                                    <td style="width: 10%; text-align: right;">
                                        <input type="text" id="txtUnits" runat="server" value="0.00" class="input_allocate4 " style="width: 90%; text-align: right; border: 1px solid #898A8B; border-radius: 3px; background: none; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" autocomplete="off" maxlength="14" onkeypress="return decimalnumbersOnly(this, event);" onfocus="this.select()" />
                                        <input type="hidden" id="hidFootUnits" runat="server" />
                                        <input type="hidden" id="hidUnits" runat="server" />
                                    </td>
                                    <td style="width: 1%; text-align: right;display:none;" id="tdStop">
                                        <input type="text" id="txtRate" runat="server" value="0.00" class="input_allocate3 Mandatory txtDecimal txttolbl" disabled style="width: 80%; text-align: right; background-color: white!important; border: 1px solid #898A8B; border-radius: 3px; font-size: 12px!important; padding: 3px!important; font-family: Arial, Helvetica, sans-serif!important;" autocomplete="off" maxlength="14" onkeypress="return decimalnumbersOnly(this, event);" onfocus="this.select()" />

                                        <input type="hidden" id="hidFootOrgRate" runat="server" />
                                        <input type="hidden" id="hidRate" runat="server" />
                                        <input type="hidden" id="hidFootMinrate" runat="server" />
                                        <input type="hidden" id="hidFootMaxrate" runat="server" />
                                    </td>
                                    <td style="width: 5%; text-align: center;" class="">
                                        <input type="hidden" id="hidFootItemSlno" runat="server" />
                                        <asp:ImageButton CssClass="NewButton" ImageUrl="../Img/OK.png" runat="server" ID="imgAdd" Style="padding: 2.3px; margin-top: 0px; cursor: pointer;" CommandName="AddRow" ToolTip="Add Item" />
                                        
                                    </td>
                                    <td style="width: 5%; text-align: center;" class=""></td>
                                </tr>
                                </table>
                            </FooterTemplate>
                            </asp:Repeater>
                        </div>

                        <input type="hidden" id="hdnChanged" runat="server" />

                    <input type="hidden" id="hfuserCode" runat="server" />


                    <div id="divFooterButtons" style="width: 64%; float: right; text-align: right;">
                        <asp:Button ID="btCancel" CssClass="NewButton FootButton" runat="server" Text="Delete [Alt+L]" ToolTip="Delete [Alt+L]" AccessKey="L" Style="min-width: 100px; height: 30px" Visible="false" />
                        <input type="button" id="btDeleteBill" runat="server" value="button" style="display: none;" />
                        <asp:Button ID="btnSearchProcedure" runat="server" CssClass="NewButton FootButton" Text="Search [Alt+R]" ToolTip="Search [Alt+R]" AccessKey="R" Style="min-width: 100px; height: 30px" />
                        <asp:Button ID="btSave" runat="server" CssClass="NewButton FootButton" Text="Save [Alt+S]" ToolTip="Save [Alt+S]" Style="min-width: 100px; height: 30px" />
                        <asp:Button ID="btNew" runat="server" CssClass="NewButton FootButton" Text="Clear [Alt+C]" ToolTip="Clear [Alt+C]" AccessKey="c" Style="min-width: 100px; height: 30px" />

                    </div>


                </div>

            </div>

        </ContentTemplate>
        <Triggers>
            <asp:AsyncPostBackTrigger ControlID="btnAddDoctor" EventName="ServerClick" />
            <asp:AsyncPostBackTrigger ControlID="btnSearchProcedure" EventName="Click" />
            <asp:AsyncPostBackTrigger ControlID="btSave" EventName="Click" />
            <asp:AsyncPostBackTrigger ControlID="btDeleteBill" EventName="ServerClick" />
            <asp:AsyncPostBackTrigger ControlID="btNew" EventName="Click" />
        </Triggers>
    </asp:UpdatePanel>
</asp:Content>
