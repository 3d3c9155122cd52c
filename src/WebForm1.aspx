<%@ Page AutoEventWireup="false" Inherits="vbCompositeTest.WebForm1" %>
<%@ Register TagPrefix="cc" Namespace="vbCompositeSnippet.CustomControls" Assembly="vbCompositeSnippet" %>
<html>
<body>
    <form id="Form1" runat="server">
        <cc:SuperText id="superTest" runat="server" />
        <asp:Button id="butSort" runat="server" Text="Sort" />
        <cc:WebCustomControl1 id="custTest" runat="server" Text="Custom control" />
        <cc:MathBox id="mathTest" runat="server" />
        <asp:Button id="butAdd" runat="server" Text="Add" />
    </form>
</body>
</html>
