' Fetches the login policy from a WCF authentication service and renders it as labels showing the
' character rules (lowercase, capital, numeric, special) and the password and user-name length
' limits. Page_Load does all the work on each load: it calls the service, reads only the first row
' of the first returned table, styles each rule label, and then shows or hides the user-name and
' password rows. Both properties are read during Load, so a host page has to set them before then.
' An empty policy table hides both rows and shows a no-record row instead. A failed call aborts
' the client and rethrows.
Imports System.Web
Imports System.ServiceModel
Imports MelleLio.WsHelpDesk.Proxy

Partial Class UserControls_PasswordPolicy
    Inherits System.Web.UI.UserControl


    ''' <summary>
    ''' These texts become the tooltips of the rule labels, and " [Not applicable]" is appended when
    ''' a rule is turned off.
    ''' </summary>
    Dim _smallCharDescription As String = "Password should contain one small character."
    Dim _specialCharDescription As String = "Password should contain one special character."
    Dim _numericCharDescription As String = "Password should contain one Numeric character."
    Dim _capitalCharDescription As String = "Password should contain one Capital character."

    ''' <summary>
    ''' Both flags start False, so the user-name and password rows stay hidden unless the host page
    ''' turns them on.
    ''' </summary>
    Dim _IsLoginNameDiv As Boolean = False
    Dim _IsPasswordDiv As Boolean = False

    Property IsLoginNameDiv() As Boolean
        Get
            Return _IsLoginNameDiv
        End Get
        Set(ByVal value As Boolean)
            _IsLoginNameDiv = value
        End Set
    End Property


    Property IsPasswordDiv() As Boolean
        Get
            Return _IsPasswordDiv
        End Get
        Set(ByVal value As Boolean)
            _IsPasswordDiv = value
        End Set
    End Property


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Cache the page on the server only and keep it out of the browser history
        Response.Cache.SetCacheability(HttpCacheability.Server)
        Response.Cache.SetAllowResponseInBrowserHistory(False)

        ' Only Tables(0) of the returned DataSet is used.
        Dim oDtResult As DataSet
        Dim oDtPolicy As DataTable
        'Create WCF object
        Dim oAuthentication As New AuthenticationClient

        Try
            'Assign Data
            oDtResult = oAuthentication.GetLoginPloicy

            ' Close runs before any table is read, so the policy data is already held locally when
            ' the channel shuts.
            oAuthentication.Close()

            'Get Data Table
            oDtPolicy = oDtResult.Tables(0)

            ' Only Rows(0) holds the policy, and any further rows are ignored.
            If oDtPolicy.Rows.Count > 0 Then

                'Assign Row
                With oDtPolicy.Rows(0)
                    'Password Small Character Policy
                    If CBool(.Item("IsPasswordSmallChar")) Then
                        ' Visible is set here only when the flag is on, and otherwise keeps its
                        ' markup value; the Bold checks further down decide the final visibility.
                        uxltlLowerCase.Visible = True
                        ' A flag that converts to True gives a green label whose tooltip is the
                        ' plain description.
                        If .Item("IsPasswordSmallChar") = True Then

                            uxltlLowerCase.ToolTip = _smallCharDescription
                            uxltlLowerCase.ForeColor = Drawing.Color.Green
                            uxltlLowerCase.Font.Bold = True
                        Else
                            uxltlLowerCase.ToolTip = _smallCharDescription & " [Not applicable]"
                            uxltlLowerCase.ForeColor = Drawing.Color.Red
                            uxltlLowerCase.Font.Bold = True
                        End If
                    Else
                        ' A rule that is off still shows, but in red and with the " [Not
                        ' applicable]" tooltip; Bold is set in this branch too.
                        uxltlLowerCase.ToolTip = _smallCharDescription & " [Not applicable]"
                        uxltlLowerCase.ForeColor = Drawing.Color.Red
                        uxltlLowerCase.Font.Bold = True
                    End If

                    'Password Capital Character Policy
                    If CBool(.Item("IsPasswordCapitalChar")) Then
                        ' Same pattern as the lowercase rule: visible and green when on, red with
                        ' " [Not applicable]" when off.
                        uxltlUpperCase.Visible = True
                        If .Item("IsPasswordCapitalChar") = True Then

                            uxltlUpperCase.ToolTip = _capitalCharDescription
                            uxltlUpperCase.ForeColor = Drawing.Color.Green
                            uxltlUpperCase.Font.Bold = True
                        Else
                            uxltlUpperCase.ToolTip = _capitalCharDescription & " [Not applicable]"
                            uxltlUpperCase.ForeColor = Drawing.Color.Red
                            uxltlUpperCase.Font.Bold = True
                        End If
                    Else
                        uxltlUpperCase.ToolTip = _capitalCharDescription & " [Not applicable]"
                        uxltlUpperCase.ForeColor = Drawing.Color.Red
                        uxltlUpperCase.Font.Bold = True
                    End If


                    'Password Numeric Character Policy
                    If CBool(.Item("IsPasswordNumericChar")) Then
                        ' The numeric rule follows the same green-when-on, red-when-off styling.
                        uxltlNumeric.Visible = True
                        If .Item("IsPasswordNumericChar") = True Then

                            uxltlNumeric.ToolTip = _numericCharDescription
                            uxltlNumeric.ForeColor = Drawing.Color.Green
                            uxltlNumeric.Font.Bold = True
                        Else
                            uxltlNumeric.ToolTip = _numericCharDescription & " [Not applicable]"
                            uxltlNumeric.ForeColor = Drawing.Color.Red
                            uxltlNumeric.Font.Bold = True
                        End If
                    Else
                        uxltlNumeric.ToolTip = _numericCharDescription & " [Not applicable]"
                        uxltlNumeric.ForeColor = Drawing.Color.Red
                        uxltlNumeric.Font.Bold = True
                    End If

                    'Password Special Character Policy
                    If CBool(.Item("IsPasswordSpecialChar")) Then
                        ' The special-character rule follows the same styling as the three rules
                        ' above.
                        uxltlSpecial.Visible = True
                        If .Item("IsPasswordSpecialChar") = True Then
                            uxltlSpecial.ToolTip = _specialCharDescription
                            uxltlSpecial.ForeColor = Drawing.Color.Green
                            uxltlSpecial.Font.Bold = True
                        Else
                            uxltlSpecial.ToolTip = _specialCharDescription & " [Not applicable]"
                            uxltlSpecial.ForeColor = Drawing.Color.Red
                            uxltlSpecial.Font.Bold = True
                        End If
                    Else
                        uxltlSpecial.ToolTip = _specialCharDescription & " [Not applicable]"
                        uxltlSpecial.ForeColor = Drawing.Color.Red
                        uxltlSpecial.Font.Bold = True
                    End If


                    ' CBool turns a numeric column into False only for zero, so a minimum of 8
                    ' shows "8" in green, while 0 leaves the label's markup text and colour
                    ' unchanged.
                    If CBool(.Item("PassMinLength")) = True Then
                        ' The cell value is assigned to Text directly, which relies on an implicit
                        ' conversion to String.
                        uxltlMinLength.Text = .Item("PassMinLength")
                        uxltlMinLength.ForeColor = Drawing.Color.Green
                        uxltlMinLength.Font.Bold = True
                    End If


                    ' The zero check works the same way here: any non-zero maximum is written out
                    ' and shown in green.
                    If CBool(.Item("PassMaxLength")) = True Then
                        uxltlMaxLength.Text = .Item("PassMaxLength")
                        uxltlMaxLength.ForeColor = Drawing.Color.Green
                        uxltlMaxLength.Font.Bold = True
                    End If

                    ' User-name limits use the same rule, where only a non-zero value replaces the
                    ' label text.
                    If CBool(.Item("UserNameMaxLength")) = True Then
                        uxltlUserNameMaxLength.Text = .Item("UserNameMaxLength")
                        uxltlUserNameMaxLength.ForeColor = Drawing.Color.Green
                        uxltlUserNameMaxLength.Font.Bold = True
                    End If

                    If CBool(.Item("UserNameMinLength")) = True Then
                        uxltlUserNameMinLength.Text = .Item("UserNameMinLength")
                        uxltlUserNameMinLength.ForeColor = Drawing.Color.Green
                        uxltlUserNameMinLength.Font.Bold = True
                    End If

                    ' Bold marks a label that was styled above, and a label that is not bold is
                    ' hidden; every branch above sets Bold, whatever its colour.
                    If Not uxltlLowerCase.Font.Bold = True Then
                        uxltlLowerCase.Visible = False
                    End If

                    If Not uxltlUpperCase.Font.Bold = True Then
                        uxltlUpperCase.Visible = False
                    End If

                    If Not uxltlNumeric.Font.Bold = True Then
                        uxltlNumeric.Visible = False
                    End If

                    If Not uxltlSpecial.Font.Bold = True Then
                        uxltlSpecial.Visible = False
                    End If

                End With
            Else
                ' With no policy row there is nothing to describe, so all four rule labels are
                ' hidden.
                uxltlLowerCase.Visible = False
                uxltlUpperCase.Visible = False
                uxltlNumeric.Visible = False
                uxltlSpecial.Visible = False
            End If


            ' The host's flags decide which of the two detail rows appear.
            If IsLoginNameDiv Then
                uxtrUserName.Visible = True
            Else
                uxtrUserName.Visible = False
            End If

            If IsPasswordDiv Then
                uxtrPassword.Visible = True
            Else
                uxtrPassword.Visible = False
            End If

            ' This check runs after the flag checks, so an empty policy table hides both rows even
            ' when the host asked for them.
            If oDtPolicy.Rows.Count = 0 Then
                uxtrPassword.Visible = False
                uxtrUserName.Visible = False
                uxtrNoRecord.Visible = True
            Else
                uxtrNoRecord.Visible = False
            End If
        Catch ex As Exception
            ' A failed call skips Close above, so the channel is aborted here.
            oAuthentication.Abort()
            ' After the abort the exception goes on to the hosting page, and any labels already
            ' styled keep their new settings.
            Throw ex
        End Try
    End Sub


End Class
