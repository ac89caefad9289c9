Namespace ASP

    ''' <summary>The site's application class, as ASP.NET generates it from a Global.asax that
    ''' handles no events.</summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class

End Namespace
