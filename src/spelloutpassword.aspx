<%@ Page Language="VB" AutoEventWireup="false" CodeFile="spelloutpassword.aspx.vb" Inherits="passwords_shared_spelloutpassword" ViewStateEncryptionMode="Always" %>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="head" runat="server">
    <link href="~/App_Themes/stylesheet-8000.css" rel="stylesheet" type="text/css" />

<script type="text/javascript" src="/App_JScript/jquery-1.9.1.min.js"></script>
<script type="text/javascript" src="/App_JScript/cs_library-8000.min.js"></script>
    <title></title><asp:Literal ID="litHead" runat="server"></asp:Literal>
        <telerik:RadCodeBlock ID="RadCodeBlock1" runat="server">
        <script type="text/javascript">

            $(document).ready(function () {
                ResizeWindow();
            });

            //Automatically resize the window based on the different browser types
            function ResizeWindow() {
                //Get the Rad Window
                var oWindow = GetRadWindow();
                var BrowserHeight = screen.height;
                var x = $('#innerPageContainer').outerHeight();
                var requiredHeight = x + 100; //Add extra height for the footer

                if (requiredHeight > BrowserHeight) {
                    //Since the RadWindow is higher than the browser window, we need to allow overflow to occur
                    changecss('html', 'overflow', 'auto')
                    changecss('body', 'overflow', 'auto')
                    changecss('form', 'overflow', 'auto')
                    $('#innerPageContainer').height(requiredHeight); //Give the innerpage a little more height so we can see the entire page when scrolling occurs
                    oWindow.set_height(BrowserHeight - 20);
                }
                else {
                    oWindow.set_height(requiredHeight);
                }

                oWindow.center();
            }

            function GetRadWindow() {
                var oWindow = null;
                if (window.radWindow) oWindow = window.radWindow; //Will work in Moz in all cases, including clasic dialog  
                else if (window.frameElement.radWindow) oWindow = window.frameElement.radWindow; //IE (and Moz as well)  

                return oWindow;
            }

            function Close_Window() {
                GetRadWindow().close();
            }

        </script>
    </telerik:RadCodeBlock></head>
<body>
    <form id="form1" runat="server">
        <telerik:RadScriptManager ID="RadScriptManager1" runat="server" 
            AsyncPostBackTimeout="3600"></telerik:RadScriptManager>
        <div id="outerPageContainer" class="outerPageContainer">
            <telerik:RadAjaxPanel ID="MainPanel" runat="server" Width="100%" CssClass="mainPanel" Style="overflow: auto;">
                <div id="innerPageContainer" class="innerPageContainer" style="overflow: visible;">
                    <div id="paddingContainer" class="paddingContainer">
                        <!-- Beginning of Content Area -->
                              
                        <div class="title"><asp:Image ID="Image1" runat="server" ImageUrl="~/images/nav-osc.png" 
                                ImageAlign="Baseline" />&nbsp;Spell Out Password</div>
                        <div class="line" style="width: 210px; margin-bottom: 0px !important;"></div>
                        
                        <br />
                        <strong>PASSWORD</strong>
                        <br />
                        <div id="PasswordLabel" runat="Server"></div>
                        <br /><br />
                        <strong>SPELT OUT</strong>
                        <br />
                        <asp:Label ID="SpeltOutLabel" runat="server"></asp:Label>
                        
                        <!-- End of Content Area -->
                    </div>
                </div>
            </telerik:RadAjaxPanel>
        </div>

        <div class="popupFooter">
            <asp:LinkButton ID="CloseButton" runat="server" CssClass="stLink2" style="margin-right: 25px;" Text="Close" OnClientClick="Close_Window()"></asp:LinkButton>
        </div>
    </form>
</body>
</html>
