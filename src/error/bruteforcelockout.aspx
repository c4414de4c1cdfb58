<%@ Page Language="VB" AutoEventWireup="false" EnableViewState="true" ViewStateEncryptionMode="Always" CodeFile="bruteforcelockout.aspx.vb" Inherits="error_bruteforcelockout" %>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
<link rel="shortcut icon" href="~/images/favicon.ico" type="image/x-icon" />
<link href="~/App_Themes/stylesheet-8000.css" rel="stylesheet" type="text/css" />
<script type="text/javascript" src="/App_JScript/jquery-3.4.1.min.js"></script>
    <title></title>
<asp:Literal ID="litHead" runat="server" />
<script type="text/javascript">

    var customCaptchaTextbox;
    var customCaptchaLable;

    function pageLoad() {
        customCaptchaTextbox = document.getElementById("<%= txtRadCaptcha.ClientID%>");
        if (customCaptchaTextbox)
            customCaptchaTextbox.setAttribute("autoComplete", "off");
    }

</script>
</head>
<body class="PageBackground">
<form id="form1" runat="server">
    <telerik:RadScriptManager ID="RadScriptManager1" runat="server" AsyncPostBackTimeout="3600"></telerik:RadScriptManager>
    <asp:Timer ID="Timer1" runat="server" interval="15000" enabled="false" />
    <telerik:RadCodeBlock ID="RadCodeBlock1" runat="server">
    <div style="height: 100%;" class="PageBackground">
        <div id="wrapper">
            <!-- Header -->
            <div id="header" class="BaseColor">
                <table style="width: 100%; border-style: none;">
                    <tr>
                        <td style="padding-top: 3px; vertical-align: top;">
                            <a href="/" title="Passwordstate Home Page">
                                <img id="PasswordstateLogo" runat="server" src="/images/logos/passwordstate_logo.png" style="float: left; border-style: none; margin-left: -3px; padding-right: 10px;" alt="Passwordstate Home Page" />
                            </a>
                        </td>
                    </tr>
                </table>
                <div style="height: 35px; background-color: #f5f6f7; padding-top: 7px;">
                    <div id="NavTitle" class="panelTitle" style="float: left; width: 270px; margin-left: 7px;">Access Blocked</div>
                </div>
            </div>

            <!-- Content -->
            <div id="content">
                <div id="pageContainer" class="pageContainer" style="height: 100%">
                    <div class="title"><asp:Image runat="server" ID="Image2" ImageUrl="~/images/black-error-16.png" ImageAlign="Baseline" />&nbsp;Access Blocked</div> 
                    <div class="line" style="width: 200px;"></div>
                    Due to an excessive number of failed login attempts your Passwordstate session has been locked.<br /><br />
                    To attempt to authenticate again, please verify the code you see below.<br /><br />

                    <telerik:RadCaptcha ID="RadCaptcha1" runat="server" ValidationGroup="SubmitInfo" EnableRefreshImage="True">
                        <captchaimage ImageCssClass="imageClass" />
                    </telerik:RadCaptcha>
                    <asp:TextBox ID="txtRadCaptcha" runat="server" Visible="true" MaxLength="5" style="display:none;"></asp:TextBox>
                    <br />
                    <asp:LinkButton ID="SubmitButton" runat="server" cssclass="stLink2" ValidationGroup="SubmitInfo" CausesValidation="true">Verify Code</asp:LinkButton>
                     <asp:Label ID="lblCorrectCode" runat="server" ForeColor="Red"></asp:Label>
                        <br />
                    <br /><br /><br />
                </div>
            </div>
        </div>
    </div>
    </telerik:RadCodeBlock>

     <asp:ValidationSummary ID="ValidationSummary1" runat="server" ValidationGroup="SubmitInfo" EnableClientScript="False"></asp:ValidationSummary>
</form>               
</body>
</html>
