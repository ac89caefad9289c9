Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class passwords_shared_manualotpdetails_aspx
        Inherits Global.passwords_shared_manualotpdetails
        Implements System.Web.SessionState.IRequiresSessionState

        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/passwords/shared/manualotpdetails.aspx"
            Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        Private Function __BuildControl__control2() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            Return literal
        End Function

        Private Function __BuildControl__control3() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "~/App_Themes/stylesheet-8000.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        Private Function __BuildControl__control4() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "<script type=""text/javascript"" src=""/App_JScript/jquery-1.12.4.min.js""></script>" & vbCrLf &
                "<script type=""text/javascript"" src=""/App_JScript/cs_library-8680.min.js""></script>" & vbCrLf &
                "    ")
            Return literal
        End Function

        Private Function __BuildControl__control5() As HtmlTitle
            Dim titleControl As New HtmlTitle()
            Return titleControl
        End Function

        Private Function __BuildControllitHead() As Literal
            Dim literalHead As New Literal()
            Me.litHead = literalHead
            literalHead.ID = "litHead"
            Return literalHead
        End Function

        Private Function __BuildControl__control6() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "    <style type=""text/css"">" & vbCrLf &
                "        html, body, form {" & vbCrLf &
                "            /* We need to change the autoflow here compare to stylesheet-7000.css as we are using a table to wrap all content so the Password Strength image will scroll with the page. " & vbCrLf &
                "        To ensure the image scrolls we need 'position: absolute' on the wrapping table */" & vbCrLf &
                "            overflow: auto;" & vbCrLf &
                "            padding: 0;" & vbCrLf &
                "            margin: 0;" & vbCrLf &
                "            height: 100%;" & vbCrLf &
                "        }" & vbCrLf &
                "    </style>" & vbCrLf &
                "    " & vbCrLf &
                "    ")
            Return literal
        End Function

        Private Function __BuildControl__control7() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "        <script>" & vbCrLf &
                vbCrLf &
                "            function pageLoad(sender, args) {                               " & vbCrLf &
                "                if (!args.get_isPartialLoad()) {" & vbCrLf &
                "                    ResizeWindow()" & vbCrLf &
                "                }" & vbCrLf &
                "            }" & vbCrLf &
                vbCrLf &
                "            //Automatically resize the window " & vbCrLf &
                "            function ResizeWindow() {" & vbCrLf &
                "                //Get the Rad Window" & vbCrLf &
                "                var oWindow = GetRadWindow();" & vbCrLf &
                "                oWindow.set_height(370);" & vbCrLf &
                "                oWindow.set_width(620);" & vbCrLf &
                "                oWindow.center();" & vbCrLf &
                "            }" & vbCrLf &
                vbCrLf &
                "            function GetRadWindow() {" & vbCrLf &
                "                var oWindow = null;" & vbCrLf &
                "                if (window.radWindow) oWindow = window.radWindow; //Will work in Moz in all cases, including clasic dialog  " & vbCrLf &
                "                else if (window.frameElement.radWindow) oWindow = window.frameElement.radWindow; //IE (and Moz as well)  " & vbCrLf &
                vbCrLf &
                "                return oWindow;" & vbCrLf &
                "            }" & vbCrLf &
                vbCrLf &
                "            function Cancel_Window() {" & vbCrLf &
                "                GetRadWindow().close();" & vbCrLf &
                "            }" & vbCrLf &
                "         " & vbCrLf &
                vbCrLf &
                "            function Close_Window() {" & vbCrLf &
                "                var oWnd = GetRadWindow();" & vbCrLf &
                " " & vbCrLf &
                "                //get a reference to the first RadWindow (EditPassword.aspx)       " & vbCrLf &
                "                var dialog1 = oWnd.get_windowManager().getWindowByName(""PasswordWindow"");" & vbCrLf &
                " " & vbCrLf &
                "                // Get a reference to the first RadWindow's content (EditPassword.aspx)" & vbCrLf &
                "                var contentWin = dialog1.get_contentFrame().contentWindow" & vbCrLf &
                " " & vbCrLf &
                "                //Call the close function in the first RadWindow (EditPassword.aspx)" & vbCrLf &
                "                contentWin.qrCodeWindowClosed();" & vbCrLf &
                " " & vbCrLf &
                "                //Close the second RadWindow" & vbCrLf &
                "                oWnd.close();" & vbCrLf &
                "            }" & vbCrLf &
                "        </script>" & vbCrLf &
                "    ")
            Return literal
        End Function

        Private Function __BuildControlRadScriptBlock1() As Telerik.Web.UI.RadScriptBlock
            Dim scriptBlock As New Telerik.Web.UI.RadScriptBlock()
            Me.RadScriptBlock1 = scriptBlock
            scriptBlock.ID = "RadScriptBlock1"
            Dim scriptLiteral As LiteralControl = __BuildControl__control7()
            Dim parser As IParserAccessor = scriptBlock
            parser.AddParsedSubObject(scriptLiteral)
            Return scriptBlock
        End Function

        Private Function __BuildControlHead1() As HtmlHead
            Dim headControl As New HtmlHead("head")
            Me.Head1 = headControl
            headControl.ID = "Head1"
            Dim link As HtmlLink = __BuildControl__control3()
            Dim scriptsLiteral As LiteralControl
            Dim titleControl As HtmlTitle
            Dim literalHead As Literal
            Dim styleLiteral As LiteralControl
            Dim scriptBlock As Telerik.Web.UI.RadScriptBlock
            Dim parser As IParserAccessor = headControl
            parser.AddParsedSubObject(link)
            scriptsLiteral = __BuildControl__control4()
            parser.AddParsedSubObject(scriptsLiteral)
            titleControl = __BuildControl__control5()
            parser.AddParsedSubObject(titleControl)
            literalHead = __BuildControllitHead()
            parser.AddParsedSubObject(literalHead)
            styleLiteral = __BuildControl__control6()
            parser.AddParsedSubObject(styleLiteral)
            scriptBlock = __BuildControlRadScriptBlock1()
            parser.AddParsedSubObject(scriptBlock)
            Return headControl
        End Function

        Private Function __BuildControl__control8() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Return literal
        End Function

        Private Function __BuildControl__control9() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    ")
            Return literal
        End Function

        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            Dim scriptManager As New Telerik.Web.UI.RadScriptManager()
            Me.RadScriptManager1 = scriptManager
            scriptManager.ID = "RadScriptManager1"
            scriptManager.AsyncPostBackTimeout = 3600
            Return scriptManager
        End Function

        Private Function __BuildControl__control10() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    ")
            Return literal
        End Function

        Private Sub __BuildControl__control11(ByVal clientEvents As Telerik.Web.UI.AjaxClientEvents)
        End Sub

        Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
            Dim ajaxManager As New Telerik.Web.UI.RadAjaxManager()
            Me.RadAjaxManager1 = ajaxManager
            ajaxManager.ApplyStyleSheetSkin(Me)
            ajaxManager.ID = "RadAjaxManager1"
            CType(ajaxManager, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            __BuildControl__control11(ajaxManager.ClientEvents)
            Return ajaxManager
        End Function

        Private Function __BuildControl__control12() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "        <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf &
                "            ")
            Return literal
        End Function

        Private Function __BuildControl__control13() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf &
                "                    <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf &
                "                        <!-- Beginning of Content Area -->" & vbCrLf &
                "                        <div class=""title"">" & vbCrLf &
                "                            ")
            Return literal
        End Function

        Private Function __BuildControlImage2() As Image
            Dim titleImage As New Image()
            Me.Image2 = titleImage
            titleImage.ApplyStyleSheetSkin(Me)
            titleImage.ID = "Image2"
            titleImage.ImageUrl = "~/images/black-qrcode-16.png"
            titleImage.ImageAlign = ImageAlign.Baseline
            Return titleImage
        End Function

        Private Function __BuildControl__control14() As LiteralControl
            Dim literal As New LiteralControl("&nbsp;One-Time Password Settings</div>" & vbCrLf &
                "                        <div class=""line"" style=""width: 270px;""></div>" & vbCrLf &
                vbCrLf &
                "                        Please specify your One-Time Password settings below manually, and then click the 'Save' button." & vbCrLf &
                "                        <br />" & vbCrLf &
                "                        <br />" & vbCrLf &
                "                        <table style=""padding: 0px; border: 0px;"">" & vbCrLf &
                "                            <tr>" & vbCrLf &
                "                                <td style=""vertical-align: top;"">Issuer: <span class=""requiredField"">*</span></td>" & vbCrLf &
                "                                <td style=""vertical-align: top; width: 15px;"">&nbsp;</td>" & vbCrLf &
                "                                <td style=""vertical-align: top;"">")
            Return literal
        End Function

        Private Function __BuildControlIssuer() As TextBox
            Dim issuerBox As New TextBox()
            Me.Issuer = issuerBox
            issuerBox.ApplyStyleSheetSkin(Me)
            issuerBox.ID = "Issuer"
            Dim boxWidth As New Unit(410.0R, UnitType.Pixel)
            issuerBox.Width = boxWidth
            issuerBox.AutoPostBack = False
            Return issuerBox
        End Function

        Private Function __BuildControl__control15() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "                                </td>" & vbCrLf &
                "                            </tr>" & vbCrLf &
                "                            <tr>" & vbCrLf &
                "                                <td style=""vertical-align: top;"">Secret: <span class=""requiredField"">*</span></td>" & vbCrLf &
                "                                <td style=""vertical-align: top; width: 15px;"">&nbsp;</td>" & vbCrLf &
                "                                <td style=""vertical-align: top;"">")
            Return literal
        End Function

        Private Function __BuildControlSecret() As TextBox
            Dim secretBox As New TextBox()
            Me.Secret = secretBox
            secretBox.ApplyStyleSheetSkin(Me)
            secretBox.ID = "Secret"
            Dim boxWidth As New Unit(410.0R, UnitType.Pixel)
            secretBox.Width = boxWidth
            secretBox.AutoPostBack = False
            Return secretBox
        End Function

        Private Function __BuildControl__control16() As LiteralControl
            Dim literal As New LiteralControl("</td>" & vbCrLf &
                "                            </tr>" & vbCrLf &
                "                            <tr>" & vbCrLf &
                "                                <td style=""vertical-align: top;"">Valid Period: </td>" & vbCrLf &
                "                                <td style=""vertical-align: top; width: 15px;"">&nbsp;</td>" & vbCrLf &
                "                                <td style=""vertical-align: top;"">")
            Return literal
        End Function

        Private Function __BuildControlPeriod() As TextBox
            Dim periodBox As New TextBox()
            Me.Period = periodBox
            periodBox.ApplyStyleSheetSkin(Me)
            periodBox.ID = "Period"
            Dim boxWidth As New Unit(410.0R, UnitType.Pixel)
            periodBox.Width = boxWidth
            periodBox.AutoPostBack = False
            periodBox.Text = "30"
            Return periodBox
        End Function

        Private Function __BuildControl__control17() As LiteralControl
            Dim literal As New LiteralControl(" (Seconds)</td>" & vbCrLf &
                "                            </tr>" & vbCrLf &
                "                            <tr>" & vbCrLf &
                "                                <td style=""vertical-align: top;"">Digits: </td>" & vbCrLf &
                "                                <td style=""vertical-align: top; width: 15px;"">&nbsp;</td>" & vbCrLf &
                "                                <td style=""vertical-align: top;"">" & vbCrLf &
                "                                    ")
            Return literal
        End Function

        Private Function __BuildControl__control19() As Telerik.Web.UI.RadComboBoxItem
            Dim item As New Telerik.Web.UI.RadComboBoxItem()
            item.ApplyStyleSheetSkin(Me)
            item.Text = "6"
            item.Value = "6"
            item.Selected = True
            Return item
        End Function

        Private Function __BuildControl__control20() As Telerik.Web.UI.RadComboBoxItem
            Dim item As New Telerik.Web.UI.RadComboBoxItem()
            item.ApplyStyleSheetSkin(Me)
            item.Text = "8"
            item.Value = "8"
            Return item
        End Function

        Private Sub __BuildControl__control18(ByVal items As Telerik.Web.UI.RadComboBoxItemCollection)
            Dim sixDigitsItem As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control19()
            items.Add(sixDigitsItem)
            Dim eightDigitsItem As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control20()
            items.Add(eightDigitsItem)
        End Sub

        Private Function __BuildControlDigitsComboBox() As Telerik.Web.UI.RadComboBox
            Dim comboBox As New Telerik.Web.UI.RadComboBox()
            Me.DigitsComboBox = comboBox
            comboBox.ApplyStyleSheetSkin(Me)
            comboBox.ID = "DigitsComboBox"
            comboBox.Skin = "Metro"
            Dim boxWidth As New Unit(412.0R, UnitType.Pixel)
            comboBox.Width = boxWidth
            comboBox.AutoPostBack = True
            __BuildControl__control18(comboBox.Items)
            Return comboBox
        End Function

        Private Function __BuildControl__control21() As LiteralControl
            Dim literal As New LiteralControl("    " & vbCrLf &
                "                                </td>" & vbCrLf &
                "                            </tr>" & vbCrLf &
                "                            <tr>" & vbCrLf &
                "                                <td style=""vertical-align: top;"">Algorithm: </td>" & vbCrLf &
                "                                <td style=""vertical-align: top; width: 15px;"">&nbsp;</td>" & vbCrLf &
                "                                <td style=""vertical-align: top;"">" & vbCrLf &
                "                                    ")
            Return literal
        End Function

        Private Function __BuildControl__control23() As Telerik.Web.UI.RadComboBoxItem
            Dim item As New Telerik.Web.UI.RadComboBoxItem()
            item.ApplyStyleSheetSkin(Me)
            item.Text = "SHA1"
            item.Value = "SHA1"
            item.Selected = True
            Return item
        End Function

        Private Function __BuildControl__control24() As Telerik.Web.UI.RadComboBoxItem
            Dim item As New Telerik.Web.UI.RadComboBoxItem()
            item.ApplyStyleSheetSkin(Me)
            item.Text = "SHA256"
            item.Value = "SHA256"
            Return item
        End Function

        Private Function __BuildControl__control25() As Telerik.Web.UI.RadComboBoxItem
            Dim item As New Telerik.Web.UI.RadComboBoxItem()
            item.ApplyStyleSheetSkin(Me)
            item.Text = "SHA512"
            item.Value = "SHA512"
            Return item
        End Function

        Private Sub __BuildControl__control22(ByVal items As Telerik.Web.UI.RadComboBoxItemCollection)
            Dim sha1Item As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control23()
            items.Add(sha1Item)
            Dim sha256Item As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control24()
            items.Add(sha256Item)
            Dim sha512Item As Telerik.Web.UI.RadComboBoxItem = __BuildControl__control25()
            items.Add(sha512Item)
        End Sub

        Private Function __BuildControlAlgorithmComboBox() As Telerik.Web.UI.RadComboBox
            Dim comboBox As New Telerik.Web.UI.RadComboBox()
            Me.AlgorithmComboBox = comboBox
            comboBox.ApplyStyleSheetSkin(Me)
            comboBox.ID = "AlgorithmComboBox"
            comboBox.Skin = "Metro"
            Dim boxWidth As New Unit(412.0R, UnitType.Pixel)
            comboBox.Width = boxWidth
            comboBox.AutoPostBack = True
            __BuildControl__control22(comboBox.Items)
            Return comboBox
        End Function

        Private Function __BuildControl__control26() As LiteralControl
            Dim literal As New LiteralControl("    " & vbCrLf &
                "                                </td>" & vbCrLf &
                "                            </tr>" & vbCrLf &
                "                        </table>" & vbCrLf &
                vbCrLf &
                "                        <!-- End of Content Area -->" & vbCrLf &
                "                    </div>" & vbCrLf &
                "                </div>" & vbCrLf &
                "            ")
            Return literal
        End Function

        Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
            Dim panel As New Telerik.Web.UI.RadAjaxPanel()
            Me.MainPanel = panel
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "MainPanel"
            Dim contentStartLiteral As LiteralControl
            Dim digitsBox As Telerik.Web.UI.RadComboBox
            Dim algorithmLiteral As LiteralControl
            Dim algorithmBox As Telerik.Web.UI.RadComboBox
            Dim contentEndLiteral As LiteralControl
            Dim titleImage As Image
            Dim issuerLiteral As LiteralControl
            Dim issuerBox As TextBox
            Dim secretLiteral As LiteralControl
            Dim secretBox As TextBox
            Dim periodLiteral As LiteralControl
            Dim periodBox As TextBox
            Dim digitsLiteral As LiteralControl
            Dim parser As IParserAccessor
            Dim panelWidth As New Unit(100.0R, UnitType.Percentage)
            panel.Width = panelWidth
            panel.CssClass = "mainPanel"
            CType(panel, IAttributeAccessor).SetAttribute("Style", "overflow: auto;")
            contentStartLiteral = __BuildControl__control13()
            parser = panel
            parser.AddParsedSubObject(contentStartLiteral)
            titleImage = __BuildControlImage2()
            parser.AddParsedSubObject(titleImage)
            issuerLiteral = __BuildControl__control14()
            parser.AddParsedSubObject(issuerLiteral)
            issuerBox = __BuildControlIssuer()
            parser.AddParsedSubObject(issuerBox)
            secretLiteral = __BuildControl__control15()
            parser.AddParsedSubObject(secretLiteral)
            secretBox = __BuildControlSecret()
            parser.AddParsedSubObject(secretBox)
            periodLiteral = __BuildControl__control16()
            parser.AddParsedSubObject(periodLiteral)
            periodBox = __BuildControlPeriod()
            parser.AddParsedSubObject(periodBox)
            digitsLiteral = __BuildControl__control17()
            parser.AddParsedSubObject(digitsLiteral)
            digitsBox = __BuildControlDigitsComboBox()
            parser.AddParsedSubObject(digitsBox)
            algorithmLiteral = __BuildControl__control21()
            parser.AddParsedSubObject(algorithmLiteral)
            algorithmBox = __BuildControlAlgorithmComboBox()
            parser.AddParsedSubObject(algorithmBox)
            contentEndLiteral = __BuildControl__control26()
            parser.AddParsedSubObject(contentEndLiteral)
            Return panel
        End Function

        Private Function __BuildControl__control27() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf &
                "        </div>" & vbCrLf &
                vbCrLf &
                "        <div class=""popupFooter"">" & vbCrLf &
                "            ")
            Return literal
        End Function

        Private Function __BuildControlSaveButton() As LinkButton
            Dim button As New LinkButton()
            Me.SaveButton = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "SaveButton"
            button.CssClass = "stLink2"
            button.Text = "Save"
            Return button
        End Function

        Private Function __BuildControl__control28() As LiteralControl
            Dim literal As New LiteralControl("            " & vbCrLf & "            ")
            Return literal
        End Function

        Private Function __BuildControlCloseButton() As LinkButton
            Dim button As New LinkButton()
            Me.CloseButton = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "CloseButton"
            button.CssClass = "stLink2"
            button.Text = "Cancel"
            button.OnClientClick = "Cancel_Window()"
            CType(button, IAttributeAccessor).SetAttribute("style", "margin-right: 25px;")
            Return button
        End Function

        Private Function __BuildControl__control29() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        </div>" & vbCrLf & vbCrLf & "        ")
            Return literal
        End Function

        Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
            Dim validator As New RequiredFieldValidator()
            Me.RequiredFieldValidator1 = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RequiredFieldValidator1"
            validator.ControlToValidate = "Secret"
            validator.Display = ValidatorDisplay.None
            validator.ErrorMessage = "Secret is a required field"
            Return validator
        End Function

        Private Function __BuildControl__control30() As LiteralControl
            Dim literal As New LiteralControl(" " & vbCrLf & "        ")
            Return literal
        End Function

        Private Function __BuildControlRequiredFieldValidator2() As RequiredFieldValidator
            Dim validator As New RequiredFieldValidator()
            Me.RequiredFieldValidator2 = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RequiredFieldValidator2"
            validator.ControlToValidate = "Issuer"
            validator.Display = ValidatorDisplay.None
            validator.ErrorMessage = "Issuer is a required field"
            Return validator
        End Function

        Private Function __BuildControl__control31() As LiteralControl
            Dim literal As New LiteralControl(" " & vbCrLf & "        ")
            Return literal
        End Function

        Private Function __BuildControlRegularExpressionValidator1() As RegularExpressionValidator
            Dim validator As New RegularExpressionValidator()
            Me.RegularExpressionValidator1 = validator
            validator.ApplyStyleSheetSkin(Me)
            validator.ID = "RegularExpressionValidator1"
            validator.ControlToValidate = "Period"
            validator.Display = ValidatorDisplay.None
            validator.ValidationExpression = "^[+]?[1-9]\d*\.?[0]*$"
            validator.ErrorMessage = "Please enter a positive integer value for the Valid period field"
            Return validator
        End Function

        Private Function __BuildControl__control32() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Return literal
        End Function

        Private Function __BuildControlValidationSummary1() As ValidationSummary
            Dim summary As New ValidationSummary()
            Me.ValidationSummary1 = summary
            summary.ApplyStyleSheetSkin(Me)
            summary.ID = "ValidationSummary1"
            Dim summaryHeight As New Unit(67.0R, UnitType.Pixel)
            summary.Height = summaryHeight
            summary.ShowMessageBox = True
            summary.ShowSummary = False
            Return summary
        End Function

        Private Function __BuildControl__control33() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "    ")
            Return literal
        End Function

        Private Function __BuildControlform1() As HtmlForm
            Dim formControl As New HtmlForm()
            Me.form1 = formControl
            formControl.ID = "form1"
            Dim startLiteral As LiteralControl = __BuildControl__control9()
            Dim cancelButton As LinkButton
            Dim afterFooterLiteral As LiteralControl
            Dim secretValidator As RequiredFieldValidator
            Dim afterSecretValidatorLiteral As LiteralControl
            Dim issuerValidator As RequiredFieldValidator
            Dim afterIssuerValidatorLiteral As LiteralControl
            Dim periodValidator As RegularExpressionValidator
            Dim afterPeriodValidatorLiteral As LiteralControl
            Dim summary As ValidationSummary
            Dim endLiteral As LiteralControl
            Dim scriptManager As Telerik.Web.UI.RadScriptManager
            Dim afterScriptManagerLiteral As LiteralControl
            Dim ajaxManager As Telerik.Web.UI.RadAjaxManager
            Dim containerLiteral As LiteralControl
            Dim panel As Telerik.Web.UI.RadAjaxPanel
            Dim footerLiteral As LiteralControl
            Dim saveLink As LinkButton
            Dim betweenButtonsLiteral As LiteralControl
            Dim parser As IParserAccessor = formControl
            parser.AddParsedSubObject(startLiteral)
            scriptManager = __BuildControlRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            afterScriptManagerLiteral = __BuildControl__control10()
            parser.AddParsedSubObject(afterScriptManagerLiteral)
            ajaxManager = __BuildControlRadAjaxManager1()
            parser.AddParsedSubObject(ajaxManager)
            containerLiteral = __BuildControl__control12()
            parser.AddParsedSubObject(containerLiteral)
            panel = __BuildControlMainPanel()
            parser.AddParsedSubObject(panel)
            footerLiteral = __BuildControl__control27()
            parser.AddParsedSubObject(footerLiteral)
            saveLink = __BuildControlSaveButton()
            parser.AddParsedSubObject(saveLink)
            betweenButtonsLiteral = __BuildControl__control28()
            parser.AddParsedSubObject(betweenButtonsLiteral)
            cancelButton = __BuildControlCloseButton()
            parser.AddParsedSubObject(cancelButton)
            afterFooterLiteral = __BuildControl__control29()
            parser.AddParsedSubObject(afterFooterLiteral)
            secretValidator = __BuildControlRequiredFieldValidator1()
            parser.AddParsedSubObject(secretValidator)
            afterSecretValidatorLiteral = __BuildControl__control30()
            parser.AddParsedSubObject(afterSecretValidatorLiteral)
            issuerValidator = __BuildControlRequiredFieldValidator2()
            parser.AddParsedSubObject(issuerValidator)
            afterIssuerValidatorLiteral = __BuildControl__control31()
            parser.AddParsedSubObject(afterIssuerValidatorLiteral)
            periodValidator = __BuildControlRegularExpressionValidator1()
            parser.AddParsedSubObject(periodValidator)
            afterPeriodValidatorLiteral = __BuildControl__control32()
            parser.AddParsedSubObject(afterPeriodValidatorLiteral)
            summary = __BuildControlValidationSummary1()
            parser.AddParsedSubObject(summary)
            endLiteral = __BuildControl__control33()
            parser.AddParsedSubObject(endLiteral)
            Return formControl
        End Function

        Private Function __BuildControl__control34() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
            Return literal
        End Function

        Private Sub __BuildControlTree(ByVal page As passwords_shared_manualotpdetails_aspx)
            page.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            InitializeCulture()
            Dim docTypeLiteral As LiteralControl = __BuildControl__control2()
            Dim headControl As HtmlHead
            Dim bodyLiteral As LiteralControl
            Dim formControl As HtmlForm
            Dim endLiteral As LiteralControl
            Dim parser As IParserAccessor = page
            parser.AddParsedSubObject(docTypeLiteral)
            headControl = __BuildControlHead1()
            parser.AddParsedSubObject(headControl)
            bodyLiteral = __BuildControl__control8()
            parser.AddParsedSubObject(bodyLiteral)
            formControl = __BuildControlform1()
            parser.AddParsedSubObject(formControl)
            endLiteral = __BuildControl__control34()
            parser.AddParsedSubObject(endLiteral)
        End Sub

        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            __BuildControlTree(Me)
            Request.ValidateInput()
        End Sub

        Public Overrides Function GetTypeHashCode() As Integer
            Return 1582347453
        End Function

        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
