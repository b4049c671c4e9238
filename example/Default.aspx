<%@ Page %>
<%@ Register TagPrefix="uc" Namespace="ASP" Assembly="App" %>
<!DOCTYPE html>
<html>
<head><title>Login Policy</title></head>
<body>
    <form runat="server">
        <uc:usercontrols_passwordpolicy_ascx ID="uxPasswordPolicy" runat="server" IsPasswordDiv="true" IsLoginNameDiv="true" />
    </form>
</body>
</html>
