<%@ Page Title="" MasterPageFile="~/SM/SMHome.master" Language="vb" AutoEventWireup="false" Inherits="SM_LeadPerDay" CodeFile="~/SM/LeadPerDay.aspx.vb" %>

<asp:Content ID="Content1" ContentPlaceHolderID="Masterhead" runat="Server">
</asp:Content>
<asp:Content ID="Content2" ContentPlaceHolderID="DoctorContentPlaceHolder" Runat="Server">
    
    <asp:UpdatePanel ID="Updatepanel1" runat="server">
            <ContentTemplate>

               <asp:UpdateProgress ID="divLoadMessage" runat="server">
            <ProgressTemplate>
                <div class="divLoadStatus">
                    Processing.. Please Wait...</div>
            </ProgressTemplate>
        </asp:UpdateProgress>
            <input type="hidden" runat="server" id="hdnCentralHoParam" />
            <input id="btnCounterChange" runat="server" style="display: none;" />
           
            <input runat="server" class="NewButton" tabindex="3" id="btnShow" style="display:none;" type="button" value="Show" />
            
          
            <div runat="server" id="DivHead" style="margin-left: 25% !important; width: 38% !important; margin-top:-26px;">
                    
                <span id="" class="" style="cursor: default; margin-left: 10px; font-size: 12px; padding-right: 30px; font-weight: bold; color: black;">Date</span>
                <input type="text" runat="server" id="txtFdate" name="txtFDate" style="width: 70px; margin-left: 5px;" tabindex="1" class="datepick" autocomplete="off"/>
                
                <input type="button" runat="server" id="btnSearchDate" class="NewButton" value="Show" style="padding: 3px; margin-left: 10px;" />
                <input id="btnNew" class="NewButton" tabindex="3" type="button" value="New Lead" />
            </div>
            <heading>
            <input type="text" runat="server" id="txtRegDate" readonly="readonly" placeholder="DD/MM/YYYY" maxlength="10" class="AppSearchText" style="width: 40%;" visible="false"/>
                     
                <div runat="server" id="SearchListDiv" style="margin-top: 3px; height: 90%; overflow: auto; box-sizing: border-box; width: 100%; padding: 0px;">
                        
                      
                            <asp:GridView ID="grdPatients" runat="server" CssClass="CommonTable dataTable grdPatient" EnableTheming="True" Style="margin-top: 0px;" BorderStyle="None" CellSpacing="0" CellPadding="0" AllowPaging="True" AutoGenerateColumns="False" PageSize="10" GridLines="None" ShowHeaderWhenEmpty="True" Width="100%">
                                <RowStyle Height="22px" />
                                <AlternatingRowStyle Height="22px" />
                                <PagerSettings Mode="NumericFirstLast" FirstPageText="First" NextPageText="Next" PreviousPageText="Prev." LastPageText="Last" />
                                <PagerStyle CssClass="pgr" />
                                <Columns>
                                          <asp:TemplateField HeaderText="Sl#" HeaderStyle-HorizontalAlign="Left">
                                            <ItemTemplate>
                                                <%#Container.DataItemIndex + 1%>
                                            </ItemTemplate>
                                        </asp:TemplateField>
                                        <asp:BoundField DataField="LDD_DATE" HeaderText="Lead Date" HeaderStyle-HorizontalAlign="Left"  ItemStyle-HorizontalAlign="Left"  />
                                        <asp:BoundField DataField="ldc_no" HeaderText="Lead#" HeaderStyle-HorizontalAlign="Left"  ItemStyle-HorizontalAlign="Left"  />
                                        <asp:BoundField DataField="LeadFor" HeaderText="Lead For" HeaderStyle-HorizontalAlign="Left" ItemStyle-HorizontalAlign="Left"  />
                                    
                                   
                                     
                                      <asp:TemplateField HeaderText="Name" HeaderStyle-HorizontalAlign="Left"  ItemStyle-HorizontalAlign="Left" >
                                            <ItemTemplate>
                                        <input type="hidden" runat="server" id="hdnldcslno" value='<%# Eval("LDC_SLNO")%>' data-ldcslno='<%# Container.DataItem("LDC_SLNO")%>' />
                                       <input id="LDC_SLNO" type="hidden" data-ldcslno='<%# Eval("LDC_SLNO")%>' class="noclass" />
                                        <asp:Label ID="LDC_PTNAME" title='<%#Eval("SAC_ALIAS").ToString().Replace(".","") & ". " & Eval("LDC_PTNAME")%>' runat="server" Text='<%#HttpUtility.HtmlEncode(Eval("SAC_ALIAS").ToString().Replace(".","") & ". " & Eval("LDC_PTNAME"))%>' CssClass="spnPatientName"></asp:Label>
                                    </ItemTemplate>
                                        </asp:TemplateField>
                                
                                     <asp:BoundField DataField="LDC_LOPHONE" HeaderText="Mobile" HeaderStyle-HorizontalAlign="Left"  ItemStyle-HorizontalAlign="Left"  />
                                     <asp:BoundField DataField="LDC_EMAIL" HeaderText="Email ID" HeaderStyle-HorizontalAlign="Left"  ItemStyle-HorizontalAlign="Left"  />
                                     <asp:BoundField DataField="LTC_DESC" HeaderText="Lead Type" ItemStyle-CssClass="Title" HeaderStyle-CssClass="Title" HeaderStyle-HorizontalAlign="Left"  ItemStyle-HorizontalAlign="Left"  />
                                     <asp:BoundField DataField="LDC_TITLE" HeaderText="Lead Title" ItemStyle-CssClass="Title" HeaderStyle-CssClass="Title" HeaderStyle-HorizontalAlign="Left"  ItemStyle-HorizontalAlign="Left"  />
                                   <asp:BoundField DataField="CTC_DESC" HeaderText="Preffered Communication" ItemStyle-CssClass="Title" HeaderStyle-CssClass="Title" HeaderStyle-HorizontalAlign="Left"  ItemStyle-HorizontalAlign="Left"  />
                                      <asp:BoundField DataField="LDD_FDATE" HeaderText="FollowUp Date" HeaderStyle-HorizontalAlign="Left"  ItemStyle-HorizontalAlign="Left"  />
                                      
                                    <asp:BoundField DataField="Status" HeaderText="Status"   HeaderStyle-HorizontalAlign="Left" ItemStyle-CssClass="LdStatus " ItemStyle-HorizontalAlign="Left" />
                                   <asp:BoundField DataField="USERNAME" HeaderText="User" HeaderStyle-HorizontalAlign="Left" ItemStyle-CssClass="UserName" ItemStyle-HorizontalAlign="Left" HeaderStyle-CssClass="UserName"   />
                                 </Columns>
                            </asp:GridView>
                      
                          <div runat="server" id="DivNoData"  style="width: 100%; margin-left: 0px; margin-top: 0px;box-sizing:border-box;" class="" visible="false">
                        <span style="margin-left: 44%; font-size: medium; color:gray;">No Leads Found</span>
                    </div>
                    </div>
            </heading>
            <div id="titile" runat="server" class="TitleDisplay" style="position:initial;margin-top: -2.1%; width: 100%; height:18px; margin-left: -3%;">
           Leads
            <div id="DivRightCloseButton">
                <img src="../Img/whiteclose.png" id="btnDialogClose" style="margin-left: -3px; position:absolute;" title="Close">
            </div>
        </div>
                 <input type="text" runat="server" id="txtCleanedBy" class="Mandatory" maxlength="65"  title="Remarks" placeholder="Remarks" name="txtCleanedBy" style="width: 100%;" />
            </div>
            <div class="col-xs-6 col-md-6 ">
                <b>Employee</b>
                <input type="text" runat="server" id="txtEmpId" maxlength="100"  title="Employee Name" placeholder="Employee Name" name="txtEmpId" class="Mandatory" style="width: 100%;" />
                                    <input type="hidden" id="hidEmployee" runat="server" />

            </div>
            <div class="col-xs-6 col-md-6 ">
                <b>Completed Time</b>
                <input type="text" runat="server" id="txtCleanedTime" readonly="readonly" onkeypress="numSlashOnly();" class="Mandatory" title="Completed Time" placeholder="Completed Time" name="txtCleanedTime" style="width: 100%" />
            </div>
            <div class="col-xs-6 col-md-6">
                <label id="lablreqno" runat="server" style="font-weight: bold; color:black;width:100%;">
                                    </label>
                                    <input type="hidden" id="hdnreqno" runat="server" />

            </div>
            <div class="col-xs-6 col-md-6">
                <asp:Button ID="btnSave"  runat="server" class="NewButton" Style="width: 70px;" Text="Save" UseSubmitBehavior="false" />
                                    <input type="hidden" id="hidClPlaceMain" runat="server" />
                                    <input type="hidden" id="hidClPlNoMain" runat="server" />

            </div>
                <input type="text" value="" id="hidDataVar" hidden/>

               
            </div>
            <div class="clearfix"></div>
            
            </ContentTemplate>
        </asp:UpdatePanel>
</asp:Content>
