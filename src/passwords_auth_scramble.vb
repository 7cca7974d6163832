''' <summary>
''' Code-behind of ~/passwords/auth/scramble.aspx, the ScramblePad logon. The signed-in account
''' types its PIN as the letters that the scrambled keypad shows beside its digits.
''' </summary>
Public Class passwords_auth_scramble
    Inherits System.Web.UI.Page

    Protected Head1 As HtmlHead
    Protected litHead As Literal
    Protected RadCodeBlock1 As Telerik.Web.UI.RadCodeBlock
    Protected RadScriptManager1 As Telerik.Web.UI.RadScriptManager
    Protected Timer1 As Timer
    Protected Timer2 As Timer
    Protected RadAjaxManager1 As Telerik.Web.UI.RadAjaxManager
    Protected Logo As HtmlImage
    Protected TitleImage As Image
    Protected TitleLabel As Label
    Protected RadCodeBlock3 As Telerik.Web.UI.RadCodeBlock
    Protected DescriptionLabel As Label
    Protected PinNo As TextBox
    Protected WithEvents LogonButton As LinkButton
    Protected Number0, Number1, Number2, Number3, Number4, Number5, Number6, Number7, Number8, Number9 As Label
    Protected Letter0, Letter1, Letter2, Letter3, Letter4, Letter5, Letter6, Letter7, Letter8, Letter9 As Label
    Protected WithEvents GeneratePinNoButton As LinkButton
    Protected StatusLabel As Label
    Protected ScreenOptions As HtmlGenericControl
    Protected form1 As HtmlForm

    ''' <summary>
    ''' Set by the generated page. Mono's System.Web has no Control.ValidateRequestMode, so the
    ''' page's request validation is turned off in web.config instead.
    ''' </summary>
    Public Shadows Property ValidateRequestMode As ValidateRequestMode

    ''' <summary>
    ''' One generator is shared by all requests to this page, both for keypad scrambles and for new
    ''' PINs.
    ''' </summary>
    Private Shared ReadOnly Random As New Random()

    ''' <summary>The signed-in account, as the web server hands it on.</summary>
    Private ReadOnly Property Account As String
        Get
            ' The server-authenticated user name keys the account's row in the PIN store and
            ' becomes the forms sign-on name after a good logon.
            Return Request.ServerVariables("REMOTE_USER")
        End Get
    End Property

    ''' <summary>Letter0 to Letter9, indexed by the digit that each stands beside.</summary>
    Private Function Letters() As Label()
        ' Array position equals the digit, so the index that Array.FindIndex returns in the logon
        ' handler is the digit itself.
        Return New Label() {Letter0, Letter1, Letter2, Letter3, Letter4, Letter5, Letter6, Letter7, Letter8, Letter9}
    End Function

    ''' <summary>
    ''' The page title, heading, image and instructions are set on every request, postbacks
    ''' included, so only the keypad scramble and the generate button's first visibility depend on
    ''' whether this is the first load.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Title = "ScramblePad Logon"
        TitleLabel.Text = "ScramblePad Logon"
        TitleImage.ImageUrl = "~/images/scramblepad.png"
        DescriptionLabel.Text = "For each digit of your ScramblePad Pin, type the letter shown beside that digit on the keypad below."
        ' Ten distinct letters are drawn from the 26 by removing each pick from the list, so every
        ' keypad letter maps back to exactly one digit when the logon handler searches for it.
        If Not IsPostBack Then
            ' A new scramble on each visit; postbacks keep it in the labels' view state.
            Dim alphabet As New List(Of Char)("ABCDEFGHIJKLMNOPQRSTUVWXYZ")
            ' The shared Random is used by concurrent requests, and System.Random is not
            ' thread-safe, so every draw from it is made under this lock.
            SyncLock Random
                For Each letter In Letters()
                    Dim index = Random.Next(alphabet.Count)
                    letter.Text = alphabet(index)
                    alphabet.RemoveAt(index)
                Next
            End SyncLock
            ' The button is offered only when the store has no row for the signed-in account.
            GeneratePinNoButton.Visible = ReadPinNo() Is Nothing
        End If
    End Sub

    Private Sub GeneratePinNoButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GeneratePinNoButton.Click
        ' The store is checked again here instead of trusting the button's visibility, because a
        ' form posted from an older page can still carry this postback.
        If ReadPinNo() Is Nothing Then
            Dim pin As String
            SyncLock Random
                ' Next(10000) yields 0 to 9999, and the "0000" format pads it to four digits, so
                ' 42 becomes "0042".
                pin = Random.Next(10000).ToString("0000")
            End SyncLock
            SavePinNo(pin)
            StatusLabel.Text = "Your initial ScramblePad Pin number is " & pin & "."
        Else
            StatusLabel.Text = "You already have a ScramblePad Pin number."
        End If
        ' The button is hidden after either outcome: a PIN now exists in both cases.
        GeneratePinNoButton.Visible = False
    End Sub

    Private Sub LogonButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LogonButton.Click
        ' An empty entry is refused before the store is opened.
        If PinNo.Text = "" Then
            StatusLabel.Text = "Type the letters for your ScramblePad Pin."
            Return
        End If
        Dim pin = ReadPinNo()
        If pin Is Nothing Then
            StatusLabel.Text = "You have no ScramblePad Pin number yet: generate one first."
            Return
        End If
        Dim keypad = Letters()
        Dim typed = ""
        ' Each typed letter is turned back into its digit. With Letter0 "Q" and Letter4 "B",
        ' typing "qb" builds "04".
        For Each c In PinNo.Text
            ' The match ignores case, and the result is -1 for any character that is not one of
            ' this page's ten letters.
            Dim digit = Array.FindIndex(keypad, Function(letter) letter.Text.Equals(c.ToString(), StringComparison.OrdinalIgnoreCase))
            If digit < 0 Then
                StatusLabel.Text = "Type only the letters shown on the keypad."
                Return
            End If
            typed &= digit.ToString()
        Next
        ' The whole strings are compared, so a prefix of the PIN or extra letters after it fail as
        ' well.
        If typed <> pin Then
            StatusLabel.Text = "That is not your ScramblePad Pin."
            Return
        End If
        ' This issues a non-persistent forms sign-on cookie for the account and redirects to the
        ' ReturnUrl or the default page.
        FormsAuthentication.RedirectFromLoginPage(Account, False)
    End Sub

    ''' <summary>Opens the PIN store that web.config's ScramblePad connection string names.</summary>
    Private Shared Function OpenPinStore() As DbConnection
        Dim settings = ConfigurationManager.ConnectionStrings("ScramblePad")
        ' The provider is chosen by the connection string's provider name. The connection is
        ' returned open, and callers dispose of it through Using.
        Dim connection = DbProviderFactories.GetFactory(settings.ProviderName).CreateConnection()
        connection.ConnectionString = settings.ConnectionString
        connection.Open()
        Return connection
    End Function

    ''' <summary>The account's PIN, or Nothing while it has none.</summary>
    Private Function ReadPinNo() As String
        Using connection = OpenPinStore(), command = connection.CreateCommand()
            command.CommandText = "SELECT PinNo FROM ScramblePadPins WHERE UserName = @UserName"
            AddParameter(command, "@UserName", Account)
            ' ExecuteScalar returns Nothing when no row matches, which is what the callers test
            ' for "no PIN yet".
            Return CType(command.ExecuteScalar(), String)
        End Using
    End Function

    Private Sub SavePinNo(ByVal pin As String)
        Using connection = OpenPinStore(), command = connection.CreateCommand()
            ' The button handler calls this only after ReadPinNo has found no row for the account.
            command.CommandText = "INSERT INTO ScramblePadPins (UserName, PinNo) VALUES (@UserName, @PinNo)"
            AddParameter(command, "@UserName", Account)
            AddParameter(command, "@PinNo", pin)
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Values go in as provider-neutral parameters, separate from the SQL text.
    ''' </summary>
    Private Shared Sub AddParameter(ByVal command As DbCommand, ByVal name As String, ByVal value As String)
        Dim parameter = command.CreateParameter()
        parameter.ParameterName = name
        parameter.Value = value
        command.Parameters.Add(parameter)
    End Sub
End Class
