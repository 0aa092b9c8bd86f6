<%@ Page Language="VB" AutoEventWireup="false" CodeBehind="DailyStatementdetailed.aspx.vb"
    Inherits="Pharmacy_DailyStatementdetailed" Debug="true" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">

<html xmlns="http://www.w3.org/1999/xhtml">
<head runat="server">
    <meta http-equiv="Content-Type" content="text/html; charset=utf-8" />
    <title>Daily Statement Detailed</title>
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
   
    <link rel="stylesheet" href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        type="text/css" />
    <script src="../jqueryui/js/jquery.min.js" type="text/javascript"></script>
    <script src="../jqueryui/js/jquery-ui.min.js" type="text/javascript"></script>
    <script type="text/javascript">
        function dateload() {
            $("#txtfrom, #txtto").datepicker();
        }
    </script>
</head>
<body>
    <form id="form1" runat="server">
      <asp:ScriptManager ID="ScriptManager1" runat="server">
    </asp:ScriptManager>
    <div>
     <asp:UpdateProgress ID="divLoadMessage" runat="server">
            <ProgressTemplate>
                <div class="divNormalMessage">
                    Processing.. Please Wait...</div>
            </ProgressTemplate>
        </asp:UpdateProgress>
        <asp:UpdatePanel ID="UpdatePanel2" runat="server">
            <ContentTemplate>
               <div class="spacerDiv"  style="background-color: #fde9d9;">
   
      <div style="width :92% ; margin-left:10px; margin-top: 10px; background-color:#fde9d9;">
           
            <table class="dlginput">
                <tbody>
                    <tr>
                        <td  class="tdLabel">
                            <label>
                                Report Date From:</label></td>
                        <td colspan="2">
                            <asp:TextBox ID="txtfrom" runat="server" Style="width: 150px;" TabIndex="1"></asp:TextBox>
                                   </td>             
                     <td style="width:6%; font-weight:bold ">
                     &nbsp; To
                     </td>  
                <td style="width:38%;">
                      <asp:TextBox ID="txtto" runat="server" Style="width: 150px;" TabIndex="2"></asp:TextBox>
                         </td>
               <td colspan="1" style="padding-top:10px;">
                <asp:Button ID="butsearch" runat="server" class="NewButton" AccessKey="r" Text="Search [Alt+R]"
                                 title="Search [Alt+R]" style="margin-top:23px; bottom:10px; margin-left: 109px;" />
               <asp:Button ID="btnClose" runat="server" class="NewButton" AccessKey="o" Text="Close [Alt+O]"
                                title="Close [Alt+O]" style="bottom:10px; margin-left: 25px;" />
               </td>        
               </tr>
   </tbody> 
   </table>

    <div class="spacerDiv"> <label style="color:Red" id="LblMsg" runat="server" />
     <input type="hidden" id="chidden" runat="server" />
    </div>     
   </div>
   </div>
            </ContentTemplate>
        </asp:UpdatePanel> 
    </div>
    </form>
</body>
</html>
