Namespace Passwordstate

    ''' <summary>Helpers that the site's pages share.</summary>
    Public Class Common

        ''' <summary>
        ''' Ends the request with a message when the user's session has expired: the browser still
        ''' sends a session cookie, but ASP.NET had to start a new session for it.
        ''' </summary>
        Public Shared Sub QuerySessionStatus(ByVal PagePath As String)
            Dim context As HttpContext = HttpContext.Current

            If context.Session.IsNewSession AndAlso context.Request.Cookies("ASP.NET_SessionId") IsNot Nothing Then
                context.Response.Clear()
                context.Response.Write("Your session has expired. Please log in again, then open " & HttpUtility.HtmlEncode(PagePath) & " once more.")
                context.Response.End()
            End If
        End Sub

        ''' <summary>
        ''' Returns the style block for the classes that the pages' markup uses.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Return "<style type=""text/css"">" & Environment.NewLine &
                "    body { font-family: Segoe UI, Arial, sans-serif; font-size: 13px; color: #333; }" & Environment.NewLine &
                "    .outerPageContainer { height: 100%; }" & Environment.NewLine &
                "    .innerPageContainer, .mainPanel { background: #fff; }" & Environment.NewLine &
                "    .paddingContainer { padding: 15px 20px; }" & Environment.NewLine &
                "    .title { font-size: 16px; font-weight: bold; }" & Environment.NewLine &
                "    .line { border-bottom: 1px solid #2d8fd5; margin: 5px 0 12px 0; }" & Environment.NewLine &
                "    .requiredField { color: #c00; }" & Environment.NewLine &
                "    .popupFooter { position: fixed; bottom: 0; left: 0; right: 0; padding: 10px 20px; background: #f0f0f0; border-top: 1px solid #ccc; text-align: right; }" & Environment.NewLine &
                "    .stLink2 { margin-left: 15px; padding: 4px 14px; background: #2d8fd5; color: #fff; text-decoration: none; }" & Environment.NewLine &
                "</style>"
        End Function

        ''' <summary>
        ''' Returns the text between the first StartText and the next EndText after it, or an empty
        ''' string when either is missing.
        ''' </summary>
        Public Shared Function GetStringBetween(ByVal Source As String, ByVal StartText As String, ByVal EndText As String) As String
            Dim startIndex As Integer = Source.IndexOf(StartText, StringComparison.Ordinal)
            If startIndex < 0 Then
                Return ""
            End If
            startIndex += StartText.Length

            Dim endIndex As Integer = Source.IndexOf(EndText, startIndex, StringComparison.Ordinal)
            If endIndex < 0 Then
                Return ""
            End If
            Return Source.Substring(startIndex, endIndex - startIndex)
        End Function

    End Class

End Namespace
