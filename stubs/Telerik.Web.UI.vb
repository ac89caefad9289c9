' Stand-in for Telerik's controls (Telerik UI for ASP.NET AJAX), which no registry serves.
' It holds only the types and members that the dialog's page uses, built on ASP.NET's own
' controls: the AJAX panel and manager do plain postbacks, and the combo box is a select.
Namespace Telerik.Web.UI

    ''' <summary>ASP.NET AJAX's script manager: gives the page Sys.Application (pageLoad) and
    ''' RegisterStartupScript.</summary>
    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    ''' <summary>Renders the script put into it as it is.</summary>
    Public Class RadScriptBlock
        Inherits Control
    End Class

    ''' <summary>Client events of the AJAX manager; the page sets none.</summary>
    Public Class AjaxClientEvents
    End Class

    ''' <summary>The AJAX manager: it takes its settings and renders nothing, as postbacks stay
    ''' plain.</summary>
    Public Class RadAjaxManager
        Inherits WebControl

        Public ReadOnly Property ClientEvents As New AjaxClientEvents()

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub
    End Class

    ''' <summary>The AJAX panel, as a plain panel that posts back as a whole.</summary>
    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    Public Class RadComboBoxItem
        Inherits Control

        Public Property Text As String
        Public Property Value As String
        Public Property Selected As Boolean
    End Class

    ''' <summary>Adds each item to the combo box's select as an option.</summary>
    Public Class RadComboBoxItemCollection
        Private ReadOnly options As ListItemCollection

        Friend Sub New(options As ListItemCollection)
            Me.options = options
        End Sub

        Public Sub Add(item As RadComboBoxItem)
            Dim o As New ListItem(item.Text, item.Value)
            o.Selected = item.Selected
            options.Add(o)
        End Sub
    End Class

    ''' <summary>The combo box, as a select that posts back on change when AutoPostBack is set and
    ''' keeps the user's choice across postbacks.</summary>
    Public Class RadComboBox
        Inherits DropDownList

        Private ReadOnly comboItems As RadComboBoxItemCollection

        Public Sub New()
            comboItems = New RadComboBoxItemCollection(MyBase.Items)
        End Sub

        Public Property Skin As String

        Public Shadows ReadOnly Property Items As RadComboBoxItemCollection
            Get
                Return comboItems
            End Get
        End Property
    End Class

End Namespace
