' Lets a user enter or edit TOTP settings and turns them into an otpauth URI stored in
' Session("OTPUri"). On first load, an edit request reads the stored URI back into the form
' through PopulateOTPSettings. Saving rebuilds the URI from the form, stores it under the same
' key, and then checks the secret with FromBase32String to choose between an alert and closing the
' window.
Imports Microsoft.VisualBasic
Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.HttpContext
Imports System.Web
Imports System.Exception
Imports System.Security.Cryptography
Imports System.Collections.Specialized
Imports System.Text.RegularExpressions
Imports Passwordstate

Partial Class passwords_shared_manualotpdetails
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' Runs only on the first request, so the Save postback does not overwrite the user's input
        ' with the stored URI.
        If Not Page.IsPostBack Then

            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)
            litHead.Text = Environment.NewLine + Common.ReturnCSSStyling()

            If Request.QueryString("Edit") = "True" AndAlso Session("OTPUri") IsNot Nothing Then
                PopulateOTPSettings(Session("OTPUri"))
            End If

            Issuer.Focus()
        End If

    End Sub

    Sub PopulateOTPSettings(QROutput As String)
        ' Group 1 is the OTP type, group 2 the label and group 3 the query string; text without
        ' "?" does not match and leaves the form unchanged.
        Dim uriPattern As String = "otpauth://([^/]+)/([^?]+)\?(.*)"
        Dim match As Match = Regex.Match(QROutput, uriPattern, RegexOptions.IgnoreCase)

        'otpauth://totp/test@example.com?secret=XXX&issuer=Passwordstate

        If match.Success Then
            Dim query As NameValueCollection = HttpUtility.ParseQueryString(match.Groups(3).Value)

            Dim PeriodValue As String = query.Item("period")
            If Not String.IsNullOrEmpty(PeriodValue) Then
                Period.Text = PeriodValue
            End If

            Dim SecretValue As String = query.Item("secret")
            If Not String.IsNullOrEmpty(SecretValue) Then
                Secret.Text = SecretValue
            End If

            Dim DigitsValue As String = query.Item("digits")
            If Not String.IsNullOrEmpty(DigitsValue) Then
                ' A missing digits or algorithm value falls back to 6 or SHA1, which are the
                ' values SaveButton_Click leaves out of the URI.
                DigitsComboBox.SelectedValue = DigitsValue
            Else
                DigitsComboBox.SelectedValue = "6"
            End If

            Dim AlgorithmValue As String = query.Item("algorithm")
            If Not String.IsNullOrEmpty(AlgorithmValue) Then
                AlgorithmComboBox.SelectedValue = AlgorithmValue
            Else
                AlgorithmComboBox.SelectedValue = "SHA1"
            End If

            Dim IssuerValue As String = query.Item("issuer")
            If Not String.IsNullOrEmpty(IssuerValue) Then
                Issuer.Text = IssuerValue
            Else
                Issuer.Text = Server.UrlDecode(Common.GetStringBetween(QROutput, "otpauth://totp/", "?"))
            End If

        End If
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click

        Dim otpuriformat As String = "otpauth://totp/"
        ' The issuer is escaped and used as both the label and the issuer parameter, while the
        ' secret and period are appended as typed.
        otpuriformat += Uri.EscapeDataString(Issuer.Text)
        otpuriformat += "?secret=" & Secret.Text
        otpuriformat += "&issuer=" & Uri.EscapeDataString(Issuer.Text)
        otpuriformat += "&period=" & Period.Text

        If DigitsComboBox.SelectedValue <> "6" Then
            otpuriformat += "&digits=" & DigitsComboBox.SelectedValue
        End If

        If AlgorithmComboBox.SelectedValue <> "SHA1" Then
            otpuriformat += "&algorithm=" & AlgorithmComboBox.SelectedValue
        End If

        ' The URI is stored before the secret is checked, so it stays in the session whichever
        ' script is registered.
        Session("OTPUri") = otpuriformat

        Dim SecretIsValidBase32 As Integer = FromBase32String(Secret.Text)

        If SecretIsValidBase32 = 0 Then
            Dim script As String = "alert('Secret does not appear to be a valid Base32 String');"
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "CloseMyWindow2", script, True)
        Else
            Dim script As String = "Close_Window();"
            ScriptManager.RegisterStartupScript(Me, Me.GetType(), "CloseMyWindow", script, True)
        End If
    End Sub


    ''' <summary>
    ''' Returns 1 if the upper-cased text decodes as Base32 and 0 otherwise. The decoded bytes are
    ''' discarded.
    ''' </summary>
    Function FromBase32String(ByVal base32String As String) As Integer
        Dim BitsPerByte As Integer = 8
        Dim BitsPerBase32Char As Integer = 5
        Dim base32Chars As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ234567"
        Dim returnValue As Integer = 1

        Try
            Dim s As String = base32String.ToUpperInvariant()
            ' Each character supplies 5 bits and only whole bytes are kept. "JBSWY3DP" (40 bits)
            ' gives 5 bytes, "AB" (10 bits) gives 1, and a single character gives 0 bytes, which
            ' fails.
            Dim bytes(((s.Length * BitsPerBase32Char) \ BitsPerByte) - 1) As Byte
            If bytes.Length = 0 Then
                returnValue = 0
            End If

            Dim charIx As Integer = 0
            Dim bitsTakenFromChar As Integer = 0
            Dim byteIx As Integer = 0
            Dim bitsInByte As Integer = 0
            While byteIx < bytes.Length
                Dim charValue As Integer = base32Chars.IndexOf(s(charIx))
                If (charValue < 0) Then
                    returnValue = 0
                End If

                ' Takes as many bits as both the current character and the current byte still have
                ' room for. With 3 bits already in a byte, the next character supplies all 5 and
                ' completes it.
                Dim bitCount As Integer = Math.Min(BitsPerBase32Char - bitsTakenFromChar, (BitsPerByte - bitsInByte))
                bytes(byteIx) <<= bitCount
                bytes(byteIx) = bytes(byteIx) Or (CByte(charValue >> (BitsPerBase32Char - (bitsTakenFromChar + bitCount))))
                bitsInByte += bitCount
                If (bitsInByte >= BitsPerByte) Then
                    byteIx += 1
                    bitsInByte = 0
                End If
                bitsTakenFromChar += bitCount

                If (bitsTakenFromChar >= BitsPerBase32Char) Then
                    charIx += 1
                    bitsTakenFromChar = 0
                End If
            End While
        Catch ex As Exception
            ' Any exception raised while decoding counts as an invalid secret.
            Return 0
        End Try
        Return returnValue
    End Function

End Class
