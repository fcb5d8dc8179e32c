<%@ Page Language="vb" AutoEventWireup="false" Debug="true" Inherits="EMR_EMROPDiagnosisLog"
    CodeFile="EMROPDiagnosisLog.aspx.vb" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">

<html xmlns="http://www.w3.org/1999/xhtml">
<head>
    <title></title>
    <link href="../Theme/sysatro-base.css" rel="stylesheet" type="text/css" />
    <style>
        /* Css for Loading Control */
        .divLoadStatus {
            width: 210px !important;
            margin-top: 45.5%;
            background-image: url(../Images/gifbar.gif);
            float: left;
            color: #444;
            padding: 2px 7px 9px 37px;
            background-repeat: no-repeat;
            background-color: whiteSmoke;
            font: normal 12px arial,tahoma,helvetica,sans-serif;
            zoom: 1;
        }
    </style>
</head>
<body style="padding: 0 0 0 0; margin: 0 0 0 0;">
    <form id="form1" runat="server">

        <asp:ScriptManager ID="ScriptManager1" runat="server"></asp:ScriptManager>
          <asp:UpdateProgress ID="divLoadMessage" runat="server">
            <ProgressTemplate>
                <div class="divLoadStatus" style="top:28px">
                    Processing.. Please Wait...</div>
            </ProgressTemplate>
        </asp:UpdateProgress>
           <asp:UpdatePanel ID="UpdatePanel1" runat="server">
                    <ContentTemplate>
            <div style="padding-bottom: 2px; padding-top: 6px; padding-left: 5px;">
                <div>
                    <div align="center">
                        <table class="SearchPanelTransparent" style="width: 98%;">
                            <tr>
                                <td nowrap="nowrap" style="width: 10%;">
                                    <label for="txtPatientID" id="lblFortxtPatientID" runat="server">
                                Patient ID
                            </label>
                            <input name="txtPatientID" type="text" id="txtPatientID" maxlength="10" style="width: 58%" placeholder="Patient ID" runat="server" />
                        </td>
                        <td colspan="2" nowrap="nowrap" class="style1" width="30%">
                             <label for="txtPatientName" id="lblFortxtPatientName" runat="server">
                                Patient Name
                            </label>
                            <input name="txtPatientName" type="text" id="txtPatientName" style="width:70%;" maxlength="60" placeholder="Patient Name" runat="server" />
                        </td>


                        <td nowrap="nowrap" class="style2" style="width:10%">From<input type="text" name="txtDateFrom" id="txtDateFrom" placeholder="DD/MM/YYYY" style="width:68px;margin-left:2px;" readonly="readonly" runat="server" />
                        </td>
                        <td nowrap="nowrap" style="width:10%">To<input type="text" name="txtDateTo" id="txtDateTo" placeholder="DD/MM/YYYY" style="width:68px;margin-left:2px;" readonly="readonly" runat="server" />
                        </td>

                        <td rowspan="3" style="padding-top: 15px;">
                            <input type="submit" id="btnSearch" class="NewButton" style="font-size: 12px; margin-bottom: 10px;" value="Search [Alt+R]" accesskey="r" runat="server" />
                            <input type="button" id="btnClear" class="NewButton" style="width: 85px; margin-left: 5px; font-size: 12px;" value="Clear [Alt+C]" accesskey="c" runat="server" />
                                </td>
                            </tr>
                            <tr>
                            </tr>

                             <tr>
                            
                                <td style="width:13%; text-align: left">
                    <label id="lblpatNo" style="font-weight: bold; " runat="server">
                        Patient ID:
                    </label>
                
                        <asp:Label ID="txtPatNo" runat="server" style="border-style: none;"></asp:Label>
                 </td>
                      <td style="width:30%">
                    <label id="lblPatName" style="font-weight: bold;" runat="server">
                        Patient Name:
                    </label>
                
                          <label id="txtPatName" runat="server" style="border-style: none;"></label>

                
                         </td>   
                         <td style="width:20%">
                         <label id="lblSex" style="font-weight: bold; " runat="server">

                      Gender:
                    </label>
               
                       <label id="txtSex" runat="server" style="border-style: none;color:white" class="input"></label>
                       
                       </td>

                       <td style="width:20%">
                         <label id="lblAge" style="font-weight: bold;" runat="server">
                        Age:
                    </label>
                 
                     <label id="txtAge" runat="server" style="border-style: none;"></label>
                     </td>
                     <td style="width:1%">
                      <label id="txtDoCode" runat="server" style="border-style: none;display:none;"></label>
                      </td>
                      </tr>
                      </table>
                </div>
            </div>
            <div>

             
                   <input type="hidden" id="hdnMtbslno" runat="server" />
                    <div id="DivOPDiagLog" style="width: 100%;"  class="LGBorder LGShadow">
                        <asp:Repeater ID="RptrOPDiagLog" runat="server">               
                            <HeaderTemplate>
                                <table style="width: 100%;">
                                    <thead>
                                        <tr>
                                            <th>#</th>
                                            <th>Patient ID</th>
                                            <th>Patient Name</th>
                                            <th>ICD Code</th>
                                            <th>Description</th>
                                            <th>Principal/Secondary</th>
                                            <th>Provisional/Final</th>
                                            <th>Edited On</th>
                                            <th>Entered On</th>
                                            <th>User</th>
                                        </tr>
                                    </thead>
                                    <tbody>
                            </HeaderTemplate>
                            <ItemTemplate>
                                <tr class="ClassPIdImmuno">
                                    <td style="width: 2%;text-align:center">
                                        <%#Convert.ToString(Container.ItemIndex + 1, System.Globalization.CultureInfo.CurrentCulture)%>
                                        
                                    </td>
                                    <td style="width: 10%; text-align: left">
                                      
                                           <%#System.Web.HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("PT_NO"), System.Globalization.CultureInfo.CurrentCulture))%>
                                             <input id="hdnPatNo" type="hidden" runat="server" value='<%#Convert.ToString(Container.DataItem("PT_NO"), System.Globalization.CultureInfo.CurrentCulture)%>' />
                                           
                                    </td>
                                    <td style="width: 20%; text-align: left">
                                       
                                            <%#System.Web.HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("PTC_PTNAME"), System.Globalization.CultureInfo.CurrentCulture))%>
                                             <input id="hdnPatName" type="hidden" runat="server" value='<%#Convert.ToString(Container.DataItem("PTC_PTNAME"), System.Globalization.CultureInfo.CurrentCulture)%>' />
                                    </td>
                                    <td style="text-align: left;width: 6%;">
                                       
                                            <%#System.Web.HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("ICD_CODE"), System.Globalization.CultureInfo.CurrentCulture))%>
                                             <input id="hdnICDCode" type="hidden" runat="server" value='<%#Convert.ToString(Container.DataItem("ICD_CODE"), System.Globalization.CultureInfo.CurrentCulture)%>' />
                                         
                                    </td>
                                    <td style="text-align: left;width: 20%;">
                                       
                                         <%#System.Web.HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("ICC_DESC"), System.Globalization.CultureInfo.CurrentCulture))%>
                                           <input id="hdnICCDesc" type="hidden" runat="server" value='<%#Convert.ToString(Container.DataItem("ICC_DESC"), System.Globalization.CultureInfo.CurrentCulture)%>' />
                                    </td>

                                       <td style="text-align: left;width: 10%;">
                                         
                                         <%#Convert.ToString(IIf(Container.DataItem("PRIMARY") = "1", "Principal", "Secondary"), System.Globalization.CultureInfo.CurrentCulture)%>
                                           <input id="hdnPrimary" type="hidden" runat="server" value='<%#Convert.ToString(Container.DataItem("PRIMARY"), System.Globalization.CultureInfo.CurrentCulture)%>' />           
                                    </td>

                                    <td style="text-align: left;width: 5%;">             
                                        
                                        <%#Convert.ToString(IIf(Container.DataItem("ODN_REPORT") = "1", "Provisional", "Final"), System.Globalization.CultureInfo.CurrentCulture)%>
                                           <input id="hdnODNReport" type="hidden" runat="server" value='<%#Convert.ToString(Container.DataItem("ODN_REPORT"), System.Globalization.CultureInfo.CurrentCulture)%>' />
                                    </td>
                                    <td style="width: 11%;">
                                        
                                          <%#Convert.ToString(IIf(Container.DataItem("EDT_DATE") = "01/01/8000 23:59:59", "", Format(Container.DataItem("EDT_DATE"), "dd/MM/yyyy hh:mm:ss tt")), System.Globalization.CultureInfo.CurrentCulture)%>
                                             <input id="hdnEnterDate" type="hidden" runat="server" value='<%#Convert.ToString(Container.DataItem("EDT_DATE"), System.Globalization.CultureInfo.CurrentCulture)%>' />
                                             
                                    </td>    
                                    
                                        <td style="width: 11%;">
                                      
                                         <%#Convert.ToString(IIf(Container.DataItem("ENT_DATE") = "01/01/8000 23:59:59", "", Format(Container.DataItem("ENT_DATE"), "dd/MM/yyyy hh:mm:ss tt")), System.Globalization.CultureInfo.CurrentCulture)%>
                                             <input id="hdnEditDate" type="hidden" runat="server" value='<%#Convert.ToString(Container.DataItem("ENT_DATE"), System.Globalization.CultureInfo.CurrentCulture)%>' />
                                             
                                    </td>   
                                    
                                        <td style="width: 5%;">
                                       
                                          <%#System.Web.HttpUtility.HtmlEncode(Convert.ToString(Container.DataItem("USC_NAME"), System.Globalization.CultureInfo.CurrentCulture))%>
                                           <input id="hdnUser" type="hidden" runat="server" value='<%#Convert.ToString(Container.DataItem("USC_NAME"), System.Globalization.CultureInfo.CurrentCulture)%>' />
                                             
                                    </td>                                 

                                </tr>

                            </ItemTemplate>
                            <FooterTemplate>
                            
                                </tbody> </table>
                            </FooterTemplate>
                        </asp:Repeater>
                         <div id="DivOPDiagLogMsg" runat="server"></div>
                    </div>

               
               
          
            </div>
        </div>
         </ContentTemplate>
                <Triggers>
                    <asp:AsyncPostBackTrigger ControlID="btnSearch" EventName="ServerClick" />
                    <asp:AsyncPostBackTrigger ControlID="btnClear" EventName="ServerClick" />
                </Triggers>
                </asp:UpdatePanel>

    </form>
</body>
</html>
