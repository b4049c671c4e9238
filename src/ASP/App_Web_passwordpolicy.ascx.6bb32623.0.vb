' Builds the server-side control tree for the password policy user control: a single HTML table
' with three server-side rows, one saying no login policy is configured, one listing password
' character classes and a length range, and one showing a user name length range.
' FrameworkInitialize calls __BuildControlTree, which writes the table's opening and closing tags
' as literal text and adds the three rows between them in that fixed order. Each row builder
' stores its row in an inherited field, sets its ID, and passes the row's Cells collection to a
' helper that adds cells left to right. Each cell builder returns one cell, and some cells contain
' a Label that is stored in an inherited field. The length labels get no text here, so any numbers
' they show must be set on those inherited fields elsewhere.
Namespace ASP
<Global.System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class usercontrols_passwordpolicy_ascx
    Inherits Global.UserControls_PasswordPolicy

    ''' <summary>
    ''' Shared by every instance of the control in the application domain; the first constructor run
    ''' sets it to True and nothing here resets it.
    ''' </summary>
    Private Shared __initialized As Boolean

    #Region "Web Form Designer-generated code"

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' Ties the instance to its markup file so that relative paths resolved by the control,
        ' such as "~/" URLs, are resolved against "~/UserControls/PasswordPolicy.ascx".
        Me.AppRelativeVirtualPath = "~/UserControls/PasswordPolicy.ascx"
        ' Only the first instance created takes this branch, because the flag is shared and set
        ' inside it; the check is not synchronised, so two instances built at the same moment
        ' could both enter.
        If Not __initialized Then
            __initialized = True
        End If
    End Sub

    ''' <summary>
    ''' Returning False turns off automatic wiring of handlers named by convention, such as
    ''' Page_Load, for this control. Such handlers in the base class run only if they are attached
    ''' explicitly.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control3() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        ' The CR/LF pairs and spaces reproduce the markup's indentation, so the cell renders
        ' "Login Policy" with surrounding whitespace that the browser collapses.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            Login Policy" & ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control4() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        ' With the one caption cell before it, spanning 5 columns gives this row 1 + 5 = 6
        ' columns. That matches the six cells added to the password row and to the user name row,
        ' so all three rows line up.
        ctrl.ColSpan = 5
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            Login Policy not configured." & ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control2(ByVal __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCellCollection)
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = Me.__BuildControl__control3
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control4
        __ctrl.Add(ctrl)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControluxtrNoRecord() As Global.System.Web.UI.HtmlControls.HtmlTableRow
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRow
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableRow
        ' Assigning the inherited field before anything else means the base class reaches this
        ' exact row object through the field, without a FindControl lookup by ID.
        Me.uxtrNoRecord = ctrl
        __ctrl = ctrl
        ctrl.ID = "uxtrNoRecord"
        ' The cells are added to the row's own Cells collection, which is how HtmlTableRow holds
        ' its child cells. No extra container is created between the row and its cells.
        Me.__BuildControl__control2(__ctrl.Cells)
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control6() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            Login Policy" & ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControluxltlUpperCase() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.uxltlUpperCase = ctrl
        ' The page's style sheet theme skin is applied before ID and Text are set, so an explicit
        ' Text assigned below overrides any Text the skin supplies.
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "uxltlUpperCase"
        ' "ABC" is only the initial text of this label. Any value the base class assigns later
        ' through uxltlUpperCase replaces it before rendering.
        ctrl.Text = "ABC"
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control7() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim child As Global.System.Web.UI.WebControls.Label
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        ' Whitespace literals on both sides of the label keep the markup's line breaks, so the
        ' cell holds three children: text, the label, then text.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            "))
        child = Me.__BuildControluxltlUpperCase
        parser.AddParsedSubObject(child)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControluxltlLowerCase() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.uxltlLowerCase = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "uxltlLowerCase"
        ' Initial sample text for the lower-case column. Like the other character-class labels, it
        ' stays as written unless code reached through the inherited field changes it.
        ctrl.Text = "abc"
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control8() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim child As Global.System.Web.UI.WebControls.Label
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            "))
        child = Me.__BuildControluxltlLowerCase
        parser.AddParsedSubObject(child)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControluxltlNumeric() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.uxltlNumeric = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "uxltlNumeric"
        ' Initial text for the numeric column. The control renders exactly this string unless it
        ' is replaced through uxltlNumeric.
        ctrl.Text = "123"
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control9() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim child As Global.System.Web.UI.WebControls.Label
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            "))
        child = Me.__BuildControluxltlNumeric
        parser.AddParsedSubObject(child)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControluxltlSpecial() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.uxltlSpecial = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "uxltlSpecial"
        ' The string contains no HTML-special characters, so the Label renders it unchanged. Text
        ' put here that contains "<" or "&" would be written to the page without HTML encoding,
        ' because Label does not encode its Text.
        ctrl.Text = "!@#"
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control10() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim child As Global.System.Web.UI.WebControls.Label
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            "))
        child = Me.__BuildControluxltlSpecial
        parser.AddParsedSubObject(child)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControluxltlMinLength() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.uxltlMinLength = ctrl
        ' No Text is set, so this label renders nothing until a value is assigned to
        ' uxltlMinLength. The theme skin applied on the line above may still give it styling.
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "uxltlMinLength"
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControluxltlMaxLength() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.uxltlMaxLength = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ' Same as the minimum label: it is created empty and gets its number only through the
        ' uxltlMaxLength field.
        ctrl.ID = "uxltlMaxLength"
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control11() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim child As Global.System.Web.UI.WebControls.Label
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        ' The cell is assembled as caption text, minimum label, the word "to", maximum label and
        ' trailing whitespace. For example, if the labels hold "8" and "20", the visible text is
        ' "Password Length : 8 to 20" once the browser collapses whitespace.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            Password Length :" & ChrW(13) & ChrW(10) & "            "))
        child = Me.__BuildControluxltlMinLength
        parser.AddParsedSubObject(child)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            to" & ChrW(13) & ChrW(10) & "            "))
        child = Me.__BuildControluxltlMaxLength
        parser.AddParsedSubObject(child)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control5(ByVal __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCellCollection)
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = Me.__BuildControl__control6
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control7
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control8
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control9
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control10
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control11
        __ctrl.Add(ctrl)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControluxtrPassword() As Global.System.Web.UI.HtmlControls.HtmlTableRow
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRow
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableRow
        Me.uxtrPassword = ctrl
        __ctrl = ctrl
        ctrl.ID = "uxtrPassword"
        Me.__BuildControl__control5(__ctrl.Cells)
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control13() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        ' A non-breaking space keeps this otherwise empty cell from collapsing in browsers that
        ' hide empty cells, so the user name row keeps its column widths.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            &nbsp;" & ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control14() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        ' Renders the same as the other spacer cells; the extra line break only adds whitespace
        ' that the browser collapses.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            &nbsp;" & ChrW(13) & ChrW(10) & "            " & ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control15() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            &nbsp;" & ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control16() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            &nbsp;" & ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control17() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            &nbsp;" & ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControluxltlUserNameMinLength() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.uxltlUserNameMinLength = ctrl
        ' Skin first, then ID, as with the other labels. No Text is set, so the label is empty
        ' unless a value is assigned through uxltlUserNameMinLength.
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "uxltlUserNameMinLength"
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControluxltlUserNameMaxLength() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As Global.System.Web.UI.WebControls.Label
        ctrl = New Global.System.Web.UI.WebControls.Label
        Me.uxltlUserNameMaxLength = ctrl
        ctrl.ApplyStyleSheetSkin(Me.Page)
        ctrl.ID = "uxltlUserNameMaxLength"
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control18() As Global.System.Web.UI.HtmlControls.HtmlTableCell
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableCell("td")
        Dim child As Global.System.Web.UI.WebControls.Label
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl,Global.System.Web.UI.IParserAccessor)
        ' The output mirrors the password length cell: with "4" and "16" in the two labels, the
        ' visible text is "User Name Length : 4 to 16".
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            User Name Length :" & ChrW(13) & ChrW(10) & "            "))
        child = Me.__BuildControluxltlUserNameMinLength
        parser.AddParsedSubObject(child)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "            to" & ChrW(13) & ChrW(10) & "            "))
        child = Me.__BuildControluxltlUserNameMaxLength
        parser.AddParsedSubObject(child)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "        "))
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control12(ByVal __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCellCollection)
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableCell
        ctrl = Me.__BuildControl__control13
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control14
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control15
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control16
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control17
        __ctrl.Add(ctrl)
        ctrl = Me.__BuildControl__control18
        __ctrl.Add(ctrl)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControluxtrUserName() As Global.System.Web.UI.HtmlControls.HtmlTableRow
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRow
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRow
        ctrl = New Global.System.Web.UI.HtmlControls.HtmlTableRow
        ' Stored in the inherited field like the other two rows, so the base class can act on the
        ' user name row on its own.
        Me.uxtrUserName = ctrl
        __ctrl = ctrl
        ctrl.ID = "uxtrUserName"
        Me.__BuildControl__control12(__ctrl.Cells)
        Return ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControlTree(ByVal __ctrl As usercontrols_passwordpolicy_ascx)
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlTableRow
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl,Global.System.Web.UI.IParserAccessor)
        ' Doubled quotes are Visual Basic's escape for a quote inside a string, so the rendered
        ' tag has width="100%", class="password-policy" and border="0".
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "<table width=""100%"" class=""password-policy"" border=""0"">" & ChrW(13) & ChrW(10) & "    "))
        ctrl = Me.__BuildControluxtrNoRecord
        parser.AddParsedSubObject(ctrl)
        ' These whitespace literals between the rows only reproduce the markup's line breaks;
        ' removing them changes the HTML text but not the table layout.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "    "))
        ctrl = Me.__BuildControluxtrPassword
        parser.AddParsedSubObject(ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "    "))
        ctrl = Me.__BuildControluxtrUserName
        parser.AddParsedSubObject(ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(ChrW(13) & ChrW(10) & "</table>" & ChrW(13) & ChrW(10)))
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub FrameworkInitialize()
        ' The base FrameworkInitialize runs first, then the tree is built on this instance.
        ' Building the tree here means the inherited row and label fields are set before the
        ' control's Init and Load handlers run, and handlers that use those fields rely on that.
        MyBase.FrameworkInitialize
        Me.__BuildControlTree(Me)
    End Sub

    #End Region

End Class
End Namespace
