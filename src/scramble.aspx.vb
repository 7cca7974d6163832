' Builds the server-side control tree for a PIN-entry page. The page has a head with a stylesheet
' and scripts, and a form. The form holds a Telerik script manager, two timers that start
' disabled, an AJAX manager that says which controls refresh which, and a fixed-size panel. The
' panel holds a masked PIN box, a logon link, ten number/letter label pairs, a generate-PIN link
' and a status label. FrameworkInitialize drives the build: it first points the page at a shared
' string resource, then __BuildControlTree calls the Head1 and form1 builders. Each of those calls
' its child builders and appends their results in markup order. Shared state is filled once by the
' first constructor and reused by every later instance.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Data.SqlClient
Imports Telerik
Imports Telerik.Web
Imports Telerik.Web.UI
Imports System.IO.Stream
Imports System.Net.Mail
Imports System.Drawing
Imports System.Web.Mail
Imports System.Web.Mail.SmtpMail

Namespace ASP
''' <summary>
''' Page class whose builders store each named control in a member reached through Me but declared
''' in the base class, so base-class code can refer to PinNo, StatusLabel and the others by field.
''' Only controls with an ID get such a field; unnamed links, titles and literals are created and
''' attached without being stored.
''' </summary>
Public Class passwords_auth_scramble_aspx
    Inherits Global.passwords_auth_scramble

    ''' <summary>
    ''' Guard for the one-time shared setup in the constructor; once True, later instances skip
    ''' reading the resource and the dependency list.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' String resource read once and shared by all instances; every
    ''' CreateResourceBasedLiteralControl call reads a slice of it, so it must be set before the
    ''' tree is built.
    ''' </summary>
    Private Shared __stringResource As Object
    ''' <summary>
    ''' Wrapped list of the page's source files, built once in the constructor and attached to each
    ''' instance in FrameworkInitialize.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        ' The base constructor runs before the page's virtual path is set, so the base sees no
        ' path during its own construction.
        MyBase.New()
        ' The app-relative path identifies this page to the framework and matches the first
        ' dependency entry below.
        Me.AppRelativeVirtualPath = "~/passwords/auth/scramble.aspx"
        ' Only the first instance in the application domain performs this block; all later
        ' instances reuse the shared fields it filled.
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' In Visual Basic the bound 1 is the upper index, so this array has two slots, 0 and
            ' 1, exactly the two paths assigned next.
            Dim dependencies(1) As String
            dependencies(0) = "~/passwords/auth/scramble.aspx"
            dependencies(1) = "~/passwords/auth/scramble.aspx.vb"
            ' The wrapped form is what AddWrappedFileDependencies expects later; when either
            ' listed file changes, the framework can treat the page as out of date.
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    ''' <summary>
    ''' Returning False means handlers such as Page_Load are not bound just by their names; an event
    ''' handler only runs if it is wired explicitly, for example with Handles.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As Global.System.Web.UI.HtmlControls.HtmlLink
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlLink()
        ' The leading ~ is resolved against the application root when the link renders, so the
        ' stylesheet is found even when the site runs under a sub-path.
        __ctrl.Href = "~/App_Themes/stylesheet-8000.css"
        ' Attributes set through IAttributeAccessor are written out as given, with no typed
        ' property behind them.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As Global.System.Web.UI.HtmlControls.HtmlTitle
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlTitle()
        ' The title is created empty; anything shown in the browser tab must come from Page.Title
        ' or the title's text being set at run time.
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControllitHead() As Global.System.Web.UI.WebControls.Literal
        Dim __ctrl As New Global.System.Web.UI.WebControls.Literal()
        ' The field is assigned before the ID, so the member is usable as soon as the control
        ' object exists.
        Me.litHead = __ctrl
        __ctrl.ID = "litHead"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock1() As Global.Telerik.Web.UI.RadCodeBlock
        Dim __ctrl As New Global.Telerik.Web.UI.RadCodeBlock()
        Me.RadCodeBlock1 = __ctrl
        __ctrl.ID = "RadCodeBlock1"
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        ' The slice starts at offset 0 and runs for 768 characters of the shared resource; True
        ' marks the slice as ASCII. The next slice, in Head1, starts at 768, because 0 + 768 =
        ' 768, so the two slices follow on with no gap.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 768, True))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As Global.System.Web.UI.HtmlControls.HtmlHead
        ' The tag name "head" is passed so that the control renders as a head element and becomes
        ' the page's Header.
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlHead("head")
        Me.Head1 = __ctrl
        __ctrl.ID = "Head1"
        Dim __ctrl1 As Global.System.Web.UI.HtmlControls.HtmlLink = Me.__BuildControl__control2()
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        ' The script tags are plain literal text, so their root-relative src values are sent as
        ' written and not resolved against the application path, unlike the stylesheet's ~ href.
        ' They load in the order listed.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8136.min.js""></script>" & vbCrLf & "    "))
        Dim __ctrl2 As Global.System.Web.UI.HtmlControls.HtmlTitle = Me.__BuildControl__control3()
        __parser.AddParsedSubObject(__ctrl2)
        Dim __ctrl3 As Global.System.Web.UI.WebControls.Literal = Me.__BuildControllitHead()
        __parser.AddParsedSubObject(__ctrl3)
        ' Offset 768 plus length 1023 ends at 1791, which is exactly where the first ScreenOptions
        ' slice begins, so the resource is read in back-to-back pieces.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(768, 1023, True))
        ' RadCodeBlock1 is appended after the literal at 768, so its own slice from offset 0
        ' renders later in the head than the text that follows it in the resource.
        Dim __ctrl4 As Global.Telerik.Web.UI.RadCodeBlock = Me.__BuildControlRadCodeBlock1()
        __parser.AddParsedSubObject(__ctrl4)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadScriptManager1() As Global.Telerik.Web.UI.RadScriptManager
        Dim __ctrl As New Global.Telerik.Web.UI.RadScriptManager()
        Me.RadScriptManager1 = __ctrl
        __ctrl.ID = "RadScriptManager1"
        ' The timeout is in seconds, so 3600 allows a partial postback to run for one hour before
        ' the client gives up.
        __ctrl.AsyncPostBackTimeout = 3600
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTimer1() As Global.System.Web.UI.Timer
        ' The ASP.NET AJAX Timer needs a script manager on the page; RadScriptManager1 is placed
        ' before both timers in the form.
        Dim __ctrl As New Global.System.Web.UI.Timer()
        Me.Timer1 = __ctrl
        __ctrl.ID = "Timer1"
        ' The interval is in milliseconds, so 1000 means one tick postback per second while the
        ' timer is enabled.
        __ctrl.Interval = 1000
        ' Created disabled, so no tick happens unless Enabled is set to True during a request; the
        ' same holds for Timer2.
        __ctrl.Enabled = False
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTimer2() As Global.System.Web.UI.Timer
        Dim __ctrl As New Global.System.Web.UI.Timer()
        Me.Timer2 = __ctrl
        __ctrl.ID = "Timer2"
        __ctrl.Interval = 1000
        __ctrl.Enabled = False
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Global.Telerik.Web.UI.AjaxUpdatedControl()
        ' ControlID is a plain string matched against control IDs when the AJAX manager runs;
        ' renaming a control's ID without changing every such string breaks the refresh mapping.
        __ctrl.ControlID = "GeneratePinNoButton"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "StatusLabel"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control6(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim __ctrl1 As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control7()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control8()
        __ctrl.Add(__ctrl2)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Global.Telerik.Web.UI.AjaxSetting()
        ' Setting for GeneratePinNoButton: a postback from the link refreshes the link and the
        ' status label without a full page reload.
        __ctrl.AjaxControlID = "GeneratePinNoButton"
        Me.__BuildControl__control6(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "StatusLabel"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "GeneratePinNoButton"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim __ctrl1 As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control11()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control12()
        __ctrl.Add(__ctrl2)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Global.Telerik.Web.UI.AjaxSetting()
        ' Each Timer1 tick refreshes the status label and the generate link, so code running on
        ' the tick can change both.
        __ctrl.AjaxControlID = "Timer1"
        Me.__BuildControl__control10(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "StatusLabel"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control14(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim __ctrl1 As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control15()
        __ctrl.Add(__ctrl1)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Global.Telerik.Web.UI.AjaxSetting()
        ' Timer2's ticks refresh only the status label, unlike Timer1, which also refreshes the
        ' generate link.
        __ctrl.AjaxControlID = "Timer2"
        Me.__BuildControl__control14(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "StatusLabel"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control17(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim __ctrl1 As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control18()
        __ctrl.Add(__ctrl1)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Global.Telerik.Web.UI.AjaxSetting()
        ' A logon click refreshes only the status label, so feedback appears without redrawing the
        ' PIN box or the grid.
        __ctrl.AjaxControlID = "LogonButton"
        Me.__BuildControl__control17(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim __ctrl As New Global.Telerik.Web.UI.AjaxUpdatedControl()
        __ctrl.ControlID = "StatusLabel"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control20(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim __ctrl1 As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control21()
        __ctrl.Add(__ctrl1)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As Global.Telerik.Web.UI.AjaxSetting
        Dim __ctrl As New Global.Telerik.Web.UI.AjaxSetting()
        ' PinNo is listed as a control that starts an AJAX update refreshing the status label; a
        ' text box posts back only if something triggers it, such as AutoPostBack or script.
        __ctrl.AjaxControlID = "PinNo"
        Me.__BuildControl__control20(__ctrl.UpdatedControls)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control4(ByVal __ctrl As Global.Telerik.Web.UI.AjaxSettingsCollection)
        Dim __ctrl1 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control5()
        __ctrl.Add(__ctrl1)
        Dim __ctrl2 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control9()
        __ctrl.Add(__ctrl2)
        Dim __ctrl3 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control13()
        __ctrl.Add(__ctrl3)
        Dim __ctrl4 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control16()
        __ctrl.Add(__ctrl4)
        Dim __ctrl5 As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control19()
        __ctrl.Add(__ctrl5)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxManager1() As Global.Telerik.Web.UI.RadAjaxManager
        Dim __ctrl As New Global.Telerik.Web.UI.RadAjaxManager()
        Me.RadAjaxManager1 = __ctrl
        ' The skin is applied before any property is set, so the ID and settings written next
        ' override anything the skin supplies; the same pattern is used for every skinned control
        ' below.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadAjaxManager1"
        ' Unlike RadScriptManager1, which gets a typed timeout property, this value reaches the
        ' manager as a string attribute through IAttributeAccessor.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        ' The settings are added to the manager's own AjaxSettings collection, which the manager
        ' reads to decide which parts of the page to refresh.
        Me.__BuildControl__control4(__ctrl.AjaxSettings)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLogo() As Global.System.Web.UI.HtmlControls.HtmlImage
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlImage()
        Me.Logo = __ctrl
        __ctrl.ID = "Logo"
        ' The image path is root-relative and not app-relative, so it assumes the site is served
        ' from the web root.
        __ctrl.Src = "/images/logos/dialog_logo.png"
        ' An empty alt text marks the logo as decorative for screen readers.
        __ctrl.Alt = ""
        __ctrl.Border = 0
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTitleImage() As Global.System.Web.UI.WebControls.Image
        Dim __ctrl As New Global.System.Web.UI.WebControls.Image()
        Me.TitleImage = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "TitleImage"
        ' Baseline alignment lines the image up with the text of TitleLabel, which follows it
        ' after two non-breaking spaces.
        __ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.Baseline
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlTitleLabel() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.TitleLabel = __ctrl
        ' TitleLabel gets no text here; the title area shows only whatever text is assigned to it
        ' later in the request.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "TitleLabel"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock3() As Global.Telerik.Web.UI.RadCodeBlock
        Dim __ctrl As New Global.Telerik.Web.UI.RadCodeBlock()
        Me.RadCodeBlock3 = __ctrl
        __ctrl.ID = "RadCodeBlock3"
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        ' RadCodeBlock3 wraps the title div, so the image and label inside it are built as
        ' children of the code block and not directly of the panel.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                <div class=""title"">" & vbCrLf & "                                                    "))
        Dim __ctrl1 As Global.System.Web.UI.WebControls.Image = Me.__BuildControlTitleImage()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("&nbsp;&nbsp;"))
        Dim __ctrl2 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlTitleLabel()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</div>" & vbCrLf & "                                            "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlDescriptionLabel() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.DescriptionLabel = __ctrl
        ' DescriptionLabel starts with no text; the panel shows it just before the PIN prompt and
        ' its two line breaks.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "DescriptionLabel"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlPinNo() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As New Global.System.Web.UI.WebControls.TextBox()
        Me.PinNo = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "PinNo"
        ' The width is 176 pixels, built from a double and a unit type, not from a string.
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(176.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' Password mode renders the box masked, and the typed value is not written back into the
        ' page after a postback, so the user must re-enter it each time.
        __ctrl.TextMode = Global.System.Web.UI.WebControls.TextBoxMode.Password
        __ctrl.AutoCompleteType = Global.System.Web.UI.WebControls.AutoCompleteType.Disabled
        ' Autocomplete is turned off twice, through the typed AutoCompleteType property and
        ' through a raw autocomplete="off" attribute, so browsers that honour either one do not
        ' fill the box.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
        ' Key code 13 is Enter. Pressing it calls the client function clickLogonButton and returns
        ' false, so the browser's default form submission does not also happen.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeydown", "if (event.keyCode == 13) { clickLogonButton(); return false; }")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLogonButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As New Global.System.Web.UI.WebControls.LinkButton()
        Me.LogonButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "LogonButton"
        __ctrl.CssClass = "stLink2"
        __ctrl.Text = "Logon"
        ' The inline style is written after the CssClass, so margin-top: 0px wins over any top
        ' margin from the stLink2 class.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-top: 0px;")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlNumber0() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        ' Number labels 0 to 9 share one pattern: fixed text equal to their digit, 12 pt font, 25
        ' px wide and 21 px high. Only the text and field differ between them.
        Me.Number0 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Number0"
        __ctrl.Text = "0"
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(21.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLetter0() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        ' Letter labels 0 to 9 start empty and bold, 25 px wide with no fixed height. Each sits
        ' under the Number label with the same index, so anything written to Letter3 appears under
        ' the digit 3.
        Me.Letter0 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Letter0"
        __ctrl.Text = ""
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlNumber1() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Number1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Number1"
        ' The digit is literal text in the label, not derived from the index, so changing one
        ' label's text breaks the match between a Number label and its Letter label.
        __ctrl.Text = "1"
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(21.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLetter1() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Letter1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Letter1"
        __ctrl.Text = ""
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlNumber2() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Number2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Number2"
        __ctrl.Text = "2"
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(21.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLetter2() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Letter2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Letter2"
        __ctrl.Text = ""
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlNumber3() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Number3 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Number3"
        __ctrl.Text = "3"
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(21.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLetter3() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Letter3 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Letter3"
        ' Letter labels carry no height, unlike the Number labels, so an empty one takes only the
        ' space its font needs.
        __ctrl.Text = ""
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlNumber4() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Number4 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Number4"
        __ctrl.Text = "4"
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(21.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLetter4() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Letter4 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Letter4"
        __ctrl.Text = ""
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlNumber5() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Number5 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Number5"
        __ctrl.Text = "5"
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(21.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLetter5() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Letter5 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Letter5"
        __ctrl.Text = ""
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlNumber6() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Number6 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Number6"
        __ctrl.Text = "6"
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(21.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLetter6() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Letter6 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Letter6"
        __ctrl.Text = ""
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlNumber7() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Number7 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Number7"
        ' The eighth box, Number7 with Letter7, follows the same box1 layout as the earlier pairs.
        __ctrl.Text = "7"
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(21.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLetter7() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Letter7 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Letter7"
        __ctrl.Text = ""
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlNumber8() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Number8 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Number8"
        __ctrl.Text = "8"
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(21.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLetter8() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Letter8 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Letter8"
        __ctrl.Text = ""
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlNumber9() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        ' Number9 ends the sequence and is the only pair placed in a box2 div and not a box1 div.
        Me.Number9 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Number9"
        __ctrl.Text = "9"
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(21.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLetter9() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Letter9 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Letter9"
        ' Letter9 is the last label in the grid; after it the panel goes straight into the
        ' resource slice that leads to the generate link.
        __ctrl.Text = ""
        __ctrl.Font.Bold = True
        __ctrl.Font.Size = New Global.System.Web.UI.WebControls.FontUnit(New Global.System.Web.UI.WebControls.Unit(12.0R, Global.System.Web.UI.WebControls.UnitType.Point))
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(25.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGeneratePinNoButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As New Global.System.Web.UI.WebControls.LinkButton()
        Me.GeneratePinNoButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "GeneratePinNoButton"
        __ctrl.CssClass = "homeLink"
        ' CausesValidation is off, so clicking the link posts back without running the page's
        ' validators on the PIN box or any other input.
        __ctrl.CausesValidation = False
        __ctrl.ToolTip = "Generate an initial ScramblePad Pin number for your account."
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        ' The link text is a literal child control and not the Text property; a LinkButton renders
        ' its child controls as its content.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("Generate initial pin number"))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlStatusLabel() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.StatusLabel = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "StatusLabel"
        ' The label is visible from the start with empty text, and its 15 px height reserves a
        ' line so messages written into it do not shift the layout.
        __ctrl.Visible = True
        __ctrl.Text = ""
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(15.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlScreenOptions() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        ' Passing "div" makes this generic control render as a div element; the panel wraps
        ' everything from the logo down to the status label.
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.ScreenOptions = __ctrl
        __ctrl.ID = "ScreenOptions"
        ' The panel is fixed at 500 by 340 pixels; adding content without changing this size can
        ' make it overflow.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left: 20px; display: block; width: 500px; height: 340px;")
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        ' Offset 1791 plus length 830 reaches 2621, where the next slice starts; the slices in
        ' this panel chain the same way, 2621 + 323 = 2944, then 2944 + 262 = 3206.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1791, 830, True))
        Dim __ctrl1 As Global.System.Web.UI.HtmlControls.HtmlImage = Me.__BuildControlLogo()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2621, 323, True))
        Dim __ctrl2 As Global.Telerik.Web.UI.RadCodeBlock = Me.__BuildControlRadCodeBlock3()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2944, 262, True))
        Dim __ctrl3 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlDescriptionLabel()
        __parser.AddParsedSubObject(__ctrl3)
        ' Puts two line breaks and the bold PIN prompt between the description and the text box.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            <br />" & vbCrLf & "                                            <br />" & vbCrLf & "                                            <strong>ScramblePad Pin</strong>&nbsp;:&nbsp; " & vbCrLf & "                                            "))
        Dim __ctrl4 As Global.System.Web.UI.WebControls.TextBox = Me.__BuildControlPinNo()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("&nbsp;&nbsp; " & vbCrLf & "                                            "))
        Dim __ctrl5 As Global.System.Web.UI.WebControls.LinkButton = Me.__BuildControlLogonButton()
        __parser.AddParsedSubObject(__ctrl5)
        ' The slice from 3206, 627 characters long, ends at 3833, the start of the slice that
        ' follows the last letter label. It sits between the logon link and the first number
        ' label.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3206, 627, True))
        Dim __ctrl6 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlNumber0()
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Dim __ctrl7 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLetter0()
        __parser.AddParsedSubObject(__ctrl7)
        ' Each literal of this form closes the div of the previous pair and opens a box1 div for
        ' the next, so every Number/Letter pair renders inside its own box.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                            <div class=""box1"">" & vbCrLf & "                                                "))
        Dim __ctrl8 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlNumber1()
        __parser.AddParsedSubObject(__ctrl8)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Dim __ctrl9 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLetter1()
        __parser.AddParsedSubObject(__ctrl9)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                            <div class=""box1"">" & vbCrLf & "                                                "))
        Dim __ctrl10 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlNumber2()
        __parser.AddParsedSubObject(__ctrl10)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Dim __ctrl11 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLetter2()
        __parser.AddParsedSubObject(__ctrl11)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                            <div class=""box1"">" & vbCrLf & "                                                "))
        Dim __ctrl12 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlNumber3()
        __parser.AddParsedSubObject(__ctrl12)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Dim __ctrl13 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLetter3()
        __parser.AddParsedSubObject(__ctrl13)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                            <div class=""box1"">" & vbCrLf & "                                                "))
        Dim __ctrl14 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlNumber4()
        __parser.AddParsedSubObject(__ctrl14)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Dim __ctrl15 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLetter4()
        __parser.AddParsedSubObject(__ctrl15)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                            <div class=""box1"">" & vbCrLf & "                                                "))
        Dim __ctrl16 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlNumber5()
        __parser.AddParsedSubObject(__ctrl16)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Dim __ctrl17 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLetter5()
        __parser.AddParsedSubObject(__ctrl17)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                            <div class=""box1"">" & vbCrLf & "                                                "))
        Dim __ctrl18 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlNumber6()
        __parser.AddParsedSubObject(__ctrl18)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Dim __ctrl19 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLetter6()
        __parser.AddParsedSubObject(__ctrl19)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                            <div class=""box1"">" & vbCrLf & "                                                "))
        Dim __ctrl20 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlNumber7()
        __parser.AddParsedSubObject(__ctrl20)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Dim __ctrl21 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLetter7()
        __parser.AddParsedSubObject(__ctrl21)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                            <div class=""box1"">" & vbCrLf & "                                                "))
        Dim __ctrl22 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlNumber8()
        __parser.AddParsedSubObject(__ctrl22)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Dim __ctrl23 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLetter8()
        __parser.AddParsedSubObject(__ctrl23)
        ' This separator opens a box2 div, not a box1 div, so the tenth pair can be styled apart
        ' from the first nine.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </div>" & vbCrLf & "                                            <div class=""box2"">" & vbCrLf & "                                                "))
        Dim __ctrl24 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlNumber9()
        __parser.AddParsedSubObject(__ctrl24)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                                "))
        Dim __ctrl25 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlLetter9()
        __parser.AddParsedSubObject(__ctrl25)
        ' The slice from 3833 is 363 characters long and ends at 4196, where the closing slice
        ' starts.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3833, 363, True))
        Dim __ctrl26 As Global.System.Web.UI.WebControls.LinkButton = Me.__BuildControlGeneratePinNoButton()
        __parser.AddParsedSubObject(__ctrl26)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                        "))
        Dim __ctrl27 As Global.System.Web.UI.WebControls.Label = Me.__BuildControlStatusLabel()
        __parser.AddParsedSubObject(__ctrl27)
        ' The last slice runs from 4196 for 274 characters, ending at 4470. This is the highest
        ' offset read from the shared resource anywhere in the page.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4196, 274, True))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlform1() As Global.System.Web.UI.HtmlControls.HtmlForm
        ' Server controls such as link buttons, timers and the text box must be inside a server
        ' form to post back, so all of them are nested under form1.
        Dim __ctrl As New Global.System.Web.UI.HtmlControls.HtmlForm()
        Me.form1 = __ctrl
        __ctrl.ID = "form1"
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
        ' The script manager is the first control in the form, ahead of the timers and the AJAX
        ' manager that depend on script support.
        Dim __ctrl1 As Global.Telerik.Web.UI.RadScriptManager = Me.__BuildControlRadScriptManager1()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
        Dim __ctrl2 As Global.System.Web.UI.Timer = Me.__BuildControlTimer1()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
        Dim __ctrl3 As Global.System.Web.UI.Timer = Me.__BuildControlTimer2()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        ' The AJAX manager comes after both timers and before the panel in the form; its settings
        ' refer to controls by ID string.
        Dim __ctrl4 As Global.Telerik.Web.UI.RadAjaxManager = Me.__BuildControlRadAjaxManager1()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    <br />" & vbCrLf & "    <br />" & vbCrLf & "        "))
        Dim __ctrl5 As Global.System.Web.UI.HtmlControls.HtmlGenericControl = Me.__BuildControlScreenOptions()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As passwords_auth_scramble_aspx)
        ' Always forces view state to be encrypted for every request, whether or not any control
        ' asks for encryption.
        __ctrl.ViewStateEncryptionMode = Global.System.Web.UI.ViewStateEncryptionMode.Always
        ' Culture is set up before any child control is created, so values formatted while the
        ' tree is built use the request's culture.
        Me.InitializeCulture()
        Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        ' The XHTML 1.0 Transitional doctype is emitted as the first text of the response body;
        ' browsers choose their rendering mode from it.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & vbCrLf))
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        Dim __ctrl1 As Global.System.Web.UI.HtmlControls.HtmlHead = Me.__BuildControlHead1()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        ' The form is built after the head, which matches their order in the rendered document.
        Dim __ctrl2 As Global.System.Web.UI.HtmlControls.HtmlForm = Me.__BuildControlform1()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        ' The base initialization runs first; the string resource pointer and the control tree
        ' build on the state it sets up.
        MyBase.FrameworkInitialize()
        ' This must come before __BuildControlTree, because every
        ' CreateResourceBasedLiteralControl call reads slices from the resource set here, starting
        ' at offset 0.
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        ' The file list wrapped once in the constructor is attached to this instance, so changes
        ' to the page's source files are tracked for each request.
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' Request validation is turned off for the page, so posted values such as the PIN text are
        ' not checked by the framework's built-in request validation before they reach the
        ' controls.
        Me.ValidateRequestMode = Global.System.Web.UI.ValidateRequestMode.Disabled
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        ' A fixed integer for this page type; the framework uses the type hash when it processes
        ' view state for the page.
        Return 982924258
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        ' Request handling is passed unchanged to the base page, which runs the normal page
        ' lifecycle over the tree built above.
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
