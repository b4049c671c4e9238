''' <summary>
''' Checks the HTML that Default.aspx renders for one policy row at a time, sharing a single running
''' ExampleSite across the class through the xUnit class fixture. Each test calls Page with its own
''' row, so a result depends on the policy file written just before that request. Rows give the
''' small, capital, numeric and special flags, then password minimum and maximum lengths, then user
''' name minimum and maximum lengths. Expected markup is compared as exact substrings.
''' </summary>
Public Class PasswordPolicyPageTests
    Implements IClassFixture(Of ExampleSite)

    Private ReadOnly _site As ExampleSite

    Public Sub New(site As ExampleSite)
        _site = site
    End Sub

    Private Shared Function Label(id As String, style As String, text As String, Optional title As String = Nothing) As String
        ' Attribute order is id, title, style, and title is left out when Nothing;
        ' Label("uxltlMinLength", "", "") gives <span
        ' id="uxPasswordPolicy_uxltlMinLength"></span>.
        Return $"<span id=""uxPasswordPolicy_{id}""{If(title Is Nothing, "", $" title=""{title}""")}{style}>{text}</span>"
    End Function

    Private Const Green = " style=""color:Green;font-weight:bold;"""
    Private Const Red = " style=""color:Red;font-weight:bold;"""

    <Fact>
    Public Sub PasswordRowShowsRequiredRulesGreenOthersRedAndBothLengths()
        Dim html = _site.Page(New Object() {True, False, True, False, 6, 14, 4, 16})
        Assert.Contains(Label("uxltlLowerCase", Green, "abc", "Password should contain one small character."), html)
        Assert.Contains(Label("uxltlUpperCase", Red, "ABC", "Password should contain one Capital character. [Not applicable]"), html)
        Assert.Contains(Label("uxltlNumeric", Green, "123", "Password should contain one Numeric character."), html)
        Assert.Contains(Label("uxltlSpecial", Red, "!@#", "Password should contain one special character. [Not applicable]"), html)
        Assert.Contains(Label("uxltlMinLength", Green, "6"), html)
        Assert.Contains(Label("uxltlMaxLength", Green, "14"), html)
        Assert.DoesNotContain("Login Policy not configured.", html)
    End Sub

    <Fact>
    Public Sub ZeroPasswordLengthLeavesItsLabelEmpty()
        Dim html = _site.Page(New Object() {True, True, True, True, 0, 14, 4, 16})
        ' A zero length yields an empty label with no style, while the maximum of 14 stays green.
        Assert.Contains(Label("uxltlMinLength", "", ""), html)
        Assert.Contains(Label("uxltlMaxLength", Green, "14"), html)
    End Sub

    <Fact>
    Public Sub UserNameRowShowsBothLengths()
        Dim html = _site.Page(New Object() {True, True, True, True, 8, 20, 4, 16})
        Assert.Contains("id=""uxPasswordPolicy_uxtrUserName""", html)
        Assert.Contains(Label("uxltlUserNameMinLength", Green, "4"), html)
        Assert.Contains(Label("uxltlUserNameMaxLength", Green, "16"), html)
    End Sub

    <Fact>
    Public Sub EmptyPolicyShowsOnlyNotConfigured()
        Dim html = _site.Page(Nothing)
        Assert.Contains("Login Policy not configured.", html)
        Assert.DoesNotContain("uxtrPassword", html)
        Assert.DoesNotContain("uxtrUserName", html)
    End Sub
End Class
